' Shows a customer statement screen. On load the form maximizes, sets its logo and caption, and
' builds an empty read-only ledger table bound to the grid, with a count footer and three-decimal
' sums. The print button queries the statement rows, the debit and credit totals and the customer
' record, then loads them into the rap_relevec report and hands it to frmPrint for display. A wait
' form stays up while this runs. Two option buttons both route to aff1.
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraEditors.Drawing
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Partial Public Class relclidev
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub relclidev_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized
        peLogo.Image = Module1.CompanyLogo
        pgm.Text = "RELCLI B2B "
        ' The grid columns only exist once initgrid binds dtFournisseur, so any code that indexes
        ' gvFournisseur.Columns depends on this call having run.
        initgrid()

    End Sub
    Sub initgrid()

        ' A new table replaces any earlier one, so calling initgrid again discards loaded rows.
        ' Untyped columns default to String; only the three amount columns are Decimal, so they
        ' can be summed and formatted as numbers.
        dtFournisseur = New DataTable

        dtFournisseur.Columns.Add("Date").ReadOnly = True
        dtFournisseur.Columns.Add("Numéro").ReadOnly = True
        dtFournisseur.Columns.Add("Série").ReadOnly = True
        dtFournisseur.Columns.Add("Typ").ReadOnly = True
        dtFournisseur.Columns.Add("Intitulé").ReadOnly = True
        dtFournisseur.Columns.Add("Débit", System.Type.GetType("System.Decimal")).ReadOnly = True
        dtFournisseur.Columns.Add("Crébit", System.Type.GetType("System.Decimal")).ReadOnly = True
        dtFournisseur.Columns.Add("Solde", System.Type.GetType("System.Decimal")).ReadOnly = True
        dtFournisseur.Columns.Add("Echéance").ReadOnly = True
        dtFournisseur.Columns.Add(" ").ReadOnly = True

        ' Binding makes the grid auto-create one column per table column in the same order, which
        ' is why the widths and summaries below use positional indexes.
        gcFournisseur.DataSource = dtFournisseur

        gvFournisseur.Columns(0).Width = 110
        gvFournisseur.Columns(1).Width = 110
        gvFournisseur.Columns(2).Width = 50
        gvFournisseur.Columns(3).Width = 100
        gvFournisseur.Columns(4).Width = 280
        gvFournisseur.Columns(6).Width = 110
        gvFournisseur.Columns(5).Width = 110
        gvFournisseur.Columns(6).Width = 110
        gvFournisseur.Columns(7).Width = 110

        ' The footer shows the label "Totaux = " and the count.
        gvFournisseur.Columns(1).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, gvFournisseur.Columns(1).FieldName, "Totaux = {0}")})

        ' Indexes 5 and 6 are the Débit and Crébit columns. Each gets three-decimal display and a
        ' footer sum, so rows of 10.5 and 2.25 show 12.750.
        For A As Integer = 5 To 6
            gvFournisseur.Columns(A).DisplayFormat.FormatType = FormatType.Numeric
            gvFournisseur.Columns(A).DisplayFormat.FormatString = "n3"
            gvFournisseur.Columns(A).MinWidth = 60
            gvFournisseur.Columns(A).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, gvFournisseur.Columns(A).FieldName, "{0:n3}", "Sum")})
        Next
    End Sub


    ''' <summary>
    ''' Both option buttons call the same aff1, so toggling either one reruns it.
    ''' </summary>
    Private Sub option11_CheckedChanged(sender As Object, e As EventArgs) Handles option11.CheckedChanged
        Call aff1()
    End Sub

    Private Sub option10_CheckedChanged(sender As Object, e As EventArgs) Handles option10.CheckedChanged
        Call aff1()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' The wait form is closed on both the success path and the exception path, so no exit
            ' from this handler leaves it open.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            Dim frmPrint As New frmPrint

            Dim rap_relevec As New rap_relevec

            rap_relevec.ste.Text = loginste
            rap_relevec.dtd.Text = dtd.Text
            rap_relevec.dtf.Text = dtf.Text
            rap_relevec.nutl.Text = nclid.Text

            ''''''''' LES DETAILS '''''''''
            If cn_db3.State = ConnectionState.Closed Then cn_db3.Open()

            ' Rows are filtered by the code in clif and ordered by client then ctr1; ctr1 is also
            ' the report's sort field further down.
            Dim query1 As String = "select datf,numf,ser,flg,libf,ttcf,regf,sld,ech from " & "regltrv" & " where utl=@utl  order by client,ctr1"

            Dim da As New SqlClient.SqlDataAdapter(query1, cn_db3)
            da.SelectCommand.Parameters.AddWithValue("@utl", clif.Text)
            Dim ds As New DataSet()
            ds.Clear()
            da.Fill(ds, "regltrv")
            Dim dt3 As New DataTable
            dt3 = ds.Tables("regltrv")

            ' With no rows the detail fields stay unbound, but the header, totals and customer
            ' details below are still filled.
            If dt3.Rows.Count <> 0 Then
                rap_relevec.DataSource = dt3
                rap_relevec.datf.DataBindings.Add("Text", dt3, "datf").FormatString = "{0:dd/MM/yyyy}"
                rap_relevec.numf.DataBindings.Add("Text", dt3, "numf")
                rap_relevec.libf.DataBindings.Add("Text", dt3, "libf")
                rap_relevec.deb.DataBindings.Add("Text", dt3, "ttcf").FormatString = "{0:n3}"
                rap_relevec.cre.DataBindings.Add("Text", dt3, "regf").FormatString = "{0:n3}"
                rap_relevec.sld.DataBindings.Add("Text", dt3, "sld").FormatString = "{0:n3}"
                rap_relevec.ech.DataBindings.Add("Text", dt3, "ech").FormatString = "{0:dd/MM/yyyy}"
            End If

            '' soldes intiermediaire
            Dim tcat, tdeb, tcre, tslcu As Double
            ' tdeb and tcre stay 0 when a SUM returns NULL because no rows match, so the balance
            ' also falls back to 0.
            tcat = 0 : tdeb = 0 : tcre = 0
            dt3 = selectFunc("regltrv", "select sum (ttcf) as ttcf, sum (regf) as regf from regltrv where utl='" & clif.Text.Replace("'", "''") & "'", cn_db3)
            If dt3.Rows.Count <> 0 Then
                If dt3.Rows(0)("ttcf") IsNot DBNull.Value Then
                    rap_relevec.tdeb.Text = Format(CDbl(dt3.Rows(0)("ttcf")), "0.000") : tdeb = Format(CDbl(dt3.Rows(0)("ttcf")), "0.000")
                End If
                If dt3.Rows(0)("regf") IsNot DBNull.Value Then
                    rap_relevec.tcre.Text = Format(CDbl(dt3.Rows(0)("regf")), "0.000") : tcre = Format(CDbl(dt3.Rows(0)("regf")), "0.000")
                End If
                ' The balance is the debit total minus the credit total: ttcf 1500.250 and regf
                ' 900.000 give tsld 600.250.
                tcat = tdeb - tcre
                rap_relevec.tsld.Text = Format(tcat, "0.000")
            End If

            ' Customer details come from the main connection Cn_DB, keyed on clid rather than the
            ' clif value used by the ledger queries.
            dt3 = selectFunc("client", "select * from client where codecli='" & clid.Text.Replace("'", "''") & "'", Cn_DB)
            If dt3.Rows.Count <> 0 Then
                rap_relevec.clif.Text = dt3.Rows(0)("codecli")
                If dt3.Rows(0)("libcli") IsNot DBNull.Value Then rap_relevec.nclif.Text = dt3.Rows(0)("libcli")
                Dim tadr As String = ""
                If dt3.Rows(0)("adrcli") IsNot DBNull.Value Then tadr = dt3.Rows(0)("adrcli")
                ' The phone is appended after the address; with no address the text starts with "
                ' Tél: ".
                If dt3.Rows(0)("telcli") IsNot DBNull.Value Then tadr = tadr & " Tél: " & dt3.Rows(0)("telcli")
                rap_relevec.adr.Text = tadr
            End If

            ' Sorting the detail band on ctr1 ascending fixes the printed line order regardless of
            ' the row order in dt3.
            Dim GroupFields1 As DevExpress.XtraReports.UI.GroupField = New GroupField("ctr1")
            GroupFields1.SortOrder = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
            rap_relevec.Detail.SortFields.Add(GroupFields1)
            rap_relevec.XrTable2.AdjustSize()
            frmPrint.report = rap_relevec

            frmPrint.Show()
            SplashScreenManager.CloseForm()
        Catch ex As Exception
            SplashScreenManager.CloseForm()
            ' Err.Description holds the message of the exception just caught.
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
