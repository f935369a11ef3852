' Lists a customer's pending order lines (dcmdeclipp joined to headers in cmdeclipp with numfact 0
' and utlc '60') in a grid, shows running totals, and lets the user change or delete a line or
' confirm all of them as a new order. Load and aff1 both fill the totals boxes tqte, thtva and
' tttc, then rebuild the grid through initgrid. The delete and quantity handlers write through the
' shared helpers and call aff1 to redraw. A double-click on a grid row fills the edit panel
' GroupBox1 and sets numf.Text, which TryGetNumdf later parses for the delete and update filters.
' Confirmation copies the pending lines into cmdeclip and dcmdeclip under a freshly numbered
' order, taking prices and discounts again from the article, customer and discount tables, then
' stamps the pending header with that number so it leaves this list.
Imports System.Data.SqlClient
Imports System.Globalization

Public Class frmlistcmd
    ''' <summary>
    ''' Connection string named gestcomar, read in Load and again in aff1; it is used only for the
    ''' direct SqlConnection that fills the grid, while the other queries go through the helpers
    ''' with Cn_DB.
    ''' </summary>
    Dim base1 As String
    ''' <summary>
    ''' Backing table of gcFournisseur; initgrid replaces it with a new instance each time, so an
    ''' earlier reference to the old table no longer reaches the grid.
    ''' </summary>
    Private dtfournisseur As New DataTable
    ''' <summary>
    ''' Rebuilds the eight columns in the order the grid query returns them, since rows are filled
    ''' by position, then binds them. The three identifying columns and the two trailing ones are
    ''' read-only. Widths are set for the first seven columns only, so the blank last column keeps
    ''' the grid's default width.
    ''' </summary>
    Public Sub initgrid()
        dtfournisseur = New DataTable
        dtfournisseur.Columns.Add("Référence").ReadOnly = True
        dtfournisseur.Columns.Add("Désignation").ReadOnly = True
        dtfournisseur.Columns.Add("Numero").ReadOnly = True

        dtfournisseur.Columns.Add("Date")
        ' The grid query casts quantity to numeric(10,0) and price to numeric(10,3), so quantities
        ' show without decimals and prices show with three.
        dtfournisseur.Columns.Add("Quantité", GetType(Decimal))
        dtfournisseur.Columns.Add("Prix Hors TVA", GetType(Decimal))

        ' Filled with the literal 'Oui' from the query on every row.
        dtfournisseur.Columns.Add("Select").ReadOnly = True
        dtfournisseur.Columns.Add(" ").ReadOnly = True

        gcFournisseur.DataSource = dtfournisseur

        gvFournisseur.Columns(0).Width = 120
        gvFournisseur.Columns(1).Width = 320
        gvFournisseur.Columns(2).Width = 110

        gvFournisseur.Columns(3).Width = 110
        gvFournisseur.Columns(4).Width = 110
        gvFournisseur.Columns(5).Width = 110
        gvFournisseur.Columns(6).Width = 110

    End Sub
    ''' <summary>
    ''' Maximises the form, computes the totals for the customer in clif, then fills the grid with
    ''' that customer's pending lines, newest first.
    ''' </summary>
    Private Sub frmlistcmd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized

        base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString
        GroupBox1.Visible = False

        initgrid()
        dtfournisseur.Rows.Clear()

        Dim cmd0 As SqlCommand
        Dim cn As New SqlConnection(base1)
        cn.Open()
        Dim remglob As Double
        Dim utl As String
        ' Only headers with utlc '60' are listed; every pending-list query on this form uses the
        ' same code.
        utl = "60"
        Dim dtcmde As New DataTable
        Dim dtdcmde As New DataTable
        tqte.Text = 0
        thtva.Text = 0
        tttc.Text = 0
        remglob = 0
        ' Headers still pending (numfact = 0) for the customer; doubling apostrophes keeps a code
        ' that contains a quote inside the SQL literal.
        dtcmde = selectFunc("cmdeclipp", "select * from cmdeclipp where clif='" & Replace(clif.Text, "'", "''") & "' and numfact=0 and utlc='" & utl & "'", Cn_DB)
        For i As Integer = 0 To dtcmde.Rows.Count - 1
            Dim pxht As Double = 0
            Dim tva As Double = 0
            dtdcmde = selectFunc("dcmdeclipp", "select * from dcmdeclipp where numdf=" & dtcmde.Rows(i).Item("numf") & "", Cn_DB)
            For f As Integer = 0 To dtdcmde.Rows.Count - 1
                pxht = 0
                tva = 0
                ' Null quantities are left out of the quantity total and count as zero in the
                ' amount below.
                If dtdcmde.Rows(f).Item("qtedf") Is DBNull.Value = True Then
                Else
                    tqte.Text = CDbl(tqte.Text) + CDbl(dtdcmde.Rows(f).Item("qtedf"))
                End If
                ' CBool is true for any non-zero value, so a zero price or discount just leaves
                ' the 0 set above.
                If CBool(dtdcmde.Rows(f).Item("prxhtvdf")) Then
                    pxht = dtdcmde.Rows(f).Item("prxhtvdf")
                End If
                ' Despite its name, tva holds the line discount percentage here until it is reused
                ' for the VAT amount.
                If CBool(dtdcmde.Rows(f).Item("remdf")) Then
                    tva = dtdcmde.Rows(f).Item("remdf")
                End If

                ' Net line amount is price minus discount, times quantity. Example: price 10,
                ' discount 5, quantity 3 gives 9.5 × 3 = 28.5; with tvadf 19 the VAT is 5.415,
                ' which is added to remglob.
                pxht = pxht - pxht * tva / 100
                pxht = pxht * CDbl(If(IsDBNull(dtdcmde.Rows(f).Item("qtedf")), 0, dtdcmde.Rows(f).Item("qtedf")))
                ' The + operator converts thtva.Text back to a number. Each step is rounded to
                ' three decimals, so the total is a sum of rounded partial sums.
                thtva.Text = Format(thtva.Text + pxht, "0.000")
                tva = pxht * CDbl(dtdcmde.Rows(f).Item("tvadf")) / 100
                remglob = Format(remglob + tva, "0.000")
            Next
        Next
        ' Total including VAT is the net total plus the accumulated VAT; in the example above,
        ' 28.5 + 5.415 = 33.915.
        tttc.Text = Format(thtva.Text + remglob, "0.000")

        ' Columns are selected in grid order: the date as dd/mm/yyyy text (style 103), the
        ' quantity as a whole number, the price with three decimals, then the fixed 'Oui' and
        ' blank columns. The customer code is passed as a parameter, while utl is concatenated.
        Dim cmd As String = "SELECT dcmdeclipp.artdf,dcmdeclipp.libdf,dcmdeclipp.numdf,convert(varchar,dcmdeclipp.datdf,103),cast (dcmdeclipp.qtedf as numeric (10,0)),cast (dcmdeclipp.prxhtvdf as numeric (10,3)),'Oui', ' ' from dcmdeclipp inner join cmdeclipp on (dcmdeclipp.numdf=cmdeclipp.numf) where (dcmdeclipp.clidf=@clif) and (cmdeclipp.numfact=0) and (cmdeclipp.utlc='" & utl & "') " & " order by datdf desc"
        cmd0 = New SqlCommand(cmd, cn)
        cmd0.Parameters.AddWithValue("@clif", clif.Text)
        ' The statement runs once here and again through ExecuteReader; only the reader's rows
        ' reach the grid.
        cmd0.ExecuteNonQuery()

        Dim dtr As SqlDataReader = cmd0.ExecuteReader

        dtfournisseur.Rows.Clear()

        ' Values are copied by position, so the SELECT list and the column order in initgrid must
        ' stay in step.
        While dtr.Read()
            Dim dr = dtfournisseur.NewRow
            dr(0) = dtr.GetValue(0)
            dr(1) = dtr.GetValue(1)
            dr(2) = dtr.GetValue(2)
            dr(3) = dtr.GetValue(3)
            dr(4) = dtr.GetValue(4)
            dr(5) = dtr.GetValue(5)
            dr(6) = dtr.GetValue(6)
            dr(7) = dtr.GetValue(7)
            dtfournisseur.Rows.Add(dr)
        End While
        ' The reader is closed before the command and the connection.
        dtr.Close()
        cmd0.Dispose()
        cn.Close()
    End Sub


    ''' <summary>
    ''' Confirms all pending lines for the customer as one new order: it numbers the order, writes
    ''' the header and priced lines, totals them from the stored lines, marks the pending header as
    ''' transferred, then closes the form.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click

        Dim datf, ref, codagn, modreg, cmdgen, cmdfact, flg, sensachat, typcde As String
        Dim dt, dtp, dtb, dtdcl As DataTable
        Dim strdate, nmagf, serdcmde As String
        Dim tva As String
        Dim category, dev, nfourn As String
        Dim tmodp, txp As Double
        Dim acc As String
        Dim totpdsn1, htva, totpds As Double
        Dim adrclif, regf, echf, tvalign As String
        Dim nser1 As String
        Dim ser, datdf, mttva, remcli1 As String
        Dim inddf, prx, ttc, totremt As Double
        Dim uhdf, remdf As Double

        Try

            ' Nothing is written if the user answers No.
            If MsgBox("Etes.vous sur de confirmez cette commande", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                Exit Sub
            End If


            dt = New DataTable
            dtp = New DataTable
            dtb = New DataTable
            dtdcl = New DataTable
            serdcmde = "Oui"
            cmdgen = "60"


            sensachat = "B2B"
            typcde = "DT"
            codagn = "001"
            category = "MP"
            dev = "UV"

            acc = ""
            nser1 = ""
            datf = ""
            datf = Now
            acc = "60"
            nser1 = "B2B"
            cmdfact = ""
            nfourn = ""
            ref = ""
            ' Pending lines for the customer across all pending headers with utlc '60'; an empty
            ' result stops before any number is reserved.
            dt = selectFunc("dcmdeclipp", "select * from dcmdeclipp inner join cmdeclipp on (dcmdeclipp.numdf=cmdeclipp.numf) where (clidf='" & Replace(clif.Text, "'", "''") & "')   and (cmdeclipp.numfact=0 and cmdeclipp.utlc='" & acc & "')", Cn_DB)
            If dt.Rows.Count = 0 Then
                MsgBox("Pas D'Articles à Confirmez, vérifiez")
                Exit Sub
            End If

            ' The first line's date becomes both the order date and the line date; strdate stays
            ' Nothing if that date is null.
            If dt.Rows(0).Item("datdf") Is DBNull.Value = False Then
                strdate = dt.Rows(0).Item("datdf")
            End If

            ' Only this header number, taken from the first fetched line, is stamped as
            ' transferred at the end.
            nmagf = dt.Rows(0).Item("numdf")

            Dim numf As String
            ' The new order number is one more than the highest in cmdeclip; for example, 41 gives
            ' 42. A null maximum, as on an empty table, gives 1. The dernn counter is read only
            ' when this query returns no row.
            dtb = selectFunc("cmdeclip", "select max (numf + 1) as mx from cmdeclip", Cn_DB)
            If dtb.Rows.Count <> 0 Then
                If dtb.Rows(0).Item("mx") Is DBNull.Value = False Then
                    numf = dtb.Rows(0).Item("mx")
                Else
                    numf = 1
                End If
            Else
                dtb = selectFunc("dernn", "select max (cmdeclip + 1) as mx from dernn", Cn_DB)
                If dtb.Rows.Count <> 0 Then
                    If dtb.Rows(0).Item("mx") Is DBNull.Value = False Then
                        numf = dtb.Rows(0).Item("mx")
                    Else
                        numf = 1
                    End If
                Else
                    numf = 1
                End If
            End If


            ' The dernn counter is then set to the number just taken.
            UpdateFunc("cmdeclip=" & numf & "", "dernn", "", Cn_DB)

            Dim totht As Double
            Dim totremise As Double

            totht = 0
            totremise = 0
            totpds = 0
            totpdsn1 = 0

            regf = ""
            modreg = ""
            echf = ""


            regf = "Non"
            modreg = "."
            echf = "Non"
            tvalign = "CP"
            flg = "Non"
            ser = "A"
            inddf = 0
            tmodp = 0
            mttva = 0
            remcli1 = 0
            datdf = strdate
            totremt = 0
            htva = 0
            txp = 1
            acc = "60"
            nser1 = "B2B"
            Dim remot As String
            ' The customer's global discount percentage is 0 unless the client row has remcli; it
            ' is added to every line's discount below.
            remot = 0
            dtb = selectFunc("client", "select * from client where codecli='" & Replace(clif.Text, "'", "''") & "'", Cn_DB)

            ' The header is only written when the customer exists in client; the line loop below
            ' runs either way.
            If dtb.Rows.Count <> 0 Then
                remot = 0
                If dtb.Rows(0).Item("remcli") Is DBNull.Value = False Then
                    remot = CDbl(dtb.Rows(0).Item("remcli"))
                End If
                ' Commas in numeric values are replaced with dots so that a comma-decimal culture
                ' still yields a valid SQL number.
                InsertFunc("ser,numf,datf,clif,nclif,uni,flgf,frmf,datc,utlc,vend,nvend,magf,nmagf,remc,utlf,devclif,coursf,reglf,rstf,numfact", "cmdeclip", "'" & ser & "'," & numf & ",'" & strdate & "','" & Replace(clif.Text, "'", "''") & "','" & Replace(dtb.Rows(0).Item("libcli"), "'", "''") & "','" & dev & "','" & tvalign & "','" & regf & "','" & strdate & "','" & acc & "','" & acc & "','" & nser1 & "','" & codagn & "','" & Replace(category, "'", "''") & "'," & Replace(remot, ",", ".") & ",'" & acc & "','" & typcde & "',1,0,0,0", Cn_DB)
                ' Amounts start at zero and are overwritten once the lines are totalled; the VAT
                ' code and address are set only when the client row has them.
                UpdateFunc("htvaf=0,tvaf=0,timf=0,ttcf=0,remise=0,remexp=0,remexpm=0", "cmdeclip", "ser='" & ser & "' and numf=" & numf & "", Cn_DB)
                If dtb.Rows(0).Item("tvacli") Is DBNull.Value = False Then
                    tva = "codtvaf='" & Replace(dtb.Rows(0).Item("tvacli") & "", "'", "''") & "'"
                    UpdateFunc(tva, "cmdeclip", "ser='" & ser & "' and numf=" & numf & "", Cn_DB)
                End If
                If dtb.Rows(0).Item("adrcli") Is DBNull.Value = False Then
                    adrclif = "adrclif='" & Replace(dtb.Rows(0).Item("adrcli"), "'", "''") & "'"
                    UpdateFunc(adrclif, "cmdeclip", "ser='" & ser & "' and numf=" & numf & "", Cn_DB)
                End If
            End If
            For ii As Integer = 0 To dt.Rows.Count - 1


                ' Zero-quantity lines, and lines without a quantity, are skipped before inddf is
                ' incremented, so the order's line indexes stay consecutive from 1.
                If CDbl(If(IsDBNull(dt.Rows(ii).Item("qtedf")), 0, dt.Rows(ii).Item("qtedf"))) = 0 Then
                    Continue For
                End If
                inddf = inddf + 1
                ' artdf.Text carries the article code into the lookups below and is cleared after
                ' the loop.
                artdf.Text = dt.Rows(ii).Item("artdf")
                remcli1 = 0
                prx = 0
                ttc = 0
                dtp = selectFunc("articles", "select * from articles where cod='" & Replace(artdf.Text, "'", "''") & "'", Cn_DB)
                ' If the article is missing from articles, the index is still consumed but no
                ' order line is written for it.
                If dtp.Rows.Count <> 0 Then
                    ' Quantity-break price: when the article has a threshold qtes and the ordered
                    ' quantity reaches it, prxs is used; otherwise pvhtva is used. Example: with
                    ' qtes 10, a quantity of 12 takes prxs and a quantity of 8 takes pvhtva.
                    If CDbl(dtp.Rows(0).Item("qtes")) <> 0 Then
                        If (CDbl(dt.Rows(ii).Item("qtedf")) >= CDbl(dtp.Rows(0).Item("qtes"))) Then
                            prx = dtp.Rows(0).Item("prxs")
                        Else
                            prx = dtp.Rows(0).Item("pvhtva")
                        End If
                    Else
                        prx = dtp.Rows(0).Item("pvhtva")
                    End If

                    ' Price including VAT; for example, 20 at 19 gives 23.8.
                    ttc = prx + prx * CDbl(dtp.Rows(0).Item("tva")) / 100

                    ' Discounts are added rather than compounded: the family discount from
                    ' fremise, plus the article discount from fremiseart, plus the customer's
                    ' remcli. Example: 5 + 3 + 2 gives a remcli1 of 10.
                    dtdcl = selectFunc("fremise", "select * from fremise where clirem='" & Replace(clif.Text, "'", "''") & "' and famrem='" & Replace(dtp.Rows(0).Item("fam") & "", "'", "''") & "'", Cn_DB)

                    If dtdcl.Rows.Count <> 0 Then
                        If dtdcl.Rows(0).Item("remise") Is DBNull.Value = False Then
                            remcli1 = CDbl(dtdcl.Rows(0).Item("remise"))
                        End If
                    End If

                    dtdcl = selectFunc("fremiseart", "select * from fremiseart where clirem='" & Replace(clif.Text, "'", "''") & "' and artrem='" & Replace(artdf.Text, "'", "''") & "'", Cn_DB)

                    If dtdcl.Rows.Count <> 0 Then
                        If dtdcl.Rows(0).Item("remise") Is DBNull.Value = False Then
                            remcli1 = CDbl(remcli1) + CDbl(dtdcl.Rows(0).Item("remise"))
                        End If

                    End If

                    remcli1 = CDbl(remcli1) + CDbl(remot)

                    ' Net line total: price 20, quantity 12 and a 10 percent discount give 240 −
                    ' 24 = 216.
                    totremt = prx * CDbl(dt.Rows(ii).Item("qtedf"))
                    totremt = totremt - totremt * remcli1 / 100

                    ' Any existing line with the same series, number and index is removed first,
                    ' so the insert cannot collide with it.
                    DeleteFunc("dcmdeclip", "ser='" & ser & "' and numdf=" & numf & " and inddf=" & inddf & "", Cn_DB)
                    ' fdcdf is written as 0 and tvalign 'CP' as the line flag; the combined
                    ' discount goes to remdf and the net total to tothtva.
                    InsertFunc("ser,numdf,inddf,magdf,artdf,libdf,fdcdf,tvadf,qtedf,prxhtvdf,prxttcdf,pacdf,dens,unidf,remdf,datdf,tothtva,univdf,clidf,prxttc,prixpub,vend,lgf,laf,htf,flgdf,qtedl", "dcmdeclip", "'" & ser & "'," & numf & "," & inddf & ",'" & codagn & "','" & Replace(artdf.Text, "'", "''") & "','" & Replace(dtp.Rows(0).Item("libf"), "'", "''") & "',0," & Replace(dtp.Rows(0).Item("tva"), ",", ".") & "," & Replace(dt.Rows(ii).Item("qtedf"), ",", ".") & "," & Replace(prx, ",", ".") & "," & Replace(ttc, ",", ".") & "," & Replace(dtp.Rows(0).Item("pac"), ",", ".") & "," & Replace(dtp.Rows(0).Item("dens"), ",", ".") & ",'" & Replace(dtp.Rows(0).Item("uni") & "", "'", "''") & "'," & Replace(remcli1, ",", ".") & ",'" & datdf & "'," & Replace(totremt, ",", ".") & ",'" & dev & "','" & Replace(clif.Text, "'", "''") & "'," & Replace(ttc, ",", ".") & "," & Replace(prx, ",", ".") & ",'" & acc & "',1,1,1,'" & tvalign & "',0", Cn_DB)
                    ' Records on the pending line, matched by header and article, the quantity
                    ' that was copied into the order.
                    UpdateFunc("qtedl=" & Replace(dt.Rows(ii).Item("qtedf"), ",", ".") & "", "dcmdeclipp", "numdf=" & dt.Rows(ii).Item("numdf") & " and artdf='" & Replace(dt.Rows(ii).Item("artdf"), "'", "''") & "'", Cn_DB)
                End If
            Next


            artdf.Text = ""
            libdf.Text = ""
            pvhtva.Text = 0
            pvttc.Text = 0
            tvadf.Text = 0
            qtedf.Text = 0

            ' Reads back the lines just stored under this number; the where clause has no series
            ' filter.
            dt = selectFunc("dcmdeclip", "select * from dcmdeclip where numdf=" & numf & "", Cn_DB)

            For iii As Integer = 0 To dt.Rows.Count - 1
                uhdf = 0
                remdf = 0

                ' Totals are recomputed from the stored order lines, not from the loop above.
                ' Example: qty 12, price 20, remdf 10 gives 216 net, remise 24, and VAT 41.04 at
                ' tvadf 19.
                uhdf = CDbl(dt.Rows(iii).Item("qtedf")) * CDbl(dt.Rows(iii).Item("prxhtvdf"))
                remdf = uhdf * CDbl(dt.Rows(iii).Item("remdf")) / 100
                uhdf = uhdf - uhdf * CDbl(dt.Rows(iii).Item("remdf")) / 100
                ' fdcdf is stored as 0 above, so this step leaves the amount unchanged for these
                ' lines.
                uhdf = uhdf + uhdf * CDbl(dt.Rows(iii).Item("fdcdf")) / 100

                totht = totht + uhdf
                totremise = totremise + remdf
                ' remdf is reused: it first held the discount amount and now holds the line's VAT.
                remdf = uhdf * CDbl(dt.Rows(iii).Item("tvadf")) / 100
                totpds = totpds + remdf
            Next


            ' The base before discount is net plus discounts; with the example above, 216 + 24 =
            ' 240, and the total with VAT is 216 + 41.04 = 257.04.
            uhdf = totht + totremise
            totpdsn1 = totht + totpds

            UpdateFunc("htvaf=" & Replace(totht, ",", ".") & ",remise=" & Replace(totremise, ",", ".") & ",bashtva=" & Replace(uhdf, ",", ".") & ",tvaf=" & Replace(totpds, ",", ".") & ",ttcf=" & Replace(totpdsn1, ",", ".") & "", "cmdeclip", "ser='" & ser & "' and numf=" & numf & "", Cn_DB)


            tvalign = "CP"
            serdcmde = "Oui"

            ' Setting numfact to the new number takes the header out of the numfact = 0 filter
            ' used by the pending-list queries, so its lines leave the list.
            UpdateFunc("transfere='" & serdcmde & "',numfact=" & numf & ",flgtrf='" & tvalign & "'", "cmdeclipp", "numf=" & nmagf & " and  clif='" & Replace(clif.Text, "'", "''") & "' and numfact=0", Cn_DB)
            UpdateFunc("transfere='" & serdcmde & "',numfact=" & numf & ",flgtrf='" & tvalign & "'", "cmdeclipp", "numf=" & nmagf & " and clif='" & Replace(clif.Text, "'", "''") & "' and numfact=0", Cn_DB)
            UpdateFunc("transfere='" & serdcmde & "',numfact=" & numf & ",flgtrf='" & tvalign & "'", "cmdeclipp", "numf=" & nmagf & " and clif='" & Replace(clif.Text, "'", "''") & "' and numfact=0", Cn_DB)


            MsgBox("Commande Ajouté Avec succé")
            artdf.Text = ""
            libdf.Text = ""
            pvhtva.Text = 0
            pvttc.Text = 0
            tvadf.Text = 0
            qtedf.Text = 0
            GroupBox1.Visible = False
            Me.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the clicked row's article into the edit panel and finds its pending quantity and
    ''' header number for the customer.
    ''' </summary>
    Private Sub gvFournisseur_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvFournisseur.DoubleClick

        If gvFournisseur.RowCount <> 0 Then

            Dim cod, utl, fam As String
            Dim dt As New DataTable
            utl = "02"
            fam = "0202"

            utl = "60"
            ' Values come from the first selected row by column caption, so the captions in
            ' initgrid must match.
            cod = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows(0), "Référence")
            numf.Text = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows(0), "Numero")


            ' An empty code leaves the panel hidden.
            If cod = "" Then
            Else
                dt = selectFunc("articles", "select * from articles where cod='" & Replace(cod, "'", "''") & "'", Cn_DB)
                If dt.Rows.Count <> 0 Then
                    If dt.Rows(0).Item("cod") Is DBNull.Value = False Then
                        artdf.Text = dt.Rows(0).Item("cod")
                    End If
                    If dt.Rows(0).Item("libf") Is DBNull.Value = False Then
                        libdf.Text = dt.Rows(0).Item("libf")
                    End If
                    If dt.Rows(0).Item("tva") Is DBNull.Value = False Then
                        ' VAT and prices are shown with two decimals; null fields keep whatever
                        ' the boxes held before.
                        tvadf.Text = Format(CDbl(dt.Rows(0).Item("tva")), "0.00")
                    End If

                    If dt.Rows(0).Item("pvhtva") Is DBNull.Value = False Then
                        pvhtva.Text = Format(CDbl(dt.Rows(0).Item("pvhtva")), "0.00")
                    End If

                    If dt.Rows(0).Item("pvttc") Is DBNull.Value = False Then
                        pvttc.Text = Format(CDbl(dt.Rows(0).Item("pvttc")), "0.00")
                    End If

                    ' If the article appears on several pending headers, the first returned row
                    ' supplies qted and overrides the numf.Text value read from the grid.
                    dt = selectFunc("dcmdeclipp", "select dcmdeclipp.numdf,dcmdeclipp.artdf,dcmdeclipp.qtedf from dcmdeclipp inner join cmdeclipp on (dcmdeclipp.numdf=cmdeclipp.numf) where  dcmdeclipp.artdf='" & Replace(artdf.Text, "'", "''") & "' and cmdeclipp.clif='" & Replace(clif.Text, "'", "''") & "' and cmdeclipp.numfact=0 and cmdeclipp.utlc='" & utl & "'", Cn_DB)
                    If dt.Rows.Count <> 0 Then
                        If dt.Rows(0).Item("qtedf") Is DBNull.Value = False Then
                            qted.Text = CDbl(dt.Rows(0).Item("qtedf"))
                        End If
                        If dt.Rows(0).Item("numdf") Is DBNull.Value = False Then
                            numf.Text = dt.Rows(0).Item("numdf")
                        End If
                    End If
                End If

                GroupBox1.Visible = True
                ' Focus moves to the quantity box that Button4 saves.
                qtedf.Focus()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Deletes the article on the header in numf.Text for this customer, removes that header if it
    ''' is left empty, then recomputes the totals and redraws.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try

            If MsgBox("Etes.vous sur de supprimez cet article", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                Exit Sub
            End If
            Dim numdf As String = ""
            ' A non-numeric numf.Text stops the handler before any delete.
            If Not TryGetNumdf(numdf) Then
                Exit Sub
            End If
            DeleteFunc("dcmdeclipp", "artdf='" & Replace(artdf.Text, "'", "''") & "' and clidf='" & Replace(clif.Text, "'", "''") & "' and numdf=" & numdf & "", Cn_DB)

            Dim dt As DataTable
            dt = New DataTable
            dt = selectFunc("dcmdeclipp", "select * from dcmdeclipp where numdf=" & numdf & "", Cn_DB)
            ' A header is deleted only once it has no lines left.
            If dt.Rows.Count = 0 Then
                DeleteFunc("cmdeclipp", "numf=" & numdf & "", Cn_DB)
            End If

            ' Same total computation as in Load; aff1 below repeats it and rebuilds the grid.
            Dim dtp As New DataTable
            tqte.Text = 0
            thtva.Text = 0
            tttc.Text = 0
            Dim remglob, pxht, tva As Double
            remglob = 0
            utl = "60"
            Dim utl1 As String
            utl1 = "60"
            dt = selectFunc("cmdeclipp", "select * from cmdeclipp where clif='" & Replace(clif.Text, "'", "''") & "' and numfact=0 and utlc='" & utl1 & "'", Cn_DB)
            For i As Integer = 0 To dt.Rows.Count - 1
                pxht = 0
                tva = 0
                dtp = selectFunc("dcmdeclipp", "select * from dcmdeclipp where numdf=" & dt.Rows(i).Item("numf") & "", Cn_DB)
                For ii As Integer = 0 To dtp.Rows.Count - 1
                    pxht = 0
                    tva = 0
                    If dtp.Rows(ii).Item("qtedf") Is DBNull.Value = True Then
                    Else
                        tqte.Text = CDbl(tqte.Text) + CDbl(dtp.Rows(ii).Item("qtedf"))
                    End If
                    If CBool(dtp.Rows(ii).Item("prxhtvdf")) Then
                        pxht = dtp.Rows(ii).Item("prxhtvdf")
                    End If
                    If CBool(dtp.Rows(ii).Item("remdf")) Then
                        tva = dtp.Rows(ii).Item("remdf")
                    End If

                    pxht = pxht - pxht * tva / 100
                    pxht = pxht * CDbl(If(IsDBNull(dtp.Rows(ii).Item("qtedf")), 0, dtp.Rows(ii).Item("qtedf")))
                    thtva.Text = Format(thtva.Text + pxht, "0.000")
                    tva = pxht * CDbl(dtp.Rows(ii).Item("tvadf")) / 100
                    remglob = Format(remglob + tva, "0.000")
                Next
            Next
            tttc.Text = Format(thtva.Text + remglob, "0.000")

            GroupBox1.Visible = False
            aff1()
        Catch ex As Exception
            MsgBox(Err.Description)

        End Try
    End Sub

    ''' <summary>
    ''' Saves the quantity typed in qtedf on the selected pending line; the price and discount are
    ''' unchanged and are applied again when the totals are recomputed.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Non-numeric input is ignored without a message, and the panel stays open.
        If IsNumeric(qtedf.Text) = False Then
            Exit Sub
        End If
        Dim numdf As String = ""
        If Not TryGetNumdf(numdf) Then
            Exit Sub
        End If
        ' The dot replacement turns '2,5' into 2.5 for SQL.
        UpdateFunc("qtedf=" & Replace(qtedf.Text, ",", ".") & "", "dcmdeclipp", "artdf='" & Replace(artdf.Text, "'", "''") & "' and clidf='" & Replace(clif.Text, "'", "''") & "' and numdf=" & numdf & "", Cn_DB)

        GroupBox1.Visible = False
        aff1()
    End Sub

    ''' <summary>
    ''' Parses the header number shown in numf.Text with the current culture and returns it in
    ''' invariant form for SQL; for example, '15,5' under a comma-decimal culture becomes '15.5'.
    ''' For empty or non-numeric text it returns False and leaves numdf untouched, so callers can
    ''' exit before writing.
    ''' </summary>
    Private Function TryGetNumdf(ByRef numdf As String) As Boolean
        Dim value As Decimal
        If Not Decimal.TryParse(numf.Text, NumberStyles.Number, CultureInfo.CurrentCulture, value) Then
            Return False
        End If
        numdf = value.ToString(CultureInfo.InvariantCulture)
        Return True
    End Function

    ''' <summary>
    ''' Refresh used after edits: recomputes the three totals, hides the edit panel, rebuilds the
    ''' grid table through initgrid and reloads it with the same query as Load.
    ''' </summary>
    Sub aff1()
        Try

            Dim utl As String

            Dim frm1 As DataTable
            Dim frm As DataTable
            Dim remglob As Double

            utl = "60"
            frm1 = New DataTable
            frm = New DataTable
            tqte.Text = 0
            thtva.Text = 0
            tttc.Text = 0
            remglob = 0
            frm1 = selectFunc("cmdeclipp", "select * from cmdeclipp where clif='" & Replace(clif.Text, "'", "''") & "' and numfact=0 and utlc='" & utl & "'", Cn_DB)
            For i As Integer = 0 To frm1.Rows.Count - 1
                Dim pxht As Double = 0
                Dim tva As Double = 0
                frm = selectFunc("dcmdeclipp", "select * from dcmdeclipp where numdf=" & frm1.Rows(i).Item("numf") & "", Cn_DB)
                For ii As Integer = 0 To frm.Rows.Count - 1
                    pxht = 0
                    tva = 0
                    If frm.Rows(ii).Item("qtedf") Is DBNull.Value = True Then
                    Else
                        tqte.Text = CDbl(tqte.Text) + CDbl(frm.Rows(ii).Item("qtedf"))
                    End If
                    If CBool(frm.Rows(ii).Item("prxhtvdf")) Then
                        pxht = frm.Rows(ii).Item("prxhtvdf")
                    End If
                    If CBool(frm.Rows(ii).Item("remdf")) Then
                        tva = frm.Rows(ii).Item("remdf")
                    End If

                    pxht = pxht - pxht * tva / 100
                    pxht = pxht * CDbl(If(IsDBNull(frm.Rows(ii).Item("qtedf")), 0, frm.Rows(ii).Item("qtedf")))
                    thtva.Text = Format(thtva.Text + pxht, "0.000")
                    tva = pxht * CDbl(frm.Rows(ii).Item("tvadf")) / 100
                    remglob = Format(remglob + tva, "0.000")
                Next
            Next
            tttc.Text = Format(thtva.Text + remglob, "0.000")


            ' base1 is read again here, so aff1 does not depend on Load having set it.
            base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString

            GroupBox1.Visible = False
            initgrid()
            dtfournisseur.Rows.Clear()

            Dim cn As New SqlConnection(base1)
            cn.Open()

            Dim cmd As String = "SELECT dcmdeclipp.artdf,dcmdeclipp.libdf,dcmdeclipp.numdf,convert(varchar,dcmdeclipp.datdf,103),cast (dcmdeclipp.qtedf as numeric (10,0)),cast (dcmdeclipp.prxhtvdf as numeric (10,3)),'Oui', ' ' from dcmdeclipp inner join cmdeclipp on (dcmdeclipp.numdf=cmdeclipp.numf) where dcmdeclipp.clidf=@clif and cmdeclipp.numfact=0 and cmdeclipp.utlc='" & utl & "' order by datdf desc"
            Dim cmd0 As New SqlCommand(cmd, cn)
            cmd0.Parameters.AddWithValue("@clif", clif.Text)
            cmd0.ExecuteNonQuery()

            Dim dtr As SqlDataReader = cmd0.ExecuteReader

            dtfournisseur.Rows.Clear()

            While dtr.Read()
                Dim dr = dtfournisseur.NewRow
                dr(0) = dtr.GetValue(0)
                dr(1) = dtr.GetValue(1)
                dr(2) = dtr.GetValue(2)
                dr(3) = dtr.GetValue(3)
                dr(4) = dtr.GetValue(4)
                dr(5) = dtr.GetValue(5)
                dr(6) = dtr.GetValue(6)
                dr(7) = dtr.GetValue(7)
                dtfournisseur.Rows.Add(dr)
            End While
            dtr.Close()
            cmd0.Dispose()
            cn.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the edit panel without saving anything.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        GroupBox1.Visible = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub gcFournisseur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcFournisseur.Click

    End Sub
End Class
