' DevExpress stand-in: the manager that shows a wait form during long loads (XtraSplashScreen; the
' wait form's base is in WaitForm.vb). Called from another thread than the parent's, the form runs
' on a thread of its own and takes new descriptions from any thread.
Namespace DevExpress.XtraSplashScreen
    Public Class SplashScreenManager
        Private Shared shown As Form
        Public Shared ReadOnly [Default] As New SplashScreenManager

        ''' <summary>Shows a new form of the given type; does nothing while one is shown.</summary>
        Public Shared Sub ShowForm(parent As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean, throwExceptionIfAlreadyOpened As Boolean)
            If shown IsNot Nothing Then Return
            ' On the parent's thread it is shown there: Mono's X11 layer hangs when two threads draw at once.
            If parent IsNot Nothing AndAlso Not parent.InvokeRequired Then shown = Activator.CreateInstance(formType) : shown.Show() : shown.Refresh() : Return
            Dim ready As New Threading.ManualResetEvent(False)
            Dim t As New Threading.Thread(Sub()
                                              shown = Activator.CreateInstance(formType)
                                              AddHandler shown.Shown, Sub() ready.Set()
                                              Application.Run(shown)
                                          End Sub) With {.IsBackground = True}
            t.SetApartmentState(Threading.ApartmentState.STA)
            t.Start()
            ready.WaitOne(5000)
        End Sub

        Public Shared Sub CloseForm(Optional throwExceptionIfAlreadyClosed As Boolean = True)
            Dim f = shown
            shown = Nothing
            f?.Invoke(Sub() f.Close())
        End Sub

        Public Sub SetWaitFormDescription(description As String)
            Dim f = TryCast(shown, XtraWaitForm.WaitForm)
            f?.BeginInvoke(Sub() f.SetDescription(description))
        End Sub
    End Class
End Namespace
