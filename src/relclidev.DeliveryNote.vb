' Builds and shows a printable delivery note for the number in numf and the series in ser. affbl
' first calls totbl, then copies the header row from ventes (vent 'BL') into report fields, binds
' the dlivraison line items as the report's data source, fills up to three VAT summary slots from
' etvafct on a second connection, and hands the report to frmPrint. A wait form stays up from
' before the first query until the print form is shown or an error message appears.
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient


Partial Public Class relclidev
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub affbl()
        Try
            totbl()
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            Dim fpr As New frmPrint
            Dim dt As New DataTable
            Dim report As New rap_facture03
            report.xpic.Image = peLogo.Image
            ' Counts etvafct rows so the loop below knows which of the three VAT slots the current
            ' row goes into.
            Dim j As Double = 0
            ' Reset the totals first, so a note with no ventes row still prints zeros instead of
            ' the designer's text.
            report.titra.Text = ""
            report.htvaf.Text = 0
            report.remise.Text = 0
            report.remexp.Text = 0
            report.tvaf.Text = 0
            report.timf.Text = 0
            report.ttcf.Text = 0
            report.mntr.Text = 0
            report.ttcf.Text = 0
            report.bhtva.Text = 0
            ' Parsing with the invariant culture and writing the number back out lets only a
            ' number reach the SQL text: "1,234.50" becomes "1234.50". A non-numeric numf throws
            ' and ends in the Catch.
            Dim numfSql As String = Decimal.Parse(numf.Text, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture)
            ' Quotes in ser are doubled before it goes into the string. Only the first returned
            ' row is read below.
            dt = selectFunc("ventes", "select * from ventes where numf=" + numfSql + " and ser='" + Replace(ser.Text, "'", "''") + "' and vent='BL'", Cn_DB)

            If dt.Rows.Count <> 0 Then
                report.numf.Text = "BL " + numf.Text
                If dt.Rows(0).Item("datf") IsNot DBNull.Value Then report.datf.Text = dt.Rows(0).Item("datf")
                If dt.Rows(0).Item("cmdf") IsNot DBNull.Value Then report.cmde.Text = dt.Rows(0).Item("cmdf")
                report.titra.Text = "BON DE LIVRAISON"
                ' The "Commande N° " caption is set only when an order number exists, so the
                ' caption and the number appear together.
                If dt.Rows(0).Item("cmdf") IsNot DBNull.Value Then
                    report.titra1.Text = "Commande N° "
                    report.cmde.Text = dt.Rows(0).Item("cmdf")
                End If


                If dt.Rows(0).Item("clif") IsNot DBNull.Value Then report.clif.Text = dt.Rows(0).Item("clif")
                If dt.Rows(0).Item("nclif") IsNot DBNull.Value Then report.nclif.Text = dt.Rows(0).Item("nclif")
                If dt.Rows(0).Item("adrclif") IsNot DBNull.Value Then report.adrclif.Text = dt.Rows(0).Item("adrclif")
                If dt.Rows(0).Item("codtvaf") IsNot DBNull.Value Then report.codtvaf.Text = dt.Rows(0).Item("codtvaf")
                ' Shows zero unless the remise column below is non-null.
                report.remise.Text = 0
                If dt.Rows(0).Item("htvaf") IsNot DBNull.Value Then report.htvaf.Text = Format(CDbl(dt.Rows(0).Item("htvaf")), "0.000")
                If dt.Rows(0).Item("bashtva") IsNot DBNull.Value Then report.bhtva.Text = Format(CDbl(dt.Rows(0).Item("bashtva")), "0.000")
                If dt.Rows(0).Item("ttcf") IsNot DBNull.Value Then report.ttcf.Text = Format(CDbl(dt.Rows(0).Item("ttcf")), "0.000")
                If dt.Rows(0).Item("tvaf") IsNot DBNull.Value Then report.tvaf.Text = Format(CDbl(dt.Rows(0).Item("tvaf")), "0.000")
                If dt.Rows(0).Item("fdc") IsNot DBNull.Value Then report.remexp.Text = Format(CDbl(dt.Rows(0).Item("fdc")), "0.000")
                If dt.Rows(0).Item("mntr") IsNot DBNull.Value Then report.mntr.Text = Format(CDbl(dt.Rows(0).Item("mntr")), "0.000")
                If dt.Rows(0).Item("timf") IsNot DBNull.Value Then report.timf.Text = Format(CDbl(dt.Rows(0).Item("timf")), "0.000")
                If dt.Rows(0).Item("ttcf") IsNot DBNull.Value Then report.ttcf.Text = Format(CDbl(dt.Rows(0).Item("ttcf")), "0.000")
                If dt.Rows(0).Item("fdc") IsNot DBNull.Value Then report.remexp.Text = Format(CDbl(dt.Rows(0).Item("fdc")), "0.000")
                If dt.Rows(0).Item("remise") IsNot DBNull.Value Then report.remise.Text = Format(CDbl(dt.Rows(0).Item("remise")), "0.000")
                Dim tbh As Double = 0
                ' These three reads count a null in htvaf, fdc or remise as zero. This value
                ' replaces the bhtva set above: 100 + 5 + 10 gives "115.000".
                tbh = CDbl(If(IsDBNull(dt.Rows(0).Item("htvaf")), 0, dt.Rows(0).Item("htvaf"))) + CDbl(If(IsDBNull(dt.Rows(0).Item("fdc")), 0, dt.Rows(0).Item("fdc"))) + CDbl(If(IsDBNull(dt.Rows(0).Item("remise")), 0, dt.Rows(0).Item("remise")))
                report.bhtva.Text = Format(tbh, "0.000")
                ' The printed total is ttcf plus mntr, with nulls as zero, and replaces the ttcf
                ' set above: 200 + 12.5 gives "212.500".
                report.ttcf.Text = Format(CDbl(If(IsDBNull(dt.Rows(0).Item("ttcf")), 0, dt.Rows(0).Item("ttcf"))) + CDbl(If(IsDBNull(dt.Rows(0).Item("mntr")), 0, dt.Rows(0).Item("mntr"))), "0.000")
            End If

            ' A connection that is already open when Fill runs stays open afterwards.
            If Cn_DB.State = ConnectionState.Closed Then
                Cn_DB.Open()
            End If
            ' empl takes the first matching article's location, or an empty string when that
            ' location is null. Rows come back in inddf order.
            Dim str As String = "select inddf,artdf,libdf,fdcdf,tvadf,qtedf,prxhtvdf,(qtedf * prxhtvdf) as tot,remdf,tothtva,unidf,prxttcdf,(select top 1 isnull(empl,'') from articles where dlivraison.artdf=articles.cod) as empl from dlivraison where ser=@ser and numdf=@numdf order by inddf"
            Dim da As New SqlDataAdapter(str, Cn_DB)
            da.SelectCommand.Parameters.AddWithValue("@ser", ser.Text)
            ' numdf is passed as the raw text, unlike numfSql.
            da.SelectCommand.Parameters.AddWithValue("@numdf", numf.Text)
            Dim ds As New DataSet
            ds.Clear()
            da.Fill(ds, "dlivraison")
            dt = ds.Tables("dlivraison")

            ' Bindings are added only when there are lines. With none, the report gets no data
            ' source.
            If dt.Rows.Count <> 0 Then
                report.DataSource = dt

                report.inddf.DataBindings.Add("Text", dt, "inddf")
                report.artdf.DataBindings.Add("Text", dt, "artdf")
                report.libdf.DataBindings.Add("Text", dt, "libdf")
                report.empl.DataBindings.Add("Text", dt, "empl")

                report.qtedf.DataBindings.Add("Text", dt, "qtedf")
                ' f3 gives three decimals for amounts. The VAT rate below uses f0, which gives no
                ' decimals.
                report.prxdf.DataBindings.Add("Text", dt, "prxhtvdf").FormatString = "{0:f3}"
                report.remdf.DataBindings.Add("Text", dt, "remdf").FormatString = "{0:f3}"
                report.totdf.DataBindings.Add("Text", dt, "tothtva").FormatString = "{0:f3}"
                report.tvadf.DataBindings.Add("Text", dt, "tvadf").FormatString = "{0:f0}"
            End If
            report.cl0.Text = "Arrêté le présent bon de livraison à la somme de : "
            ' The amount in words comes from the form's own ttcf box, not the report total above.
            ' CDbl there uses the current culture, and a non-numeric value throws into the Catch.
            report.cl.Text = UCase(chiffrelettre(CDbl(ttcf.Text), "DT"))
            j = 0
            ' VAT rows are filtered by pgm, numf, ser, flg and by the user in clid, then ordered
            ' by ttva, so the slots fill in rising rate order.
            dt = selectFunc("etvafct", "select * from etvafct where pgm='" + Replace(pgm.Text, "'", "''") + "' and numf=" + numfSql + " and ser='" + Replace(ser.Text, "'", "''") + "' and flg='" + Replace(flgf.Text, "'", "''") + "' and  utl='" + Replace(clid.Text, "'", "''") + "' order by ttva", cn_db3)
            ' Only the first three rows are shown. With fewer rows, the unused slots keep their
            ' designer text.
            For i As Integer = 0 To dt.Rows.Count - 1
                j = j + 1
                If j = 1 Then
                    report.ttva1.Text = Format(CDbl(dt.Rows(i).Item("ttva")), "0")
                    report.mtva1.Text = Format(CDbl(dt.Rows(i).Item("tvaf")), "0.000")
                    report.btva1.Text = Format(CDbl(dt.Rows(i).Item("htvaf")), "0.000")
                End If
                If j = 2 Then
                    report.ttva2.Text = Format(CDbl(dt.Rows(i).Item("ttva")), "0")
                    report.mtva2.Text = Format(CDbl(dt.Rows(i).Item("tvaf")), "0.000")
                    report.btva2.Text = Format(CDbl(dt.Rows(i).Item("htvaf")), "0.000")
                End If
                If j = 3 Then
                    report.ttva3.Text = Format(CDbl(dt.Rows(i).Item("ttva")), "0")
                    report.mtva3.Text = Format(CDbl(dt.Rows(i).Item("tvaf")), "0.000")
                    report.btva3.Text = Format(CDbl(dt.Rows(i).Item("htvaf")), "0.000")
                End If
            Next

            ' Sorts the detail band by inddf ascending, the same order as the SQL query.
            Dim gindd As New GroupField("inddf")
            gindd.SortOrder = XRColumnSortOrder.Ascending
            report.Detail.SortFields.Add(gindd)

            report.XrTable1.AdjustSize()
            fpr.report = report

            ' Show returns at once, so the wait form closes as soon as the print form appears.
            fpr.Show()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm()
        Catch ex As Exception
            ' The wait form is closed before the message box so the box is not hidden.
            ' Err.Description carries the caught exception's message.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm()
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
