Partial Class listartdev
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(listartdev))
        Dim Format1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim Format2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim Format0 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim Format1_1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue6 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim Format2_1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue7 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.xf2 = New System.Windows.Forms.MaskedTextBox()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.famn = New System.Windows.Forms.MaskedTextBox()
        Me.ifam = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xxf = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ste = New System.Windows.Forms.TextBox()
        Me.ref = New System.Windows.Forms.TextBox()
        Me.refo = New System.Windows.Forms.TextBox()
        Me.txtrr = New System.Windows.Forms.TextBox()
        Me.txtr = New System.Windows.Forms.TextBox()
        Me.fam = New System.Windows.Forms.TextBox()
        Me.ImageSlider1 = New DevExpress.XtraEditors.Controls.ImageSlider()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lb3 = New System.Windows.Forms.MaskedTextBox()
        Me.lb2 = New System.Windows.Forms.MaskedTextBox()
        Me.lb1 = New System.Windows.Forms.MaskedTextBox()
        Me.xf = New System.Windows.Forms.MaskedTextBox()
        Me.artdf = New System.Windows.Forms.MaskedTextBox()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gcgrid = New DevExpress.XtraGrid.GridControl()
        Me.gvgrid = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcFournisseur = New DevExpress.XtraGrid.GridControl()
        Me.gvFournisseur = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ddat = New System.Windows.Forms.TextBox()
        Me.achi = New System.Windows.Forms.TextBox()
        Me.nclif = New System.Windows.Forms.TextBox()
        Me.clif = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.qted = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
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
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.psswdcn = New System.Windows.Forms.MaskedTextBox()
        Me.psswdc = New System.Windows.Forms.MaskedTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ImageSlider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.xf2)
        Me.PanelControl1.Controls.Add(Me.SimpleButton6)
        Me.PanelControl1.Controls.Add(Me.SimpleButton5)
        Me.PanelControl1.Controls.Add(Me.SimpleButton4)
        Me.PanelControl1.Controls.Add(Me.SimpleButton2)
        Me.PanelControl1.Controls.Add(Me.SimpleButton3)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.famn)
        Me.PanelControl1.Controls.Add(Me.ifam)
        Me.PanelControl1.Controls.Add(Me.Label5)
        Me.PanelControl1.Controls.Add(Me.xxf)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.ste)
        Me.PanelControl1.Controls.Add(Me.ref)
        Me.PanelControl1.Controls.Add(Me.refo)
        Me.PanelControl1.Controls.Add(Me.txtrr)
        Me.PanelControl1.Controls.Add(Me.txtr)
        Me.PanelControl1.Controls.Add(Me.fam)
        Me.PanelControl1.Controls.Add(Me.ImageSlider1)
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.lb3)
        Me.PanelControl1.Controls.Add(Me.lb2)
        Me.PanelControl1.Controls.Add(Me.lb1)
        Me.PanelControl1.Controls.Add(Me.xf)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1362, 136)
        Me.PanelControl1.TabIndex = 1375
        '
        'xf2
        '
        Me.xf2.Location = New System.Drawing.Point(809, 105)
        Me.xf2.Name = "xf2"
        Me.xf2.Size = New System.Drawing.Size(13, 21)
        Me.xf2.TabIndex = 2589
        Me.xf2.Visible = False
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.BackColor = System.Drawing.Color.White
        Me.SimpleButton6.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton6.Appearance.Options.UseBackColor = True
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton6.AppearanceDisabled.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton6.AppearanceDisabled.Options.UseBackColor = True
        Me.SimpleButton6.AppearanceHovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton6.AppearanceHovered.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton6.AppearanceHovered.Options.UseBackColor = True
        Me.SimpleButton6.AppearancePressed.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton6.AppearancePressed.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton6.AppearancePressed.Options.UseBackColor = True
        Me.SimpleButton6.AppearancePressed.Options.UseBorderColor = True
        Me.SimpleButton6.AppearancePressed.Options.UseFont = True
        Me.SimpleButton6.AppearancePressed.Options.UseForeColor = True
        Me.SimpleButton6.AppearancePressed.Options.UseImage = True
        Me.SimpleButton6.AppearancePressed.Options.UseTextOptions = True
        Me.SimpleButton6.AppearancePressed.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleButton6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.SimpleButton6.ImageOptions.Image = CType(resources.GetObject("SimpleButton6.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton6.Location = New System.Drawing.Point(943, 52)
        Me.SimpleButton6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(190, 52)
        Me.SimpleButton6.TabIndex = 2588
        Me.SimpleButton6.Text = "ECHEANCIER CLIENT"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.BackColor = System.Drawing.Color.White
        Me.SimpleButton5.Appearance.BackColor2 = System.Drawing.Color.Blue
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton5.Appearance.Options.UseBackColor = True
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton5.AppearanceDisabled.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton5.AppearanceDisabled.Options.UseBackColor = True
        Me.SimpleButton5.AppearanceHovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton5.AppearanceHovered.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton5.AppearanceHovered.Options.UseBackColor = True
        Me.SimpleButton5.AppearancePressed.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton5.AppearancePressed.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton5.AppearancePressed.Options.UseBackColor = True
        Me.SimpleButton5.AppearancePressed.Options.UseBorderColor = True
        Me.SimpleButton5.AppearancePressed.Options.UseFont = True
        Me.SimpleButton5.AppearancePressed.Options.UseForeColor = True
        Me.SimpleButton5.AppearancePressed.Options.UseImage = True
        Me.SimpleButton5.AppearancePressed.Options.UseTextOptions = True
        Me.SimpleButton5.AppearancePressed.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleButton5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.SimpleButton5.ImageOptions.Image = CType(resources.GetObject("SimpleButton5.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton5.Location = New System.Drawing.Point(944, 3)
        Me.SimpleButton5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(190, 52)
        Me.SimpleButton5.TabIndex = 2587
        Me.SimpleButton5.Text = "SITUATION CLIENT"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.BackColor = System.Drawing.Color.White
        Me.SimpleButton4.Appearance.BackColor2 = System.Drawing.Color.Yellow
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseBackColor = True
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton4.AppearanceDisabled.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton4.AppearanceDisabled.Options.UseBackColor = True
        Me.SimpleButton4.AppearanceHovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton4.AppearanceHovered.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton4.AppearanceHovered.Options.UseBackColor = True
        Me.SimpleButton4.AppearancePressed.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton4.AppearancePressed.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton4.AppearancePressed.Options.UseBackColor = True
        Me.SimpleButton4.AppearancePressed.Options.UseBorderColor = True
        Me.SimpleButton4.AppearancePressed.Options.UseFont = True
        Me.SimpleButton4.AppearancePressed.Options.UseForeColor = True
        Me.SimpleButton4.AppearancePressed.Options.UseImage = True
        Me.SimpleButton4.AppearancePressed.Options.UseTextOptions = True
        Me.SimpleButton4.AppearancePressed.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleButton4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(710, 2)
        Me.SimpleButton4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(229, 52)
        Me.SimpleButton4.TabIndex = 2586
        Me.SimpleButton4.Text = "COMMANDES CONFIRMEES"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.BackColor = System.Drawing.Color.White
        Me.SimpleButton2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton2.Appearance.Options.UseBackColor = True
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton2.AppearanceDisabled.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton2.AppearanceDisabled.Options.UseBackColor = True
        Me.SimpleButton2.AppearanceHovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton2.AppearanceHovered.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton2.AppearanceHovered.Options.UseBackColor = True
        Me.SimpleButton2.AppearancePressed.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton2.AppearancePressed.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton2.AppearancePressed.Options.UseBackColor = True
        Me.SimpleButton2.AppearancePressed.Options.UseBorderColor = True
        Me.SimpleButton2.AppearancePressed.Options.UseFont = True
        Me.SimpleButton2.AppearancePressed.Options.UseForeColor = True
        Me.SimpleButton2.AppearancePressed.Options.UseImage = True
        Me.SimpleButton2.AppearancePressed.Options.UseTextOptions = True
        Me.SimpleButton2.AppearancePressed.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleButton2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.Location = New System.Drawing.Point(710, 53)
        Me.SimpleButton2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(229, 52)
        Me.SimpleButton2.TabIndex = 2585
        Me.SimpleButton2.Text = "NOUVEL ARRIVAGE"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.BackColor = System.Drawing.Color.White
        Me.SimpleButton3.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseBackColor = True
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton3.AppearanceDisabled.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton3.AppearanceDisabled.Options.UseBackColor = True
        Me.SimpleButton3.AppearanceHovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton3.AppearanceHovered.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton3.AppearanceHovered.Options.UseBackColor = True
        Me.SimpleButton3.AppearancePressed.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton3.AppearancePressed.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton3.AppearancePressed.Options.UseBackColor = True
        Me.SimpleButton3.AppearancePressed.Options.UseBorderColor = True
        Me.SimpleButton3.AppearancePressed.Options.UseFont = True
        Me.SimpleButton3.AppearancePressed.Options.UseForeColor = True
        Me.SimpleButton3.AppearancePressed.Options.UseImage = True
        Me.SimpleButton3.AppearancePressed.Options.UseTextOptions = True
        Me.SimpleButton3.AppearancePressed.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleButton3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(476, 53)
        Me.SimpleButton3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(229, 52)
        Me.SimpleButton3.TabIndex = 2584
        Me.SimpleButton3.Text = "ARTICLES EN PROMOTION"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.BackColor = System.Drawing.Color.White
        Me.SimpleButton1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseBackColor = True
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton1.AppearanceDisabled.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton1.AppearanceDisabled.Options.UseBackColor = True
        Me.SimpleButton1.AppearanceHovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton1.AppearanceHovered.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton1.AppearanceHovered.Options.UseBackColor = True
        Me.SimpleButton1.AppearancePressed.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SimpleButton1.AppearancePressed.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SimpleButton1.AppearancePressed.Options.UseBackColor = True
        Me.SimpleButton1.AppearancePressed.Options.UseBorderColor = True
        Me.SimpleButton1.AppearancePressed.Options.UseFont = True
        Me.SimpleButton1.AppearancePressed.Options.UseForeColor = True
        Me.SimpleButton1.AppearancePressed.Options.UseImage = True
        Me.SimpleButton1.AppearancePressed.Options.UseTextOptions = True
        Me.SimpleButton1.AppearancePressed.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(476, 3)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(229, 52)
        Me.SimpleButton1.TabIndex = 2582
        Me.SimpleButton1.Text = "COMMANDES EN COURS"
        '
        'famn
        '
        Me.famn.Location = New System.Drawing.Point(878, 107)
        Me.famn.Name = "famn"
        Me.famn.Size = New System.Drawing.Size(13, 21)
        Me.famn.TabIndex = 2581
        Me.famn.Visible = False
        '
        'ifam
        '
        Me.ifam.Location = New System.Drawing.Point(641, 109)
        Me.ifam.Name = "ifam"
        Me.ifam.Size = New System.Drawing.Size(85, 21)
        Me.ifam.TabIndex = 2580
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(472, 109)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(163, 21)
        Me.Label5.TabIndex = 2579
        Me.Label5.Text = "Fmille :"
        '
        'xxf
        '
        Me.xxf.Location = New System.Drawing.Point(472, 110)
        Me.xxf.Name = "xxf"
        Me.xxf.Size = New System.Drawing.Size(25, 21)
        Me.xxf.TabIndex = 2578
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(9, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 21)
        Me.Label1.TabIndex = 2574
        Me.Label1.Text = "Autres Référence"
        '
        'ste
        '
        Me.ste.Location = New System.Drawing.Point(933, 0)
        Me.ste.Name = "ste"
        Me.ste.Size = New System.Drawing.Size(31, 21)
        Me.ste.TabIndex = 2573
        Me.ste.Visible = False
        '
        'ref
        '
        Me.ref.Location = New System.Drawing.Point(235, 109)
        Me.ref.Name = "ref"
        Me.ref.Size = New System.Drawing.Size(231, 21)
        Me.ref.TabIndex = 1850
        '
        'refo
        '
        Me.refo.Location = New System.Drawing.Point(1054, 70)
        Me.refo.Name = "refo"
        Me.refo.Size = New System.Drawing.Size(40, 21)
        Me.refo.TabIndex = 1849
        Me.refo.Visible = False
        '
        'txtrr
        '
        Me.txtrr.Location = New System.Drawing.Point(990, 70)
        Me.txtrr.Name = "txtrr"
        Me.txtrr.Size = New System.Drawing.Size(58, 21)
        Me.txtrr.TabIndex = 1848
        Me.txtrr.Visible = False
        '
        'txtr
        '
        Me.txtr.Location = New System.Drawing.Point(235, 52)
        Me.txtr.Name = "txtr"
        Me.txtr.Size = New System.Drawing.Size(231, 21)
        Me.txtr.TabIndex = 1847
        '
        'fam
        '
        Me.fam.AcceptsReturn = True
        Me.fam.Location = New System.Drawing.Point(912, 3)
        Me.fam.Name = "fam"
        Me.fam.Size = New System.Drawing.Size(15, 21)
        Me.fam.TabIndex = 1846
        Me.fam.Visible = False
        '
        'ImageSlider1
        '
        Me.ImageSlider1.AllowLooping = True
        Me.ImageSlider1.AnimationTime = 4000
        Me.ImageSlider1.AutoSlide = DevExpress.XtraEditors.Controls.AutoSlide.Forward
        Me.ImageSlider1.AutoSlideInterval = 700
        Me.ImageSlider1.ContextButtonOptions.AllowGlyphSkinning = True
        Me.ImageSlider1.CurrentImageIndex = 0
        Me.ImageSlider1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImageSlider1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ImageSlider1.Images.Add(CType(resources.GetObject("ImageSlider1.Images"), System.Drawing.Image))
        Me.ImageSlider1.Images.Add(CType(resources.GetObject("ImageSlider1.Images1"), System.Drawing.Image))
        Me.ImageSlider1.Images.Add(CType(resources.GetObject("ImageSlider1.Images2"), System.Drawing.Image))
        Me.ImageSlider1.Images.Add(CType(resources.GetObject("ImageSlider1.Images3"), System.Drawing.Image))
        Me.ImageSlider1.Images.Add(CType(resources.GetObject("ImageSlider1.Images4"), System.Drawing.Image))
        Me.ImageSlider1.Images.Add(CType(resources.GetObject("ImageSlider1.Images5"), System.Drawing.Image))
        Me.ImageSlider1.Images.Add(CType(resources.GetObject("ImageSlider1.Images6"), System.Drawing.Image))
        Me.ImageSlider1.Images.Add(CType(resources.GetObject("ImageSlider1.Images7"), System.Drawing.Image))
        Me.ImageSlider1.Images.Add(CType(resources.GetObject("ImageSlider1.Images8"), System.Drawing.Image))
        Me.ImageSlider1.Images.Add(CType(resources.GetObject("ImageSlider1.Images9"), System.Drawing.Image))
        Me.ImageSlider1.Images.Add(CType(resources.GetObject("ImageSlider1.Images10"), System.Drawing.Image))
        Me.ImageSlider1.Images.Add(CType(resources.GetObject("ImageSlider1.Images11"), System.Drawing.Image))
        Me.ImageSlider1.Images.Add(CType(resources.GetObject("ImageSlider1.Images12"), System.Drawing.Image))
        Me.ImageSlider1.Images.Add(CType(resources.GetObject("ImageSlider1.Images13"), System.Drawing.Image))
        Me.ImageSlider1.Images.Add(CType(resources.GetObject("ImageSlider1.Images14"), System.Drawing.Image))
        Me.ImageSlider1.Images.Add(CType(resources.GetObject("ImageSlider1.Images15"), System.Drawing.Image))
        Me.ImageSlider1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ImageSlider1.Location = New System.Drawing.Point(1139, 0)
        Me.ImageSlider1.Name = "ImageSlider1"
        Me.ImageSlider1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ImageSlider1.Size = New System.Drawing.Size(223, 136)
        Me.ImageSlider1.TabIndex = 1845
        Me.ImageSlider1.Text = "ImageSlider1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(941, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(220, 21)
        Me.Label4.TabIndex = 1840
        Me.Label4.Text = "Référence Origine"
        Me.Label4.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(941, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(220, 22)
        Me.Label3.TabIndex = 1839
        Me.Label3.Text = "Référence Et Désignation"
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(11, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(218, 21)
        Me.Label2.TabIndex = 1838
        Me.Label2.Text = "Référence Ou Désignation"
        '
        'lb3
        '
        Me.lb3.Location = New System.Drawing.Point(933, 52)
        Me.lb3.Name = "lb3"
        Me.lb3.Size = New System.Drawing.Size(13, 21)
        Me.lb3.TabIndex = 1836
        Me.lb3.Visible = False
        '
        'lb2
        '
        Me.lb2.Location = New System.Drawing.Point(914, 52)
        Me.lb2.Name = "lb2"
        Me.lb2.Size = New System.Drawing.Size(13, 21)
        Me.lb2.TabIndex = 1835
        Me.lb2.Visible = False
        '
        'lb1
        '
        Me.lb1.Location = New System.Drawing.Point(895, 52)
        Me.lb1.Name = "lb1"
        Me.lb1.Size = New System.Drawing.Size(13, 21)
        Me.lb1.TabIndex = 1834
        Me.lb1.Visible = False
        '
        'xf
        '
        Me.xf.Location = New System.Drawing.Point(857, 53)
        Me.xf.Name = "xf"
        Me.xf.Size = New System.Drawing.Size(13, 21)
        Me.xf.TabIndex = 1833
        Me.xf.Visible = False
        '
        'artdf
        '
        Me.artdf.Location = New System.Drawing.Point(132, 69)
        Me.artdf.Name = "artdf"
        Me.artdf.Size = New System.Drawing.Size(149, 21)
        Me.artdf.TabIndex = 1851
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.PictureBox1)
        Me.PanelControl2.Controls.Add(Me.gcgrid)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(1125, 136)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(237, 471)
        Me.PanelControl2.TabIndex = 1379
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Location = New System.Drawing.Point(6, 241)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(228, 200)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 1382
        Me.PictureBox1.TabStop = False
        '
        'gcgrid
        '
        Me.gcgrid.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcgrid.Location = New System.Drawing.Point(14, 30)
        Me.gcgrid.MainView = Me.gvgrid
        Me.gcgrid.Name = "gcgrid"
        Me.gcgrid.Size = New System.Drawing.Size(218, 205)
        Me.gcgrid.TabIndex = 1381
        Me.gcgrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvgrid})
        '
        'gvgrid
        '
        Me.gvgrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.gvgrid.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Format1.ApplyToRow = True
        Format1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.Blue
        FormatConditionRuleValue1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "Disp"
        Format1.Rule = FormatConditionRuleValue1
        Format2.Name = "Format1"
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "N.D"
        Format2.Rule = FormatConditionRuleValue2
        Me.gvgrid.FormatRules.Add(Format1)
        Me.gvgrid.FormatRules.Add(Format2)
        Me.gvgrid.GridControl = Me.gcgrid
        Me.gvgrid.Name = "gvgrid"
        Me.gvgrid.OptionsBehavior.Editable = False
        Me.gvgrid.OptionsBehavior.ReadOnly = True
        Me.gvgrid.OptionsCustomization.AllowColumnMoving = False
        Me.gvgrid.OptionsCustomization.AllowGroup = False
        Me.gvgrid.OptionsFind.AllowFindPanel = False
        Me.gvgrid.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.gvgrid.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvgrid.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvgrid.OptionsView.ShowAutoFilterRow = True
        Me.gvgrid.OptionsView.ShowFooter = True
        Me.gvgrid.OptionsView.ShowGroupPanel = False
        '
        'gcFournisseur
        '
        Me.gcFournisseur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFournisseur.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GridLevelNode3.RelationName = "Level1"
        Me.gcFournisseur.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode3})
        Me.gcFournisseur.Location = New System.Drawing.Point(0, 136)
        Me.gcFournisseur.MainView = Me.gvFournisseur
        Me.gcFournisseur.Name = "gcFournisseur"
        Me.gcFournisseur.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.gcFournisseur.Size = New System.Drawing.Size(1125, 471)
        Me.gcFournisseur.TabIndex = 1380
        Me.gcFournisseur.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFournisseur})
        '
        'gvFournisseur
        '
        Me.gvFournisseur.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.gvFournisseur.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Format0.ApplyToRow = True
        Format0.Name = "Format0"
        FormatConditionRuleValue5.Appearance.BackColor = System.Drawing.Color.White
        FormatConditionRuleValue5.Appearance.BackColor2 = System.Drawing.Color.White
        FormatConditionRuleValue5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FormatConditionRuleValue5.Appearance.ForeColor = System.Drawing.Color.Blue
        FormatConditionRuleValue5.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue5.Appearance.Options.UseFont = True
        FormatConditionRuleValue5.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue5.Value1 = "Disp"
        Format0.Rule = FormatConditionRuleValue5
        Format1_1.ApplyToRow = True
        Format1_1.Name = "Format1"
        FormatConditionRuleValue6.Appearance.BackColor = System.Drawing.Color.White
        FormatConditionRuleValue6.Appearance.BackColor2 = System.Drawing.Color.White
        FormatConditionRuleValue6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FormatConditionRuleValue6.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue6.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue6.Appearance.Options.UseFont = True
        FormatConditionRuleValue6.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue6.Value1 = "N.D"
        Format1_1.Rule = FormatConditionRuleValue6
        Format2_1.Name = "Format2"
        FormatConditionRuleValue7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        FormatConditionRuleValue7.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue7.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue7.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleValue7.Expression = "0"
        Format2_1.Rule = FormatConditionRuleValue7
        Me.gvFournisseur.FormatRules.Add(Format0)
        Me.gvFournisseur.FormatRules.Add(Format1_1)
        Me.gvFournisseur.FormatRules.Add(Format2_1)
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
        Me.RepositoryItemCheckEdit1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.RepositoryItemCheckEdit1.DisplayValueUnchecked = "Sans image"
        Me.RepositoryItemCheckEdit1.ImageIndexChecked = 1
        Me.RepositoryItemCheckEdit1.ImageIndexGrayed = 2
        Me.RepositoryItemCheckEdit1.ImageIndexUnchecked = 0
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.PictureChecked = My.Resources.Resources.photoexi
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Desktop
        Me.GroupBox1.Controls.Add(Me.ddat)
        Me.GroupBox1.Controls.Add(Me.achi)
        Me.GroupBox1.Controls.Add(Me.nclif)
        Me.GroupBox1.Controls.Add(Me.clif)
        Me.GroupBox1.Controls.Add(Me.artdf)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.qted)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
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
        Me.GroupBox1.Location = New System.Drawing.Point(12, 179)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(598, 287)
        Me.GroupBox1.TabIndex = 1381
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "AJOUTER AU PANIER"
        '
        'ddat
        '
        Me.ddat.Location = New System.Drawing.Point(287, 184)
        Me.ddat.Name = "ddat"
        Me.ddat.Size = New System.Drawing.Size(161, 21)
        Me.ddat.TabIndex = 1853
        '
        'achi
        '
        Me.achi.Location = New System.Drawing.Point(250, 102)
        Me.achi.Name = "achi"
        Me.achi.Size = New System.Drawing.Size(31, 21)
        Me.achi.TabIndex = 1852
        '
        'nclif
        '
        Me.nclif.Enabled = False
        Me.nclif.Location = New System.Drawing.Point(234, 36)
        Me.nclif.Name = "nclif"
        Me.nclif.Size = New System.Drawing.Size(332, 21)
        Me.nclif.TabIndex = 1392
        '
        'clif
        '
        Me.clif.Enabled = False
        Me.clif.Location = New System.Drawing.Point(132, 36)
        Me.clif.Name = "clif"
        Me.clif.Size = New System.Drawing.Size(96, 21)
        Me.clif.TabIndex = 1391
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
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(211, 102)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(31, 21)
        Me.TextBox1.TabIndex = 1387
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
        Me.Button3.Location = New System.Drawing.Point(287, 140)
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
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.SimpleButton7)
        Me.PanelControl3.Controls.Add(Me.psswdcn)
        Me.PanelControl3.Controls.Add(Me.psswdc)
        Me.PanelControl3.Controls.Add(Me.Label14)
        Me.PanelControl3.Controls.Add(Me.Label13)
        Me.PanelControl3.Location = New System.Drawing.Point(696, 165)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(387, 137)
        Me.PanelControl3.TabIndex = 1382
        '
        'SimpleButton7
        '
        Me.SimpleButton7.ImageOptions.Image = CType(resources.GetObject("SimpleButton7.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton7.Location = New System.Drawing.Point(324, 14)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(44, 35)
        Me.SimpleButton7.TabIndex = 1854
        '
        'psswdcn
        '
        Me.psswdcn.Location = New System.Drawing.Point(143, 50)
        Me.psswdcn.Name = "psswdcn"
        Me.psswdcn.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.psswdcn.Size = New System.Drawing.Size(149, 21)
        Me.psswdcn.TabIndex = 1853
        '
        'psswdc
        '
        Me.psswdc.Location = New System.Drawing.Point(143, 14)
        Me.psswdc.Name = "psswdc"
        Me.psswdc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.psswdc.Size = New System.Drawing.Size(149, 21)
        Me.psswdc.TabIndex = 1852
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Silver
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(20, 53)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(106, 21)
        Me.Label14.TabIndex = 1392
        Me.Label14.Text = "Changer Mot De Passe"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Silver
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(20, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 21)
        Me.Label13.TabIndex = 1391
        Me.Label13.Text = "Mot De Passe"
        '
        'listartdev
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1362, 607)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gcFournisseur)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "listartdev"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.ImageSlider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcgrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvgrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
