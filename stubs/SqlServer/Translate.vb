' SQL Server stand-in: turns the T-SQL the program sends into SQLite SQL
' (a tokenizer plus targeted rewrites), and the schema scripts into SQLite tables.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Rewrites T-SQL into SQLite: Lex turns text into Tok values, Split cuts a batch at semicolons,
''' Sql rewrites one statement's tokens in place and Emit writes them back, while CreateTable turns
''' a schema table into SQLite DDL and triggers and stores each column's type in ColTypes for the
''' aggregate hints of later select lists.
''' </summary>
Public Class Tok
    Public K As Char    ' i word, q quoted name, s string, n number/blob, p parameter, o operator
    Public V As String  ' bare value
    Public T As String  ' text written out
    Sub New(k As Char, v As String, t As String)
        Me.K = k : Me.V = v : Me.T = t
    End Sub
    Function Is_(ParamArray words() As String) As Boolean
        Return (K = "i"c OrElse K = "o"c) AndAlso words.Any(Function(w) String.Equals(V, w, StringComparison.OrdinalIgnoreCase))
    End Function
End Class

Public Module Translate
    ' column name -> declared type, for typing aggregates in select lists
    Public ColTypes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Const Kw = " select from where and or not on as then else when end set like in is by order group having union all values case between exists into join inner left right outer cross distinct top null asc desc "
    Dim Inv As CultureInfo = CultureInfo.InvariantCulture

    Function Q(v As String) As String
        Return """" & v.Replace("""", """""") & """"
    End Function
    Function SL(v As String) As Tok
        Return New Tok("s"c, v, "'" & v.Replace("'", "''") & "'")
    End Function
    Function W(t As String) As Tok
        Return New Tok("i"c, t, t)
    End Function
    Function IsName(t As Tok) As Boolean
        Return t.K = "q"c OrElse (t.K = "i"c AndAlso Not Kw.Contains(" " & t.V.ToLowerInvariant() & " "))
    End Function

    Function Lex(s As String) As List(Of Tok)
        Dim L As New List(Of Tok), i = 0
        While i < s.Length
            Dim c = s(i), nx = If(i + 1 < s.Length, s(i + 1), ChrW(0))
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso nx = "-"c Then
                i = s.IndexOf(ChrW(10), i) : If i < 0 Then i = s.Length
            ElseIf c = "/"c AndAlso nx = "*"c Then
                i = s.IndexOf("*/", i + 2) : i = If(i < 0, s.Length, i + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso nx = "'"c) Then
                Dim j = If(c = "'"c, i + 1, i + 2), sb As New StringBuilder
                While j < s.Length
                    If s(j) = "'"c Then
                        If j + 1 < s.Length AndAlso s(j + 1) = "'"c Then sb.Append("'"c) : j += 2 Else Exit While
                    Else
                        sb.Append(s(j)) : j += 1
                    End If
                End While
                L.Add(SL(sb.ToString())) : i = j + 1
            ElseIf c = "["c OrElse c = """"c Then
                Dim j = s.IndexOf(If(c = "["c, "]"c, """"c), i + 1) : If j < 0 Then j = s.Length
                Dim v = s.Substring(i + 1, j - i - 1)
                L.Add(New Tok("q"c, v, Q(v))) : i = j + 1
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                Dim j = i + 1
                While j < s.Length AndAlso (Char.IsLetterOrDigit(s(j)) OrElse "_@#$".Contains(s(j)))
                    j += 1
                End While
                Dim v = s.Substring(i, j - i)
                L.Add(If(c = "@"c, New Tok("p"c, v.ToLowerInvariant(), v.ToLowerInvariant()), W(v))) : i = j
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(nx)) Then
                Dim m = Regex.Match(s.Substring(i), "^(0[xX][0-9a-fA-F]*|\d*\.?\d*([eE][-+]?\d+)?)")
                Dim v = m.Value
                L.Add(New Tok("n"c, v, If(v.Length > 1 AndAlso (v(1) = "x"c OrElse v(1) = "X"c), "X'" & v.Substring(2) & "'", v))) : i += v.Length
            Else
                Dim two = If(i + 1 < s.Length, s.Substring(i, 2), "")
                Dim op = If({"<=", ">=", "<>", "!=", "||"}.Contains(two), two, c.ToString())
                L.Add(New Tok("o"c, op, op)) : i += op.Length
            End If
        End While
        Return L
    End Function

    Function Emit(L As IEnumerable(Of Tok)) As String
        Dim sb As New StringBuilder, prev As Tok = Nothing
        For Each t In L
            If prev IsNot Nothing AndAlso t.T <> "." AndAlso prev.T <> "." Then sb.Append(" "c)
            sb.Append(t.T) : prev = t
        Next
        Return sb.ToString()
    End Function

    ' statements of a batch, split at ";"
    Function Split(L As List(Of Tok)) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok)), cur As New List(Of Tok)
        For Each t In L
            If t.T = ";" Then
                If cur.Count > 0 Then r.Add(cur)
                cur = New List(Of Tok)
            Else
                cur.Add(t)
            End If
        Next
        If cur.Count > 0 Then r.Add(cur)
        Return r
    End Function

    Function Close(L As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For j = i To L.Count - 1
            If L(j).T = "(" Then d += 1
            If L(j).T = ")" Then d -= 1 : If d = 0 Then Return j
        Next
        Return L.Count - 1
    End Function

    ' index of the first token at depth 0 within (a, b) that matches, or -1
    Function Find(L As List(Of Tok), a As Integer, b As Integer, f As Func(Of Tok, Boolean)) As Integer
        Dim d = 0
        For j = a To b - 1
            If d = 0 AndAlso f(L(j)) Then Return j
            If L(j).T = "(" Then d += 1
            If L(j).T = ")" Then d -= 1
        Next
        Return -1
    End Function

    ' dates given as text: dd/MM/yyyy [HH:mm[:ss]] (DATEFORMAT dmy), yyyyMMdd and ISO forms
    Dim DateForms = {"d/M/yyyy", "d/M/yyyy H:m", "d/M/yyyy H:m:s", "yyyy-M-d", "yyyy-M-d H:m", "yyyy-M-d H:m:s", "yyyy-M-d H:m:s.FFFFFFF",
                     "yyyy-M-dTH:m:s", "yyyy-M-dTH:m:s.FFFFFFF", "yyyyMMdd", "yyyyMMdd H:m:s"}
    Function ToDate(v As Object) As Date?
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
        If TypeOf v Is Date Then Return CDate(v)
        Dim d As Date
        If Date.TryParseExact(Convert.ToString(v, Inv).Trim(), DateForms, Inv, DateTimeStyles.None, d) Then Return d
        Return Nothing
    End Function
    Function Iso(d As Date) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss", Inv)
    End Function
    Function DmyText(v As Object) As Object
        If TypeOf v Is String AndAlso Regex.IsMatch(v, "^\s*(\d{1,2}/\d{1,2}/\d{4}( \d{1,2}:\d{2}(:\d{2})?)?|\d{4}-\d{2}-\d{2})\s*$") Then
            Dim d = ToDate(v) : If d.HasValue Then Return Iso(d.Value)
        End If
        Return v
    End Function

    ' declared type named by a CAST/CONVERT target, or a schema type: decimal_p_s, nvarchar, int...
    Function TypeName(L As List(Of Tok), a As Integer, b As Integer) As String
        Dim n = L(a).V.ToLowerInvariant()
        Dim args = L.GetRange(a + 1, Math.Max(0, b - a - 1)).Where(Function(t) t.K = "n"c).Select(Function(t) t.V).ToList()
        If n = "decimal" OrElse n = "numeric" Then Return "decimal_" & If(args.Count > 0, args(0), "18") & "_" & If(args.Count > 1, args(1), "0")
        ' Every character type loses its length, so a longer value is neither cut short by CAST
        ' nor refused on insert, as SQL Server would do.
        If n.Contains("char") OrElse n.EndsWith("text") Then Return "nvarchar"
        Return n
    End Function

    ' Translates one statement. Returns the SQLite text.
    Function Sql(L As List(Of Tok)) As String
        ' names: [cat].[dbo].[t] -> cat.t ; dbo.t -> t ; cat..t -> cat.t ; isnull -> ifnull; dd/MM/yyyy strings -> ISO
        For k = L.Count - 1 To 0 Step -1
            Dim t = L(k)
            If t.T = "." AndAlso k + 1 < L.Count AndAlso L(k + 1).T = "." Then L.RemoveAt(k) : Continue For
            If (t.K = "i"c OrElse t.K = "q"c) AndAlso t.V.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso k + 1 < L.Count AndAlso L(k + 1).T = "." Then
                L.RemoveRange(k, 2) : Continue For
            End If
            If t.Is_("isnull") AndAlso k + 1 < L.Count AndAlso L(k + 1).T = "(" Then L(k) = W("ifnull")
            If t.K = "s"c Then
                Dim d = DmyText(t.V) : If d IsNot t.V Then L(k) = SL(d)
            End If
        Next
        SelectList(L)
        ' CONVERT, CAST, DATENAME, from the end so inner calls go first
        For k = L.Count - 2 To 0 Step -1
            If L(k + 1).T <> "(" Then Continue For
            Dim c = Close(L, k + 1)
            If L(k).Is_("datename", "datepart") AndAlso L(k + 2).K = "i"c Then L(k + 2) = SL(L(k + 2).V.ToLowerInvariant())
            If L(k).Is_("convert") Then
                Dim m = Find(L, k + 2, c, Function(t) t.T = ",")
                Dim m2 = Find(L, m + 1, c, Function(t) t.T = ",")
                Dim ty = L.GetRange(k + 2, m - k - 2)
                ' A CONVERT style other than 103 is dropped and the call becomes a plain cast,
                ' whereas SQL Server formats by the style, e.g. style 112 turns a date into
                ' yyyymmdd text.
                If m2 > 0 AndAlso L(m2 + 1).V = "103" Then
                    L.RemoveRange(m2, c - m2) : L.RemoveRange(k + 2, m - k - 1) : L(k) = W("d103") : Continue For
                End If
                If m2 > 0 Then L.RemoveRange(m2, c - m2) : c = m2
                L.Insert(c, W("AS")) : L.InsertRange(c + 1, ty) : L.RemoveRange(k + 2, m - k - 1)
                L(k) = W("cast") : c = Close(L, k + 1)
            End If
            If L(k).Is_("cast") Then
                Dim a = Find(L, k + 2, c, Function(t) t.Is_("as"))
                If a < 0 Then Continue For
                Dim ty = TypeName(L, a + 1, c)
                Dim rep As New List(Of Tok)
                If ty.StartsWith("decimal_") Then
                    Dim p = ty.Split("_"c)
                    L(k) = W("castnum") : rep.AddRange({New Tok("o"c, ",", ","), New Tok("n"c, p(1), p(1)), New Tok("o"c, ",", ","), New Tok("n"c, p(2), p(2))})
                ElseIf ty.Contains("int") OrElse ty = "bit" Then
                    rep.AddRange({W("AS"), W("INTEGER")})
                ElseIf ty = "nvarchar" Then
                    rep.AddRange({W("AS"), W("TEXT")})
                ElseIf ty = "float" OrElse ty = "real" Then
                    rep.AddRange({W("AS"), W("REAL")})
                ElseIf ty.Contains("date") Then
                    L(k) = W("dt")
                Else
                    Continue For
                End If
                L.RemoveRange(a, c - a) : L.InsertRange(a, rep)
            End If
        Next
        ' TOP n -> LIMIT n at the end of its SELECT
        For k = 0 To L.Count - 2
            If Not (L(k).Is_("top") AndAlso k > 0 AndAlso L(k - 1).Is_("select", "distinct")) Then Continue For
            Dim e = If(L(k + 1).T = "(", Close(L, k + 1), k + 1)
            Dim n = L.GetRange(k + 1, e - k)
            L.RemoveRange(k, e - k + 1)
            Dim d = 0, j = k
            While j < L.Count
                If L(j).T = "(" Then d += 1
                If L(j).T = ")" Then d -= 1 : If d < 0 Then Exit While
                j += 1
            End While
            L.Insert(j, W("LIMIT")) : L.InsertRange(j + 1, n)
        Next
        ' + on text: a chain of + with a string operand concatenates
        For k = 0 To L.Count - 1
            If L(k).T <> "+" Then Continue For
            Dim a = k, b = k, d = 0
            While a > 0
                Dim t = L(a - 1)
                If t.T = ")" Then d += 1
                If t.T = "(" Then If d = 0 Then Exit While Else d -= 1
                If d = 0 AndAlso Delim(t) Then Exit While
                a -= 1
            End While
            d = 0
            While b < L.Count - 1
                Dim t = L(b + 1)
                If t.T = "(" Then d += 1
                If t.T = ")" Then If d = 0 Then Exit While Else d -= 1
                If d = 0 AndAlso Delim(t) Then Exit While
                b += 1
            End While
            Dim texty = False
            d = 0
            For j = a To b
                If L(j).T = ")" Then d -= 1
                If d = 0 AndAlso L(j).K = "s"c Then texty = True
                If d = 1 AndAlso L(j).K = "s"c AndAlso L(j - 1).T = "," AndAlso L(a).T <> "(" Then texty = True
                If L(j).T = "(" Then d += 1
            Next
            If texty Then
                d = 0
                For j = a To b
                    If L(j).T = "(" Then d += 1
                    If L(j).T = ")" Then d -= 1
                    If d = 0 AndAlso L(j).T = "+" Then L(j) = New Tok("o"c, "||", "||")
                Next
            End If
        Next
        Return Emit(L)
    End Function

    Function Delim(t As Tok) As Boolean
        Return t.T = "," OrElse t.T = "=" OrElse t.T = "<" OrElse t.T = ">" OrElse t.T = "<=" OrElse t.T = ">=" OrElse t.T = "<>" OrElse t.T = "!=" OrElse
            (t.K = "i"c AndAlso Kw.Contains(" " & t.V.ToLowerInvariant() & " "))
    End Function

    ' The outer select list: alias=expr -> expr AS alias; unnamed expressions get an empty name;
    ' CAST/CONVERT targets and aggregates of a column give the result type. The alias carries
    ' name & Chr(1) & type, split again when the result goes back.
    Sub SelectList(L As List(Of Tok))
        For p = L.Count - 1 To 0 Step -1
            If Not L(p).Is_("select") Then Continue For
            Dim a = p + 1, e = a, d = 0
            While e < L.Count AndAlso d >= 0
                If L(e).T = "(" Then d += 1
                If L(e).T = ")" Then d -= 1
                e += 1
            End While
            If d < 0 Then e -= 1
            If a < e AndAlso L(a).Is_("distinct", "all") Then a += 1
            If a < e AndAlso L(a).Is_("top") Then a = If(L(a + 1).T = "(", Close(L, a + 1), a + 1) + 1
            Dim f = Find(L, a, e, Function(t) t.Is_("from", "into", "where", "union", "order", "group", "having"))
            If f >= 0 Then e = f
            Dim cuts As New List(Of Integer) From {a - 1}
            d = 0
            For j = a To e - 1
                If L(j).T = "(" Then d += 1
                If L(j).T = ")" Then d -= 1
                If d = 0 AndAlso L(j).T = "," Then cuts.Add(j)
            Next
            cuts.Add(e)
            For i = cuts.Count - 2 To 0 Step -1
                Item(L, cuts(i) + 1, cuts(i + 1), p = 0)
            Next
        Next
    End Sub

    Sub Item(L As List(Of Tok), s As Integer, e As Integer, top As Boolean)
        Dim n = e - s
        If n <= 0 OrElse L(e - 1).T = "*" Then Return
        Dim name As String = Nothing
        If n >= 3 AndAlso IsName(L(s)) AndAlso L(s + 1).T = "=" Then
            name = L(s).V : L.RemoveRange(s, 2) : e -= 2
            If Not top Then L.InsertRange(e, {W("AS"), New Tok("q"c, name, Q(name))}) : Return
        ElseIf Not top Then
            Return
        ElseIf n >= 2 AndAlso IsName(L(e - 1)) AndAlso (L(e - 2).Is_("as") OrElse (L(e - 2).T <> "." AndAlso (IsName(L(e - 2)) OrElse L(e - 2).T = ")" OrElse L(e - 2).K = "s"c OrElse L(e - 2).K = "n"c))) Then
            name = L(e - 1).V
            Dim r = If(L(e - 2).Is_("as"), 2, 1)
            L.RemoveRange(e - r, r) : e -= r
        End If
        n = e - s
        Dim col = (n = 1 AndAlso IsName(L(s))) OrElse (n = 3 AndAlso IsName(L(s)) AndAlso L(s + 1).T = "." AndAlso IsName(L(s + 2)))
        Dim hint = ""
        If n > 3 AndAlso L(s + 1).T = "(" AndAlso Close(L, s + 1) = e - 1 Then
            If L(s).Is_("cast") Then
                Dim a = Find(L, s + 2, e - 1, Function(t) t.Is_("as"))
                If a > 0 Then hint = TypeName(L, a + 1, e - 1)
            ElseIf L(s).Is_("convert") Then
                hint = TypeName(L, s + 2, Find(L, s + 2, e - 1, Function(t) t.T = ","))
            ElseIf L(s).Is_("count") Then
                hint = "int"
            ElseIf L(s).Is_("sum", "min", "max", "avg") AndAlso IsName(L(e - 2)) AndAlso (n = 4 OrElse (n = 6 AndAlso L(e - 3).T = ".")) Then
                ColTypes.TryGetValue(L(e - 2).V, hint)
                If hint Is Nothing Then hint = ""
                If hint.StartsWith("decimal_") AndAlso L(s).Is_("sum") Then hint = "decimal_38_" & hint.Split("_"c)(2)
            End If
        End If
        If name Is Nothing AndAlso col Then Return
        L.InsertRange(e, {W("AS"), New Tok("q"c, "", Q(If(name, "") & ChrW(1) & hint))})
    End Sub

    ' CREATE TABLE dbo.t (...) of a schema script -> SQLite DDL in catalog cat, with triggers that
    ' store datetimes as 'yyyy-MM-dd HH:mm:ss' and number an IDENTITY column.
    Function CreateTable(L As List(Of Tok), cat As String) As List(Of String)
        Dim p = L.FindIndex(Function(t) t.T = "(")
        Dim tn = L(p - 1).V, c = Close(L, p)
        Dim defs As New List(Of String), dates As New List(Of String), ident As String = Nothing
        Dim cuts As New List(Of Integer) From {p}
        Dim d = 0
        For j = p + 1 To c - 1
            If L(j).T = "(" Then d += 1
            If L(j).T = ")" Then d -= 1
            If d = 0 AndAlso L(j).T = "," Then cuts.Add(j)
        Next
        cuts.Add(c)
        For i = 0 To cuts.Count - 2
            Dim part = L.GetRange(cuts(i) + 1, cuts(i + 1) - cuts(i) - 1).Where(Function(t) Not t.Is_("clustered", "nonclustered")).ToList()
            If part(0).Is_("constraint", "primary", "unique", "foreign", "check") Then defs.Add(Emit(part)) : Continue For
            Dim j = 2
            If part.Count > 2 AndAlso part(2).T = "(" Then j = Close(part, 2) + 1
            Dim ty = TypeName(part, 1, j)
            Dim rest = part.Skip(j).ToList()
            Dim k = rest.FindIndex(Function(t) t.Is_("identity"))
            If k >= 0 Then
                ident = part(0).V
                ' The IDENTITY seed and increment are dropped: the trigger below numbers from 1 in
                ' steps of 1 whatever the column declares.
                rest.RemoveRange(k, If(k + 1 < rest.Count AndAlso rest(k + 1).T = "(", Close(rest, k + 1) - k + 1, 1))
                rest.RemoveAll(Function(t) t.Is_("not", "null"))
            End If
            k = rest.FindIndex(Function(t) t.Is_("getdate"))
            If k >= 0 Then rest.RemoveRange(k, 3) : rest.Insert(k, W("(datetime('now','localtime'))"))
            If ty.Contains("date") Then dates.Add(Q(part(0).V))
            ColTypes(part(0).V) = ty
            defs.Add(Q(part(0).V) & " " & ty & If(ty = "nvarchar", " COLLATE NOCASE ", " ") & Emit(rest))
        Next
        Dim r As New List(Of String) From {"CREATE TABLE " & cat & "." & Q(tn) & " (" & String.Join(", ", defs) & ")"}
        Dim sets = String.Join(",", dates.Select(Function(x) x & "=dt(" & x & ")"))
        Dim ins = sets
        ' Numbering by max+1 gives the number of a deleted highest row again, which SQL Server's
        ' IDENTITY does not do unless reseeded, and an explicit value is kept, which SQL Server
        ' refuses unless IDENTITY_INSERT is on.
        If ident IsNot Nothing Then ins &= If(ins = "", "", ",") & Q(ident) & "=ifnull(" & Q(ident) & ",(SELECT ifnull(max(" & Q(ident) & "),0)+1 FROM " & Q(tn) & "))"
        If ins <> "" Then r.Add("CREATE TRIGGER " & cat & "." & Q("ti_" & tn) & " AFTER INSERT ON " & Q(tn) & " BEGIN UPDATE " & Q(tn) & " SET " & ins & " WHERE rowid=new.rowid; END")
        If sets <> "" Then r.Add("CREATE TRIGGER " & cat & "." & Q("tu_" & tn) & " AFTER UPDATE OF " & String.Join(",", dates) & " ON " & Q(tn) & " BEGIN UPDATE " & Q(tn) & " SET " & sets & " WHERE rowid=new.rowid; END")
        Return r
    End Function
End Module
