<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginForm1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents usern As System.Windows.Forms.TextBox
    Friend WithEvents passwrd As System.Windows.Forms.TextBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.UsernameLabel = New System.Windows.Forms.Label()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.usern = New System.Windows.Forms.TextBox()
        Me.passwrd = New System.Windows.Forms.TextBox()
        Me.OK = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.pswd = New System.Windows.Forms.TextBox()
        Me.ste = New System.Windows.Forms.TextBox()
        Me.nste = New System.Windows.Forms.TextBox()
        Me.peLogo = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.peLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UsernameLabel
        '
        Me.UsernameLabel.Location = New System.Drawing.Point(37, 9)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(257, 23)
        Me.UsernameLabel.TabIndex = 0
        Me.UsernameLabel.Text = "&User name"
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Location = New System.Drawing.Point(37, 84)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(257, 23)
        Me.PasswordLabel.TabIndex = 2
        Me.PasswordLabel.Text = "&Password"
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'usern
        '
        Me.usern.Location = New System.Drawing.Point(40, 29)
        Me.usern.Name = "usern"
        Me.usern.Size = New System.Drawing.Size(145, 20)
        Me.usern.TabIndex = 1
        '
        'passwrd
        '
        Me.passwrd.Location = New System.Drawing.Point(40, 104)
        Me.passwrd.Name = "passwrd"
        Me.passwrd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.passwrd.Size = New System.Drawing.Size(145, 20)
        Me.passwrd.TabIndex = 3
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(40, 142)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(110, 23)
        Me.OK.TabIndex = 4
        Me.OK.Text = "&OK"
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(156, 142)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(110, 23)
        Me.Cancel.TabIndex = 5
        Me.Cancel.Text = "&Cancel"
        '
        'pswd
        '
        Me.pswd.Location = New System.Drawing.Point(195, 12)
        Me.pswd.Name = "pswd"
        Me.pswd.Size = New System.Drawing.Size(121, 20)
        Me.pswd.TabIndex = 6
        Me.pswd.Visible = False
        '
        'ste
        '
        Me.ste.Location = New System.Drawing.Point(220, 47)
        Me.ste.Name = "ste"
        Me.ste.Size = New System.Drawing.Size(23, 20)
        Me.ste.TabIndex = 7
        Me.ste.Visible = False
        '
        'nste
        '
        Me.nste.Location = New System.Drawing.Point(40, 55)
        Me.nste.Name = "nste"
        Me.nste.Size = New System.Drawing.Size(407, 20)
        Me.nste.TabIndex = 8
        '
        'peLogo
        '
        Me.peLogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.peLogo.Location = New System.Drawing.Point(309, 81)
        Me.peLogo.Name = "peLogo"
        Me.peLogo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.peLogo.Properties.ZoomAccelerationFactor = 1.0R
        Me.peLogo.Properties.ZoomPercent = 1.0R
        Me.peLogo.Size = New System.Drawing.Size(138, 84)
        Me.peLogo.TabIndex = 1542
        '
        'LoginForm1
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(468, 192)
        Me.Controls.Add(Me.peLogo)
        Me.Controls.Add(Me.nste)
        Me.Controls.Add(Me.ste)
        Me.Controls.Add(Me.pswd)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.passwrd)
        Me.Controls.Add(Me.usern)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.UsernameLabel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Yellow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoginForm1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CONNECTION"
        CType(Me.peLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pswd As System.Windows.Forms.TextBox
    Friend WithEvents ste As System.Windows.Forms.TextBox
    Friend WithEvents nste As System.Windows.Forms.TextBox
    Friend WithEvents peLogo As DevExpress.XtraEditors.PictureEdit

End Class
