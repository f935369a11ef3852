' Shows a maximised list of articles offered for B2B, each with a picture flag and an availability
' label, and beside it the equivalent articles and the picture of the row the user picks. On load
' the thread culture is forced to use a "." decimal separator, the side grid is built and the main
' list is filled for a default family. The two fill routines rebuild the dtfournisseur table and
' its grid layout before copying rows into it by position, so the column order set there must
' match the query's column order. Clicking a row or releasing a key in the main grid rebuilds
' Dtfournisseur1. It then fills that table from the "gestcomar" database and loads the picture
' from "gestcomimag", keeping both connection strings in the shared fields base1 and basei.
Imports System.Data.SqlClient
Imports DevExpress.XtraSplashScreen
Imports System.Globalization

Partial Public Class listartdev
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs once when the form opens: it fixes number formatting first, then hides the side panels
    ''' and the login form, and only then builds the side grid and fills the main list.
    ''' </summary>
    Private Sub listartdev_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim ci As CultureInfo
        Dim ResultCulture As String = System.Threading.Thread.CurrentThread.CurrentCulture.Name
        ' The CultureInfo is built from the name, not taken from CurrentCulture, because the new
        ' instance can be changed. With a culture that uses ",", 1234.5 then shows as "1 234.5".
        ' Cultures that already use "." are left untouched, group separator included.
        ci = New CultureInfo(ResultCulture)
        If ci.NumberFormat.NumberDecimalSeparator <> "." Then
            ci.NumberFormat.NumberDecimalSeparator = "."
            ci.NumberFormat.NumberGroupSeparator = " "
            System.Threading.Thread.CurrentThread.CurrentCulture = ci
        End If

        Me.WindowState = FormWindowState.Maximized


        GroupBox1.Visible = False



        Dim dtten As New DataTable

        LoginForm1.Hide()


        PanelControl3.Visible = False

        ' init0 must run before any row is clicked, because the grid handlers and the format rule
        ' expect the side grid's columns to exist.
        init0()

        aff1()

    End Sub

    ''' <summary>
    ''' Fills the main grid for one family, showing only articles with positive stk that are flagged
    ''' "Oui" for B2B, in a family also flagged "Oui". Any failure closes the wait form and shows
    ''' the error text.
    ''' </summary>
    Public Sub aff1()

        Try

            Dim coni As String
            coni = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString


            Dim Conn As New SqlConnection(coni)
            Conn.Open()

            ' initgrid0 replaces dtfournisseur and rebinds the grid, so the Rows.Clear further
            ' down runs on a table that is already empty.
            initgrid0()

            Dim dtbonliv As New DataTable

            ' The family code comes from the first row of identificationentreprise when its fam
            ' column is non-null and non-empty. In every other case, including an empty table, the
            ' literal default here is used.
            Dim sc As String = "153"
            Dim vv As String = "Oui"

            dtbonliv = selectFunc("identicationentreprise", "select * from identificationentreprise", Cn_DB)

            If dtbonliv.Rows.Count <> 0 Then

                Dim scol As String = ""

                If Not dtbonliv.Rows(0)("fam") Is DBNull.Value Then
                    scol = dtbonliv.Rows(0)("fam")
                End If
                If scol <> "" Then
                    sc = scol
                End If


            End If
            ' The reader's thirteen columns are copied by index: 0 to 7 go to table columns 1 to
            ' 8, index 8 (the picture subquery) sets only the check column, index 9 is skipped,
            ' index 10 (stk + stkmag) drives the availability label, and 11 and 12 are blank
            ' placeholders.
            Dim sql As String = "select cod,codefour,nfam,libf,tva,cast (pvhtva as numeric (10,3)),cast (prxs as numeric (10,3)),qtes,img=(SELECT [img] FROM artimag WHERE articles.[cod] = artimag.[cod]),' ',(stk + stkmag),' ',' ' FROM articles inner join famille on (articles.fam=famille.codefamille) where articles.stk>0 and  articles.b2B=@vv and  articles.fam=@sc and famille.b2b=@vv order by cod"
            Dim cmd As SqlCommand = New SqlCommand(sql, Conn)
            cmd.Parameters.AddWithValue("@vv", vv)
            cmd.Parameters.AddWithValue("@sc", sc)


            cmd.ExecuteNonQuery()

            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader()

            dtfournisseur.Rows.Clear()


            SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)

            Dim j As Integer = 0

            Do While (dr.Read())
                Dim drow As DataRow = dtfournisseur.NewRow()
                ' The check column is True only when the picture subquery returned a non-null
                ' value whose text is not empty. An article with no artimag row gets NULL and so
                ' False.
                If Not (IsDBNull(dr.GetValue(8))) Then


                    If dr.GetValue(8).ToString <> "" Then

                        drow(0) = True


                    Else

                        drow(0) = False

                    End If


                Else

                    drow(0) = False

                End If


                drow(1) = dr.GetValue(0)
                drow(2) = dr.GetValue(1)
                drow(3) = dr.GetValue(2)
                drow(4) = dr.GetValue(3)
                drow(5) = dr.GetValue(4)
                drow(6) = dr.GetValue(5)
                drow(7) = dr.GetValue(6)
                drow(8) = dr.GetValue(7)
                drow(9) = dr.GetValue(10)
                ' The stock sum is converted to Integer before the test. The filter covers stk
                ' only, so an article with stk 2 and stkmag -3 sums to -1 and is shown as "N.D". A
                ' NULL sum fails this conversion and ends the fill in the Catch, and the rows
                ' already added stay in the table.
                j = dr.GetValue(10)
                If j > 0 Then
                    drow(9) = "Disp"
                Else
                    drow(9) = "N.D"
                End If
                drow(10) = dr.GetValue(11)
                drow(11) = dr.GetValue(12)
                dtfournisseur.Rows.Add(drow)


            Loop

            ' The wait form stays up only while rows are copied, because it is shown after the
            ' query has already run.
            SplashScreenManager.CloseForm(False)

            dr.Close()

            cmd.Dispose()
            Conn.Close()


        Catch ex As Exception

            SplashScreenManager.CloseForm(False)

            ' Inside a Catch, VB fills the Err object from the caught exception, so this shows
            ' that exception's message.
            MsgBox(Err.Description)

        End Try


    End Sub

    ''' <summary>
    ''' Same fill as aff1, but the family comes from whatever is typed in famn and there is no stk
    ''' &gt; 0 filter. Articles with zero or negative stock therefore appear, labelled "N.D".
    ''' </summary>
    Public Sub aff11()

        Try

            Dim coni As String
            coni = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString


            Dim Conn As New SqlConnection(coni)
            Conn.Open()

            initgrid0()

            Dim dtbonliv As New DataTable

            Dim sc As String = famn.Text
            Dim vv As String = "Oui"

            Dim sql As String = "select cod,codefour,nfam,libf,tva,cast (pvhtva as numeric (10,3)),cast (prxs as numeric (10,3)),qtes,img=(SELECT [img] FROM artimag WHERE articles.[cod] = artimag.[cod]),' ',(stk + stkmag),' ',' ' FROM articles inner join famille on (articles.fam=famille.codefamille) where articles.b2B=@vv and articles.fam=@sc and famille.b2b=@vv order by cod"

            Dim cmd As SqlCommand = New SqlCommand(sql, Conn)
            cmd.Parameters.AddWithValue("@vv", vv)
            cmd.Parameters.AddWithValue("@sc", sc)


            cmd.ExecuteNonQuery()

            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader()

            dtfournisseur.Rows.Clear()

            SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)

            Dim j As Integer = 0

            Do While (dr.Read())
                Dim drow As DataRow = dtfournisseur.NewRow()
                If Not (IsDBNull(dr.GetValue(8))) Then


                    If dr.GetValue(8).ToString <> "" Then

                        drow(0) = True


                    Else

                        drow(0) = False

                    End If


                Else

                    drow(0) = False

                End If


                drow(1) = dr.GetValue(0)
                drow(2) = dr.GetValue(1)
                drow(3) = dr.GetValue(2)
                drow(4) = dr.GetValue(3)
                drow(5) = dr.GetValue(4)
                drow(6) = dr.GetValue(5)
                drow(7) = dr.GetValue(6)
                drow(8) = dr.GetValue(7)
                drow(9) = dr.GetValue(10)
                j = dr.GetValue(10)
                If j > 0 Then
                    drow(9) = "Disp"
                Else
                    drow(9) = "N.D"
                End If
                drow(10) = dr.GetValue(11)
                drow(11) = dr.GetValue(12)
                dtfournisseur.Rows.Add(drow)


            Loop

            SplashScreenManager.CloseForm(False)
            dr.Close()

            cmd.Dispose()
            Conn.Close()

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)

            MsgBox(Err.Description)

        End Try


    End Sub

    ''' <summary>
    ''' Builds the twelve-column layout of the main grid: a Boolean check column named with one
    ''' space, then read-only columns, the last named with three spaces. The Decimal columns receive
    ''' the numeric(10,3) prices from the fill query.
    ''' </summary>
    Public Sub initgrid()
        dtfournisseur = New DataTable

        dtfournisseur.Columns.Add(" ").DataType = System.Type.GetType("System.Boolean")
        dtfournisseur.Columns.Add("Code").ReadOnly = True
        dtfournisseur.Columns.Add("Ref.Origine").ReadOnly = True
        dtfournisseur.Columns.Add("Famille").ReadOnly = True
        dtfournisseur.Columns.Add("Désignation").ReadOnly = True
        dtfournisseur.Columns.Add("Tva", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Prix.Hors TVA", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Prix.Spécial", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Quantié Prix.Spécial", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Disponibilite").ReadOnly = True
        dtfournisseur.Columns.Add("Dossier").ReadOnly = True
        dtfournisseur.Columns.Add("   ").ReadOnly = True

        ' The grid columns exist only after binding, so the editor, position and width settings
        ' that follow must come after this line.
        gcFournisseur.DataSource = dtfournisseur


        gvFournisseur.Columns(" ").ColumnEdit = RepositoryItemCheckEdit1
        gvFournisseur.Columns(" ").VisibleIndex = 0
        gvFournisseur.Columns(" ").MaxWidth = 50


        ' Widths are set by position for indexes 0 to 10. Index 11, the three-space column, keeps
        ' its default width.
        gvFournisseur.Columns(0).Width = 40
        gvFournisseur.Columns(1).Width = 130
        gvFournisseur.Columns(2).Width = 130
        gvFournisseur.Columns(3).Width = 130
        gvFournisseur.Columns(4).Width = 300
        gvFournisseur.Columns(5).Width = 80
        gvFournisseur.Columns(6).Width = 110

        gvFournisseur.Columns(7).Width = 110
        gvFournisseur.Columns(8).Width = 110


        gvFournisseur.Columns(9).Width = 110
        gvFournisseur.Columns(10).Width = 110

        ' The view's first two format rules are pointed at column 9, "Disponibilite", which holds
        ' "Disp" or "N.D". The view must already contain at least two format rules, or Item(1)
        ' throws.
        gvFournisseur.FormatRules.Item(0).Column = gvFournisseur.Columns(9)
        gvFournisseur.FormatRules.Item(1).Column = gvFournisseur.Columns(9)


    End Sub
    ''' <summary>
    ''' Builds the same column layout as initgrid. This is the version that both fill routines call.
    ''' </summary>
    Public Sub initgrid0()
        dtfournisseur = New DataTable

        dtfournisseur.Columns.Add(" ").DataType = System.Type.GetType("System.Boolean")
        dtfournisseur.Columns.Add("Code").ReadOnly = True
        dtfournisseur.Columns.Add("Ref.Origine").ReadOnly = True
        dtfournisseur.Columns.Add("Famille").ReadOnly = True
        dtfournisseur.Columns.Add("Désignation").ReadOnly = True
        dtfournisseur.Columns.Add("Tva", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Prix.Hors TVA", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Prix.Spécial", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Quantié Prix.Spécial", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Disponibilite").ReadOnly = True
        dtfournisseur.Columns.Add("Dossier").ReadOnly = True
        dtfournisseur.Columns.Add("   ").ReadOnly = True

        gcFournisseur.DataSource = dtfournisseur


        gvFournisseur.Columns(" ").ColumnEdit = RepositoryItemCheckEdit1
        gvFournisseur.Columns(" ").VisibleIndex = 0
        gvFournisseur.Columns(" ").MaxWidth = 50


        gvFournisseur.Columns(0).Width = 40
        gvFournisseur.Columns(1).Width = 130
        gvFournisseur.Columns(2).Width = 130
        gvFournisseur.Columns(3).Width = 130
        gvFournisseur.Columns(4).Width = 300
        gvFournisseur.Columns(5).Width = 80
        gvFournisseur.Columns(6).Width = 110

        gvFournisseur.Columns(7).Width = 110
        gvFournisseur.Columns(8).Width = 110


        gvFournisseur.Columns(9).Width = 110
        gvFournisseur.Columns(10).Width = 110

        gvFournisseur.FormatRules.Item(0).Column = gvFournisseur.Columns(9)
        gvFournisseur.FormatRules.Item(1).Column = gvFournisseur.Columns(9)


    End Sub

    ''' <summary>
    ''' Builds the same column layout as initgrid0.
    ''' </summary>
    Public Sub initgrid01()
        dtfournisseur = New DataTable

        dtfournisseur.Columns.Add(" ").DataType = System.Type.GetType("System.Boolean")
        dtfournisseur.Columns.Add("Code").ReadOnly = True
        dtfournisseur.Columns.Add("Ref.Origine").ReadOnly = True
        dtfournisseur.Columns.Add("Famille").ReadOnly = True
        dtfournisseur.Columns.Add("Désignation").ReadOnly = True
        dtfournisseur.Columns.Add("Tva", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Prix.Hors TVA", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Prix.Spécial", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Quantié Prix.Spécial", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Disponibilite").ReadOnly = True
        dtfournisseur.Columns.Add("Dossier").ReadOnly = True
        dtfournisseur.Columns.Add("   ").ReadOnly = True

        gcFournisseur.DataSource = dtfournisseur


        gvFournisseur.Columns(" ").ColumnEdit = RepositoryItemCheckEdit1
        gvFournisseur.Columns(" ").VisibleIndex = 0
        gvFournisseur.Columns(" ").MaxWidth = 50


        gvFournisseur.Columns(0).Width = 40
        gvFournisseur.Columns(1).Width = 130
        gvFournisseur.Columns(2).Width = 130
        gvFournisseur.Columns(3).Width = 130
        gvFournisseur.Columns(4).Width = 300
        gvFournisseur.Columns(5).Width = 80
        gvFournisseur.Columns(6).Width = 110

        gvFournisseur.Columns(7).Width = 110
        gvFournisseur.Columns(8).Width = 110


        gvFournisseur.Columns(9).Width = 110
        gvFournisseur.Columns(10).Width = 110

        gvFournisseur.FormatRules.Item(0).Column = gvFournisseur.Columns(9)
        gvFournisseur.FormatRules.Item(1).Column = gvFournisseur.Columns(9)


    End Sub

    ''' <summary>
    ''' When a main-grid row is clicked, lists that article's equivalents (skipping those with a
    ''' zero pvhtva) and shows its picture. Under On Error Resume Next a failing step is skipped,
    ''' not reported, so with no selected row art stays Nothing, the query runs with "" and the side
    ''' grid stays empty.
    ''' </summary>
    Private Sub gvFournisseur_Click(sender As System.Object, e As System.EventArgs) Handles gvFournisseur.Click

        On Error Resume Next
        PictureBox1.Image = Nothing


        ' Rebuilding the side table here discards the previous article's equivalents before the
        ' new ones are read.
        init0()
        base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString
        Dim art As String

        Dim Conn As SqlConnection = New SqlConnection(base1)
        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
        End If

        ' Only the first selected row is used, even when several are selected.
        art = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows()(0), "Code")

        artdf.Text = art

        Dim req As String

        req = "select codee,cast (articles.pvhtva as numeric (10,3)),(articles.stk + articles.stkmag) as stock,' ' from arteq inner join articles on (arteq.codee=articles.cod) where arteq.code=@art and articles.pvhtva<>0"

        Dim cmd As SqlCommand = New SqlCommand(req, Conn)
        cmd.Parameters.AddWithValue("@art", If(art, ""))


        cmd.ExecuteNonQuery()

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader()

        Dtfournisseur1.Rows.Clear()
        Dim i As Integer = 0
        Do While (dr.Read())
            Dim drow As DataRow = Dtfournisseur1.NewRow()

            drow(0) = dr.GetValue(0)
            drow(1) = dr.GetValue(1)

            ' The stock sum is uncast here, so a fractional stock is rounded to Integer before the
            ' Disp test. A NULL stock sum counts as 0.
            i = If(IsDBNull(dr.GetValue(2)), 0, dr.GetValue(2))
            drow(2) = "N.D"
            If i > 0.0 Then
                drow(2) = "Disp"
            Else

                drow(2) = "N.D"

            End If
            drow(3) = dr.GetValue(3)
            Dtfournisseur1.Rows.Add(drow)
        Loop
        ' The picture lives in a separate database, so a second connection is opened once the
        ' equivalents' reader and connection are closed.
        basei = ConfigurationManager.ConnectionStrings("gestcomimag").ConnectionString


        dr.Close()
        cmd.Dispose()
        Conn.Close()


        Dim stream1 As New IO.MemoryStream
        Dim codef As String
        Dim Conni As SqlConnection = New SqlConnection(basei)
        If Conni.State = ConnectionState.Closed Then
            Conni.Open()
        End If


        codef = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows()(0), "Code")
        Dim dtt As New DataTable
        ' The unparameterised probe doubles any single quote so that a code like A'B becomes A''B
        ' inside the literal. It only checks that an artimag row exists; the bytes are read again
        ' below through a parameter.
        dtt = selectFunc("artimag", "select pic from artimag where cod='" & If(codef, "").Replace("'", "''") & "'", Conni)

        If dtt.Rows.Count <> 0 Then

            Dim cmdi = New SqlCommand("select pic from artimag where cod=@cod", Conni)
            cmdi.Parameters.AddWithValue("@cod", If(codef, ""))
            ' If pic is NULL, the cast or the Write fails, and under Resume Next the picture box
            ' keeps the Nothing set at the start.
            Dim b1() As Byte = cmdi.ExecuteScalar
            stream1.Write(b1, 0, b1.Length)
            Dim img As New Bitmap(stream1)
            PictureBox1.Image = img
            PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        End If
        Conni.Close()


    End Sub

    ''' <summary>
    ''' Despite its name, this handles KeyUp, so it refreshes the side grid after keyboard
    ''' navigation has moved the selection. Unlike the click handler it keeps equivalents with a
    ''' zero pvhtva. It also rounds the stock sum in SQL with numeric(10,0) before the Integer test,
    ''' so 0.4 becomes 0 and shows "N.D", while 0.6 becomes 1 and shows "Disp".
    ''' </summary>
    Private Sub gvFournisseur_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles gvFournisseur.KeyUp

        On Error Resume Next
        PictureBox1.Image = Nothing


        init0()
        base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString
        Dim art As String

        Dim Conn As SqlConnection = New SqlConnection(base1)
        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
        End If

        art = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows()(0), "Code")

        artdf.Text = art

        Dim req As String

        req = "select codee,cast (articles.pvhtva as numeric (10,3)),cast ((articles.stk + articles.stkmag) as numeric (10,0)),' ' from arteq inner join articles on (arteq.codee=articles.cod) where arteq.code=@art"

        Dim cmd As SqlCommand = New SqlCommand(req, Conn)
        cmd.Parameters.AddWithValue("@art", If(art, ""))


        cmd.ExecuteNonQuery()

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader()

        Dtfournisseur1.Rows.Clear()
        Dim i As Integer = 0
        Do While (dr.Read())
            Dim drow As DataRow = Dtfournisseur1.NewRow()

            drow(0) = dr.GetValue(0)
            drow(1) = dr.GetValue(1)

            i = If(IsDBNull(dr.GetValue(2)), 0, dr.GetValue(2))

            If i > 0.0 Then
                drow(2) = "Disp"
            Else

                drow(2) = "N.D"

            End If
            drow(3) = dr.GetValue(3)
            Dtfournisseur1.Rows.Add(drow)
        Loop
        basei = ConfigurationManager.ConnectionStrings("gestcomimag").ConnectionString


        dr.Close()
        cmd.Dispose()
        Conn.Close()


        Dim stream1 As New IO.MemoryStream
        Dim codef As String
        Dim Conni As SqlConnection = New SqlConnection(basei)
        If Conni.State = ConnectionState.Closed Then
            Conni.Open()
        End If


        codef = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows()(0), "Code")
        Dim dtt As New DataTable
        dtt = selectFunc("artimag", "select pic from artimag where cod='" & If(codef, "").Replace("'", "''") & "'", Conni)

        If dtt.Rows.Count <> 0 Then

            Dim cmdi = New SqlCommand("select pic from artimag where cod=@cod", Conni)
            cmdi.Parameters.AddWithValue("@cod", If(codef, ""))
            Dim b1() As Byte = cmdi.ExecuteScalar
            stream1.Write(b1, 0, b1.Length)
            Dim img As New Bitmap(stream1)
            PictureBox1.Image = img
            PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        End If
        Conni.Close()


    End Sub

    ''' <summary>
    ''' Replaces Dtfournisseur1 with a new four-column table and binds it to gcgrid. Any rows in the
    ''' old table are dropped with it.
    ''' </summary>
    Public Sub init0()
        Dtfournisseur1 = New DataTable

        Dtfournisseur1.Columns.Add("Code").ReadOnly = True
        Dtfournisseur1.Columns.Add("Prix.HTVA", GetType(Decimal)).ReadOnly = True
        Dtfournisseur1.Columns.Add("Disp").ReadOnly = True

        Dtfournisseur1.Columns.Add(" ").ReadOnly = True


        gcgrid.DataSource = Dtfournisseur1

        gvgrid.Columns(0).Width = 130
        gvgrid.Columns(1).Width = 110
        gvgrid.Columns(2).Width = 80
        ' The side view's first format rule is pointed at the "Disp" column, index 2, because the
        ' rebuilt binding needs it reattached.
        gvgrid.FormatRules.Item(0).Column = gvgrid.Columns(2)


    End Sub


    ''' <summary>
    ''' Pressing Enter in txtr calls affart only when the box holds text. With an empty box, focus
    ''' simply stays on txtr.
    ''' </summary>
    Private Sub txtr_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtr.KeyUp
        If e.KeyCode = Keys.Enter Then
            If txtr.Text = "" Then
                txtr.Focus()
                Return
            End If
            affart()
        End If
    End Sub
End Class
