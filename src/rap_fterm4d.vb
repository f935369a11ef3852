''' <summary>
''' Report sized for A4 at 827 by 1169 hundredths of an inch. With 20 left and 20 right margin the
''' printable width is 827 - 40 = 787, which is why both tables are 787 wide and start at x = 0.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rap_fterm4d
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' InitializeComponent creates every band and control, so the fields below stay Nothing until
    ''' it returns. Any code that fills label text must run after New.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when no designer component needed it, and it is only released on
        ' an explicit Dispose, not from a finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always called so the report base releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rap_fterm4d))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrTable2 = New DevExpress.XtraReports.UI.XRTable()
        Me.prxdf000 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.libd = New DevExpress.XtraReports.UI.XRTableCell()
        Me.datd = New DevExpress.XtraReports.UI.XRTableCell()
        Me.htvad = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tvad = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ttcd = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrPictureBox1 = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xpic = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.XrPanel4 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.clif = New DevExpress.XtraReports.UI.XRLabel()
        Me.nclif = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.adrclif = New DevExpress.XtraReports.UI.XRLabel()
        Me.codtvaf = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.titra = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.cmde = New DevExpress.XtraReports.UI.XRLabel()
        Me.titra1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.numf = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.datf = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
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
        Me.XrTable2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.prxdf000})
        Me.XrTable2.SizeF = New System.Drawing.SizeF(786.9999!, 25.0!)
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
        Me.prxdf000.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.libd, Me.datd, Me.htvad, Me.tvad, Me.ttcd})
        Me.prxdf000.Name = "prxdf000"
        Me.prxdf000.StylePriority.UseBorders = False
        Me.prxdf000.Weight = 2.4347827990699833R
        '
        'libd
        '
        Me.libd.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.libd.CanGrow = False
        Me.libd.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.libd.Name = "libd"
        Me.libd.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.libd.StylePriority.UseBorders = False
        Me.libd.StylePriority.UseFont = False
        Me.libd.StylePriority.UsePadding = False
        Me.libd.Weight = 0.9874577413517851R
        '
        'datd
        '
        Me.datd.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.datd.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datd.Name = "datd"
        Me.datd.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.datd.StylePriority.UseBorders = False
        Me.datd.StylePriority.UseFont = False
        Me.datd.StylePriority.UsePadding = False
        Me.datd.StylePriority.UseTextAlignment = False
        Me.datd.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.datd.Weight = 0.31151154306754386R
        '
        'htvad
        '
        Me.htvad.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.htvad.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.htvad.Name = "htvad"
        Me.htvad.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 100.0!)
        Me.htvad.StylePriority.UseBorders = False
        Me.htvad.StylePriority.UseFont = False
        Me.htvad.StylePriority.UsePadding = False
        Me.htvad.StylePriority.UseTextAlignment = False
        Me.htvad.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.htvad.Weight = 0.35725292476424664R
        '
        'tvad
        '
        Me.tvad.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tvad.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvad.Name = "tvad"
        Me.tvad.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 5, 0, 0, 100.0!)
        Me.tvad.StylePriority.UseBorders = False
        Me.tvad.StylePriority.UseFont = False
        Me.tvad.StylePriority.UsePadding = False
        Me.tvad.StylePriority.UseTextAlignment = False
        Me.tvad.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tvad.Weight = 0.3510527903145594R
        '
        'ttcd
        '
        Me.ttcd.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ttcd.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ttcd.Name = "ttcd"
        Me.ttcd.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 5, 0, 0, 100.0!)
        Me.ttcd.StylePriority.UseBorders = False
        Me.ttcd.StylePriority.UseFont = False
        Me.ttcd.StylePriority.UsePadding = False
        Me.ttcd.StylePriority.UseTextAlignment = False
        Me.ttcd.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.ttcd.Weight = 0.3336617740260598R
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
        Me.BottomMargin.HeightF = 20.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPictureBox1, Me.XrTable1, Me.xpic, Me.XrPanel4, Me.titra, Me.XrLabel5, Me.cmde, Me.titra1, Me.numf, Me.XrLabel10, Me.XrPageInfo1, Me.XrLabel9, Me.datf})
        Me.PageHeader.HeightF = 316.7503!
        Me.PageHeader.Name = "PageHeader"
        '
        'XrPictureBox1
        '
        Me.XrPictureBox1.Image = CType(resources.GetObject("XrPictureBox1.Image"), System.Drawing.Image)
        Me.XrPictureBox1.LocationFloat = New DevExpress.Utils.PointFloat(5.760368!, 0.0!)
        Me.XrPictureBox1.Name = "XrPictureBox1"
        Me.XrPictureBox1.SizeF = New System.Drawing.SizeF(771.2396!, 96.70836!)
        Me.XrPictureBox1.Sizing = DevExpress.XtraPrinting.ImageSizeMode.Squeeze
        '
        'XrTable1
        '
        Me.XrTable1.BackColor = System.Drawing.Color.Transparent
        Me.XrTable1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 292.792!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(786.9999!, 23.95834!)
        Me.XrTable1.StylePriority.UseBackColor = False
        Me.XrTable1.StylePriority.UseBorders = False
        Me.XrTable1.StylePriority.UseTextAlignment = False
        Me.XrTable1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrTableRow1
        '
        Me.XrTableRow1.BorderColor = System.Drawing.Color.Silver
        Me.XrTableRow1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell3, Me.XrTableCell5, Me.XrTableCell6, Me.XrTableCell9, Me.XrTableCell8})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.StylePriority.UseBorderColor = False
        Me.XrTableRow1.StylePriority.UseBorders = False
        Me.XrTableRow1.Weight = 1.0R
        '
        'XrTableCell3
        '
        Me.XrTableCell3.BackColor = System.Drawing.Color.Silver
        Me.XrTableCell3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell3.CanGrow = False
        Me.XrTableCell3.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.XrTableCell3.StylePriority.UseBackColor = False
        Me.XrTableCell3.StylePriority.UseBorders = False
        Me.XrTableCell3.StylePriority.UseFont = False
        Me.XrTableCell3.StylePriority.UsePadding = False
        Me.XrTableCell3.StylePriority.UseTextAlignment = False
        Me.XrTableCell3.Text = "Désigantion"
        Me.XrTableCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell3.Weight = 1.1060183881253827R
        '
        'XrTableCell5
        '
        Me.XrTableCell5.BackColor = System.Drawing.Color.Silver
        Me.XrTableCell5.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell5.CanGrow = False
        Me.XrTableCell5.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTableCell5.Name = "XrTableCell5"
        Me.XrTableCell5.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.XrTableCell5.StylePriority.UseBackColor = False
        Me.XrTableCell5.StylePriority.UseBorders = False
        Me.XrTableCell5.StylePriority.UseFont = False
        Me.XrTableCell5.StylePriority.UsePadding = False
        Me.XrTableCell5.StylePriority.UseTextAlignment = False
        Me.XrTableCell5.Text = "Date"
        Me.XrTableCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell5.Weight = 0.3489138659668268R
        '
        'XrTableCell6
        '
        Me.XrTableCell6.BackColor = System.Drawing.Color.Silver
        Me.XrTableCell6.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell6.CanGrow = False
        Me.XrTableCell6.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTableCell6.Name = "XrTableCell6"
        Me.XrTableCell6.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.XrTableCell6.StylePriority.UseBackColor = False
        Me.XrTableCell6.StylePriority.UseBorders = False
        Me.XrTableCell6.StylePriority.UseFont = False
        Me.XrTableCell6.StylePriority.UsePadding = False
        Me.XrTableCell6.StylePriority.UseTextAlignment = False
        Me.XrTableCell6.Text = "Hors Tva"
        Me.XrTableCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell6.Weight = 0.40014687527104664R
        '
        'XrTableCell9
        '
        Me.XrTableCell9.BackColor = System.Drawing.Color.Silver
        Me.XrTableCell9.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell9.CanGrow = False
        Me.XrTableCell9.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTableCell9.Name = "XrTableCell9"
        Me.XrTableCell9.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.XrTableCell9.StylePriority.UseBackColor = False
        Me.XrTableCell9.StylePriority.UseBorders = False
        Me.XrTableCell9.StylePriority.UseFont = False
        Me.XrTableCell9.StylePriority.UsePadding = False
        Me.XrTableCell9.StylePriority.UseTextAlignment = False
        Me.XrTableCell9.Text = "Tva"
        Me.XrTableCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell9.Weight = 0.39320225128462377R
        '
        'XrTableCell8
        '
        Me.XrTableCell8.BackColor = System.Drawing.Color.Silver
        Me.XrTableCell8.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell8.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTableCell8.Name = "XrTableCell8"
        Me.XrTableCell8.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.XrTableCell8.StylePriority.UseBackColor = False
        Me.XrTableCell8.StylePriority.UseBorders = False
        Me.XrTableCell8.StylePriority.UseFont = False
        Me.XrTableCell8.StylePriority.UsePadding = False
        Me.XrTableCell8.StylePriority.UseTextAlignment = False
        Me.XrTableCell8.Text = "TTC"
        Me.XrTableCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell8.Weight = 0.37372355859406825R
        '
        'xpic
        '
        Me.xpic.LocationFloat = New DevExpress.Utils.PointFloat(331.9736!, 206.5416!)
        Me.xpic.Name = "xpic"
        Me.xpic.SizeF = New System.Drawing.SizeF(43.07953!, 24.79172!)
        Me.xpic.Sizing = DevExpress.XtraPrinting.ImageSizeMode.Squeeze
        Me.xpic.Visible = False
        '
        'XrPanel4
        '
        Me.XrPanel4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrPanel4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel4, Me.clif, Me.nclif, Me.XrLabel25, Me.XrLabel3, Me.adrclif, Me.codtvaf, Me.XrLabel24})
        Me.XrPanel4.LocationFloat = New DevExpress.Utils.PointFloat(417.4222!, 120.8334!)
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
        'titra
        '
        Me.titra.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titra.ForeColor = System.Drawing.Color.Black
        Me.titra.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 145.5835!)
        Me.titra.Name = "titra"
        Me.titra.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.titra.SizeF = New System.Drawing.SizeF(377.5408!, 39.91684!)
        Me.titra.StylePriority.UseFont = False
        Me.titra.StylePriority.UseForeColor = False
        Me.titra.Text = "titra"
        '
        'XrLabel5
        '
        Me.XrLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 269.792!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(43.36053!, 23.0!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Page"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'cmde
        '
        Me.cmde.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmde.LocationFloat = New DevExpress.Utils.PointFloat(133.6938!, 247.7503!)
        Me.cmde.Name = "cmde"
        Me.cmde.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cmde.SizeF = New System.Drawing.SizeF(243.7502!, 22.04166!)
        Me.cmde.StylePriority.UseFont = False
        '
        'titra1
        '
        Me.titra1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titra1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 247.7503!)
        Me.titra1.Name = "titra1"
        Me.titra1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.titra1.SizeF = New System.Drawing.SizeF(132.8757!, 22.04166!)
        Me.titra1.StylePriority.UseFont = False
        Me.titra1.Text = "Commande"
        '
        'numf
        '
        Me.numf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numf.LocationFloat = New DevExpress.Utils.PointFloat(119.72!, 198.0004!)
        Me.numf.Name = "numf"
        Me.numf.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.numf.SizeF = New System.Drawing.SizeF(159.375!, 22.04167!)
        Me.numf.StylePriority.UseFont = False
        '
        'XrLabel10
        '
        Me.XrLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 198.0004!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(119.72!, 22.04167!)
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.Text = "Numéro"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(43.36053!, 269.792!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(89.97266!, 23.0!)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel9
        '
        Me.XrLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 220.0421!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(119.72!, 22.04167!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "Date"
        '
        'datf
        '
        Me.datf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datf.LocationFloat = New DevExpress.Utils.PointFloat(119.72!, 220.0421!)
        Me.datf.Name = "datf"
        Me.datf.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.datf.SizeF = New System.Drawing.SizeF(159.375!, 22.04167!)
        Me.datf.StylePriority.UseFont = False
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel18, Me.XrLabel19, Me.XrLabel23})
        Me.PageFooter.HeightF = 100.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'XrLabel18
        '
        Me.XrLabel18.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(5.359181!, 5.124982!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(775.6826!, 23.0!)
        Me.XrLabel18.StylePriority.UseFont = False
        Me.XrLabel18.StylePriority.UseTextAlignment = False
        Me.XrLabel18.Text = "Siège Social: Avenue Exemple , Ville Exemple, Point De Vente: 1 Rue Exemple Tél: 00 000 000 Fax 00 000 000"
        Me.XrLabel18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel19
        '
        Me.XrLabel19.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel19.LocationFloat = New DevExpress.Utils.PointFloat(5.359181!, 28.125!)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel19.SizeF = New System.Drawing.SizeF(775.6826!, 23.0!)
        Me.XrLabel19.StylePriority.UseFont = False
        Me.XrLabel19.StylePriority.UseTextAlignment = False
        Me.XrLabel19.Text = "CCB: XX -  0000000000 000 0000/0 Code TVA: 000000 X/X/X 000 RC: Ville 0000000000"
        Me.XrLabel19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel23
        '
        Me.XrLabel23.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel23.LocationFloat = New DevExpress.Utils.PointFloat(3.126899!, 51.12502!)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel23.SizeF = New System.Drawing.SizeF(775.6826!, 23.0!)
        Me.XrLabel23.StylePriority.UseFont = False
        Me.XrLabel23.StylePriority.UseTextAlignment = False
        Me.XrLabel23.Text = "Email: contact@company.example"
        Me.XrLabel23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPanel2, Me.cl, Me.cl0, Me.XrLabel6, Me.XrLabel7, Me.XrPanel1, Me.XrLabel11, Me.remexp})
        Me.ReportFooter.HeightF = 222.9167!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrPanel2
        '
        Me.XrPanel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrPanel2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.mtva4, Me.btva4, Me.ttva4, Me.XrLabel21, Me.XrLabel22, Me.mtva1, Me.btva1, Me.ttva1, Me.mtva2, Me.btva2, Me.ttva2, Me.mtva3, Me.btva3, Me.ttva3, Me.XrLabel20})
        Me.XrPanel2.LocationFloat = New DevExpress.Utils.PointFloat(5.935367!, 5.791601!)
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
        Me.cl.LocationFloat = New DevExpress.Utils.PointFloat(5.935399!, 152.8331!)
        Me.cl.Name = "cl"
        Me.cl.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cl.SizeF = New System.Drawing.SizeF(777.2742!, 14.75002!)
        Me.cl.StylePriority.UseFont = False
        Me.cl.StylePriority.UseTextAlignment = False
        Me.cl.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'cl0
        '
        Me.cl0.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cl0.LocationFloat = New DevExpress.Utils.PointFloat(5.935367!, 125.5832!)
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
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(653.4179!, 175.7498!)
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
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(1.440891!, 189.9165!)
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
        Me.XrPanel1.LocationFloat = New DevExpress.Utils.PointFloat(521.3401!, 5.791601!)
        Me.XrPanel1.Name = "XrPanel1"
        Me.XrPanel1.SizeF = New System.Drawing.SizeF(261.8695!, 134.5417!)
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
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(358.7155!, 17.75004!)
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
        Me.remexp.LocationFloat = New DevExpress.Utils.PointFloat(278.0549!, 9.999974!)
        Me.remexp.Name = "remexp"
        Me.remexp.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.remexp.SizeF = New System.Drawing.SizeF(19.88052!, 22.04167!)
        Me.remexp.StylePriority.UseFont = False
        Me.remexp.Visible = False
        Me.remexp.WordWrap = False
        '
        'rap_fterm4d
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageHeader, Me.PageFooter, Me.ReportFooter})
        Me.Margins = New System.Drawing.Printing.Margins(20, 20, 0, 20)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "17.1"
        Me.Watermark.Image = CType(resources.GetObject("rap_fterm4d.Watermark.Image"), System.Drawing.Image)
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' Printed once per data record. Its 25 height equals XrTable2's height, so consecutive rows
    ''' stack with no gap between them.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' Its height of 0 matches the zero top margin, so the page header starts at the very top of
    ''' the page.
    ''' </summary>
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    ''' <summary>
    ''' Its height of 20 matches the bottom value in Margins.
    ''' </summary>
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' At 316.75 high it holds the logo, title, number, date, order line, client box, page number
    ''' and column header, and it repeats on every page.
    ''' </summary>
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    ''' <summary>
    ''' Its three centred lines sit at y 5.1, 28.1 and 51.1, each 23 high, so the last ends at 74.1,
    ''' inside the 100 height.
    ''' </summary>
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    ''' <summary>
    ''' Printed once after the last detail line. It holds the VAT breakdown, the totals panel and
    ''' the signature captions.
    ''' </summary>
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    ''' <summary>
    ''' Hidden and given no image, so it prints nothing until both are set.
    ''' </summary>
    Friend WithEvents xpic As DevExpress.XtraReports.UI.XRPictureBox
    ''' <summary>
    ''' The client box starts at x 417.42 and is 363.62 wide, so it ends at 781.04, inside the 787
    ''' printable width. Captions sit at x 10 and values at x 96.17.
    ''' </summary>
    Friend WithEvents XrPanel4 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents clif As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents nclif As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents adrclif As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents codtvaf As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel24 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Its text is the literal "titra", which prints as is unless replaced at run time.
    ''' </summary>
    Friend WithEvents titra As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Starts at x 133.69, just right of the "Commande" caption titra1, which ends at 132.88.
    ''' </summary>
    Friend WithEvents cmde As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents titra1 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Starts at x 119.72, exactly where the "Numéro" caption ends (0 + 119.72). datf lines up the
    ''' same way under the "Date" caption.
    ''' </summary>
    Friend WithEvents numf As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Starts at x 43.36, exactly where the "Page" caption XrLabel5 ends.
    ''' </summary>
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents datf As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' This column header ends exactly at the bottom of the page header (292.792 + 23.958 =
    ''' 316.75), so it repeats on every page right above the detail rows.
    ''' </summary>
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell8 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Its row weights keep the detail columns aligned with the header. For example, 0.98746 /
    ''' 2.34093 and 1.10602 / 2.62200 both give 0.4218, so the first column is about 332 of 787 in
    ''' both tables.
    ''' </summary>
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    ''' <summary>
    ''' This is the only detail row. Its five cells carry no text or binding here, so each line
    ''' prints blank unless they are filled at run time.
    ''' </summary>
    Friend WithEvents prxdf000 As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' CanGrow is off, so a long description is clipped to the 25-high row instead of making the
    ''' row taller.
    ''' </summary>
    Friend WithEvents libd As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Left aligned like its "Date" header. The three amount cells that follow are right aligned,
    ''' matching "Hors Tva", "Tva" and "TTC".
    ''' </summary>
    Friend WithEvents datd As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents htvad As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tvad As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ttcd As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' The VAT breakdown has four fixed rows, numbered 1 to 4. In each row, ttva, btva and mtva sit
    ''' under the TAUX.TVA, BASE and MONTANT headers, and a fifth rate has no row.
    ''' </summary>
    Friend WithEvents XrPanel2 As DevExpress.XtraReports.UI.XRPanel
    ''' <summary>
    ''' The VAT rows start at y 33.71 and step by 14.75 (33.71, 48.46, 63.21, 77.96). Row 4 ends at
    ''' 92.71, inside the panel's 119.79 height.
    ''' </summary>
    Friend WithEvents mtva4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents btva4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ttva4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents mtva1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents btva1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ttva1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents mtva2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents btva2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ttva2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents mtva3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents btva3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ttva3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel20 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Spans almost the full width (x 5.94, width 777.27) below cl0, which sits at y 125.58.
    ''' </summary>
    Friend WithEvents cl As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents cl0 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The two signature captions sit on opposite sides: this one at x 653.4 and XrLabel7 at x
    ''' 1.44, lower down.
    ''' </summary>
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' From top to bottom the totals read Base HTVA, Remise, Net HTVA, Totl TVA, Timbre,
    ''' Arrondissement and TTC. TTC sits at 109.25, after a gap, and the panel ends at x 783.21.
    ''' </summary>
    Friend WithEvents XrPanel1 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents mntr As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents remise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents bhtva As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents htvaf As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tvaf As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents timf As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ttcf As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' XrLabel11 and remexp are both hidden and do not wrap. They lie in the gap between the VAT
    ''' panel, which ends near x 254.9, and the totals panel, which starts at 521.3.
    ''' </summary>
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents remexp As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The logo comes from the resource file. Squeeze shrinks a larger image to fit the 771.24 by
    ''' 96.71 box without enlarging a smaller one.
    ''' </summary>
    Friend WithEvents XrPictureBox1 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel23 As DevExpress.XtraReports.UI.XRLabel
End Class
