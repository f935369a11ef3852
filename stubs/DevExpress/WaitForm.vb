' DevExpress stand-in: the base of the project's wait forms (WaitForm1, frmWait), shown by SplashScreenManager.
Namespace DevExpress.XtraWaitForm
    Public Class WaitForm
        Inherits Form
        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
            TopMost = True
        End Sub
        Public Overridable Sub SetCaption(ByVal caption As String)
            Text = caption
        End Sub
        Public Overridable Sub SetDescription(ByVal description As String)
        End Sub
    End Class
End Namespace
