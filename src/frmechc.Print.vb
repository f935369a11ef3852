Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen
Partial Public Class frmechc
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the rap_echc report of dated instruments between dtd and dtf for one payment type,
    ''' grouped by year and month, and opens it in a new frmPrint window. It reads the same three
    ''' sources as aff1, but every branch here also filters on typd.
    ''' </summary>
    Public Sub aff33()
        Try
            ' Both dates are checked before the wait form appears, so an early exit leaves nothing
            ' to close.
            If (Not IsDate(dtd.Text)) Then
                dtd.Focus()
                Exit Sub
            End If
            If (Not IsDate(dtf.Text)) Then
                dtf.Focus()
                Exit Sub
            End If
            ' The wait form stays up through the query and report setup. It is closed after the
            ' print window is shown, or in the Catch.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            ' ob and rep are new on every call, so the bindings and group band added below never
            ' pile up on an earlier report.
            Dim ob As New frmPrint
            Dim rep As New rap_echc
            Dim da As New DataTable
            ' The header labels are filled before any query runs, so they appear even when no rows
            ' are found.
            rep.ste.Text = loginste
            rep.dtd.Text = dtd.Text
            rep.dtf.Text = dtf.Text
            rep.nutl.Text = nclid.Text
            ' cn_db3 is opened only when it is closed and is left open. The queries below go
            ' through Cn_DB, which is passed to selectFunc.
            If (cn_db3.State = ConnectionState.Closed) Then cn_db3.Open()
            ' Each single quote is doubled because these values are pasted inside quoted SQL
            ' literals. For example, L'A becomes L''A, which SQL Server reads back as L'A. The
            ' date texts are pasted as typed, once IsDate has accepted them.
            Dim typV As String = Replace(typp.Text, "'", "''")
            Dim clidV As String = Replace(clid.Text, "'", "''")
            Dim clifV As String = Replace(clif.Text, "'", "''")
            ' A filled clid adds an inclusive clid-to-clif range on all three sources, and an
            ' empty clid drops the client condition. In every branch typd must equal typp exactly,
            ' so an empty typp matches only rows whose type is empty.
            If (clid.Text <> "") Then
                'aff3 et non oka
                If (option6.Checked = True) Then
                    ' UNION ALL matches columns by position, so the echeancier select must keep
                    ' the same column order as the other two. ann and moisN come from the due date
                    ' and drive the ordering. mois is the DATENAME month name in the session
                    ' language and is used only for display. Sorting on moisN keeps calendar
                    ' order: with English names, February (2) would otherwise sort after April
                    ' (4).
                    da = selectFunc("dcaisse", "select ann,moisN,mois,clid,nclid,typd,nbnkd,chqd,mntd,echd from( select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type )  where dcaisse.typd='" & typV & "' and dcaisse.clid>='" & clidV & "' and dcaisse.clid<='" & clifV & "' and   echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui' and verd<>'Oui'  UNION ALL select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type )  where dcaissei.typd='" & typV & "' and  dcaissei.clid>='" & clidV & "' and dcaissei.clid<='" & clifV & "' and  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "'  and types.ech='Oui' and verd<>'Oui' UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type )  where echeancier.typ='" & typV & "' and  echeancier.cli>='" & clidV & "' and echeancier.cli<='" & clifV & "' and echeancier.ech >='" & dtd.Text & "'  and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui' and ver<>'Oui') TAB  order by ann,moisN,echd ", Cn_DB)
                    ' With no rows, neither a data source nor bindings are set, and the report
                    ' still opens with only its header labels.
                    If (da.Rows.Count <> 0) Then
                        rep.DataSource = da
                        ' Each binding names a column of da, so renaming a column in the outer
                        ' select list needs the same change here.
                        rep.mois.DataBindings.Add("Text", da, "mois")
                        rep.ann.DataBindings.Add("Text", da, "ann")
                        rep.clid.DataBindings.Add("Text", da, "clid")
                        rep.nclid.DataBindings.Add("Text", da, "nclid")
                        rep.typd.DataBindings.Add("Text", da, "typd")
                        ' The bnkd label shows the nbnkd column, and numd shows chqd, so label
                        ' names and column names differ.
                        rep.bnkd.DataBindings.Add("Text", da, "nbnkd")
                        rep.numd.DataBindings.Add("Text", da, "chqd")
                        ' f3 prints three decimals, so 1234.5 shows as 1234.500, using the decimal
                        ' separator of the current culture.
                        rep.mntd.DataBindings.Add("Text", da, "mntd").FormatString = "{0:f3}"
                        ' The date is shown day first, then month, then a four-digit year, with
                        ' leading zeros on day and month.
                        rep.echd.DataBindings.Add("Text", da, "echd").FormatString = "{0:dd/MM/yyyy}"
                        ' totm and totg take the same amount column as mntd. What each one
                        ' displays beyond that depends on how rap_echc sets them up.
                        rep.totm.DataBindings.Add("Text", da, "mntd")
                        rep.totg.DataBindings.Add("Text", da, "mntd")
                    End If
                    'aff3 et  oka
                ElseIf (option5.Checked = True) Then

                    ' This is the option6 query with = 'Oui' in place of <> on verd and ver, so
                    ' only verified instruments return. A NULL verification value passes neither
                    ' test.
                    da = selectFunc("dcaisse", "select ann,moisN,mois,clid,nclid,typd,nbnkd,chqd,mntd,echd from( select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type )  where dcaisse.typd='" & typV & "' and  dcaisse.clid>='" & clidV & "' and dcaisse.clid<='" & clifV & "' and  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui' and verd='Oui'  UNION ALL select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type )  where dcaissei.typd='" & typV & "' and  dcaissei.clid>='" & clidV & "' and dcaissei.clid<='" & clifV & "' and    echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "'  and types.ech='Oui' and verd='Oui' UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type )  where echeancier.typ='" & typV & "' and echeancier.cli>='" & clidV & "' and echeancier.cli<='" & clifV & "' and   echeancier.ech >='" & dtd.Text & "'  and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui' and ver='Oui') TAB  order by ann,moisN,echd ", Cn_DB)
                    If (da.Rows.Count <> 0) Then
                        ' This binding block is the same in all six branches, so a change to one
                        ' must be copied to the others.
                        rep.DataSource = da
                        rep.mois.DataBindings.Add("Text", da, "mois")
                        rep.ann.DataBindings.Add("Text", da, "ann")
                        rep.clid.DataBindings.Add("Text", da, "clid")
                        rep.nclid.DataBindings.Add("Text", da, "nclid")
                        rep.typd.DataBindings.Add("Text", da, "typd")
                        rep.bnkd.DataBindings.Add("Text", da, "nbnkd")
                        rep.numd.DataBindings.Add("Text", da, "chqd")
                        rep.mntd.DataBindings.Add("Text", da, "mntd").FormatString = "{0:f3}"
                        rep.echd.DataBindings.Add("Text", da, "echd").FormatString = "{0:dd/MM/yyyy}"
                        rep.totm.DataBindings.Add("Text", da, "mntd")
                        rep.totg.DataBindings.Add("Text", da, "mntd")
                    End If
                    'aff3 et  les deux
                Else
                    ' There is no verification condition here, so verified, unverified and
                    ' NULL-flagged rows all appear.
                    da = selectFunc("dcaisse", "select ann,moisN,mois,clid,nclid,typd,nbnkd,chqd,mntd,echd from( select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type )  where dcaisse.typd='" & typV & "' and  dcaisse.clid>='" & clidV & "' and dcaisse.clid<='" & clifV & "' and  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui'   UNION ALL select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type )  where dcaissei.typd='" & typV & "' and  dcaissei.clid>='" & clidV & "' and dcaissei.clid<='" & clifV & "' and   echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "'  and types.ech='Oui' UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type )  where echeancier.typ='" & typV & "' and echeancier.cli>='" & clidV & "' and echeancier.cli<='" & clifV & "' and  echeancier.ech >='" & dtd.Text & "'  and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui') TAB  order by ann,moisN,echd ", Cn_DB)
                    If (da.Rows.Count <> 0) Then
                        rep.DataSource = da
                        rep.mois.DataBindings.Add("Text", da, "mois")
                        rep.ann.DataBindings.Add("Text", da, "ann")
                        rep.clid.DataBindings.Add("Text", da, "clid")
                        rep.nclid.DataBindings.Add("Text", da, "nclid")
                        rep.typd.DataBindings.Add("Text", da, "typd")
                        rep.bnkd.DataBindings.Add("Text", da, "nbnkd")
                        rep.numd.DataBindings.Add("Text", da, "chqd")
                        rep.mntd.DataBindings.Add("Text", da, "mntd").FormatString = "{0:f3}"
                        rep.echd.DataBindings.Add("Text", da, "echd").FormatString = "{0:dd/MM/yyyy}"
                        rep.totm.DataBindings.Add("Text", da, "mntd")
                        rep.totg.DataBindings.Add("Text", da, "mntd")
                    End If
                End If
            Else
                'aff3 et non
                If option6.Checked = True Then

                    ' Without a client, rows are filtered only by type, the date range, the types
                    ' flag and the verification option.
                    da = selectFunc("dcaisse", "select ann,moisN,mois,clid,nclid,typd,nbnkd,chqd,mntd,echd from( select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type )  where dcaisse.typd='" & typV & "' and  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui' and verd<>'Oui'  UNION ALL select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type )  where dcaissei.typd='" & typV & "' and echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "'  and types.ech='Oui' and verd<>'Oui' UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type )  where echeancier.typ='" & typV & "' and  echeancier.ech >='" & dtd.Text & "'  and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui' and ver<>'Oui') TAB  order by ann,moisN,echd ", Cn_DB)
                    If (da.Rows.Count <> 0) Then
                        rep.DataSource = da
                        rep.mois.DataBindings.Add("Text", da, "mois")
                        rep.ann.DataBindings.Add("Text", da, "ann")
                        rep.clid.DataBindings.Add("Text", da, "clid")
                        rep.nclid.DataBindings.Add("Text", da, "nclid")
                        rep.typd.DataBindings.Add("Text", da, "typd")
                        rep.bnkd.DataBindings.Add("Text", da, "nbnkd")
                        rep.numd.DataBindings.Add("Text", da, "chqd")
                        rep.mntd.DataBindings.Add("Text", da, "mntd").FormatString = "{0:f3}"
                        rep.echd.DataBindings.Add("Text", da, "echd").FormatString = "{0:dd/MM/yyyy}"
                        rep.totm.DataBindings.Add("Text", da, "mntd")
                        rep.totg.DataBindings.Add("Text", da, "mntd")
                    End If
                ElseIf (option5.Checked = True) Then
                    'aff3 et  oui

                    da = selectFunc("dcaisse", "select ann,moisN,mois,clid,nclid,typd,nbnkd,chqd,mntd,echd from( select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type )  where dcaisse.typd='" & typV & "' and  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui' and verd='Oui'  UNION ALL select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type )  where dcaissei.typd='" & typV & "' and  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "'  and types.ech='Oui' and verd='Oui' UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type )  where echeancier.typ='" & typV & "' and echeancier.ech >='" & dtd.Text & "'  and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui' and ver='Oui') TAB  order by ann,moisN,echd ", Cn_DB)
                    ' An empty result skips the bindings here too, leaving a report with headers
                    ' only.
                    If (da.Rows.Count <> 0) Then
                        rep.DataSource = da
                        rep.mois.DataBindings.Add("Text", da, "mois")
                        rep.ann.DataBindings.Add("Text", da, "ann")
                        rep.clid.DataBindings.Add("Text", da, "clid")
                        rep.nclid.DataBindings.Add("Text", da, "nclid")
                        rep.typd.DataBindings.Add("Text", da, "typd")
                        rep.bnkd.DataBindings.Add("Text", da, "nbnkd")
                        rep.numd.DataBindings.Add("Text", da, "chqd")
                        rep.mntd.DataBindings.Add("Text", da, "mntd").FormatString = "{0:f3}"
                        rep.echd.DataBindings.Add("Text", da, "echd").FormatString = "{0:dd/MM/yyyy}"
                        rep.totm.DataBindings.Add("Text", da, "mntd")
                        rep.totg.DataBindings.Add("Text", da, "mntd")
                    End If
                Else
                    'aff3 et tous

                    da = selectFunc("dcaisse", "select ann,moisN,mois,clid,nclid,typd,nbnkd,chqd,mntd,echd from( select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type )  where dcaisse.typd='" & typV & "' and echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui'   UNION ALL select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type )  where dcaissei.typd='" & typV & "' and  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "'  and types.ech='Oui' UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type )  where echeancier.typ='" & typV & "' and echeancier.ech >='" & dtd.Text & "'  and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui') TAB  order by ann,moisN,echd ", Cn_DB)
                    ' This is the widest query in the method: only typp, the dates and types.ech
                    ' restrict it.
                    If (da.Rows.Count <> 0) Then
                        rep.DataSource = da
                        rep.mois.DataBindings.Add("Text", da, "mois")
                        rep.ann.DataBindings.Add("Text", da, "ann")
                        rep.clid.DataBindings.Add("Text", da, "clid")
                        rep.nclid.DataBindings.Add("Text", da, "nclid")
                        rep.typd.DataBindings.Add("Text", da, "typd")
                        rep.bnkd.DataBindings.Add("Text", da, "nbnkd")
                        rep.numd.DataBindings.Add("Text", da, "chqd")
                        rep.mntd.DataBindings.Add("Text", da, "mntd").FormatString = "{0:f3}"
                        rep.echd.DataBindings.Add("Text", da, "echd").FormatString = "{0:dd/MM/yyyy}"
                        rep.totm.DataBindings.Add("Text", da, "mntd")
                        rep.totg.DataBindings.Add("Text", da, "mntd")
                    End If
                End If
            End If
            ' The band is added after binding. Its fields, ann then moisN, start a new group
            ' whenever the year or month number changes. Because the query already orders by ann
            ' and moisN, each month forms one contiguous group. Without that order, one month
            ' could be split into several groups.
            Dim group As New GroupHeaderBand
            rep.Bands.Add(group)

            group.GroupFields.Add(New GroupField("ann"))
            Dim gfld As New GroupField("moisN")
            group.GroupFields.Add(gfld)

            ' Within each group, detail rows are sorted by due date ascending, which matches the
            ' query's last sort key.
            Dim gfld2 As New GroupField("echd")
            gfld2.SortOrder = XRColumnSortOrder.Ascending
            rep.Detail.SortFields.Add(gfld2)
            rep.XrTable1.AdjustSize()
            ' The report is handed to frmPrint before Show. The window is not modal, so the method
            ' goes straight on and the wait form closes only after the window is up.
            ob.report = rep
            ob.Show()
            Call SplashScreenManager.CloseForm()
        Catch ex As Exception
            ' False keeps CloseForm from throwing when no wait form is open. If the failure
            ' happens before Show, no print window appears, only the message.
            SplashScreenManager.CloseForm(False)
            MsgBox(Err.Description)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Clicking option1, option5 or option6 reloads the on-screen list through aff1, which reads
    ''' option5 and option6 to pick its filter. The printed report is not rebuilt.
    ''' </summary>
    Private Sub option1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles option1.Click
        aff1()
    End Sub
    ''' <summary>
    ''' In aff1's queries, option5 keeps only rows whose verification column is 'Oui'.
    ''' </summary>
    Private Sub option5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles option5.Click
        aff1()
    End Sub
    ''' <summary>
    ''' In aff1's queries, option6 keeps only rows whose verification column is set and not 'Oui'.
    ''' </summary>
    Private Sub option6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles option6.Click
        aff1()
    End Sub
End Class
