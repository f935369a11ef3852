' Splits the text typed in txtr into up to three space-separated words and searches the articles
' flagged b2B='Oui' for entries whose code or label contains every word. It also searches the
' equivalent codes held in artref. Each word is wrapped in % wildcards and passed as a SQL
' parameter, and the query is picked by how many words were found. Matching rows replace the
' contents of the form-level table dtfournisseur, with an image flag in column 0 and an
' availability label in column 9. A wait form is shown during the search and closed at the end or
' when an error is caught; initgrid is called before the query runs.
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSplashScreen
Imports WindowsApplication1.WAIT
Partial Public Class listartdev
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reads txtr, fills lb1, lb2 and lb3 with the first three words, queries the gestcomar
    ''' database, and rebuilds dtfournisseur from the reader, one DataRow per result.
    ''' </summary>
    Public Sub affart()
        Try

            Dim dttp As DataTable
            Dim LGR As Double = 0

            Dim sldeb As String

            sldeb = txtr.Text
            Dim test As String
            Dim i As Double

            lb1.Text = ""
            lb2.Text = ""

            lb3.Text = ""

            ' LGR bounds all three scanning loops, which share the cursor i. Each Do...Loop Until
            ' body runs at least once, but Mid past the end returns an empty string, so nothing is
            ' appended.
            LGR = Len(sldeb)

            ' The first character is copied without checking for a space, so scanning starts at
            ' position 2. Example "ab cd ef": lb1 gets "ab" and i stops at 4, lb2 gets "cd" and i
            ' stops at 7, and lb3 gets "ef". Any text after a third space is ignored.
            lb1.Text = Mid(sldeb, 1, 1)
            i = 2


            Do
                If Mid(sldeb, i, 1) = " " Then
                    i = i + 1
                    Exit Do
                Else
                    lb1.Text = lb1.Text & Mid(sldeb, i, 1)
                End If

                i = i + 1

            Loop Until i > LGR

            ' A double space leaves lb2 empty. For "ab  cd", lb2 is "" and lb3 is "cd", so the
            ' three-word branch runs with @p2 = "%%", which matches any value.
            Do
                If Mid(sldeb, i, 1) = " " Then
                    i = i + 1
                    Exit Do
                Else
                    lb2.Text = lb2.Text & Mid(sldeb, i, 1)
                End If

                i = i + 1

            Loop Until i > LGR

            Do
                If Mid(sldeb, i, 1) = " " Then
                    Exit Do
                Else
                    lb3.Text = lb3.Text & Mid(sldeb, i, 1)
                End If

                i = i + 1


            Loop Until i > LGR

            test = "Oui"

            SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)


            ' base1 holds the "gestcomar" connection string from the application configuration
            ' file.
            base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString
            ' The Using block closes the connection when the search ends, including when an
            ' exception jumps to the Catch.
            Using con As New SqlConnection(base1)
            con.Open()




            dttp = New DataTable

            Call initgrid()

            ' The branch is chosen from the last non-empty word. Example: "vis 6 inox" uses three
            ' LIKE parameters, "vis 6" uses two, and "vis" uses one. An empty txtr leaves lb1 as
            ' "" and then "%%", which lists every B2B article.
            If lb3.Text <> "" Then
                lb3.Text = "%" & lb3.Text & "%"
                lb2.Text = "%" & lb2.Text & "%"
                lb1.Text = "%" & lb1.Text & "%"

                ' The first half matches when the article code contains all the words, or when
                ' libf contains all of them. The second half matches artref.codeq and joins back
                ' to articles, so column 1 holds the equivalent code instead of codefour. UNION
                ' ALL keeps duplicates, so an article matched by both halves appears twice.
                ' Columns by position: 0 code, 1 second code, 2 family name, 3 libf, 4 tva, 5 and
                ' 6 prices rounded to 3 decimals, 7 qtes, 8 image, 10 stk+stkmag, and 9, 11 and 12
                ' blank literals.
                Dim selectfr As String = "select cod as codg ,codefour,(select top 1 nomfamille from famille where articles.fam=famille.codefamille),libf,tva,cast (pvhtva as numeric (20,3)),cast (prxs as numeric (20,3)), qtes,img=(SELECT [img] FROM artimag WHERE articles.[cod] = artimag.[cod]),' ',(stk + stkmag),' ',' ' FROM articles where  (articles.b2B='Oui') and ((articles.cod like @p1 and articles.cod like @p2 and articles.cod like @p3) or  (libf like @p1 and libf like @p2  and libf like @p3))  UNION ALL select artref.cod as codg,artref.codeq,(select top 1 nomfamille from famille where articles.fam=famille.codefamille), articles.libf,articles.tva,cast (articles.pvhtva as numeric (20,3)),cast (articles.prxs as numeric (20,3)), qtes,img=(SELECT [img] FROM artimag WHERE articles.[cod] = artimag.[cod]),' ',(articles.stk + articles.stkmag),' ',' ' from artref inner join articles on (artref.cod=articles.cod) where  (articles.b2B='Oui') and (artref.codeq like @p1 and artref.codeq like @p2  and artref.codeq like @p3) order by codg"

                Dim Redfr As New SqlCommand(selectfr, con)
                Redfr.Parameters.AddWithValue("@p1", lb1.Text)
                Redfr.Parameters.AddWithValue("@p2", lb2.Text)
                Redfr.Parameters.AddWithValue("@p3", lb3.Text)
                Redfr.ExecuteNonQuery()
                Dim brfr As SqlDataReader
                brfr = Redfr.ExecuteReader

                ' The rows are cleared so each search replaces the previous results rather than
                ' adding to them.
                dtfournisseur.Rows.Clear()
                SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                Dim qteres1 As Integer = 0
                Do While brfr.Read

                    Dim rw As DataRow

                    rw = dtfournisseur.NewRow

                    ' Column 0 is True only when the image column is non-null and its string form
                    ' is not empty; otherwise it is False.
                    If Not IsDBNull(brfr.GetValue(8)) Then

                        If brfr.GetValue(8).ToString <> "" Then
                            rw(0) = True

                        Else
                            rw(0) = False

                        End If

                    Else
                        rw(0) = False

                    End If

                    ' Reader columns 0 to 7 map one place to the right, to row columns 1 to 8. The
                    ' image and the first blank literal are not copied.
                    rw(1) = brfr.GetValue(0)
                    rw(2) = brfr.GetValue(1)
                    rw(3) = brfr.GetValue(2)
                    rw(4) = brfr.GetValue(3)
                    rw(5) = brfr.GetValue(4)
                    rw(6) = brfr.GetValue(5)
                    rw(7) = brfr.GetValue(6)
                    rw(8) = brfr.GetValue(7)
                    rw(9) = brfr.GetValue(10)
                    ' Assigning the stock sum to an Integer converts it. Example: 0.4 becomes 0
                    ' and shows "N.D", while 2.6 becomes 3 and shows "Disp". A NULL stock sum
                    ' raises a cast exception, which ends the search through the Catch.
                    qteres1 = brfr.GetValue(10)

                    If qteres1 > 0 Then
                        rw(9) = "Disp"

                    Else
                        rw(9) = "N.D"
                    End If

                    ' Row columns 10 and 11 receive the blank literals from the query's last two
                    ' columns.
                    rw(10) = brfr.GetValue(11)
                    rw(11) = brfr.GetValue(12)


                    dtfournisseur.Rows.Add(rw)


                Loop
                SplashScreenManager.CloseForm(False)
                ' The reader is closed before the command is disposed. The connection stays open
                ' until the Using block ends.
                brfr.Close()
                Redfr.Dispose()
            Else

                ' This is the two-word case: lb3 is empty, so only @p1 and @p2 are bound and the
                ' query has no third LIKE.
                If lb2.Text <> "" Then
                    lb2.Text = "%" & lb2.Text & "%"
                    lb1.Text = "%" & lb1.Text & "%"

                    Dim selectfr As String = "select cod as codg ,codefour,(select top 1 nomfamille from famille where articles.fam=famille.codefamille),libf,tva,cast (pvhtva as numeric (20,3)),cast (prxs as numeric (20,3)), qtes,img=(SELECT [img] FROM artimag WHERE articles.[cod] = artimag.[cod]),' ',(stk + stkmag),' ',' ' FROM articles where  (articles.b2B='Oui') and ((articles.cod like @p1 and articles.cod like @p2) or  (libf like @p1 and libf like @p2))  UNION ALL select artref.cod as codg,artref.codeq,(select top 1 nomfamille from famille where articles.fam=famille.codefamille), articles.libf,articles.tva,cast (articles.pvhtva as numeric (20,3)),cast (articles.prxs as numeric (20,3)), qtes,img=(SELECT [img] FROM artimag WHERE articles.[cod] = artimag.[cod]),' ',(articles.stk + articles.stkmag),' ',' ' from artref inner join articles on (artref.cod=articles.cod) where  (articles.b2B='Oui') and (artref.codeq like @p1 and artref.codeq like @p2) order by codg"

                    Dim Redfr As New SqlCommand(selectfr, con)
                    Redfr.Parameters.AddWithValue("@p1", lb1.Text)
                    Redfr.Parameters.AddWithValue("@p2", lb2.Text)
                    Redfr.ExecuteNonQuery()
                    Dim brfr As SqlDataReader
                    brfr = Redfr.ExecuteReader

                    ' This branch has no CloseForm of its own and relies on the call made after
                    ' the Using block.
                    dtfournisseur.Rows.Clear()
                    SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                    Dim qteres1 As Integer = 0
                    Do While brfr.Read

                        Dim rw As DataRow

                        rw = dtfournisseur.NewRow


                        If Not IsDBNull(brfr.GetValue(8)) Then

                            If brfr.GetValue(8).ToString <> "" Then
                                rw(0) = True

                            Else
                                rw(0) = False

                            End If

                        Else
                            rw(0) = False

                        End If

                        rw(1) = brfr.GetValue(0)
                        rw(2) = brfr.GetValue(1)
                        rw(3) = brfr.GetValue(2)
                        rw(4) = brfr.GetValue(3)
                        rw(5) = brfr.GetValue(4)
                        rw(6) = brfr.GetValue(5)
                        rw(7) = brfr.GetValue(6)
                        rw(8) = brfr.GetValue(7)
                        rw(9) = brfr.GetValue(10)
                        qteres1 = brfr.GetValue(10)

                        If qteres1 > 0 Then
                            rw(9) = "Disp"

                        Else
                            rw(9) = "N.D"
                        End If

                        rw(10) = brfr.GetValue(11)
                        rw(11) = brfr.GetValue(12)

                        dtfournisseur.Rows.Add(rw)


                    Loop
                    brfr.Close()
                    Redfr.Dispose()
                Else
                    ' This is the one-word case: every filter uses only @p1, the pattern built
                    ' from lb1.
                    lb1.Text = "%" & lb1.Text & "%"


                    Dim selectfr As String = "select cod as codg ,codefour,(select top 1 nomfamille from famille where articles.fam=famille.codefamille),libf,tva,cast (pvhtva as numeric (20,3)),cast (prxs as numeric (20,3)), qtes,img=(SELECT [img] FROM artimag WHERE articles.[cod] = artimag.[cod]),' ',(stk + stkmag),' ',' ' FROM articles where  (articles.b2B='Oui') and ((articles.cod like @p1) or  (libf like @p1))  UNION ALL select artref.cod as codg,artref.codeq,(select top 1 nomfamille from famille where articles.fam=famille.codefamille), articles.libf,articles.tva,cast (articles.pvhtva as numeric (20,3)),cast (articles.prxs as numeric (20,3)), qtes,img=(SELECT [img] FROM artimag WHERE articles.[cod] = artimag.[cod]),' ',(articles.stk + articles.stkmag),' ',' ' from artref inner join articles on (artref.cod=articles.cod) where  (articles.b2B='Oui') and (artref.codeq like @p1) order by codg"

                    Dim Redfr As New SqlCommand(selectfr, con)
                    Redfr.Parameters.AddWithValue("@p1", lb1.Text)
                    Redfr.ExecuteNonQuery()
                    Dim brfr As SqlDataReader
                    brfr = Redfr.ExecuteReader

                    dtfournisseur.Rows.Clear()
                    SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                    Dim qteres1 As Integer = 0
                    Do While brfr.Read

                        Dim rw As DataRow

                        rw = dtfournisseur.NewRow

                        If Not IsDBNull(brfr.GetValue(8)) Then

                            If brfr.GetValue(8).ToString <> "" Then
                                rw(0) = True

                            Else
                                rw(0) = False

                            End If

                        Else
                            rw(0) = False

                        End If

                        rw(1) = brfr.GetValue(0)
                        rw(2) = brfr.GetValue(1)
                        rw(3) = brfr.GetValue(2)
                        rw(4) = brfr.GetValue(3)
                        rw(5) = brfr.GetValue(4)
                        rw(6) = brfr.GetValue(5)
                        rw(7) = brfr.GetValue(6)
                        rw(8) = brfr.GetValue(7)
                        rw(9) = brfr.GetValue(10)
                        qteres1 = brfr.GetValue(10)

                        If qteres1 > 0 Then
                            rw(9) = "Disp"

                        Else
                            rw(9) = "N.D"
                        End If

                        rw(10) = brfr.GetValue(11)
                        rw(11) = brfr.GetValue(12)

                        dtfournisseur.Rows.Add(rw)


                    Loop
                    brfr.Close()
                    Redfr.Dispose()
                End If
            End If
            End Using


            ' The wait form is closed here for the two-word and one-word branches; the three-word
            ' branch has already closed it inside its own block.
            SplashScreenManager.CloseForm(False)
        Catch ex As Exception

            ' The wait form is closed before the message box so the error is not hidden behind it.
            ' Err.Description carries the caught exception's message.
            SplashScreenManager.CloseForm(False)
            MsgBox(Err.Description)


        End Try
    End Sub

End Class
