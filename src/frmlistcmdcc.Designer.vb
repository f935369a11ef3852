<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmlistcmdcc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmlistcmdcc))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.nclif = New System.Windows.Forms.TextBox()
        Me.clif = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt1 = New System.Windows.Forms.TextBox()
        Me.opt2 = New System.Windows.Forms.RadioButton()
        Me.opt1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.tttc = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.thtva = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tqte = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.artdf = New System.Windows.Forms.MaskedTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.qted = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.numf = New System.Windows.Forms.TextBox()
        Me.qtedf = New System.Windows.Forms.TextBox()
        Me.pvttc = New System.Windows.Forms.TextBox()
        Me.pvhtva = New System.Windows.Forms.TextBox()
        Me.tvadf = New System.Windows.Forms.TextBox()
        Me.libdf = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.gcFournisseur = New DevExpress.XtraGrid.GridControl()
        Me.gvFournisseur = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.gcFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelControl2.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelControl2.Appearance.Options.UseBorderColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.Label5)
        Me.PanelControl2.Controls.Add(Me.Button2)
        Me.PanelControl2.Controls.Add(Me.Button5)
        Me.PanelControl2.Controls.Add(Me.nclif)
        Me.PanelControl2.Controls.Add(Me.clif)
        Me.PanelControl2.Controls.Add(Me.Label1)
        Me.PanelControl2.Controls.Add(Me.txt1)
        Me.PanelControl2.Controls.Add(Me.opt2)
        Me.PanelControl2.Controls.Add(Me.opt1)
        Me.PanelControl2.Controls.Add(Me.RadioButton3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1299, 121)
        Me.PanelControl2.TabIndex = 2579
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(182, 73)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(126, 42)
        Me.Button2.TabIndex = 2569
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Yellow
        Me.Button5.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(12, 71)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(163, 44)
        Me.Button5.TabIndex = 2567
        Me.Button5.Text = "CONFIRMEZ COMMANDE"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'nclif
        '
        Me.nclif.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.nclif.Location = New System.Drawing.Point(109, 12)
        Me.nclif.Name = "nclif"
        Me.nclif.Size = New System.Drawing.Size(398, 21)
        Me.nclif.TabIndex = 2566
        '
        'clif
        '
        Me.clif.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.clif.Location = New System.Drawing.Point(12, 12)
        Me.clif.Name = "clif"
        Me.clif.Size = New System.Drawing.Size(91, 21)
        Me.clif.TabIndex = 2565
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(12, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 18)
        Me.Label1.TabIndex = 2564
        Me.Label1.Text = "REFERENCE"
        '
        'txt1
        '
        Me.txt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt1.Location = New System.Drawing.Point(171, 47)
        Me.txt1.Name = "txt1"
        Me.txt1.Size = New System.Drawing.Size(322, 21)
        Me.txt1.TabIndex = 2563
        '
        'opt2
        '
        Me.opt2.AutoSize = True
        Me.opt2.ForeColor = System.Drawing.Color.Yellow
        Me.opt2.Location = New System.Drawing.Point(616, 81)
        Me.opt2.Name = "opt2"
        Me.opt2.Size = New System.Drawing.Size(70, 17)
        Me.opt2.TabIndex = 2547
        Me.opt2.TabStop = True
        Me.opt2.Text = "Non Livré"
        Me.opt2.UseVisualStyleBackColor = True
        Me.opt2.Visible = False
        '
        'opt1
        '
        Me.opt1.AutoSize = True
        Me.opt1.ForeColor = System.Drawing.Color.Yellow
        Me.opt1.Location = New System.Drawing.Point(744, 81)
        Me.opt1.Name = "opt1"
        Me.opt1.Size = New System.Drawing.Size(48, 17)
        Me.opt1.TabIndex = 2546
        Me.opt1.TabStop = True
        Me.opt1.Text = "Livré"
        Me.opt1.UseVisualStyleBackColor = True
        Me.opt1.Visible = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.ForeColor = System.Drawing.Color.Yellow
        Me.RadioButton3.Location = New System.Drawing.Point(560, 81)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(48, 17)
        Me.RadioButton3.TabIndex = 2545
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Tous"
        Me.RadioButton3.UseVisualStyleBackColor = True
        Me.RadioButton3.Visible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelControl1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Appearance.Options.UseBorderColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.tttc)
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.thtva)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.tqte)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 552)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1299, 52)
        Me.PanelControl1.TabIndex = 2581
        '
        'tttc
        '
        Me.tttc.Location = New System.Drawing.Point(552, 17)
        Me.tttc.Name = "tttc"
        Me.tttc.Size = New System.Drawing.Size(96, 21)
        Me.tttc.TabIndex = 1390
        Me.tttc.Text = "0"
        Me.tttc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(440, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 21)
        Me.Label4.TabIndex = 1389
        Me.Label4.Text = "Total TTC"
        '
        'thtva
        '
        Me.thtva.Location = New System.Drawing.Point(338, 17)
        Me.thtva.Name = "thtva"
        Me.thtva.Size = New System.Drawing.Size(96, 21)
        Me.thtva.TabIndex = 1388
        Me.thtva.Text = "0"
        Me.thtva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Silver
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(226, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 21)
        Me.Label3.TabIndex = 1387
        Me.Label3.Text = "Total Hors Tva"
        '
        'tqte
        '
        Me.tqte.Location = New System.Drawing.Point(124, 17)
        Me.tqte.Name = "tqte"
        Me.tqte.Size = New System.Drawing.Size(96, 21)
        Me.tqte.TabIndex = 1386
        Me.tqte.Text = "0"
        Me.tqte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Silver
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(12, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 21)
        Me.Label2.TabIndex = 1385
        Me.Label2.Text = "Total.Qté"
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelControl3.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelControl3.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.Appearance.Options.UseBorderColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.GroupBox1)
        Me.PanelControl3.Controls.Add(Me.gcFournisseur)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(0, 121)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1299, 431)
        Me.PanelControl3.TabIndex = 2582
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Desktop
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.artdf)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.qted)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.numf)
        Me.GroupBox1.Controls.Add(Me.qtedf)
        Me.GroupBox1.Controls.Add(Me.pvttc)
        Me.GroupBox1.Controls.Add(Me.pvhtva)
        Me.GroupBox1.Controls.Add(Me.tvadf)
        Me.GroupBox1.Controls.Add(Me.libdf)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(31, 58)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(598, 287)
        Me.GroupBox1.TabIndex = 2581
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "AJOUTER AU PANIER 'NOUVEK ARRIVAGE)"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Aqua
        Me.Button1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(287, 140)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(161, 38)
        Me.Button1.TabIndex = 1852
        Me.Button1.Text = "SUPPRIMEZ"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(234, 36)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(332, 21)
        Me.TextBox1.TabIndex = 1392
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(132, 36)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(96, 21)
        Me.TextBox2.TabIndex = 1391
        '
        'artdf
        '
        Me.artdf.Location = New System.Drawing.Point(132, 69)
        Me.artdf.Name = "artdf"
        Me.artdf.Size = New System.Drawing.Size(149, 21)
        Me.artdf.TabIndex = 1851
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Silver
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(20, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(106, 21)
        Me.Label12.TabIndex = 1390
        Me.Label12.Text = "Client:"
        '
        'qted
        '
        Me.qted.Location = New System.Drawing.Point(132, 203)
        Me.qted.Name = "qted"
        Me.qted.Size = New System.Drawing.Size(96, 21)
        Me.qted.TabIndex = 1389
        Me.qted.Text = "0"
        Me.qted.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Silver
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(20, 203)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 21)
        Me.Label7.TabIndex = 1388
        Me.Label7.Text = "Cmde En Cours:"
        '
        'numf
        '
        Me.numf.Enabled = False
        Me.numf.Location = New System.Drawing.Point(456, 96)
        Me.numf.Name = "numf"
        Me.numf.Size = New System.Drawing.Size(110, 21)
        Me.numf.TabIndex = 1387
        '
        'qtedf
        '
        Me.qtedf.Location = New System.Drawing.Point(132, 235)
        Me.qtedf.Name = "qtedf"
        Me.qtedf.Size = New System.Drawing.Size(96, 21)
        Me.qtedf.TabIndex = 1386
        Me.qtedf.Text = "0"
        Me.qtedf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pvttc
        '
        Me.pvttc.Location = New System.Drawing.Point(132, 169)
        Me.pvttc.Name = "pvttc"
        Me.pvttc.Size = New System.Drawing.Size(96, 21)
        Me.pvttc.TabIndex = 1385
        Me.pvttc.Text = "0"
        Me.pvttc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pvhtva
        '
        Me.pvhtva.Location = New System.Drawing.Point(132, 136)
        Me.pvhtva.Name = "pvhtva"
        Me.pvhtva.Size = New System.Drawing.Size(96, 21)
        Me.pvhtva.TabIndex = 1384
        Me.pvhtva.Text = "0"
        Me.pvhtva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tvadf
        '
        Me.tvadf.Location = New System.Drawing.Point(132, 102)
        Me.tvadf.Name = "tvadf"
        Me.tvadf.Size = New System.Drawing.Size(61, 21)
        Me.tvadf.TabIndex = 1383
        Me.tvadf.Text = "0"
        Me.tvadf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'libdf
        '
        Me.libdf.Location = New System.Drawing.Point(287, 69)
        Me.libdf.Name = "libdf"
        Me.libdf.Size = New System.Drawing.Size(279, 21)
        Me.libdf.TabIndex = 1382
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Silver
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(20, 235)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 21)
        Me.Label6.TabIndex = 1380
        Me.Label6.Text = "A Commander"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Silver
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(20, 169)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 21)
        Me.Label8.TabIndex = 1379
        Me.Label8.Text = "Prix TTC"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Silver
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(20, 136)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(106, 21)
        Me.Label9.TabIndex = 1378
        Me.Label9.Text = "Prix HTVA"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Silver
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(20, 102)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(106, 21)
        Me.Label10.TabIndex = 1377
        Me.Label10.Text = "Taux TVA"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Silver
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(20, 69)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 21)
        Me.Label11.TabIndex = 1376
        Me.Label11.Text = "Article"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button3.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(289, 186)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(161, 38)
        Me.Button3.TabIndex = 757
        Me.Button3.Text = "ANNULER"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Lime
        Me.Button4.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(287, 96)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(163, 38)
        Me.Button4.TabIndex = 756
        Me.Button4.Text = "AJOUTER AU PANIER"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'gcFournisseur
        '
        Me.gcFournisseur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFournisseur.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcFournisseur.Location = New System.Drawing.Point(0, 0)
        Me.gcFournisseur.MainView = Me.gvFournisseur
        Me.gcFournisseur.Name = "gcFournisseur"
        Me.gcFournisseur.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.gcFournisseur.Size = New System.Drawing.Size(1299, 431)
        Me.gcFournisseur.TabIndex = 2579
        Me.gcFournisseur.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFournisseur})
        '
        'gvFournisseur
        '
        Me.gvFournisseur.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.gvFournisseur.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.Green
        FormatConditionRuleValue1.Appearance.BackColor2 = System.Drawing.Color.Lime
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FormatConditionRuleValue1.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Blue
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleValue1.Value1 = "0"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.gvFournisseur.FormatRules.Add(GridFormatRule1)
        Me.gvFournisseur.GridControl = Me.gcFournisseur
        Me.gvFournisseur.Name = "gvFournisseur"
        Me.gvFournisseur.OptionsBehavior.Editable = False
        Me.gvFournisseur.OptionsBehavior.ReadOnly = True
        Me.gvFournisseur.OptionsCustomization.AllowColumnMoving = False
        Me.gvFournisseur.OptionsCustomization.AllowGroup = False
        Me.gvFournisseur.OptionsFind.AllowFindPanel = False
        Me.gvFournisseur.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.gvFournisseur.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvFournisseur.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvFournisseur.OptionsView.ShowAutoFilterRow = True
        Me.gvFournisseur.OptionsView.ShowFooter = True
        Me.gvFournisseur.OptionsView.ShowGroupPanel = False
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.CheckStyle = CType(16, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RepositoryItemCheckEdit1.DisplayValueUnchecked = "Sans image"
        Me.RepositoryItemCheckEdit1.ImageIndexChecked = 1
        Me.RepositoryItemCheckEdit1.ImageIndexGrayed = 2
        Me.RepositoryItemCheckEdit1.ImageIndexUnchecked = 0
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.PictureChecked = My.Resources.Resources.photoexi
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(532, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(313, 25)
        Me.Label5.TabIndex = 2581
        Me.Label5.Text = "Commandes Nouvel Arrivage"
        '
        'frmlistcmdcc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1299, 604)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "frmlistcmdcc"
        Me.Text = "COMMANDES (NOUVEL ARRIVAGE)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.gcFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents nclif As System.Windows.Forms.TextBox
    Friend WithEvents clif As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents opt2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tttc As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents thtva As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tqte As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents artdf As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents qted As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents numf As System.Windows.Forms.TextBox
    Friend WithEvents qtedf As System.Windows.Forms.TextBox
    Friend WithEvents pvttc As System.Windows.Forms.TextBox
    Friend WithEvents pvhtva As System.Windows.Forms.TextBox
    Friend WithEvents tvadf As System.Windows.Forms.TextBox
    Friend WithEvents libdf As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents gcFournisseur As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFournisseur As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
