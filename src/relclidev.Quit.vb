' Closes the relclidev form when the BarButtonItem2 bar button is clicked.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Partial Public Class relclidev
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ' Close raises the form's closing events, so a FormClosing handler can still cancel it.
        Me.Close()
    End Sub
End Class
