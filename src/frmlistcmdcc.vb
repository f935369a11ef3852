' Lists the pending order lines for the customer code in clif and lets the user edit or delete
' them, then converts them into a numbered customer order. Pending lines are dcmdeclipp rows whose
' cmdeclipp header has numfact=0 and utlc "61". The Load handler and aff1 both rebuild
' dtfournisseur through initgrid and fill it with the same nine-column query. Load also sums
' quantity, HT and TTC into tqte, thtva and tttc. Double-clicking a row fills artdf and numf,
' which Button4 (quantity update) and Button1 (delete) then use as the key. Button5 writes
' cmdecli/dcmdecli rows, stamps the pending header with the new number and closes the form.
Imports DevExpress.XtraSplashScreen

Public Class frmlistcmdcc


    ''' <summary>
    ''' Connection string named "gestcomar", read again in Load and in aff1 before each use.
    ''' </summary>
    Dim base1 As String
    ''' <summary>
    ''' Table bound to gcFournisseur; initgrid replaces it with a new instance each time, so code
    ''' must not keep an older reference.
    ''' </summary>
    Dim dtfournisseur As New DataTable
    ''' <summary>
    ''' Columns are added in the same order as the nine fields of the grid query, because the fill
    ''' loops copy by index 0 to 8. Widths are set by index after binding, and the ninth column " "
    ''' keeps its default width.
    ''' </summary>
    Public Sub initgrid()
        dtfournisseur = New DataTable
        dtfournisseur.Columns.Add("Référence").ReadOnly = True
        dtfournisseur.Columns.Add("Désignation").ReadOnly = True
        dtfournisseur.Columns.Add("Numero").ReadOnly = True
        ' Date stays a string column; it receives dd/mm/yyyy text produced by SQL convert style
        ' 103. Quantité and Prix Hors TVA are Decimal and are the only columns besides Date not
        ' marked ReadOnly.
        dtfournisseur.Columns.Add("Date")
        dtfournisseur.Columns.Add("Quantité", GetType(Decimal))
        dtfournisseur.Columns.Add("Prix Hors TVA", GetType(Decimal))
        dtfournisseur.Columns.Add("Select").ReadOnly = True
        dtfournisseur.Columns.Add("Dossier").ReadOnly = True
        dtfournisseur.Columns.Add(" ").ReadOnly = True
        gcFournisseur.DataSource = dtfournisseur

        gvFournisseur.Columns(0).Width = 120
        gvFournisseur.Columns(1).Width = 320
        gvFournisseur.Columns(2).Width = 110
        gvFournisseur.Columns(3).Width = 110
        gvFournisseur.Columns(4).Width = 110
        gvFournisseur.Columns(5).Width = 110
        gvFournisseur.Columns(6).Width = 110
        gvFournisseur.Columns(7).Width = 110
    End Sub

    ''' <summary>
    ''' Maximizes the form, hides the edit box, recomputes the three totals from the database, then
    ''' fills the grid. Button4 calls it directly to refresh after a quantity change.
    ''' </summary>
    Private Sub frmlistcmdcc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString
        GroupBox1.Visible = False

        initgrid()
        dtfournisseur.Rows.Clear()
        Dim con As New SqlClient.SqlConnection(base1)


        con.Open()
        Dim comm As SqlClient.SqlCommand
        Dim Lectcrs As SqlClient.SqlDataReader
        Dim utl As String
        Dim prf, [rem] As Double
        ' Fixed value matched against cmdeclipp.utlc in both the totals query and the grid query.
        utl = "61"
        Dim tblcmclipp, dtblcmclip As DataTable
        tblcmclipp = New DataTable
        dtblcmclip = New DataTable
        ' The text boxes themselves act as running sums, so they must start at 0 before the loops
        ' add to them.
        tqte.Text = 0
        thtva.Text = 0
        tttc.Text = 0

        Dim pomtot As Double = 0
        ' numfact=0 selects headers not yet converted into an order; quotes in the customer code
        ' are doubled for the SQL literal.
        tblcmclipp = selectFunc("cmdeclipp", "select * from cmdeclipp where clif='" & Replace(clif.Text, "'", "''") & "' and numfact=0 and utlc='" & utl & "'", Cn_DB)
        For j = 0 To tblcmclipp.Rows.Count - 1

            ' Each header's numf is the numdf key of its lines.
            dtblcmclip = selectFunc("dcmdeclipp", "select * from dcmdeclipp where numdf=" & tblcmclipp.Rows(j)("numf") & "", Cn_DB)

            For k = 0 To dtblcmclip.Rows.Count - 1
                prf = 0
                [rem] = 0
                ' A null quantity is left out of the quantity total and counts as 0 in the amount
                ' below.
                If Not dtblcmclip.Rows(k)("qtedf") Is DBNull.Value Then
                    tqte.Text = CDbl(tqte.Text) + CDbl(dtblcmclip.Rows(k)("qtedf"))
                End If

                ' CBool is True for any nonzero price, so a zero price leaves prf at 0; the
                ' discount test below works the same way.
                If CBool(dtblcmclip.Rows(k)("prxhtvdf")) = True Then
                    prf = dtblcmclip.Rows(k)("prxhtvdf")
                End If
                If CBool(dtblcmclip.Rows(k)("remdf")) = True Then
                    [rem] = dtblcmclip.Rows(k)("remdf")
                End If
                ' Net line HT = price less discount percent, times quantity. For example, price
                ' 10, discount 5 and quantity 3 give (10 - 0.5) × 3 = 28.5; the text in thtva is
                ' converted to a number, added and reformatted to three decimals.
                prf = prf - prf * [rem] / 100
                prf = prf * CDbl(If(IsDBNull(dtblcmclip.Rows(k)("qtedf")), 0, dtblcmclip.Rows(k)("qtedf")))
                thtva.Text = Format(thtva.Text + prf, "0.000")
                ' [rem] is reused to hold the line's VAT: 28.5 at tvadf 19 gives 5.415, added to
                ' pomtot.
                [rem] = prf * CDbl(dtblcmclip.Rows(k)("tvadf")) / 100
                pomtot = Format(pomtot + [rem], "0.000")

            Next
        Next
        ' TTC is total HT plus accumulated VAT, e.g. 28.5 + 5.415 = 33.915.
        tttc.Text = Format(thtva.Text + pomtot, "0.000")

        ' Nine output fields map to the grid columns: code, label, pending number, date as
        ' dd/mm/yyyy, quantity cast to a whole number, price to three decimals, constant 'Oui',
        ' achi, and a blank. Newest dates come first.
        Dim sql As String = ("SELECT dcmdeclipp.artdf,dcmdeclipp.libdf,dcmdeclipp.numdf,convert(varchar,dcmdeclipp.datdf,103),cast (dcmdeclipp.qtedf as numeric (10,0)),cast (dcmdeclipp.prxhtvdf as numeric (10,3)),'Oui',dcmdeclipp.achi ,' ' from dcmdeclipp inner join cmdeclipp on (dcmdeclipp.numdf=cmdeclipp.numf) where dcmdeclipp.clidf=@clif and cmdeclipp.numfact=0 and cmdeclipp.utlc='" & utl & "' order by datdf desc")
        comm = New SqlClient.SqlCommand(sql, con)
        comm.Parameters.AddWithValue("@clif", clif.Text)
        comm.ExecuteNonQuery()
        Lectcrs = comm.ExecuteReader

        dtfournisseur.Rows.Clear()

        ' The wait form covers only the row copy; it is closed after the loop, before the reader
        ' and connection are released.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        While Lectcrs.Read
            Dim ligne As DataRow = dtfournisseur.NewRow
            ' Values are copied by position, so the select list and the column order in initgrid
            ' must stay aligned.
            ligne(0) = Lectcrs.GetValue(0)
            ligne(1) = Lectcrs.GetValue(1)
            ligne(2) = Lectcrs.GetValue(2)
            ligne(3) = Lectcrs.GetValue(3)
            ligne(4) = Lectcrs.GetValue(4)
            ligne(5) = Lectcrs.GetValue(5)
            ligne(6) = Lectcrs.GetValue(6)
            ligne(7) = Lectcrs.GetValue(7)
            ligne(8) = Lectcrs.GetValue(8)
            dtfournisseur.Rows.Add(ligne)
        End While

        SplashScreenManager.CloseForm(False)
        Lectcrs.Close()
        comm.Dispose()
        con.Close()
    End Sub
    ''' <summary>
    ''' Converts all pending lines of the customer into one new cmdecli order with repriced dcmdecli
    ''' lines. It then writes the header totals, stamps the pending header with the new number,
    ''' sends the mail and closes the form.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        Try
            ' 4 + 32 is Yes/No buttons with the question icon; answering No leaves the database
            ' untouched.
            If MsgBox("Etes.vous sur de confirmez cette commande", 4 + 32) = vbNo Then
                Exit Sub
            End If


            Dim tqtef, thtvaf, tttccf, prxhtvf, remisef As Double
            Dim prxttcf, remisf, prf, prttc, tothtva, tvaf, cours, ind, nbr As Double
            Dim tblcmdeclip, tblcmdeclipp, tblclipp, dtblcmdeclip As DataTable
            Dim achif, traf, magf, vendf, remf, utlf, devclif, reglc, utlc, ndossierf, datcf, datef, coursf, flgtrf, tvacli, flgf, regll As String
            Dim frmf, unif As String
            Dim rstf, seriauto, flg As String
            Dim ndf, numfactf As String
            Dim i As Double
            tblcmdeclipp = New DataTable
            tblcmdeclip = New DataTable
            tblclipp = New DataTable
            dtblcmdeclip = New DataTable
            regll = "Oui"
            magf = "DT"
            traf = "001"
            Dim reg As String = "MP"
            Dim univf As String = "UV"
            utlc = ""
            ndossierf = ""
            datcf = ""
            ' Now is stored as a string in the current culture's format and later written as text
            ' into datc.
            datcf = Now
            utlc = "61"
            ndossierf = "B2B.CMDE"
            unif = ""
            reglc = ""
            coursf = ""
            utlf = "61"
            vendf = "B2B.CMDE"
            ' select * over the join gives each row both line fields (artdf, qtedf, achi) and
            ' header fields, filtered here on cmdeclipp.utlf.
            tblcmdeclipp = selectFunc("dcmdeclipp", "select * from dcmdeclipp inner join cmdeclipp on (dcmdeclipp.numdf=cmdeclipp.numf) where clidf='" & Replace(clif.Text, "'", "''") & "'   and cmdeclipp.numfact=0 and cmdeclipp.utlf='" & utlf & "'", Cn_DB)
            ' Stops before any number is allocated when nothing is pending.
            If tblcmdeclipp.Rows.Count = 0 Then
                MsgBox("Pas D'Articles à Confirmez, vérifiez")
                Exit Sub
            End If
            ' nbr is the last row index; the Do loop runs rows 0 to nbr, and its first pass is
            ' reached only with at least one row.
            nbr = tblcmdeclipp.Rows.Count - 1
            i = 0
            ' ndf is the pending number of the first row; only that header is stamped with the new
            ' order number at the end.
            ndf = tblcmdeclipp.Rows(i)("numdf")
            ' The new number is the highest cmdecli.numf plus one, e.g. 120 gives 121; a null
            ' maximum (empty table) gives 1.
            tblcmdeclip = selectFunc("cmdecli", "select max (numf + 1) as mx from cmdecli", Cn_DB)
            If tblcmdeclip.Rows.Count <> 0 Then
                If Not tblcmdeclip.Rows(0)("mx") Is DBNull.Value Then
                    numfactf = tblcmdeclip.Rows(0)("mx")
                Else
                    numfactf = CStr(1)
                End If
            Else
                tblcmdeclip = selectFunc("dernn", "select max (cmdecli + 1) as mx from dernn", Cn_DB)
                If tblcmdeclip.Rows.Count <> 0 Then
                    If Not tblcmdeclip.Rows(0)("mx") Is DBNull.Value Then
                        numfactf = tblcmdeclip.Rows(0)("mx")
                    Else
                        numfactf = CStr(1)
                    End If
                Else
                    numfactf = CStr(1)
                End If
            End If
            ' Records the number just taken in the cmdecli column of dernn.
            UpdateFunc("cmdecli=" & numfactf & "", "dernn", "", Cn_DB)
            tqtef = 0
            remisef = 0
            thtvaf = 0
            tttccf = 0
            frmf = ""
            seriauto = ""
            rstf = ""
            frmf = "Non"
            seriauto = "."
            rstf = "Non"
            flgtrf = "CC"
            flgf = "Non"
            ' ser "A" together with numfactf is the key used for the header and its lines in every
            ' later update and delete.
            flg = "A"
            ind = 0
            remisf = 0
            tvacli = CStr(0)
            remf = CStr(0)
            datef = Now.Date
            tothtva = 0
            tvaf = 0
            cours = 1
            utlc = "61"
            ndossierf = "B2B.CMDE"
            devclif = CStr(0)
            achif = ""
            ' Without a client row no header is inserted, but the loop below still writes the
            ' lines.
            tblcmdeclip = selectFunc("client", "select * from client where codecli='" & Replace(clif.Text, "'", "''") & "'", Cn_DB)
            If tblcmdeclip.Rows.Count <> 0 Then
                devclif = CStr(0)
                ' remcli becomes a customer-wide discount percent that step 256 adds to every
                ' line's discount.
                If Not tblcmdeclip.Rows(0)("remcli") Is DBNull.Value Then
                    devclif = CStr(CDbl(tblcmdeclip.Rows(0)("remcli")))
                End If
                ' Inserts the header with fixed values, the client's name, its discount with
                ' decimal comma turned into a dot, and the achi of the first pending row.
                InsertFunc("ser,numf,datf,clif,nclif,uni,flgf,frmf,datc,utlc,vend,nvend,magf,nmagf,remc,utlf,devclif,coursf,reglf,rstf,numfact,achi", "cmdecli", "'" & flg & "'," & numfactf & ",'" & Now.Date & "','" & Replace(clif.Text, "'", "''") & "','" & Replace(tblcmdeclip.Rows(0)("libcli"), "'", "''") & "','" & univf & "','" & flgtrf & "','" & frmf & "','" & datcf & "','" & utlc & "','" & utlc & "','" & ndossierf & "','" & traf & "','" & Replace(reg, "'", "''") & "'," & Replace(devclif, ",", ".") & ",'" & utlc & "','" & magf & "',1,0,0,0,'" & Replace(Convert.ToString(tblcmdeclipp.Rows(i)("achi")), "'", "''") & "'", Cn_DB)
                If Not tblcmdeclipp.Rows(i)("achi") Is DBNull.Value Then
                    achif = tblcmdeclipp.Rows(i)("achi")
                End If
                ' Totals start at zero here and are overwritten once all lines are written.
                UpdateFunc("htvaf=0,tvaf=0,timf=0,ttcf=0,remise=0,remexp=0,remexpm=0", "cmdecli", "ser='" & flg & "' and numf=" & numfactf & "", Cn_DB)
                ' VAT code and address are copied only when present on the client row.
                If Not tblcmdeclip.Rows(0)("tvacli") Is DBNull.Value Then
                    UpdateFunc("codtvaf='" & Replace(Convert.ToString(tblcmdeclip.Rows(0)("tvacli")), "'", "''") & "'", "cmdecli", "ser='" & flg & "' and numf=" & numfactf & "", Cn_DB)
                End If
                If Not tblcmdeclip.Rows(0)("adrcli") Is DBNull.Value Then
                    UpdateFunc("adrclif='" & Replace(tblcmdeclip.Rows(0)("adrcli"), "'", "''") & "'", "cmdecli", "ser='" & flg & "' and numf=" & numfactf & "", Cn_DB)
                End If
            End If

            Do
                ' Lines with quantity 0 or none are skipped and take no ind number, so the inserted
                ' lines are numbered 1, 2, 3 with no gaps.
                If CDbl(If(IsDBNull(tblcmdeclipp.Rows(i)("qtedf")), 0, tblcmdeclipp.Rows(i)("qtedf"))) <> 0 Then
                    ' ind becomes inddf, the line number within the new order.
                    ind = ind + 1
                    artdf.Text = tblcmdeclipp.Rows(i)("artdf")
                    remf = CStr(0)
                    prf = 0
                    prttc = 0
                    ' Lines whose article code is not in articles are not inserted.
                    tblclipp = selectFunc("articles", "select * from articles where cod='" & Replace(artdf.Text, "'", "''") & "'", Cn_DB)
                    If tblclipp.Rows.Count <> 0 Then

                        ' Quantity-tier price: when qtes is nonzero and the ordered quantity
                        ' reaches it, prxs is used, otherwise pvhtva. With qtes 10, ordering 12
                        ' takes prxs and ordering 5 takes pvhtva.
                        If CDbl(tblclipp.Rows(0)("qtes")) <> 0 Then
                            If CDbl(tblcmdeclipp.Rows(i)("qtedf")) >= CDbl(tblclipp.Rows(0)("qtes")) Then
                                prf = tblclipp.Rows(0)("prxs")
                            Else
                                prf = tblclipp.Rows(0)("pvhtva")
                            End If
                        Else
                            prf = tblclipp.Rows(0)("pvhtva")
                        End If
                        ' Unit price including the article's VAT, e.g. 100 at 19 gives 119.
                        prttc = prf + prf * CDbl(tblclipp.Rows(0)("tva")) / 100

                        ' Family discount for this customer and the article's family, taken from
                        ' the first matching row.
                        dtblcmdeclip = selectFunc("fremise", "select * from fremise where clirem='" & Replace(clif.Text, "'", "''") & "' and famrem='" & Replace(Convert.ToString(tblclipp.Rows(0)("fam")), "'", "''") & "'", Cn_DB)

                        If dtblcmdeclip.Rows.Count <> 0 Then
                            If Not dtblcmdeclip.Rows(0)("remise") Is DBNull.Value Then
                                remf = CDbl(dtblcmdeclip.Rows(0)("remise"))
                            End If
                        End If
                        ' An article-specific discount is added to the family discount, not
                        ' substituted for it.
                        dtblcmdeclip = selectFunc("fremiseart", "select * from fremiseart where clirem='" & Replace(clif.Text, "'", "''") & "' and artrem='" & Replace(artdf.Text, "'", "''") & "'", Cn_DB)
                        If dtblcmdeclip.Rows.Count <> 0 Then
                            If Not dtblcmdeclip.Rows(0)("remise") Is DBNull.Value Then
                                remf = remf + CDbl(dtblcmdeclip.Rows(0)("remise"))
                            End If
                        End If
                        ' Total percent = family + article + customer, e.g. 5 + 3 + 2 = 10.
                        remf = remf + CDbl(devclif)
                        ' Line HT after discount: price 20, quantity 4, discount 10 gives 80 - 8 =
                        ' 72.
                        tothtva = prf * CDbl(tblcmdeclipp.Rows(i)("qtedf"))
                        tothtva = tothtva - tothtva * remf / 100
                        ' Clears any line already stored under the same ser, number and index, so
                        ' the insert cannot duplicate it.
                        DeleteFunc("dcmdecli", "ser='" & flg & "' and numdf=" & numfactf & " and inddf=" & ind & "", Cn_DB)

                        ' Numbers go into SQL as literals with commas turned into dots. fdcdf is
                        ' 0, prixpub repeats the HT price, and qtedl copies the ordered quantity.
                        InsertFunc("ser,numdf,inddf,magdf,artdf,libdf,fdcdf,tvadf,qtedf,prxhtvdf,prxttcdf,pacdf,dens,unidf,remdf,datdf,tothtva,univdf,clidf,prxttc,prixpub,vend,lgf,laf,htf,flgdf,qtedl,achi", "dcmdecli", "'" & flg & "'," & numfactf & "," & ind & ",'" & traf & "','" & Replace(artdf.Text, "'", "''") & "','" & Replace(tblclipp.Rows(0)("libf"), "'", "''") & "',0," & Replace(tblclipp.Rows(0)("tva"), ",", ".") & "," & Replace(tblcmdeclipp.Rows(i)("qtedf"), ",", ".") & "," & Replace(prf, ",", ".") & "," & Replace(prttc, ",", ".") & "," & Replace(tblclipp.Rows(0)("pac"), ",", ".") & "," & Replace(tblclipp.Rows(0)("dens"), ",", ".") & ",'" & Replace(Convert.ToString(tblclipp.Rows(0)("uni")), "'", "''") & "'," & Replace(remf, ",", ".") & ",'" & datef & "'," & Replace(tothtva, ",", ".") & ",'" & univf & "','" & Replace(clif.Text, "'", "''") & "'," & Replace(prttc, ",", ".") & "," & Replace(prf, ",", ".") & ",'" & utlc & "',1,1,1,'" & flgtrf & "'," & Replace(tblcmdeclipp.Rows(i)("qtedf"), ",", ".") & ",'" & Replace(achif, "'", "''") & "'", Cn_DB)
                        ' Writes the delivered quantity back to the pending line, matched by
                        ' pending number and article code.
                        UpdateFunc("qtedl=" & Replace(tblcmdeclipp.Rows(i)("qtedf"), ",", ".") & "", "dcmdeclipp", "numdf=" & tblcmdeclipp.Rows(i)("numdf") & " and artdf='" & Replace(Convert.ToString(tblcmdeclipp.Rows(i)("artdf")), "'", "''") & "'", Cn_DB)
                    End If
                End If
                i = i + 1
            Loop While i <= nbr
            ' Clears the edit fields filled by a double-click.
            artdf.Text = ""
            libdf.Text = ""
            pvhtva.Text = CStr(0)
            pvttc.Text = CStr(0)
            tvadf.Text = CStr(0)
            qtedf.Text = CStr(0)
            ' Reads back the lines just written for this order number to compute the header
            ' totals.
            tblcmdeclipp = selectFunc("dcmdecli", "select * from dcmdecli where numdf=" & numfactf & "", Cn_DB)
            For j = 0 To tblcmdeclipp.Rows.Count - 1
                prxhtvf = 0
                prxttcf = 0
                ' Per line: gross = quantity × price; prxttcf first holds the discount amount,
                ' then net after discount, plus fdcdf percent. For example, 2 × 50 = 100, discount
                ' 10% = 10, net 90, VAT at 19 = 17.1.
                prxhtvf = CDbl(tblcmdeclipp.Rows(j)("qtedf")) * CDbl(tblcmdeclipp.Rows(j)("prxhtvdf"))
                prxttcf = prxhtvf * CDbl(tblcmdeclipp.Rows(j)("remdf")) / 100
                prxhtvf = prxhtvf - prxhtvf * CDbl(tblcmdeclipp.Rows(j)("remdf")) / 100
                prxhtvf = prxhtvf + prxhtvf * CDbl(tblcmdeclipp.Rows(j)("fdcdf")) / 100
                ' tqtef sums net HT, remisef sums discount amounts and thtvaf sums VAT.
                tqtef = tqtef + prxhtvf
                remisef = remisef + prxttcf
                prxttcf = prxhtvf * CDbl(tblcmdeclipp.Rows(j)("tvadf")) / 100
                thtvaf = thtvaf + prxttcf
            Next
            ' bashtva is net plus discounts, i.e. the gross base (100 in the example).
            prxhtvf = tqtef + remisef
            ' TTC = net HT + VAT, e.g. 90 + 17.1 = 107.1.
            tttccf = tqtef + thtvaf
            UpdateFunc("htvaf=" & Replace(tqtef, ",", ".") & ",remise=" & Replace(remisef, ",", ".") & ",bashtva=" & Replace(prxhtvf, ",", ".") & ",tvaf=" & Replace(thtvaf, ",", ".") & ",ttcf=" & Replace(tttccf, ",", ".") & "", "cmdecli", "ser='" & flg & "' and numf=" & numfactf & "", Cn_DB)
            ' After numfact is set the pending header no longer matches the numfact=0 filters, so
            ' its lines leave the grid and the totals.
            UpdateFunc("numfact=" & numfactf & ",flgtrf='" & flgtrf & "'", "cmdeclipp", "clif='" & Replace(clif.Text, "'", "''") & "' and numf=" & ndf & "", Cn_DB)
            UpdateFunc("numfact=" & numfactf & ",flgtrf='" & flgtrf & "'", "cmdeclipp", "clif='" & Replace(clif.Text, "'", "''") & "' and numf=" & ndf & "", Cn_DB)
            UpdateFunc("numfact=" & numfactf & ",flgtrf='" & flgtrf & "'", "cmdeclipp", "clif='" & Replace(clif.Text, "'", "''") & "' and numf=" & ndf & "", Cn_DB)

            ' Subject line with the TTC total to three decimals, e.g. "Total TTC: 107.100".
            Dim sbj As String = "Total TTC: " & Format(tttccf, "0.000")

            ' The body carries the TTC total to three decimals.
            sendMail1("confirmation.cmde.B2B ", sbj, nclif.Text)
            MsgBox("Commande Ajouté Avec succé")

            artdf.Text = ""
            libdf.Text = ""
            pvhtva.Text = CStr(0)
            pvttc.Text = CStr(0)
            tvadf.Text = CStr(0)
            qtedf.Text = CStr(0)
            GroupBox1.Visible = False
            Me.Close()
        Catch ex As Exception
            ' Writes done before the error are not undone here; the message shows the error text.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the selected row's article into the edit box along with its current pending quantity
    ''' and pending number, then shows the box for a new quantity.
    ''' </summary>
    Private Sub gvFournisseur_DoubleClick(sender As Object, e As EventArgs) Handles gvFournisseur.DoubleClick
        If Not gvFournisseur.RowCount = 0 Then
            Dim dtbcmdeclipp As New DataTable
            Dim refp, utl, pref, utlc As String

            utl = "02"
            pref = "0202"
            utlc = "61"
            ' GetSelectedRows(0) is the first selected row handle; its Référence and Numero drive
            ' the lookups.
            refp = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows(0), "Référence")

            numf.Text = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows(0), "Numero")

            ' An empty reference does nothing and the edit box stays hidden.
            If Not refp = "" Then
                dtbcmdeclipp = selectFunc("articles", "select * from articles where cod='" & Replace(refp, "'", "''") & "'", Cn_DB)
                If dtbcmdeclipp.Rows.Count <> 0 Then

                    ' Each field is set only when the column is not null, so a null leaves the
                    ' previous text in place.
                    If Not dtbcmdeclipp.Rows(0)("cod") Is DBNull.Value Then : artdf.Text = dtbcmdeclipp.Rows(0)("cod") : End If
                    If Not dtbcmdeclipp.Rows(0)("libf") Is DBNull.Value Then : libdf.Text = dtbcmdeclipp.Rows(0)("libf") : End If
                    If Not dtbcmdeclipp.Rows(0)("tva") Is DBNull.Value Then : tvadf.Text = Format(CDbl(dtbcmdeclipp.Rows(0)("tva")), "0.00") : End If
                    If Not dtbcmdeclipp.Rows(0)("pvhtva") Is DBNull.Value Then : pvhtva.Text = Format(CDbl(dtbcmdeclipp.Rows(0)("pvhtva")), "0.00") : End If
                    If Not dtbcmdeclipp.Rows(0)("pvttc") Is DBNull.Value Then : pvttc.Text = Format(CDbl(dtbcmdeclipp.Rows(0)("pvttc")), "0.00") : End If

                    ' If the article appears under several pending headers, the first returned row
                    ' sets qted and numf.
                    dtbcmdeclipp = selectFunc("dcmdeclipp", "select dcmdeclipp.numdf,dcmdeclipp.artdf,dcmdeclipp.qtedf from dcmdeclipp inner join cmdeclipp on (dcmdeclipp.numdf=cmdeclipp.numf) where  dcmdeclipp.artdf='" & Replace(artdf.Text, "'", "''") & "' and cmdeclipp.clif='" & Replace(clif.Text, "'", "''") & "' and cmdeclipp.numfact=0 and cmdeclipp.utlc='" & utlc & "'", Cn_DB)
                    If dtbcmdeclipp.Rows.Count <> 0 Then

                        ' qted shows the current quantity, while qtedf is the input that Button4
                        ' saves.
                        If Not dtbcmdeclipp.Rows(0)("qtedf") Is DBNull.Value Then : qted.Text = CDbl(dtbcmdeclipp.Rows(0)("qtedf")) : End If
                        numf.Text = dtbcmdeclipp.Rows(0)("numdf")
                    End If
                End If
                ' The box is shown even when the article lookup returns no row.
                GroupBox1.Visible = True
                qtedf.Focus()

            End If
        End If
    End Sub


    ''' <summary>
    ''' Deletes the edited line, removes its header if no lines remain, recomputes the totals the
    ''' same way as Load, then refreshes the grid through aff1.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If MsgBox("Etes.vous sur de supprimez cet article", 4 + 32) = vbNo Then
                Exit Sub
            End If
            ' Val parses the leading number of numf.Text, so a non-numeric value becomes 0; the
            ' line is keyed by article, customer and pending number.
            DeleteFunc("dcmdeclipp", "artdf='" & Replace(artdf.Text, "'", "''") & "' and clidf='" & Replace(clif.Text, "'", "''") & "' and numdf=" & Replace(CStr(Val(numf.Text)), ",", ".") & "", Cn_DB)
            Dim tbldcmdef, tbldcmdcc As DataTable
            tbldcmdef = New DataTable
            tbldcmdef = selectFunc("dcmdeclipp", "select * from dcmdeclipp where numdf=" & Replace(CStr(Val(numf.Text)), ",", ".") & "", Cn_DB)
            ' A header with no remaining lines is deleted so it is not left empty.
            If tbldcmdef.Rows.Count = 0 Then
                DeleteFunc("cmdeclipp", "numf=" & Replace(CStr(Val(numf.Text)), ",", ".") & "", Cn_DB)
            End If
            tbldcmdcc = New DataTable
            Dim tqta, thtva1, tttc1 As Double
            tqte.Text = 0
            thtva.Text = 0
            tttc.Text = 0
            tttc1 = 0
            utl = "61"
            Dim utlc As String
            utlc = "61"
            tbldcmdef = selectFunc("cmdeclipp", "select * from cmdeclipp where clif='" & Replace(clif.Text, "'", "''") & "' and numfact=0 and utlc='" & utlc & "'", Cn_DB)
            For j = 0 To tbldcmdef.Rows.Count - 1

                tbldcmdcc = selectFunc("dcmdeclipp", "select * from dcmdeclipp where numdf=" & tbldcmdef.Rows(j)("numf") & "", Cn_DB)

                For k = 0 To tbldcmdcc.Rows.Count - 1
                    tqta = 0
                    thtva1 = 0
                    If Not tbldcmdcc.Rows(k)("qtedf") Is DBNull.Value Then
                        tqte.Text = CDbl(tqte.Text) + CDbl(tbldcmdcc.Rows(k)("qtedf"))
                    End If

                    If CBool(tbldcmdcc.Rows(k)("prxhtvdf")) = True Then
                        tqta = tbldcmdcc.Rows(k)("prxhtvdf")
                    End If
                    If CBool(tbldcmdcc.Rows(k)("remdf")) = True Then
                        thtva1 = tbldcmdcc.Rows(k)("remdf")
                    End If
                    ' Same formula as Load: tqta holds the line HT, and thtva1 holds first the
                    ' discount and then the VAT.
                    tqta = tqta - tqta * thtva1 / 100
                    tqta = tqta * CDbl(If(IsDBNull(tbldcmdcc.Rows(k)("qtedf")), 0, tbldcmdcc.Rows(k)("qtedf")))
                    thtva.Text = Format(thtva.Text + tqta, "0.000")
                    thtva1 = tqta * CDbl(tbldcmdcc.Rows(k)("tvadf")) / 100
                    tttc1 = Format(tttc1 + thtva1, "0.000")


                Next
            Next
            tttc.Text = Format(thtva.Text + tttc1, "0.000")
            GroupBox1.Visible = False
            ' aff1 reloads only the grid, because the totals were just recomputed here.
            aff1()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the typed quantity to the pending line. A comma becomes a dot before Val, so "2,5" is
    ''' stored as 2.5 and non-numeric text as 0. It then reruns Load so the grid and the totals
    ''' reflect the change.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click


        UpdateFunc("qtedf=" & Replace(CStr(Val(Replace(qtedf.Text, ",", "."))), ",", ".") & "", "dcmdeclipp", "artdf='" & Replace(artdf.Text, "'", "''") & "' and clidf='" & Replace(clif.Text, "'", "''") & "' and numdf=" & Replace(CStr(Val(numf.Text)), ",", ".") & "", Cn_DB)
        GroupBox1.Visible = False
        frmlistcmdcc_Load(sender, e)
    End Sub
    ''' <summary>
    ''' Refills the grid with the same query and column mapping as Load, without the totals or the
    ''' wait form; errors are shown in a message box.
    ''' </summary>
    Public Sub aff1()
        Try
            base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString
            GroupBox1.Visible = False
            initgrid()

            dtfournisseur.Rows.Clear()

            Dim con As New SqlClient.SqlConnection(base1)


            con.Open()
            Dim comm As SqlClient.SqlCommand
            Dim Lectcrs As SqlClient.SqlDataReader
            Dim sql As String
            Dim utlc As String = "61"
            sql = ("SELECT dcmdeclipp.artdf,dcmdeclipp.libdf,dcmdeclipp.numdf,convert(varchar,dcmdeclipp.datdf,103),cast (dcmdeclipp.qtedf as numeric (10,0)),cast (dcmdeclipp.prxhtvdf as numeric (10,3)),'Oui',dcmdeclipp.achi ,' ' from dcmdeclipp inner join cmdeclipp on (dcmdeclipp.numdf=cmdeclipp.numf) where dcmdeclipp.clidf=@clif and cmdeclipp.numfact=0 and cmdeclipp.utlc='" & utlc & "' order by datdf desc")
            comm = New SqlClient.SqlCommand(sql, con)
            comm.Parameters.AddWithValue("@clif", clif.Text)
            comm.ExecuteNonQuery()
            Lectcrs = comm.ExecuteReader


            dtfournisseur.Rows.Clear()

            While Lectcrs.Read
                Dim ligne As DataRow = dtfournisseur.NewRow
                ligne(0) = Lectcrs.GetValue(0)
                ligne(1) = Lectcrs.GetValue(1)
                ligne(2) = Lectcrs.GetValue(2)
                ligne(3) = Lectcrs.GetValue(3)
                ligne(4) = Lectcrs.GetValue(4)
                ligne(5) = Lectcrs.GetValue(5)
                ligne(6) = Lectcrs.GetValue(6)
                ligne(7) = Lectcrs.GetValue(7)
                ligne(8) = Lectcrs.GetValue(8)
                dtfournisseur.Rows.Add(ligne)
            End While
            Lectcrs.Close()
            comm.Dispose()
            con.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Hides the edit box without saving anything.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        GroupBox1.Visible = False
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub gcFournisseur_Click(sender As Object, e As EventArgs) Handles gcFournisseur.Click

    End Sub
End Class
