''' <summary>
''' Centered window that shows one bitmap scaled to fit while keeping its aspect ratio; the
''' write-only image property hands the bitmap straight to the picture box.
''' </summary>
Public Class frmViewImg
    Inherits DevExpress.XtraEditors.XtraForm
    Friend WithEvents PictureBox1 As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}

    Public Sub New()
        Me.ClientSize = New Size(800, 600)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Controls.Add(PictureBox1)
    End Sub

    Public WriteOnly Property image() As Bitmap
        Set(ByVal value As Bitmap)
            PictureBox1.Image = value
        End Set
    End Property
End Class
