' SQL Server stand-in: creates the catalogs (one SQLite file each) from the program's schema
' scripts, loads the sample data, then serves TDS clients on 127.0.0.1.
' Usage: dotnet SqlServer.dll [--port 1433] [--data DIR] [--schema src/Database] [--sample stubs/SqlServer/sample.sql]
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports Microsoft.Data.Sqlite

Module Program
    Public Catalogs As String() = {"gestcomar", "gestcomimag", "gestcomtrvar"}
    Public DataDir As String

    Function Main(args As String()) As Integer
        Dim o As New Dictionary(Of String, String) From {{"--port", "1433"}, {"--data", Path.Combine(Path.GetTempPath(), "sqlserver-" & Guid.NewGuid().ToString("N"))},
            {"--schema", "src/Database"}, {"--sample", "stubs/SqlServer/sample.sql"}}
        For i = 0 To args.Length - 2 Step 2
            o(args(i)) = args(i + 1)
        Next
        DataDir = Path.GetFullPath(o("--data"))
        Directory.CreateDirectory(DataDir)
        For Each c In Catalogs
            ' Every start deletes the catalog files and rebuilds them from the schema scripts, so
            ' no data survives a restart, unlike SQL Server, whose databases persist.
            File.Delete(Path.Combine(DataDir, c & ".db"))
        Next
        For Each c In Catalogs
            Dim db As New Db : db.Use(c)
            For Each st In Translate.Split(Translate.Lex(File.ReadAllText(Path.Combine(o("--schema"), c & ".sql"))))
                If st(0).Is_("create") AndAlso st(1).Is_("table") Then
                    For Each x In Translate.CreateTable(st, c)
                        db.Exec(x)
                    Next
                End If
            Next
            db.Close()
        Next
        If File.Exists(o("--sample")) Then
            Dim db As New Db : db.Use("gestcomar") : db.Exec("BEGIN")
            For Each st In Translate.Split(Translate.Lex(File.ReadAllText(o("--sample"))))
                Try
                    If st(0).Is_("use") Then db.Exec("COMMIT") : db.Use(st(1).V) : db.Exec("BEGIN") Else db.Run(st, Nothing)
                Catch ex As Exception
                    Console.Error.WriteLine("sample: " & ex.Message & vbLf & "  in: " & Translate.Emit(st))
                End Try
            Next
            db.Exec("COMMIT") : db.Close()
        Else
            Console.Error.WriteLine("no sample data: " & o("--sample"))
        End If
        Dim l As New TcpListener(IPAddress.Loopback, CInt(o("--port")))
        l.Start()
        Console.WriteLine("listening on 127.0.0.1:" & CType(l.LocalEndpoint, IPEndPoint).Port)
        Console.Out.Flush()
        Do
            Dim t As New Threading.Thread(AddressOf New Tds(l.AcceptTcpClient()).Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function
End Module

' One session on the catalogs: an in-memory main database with the catalog files attached,
' the session's own catalog first so that unqualified names resolve to it.
Class Db
    Class Res
        Public Names As String(), Decl As String(), Rows As List(Of Object()), Count As Long
    End Class
    Shared ReadOnly Gate As New Object
    Public Conn As SqliteConnection, Catalog As String

    Sub Use(cat As String)
        cat = Catalogs.FirstOrDefault(Function(c) c.Equals(cat.Trim(), StringComparison.OrdinalIgnoreCase))
        ' An unknown name gives the login-failure message even when it comes from a USE statement,
        ' where SQL Server instead reports that the database does not exist.
        If cat Is Nothing Then Throw New Exception("Cannot open database requested by the login. The login failed.")
        Close()
        Conn = New SqliteConnection("Data Source=:memory:")
        Conn.Open()
        Dim fr = {"janvier", "février", "mars", "avril", "mai", "juin", "juillet", "août", "septembre", "octobre", "novembre", "décembre"}
        Dim days = {"dimanche", "lundi", "mardi", "mercredi", "jeudi", "vendredi", "samedi"}
        Conn.CreateFunction(Of Object, Object)("dt",
            Function(v)
                If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
                If TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return "1900-01-01 00:00:00"
                Dim d = Translate.ToDate(v)
                If d.HasValue Then Return Translate.Iso(d.Value)
                Throw New FormatException("Conversion failed when converting date and/or time from character string.")
            End Function, True)
        Conn.CreateFunction(Of Object, Object)("year", Function(v) If(Translate.ToDate(v)?.Year, DBNull.Value), True)
        Conn.CreateFunction(Of Object, Object)("month", Function(v) If(Translate.ToDate(v)?.Month, DBNull.Value), True)
        Conn.CreateFunction(Of Object, Object)("day", Function(v) If(Translate.ToDate(v)?.Day, DBNull.Value), True)
        Conn.CreateFunction(Of Object, Object)("d103", Function(v) If(Translate.ToDate(v)?.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture), DBNull.Value), True)
        Conn.CreateFunction(Of String, Object, Object)("datename",
            Function(p, v)
                Dim d = Translate.ToDate(v)
                If Not d.HasValue Then Return DBNull.Value
                Select Case p
                    Case "month", "mm", "m" : Return fr(d.Value.Month - 1)
                    Case "weekday", "dw" : Return days(d.Value.DayOfWeek)
                    Case "year", "yy", "yyyy" : Return d.Value.Year.ToString()
                    ' Any other date part, hour or minute included, gives the day number here,
                    ' whereas SQL Server's DATENAME returns the part asked for.
                    Case Else : Return d.Value.Day.ToString()
                End Select
            End Function, True)
        Conn.CreateFunction(Of Object, Integer, Integer, Object)("castnum",
            Function(v, p, s)
                If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
                Dim d = Math.Round(Tds.Num(v), s, MidpointRounding.AwayFromZero)
                If Math.Abs(d) >= CDec(10 ^ (p - s)) Then Throw New OverflowException("Arithmetic overflow error converting numeric to data type numeric.")
                ' The rounded value is returned as a double, so it is not exact the way a SQL
                ' Server numeric is.
                Return CDbl(d)
            End Function, True)
        For Each c In {cat}.Concat(Catalogs.Where(Function(x) x <> cat))
            Exec("ATTACH DATABASE '" & Path.Combine(DataDir, c & ".db").Replace("'", "''") & "' AS " & c)
        Next
        Catalog = cat
    End Sub

    Sub Close()
        If Conn IsNot Nothing Then Conn.Dispose() : Conn = Nothing
    End Sub

    Sub Exec(sql As String)
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = sql : cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' Runs one T-SQL statement; Nothing for statements that give no count (USE, SET).
    Function Run(L As List(Of Tok), p As Dictionary(Of String, Object)) As Res
        If L(0).Is_("use") Then Use(L(1).V) : Return Nothing
        ' SET statements are accepted and ignored, so options such as NOCOUNT or DATEFORMAT have
        ' no effect, unlike SQL Server.
        If L(0).Is_("set") Then Return Nothing
        Dim sql = Translate.Sql(L)
        ' One shared lock runs the statements of all sessions one at a time, where SQL Server runs
        ' sessions concurrently.
        SyncLock Gate
            Using cmd = Conn.CreateCommand()
                cmd.CommandText = sql
                If p IsNot Nothing Then
                    For Each kv In p
                        Dim v = kv.Value
                        If TypeOf v Is Date Then v = Translate.Iso(v)
                        If TypeOf v Is Decimal Then v = CDbl(v)
                        If TypeOf v Is Boolean Then v = If(v, 1, 0)
                        cmd.Parameters.AddWithValue(kv.Key, Translate.DmyText(v))
                    Next
                End If
                Using r = cmd.ExecuteReader()
                    If r.FieldCount = 0 Then Return New Res With {.Count = Math.Max(0, r.RecordsAffected)}
                    Dim n = r.FieldCount, res As New Res With {.Names = New String(n - 1) {}, .Decl = New String(n - 1) {}, .Rows = New List(Of Object())}
                    Dim first = True
                    Do
                        Dim has = r.Read()
                        If first Then
                            For i = 0 To n - 1
                                Dim nm = r.GetName(i), k = nm.IndexOf(ChrW(1))
                                res.Names(i) = If(k < 0, nm, nm.Substring(0, k))
                                If k >= 0 AndAlso k < nm.Length - 1 Then
                                    res.Decl(i) = nm.Substring(k + 1)
                                Else
                                    Try
                                        Dim t = r.GetDataTypeName(i)
                                        If Not {"INTEGER", "REAL", "TEXT", "BLOB"}.Contains(t) Then res.Decl(i) = t.ToLowerInvariant()
                                    Catch
                                    End Try
                                End If
                            Next
                            first = False
                        End If
                        If Not has Then Exit Do
                        Dim row(n - 1) As Object
                        r.GetValues(row)
                        res.Rows.Add(row)
                    Loop
                    res.Count = res.Rows.Count
                    Return res
                End Using
            End Using
        End SyncLock
    End Function
End Class
