' Builds and opens the print preview of a term invoice for the number in numf, using the
' rap_fterm4d report inside a frmPrint window. Header data comes from the matching facterm row on
' Cn_DB. Totals are copied from this form's own text boxes. Detail lines and the VAT breakdown
' come from efacterm and etvafct on cn_db3, filtered by pgm, clid and numf. A wait form stays up
' while the report is built and is closed on both the normal path and the error path.
Imports System.Data.SqlClient

Partial Public Class relclidev
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Any exception ends the build in the Catch and no report is shown, for example a total box
    ''' that CDbl cannot parse or a missing invoice row.
    ''' </summary>
    Sub trtedi()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            '----------------
            Dim frmp As New frmPrint
            Dim rs As New rap_fterm4d
            Dim dt As New DataTable
            Dim req As String
            Dim da As SqlDataAdapter
            Dim ds As DataSet
            Dim x As String = 0
            '----------------
            rs.titra.Text = ""
            rs.htvaf.Text = 0
            rs.tvaf.Text = 0
            rs.timf.Text = 0
            rs.ttcf.Text = 0
            rs.ttcf.Text = 0
            rs.bhtva.Text = 0
            Dim z As String
            z = 0
            x = 0
            rs.titra.Text = ""
            rs.htvaf.Text = 0
            rs.remise.Text = 0
            rs.tvaf.Text = 0
            rs.timf.Text = 0
            rs.ttcf.Text = 0
            rs.bhtva.Text = 0
            '-----------------------------
            dt = selectfunc("facterm", "select * from facterm where numftrm='" & Replace(Me.numf.Text, "'", "''") & "'", Cn_DB)
            If dt.Rows.Count <> 0 Then
                rs.numf.Text = "FT" & numf.Text
                If dt.Rows(0).Item("datftrm") IsNot DBNull.Value Then rs.datf.Text = (dt.Rows(0).Item("datftrm"))
                rs.titra.Text = "FACTURE A TERME"
                rs.cl0.Text = "Arrêté la présente facture à la somme de : "
                '----------------------------
            End If
            Dim tmp As String = ""
            ' From here dt.Rows(0) is read outside the row-count check, so when facterm has no row
            ' for numf this line throws and control goes to the Catch.
            If dt.Rows(0).Item("numexo") IsNot DBNull.Value Then tmp = "Exonoration N° " & dt.Rows(0).Item("numexo")
            If dt.Rows(0).Item("ncliftrm") IsNot DBNull.Value Then tmp = tmp & " Du " & dt.Rows(0).Item("ncliftrm")
            '----------------------------
            If dt.Rows(0).Item("cliftrm") IsNot DBNull.Value Then rs.clif.Text = (dt.Rows(0).Item("cliftrm"))
            If dt.Rows(0).Item("ncliftrm") IsNot DBNull.Value Then rs.nclif.Text = (dt.Rows(0).Item("ncliftrm"))
            If dt.Rows(0).Item("adrftrm") IsNot DBNull.Value Then rs.adrclif.Text = (dt.Rows(0).Item("adrftrm"))
            If dt.Rows(0).Item("codtvaftrm") IsNot DBNull.Value Then rs.codtvaf.Text = (dt.Rows(0).Item("codtvaftrm"))
            rs.remise.Text = 0
            ' Each total is parsed from the form's text box and reprinted with three decimals, so
            ' a tothtva of 1500 prints as 1500.000 with the current decimal separator; an empty
            ' box makes CDbl throw.
            rs.bhtva.Text = Format(CDbl(Me.tothtva.Text), "0.000")
            rs.remise.Text = Format(CDbl(Me.totrem.Text), "0.000")
            rs.htvaf.Text = Format(CDbl(nethtva.Text), "0.000")
            rs.tvaf.Text = Format(CDbl(tottva.Text), "0.000")
            rs.ttcf.Text = Format(CDbl(Me.ttcf.Text), "0.000")
            '------------------------
            rs.timf.Text = Format(CDbl(Me.timf.Text), "0.000")
            '------------------
            If cn_db3.State = ConnectionState.Closed Then
                cn_db3.Open()
            End If
            '------------------
            req = "select lib,dat,htva,tvaf,ttc from efacterm where pgm=@pgm and utl=@utl and numf=@numf order by dat"
            da = New SqlDataAdapter(req, cn_db3)
            da.SelectCommand.Parameters.AddWithValue("@pgm", pgm.Text)
            da.SelectCommand.Parameters.AddWithValue("@utl", clid.Text)
            da.SelectCommand.Parameters.AddWithValue("@numf", numf.Text)
            ds = New DataSet
            ds.Clear()
            da.Fill(ds, "efacterm")
            dt = ds.Tables("efacterm")
            ' The detail controls are bound, and the data source is set, only when efacterm
            ' returns lines for this invoice.
            If dt.Rows.Count <> 0 Then
                rs.DataSource = dt
                rs.libd.DataBindings.Add("Text", dt, "lib")
                rs.datd.DataBindings.Add("Text", dt, "dat").FormatString = "{0:dd/MM/yyyy}"
                rs.htvad.DataBindings.Add("Text", dt, "htva").FormatString = "{0:f3}"
                rs.tvad.DataBindings.Add("Text", dt, "tvaf").FormatString = "{0:f3}"
                rs.ttcd.DataBindings.Add("Text", dt, "ttc").FormatString = "{0:f3}"
            End If
            x = Format(CDbl(Me.ttcf.Text), "0.0000.0000.000")
            ' cl receives the text that chiffrelettre returns for the invoice total with "DT", in
            ' upper case.
            rs.cl.Text = UCase(chiffrelettre(CDbl(ttcf.Text), "DT"))
            '-----------------------
            x = 0

            ' Quotes in each filter value are doubled before they are joined into the SQL text,
            ' and rows come back ordered by rate.
            dt = selectfunc("etvafct", "select * from etvafct where pgm='" & Replace(pgm.Text, "'", "''") & "' and numf='" & Replace(Me.numf.Text, "'", "''") & "' and ser='" & Replace(Me.ser.Text, "'", "''") & _
                             "' and flg='" & Replace(Me.flgf.Text, "'", "''") & "' and  utl='" & Replace(Me.clid.Text, "'", "''") & "' order by ttva", cn_db3)
            ' x counts rows so that only the first three rates fill the slots. For example, rates
            ' 7, 13 and 19 go to slots 1, 2 and 3, and any fourth row is read but not printed.
            For i As Integer = 0 To dt.Rows.Count - 1
                x = CDbl(x) + 1
                If x = 1 Then
                    ' The "0" format prints the rate rounded to a whole number, so 19 prints as
                    ' 19.
                    rs.ttva1.Text = Format(CDbl(dt.Rows(i).Item("ttva")), "0")
                    rs.mtva1.Text = Format(CDbl(dt.Rows(i).Item("mtva")), "0.000")
                    rs.btva1.Text = Format(CDbl(dt.Rows(i).Item("btva")), "0.000")
                End If
                If x = 2 Then
                    rs.ttva2.Text = Format(CDbl(dt.Rows(i).Item("ttva")), "0")
                    rs.mtva2.Text = Format(CDbl(dt.Rows(i).Item("mtva")), "0.000")
                    rs.btva2.Text = Format(CDbl(dt.Rows(i).Item("btva")), "0.000")
                End If
                If x = 3 Then
                    rs.ttva3.Text = Format(CDbl(dt.Rows(i).Item("ttva")), "0")
                    rs.mtva3.Text = Format(CDbl(dt.Rows(i).Item("mtva")), "0.000")
                    rs.btva3.Text = Format(CDbl(dt.Rows(i).Item("btva")), "0.000")
                End If
            Next
            ' ------------------------------------
            '  ------------------------------------------------------------------
            Dim band As New DevExpress.XtraReports.UI.GroupHeaderBand()
            rs.Bands.Add(band)
            Dim gr0 As New DevExpress.XtraReports.UI.GroupField("txt1")

            band.GroupFields.Add(gr0)
            Dim gr1 As New DevExpress.XtraReports.UI.GroupField("bl")
            gr1.SortOrder = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
            Dim gr2 As New DevExpress.XtraReports.UI.GroupField("artdf")
            gr2.SortOrder = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
            rs.Detail.SortFields.Add(gr1)

            ' The table is resized after all the texts are set and before the report is handed to
            ' the preview window.
            rs.XrTable2.AdjustSize()
            frmp.report = rs
            frmp.Show()
            ' Only Cn_DB is closed here; cn_db3 stays in whatever state it has.
            If Cn_DB.State = ConnectionState.Open Then
                Cn_DB.Close()
            End If
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm()

        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm()
            ' Err.Description carries the message of the caught exception.
            MsgBox(Err.Description)

        End Try


    End Sub


End Class
