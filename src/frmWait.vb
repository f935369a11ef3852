''' <summary>
''' Adds nothing to WaitForm1, so it shows the same single-label wait form.
''' </summary>
Public Class frmWait
    Inherits WaitForm1
End Class
