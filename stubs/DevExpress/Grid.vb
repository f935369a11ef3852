' DevExpress stand-in: the data grid (XtraGrid), shown through a WinForms DataGridView bound to
' DataSource, with a footer that draws the column summaries.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid
    Public Class GridLevelNode : Public RelationName As String : End Class
    Public Class GridLevelTree : Public ReadOnly Nodes As New List(Of GridLevelNode) : End Class
    Public Class GridFormatRule : Public ApplyToRow As Boolean, Name As String, Rule As Object, Column As GridColumn : End Class

    Public Class GridSummaryItem
        Public SummaryType As Data.SummaryItemType, FieldName, DisplayFormat As String, Tag As Object
        Friend View As GridView
        ''' <summary>Computed from the view's rows: Sum of the field, Count of the rows; Custom stays Nothing.</summary>
        Public ReadOnly Property SummaryValue As Object
            Get
                If View Is Nothing Then Return Nothing
                If SummaryType = Data.SummaryItemType.Count Then Return View.RowCount
                If SummaryType <> Data.SummaryItemType.Sum Then Return Nothing
                Dim s As Decimal
                For r = 0 To View.RowCount - 1
                    Dim v = View.GetRowCellValue(r, FieldName)
                    If IsNumeric(v) Then s += CDec(v)
                Next
                Return s
            End Get
        End Property
        Friend ReadOnly Property Text As String
            Get
                Return String.Format(If(DisplayFormat, "{0}"), SummaryValue)
            End Get
        End Property
    End Class
    Public Class GridColumnSummaryItem : Inherits GridSummaryItem
        Public Sub New(type As Data.SummaryItemType, fieldName As String, displayFormat As String, Optional tag As Object = Nothing)
            SummaryType = type : Me.FieldName = fieldName : Me.DisplayFormat = displayFormat : Me.Tag = tag
        End Sub
    End Class
    Public Class GridSummaryCollection : Inherits List(Of GridSummaryItem)
        Friend View As GridView
        Public Shadows Sub AddRange(items As GridSummaryItem())
            For Each i In items : i.View = View : Next
            MyBase.AddRange(items)
            View.GridControl?.Footer.Invalidate()
        End Sub
    End Class

    Public Class GridControl : Inherits UserControl : Implements ISupportInitialize
        Friend ReadOnly Grid As New Dgv With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .AutoGenerateColumns = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .RowHeadersVisible = False, .BackgroundColor = Color.White}
        Friend ReadOnly Footer As New Panel With {.Dock = DockStyle.Bottom, .Height = 24, .BackColor = Color.Gainsboro}
        Public ReadOnly LevelTree As New GridLevelTree, RepositoryItems As New List(Of RepositoryItem), ViewCollection As New List(Of BaseView)
        Private view As GridView, src As Object, bound As IBindingList

        Public Sub New()
            Controls.Add(Grid) : Controls.Add(Footer)
            MainView = New GridView
            AddHandler Grid.Click, Sub(s, e) Fire(0, e)
            Grid.DoubleClicked = Sub(e) Fire(1, e)
            AddHandler Grid.KeyDown, Sub(s, e) Fire(2, e)
            AddHandler Grid.KeyUp, Sub(s, e) Fire(3, e)
            AddHandler Grid.CellFormatting, Sub(s, e) view.FormatCell(e)
            AddHandler Grid.Scroll, Sub() Footer.Invalidate()
            AddHandler Grid.ColumnWidthChanged, Sub() Footer.Invalidate()
            AddHandler Footer.Paint, AddressOf PaintFooter
        End Sub

        ' Raises DoubleClick once the grid's own handling is over, so a handler may close the form.
        Friend Class Dgv : Inherits DataGridView
            Friend DoubleClicked As Action(Of EventArgs)
            Protected Overrides Sub OnDoubleClick(e As EventArgs)
                MyBase.OnDoubleClick(e)
                DoubleClicked(e)
            End Sub
        End Class

        ''' <summary>Raises the grid's Click/DoubleClick/KeyDown/KeyUp on the view, then on the control.</summary>
        Private Sub Fire(kind As Integer, e As EventArgs)
            view.Raise(kind, e)
            If kind = 0 Then OnClick(e) Else If kind = 1 Then OnDoubleClick(e)
        End Sub

        Public Property MainView As GridView
            Get
                Return view
            End Get
            Set(v As GridView)
                view = v : v.GridControl = Me
            End Set
        End Property

        ''' <summary>Binds the grid; the view's columns are made from the source's fields, in their order.</summary>
        Public Property DataSource As Object
            Get
                Return src
            End Get
            Set(v As Object)
                If bound IsNot Nothing Then RemoveHandler bound.ListChanged, AddressOf Changed
                src = v : bound = Nothing
                Grid.DataSource = Nothing : Grid.Columns.Clear() : view.Columns.Clear()
                If v IsNot Nothing Then
                    For Each p As PropertyDescriptor In ListBindingHelper.GetListItemProperties(v)
                        Dim c As DataGridViewColumn = If(p.PropertyType Is GetType(Boolean), New DataGridViewCheckBoxColumn, New DataGridViewTextBoxColumn)
                        c.DataPropertyName = p.Name : c.Name = p.Name : c.HeaderText = p.DisplayName
                        Grid.Columns.Add(c)
                        view.Columns.Add(New GridColumn With {.C = c, .Summary = New GridSummaryCollection With {.View = view}})
                    Next
                    Grid.DataSource = v
                    bound = TryCast(ListBindingHelper.GetList(v), IBindingList)
                    If bound IsNot Nothing Then AddHandler bound.ListChanged, AddressOf Changed
                End If
                Footer.Visible = view.OptionsView.ShowFooter
                Footer.Invalidate()
            End Set
        End Property

        Private Sub Changed(s As Object, e As ListChangedEventArgs)
            Footer.Invalidate()
        End Sub

        Private Sub PaintFooter(s As Object, e As PaintEventArgs)
            For Each c In view.Columns
                Dim r = Grid.GetColumnDisplayRectangle(c.C.Index, False)
                Dim t = String.Join(" ", c.Summary.Select(Function(i) i.Text))
                If r.Width > 0 AndAlso t <> "" Then e.Graphics.DrawString(t, If(Grid.DefaultCellStyle.Font, Font), Brushes.Black, New RectangleF(r.X, 4, r.Width, 20), New StringFormat(StringFormatFlags.NoWrap))
            Next
        End Sub

        ''' <summary>Writes the visible columns' captions, then each row's values, to a workbook (ClosedXML).</summary>
        Public Sub ExportToXlsx(path As String)
            Using wb As New ClosedXML.Excel.XLWorkbook
                Dim ws = wb.AddWorksheet("Feuil1"), cols = view.VisibleColumns
                For j = 0 To cols.Count - 1
                    ws.Cell(1, j + 1).Value = cols(j).C.HeaderText
                    For r = 0 To view.RowCount - 1
                        Dim v = view.GetRowCellValue(r, cols(j).FieldName)
                        ws.Cell(r + 2, j + 1).Value = ClosedXML.Excel.XLCellValue.FromObject(If(IsDBNull(v), Nothing, v))
                    Next
                Next
                wb.SaveAs(path)
            End Using
        End Sub

        ''' <summary>Writes the visible columns' captions and each row's display texts to landscape pages (PDFsharp),
        ''' widths in proportion to the grid's, captions repeated on each page.</summary>
        Public Sub ExportToPdf(path As String)
            If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New PdfSharp.Snippets.Font.FailsafeFontResolver
            Dim cols = view.VisibleColumns, doc As New PdfSharp.Pdf.PdfDocument, font As New PdfSharp.Drawing.XFont("Arial", 8)
            Dim g As PdfSharp.Drawing.XGraphics = Nothing, y = 0.0, k = 800 / Math.Max(1, cols.Sum(Function(c) c.C.Width)), r = 0
            Dim line = Sub(row As Integer)
                           Dim x = 20.0
                           For Each c In cols
                               Dim rc As New PdfSharp.Drawing.XRect(x, y, c.C.Width * k - 2, 12), st = g.Save()
                               g.IntersectClip(rc)
                               g.DrawString(If(row < 0, c.C.HeaderText, view.DisplayText(row, c)), font, PdfSharp.Drawing.XBrushes.Black, rc, PdfSharp.Drawing.XStringFormats.TopLeft)
                               g.Restore(st) : x += c.C.Width * k
                           Next
                           y += 12
                       End Sub
            Do
                If g Is Nothing OrElse y > 560 Then
                    g?.Dispose()
                    Dim p = doc.AddPage()
                    p.Orientation = PdfSharp.PageOrientation.Landscape
                    g = PdfSharp.Drawing.XGraphics.FromPdfPage(p) : y = 20 : line(-1)
                End If
                If r < view.RowCount Then line(r)
                r += 1
            Loop While r < view.RowCount
            g.Dispose()
            doc.Save(path)
        End Sub

        Public Shadows Function Focus() As Boolean
            Return Grid.Focus()
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumn
        Friend C As DataGridViewColumn
        Public ReadOnly DisplayFormat As New FormatInfo
        Public Summary As GridSummaryCollection
        Public ColumnEdit As RepositoryItem, MinWidth, MaxWidth As Integer
        Public ReadOnly Property FieldName As String
            Get
                Return C.DataPropertyName
            End Get
        End Property
        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                Return C.Index
            End Get
        End Property
        Public Property Width As Integer
            Get
                Return C.Width
            End Get
            Set(v As Integer)
                C.Width = If(MaxWidth > 0, Math.Min(v, MaxWidth), v)
            End Set
        End Property
        ''' <summary>Display position; a negative value hides the column.</summary>
        Public Property VisibleIndex As Integer
            Get
                Return If(C.Visible, C.DisplayIndex, -1)
            End Get
            Set(v As Integer)
                C.Visible = v >= 0
                If v >= 0 Then C.DisplayIndex = Math.Min(v, C.DataGridView.Columns.Count - 1)
            End Set
        End Property
    End Class
    Public Class GridColumnCollection : Inherits List(Of GridColumn)
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return Find(Function(c) c.FieldName = fieldName)
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Class BaseView : Inherits Component : Implements ISupportInitialize
        Public Name As String
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DrawFocusRectStyle : None : CellFocus : RowFocus : End Enum
    Public Class GridViewAppearances : Public ReadOnly Row As New AppearanceObject : End Class
    Public Class ViewOptions
        Public Editable, [ReadOnly], AllowColumnMoving, AllowGroup, AllowFindPanel, EnableAppearanceFocusedCell, EnableAppearanceHideSelection, ShowAutoFilterRow, ShowFooter, ShowGroupPanel As Boolean, FindMode As FindMode
    End Class

    ''' <summary>The grid's view: columns, rows read from the bound list (a row handle is its index), focus, events.</summary>
    Public Class GridView : Inherits BaseView
        Public Const InvalidRowHandle As Integer = -2147483648
        Public GridControl As GridControl
        Public ReadOnly Columns As New GridColumnCollection, FormatRules As New List(Of GridFormatRule), Appearance As New GridViewAppearances
        Public ReadOnly OptionsBehavior As New ViewOptions, OptionsCustomization As New ViewOptions, OptionsFind As New ViewOptions, OptionsSelection As New ViewOptions, OptionsView As New ViewOptions
        Public BorderStyle As Controls.BorderStyles, FocusRectStyle As DrawFocusRectStyle, RowHeight As Integer
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyUp As KeyEventHandler

        Friend Sub Raise(kind As Integer, e As EventArgs)
            If kind = 0 Then RaiseEvent Click(Me, e)
            If kind = 1 Then RaiseEvent DoubleClick(Me, e)
            If kind = 2 Then RaiseEvent KeyDown(Me, e)
            If kind = 3 Then RaiseEvent KeyUp(Me, e)
        End Sub

        Private ReadOnly Property List As IList
            Get
                If GridControl?.DataSource Is Nothing Then Return Nothing
                Return ListBindingHelper.GetList(GridControl.DataSource)
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return If(List?.Count, 0)
            End Get
        End Property

        Public Function GetRowCellValue(rowHandle As Integer, field As Object) As Object
            Dim l = List
            If l Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= l.Count Then Return Nothing
            Dim name = If(TypeOf field Is GridColumn, DirectCast(field, GridColumn).FieldName, CStr(field))
            Return TypeDescriptor.GetProperties(l(rowHandle)).Find(name, True)?.GetValue(l(rowHandle))
        End Function

        ''' <summary>The current row of the grid; the first row while the grid has not been shown.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                Dim c = GridControl?.Grid.CurrentCell
                If c IsNot Nothing Then Return c.RowIndex
                Return If(RowCount > 0, 0, InvalidRowHandle)
            End Get
            Set(v As Integer)
                Dim g = GridControl.Grid
                g.CurrentCell = g.Rows(v).Cells(If(g.CurrentCell?.ColumnIndex, FirstColumn.Index))
            End Set
        End Property

        Public Function GetSelectedRows() As Integer()
            Dim h = FocusedRowHandle
            Return If(h >= 0, {h}, New Integer() {})
        End Function

        Public ReadOnly Property FocusedColumn As GridColumn
            Get
                Dim c = If(GridControl.Grid.CurrentCell?.OwningColumn, FirstColumn)
                Return If(c Is Nothing, Nothing, Columns(c.Index))
            End Get
        End Property

        Private Function FirstColumn() As DataGridViewColumn
            Return VisibleColumns.FirstOrDefault()?.C
        End Function

        Friend Function VisibleColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.C.Visible).OrderBy(Function(c) c.C.DisplayIndex).ToList()
        End Function

        Friend Function DisplayText(row As Integer, c As GridColumn) As String
            Dim v = GetRowCellValue(row, c.FieldName), f = c.DisplayFormat.FormatString
            Return If(f <> "" AndAlso TypeOf v Is IFormattable, DirectCast(v, IFormattable).ToString(f, Nothing), If(IsDBNull(v), "", CStr(v)))
        End Function

        ''' <summary>Applies the column's display format and the format rules whose condition the row meets.</summary>
        Friend Sub FormatCell(e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex >= Columns.Count Then Return
            If Columns(e.ColumnIndex).DisplayFormat.FormatString <> "" Then e.Value = DisplayText(e.RowIndex, Columns(e.ColumnIndex)) : e.FormattingApplied = True
            For Each r In FormatRules
                Dim v = TryCast(r.Rule, FormatConditionRuleValue)
                If v Is Nothing OrElse r.Column Is Nothing OrElse Not (r.ApplyToRow OrElse r.Column.FieldName = Columns(e.ColumnIndex).FieldName) Then Continue For
                Dim a = GetRowCellValue(e.RowIndex, r.Column.FieldName) & "", b = v.Value1 & ""
                Dim k = If(IsNumeric(a) AndAlso IsNumeric(b), CDbl(a).CompareTo(CDbl(b)), String.Compare(a, b, True))
                If v.Condition = FormatCondition.Equal AndAlso k = 0 OrElse v.Condition = FormatCondition.NotEqual AndAlso k <> 0 OrElse
                   v.Condition = FormatCondition.GreaterOrEqual AndAlso k >= 0 OrElse v.Condition = FormatCondition.LessOrEqual AndAlso k <= 0 Then v.Appearance.ApplyTo(e.CellStyle)
            Next
        End Sub
    End Class
End Namespace
