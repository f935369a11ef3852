Partial Class relclidev
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(relclidev))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.codtvaf = New DevExpress.XtraEditors.TextEdit()
        Me.adrclif = New DevExpress.XtraEditors.TextEdit()
        Me.ser = New DevExpress.XtraEditors.TextEdit()
        Me.numf = New DevExpress.XtraEditors.TextEdit()
        Me.option11 = New System.Windows.Forms.RadioButton()
        Me.option10 = New System.Windows.Forms.RadioButton()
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
        Me.peLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.totfdc = New DevExpress.XtraEditors.TextEdit()
        Me.totbas = New DevExpress.XtraEditors.TextEdit()
        Me.remexpm = New DevExpress.XtraEditors.TextEdit()
        Me.totrem = New DevExpress.XtraEditors.TextEdit()
        Me.tothtva = New DevExpress.XtraEditors.TextEdit()
        Me.nethtva = New DevExpress.XtraEditors.TextEdit()
        Me.ttcf = New DevExpress.XtraEditors.TextEdit()
        Me.timf = New DevExpress.XtraEditors.TextEdit()
        Me.tottva = New DevExpress.XtraEditors.TextEdit()
        Me.datf = New DevExpress.XtraEditors.DateEdit()
        Me.remexp = New DevExpress.XtraEditors.TextEdit()
        Me.mntr = New DevExpress.XtraEditors.TextEdit()
        Me.remexp2 = New DevExpress.XtraEditors.TextEdit()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.codtvaf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.adrclif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.peLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.totfdc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.totbas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.remexpm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.totrem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tothtva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nethtva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ttcf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.timf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tottva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.datf.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.datf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.remexp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mntr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.remexp2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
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
        Me.RibbonControl1.Size = New System.Drawing.Size(1604, 95)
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
        Me.PanelControl1.Controls.Add(Me.codtvaf)
        Me.PanelControl1.Controls.Add(Me.adrclif)
        Me.PanelControl1.Controls.Add(Me.ser)
        Me.PanelControl1.Controls.Add(Me.numf)
        Me.PanelControl1.Controls.Add(Me.option11)
        Me.PanelControl1.Controls.Add(Me.option10)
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
        Me.PanelControl1.Size = New System.Drawing.Size(1604, 62)
        Me.PanelControl1.TabIndex = 1535
        '
        'codtvaf
        '
        Me.codtvaf.Location = New System.Drawing.Point(716, 1)
        Me.codtvaf.MenuManager = Me.RibbonControl1
        Me.codtvaf.Name = "codtvaf"
        Me.codtvaf.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.codtvaf.Properties.Appearance.Options.UseFont = True
        Me.codtvaf.Properties.MaxLength = 255
        Me.codtvaf.Size = New System.Drawing.Size(28, 22)
        Me.codtvaf.TabIndex = 2594
        Me.codtvaf.Visible = False
        '
        'adrclif
        '
        Me.adrclif.Location = New System.Drawing.Point(682, 1)
        Me.adrclif.MenuManager = Me.RibbonControl1
        Me.adrclif.Name = "adrclif"
        Me.adrclif.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.adrclif.Properties.Appearance.Options.UseFont = True
        Me.adrclif.Properties.MaxLength = 255
        Me.adrclif.Size = New System.Drawing.Size(28, 22)
        Me.adrclif.TabIndex = 2593
        Me.adrclif.Visible = False
        '
        'ser
        '
        Me.ser.Location = New System.Drawing.Point(648, 1)
        Me.ser.MenuManager = Me.RibbonControl1
        Me.ser.Name = "ser"
        Me.ser.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ser.Properties.Appearance.Options.UseFont = True
        Me.ser.Properties.MaxLength = 255
        Me.ser.Size = New System.Drawing.Size(28, 22)
        Me.ser.TabIndex = 2592
        Me.ser.Visible = False
        '
        'numf
        '
        Me.numf.Location = New System.Drawing.Point(614, 2)
        Me.numf.MenuManager = Me.RibbonControl1
        Me.numf.Name = "numf"
        Me.numf.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numf.Properties.Appearance.Options.UseFont = True
        Me.numf.Properties.MaxLength = 255
        Me.numf.Size = New System.Drawing.Size(28, 22)
        Me.numf.TabIndex = 2591
        Me.numf.Visible = False
        '
        'option11
        '
        Me.option11.AutoSize = True
        Me.option11.BackColor = System.Drawing.Color.Transparent
        Me.option11.ForeColor = System.Drawing.Color.Black
        Me.option11.Location = New System.Drawing.Point(533, 7)
        Me.option11.Name = "option11"
        Me.option11.Size = New System.Drawing.Size(75, 17)
        Me.option11.TabIndex = 2590
        Me.option11.TabStop = True
        Me.option11.Text = "Avec Bons"
        Me.option11.UseVisualStyleBackColor = False
        '
        'option10
        '
        Me.option10.AutoSize = True
        Me.option10.BackColor = System.Drawing.Color.Transparent
        Me.option10.ForeColor = System.Drawing.Color.Black
        Me.option10.Location = New System.Drawing.Point(459, 7)
        Me.option10.Name = "option10"
        Me.option10.Size = New System.Drawing.Size(74, 17)
        Me.option10.TabIndex = 2589
        Me.option10.TabStop = True
        Me.option10.Text = "Sans Bons"
        Me.option10.UseVisualStyleBackColor = False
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
        Me.gcFournisseur.Size = New System.Drawing.Size(1604, 584)
        Me.gcFournisseur.TabIndex = 1539
        Me.gcFournisseur.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFournisseur})
        '
        'gvFournisseur
        '
        Me.gvFournisseur.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvFournisseur.Appearance.Row.Options.UseFont = True
        Me.gvFournisseur.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.gvFournisseur.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Name = "Format0"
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
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.Blue
        FormatConditionRuleValue2.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        FormatConditionRuleValue2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Appearance.Options.UseFont = True
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.GreaterOrEqual
        FormatConditionRuleValue2.Value1 = 2R
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.Yellow
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleValue3.Expression = "0"
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.ApplyToRow = True
        GridFormatRule4.Name = "Format3"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue4.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        FormatConditionRuleValue4.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Appearance.Options.UseBorderColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.LessOrEqual
        FormatConditionRuleValue4.Value1 = "0"
        GridFormatRule4.Rule = FormatConditionRuleValue4
        Me.gvFournisseur.FormatRules.Add(GridFormatRule1)
        Me.gvFournisseur.FormatRules.Add(GridFormatRule2)
        Me.gvFournisseur.FormatRules.Add(GridFormatRule3)
        Me.gvFournisseur.FormatRules.Add(GridFormatRule4)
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
        Me.RepositoryItemCheckEdit1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style15
        Me.RepositoryItemCheckEdit1.DisplayValueUnchecked = "Sans image"
        Me.RepositoryItemCheckEdit1.ImageIndexChecked = 1
        Me.RepositoryItemCheckEdit1.ImageIndexGrayed = 2
        Me.RepositoryItemCheckEdit1.ImageIndexUnchecked = 0
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'peLogo
        '
        Me.peLogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.peLogo.Location = New System.Drawing.Point(106, 0)
        Me.peLogo.Name = "peLogo"
        Me.peLogo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.peLogo.Properties.ZoomAccelerationFactor = 1.0R
        Me.peLogo.Properties.ZoomPercent = 1.0R
        Me.peLogo.Size = New System.Drawing.Size(138, 84)
        Me.peLogo.TabIndex = 1541
        '
        'totfdc
        '
        Me.totfdc.EditValue = "0"
        Me.totfdc.Location = New System.Drawing.Point(938, 15)
        Me.totfdc.MenuManager = Me.RibbonControl1
        Me.totfdc.Name = "totfdc"
        Me.totfdc.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totfdc.Properties.Appearance.Options.UseFont = True
        Me.totfdc.Properties.Appearance.Options.UseTextOptions = True
        Me.totfdc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.totfdc.Properties.MaxLength = 22
        Me.totfdc.Size = New System.Drawing.Size(119, 22)
        Me.totfdc.TabIndex = 1776
        Me.totfdc.Visible = False
        '
        'totbas
        '
        Me.totbas.EditValue = "0"
        Me.totbas.Location = New System.Drawing.Point(751, 16)
        Me.totbas.MenuManager = Me.RibbonControl1
        Me.totbas.Name = "totbas"
        Me.totbas.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totbas.Properties.Appearance.Options.UseFont = True
        Me.totbas.Properties.Appearance.Options.UseTextOptions = True
        Me.totbas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.totbas.Properties.MaxLength = 22
        Me.totbas.Size = New System.Drawing.Size(84, 22)
        Me.totbas.TabIndex = 1775
        Me.totbas.Visible = False
        '
        'remexpm
        '
        Me.remexpm.EditValue = "0"
        Me.remexpm.Location = New System.Drawing.Point(599, 20)
        Me.remexpm.MenuManager = Me.RibbonControl1
        Me.remexpm.Name = "remexpm"
        Me.remexpm.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.remexpm.Properties.Appearance.Options.UseFont = True
        Me.remexpm.Properties.Appearance.Options.UseTextOptions = True
        Me.remexpm.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.remexpm.Properties.MaxLength = 22
        Me.remexpm.Size = New System.Drawing.Size(80, 22)
        Me.remexpm.TabIndex = 1774
        Me.remexpm.Visible = False
        '
        'totrem
        '
        Me.totrem.EditValue = "0"
        Me.totrem.Location = New System.Drawing.Point(435, 28)
        Me.totrem.MenuManager = Me.RibbonControl1
        Me.totrem.Name = "totrem"
        Me.totrem.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totrem.Properties.Appearance.Options.UseFont = True
        Me.totrem.Properties.Appearance.Options.UseTextOptions = True
        Me.totrem.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.totrem.Properties.MaxLength = 22
        Me.totrem.Size = New System.Drawing.Size(73, 22)
        Me.totrem.TabIndex = 1773
        Me.totrem.Visible = False
        '
        'tothtva
        '
        Me.tothtva.EditValue = "0"
        Me.tothtva.Location = New System.Drawing.Point(274, 29)
        Me.tothtva.MenuManager = Me.RibbonControl1
        Me.tothtva.Name = "tothtva"
        Me.tothtva.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tothtva.Properties.Appearance.Options.UseFont = True
        Me.tothtva.Properties.Appearance.Options.UseTextOptions = True
        Me.tothtva.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tothtva.Properties.MaxLength = 22
        Me.tothtva.Size = New System.Drawing.Size(89, 22)
        Me.tothtva.TabIndex = 1772
        Me.tothtva.Visible = False
        '
        'nethtva
        '
        Me.nethtva.EditValue = "0"
        Me.nethtva.Location = New System.Drawing.Point(274, 57)
        Me.nethtva.MenuManager = Me.RibbonControl1
        Me.nethtva.Name = "nethtva"
        Me.nethtva.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nethtva.Properties.Appearance.Options.UseFont = True
        Me.nethtva.Properties.Appearance.Options.UseTextOptions = True
        Me.nethtva.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.nethtva.Properties.MaxLength = 22
        Me.nethtva.Size = New System.Drawing.Size(89, 22)
        Me.nethtva.TabIndex = 1777
        Me.nethtva.Visible = False
        '
        'ttcf
        '
        Me.ttcf.EditValue = "0"
        Me.ttcf.Location = New System.Drawing.Point(369, 56)
        Me.ttcf.MenuManager = Me.RibbonControl1
        Me.ttcf.Name = "ttcf"
        Me.ttcf.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ttcf.Properties.Appearance.Options.UseFont = True
        Me.ttcf.Properties.Appearance.Options.UseTextOptions = True
        Me.ttcf.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ttcf.Properties.MaxLength = 22
        Me.ttcf.Size = New System.Drawing.Size(89, 22)
        Me.ttcf.TabIndex = 1778
        Me.ttcf.Visible = False
        '
        'timf
        '
        Me.timf.EditValue = "0"
        Me.timf.Location = New System.Drawing.Point(459, 56)
        Me.timf.MenuManager = Me.RibbonControl1
        Me.timf.Name = "timf"
        Me.timf.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timf.Properties.Appearance.Options.UseFont = True
        Me.timf.Properties.Appearance.Options.UseTextOptions = True
        Me.timf.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.timf.Properties.MaxLength = 22
        Me.timf.Size = New System.Drawing.Size(89, 22)
        Me.timf.TabIndex = 1779
        Me.timf.Visible = False
        '
        'tottva
        '
        Me.tottva.EditValue = "0"
        Me.tottva.Location = New System.Drawing.Point(554, 57)
        Me.tottva.MenuManager = Me.RibbonControl1
        Me.tottva.Name = "tottva"
        Me.tottva.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tottva.Properties.Appearance.Options.UseFont = True
        Me.tottva.Properties.Appearance.Options.UseTextOptions = True
        Me.tottva.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tottva.Properties.MaxLength = 22
        Me.tottva.Size = New System.Drawing.Size(89, 22)
        Me.tottva.TabIndex = 1780
        Me.tottva.Visible = False
        '
        'datf
        '
        Me.datf.EditValue = Nothing
        Me.datf.Location = New System.Drawing.Point(649, 58)
        Me.datf.MenuManager = Me.RibbonControl1
        Me.datf.Name = "datf"
        Me.datf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.datf.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.datf.Properties.Mask.BeepOnError = True
        Me.datf.Properties.Mask.EditMask = "([012]?[1-9]|[123]0|31)/(0?[1-9]|1[012])/([123][0-9])?[0-9][0-9]"
        Me.datf.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.datf.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.datf.Size = New System.Drawing.Size(97, 20)
        Me.datf.TabIndex = 2547
        Me.datf.Visible = False
        '
        'remexp
        '
        Me.remexp.EditValue = "0"
        Me.remexp.Location = New System.Drawing.Point(751, 56)
        Me.remexp.MenuManager = Me.RibbonControl1
        Me.remexp.Name = "remexp"
        Me.remexp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.remexp.Properties.Appearance.Options.UseFont = True
        Me.remexp.Properties.Appearance.Options.UseTextOptions = True
        Me.remexp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.remexp.Properties.MaxLength = 22
        Me.remexp.Size = New System.Drawing.Size(84, 22)
        Me.remexp.TabIndex = 2548
        Me.remexp.Visible = False
        '
        'mntr
        '
        Me.mntr.EditValue = "0"
        Me.mntr.Location = New System.Drawing.Point(841, 56)
        Me.mntr.MenuManager = Me.RibbonControl1
        Me.mntr.Name = "mntr"
        Me.mntr.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mntr.Properties.Appearance.Options.UseFont = True
        Me.mntr.Properties.Appearance.Options.UseTextOptions = True
        Me.mntr.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.mntr.Properties.MaxLength = 22
        Me.mntr.Size = New System.Drawing.Size(84, 22)
        Me.mntr.TabIndex = 2549
        Me.mntr.Visible = False
        '
        'remexp2
        '
        Me.remexp2.EditValue = "0"
        Me.remexp2.Location = New System.Drawing.Point(931, 56)
        Me.remexp2.MenuManager = Me.RibbonControl1
        Me.remexp2.Name = "remexp2"
        Me.remexp2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.remexp2.Properties.Appearance.Options.UseFont = True
        Me.remexp2.Properties.Appearance.Options.UseTextOptions = True
        Me.remexp2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.remexp2.Properties.MaxLength = 22
        Me.remexp2.Size = New System.Drawing.Size(84, 22)
        Me.remexp2.TabIndex = 2551
        Me.remexp2.Visible = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'relclidev
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1604, 741)
        Me.Controls.Add(Me.remexp2)
        Me.Controls.Add(Me.mntr)
        Me.Controls.Add(Me.remexp)
        Me.Controls.Add(Me.datf)
        Me.Controls.Add(Me.tottva)
        Me.Controls.Add(Me.timf)
        Me.Controls.Add(Me.ttcf)
        Me.Controls.Add(Me.nethtva)
        Me.Controls.Add(Me.totfdc)
        Me.Controls.Add(Me.totbas)
        Me.Controls.Add(Me.remexpm)
        Me.Controls.Add(Me.totrem)
        Me.Controls.Add(Me.tothtva)
        Me.Controls.Add(Me.peLogo)
        Me.Controls.Add(Me.gcFournisseur)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "relclidev"
        Me.Text = "SITUATION CLIENT"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.codtvaf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.adrclif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.peLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.totfdc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.totbas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.remexpm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.totrem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tothtva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nethtva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ttcf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.timf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tottva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datf.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.remexp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mntr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.remexp2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
