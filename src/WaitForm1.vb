''' <summary>
''' Wait form with one centered label that starts as "Veuillez patienter..."; SetDescription
''' replaces that label's text, so a caller updating the description changes what the user sees.
''' </summary>
Public Class WaitForm1
    Inherits DevExpress.XtraWaitForm.WaitForm
    Friend WithEvents Label1 As New Label With {.Text = "Veuillez patienter...", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

    Public Sub New()
        Me.ClientSize = New Size(246, 73)
        Me.Controls.Add(Label1)
    End Sub

    Public Overrides Sub SetDescription(ByVal description As String)
        Label1.Text = description
    End Sub
End Class
