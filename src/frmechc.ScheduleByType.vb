' Fills the form's dtFournisseur table with dated payment entries of one type, taken from three
' tables (dcaisse, dcaissei and echeancier) and merged by due date. aff11 first checks the two
' date fields and starts BackgroundWorker1. It then opens the shared connection Cn_DB if it is
' closed. Next it picks one of six query variants from two choices: whether a start client code is
' given, and which of option6, option5 or neither is checked. Each variant copies the same nine
' columns into dtFournisseur by position, then aff22 is called; on any exception the worker is
' asked to cancel, the reader is closed and the error text is shown.
Imports System.Data.SqlClient
Partial Public Class frmechc
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Takes no arguments and returns nothing. All inputs come from the form's controls (dtd, dtf,
    ''' clid, clif, typp, option5, option6), and the only output is the new contents of
    ''' dtFournisseur plus whatever aff22 does with them.
    ''' </summary>
    Sub aff11()
        ' Declared before the Try and set to Nothing so the Catch block can tell whether a reader
        ' was ever opened and close it if it is still open.
        Dim drr10 As SqlDataReader = Nothing
        Try

            Dim com10 As SqlCommand
            Dim req11 As String
            Dim dtFournisseurRow As DataRow

            ' Both dates must parse before anything runs. The method returns silently with focus
            ' on the first bad field, so when both are invalid the start date gets focus and the
            ' table keeps its previous rows.
            If Not IsDate(dtd.Text) Then
                dtd.Focus()
                Exit Sub
            End If
            If Not IsDate(dtf.Text) Then
                dtf.Focus()
                Exit Sub
            End If
            ' The worker is started before the query runs, and only when it is not already
            ' running, since calling RunWorkerAsync on a busy BackgroundWorker throws.
            If Not BackgroundWorker1.IsBusy = True Then
                BackgroundWorker1.RunWorkerAsync()
            End If

            ' Only the Closed state triggers Open; otherwise the connection is used in whatever
            ' state it has. It is left open afterwards for other users of Cn_DB.
            If Cn_DB.State = ConnectionState.Closed Then Cn_DB.Open()

            ' Only clid decides between the bounded and unbounded queries. clif is never checked,
            ' so a filled clid with an empty clif still takes this bounded path with an empty
            ' upper bound.
            If clid.Text <> "" Then

                ' option6 keeps entries whose flag (verd in the two caisse tables, ver in
                ' echeancier) is not 'Oui', option5 keeps only those equal to 'Oui', and the final
                ' Else applies no flag filter. Under SQL comparison rules a NULL flag satisfies
                ' neither <>'Oui' nor ='Oui', so such rows appear only in the unfiltered branch.
                If option6.Checked = True Then
                    ' Each branch of the UNION ALL tags its rows with a fixed libd label naming
                    ' its source, and the join on types keeps only entries whose type has
                    ' ech='Oui'. The outer select takes its column names from the first branch, so
                    ' echeancier aliases such as cli and trird line up with clid and tird by
                    ' position. UNION ALL keeps rows from all three tables even when identical,
                    ' and the final order by echd interleaves them by due date.
                    req11 = "select clid,nclid,typd,nbnkd,mntd,chqd,echd,tird,libd from( select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type) " _
 & " where dcaisse.typd=@typp and dcaisse.clid>=@clid and dcaisse.clid<=@clif and echd>=@dtd and echd<=@dtf and types.ech='Oui' and verd<>'Oui' " _
 & " UNION ALL select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type) " _
 & " where dcaissei.typd=@typp and dcaissei.clid>=@clid and dcaissei.clid<=@clif and  echd>=@dtd and echd<=@dtf  and types.ech='Oui' and verd<>'Oui'" _
 & " UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " _
 & " inner join types on (echeancier.typ=types.type) " _
 & " where echeancier.typ=@typp and echeancier.cli>=@clid and echeancier.cli<=@clif and  echeancier.ech >=@dtd  and echeancier.ech<=@dtf  and types.ech='Oui' and ver <>'Oui') TAB order by echd "

                    ' All three branches of the union share the same placeholder names, so each
                    ' value is bound once and applies to every table.
                    com10 = New SqlClient.SqlCommand(req11, Cn_DB)
                    com10.Parameters.AddWithValue("@typp", typp.Text)
                    ' Both client bounds are inclusive: with clid C001 and clif C050, both C001
                    ' and C050 are kept, compared in the column's own ordering.
                    com10.Parameters.AddWithValue("@clid", clid.Text)
                    com10.Parameters.AddWithValue("@clif", clif.Text)
                    ' The dates are bound as the text typed in the fields rather than as Date
                    ' values, so the server converts them when comparing with echd. Both ends of
                    ' the range are inclusive.
                    com10.Parameters.AddWithValue("@dtd", dtd.Text)
                    com10.Parameters.AddWithValue("@dtf", dtf.Text)
                    com10.ExecuteNonQuery()
                    drr10 = com10.ExecuteReader()

                    ' The table is emptied only after the reader has opened, so if the query
                    ' itself fails the previous rows stay in place.
                    dtFournisseur.Rows.Clear()
                    ' Columns are copied by ordinal, so the outer select list order (clid, nclid,
                    ' typd, nbnkd, mntd, chqd, echd, tird, libd) must match the column order of
                    ' dtFournisseur. Reordering either side shifts values into the wrong columns.
                    ' GetValue returns DBNull for NULL fields, which the row accepts unless that
                    ' column disallows nulls.
                    While drr10.Read()

                        dtFournisseurRow = dtFournisseur.NewRow()
                        dtFournisseurRow.Item(0) = drr10.GetValue(0)
                        dtFournisseurRow.Item(1) = drr10.GetValue(1)
                        dtFournisseurRow.Item(2) = drr10.GetValue(2)

                        dtFournisseurRow.Item(3) = drr10.GetValue(3)
                        dtFournisseurRow.Item(4) = drr10.GetValue(4)
                        dtFournisseurRow.Item(5) = drr10.GetValue(5)
                        dtFournisseurRow.Item(6) = drr10.GetValue(6)
                        dtFournisseurRow.Item(7) = drr10.GetValue(7)

                        dtFournisseurRow.Item(8) = drr10.GetValue(8)

                        ' Rows are appended in reader order, so the table keeps the echd ordering
                        ' produced by the query.
                        dtFournisseur.Rows.Add(dtFournisseurRow)


                    End While
                    ' The reader is closed before anything else uses the shared connection,
                    ' because it cannot run another command while a reader is open on it.
                    drr10.Close()
                    com10.Dispose()

                ElseIf option5.Checked = True Then

                    ' Same three-table union as the option6 query, except that the flag must equal
                    ' 'Oui' in every branch.
                    req11 = "select clid,nclid,typd,nbnkd,mntd,chqd,echd,tird,libd from( select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type) " _
 & " where dcaisse.typd=@typp and dcaisse.clid>=@clid and dcaisse.clid<=@clif and echd>=@dtd and echd<=@dtf and types.ech='Oui' and verd='Oui' " _
 & " UNION ALL select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type) " _
 & " where dcaissei.typd=@typp and dcaissei.clid>=@clid and dcaissei.clid<=@clif and echd>=@dtd and echd<=@dtf  and types.ech='Oui' and verd='Oui'" _
 & " UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " _
 & " inner join types on (echeancier.typ=types.type ) " _
 & " where echeancier.typ=@typp and echeancier.cli>=@clid and echeancier.cli<=@clif and  echeancier.ech >=@dtd  and echeancier.ech<=@dtf  and types.ech='Oui' and ver ='Oui') TAB order by echd "

                    com10 = New SqlClient.SqlCommand(req11, Cn_DB)
                    com10.Parameters.AddWithValue("@typp", typp.Text)
                    com10.Parameters.AddWithValue("@clid", clid.Text)
                    com10.Parameters.AddWithValue("@clif", clif.Text)
                    com10.Parameters.AddWithValue("@dtd", dtd.Text)
                    com10.Parameters.AddWithValue("@dtf", dtf.Text)
                    com10.ExecuteNonQuery()
                    drr10 = com10.ExecuteReader()

                    dtFournisseur.Rows.Clear()
                    While drr10.Read()

                        dtFournisseurRow = dtFournisseur.NewRow()
                        dtFournisseurRow.Item(0) = drr10.GetValue(0)
                        dtFournisseurRow.Item(1) = drr10.GetValue(1)
                        dtFournisseurRow.Item(2) = drr10.GetValue(2)

                        dtFournisseurRow.Item(3) = drr10.GetValue(3)
                        dtFournisseurRow.Item(4) = drr10.GetValue(4)
                        dtFournisseurRow.Item(5) = drr10.GetValue(5)
                        dtFournisseurRow.Item(6) = drr10.GetValue(6)
                        dtFournisseurRow.Item(7) = drr10.GetValue(7)

                        dtFournisseurRow.Item(8) = drr10.GetValue(8)

                        dtFournisseur.Rows.Add(dtFournisseurRow)


                    End While
                    drr10.Close()
                    com10.Dispose()

                Else

                    ' No flag condition here, so flagged and unflagged entries of the chosen type
                    ' within the client and date ranges are listed together.
                    req11 = "select clid,nclid,typd,nbnkd,mntd,chqd,echd,tird,libd from( select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type ) " _
 & " where dcaisse.typd=@typp and dcaisse.clid>=@clid and dcaisse.clid<=@clif and  echd>=@dtd and echd<=@dtf and types.ech='Oui' " _
 & " UNION ALL select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type ) " _
 & " where dcaissei.typd=@typp and dcaissei.clid>=@clid and dcaissei.clid<=@clif and  echd>=@dtd and echd<=@dtf  and types.ech='Oui'" _
 & " UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " _
 & " inner join types on (echeancier.typ=types.type ) " _
 & " where echeancier.typ=@typp and echeancier.cli>=@clid and echeancier.cli<=@clif and  echeancier.ech >=@dtd  and echeancier.ech<=@dtf  and types.ech='Oui') TAB order by echd "

                    com10 = New SqlClient.SqlCommand(req11, Cn_DB)
                    com10.Parameters.AddWithValue("@typp", typp.Text)
                    com10.Parameters.AddWithValue("@clid", clid.Text)
                    com10.Parameters.AddWithValue("@clif", clif.Text)
                    com10.Parameters.AddWithValue("@dtd", dtd.Text)
                    com10.Parameters.AddWithValue("@dtf", dtf.Text)
                    com10.ExecuteNonQuery()
                    drr10 = com10.ExecuteReader()

                    dtFournisseur.Rows.Clear()
                    While drr10.Read()

                        dtFournisseurRow = dtFournisseur.NewRow()
                        dtFournisseurRow.Item(0) = drr10.GetValue(0)
                        dtFournisseurRow.Item(1) = drr10.GetValue(1)
                        dtFournisseurRow.Item(2) = drr10.GetValue(2)

                        dtFournisseurRow.Item(3) = drr10.GetValue(3)
                        dtFournisseurRow.Item(4) = drr10.GetValue(4)
                        dtFournisseurRow.Item(5) = drr10.GetValue(5)
                        dtFournisseurRow.Item(6) = drr10.GetValue(6)
                        dtFournisseurRow.Item(7) = drr10.GetValue(7)

                        dtFournisseurRow.Item(8) = drr10.GetValue(8)

                        dtFournisseur.Rows.Add(dtFournisseurRow)


                    End While
                    drr10.Close()
                    com10.Dispose()
                End If

            Else

                ' With no client code, no client bound is applied, so all clients are listed. All
                ' three branches use both dates.
                If option6.Checked = True Then
                    req11 = "select clid,nclid,typd,nbnkd,mntd,chqd,echd,tird,libd from( select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type ) " _
 & " where dcaisse.typd=@typp and   echd>=@dtd and echd<=@dtf and types.ech='Oui' and verd<>'Oui' " _
 & " UNION ALL select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type ) " _
 & " where dcaissei.typd=@typp and   echd>=@dtd and echd<=@dtf  and types.ech='Oui' and verd<>'Oui'" _
 & " UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " _
 & " inner join types on (echeancier.typ=types.type ) " _
 & " where  echeancier.typ=@typp and  echeancier.ech >=@dtd  and echeancier.ech<=@dtf  and types.ech='Oui' and ver <>'Oui') TAB order by echd "

                    ' Only three parameters are bound because this SQL text has no client
                    ' placeholders; clif is ignored even if filled.
                    com10 = New SqlClient.SqlCommand(req11, Cn_DB)
                    com10.Parameters.AddWithValue("@typp", typp.Text)
                    com10.Parameters.AddWithValue("@dtd", dtd.Text)
                    com10.Parameters.AddWithValue("@dtf", dtf.Text)
                    com10.ExecuteNonQuery()
                    drr10 = com10.ExecuteReader()

                    dtFournisseur.Rows.Clear()
                    While drr10.Read()

                        dtFournisseurRow = dtFournisseur.NewRow()
                        dtFournisseurRow.Item(0) = drr10.GetValue(0)
                        dtFournisseurRow.Item(1) = drr10.GetValue(1)
                        dtFournisseurRow.Item(2) = drr10.GetValue(2)

                        dtFournisseurRow.Item(3) = drr10.GetValue(3)
                        dtFournisseurRow.Item(4) = drr10.GetValue(4)
                        dtFournisseurRow.Item(5) = drr10.GetValue(5)
                        dtFournisseurRow.Item(6) = drr10.GetValue(6)
                        dtFournisseurRow.Item(7) = drr10.GetValue(7)

                        dtFournisseurRow.Item(8) = drr10.GetValue(8)

                        dtFournisseur.Rows.Add(dtFournisseurRow)


                    End While
                    drr10.Close()
                    com10.Dispose()

                ElseIf option5.Checked = True Then

                    ' Unbounded counterpart of the option5 query: every client's entries whose
                    ' flag equals 'Oui'.
                    req11 = "select clid,nclid,typd,nbnkd,mntd,chqd,echd,tird,libd from( select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type ) " _
 & " where dcaisse.typd=@typp and  echd>=@dtd and echd<=@dtf and types.ech='Oui' and verd='Oui' " _
 & " UNION ALL select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type ) " _
 & " where dcaissei.typd=@typp and    echd>=@dtd and echd<=@dtf  and types.ech='Oui' and verd='Oui'" _
 & " UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " _
 & " inner join types on (echeancier.typ=types.type ) " _
 & " where echeancier.typ=@typp and   echeancier.ech >=@dtd  and echeancier.ech<=@dtf  and types.ech='Oui' and ver ='Oui') TAB order by echd "

                    com10 = New SqlClient.SqlCommand(req11, Cn_DB)
                    com10.Parameters.AddWithValue("@typp", typp.Text)
                    com10.Parameters.AddWithValue("@dtd", dtd.Text)
                    com10.Parameters.AddWithValue("@dtf", dtf.Text)
                    com10.ExecuteNonQuery()
                    drr10 = com10.ExecuteReader()

                    dtFournisseur.Rows.Clear()
                    While drr10.Read()

                        dtFournisseurRow = dtFournisseur.NewRow()
                        dtFournisseurRow.Item(0) = drr10.GetValue(0)
                        dtFournisseurRow.Item(1) = drr10.GetValue(1)
                        dtFournisseurRow.Item(2) = drr10.GetValue(2)

                        dtFournisseurRow.Item(3) = drr10.GetValue(3)
                        dtFournisseurRow.Item(4) = drr10.GetValue(4)
                        dtFournisseurRow.Item(5) = drr10.GetValue(5)
                        dtFournisseurRow.Item(6) = drr10.GetValue(6)
                        dtFournisseurRow.Item(7) = drr10.GetValue(7)

                        dtFournisseurRow.Item(8) = drr10.GetValue(8)

                        dtFournisseur.Rows.Add(dtFournisseurRow)


                    End While
                    drr10.Close()
                    com10.Dispose()
                Else
                    ' Widest variant: every entry of the chosen type with ech='Oui' in the date
                    ' range, regardless of client or flag.
                    req11 = "select clid,nclid,typd,nbnkd,mntd,chqd,echd,tird,libd from( select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type ) " _
                   & " where dcaisse.typd=@typp and echd>=@dtd and echd<=@dtf and types.ech='Oui' " _
                   & " UNION ALL select year(echd) as ann, month(echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type ) " _
                    & " where dcaissei.typd=@typp and echd>=@dtd and echd<=@dtf  and types.ech='Oui'" _
                    & " UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " _
                    & " inner join types on (echeancier.typ=types.type ) " _
                    & " where echeancier.typ=@typp and echeancier.ech >=@dtd  and echeancier.ech<=@dtf  and types.ech='Oui') TAB order by echd "

                    com10 = New SqlClient.SqlCommand(req11, Cn_DB)
                    com10.Parameters.AddWithValue("@typp", typp.Text)
                    com10.Parameters.AddWithValue("@dtd", dtd.Text)
                    com10.Parameters.AddWithValue("@dtf", dtf.Text)
                    com10.ExecuteNonQuery()
                    drr10 = com10.ExecuteReader()

                    dtFournisseur.Rows.Clear()
                    ' Same copy loop as the other branches; when nothing matches, the table is
                    ' left empty by the Clear above.
                    While drr10.Read()

                        dtFournisseurRow = dtFournisseur.NewRow()
                        dtFournisseurRow.Item(0) = drr10.GetValue(0)
                        dtFournisseurRow.Item(1) = drr10.GetValue(1)
                        dtFournisseurRow.Item(2) = drr10.GetValue(2)

                        dtFournisseurRow.Item(3) = drr10.GetValue(3)
                        dtFournisseurRow.Item(4) = drr10.GetValue(4)
                        dtFournisseurRow.Item(5) = drr10.GetValue(5)
                        dtFournisseurRow.Item(6) = drr10.GetValue(6)
                        dtFournisseurRow.Item(7) = drr10.GetValue(7)

                        dtFournisseurRow.Item(8) = drr10.GetValue(8)

                        dtFournisseur.Rows.Add(dtFournisseurRow)


                    End While
                    drr10.Close()
                    com10.Dispose()
                End If

            End If


            ' Reached only when no exception occurred, after dtFournisseur holds the new rows. The
            ' early returns on invalid dates also skip this call.
            aff22()

        Catch ex As Exception
            ' Pairs with the RunWorkerAsync call above, so the worker started for this run is
            ' asked to stop when the load fails; whether it stops depends on the worker's own
            ' handler.
            BackgroundWorker1.CancelAsync()
            ' Closes the reader only if one was opened and is still open, so a failure while
            ' reading does not leave the shared connection tied up; com10 is not disposed on this
            ' path.
            If drr10 IsNot Nothing AndAlso Not drr10.IsClosed Then drr10.Close()
            ' Err.Description holds the message of the exception caught here. Nothing is rethrown,
            ' so callers of aff11 get no signal that the load failed.
            MsgBox(Err.Description)
        End Try

    End Sub

End Class
