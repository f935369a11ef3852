' Stand-in for the DevExpress report library (XtraReport, bands, XR controls): instead of the
' report renderer it keeps what InitializeComponent builds and lays the report out as plain text.
Imports System.ComponentModel
Imports System.Linq
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports
    Public Enum ScriptLanguage
        VisualBasic
    End Enum
End Namespace

Namespace DevExpress.XtraReports.UI
    Public Enum SummaryRunning
        None
        Group
        Page
        Report
    End Enum
    Public Enum XRColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Class GroupField
        Public FieldName As String, SortOrder As XRColumnSortOrder = XRColumnSortOrder.Ascending
        Public Sub New(fieldName As String)
            Me.FieldName = fieldName
        End Sub
    End Class

    Public Class XRSummary
        Public Running As SummaryRunning, FormatString As String, IgnoreNullValues As Boolean
    End Class

    Public Class XRBinding
        Public PropertyName As String, DataSource As Object, DataMember As String, FormatString As String
    End Class
    Public Class XRBindingCollection
        Inherits List(Of XRBinding)
        Public Overloads Function Add(propertyName As String, dataSource As Object, dataMember As String) As XRBinding
            Add(New XRBinding With {.PropertyName = propertyName, .DataSource = dataSource, .DataMember = dataMember})
            Return Last()
        End Function
    End Class

    Public Class StylePriority
        Public UseFont, UseBorders, UseTextAlignment, UseBackColor, UsePadding, UseBorderColor, UseForeColor As Boolean
    End Class

    ' What a band is printed for: the current row, the rows of its group and all rows.
    Friend Class Scope
        Public Row As DataRow, Group, All As List(Of DataRow)
    End Class

    Public Class XRControl
        Inherits Component
        Implements ISupportInitialize
        Public Name, Text As String, Font As Font, ForeColor, BackColor, BorderColor As Color, Borders As BorderSide
        Public Padding As PaddingInfo, TextAlignment As TextAlignment?, LocationFloat As Utils.PointFloat, SizeF As SizeF
        Public CanGrow, WordWrap As Boolean, Visible As Boolean = True, Summary As XRSummary
        Public ReadOnly StylePriority As New StylePriority, DataBindings As New XRBindingCollection, Controls As New List(Of XRControl)

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' The text shown: a bound column of the current row (formatted), a summary over the rows, or Text.
        Friend Overridable Function Value(s As Scope) As String
            Dim b = DataBindings.FirstOrDefault(Function(x) x.PropertyName = "Text")
            If b Is Nothing OrElse s.Row Is Nothing OrElse Not s.Row.Table.Columns.Contains(b.DataMember) Then Return Text
            If Summary IsNot Nothing AndAlso Summary.Running <> SummaryRunning.None Then
                Dim t As Decimal = 0
                For Each r In If(Summary.Running = SummaryRunning.Group, s.Group, s.All)
                    If IsNumeric(r(b.DataMember)) Then t += CDec(r(b.DataMember))
                Next
                Return Fmt(If(Summary.FormatString, b.FormatString), t)
            End If
            Return Fmt(b.FormatString, s.Row(b.DataMember))
        End Function
        Friend Shared Function Fmt(f As String, v As Object) As String
            Return If(String.IsNullOrEmpty(f) OrElse IsDBNull(v), Convert.ToString(v), String.Format(f, v))
        End Function

        Friend Overridable Sub Render(L As TextLayout, x As Single, y As Single, w As Single, pa As TextAlignment, s As Scope)
            If Not Visible Then Return
            Dim a = If(TextAlignment, pa)
            L.Add(Value(s), x, y, w, a)
            For Each c In Controls
                c.Render(L, x + c.LocationFloat.X, y + c.LocationFloat.Y, c.SizeF.Width, a, s)
            Next
        End Sub
    End Class

    Public Class XRLabel
        Inherits XRControl
    End Class
    Public Class XRTableCell
        Inherits XRLabel
        Public Weight As Double = 1
    End Class
    Public Class XRPanel
        Inherits XRControl
    End Class
    Public Class XRPictureBox
        Inherits XRControl
        Public Image As Image, Sizing As ImageSizeMode
    End Class
    Public Class XRTableRow
        Inherits XRControl
        Public Weight As Double = 1
        Public ReadOnly Cells As New List(Of XRTableCell)
    End Class
    Public Class XRTable
        Inherits XRControl
        Public ReadOnly Rows As New List(Of XRTableRow)
        Public Sub AdjustSize()
        End Sub
        ' Rows share the table's height and cells its width, each by its Weight.
        Friend Overrides Sub Render(L As TextLayout, x As Single, y As Single, w As Single, pa As TextAlignment, s As Scope)
            If Not Visible Then Return
            Dim a = If(TextAlignment, pa), rw = Rows.Sum(Function(r) r.Weight)
            For Each r In Rows
                Dim cw = r.Cells.Sum(Function(c) c.Weight), cx = x
                For Each c In r.Cells
                    c.Render(L, cx, y, CSng(w * c.Weight / cw), If(r.TextAlignment, a), s)
                    cx += CSng(w * c.Weight / cw)
                Next
                y += CSng(SizeF.Height * r.Weight / rw)
            Next
        End Sub
    End Class
    Public Class XRPageInfo
        Inherits XRControl
        Public Format As String, PageInfo As PageInfo
        ' The plain text is a single page.
        Friend Overrides Function Value(s As Scope) As String
            Return If(PageInfo = XtraPrinting.PageInfo.DateTime, String.Format(If(Format, "{0}"), Now), String.Format(If(Format, "{0} / {1}"), 1, 1))
        End Function
    End Class

    Public Class Band
        Inherits XRControl
        Public HeightF As Single
    End Class
    Public Class TopMarginBand
        Inherits Band
    End Class
    Public Class BottomMarginBand
        Inherits Band
    End Class
    Public Class PageHeaderBand
        Inherits Band
    End Class
    Public Class PageFooterBand
        Inherits Band
    End Class
    Public Class ReportFooterBand
        Inherits Band
    End Class
    Public Class GroupFooterBand
        Inherits Band
    End Class
    Public Class GroupHeaderBand
        Inherits Band
        Public ReadOnly GroupFields As New List(Of GroupField)
    End Class
    Public Class DetailBand
        Inherits Band
        Public ReadOnly SortFields As New List(Of GroupField)
    End Class

    Public Class XRWatermark
        Public Image As Image
    End Class

    Public Class XtraReport
        Inherits Band
        Public DataSource As Object, Margins As Printing.Margins, PageHeight, PageWidth As Integer, PaperKind As Printing.PaperKind
        Public ScriptLanguage As ScriptLanguage, Version As String, DrawWatermark As Boolean
        Public ReadOnly Bands As New List(Of Band), Watermark As New XRWatermark

        ' The report as plain text: page header, then per group (GroupHeaderBand.GroupFields) its header,
        ' its rows (sorted by the group fields, then Detail.SortFields) and its footer; then the report
        ' and page footers. Fields the data lacks are skipped.
        Public Function ToText() As String
            Dim t As DataTable = If(TypeOf DataSource Is DataSet, DataSource.Tables(0), If(TypeOf DataSource Is DataView, DataSource.ToTable(), TryCast(DataSource, DataTable)))
            Dim ok = Function(k As GroupField) t IsNot Nothing AndAlso t.Columns.Contains(k.FieldName)
            Dim gf = Bands.OfType(Of GroupHeaderBand).SelectMany(Function(b) b.GroupFields).Where(ok).ToList()
            Dim sf = gf.Concat(Bands.OfType(Of DetailBand).SelectMany(Function(b) b.SortFields).Where(ok)).Where(Function(k) k.SortOrder <> XRColumnSortOrder.None)
            Dim all As New List(Of DataRow) From {Nothing}
            If t IsNot Nothing Then all = New DataView(t, "", String.Join(",", sf.Select(Function(k) "[" & k.FieldName & "]" & If(k.SortOrder = XRColumnSortOrder.Descending, " DESC", ""))), DataViewRowState.CurrentRows).Cast(Of DataRowView).Select(Function(v) v.Row).ToList()
            Dim sb As New System.Text.StringBuilder, grp As New List(Of DataRow), key As String = Nothing
            Dim emit = Sub(ts As Type(), r As DataRow, g As List(Of DataRow))
                           For Each b In ts.SelectMany(Function(k) Bands.Where(Function(x) x.GetType() Is k))
                               Dim L As New TextLayout
                               b.Render(L, 0, 0, PageWidth, XtraPrinting.TextAlignment.TopLeft, New Scope With {.Row = r, .Group = g, .All = all})
                               sb.Append(L.ToString())
                           Next
                       End Sub
            emit({GetType(TopMarginBand), GetType(PageHeaderBand)}, all.FirstOrDefault, all)
            For i = 0 To all.Count
                Dim k = If(i < all.Count, String.Join(ChrW(1), gf.Select(Function(f) Convert.ToString(all(i)(f.FieldName)))), Nothing)
                If grp.Count > 0 AndAlso (i = all.Count OrElse k <> key) Then
                    emit({GetType(GroupHeaderBand)}, grp(0), grp)
                    For Each r In grp
                        emit({GetType(DetailBand)}, r, grp)
                    Next
                    emit({GetType(GroupFooterBand)}, grp.Last, grp)
                    grp = New List(Of DataRow)
                End If
                If i < all.Count Then grp.Add(all(i)) : key = k
            Next
            emit({GetType(ReportFooterBand), GetType(PageFooterBand), GetType(BottomMarginBand)}, all.LastOrDefault, all)
            Return sb.ToString()
        End Function
    End Class
End Namespace
