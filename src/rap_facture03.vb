<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rap_facture03
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Callers fill the report on the new instance right away: affbl sets xpic.Image, label texts
    ''' and detail bindings directly after New, so every control field must be in place once this
    ''' constructor returns.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is released only when it exists and only on an explicit Dispose; when
        ' disposing is False, as from a finalizer, managed objects are not touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the base class gets its cleanup
        ' on every path.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' affbl adds a GroupField on inddf to this band's SortFields, so detail rows print in line
    ''' order even if the bound table arrives in another order.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents prxdf000 As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' The cells inddf to totdf are bound by affbl to dlivraison columns: inddf, artdf, libdf, empl
    ''' and qtedf as they come, prxdf to prxhtvdf, remdf and totdf (tothtva) with three decimals,
    ''' and tvadf with none.
    ''' </summary>
    Friend WithEvents inddf As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents artdf As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents libdf As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents empl As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents qtedf As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents prxdf As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents remdf As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tvadf As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents totdf As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents unidf As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' affbl calls AdjustSize on this table only after every text and binding is set.
    ''' </summary>
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell7 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' affbl clears titra first and sets the delivery-note title only when the ventes header row is
    ''' found, so a missing header prints no title.
    ''' </summary>
    Friend WithEvents titra As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Gets the number with a "BL " prefix, e.g. 42 prints as "BL 42".
    ''' </summary>
    Friend WithEvents numf As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents datf As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents cmde As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPanel4 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents clif As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents nclif As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents adrclif As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents codtvaf As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    ''' <summary>
    ''' titra1 and cmde are written only when the header's cmdf is non-null; otherwise both keep
    ''' their designer text.
    ''' </summary>
    Friend WithEvents titra1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Takes the calling form's peLogo image.
    ''' </summary>
    Friend WithEvents xpic As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents prxttc As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' affbl puts the ventes fdc value in remexp, not in this label, which it leaves as designed.
    ''' </summary>
    Friend WithEvents fdc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPanel2 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents mtva4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents btva4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ttva4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel22 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Tax slots 1 to 3 take the etvafct rows in rate order: ttva as a whole number, mtva the tax
    ''' amount and btva the base, both to three decimals, e.g. a row with ttva 19, tvaf 19 and htvaf
    ''' 100 shows "19", "19.000" and "100.000".
    ''' </summary>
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
    ''' cl holds the total in words, upper-cased, built by chiffrelettre from the form's ttcf box
    ''' with "DT" passed; cl0 carries the lead-in sentence printed before it.
    ''' </summary>
    Friend WithEvents cl As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents cl0 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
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
    ''' <summary>
    ''' ttcf shows the stored ttcf plus mntr, so it can differ from the amount in words in cl, which
    ''' is read from the form rather than the database.
    ''' </summary>
    Friend WithEvents ttcf As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents remexp As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPictureBox1 As DevExpress.XtraReports.UI.XRPictureBox
End Class
