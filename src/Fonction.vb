Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XlsReport.Model
Imports DevExpress.XtraPrinting.Caching
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing

''' <summary>
''' Opens Form6 as a modal dialog with its GridControl1 bound to the given grid's data source, then
''' disposes the form once the dialog is closed.
''' </summary>
Module Fonction
    Public Sub imprimer(tbl As GridControl, titre As String)

        Dim Form6 As New Form6
        Form6.GridControl1.DataSource = tbl.DataSource

        Form6.ShowDialog()
        Form6.Dispose()
        Form6 = Nothing

    End Sub
End Module
