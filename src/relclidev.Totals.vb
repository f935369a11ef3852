' Rebuilds the etvafct summary rows for the current document and fills the form's total boxes from
' them. totbl first deletes the document's existing summary rows. It then reads each matching
' dlivraison line, computes that line's amounts and inserts or adds them into one etvafct row per
' tvadf rate. Finally it sums those rows into the total text boxes. Double-clicking the
' gvFournisseur grid loads the selected row's number and series and calls afftrm or affbl by type,
' while BackgroundWorker1 keeps a wait form updated with elapsed time until cancelled.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Threading
Imports DevExpress.XtraSplashScreen
Partial Public Class relclidev
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside the quoted SQL literals built below;
    ''' every text-box value placed between quotes in this file passes through it.
    ''' </summary>
    Private Function sqlTxt(ByVal v As String) As String
        Return Replace(v, "'", "''")
    End Function

    ''' <summary>
    ''' Recomputes the summary rows and totals; any exception, including a non-numeric text box,
    ''' ends the work and shows the message.
    ''' </summary>
    Sub totbl()

        Dim cmd As New SqlCommand
        Dim dt As New DataTable
        Dim dtl As DataTable

        Dim remexpv As Double
        Dim remexpc As Double
        Dim chtva As Double
        Dim brut As Double

        Dim montr As Double
        Dim remise As Double
        Dim qte As Double
        Dim prhtva As Double
        Dim btva As Double
        Dim remexp1 As Double
        Dim htvaf As Double
        Dim fdcf As Double
        Dim tvaf As Double


        Try

            ' Clearing the document's rows for this key first lets the loop below start from zero,
            ' so repeated calls do not add the same lines twice.
            DeleteFunc("etvafct", "pgm='" + sqlTxt(pgm.Text) + "' and flg='" + sqlTxt(flgf.Text) + "' and numf=" & Val(numf.Text) & " and ser='" + sqlTxt(ser.Text) + "' and utl='" + sqlTxt(clid.Text) + "'", cn_db3)

            ttcf.Text = 0
            tothtva.Text = 0
            totrem.Text = 0
            tottva.Text = 0
            nethtva.Text = 0
            totfdc.Text = 0
            remexpm.Text = 0
            timf.Text = 0

            Dim rtla As String = ""

            montr = 0
            chtva = 0
            qte = 0
            remise = 0
            prhtva = 0

            btva = 0
            brut = 0
            remexp1 = 0
            remexpv = 0
            fdcf = 0
            htvaf = 0
            tvaf = 0
            dtl = New DataTable
            ' Lines are read from Cn_DB while the summary rows live on cn_db3; Val turns a
            ' non-numeric number into 0.
            dtl = selectFunc("dlivraison", "select * from dlivraison where ser='" + sqlTxt(ser.Text) + "' and numdf=" & Val(numf.Text) & "", Cn_DB)
            ' Each line starts from zeros and an empty string, so a DBNull column counts as 0
            ' rather than keeping the previous line's value.
            For i = 0 To dtl.Rows.Count - 1
                rtla = ""
                chtva = 0
                montr = 0
                qte = 0
                prhtva = 0
                remise = 0

                If dtl.Rows(i)("artdf") IsNot DBNull.Value Then
                    rtla = dtl.Rows(i)("artdf")
                End If

                If dtl.Rows(i)("fdcdf") IsNot DBNull.Value Then
                    chtva = dtl.Rows(i)("fdcdf")
                End If

                If dtl.Rows(i)("tvadf") IsNot DBNull.Value Then
                    montr = dtl.Rows(i)("tvadf")
                End If

                If dtl.Rows(i)("qtedf") IsNot DBNull.Value Then
                    qte = dtl.Rows(i)("qtedf")
                End If
                If dtl.Rows(i)("prxhtvdf") IsNot DBNull.Value Then
                    prhtva = dtl.Rows(i)("prxhtvdf")
                End If
                If dtl.Rows(i)("remdf") IsNot DBNull.Value Then
                    remise = dtl.Rows(i)("remdf")
                End If

                ' At most one summary row is expected per rate (ttva), so lines sharing a tvadf
                ' value are merged into the same row.
                dt = selectFunc("etvafct", "select * from etvafct where pgm='" + sqlTxt(pgm.Text) + "' and flg='" + sqlTxt(flgf.Text) + "' and numf=" & Val(numf.Text) & " and ser='" + sqlTxt(ser.Text) + "' and utl='" + sqlTxt(clid.Text) + "' and ttva=" & montr & "", cn_db3)
                If dt.Rows.Count = 0 Then

                    btva = 0
                    ' Example: qte 2 at 50 gives brut 100; remise 10 leaves 90; remexp2 5 takes
                    ' 4.5, leaving 85.5; chtva 1 adds 0.855, giving htvaf 86.355; montr 19 gives
                    ' tvaf 16.40745.
                    btva = qte * prhtva
                    brut = btva
                    remexp1 = (btva * remise / 100)
                    btva = btva - remexp1
                    ' remexp2.Text is converted implicitly to Double, so an empty or non-numeric
                    ' value raises an exception that the Catch handles.
                    remexpc = btva * remexp2.Text / 100

                    remexpv = btva - remexpc
                    fdcf = remexpv * chtva / 100
                    '  apres ajout fodec
                    htvaf = remexpv + fdcf
                    tvaf = htvaf * montr / 100

                    ' The row stores brut before any discount, with each discount and fdcf kept
                    ' separately so the totals can be rebuilt from them.
                    InsertFunc("utl,pgm,ser,flg,numf,ttva,btva,remise,fdc,htvaf,remexpm,tvaf", "etvafct", "'" + sqlTxt(clid.Text) + "','" + sqlTxt(pgm.Text) + "','" + sqlTxt(ser.Text) + "','" + sqlTxt(flgf.Text) + "'," & Val(numf.Text) & "," & montr & "," & brut & "," & remexp1 & "," & fdcf & "," & htvaf & "," & remexpc & "," & tvaf & "", cn_db3)
                Else

                    btva = 0
                    btva = qte * prhtva
                    brut = btva
                    remexp1 = (btva * remise / 100)
                    btva = btva - remexp1
                    remexpc = btva * remexp2.Text / 100

                    remexpv = btva - remexpc
                    fdcf = remexpv * chtva / 100
                    htvaf = remexpv + fdcf
                    tvaf = htvaf * montr / 100

                    ' The same line amounts are computed as above, then the stored row's values
                    ' are added so the row holds the running sum for this rate.
                    htvaf = htvaf + CDbl(dt.Rows(0)("htvaf"))
                    tvaf = tvaf + CDbl(dt.Rows(0)("tvaf"))
                    brut = brut + CDbl(dt.Rows(0)("btva"))
                    fdcf = fdcf + CDbl(dt.Rows(0)("fdc"))
                    remexp1 = remexp1 + CDbl(dt.Rows(0)("remise"))
                    remexpc = remexpc + CDbl(dt.Rows(0)("remexpm"))
                    UpdateFunc("btva=" & brut & ",htvaf=" & htvaf & ",remexpm=" & remexpc & ",remise=" & remexp1 & ",fdc=" & fdcf & ",tvaf=" & tvaf & "", "etvafct", "pgm='" + sqlTxt(pgm.Text) + "' and flg='" + sqlTxt(flgf.Text) + "' and numf=" & Val(numf.Text) & " and ser='" + sqlTxt(ser.Text) + "' and utl='" + sqlTxt(clid.Text) + "' and ttva=" & montr & "", cn_db3)
                End If
            Next

            dt = selectFunc("etvafct", "select * from etvafct where pgm='" + sqlTxt(pgm.Text) + "' and flg='" + sqlTxt(flgf.Text) + "' and numf=" & Val(numf.Text) & " and ser='" + sqlTxt(ser.Text) + "' and utl='" + sqlTxt(clid.Text) + "'", cn_db3)
            ' The text boxes serve as Double accumulators, converted with CDbl on each pass.
            For i = 0 To dt.Rows.Count - 1

                tothtva.Text = CDbl(tothtva.Text) + CDbl(dt.Rows(i)("btva"))
                totrem.Text = CDbl(totrem.Text) + CDbl(dt.Rows(i)("remise"))
                remexpm.Text = CDbl(remexpm.Text) + CDbl(dt.Rows(i)("remexpm"))
                ' totbas and nethtva are recomputed from the running sums on every pass, so after
                ' the last row they equal total brut minus both discounts, then plus total fdc.
                totbas.Text = CDbl(tothtva.Text) - (CDbl(totrem.Text) + CDbl(remexpm.Text))
                totfdc.Text = CDbl(totfdc.Text) + CDbl(dt.Rows(i)("fdc"))
                nethtva.Text = CDbl(totbas.Text) + CDbl(totfdc.Text)
                tottva.Text = CDbl(tottva.Text) + CDbl(dt.Rows(i)("tvaf"))

            Next

            remexpm.Text = Format(CDbl(remexpm.Text), "0.000")
            tothtva.Text = Format(CDbl(tothtva.Text), "0.000")
            totrem.Text = Format(CDbl(totrem.Text), "0.000")

            totfdc.Text = Format(CDbl(totfdc.Text), "0.000")
            nethtva.Text = Format(CDbl(nethtva.Text), "0.000")
            tottva.Text = Format(CDbl(tottva.Text), "0.000")
            totbas.Text = Format(CDbl(totbas.Text), "0.000")
            ' timf was reset to 0 above, so ttcf is nethtva plus tottva minus mntr.
            ttcf.Text = Format(CDbl(nethtva.Text) + CDbl(tottva.Text) + CDbl(timf.Text) - CDbl(mntr.Text), "0.000")

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub gvFournisseur_DoubleClick(sender As Object, e As EventArgs) Handles gvFournisseur.DoubleClick
        Dim typ As String
        ' An empty grid does nothing. Otherwise the first selected row supplies the number, series
        ' and type.
        If gvFournisseur.RowCount <> 0 Then
            numf.Text = ""
            ser.Text = ""
            typ = ""

            numf.Text = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows(0), "Numéro").ToString
            ser.Text = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows(0), "Série").ToString
            typ = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows(0), "Typ").ToString

            ' Only types TL and BL load anything; any other type leaves numf and ser filled but
            ' calls nothing.
            If typ = "TL" Then
                afftrm()
            ElseIf typ = "BL" Then

                affbl()

            Else


            End If
        Else


        End If
    End Sub

    ''' <summary>
    ''' Runs until CancellationPending is set, so the caller must cancel the worker to close the
    ''' wait form.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork


        Dim sw As New Stopwatch()

        Dim textOfTime As String

        Do While True

            ' The stopwatch is only stopped before the first pass, so the wait form is shown once
            ' and Start has no further effect afterwards.
            If Not sw.IsRunning() Then

                SplashScreenManager.ShowForm(Me, GetType(frmWait), True, True, False)

            End If

            sw.Start()

            Dim Span As System.TimeSpan = sw.Elapsed
            ' Milliseconds \ 10 gives hundredths, so 1 h 2 min 3 s 450 ms shows as 01:02:03.45.
            textOfTime = System.String.Format("{0:00}:{1:00}:{2:00}.{3:00}", Span.Hours, Span.Minutes, Span.Seconds, Span.Milliseconds \ 10)

            Thread.Sleep(1)

            SplashScreenManager.Default.SetWaitFormDescription(System.String.Format("Chargement {0}", textOfTime))

            ' Together with the earlier sleep, this refreshes the description roughly every 11 ms.
            Thread.Sleep(10)

            ' On cancellation the form is closed and e.Cancel marks the work as cancelled for
            ' RunWorkerCompleted.
            If BackgroundWorker1.CancellationPending Then

                SplashScreenManager.CloseForm(False)

                e.Cancel = True

                sw.Stop()

                Exit Do
            End If

        Loop


    End Sub
End Class
