' DevExpress stand-in: the editor controls (XtraEditors) and shared settings (Utils, Data),
' each handing on to the WinForms control it replaces.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.Utils
    Public Enum DefaultBoolean : [True] : [False] : End Enum
    Public Enum HorzAlignment : [Default] : Near : Center : Far : End Enum
    Public Enum FormatType : None : Numeric : DateTime : End Enum
    Public Class FormatInfo : Public FormatType As FormatType, FormatString As String : End Class
    Public Class AppearanceOptions : Public UseBackColor, UseBorderColor, UseFont, UseForeColor, UseImage, UseTextOptions As Boolean : End Class
    Public Class TextOptions : Public HAlignment As HorzAlignment : End Class
    Public Class AppearanceObject
        Public BackColor, BackColor2, BorderColor, ForeColor As Color, Font As Font, FontStyleDelta As FontStyle
        Public ReadOnly Options As New AppearanceOptions, TextOptions As New TextOptions
        Friend Sub ApplyTo(c As Object)
            If Options.UseFont AndAlso Font IsNot Nothing Then c.Font = Font
            If Options.UseBackColor Then c.BackColor = BackColor
            If Options.UseForeColor Then c.ForeColor = ForeColor
        End Sub
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum SummaryItemType : Sum : Count : Custom : End Enum
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType : None : RegEx : End Enum
    Public Class MaskProperties : Public BeepOnError, UseMaskAsDisplayFormat As Boolean, EditMask As String, MaskType As MaskType : End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles : [Default] : NoBorder : Style3D : End Enum
    Public Enum ButtonPredefines : Combo : End Enum
    Public Enum CheckStyles : Style14 : Style15 : Style16 : UserDefined : End Enum
    Public Enum PictureSizeMode : Clip : Zoom : End Enum
    Public Enum AutoSlide : None : Forward : End Enum
    Public Class EditorButton
        Public Kind As ButtonPredefines
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
    End Class
    Public Class ContextButtonOptions : Public AllowGlyphSkinning As Boolean : End Class
    ''' <summary>Shows the first of its images.</summary>
    Public Class ImageSlider : Inherits PictureBox : Implements ISupportInitialize
        Public AllowLooping As Boolean, AnimationTime, AutoSlideInterval, CurrentImageIndex As Integer, AutoSlide As AutoSlide
        Public ReadOnly ContextButtonOptions As New ContextButtonOptions, Images As New List(Of Image)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        ''' <summary>
        ''' Only the image at CurrentImageIndex is shown, with no sliding, looping or auto-slide,
        ''' unlike the DevExpress slider.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            SizeMode = PictureBoxSizeMode.Zoom
            If CurrentImageIndex < Images.Count Then Image = Images(CurrentImageIndex)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem : Inherits Component : Implements ISupportInitialize
        Public Name As String
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class RepositoryItemTextEdit : Inherits RepositoryItem
        Public ReadOnly Appearance As New AppearanceObject, Mask As New Mask.MaskProperties, Buttons As New List(Of EditorButton)
        Public MaxLength As Integer, [ReadOnly] As Boolean
    End Class
    Public Class RepositoryItemDateEdit : Inherits RepositoryItemTextEdit
        Public ReadOnly CalendarTimeProperties As New RepositoryItemTextEdit
    End Class
    Public Class RepositoryItemPictureEdit : Inherits RepositoryItem
        Public SizeMode As PictureSizeMode, ZoomAccelerationFactor, ZoomPercent As Double
    End Class
    Public Class RepositoryItemCheckEdit : Inherits RepositoryItem
        Public AutoHeight As Boolean, Caption, DisplayValueUnchecked As String, CheckStyle As CheckStyles
        Public ImageIndexChecked, ImageIndexGrayed, ImageIndexUnchecked As Integer, PictureChecked As Image
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    Public Enum FormatCondition : None : Equal : NotEqual : GreaterOrEqual : LessOrEqual : End Enum
    Public Enum FindMode : [Default] : Always : End Enum
    Public Enum LabelAutoSizeMode : [Default] : Horizontal : End Enum
    Public Class FormatConditionRuleValue
        Public ReadOnly Appearance As New AppearanceObject
        Public Condition As FormatCondition, Value1 As Object, Expression As String
    End Class

    Public Class XtraForm : Inherits Form : End Class

    Public Class TextEdit : Inherits TextBox
        Public ReadOnly Properties As New RepositoryItemTextEdit
        Public MenuManager As Object
        ''' <summary>
        ''' EditValue is only the text here, so a number set on it comes back as a String; in
        ''' DevExpress the editor keeps the object that was set.
        ''' </summary>
        Public Overridable Property EditValue As Object
            Get
                Return Text
            End Get
            Set(v As Object)
                Text = If(v Is Nothing OrElse IsDBNull(v), "", CStr(v))
            End Set
        End Property
        ''' <summary>
        ''' Properties are copied once, when the control is created, and the mask is ignored; in
        ''' DevExpress later Properties changes and masks take effect at once.
        ''' </summary>
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Properties.Appearance.ApplyTo(Me)
            If Properties.ReadOnly Then [ReadOnly] = True
            If Properties.MaxLength > 0 Then MaxLength = Properties.MaxLength
            If Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Far Then TextAlign = HorizontalAlignment.Right
        End Sub
    End Class

    ''' <summary>A date typed or set as text, shown as dd/MM/yyyy.</summary>
    Public Class DateEdit : Inherits TextEdit
        Public Shadows ReadOnly Properties As New RepositoryItemDateEdit
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(v As String)
                Dim d As Date
                ' Dates are always shown as dd/MM/yyyy here, whatever display format is set;
                ' DevExpress uses the editor's format settings.
                MyBase.Text = If(Date.TryParse(v, d), d.ToString("dd\/MM\/yyyy"), v)
            End Set
        End Property
        Public Property DateTime As Date
            Get
                Dim d As Date
                Date.TryParse(Text, d)
                Return d
            End Get
            Set(v As Date)
                Text = v.ToString()
            End Set
        End Property
        Public Overrides Property EditValue As Object
            Get
                Dim d As Date
                If Date.TryParse(Text, d) Then Return d
                Return Nothing
            End Get
            Set(v As Object)
                MyBase.EditValue = v
            End Set
        End Property
    End Class

    Public Class SimpleButton : Inherits Button
        Public ReadOnly Appearance As New AppearanceObject, AppearanceDisabled As New AppearanceObject, AppearanceHovered As New AppearanceObject, AppearancePressed As New AppearanceObject
        Public ReadOnly ImageOptions As New ImageOptions
        Public ButtonStyle As BorderStyles
        ''' <summary>
        ''' Hovered, pressed and disabled appearances and ButtonStyle are ignored in this stub,
        ''' unlike DevExpress.
        ''' </summary>
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Appearance.ApplyTo(Me)
            Image = ImageOptions.Image
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub
    End Class
    Public Class ImageOptions : Public Image, LargeImage As Image : End Class

    Public Class LabelControl : Inherits Label
        Public ReadOnly Appearance As New AppearanceObject
        Public AutoSizeMode As LabelAutoSizeMode, LineVisible As Boolean
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Appearance.ApplyTo(Me)
        End Sub
    End Class

    Public Class PanelControl : Inherits Panel : Implements ISupportInitialize
        Public ReadOnly Appearance As New AppearanceObject
        Public Shadows BorderStyle As BorderStyles
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        ''' <summary>
        ''' BorderStyle is ignored, so Style3D draws no border here, unlike the DevExpress panel.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Appearance.ApplyTo(Me)
        End Sub
    End Class

    Public Class PictureEdit : Inherits PictureBox
        Public ReadOnly Properties As New RepositoryItemPictureEdit
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If Properties.SizeMode = PictureSizeMode.Zoom Then SizeMode = PictureBoxSizeMode.Zoom
        End Sub
    End Class
End Namespace
