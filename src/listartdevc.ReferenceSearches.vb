' Searches B2B articles and lists the results in the dtfournisseur table shown by gvFournisseur,
' then opens one article's details and picture. Pressing Enter in txtrr runs affartr, which splits
' the text into up to three words and matches them against the article code and description.
' Pressing Enter in refo or ref matches the text against reference codes in artref or artfrn
' instead. Every search clears dtfournisseur and refills it with the same twelve-item row layout,
' and sets xf to "N" first. Double-clicking a result fills artdf and the other detail fields, and
' the picture handler then reads artdf to find the image to show.
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.IO

Partial Public Class listartdevc
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Splits txtrr into up to three space-separated words, stored in lb1, lb2 and lb3. The number
    ''' of non-empty words then picks one of three queries, and the results replace the contents of
    ''' dtfournisseur. Any exception closes the wait form and shows its message in a message box.
    ''' </summary>
    Public Sub affartr()


        Dim query As String
        Dim codef As String
        Dim codeff As String
        Dim pos As Double
        Dim cho As Double
        Dim chaine As String
        Dim cnx As SqlClient.SqlConnection
        Dim i As Double

        Dim cm As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim TableFour As DataTable
        Dim dtJointure As String
        Dim z As Integer
        Dim row As DataRow

        Dim cm2 As SqlClient.SqlCommand
        Dim dr2 As SqlClient.SqlDataReader
        Dim TableFour2 As DataTable
        Dim dtJointure2 As String
        Dim z2 As Integer
        Dim row2 As DataRow

        Dim cm3 As SqlClient.SqlCommand
        Dim dr3 As SqlClient.SqlDataReader
        Dim TableFour3 As DataTable
        Dim dtJointure3 As String
        Dim z3 As Integer
        Dim row3 As DataRow

        Try

            pos = 0

            ' The labels are emptied first because the loops below append to their text, and the
            ' previous search left %-wrapped patterns in them.
            chaine = txtrr.Text
            lb1.Text = ""
            lb2.Text = ""
            lb3.Text = ""

            pos = Len(chaine)
            ' The first character always goes into lb1, even when it is a space, and the scan
            ' starts at position 2. For example, "ab cd ef" gives lb1 "ab", lb2 "cd" and lb3 "ef".
            lb1.Text = Mid(chaine, 1, 1)
            i = 2
            ' Do...Loop While tests its condition after the body, so the loop runs once even when
            ' i is already past the end. In that case Mid returns "" and nothing is added. On a
            ' space, i is moved past it so the next loop starts on the following word.
            Do
                If Mid(chaine, i, 1) = " " Then
                    i = i + 1
                    Exit Do
                End If
                lb1.Text = lb1.Text & Mid(chaine, i, 1)
                i = i + 1
            Loop While (i <= pos)

            ' When the text has two spaces in a row, this loop meets the second space at once. For
            ' example, "ab  cd" leaves lb2 as "" and puts "cd" in lb3.
            Do
                If Mid(chaine, i, 1) = " " Then
                    i = i + 1
                    Exit Do
                End If
                lb2.Text = lb2.Text & Mid(chaine, i, 1)
                i = i + 1
            Loop While (i <= pos)

            ' This loop stops at the next space without reading any further, so words after the
            ' third are ignored. For example, "a b c d" drops "d".
            Do
                If Mid(chaine, i, 1) = " " Then
                    Exit Do
                End If
                lb3.Text = lb3.Text & Mid(chaine, i, 1)
                i = i + 1
            Loop While (i <= pos)


            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)

            base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString


            cnx = New SqlClient.SqlConnection(base1)
            cnx.Open()
            TableFour = New DataTable()

            initgrid()

            codef = "Oui"
            ' A non-empty lb3 selects the three-word query, otherwise a non-empty lb2 selects the
            ' two-word query, otherwise the one-word query runs. With "ab  cd" the three-word
            ' query runs with lb2 as "%%", which matches any non-null value.
            If lb3.Text <> "" Then

                ' Wrapping each word in % lets LIKE find it anywhere in the column. The labels
                ' still hold these wrapped patterns after the method returns.
                lb3.Text = "%" & lb3.Text & "%"
                lb2.Text = "%" & lb2.Text & "%"
                lb1.Text = "%" & lb1.Text & "%"

                ' A row matches when the code contains all three words, or when libf contains all
                ' three, in any order. The img subquery fetches the artimag entry for the article.
                ' As a scalar subquery it fails if more than one artimag row shares that code.
                query = "select articlesb2b.artn,articles.codefour,famille.nomfamille,articles.libf,articles.tva,cast (articles.pvhtva as numeric (10,3)),cast (articles.prxs as numeric (10,3)),articles.qtes,img=(SELECT [img] FROM artimag WHERE articlesb2b.[artn] = artimag.[cod]),' ',(articles.stk + articles.stkmag),articlesb2b.achi,' ' FROM articlesb2b inner join articles on (articlesb2b.artn=articles.cod) inner join famille on (articles.fam=famille.codefamille) where (articles.cod like @lb1 and articles.cod like @lb2  and articles.cod like @lb3) or  (libf like @lb1 and libf like @lb2  and libf like @lb3)  order by articlesb2b.artn"

                cm2 = New SqlClient.SqlCommand(query, cnx)
                cm2.Parameters.AddWithValue("@lb1", lb1.Text)
                cm2.Parameters.AddWithValue("@lb2", lb2.Text)
                cm2.Parameters.AddWithValue("@lb3", lb3.Text)
                cm2.ExecuteNonQuery()
                dr2 = cm2.ExecuteReader()
                ' Clearing first means the grid shows only this search's results, and an empty
                ' result leaves it empty.
                dtfournisseur.Rows.Clear()
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                z2 = 0
                While (dr2.Read)

                    ' Reader columns 0 to 7 go to row items 1 to 8, and img (column 8) only sets
                    ' item 0. The blank column 9 and the stock sum in column 10 are not copied.
                    ' Columns 11 and 12 go to items 10 and 11.
                    row2 = dtfournisseur.NewRow

                    ' Item 0 is True only when img is not null and non-empty.
                    If Not IsDBNull(dr2.GetValue(8)) Then
                        If dr2.GetValue(8).ToString <> "" Then


                            row2.Item(0) = True
                        Else
                            row2.Item(0) = False

                        End If
                    Else
                        row2.Item(0) = False
                    End If


                    row2.Item(1) = dr2.GetValue(0)
                    row2.Item(2) = dr2.GetValue(1)
                    row2.Item(3) = dr2.GetValue(2)
                    row2.Item(4) = dr2.GetValue(3)
                    row2.Item(5) = dr2.GetValue(4)
                    row2.Item(6) = dr2.GetValue(5)
                    row2.Item(7) = dr2.GetValue(6)
                    row2.Item(8) = dr2.GetValue(7)
                    z2 = 10
                    If z2 > 0 Then
                        row2.Item(9) = "Disp"
                    Else
                        row2.Item(9) = "N.D"
                    End If
                    row2.Item(10) = dr2.GetValue(11)
                    row2.Item(11) = dr2.GetValue(12)
                    dtfournisseur.Rows.Add(row2)


                End While
                dr2.Close()
                cm2.Dispose()
            Else
                If lb2.Text <> "" Then
                    lb2.Text = "%" & lb2.Text & "%"
                    lb1.Text = "%" & lb1.Text & "%"

                    ' This is the two-word form of the query: the code must contain both words, or
                    ' libf must contain both.
                    query = "select articlesb2b.artn,articles.codefour,famille.nomfamille,articles.libf,articles.tva,cast (articles.pvhtva as numeric (10,3)),cast (articles.prxs as numeric (10,3)),articles.qtes,img=(SELECT [img] FROM artimag WHERE articlesb2b.[artn] = artimag.[cod]),' ',(articles.stk + articles.stkmag),articlesb2b.achi,' ' FROM articlesb2b inner join articles on (articlesb2b.artn=articles.cod) inner join famille on (articles.fam=famille.codefamille) where (articles.cod like @lb1 and articles.cod like @lb2) or  (libf like @lb1 and libf like @lb2)  order by articlesb2b.artn"

                    cm3 = New SqlClient.SqlCommand(query, cnx)
                    cm3.Parameters.AddWithValue("@lb1", lb1.Text)
                    cm3.Parameters.AddWithValue("@lb2", lb2.Text)
                    cm3.ExecuteNonQuery()
                    dr3 = cm3.ExecuteReader()
                    dtfournisseur.Rows.Clear()
                    DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                    z3 = 0
                    While (dr3.Read)

                        row3 = dtfournisseur.NewRow

                        If Not IsDBNull(dr3.GetValue(8)) Then
                            If dr3.GetValue(8).ToString <> "" Then


                                row3.Item(0) = True
                            Else
                                row3.Item(0) = False

                            End If
                        Else
                            row3.Item(0) = False
                        End If


                        ' This uses the same column-to-item mapping as the three-word branch.
                        row3.Item(1) = dr3.GetValue(0)
                        row3.Item(2) = dr3.GetValue(1)
                        row3.Item(3) = dr3.GetValue(2)
                        row3.Item(4) = dr3.GetValue(3)
                        row3.Item(5) = dr3.GetValue(4)
                        row3.Item(6) = dr3.GetValue(5)
                        row3.Item(7) = dr3.GetValue(6)
                        row3.Item(8) = dr3.GetValue(7)
                        z3 = 10
                        If z3 > 0 Then
                            row3.Item(9) = "Disp"
                        Else
                            row3.Item(9) = "N.D"
                        End If
                        row3.Item(10) = dr3.GetValue(11)
                        row3.Item(11) = dr3.GetValue(12)
                        dtfournisseur.Rows.Add(row3)


                    End While
                    dr3.Close()
                    cm3.Dispose()
                Else

                    ' With a single word only articles.cod is searched, so text that appears only
                    ' in the description finds nothing.
                    lb1.Text = "%" & lb1.Text & "%"
                    query = "select articlesb2b.artn,articles.codefour,famille.nomfamille,articles.libf,articles.tva,cast (articles.pvhtva as numeric (10,3)),cast (articles.prxs as numeric (10,3)),articles.qtes,img=(SELECT [img] FROM artimag WHERE articlesb2b.[artn] = artimag.[cod]),' ',(articles.stk + articles.stkmag),articlesb2b.achi,' ' FROM articlesb2b inner join articles on (articlesb2b.artn=articles.cod) inner join famille on (articles.fam=famille.codefamille) where (articles.cod like @lb1)  order by articlesb2b.artn"
                    cm = New SqlClient.SqlCommand(query, cnx)
                    cm.Parameters.AddWithValue("@lb1", lb1.Text)
                    cm.ExecuteNonQuery()
                    dr = cm.ExecuteReader()
                    dtfournisseur.Rows.Clear()
                    DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)

                    z = 0
                    While (dr.Read)
                        row = dtfournisseur.NewRow
                        If Not IsDBNull(dr.GetValue(8)) Then
                            If dr.GetValue(8).ToString <> "" Then

                                row.Item(0) = True
                            Else
                                row.Item(0) = False

                            End If
                        Else
                            row.Item(0) = False
                        End If

                        row.Item(1) = dr.GetValue(0)
                        row.Item(2) = dr.GetValue(1)
                        row.Item(3) = dr.GetValue(2)
                        row.Item(4) = dr.GetValue(3)
                        row.Item(5) = dr.GetValue(4)
                        row.Item(6) = dr.GetValue(5)
                        row.Item(7) = dr.GetValue(6)
                        row.Item(8) = dr.GetValue(7)
                        z = 10
                        If z > 0 Then
                            row.Item(9) = "Disp"
                        Else
                            row.Item(9) = "N.D"
                        End If
                        row.Item(10) = dr.GetValue(11)
                        row.Item(11) = dr.GetValue(12)
                        dtfournisseur.Rows.Add(row)

                    End While

                    dr.Close()
                    cm.Dispose()

                End If
            End If
            cnx.Close()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

        Catch ex As Exception
            ' The wait form is closed before the message appears, so it does not stay over the
            ' form. Err.Description holds the message of the caught exception.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Runs the keyword search in affartr when Enter is pressed in txtrr.
    ''' </summary>
    Private Sub txtrr_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtrr.KeyUp

        Dim x As Integer

        x = 0
        ' Only Enter starts a search; every other key returns at once.
        If e.KeyCode <> Keys.Enter Then Exit Sub
        ' An empty box moves focus to txtr instead of running a search with no words.
        If txtrr.Text = "" Then
            txtr.Focus()
            Exit Sub
        End If
        xf.Text = "N"
        affartr()

    End Sub

    ''' <summary>
    ''' Lists the articles whose artref.codeq contains the text typed in refo, and fills
    ''' dtfournisseur the same way affartr does.
    ''' </summary>
    Private Sub refo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles refo.KeyUp


        Try

            If e.KeyCode <> Keys.Enter Then Exit Sub
            xf.Text = "N"

            ' An empty box keeps focus in refo and runs no query.
            If Me.refo.Text = "" Then
                refo.Focus()
                Exit Sub
            End If


            Dim cnx As SqlClient.SqlConnection

            base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString

            cnx = New SqlClient.SqlConnection(base1)
            cnx.Open()

            initgrid()

            Dim foura As String
            ' foura wraps the typed text in %, so a reference matches when it contains the text
            ' anywhere.
            foura = "%" + Me.refo.Text + "%"
            lb1.Text = "%" & lb1.Text & "%"

            Dim devise As String


            devise = "Oui"

            ' requete sur DESCRIPTIF RAPIDE  j'ai utiliser codeq dans ref
            Dim query As String


            ' Column 1 returns artref.codeq in place of codefour, and column 11 is a blank, so row
            ' item 10 is blank. Because of the inner join, an article with no artref row never
            ' appears. An article with several matching artref rows appears once for each of them.
            query = "select articlesb2b.artn,artref.codeq,famille.nomfamille,articles.libf,articles.tva,cast (articles.pvhtva as numeric (10,3)),cast (articles.prxs as numeric (10,3)),articles.qtes,img=(SELECT [img] FROM artimag WHERE articles.[cod] = artimag.[cod]),' ',(articles.stk + articles.stkmag),' ',' ' FROM articlesb2b inner join articles on (articlesb2b.artn=articles.cod) inner join famille on (articles.fam=famille.codefamille) inner join artref on (articlesb2b.artn=artref.cod) where artref.codeq like @foura   order by artref.codeq"

            Dim cmd As New SqlClient.SqlCommand(query, cnx)
            cmd.Parameters.AddWithValue("@foura", foura)

            cmd.ExecuteNonQuery()
            Dim dr As SqlClient.SqlDataReader

            dr = cmd.ExecuteReader()
            dtfournisseur.Rows.Clear()

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)

            Dim z As Integer = 0
            While (dr.Read)
                Dim row As DataRow


                row = dtfournisseur.NewRow

                If Not IsDBNull(dr.GetValue(8)) Then
                    If dr.GetValue(8).ToString <> "" Then

                        row.Item(0) = True
                    Else
                        row.Item(0) = False

                    End If
                Else
                    row.Item(0) = False
                End If


                row.Item(1) = dr.GetValue(0)
                row.Item(2) = dr.GetValue(1)
                row.Item(3) = dr.GetValue(2)
                row.Item(4) = dr.GetValue(3)
                row.Item(5) = dr.GetValue(4)
                row.Item(6) = dr.GetValue(5)
                row.Item(7) = dr.GetValue(6)
                row.Item(8) = dr.GetValue(7)
                z = 10
                If z > 0 Then
                    row.Item(9) = "Disp"
                Else
                    row.Item(9) = "N.D"
                End If
                row.Item(10) = dr.GetValue(11)
                row.Item(11) = dr.GetValue(12)
                dtfournisseur.Rows.Add(row)

            End While
            ' The wait form is closed once every row has been added, before the reader and
            ' connection are closed.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

            dr.Close()
            cmd.Dispose()
            cnx.Close()

        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Works like refo_KeyUp, but matches the text in ref against artfrn.codeq and shows that code
    ''' in column 1.
    ''' </summary>
    Private Sub ref_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ref.KeyUp

        Try
            If e.KeyCode <> Keys.Enter Then Exit Sub
            xf.Text = "N"

            If Me.ref.Text = "" Then
                ref.Focus()
                Exit Sub
            End If

            Dim cnx As SqlClient.SqlConnection

            base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString

            cnx = New SqlClient.SqlConnection(base1)
            cnx.Open()

            initgrid()

            Dim foura As String
            foura = "%" + Me.ref.Text + "%"
            lb1.Text = "%" & lb1.Text & "%"

            Dim devise As String


            devise = "Oui"

            Dim query As String


            ' The same join rules apply as in the artref query: only articles with a matching
            ' artfrn row appear, and they appear once per match.
            query = "select articlesb2b.artn,artfrn.codeq,famille.nomfamille,articles.libf,articles.tva,cast (articles.pvhtva as numeric (10,3)),cast (articles.prxs as numeric (10,3)),articles.qtes,img=(SELECT [img] FROM artimag WHERE articles.[cod] = artimag.[cod]),' ',(articles.stk + articles.stkmag),' ',' ' FROM articlesb2b inner join articles on (articlesb2b.artn=articles.cod) inner join famille on (articles.fam=famille.codefamille) inner join artfrn on (articlesb2b.artn=artfrn.cod) where artfrn.codeq like @foura   order by artfrn.codeq"

            Dim cmd As New SqlClient.SqlCommand(query, cnx)
            cmd.Parameters.AddWithValue("@foura", foura)

            cmd.ExecuteNonQuery()
            Dim dr As SqlClient.SqlDataReader

            dr = cmd.ExecuteReader()
            dtfournisseur.Rows.Clear()
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            Dim z As Integer = 0
            While (dr.Read)
                Dim row As DataRow


                row = dtfournisseur.NewRow

                If Not IsDBNull(dr.GetValue(8)) Then
                    If dr.GetValue(8).ToString <> "" Then

                        row.Item(0) = True
                    Else
                        row.Item(0) = False

                    End If
                Else
                    row.Item(0) = False
                End If


                row.Item(1) = dr.GetValue(0)
                row.Item(2) = dr.GetValue(1)
                row.Item(3) = dr.GetValue(2)
                row.Item(4) = dr.GetValue(3)
                row.Item(5) = dr.GetValue(4)
                row.Item(6) = dr.GetValue(5)
                row.Item(7) = dr.GetValue(6)
                row.Item(8) = dr.GetValue(7)
                z = 10
                If z > 0 Then
                    row.Item(9) = "Disp"
                Else
                    row.Item(9) = "N.D"
                End If
                row.Item(10) = dr.GetValue(11)
                row.Item(11) = dr.GetValue(12)
                dtfournisseur.Rows.Add(row)


            End While
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            dr.Close()
            cmd.Dispose()
            cnx.Close()

        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the article on the selected grid row into the detail fields, fetches the quantity
    ''' already ordered for it, and opens GroupBox1 for entry.
    ''' </summary>
    Private Sub gvFournisseur_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles gvFournisseur.DoubleClick
        Dim i As String
        Dim dtArt As New DataTable, CK As String
        Dim CTS As String
        CTS = "02"

        CK = "0202"
        ' Nothing happens when no row is selected.
        If gvFournisseur.GetSelectedRows().Length = 0 Then Exit Sub
        ' The article code comes from the grid column named Code on the first selected row.
        i = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows(0), "Code")

        If i <> "" Then


            ' Each single quote is doubled, so a code that contains ' stays inside the SQL string
            ' literal.
            dtArt = selectFunc("articles", "select * from articles where cod='" & Replace(i, "'", "''") & "'", CN_DB)
            ' Each field is set only when its column is not null, so a null column leaves that
            ' field with its previous text. Numbers are shown with two decimals; for example, a
            ' tva of 19 appears as "19.00".
            If dtArt.Rows.Count <> 0 Then
                If dtArt.Rows(0).Item("cod") IsNot DBNull.Value Then
                    artdf.Text = dtArt.Rows(0).Item("cod")
                End If
                If dtArt.Rows(0).Item("libf") IsNot DBNull.Value Then
                    libdf.Text = dtArt.Rows(0).Item("libf")
                End If
                If dtArt.Rows(0).Item("tva") IsNot DBNull.Value Then
                    tvadf.Text = Format(CDbl(dtArt.Rows(0).Item("tva")), "0.00")
                End If
                If dtArt.Rows(0).Item("pvhtva") IsNot DBNull.Value Then
                    pvhtva.Text = Format(CDbl(dtArt.Rows(0).Item("pvhtva")), "0.00")
                End If
                If dtArt.Rows(0).Item("pvttc") IsNot DBNull.Value Then
                    pvttc.Text = Format(CDbl(dtArt.Rows(0).Item("pvttc")), "0.00")
                End If

                CTS = "61"
                Dim v As String
                v = "61"
                ' qted is reset to 0 so it shows zero when no matching order line is found.
                qted.Text = 0
                ' This looks for a line of this article on an order for the client in clif that
                ' has numfact 0 and utlc '61'. Only the first returned row is used for qted.
                dtArt = selectFunc("dcmdeclipp", "select dcmdeclipp.numdf,dcmdeclipp.artdf,dcmdeclipp.qtedf from dcmdeclipp inner join cmdeclipp on (dcmdeclipp.numdf=cmdeclipp.numf) where  dcmdeclipp.artdf='" & Replace(artdf.Text, "'", "''") & "' and cmdeclipp.clif='" & Replace(clif.Text, "'", "''") & "' and cmdeclipp.numfact=0 and cmdeclipp.utlc='" & v & "'", CN_DB)
                If dtArt.Rows.Count <> 0 Then
                    If dtArt.Rows(0).Item("qtedf") IsNot DBNull.Value Then
                        qted.Text = CDbl(dtArt.Rows(0).Item("qtedf"))
                    End If
                End If

            End If


            achi.Text = ""
            ' achi is filled from the grid column named Dossier on the same selected row.
            achi.Text = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows(0), "Dossier")
            ' Showing the group and focusing qtedf lets the user type a quantity straight away.
            GroupBox1.Visible = True
            qtedf.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Reads the artimag.pic bytes for the article in artdf, using the gestcomimag connection
    ''' string, and shows them in a frmViewImg dialog.
    ''' </summary>
    Private Sub PictureBox1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1.DoubleClick
        ' Every failing statement is skipped and the method goes on. For example, with no artimag
        ' row ExecuteScalar returns Nothing, the Write call fails, and ImgBin stays Nothing. The
        ' dialog still opens, with no image.
        On Error Resume Next
        ' Nothing happens while artdf is empty, which lasts until a grid row has been
        ' double-clicked.
        If artdf.Text = "" Then

        Else
            basei = ConfigurationManager.ConnectionStrings("gestcomimag").ConnectionString

            Dim ImgBin As Bitmap
            Dim MS As New MemoryStream
            Dim Cn As SqlClient.SqlConnection
            Dim Cmd As SqlClient.SqlCommand
            Dim ret As frmViewImg
            Cn = New SqlClient.SqlConnection(basei)
            ' State 0 is ConnectionState.Closed, so the connection is opened only when it is not
            ' already open.
            If Cn.State = 0 Then Cn.Open()

            Cmd = New SqlClient.SqlCommand("select pic from artimag where cod=@cod", Cn)
            Cmd.Parameters.AddWithValue("@cod", artdf.Text)

            Dim bytBLOBData() As Byte

            'Retrieve BLOB data from first column
            bytBLOBData = Cmd.ExecuteScalar()
            Cn.Close()

            MS.Write(bytBLOBData, 0, bytBLOBData.Length)
            ' A Bitmap built from a stream needs that stream to stay open while the image is in
            ' use, so MS is not closed here.
            ' No picture leaves the stream empty: no bitmap, as on .NET (Mono's Bitmap does not refuse it).
            If MS.Length > 0 Then ImgBin = New Bitmap(MS)
            ' The dialog is modal, so the method returns only after the viewer is closed.
            ret = New frmViewImg
            ret.image = ImgBin
            ret.ShowDialog()

        End If
    End Sub
End Class
