<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmenv
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmenv))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.num = New System.Windows.Forms.TextBox()
        Me.clif = New System.Windows.Forms.TextBox()
        Me.nclif = New System.Windows.Forms.TextBox()
        Me.adrf = New System.Windows.Forms.TextBox()
        Me.telf = New System.Windows.Forms.TextBox()
        Me.objf = New System.Windows.Forms.TextBox()
        Me.quitf = New System.Windows.Forms.TextBox()
        Me.voif = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.dat = New System.Windows.Forms.MaskedTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(40, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Numéro Bordereau"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Silver
        Me.Label2.Location = New System.Drawing.Point(40, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 25)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Client"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Silver
        Me.Label3.Location = New System.Drawing.Point(40, 135)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 25)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Adresse"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.Location = New System.Drawing.Point(40, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 25)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Téléphone"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.Location = New System.Drawing.Point(40, 209)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 25)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Objet"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Silver
        Me.Label6.Location = New System.Drawing.Point(40, 248)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 25)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Quittance N°"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Silver
        Me.Label7.Location = New System.Drawing.Point(40, 284)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 25)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "TRansporteur"
        '
        'num
        '
        Me.num.Location = New System.Drawing.Point(196, 67)
        Me.num.Name = "num"
        Me.num.Size = New System.Drawing.Size(98, 21)
        Me.num.TabIndex = 1848
        '
        'clif
        '
        Me.clif.Location = New System.Drawing.Point(196, 101)
        Me.clif.Name = "clif"
        Me.clif.Size = New System.Drawing.Size(98, 21)
        Me.clif.TabIndex = 1849
        '
        'nclif
        '
        Me.nclif.Location = New System.Drawing.Point(300, 101)
        Me.nclif.Name = "nclif"
        Me.nclif.Size = New System.Drawing.Size(627, 21)
        Me.nclif.TabIndex = 1850
        '
        'adrf
        '
        Me.adrf.Location = New System.Drawing.Point(196, 135)
        Me.adrf.Name = "adrf"
        Me.adrf.Size = New System.Drawing.Size(731, 21)
        Me.adrf.TabIndex = 1851
        '
        'telf
        '
        Me.telf.Location = New System.Drawing.Point(196, 171)
        Me.telf.Name = "telf"
        Me.telf.Size = New System.Drawing.Size(731, 21)
        Me.telf.TabIndex = 1852
        '
        'objf
        '
        Me.objf.Location = New System.Drawing.Point(196, 209)
        Me.objf.Name = "objf"
        Me.objf.Size = New System.Drawing.Size(731, 21)
        Me.objf.TabIndex = 1853
        '
        'quitf
        '
        Me.quitf.Location = New System.Drawing.Point(196, 245)
        Me.quitf.Name = "quitf"
        Me.quitf.Size = New System.Drawing.Size(231, 21)
        Me.quitf.TabIndex = 1854
        '
        'voif
        '
        Me.voif.Location = New System.Drawing.Point(196, 281)
        Me.voif.Name = "voif"
        Me.voif.Size = New System.Drawing.Size(731, 21)
        Me.voif.TabIndex = 1855
        '
        'Button2
        '
        Me.Button2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(801, 52)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(126, 42)
        Me.Button2.TabIndex = 2569
        Me.Button2.UseVisualStyleBackColor = False
        '
        'dat
        '
        Me.dat.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.dat.Location = New System.Drawing.Point(425, 67)
        Me.dat.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.dat.Name = "dat"
        Me.dat.Size = New System.Drawing.Size(79, 22)
        Me.dat.TabIndex = 2570
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Silver
        Me.Label8.Location = New System.Drawing.Point(297, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(121, 25)
        Me.Label8.TabIndex = 2571
        Me.Label8.Text = "Date"
        '
        'frmenv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(994, 511)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.dat)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.voif)
        Me.Controls.Add(Me.quitf)
        Me.Controls.Add(Me.objf)
        Me.Controls.Add(Me.telf)
        Me.Controls.Add(Me.adrf)
        Me.Controls.Add(Me.nclif)
        Me.Controls.Add(Me.clif)
        Me.Controls.Add(Me.num)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmenv"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents num As System.Windows.Forms.TextBox
    Friend WithEvents clif As System.Windows.Forms.TextBox
    Friend WithEvents nclif As System.Windows.Forms.TextBox
    Friend WithEvents adrf As System.Windows.Forms.TextBox
    Friend WithEvents telf As System.Windows.Forms.TextBox
    Friend WithEvents objf As System.Windows.Forms.TextBox
    Friend WithEvents quitf As System.Windows.Forms.TextBox
    Friend WithEvents voif As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents dat As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
