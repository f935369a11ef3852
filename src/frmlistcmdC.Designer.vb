<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmlistcmdC
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmlistcmdC))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.nclif = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.clif = New System.Windows.Forms.TextBox()
        Me.opt2 = New System.Windows.Forms.RadioButton()
        Me.opt1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.gcFournisseur = New DevExpress.XtraGrid.GridControl()
        Me.gvFournisseur = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.gcFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelControl2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelControl2.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Appearance.Options.UseBorderColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.Button3)
        Me.PanelControl2.Controls.Add(Me.Button2)
        Me.PanelControl2.Controls.Add(Me.Button1)
        Me.PanelControl2.Controls.Add(Me.nclif)
        Me.PanelControl2.Controls.Add(Me.Button4)
        Me.PanelControl2.Controls.Add(Me.clif)
        Me.PanelControl2.Controls.Add(Me.opt2)
        Me.PanelControl2.Controls.Add(Me.opt1)
        Me.PanelControl2.Controls.Add(Me.RadioButton3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1362, 74)
        Me.PanelControl2.TabIndex = 2576
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(1147, 14)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(50, 42)
        Me.Button3.TabIndex = 2570
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(1203, 14)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(50, 42)
        Me.Button2.TabIndex = 2569
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(1259, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 42)
        Me.Button1.TabIndex = 2568
        Me.Button1.UseVisualStyleBackColor = True
        '
        'nclif
        '
        Me.nclif.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.nclif.Location = New System.Drawing.Point(109, 12)
        Me.nclif.Name = "nclif"
        Me.nclif.Size = New System.Drawing.Size(398, 21)
        Me.nclif.TabIndex = 2566
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(1308, 14)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(50, 42)
        Me.Button4.TabIndex = 2567
        Me.Button4.UseVisualStyleBackColor = False
        '
        'clif
        '
        Me.clif.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.clif.Location = New System.Drawing.Point(12, 12)
        Me.clif.Name = "clif"
        Me.clif.Size = New System.Drawing.Size(91, 21)
        Me.clif.TabIndex = 2565
        '
        'opt2
        '
        Me.opt2.AutoSize = True
        Me.opt2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt2.ForeColor = System.Drawing.Color.White
        Me.opt2.Location = New System.Drawing.Point(153, 39)
        Me.opt2.Name = "opt2"
        Me.opt2.Size = New System.Drawing.Size(77, 17)
        Me.opt2.TabIndex = 2547
        Me.opt2.TabStop = True
        Me.opt2.Text = "Non Livré"
        Me.opt2.UseVisualStyleBackColor = True
        '
        'opt1
        '
        Me.opt1.AutoSize = True
        Me.opt1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt1.ForeColor = System.Drawing.Color.White
        Me.opt1.Location = New System.Drawing.Point(83, 39)
        Me.opt1.Name = "opt1"
        Me.opt1.Size = New System.Drawing.Size(53, 17)
        Me.opt1.TabIndex = 2546
        Me.opt1.TabStop = True
        Me.opt1.Text = "Livré"
        Me.opt1.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.ForeColor = System.Drawing.Color.White
        Me.RadioButton3.Location = New System.Drawing.Point(12, 39)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton3.TabIndex = 2545
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Tous"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'gcFournisseur
        '
        Me.gcFournisseur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFournisseur.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcFournisseur.Location = New System.Drawing.Point(0, 74)
        Me.gcFournisseur.MainView = Me.gvFournisseur
        Me.gcFournisseur.Name = "gcFournisseur"
        Me.gcFournisseur.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.gcFournisseur.Size = New System.Drawing.Size(1362, 534)
        Me.gcFournisseur.TabIndex = 2577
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
        Me.RepositoryItemCheckEdit1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.RepositoryItemCheckEdit1.DisplayValueUnchecked = "Sans image"
        Me.RepositoryItemCheckEdit1.ImageIndexChecked = 1
        Me.RepositoryItemCheckEdit1.ImageIndexGrayed = 2
        Me.RepositoryItemCheckEdit1.ImageIndexUnchecked = 0
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.PictureChecked = My.Resources.Resources.photoexi
        '
        'frmlistcmdC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1362, 608)
        Me.Controls.Add(Me.gcFournisseur)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "frmlistcmdC"
        Me.Text = "COMMNDES CLIENTS CONFIRMEES"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.gcFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents nclif As System.Windows.Forms.TextBox
    Friend WithEvents clif As System.Windows.Forms.TextBox
    Friend WithEvents opt2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents gcFournisseur As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFournisseur As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
