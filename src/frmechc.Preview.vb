Partial Public Class frmechc
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds and previews the due-payments listing. After both dates parse, a non-empty type hands
    ''' the whole job to aff33. Otherwise it shows the wait splash and picks one of six detail
    ''' queries: client range or all clients, by option6, option5 or neither. It binds the returned
    ''' rows to a new rap_echc, groups them by year and month, and opens the report in a frmPrint
    ''' window.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' The Try starts before the splash opens, so the Catch has to cope with a splash that was
        ' never shown.
        Try

            ' Same date gate as the monthly totals: focus returns to the bad box and nothing is
            ' shown.
            If Not IsDate(dtd.Text) Then dtd.Focus() : Exit Sub
            If Not IsDate(dtf.Text) Then dtf.Focus() : Exit Sub


            ' A chosen type takes priority over every other option. The handler returns right
            ' after aff33, so none of the report below is built.
            If typp.Text <> "" Then
                Call aff33() : Exit Sub
            End If

            ' Shows WaitForm1 as a splash over this form while the query runs. It stays up until
            ' CloseForm runs at the end or in the Catch.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)

            Dim DataF As New frmPrint
            ' A new preview form and a new report are made on each click, so the data bindings
            ' added below never pile up on a report used before.
            Dim report As New rap_echc
            Dim dt1 As New DataTable

            ' Header texts come from the session and the filter boxes, and they are set even when
            ' no row matches.
            report.ste.Text = loginste
            report.dtd.Text = dtd.Text
            report.dtf.Text = dtf.Text

            ' The client name in nclid goes to the report header as typed, whatever range is used.
            report.nutl.Text = nclid.Text


            ' cn_db3 is opened here if it is closed; the queries below run through selectFunc on
            ' Cn_DB.
            If cn_db3.State = ConnectionState.Closed Then cn_db3.Open()
            ' As in aff2, only clid chooses between the client-range and the all-clients queries.
            If clid.Text <> "" Then


                ' option6 is tested first and option5 only inside the Else, so option6 wins if
                ' both are checked.
                If option6.Checked Then
                    ' Detail rather than totals: the same three UNION ALL sources as the monthly
                    ' queries, but the outer select keeps each row. It orders by ann, moisN, echd,
                    ' so rows arrive grouped by month and dated within it. Quotes in the client
                    ' bounds are doubled inline, the same escaping SqlText does.
                    dt1 = selectFunc("dcaisse", "select ann,moisN,mois,clid,nclid,typd,nbnkd,chqd,mntd,echd from( select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type )  where dcaisse.clid>='" & clid.Text.Replace("'", "''") & "' and dcaisse.clid<='" & clif.Text.Replace("'", "''") & "' and   echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui' and verd<>'Oui' " &
                                   " UNION ALL select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type )  where dcaissei.clid>='" & clid.Text.Replace("'", "''") & "' and dcaissei.clid<='" & clif.Text.Replace("'", "''") & "' and   echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "'  and types.ech='Oui' and verd<>'Oui'" &
                                   " UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type )  where echeancier.cli>='" & clid.Text.Replace("'", "''") & "' and echeancier.cli<='" & clif.Text.Replace("'", "''") & "' and  echeancier.ech >='" & dtd.Text & "'  and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui' and ver<>'Oui') TAB  order by ann,moisN,echd ", Cn_DB)
                    ' With zero rows the report gets no data source and no bindings, and it opens
                    ' showing only its header texts.
                    If dt1.Rows.Count <> 0 Then
                        ' Each binding below ties a report control's Text to one column of dt1.
                        ' The control names do not always match the column: bnkd shows nbnkd and
                        ' numd shows chqd.
                        report.DataSource = dt1
                        report.mois.DataBindings.Add("Text", dt1, "mois")
                        report.ann.DataBindings.Add("Text", dt1, "ann")
                        report.clid.DataBindings.Add("Text", dt1, "clid")
                        report.nclid.DataBindings.Add("Text", dt1, "nclid")
                        report.typd.DataBindings.Add("Text", dt1, "typd")
                        report.bnkd.DataBindings.Add("Text", dt1, "nbnkd")
                        report.numd.DataBindings.Add("Text", dt1, "chqd")

                        ' f3 prints three decimals, so 1234.5 shows as 1234.500 and 80 as 80.000.
                        report.mntd.DataBindings.Add("Text", dt1, "mntd").FormatString = "{0:f3}"
                        ' Due dates print as day/month/year, with two-digit day and month.
                        report.echd.DataBindings.Add("Text", dt1, "echd").FormatString = "{0:dd/MM/yyyy}"
                        ' totm and totg are both fed the mntd column, the same as the detail
                        ' amount.
                        report.totm.DataBindings.Add("Text", dt1, "mntd")
                        report.totg.DataBindings.Add("Text", dt1, "mntd")

                    End If
                Else
                    If option5.Checked Then
                        ' option5 branch: rows whose status equals 'Oui' in every source. The
                        ' binding block that follows is the same in all six branches.
                        dt1 = selectFunc("dcaisse", "select ann,moisN,mois,clid,nclid,typd,nbnkd,chqd,mntd,echd from( select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type )  where  dcaisse.clid>='" & clid.Text.Replace("'", "''") & "' and dcaisse.clid<='" & clif.Text.Replace("'", "''") & "' and  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui' and verd='Oui' " &
                                      " UNION ALL select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type )  where dcaissei.clid>='" & clid.Text.Replace("'", "''") & "' and dcaissei.clid<='" & clif.Text.Replace("'", "''") & "' and  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "'  and types.ech='Oui' and verd='Oui'" &
                                      " UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type )  where echeancier.cli>='" & clid.Text.Replace("'", "''") & "' and echeancier.cli<='" & clif.Text.Replace("'", "''") & "' and  echeancier.ech >='" & dtd.Text & "'  and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui' and ver='Oui') TAB  order by ann,moisN,echd ", Cn_DB)

                        ' Bindings are added only when rows came back, exactly as in the option6
                        ' branch.
                        If dt1.Rows.Count <> 0 Then
                            report.DataSource = dt1
                            report.mois.DataBindings.Add("Text", dt1, "mois")
                            report.ann.DataBindings.Add("Text", dt1, "ann")
                            report.clid.DataBindings.Add("Text", dt1, "clid")
                            report.nclid.DataBindings.Add("Text", dt1, "nclid")
                            report.typd.DataBindings.Add("Text", dt1, "typd")
                            report.bnkd.DataBindings.Add("Text", dt1, "nbnkd")
                            report.numd.DataBindings.Add("Text", dt1, "chqd")

                            report.mntd.DataBindings.Add("Text", dt1, "mntd").FormatString = "{0:f3}"
                            report.echd.DataBindings.Add("Text", dt1, "echd").FormatString = "{0:dd/MM/yyyy}"
                            report.totm.DataBindings.Add("Text", dt1, "mntd")
                            report.totg.DataBindings.Add("Text", dt1, "mntd")
                        End If
                    Else
                        ' No status test here; the client range, the dates and types.ech='Oui' are
                        ' the only filters.
                        dt1 = selectFunc("dcaisse", "select ann,moisN,mois,clid,nclid,typd,nbnkd,chqd,mntd,echd from( select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type )  where  dcaisse.clid>='" & clid.Text.Replace("'", "''") & "' and dcaisse.clid<='" & clif.Text.Replace("'", "''") & "' and  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui'  " &
                                  " UNION ALL select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type )  where  dcaissei.clid>='" & clid.Text.Replace("'", "''") & "' and dcaissei.clid<='" & clif.Text.Replace("'", "''") & "' and  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "'  and types.ech='Oui'" &
                                  " UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type )  where echeancier.cli>='" & clid.Text.Replace("'", "''") & "' and echeancier.cli<='" & clif.Text.Replace("'", "''") & "' and  echeancier.ech >='" & dtd.Text & "'  and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui') TAB  order by ann,moisN,echd ", Cn_DB)

                        If dt1.Rows.Count <> 0 Then
                            report.DataSource = dt1
                            report.mois.DataBindings.Add("Text", dt1, "mois")
                            report.ann.DataBindings.Add("Text", dt1, "ann")
                            report.clid.DataBindings.Add("Text", dt1, "clid")
                            report.nclid.DataBindings.Add("Text", dt1, "nclid")
                            report.typd.DataBindings.Add("Text", dt1, "typd")
                            report.bnkd.DataBindings.Add("Text", dt1, "nbnkd")
                            report.numd.DataBindings.Add("Text", dt1, "chqd")

                            report.mntd.DataBindings.Add("Text", dt1, "mntd").FormatString = "{0:f3}"
                            report.echd.DataBindings.Add("Text", dt1, "echd").FormatString = "{0:dd/MM/yyyy}"
                            report.totm.DataBindings.Add("Text", dt1, "mntd")
                            report.totg.DataBindings.Add("Text", dt1, "mntd")
                        End If
                    End If
                End If

            Else

                ' All-clients detail queries: no clid or cli bounds, so clif is ignored and only
                ' the status option still picks the query.
                If option6.Checked Then
                    ' Rows with a NULL status pass neither this <>'Oui' test nor the ='Oui' test
                    ' below, so they show only when neither option is checked.
                    dt1 = selectFunc("dcaisse", "select ann,moisN,mois,clid,nclid,typd,nbnkd,chqd,mntd,echd from( select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type )  where  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui' and verd<>'Oui' " &
                                  " UNION ALL select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type )  where echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "'  and types.ech='Oui' and verd<>'Oui'" &
                                  " UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type )  where  echeancier.ech >='" & dtd.Text & "'  and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui' and ver<>'Oui') TAB  order by ann,moisN,echd ", Cn_DB)

                    If dt1.Rows.Count <> 0 Then
                        report.DataSource = dt1
                        report.mois.DataBindings.Add("Text", dt1, "mois")
                        report.ann.DataBindings.Add("Text", dt1, "ann")
                        report.clid.DataBindings.Add("Text", dt1, "clid")
                        report.nclid.DataBindings.Add("Text", dt1, "nclid")
                        report.typd.DataBindings.Add("Text", dt1, "typd")
                        report.bnkd.DataBindings.Add("Text", dt1, "nbnkd")
                        report.numd.DataBindings.Add("Text", dt1, "chqd")

                        report.mntd.DataBindings.Add("Text", dt1, "mntd").FormatString = "{0:f3}"
                        report.echd.DataBindings.Add("Text", dt1, "echd").FormatString = "{0:dd/MM/yyyy}"
                        report.totm.DataBindings.Add("Text", dt1, "mntd")
                        report.totg.DataBindings.Add("Text", dt1, "mntd")
                    End If

                Else
                    If option5.Checked Then
                        ' All clients, with status 'Oui' in each of the three sources.
                        dt1 = selectFunc("dcaisse", "select ann,moisN,mois,clid,nclid,typd,nbnkd,chqd,mntd,echd from( select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type )  where echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui' and verd='Oui' " &
                                   " UNION ALL select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type )  where echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "'  and types.ech='Oui' and verd='Oui'" &
                                   " UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type )  where  echeancier.ech >='" & dtd.Text & "'  and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui' and ver='Oui') TAB  order by ann,moisN,echd ", Cn_DB)

                        If dt1.Rows.Count <> 0 Then
                            report.DataSource = dt1
                            report.mois.DataBindings.Add("Text", dt1, "mois")
                            report.ann.DataBindings.Add("Text", dt1, "ann")
                            report.clid.DataBindings.Add("Text", dt1, "clid")
                            report.nclid.DataBindings.Add("Text", dt1, "nclid")
                            report.typd.DataBindings.Add("Text", dt1, "typd")
                            report.bnkd.DataBindings.Add("Text", dt1, "nbnkd")
                            report.numd.DataBindings.Add("Text", dt1, "chqd")

                            report.mntd.DataBindings.Add("Text", dt1, "mntd").FormatString = "{0:f3}"
                            report.echd.DataBindings.Add("Text", dt1, "echd").FormatString = "{0:dd/MM/yyyy}"
                            report.totm.DataBindings.Add("Text", dt1, "mntd")
                            report.totg.DataBindings.Add("Text", dt1, "mntd")
                        End If
                    Else
                        ' Every due row in the date range for all clients and statuses; the
                        ' largest listing this handler can produce.
                        dt1 = selectFunc("dcaisse", "select ann,moisN,mois,clid,nclid,typd,nbnkd,chqd,mntd,echd from( select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse inner join types on (dcaisse.typd=types.type )  where  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui'  " &
                               " UNION ALL select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type )  where echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "'  and types.ech='Oui'" &
                               " UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier  inner join types on (echeancier.typ=types.type )  where  echeancier.ech >='" & dtd.Text & "'  and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui') TAB  order by ann,moisN,echd ", Cn_DB)
                        If dt1.Rows.Count <> 0 Then
                            report.DataSource = dt1
                            report.mois.DataBindings.Add("Text", dt1, "mois")
                            report.ann.DataBindings.Add("Text", dt1, "ann")
                            report.clid.DataBindings.Add("Text", dt1, "clid")
                            report.nclid.DataBindings.Add("Text", dt1, "nclid")
                            report.typd.DataBindings.Add("Text", dt1, "typd")
                            report.bnkd.DataBindings.Add("Text", dt1, "nbnkd")
                            report.numd.DataBindings.Add("Text", dt1, "chqd")

                            report.mntd.DataBindings.Add("Text", dt1, "mntd").FormatString = "{0:f3}"
                            report.echd.DataBindings.Add("Text", dt1, "echd").FormatString = "{0:dd/MM/yyyy}"
                            report.totm.DataBindings.Add("Text", dt1, "mntd")
                            report.totg.DataBindings.Add("Text", dt1, "mntd")
                        End If
                    End If

                End If


            End If

            ' Grouping is added after the data branches, so it applies to every outcome, including
            ' an empty report. The header breaks on ann and then moisN, matching the query order.
            ' With rows from two years, January of each year forms its own group because both
            ' fields are in the key.
            Dim groupHeader1 As New DevExpress.XtraReports.UI.GroupHeaderBand()
            report.Bands.Add(groupHeader1)
            groupHeader1.GroupFields.Add(New DevExpress.XtraReports.UI.GroupField("ann"))
            Dim groupField1 As New DevExpress.XtraReports.UI.GroupField("moisN")
            groupHeader1.GroupFields.Add(groupField1)
            ' Inside each month group the detail rows are sorted again by echd ascending, so the
            ' listing stays in date order whatever order the rows arrive in.
            Dim sortField As New DevExpress.XtraReports.UI.GroupField("echd")
            sortField.SortOrder = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
            report.Detail.SortFields.Add(sortField)

            report.XrTable1.AdjustSize()



            ' Must be set before Show, because frmPrint hands report to its viewer in its Load
            ' handler, which runs when the form is first shown.
            DataF.report = report

            ' Show is not modal, so this handler continues at once and several previews can be
            ' open together.
            DataF.Show()

            ' Closes the splash only after the preview form has been shown.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm()
        Catch ex As Exception
            ' CloseForm(False) does not throw when no splash is open, which is the case for an
            ' error raised before ShowForm ran.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            ' Err.Description carries the caught exception's message, so this shows the same text
            ' as ex.Message would.
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each status option reruns aff1 when its checked state changes. CheckedChanged fires on
    ''' unchecking as well as checking, so switching between options can run aff1 once for each
    ''' control that changed.
    ''' </summary>
    Private Sub option1_CheckedChanged(sender As Object, e As EventArgs) Handles option1.CheckedChanged
        Call aff1()
    End Sub

    Private Sub option5_CheckedChanged(sender As Object, e As EventArgs) Handles option5.CheckedChanged
        Call aff1()
    End Sub

    ''' <summary>
    ''' option6 reruns aff1 the same way as option1 and option5.
    ''' </summary>
    Private Sub option6_CheckedChanged(sender As Object, e As EventArgs) Handles option6.CheckedChanged
        Call aff1()
    End Sub

End Class
