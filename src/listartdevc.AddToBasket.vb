' Checks the article and quantity fields on a button click, and calls trtcmd only when an article
' is given and the quantity is nonzero.
Partial Public Class listartdevc
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            If artdf.Text = "" Then
                Exit Sub
            End If


            If qtedf.Text = "" Then
                qtedf.Text = 0
            End If

            ' Quantity text that is not a number makes this comparison throw, and the message box
            ' in the catch shows the error.
            If qtedf.Text = 0 Then
                qtedf.Focus()
                Exit Sub
            End If

            trtcmd()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
