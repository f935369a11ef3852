' Fills the in-memory table dtFournisseur with a date-ordered list of scheduled payments between
' the dates typed in dtd and dtf, drawn from three tables (dcaisse, dcaissei, echeancier). Only
' payment types whose types.ech is 'Oui' are included. aff1 first checks both dates, then hands
' off to aff11 when typp has text. Otherwise it starts BackgroundWorker1, opens the shared Cn_DB
' if it is closed, and runs one of six query variants: with or without a client range, crossed
' with three choices on the verification flag. It then calls aff2. Any exception cancels the
' worker, closes an open reader and shows the error text.
Imports System.Data.SqlClient
Partial Public Class frmechc
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Picks the query by two tests: whether clid is filled in, then option6, option5 or neither.
    ''' Each of the six branches repeats the same bind, read and copy steps, so a change to the
    ''' column list or the copy loop must be made in all six.
    ''' </summary>
    Sub aff1()
        Dim DrFourn1 As SqlDataReader = Nothing
        Try
            ' Both date fields must parse as dates before anything else runs. An invalid one gets
            ' the focus and the method returns with no worker started, no query run and
            ' dtFournisseur unchanged.
            If Not IsDate(dtd.Text) Then dtd.Focus() : Exit Sub
            If Not IsDate(dtf.Text) Then dtf.Focus() : Exit Sub
            ' A non-empty typp sends the whole request to aff11 and returns. In that case this
            ' method never starts BackgroundWorker1, never opens Cn_DB, never touches
            ' dtFournisseur and never calls aff2.
            If typp.Text <> "" Then
                aff11()
                Exit Sub
            End If
            ' RunWorkerAsync raises InvalidOperationException while the worker is already running,
            ' so a second call while busy just leaves the current run going. The worker starts
            ' before the query so it runs alongside the load, and the Catch block cancels it if
            ' the load fails.
            If Not BackgroundWorker1.IsBusy Then
                BackgroundWorker1.RunWorkerAsync()
            End If
            ' Cn_DB is a connection shared with the rest of the form. It is opened here only when
            ' it is Closed and is left open when the method ends.
            If Cn_DB.State = ConnectionState.Closed Then
                Cn_DB.Open()
            End If

            ' A filled clid limits every branch of the query to clients from clid through clif,
            ' with both ends inclusive. Both ends are bound as the raw text of the two boxes.
            If clid.Text <> "" Then
                ' option6 keeps rows whose flag (verd, or ver in echeancier) is not 'Oui'. In SQL,
                ' a NULL flag fails both <> 'Oui' and = 'Oui'. So a row with a NULL flag appears
                ' under neither option6 nor option5, only under the unfiltered variant.
                If option6.Checked = True Then
                    ' UNION ALL joins three sources and tags each row in libd with its source
                    ' label, keeping duplicate rows. The columns of a UNION take their names from
                    ' the first branch, so the echeancier branch lines up by position and its
                    ' alias trird does not change the outer reference to tird. The outer SELECT
                    ' picks nine columns in a fixed order, and the rows come back sorted by echd.
                    Dim Cmd_DB As New SqlCommand("select clid,nclid,typd,nbnkd,mntd,chqd,echd,tird,libd from( select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type)  where dcaisse.clid>=@clid and dcaisse.clid<=@clif and  echd>=@dtd and echd<=@dtf and types.ech='Oui' and verd<>'Oui'  UNION ALL select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type)  where dcaissei.clid>=@clid and dcaissei.clid<=@clif and  echd>=@dtd and echd<=@dtf  and types.ech='Oui' and verd<>'Oui' UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type)  where echeancier.cli>=@clid and echeancier.cli<=@clif and echeancier.ech >=@dtd  and echeancier.ech<=@dtf  and types.ech='Oui' and ver <>'Oui') TAB order by echd ", Cn_DB)
                    Cmd_DB.Parameters.AddWithValue("@clid", clid.Text)
                    Cmd_DB.Parameters.AddWithValue("@clif", clif.Text)
                    ' Dates are bound as strings straight from the text boxes, so comparing them
                    ' with echd relies on SQL Server converting that text.
                    Cmd_DB.Parameters.AddWithValue("@dtd", dtd.Text)
                    Cmd_DB.Parameters.AddWithValue("@dtf", dtf.Text)
                    Cmd_DB.ExecuteNonQuery()
                    DrFourn1 = Cmd_DB.ExecuteReader
                    ' The old rows are cleared only after ExecuteReader succeeds. If the query
                    ' throws, the table keeps its previous contents.
                    dtFournisseur.Rows.Clear()
                    Dim DrNewFournPrin As DataRow
                    While DrFourn1.Read
                        DrNewFournPrin = dtFournisseur.NewRow
                        ' Values are copied by position: reader column 0 (clid) lands in table
                        ' column 0, and so on up to column 8 (libd). Reordering the outer SELECT
                        ' list reorders what each table column holds.
                        DrNewFournPrin(0) = DrFourn1.GetValue(0)
                        DrNewFournPrin(1) = DrFourn1.GetValue(1)
                        DrNewFournPrin(2) = DrFourn1.GetValue(2)
                        DrNewFournPrin(3) = DrFourn1.GetValue(3)
                        DrNewFournPrin(4) = DrFourn1.GetValue(4)
                        DrNewFournPrin(5) = DrFourn1.GetValue(5)
                        DrNewFournPrin(6) = DrFourn1.GetValue(6)
                        DrNewFournPrin(7) = DrFourn1.GetValue(7)
                        DrNewFournPrin(8) = DrFourn1.GetValue(8)
                        dtFournisseur.Rows.Add(DrNewFournPrin)
                    End While
                    ' The reader is closed before the command is disposed. This frees the shared
                    ' connection, which without multiple active result sets can carry only one
                    ' open reader, for later commands such as those in aff2.
                    DrFourn1.Close()
                    Cmd_DB.Dispose()
                Else
                    ' option5 is the opposite filter to option6: only rows whose flag is exactly
                    ' 'Oui'.
                    If option5.Checked = True Then
                        ' Same three sources, client range and ordering as the option6 query. Only
                        ' the flag tests change, to verd='Oui' and ver='Oui'.
                        Dim Cmd_DB As New SqlCommand("select clid,nclid,typd,nbnkd,mntd,chqd,echd,tird,libd from( select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type)  where dcaisse.clid>=@clid and dcaisse.clid<=@clif and  echd>=@dtd and echd<=@dtf and types.ech='Oui' and verd='Oui'  UNION ALL select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type)  where dcaissei.clid>=@clid and dcaissei.clid<=@clif and  echd>=@dtd and echd<=@dtf  and types.ech='Oui' and verd='Oui' UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type)  where echeancier.cli>=@clid and echeancier.cli<=@clif and echeancier.ech >=@dtd  and echeancier.ech<=@dtf  and types.ech='Oui' and ver ='Oui') TAB order by echd ", Cn_DB)
                        Cmd_DB.Parameters.AddWithValue("@clid", clid.Text)
                        Cmd_DB.Parameters.AddWithValue("@clif", clif.Text)
                        Cmd_DB.Parameters.AddWithValue("@dtd", dtd.Text)
                        Cmd_DB.Parameters.AddWithValue("@dtf", dtf.Text)
                        Cmd_DB.ExecuteNonQuery()
                        DrFourn1 = Cmd_DB.ExecuteReader
                        dtFournisseur.Rows.Clear()
                        Dim DrNewFournPrin As DataRow
                        While DrFourn1.Read
                            DrNewFournPrin = dtFournisseur.NewRow
                            DrNewFournPrin(0) = DrFourn1.GetValue(0)
                            DrNewFournPrin(1) = DrFourn1.GetValue(1)
                            DrNewFournPrin(2) = DrFourn1.GetValue(2)
                            DrNewFournPrin(3) = DrFourn1.GetValue(3)
                            DrNewFournPrin(4) = DrFourn1.GetValue(4)
                            DrNewFournPrin(5) = DrFourn1.GetValue(5)
                            DrNewFournPrin(6) = DrFourn1.GetValue(6)
                            DrNewFournPrin(7) = DrFourn1.GetValue(7)
                            DrNewFournPrin(8) = DrFourn1.GetValue(8)
                            dtFournisseur.Rows.Add(DrNewFournPrin)
                        End While
                        DrFourn1.Close()
                        Cmd_DB.Dispose()
                    Else
                        ' With neither option checked, no flag test is applied. Every row of an
                        ' eligible type in the client and date range comes back, including rows
                        ' with a NULL flag.
                        Dim Cmd_DB As New SqlCommand("select clid,nclid,typd,nbnkd,mntd,chqd,echd,tird,libd from( select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type)  where dcaisse.clid>=@clid and dcaisse.clid<=@clif and  echd>=@dtd and echd<=@dtf and types.ech='Oui'  UNION ALL select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type)  where dcaissei.clid>=@clid and dcaissei.clid<=@clif and  echd>=@dtd and echd<=@dtf  and types.ech='Oui' UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type)  where echeancier.cli>=@clid and echeancier.cli<=@clif and  echeancier.ech >=@dtd  and echeancier.ech<=@dtf  and types.ech='Oui') TAB order by echd ", Cn_DB)
                        Cmd_DB.Parameters.AddWithValue("@clid", clid.Text)
                        Cmd_DB.Parameters.AddWithValue("@clif", clif.Text)
                        Cmd_DB.Parameters.AddWithValue("@dtd", dtd.Text)
                        Cmd_DB.Parameters.AddWithValue("@dtf", dtf.Text)
                        Cmd_DB.ExecuteNonQuery()
                        DrFourn1 = Cmd_DB.ExecuteReader
                        dtFournisseur.Rows.Clear()
                        Dim DrNewFournPrin As DataRow
                        While DrFourn1.Read
                            DrNewFournPrin = dtFournisseur.NewRow
                            DrNewFournPrin(0) = DrFourn1.GetValue(0)
                            DrNewFournPrin(1) = DrFourn1.GetValue(1)
                            DrNewFournPrin(2) = DrFourn1.GetValue(2)
                            DrNewFournPrin(3) = DrFourn1.GetValue(3)
                            DrNewFournPrin(4) = DrFourn1.GetValue(4)
                            DrNewFournPrin(5) = DrFourn1.GetValue(5)
                            DrNewFournPrin(6) = DrFourn1.GetValue(6)
                            DrNewFournPrin(7) = DrFourn1.GetValue(7)
                            DrNewFournPrin(8) = DrFourn1.GetValue(8)
                            dtFournisseur.Rows.Add(DrNewFournPrin)
                        End While
                        ' Same cleanup as the other branches. If an exception stops this path
                        ' earlier, the Catch block closes the reader.
                        DrFourn1.Close()
                        Cmd_DB.Dispose()
                    End If
                End If
            Else
                ' With clid empty, clif is ignored and only the date range, type and flag filters
                ' apply. So only @dtd and @dtf are bound in these three branches.
                If option6.Checked = True Then
                    ' Matches the client-range option6 query minus the clid/cli bounds. The result
                    ' therefore covers all clients in the date range.
                    Dim Cmd_DB As New SqlCommand("select clid,nclid,typd,nbnkd,mntd,chqd,echd,tird,libd from( select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type)  where echd>=@dtd and echd<=@dtf and types.ech='Oui' and verd<>'Oui'  UNION ALL select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type)  where  echd>=@dtd and echd<=@dtf  and types.ech='Oui' and verd<>'Oui' UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type)  where echeancier.ech >=@dtd  and echeancier.ech<=@dtf  and types.ech='Oui' and ver <>'Oui') TAB order by echd ", Cn_DB)
                    Cmd_DB.Parameters.AddWithValue("@dtd", dtd.Text)
                    Cmd_DB.Parameters.AddWithValue("@dtf", dtf.Text)
                    Cmd_DB.ExecuteNonQuery()
                    DrFourn1 = Cmd_DB.ExecuteReader
                    dtFournisseur.Rows.Clear()
                    Dim DrNewFournPrin As DataRow
                    While DrFourn1.Read
                        DrNewFournPrin = dtFournisseur.NewRow
                        DrNewFournPrin(0) = DrFourn1.GetValue(0)
                        DrNewFournPrin(1) = DrFourn1.GetValue(1)
                        DrNewFournPrin(2) = DrFourn1.GetValue(2)
                        DrNewFournPrin(3) = DrFourn1.GetValue(3)
                        DrNewFournPrin(4) = DrFourn1.GetValue(4)
                        DrNewFournPrin(5) = DrFourn1.GetValue(5)
                        DrNewFournPrin(6) = DrFourn1.GetValue(6)
                        DrNewFournPrin(7) = DrFourn1.GetValue(7)
                        DrNewFournPrin(8) = DrFourn1.GetValue(8)
                        dtFournisseur.Rows.Add(DrNewFournPrin)
                    End While
                    DrFourn1.Close()
                    Cmd_DB.Dispose()
                Else
                    If option5.Checked = True Then
                        ' Matches the client-range option5 query minus the client bounds: all
                        ' clients, flag exactly 'Oui'.
                        Dim Cmd_DB As New SqlCommand("select clid,nclid,typd,nbnkd,mntd,chqd,echd,tird,libd from( select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type)  where echd>=@dtd and echd<=@dtf and types.ech='Oui' and verd='Oui'  UNION ALL select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type)  where  echd>=@dtd and echd<=@dtf  and types.ech='Oui' and verd='Oui' UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type)  where  echeancier.ech >=@dtd  and echeancier.ech<=@dtf  and types.ech='Oui' and ver ='Oui') TAB order by echd ", Cn_DB)
                        Cmd_DB.Parameters.AddWithValue("@dtd", dtd.Text)
                        Cmd_DB.Parameters.AddWithValue("@dtf", dtf.Text)
                        Cmd_DB.ExecuteNonQuery()
                        DrFourn1 = Cmd_DB.ExecuteReader
                        dtFournisseur.Rows.Clear()
                        Dim DrNewFournPrin As DataRow
                        While DrFourn1.Read
                            DrNewFournPrin = dtFournisseur.NewRow
                            DrNewFournPrin(0) = DrFourn1.GetValue(0)
                            DrNewFournPrin(1) = DrFourn1.GetValue(1)
                            DrNewFournPrin(2) = DrFourn1.GetValue(2)
                            DrNewFournPrin(3) = DrFourn1.GetValue(3)
                            DrNewFournPrin(4) = DrFourn1.GetValue(4)
                            DrNewFournPrin(5) = DrFourn1.GetValue(5)
                            DrNewFournPrin(6) = DrFourn1.GetValue(6)
                            DrNewFournPrin(7) = DrFourn1.GetValue(7)
                            DrNewFournPrin(8) = DrFourn1.GetValue(8)
                            dtFournisseur.Rows.Add(DrNewFournPrin)
                        End While
                        DrFourn1.Close()
                        Cmd_DB.Dispose()
                    Else
                        ' Unfiltered on both client and flag. This is the widest of the six
                        ' variants: every eligible-type row from all three sources between the two
                        ' dates.
                        Dim Cmd_DB As New SqlCommand("select clid,nclid,typd,nbnkd,mntd,chqd,echd,tird,libd from( select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type)  where  echd>=@dtd and echd<=@dtf and types.ech='Oui'  UNION ALL select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type)  where echd>=@dtd and echd<=@dtf  and types.ech='Oui' UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type)  where echeancier.ech >=@dtd  and echeancier.ech<=@dtf  and types.ech='Oui') TAB order by echd ", Cn_DB)
                        Cmd_DB.Parameters.AddWithValue("@dtd", dtd.Text)
                        Cmd_DB.Parameters.AddWithValue("@dtf", dtf.Text)
                        Cmd_DB.ExecuteNonQuery()
                        DrFourn1 = Cmd_DB.ExecuteReader
                        dtFournisseur.Rows.Clear()
                        Dim DrNewFournPrin As DataRow
                        While DrFourn1.Read
                            DrNewFournPrin = dtFournisseur.NewRow
                            DrNewFournPrin(0) = DrFourn1.GetValue(0)
                            DrNewFournPrin(1) = DrFourn1.GetValue(1)
                            DrNewFournPrin(2) = DrFourn1.GetValue(2)
                            DrNewFournPrin(3) = DrFourn1.GetValue(3)
                            DrNewFournPrin(4) = DrFourn1.GetValue(4)
                            DrNewFournPrin(5) = DrFourn1.GetValue(5)
                            DrNewFournPrin(6) = DrFourn1.GetValue(6)
                            DrNewFournPrin(7) = DrFourn1.GetValue(7)
                            DrNewFournPrin(8) = DrFourn1.GetValue(8)
                            dtFournisseur.Rows.Add(DrNewFournPrin)
                        End While
                        DrFourn1.Close()
                        Cmd_DB.Dispose()
                    End If
                End If
            End If
            ' aff2 runs only after the table has been filled without error. Any exception above
            ' jumps to Catch and skips it.
            aff2()

        Catch msg As Exception
            ' Cancelling stops the background run that was started before the failed load. The
            ' reader is closed only if it was assigned and is still open, for example when the
            ' error came during Read or Rows.Add. It stays Nothing if the failure happened before
            ' ExecuteReader.
            BackgroundWorker1.CancelAsync()
            If DrFourn1 IsNot Nothing AndAlso Not DrFourn1.IsClosed Then DrFourn1.Close()
            ' Err.Description holds the message of the exception just caught, so the user sees the
            ' database or conversion error text.
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
