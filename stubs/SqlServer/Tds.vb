' SQL Server stand-in: the TDS side of one client connection (PRELOGIN, LOGIN7, SQL batches,
' RPC sp_executesql with typed parameters; result sets, row counts and errors going back).
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

Class Tds
    Const Size = 4096
    Shared ReadOnly Uni As Encoding = Encoding.Unicode
    Shared ReadOnly Coll As Byte() = {&HC, 4, &HD0, 0, 0}   ' French_CI_AS
    Dim Net As NetworkStream, Db As New Db, PacketId As Byte

    Sub New(c As TcpClient)
        Net = c.GetStream()
    End Sub

    Function ReadN(n As Integer) As Byte()
        Dim b(n - 1) As Byte, got = 0
        While got < n
            Dim k = Net.Read(b, got, n - got)
            If k = 0 Then Return Nothing
            got += k
        End While
        Return b
    End Function

    Sub Run()
        Try
            Do
                Dim msg As New MemoryStream, type As Byte
                Do
                    Dim h = ReadN(8) : If h Is Nothing Then Return
                    type = h(0)
                    msg.Write(ReadN(h(2) * 256 + h(3) - 8))
                    If (h(1) And 1) <> 0 Then Exit Do
                Loop
                Dim d = msg.ToArray()
                Select Case type
                    ' The same fixed reply goes back whatever options the client's PRELOGIN asks
                    ' for, whereas SQL Server answers according to the client's request.
                    Case &H12 : Send({0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF, 11, 0, 12, 56, 0, 0, 2, 0, 0})
                    Case &H10 : Login(d)
                    Case 1 : Batch(Uni.GetString(d, BitConverter.ToInt32(d, 0), d.Length - BitConverter.ToInt32(d, 0)), Nothing, False)
                    Case 3 : Rpc(d)
                    Case 6 : Send(Bytes(Sub(w) Done(w, &HFD, &H20, 0, 0)))
                    Case Else : Send(Bytes(Sub(w) Done(w, &HFD, 0, 0, 0)))
                End Select
            Loop
        Catch ex As Exception
            Console.Error.WriteLine("connection: " & ex.Message)
        Finally
            Net.Close()
            Db.Close()
        End Try
    End Sub

    Sub Send(p As Byte())
        Dim o = 0
        Do
            Dim n = Math.Min(Size - 8, p.Length - o), last = o + n >= p.Length
            PacketId = CByte((PacketId + 1) Mod 256)
            Net.Write({4, If(last, 1, 0), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, PacketId, 0}, 0, 8)
            Net.Write(p, o, n)
            o += n
            If last Then Exit Do
        Loop
    End Sub

    Shared Function Bytes(f As Action(Of BinaryWriter)) As Byte()
        Using m As New MemoryStream, w As New BinaryWriter(m)
            f(w) : w.Flush() : Return m.ToArray()
        End Using
    End Function
    Shared Sub BV(w As BinaryWriter, s As String)
        w.Write(CByte(s.Length)) : w.Write(Uni.GetBytes(s))
    End Sub
    Shared Sub Token(w As BinaryWriter, type As Byte, body As Byte())
        w.Write(type) : w.Write(CUShort(body.Length)) : w.Write(body)
    End Sub
    Shared Sub Done(w As BinaryWriter, type As Byte, status As Integer, cmd As Integer, count As Long)
        w.Write(type) : w.Write(CUShort(status)) : w.Write(CUShort(cmd)) : w.Write(count)
    End Sub
    Shared Sub ErrorTok(w As BinaryWriter, msg As String)
        Token(w, &HAA, Bytes(Sub(b)
                                 b.Write(50000) : b.Write(CByte(1)) : b.Write(CByte(16))
                                 b.Write(CUShort(msg.Length)) : b.Write(Uni.GetBytes(msg))
                                 BV(b, "") : BV(b, "") : b.Write(1)
                             End Sub))
    End Sub

    Sub Login(d As Byte())
        Dim v = BitConverter.GetBytes(BitConverter.ToUInt32(d, 4)) : Array.Reverse(v)
        ' Only the database name is read from the LOGIN7 record, and the user name and password
        ' are never checked, unlike SQL Server, which authenticates the login.
        Dim cat = Uni.GetString(d, BitConverter.ToUInt16(d, 68), BitConverter.ToUInt16(d, 70) * 2)
        Send(Bytes(Sub(w)
                       Try
                           Db.Use(cat)
                       Catch ex As Exception
                           ErrorTok(w, ex.Message) : Done(w, &HFD, 2, 0, 0) : Return
                       End Try
                       Token(w, &HE3, Bytes(Sub(b)
                                                b.Write(CByte(1)) : BV(b, Db.Catalog) : BV(b, "master")
                                            End Sub))
                       Token(w, &HE3, {7, 5, &HC, 4, &HD0, 0, 0, 0})
                       Token(w, &HAD, Bytes(Sub(b)
                                                b.Write(CByte(1)) : b.Write(v) : BV(b, "Microsoft SQL Server") : b.Write({11, 0, 12, 56})
                                            End Sub))
                       Done(w, &HFD, 0, 0, 0)
                   End Sub))
    End Sub

    Sub Rpc(d As Byte())
        Dim r As New BinaryReader(New MemoryStream(d))
        r.BaseStream.Position = BitConverter.ToInt32(d, 0)
        Dim nl = r.ReadUInt16(), proc = If(nl = &HFFFF, r.ReadUInt16().ToString(), Uni.GetString(r.ReadBytes(nl * 2)))
        r.ReadUInt16()
        Dim names As New List(Of String), vals As New List(Of Object)
        While r.BaseStream.Position < d.Length
            names.Add(Uni.GetString(r.ReadBytes(r.ReadByte() * 2)).ToLowerInvariant())
            r.ReadByte()
            vals.Add(Value(r))
        End While
        ' Only sp_executesql is run, whether called by name or by id 10; any other procedure,
        ' system ones included, is reported as not found, unlike SQL Server.
        If proc <> "10" AndAlso Not proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Send(Bytes(Sub(w)
                           ErrorTok(w, "Could not find stored procedure '" & proc & "'.") : Done(w, &HFE, 2, 0, 0)
                       End Sub))
            Return
        End If
        Dim p As New Dictionary(Of String, Object)
        For i = 2 To names.Count - 1
            p(names(i)) = vals(i)
        Next
        Batch(CStr(vals(0)), p, True)
    End Sub

    ' one parameter: TYPE_INFO then its value
    Shared Function Value(r As BinaryReader) As Object
        Dim t = r.ReadByte()
        Select Case t
            Case &H1F : Return DBNull.Value
            Case &H30 : Return r.ReadByte()
            Case &H32 : Return r.ReadByte() <> 0
            Case &H34 : Return r.ReadInt16()
            Case &H38 : Return r.ReadInt32()
            Case &H7F : Return r.ReadInt64()
            Case &H3B : Return r.ReadSingle()
            Case &H3E : Return r.ReadDouble()
            Case &H3D : Return DateOf(r.ReadInt32(), r.ReadUInt32())
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                r.ReadByte()
                Dim n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim b = r.ReadBytes(n)
                Select Case t
                    Case &H26 : Return If(n = 1, CLng(b(0)), If(n = 2, BitConverter.ToInt16(b, 0), If(n = 4, BitConverter.ToInt32(b, 0), BitConverter.ToInt64(b, 0))))
                    Case &H68 : Return b(0) <> 0
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    Case &H6E : Return If(n = 4, BitConverter.ToInt32(b, 0), (CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D
                    Case &H6F : Return If(n = 4, New Date(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2)), DateOf(BitConverter.ToInt32(b, 0), BitConverter.ToUInt32(b, 4)))
                    Case Else : Return New Guid(b).ToString()
                End Select
            Case &H6A, &H6C
                r.ReadByte() : r.ReadByte()
                Dim sc = r.ReadByte(), n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim pos = r.ReadByte() = 1, m(3) As Integer
                For i = 0 To (n - 1) \ 4 - 1
                    m(i) = r.ReadInt32()
                Next
                Return New Decimal(m(0), m(1), m(2), Not pos, sc)
            Case &H28, &H29, &H2A, &H2B
                Dim sc = If(t = &H28, 0, r.ReadByte()), n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim b = r.ReadBytes(n), tl = If(t = &H28, 0, If(sc <= 2, 3, If(sc <= 4, 4, 5)))
                Dim ticks As Long = 0
                For i = tl - 1 To 0 Step -1
                    ticks = ticks * 256 + b(i)
                Next
                Dim days = b(tl) + b(tl + 1) * 256 + b(tl + 2) * 65536
                Return New Date(1, 1, 1).AddDays(days).AddTicks(ticks * CLng(10 ^ (7 - sc)))
            Case &HA5, &HA7, &HAD, &HAF, &HE7, &HEF, &H22, &H23, &H63
                Dim big = t = &H22 OrElse t = &H23 OrElse t = &H63
                Dim max = If(big, r.ReadInt32(), r.ReadUInt16())
                If t <> &HA5 AndAlso t <> &HAD AndAlso t <> &H22 Then r.ReadBytes(5)
                Dim b As Byte()
                If max = &HFFFF AndAlso Not big Then
                    Dim total = r.ReadUInt64()
                    If total = UInt64.MaxValue Then Return DBNull.Value
                    Dim m As New MemoryStream
                    Do
                        Dim n = r.ReadInt32() : If n = 0 Then Exit Do
                        m.Write(r.ReadBytes(n))
                    Loop
                    b = m.ToArray()
                Else
                    Dim n = If(big, r.ReadInt32(), CInt(r.ReadUInt16()))
                    If n = -1 OrElse (Not big AndAlso n = &HFFFF) Then Return DBNull.Value
                    b = r.ReadBytes(n)
                End If
                If t = &HE7 OrElse t = &HEF OrElse t = &H63 Then Return Uni.GetString(b)
                If t = &HA7 OrElse t = &HAF OrElse t = &H23 Then Return Encoding.Latin1.GetString(b)
                Return b
        End Select
        Throw New NotSupportedException("parameter type 0x" & t.ToString("X2"))
    End Function

    Shared Function DateOf(days As Integer, ticks As UInteger) As Date
        Return New Date(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks * 10 / 3.0))
    End Function

    Sub Batch(text As String, p As Dictionary(Of String, Object), rpc As Boolean)
        Dim o As New MemoryStream, w As New BinaryWriter(o), failed = False
        Try
            For Each st In Translate.Split(Translate.Lex(text))
                Dim res = Db.Run(st, p)
                If res Is Nothing Then Continue For
                If res.Names IsNot Nothing Then w.Write(Result(res))
                Done(w, If(rpc, &HFF, &HFD), &H11, If(res.Names Is Nothing, 0, &HC1), res.Count)
            Next
        Catch ex As Exception
            Console.Error.WriteLine("error: " & ex.Message & vbLf & "  in: " & text)
            ' The first failing statement ends the whole batch, whereas in SQL Server many
            ' statement errors end only that statement and the batch goes on.
            ErrorTok(w, System.Text.RegularExpressions.Regex.Replace(ex.Message, "^SQLite Error \d+: '(.*)'\.$", "$1")) : failed = True
        End Try
        If rpc Then w.Write(CByte(&H79)) : w.Write(0)
        Done(w, If(rpc, &HFE, &HFD), If(failed, 2, 0), 0, 0)
        w.Flush()
        Send(o.ToArray())
    End Sub

    ' SQL Server type of a result column from its declared (or hinted) type, else from its values
    Shared Function ColType(decl As String, rows As List(Of Object()), i As Integer) As String
        If Not String.IsNullOrEmpty(decl) Then
            If decl.EndsWith("int") OrElse decl.StartsWith("decimal_") OrElse decl = "bit" Then Return decl
            If decl = "numeric" OrElse decl = "decimal" Then Return "decimal_18_0"
            ' A money column comes back as float here, while SQL Server sends it as money.
            If decl = "float" OrElse decl = "real" OrElse decl = "money" Then Return "float"
            ' Any date type, date and datetime2 included, is sent as datetime, unlike SQL Server,
            ' which keeps the column's own type.
            If decl.Contains("date") Then Return "datetime"
            If decl.Contains("binary") OrElse decl = "image" Then Return "varbinary"
            Return "nvarchar"
        End If
        Dim k = ""
        For Each row In rows
            Dim v = row(i)
            If TypeOf v Is Byte() Then Return "varbinary"
            If TypeOf v Is String Then Return "nvarchar"
            If TypeOf v Is Double Then k = "float"
            If TypeOf v Is Long AndAlso k <> "float" Then k = If(k = "bigint" OrElse CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue, "bigint", "int")
        Next
        Return If(k = "", "nvarchar", k)
    End Function

    Shared Function Result(res As Db.Res) As Byte()
        Dim n = res.Names.Length, types(n - 1) As String, max(n - 1) As Boolean
        For i = 0 To n - 1
            types(i) = ColType(res.Decl(i), res.Rows, i)
            Dim c = i
            ' nvarchar columns are declared with a 4000-character limit, or as nvarchar(max) when
            ' some value is longer, rather than with the column's declared length as SQL Server
            ' does.
            max(i) = types(i) = "varbinary" OrElse (types(i) = "nvarchar" AndAlso res.Rows.Any(Function(r) TypeOf r(c) Is String AndAlso CStr(r(c)).Length > 4000))
        Next
        Return Bytes(Sub(w)
                         w.Write(CByte(&H81)) : w.Write(CUShort(n))
                         For i = 0 To n - 1
                             w.Write(0) : w.Write(CUShort(1))
                             Dim t = types(i)
                             If t.StartsWith("decimal_") Then
                                 Dim ps = t.Split("_"c)
                                 w.Write({&H6A, 17, CByte(ps(1)), CByte(ps(2))})
                             Else
                                 Select Case t
                                     Case "bigint" : w.Write({&H26, 8})
                                     Case "smallint" : w.Write({&H26, 2})
                                     Case "tinyint" : w.Write({&H26, 1})
                                     Case "bit" : w.Write({&H68, 1})
                                     Case "float" : w.Write({&H6D, 8})
                                     Case "datetime" : w.Write({&H6F, 8})
                                     ' varbinary is always declared as varbinary(max), where SQL
                                     ' Server sends the column's declared length.
                                     Case "varbinary" : w.Write({&HA5, &HFF, &HFF})
                                     Case "nvarchar" : w.Write(CByte(&HE7)) : w.Write(If(max(i), &HFFFFUS, 8000US)) : w.Write(Coll)
                                     Case Else : w.Write({&H26, 4})
                                 End Select
                             End If
                             BV(w, res.Names(i))
                         Next
                         For Each row In res.Rows
                             w.Write(CByte(&HD1))
                             For i = 0 To n - 1
                                 Cell(w, types(i), max(i), row(i))
                             Next
                         Next
                     End Sub)
    End Function

    Shared Sub Cell(w As BinaryWriter, t As String, max As Boolean, v As Object)
        Dim null = v Is Nothing OrElse TypeOf v Is DBNull
        If t = "varbinary" OrElse (t = "nvarchar" AndAlso max) Then
            If null Then w.Write(ULong.MaxValue) : Return
            Dim b = If(TypeOf v Is Byte(), CType(v, Byte()), Uni.GetBytes(Str(v)))
            w.Write(CULng(b.Length))
            If b.Length > 0 Then w.Write(b.Length) : w.Write(b)
            w.Write(0)
        ElseIf t = "nvarchar" Then
            If null Then w.Write(&HFFFFUS) : Return
            Dim b = Uni.GetBytes(Str(v))
            w.Write(CUShort(b.Length)) : w.Write(b)
        ElseIf null Then
            w.Write(CByte(0))
        ElseIf t.StartsWith("decimal_") Then
            Dim sc = CInt(t.Split("_"c)(2))
            Dim d = Math.Round(Num(v), sc, MidpointRounding.AwayFromZero)
            Dim m = Decimal.GetBits(Decimal.Truncate(Math.Abs(d) * CDec(10 ^ sc)))
            w.Write(CByte(17)) : w.Write(CByte(If(d < 0, 0, 1))) : w.Write(m(0)) : w.Write(m(1)) : w.Write(m(2)) : w.Write(0)
        ElseIf t = "datetime" Then
            Dim d = Translate.ToDate(v)
            If Not d.HasValue Then Throw New FormatException("Conversion failed when converting date and/or time from character string '" & Str(v) & "'.")
            Dim base = New Date(1900, 1, 1)
            w.Write(CByte(8)) : w.Write(CInt(Math.Floor((d.Value - base).TotalDays))) : w.Write(CUInt(Math.Round(d.Value.TimeOfDay.TotalMilliseconds * 0.3)))
        ElseIf t = "float" Then
            w.Write(CByte(8)) : w.Write(CDbl(Num(v)))
        ElseIf t = "bit" Then
            w.Write(CByte(1)) : w.Write(CByte(If(Num(v) <> 0, 1, 0)))
        Else
            Dim x = CLng(Math.Round(Num(v)))
            Select Case t
                Case "bigint" : w.Write(CByte(8)) : w.Write(x)
                Case "smallint" : w.Write(CByte(2)) : w.Write(CShort(x))
                Case "tinyint" : w.Write(CByte(1)) : w.Write(CByte(x))
                Case Else : w.Write(CByte(4)) : w.Write(CInt(x))
            End Select
        End If
    End Sub

    Shared Function Str(v As Object) As String
        Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
    End Function
    Shared Function Num(v As Object) As Decimal
        If TypeOf v Is String Then Return Decimal.Parse(CStr(v).Trim(), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
        Return Convert.ToDecimal(v)
    End Function
End Class
