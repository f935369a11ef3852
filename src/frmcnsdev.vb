' Lists either rows of famille whose b2B column is 'Oui' or clients matching a typed search, in
' one grid bound to the shared table dtfournisseur. afffam and aff1 each first rebuild that table
' through initgridf or initgrid. They then read rows from SQL Server and copy them in by column
' position, so the layout built and the query's column order must agree. aff1 splits the text in
' clif into up to three words and keeps a client only if every word appears in its code, or every
' word appears in its name. A double-click passes the selected Code to listartdev when pgm says
' "lista", closes this form and makes listartdev refresh.
Imports System.Data.Sql
Imports System.Data.SqlClient
Public Class frmcnsdev
    ''' <summary>
    ''' Holds whichever layout was built last; initgridf and initgrid each replace it with a new
    ''' table and rebind gcFournisseur, so rows must be added only after one of those calls.
    ''' </summary>
    Dim dtfournisseur As New DataTable
    Private Sub frmcnsdev_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Sub initgridf()
        ' Three columns in the order of afffam's select list; the blank-named third column
        ' receives the literal ' ' from the query and keeps its default width.
        dtfournisseur = New DataTable
        dtfournisseur.Columns.Add("Code").ReadOnly = True
        dtfournisseur.Columns.Add("Nom").ReadOnly = True
        dtfournisseur.Columns.Add(" ").ReadOnly = True
        gcFournisseur.DataSource = dtfournisseur
        gvFournisseur.Columns(0).Width = 110
        gvFournisseur.Columns(1).Width = 450

    End Sub

    Sub initgrid()
        ' Six columns in the order of the client query in aff1: code, name, phone, address,
        ' contact, then a blank column that receives ' '.
        dtfournisseur = New DataTable
        dtfournisseur.Columns.Add("Code").ReadOnly = True
        dtfournisseur.Columns.Add("Nom").ReadOnly = True
        dtfournisseur.Columns.Add("Télphone").ReadOnly = True
        dtfournisseur.Columns.Add("Adresse").ReadOnly = True
        dtfournisseur.Columns.Add("A Contacter").ReadOnly = True
        dtfournisseur.Columns.Add(" ").ReadOnly = True

        gcFournisseur.DataSource = dtfournisseur
        gvFournisseur.Columns(0).Width = 110
        gvFournisseur.Columns(1).Width = 250
        gvFournisseur.Columns(2).Width = 200
        gvFournisseur.Columns(3).Width = 250
        gvFournisseur.Columns(4).Width = 250

    End Sub
    Public Sub afffam()
        Try
            Dim d2 As New DataTable
            Dim cmd As SqlClient.SqlCommand

            ' Cn_DB is shared, so it is opened only when closed and is left open for later
            ' callers.
            If (Cn_DB.State = ConnectionState.Closed) Then
                Cn_DB.Open()
            End If
            ' The grid is rebuilt before any row is read, so a failure while reading leaves the
            ' family layout holding whatever rows were already added.
            initgridf()

            Dim pp As String = "Oui"

            Dim strstr As String
            ' The filter value is fixed, so only families whose b2B column equals 'Oui' are
            ' listed, sorted by name.
            strstr = "select codefamille,nomfamille,' ' from famille  where b2B='" + pp + "'  order by nomfamille"

            cmd = New SqlClient.SqlCommand(strstr, Cn_DB)
            cmd.ExecuteNonQuery()

            Dim reader As SqlDataReader = cmd.ExecuteReader()

            While reader.Read()
                Dim newRowf As DataRow
                newRowf = dtfournisseur.NewRow()
                newRowf(0) = reader.GetValue(0)
                newRowf(1) = reader.GetValue(1)
                newRowf(2) = reader.GetValue(2)
                dtfournisseur.Rows.Add(newRowf)
            End While
            reader.Close()
            cmd.Dispose()
        Catch ex As Exception
            ' Any failure is only reported in a message box, and the method returns normally.
            MsgBox(Err.Description)
        End Try

    End Sub

    Public Sub aff1()

        Try
            Dim dcat As New DataTable

            Dim connetionStr As String = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString

            Dim connetionStr2 As String = ConfigurationManager.ConnectionStrings("gestcomtrvar").ConnectionString

            Dim connection As SqlClient.SqlConnection
            Dim command As SqlClient.SqlCommand
            Dim s As Double = 0
            Dim i, j, k As Double

            Dim recherche As String
            recherche = clif.Text

            lb1.Text = ""
            lb2.Text = ""
            lb3.Text = ""

            s = Len(recherche)

            ' The first character is always taken, and scanning restarts at position 2. Each loop
            ' below appends characters up to the next space, and the first two loops step j past
            ' it. Example: "ab cd ef" (s = 8) gives lb1 "ab" with j = 4, lb2 "cd" with j = 7, and
            ' lb3 "ef". Text after a third space is ignored. Mid returns an empty string once j
            ' passes the end, so short input leaves the later labels empty.
            lb1.Text = Mid(recherche, 1, 1)
            j = 2

            Do
                If Mid(recherche, j, 1) = " " Then
                    j = j + 1
                    Exit Do
                End If
                lb1.Text = lb1.Text & Mid(recherche, j, 1)
                j = j + 1
            Loop While j <= s

            ' Two adjacent spaces end this loop at once, leaving lb2 empty while the next loop can
            ' still fill lb3. The query then uses "%%" for lb2, which matches any non-null value.
            Do
                If Mid(recherche, j, 1) = " " Then
                    j = j + 1
                    Exit Do
                End If
                lb2.Text = lb2.Text & Mid(recherche, j, 1)
                j = j + 1
            Loop While j <= s

            ' Unlike the first two loops, this one does not step past the space; nothing reads j
            ' afterwards.
            Do
                If Mid(recherche, j, 1) = " " Then
                    Exit Do
                End If

                lb3.Text = lb3.Text & Mid(recherche, j, 1)

                j = j + 1
            Loop While j <= s

            connection = New SqlClient.SqlConnection(connetionStr)
            ' Using disposes the connection when the block ends, even when a query throws.
            Using connection
            connection.Open()


            initgrid()

            ' The branch follows the number of words found: three when lb3 is filled, two when lb2
            ' is, otherwise one. For empty input lb1 becomes "%%".
            If lb3.Text <> "" Then

                ' Each word is wrapped in % so LIKE finds it anywhere in the value; the labels
                ' keep these patterns afterwards.
                lb1.Text = "%" & lb1.Text & "%"
                lb2.Text = "%" & lb2.Text & "%"
                lb3.Text = "%" & lb3.Text & "%"

                ' A row matches only when all words occur in codecli, or all occur in libcli, so
                ' words split between code and name give no match. The words are passed as
                ' parameters rather than placed in the SQL text.
                command = New SqlClient.SqlCommand("select codecli,libcli, telcli,adrcli,prscli,' ' from client " + "where (codecli like @p1 " + "and codecli like @p2 " + "and codecli like @p3) " + "or (libcli like @p1 " + "and libcli like @p2 " + " and libcli like @p3) order by libcli", connection)
                command.Parameters.AddWithValue("@p1", lb1.Text)
                command.Parameters.AddWithValue("@p2", lb2.Text)
                command.Parameters.AddWithValue("@p3", lb3.Text)
                command.ExecuteNonQuery()

                Dim reader As SqlDataReader = command.ExecuteReader()

                While reader.Read()
                    Dim newRow As DataRow
                    newRow = dtfournisseur.NewRow()
                    ' Values are copied by position, so the select list must stay in the order of
                    ' the initgrid columns.
                    newRow(0) = reader.GetValue(0)
                    newRow(1) = reader.GetValue(1)
                    newRow(2) = reader.GetValue(2)
                    newRow(3) = reader.GetValue(3)
                    newRow(4) = reader.GetValue(4)
                    newRow(5) = reader.GetValue(5)
                    dtfournisseur.Rows.Add(newRow)
                End While
                reader.Close()
                command.Dispose()
            ElseIf lb2.Text <> "" Then

                lb1.Text = "%" & lb1.Text & "%"
                lb2.Text = "%" & lb2.Text & "%"

                command = New SqlClient.SqlCommand("select codecli,libcli, telcli,adrcli,prscli,' ' from client " + "where (codecli like @p1 " + "and codecli like @p2) " + "or (libcli like @p1 " + "and libcli like @p2) order by libcli", connection)
                command.Parameters.AddWithValue("@p1", lb1.Text)
                command.Parameters.AddWithValue("@p2", lb2.Text)
                command.ExecuteNonQuery()

                Dim reader As SqlDataReader = command.ExecuteReader()

                While reader.Read()
                    Dim newRow As DataRow
                    newRow = dtfournisseur.NewRow()
                    newRow(0) = reader.GetValue(0)
                    newRow(1) = reader.GetValue(1)
                    newRow(2) = reader.GetValue(2)
                    newRow(3) = reader.GetValue(3)
                    newRow(4) = reader.GetValue(4)
                    newRow(5) = reader.GetValue(5)
                    dtfournisseur.Rows.Add(newRow)
                End While
                reader.Close()
                command.Dispose()
            Else
                lb1.Text = "%" & lb1.Text & "%"
                ' With a single word, the client matches if that word appears anywhere in its code
                ' or in its name.
                command = New SqlClient.SqlCommand("select codecli,libcli, telcli,adrcli,prscli,' ' from client " + "where (codecli like @p1) " + "or (libcli like @p1) order by libcli", connection)
                command.Parameters.AddWithValue("@p1", lb1.Text)
                command.ExecuteNonQuery()

                Dim reader As SqlDataReader = command.ExecuteReader()

                While reader.Read()
                    Dim newRow As DataRow
                    newRow = dtfournisseur.NewRow()
                    newRow(0) = reader.GetValue(0)
                    newRow(1) = reader.GetValue(1)
                    newRow(2) = reader.GetValue(2)
                    newRow(3) = reader.GetValue(3)
                    newRow(4) = reader.GetValue(4)
                    newRow(5) = reader.GetValue(5)
                    dtfournisseur.Rows.Add(newRow)
                End While
                reader.Close()
                command.Dispose()
            End If
            End Using
        Catch ex As Exception
            MsgBox(Err.Description)

        End Try
    End Sub

    Private Sub gvFournisseur_DoubleClick(sender As Object, e As EventArgs) Handles gvFournisseur.DoubleClick
        ' An empty grid has no row to read, so the double-click is ignored.
        If gvFournisseur.RowCount <> 0 Then
            Dim d2 As New DataTable
            Dim famr As String
            famr = "0205"

            ' A selection is passed back only when pgm holds "lista"; with any other value this
            ' form stays open and nothing happens.
            If pgm.Text = "lista" Then
                ' Reads the Code column of the first selected row; both grid layouts name their
                ' first column Code.
                listartdev.famn.Text = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows(0), "Code")
                Me.Close()
                ' listartdev reloads after famn is set, so it works with the newly chosen code.
                listartdev.aff11()
            Else
            End If

        End If
    End Sub

    Private Sub gcFournisseur_Click(sender As Object, e As EventArgs) Handles gcFournisseur.Click

    End Sub

End Class
