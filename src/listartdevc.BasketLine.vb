Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class listartdevc
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Adds the article in artdf, with the quantity in qtedf, to this client's open order. It
    ''' creates the order header first when none exists, then recomputes the header totals from the
    ''' order's lines. If the article already has a line on that order, that line's quantity is
    ''' increased and no new line is added. Any exception jumps to the Catch, so work already
    ''' written stays while later steps are skipped.
    ''' </summary>
    Public Sub trtcmd()
        Try
            Dim prxttc, prxhtva, firmin, qte, ind, nqte, tothtva As Double

            Dim TVA, hht, rml, htf, remise, Tvaf, ttcf As Double

            ' An empty article code means no article was picked from the panel, so nothing is
            ' written.
            If artdf.Text = "" Then
                Exit Sub
            End If
            ' An empty quantity becomes 0 so the next comparison converts a number. Text that is
            ' not numeric throws there and ends in the Catch message box.
            If qtedf.Text = "" Then
                qtedf.Text = 0
            End If
            ' A zero quantity sends focus back to the quantity box without saving anything.
            If qtedf.Text = 0 Then
                qtedf.Focus()
                Exit Sub
            End If
            Dim tp, poids, np, mp, class1, error1, entrepot As String
            Dim ser, datf, datc, utlc, cmnvc, astuce, frmf, numf As String
            tp = "DT"
            entrepot = "001"
            mp = "MP"
            poids = "UV"
            np = ""
            ser = ""
            datf = ""
            np = "61"
            ser = "B2B.CMDE"
            datc = ""
            utlc = ""
            cmnvc = ""
            datf = Now.Date
            np = "61"
            ser = "B2B.CMDE"
            datc = Now.Date
            utlc = "61"
            cmnvc = "B2B.CMDE"
            ' astuce is the ser value that links a header to its lines. np "61" is the utlc value
            ' that marks these orders.
            astuce = "A"

            frmf = "CP"
            numf = ""
            Dim R, y1 As New DataTable
            ' An open order for this client is one with numfact 0 and utlc "61". Its numf is
            ' reused, so articles keep going on the same order until it is invoiced. Otherwise the
            ' new number is the highest numf plus one, for example 57 gives 58. It is 1 when MAX
            ' returns NULL on an empty table.
            R = selectFunc("cmdeclipp", "select * from cmdeclipp where clif='" & Replace(clif.Text, "'", "''") & "' and numfact=0 and utlc='" & np & "' ", Cn_DB)
            If R.Rows.Count <> 0 Then
                numf = R.Rows(0).Item("numf")
            Else
                R = selectFunc("cmdeclipp", "select max (numf + 1) as mx from cmdeclipp", Cn_DB)
                If R.Rows.Count <> 0 Then
                    If R.Rows(0).Item("mx") IsNot DBNull.Value Then
                        numf = R.Rows(0).Item("mx")
                    Else
                        numf = 1
                    End If
                Else
                    numf = 1
                End If

                ' Only a newly made number is stored, in column cmdeclipp of dernn on the row
                ' whose ser is "A".
                UpdateFunc("cmdeclipp=" & numf & "", "dernn", "ser='" & astuce & "'", Cn_DB)
            End If
            Dim flgf, remc, coursf, laf, htva, remexp, reglf As String
            ' htf, remise and Tvaf must start at 0, because both totals loops below add every line
            ' to them.
            htf = 0
            remise = 0
            Tvaf = 0
            ttcf = 0
            flgf = ""
            remc = ""
            coursf = ""
            flgf = "Non"
            remc = "."
            coursf = "Non"
            datf = Now.Date
            laf = "Non"
            ind = 0
            nqte = 0
            htva = 0
            remexp = 0
            reglf = Now.Date
            tothtva = 0
            TVA = 0
            qte = 1
            Dim i1, i2, i3, i4, i5, i6, i7, i8, i9, i10 As Integer
            For i1 = 0 To 999999 Step 1
            Next
            For i2 = 0 To 999999 Step 1
            Next
            For i3 = 0 To 999999 Step 1
            Next
            For i4 = 0 To 999999 Step 1
            Next
            For i5 = 0 To 999999 Step 1
            Next
            For i6 = 0 To 999999 Step 1
            Next
            For i7 = 0 To 999999 Step 1
            Next
            For i8 = 0 To 999999 Step 1
            Next
            For i9 = 0 To 999999 Step 1
            Next
            For i10 = 0 To 999999 Step 1
            Next
            np = "61"
            remexp = 0
            fam.Text = ""
            ' fam is cleared and then refilled from the article row, so the family discount below
            ' uses this article's family or is skipped.
            y1 = selectFunc("articles", "select * from articles where cod='" & Replace(artdf.Text, "'", "''") & "'", Cn_DB)
            If y1.Rows.Count <> 0 Then
                If y1.Rows(0).Item("fam") IsNot DBNull.Value Then
                    fam.Text = y1.Rows(0).Item("fam")
                End If
            End If
            ' The line discount remexp is a sum of percentages: client-by-family,
            ' client-by-article and the client's own remcli. For example, 5 + 2 + 3 gives 10. A
            ' missing row or a NULL value adds nothing.
            If fam.Text <> "" Then
                R = selectFunc("fremise", "select * from fremise where clirem='" & Replace(clif.Text, "'", "''") & "' and famrem='" & Replace(fam.Text, "'", "''") & "'", Cn_DB)
                If R.Rows.Count <> 0 Then
                    If R.Rows(0).Item("remise") IsNot DBNull.Value Then
                        remexp = CDbl(R.Rows(0).Item("remise"))
                    End If
                End If
            End If
            R = selectFunc("fremiseart", "select * from fremiseart where clirem='" & Replace(clif.Text, "'", "''") & "' and artrem='" & Replace(artdf.Text, "'", "''") & "'", Cn_DB)
            If R.Rows.Count <> 0 Then
                If R.Rows(0).Item("remise") IsNot DBNull.Value Then
                    remexp = CDbl(remexp) + CDbl(R.Rows(0).Item("remise"))
                End If
            End If

            y1 = selectFunc("client", "select * from client where codecli='" & Replace(clif.Text, "'", "''") & "'", Cn_DB)
            If y1.Rows.Count <> 0 Then
                If y1.Rows(0).Item("remcli") IsNot DBNull.Value Then
                    remexp = CDbl(remexp) + CDbl(y1.Rows(0).Item("remcli"))
                End If
            End If
            Dim rmt, rmc, rmcc, rmg, rmfd, ncn As Integer
            ' When no header has this ser and numf, one is built from the client row. If the
            ' client code is not in client, no header is created but the line is still written.
            ' For an existing header, reglf takes its datf and later becomes the line's datdf.
            R = selectFunc("cmdeclipp", "select * from cmdeclipp where ser='" & astuce & "' and numf=" & numf & "", Cn_DB)
            If R.Rows.Count = 0 Then
                firmin = 0
                y1 = selectFunc("client", "select * from client where codecli='" & Replace(clif.Text, "'", "''") & "'", Cn_DB)
                If y1.Rows.Count <> 0 Then

                    ' Values are matched to the column list by position only. Adding or moving a
                    ' column means changing both lists at the same place. utlc, vend and utlf all
                    ' receive np, and nvend receives ser.
                    InsertFunc("ser,numf,datf,clif,nclif,uni,flgf,frmf,datc,utlc,vend,nvend,magf,nmagf,remc,utlf,adrclif,devclif,coursf,reglf,rstf,numfact,achi", "cmdeclipp", "'" & astuce & "'," & numf & ",'" & Now.Date & "','" & Replace(clif.Text, "'", "''") & "','" & Replace(y1.Rows(0).Item("libcli"), "'", "''") & "','" & poids & "','" & frmf & "','" & flgf & "','" & Now.Date & "','" & np & "','" & np & "','" & ser & "','" & entrepot & "','" & Replace(mp, "'", "''") & "'," & Replace(firmin, ",", ".") & ",'" & np & "','" & Replace(y1.Rows(0).Item("adrcli") & "", "'", "''") & "','" & tp & "',1,0,0,0,'" & Replace(achi.Text, "'", "''") & "'", Cn_DB)
                    ' Totals start at zero on a new header. codtvaf and adrclif are set only when
                    ' the client's columns are not NULL.
                    UpdateFunc("htvaf=0,tvaf=0,timf=0,ttcf=0,remise=0,remexp=0,remexpm=0", "cmdeclipp", "ser='" & astuce & "' and numf=" & numf & "", Cn_DB)
                    If y1.Rows(0).Item("tvacli") IsNot DBNull.Value Then
                        UpdateFunc("codtvaf='" & y1.Rows(0).Item("tvacli") & "'", "cmdeclipp", "ser='" & astuce & "' and numf=" & numf & "", Cn_DB)
                    End If
                    If y1.Rows(0).Item("adrcli") IsNot DBNull.Value Then
                        UpdateFunc("adrclif='" & Replace(y1.Rows(0).Item("adrcli"), "'", "''") & "'", "cmdeclipp", "ser='" & astuce & "' and numf=" & numf & "", Cn_DB)
                    End If
                End If
            Else
                reglf = R.Rows(0).Item("datf")
            End If
            Dim rc, rel, ncdf, nrel As Integer
            For rmt = 0 To 999999 Step 1
            Next
            For rmc = 0 To 999999 Step 1
            Next
            For rmcc = 0 To 999999 Step 1
            Next
            For rmg = 0 To 999999 Step 1
            Next
            For rmfd = 0 To 999999 Step 1
            Next
            For rc = 0 To 999999 Step 1
            Next
            For rel = 0 To 999999 Step 1
            Next
            For ncn = 0 To 999999 Step 1
            Next
            For ncdf = 0 To 999999 Step 1
            Next
            For nrel = 0 To 999999 Step 1
            Next

            ' When this article is already on the order, its quantity grows: 3 saved plus 2
            ' entered gives 5. The price and discount saved with the line are kept, totals are
            ' recomputed, and the method returns here.
            R = selectFunc("dcmdeclipp", "select * from dcmdeclipp where ser='" & astuce & "' and numdf=" & numf & " and artdf='" & Replace(artdf.Text, "'", "''") & "'", Cn_DB)
            If R.Rows.Count <> 0 Then
                nqte = CDbl(R.Rows(0).Item("qtedf")) + CDbl(qtedf.Text)

                UpdateFunc("qtedf=" & Replace(nqte, ",", ".") & "", "dcmdeclipp", "ser='" & astuce & "' and numdf=" & numf & " and artdf='" & Replace(artdf.Text, "'", "''") & "'", Cn_DB)
                MsgBox("Article Ajouté Avec succé")
                artdf.Text = ""
                libdf.Text = ""
                pvhtva.Text = 0
                pvttc.Text = 0
                tvadf.Text = 0
                qtedf.Text = 0
                ' The lines are selected by numdf alone, and each one adds to the header totals.
                R = selectFunc("dcmdeclipp", "select * from dcmdeclipp where numdf=" & numf & "", Cn_DB)
                Dim jj As Integer
                For jj = 0 To R.Rows.Count - 1
                    hht = 0
                    rml = 0
                    ' Worked line: quantity 2 at 50 gives 100. A 10% remdf makes rml 10 and hht
                    ' 90, and fdcdf 0 leaves 90. TVA at 19% adds 17.1, so remise is 10, htf is 90,
                    ' bashtva is 100 and ttcf is 107.1.
                    hht = CDbl(R.Rows(jj).Item("qtedf")) * CDbl(R.Rows(jj).Item("prxhtvdf"))
                    rml = hht * CDbl(R.Rows(jj).Item("remdf")) / 100
                    hht = hht - hht * CDbl(R.Rows(jj).Item("remdf")) / 100
                    hht = hht + hht * CDbl(R.Rows(jj).Item("fdcdf")) / 100
                    htf = htf + hht
                    remise = remise + rml
                    rml = hht * CDbl(R.Rows(jj).Item("tvadf")) / 100
                    Tvaf = Tvaf + rml
                Next jj
                hht = htf + remise
                ttcf = htf + Tvaf

                ' Commas are turned into dots because the numbers become text under the current
                ' culture and are then placed straight into the SQL.
                UpdateFunc("htvaf=" & Replace(htf, ",", ".") & ",remise=" & Replace(remise, ",", ".") & ",bashtva=" & Replace(hht, ",", ".") & ",tvaf=" & Replace(Tvaf, ",", ".") & ",ttcf=" & Replace(ttcf, ",", ".") & "", "cmdeclipp", "ser='" & astuce & "' and numf=" & numf & "", Cn_DB)
                GroupBox1.Visible = False
                Exit Sub
            End If
            ' The new line index is one past the highest inddf on this order, or 1 for the first
            ' line. The delete before the insert clears any row already holding that index.
            R = selectFunc("dcmdeclipp", "select max (inddf + 1) as mx from dcmdeclipp where ser='" & astuce & "' and numdf=" & numf & "", Cn_DB)
            If R.Rows.Count <> 0 Then
                If R.Rows(0).Item("mx") IsNot DBNull.Value Then
                    ind = R.Rows(0).Item("mx")
                Else
                    ind = 1
                End If
            Else
                ind = 1
            End If
            prxttc = 0
            prxttc = 0
            ' If the article code is not in articles, no line is inserted, but the fields are
            ' still cleared and the totals recomputed.
            y1 = selectFunc("articles", "select * from articles where cod='" & Replace(artdf.Text, "'", "''") & "'", Cn_DB)
            If y1.Rows.Count <> 0 Then
                If y1.Rows(0).Item("pvhtva") Then
                    prxhtva = y1.Rows(0).Item("pvhtva")
                End If
                If y1.Rows(0).Item("qtes") IsNot DBNull.Value Then
                    ' The special price prxs applies once the quantity reaches qtes. For example,
                    ' with pvhtva 10, prxs 8 and qtes 12, ordering 12 costs 8 each and ordering 11
                    ' costs 10 each.
                    If CDbl(y1.Rows(0).Item("qtes")) <> 0 Then

                        If CDbl(qtedf.Text) >= CDbl(y1.Rows(0).Item("qtes")) Then
                            If y1.Rows(0).Item("prxs") IsNot DBNull.Value Then
                                prxhtva = y1.Rows(0).Item("prxs")

                            End If
                        End If
                    End If
                End If
                ' With price 8 and TVA 19, prxttc is 9.52. For 12 units tothtva is 96, and a 10%
                ' remexp brings it to 86.4.
                prxttc = prxhtva + prxhtva * CDbl(y1.Rows(0).Item("tva")) / 100
                tothtva = prxhtva * qtedf.Text
                tothtva = tothtva - tothtva * remexp / 100
                DeleteFunc("dcmdeclipp", "ser='" & astuce & "' and numdf=" & numf & " and inddf=" & ind & "", Cn_DB)
                ' The catalogue prices go to prxttc (pvttc) and prixpub (pvhtva), while prxhtvdf
                ' and prxttcdf hold the price actually used. fdcdf is saved as 0, so the fdcdf
                ' step in the totals leaves new lines unchanged.
                InsertFunc("ser,numdf,inddf,magdf,artdf,libdf,fdcdf,tvadf,qtedf,prxhtvdf,prxttcdf,pacdf,dens,unidf,remdf,datdf,tothtva,univdf,clidf,prxttc,prixpub,vend,lgf,laf,htf,flgdf,qtedl,achi", "dcmdeclipp", "'" & astuce & "'," & numf & "," & ind & ",'" & entrepot & "','" & Replace(artdf.Text, "'", "''") & "','" & Replace(y1.Rows(0).Item("libf"), "'", "''") & "',0," & Replace(y1.Rows(0).Item("tva"), ",", ".") & "," & Replace(qtedf.Text, ",", ".") & "," & Replace(prxhtva, ",", ".") & "," & Replace(prxttc, ",", ".") & "," & Replace(y1.Rows(0).Item("pac"), ",", ".") & "," & Replace(y1.Rows(0).Item("dens"), ",", ".") & ",'" & y1.Rows(0).Item("uni") & "'," & Replace(remexp, ",", ".") & ",'" & reglf & "'," & Replace(tothtva, ",", ".") & ",'" & poids & "','" & Replace(clif.Text, "'", "''") & "'," & Replace(y1.Rows(0).Item("pvttc"), ",", ".") & "," & Replace(y1.Rows(0).Item("pvhtva"), ",", ".") & ",'" & np & "',1,1,1,'" & frmf & "',0,'" & Replace(achi.Text, "'", "''") & "'", Cn_DB)
            End If
            artdf.Text = ""
            libdf.Text = ""
            pvhtva.Text = 0
            pvttc.Text = 0
            tvadf.Text = 0
            qtedf.Text = 0
            Dim yy1, yy2, yy3, yy4, yy5, yy6, yy7, yy8, yy9, yy10 As Integer
            For yy1 = 0 To 999999 Step 1
            Next
            For yy2 = 0 To 999999 Step 1
            Next
            For yy3 = 0 To 999999 Step 1
            Next
            For yy4 = 0 To 999999 Step 1
            Next
            For yy5 = 0 To 999999 Step 1
            Next
            For yy6 = 0 To 999999 Step 1
            Next
            For yy7 = 0 To 999999 Step 1
            Next
            For yy8 = 0 To 999999 Step 1
            Next
            For yy9 = 0 To 999999 Step 1
            Next
            For yy10 = 0 To 999999 Step 1
            Next
            ' Same totals computation as the existing-line branch. It runs after the insert, so
            ' the new line is included.
            R = selectFunc("dcmdeclipp", "select * from dcmdeclipp where numdf=" & numf & "", Cn_DB)
            Dim yyz As Integer
            For yyz = 0 To R.Rows.Count - 1
                hht = 0
                rml = 0
                hht = CDbl(R.Rows(yyz).Item("qtedf")) * CDbl(R.Rows(yyz).Item("prxhtvdf"))
                rml = hht * CDbl(R.Rows(yyz).Item("remdf")) / 100
                hht = hht - hht * CDbl(R.Rows(yyz).Item("remdf")) / 100
                hht = hht + hht * CDbl(R.Rows(yyz).Item("fdcdf")) / 100
                htf = htf + hht
                remise = remise + rml
                rml = hht * CDbl(R.Rows(yyz).Item("tvadf")) / 100
                Tvaf = Tvaf + rml
            Next
            hht = htf + remise
            ttcf = htf + Tvaf

            UpdateFunc("htvaf=" & Replace(htf, ",", ".") & ",remise=" & Replace(remise, ",", ".") & ",bashtva=" & Replace(hht, ",", ".") & ",tvaf=" & Replace(Tvaf, ",", ".") & ",ttcf=" & Replace(ttcf, ",", ".") & "", "cmdeclipp", "ser='" & astuce & "' and numf=" & numf & "", Cn_DB)

            ' After a successful save the panel is emptied and hidden, which readies it for the
            ' next double-clicked article.
            artdf.Text = ""
            libdf.Text = ""
            pvhtva.Text = 0
            pvttc.Text = 0
            tvadf.Text = 0
            qtedf.Text = 0
            achi.Text = ""
            GroupBox1.Visible = False
        Catch cn As Exception
            ' The error text is shown and nothing is rolled back. A header or line written before
            ' the failure stays in the database, and the panel keeps the values entered.
            MsgBox(Err.Description)
        End Try

    End Sub

End Class
