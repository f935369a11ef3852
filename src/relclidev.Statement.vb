Partial Public Class relclidev
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the statement for the client in clid and fills the grid from it. The client's
    ''' working rows in regltrv are tagged with utl = client code. They are deleted and then
    ''' re-inserted from several source tables up to dtf. Rows before dtd are folded into one
    ''' opening-balance row, and each row gets a sequence number and a running balance. The result
    ''' is read back into dtFournisseur. The option10/option11 handlers call it, and the print
    ''' button reads the same regltrv rows.
    ''' </summary>
    Public Sub aff1()
        Try
            Dim ctr, ctr2 As Double
            ' Both dates must parse. If one does not, focus goes back to that field and nothing in
            ' regltrv or the grid changes, so the grid keeps the previous result.
            If Not IsDate(dtd.Text) Then
                dtd.Focus()
                Exit Sub
            End If
            If Not IsDate(dtf.Text) Then
                dtf.Focus()
                Exit Sub
            End If
            ' The worker is started only when it is idle. It is cancelled both at the end and in
            ' the Catch, so each run that starts it also stops it.
            If BackgroundWorker1.IsBusy <> True Then
                BackgroundWorker1.RunWorkerAsync()     ' Start the asynchronous operation.
            End If
            gcFournisseur.Focus()
            ' The print button filters regltrv by clif. Copying clid here makes a print show the
            ' client last computed, and it also makes the range deletes further down keep a single
            ' client.
            clif.Text = clid.Text
            nclif.Text = nclid.Text
            Dim cmd As New SqlClient.SqlCommand
            If cn_db3.State = ConnectionState.Closed Then
                cn_db3.Open()
            End If
            cmd.Connection = cn_db3
            ' The inserts below bind the client code as @cli. cli holds the same code with single
            ' quotes doubled, for the conditions built as text; for example, AB'C becomes AB''C.
            cmd.Parameters.AddWithValue("@cli", clid.Text)
            Dim cli As String = Replace(clid.Text, "'", "''")
            Dim i, j As Integer

            Dim dt3 As New DataTable
            ' Starts from an empty set for this client. Without this delete, every run would add a
            ' second copy of all movements.
            DeleteFunc("regltrv", "utl='" & cli & "'", cn_db3)
            Dim flg As String = "Oui"
            UpdateFunc("factc='" & flg & "'", "ventes", "factc is null", Cn_DB)
            ' FC and FP rows carry their amount in ttcf, which is the debit side, with regf 0.
            ' indic 1 decides their place among rows of the same date, because the final order is
            ' datf then indic.
            cmd.CommandText = "insert into regltrv (indic,utl,client,flg,datf,numf,ser,libf,ttcf,regf) select 1,@cli, ventes.clif,ventes.vent,ventes.datf, ventes.numf, ventes.ser,ventes.nclif,ventes.ttcf,0 from [gestcomar].[dbo].[ventes] where ventes.clif=@cli and ventes.vent='FC' and datf<='" & dtf.Text & "'"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "insert into regltrv (indic,utl,client,flg,datf,numf,ser,libf,ttcf,regf) select 1,@cli, ventes.clif,ventes.vent,ventes.datf, ventes.numf, ventes.ser,ventes.nclif,ventes.ttcf,0 from [gestcomar].[dbo].[ventes] where ventes.clif=@cli and ventes.vent='FP' and datf<='" & dtf.Text & "'"
            cmd.ExecuteNonQuery()
            ' In this insert and the AD one, the column list names regf before ttcf, so
            ' ventes.ttcf lands in regf. AV and AD rows therefore count as credits.
            cmd.CommandText = "insert into regltrv (indic,utl,client,flg,datf,numf,ser,libf,regf,ttcf) select 1,@cli, ventes.clif,ventes.vent,ventes.datf, ventes.numf, ventes.ser,ventes.nclif,ventes.ttcf,0 from [gestcomar].[dbo].[ventes] where ventes.clif=@cli  and ventes.vent='AV' and datf<='" & dtf.Text & "'"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "insert into regltrv (indic,utl,client,flg,datf,numf,ser,libf,regf,ttcf) select 1,@cli, ventes.clif,ventes.vent,ventes.datf, ventes.numf, ventes.ser,ventes.nclif,ventes.ttcf,0 from [gestcomar].[dbo].[ventes] where ventes.clif=@cli  and ventes.vent='AD' and datf<='" & dtf.Text & "'"
            cmd.ExecuteNonQuery()
            ' Rows from the three term-invoice tables are tagged TL, TC and TS, with indic 9, 10
            ' and 11, series 'A' and a fixed label. They all go to the debit side.
            cmd.CommandText = "insert into regltrv (indic,utl,client,flg,datf,numf,ser,libf,ttcf,regf) select 9,@cli, facterm.cliftrm,'TL',facterm.datftrm, facterm.numftrm, 'A','Facture à Terme',facterm.ttcftrm,0 from [gestcomar].[dbo].[facterm] where cliftrm=@cli  and datftrm<='" & dtf.Text & "'"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "insert into regltrv (indic,utl,client,flg,datf,numf,ser,libf,ttcf,regf) select 10,@cli, factermc.cliftrm,'TC',factermc.datftrm, factermc.numftrm, 'A','Facture à Terme.BP',factermc.ttcftrm,0 from [gestcomar].[dbo].[factermc]  where cliftrm=@cli  and  datftrm<='" & dtf.Text & "'"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "insert into regltrv (indic,utl,client,flg,datf,numf,ser,libf,ttcf,regf) select 11,@cli,facterms.cliftrm, 'TS',facterms.datftrm, facterms.numftrm, 'A','Facture à Terme.BS',facterms.ttcftrm,0 from [gestcomar].[dbo].[facterms]  where  cliftrm=@cli  and datftrm<='" & dtf.Text & "'"
            cmd.ExecuteNonQuery()
            ' Payments go to the credit side, and ech takes echd. Each label part goes through
            ' isnull, so one null part gives an empty piece instead of a null label. This select
            ' has no client filter; the range deletes after the inserts remove other clients'
            ' rows.
            cmd.CommandText = "insert into regltrv (indic,utl,client,flg,datf,numf,ser,libf,regf,ttcf,ech) select 12,@cli,dcaisse.clid,'RG',dcaisse.datd, dcaisse.numd, 'RG','Règlement ' + isnull(dcaisse.typd,'') + ' ' +  isnull(dcaisse.chqd,'') + ' ' + isnull(dcaisse.nbnkd,'')  + ' ' + isnull(dcaisse.tird,'') , dcaisse.mntd,0, dcaisse.echd from [gestcomar].[dbo].[dcaisse]  where datd<='" & dtf.Text & "'"
            cmd.ExecuteNonQuery()
            ' Only retentions with a non-zero ret are taken, as credits with indic 13. datr fills
            ' both the date and the due date.
            cmd.CommandText = "insert into regltrv (indic,utl,client,flg,datf,numf,ser,libf,regf,ttcf,ech) select 13,@cli,caisseglo.clif,'RG',caisseglo.datr, caisseglo.num, 'RG','Retenue ' , caisseglo.ret,0, caisseglo.datr from [gestcomar].[dbo].[caisseglo] where ret<>0 and datr<='" & dtf.Text & "'"
            cmd.ExecuteNonQuery()
            ' Old balances have no date filter and use indic 0, so they sort before other rows of
            ' the same date. When they are dated before dtd, they are folded into the opening
            ' balance below.
            cmd.CommandText = "insert into regltrv (indic,utl,client,flg,datf,numf,ser,libf,ttcf,regf) select 0,@cli,anciensld.client, 'ES',anciensld.dat, anciensld.indic, 'AS','Anc.Solde ' + anciensld.lib, anciensld.mnt,0 from [gestcomar].[dbo].[anciensld]"
            cmd.ExecuteNonQuery()
            ' Only with option11 checked, delivery-type rows are added that have no matching line
            ' in the term-invoice detail tables. Once a document is in a term invoice, it is
            ' counted there and not twice. AL and AS use the swapped column order and become
            ' credits.
            If option11.Checked = True Then
                flg = "BL"
                Dim nclifr As String = "BP"
                Dim modr As String = "BS"
                flg = "BL"
                cmd.CommandText = "insert into regltrv (indic,utl,client,flg,datf,numf,ser,libf,ttcf,regf) select 4,@cli, ventes.clif,ventes.vent,ventes.datf, ventes.numf, ventes.ser,ventes.nclif,ventes.ttcf,0 from [gestcomar].[dbo].[ventes] where  ventes.vent='BL' and datf<='" & dtf.Text & "' and not exists (select * from [gestcomar].[dbo].dfacterm where factdftrm=ventes.numf and flagdftrm=ventes.vent and dfacterm.ser=ventes.ser)"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "insert into regltrv (indic,utl,client,flg,datf,numf,ser,libf,regf,ttcf) select 4,@cli, ventes.clif,ventes.vent,ventes.datf, ventes.numf, ventes.ser,ventes.nclif,ventes.ttcf,0 from [gestcomar].[dbo].[ventes] where  ventes.vent='AL'  and datf<='" & dtf.Text & "' and not exists (select * from [gestcomar].[dbo].dfacterm where factdftrm=ventes.numf and flagdftrm=ventes.vent and dfacterm.ser=ventes.ser)"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "insert into regltrv (indic,utl,client,flg,datf,numf,ser,libf,ttcf,regf) select 4,@cli, ventes.clif,ventes.vent,ventes.datf, ventes.numf, ventes.ser,ventes.nclif,ventes.ttcf,0 from [gestcomar].[dbo].[ventes] where  ventes.vent='BP'  and datf<='" & dtf.Text & "' and not exists (select * from [gestcomar].[dbo].dfactermc where factdftrm=ventes.numf and flagdftrm='BL' and dfactermc.ser=ventes.ser)"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "insert into regltrv (indic,utl,client,flg,datf,numf,ser,libf,ttcf,regf) select 4,@cli, ventes.clif,ventes.vent,ventes.datf, ventes.numf, ventes.ser,ventes.nclif,ventes.ttcf,0 from [gestcomar].[dbo].[ventes] where  ventes.vent='BS'  and datf<='" & dtf.Text & "' and not exists (select * from [gestcomar].[dbo].dfacterms where factdftrm=ventes.numf and flagdftrm=ventes.vent and dfacterms.ser=ventes.ser)"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "insert into regltrv (indic,utl,client,flg,datf,numf,ser,libf,regf,ttcf) select 4,@cli, ventes.clif,ventes.vent,ventes.datf, ventes.numf, ventes.ser,ventes.nclif,ventes.ttcf,0 from [gestcomar].[dbo].[ventes] where  ventes.vent='AS'  and datf<='" & dtf.Text & "' and not exists (select * from [gestcomar].[dbo].dfacterms where factdftrm=ventes.numf and flagdftrm=ventes.vent and dfacterms.ser=ventes.ser)"
                cmd.ExecuteNonQuery()
            End If
            ' These updates replace the label copied from ventes.nclif with a fixed text for each
            ' flag. They are limited to this client's rows.
            flg = "BC"
            Dim [lib] As String = "Bon De Change"
            UpdateFunc("libf='" & [lib] & "'", "regltrv", "utl='" & cli & "' and flg='" & flg & "'", cn_db3)
            flg = "AV"
            [lib] = "Avoir Comptant"
            UpdateFunc("libf='" & [lib] & "'", "regltrv", "utl='" & cli & "' and flg='" & flg & "'", cn_db3)
            flg = "AL"
            [lib] = "Avoir BL "
            UpdateFunc("libf='" & [lib] & "'", "regltrv", "utl='" & cli & "' and flg='" & flg & "'", cn_db3)
            flg = "AS"
            [lib] = "Avoirs BS "
            UpdateFunc("libf='" & [lib] & "'", "regltrv", "utl='" & cli & "' and flg='" & flg & "'", cn_db3)
            flg = "Non"
            Dim dtb8 As DataTable
            ' Rebates up to dtf are inserted with indic 15 and flag "Non". The values put
            ' fristourne.ttcf into regf, so they are credits. The label is "Ristourne", plus libdf
            ' when it is present, with quotes doubled.
            dtb8 = selectFunc("fristourne", "select * from fristourne WHERE datf<='" & dtf.Text & "'", Cn_DB)
            For i = 0 To dtb8.Rows.Count - 1
                [lib] = "Ristourne"
                If dtb8.Rows(i).Item("libdf") IsNot DBNull.Value Then
                    [lib] = [lib] & " " & dtb8.Rows(i).Item("libdf")
                End If
                InsertFunc("indic,utl,client,flg,datf,numf,ser,libf,regf,ttcf", "regltrv", "15,'" & cli & "','" & dtb8.Rows(i).Item("clif") & "','" & flg & "','" & dtb8.Rows(i).Item("datf") & "'," & dtb8.Rows(i).Item("numf") & ",'" & dtb8.Rows(i).Item("ser") & "','" & Replace([lib], "'", "''") & "'," & dtb8.Rows(i).Item("ttcf") & ",0", cn_db3)
            Next
            dtb8 = selectFunc("identificationrentreprise", "select * from identificationentreprise", Cn_DB)
            If dtb8.Rows.Count <> 0 Then
                If dtb8.Rows(0).Item("impc") IsNot DBNull.Value Then
                    flg = dtb8.Rows(0).Item("impc")
                End If
            End If
            flg = "Non"
            If flg = "Oui" Then
                dtb8 = selectFunc("impaycli", "select * from impayecli where dat<='" & dtf.Text & "'", Cn_DB)
                For i = 0 To dtb8.Rows.Count - 1
                    flg = "I"
                    InsertFunc("utl,client,flg,datf,numf,libf,ttcf,regf", "regltrv", "'" & cli & "','" & dtb8.Rows(i).Item("frn") & "','" & flg & "','" & dtb8.Rows(i).Item("dat") & "'," & dtb8.Rows(i).Item("indic") & ",'" & dtb8.Rows(i).Item("lib") & "'," & dtb8.Rows(i).Item("mnt") & ",0", cn_db3)
                Next
                dtb8 = selectFunc("dcaissei", "select * from dcaissei where datd<='" & dtf.Text & "'", Cn_DB)
                For i = 0 To dtb8.Rows.Count - 1
                    [lib] = "Regl.Impayé " & dtb8.Rows(i).Item("typd")
                    flg = "RI"
                    InsertFunc("utl,client,flg,datf,numf,libf,ttcf,regf", "regltrv", "'" & cli & "','" & dtb8.Rows(i).Item("clid") & "','" & flg & "','" & dtb8.Rows(i).Item("datd") & "'," & dtb8.Rows(i).Item("numd") & ",'" & [lib] & "',0," & dtb8.Rows(i).Item("mntd") & "", cn_db3)
                Next
            End If

            ' With clif equal to clid, the two deletes below leave only rows whose client equals
            ' this code. That trims the inserts above that had no client filter. The comparisons
            ' are string comparisons made by SQL.
            If clid.Text <> "" Then
                DeleteFunc("regltrv", "client<'" & cli & "' and utl='" & cli & "'", cn_db3)
            End If
            If clif.Text <> "" Then
                DeleteFunc("regltrv", "client>'" & Replace(clif.Text, "'", "''") & "' and utl='" & cli & "'", cn_db3)
            End If

            Dim dr, lib4 As String
            ' dr is the day before dtd. It becomes the date of the opening-balance row, so that
            ' row sorts ahead of every row in the period.
            dr = DateAdd("d", -1, dtd.Text)
            ' Sums, per client, the debit and credit of all rows dated before dtd. After the range
            ' deletes, this gives at most one group.
            dt3 = selectFunc("regltrv", "select client,sum(ttcf) as ttcf,sum (regf) as regf from regltrv where utl='" & cli & "' and datf<'" & dtd.Text & "'  group by client", cn_db3)
            For i = 0 To dt3.Rows.Count - 1
                Dim ttcf, regf, ssld As String
                ttcf = 0
                regf = 0
                If dt3.Rows(i).Item("ttcf") IsNot DBNull.Value Then
                    ttcf = CDbl(dt3.Rows(i).Item("ttcf"))
                End If
                If dt3.Rows(i).Item("regf") IsNot DBNull.Value Then
                    regf = CDbl(dt3.Rows(i).Item("regf"))
                End If
                ' The net is debit minus credit. A positive net stays as a debit. Otherwise it
                ' moves to the credit side: ttcf 1000 and regf 1250 give net −250, stored as ttcf
                ' 0 and regf 250.
                ttcf = ttcf - regf

                If ttcf > 0 Then
                    regf = 0
                Else
                    regf = -1 * ttcf
                    ttcf = 0
                End If
                lib4 = "Sode au " & DateAdd("d", -1, dtd.Text)
                ' The detailed pre-period rows are removed and replaced by a single row that
                ' carries the net. After this, rows before dtd appear only as that balance.
                DeleteFunc("regltrv", "utl='" & cli & "' and client='" & cli & "' and datf<'" & dtd.Text & "'", cn_db3)
                InsertFunc("utl,client,datf,libf,ttcf,regf", "regltrv", "'" & cli & "','" & dt3.Rows(i).Item("client") & "','" & dr & "','" & lib4 & "','" & ttcf & "'," & regf & "", cn_db3)
            Next
            ' Null amounts become 0. The running sum below subtracts regf from ttcf on every row,
            ' and a null would stop that arithmetic.
            UpdateFunc("regf=0", "regltrv", "utl='" & cli & "' and regf is null", cn_db3)
            UpdateFunc("ttcf=0", "regltrv", "utl='" & cli & "' and ttcf is null", cn_db3)
            Dim dtregltrv As DataTable
            ' Rows are walked by date, then indic. ctr2 keeps the running balance and ctr the
            ' sequence: a 500 debit and then a 200 credit give sld 500 and then 300, with ctr1 1
            ' and 2. Each update targets one row through its ctr value.
            dtregltrv = selectFunc("regltrv", "select * from regltrv where utl='" & cli & "' order by datf,indic", cn_db3)
            For i = 0 To dtregltrv.Rows.Count - 1
                ctr2 = ctr2 + (dtregltrv.Rows(i).Item("ttcf") - dtregltrv.Rows(i).Item("regf"))
                ctr = ctr + 1
                UpdateFunc("ctr1=" & ctr & ",sld=" & ctr2 & "", "regltrv", "utl='" & cli & "' and ctr=" & dtregltrv.Rows(i).Item("ctr") & "", cn_db3)
            Next
            Dim dt2 As New DataTable

            ' The name and address are filled in for each distinct client from the client table on
            ' Cn_DB. The address is written only when adrcli is not null.
            dtregltrv = selectFunc("regltrv", "select client from regltrv where utl='" & cli & "' group by client", cn_db3)
            For i = 0 To dtregltrv.Rows.Count - 1
                dt2 = selectFunc("client", "select * from client where codecli='" & dtregltrv.Rows(i).Item("client") & "'", Cn_DB)
                If dt2.Rows.Count <> 0 Then
                    UpdateFunc("nclient='" & Replace(dt2.Rows(0).Item("libcli"), "'", "''") & "'", "regltrv", "utl='" & cli & "' and client='" & dtregltrv.Rows(i).Item("client") & "'", cn_db3)
                    If dt2.Rows(0).Item("adrcli") IsNot DBNull.Value Then
                        UpdateFunc("adr='" & Replace(dt2.Rows(0).Item("adrcli"), "'", "''") & "'", "regltrv", "utl='" & cli & "' and client='" & dtregltrv.Rows(i).Item("client") & "'", cn_db3)
                    End If
                End If
            Next
            Dim strSQL As String
            Dim Cmd8 As SqlClient.SqlCommand
            Dim dr8 As SqlClient.SqlDataReader
            If cn_db3.State = ConnectionState.Closed Then
                cn_db3.Open()
            End If
            ' Dates come back as text in style 103 (dd/mm/yyyy), and amounts are cast to three
            ' decimals. The constant ' ' fills the tenth column. The order by client, ctr1 is the
            ' same order the print button uses.
            strSQL = "select convert (varchar,datf,103),numf,ser,flg,libf,cast (ttcf as numeric (10,3)),cast (regf as numeric (10,3)),cast (sld as numeric (10,3)),convert (varchar,ech,103),' ' from regltrv where utl=@cli  order by client,ctr1"
            Cmd8 = New SqlClient.SqlCommand(strSQL, cn_db3)
            Cmd8.Parameters.AddWithValue("@cli", clid.Text)
            Cmd8.ExecuteNonQuery()
            dr8 = Cmd8.ExecuteReader
            ' The old rows are cleared before the refill. Values are copied by position into the
            ' ten columns that initgrid created, so the select list order must match them.
            dtFournisseur.Rows.Clear()
            While dr8.Read
                Dim row1 As DataRow = dtFournisseur.NewRow()
                row1(0) = dr8.GetValue(0)
                row1(1) = dr8.GetValue(1)
                row1(2) = dr8.GetValue(2)
                row1(3) = dr8.GetValue(3)
                row1(4) = dr8.GetValue(4)
                row1(5) = dr8.GetValue(5)
                row1(6) = dr8.GetValue(6)
                row1(7) = dr8.GetValue(7)
                row1(8) = dr8.GetValue(8)
                row1(9) = dr8.GetValue(9)
                dtFournisseur.Rows.Add(row1)
            End While
            dr8.Close()
            Cmd8.Dispose()
            BackgroundWorker1.CancelAsync()

        Catch ex As Exception
            ' On any error, the message is shown and the worker is stopped. Changes already
            ' written to regltrv stay in place.
            BackgroundWorker1.CancelAsync()

            MsgBox(Err.Description)
        End Try
    End Sub


End Class
