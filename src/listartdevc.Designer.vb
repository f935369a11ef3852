Partial Class listartdevc
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(listartdevc))
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.xxf = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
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
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gcgrid = New DevExpress.XtraGrid.GridControl()
        Me.gvgrid = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.achi = New System.Windows.Forms.TextBox()
        Me.nclif = New System.Windows.Forms.TextBox()
        Me.clif = New System.Windows.Forms.TextBox()
        Me.artdf = New System.Windows.Forms.MaskedTextBox()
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
        Me.gcFournisseur = New DevExpress.XtraGrid.GridControl()
        Me.gvFournisseur = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ImageSlider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.gcFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.Button5)
        Me.PanelControl1.Controls.Add(Me.Label5)
        Me.PanelControl1.Controls.Add(Me.Button1)
        Me.PanelControl1.Controls.Add(Me.xxf)
        Me.PanelControl1.Controls.Add(Me.Button2)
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
        Me.PanelControl1.Size = New System.Drawing.Size(1304, 136)
        Me.PanelControl1.TabIndex = 1376
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.LawnGreen
        Me.Button5.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(653, 14)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(163, 40)
        Me.Button5.TabIndex = 2581
        Me.Button5.Text = "COMMANDES CONFIRMEES"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(686, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(313, 25)
        Me.Label5.TabIndex = 2580
        Me.Label5.Text = "Commandes Nouvel Arrivage"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(486, 58)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(161, 42)
        Me.Button1.TabIndex = 2579
        Me.Button1.UseVisualStyleBackColor = False
        '
        'xxf
        '
        Me.xxf.Location = New System.Drawing.Point(472, 110)
        Me.xxf.Name = "xxf"
        Me.xxf.Size = New System.Drawing.Size(25, 21)
        Me.xxf.TabIndex = 2578
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Green
        Me.Button2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(484, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(163, 40)
        Me.Button2.TabIndex = 2576
        Me.Button2.Text = "COMMANDE NOUVEL ARRIVAGE"
        Me.Button2.UseVisualStyleBackColor = False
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
        Me.refo.Location = New System.Drawing.Point(235, 79)
        Me.refo.Name = "refo"
        Me.refo.Size = New System.Drawing.Size(231, 21)
        Me.refo.TabIndex = 1849
        '
        'txtrr
        '
        Me.txtrr.Location = New System.Drawing.Point(235, 46)
        Me.txtrr.Name = "txtrr"
        Me.txtrr.Size = New System.Drawing.Size(231, 21)
        Me.txtrr.TabIndex = 1848
        '
        'txtr
        '
        Me.txtr.Location = New System.Drawing.Point(235, 14)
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
        Me.ImageSlider1.Location = New System.Drawing.Point(1081, 0)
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
        Me.Label4.Location = New System.Drawing.Point(9, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(220, 21)
        Me.Label4.TabIndex = 1840
        Me.Label4.Text = "Référence Origine"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(9, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(220, 22)
        Me.Label3.TabIndex = 1839
        Me.Label3.Text = "Référence Et Désignation"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(11, 14)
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
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.PictureBox1)
        Me.PanelControl2.Controls.Add(Me.gcgrid)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(1067, 136)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(237, 473)
        Me.PanelControl2.TabIndex = 1383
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
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.Blue
        FormatConditionRuleValue1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "Disp"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "N.D"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.gvgrid.FormatRules.Add(GridFormatRule1)
        Me.gvgrid.FormatRules.Add(GridFormatRule2)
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
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.GroupBox1)
        Me.PanelControl3.Controls.Add(Me.gcFournisseur)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 136)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1067, 473)
        Me.PanelControl3.TabIndex = 1384
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Desktop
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
        Me.GroupBox1.Location = New System.Drawing.Point(49, 62)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(598, 287)
        Me.GroupBox1.TabIndex = 1383
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "AJOUTER AU PANIER"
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
        Me.Label7.Text = "Article Au Panier"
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
        'gcFournisseur
        '
        Me.gcFournisseur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFournisseur.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GridLevelNode1.RelationName = "Level1"
        Me.gcFournisseur.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.gcFournisseur.Location = New System.Drawing.Point(0, 0)
        Me.gcFournisseur.MainView = Me.gvFournisseur
        Me.gcFournisseur.Name = "gcFournisseur"
        Me.gcFournisseur.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.gcFournisseur.Size = New System.Drawing.Size(1067, 473)
        Me.gcFournisseur.TabIndex = 1382
        Me.gcFournisseur.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFournisseur})
        '
        'gvFournisseur
        '
        Me.gvFournisseur.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.gvFournisseur.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        GridFormatRule3.ApplyToRow = True
        GridFormatRule3.Name = "Format0"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.White
        FormatConditionRuleValue3.Appearance.BackColor2 = System.Drawing.Color.White
        FormatConditionRuleValue3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Blue
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Appearance.Options.UseFont = True
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = "Disp"
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.ApplyToRow = True
        GridFormatRule4.Name = "Format1"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.White
        FormatConditionRuleValue4.Appearance.BackColor2 = System.Drawing.Color.White
        FormatConditionRuleValue4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FormatConditionRuleValue4.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Appearance.Options.UseFont = True
        FormatConditionRuleValue4.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = "N.D"
        GridFormatRule4.Rule = FormatConditionRuleValue4
        GridFormatRule5.Name = "Format2"
        FormatConditionRuleValue5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        FormatConditionRuleValue5.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue5.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue5.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleValue5.Expression = "0"
        GridFormatRule5.Rule = FormatConditionRuleValue5
        Me.gvFournisseur.FormatRules.Add(GridFormatRule3)
        Me.gvFournisseur.FormatRules.Add(GridFormatRule4)
        Me.gvFournisseur.FormatRules.Add(GridFormatRule5)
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
        Me.RepositoryItemCheckEdit1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.RepositoryItemCheckEdit1.DisplayValueUnchecked = "Sans image"
        Me.RepositoryItemCheckEdit1.ImageIndexChecked = 1
        Me.RepositoryItemCheckEdit1.ImageIndexGrayed = 2
        Me.RepositoryItemCheckEdit1.ImageIndexUnchecked = 0
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.PictureChecked = My.Resources.Resources.photoexi
        '
        'listartdevc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1304, 609)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "listartdevc"
        Me.Text = "COMMANDES CLIENTS"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.ImageSlider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcgrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvgrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.gcFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
