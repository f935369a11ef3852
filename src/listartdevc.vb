' Declares the controls of a DevExpress XtraForm and a few fields that each form instance keeps.
' The controls are panels, plain and masked text boxes, buttons, labels, an image slider, a
' picture box and two grid/view pairs. The per-instance fields are two DataTables and two strings.
' The constructor builds the controls through InitializeComponent, and Dispose frees the
' designer's component container before handing off to the base form. The WithEvents fields let
' Handles clauses in the class bind to their control events.
Imports System.Math
Imports DevExpress.XtraPrinting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class listartdevc
    Inherits DevExpress.XtraEditors.XtraForm

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These are declared WithEvents, so any method of this class with a Handles clause on one of
    ''' them is rebound automatically whenever that field is reassigned.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents xxf As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ste As System.Windows.Forms.TextBox
    Friend WithEvents ref As System.Windows.Forms.TextBox
    Friend WithEvents refo As System.Windows.Forms.TextBox
    Friend WithEvents txtrr As System.Windows.Forms.TextBox
    Friend WithEvents txtr As System.Windows.Forms.TextBox
    Friend WithEvents fam As System.Windows.Forms.TextBox
    Friend WithEvents ImageSlider1 As DevExpress.XtraEditors.Controls.ImageSlider
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lb3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lb2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lb1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents xf As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A DevExpress GridControl shows its data through a view object such as the GridView declared
    ''' next to it.
    ''' </summary>
    Friend WithEvents gcgrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvgrid As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents achi As System.Windows.Forms.TextBox
    Friend WithEvents nclif As System.Windows.Forms.TextBox
    Friend WithEvents clif As System.Windows.Forms.TextBox
    Friend WithEvents artdf As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents qted As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents qtedf As System.Windows.Forms.TextBox
    Friend WithEvents pvttc As System.Windows.Forms.TextBox
    Friend WithEvents pvhtva As System.Windows.Forms.TextBox
    Friend WithEvents tvadf As System.Windows.Forms.TextBox
    Friend WithEvents libdf As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents gcFournisseur As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFournisseur As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A repository item is an editor template that grid columns can use to draw check boxes in
    ''' cells; it is not a standalone control on the form.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents Button5 As System.Windows.Forms.Button

    ''' <summary>
    ''' Both tables are created once per form instance, so they start empty, with no columns or
    ''' rows, until code fills them.
    ''' </summary>
    Dim dtfournisseur As New DataTable
    Dim dtfournisseur1 As New DataTable
    ''' <summary>
    ''' These strings hold Nothing until something assigns them.
    ''' </summary>
    Dim base1 As String
    Dim basei As String

    ''' <summary>
    ''' InitializeComponent must run first, because until it does every control field above is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is only created when non-visual components are present, so the
        ' null check keeps Dispose from failing; when disposing is False, managed objects are left
        ' alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs whether disposing is True or False, so the base form can always release its
        ' own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
