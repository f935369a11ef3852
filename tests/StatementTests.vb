Imports System.Reflection
Imports System.Text.RegularExpressions
Imports WindowsApplication1.My

' Second password, SITUATION CLIENT (relclidev) and its prints, from the catalogue's own controls.
Public Class StatementTests
    Public Sub New()
        StandIn.Start()
    End Sub

    ' The catalogue as LoginForm1 leaves it for the customer.
    Private Shared Function Catalogue(ByVal cli As String, ByVal name As String) As listartdev
        Dim c = MyProject.Forms.listartdev
        ' These are the fields and loginste a login would set, since the catalogue is opened
        ' without LoginForm1.
        c.ste.Text = cli : c.clif.Text = cli : c.nclif.Text = name : loginste = cli
        c.Show()
        Return c
    End Function

    Private Shared Function Stored(ByVal cli As String) As Object
        ' cli is concatenated into the SQL text; only the fixed codes used in these tests reach
        ' it.
        Return selectFunc("client", "select psswdc from client where codecli='" & cli & "'", Cn_DB).Rows(0)(0)
    End Function

    Private Shared Sub Raise(ByVal c As Control, ByVal name As String, ByVal e As EventArgs)
        ' name is the full protected method name, such as "OnKeyUp". Control declares these
        ' methods, so the call works on any control.
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ' SITUATION CLIENT for C001 through the password panel (the password is stored first if none is).
    Private Shared Function OpenStatement() As relclidev
        Dim c = Catalogue("C001", "Garage Dupont et Fils")
        c.SimpleButton5.PerformClick()
        ' When nothing is stored, "s1" is typed and becomes the password on Enter; otherwise the
        ' stored password is typed.
        c.psswdc.Text = If(IsDBNull(Stored("C001")), "s1", Stored("C001"))
        Raise(c.psswdc, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.Empty(StandIn.Messages(Sub() c.SimpleButton7.PerformClick()))
        c.Close()
        Return MyProject.Forms.relclidev
    End Function

    Private Shared Function Col(ByVal f As relclidev, ByVal name As String) As String()
        Return Enumerable.Range(0, f.gvFournisseur.RowCount).Select(Function(i) Convert.ToString(f.gvFournisseur.GetRowCellValue(i, name))).ToArray()
    End Function

    ' Double-clicks the first grid row of the type; returns the text of the print it opens.
    Private Shared Function Print(ByVal f As relclidev, ByVal typ As String) As String
        ' Focuses the first row whose Typ equals typ.
        f.gvFournisseur.FocusedRowHandle = Array.IndexOf(Col(f, "Typ"), typ)
        Assert.Empty(StandIn.Messages(Sub() Raise(f.gcFournisseur.Controls(0), "OnDoubleClick", EventArgs.Empty)))
        Return Shown()
    End Function

    Private Shared Function Shown() As String
        ' Last takes the most recently opened frmPrint, and its report is still read after Close.
        Dim p = Application.OpenForms.OfType(Of frmPrint).Last()
        p.Close()
        ' Runs of whitespace collapse to one space, so the checks can match text laid out in
        ' columns.
        Return Regex.Replace(p.report.ToText(), "\s+", " ")
    End Function

    <Fact>
    Public Sub SecondPasswordIsStoredCheckedAndChangedThenOpensTheStatement()
        Dim c = Catalogue("C070", "Garage Mot De Passe")
        c.SimpleButton5.PerformClick()
        Assert.True(c.PanelControl3.Visible)
        c.psswdc.Text = "p1"
        ' The first Enter, with nothing stored yet, saves p1.
        Raise(c.psswdc, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.Equal("p1", Stored("C070"))
        c.psswdc.Text = "zz"
        ' A wrong password alone gives one message. With a new password typed as well, a wrong old
        ' one gives a different message.
        Assert.Equal({"Mot de passe non valide"}, StandIn.Messages(Sub() c.SimpleButton7.PerformClick()))
        c.psswdc.Text = "zz" : c.psswdcn.Text = "p2"
        Assert.Equal({"Ancien Mot De Passe Non valide"}, StandIn.Messages(Sub() c.SimpleButton7.PerformClick()))
        c.psswdc.Text = "p1"
        ' The right old password plus a new one changes the stored value to p2 with no message.
        ' Then p2 alone opens the statement and hides the panel.
        Assert.Empty(StandIn.Messages(Sub() c.SimpleButton7.PerformClick()))
        Assert.Equal("p2", Stored("C070"))
        c.psswdc.Text = "p2"
        Assert.Empty(StandIn.Messages(Sub() c.SimpleButton7.PerformClick()))
        Dim r = MyProject.Forms.relclidev
        Assert.False(c.PanelControl3.Visible)
        ' The statement is expected to open for the client over the whole year.
        Assert.Equal({"C070", "01/01/2026", "31/12/2026"}, {r.clid.Text, r.dtd.Text, r.dtf.Text})
        r.Close() : c.Close()
    End Sub

    <Fact>
    Public Sub StatementShowsOpeningRowRunningBalanceAndTotalsOnScreenAndInPrint()
        Dim r = OpenStatement()
        Assert.Equal("Sode au 31/12/2025", Col(r, "Intitulé")(0))
        ' Each balance follows from the row before: 500 + 238 = 738, 738 − 200 = 538, and so on
        ' down to 538.1.
        Assert.Equal({"500.000", "738.000", "538.000", "657.000", "507.000", "447.500", "423.700", "323.700", "273.700", "555.100", "550.100", "538.100"}, Col(r, "Solde"))
        ' Column 1 sums to 12, and the last balance is debit minus credit: 1138.4 − 600.3 = 538.1.
        Assert.Equal({12D, 1138.4D, 600.3D}, {1, 5, 6}.Select(Function(i) CDec(r.gvFournisseur.Columns(i).Summary(0).SummaryValue)))
        Assert.Equal("01/01/2026", r.dtd.Text)
        Assert.Empty(StandIn.Messages(Sub() r.BarButtonItem1.PerformClick()))
        Dim t = Shown()
        For Each s In {"C001 Garage Dupont et Fils", "12 rue des Lilas, Villeneuve Tél: 71 000 001", "01/01/2026 Au 31/12/2026", "31/12/2025 Sode au 31/12/2025 500.000 0.000 500.000", "31/05/2026 1 Ristourne T1 2026 0.000 12.000 538.100", "Total 1138.400 600.300 538.100"}
            Assert.Contains(s, t)
        Next
        r.BarButtonItem2.PerformClick()
        Assert.True(r.IsDisposed)
    End Sub

    <Fact>
    Public Sub AvecBonsAddsTheUnbilledNotesAndSansBonsTakesThemOut()
        Dim r = OpenStatement()
        r.option11.Checked = True
        ' The unbilled notes add 1315.7 − 1138.4 = 177.3 to the debit, so the last balance becomes
        ' 538.1 + 177.3 = 715.4.
        Assert.Equal({"1315.700", "715.400"}, {r.gvFournisseur.Columns(5).Summary(0).SummaryValue.ToString(), Col(r, "Solde").Last()})
        Assert.Equal({"BL 202", "BP 204"}, Enumerable.Range(0, r.gvFournisseur.RowCount).Where(Function(i) Col(r, "Typ")(i).StartsWith("B")).Select(Function(i) Col(r, "Typ")(i) & " " & Col(r, "Numéro")(i)))
        r.option10.Checked = True
        ' Sans bons goes back to 12 rows and the 538.1 balance.
        Assert.Equal({"12", "538.100"}, {r.gvFournisseur.RowCount.ToString(), Col(r, "Solde").Last()})
        r.Close()
    End Sub

    <Fact>
    Public Sub TermInvoiceAndDeliveryNotePrintFromTheStatement()
        Dim r = OpenStatement()
        r.option11.Checked = True
        Dim t = Print(r, "TL")
        ' The term invoice base 240 is 250 − 10. VAT is 7% of 40 = 2.8 and 19% of 200 = 38. The
        ' last check is the TTC 281.4 written out in words.
        For Each s In {"FACTURE A TERME", "FT1", "Base HTVA 240.000 Remise 0.000", "B.Livraison 10/03/2026 250.000 41.500 291.500", "AVOIR.BL 15/03/2026 -10.000 -0.700 -10.700", "7 40.000 2.800", "19 200.000 38.000", "TTC 281.400", "DEUX CENTS QUATRE-VINGT-UN DINARS QUATRE CENTS MILLIMES"}
            Assert.Contains(s, t)
        Next
        ' Opened after the term invoice, the note keeps none of its totals (timbre, base).
        t = Print(r, "BL")
        ' The note's lines give 10 at 7% (0.7) and 90 at 19% (17.1), so TTC is 10 + 90 + 17.8 =
        ' 117.8, again written out in words.
        For Each s In {"BON DE LIVRAISON", "BL 202", "1 PF200", "1.000 100.000 10.000 19 90.000", "Base HTVA 110.000", "Totl TVA 17.800 Timbre 0.000", "7 10.000 0.700", "19 90.000 17.100", "TTC 117.800", "CENT DIX-SEPT DINARS HUIT CENTS MILLIMES"}
            Assert.Contains(s, t)
        Next
        r.Close()
    End Sub
End Class
