' DevExpress stand-in: the ribbon (XtraBars), shown as a WinForms ToolStrip holding a button for
' each item of its pages' groups; a button click raises the item's ItemClick.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars
    Public Class ItemClickEventArgs : Inherits EventArgs
        Public ReadOnly Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class
    Public Class BarItem
        Public Caption, Name As String, Id As Integer
        Public ReadOnly ImageOptions As New XtraEditors.ImageOptions
        Public Event ItemClick As EventHandler(Of ItemClickEventArgs)
        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub
    End Class
    Public Class BarButtonItem : Inherits BarItem : End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    Public Enum ShowPageHeadersMode : [Default] : Show : End Enum
    Public Enum RibbonQuickAccessToolbarLocation : [Default] : Hidden : End Enum
    Public Class RibbonQuickAccessToolbar : Public ShowCustomizeItem As Boolean : End Class
    Public Class RibbonPageGroup : Public Name, Text As String : Public ReadOnly ItemLinks As New List(Of BarItem) : End Class
    Public Class RibbonPage : Public Name, Text As String : Public ReadOnly Groups As New List(Of RibbonPageGroup) : End Class

    Public Class RibbonControl : Inherits ToolStrip : Implements ISupportInitialize
        Public ReadOnly ExpandCollapseItem As New BarItem, Pages As New List(Of RibbonPage), Toolbar As New RibbonQuickAccessToolbar
        Public Shadows ReadOnly Items As New List(Of BarItem)
        Public MaxItemId As Integer, ShowApplicationButton, ShowExpandCollapseButton As DefaultBoolean, ShowPageHeadersMode As ShowPageHeadersMode
        Public ShowQatLocationSelector, ShowToolbarCustomizeItem As Boolean, ToolbarLocation As RibbonQuickAccessToolbarLocation
        Public Sub New()
            MyBase.New(New ToolStripItem() {})
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        ''' <summary>
        ''' Buttons are built once here from the pages' groups, all pages flattened into one strip
        ''' with no page tabs; DevExpress shows one selected page at a time and reflects later item
        ''' changes, which this stub does not.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ImageScalingSize = New Size(32, 32)
            For Each p In Pages
                For Each g In p.Groups
                    For Each i In g.ItemLinks
                        Dim it = i
                        MyBase.Items.Add(New ToolStripButton(i.Caption, If(i.ImageOptions.LargeImage, i.ImageOptions.Image), Sub() it.PerformClick()) With {.TextImageRelation = TextImageRelation.ImageAboveText})
                    Next
                Next
            Next
        End Sub
    End Class
End Namespace
