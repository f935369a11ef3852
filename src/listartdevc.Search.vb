' Splits the text typed in txtr into up to three space-separated words and shows them in lb1, lb2
' and lb3. It then looks up articles in the "gestcomar" SQL Server database whose code, or whose
' label (libf), contains every word. The matching rows are reloaded into the dtfournisseur table.
' A wait form stays up during the query and is closed on success and on error.
Imports System.Data.SqlClient
Imports DevExpress.XtraSplashScreen
Imports System.Data.OleDb
Imports DevExpress.XtraPrinting

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class listartdevc
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Fills dtfournisseur from the search box. It picks one of three queries by how many words
    ''' were parsed, so a term that was not typed never narrows the search.
    ''' </summary>
    Public Sub affart()

        ' Starts as Nothing so the Finally block can tell whether a connection was ever created,
        ' even if reading the configuration throws first.
        Dim Cnh As SqlConnection = Nothing
        Try

            Dim req As String
            Dim tabf As Double
            Dim dss As Double
            Dim lon As String


            Dim command As SqlCommand
            Dim drf As SqlDataReader
            Dim Dtm As DataTable


            Dim hv As Integer


            Dim ncc1 As String
            Dim Row As DataRow

            tabf = 0
            dss = 0
            lon = txtr.Text


            lb1.Text = ""
            lb2.Text = ""
            lb3.Text = ""

            ' tabf holds the input length and acts as the scan limit. Mid returns an empty string
            ' past the end, so each loop also stops once dss goes past tabf.
            tabf = Len(lon)

            ' The first character is taken without checking for a space, so a leading space
            ' becomes part of the first word. Scanning then resumes at position 2.
            lb1.Text = Mid(lon, 1, 1)
            dss = 2


            ' Copies characters into lb1 up to the first space, then steps dss past that space.
            ' For "vis 6 inox", lb1 becomes "vis" and dss ends at 5.
            Do
                If (Mid(lon, dss, 1) = " ") Then
                    dss = dss + 1
                    Exit Do
                End If

                lb1.Text = lb1.Text + Mid(lon, dss, 1)

                dss = dss + 1
                If ((dss > tabf)) Then
                    Exit Do

                End If

            Loop

            ' Takes the second word the same way. With two spaces in a row, this loop stops at
            ' once and leaves lb2 empty. The following text then goes to lb3.
            Do
                If (Mid(lon, dss, 1) = " ") Then
                    dss = dss + 1
                    Exit Do
                End If

                lb2.Text = lb2.Text + Mid(lon, dss, 1)

                dss = dss + 1
                If ((dss > tabf)) Then
                    Exit Do

                End If

            Loop


            ' Takes the third word up to the next space or the end. Any text after a third space
            ' is ignored. For "vis 6 inox", lb3 becomes "inox".
            Do While (Mid(lon, dss, 1) <> " ")

                lb3.Text = lb3.Text + Mid(lon, dss, 1)

                dss = dss + 1
                If ((dss > tabf)) Then
                    Exit Do

                End If

            Loop


            ncc1 = "Oui"


            ' Shows the wait form before the connection opens, because opening it and running the
            ' query can take time.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)

            base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString
            Cnh = New SqlClient.SqlConnection(base1)
            Cnh.Open()

            Dtm = New DataTable


            initgrid()


            ' Chooses the query from the last word present. If lb3 is filled, all three words are
            ' used, even if lb2 was left empty by a double space. An empty lb2 becomes "%%", which
            ' matches any non-null value.
            If (lb3.Text <> "") Then


                ' Wrapping each word in % makes LIKE match it anywhere in the text, so the words
                ' can appear in any order. Because the labels are updated too, the user sees the
                ' patterns that were actually searched.
                lb3.Text = "%" + lb3.Text + "%"


                lb2.Text = "%" + lb2.Text + "%"


                lb1.Text = "%" + lb1.Text + "%"


                ' An article matches if all words occur in its code, or if all words occur in its
                ' label. A single word cannot match across the two fields. The img subquery shows
                ' whether an image exists, and the numeric(10,3) casts round both prices to three
                ' decimals.
                req = "select articlesb2b.artn,articles.codefour,famille.nomfamille,articles.libf,articles.tva,cast (articles.pvhtva as numeric (10,3)),cast (articles.prxs as numeric (10,3)),articles.qtes,img=(SELECT [img] FROM artimag WHERE articlesb2b.[artn] = artimag.[cod]),' ',(articles.stk + articles.stkmag),articlesb2b.achi,' ' FROM articlesb2b inner join articles on (articlesb2b.artn=articles.cod) inner join famille on (articles.fam=famille.codefamille) " _
                                           & " where (articles.cod like @p1 and articles.cod like @p2  and articles.cod like @p3) or  (libf like @p1 and libf like @p2  and libf like @p3)  order by articlesb2b.artn"

                command = New SqlClient.SqlCommand(req, Cnh)
                ' The words are passed as parameters, so quotes or other characters typed by the
                ' user become part of the pattern rather than SQL text.
                command.Parameters.AddWithValue("@p1", lb1.Text)
                command.Parameters.AddWithValue("@p2", lb2.Text)
                command.Parameters.AddWithValue("@p3", lb3.Text)
                command.ExecuteNonQuery()


                drf = command.ExecuteReader()
                ' Old results are cleared first, so each search replaces the grid contents instead
                ' of adding to them.
                dtfournisseur.Rows.Clear()

                SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                hv = 0

                While drf.Read()
                    Row = dtfournisseur.NewRow


                    ' Column 0 is True only when the image value is neither DBNull nor empty when
                    ' converted to a string. Otherwise it is False.
                    If Not IsDBNull(drf.GetValue(8)) Then
                        If (drf.GetValue(8).ToString <> "") Then
                            Row(0) = True
                        Else
                            Row(0) = False
                        End If

                    Else
                        Row(0) = False
                    End If
                    ' Result columns 0 to 7 are copied in order into grid columns 1 to 8: article
                    ' number, supplier code, family name, label, tva, pvhtva, prxs and qtes.
                    Row(1) = drf.GetValue(0)
                    Row(2) = drf.GetValue(1)
                    Row(3) = drf.GetValue(2)
                    Row(4) = drf.GetValue(3)
                    Row(5) = drf.GetValue(4)
                    Row(6) = drf.GetValue(5)
                    Row(7) = drf.GetValue(6)
                    Row(8) = drf.GetValue(7)

                    hv = 10
                    If (hv > 0) Then
                        Row(9) = "Disp"
                    Else
                        Row(9) = "N.D"
                    End If
                    ' Grid column 10 takes achi from articlesb2b. Grid column 11 receives the
                    ' literal ' ' from the query. The stock total in result column 10 is not read.
                    Row(10) = drf.GetValue(11)
                    Row(11) = drf.GetValue(12)


                    dtfournisseur.Rows.Add(Row)

                End While
                SplashScreenManager.CloseForm(False)

                ' The reader must be closed before the connection is disposed in Finally.
                drf.Close()
                command.Dispose()

            Else

                ' Two-word case, used when lb3 is empty: the same query and row mapping with only
                ' @p1 and @p2.
                If (lb2.Text <> "") Then

                    lb2.Text = "%" + lb2.Text + "%"

                    lb1.Text = "%" + lb1.Text + "%"

                    req = "select articlesb2b.artn,articles.codefour,famille.nomfamille,articles.libf,articles.tva,cast (articles.pvhtva as numeric (10,3)),cast (articles.prxs as numeric (10,3)),articles.qtes,img=(SELECT [img] FROM artimag WHERE articlesb2b.[artn] = artimag.[cod]),' ',(articles.stk + articles.stkmag),articlesb2b.achi,' ' FROM articlesb2b inner join articles on (articlesb2b.artn=articles.cod) inner join famille on (articles.fam=famille.codefamille) " _
                                               & " where (articles.cod like @p1 and articles.cod like @p2) or  (libf like @p1 and libf like @p2)  order by articlesb2b.artn"

                    command = New SqlClient.SqlCommand(req, Cnh)
                    command.Parameters.AddWithValue("@p1", lb1.Text)
                    command.Parameters.AddWithValue("@p2", lb2.Text)
                    command.ExecuteNonQuery()


                    drf = command.ExecuteReader()
                    dtfournisseur.Rows.Clear()

                    SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                    hv = 0

                    While drf.Read()
                        Row = dtfournisseur.NewRow


                        If Not IsDBNull(drf.GetValue(8)) Then
                            If (drf.GetValue(8).ToString <> "") Then
                                Row(0) = True
                            Else
                                Row(0) = False
                            End If

                        Else
                            Row(0) = False
                        End If
                        Row(1) = drf.GetValue(0)
                        Row(2) = drf.GetValue(1)
                        Row(3) = drf.GetValue(2)
                        Row(4) = drf.GetValue(3)
                        Row(5) = drf.GetValue(4)
                        Row(6) = drf.GetValue(5)
                        Row(7) = drf.GetValue(6)
                        Row(8) = drf.GetValue(7)

                        hv = 10
                        If (hv > 0) Then
                            Row(9) = "Disp"
                        Else
                            Row(9) = "N.D"
                        End If
                        Row(10) = drf.GetValue(11)
                        Row(11) = drf.GetValue(12)


                        dtfournisseur.Rows.Add(Row)

                    End While

                    drf.Close()
                    command.Dispose()

                Else
                    ' One-word case. If the box was empty, lb1 becomes "%%", which lists every
                    ' article whose code or label is not null.
                    lb1.Text = "%" + lb1.Text + "%"

                    req = "select articlesb2b.artn,articles.codefour,famille.nomfamille,articles.libf,articles.tva,cast (articles.pvhtva as numeric (10,3)),cast (articles.prxs as numeric (10,3)),articles.qtes,img=(SELECT [img] FROM artimag WHERE articlesb2b.[artn] = artimag.[cod]),' ',(articles.stk + articles.stkmag),articlesb2b.achi,' ' FROM articlesb2b inner join articles on (articlesb2b.artn=articles.cod) inner join famille on (articles.fam=famille.codefamille) " _
                                               & " where (articles.cod like @p1) or  (libf like @p1)  order by articlesb2b.artn"

                    command = New SqlClient.SqlCommand(req, Cnh)
                    command.Parameters.AddWithValue("@p1", lb1.Text)
                    command.ExecuteNonQuery()


                    drf = command.ExecuteReader()
                    dtfournisseur.Rows.Clear()

                    SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                    hv = 0

                    While drf.Read()
                        Row = dtfournisseur.NewRow


                        If Not IsDBNull(drf.GetValue(8)) Then
                            If (drf.GetValue(8).ToString <> "") Then
                                Row(0) = True
                            Else
                                Row(0) = False
                            End If

                        Else
                            Row(0) = False
                        End If
                        Row(1) = drf.GetValue(0)
                        Row(2) = drf.GetValue(1)
                        Row(3) = drf.GetValue(2)
                        Row(4) = drf.GetValue(3)
                        Row(5) = drf.GetValue(4)
                        Row(6) = drf.GetValue(5)
                        Row(7) = drf.GetValue(6)
                        Row(8) = drf.GetValue(7)

                        hv = 10
                        If (hv > 0) Then
                            Row(9) = "Disp"
                        Else
                            Row(9) = "N.D"
                        End If
                        Row(10) = drf.GetValue(11)
                        Row(11) = drf.GetValue(12)


                        dtfournisseur.Rows.Add(Row)

                    End While

                    drf.Close()
                    command.Dispose()


                End If
            End If




            ' Closes the wait form after whichever branch ran.
            SplashScreenManager.CloseForm(False)


        Catch ex As Exception

            ' On any failure, the wait form is closed first so the message box is not hidden
            ' behind it. Err.Description then shows the message of the caught exception.
            SplashScreenManager.CloseForm(False)
            MsgBox(Err.Description)

        Finally
            ' Runs on both success and failure, so the connection is always released.
            If Cnh IsNot Nothing Then Cnh.Dispose()
        End Try



    End Sub

End Class
