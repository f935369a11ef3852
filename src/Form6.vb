''' <summary>
''' Plain form, 800 by 500, whose only content is a grid that fills the whole client area.
''' </summary>
Public Class Form6
    Inherits DevExpress.XtraEditors.XtraForm
    Friend WithEvents GridControl1 As New DevExpress.XtraGrid.GridControl With {.Dock = DockStyle.Fill}

    Public Sub New()
        Me.ClientSize = New Size(800, 500)
        Me.Controls.Add(GridControl1)
    End Sub
End Class
