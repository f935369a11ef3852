' Sets up a maximized client due-date screen: on load it records the user, builds an empty
' read-only grid and focuses the start date. Enter moves focus from dtd to dtf to clid, and
' replaces any text that is not a date with today's date.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports DevExpress.XtraEditors

Partial Public Class frmechc
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmechc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        utl = loginste
        initgrid()
        pgm.Text = "ECHEANCIER CLIENT"
        dtd.Focus()
    End Sub

    Private Sub dtd_GotFocus(sender As Object, e As EventArgs) Handles dtd.GotFocus
        ' Selecting all the text lets a typed date overwrite the old value instead of being
        ' inserted into it.
        dtd.SelectionStart = 0
        dtd.SelectionLength = Len(dtd.Text)
    End Sub
    Private Sub dtd_KeyUp(sender As Object, e As KeyEventArgs) Handles dtd.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Now.Date has no time part, so the box then holds only today's date.
            If Not IsDate(dtd.Text) Then dtd.Text = Now.Date
            dtf.Focus()
        End If
    End Sub
    Private Sub dtf_GotFocus(sender As Object, e As EventArgs) Handles dtf.GotFocus
        dtf.SelectionStart = 0
        dtf.SelectionLength = Len(dtf.Text)
    End Sub
    Private Sub dtf_KeyUp(sender As Object, e As KeyEventArgs) Handles dtf.KeyUp
        If e.KeyCode = Keys.Enter Then
            If Not IsDate(dtf.Text) Then dtf.Text = Now.Date
            clid.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The grid creates its columns in the order of Columns.Add, so indexes 0 to 8 below map to
    ''' Code through Intitulé. Each call builds a new table and rebinds it, which drops any earlier
    ''' rows.
    ''' </summary>
    Sub initgrid()
        dtFournisseur = New DataTable
        dtFournisseur.Columns.Add("Code").ReadOnly = True
        dtFournisseur.Columns.Add("Nom").ReadOnly = True
        dtFournisseur.Columns.Add("Type").ReadOnly = True
        dtFournisseur.Columns.Add("Banque").ReadOnly = True
        dtFournisseur.Columns.Add("Montant", Type.GetType("System.Decimal")).ReadOnly = True
        dtFournisseur.Columns.Add("Numéro").ReadOnly = True
        dtFournisseur.Columns.Add("Echéance", Type.GetType("System.DateTime")).ReadOnly = True
        dtFournisseur.Columns.Add("Tireur").ReadOnly = True
        dtFournisseur.Columns.Add("Intitulé").ReadOnly = True
        dtFournisseur.Columns.Add(" ").ReadOnly = True

        gcFournisseur.DataSource = dtFournisseur

        ' The blank-named column at index 9 keeps its default width.
        gvFournisseur.Columns(0).Width = 100
        gvFournisseur.Columns(1).Width = 300
        gvFournisseur.Columns(2).Width = 80
        gvFournisseur.Columns(3).Width = 150
        gvFournisseur.Columns(4).Width = 110
        gvFournisseur.Columns(5).Width = 110
        gvFournisseur.Columns(6).Width = 110
        gvFournisseur.Columns(7).Width = 110
        gvFournisseur.Columns(8).Width = 110

        gvFournisseur.Columns(6).DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        gvFournisseur.Columns(6).DisplayFormat.FormatString = "dd/MM/yyyy"

        ' "Totaux = " has no {0} placeholder, so the footer under Nom shows only this label,
        ' whatever value the summary holds.
        gvFournisseur.Columns(1).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, gvFournisseur.Columns(1).FieldName, "Totaux = ")})

        ' Runs once, for Montant: a value of 1234.5 shows as 1,234.500 in the en-US culture, with
        ' a footer sum in the same format.
        For j = 4 To 4
            gvFournisseur.Columns(j).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            gvFournisseur.Columns(j).DisplayFormat.FormatString = "n3"
            gvFournisseur.Columns(j).MinWidth = 60

            gvFournisseur.Columns(j).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, gvFournisseur.Columns(j).FieldName, "{0:n3}", "Sum")})
        Next
    End Sub
End Class
