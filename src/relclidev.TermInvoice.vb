Imports System.Data.SqlClient

Partial Public Class relclidev
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Prepares the print data for the term invoice whose number is in numf. The header comes from
    ''' facterm, and one efacterm row is made per dfacterm line. Each delivery or return line is
    ''' copied into efacterm1, and its base and VAT are added to etvafct, one row per rate. Up to
    ''' six rates are then copied onto the efacterm rows, together with the totals and the amount in
    ''' words, before trtedi runs. All working rows are scoped by pgm.Text and clid.Text.
    ''' </summary>
    Sub afftrm()
        Try

            Dim qte_bl, mont As Double
            Dim mont1, fodec, pump_cu, remise, pump_cf As Double
            ' Clearing this invoice's efacterm rows first keeps a rerun from stacking a second
            ' header set.
            DeleteFunc("efacterm", "pgm='" & pgm.Text & "' and utl='" & clid.Text & "'", cn_db3)
            Dim dtv, dts, dts1 As New DataTable
            Dim UpdateCMD As New SqlClient.SqlCommand
            UpdateCMD.Connection = cn_db3
            Dim flagdf As String
            Dim factdf As Double
            If cn_db3.State = ConnectionState.Closed Then
                cn_db3.Open()
            End If

            flagdf = ""
            ' These totals start at 0 because the line loops add to them with +=.
            tothtva.Text = 0 : totrem.Text = 0 : totfdc.Text = 0 : remexpm.Text = 0
            ' numf.Text is placed in the SQL without quotes, so it must be numeric; otherwise the
            ' query fails and the Catch shows the error. A header field is overwritten only when
            ' its column is not null. With no facterm row, the controls keep their earlier values.
            dtv = selectFunc("facterm", "select * from facterm where numftrm=" & numf.Text & "", Cn_DB)
            If dtv.Rows.Count <> 0 Then
                If Not dtv.Rows(0)("datftrm") Is DBNull.Value Then datf.Text = dtv.Rows(0)("datftrm")
                If Not dtv.Rows(0)("htvftrm") Is DBNull.Value Then nethtva.Text = CDbl(dtv.Rows(0)("htvftrm"))
                If Not dtv.Rows(0)("ttcftrm") Is DBNull.Value Then ttcf.Text = CDbl(dtv.Rows(0)("ttcftrm"))
                If Not dtv.Rows(0)("timftrm") Is DBNull.Value Then timf.Text = CDbl(dtv.Rows(0)("timftrm"))
                If Not dtv.Rows(0)("tvaftrm") Is DBNull.Value Then tottva.Text = CDbl(dtv.Rows(0)("tvaftrm"))
                If Not dtv.Rows(0)("adrftrm") Is DBNull.Value Then adrclif.Text = dtv.Rows(0)("adrftrm")
                If Not dtv.Rows(0)("codtvaftrm") Is DBNull.Value Then codtvaf.Text = dtv.Rows(0)("codtvaftrm")
            End If

            dtv = selectFunc("dfacterm", "select * from dfacterm where numdftrm=" & numf.Text & "", Cn_DB)
            For i = 0 To dtv.Rows.Count - 1

                ' A BL line gets the label "B.Livraison", and any other flag gets "AVOIR.BL". The
                ' two inserts are otherwise the same. The raw flag is stored in fl, which chooses
                ' the detail source further down.
                If dtv.Rows(i)("flagdftrm") = "BL" Then
                    flagdf = "B.Livraison"
                    InsertFunc("pgm,utl,clif,nclif,adrf,codetvaf,remexp,bl,fl,dat,htva,tvaf,ttc,lib,ser,numf", "efacterm", "'" & pgm.Text & "','" & clid.Text & "','" & clif.Text & "','" & Replace(nclif.Text, "'", "''") & "','" & Replace(adrclif.Text, "'", "''") & "','" & codtvaf.Text & "'," & remexp.Text & "," & dtv.Rows(i)("factdftrm") & ",'" & dtv.Rows(i)("flagdftrm") & "','" & dtv.Rows(i)("datfactdftrm") & "'," & dtv.Rows(i)("htvdftrm") & "," & dtv.Rows(i)("tvadftrm") & "," & dtv.Rows(i)("ttcdftrm") & ",'" & flagdf & "','" & dtv.Rows(i)("ser") & "'," & numf.Text & "", cn_db3)


                Else
                    flagdf = "AVOIR.BL"
                    InsertFunc("pgm,utl,clif,nclif,adrf,codetvaf,remexp,bl,fl,dat,htva,tvaf,ttc,lib,ser,numf", "efacterm", "'" & pgm.Text & "','" & clid.Text & "','" & clif.Text & "','" & Replace(nclif.Text, "'", "''") & "','" & Replace(adrclif.Text, "'", "''") & "','" & codtvaf.Text & "'," & remexp.Text & "," & dtv.Rows(i)("factdftrm") & ",'" & dtv.Rows(i)("flagdftrm") & "','" & dtv.Rows(i)("datfactdftrm") & "'," & dtv.Rows(i)("htvdftrm") & "," & dtv.Rows(i)("tvadftrm") & "," & dtv.Rows(i)("ttcdftrm") & ",'" & flagdf & "','" & dtv.Rows(i)("ser") & "'," & numf.Text & "", cn_db3)

                End If
            Next

            ' The header totals are copied onto every efacterm row of this invoice. remexp is
            ' reset to 0 after it was written into each row by the inserts above.
            UpdateFunc("remexpm=" & remexpm.Text & ",remexp=0,remise=" & totrem.Text & ",nethtva=" & nethtva.Text & ",tottva=" & tottva.Text & ",totttc=" & ttcf.Text & ",mntr=" & mntr.Text & ",tim=" & timf.Text & "", "efacterm", "pgm='" & pgm.Text & "' and utl='" & clid.Text & "'", cn_db3)


            With UpdateCMD
                .CommandText = "update efacterm set datf='" & datf.Text & "', numf=" & numf.Text & " where  pgm='" & pgm.Text & "' and utl='" & clid.Text & "'"
                UpdateCMD.ExecuteNonQuery()
            End With

            Dim cmd0 As New SqlClient.SqlCommand
            cmd0.Connection = cn_db3
            ' The per-rate table is cleared before the lines are added up into it, so the rates
            ' reflect only this run.
            DeleteFunc("etvafct", "pgm='" & pgm.Text & "' and utl='" & clid.Text & "'", cn_db3)
            If cn_db3.State = ConnectionState.Closed Then
                cn_db3.Open()
            End If
            Dim Da As New OleDb.OleDbDataAdapter
            dtv = selectFunc("efacterm", "select * from efacterm where pgm='" & pgm.Text & "' and utl='" & clid.Text & "'", cn_db3)
            Dim mont_tva As Double
            Dim tva As String = ""
            pump_cu = 0
            mont1 = 0
            mont = 0
            remise = 0
            fodec = fodec = 0
            mont_tva = 0
            pump_cf = 0
            ' For each efacterm row: an empty fl is skipped, BL reads its lines from dlivraison,
            ' and any other flag reads from davoirbl with quantities negated.
            For i = 0 To dtv.Rows.Count - 1
                tva = ""
                If Not dtv.Rows(i)("fl") Is DBNull.Value Then
                    tva = dtv.Rows(i)("fl")
                End If
                If tva = "" Then
                ElseIf tva = "BL" Then
                    If Not dtv.Rows(i)("bl") Is DBNull.Value Then
                        factdf = dtv.Rows(i)("bl")
                    End If
                    dts = selectFunc("dlivraison", "select * from dlivraison where ser='" & dtv.Rows(i)("ser") & "' and numdf=" & dtv.Rows(i)("bl") & "", Cn_DB)
                    For j = 0 To dts.Rows.Count - 1
                        Dim aff As String = ""
                        Dim Chaine As String = CStr(0)
                        Dim nbr As String = CStr(0)
                        If Not dts.Rows(j)("qtedf") Is DBNull.Value Then
                            qte_bl = dts.Rows(j)("qtedf")
                        End If
                        ' The display quantity drops the decimals when they are zero. For
                        ' "12.000", Len gives 6, so 6 − 0 − 2 = 4, and Mid(…, 4, 3) gives "000",
                        ' which is shown as "12". A value of 12.500 stays "12.500".
                        aff = Format$(qte_bl, "0.000")
                        Chaine = Len(aff)
                        Chaine = CDbl(Chaine) - CDbl(nbr) - 2
                        aff = Mid(aff, Chaine, 3)
                        If aff = "000" Then
                            aff = Format$(qte_bl, "0")
                        Else
                            aff = Format$(qte_bl, "0.000")
                        End If

                        Dim [lib] As String = "B.Livraison N° " & dts.Rows(j)("numdf") & " du " & dts.Rows(j)("datdf")
                        Dim pr_fodec As String = CStr(0)
                        ' This is the unit price after the line discount: price 100 with remdf 10
                        ' gives 90. It is stored in prxttcdf.
                        pr_fodec = CStr(CDbl(dts.Rows(j)("prxhtvdf")) - (CDbl(dts.Rows(j)("prxhtvdf")) * CDbl(dts.Rows(j)("remdf")) / 100))
                        UpdateCMD.CommandText = "insert into efacterm1 (pgm,utl,ser,numf,bl,fl,artdf,clidf,datdf,libdf,unidf,fdcdf,tvadf,qtedf,prxhtvdf,prxttcdf,remdf,inddf,tothtv,oqte,txt1) values ('" & pgm.Text & "','" & clid.Text & "','" & dtv.Rows(i)("ser") & "'," & numf.Text & "," & dtv.Rows(i)("bl") & ",'" & dtv.Rows(i)("fl") & "','" & dts.Rows(j)("artdf") & "','" & dts.Rows(j)("clidf") & "','" & dts.Rows(j)("datdf") & "','" & CStr(Replace(dts.Rows(j)("libdf"), "'", "''")) & "','" & dts.Rows(j)("unidf") & "'," & dts.Rows(j)("fdcdf") & "," & dts.Rows(j)("tvadf") & "," & dts.Rows(j)("qtedf") & "," & dts.Rows(j)("prxhtvdf") & "," & pr_fodec & "," & dts.Rows(j)("remdf") & "," & dts.Rows(j)("inddf") & "," & dts.Rows(j)("tothtva") & ",'" & aff & "','" & [lib] & "')"
                        UpdateCMD.ExecuteNonQuery()
                        ' Each factor is reset and then re-read rounded by Format: quantity and
                        ' price to three decimals, rates to two. A null column leaves its factor
                        ' at 0, so a null quantity adds nothing to the totals.
                        pump_cu = 0
                        remise = 0
                        fodec = 0
                        pump_cf = 0
                        qte_bl = 0
                        If Not dts.Rows(j)("qtedf") Is DBNull.Value Then
                            qte_bl = CDbl(Format$(CDbl(dts.Rows(j)("qtedf")), "0.000"))
                        End If
                        If Not dts.Rows(j)("tvadf") Is DBNull.Value Then
                            pump_cf = CDbl(Format$(CDbl(dts.Rows(j)("tvadf")), "0.00"))
                        End If
                        If Not dts.Rows(j)("fdcdf") Is DBNull.Value Then
                            fodec = CDbl(Format$(CDbl(dts.Rows(j)("fdcdf")), "0.00"))
                        End If
                        If Not dts.Rows(j)("remdf") Is DBNull.Value Then
                            remise = CDbl(Format$(CDbl(dts.Rows(j)("remdf")), "0.00"))
                        End If
                        If Not dts.Rows(j)("prxhtvdf") Is DBNull.Value Then
                            pump_cu = CDbl(Format$(CDbl(dts.Rows(j)("prxhtvdf")), "0.000"))
                        End If


                        ' For example, price 100, discount 10, fodec 1, VAT 19 and quantity 2. The
                        ' gross total grows by 200 and the discount total by 20. The net price is
                        ' 90, and mont = 90.9 × 2 = 181.8. mont_tva = 181.8 × 19 / 100 = 34.542.
                        mont1 = pump_cu * remise / 100
                        tothtva.Text = CDbl(tothtva.Text) + pump_cu * qte_bl
                        totrem.Text = CDbl(totrem.Text) + mont1 * qte_bl
                        pump_cu = pump_cu - (pump_cu * remise) / 100
                        mont = pump_cu + (pump_cu * fodec / 100)
                        mont = mont * qte_bl
                        mont_tva = mont * pump_cf / 100


                        ' etvafct holds one row per VAT rate for this invoice. An existing row
                        ' gets this line's base and VAT added, rounded to three decimals, and a
                        ' new rate gets a new row.
                        dts1 = selectFunc("etvafct", "select * from etvafct where pgm='" & pgm.Text & "' and flg='" & flgf.Text & "' and numf=" & numf.Text & " and ser='" & ser.Text & "' and utl='" & clid.Text & "' and ttva=" & pump_cf & "", cn_db3)
                        If dts1.Rows.Count <> 0 Then
                            If Not dts1.Rows(0)("btva") Is DBNull.Value Then mont = CDbl(Format$(mont + CDbl(dts1.Rows(0)("btva")), "0.000"))
                            If Not dts1.Rows(0)("mtva") Is DBNull.Value Then mont_tva = CDbl(Format$(mont_tva + CDbl(dts1.Rows(0)("mtva")), "0.000"))

                            UpdateFunc("btva=" & mont & ",mtva=" & mont_tva & "", "etvafct", "pgm='" & pgm.Text & "' and flg='" & flgf.Text & "' and numf=" & numf.Text & " and ser='" & ser.Text & "' and utl='" & clid.Text & "' and ttva=" & pump_cf & "", cn_db3)
                        Else
                            InsertFunc("pgm,flg,numf,ser,utl,ttva,btva,mtva", "etvafct", "'" & pgm.Text & "','" & flgf.Text & "'," & numf.Text & ",'" & ser.Text & "','" & clid.Text & "'," & pump_cf & "," & mont & "," & mont_tva & "", cn_db3)
                        End If

                    Next
                Else
                    ' Return lines use davoirbl. Quantity and tothtva are stored negated in
                    ' efacterm1, and qte_bl is negated further down, so returns lower the gross,
                    ' discount and per-rate totals. The display quantity is formatted from the
                    ' positive value.
                    dts = selectFunc("davoirbl", "select * from davoirbl where ser='" & dtv.Rows(i)("ser") & "' and numdf=" & dtv.Rows(i)("bl") & "", Cn_DB)
                    For j = 0 To dts.Rows.Count - 1
                        Dim aff As String = ""
                        Dim Chaine As String = CStr(0)
                        Dim nbr As String = CStr(0)
                        If Not dts.Rows(j)("qtedf") Is DBNull.Value Then
                            qte_bl = dts.Rows(j)("qtedf")
                        End If
                        aff = Format$(qte_bl, "0.000")
                        Chaine = Len(aff)
                        Chaine = CDbl(Chaine) - CDbl(nbr) - 2
                        aff = Mid(aff, Chaine, 3)
                        If aff = "000" Then
                            aff = Format$(qte_bl, "0")
                        Else
                            aff = Format$(qte_bl, "0.000")
                        End If

                        Dim [lib] As String = "Avoir.Livraison N° " & dts.Rows(j)("numdf") & " du " & dts.Rows(j)("datdf")
                        Dim pr_fodec As String = CStr(0)
                        pr_fodec = CStr(CDbl(dts.Rows(j)("prxhtvdf")) - (CDbl(dts.Rows(j)("prxhtvdf")) * CDbl(dts.Rows(j)("remdf")) / 100))
                        UpdateCMD.CommandText = "insert into efacterm1 (pgm,utl,ser,numf,bl,fl,artdf,clidf,datdf,libdf,unidf,fdcdf,tvadf,qtedf,prxhtvdf,prxttcdf,remdf,inddf,tothtv,oqte,txt1) values ('" & pgm.Text & "','" & clid.Text & "','" & dts.Rows(j)("ser") & "'," & numf.Text & "," & dtv.Rows(i)("bl") & ",'" & dtv.Rows(i)("fl") & "','" & dts.Rows(j)("artdf") & "','" & dts.Rows(j)("clidf") & "','" & dts.Rows(j)("datdf") & "','" & CStr(Replace(dts.Rows(j)("libdf"), "'", "''")) & "','" & dts.Rows(j)("unidf") & "'," & dts.Rows(j)("fdcdf") & "," & dts.Rows(j)("tvadf") & "," & -1 * dts.Rows(j)("qtedf") & "," & dts.Rows(j)("prxhtvdf") & "," & pr_fodec & "," & dts.Rows(j)("remdf") & "," & dts.Rows(j)("inddf") & "," & -1 * dts.Rows(j)("tothtva") & ",'" & aff & "','" & [lib] & "')"
                        UpdateCMD.ExecuteNonQuery()

                        pump_cu = 0
                        remise = 0
                        fodec = 0
                        pump_cf = 0
                        qte_bl = 0

                        If Not dts.Rows(j)("qtedf") Is DBNull.Value Then
                            qte_bl = CDbl(Format$(-1 * CDbl(dts.Rows(j)("qtedf")), "0.000"))
                        End If
                        If Not dts.Rows(j)("tvadf") Is DBNull.Value Then
                            pump_cf = CDbl(Format$(CDbl(dts.Rows(j)("tvadf")), "0.00"))
                        End If
                        If Not dts.Rows(j)("fdcdf") Is DBNull.Value Then
                            fodec = CDbl(Format$(CDbl(dts.Rows(j)("fdcdf")), "0.00"))
                        End If
                        If Not dts.Rows(j)("remdf") Is DBNull.Value Then
                            remise = CDbl(Format$(CDbl(dts.Rows(j)("remdf")), "0.00"))
                        End If
                        If Not dts.Rows(j)("prxhtvdf") Is DBNull.Value Then
                            pump_cu = CDbl(Format$(CDbl(dts.Rows(j)("prxhtvdf")), "0.000"))
                        End If

                        mont1 = pump_cu * remise / 100
                        tothtva.Text = CDbl(tothtva.Text) + pump_cu * qte_bl
                        totrem.Text = CDbl(totrem.Text) + mont1 * qte_bl
                        pump_cu = pump_cu - (pump_cu * remise) / 100
                        mont = pump_cu + (pump_cu * fodec / 100)
                        mont = mont * qte_bl
                        mont_tva = mont * pump_cf / 100


                        dts1 = selectFunc("etvafct", "select * from etvafct where pgm='" & pgm.Text & "' and flg='" & flgf.Text & "' and numf=" & numf.Text & " and ser='" & ser.Text & "' and utl='" & clid.Text & "' and ttva=" & pump_cf & "", cn_db3)
                        If dts1.Rows.Count <> 0 Then
                            If Not dts1.Rows(0)("btva") Is DBNull.Value Then mont = CDbl(Format$(mont + CDbl(dts1.Rows(0)("btva")), "0.000"))
                            If Not dts1.Rows(0)("mtva") Is DBNull.Value Then mont_tva = CDbl(Format$(mont_tva + CDbl(dts1.Rows(0)("mtva")), "0.000"))
                            UpdateFunc("btva=" & mont & ",mtva=" & mont_tva & "", "etvafct", "pgm='" & pgm.Text & "' and flg='" & flgf.Text & "' and numf=" & numf.Text & " and ser='" & ser.Text & "' and utl='" & clid.Text & "' and ttva=" & pump_cf & "", cn_db3)
                        Else
                            InsertFunc("pgm,flg,numf,ser,utl,ttva,btva,mtva", "etvafct", "'" & pgm.Text & "','" & flgf.Text & "'," & numf.Text & ",'" & ser.Text & "','" & clid.Text & "'," & pump_cf & "," & mont & "," & mont_tva & "", cn_db3)
                        End If
                    Next

                End If
            Next


            ' Rates are taken in ascending order into slots 1 to 6 of efacterm. A seventh rate or
            ' later gets no slot.
            dtv = selectFunc("etvafct", "select * from etvafct where pgm='" & pgm.Text & "' and numf=" & numf.Text & " and ser='" & ser.Text & "' and utl='" & clid.Text & "' order by ttva", cn_db3)

            Dim cmpt As Double = 0

            For i = 0 To dtv.Rows.Count - 1
                cmpt = cmpt + 1
                If cmpt = 1 Then
                    ' Here the VAT amount is recomputed from the accumulated base as base × rate /
                    ' 100, instead of using the summed mtva: a base of 181.8 at 19 gives 34.542.
                    mont = CDbl(dtv.Rows(i)("btva")) * CDbl(dtv.Rows(i)("ttva")) / 100
                    UpdateCMD.CommandText = "update efacterm set ttva1=" & dtv.Rows(i)("ttva") & ",btva1=" & dtv.Rows(i)("btva") & ",mtva1=" & mont & " where pgm='" & pgm.Text & "' and utl='" & clid.Text & "'"
                    UpdateCMD.ExecuteNonQuery()
                End If
                If cmpt = 2 Then
                    mont = CDbl(dtv.Rows(i)("btva")) * CDbl(dtv.Rows(i)("ttva")) / 100
                    UpdateCMD.CommandText = "update efacterm set ttva2=" & dtv.Rows(i)("ttva") & ",btva2=" & dtv.Rows(i)("btva") & ",mtva2=" & mont & " where pgm='" & pgm.Text & "' and utl='" & clid.Text & "'"
                    UpdateCMD.ExecuteNonQuery()
                End If
                If cmpt = 3 Then
                    mont = CDbl(dtv.Rows(i)("btva")) * CDbl(dtv.Rows(i)("ttva")) / 100
                    UpdateCMD.CommandText = "update efacterm set ttva3=" & dtv.Rows(i)("ttva") & ",btva3=" & dtv.Rows(i)("btva") & ",mtva3=" & mont & " where pgm='" & pgm.Text & "' and utl='" & clid.Text & "'"
                    UpdateCMD.ExecuteNonQuery()
                End If
                If cmpt = 4 Then
                    mont = CDbl(dtv.Rows(i)("btva")) * CDbl(dtv.Rows(i)("ttva")) / 100
                    UpdateCMD.CommandText = "update efacterm set ttva4=" & dtv.Rows(i)("ttva") & ",btva4=" & dtv.Rows(i)("btva") & ",mtva4=" & mont & " where pgm='" & pgm.Text & "' and utl='" & clid.Text & "'"
                    UpdateCMD.ExecuteNonQuery()
                End If
                If cmpt = 5 Then
                    mont = CDbl(dtv.Rows(i)("btva")) * CDbl(dtv.Rows(i)("ttva")) / 100
                    UpdateCMD.CommandText = "update efacterm set ttva5=" & dtv.Rows(i)("ttva") & ",btva5=" & dtv.Rows(i)("btva") & ",mtva5=" & mont & " where pgm='" & pgm.Text & "' and utl='" & clid.Text & "'"
                    UpdateCMD.ExecuteNonQuery()
                End If
                If cmpt = 6 Then
                    mont = CDbl(dtv.Rows(i)("btva")) * CDbl(dtv.Rows(i)("ttva")) / 100
                    UpdateCMD.CommandText = "update efacterm set ttva6=" & dtv.Rows(i)("ttva") & ",btva6=" & dtv.Rows(i)("btva") & ",mtva6=" & mont & " where pgm='" & pgm.Text & "' and utl='" & clid.Text & "'"
                    UpdateCMD.ExecuteNonQuery()
                End If
            Next


            ' chiffrelettre is passed the invoice total and "DT". Its result is written to cl by
            ' the second update below, which runs after the one that writes wa(3) there, so cl
            ' ends holding that result.
            tva = chiffrelettre(ttcf.Text, "DT")

            UpdateCMD.CommandText = "update efacterm set tothtva=" & tothtva.Text & ",remise=" & totrem.Text & ",fdc=" & totfdc.Text & ",cl='" & wa(3) & "'  where pgm='" & pgm.Text & "' and utl='" & clid.Text & "'"
            UpdateCMD.ExecuteNonQuery()
            With UpdateCMD
                .CommandText = "update efacterm set utl='" & clid.Text & "',cl='" & tva & "'  where pgm='" & pgm.Text & "' and utl='" & clid.Text & "'"
                UpdateCMD.ExecuteNonQuery()
            End With

            ' trtedi runs only after every working table for this invoice is filled.
            trtedi()


        Catch ex As Exception
            ' On any error, the message is shown and the method stops. Rows already written to
            ' efacterm, efacterm1 and etvafct stay in place.
            MsgBox(Err.Description)
            Exit Sub
        End Try
    End Sub

End Class
