Partial Class frmechc
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmechc))
        Dim Format0 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim Format1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim Format2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim Format3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.typp = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.option6 = New System.Windows.Forms.RadioButton()
        Me.option5 = New System.Windows.Forms.RadioButton()
        Me.option1 = New System.Windows.Forms.RadioButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.nclif = New DevExpress.XtraEditors.TextEdit()
        Me.clif = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.dtf = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.ann = New DevExpress.XtraEditors.TextEdit()
        Me.iste = New DevExpress.XtraEditors.TextEdit()
        Me.flgf = New DevExpress.XtraEditors.TextEdit()
        Me.obsdf = New DevExpress.XtraEditors.TextEdit()
        Me.pgm = New DevExpress.XtraEditors.TextEdit()
        Me.prxttc1 = New DevExpress.XtraEditors.TextEdit()
        Me.prxhtv1 = New DevExpress.XtraEditors.TextEdit()
        Me.remdf1 = New DevExpress.XtraEditors.TextEdit()
        Me.nclid = New DevExpress.XtraEditors.TextEdit()
        Me.clid = New DevExpress.XtraEditors.TextEdit()
        Me.dtd = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.gcFournisseur = New DevExpress.XtraGrid.GridControl()
        Me.gvFournisseur = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.typp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nclif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtf.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.ann.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flgf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.obsdf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pgm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prxttc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prxhtv1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.remdf1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nclid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.BarButtonItem2})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 3
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1538, 95)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Apercu"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Quitter"
        Me.BarButtonItem2.Id = 2
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "RibbonPageGroup1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.typp)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.option6)
        Me.PanelControl1.Controls.Add(Me.option5)
        Me.PanelControl1.Controls.Add(Me.option1)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.nclif)
        Me.PanelControl1.Controls.Add(Me.clif)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.dtf)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.PanelControl4)
        Me.PanelControl1.Controls.Add(Me.flgf)
        Me.PanelControl1.Controls.Add(Me.obsdf)
        Me.PanelControl1.Controls.Add(Me.pgm)
        Me.PanelControl1.Controls.Add(Me.prxttc1)
        Me.PanelControl1.Controls.Add(Me.prxhtv1)
        Me.PanelControl1.Controls.Add(Me.remdf1)
        Me.PanelControl1.Controls.Add(Me.nclid)
        Me.PanelControl1.Controls.Add(Me.clid)
        Me.PanelControl1.Controls.Add(Me.dtd)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 95)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1538, 62)
        Me.PanelControl1.TabIndex = 1536
        '
        'typp
        '
        Me.typp.Location = New System.Drawing.Point(806, 4)
        Me.typp.MenuManager = Me.RibbonControl1
        Me.typp.Name = "typp"
        Me.typp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.typp.Properties.Appearance.Options.UseFont = True
        Me.typp.Properties.MaxLength = 3
        Me.typp.Size = New System.Drawing.Size(58, 22)
        Me.typp.TabIndex = 2592
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(693, 9)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl1.TabIndex = 2591
        Me.LabelControl1.Text = "Type Paiement"
        '
        'option6
        '
        Me.option6.AutoSize = True
        Me.option6.BackColor = System.Drawing.Color.Transparent
        Me.option6.ForeColor = System.Drawing.Color.Black
        Me.option6.Location = New System.Drawing.Point(613, 6)
        Me.option6.Name = "option6"
        Me.option6.Size = New System.Drawing.Size(74, 17)
        Me.option6.TabIndex = 2556
        Me.option6.TabStop = True
        Me.option6.Text = "Non Versé"
        Me.option6.UseVisualStyleBackColor = False
        '
        'option5
        '
        Me.option5.AutoSize = True
        Me.option5.BackColor = System.Drawing.Color.Transparent
        Me.option5.ForeColor = System.Drawing.Color.Black
        Me.option5.Location = New System.Drawing.Point(533, 6)
        Me.option5.Name = "option5"
        Me.option5.Size = New System.Drawing.Size(52, 17)
        Me.option5.TabIndex = 2555
        Me.option5.TabStop = True
        Me.option5.Text = "Versé"
        Me.option5.UseVisualStyleBackColor = False
        '
        'option1
        '
        Me.option1.AutoSize = True
        Me.option1.BackColor = System.Drawing.Color.Transparent
        Me.option1.ForeColor = System.Drawing.Color.Black
        Me.option1.Location = New System.Drawing.Point(459, 6)
        Me.option1.Name = "option1"
        Me.option1.Size = New System.Drawing.Size(48, 17)
        Me.option1.TabIndex = 2554
        Me.option1.TabStop = True
        Me.option1.Text = "Tous"
        Me.option1.UseVisualStyleBackColor = False
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.LineVisible = True
        Me.LabelControl6.Location = New System.Drawing.Point(708, 38)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(53, 16)
        Me.LabelControl6.TabIndex = 2550
        Me.LabelControl6.Text = "Client Fin"
        '
        'nclif
        '
        Me.nclif.Location = New System.Drawing.Point(870, 32)
        Me.nclif.MenuManager = Me.RibbonControl1
        Me.nclif.Name = "nclif"
        Me.nclif.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nclif.Properties.Appearance.Options.UseFont = True
        Me.nclif.Properties.MaxLength = 255
        Me.nclif.Properties.ReadOnly = True
        Me.nclif.Size = New System.Drawing.Size(387, 22)
        Me.nclif.TabIndex = 2549
        '
        'clif
        '
        Me.clif.Location = New System.Drawing.Point(767, 32)
        Me.clif.MenuManager = Me.RibbonControl1
        Me.clif.Name = "clif"
        Me.clif.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clif.Properties.Appearance.Options.UseFont = True
        Me.clif.Properties.MaxLength = 12
        Me.clif.Properties.ReadOnly = True
        Me.clif.Size = New System.Drawing.Size(97, 22)
        Me.clif.TabIndex = 2548
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(117, 38)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(69, 16)
        Me.LabelControl5.TabIndex = 2547
        Me.LabelControl5.Text = "Client Début"
        '
        'dtf
        '
        Me.dtf.EditValue = Nothing
        Me.dtf.Location = New System.Drawing.Point(322, 5)
        Me.dtf.MenuManager = Me.RibbonControl1
        Me.dtf.Name = "dtf"
        Me.dtf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtf.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtf.Properties.Mask.BeepOnError = True
        Me.dtf.Properties.Mask.EditMask = "([012]?[1-9]|[123]0|31)/(0?[1-9]|1[012])/([123][0-9])?[0-9][0-9]"
        Me.dtf.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.dtf.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtf.Size = New System.Drawing.Size(97, 20)
        Me.dtf.TabIndex = 2546
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(301, 9)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(15, 16)
        Me.LabelControl3.TabIndex = 2545
        Me.LabelControl3.Text = "Au"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.ann)
        Me.PanelControl4.Controls.Add(Me.iste)
        Me.PanelControl4.Location = New System.Drawing.Point(5, 4)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(104, 30)
        Me.PanelControl4.TabIndex = 2538
        '
        'ann
        '
        Me.ann.EditValue = "0"
        Me.ann.Location = New System.Drawing.Point(41, 4)
        Me.ann.Name = "ann"
        Me.ann.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ann.Properties.Appearance.Options.UseFont = True
        Me.ann.Properties.Appearance.Options.UseTextOptions = True
        Me.ann.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ann.Properties.MaxLength = 255
        Me.ann.Properties.ReadOnly = True
        Me.ann.Size = New System.Drawing.Size(55, 22)
        Me.ann.TabIndex = 1990
        '
        'iste
        '
        Me.iste.EditValue = "0"
        Me.iste.Location = New System.Drawing.Point(4, 5)
        Me.iste.Name = "iste"
        Me.iste.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iste.Properties.Appearance.Options.UseFont = True
        Me.iste.Properties.Appearance.Options.UseTextOptions = True
        Me.iste.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.iste.Properties.MaxLength = 255
        Me.iste.Properties.ReadOnly = True
        Me.iste.Size = New System.Drawing.Size(32, 22)
        Me.iste.TabIndex = 1972
        '
        'flgf
        '
        Me.flgf.Location = New System.Drawing.Point(1550, 137)
        Me.flgf.MenuManager = Me.RibbonControl1
        Me.flgf.Name = "flgf"
        Me.flgf.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.flgf.Properties.Appearance.Options.UseFont = True
        Me.flgf.Properties.MaxLength = 255
        Me.flgf.Size = New System.Drawing.Size(28, 22)
        Me.flgf.TabIndex = 1850
        Me.flgf.Visible = False
        '
        'obsdf
        '
        Me.obsdf.Location = New System.Drawing.Point(1550, 109)
        Me.obsdf.MenuManager = Me.RibbonControl1
        Me.obsdf.Name = "obsdf"
        Me.obsdf.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.obsdf.Properties.Appearance.Options.UseFont = True
        Me.obsdf.Properties.MaxLength = 255
        Me.obsdf.Size = New System.Drawing.Size(28, 22)
        Me.obsdf.TabIndex = 1849
        Me.obsdf.Visible = False
        '
        'pgm
        '
        Me.pgm.Location = New System.Drawing.Point(425, 3)
        Me.pgm.MenuManager = Me.RibbonControl1
        Me.pgm.Name = "pgm"
        Me.pgm.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pgm.Properties.Appearance.Options.UseFont = True
        Me.pgm.Properties.MaxLength = 255
        Me.pgm.Size = New System.Drawing.Size(28, 22)
        Me.pgm.TabIndex = 1848
        Me.pgm.Visible = False
        '
        'prxttc1
        '
        Me.prxttc1.EditValue = "0"
        Me.prxttc1.Location = New System.Drawing.Point(1551, 55)
        Me.prxttc1.MenuManager = Me.RibbonControl1
        Me.prxttc1.Name = "prxttc1"
        Me.prxttc1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prxttc1.Properties.Appearance.Options.UseFont = True
        Me.prxttc1.Properties.Appearance.Options.UseTextOptions = True
        Me.prxttc1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.prxttc1.Properties.MaxLength = 3
        Me.prxttc1.Size = New System.Drawing.Size(27, 22)
        Me.prxttc1.TabIndex = 1847
        Me.prxttc1.Visible = False
        '
        'prxhtv1
        '
        Me.prxhtv1.EditValue = "0"
        Me.prxhtv1.Location = New System.Drawing.Point(1551, 29)
        Me.prxhtv1.MenuManager = Me.RibbonControl1
        Me.prxhtv1.Name = "prxhtv1"
        Me.prxhtv1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prxhtv1.Properties.Appearance.Options.UseFont = True
        Me.prxhtv1.Properties.Appearance.Options.UseTextOptions = True
        Me.prxhtv1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.prxhtv1.Properties.MaxLength = 3
        Me.prxhtv1.Size = New System.Drawing.Size(27, 22)
        Me.prxhtv1.TabIndex = 1846
        Me.prxhtv1.Visible = False
        '
        'remdf1
        '
        Me.remdf1.EditValue = "0"
        Me.remdf1.Location = New System.Drawing.Point(1551, 5)
        Me.remdf1.MenuManager = Me.RibbonControl1
        Me.remdf1.Name = "remdf1"
        Me.remdf1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.remdf1.Properties.Appearance.Options.UseFont = True
        Me.remdf1.Properties.Appearance.Options.UseTextOptions = True
        Me.remdf1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.remdf1.Properties.MaxLength = 3
        Me.remdf1.Size = New System.Drawing.Size(27, 22)
        Me.remdf1.TabIndex = 1845
        Me.remdf1.Visible = False
        '
        'nclid
        '
        Me.nclid.Location = New System.Drawing.Point(298, 32)
        Me.nclid.MenuManager = Me.RibbonControl1
        Me.nclid.Name = "nclid"
        Me.nclid.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nclid.Properties.Appearance.Options.UseFont = True
        Me.nclid.Properties.MaxLength = 255
        Me.nclid.Properties.ReadOnly = True
        Me.nclid.Size = New System.Drawing.Size(387, 22)
        Me.nclid.TabIndex = 1529
        '
        'clid
        '
        Me.clid.Location = New System.Drawing.Point(195, 32)
        Me.clid.MenuManager = Me.RibbonControl1
        Me.clid.Name = "clid"
        Me.clid.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clid.Properties.Appearance.Options.UseFont = True
        Me.clid.Properties.MaxLength = 12
        Me.clid.Properties.ReadOnly = True
        Me.clid.Size = New System.Drawing.Size(97, 22)
        Me.clid.TabIndex = 1528
        '
        'dtd
        '
        Me.dtd.EditValue = Nothing
        Me.dtd.Location = New System.Drawing.Point(195, 6)
        Me.dtd.MenuManager = Me.RibbonControl1
        Me.dtd.Name = "dtd"
        Me.dtd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtd.Properties.Mask.BeepOnError = True
        Me.dtd.Properties.Mask.EditMask = "([012]?[1-9]|[123]0|31)/(0?[1-9]|1[012])/([123][0-9])?[0-9][0-9]"
        Me.dtd.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.dtd.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtd.Size = New System.Drawing.Size(97, 20)
        Me.dtd.TabIndex = 1522
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(125, 10)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(61, 16)
        Me.LabelControl4.TabIndex = 1521
        Me.LabelControl4.Text = "Période du"
        '
        'gcFournisseur
        '
        Me.gcFournisseur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFournisseur.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcFournisseur.Location = New System.Drawing.Point(0, 157)
        Me.gcFournisseur.MainView = Me.gvFournisseur
        Me.gcFournisseur.Name = "gcFournisseur"
        Me.gcFournisseur.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.gcFournisseur.Size = New System.Drawing.Size(1538, 582)
        Me.gcFournisseur.TabIndex = 1540
        Me.gcFournisseur.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFournisseur})
        '
        'gvFournisseur
        '
        Me.gvFournisseur.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvFournisseur.Appearance.Row.Options.UseFont = True
        Me.gvFournisseur.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.gvFournisseur.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.Lime
        FormatConditionRuleValue1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        FormatConditionRuleValue1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Appearance.Options.UseBorderColor = True
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = 1L
        Format0.Rule = FormatConditionRuleValue1
        Format0.ApplyToRow = True
        Format0.Name = "Format0"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.Blue
        FormatConditionRuleValue2.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        FormatConditionRuleValue2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Appearance.Options.UseFont = True
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.GreaterOrEqual
        FormatConditionRuleValue2.Value1 = 2.0R
        Format1.Rule = FormatConditionRuleValue2
        Format1.ApplyToRow = True
        Format1.Name = "Format1"
        FormatConditionRuleExpression1.Appearance.BackColor = System.Drawing.Color.Yellow
        FormatConditionRuleExpression1.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleExpression1.Appearance.Options.UseBackColor = True
        FormatConditionRuleExpression1.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression1.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleExpression1.Expression = "0"
        Format2.Rule = FormatConditionRuleExpression1
        Format2.Name = "Format2"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue3.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        FormatConditionRuleValue3.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Appearance.Options.UseBorderColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.LessOrEqual
        FormatConditionRuleValue3.Value1 = "0"
        Format3.Rule = FormatConditionRuleValue3
        Format3.ApplyToRow = True
        Format3.Name = "Format3"
        Me.gvFournisseur.FormatRules.Add(Format0)
        Me.gvFournisseur.FormatRules.Add(Format1)
        Me.gvFournisseur.FormatRules.Add(Format2)
        Me.gvFournisseur.FormatRules.Add(Format3)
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
        Me.gvFournisseur.RowHeight = 8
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
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'frmechc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1538, 739)
        Me.Controls.Add(Me.gcFournisseur)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "frmechc"
        Me.Text = "ECHEANCIER CLIENT"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.typp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nclif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtf.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.ann.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iste.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flgf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.obsdf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pgm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prxttc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prxhtv1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.remdf1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nclid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
