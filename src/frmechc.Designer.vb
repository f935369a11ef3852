<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmechc
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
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
    Friend WithEvents typp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents option6 As System.Windows.Forms.RadioButton
    Friend WithEvents option5 As System.Windows.Forms.RadioButton
    Friend WithEvents option1 As System.Windows.Forms.RadioButton
    Friend WithEvents gcFournisseur As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFournisseur As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
End Class
