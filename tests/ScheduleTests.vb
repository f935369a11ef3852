Imports System.Reflection
Imports WindowsApplication1.My

' Payment schedule (frmechc) and its print (rap_echc), C001 over the company's year 2026.
Public Class ScheduleTests
    Public Sub New()
        StandIn.Start()
    End Sub

    ' ECHEANCIER CLIENT for C001 through the catalogue's password panel (storing one if none is).
    Private Shared Function Open() As frmechc
        Dim c = MyProject.Forms.listartdev
        ' These are the fields LoginForm1 would fill, including the global loginste, because the
        ' catalogue is opened directly.
        c.ste.Text = "C001" : c.clif.Text = "C001" : c.nclif.Text = "Garage Dupont et Fils" : loginste = "C001"
        c.Show()
        c.SimpleButton6.PerformClick()
        Dim p = selectFunc("client", "select psswdc from client where codecli='C001'", Cn_DB).Rows(0)(0)
        ' With no stored password, the text typed on Enter is expected to be stored, so "s1"
        ' becomes the password; otherwise the stored one is typed.
        c.psswdc.Text = If(IsDBNull(p), "s1", p)
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c.psswdc, {New KeyEventArgs(Keys.Enter)})
        ' SimpleButton7 then validates and is expected to open frmechc without any message box.
        Assert.Empty(StandIn.Messages(Sub() c.SimpleButton7.PerformClick()))
        c.Close()
        Return MyProject.Forms.frmechc
    End Function

    Private Shared Function Col(f As frmechc, c As Integer) As String()
        ' Columns are read by index through their FieldName, and CStr turns each cell into text.
        Return Enumerable.Range(0, f.gvFournisseur.RowCount).Select(Function(r) CStr(f.gvFournisseur.GetRowCellValue(r, f.gvFournisseur.Columns(c).FieldName))).ToArray()
    End Function

    ' Apercu; returns the previewed report's text.
    Private Shared Function Print(f As frmechc) As String
        Assert.Empty(StandIn.Messages(Sub() f.BarButtonItem1.PerformClick()))
        Dim p = Application.OpenForms.OfType(Of frmPrint)().Single()
        ' The report is read as text before the preview is closed.
        Dim t = p.report.ToText()
        p.Close()
        Return t
    End Function

    ' The month headers with their "Total Mois" lines, then "Total Général", spaces squeezed.
    Private Shared Function Totals(t As String) As String
        ' Lines are split on LF, with CRs and blank words removed. Only "Total" lines and month
        ' headers that end in a year are kept, for example "Total Mois 200.000".
        Return String.Join("|", t.Split(vbLf).Select(Function(l) String.Join(" ", l.Split(" "c, vbCr).Where(Function(w) w <> ""))).Where(Function(l) l.Contains("Total") OrElse l.EndsWith(" 2026") OrElse l.EndsWith(" 2027")))
    End Function

    <Fact>
    Public Sub ListsThePaymentsDueInDueDateOrderAndQuitCloses()
        Dim f = Open()
        ' Rows come in due-date order, and column 8 gives each payment's origin.
        Assert.Equal({"1234567", "T-0099", "T-0101", "1234568", "T-0102", "1234500"}, Col(f, 5))
        Assert.Equal({"Règlement", "Ancien Echéancier", "Règlement", "Règlement", "Contre Impayé", "Ancien Echéancier"}, Col(f, 8))
        ' 200 + 60 + 150 + 100 + 75 + 40 = 625, the sum of the month totals checked in the print
        ' test.
        Assert.Equal(625D, CDec(f.gvFournisseur.Columns(4).Summary(0).SummaryValue))
        f.dtd.Text = "xx"
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.dtd, {New KeyEventArgs(Keys.Enter)})
        ' Pressing Enter on a date that cannot be read is expected to replace it with today's date
        ' in dd/MM/yyyy form.
        Assert.Equal(Now.ToString("dd/MM/yyyy"), f.dtd.Text)
        f.BarButtonItem2.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub PrintGroupsByMonthWithTotalsAndNamesTheCustomer()
        Dim f = Open()
        Dim t = Print(f)
        f.Close()
        ' Exactly one line contains "Par", and it carries the customer's name.
        Assert.Contains("Garage Dupont et Fils", t.Split(vbLf).Single(Function(l) l.Contains("Par")))
        Assert.Equal("janvier 2026|Total Mois 200.000|février 2026|Total Mois 60.000|avril 2026|Total Mois 150.000|mai 2026|Total Mois 100.000|juin 2026|Total Mois 75.000|juillet 2026|Total Mois 40.000|Total Général 625.000", Totals(t))
    End Sub

    ' January of two years: two groups, each with its own total, year by year; without a payment type and with one (aff33).
    <Fact>
    Public Sub PrintKeepsTheSameMonthOfTwoYearsApart()
        ' A 25 TRT payment due the following year is added, and Finally removes it whatever the
        ' outcome.
        selectFunc("t", "insert into echeancier (cli, ncli, typ, tir, mnt, numchq, bnk, nbnk, ech, ver) values ('C001', 'Garage Dupont et Fils', 'TRT', 'Jean Dupont', 25, 'T-0200', 'CDL', 'Crédit des Lavandes', '20270110', 'Non')", Cn_DB)
        Try
            Dim f = Open()
            ' The range is widened to reach that payment: 625 + 25 = 650, and with TRT only, 285 +
            ' 25 = 310.
            f.dtd.Text = "01/01/2026" : f.dtf.Text = "31/01/2027"
            Assert.Equal("janvier 2026|Total Mois 200.000|février 2026|Total Mois 60.000|avril 2026|Total Mois 150.000|mai 2026|Total Mois 100.000|juin 2026|Total Mois 75.000|juillet 2026|Total Mois 40.000|janvier 2027|Total Mois 25.000|Total Général 650.000", Totals(Print(f)))
            f.typp.Text = "TRT"
            Assert.Equal("février 2026|Total Mois 60.000|avril 2026|Total Mois 150.000|juin 2026|Total Mois 75.000|janvier 2027|Total Mois 25.000|Total Général 310.000", Totals(Print(f)))
            f.Close()
        Finally
            selectFunc("t", "delete from echeancier where numchq='T-0200'", Cn_DB)
        End Try
    End Sub

    ' The options reload the grid; a payment type filters grid (aff11) and print (aff33).
    <Theory>
    <InlineData("option5", "", "1234567 T-0099", 260, "janvier 2026|Total Mois 200.000|février 2026|Total Mois 60.000|Total Général 260.000")>
    <InlineData("option6", "", "T-0101 1234568 T-0102 1234500", 365, "avril 2026|Total Mois 150.000|mai 2026|Total Mois 100.000|juin 2026|Total Mois 75.000|juillet 2026|Total Mois 40.000|Total Général 365.000")>
    <InlineData("option1", "TRT", "T-0099 T-0101 T-0102", 285, "février 2026|Total Mois 60.000|avril 2026|Total Mois 150.000|juin 2026|Total Mois 75.000|Total Général 285.000")>
    <InlineData("option6", "CHQ", "1234568 1234500", 140, "mai 2026|Total Mois 100.000|juillet 2026|Total Mois 40.000|Total Général 140.000")>
    Public Sub OptionsAndPaymentTypeFilterGridAndPrint(opt As String, typ As String, nums As String, sum As Decimal, printed As String)
        ' option5 and option6 split the six rows between them: 260 + 365 = 625. TRT gives 60 + 150
        ' + 75 = 285, and CHQ under option6 gives 100 + 40 = 140.
        Dim f = Open()
        f.typp.Text = typ
        ' Single picks the option button whose Name matches opt.
        Dim o = {f.option1, f.option5, f.option6}.Single(Function(x) x.Name = opt)
        Assert.Empty(StandIn.Messages(Sub() o.PerformClick()))
        Assert.Equal(nums, String.Join(" ", Col(f, 5)))
        Assert.Equal(sum, CDec(f.gvFournisseur.Columns(4).Summary(0).SummaryValue))
        Assert.Equal(printed, Totals(Print(f)))
        f.Close()
    End Sub
End Class
