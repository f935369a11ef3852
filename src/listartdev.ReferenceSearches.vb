' Runs three article searches on the listartdev form, each started by Enter in a text box, and
' refills the shared dtfournisseur table from SQL Server. The free-text search in txtrr splits the
' text into up to three words and matches them against the article code and label. The refo and
' ref searches look up codes in the artref and artfrn tables. All three open their own connection
' from the "gestcomar" connection string, show WaitForm1 while reading, and build the same 12-item
' row: an image flag, eight article values, an availability text and two fillers. On any exception
' each closes the wait form and shows the error text.
Imports System.Data.SqlClient
Partial Public Class listartdev
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Splits txtrr into up to three words in lb1, lb2 and lb3, picks one of three queries by how
    ''' many words were found, and rebuilds dtfournisseur from the result. The labels still hold the
    ''' %-wrapped words afterwards, so they are cleared at the start of each run. txtrr_KeyUp calls
    ''' it only when the text is non-empty.
    ''' </summary>
    Sub affartr()
        Try
            Dim lng As Double = 0
            Dim i As Double
            Dim tr As String
            tr = txtrr.Text
            lb1.Text = ""
            lb2.Text = ""
            lb3.Text = ""
            ' Example: "vis inox 6" gives lb1 "vis", lb2 "inox" and lb3 "6". "vis  6", with two
            ' spaces, leaves lb2 empty and puts "6" in lb3, which then moves up to lb2.
            lng = Microsoft.VisualBasic.Len(tr)
            ' The first character is taken as-is, so a leading space becomes part of the first
            ' word. On empty text Mid returns "" and all three words stay empty.
            lb1.Text = Microsoft.VisualBasic.Mid(tr, 1, 1)
            i = 2
            ' Do...Loop While tests at the end, so each loop body runs at least once, even past
            ' the end of the text. Mid then returns "" and nothing is appended. For "v", lb1
            ' becomes "v" and lb2 and lb3 stay empty.
            Do
                If Microsoft.VisualBasic.Mid(tr, i, 1) = " " Then
                    ' Stepping over the space leaves i on the first character of the next word,
                    ' where the next loop starts.
                    i = i + 1
                    Exit Do
                End If
                lb1.Text = lb1.Text & Microsoft.VisualBasic.Mid(tr, i, 1)
                i = i + 1
            Loop While i <= lng

            Do
                If Microsoft.VisualBasic.Mid(tr, i, 1) = " " Then
                    i = i + 1
                    Exit Do
                End If
                lb2.Text = lb2.Text & Microsoft.VisualBasic.Mid(tr, i, 1)
                i = i + 1
            Loop While i <= lng

            ' This loop stops at a space without advancing, so anything after the third word is
            ' dropped: "a b c d" searches only a, b and c.
            Do
                If Microsoft.VisualBasic.Mid(tr, i, 1) = " " Then
                    Exit Do
                End If
                lb3.Text = lb3.Text & Microsoft.VisualBasic.Mid(tr, i, 1)
                i = i + 1
            Loop While i <= lng
            If lb2.Text = "" Then lb2.Text = lb3.Text : lb3.Text = ""

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)

            ' base1 is a field outside this method, and every search overwrites it before opening
            ' its own connection.
            base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString
            Dim cn As New SqlConnection(base1)
            cn.Open()
            Dim result As New DataTable
            initgrid()
            Dim b2b As String
            ' b2b is pasted into the SQL as the literal 'Oui'. It keeps only rows whose
            ' articles.b2B and famille.b2b columns hold that value.
            b2b = "Oui"
            Dim cmdo As SqlCommand
            Dim dro As SqlDataReader
            Dim ch As String
            ' Picks the three-, two- or one-word query.
            If lb3.Text <> "" Then
                ' Each word is wrapped in % so LIKE matches it anywhere. A row qualifies when its
                ' code contains at least one word and its label libf contains at least one, not
                ' necessarily the same word.
                lb3.Text = "%" & lb3.Text & "%"
                lb2.Text = "%" & lb2.Text & "%"
                lb1.Text = "%" & lb1.Text & "%"
                ' Result columns by position: 0 cod, 1 codefour, 2 nfam, 3 libf, 4 tva, 5 and 6
                ' pvhtva and prxs cast to numeric(10,3), 7 and 10 the stock total stk + stkmag, 8
                ' img, 9, 11 and 12 single-space fillers. The img subquery must find at most one
                ' artimag row per code, or SQL Server rejects the query and the error reaches the
                ' message box.
                ch = "select cod,codefour,nfam,libf,tva,cast (pvhtva as numeric (10,3)),cast (prxs as numeric (10,3)),(stk + stkmag),img=(SELECT [img] FROM artimag WHERE articles.[cod] = artimag.[cod]),' ',(stk + stkmag),' ',' ' FROM articles inner join famille on (articles.fam=famille.codefamille) where  (articles.b2B='" & b2b & "') and (articles.cod like @lb1 or articles.cod like @lb2  or articles.cod like @lb3) and  (libf like @lb1 or libf like @lb2  or libf like @lb3)  and famille.b2b='" & b2b & "' order by cod"
                cmdo = New SqlCommand(ch, cn)
                cmdo.Parameters.AddWithValue("@lb1", lb1.Text)
                cmdo.Parameters.AddWithValue("@lb2", lb2.Text)
                cmdo.Parameters.AddWithValue("@lb3", lb3.Text)
                cmdo.ExecuteNonQuery()
                dro = cmdo.ExecuteReader()


                ' Rows are cleared only after the reader opened, so a failing query leaves the
                ' earlier rows in dtfournisseur.
                dtfournisseur.Rows.Clear()
                ' The wait form is already showing from the earlier call. The last False argument
                ' keeps this second ShowForm from throwing.
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                Dim ii As Integer = 0
                While dro.Read

                    Dim dr As DataRow = dtfournisseur.NewRow
                    ' Item 0 is True only for a non-null, non-empty image value. An article
                    ' without an artimag row gets NULL from the subquery and so False.
                    If Not IsDBNull(dro.GetValue(8)) Then
                        If dro.GetValue(8).ToString <> "" Then
                            dr.Item(0) = True
                        Else
                            dr.Item(0) = False
                        End If
                    Else
                        dr.Item(0) = False
                    End If
                    ' Reader columns 0 to 7 land one place over in items 1 to 8, because item 0
                    ' holds the image flag.
                    dr.Item(1) = dro.GetValue(0)
                    dr.Item(2) = dro.GetValue(1)
                    dr.Item(3) = dro.GetValue(2)
                    dr.Item(4) = dro.GetValue(3)
                    dr.Item(5) = dro.GetValue(4)
                    dr.Item(6) = dro.GetValue(5)
                    dr.Item(7) = dro.GetValue(6)
                    dr.Item(8) = dro.GetValue(7)

                    ' Reader column 9 is never read. Item 9 first gets the stock total and is then
                    ' overwritten with the availability text.
                    dr.Item(9) = dro.GetValue(10)
                    ' Assigning the stock total to an Integer rounds it, so a total of 0.4 becomes
                    ' 0 and shows "N.D", while 0.6 becomes 1 and shows "Disp". A NULL total cannot
                    ' convert and ends the search in the Catch block.
                    ii = dro.GetValue(10)
                    If ii > 0 Then
                        dr.Item(9) = "Disp"
                    Else
                        dr.Item(9) = "N.D"
                    End If
                    ' Items 10 and 11 receive the single-space fillers from reader columns 11 and
                    ' 12.
                    dr.Item(10) = dro.GetValue(11)
                    dr.Item(11) = dro.GetValue(12)
                    dtfournisseur.Rows.Add(dr)
                End While

                dro.Close()
                cmdo.Dispose()
            Else
                If lb2.Text <> "" Then
                    ' Two words: the code must contain either word, and the label must contain
                    ' either word.
                    lb2.Text = "%" & lb2.Text & "%"
                    lb1.Text = "%" & lb1.Text & "%"

                    ch = "select cod,codefour,nfam,libf,tva,cast (pvhtva as numeric (10,3)),cast (prxs as numeric (10,3)),(stk + stkmag),img=(SELECT [img] FROM artimag WHERE articles.[cod] = artimag.[cod]),' ',(stk + stkmag),' ',' ' FROM articles inner join famille on (articles.fam=famille.codefamille) where  (articles.b2B='" & b2b & "') and (articles.cod like @lb1 or articles.cod like @lb2) and  (libf like @lb1 or libf like @lb2)  and famille.b2b='" & b2b & "' order by cod"
                    cmdo = New SqlCommand(ch, cn)
                    cmdo.Parameters.AddWithValue("@lb1", lb1.Text)
                    cmdo.Parameters.AddWithValue("@lb2", lb2.Text)
                    cmdo.ExecuteNonQuery()
                    dro = cmdo.ExecuteReader()


                    dtfournisseur.Rows.Clear()
                    DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                    Dim ii As Integer = 0
                    While dro.Read

                        ' Same row mapping as the three-word branch: image flag, eight values
                        ' shifted by one, availability text, two fillers.
                        Dim dr As DataRow = dtfournisseur.NewRow
                        If Not IsDBNull(dro.GetValue(8)) Then
                            If dro.GetValue(8).ToString <> "" Then
                                dr.Item(0) = True
                            Else
                                dr.Item(0) = False
                            End If
                        Else
                            dr.Item(0) = False
                        End If
                        dr.Item(1) = dro.GetValue(0)
                        dr.Item(2) = dro.GetValue(1)
                        dr.Item(3) = dro.GetValue(2)
                        dr.Item(4) = dro.GetValue(3)
                        dr.Item(5) = dro.GetValue(4)
                        dr.Item(6) = dro.GetValue(5)
                        dr.Item(7) = dro.GetValue(6)
                        dr.Item(8) = dro.GetValue(7)

                        dr.Item(9) = dro.GetValue(10)
                        ii = dro.GetValue(10)
                        If ii > 0 Then
                            dr.Item(9) = "Disp"
                        Else
                            dr.Item(9) = "N.D"
                        End If
                        dr.Item(10) = dro.GetValue(11)
                        dr.Item(11) = dro.GetValue(12)
                        dtfournisseur.Rows.Add(dr)
                    End While

                    dro.Close()
                    cmdo.Dispose()
                Else

                    ' One word: both code and label must contain it. For "vis", only articles
                    ' whose code and libf both contain "vis" are listed.
                    lb1.Text = "%" & lb1.Text & "%"

                    ch = "select cod,codefour,nfam,libf,tva,cast (pvhtva as numeric (10,3)),cast (prxs as numeric (10,3)),(stk + stkmag),img=(SELECT [img] FROM artimag WHERE articles.[cod] = artimag.[cod]),' ',(stk + stkmag),' ',' ' FROM articles inner join famille on (articles.fam=famille.codefamille) where  (articles.b2B='" & b2b & "') and (articles.cod like @lb1) and  (libf like @lb1)  and famille.b2b='" & b2b & "' order by cod"
                    cmdo = New SqlCommand(ch, cn)
                    cmdo.Parameters.AddWithValue("@lb1", lb1.Text)
                    cmdo.ExecuteNonQuery()
                    dro = cmdo.ExecuteReader()


                    dtfournisseur.Rows.Clear()
                    DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                    Dim ii As Integer = 0
                    While dro.Read

                        ' Same row mapping as the other branches.
                        Dim dr As DataRow = dtfournisseur.NewRow
                        If Not IsDBNull(dro.GetValue(8)) Then
                            If dro.GetValue(8).ToString <> "" Then
                                dr.Item(0) = True
                            Else
                                dr.Item(0) = False
                            End If
                        Else
                            dr.Item(0) = False
                        End If
                        dr.Item(1) = dro.GetValue(0)
                        dr.Item(2) = dro.GetValue(1)
                        dr.Item(3) = dro.GetValue(2)
                        dr.Item(4) = dro.GetValue(3)
                        dr.Item(5) = dro.GetValue(4)
                        dr.Item(6) = dro.GetValue(5)
                        dr.Item(7) = dro.GetValue(6)
                        dr.Item(8) = dro.GetValue(7)

                        dr.Item(9) = dro.GetValue(10)
                        ii = dro.GetValue(10)
                        If ii > 0 Then
                            dr.Item(9) = "Disp"
                        Else
                            dr.Item(9) = "N.D"
                        End If
                        dr.Item(10) = dro.GetValue(11)
                        dr.Item(11) = dro.GetValue(12)
                        dtfournisseur.Rows.Add(dr)
                    End While

                    dro.Close()
                    cmdo.Dispose()
                End If

            End If
            cn.Close()

            ' CloseForm(False) does not throw if the wait form is already closed.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            ' The search stops here, and any rows already added to dtfournisseur stay in place.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Only Enter starts a search. On empty text focus moves to txtr instead, so affartr is not run
    ''' from here with nothing to split.
    ''' </summary>
    Private Sub txtrr_KeyUp(sender As Object, e As KeyEventArgs) Handles txtrr.KeyUp
        If e.KeyCode = Keys.Enter Then
            If txtrr.Text = "" Then
                txtr.Focus()
            Else
                xf.Text = "N"
                affartr()

            End If
        End If
    End Sub

    Private Sub txtrr_TextChanged(sender As Object, e As EventArgs) Handles txtrr.TextChanged

    End Sub

    Private Sub txtr_TextChanged(sender As Object, e As EventArgs) Handles txtr.TextChanged

    End Sub

    ''' <summary>
    ''' Enter in refo finds articles through artref, matching artref.codeq anywhere against the
    ''' typed text, and fills dtfournisseur in the same 12-item layout as affartr. Unlike affartr it
    ''' filters only on famille.b2b, not articles.b2B, and orders by codeq. An article with several
    ''' matching artref codes appears once for each.
    ''' </summary>
    Private Sub refo_KeyUp(sender As Object, e As KeyEventArgs) Handles refo.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                xf.Text = "N"
                ' Empty text keeps focus in refo and returns before initgrid, leaving the current
                ' rows untouched.
                If refo.Text = "" Then
                    refo.Focus()
                    Exit Sub
                End If
                base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString
                Dim cn As New SqlConnection(base1)
                cn.Open()
                initgrid()

                Dim cmdo As SqlCommand
                Dim dro As SqlDataReader
                Dim rch As String
                Dim ch1 As String
                Dim b2b As String
                rch = "%" & refo.Text & "%"
                lb1.Text = "%" & lb1.Text & "%"
                b2b = "Oui"
                ' Column 1 is artref.codeq in place of codefour. Column 7 is articles.qtes while
                ' column 10 is still stk + stkmag, so item 8 and the Disp/N.D text can come from
                ' different quantities.
                ch1 = "select articles.cod,artref.codeq,articles.nfam,articles.libf,articles.tva,cast (articles.pvhtva as numeric (10,3)),cast (articles.prxs as numeric (10,3)),articles.qtes,img=(SELECT [img] FROM artimag WHERE articles.[cod] = artimag.[cod]),' ',(articles.stk + articles.stkmag),' ',' ' FROM articles inner join famille on (articles.fam=famille.codefamille) inner join artref on (articles.cod=artref.cod) where artref.codeq like @rch  and famille.b2b='" & b2b & "' order by artref.codeq"

                cmdo = New SqlCommand(ch1, cn)
                cmdo.Parameters.AddWithValue("@rch", rch)
                cmdo.ExecuteNonQuery()
                dro = cmdo.ExecuteReader()


                dtfournisseur.Rows.Clear()
                ' The wait form opens only after the query has run, and here it is closed before
                ' the reader is.
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                Dim ii As Integer = 0

                While dro.Read
                    Dim dr As DataRow = dtfournisseur.NewRow
                    If Not IsDBNull(dro.GetValue(8)) Then
                        If dro.GetValue(8).ToString <> "" Then
                            dr.Item(0) = True
                        Else
                            dr.Item(0) = False
                        End If
                    Else
                        dr.Item(0) = False
                    End If
                    dr.Item(1) = dro.GetValue(0)
                    dr.Item(2) = dro.GetValue(1)
                    dr.Item(3) = dro.GetValue(2)
                    dr.Item(4) = dro.GetValue(3)
                    dr.Item(5) = dro.GetValue(4)
                    dr.Item(6) = dro.GetValue(5)
                    dr.Item(7) = dro.GetValue(6)

                    dr.Item(8) = dro.GetValue(7)

                    dr.Item(9) = dro.GetValue(10)
                    ' The same Integer rounding applies: a stock total of 0.4 shows "N.D".
                    ii = dro.GetValue(10)
                    If ii > 0 Then
                        dr.Item(9) = "Disp"
                    Else
                        dr.Item(9) = "N.D"
                    End If
                    dr.Item(10) = dro.GetValue(11)
                    dr.Item(11) = dro.GetValue(12)
                    dtfournisseur.Rows.Add(dr)
                End While

                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                dro.Close()
                cmdo.Dispose()
                cn.Close()
            Else
                ' Keys other than Enter do nothing.
                Exit Sub
            End If
        Catch ex As Exception
            ' If opening the connection or running the query fails, the wait form was never shown.
            ' CloseForm(False) does not throw in that case.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            MsgBox(Err.Description)

        End Try
    End Sub

    Private Sub refo_TextChanged(sender As Object, e As EventArgs) Handles refo.TextChanged

    End Sub

    ''' <summary>
    ''' Same lookup as refo_KeyUp, but through artfrn: artfrn.codeq is matched against ref's text,
    ''' shown in item 2 and used for ordering. The famille.b2b filter, the qtes column in item 8 and
    ''' the error handling are unchanged.
    ''' </summary>
    Private Sub ref_KeyUp(sender As Object, e As KeyEventArgs) Handles ref.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                xf.Text = "N"
                ' Empty text keeps focus in ref and leaves the current rows in dtfournisseur.
                If ref.Text = "" Then
                    ref.Focus()
                    Exit Sub
                End If
                base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString
                Dim cn As New SqlConnection(base1)
                cn.Open()
                initgrid()

                Dim cmdo As SqlCommand
                Dim dro As SqlDataReader
                Dim rch As String
                Dim ch1 As String
                Dim b2b As String
                rch = "%" & ref.Text & "%"
                lb1.Text = "%" & lb1.Text & "%"
                b2b = "Oui"
                ' The join gives one row per matching artfrn code, so an article listed under
                ' several matching codes appears several times.
                ch1 = "select articles.cod,artfrn.codeq,articles.nfam,articles.libf,articles.tva,cast (articles.pvhtva as numeric (10,3)),cast (articles.prxs as numeric (10,3)),articles.qtes,img=(SELECT [img] FROM artimag WHERE articles.[cod] = artimag.[cod]),' ',(articles.stk + articles.stkmag),' ',' ' FROM articles inner join famille on (articles.fam=famille.codefamille) inner join artfrn on (articles.cod=artfrn.cod) where artfrn.codeq like @rch  and famille.b2b='" & b2b & "' order by artfrn.codeq"

                cmdo = New SqlCommand(ch1, cn)
                cmdo.Parameters.AddWithValue("@rch", rch)
                cmdo.ExecuteNonQuery()
                dro = cmdo.ExecuteReader()


                dtfournisseur.Rows.Clear()
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                Dim ii As Integer = 0

                While dro.Read
                    Dim dr As DataRow = dtfournisseur.NewRow
                    ' Image flag as in the other searches: False for a NULL or empty img.
                    If Not IsDBNull(dro.GetValue(8)) Then
                        If dro.GetValue(8).ToString <> "" Then
                            dr.Item(0) = True
                        Else
                            dr.Item(0) = False
                        End If
                    Else
                        dr.Item(0) = False
                    End If
                    dr.Item(1) = dro.GetValue(0)
                    dr.Item(2) = dro.GetValue(1)
                    dr.Item(3) = dro.GetValue(2)
                    dr.Item(4) = dro.GetValue(3)
                    dr.Item(5) = dro.GetValue(4)
                    dr.Item(6) = dro.GetValue(5)
                    dr.Item(7) = dro.GetValue(6)

                    dr.Item(8) = dro.GetValue(7)

                    dr.Item(9) = dro.GetValue(10)
                    ii = dro.GetValue(10)
                    If ii > 0 Then
                        dr.Item(9) = "Disp"
                    Else
                        dr.Item(9) = "N.D"
                    End If
                    dr.Item(10) = dro.GetValue(11)
                    dr.Item(11) = dro.GetValue(12)
                    dtfournisseur.Rows.Add(dr)
                End While

                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                dro.Close()
                cmdo.Dispose()
                cn.Close()
            Else
                Exit Sub
            End If
        Catch ex As Exception
            ' As in refo_KeyUp, a failure before ShowForm leaves no wait form, and
            ' CloseForm(False) tolerates that.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            MsgBox(Err.Description)

        End Try
    End Sub

End Class
