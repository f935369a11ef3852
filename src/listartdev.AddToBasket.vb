Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Partial Public Class listartdev
    Inherits DevExpress.XtraEditors.XtraForm


#Region "baseart"
    ''' <summary>
    ''' Adds the article in artdf, with quantity qtedf, to the open order of the client in clif, and
    ''' creates the order header when it is missing. It then rebuilds the header totals from the
    ''' order's lines and stores them. A header is a cmdeclipp row matched on ser and numf, and its
    ''' lines are dcmdeclipp rows matched on ser, numdf and inddf, so every step below depends on
    ''' the order number chosen first.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Try
            Dim sref, nclirem, docf As String
            Dim pvf As Double
            Dim dt, dt2 As DataTable
            Dim ser, DATF, sag, RGLC, onf As String
            Dim indp As Double
            Dim devclifR As String
            Dim mlig, mth As Double
            Dim magf1, NUMF, mcmpa, frmf As String
            Dim s1f, locart, pvttcu, AJ As Double
            Dim remise As String
            Dim tmp As Double
            Dim tvap As String
            Dim couT As Double
            Dim RGLf As String
            Dim pvnet, ttc, tva As Double
            Dim ref, utlc, comef, sftcp As String
            Dim remc As Double
            Dim remexcm As Double

            ' With no article there is nothing to add. An empty quantity is treated as 0, and a
            ' zero quantity puts the cursor back on qtedf without writing anything. Text that is
            ' not a number makes the comparison with 0 raise, and the Catch at the end shows the
            ' message.
            If artdf.Text = "" Then
                Exit Sub
            End If
            If qtedf.Text = "" Then
                qtedf.Text = 0
            End If
            If qtedf.Text = 0 Then
                qtedf.Focus()
                Exit Sub
            End If

            ' These fixed values are written into the header and line rows. RGLf is the ser value
            ' under which every header and line in this handler is read and written. utlc "60" is
            ' the value the open-order search below filters on.
            docf = "DT"
            devclifR = "001"
            magf1 = "MP"
            ref = "UV"
            utlc = ""
            mcmpa = ""
            ser = ""
            ser = ddat.Text
            utlc = "60"
            mcmpa = "B2B"
            DATF = ddat.Text
            comef = "60"
            frmf = "B2B"
            RGLf = "A"
            RGLC = "CP"
            NUMF = ""
            dt = New DataTable
            dt2 = New DataTable
            ' xxf receives a step marker at several points (1, 2, then 5 to 13). The Catch does
            ' not reset it, so after a failure the value left shows the last step reached.
            xxf.Text = "1"

            ' Looks for an unbilled order (numfact = 0) of this client with utlc "60" and reuses
            ' its numf. When there is none, or its numf is null, the next number is one more than
            ' the highest numf in the whole table, across all clients and series. With a highest
            ' numf of 41 the new order is 42. An empty table gives a null MAX, and so 1.
            dt = selectFunc("cmdeclipp", "select * from cmdeclipp where clif='" & Replace(clif.Text, "'", "''") & "' and numfact=0 and utlc='" & utlc & "'", Cn_DB)
            If dt.Rows.Count <> 0 Then
                If dt.Rows(0)("numf") IsNot System.DBNull.Value Then
                    NUMF = dt.Rows(0)("numf")

                Else
                    dt = selectFunc("cmdeclipp", "select max (numf + 1) as mx from cmdeclipp", Cn_DB)
                    If dt.Rows.Count <> 0 Then
                        If dt.Rows(0)("mx") IsNot System.DBNull.Value Then
                            NUMF = dt.Rows(0)("mx")

                        Else
                            NUMF = 1

                        End If
                    Else
                        NUMF = 1

                    End If

                    ' Stores the newly allocated number in the cmdeclipp column of dernn, on the
                    ' row whose ser is "A". This runs only when a new number was computed, not
                    ' when an existing order is reused.
                    UpdateFunc("cmdeclipp=" & NUMF & "", "dernn", "ser='" & RGLf & "'", Cn_DB)

                End If
            Else
                dt = selectFunc("cmdeclipp", "select max (numf + 1) as mx from cmdeclipp", Cn_DB)
                If dt.Rows.Count <> 0 Then
                    If dt.Rows(0)("mx") IsNot System.DBNull.Value Then
                        NUMF = dt.Rows(0)("mx")

                    Else
                        NUMF = 1

                    End If
                Else
                    NUMF = 1

                End If

                UpdateFunc("cmdeclipp=" & NUMF & "", "dernn", "ser='" & RGLf & "'", Cn_DB)

            End If

            ' The totals start at zero here, and each path below sums them only once before
            ' writing them. remise and tvap are strings, so these lines set them to "0". Adding a
            ' Double to remise later does numeric addition and stores the result back as text.
            mth = 0
            tmp = 0
            tva = 0
            ttc = 0
            onf = ""
            sftcp = ""
            sref = ""
            onf = "Non"
            sftcp = "."
            sref = "Non"
            sag = "Non"
            indp = 0
            AJ = 0
            tvap = 0
            remise = 0
            ' nclirem keeps the form's date as it was at the click, before the header date may
            ' overwrite ddat below. It becomes the new line's datdf.
            nclirem = ddat.Text
            pvnet = 0
            s1f = 0
            pvf = 1
            utlc = "60"

            Dim btc As Integer
            For btc = 1 To 999999
            Next
            Dim cbt As Integer
            For cbt = 1 To 999999
            Next
            Dim dbt As Integer
            For dbt = 1 To 999999
            Next
            Dim ebt As Integer
            For ebt = 1 To 999999
            Next
            Dim fbt As Integer
            For fbt = 1 To 999999
            Next
            Dim gbt As Integer
            For gbt = 1 To 999999
            Next
            Dim hbt As Integer
            For hbt = 1 To 999999
            Next
            Dim ibt As Integer
            For ibt = 1 To 999999
            Next
            Dim jbt As Integer
            For jbt = 1 To 999999
            Next
            Dim kbt As Integer
            For kbt = 1 To 999999
            Next
            xxf.Text = "2"

            '###########################################################################################
            fam.Text = ""
            dt2 = selectFunc("articles", "select * from articles where cod='" & Replace(artdf.Text, "'", "''") & "'", Cn_DB)
            If dt2.Rows.Count <> 0 Then
                If dt2.Rows(0)("fam") IsNot System.DBNull.Value Then

                    fam.Text = dt2.Rows(0)("fam")

                End If


            End If
            If fam.Text <> "" Then
                dt = selectFunc("fremise", "select * from fremise where clirem='" & Replace(clif.Text, "'", "''") & "' and famrem='" & Replace(fam.Text, "'", "''") & "'", Cn_DB)
                If dt.Rows.Count <> 0 Then
                    If dt.Rows(0)("remise") IsNot System.DBNull.Value Then

                        remise = CDbl(dt.Rows(0)("remise"))

                    End If

                End If
            End If
            dt = selectFunc("fremiseart", "select * from fremiseart where clirem='" & Replace(clif.Text, "'", "''") & "' and artrem='" & Replace(artdf.Text, "'", "''") & "'", Cn_DB)
            If dt.Rows.Count <> 0 Then
                If dt.Rows(0)("remise") IsNot System.DBNull.Value Then

                    remise = remise + CDbl(dt.Rows(0)("remise"))

                End If

            End If
            dt2 = selectFunc("client", "select * from client where codecli='" & Replace(clif.Text, "'", "''") & "'", Cn_DB)
            If dt2.Rows.Count <> 0 Then
                If dt2.Rows(0)("remcli") IsNot System.DBNull.Value Then

                    remise = remise + CDbl(dt2.Rows(0)("remcli"))

                End If


            End If
            '###########################################################################################
            dt = selectFunc("cmdeclipp", "select * from cmdeclipp where ser='" & RGLf & "' and numf=" & NUMF & "", Cn_DB)
            ' There is no header yet for this number, so one is created from the client row. datf
            ' and datc get ddat's date in yyyyMMdd form, remc is 0, and the client's name and
            ' address are copied. If the client code matches no row, no header is written. A ddat
            ' that is not a date makes CDate raise, and the Catch reports it.
            If dt.Rows.Count = 0 Then
                remc = 0
                dt2 = selectFunc("client", "select * from client where codecli='" & Replace(clif.Text, "'", "''") & "'", Cn_DB)
                If dt2.Rows.Count <> 0 Then
                    InsertFunc("ser,numf,datf,clif,nclif,uni,flgf,frmf,datc,utlc,vend,nvend,magf,nmagf,remc,utlf,adrclif,devclif,coursf,reglf,rstf,numfact", "cmdeclipp", "'" & RGLf & "'," & NUMF & ",'" & CDate(ddat.Text).ToString("yyyyMMdd") & "','" & Replace(clif.Text, "'", "''") & "','" & Replace(dt2.Rows(0)("libcli"), "'", "''") & "','" & ref & "','" & RGLC & "','" & onf & "','" & CDate(ddat.Text).ToString("yyyyMMdd") & "','" & utlc & "','" & utlc & "','" & mcmpa & "','" & devclifR & "','" & Replace(magf1, "'", "''") & "'," & Replace(remc, ",", ".") & ",'" & utlc & "','" & Replace(dt2.Rows(0)("adrcli") & "", "'", "''") & "','" & docf & "',1,0,0,0", Cn_DB)
                    xxf.Text = "5"
                    ' Zeroes the header totals right after the insert. The client's VAT code is
                    ' then copied only when the client row has one.
                    UpdateFunc("htvaf=0,tvaf=0,timf=0,ttcf=0,remise=0,remexp=0,remexpm=0", "cmdeclipp", "ser='" & RGLf & "' and numf=" & NUMF & "", Cn_DB)
                    If dt2.Rows(0)("tvacli") IsNot System.DBNull.Value Then
                        UpdateFunc("codtvaf='" & Replace(dt2.Rows(0)("tvacli"), "'", "''") & "'", "cmdeclipp", "ser='" & RGLf & "' and numf=" & NUMF & "", Cn_DB)
                    End If
                End If
            Else
                ' The header already exists. Its stored date replaces ddat, and the header is
                ' marked unbilled with utlc "60" again, matched on client, ser and numf.
                xxf.Text = "6"
                If dt.Rows(0)("datf") IsNot System.DBNull.Value Then
                    ddat.Text = dt.Rows(0)("datf")
                End If
                xxf.Text = "7"
                UpdateFunc("numfact=0,utlc='" & utlc & "'", "cmdeclipp", "clif='" & Replace(clif.Text, "'", "''") & "' and  ser='" & RGLf & "' and numf=" & NUMF & "", Cn_DB)
            End If



            Dim atc As Integer
            For atc = 1 To 999999
            Next
            Dim rtc As Integer
            For rtc = 1 To 999999
            Next
            Dim stc As Integer
            For stc = 1 To 999999
            Next
            Dim ctc As Integer
            For ctc = 1 To 999999
            Next
            Dim dtc As Integer
            For dtc = 1 To 999999
            Next
            Dim ftc As Integer
            For ftc = 1 To 999999
            Next
            Dim gtc As Integer
            For gtc = 1 To 999999
            Next
            Dim htc As Integer
            For htc = 1 To 999999
            Next
            Dim itc As Integer
            For itc = 1 To 999999
            Next
            Dim jtc As Integer
            For jtc = 1 To 999999
            Next
            xxf.Text = "8"
            ' If this article is already on the order, its quantity is raised instead of adding a
            ' second line: 3 already ordered plus 2 entered gives 5. The existing line keeps its
            ' own price and discount.
            dt = selectFunc("dcmdeclipp", "select * from dcmdeclipp where ser='" & RGLf & "' and numdf=" & NUMF & " and artdf='" & Replace(artdf.Text, "'", "''") & "'", Cn_DB)
            If dt.Rows.Count <> 0 Then
                AJ = CDbl(dt.Rows(0)("qtedf")) + CDbl(qtedf.Text)

                UpdateFunc("qtedf=" & Replace(AJ, ",", ".") & "", "dcmdeclipp", "ser='" & RGLf & "' and numdf=" & NUMF & " and artdf='" & Replace(artdf.Text, "'", "''") & "'", Cn_DB)


                MsgBox("Article Ajouté Avec succé")
                artdf.Text = ""
                libdf.Text = ""
                pvhtva.Text = 0
                pvttc.Text = 0
                tvadf.Text = 0
                qtedf.Text = 0
                ' Totals are rebuilt from every line of the order rather than adjusted by the
                ' difference. For each line, gross is quantity × unit price and the discount
                ' amount is remdf percent of gross. Net is gross less the discount, then raised by
                ' fdcdf percent. VAT is tvadf percent of that net. For 5 at 10 with a 10%
                ' discount, fdcdf 0 and 19% VAT: gross 50, discount 5, net 45, VAT 8.55.
                dt = selectFunc("dcmdeclipp", "select * from dcmdeclipp where numdf=" & NUMF & "", Cn_DB)
                For ei As Integer = 0 To dt.Rows.Count - 1

                    mlig = 0
                    couT = 0
                    mlig = CDbl(dt.Rows(ei)("qtedf")) * CDbl(dt.Rows(ei)("prxhtvdf"))
                    couT = mlig * CDbl(dt.Rows(ei)("remdf")) / 100
                    mlig = mlig - (mlig * CDbl(dt.Rows(ei)("remdf")) / 100)
                    mlig = mlig + (mlig * CDbl(dt.Rows(ei)("fdcdf")) / 100)
                    mth = mth + mlig
                    tmp = tmp + couT
                    couT = mlig * CDbl(dt.Rows(ei)("tvadf")) / 100
                    tva = tva + couT
                Next
                ' bashtva is the sum of the nets plus the discounts, which is the amount before
                ' discount (45 + 5 = 50 in the example). ttc adds timbre from the first
                ' identificationentreprise row, and Val turns a null or empty value there into 0.
                mlig = mth + tmp
                ttc = mth + tva + Val(selectFunc("identificationentreprise", "select timbre from identificationentreprise", Cn_DB).Rows(0)(0) & "")
                UpdateFunc("htvaf=" & Replace(mth, ",", ".") & ",remise=" & Replace(tmp, ",", ".") & ",bashtva=" & Replace(mlig, ",", ".") & ",tvaf=" & Replace(tva, ",", ".") & ",ttcf=" & Replace(ttc, ",", ".") & "", "cmdeclipp", "ser='" & RGLf & "' and numf=" & NUMF & "", Cn_DB)
                GroupBox1.Visible = False

                ' This path ends here, so the new-line steps below run only for an article not yet
                ' on the order.
                Exit Sub
            End If
            '#########################################################################################"

            xxf.Text = "9"
            ' The new line's index is one past the highest inddf of this order, so indexes 1, 2
            ' and 3 give 4. An order with no lines starts at 1.
            dt = selectFunc("dcmdeclipp", "select max (inddf + 1) as mx from dcmdeclipp where ser='" & RGLf & "' and numdf=" & NUMF & "", Cn_DB)
            If dt.Rows.Count <> 0 Then
                If dt.Rows(0)("mx") IsNot System.DBNull.Value Then
                    indp = dt.Rows(0)("mx")

                Else
                    indp = 1

                End If
            Else
                indp = 1

            End If
            '''''#################################################""
            Dim buc As Integer
            For buc = 1 To 999999
            Next
            Dim vc As Integer
            For vc = 1 To 999999
            Next
            Dim wc As Integer
            For wc = 1 To 999999
            Next
            Dim xc As Integer
            For xc = 1 To 999999
            Next
            Dim yc As Integer
            For yc = 1 To 999999
            Next
            Dim hc As Integer
            For hc = 1 To 999999
            Next
            Dim ic As Integer
            For ic = 1 To 999999
            Next
            Dim jc As Integer
            For jc = 1 To 999999
            Next
            Dim kc As Integer
            For kc = 1 To 999999
            Next
            Dim lc As Integer
            For lc = 1 To 999999
            Next

            '''''#########################################################################################################################
            ''''''''''''''-----------------------------Mettre le PA-----------------------------------------
            '''''#########################################################################################################################
            locart = 0
            pvttcu = 0
            ' The unit price is the article's pvhtva, replaced by the quantity-break price prxs
            ' when a threshold qtes is set and the ordered quantity reaches it. With qtes 10, prxs
            ' 8 and pvhtva 9, ordering 12 gives 8 and ordering 5 gives 9. A zero result falls back
            ' to pvhtva.
            dt2 = selectFunc("articles", "select * from articles where cod='" & Replace(artdf.Text, "'", "''") & "'", Cn_DB)
            If dt2.Rows.Count <> 0 Then
                If dt2.Rows(0)("pvhtva") Then
                    locart = dt2.Rows(0)("pvhtva")
                End If

                If dt2.Rows(0)("qtes") IsNot System.DBNull.Value Then

                    If CDbl(dt2.Rows(0)("qtes")) <> 0 Then
                        If CDbl(qtedf.Text) >= CDbl(dt2.Rows(0)("qtes")) Then
                            If dt2.Rows(0)("prxs") IsNot System.DBNull.Value Then
                                locart = dt2.Rows(0)("prxs")

                            End If

                        End If
                    End If
                End If
                If locart = 0 Then
                    If dt2.Rows(0)("pvhtva") Then
                        locart = dt2.Rows(0)("pvhtva")
                    End If
                End If
                ''''''############################################
                pvttcu = locart + (locart * CDbl(dt2.Rows(0)("tva")) / 100)
                ''''''''''''''''''''""""""""""""TTC BRUT""""""""""""""""""""""""""""""""""
                pvnet = locart * CDbl(qtedf.Text)
                ' pvnet is price × quantity less the discount percentage: 8 × 12 = 96, less 10%,
                ' gives 86.4, which is stored as tothtva. pvttcu just above is the unit price with
                ' the article's VAT, so 8 at 19% gives 9.52.
                pvnet = pvnet - (pvnet * CDbl(remise) / 100)
                ''''''############################################################"
                DeleteFunc("dcmdeclipp", "ser='" & RGLf & "' and numdf=" & NUMF & " and inddf=" & indp & "", Cn_DB)
                xxf.Text = "10"
                ' Any row already at this index was deleted just before, so the order keeps one
                ' row per index. Numbers pass through Replace so that a decimal comma becomes a
                ' point in the SQL text, for example 86,4 becomes 86.4. magdf takes the fixed
                ' "001", fdcdf is 0 and remdf is the discount built above.
                InsertFunc("ser,numdf,inddf,magdf,artdf,libdf,fdcdf,tvadf,qtedf,prxhtvdf,prxttcdf,pacdf,dens,unidf,remdf,datdf,tothtva,univdf,clidf,prxttc,prixpub,vend,lgf,laf,htf,flgdf,qtedl", "dcmdeclipp", "'" & RGLf & "'," & NUMF & "," & indp & ",'" & devclifR & "','" & Replace(artdf.Text, "'", "''") & "','" & Replace(dt2.Rows(0)("libf"), "'", "''") & "',0," & Replace(dt2.Rows(0)("tva"), ",", ".") & "," & Replace(CDbl(qtedf.Text), ",", ".") & "," & Replace(locart, ",", ".") & "," & Replace(pvttcu, ",", ".") & "," & Replace(dt2.Rows(0)("pac"), ",", ".") & "," & Replace(dt2.Rows(0)("dens"), ",", ".") & ",'" & Replace(dt2.Rows(0)("uni"), "'", "''") & "'," & Replace(remise, ",", ".") & ",'" & Replace(nclirem, "'", "''") & "'," & Replace(pvnet, ",", ".") & ",'" & ref & "','" & Replace(clif.Text, "'", "''") & "'," & Replace(dt2.Rows(0)("pvttc"), ",", ".") & "," & Replace(dt2.Rows(0)("pvhtva"), ",", ".") & ",'" & utlc & "',1,1,1,'" & RGLC & "',0", Cn_DB)
                xxf.Text = "11"
            End If
            '''''##########################################################################################################

            artdf.Text = ""
            ' The entry fields are cleared even when the article code matched no row and no line
            ' was inserted.
            libdf.Text = ""
            pvhtva.Text = 0
            pvttc.Text = 0
            tvadf.Text = 0
            qtedf.Text = 0
            ' Same rebuild as above over all lines, now including the new one. Here timbre is
            ' added only when a row exists and its value is not null.
            dt = selectFunc("dcmdeclipp", "select * from dcmdeclipp where numdf=" & NUMF & "", Cn_DB)
            For ei1 As Integer = 0 To dt.Rows.Count - 1

                mlig = 0
                couT = 0
                mlig = CDbl(dt.Rows(ei1)("qtedf")) * CDbl(dt.Rows(ei1)("prxhtvdf"))
                couT = mlig * CDbl(dt.Rows(ei1)("remdf")) / 100
                mlig = mlig - (mlig * CDbl(dt.Rows(ei1)("remdf")) / 100)
                mlig = mlig + (mlig * CDbl(dt.Rows(ei1)("fdcdf")) / 100)
                mth = mth + mlig
                tmp = tmp + couT
                couT = mlig * CDbl(dt.Rows(ei1)("tvadf")) / 100
                tva = tva + couT
            Next
            mlig = mth + tmp
            ttc = mth + tva
            dt = selectFunc("identificationentreprise", "select * from identificationentreprise", Cn_DB)
            If dt.Rows.Count <> 0 Then
                If dt.Rows(0)("timbre") IsNot System.DBNull.Value Then
                    ttc = ttc + CDbl(dt.Rows(0)("timbre"))
                End If

            End If


            xxf.Text = "12"

            ' Checks for the header again. When it is still missing, another insert is tried, with
            ' datf and datc taken from ddat's text as it stands rather than in yyyyMMdd form.
            ' Otherwise the header is marked unbilled with utlc "60", this time matched on ser and
            ' numf alone.
            dt = selectFunc("cmdeclipp", "select * from cmdeclipp where ser='" & RGLf & "' and numf=" & NUMF & "", Cn_DB)
            If dt.Rows.Count = 0 Then
                If fam.Text <> "" Then
                    dt = selectFunc("fremise", "select * from fremise where clirem='" & Replace(clif.Text, "'", "''") & "' and famrem='" & Replace(fam.Text, "'", "''") & "'", Cn_DB)
                    If dt.Rows.Count <> 0 Then
                        If dt.Rows(0)("remise") IsNot System.DBNull.Value Then

                            remise = CDbl(dt.Rows(0)("remise"))

                        End If

                    End If
                End If
                dt = selectFunc("fremiseart", "select * from fremiseart where clirem='" & Replace(clif.Text, "'", "''") & "' and artrem='" & Replace(artdf.Text, "'", "''") & "'", Cn_DB)
                If dt.Rows.Count <> 0 Then
                    If dt.Rows(0)("remise") IsNot System.DBNull.Value Then

                        remise = remise + CDbl(dt.Rows(0)("remise"))

                    End If
                End If

                remexcm = 0
                dt2 = selectFunc("client", "select * from client where codecli='" & Replace(clif.Text, "'", "''") & "'", Cn_DB)

                If dt2.Rows.Count <> 0 Then
                    If dt2.Rows(0)("remcli") IsNot System.DBNull.Value Then
                        remise = remise + CDbl(dt2.Rows(0)("remcli"))
                    End If
                    InsertFunc("ser,numf,datf,clif,nclif,uni,flgf,frmf,datc,utlc,vend,nvend,magf,nmagf,remc,utlf,adrclif,devclif,coursf,reglf,rstf,numfact", "cmdeclipp", "'" & RGLf & "'," & NUMF & ",'" & Replace(ddat.Text, "'", "''") & "','" & Replace(clif.Text, "'", "''") & "','" & Replace(dt2.Rows(0)("libcli"), "'", "''") & "','" & ref & "','" & RGLC & "','" & onf & "','" & Replace(ddat.Text, "'", "''") & "','" & utlc & "','" & utlc & "','" & mcmpa & "','" & devclifR & "','" & Replace(magf1, "'", "''") & "'," & Replace(remexcm, ",", ".") & ",'" & utlc & "','" & Replace(dt2.Rows(0)("adrcli") & "", "'", "''") & "','" & docf & "',1,0,0,0", Cn_DB)
                    UpdateFunc("htvaf=0,tvaf=0,timf=0,ttcf=0,remise=0,remexp=0,remexpm=0", "cmdeclipp", "ser='" & RGLf & "' and numf=" & NUMF & "", Cn_DB)
                    If dt2.Rows(0)("tvacli") IsNot System.DBNull.Value Then
                        UpdateFunc("codtvaf='" & Replace(dt2.Rows(0)("tvacli"), "'", "''") & "'", "cmdeclipp", "ser='" & RGLf & "' and numf=" & NUMF & "", Cn_DB)

                    End If

                End If
            Else
                UpdateFunc("numfact=0,utlc='" & utlc & "'", "cmdeclipp", "ser='" & RGLf & "' and numf=" & NUMF & "", Cn_DB)

            End If
            '''#############################################################################################################################
            xxf.Text = "13"
            ' Writes the rebuilt totals to the header: htvaf is the net sum, remise the discount
            ' sum, bashtva their total, tvaf the VAT, and ttcf net plus VAT plus timbre.
            UpdateFunc("htvaf=" & Replace(mth, ",", ".") & ",remise=" & Replace(tmp, ",", ".") & ",bashtva=" & Replace(mlig, ",", ".") & ",tvaf=" & Replace(tva, ",", ".") & ",ttcf=" & Replace(ttc, ",", ".") & "", "cmdeclipp", "ser='" & RGLf & "' and numf=" & NUMF & "", Cn_DB)
            '''''''################################################################################################################################

            artdf.Text = ""
            libdf.Text = ""
            pvhtva.Text = 0
            pvttc.Text = 0
            tvadf.Text = 0
            qtedf.Text = 0
            ' achi is cleared only on this path, not on the earlier exit for an article already on
            ' the order.
            achi.Text = ""
            GroupBox1.Visible = False



        Catch ex As Exception
            ' Err.Description holds the message of the exception just caught by any step above.
            MsgBox(Err.Description)
        End Try

    End Sub
#End Region

End Class
