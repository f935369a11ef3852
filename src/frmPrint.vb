''' <summary>
''' Maximized preview window that hosts a document viewer. Callers must set the public report field
''' before the form is shown, because the Load handler passes it to the viewer as its document
''' source only once.
''' </summary>
Public Class frmPrint
    Inherits DevExpress.XtraEditors.XtraForm
    Public report As DevExpress.XtraReports.UI.XtraReport
    Friend WithEvents DocumentViewer1 As New DevExpress.XtraPrinting.Preview.DocumentViewer With {.Dock = DockStyle.Fill}

    Public Sub New()
        Me.Text = "Aperçu"
        Me.ClientSize = New Size(900, 700)
        Me.WindowState = FormWindowState.Maximized
        Me.Controls.Add(DocumentViewer1)
    End Sub

    Private Sub frmPrint_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        DocumentViewer1.DocumentSource = report
    End Sub
End Class
