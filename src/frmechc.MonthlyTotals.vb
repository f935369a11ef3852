Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Math

Partial Public Class frmechc
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Escapes text for a single-quoted SQL literal by doubling every apostrophe, so L'Atelier
    ''' becomes L''Atelier and the quote stays inside the string. The client bounds and the payment
    ''' type go through it; the date texts are inserted as typed, after the IsDate checks.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Builds the per-month total of due amounts for the chosen date range. It checks both dates,
    ''' then picks one of six queries from two choices: a client range in clid or all clients, and
    ''' the status option (option6, option5 or neither). It runs the chosen query through selectFunc
    ''' into dtt7 and reports any error in a message box.
    ''' </summary>
    Sub aff2()
        ' Everything below, including the database call, runs inside this Try, so a failing query
        ' ends the method with a message instead of passing an exception to the caller.
        Try
            ' Date gate: IsDate must accept the start text before any SQL is built, and an empty
            ' box or text like abc fails. On failure the cursor goes back to dtd and the method
            ' stops without a message.
            If IsDate(dtd.Text) = False Then
                dtd.Focus()
                Exit Sub
            End If
            ' The end date is checked only after the start date passes, so when both are invalid
            ' the focus goes to dtd first. Both dates later act as inclusive bounds, >= start and
            ' <= end.
            If IsDate(dtf.Text) = False Then
                dtf.Focus()
                Exit Sub
            End If
            Dim mysel As String
            ' Starts as an empty table and is replaced by whatever selectFunc returns for the
            ' branch taken.
            Dim dtt7 As New DataTable
            ' Only clid chooses between the client-range queries and the all-clients queries, so
            ' an empty clid ignores clif entirely. The range compares text and is inclusive: C1 to
            ' C2 also takes C15 or C199, and when clif sorts before clid (an empty clif, for
            ' example) no row matches.
            If clid.Text <> "" Then
                ' option6 is tested before option5, so if both were checked the verd<>'Oui' filter
                ' would apply. With neither checked, the unfiltered query runs.
                If option6.Checked Then
                    ' Three sources are stacked with UNION ALL inside the derived table TAB:
                    ' dcaisse, dcaissei and echeancier, each tagged in libd. UNION ALL matches
                    ' columns by position and keeps duplicates, so two identical payments both
                    ' count. The outer query sums mntd per year and month. For example, March rows
                    ' of 100.000 and 250.500 plus one April row of 80.000 give two rows, 350.500
                    ' and 80.000. Rows are ordered by ann then moisN, so months come in calendar
                    ' order rather than by name.
                    mysel = "select ann,moisN,mois as lib,sum(mntd) as mnt from( " & _
                           "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse " & _
                           "inner join types on (dcaisse.typd=types.type ) " & _
                           " where dcaisse.clid>='" & SqlText(clid.Text) & "' and dcaisse.clid<='" & SqlText(clif.Text) & "' and echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui' and verd<>'Oui'  UNION ALL " & _
                           "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei " & _
                           "inner join types on (dcaissei.typd=types.type ) " & _
                           " where dcaissei.clid>='" & SqlText(clid.Text) & "' and dcaissei.clid<='" & SqlText(clif.Text) & "' and   echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' " & _
                            " and types.ech='Oui' and verd<>'Oui' UNION ALL " & _
                           "select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " & _
                           " inner join types on (echeancier.typ=types.type ) " & _
                           " where echeancier.cli>='" & SqlText(clid.Text) & "' and echeancier.cli<='" & SqlText(clif.Text) & "' and  echeancier.ech >='" & dtd.Text & "' " & _
                            " and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui' and ver <>'Oui') TAB group by ann,moisN,mois order by ann,moisN "

                    ' Runs the finished text on Cn_DB through selectFunc, and the returned table
                    ' replaces the empty dtt7.
                    dtt7 = selectFunc("dcaisse", mysel, Cn_DB)

                ElseIf option5.Checked Then
                    ' option5 keeps only rows whose status column equals 'Oui'. For non-null
                    ' statuses this is the exact complement of the option6 query, so the two
                    ' monthly totals add up to the unfiltered total. Rows with a NULL status fail
                    ' both = and <> in SQL, so they appear only in the unfiltered query.
                    mysel = "select ann,moisN,mois as lib,sum(mntd) as mnt from( " & _
                           "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse " & _
                           "inner join types on (dcaisse.typd=types.type ) " & _
                           " where dcaisse.clid>='" & SqlText(clid.Text) & "' and dcaisse.clid<='" & SqlText(clif.Text) & "' and echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui' and verd='Oui'  UNION ALL " & _
                           "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei " & _
                           "inner join types on (dcaissei.typd=types.type ) " & _
                           " where dcaissei.clid>='" & SqlText(clid.Text) & "' and dcaissei.clid<='" & SqlText(clif.Text) & "' and   echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' " & _
                            " and types.ech='Oui' and verd='Oui' UNION ALL " & _
                           "select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " & _
                           " inner join types on (echeancier.typ=types.type ) " & _
                           " where  echeancier.cli>='" & SqlText(clid.Text) & "' and echeancier.cli<='" & SqlText(clif.Text) & "' and echeancier.ech >='" & dtd.Text & "' " & _
                            " and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui' and ver ='Oui') TAB group by ann,moisN,mois order by ann,moisN "

                    dtt7 = selectFunc("dcaisse", mysel, Cn_DB)

                Else
                    ' No status filter: every row whose type has ech='Oui' and whose due date
                    ' falls in the range is summed, whatever its verd or ver value, NULL included.
                    ' The inner join to types still drops rows whose type code has no entry in
                    ' types.
                    mysel = "select ann,moisN,mois as lib,sum(mntd) as mnt from( " & _
                              "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse " & _
                            "inner join types on (dcaisse.typd=types.type ) " & _
                             " where dcaisse.clid>='" & SqlText(clid.Text) & "' and dcaisse.clid<='" & SqlText(clif.Text) & "' and echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui'  UNION ALL " & _
                             "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei " & _
                             "inner join types on (dcaissei.typd=types.type ) " & _
                             " where dcaissei.clid>='" & SqlText(clid.Text) & "' and dcaissei.clid<='" & SqlText(clif.Text) & "' and  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' " & _
                              " and types.ech='Oui' UNION ALL " & _
                             "select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " & _
                             " inner join types on (echeancier.typ=types.type ) " & _
                             " where  echeancier.cli>='" & SqlText(clid.Text) & "' and echeancier.cli<='" & SqlText(clif.Text) & "' and  echeancier.ech >='" & dtd.Text & "' " & _
                               " and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui') TAB group by ann,moisN,mois order by ann,moisN "


                    dtt7 = selectFunc("dcaisse", mysel, Cn_DB)
                End If
            Else
                ' All-clients branch: the same three status variants, but with no clid or cli
                ' bounds, so every client in the date range is included.
                If option6.Checked Then
                    ' Only the dates, types.ech and the status limit the rows here. The month
                    ' names from DATENAME follow the SQL Server session language, so lib reads in
                    ' whatever language the connection uses.
                    mysel = "select ann,moisN,mois as lib,sum(mntd) as mnt from( " & _
                           "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse " & _
                           "inner join types on (dcaisse.typd=types.type ) " & _
                           " where echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui' and verd<>'Oui'  UNION ALL " & _
                           "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei " & _
                           "inner join types on (dcaissei.typd=types.type ) " & _
                           " where  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' " & _
                            " and types.ech='Oui' and verd<>'Oui' UNION ALL " & _
                           "select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " & _
                           " inner join types on (echeancier.typ=types.type ) " & _
                           " where  echeancier.ech >='" & dtd.Text & "' " & _
                            " and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui' and ver <>'Oui') TAB group by ann,moisN,mois order by ann,moisN "

                    dtt7 = selectFunc("dcaisse", mysel, Cn_DB)

                ElseIf option5.Checked Then
                    ' All clients with status equal to 'Oui'. The echeancier part tests its own
                    ' ver column, while the other two sources test verd.
                    mysel = "select ann,moisN,mois as lib,sum(mntd) as mnt from( " & _
                           "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse " & _
                           "inner join types on (dcaisse.typd=types.type ) " & _
                           " where  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui' and verd='Oui'  UNION ALL " & _
                           "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei " & _
                           "inner join types on (dcaissei.typd=types.type ) " & _
                           " where echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' " & _
                            " and types.ech='Oui' and verd='Oui' UNION ALL " & _
                           "select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " & _
                           " inner join types on (echeancier.typ=types.type ) " & _
                           " where echeancier.ech >='" & dtd.Text & "' " & _
                            " and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui' and ver ='Oui') TAB group by ann,moisN,mois order by ann,moisN "

                    ' Same selectFunc call as the other branches; only the text in mysel differs.
                    dtt7 = selectFunc("dcaisse", mysel, Cn_DB)

                Else
                    ' The broadest of the six queries: every due row in the date range from all
                    ' three sources, for every client and every status.
                    mysel = "select ann,moisN,mois as lib,sum(mntd) as mnt from( " & _
                               "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse " & _
                               "inner join types on (dcaisse.typd=types.type ) " & _
                               " where echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui'  UNION ALL " & _
                               "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei " & _
                               "inner join types on (dcaissei.typd=types.type ) " & _
                               " where  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' " & _
                                " and types.ech='Oui' UNION ALL " & _
                               "select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " & _
                               " inner join types on (echeancier.typ=types.type ) " & _
                               " where  echeancier.ech >='" & dtd.Text & "' " & _
                                 " and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui') TAB group by ann,moisN,mois order by ann,moisN "


                    dtt7 = selectFunc("dcaisse", mysel, Cn_DB)
                End If

            End If

        Catch ex As Exception
            ' Shows only the exception text, with no title or detail, and the method then returns
            ' normally.
            MsgBox(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Same monthly totals as aff2, narrowed to one payment type. Each of its six queries adds an
    ''' equality test against typp.Text on the type column of every source: typd in dcaisse and
    ''' dcaissei, typ in echeancier. The branch choice by clid and by the status options works
    ''' exactly as in aff2.
    ''' </summary>
    Sub aff22()
        Try
            ' The same two date checks as aff2 run first; an unparseable start or end date returns
            ' early with focus on that box and no query.
            If IsDate(dtd.Text) = False Then
                dtd.Focus()
                Exit Sub
            End If
            If IsDate(dtf.Text) = False Then
                dtf.Focus()
                Exit Sub
            End If
            Dim mysel As String
            Dim dtt7 As New DataTable
            If clid.Text <> "" Then
                If option6.Checked Then
                    ' Because the join is on type, fixing the type also fixes which types row is
                    ' joined. If that type's ech is not 'Oui', all three sources return nothing
                    ' and the query gives no rows.
                    mysel = "select ann,moisN,mois as lib,sum(mntd) as mnt from( " & _
                           "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse " & _
                           "inner join types on (dcaisse.typd=types.type ) " & _
                           " where dcaisse.typd='" & SqlText(typp.Text) & "' and dcaisse.clid>='" & SqlText(clid.Text) & "' and dcaisse.clid<='" & SqlText(clif.Text) & "' and echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui' and verd<>'Oui'  UNION ALL " & _
                           "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei " & _
                           "inner join types on (dcaissei.typd=types.type ) " & _
                           " where  dcaissei.typd='" & SqlText(typp.Text) & "' and  dcaissei.clid>='" & SqlText(clid.Text) & "' and dcaissei.clid<='" & SqlText(clif.Text) & "' and  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' " & _
                           " and types.ech='Oui' and verd<>'Oui' UNION ALL " & _
                           "select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " & _
                           " inner join types on (echeancier.typ=types.type ) " & _
                           " where  echeancier.typ='" & SqlText(typp.Text) & "' and   echeancier.cli>='" & SqlText(clid.Text) & "' and echeancier.cli<='" & SqlText(clif.Text) & "' and echeancier.ech >='" & dtd.Text & "' " & _
                           " and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui' and ver <>'Oui') TAB group by ann,moisN,mois order by ann,moisN "

                    ' The type filter sits in each of the three where clauses. A source without it
                    ' would add rows of other types to the monthly sums.
                    dtt7 = selectFunc("dcaisse", mysel, Cn_DB)

                ElseIf option5.Checked Then
                    ' Type, client range and status 'Oui' together: a row must pass all of them in
                    ' its own table, since each UNION branch carries its own where clause.
                    mysel = "select ann,moisN,mois as lib,sum(mntd) as mnt from( " & _
                         "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse " & _
                         "inner join types on (dcaisse.typd=types.type ) " & _
                         " where  dcaisse.typd='" & SqlText(typp.Text) & "' and dcaisse.clid>='" & SqlText(clid.Text) & "' and dcaisse.clid<='" & SqlText(clif.Text) & "' and  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui' and verd='Oui'  UNION ALL " & _
                         "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei " & _
                         "inner join types on (dcaissei.typd=types.type ) " & _
                         " where  dcaissei.typd='" & SqlText(typp.Text) & "' and   dcaissei.clid>='" & SqlText(clid.Text) & "' and dcaissei.clid<='" & SqlText(clif.Text) & "' and  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' " & _
                         " and types.ech='Oui' and verd='Oui' UNION ALL " & _
                         "select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " & _
                         " inner join types on (echeancier.typ=types.type ) " & _
                         " where  echeancier.typ='" & SqlText(typp.Text) & "' and  echeancier.cli>='" & SqlText(clid.Text) & "' and echeancier.cli<='" & SqlText(clif.Text) & "' and echeancier.ech >='" & dtd.Text & "' " & _
                          " and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui' and ver ='Oui') TAB group by ann,moisN,mois order by ann,moisN "

                    dtt7 = selectFunc("dcaisse", mysel, Cn_DB)

                Else
                    ' Type and client range with no status filter. Compared with aff2's matching
                    ' query, each monthly sum can only shrink or stay equal, since a condition is
                    ' added.
                    mysel = "select ann,moisN,mois as lib,sum(mntd) as mnt from( " & _
                          "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse " & _
                          "inner join types on (dcaisse.typd=types.type ) " & _
                          " where  dcaisse.typd='" & SqlText(typp.Text) & "' and dcaisse.clid>='" & SqlText(clid.Text) & "' and dcaisse.clid<='" & SqlText(clif.Text) & "' and  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui'  UNION ALL " & _
                          "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei " & _
                          "inner join types on (dcaissei.typd=types.type ) " & _
                          " where  dcaissei.typd='" & SqlText(typp.Text) & "' and  dcaissei.clid>='" & SqlText(clid.Text) & "' and dcaissei.clid<='" & SqlText(clif.Text) & "' and   echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' " & _
                           " and types.ech='Oui' UNION ALL " & _
                          "select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " & _
                          " inner join types on (echeancier.typ=types.type ) " & _
                          " where   echeancier.typ='" & SqlText(typp.Text) & "' and echeancier.cli>='" & SqlText(clid.Text) & "' and echeancier.cli<='" & SqlText(clif.Text) & "' and  echeancier.ech >='" & dtd.Text & "' " & _
                           " and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui') TAB group by ann,moisN,mois order by ann,moisN "


                    dtt7 = selectFunc("dcaisse", mysel, Cn_DB)
                End If
            Else
                ' All clients for one type. The dcaissei and echeancier parts sit on fewer source
                ' lines here, but the SQL has the same structure as the client-range queries.
                If option6.Checked Then
                    mysel = "select ann,moisN,mois as lib,sum(mntd) as mnt from( " & _
                           "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse " & _
                           "inner join types on (dcaisse.typd=types.type ) " & _
                           " where  dcaisse.typd='" & SqlText(typp.Text) & "' and echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui' and verd<>'Oui'  UNION ALL " & _
                           "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type )  where  dcaissei.typd='" & SqlText(typp.Text) & "' and   echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "'  and types.ech='Oui' and verd<>'Oui' " & _
                           "UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " & _
                           " inner join types on (echeancier.typ=types.type )  where  echeancier.typ='" & SqlText(typp.Text) & "' and   echeancier.ech >='" & dtd.Text & "'  and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui' and ver <>'Oui') TAB group by ann,moisN,mois order by ann,moisN "

                    dtt7 = selectFunc("dcaisse", mysel, Cn_DB)
                ElseIf option5.Checked Then
                    ' All clients, one type, status 'Oui'. For example, three May rows of that
                    ' type with verd 'Oui', worth 10, 20 and 30, yield one May row with mnt 60.
                    mysel = "select ann,moisN,mois as lib,sum(mntd) as mnt from( " & _
                          "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse " & _
                          "inner join types on (dcaisse.typd=types.type ) " & _
                          " where  dcaisse.typd='" & SqlText(typp.Text) & "' and  echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui' and verd='Oui'  UNION ALL " & _
                          "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type )  where  dcaissei.typd='" & SqlText(typp.Text) & "' and   echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "'  and types.ech='Oui' and verd='Oui' " & _
                          "UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " & _
                          " inner join types on (echeancier.typ=types.type )  where  echeancier.typ='" & SqlText(typp.Text) & "' and echeancier.ech >='" & dtd.Text & "'  and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui' and ver ='Oui') TAB group by ann,moisN,mois order by ann,moisN "

                    dtt7 = selectFunc("dcaisse", mysel, Cn_DB)
                Else
                    ' The filters here are the type, the dates and types.ech only.
                    mysel = "select ann,moisN,mois as lib,sum(mntd) as mnt from( " & _
                           "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Règlement' as libd from dcaisse " & _
                           "inner join types on (dcaisse.typd=types.type ) " & _
                           " where  dcaisse.typd='" & SqlText(typp.Text) & "' and   echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "' and types.ech='Oui'  UNION ALL " & _
                           "select year(echd) as ann, month(echd) as moisN,DATENAME(MONTH,echd) as mois,clid,nclid,typd,tird,mntd,chqd,bnkd,nbnkd,echd,'Contre Impayé' as libd from dcaissei inner join types on (dcaissei.typd=types.type )  where  dcaissei.typd='" & SqlText(typp.Text) & "' and   echd>='" & dtd.Text & "' and echd<='" & dtf.Text & "'  and types.ech='Oui' " & _
                           "UNION ALL select year(echeancier.ech) as ann, month(echeancier.ech) as moisN,DATENAME(MONTH,echeancier.ech) as mois,cli ,ncli as nclid,typ as typd,tir as trird, mnt as mntd,numchq as chqd,bnk as bnkd,nbnk as nbnkd,echeancier.ech as echd,'Ancien Echéancier' as libd from echeancier " & _
                           " inner join types on (echeancier.typ=types.type )  where  echeancier.typ='" & SqlText(typp.Text) & "' and echeancier.ech >='" & dtd.Text & "'  and echeancier.ech<='" & dtf.Text & "'  and types.ech='Oui') TAB group by ann,moisN,mois order by ann,moisN "

                    dtt7 = selectFunc("dcaisse", mysel, Cn_DB)
                End If
            End If

        Catch ex As Exception
            ' As in aff2, an error ends the method with just the message.
            MsgBox(ex.Message)
        End Try


    End Sub

End Class
