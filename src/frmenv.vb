''' <summary>
''' Clicking Button2 calls Close on this instance; nothing else happens.
''' </summary>
Public Class frmenv

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub
End Class
