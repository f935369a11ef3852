Partial Class rap_facture03
    Inherits DevExpress.XtraReports.UI.XtraReport

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapports
    'Elle peut être modifiée à l'aide du Concepteur de rapports.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rap_facture03))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrTable2 = New DevExpress.XtraReports.UI.XRTable()
        Me.prxdf000 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.inddf = New DevExpress.XtraReports.UI.XRTableCell()
        Me.artdf = New DevExpress.XtraReports.UI.XRTableCell()
        Me.libdf = New DevExpress.XtraReports.UI.XRTableCell()
        Me.empl = New DevExpress.XtraReports.UI.XRTableCell()
        Me.qtedf = New DevExpress.XtraReports.UI.XRTableCell()
        Me.prxdf = New DevExpress.XtraReports.UI.XRTableCell()
        Me.remdf = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tvadf = New DevExpress.XtraReports.UI.XRTableCell()
        Me.totdf = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.unidf = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.titra = New DevExpress.XtraReports.UI.XRLabel()
        Me.numf = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.datf = New DevExpress.XtraReports.UI.XRLabel()
        Me.cmde = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPanel4 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.clif = New DevExpress.XtraReports.UI.XRLabel()
        Me.nclif = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.adrclif = New DevExpress.XtraReports.UI.XRLabel()
        Me.codtvaf = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.titra1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.xpic = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.prxttc = New DevExpress.XtraReports.UI.XRLabel()
        Me.fdc = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPanel2 = New DevExpress.XtraReports.UI.XRPanel()
        Me.mtva4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.btva4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ttva4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.mtva1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.btva1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ttva1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.mtva2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.btva2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ttva2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.mtva3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.btva3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ttva3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.cl = New DevExpress.XtraReports.UI.XRLabel()
        Me.cl0 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPanel1 = New DevExpress.XtraReports.UI.XRPanel()
        Me.mntr = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.remise = New DevExpress.XtraReports.UI.XRLabel()
        Me.bhtva = New DevExpress.XtraReports.UI.XRLabel()
        Me.htvaf = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.tvaf = New DevExpress.XtraReports.UI.XRLabel()
        Me.timf = New DevExpress.XtraReports.UI.XRLabel()
        Me.ttcf = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.remexp = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPictureBox1 = New DevExpress.XtraReports.UI.XRPictureBox()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable2})
        Me.Detail.HeightF = 25.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTable2
        '
        Me.XrTable2.BackColor = System.Drawing.Color.Empty
        Me.XrTable2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTable2.LocationFloat = New DevExpress.Utils.PointFloat(10.40252!, 0.0!)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.prxdf000})
        Me.XrTable2.SizeF = New System.Drawing.SizeF(776.5975!, 25.0!)
        Me.XrTable2.StylePriority.UseBackColor = False
        Me.XrTable2.StylePriority.UseBorders = False
        Me.XrTable2.StylePriority.UseTextAlignment = False
        Me.XrTable2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'prxdf000
        '
        Me.prxdf000.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.prxdf000.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.inddf, Me.artdf, Me.libdf, Me.empl, Me.qtedf, Me.prxdf, Me.remdf, Me.tvadf, Me.totdf})
        Me.prxdf000.Name = "prxdf000"
        Me.prxdf000.StylePriority.UseBorders = False
        Me.prxdf000.Weight = 2.4347827990699833R
        '
        'inddf
        '
        Me.inddf.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.inddf.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inddf.Name = "inddf"
        Me.inddf.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.inddf.StylePriority.UseBorders = False
        Me.inddf.StylePriority.UseFont = False
        Me.inddf.StylePriority.UsePadding = False
        Me.inddf.Text = "N.L"
        Me.inddf.Weight = 0.21590954592416012R
        '
        'artdf
        '
        Me.artdf.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.artdf.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.artdf.Name = "artdf"
        Me.artdf.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.artdf.StylePriority.UseBorders = False
        Me.artdf.StylePriority.UseFont = False
        Me.artdf.StylePriority.UsePadding = False
        Me.artdf.Weight = 0.49848610115240216R
        '
        'libdf
        '
        Me.libdf.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.libdf.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.libdf.Name = "libdf"
        Me.libdf.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.libdf.StylePriority.UseBorders = False
        Me.libdf.StylePriority.UseFont = False
        Me.libdf.StylePriority.UsePadding = False
        Me.libdf.StylePriority.UseTextAlignment = False
        Me.libdf.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.libdf.Weight = 0.9541582055340442R
        '
        'empl
        '
        Me.empl.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.empl.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.empl.Name = "empl"
        Me.empl.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.empl.StylePriority.UseBorders = False
        Me.empl.StylePriority.UseFont = False
        Me.empl.StylePriority.UsePadding = False
        Me.empl.StylePriority.UseTextAlignment = False
        Me.empl.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.empl.Weight = 0.29020550843341675R
        '
        'qtedf
        '
        Me.qtedf.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.qtedf.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qtedf.Name = "qtedf"
        Me.qtedf.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 5, 0, 0, 100.0!)
        Me.qtedf.StylePriority.UseBorders = False
        Me.qtedf.StylePriority.UseFont = False
        Me.qtedf.StylePriority.UsePadding = False
        Me.qtedf.StylePriority.UseTextAlignment = False
        Me.qtedf.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.qtedf.Weight = 0.2784903302545023R
        '
        'prxdf
        '
        Me.prxdf.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.prxdf.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prxdf.Name = "prxdf"
        Me.prxdf.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 5, 0, 0, 100.0!)
        Me.prxdf.StylePriority.UseBorders = False
        Me.prxdf.StylePriority.UseFont = False
        Me.prxdf.StylePriority.UsePadding = False
        Me.prxdf.StylePriority.UseTextAlignment = False
        Me.prxdf.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.prxdf.Weight = 0.37981748528828163R
        '
        'remdf
        '
        Me.remdf.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.remdf.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.remdf.Name = "remdf"
        Me.remdf.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 5, 0, 0, 100.0!)
        Me.remdf.StylePriority.UseBorders = False
        Me.remdf.StylePriority.UseFont = False
        Me.remdf.StylePriority.UsePadding = False
        Me.remdf.StylePriority.UseTextAlignment = False
        Me.remdf.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.remdf.Weight = 0.2768693235617226R
        '
        'tvadf
        '
        Me.tvadf.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tvadf.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvadf.Name = "tvadf"
        Me.tvadf.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 5, 0, 0, 100.0!)
        Me.tvadf.StylePriority.UseBorders = False
        Me.tvadf.StylePriority.UseFont = False
        Me.tvadf.StylePriority.UsePadding = False
        Me.tvadf.StylePriority.UseTextAlignment = False
        Me.tvadf.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tvadf.Weight = 0.19646662730549563R
        '
        'totdf
        '
        Me.totdf.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.totdf.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totdf.Name = "totdf"
        Me.totdf.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 5, 0, 0, 100.0!)
        Me.totdf.StylePriority.UseBorders = False
        Me.totdf.StylePriority.UseFont = False
        Me.totdf.StylePriority.UsePadding = False
        Me.totdf.StylePriority.UseTextAlignment = False
        Me.totdf.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.totdf.Weight = 0.4210886227512822R
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 0.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel23, Me.XrLabel19, Me.XrLabel18})
        Me.BottomMargin.HeightF = 94.875!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPictureBox1, Me.unidf, Me.XrTable1, Me.titra, Me.numf, Me.XrLabel9, Me.datf, Me.cmde, Me.XrPanel4, Me.XrLabel5, Me.XrPageInfo1, Me.titra1, Me.XrLabel10, Me.xpic})
        Me.PageHeader.HeightF = 270.2085!
        Me.PageHeader.Name = "PageHeader"
        '
        'unidf
        '
        Me.unidf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.unidf.LocationFloat = New DevExpress.Utils.PointFloat(172.0906!, 224.2085!)
        Me.unidf.Name = "unidf"
        Me.unidf.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.unidf.SizeF = New System.Drawing.SizeF(46.90508!, 22.04167!)
        Me.unidf.StylePriority.UseFont = False
        Me.unidf.Text = "UNIDF"
        Me.unidf.Visible = False
        '
        'XrTable1
        '
        Me.XrTable1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.XrTable1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(9.085114!, 246.2502!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(777.5124!, 23.95834!)
        Me.XrTable1.StylePriority.UseBackColor = False
        Me.XrTable1.StylePriority.UseBorders = False
        Me.XrTable1.StylePriority.UseTextAlignment = False
        Me.XrTable1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell1, Me.XrTableCell2, Me.XrTableCell3, Me.XrTableCell10, Me.XrTableCell5, Me.XrTableCell6, Me.XrTableCell9, Me.XrTableCell4, Me.XrTableCell7})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.StylePriority.UseBorders = False
        Me.XrTableRow1.Weight = 1.0R
        '
        'XrTableCell1
        '
        Me.XrTableCell1.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell1.CanGrow = False
        Me.XrTableCell1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.XrTableCell1.StylePriority.UseBorders = False
        Me.XrTableCell1.StylePriority.UseFont = False
        Me.XrTableCell1.StylePriority.UsePadding = False
        Me.XrTableCell1.Text = "N.L"
        Me.XrTableCell1.Weight = 0.21590954592416012R
        '
        'XrTableCell2
        '
        Me.XrTableCell2.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell2.CanGrow = False
        Me.XrTableCell2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.XrTableCell2.StylePriority.UseBorders = False
        Me.XrTableCell2.StylePriority.UseFont = False
        Me.XrTableCell2.StylePriority.UsePadding = False
        Me.XrTableCell2.Text = "Code"
        Me.XrTableCell2.Weight = 0.4522790935931711R
        '
        'XrTableCell3
        '
        Me.XrTableCell3.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell3.CanGrow = False
        Me.XrTableCell3.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.XrTableCell3.StylePriority.UseBorders = False
        Me.XrTableCell3.StylePriority.UseFont = False
        Me.XrTableCell3.StylePriority.UsePadding = False
        Me.XrTableCell3.StylePriority.UseTextAlignment = False
        Me.XrTableCell3.Text = "Désigantion"
        Me.XrTableCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell3.Weight = 0.9486573596285027R
        '
        'XrTableCell10
        '
        Me.XrTableCell10.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell10.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTableCell10.Name = "XrTableCell10"
        Me.XrTableCell10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.XrTableCell10.StylePriority.UseBorders = False
        Me.XrTableCell10.StylePriority.UseFont = False
        Me.XrTableCell10.StylePriority.UsePadding = False
        Me.XrTableCell10.StylePriority.UseTextAlignment = False
        Me.XrTableCell10.Text = "Empl"
        Me.XrTableCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell10.Weight = 0.2885324658886983R
        '
        'XrTableCell5
        '
        Me.XrTableCell5.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell5.CanGrow = False
        Me.XrTableCell5.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTableCell5.Name = "XrTableCell5"
        Me.XrTableCell5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.XrTableCell5.StylePriority.UseBorders = False
        Me.XrTableCell5.StylePriority.UseFont = False
        Me.XrTableCell5.StylePriority.UsePadding = False
        Me.XrTableCell5.StylePriority.UseTextAlignment = False
        Me.XrTableCell5.Text = "Qtes"
        Me.XrTableCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell5.Weight = 0.27688516100442057R
        '
        'XrTableCell6
        '
        Me.XrTableCell6.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell6.CanGrow = False
        Me.XrTableCell6.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTableCell6.Name = "XrTableCell6"
        Me.XrTableCell6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.XrTableCell6.StylePriority.UseBorders = False
        Me.XrTableCell6.StylePriority.UseFont = False
        Me.XrTableCell6.StylePriority.UsePadding = False
        Me.XrTableCell6.StylePriority.UseTextAlignment = False
        Me.XrTableCell6.Text = "Prix.Un"
        Me.XrTableCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell6.Weight = 0.3776278323215263R
        '
        'XrTableCell9
        '
        Me.XrTableCell9.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell9.CanGrow = False
        Me.XrTableCell9.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTableCell9.Name = "XrTableCell9"
        Me.XrTableCell9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.XrTableCell9.StylePriority.UseBorders = False
        Me.XrTableCell9.StylePriority.UseFont = False
        Me.XrTableCell9.StylePriority.UsePadding = False
        Me.XrTableCell9.StylePriority.UseTextAlignment = False
        Me.XrTableCell9.Text = "Remise"
        Me.XrTableCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell9.Weight = 0.275273185452646R
        '
        'XrTableCell4
        '
        Me.XrTableCell4.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell4.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTableCell4.Name = "XrTableCell4"
        Me.XrTableCell4.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 5, 0, 0, 100.0!)
        Me.XrTableCell4.StylePriority.UseBorders = False
        Me.XrTableCell4.StylePriority.UseFont = False
        Me.XrTableCell4.StylePriority.UsePadding = False
        Me.XrTableCell4.StylePriority.UseTextAlignment = False
        Me.XrTableCell4.Text = "Tva"
        Me.XrTableCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell4.Weight = 0.19533398582652745R
        '
        'XrTableCell7
        '
        Me.XrTableCell7.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell7.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTableCell7.Name = "XrTableCell7"
        Me.XrTableCell7.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 5, 0, 0, 100.0!)
        Me.XrTableCell7.StylePriority.UseBorders = False
        Me.XrTableCell7.StylePriority.UseFont = False
        Me.XrTableCell7.StylePriority.UsePadding = False
        Me.XrTableCell7.StylePriority.UseTextAlignment = False
        Me.XrTableCell7.Text = "Net.HTVA"
        Me.XrTableCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell7.Weight = 0.41866085893905974R
        '
        'titra
        '
        Me.titra.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titra.ForeColor = System.Drawing.Color.Black
        Me.titra.LocationFloat = New DevExpress.Utils.PointFloat(10.40252!, 96.70836!)
        Me.titra.Name = "titra"
        Me.titra.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.titra.SizeF = New System.Drawing.SizeF(377.5408!, 39.91684!)
        Me.titra.StylePriority.UseFont = False
        Me.titra.StylePriority.UseForeColor = False
        Me.titra.Text = "titra"
        '
        'numf
        '
        Me.numf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numf.LocationFloat = New DevExpress.Utils.PointFloat(130.7878!, 150.167!)
        Me.numf.Name = "numf"
        Me.numf.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.numf.SizeF = New System.Drawing.SizeF(159.375!, 22.04167!)
        Me.numf.StylePriority.UseFont = False
        '
        'XrLabel9
        '
        Me.XrLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(10.85985!, 177.8753!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(119.72!, 22.04167!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "Date"
        '
        'datf
        '
        Me.datf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datf.LocationFloat = New DevExpress.Utils.PointFloat(130.7878!, 177.8753!)
        Me.datf.Name = "datf"
        Me.datf.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.datf.SizeF = New System.Drawing.SizeF(159.375!, 22.04167!)
        Me.datf.StylePriority.UseFont = False
        '
        'cmde
        '
        Me.cmde.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmde.LocationFloat = New DevExpress.Utils.PointFloat(144.1931!, 199.9169!)
        Me.cmde.Name = "cmde"
        Me.cmde.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cmde.SizeF = New System.Drawing.SizeF(243.7502!, 22.04166!)
        Me.cmde.StylePriority.UseFont = False
        '
        'XrPanel4
        '
        Me.XrPanel4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrPanel4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel4, Me.clif, Me.nclif, Me.XrLabel25, Me.XrLabel3, Me.adrclif, Me.codtvaf, Me.XrLabel24})
        Me.XrPanel4.LocationFloat = New DevExpress.Utils.PointFloat(413.3804!, 116.4584!)
        Me.XrPanel4.Name = "XrPanel4"
        Me.XrPanel4.SizeF = New System.Drawing.SizeF(363.6196!, 120.8333!)
        Me.XrPanel4.StylePriority.UseBorders = False
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Empty
        Me.XrLabel4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(9.999974!, 95.74989!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(84.375!, 14.75!)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.StylePriority.UseBorders = False
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Code TVA"
        '
        'clif
        '
        Me.clif.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.clif.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clif.LocationFloat = New DevExpress.Utils.PointFloat(96.16674!, 8.083407!)
        Me.clif.Name = "clif"
        Me.clif.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.clif.SizeF = New System.Drawing.SizeF(83.33331!, 16.66666!)
        Me.clif.StylePriority.UseBorders = False
        Me.clif.StylePriority.UseFont = False
        '
        'nclif
        '
        Me.nclif.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.nclif.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nclif.LocationFloat = New DevExpress.Utils.PointFloat(96.16674!, 24.75007!)
        Me.nclif.Name = "nclif"
        Me.nclif.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.nclif.SizeF = New System.Drawing.SizeF(243.9529!, 16.66665!)
        Me.nclif.StylePriority.UseBorders = False
        Me.nclif.StylePriority.UseFont = False
        '
        'XrLabel25
        '
        Me.XrLabel25.BackColor = System.Drawing.Color.Empty
        Me.XrLabel25.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel25.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel25.LocationFloat = New DevExpress.Utils.PointFloat(9.999911!, 24.75007!)
        Me.XrLabel25.Name = "XrLabel25"
        Me.XrLabel25.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel25.SizeF = New System.Drawing.SizeF(84.375!, 14.75!)
        Me.XrLabel25.StylePriority.UseBackColor = False
        Me.XrLabel25.StylePriority.UseBorders = False
        Me.XrLabel25.StylePriority.UseFont = False
        Me.XrLabel25.Text = "Nom"
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Empty
        Me.XrLabel3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(9.999911!, 60.75001!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(84.375!, 14.75!)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseBorders = False
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "Adresse"
        '
        'adrclif
        '
        Me.adrclif.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.adrclif.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.adrclif.LocationFloat = New DevExpress.Utils.PointFloat(96.16674!, 60.75004!)
        Me.adrclif.Name = "adrclif"
        Me.adrclif.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.adrclif.SizeF = New System.Drawing.SizeF(243.9529!, 16.66668!)
        Me.adrclif.StylePriority.UseBorders = False
        Me.adrclif.StylePriority.UseFont = False
        '
        'codtvaf
        '
        Me.codtvaf.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.codtvaf.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.codtvaf.LocationFloat = New DevExpress.Utils.PointFloat(96.16674!, 95.74992!)
        Me.codtvaf.Name = "codtvaf"
        Me.codtvaf.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.codtvaf.SizeF = New System.Drawing.SizeF(243.9529!, 16.66665!)
        Me.codtvaf.StylePriority.UseBorders = False
        Me.codtvaf.StylePriority.UseFont = False
        '
        'XrLabel24
        '
        Me.XrLabel24.BackColor = System.Drawing.Color.Empty
        Me.XrLabel24.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel24.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel24.LocationFloat = New DevExpress.Utils.PointFloat(9.999974!, 10.00004!)
        Me.XrLabel24.Name = "XrLabel24"
        Me.XrLabel24.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel24.SizeF = New System.Drawing.SizeF(84.375!, 14.75!)
        Me.XrLabel24.StylePriority.UseBackColor = False
        Me.XrLabel24.StylePriority.UseBorders = False
        Me.XrLabel24.StylePriority.UseFont = False
        Me.XrLabel24.Text = "Code"
        '
        'XrLabel5
        '
        Me.XrLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(10.85985!, 221.9586!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(43.36053!, 23.0!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Page"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(54.22044!, 221.9586!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(89.97266!, 23.0!)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'titra1
        '
        Me.titra1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titra1.LocationFloat = New DevExpress.Utils.PointFloat(11.3174!, 199.9169!)
        Me.titra1.Name = "titra1"
        Me.titra1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.titra1.SizeF = New System.Drawing.SizeF(132.8757!, 22.04166!)
        Me.titra1.StylePriority.UseFont = False
        Me.titra1.Text = "Commande"
        '
        'XrLabel10
        '
        Me.XrLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(10.85985!, 150.167!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(119.72!, 22.04167!)
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.Text = "Numéro"
        '
        'xpic
        '
        Me.xpic.LocationFloat = New DevExpress.Utils.PointFloat(343.3051!, 150.167!)
        Me.xpic.Name = "xpic"
        Me.xpic.SizeF = New System.Drawing.SizeF(36.11285!, 34.16673!)
        Me.xpic.Sizing = DevExpress.XtraPrinting.ImageSizeMode.Squeeze
        Me.xpic.Visible = False
        '
        'PageFooter
        '
        Me.PageFooter.HeightF = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel13, Me.prxttc, Me.fdc, Me.XrLabel12, Me.XrPanel2, Me.cl, Me.cl0, Me.XrLabel6, Me.XrLabel7, Me.XrPanel1, Me.XrLabel11, Me.remexp})
        Me.ReportFooter.HeightF = 208.3333!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrLabel13
        '
        Me.XrLabel13.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(405.476!, 29.99999!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(19.88052!, 22.04167!)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.Visible = False
        Me.XrLabel13.WordWrap = False
        '
        'prxttc
        '
        Me.prxttc.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prxttc.LocationFloat = New DevExpress.Utils.PointFloat(295.625!, 88.54166!)
        Me.prxttc.Name = "prxttc"
        Me.prxttc.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.prxttc.SizeF = New System.Drawing.SizeF(19.88052!, 22.04167!)
        Me.prxttc.StylePriority.UseFont = False
        Me.prxttc.Visible = False
        Me.prxttc.WordWrap = False
        '
        'fdc
        '
        Me.fdc.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.fdc.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fdc.LocationFloat = New DevExpress.Utils.PointFloat(333.8077!, 62.58329!)
        Me.fdc.Name = "fdc"
        Me.fdc.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.fdc.SizeF = New System.Drawing.SizeF(109.7917!, 14.75!)
        Me.fdc.StylePriority.UseBorders = False
        Me.fdc.StylePriority.UseFont = False
        Me.fdc.StylePriority.UseTextAlignment = False
        Me.fdc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.fdc.Visible = False
        '
        'XrLabel12
        '
        Me.XrLabel12.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrLabel12.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(3.178914E-05!, 0.0!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(786.5975!, 5.375036!)
        Me.XrLabel12.StylePriority.UseBorders = False
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.StylePriority.UseTextAlignment = False
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrPanel2
        '
        Me.XrPanel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrPanel2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.mtva4, Me.btva4, Me.ttva4, Me.XrLabel21, Me.XrLabel22, Me.mtva1, Me.btva1, Me.ttva1, Me.mtva2, Me.btva2, Me.ttva2, Me.mtva3, Me.btva3, Me.ttva3, Me.XrLabel20})
        Me.XrPanel2.LocationFloat = New DevExpress.Utils.PointFloat(10.00002!, 18.33331!)
        Me.XrPanel2.Name = "XrPanel2"
        Me.XrPanel2.SizeF = New System.Drawing.SizeF(248.9583!, 119.7916!)
        Me.XrPanel2.StylePriority.UseBorders = False
        '
        'mtva4
        '
        Me.mtva4.BackColor = System.Drawing.Color.Transparent
        Me.mtva4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.mtva4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtva4.LocationFloat = New DevExpress.Utils.PointFloat(160.7732!, 77.95836!)
        Me.mtva4.Name = "mtva4"
        Me.mtva4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.mtva4.SizeF = New System.Drawing.SizeF(75.38655!, 14.75!)
        Me.mtva4.StylePriority.UseBackColor = False
        Me.mtva4.StylePriority.UseBorders = False
        Me.mtva4.StylePriority.UseFont = False
        Me.mtva4.StylePriority.UseTextAlignment = False
        Me.mtva4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'btva4
        '
        Me.btva4.BackColor = System.Drawing.Color.Transparent
        Me.btva4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.btva4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btva4.LocationFloat = New DevExpress.Utils.PointFloat(85.3866!, 77.95836!)
        Me.btva4.Name = "btva4"
        Me.btva4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.btva4.SizeF = New System.Drawing.SizeF(75.38655!, 14.75!)
        Me.btva4.StylePriority.UseBackColor = False
        Me.btva4.StylePriority.UseBorders = False
        Me.btva4.StylePriority.UseFont = False
        Me.btva4.StylePriority.UseTextAlignment = False
        Me.btva4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ttva4
        '
        Me.ttva4.BackColor = System.Drawing.Color.Transparent
        Me.ttva4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ttva4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ttva4.LocationFloat = New DevExpress.Utils.PointFloat(10.00004!, 77.95836!)
        Me.ttva4.Name = "ttva4"
        Me.ttva4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ttva4.SizeF = New System.Drawing.SizeF(75.38655!, 14.75!)
        Me.ttva4.StylePriority.UseBackColor = False
        Me.ttva4.StylePriority.UseBorders = False
        Me.ttva4.StylePriority.UseFont = False
        Me.ttva4.StylePriority.UseTextAlignment = False
        Me.ttva4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel21
        '
        Me.XrLabel21.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel21.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel21.LocationFloat = New DevExpress.Utils.PointFloat(85.38658!, 4.208342!)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel21.SizeF = New System.Drawing.SizeF(75.38654!, 29.50001!)
        Me.XrLabel21.StylePriority.UseBackColor = False
        Me.XrLabel21.StylePriority.UseFont = False
        Me.XrLabel21.Text = "BASE"
        '
        'XrLabel22
        '
        Me.XrLabel22.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel22.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel22.LocationFloat = New DevExpress.Utils.PointFloat(160.7731!, 4.208342!)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel22.SizeF = New System.Drawing.SizeF(75.38655!, 29.50001!)
        Me.XrLabel22.StylePriority.UseBackColor = False
        Me.XrLabel22.StylePriority.UseFont = False
        Me.XrLabel22.Text = "MONTANT"
        '
        'mtva1
        '
        Me.mtva1.BackColor = System.Drawing.Color.Transparent
        Me.mtva1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.mtva1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtva1.LocationFloat = New DevExpress.Utils.PointFloat(160.7731!, 33.70835!)
        Me.mtva1.Name = "mtva1"
        Me.mtva1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.mtva1.SizeF = New System.Drawing.SizeF(75.38655!, 14.75!)
        Me.mtva1.StylePriority.UseBackColor = False
        Me.mtva1.StylePriority.UseBorders = False
        Me.mtva1.StylePriority.UseFont = False
        Me.mtva1.StylePriority.UseTextAlignment = False
        Me.mtva1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'btva1
        '
        Me.btva1.BackColor = System.Drawing.Color.Transparent
        Me.btva1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.btva1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btva1.LocationFloat = New DevExpress.Utils.PointFloat(85.38658!, 33.70835!)
        Me.btva1.Name = "btva1"
        Me.btva1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.btva1.SizeF = New System.Drawing.SizeF(75.38655!, 14.75!)
        Me.btva1.StylePriority.UseBackColor = False
        Me.btva1.StylePriority.UseBorders = False
        Me.btva1.StylePriority.UseFont = False
        Me.btva1.StylePriority.UseTextAlignment = False
        Me.btva1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ttva1
        '
        Me.ttva1.BackColor = System.Drawing.Color.Transparent
        Me.ttva1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ttva1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ttva1.LocationFloat = New DevExpress.Utils.PointFloat(10.00003!, 33.70835!)
        Me.ttva1.Name = "ttva1"
        Me.ttva1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ttva1.SizeF = New System.Drawing.SizeF(75.38655!, 14.75!)
        Me.ttva1.StylePriority.UseBackColor = False
        Me.ttva1.StylePriority.UseBorders = False
        Me.ttva1.StylePriority.UseFont = False
        Me.ttva1.StylePriority.UseTextAlignment = False
        Me.ttva1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'mtva2
        '
        Me.mtva2.BackColor = System.Drawing.Color.Transparent
        Me.mtva2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.mtva2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtva2.LocationFloat = New DevExpress.Utils.PointFloat(160.7731!, 48.45835!)
        Me.mtva2.Name = "mtva2"
        Me.mtva2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.mtva2.SizeF = New System.Drawing.SizeF(75.38655!, 14.75!)
        Me.mtva2.StylePriority.UseBackColor = False
        Me.mtva2.StylePriority.UseBorders = False
        Me.mtva2.StylePriority.UseFont = False
        Me.mtva2.StylePriority.UseTextAlignment = False
        Me.mtva2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'btva2
        '
        Me.btva2.BackColor = System.Drawing.Color.Transparent
        Me.btva2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.btva2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btva2.LocationFloat = New DevExpress.Utils.PointFloat(85.38658!, 48.45835!)
        Me.btva2.Name = "btva2"
        Me.btva2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.btva2.SizeF = New System.Drawing.SizeF(75.38655!, 14.75!)
        Me.btva2.StylePriority.UseBackColor = False
        Me.btva2.StylePriority.UseBorders = False
        Me.btva2.StylePriority.UseFont = False
        Me.btva2.StylePriority.UseTextAlignment = False
        Me.btva2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ttva2
        '
        Me.ttva2.BackColor = System.Drawing.Color.Transparent
        Me.ttva2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ttva2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ttva2.LocationFloat = New DevExpress.Utils.PointFloat(10.00003!, 48.45835!)
        Me.ttva2.Name = "ttva2"
        Me.ttva2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ttva2.SizeF = New System.Drawing.SizeF(75.38655!, 14.75!)
        Me.ttva2.StylePriority.UseBackColor = False
        Me.ttva2.StylePriority.UseBorders = False
        Me.ttva2.StylePriority.UseFont = False
        Me.ttva2.StylePriority.UseTextAlignment = False
        Me.ttva2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'mtva3
        '
        Me.mtva3.BackColor = System.Drawing.Color.Transparent
        Me.mtva3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.mtva3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtva3.LocationFloat = New DevExpress.Utils.PointFloat(160.7732!, 63.20836!)
        Me.mtva3.Name = "mtva3"
        Me.mtva3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.mtva3.SizeF = New System.Drawing.SizeF(75.38655!, 14.75!)
        Me.mtva3.StylePriority.UseBackColor = False
        Me.mtva3.StylePriority.UseBorders = False
        Me.mtva3.StylePriority.UseFont = False
        Me.mtva3.StylePriority.UseTextAlignment = False
        Me.mtva3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'btva3
        '
        Me.btva3.BackColor = System.Drawing.Color.Transparent
        Me.btva3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.btva3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btva3.LocationFloat = New DevExpress.Utils.PointFloat(85.38658!, 63.20836!)
        Me.btva3.Name = "btva3"
        Me.btva3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.btva3.SizeF = New System.Drawing.SizeF(75.38655!, 14.75!)
        Me.btva3.StylePriority.UseBackColor = False
        Me.btva3.StylePriority.UseBorders = False
        Me.btva3.StylePriority.UseFont = False
        Me.btva3.StylePriority.UseTextAlignment = False
        Me.btva3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ttva3
        '
        Me.ttva3.BackColor = System.Drawing.Color.Transparent
        Me.ttva3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ttva3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ttva3.LocationFloat = New DevExpress.Utils.PointFloat(10.00003!, 63.20836!)
        Me.ttva3.Name = "ttva3"
        Me.ttva3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ttva3.SizeF = New System.Drawing.SizeF(75.38655!, 14.75!)
        Me.ttva3.StylePriority.UseBackColor = False
        Me.ttva3.StylePriority.UseBorders = False
        Me.ttva3.StylePriority.UseFont = False
        Me.ttva3.StylePriority.UseTextAlignment = False
        Me.ttva3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel20
        '
        Me.XrLabel20.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel20.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel20.LocationFloat = New DevExpress.Utils.PointFloat(9.999998!, 4.208342!)
        Me.XrLabel20.Name = "XrLabel20"
        Me.XrLabel20.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel20.SizeF = New System.Drawing.SizeF(75.38656!, 29.50001!)
        Me.XrLabel20.StylePriority.UseBackColor = False
        Me.XrLabel20.StylePriority.UseFont = False
        Me.XrLabel20.Text = "TAUX.TVA"
        '
        'cl
        '
        Me.cl.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cl.LocationFloat = New DevExpress.Utils.PointFloat(10.00002!, 157.6248!)
        Me.cl.Name = "cl"
        Me.cl.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cl.SizeF = New System.Drawing.SizeF(478.5829!, 14.75002!)
        Me.cl.StylePriority.UseFont = False
        Me.cl.StylePriority.UseTextAlignment = False
        Me.cl.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'cl0
        '
        Me.cl0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cl0.LocationFloat = New DevExpress.Utils.PointFloat(10.00002!, 142.8748!)
        Me.cl0.Name = "cl0"
        Me.cl0.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cl0.SizeF = New System.Drawing.SizeF(478.5829!, 14.75002!)
        Me.cl0.StylePriority.UseFont = False
        Me.cl0.StylePriority.UseTextAlignment = False
        Me.cl0.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel6.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(657.2084!, 157.6248!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(119.7917!, 14.75!)
        Me.XrLabel6.StylePriority.UseBorders = False
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.Text = "Signature "
        '
        'XrLabel7
        '
        Me.XrLabel7.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel7.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(10.00005!, 192.2081!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(119.7917!, 14.75!)
        Me.XrLabel7.StylePriority.UseBorders = False
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.Text = "Signature Client"
        '
        'XrPanel1
        '
        Me.XrPanel1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrPanel1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.mntr, Me.XrLabel8, Me.remise, Me.bhtva, Me.htvaf, Me.XrLabel14, Me.XrLabel2, Me.XrLabel1, Me.tvaf, Me.timf, Me.ttcf, Me.XrLabel17, Me.XrLabel16, Me.XrLabel15})
        Me.XrPanel1.LocationFloat = New DevExpress.Utils.PointFloat(525.1305!, 14.12493!)
        Me.XrPanel1.Name = "XrPanel1"
        Me.XrPanel1.SizeF = New System.Drawing.SizeF(261.8695!, 143.4999!)
        Me.XrPanel1.StylePriority.UseBorders = False
        '
        'mntr
        '
        Me.mntr.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.mntr.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mntr.LocationFloat = New DevExpress.Utils.PointFloat(141.5892!, 82.16673!)
        Me.mntr.Name = "mntr"
        Me.mntr.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.mntr.SizeF = New System.Drawing.SizeF(109.7917!, 14.75!)
        Me.mntr.StylePriority.UseBorders = False
        Me.mntr.StylePriority.UseFont = False
        Me.mntr.StylePriority.UseTextAlignment = False
        Me.mntr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel8
        '
        Me.XrLabel8.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel8.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(9.999974!, 82.16673!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(119.7917!, 14.75!)
        Me.XrLabel8.StylePriority.UseBorders = False
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.Text = "Arrondissement"
        '
        'remise
        '
        Me.remise.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.remise.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.remise.LocationFloat = New DevExpress.Utils.PointFloat(141.5891!, 18.95838!)
        Me.remise.Name = "remise"
        Me.remise.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.remise.SizeF = New System.Drawing.SizeF(109.7918!, 14.75!)
        Me.remise.StylePriority.UseBorders = False
        Me.remise.StylePriority.UseFont = False
        Me.remise.StylePriority.UseTextAlignment = False
        Me.remise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'bhtva
        '
        Me.bhtva.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.bhtva.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bhtva.LocationFloat = New DevExpress.Utils.PointFloat(141.589!, 4.208374!)
        Me.bhtva.Name = "bhtva"
        Me.bhtva.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.bhtva.SizeF = New System.Drawing.SizeF(109.7918!, 14.75!)
        Me.bhtva.StylePriority.UseBorders = False
        Me.bhtva.StylePriority.UseFont = False
        Me.bhtva.StylePriority.UseTextAlignment = False
        Me.bhtva.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'htvaf
        '
        Me.htvaf.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.htvaf.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.htvaf.LocationFloat = New DevExpress.Utils.PointFloat(142.0778!, 33.70838!)
        Me.htvaf.Name = "htvaf"
        Me.htvaf.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.htvaf.SizeF = New System.Drawing.SizeF(109.7917!, 14.75!)
        Me.htvaf.StylePriority.UseBorders = False
        Me.htvaf.StylePriority.UseFont = False
        Me.htvaf.StylePriority.UseTextAlignment = False
        Me.htvaf.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel14
        '
        Me.XrLabel14.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel14.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(10.00004!, 33.70838!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(119.7917!, 14.75!)
        Me.XrLabel14.StylePriority.UseBorders = False
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.Text = "Net HTVA"
        '
        'XrLabel2
        '
        Me.XrLabel2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(10.00004!, 18.95838!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(119.7917!, 14.75!)
        Me.XrLabel2.StylePriority.UseBorders = False
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Remise"
        '
        'XrLabel1
        '
        Me.XrLabel1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(9.999974!, 4.208374!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(119.7917!, 14.75!)
        Me.XrLabel1.StylePriority.UseBorders = False
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Base HTVA"
        '
        'tvaf
        '
        Me.tvaf.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.tvaf.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvaf.LocationFloat = New DevExpress.Utils.PointFloat(142.0778!, 48.45839!)
        Me.tvaf.Name = "tvaf"
        Me.tvaf.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tvaf.SizeF = New System.Drawing.SizeF(109.7917!, 14.75!)
        Me.tvaf.StylePriority.UseBorders = False
        Me.tvaf.StylePriority.UseFont = False
        Me.tvaf.StylePriority.UseTextAlignment = False
        Me.tvaf.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'timf
        '
        Me.timf.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.timf.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timf.LocationFloat = New DevExpress.Utils.PointFloat(141.589!, 63.20839!)
        Me.timf.Name = "timf"
        Me.timf.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.timf.SizeF = New System.Drawing.SizeF(109.7917!, 14.75!)
        Me.timf.StylePriority.UseBorders = False
        Me.timf.StylePriority.UseFont = False
        Me.timf.StylePriority.UseTextAlignment = False
        Me.timf.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ttcf
        '
        Me.ttcf.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ttcf.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ttcf.LocationFloat = New DevExpress.Utils.PointFloat(141.5891!, 109.25!)
        Me.ttcf.Name = "ttcf"
        Me.ttcf.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ttcf.SizeF = New System.Drawing.SizeF(109.7917!, 14.75!)
        Me.ttcf.StylePriority.UseBorders = False
        Me.ttcf.StylePriority.UseFont = False
        Me.ttcf.StylePriority.UseTextAlignment = False
        Me.ttcf.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel17
        '
        Me.XrLabel17.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel17.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(10.00004!, 109.25!)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(119.7917!, 14.75!)
        Me.XrLabel17.StylePriority.UseBorders = False
        Me.XrLabel17.StylePriority.UseFont = False
        Me.XrLabel17.Text = "TTC"
        '
        'XrLabel16
        '
        Me.XrLabel16.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel16.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(9.999974!, 63.20839!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(119.7917!, 14.75!)
        Me.XrLabel16.StylePriority.UseBorders = False
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.Text = "Timbre"
        '
        'XrLabel15
        '
        Me.XrLabel15.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel15.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(10.00004!, 48.45839!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(119.7917!, 14.75!)
        Me.XrLabel15.StylePriority.UseBorders = False
        Me.XrLabel15.StylePriority.UseFont = False
        Me.XrLabel15.Text = "Totl TVA"
        '
        'XrLabel11
        '
        Me.XrLabel11.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(362.7802!, 22.54168!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(19.88052!, 22.04167!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.Visible = False
        Me.XrLabel11.WordWrap = False
        '
        'remexp
        '
        Me.remexp.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.remexp.LocationFloat = New DevExpress.Utils.PointFloat(282.1196!, 22.54168!)
        Me.remexp.Name = "remexp"
        Me.remexp.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.remexp.SizeF = New System.Drawing.SizeF(19.88052!, 22.04167!)
        Me.remexp.StylePriority.UseFont = False
        Me.remexp.Visible = False
        Me.remexp.WordWrap = False
        '
        'XrLabel18
        '
        Me.XrLabel18.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(11.3174!, 0.0!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(775.6826!, 23.0!)
        Me.XrLabel18.StylePriority.UseFont = False
        Me.XrLabel18.StylePriority.UseTextAlignment = False
        Me.XrLabel18.Text = "Siège Social: 12 Rue Exemple, Villeneuve, Point De Vente: 5 Avenue Modèle Tél: 00 000 000 Fax 00 000 001"
        Me.XrLabel18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel19
        '
        Me.XrLabel19.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel19.LocationFloat = New DevExpress.Utils.PointFloat(11.3174!, 23.00002!)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel19.SizeF = New System.Drawing.SizeF(775.6826!, 23.0!)
        Me.XrLabel19.StylePriority.UseFont = False
        Me.XrLabel19.StylePriority.UseTextAlignment = False
        Me.XrLabel19.Text = "CCB: XX - 0000000000 000 0000/0 Code TVA: 000000 X/X/X 000 RC: Villeneuve 0000000000"
        Me.XrLabel19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel23
        '
        Me.XrLabel23.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel23.LocationFloat = New DevExpress.Utils.PointFloat(9.085114!, 46.00003!)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel23.SizeF = New System.Drawing.SizeF(775.6826!, 23.0!)
        Me.XrLabel23.StylePriority.UseFont = False
        Me.XrLabel23.StylePriority.UseTextAlignment = False
        Me.XrLabel23.Text = "Email: contact@company.example"
        Me.XrLabel23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrPictureBox1
        '
        Me.XrPictureBox1.Image = CType(resources.GetObject("XrPictureBox1.Image"), System.Drawing.Image)
        Me.XrPictureBox1.LocationFloat = New DevExpress.Utils.PointFloat(9.085114!, 0.0!)
        Me.XrPictureBox1.Name = "XrPictureBox1"
        Me.XrPictureBox1.SizeF = New System.Drawing.SizeF(771.2396!, 96.70836!)
        Me.XrPictureBox1.Sizing = DevExpress.XtraPrinting.ImageSizeMode.Squeeze
        '
        'rap_facture03
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageHeader, Me.PageFooter, Me.ReportFooter})
        Me.Margins = New System.Drawing.Printing.Margins(20, 20, 0, 95)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "17.1"
        Me.Watermark.Image = CType(resources.GetObject("rap_facture03.Watermark.Image"), System.Drawing.Image)
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
