' Declares the designer half of a DevExpress XtraForm with a ribbon holding two bar buttons,
' panels with two radio buttons, text and date editors, a grid with a check-box repository item, a
' picture editor and a background worker. Every control field is Friend WithEvents, so any handler
' declared with Handles on one of them is hooked up whenever that field is assigned. Dispose
' releases the components container before the base form cleans up. The constructor only calls
' InitializeComponent.
Imports DevExpress.XtraPrinting
Imports System.Data.OleDb
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class relclidev
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose call, when disposing is True. A
        ' call from finalization, or a Nothing container, skips it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This call runs whatever the value of disposing, so the base form always finishes its own
        ' cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The ribbon control, page, page group and two bar buttons give the form its command bar. The
    ''' buttons' ItemClick events can be handled through these WithEvents fields.
    ''' </summary>
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents option11 As System.Windows.Forms.RadioButton
    Friend WithEvents option10 As System.Windows.Forms.RadioButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents nclif As DevExpress.XtraEditors.TextEdit
    Friend WithEvents clif As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtf As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ann As DevExpress.XtraEditors.TextEdit
    Friend WithEvents iste As DevExpress.XtraEditors.TextEdit
    Friend WithEvents flgf As DevExpress.XtraEditors.TextEdit
    Friend WithEvents obsdf As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pgm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents prxttc1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents prxhtv1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents remdf1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents nclid As DevExpress.XtraEditors.TextEdit
    Friend WithEvents clid As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The grid control is paired with its GridView. The view, not the control, exposes rows,
    ''' columns, focus and selection events.
    ''' </summary>
    Friend WithEvents gcFournisseur As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFournisseur As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A repository item is a reusable editor definition that grid columns can reference, here a
    ''' check box for Boolean cells.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents peLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents numf As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents totfdc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents totbas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents remexpm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents totrem As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tothtva As DevExpress.XtraEditors.TextEdit
    Friend WithEvents nethtva As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ttcf As DevExpress.XtraEditors.TextEdit
    Friend WithEvents timf As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tottva As DevExpress.XtraEditors.TextEdit
    Friend WithEvents datf As DevExpress.XtraEditors.DateEdit
    Friend WithEvents codtvaf As DevExpress.XtraEditors.TextEdit
    Friend WithEvents adrclif As DevExpress.XtraEditors.TextEdit
    Friend WithEvents remexp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents mntr As DevExpress.XtraEditors.TextEdit
    Friend WithEvents remexp2 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' DoWork runs off the UI thread. It must not touch these controls directly; results reach the
    ''' form through ProgressChanged or RunWorkerCompleted.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' This form-level table is created by the field initializer before the constructor body runs.
    ''' It starts with no columns and no rows.
    ''' </summary>
    Dim dtFournisseur As New DataTable

    ''' <summary>
    ''' The WithEvents fields are Nothing until InitializeComponent assigns them, so any code that
    ''' uses the controls must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
