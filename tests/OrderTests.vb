Imports System.IO
Imports System.Reflection
Imports DevExpress.XtraGrid.Views.Grid
Imports WindowsApplication1.My

' Basket (frmlistcmd), confirmation, confirmed orders (frmlistcmdC) and shipping slip (frmenv).
Public Class OrderTests
    Public Sub New()
        StandIn.Start()
    End Sub

    Private Shared Function Catalogue(cli As String) As listartdev
        Dim c = MyProject.Forms.listartdev
        c.clif.Text = cli
        c.Show()
        Return c
    End Function

    Private Shared Function Row(gv As GridView, ref As String, Optional vente As String = Nothing) As Integer
        ' When vente is given, a row must match both the reference and the sale number. First
        ' throws when none does, so the bare calls below act as existence checks.
        Return Enumerable.Range(0, gv.RowCount).First(Function(r) gv.GetRowCellValue(r, "Référence") = ref AndAlso (vente Is Nothing OrElse gv.GetRowCellValue(r, "Numéro.Vente") & "" = vente))
    End Function

    Private Shared Sub DoubleClick(gv As GridView, r As Integer)
        gv.FocusedRowHandle = r
        ' Kind 1 is the grid's double-click, and the form acts on the row focused just before.
        gv.GetType().GetMethod("Raise", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(gv, {1, EventArgs.Empty})
    End Sub

    Private Shared Function Totals(f As frmlistcmd) As String
        Return f.tqte.Text & " " & f.thtva.Text & " " & f.tttc.Text
    End Function

    Private Shared Function Sql(q As String) As DataTable
        Return selectFunc("t", q, Cn_DB)
    End Function

    ' Rows joined by "|", values by " ", numbers as 0.### (invariant).
    Private Shared Function Flat(q As String) As String
        ' Every non-string value goes through CDbl, so a query here must return only strings and
        ' numbers, never nulls; dates are turned into text in the SQL. For example, 1100.000
        ' prints as 1100 and 1024.200 as 1024.2.
        Return String.Join("|", Sql(q).Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(v) If(TypeOf v Is String, v, CDbl(v).ToString("0.###", Globalization.CultureInfo.InvariantCulture))))))
    End Function

    <Fact>
    Public Sub BasketShowsTotalsChangesAQuantityAndDeletesLines()
        Dim cat = Catalogue("C050")
        cat.SimpleButton1.PerformClick()
        Dim f = MyProject.Forms.frmlistcmd, gv = f.gvFournisseur
        Assert.Equal(2, gv.RowCount)
        ' Here 145 × 1.19 = 172.55. After AM700 goes from 10 to 20, 195 × 1.19 = 232.05, and
        ' without DF300, 100 × 1.19 = 119. AM700 counts 5 per unit: 50 for 10 units, 100 for 20.
        Assert.Equal("12 145.000 172.550", Totals(f))
        DoubleClick(gv, Row(gv, "AM700"))
        Assert.True(f.GroupBox1.Visible)
        Assert.Equal("10", f.qted.Text)
        f.qtedf.Text = "20"
        f.Button4.PerformClick()
        Assert.False(f.GroupBox1.Visible)
        Assert.Equal("22 195.000 232.050", Totals(f))
        DoubleClick(gv, Row(gv, "DF300"))
        Assert.Equal({"Etes.vous sur de supprimez cet article"}, StandIn.Messages(Sub() f.Button1.PerformClick()))
        ' Deleting DF300 takes 2 units and 95 off the totals.
        Assert.Equal("20 100.000 119.000", Totals(f))
        DoubleClick(gv, Row(gv, "AM700"))
        f.Button3.PerformClick()
        Assert.False(f.GroupBox1.Visible)
        DoubleClick(gv, Row(gv, "AM700"))
        StandIn.Messages(Sub() f.Button1.PerformClick())
        Assert.Equal(0, gv.RowCount)
        ' Deleting the last line is expected to remove basket header 50 as well.
        Assert.Equal(0, Sql("select * from cmdeclipp where numf=50").Rows.Count)
        f.Button2.PerformClick()
        Assert.False(f.Visible)
        cat.Close()
    End Sub

    <Fact>
    Public Sub ConfirmNumbersThePricedOrderAndRefusesAnEmptyBasket()
        Dim cat = Catalogue("C051")
        cat.SimpleButton1.PerformClick()
        ' The new order is expected to get the highest cmdeclip number plus one.
        Dim n = CInt(Sql("select max(numf) as m from cmdeclip").Rows(0)(0)) + 1
        Assert.Equal({"Etes.vous sur de confirmez cette commande", "Commande Ajouté Avec succé"}, StandIn.Messages(Sub() MyProject.Forms.frmlistcmd.Button5.PerformClick()))
        Assert.Equal("C051 11/06/2026 1024.2 75.8 1100 192.222 1216.422", Flat("select clif, convert(varchar,datf,103), htvaf, remise, bashtva, tvaf, ttcf from cmdeclip where numf=" & n))
        Assert.Equal("1 PF100 90 7 1004.4|2 FA510 5 1 19.8", Flat("select inddf, artdf, prxhtvdf, remdf, tothtva from dcmdeclip where numdf=" & n & " order by inddf"))
        Assert.Equal(n, CInt(Sql("select cmdeclip from dernn").Rows(0)(0)))
        Assert.Equal(n, CInt(Sql("select numfact from cmdeclipp where numf=51").Rows(0)(0)))
        ' Reopened after confirmation, the basket is empty, and confirming again is refused after
        ' the question.
        cat.SimpleButton1.PerformClick()
        Assert.Equal(0, MyProject.Forms.frmlistcmd.gvFournisseur.RowCount)
        Assert.Equal({"Etes.vous sur de confirmez cette commande", "Pas D'Articles à Confirmez, vérifiez"}, StandIn.Messages(Sub() MyProject.Forms.frmlistcmd.Button5.PerformClick()))
        MyProject.Forms.frmlistcmd.Close()
        cat.Close()
    End Sub

    Private Shared Function Confirmed() As frmlistcmdC
        ' The catalogue stays open behind the confirmed orders, which is why CloseAll closes both.
        Catalogue("C001").SimpleButton4.PerformClick()
        Return MyProject.Forms.frmlistcmdC
    End Function

    Private Shared Sub CloseAll(f As Form)
        f.Close()
        MyProject.Forms.listartdev.Close()
    End Sub

    Private Shared Function Ventes(gv As GridView) As String()
        Return Enumerable.Range(0, gv.RowCount).Select(Function(r) CStr(gv.GetRowCellValue(r, "Numéro.Vente"))).ToArray()
    End Function

    <Fact>
    Public Sub ConfirmedOrdersFilterDeliveredUndeliveredAndAll()
        Dim f = Confirmed(), gv = f.gvFournisseur
        Dim all = gv.RowCount
        ' Delivered rows never have sale number 0 and undelivered ones always do. Together the two
        ' groups add up to all rows.
        f.opt1.Checked = True
        Dim livre = Ventes(gv)
        Assert.DoesNotContain("0", livre)
        Row(gv, "FA510", "202")
        f.opt2.Checked = True
        Assert.All(Ventes(gv), Sub(v) Assert.Equal("0", v))
        Row(gv, "PH710", "0")
        Dim nonLivre = gv.RowCount
        f.RadioButton3.Checked = True
        Assert.Equal(all, gv.RowCount)
        Assert.Equal(all, livre.Length + nonLivre)
        CloseAll(f)
    End Sub

    <Fact>
    Public Sub ConfirmedOrdersExportToPdfAndXlsxOnTheDesktop()
        ' The folder is created if absent and old exports are deleted, so each read checks a file
        ' written by this test.
        Dim f = Confirmed(), desk = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        Directory.CreateDirectory(desk)
        For Each x In {"pdf", "xlsx"}
            File.Delete(Path.Combine(desk, "cmde." & x))
        Next
        Assert.Equal({"Voules.vous ouvrir le fichiez"}, StandIn.Messages(Sub() f.Button3.PerformClick()))
        ' Reading the PDF as text and checking its first four characters tests the file signature.
        Assert.Equal("%PDF", File.ReadAllText(Path.Combine(desk, "cmde.pdf")).Substring(0, 4))
        Assert.Equal({"Voules.vous ouvrir le fichiez"}, StandIn.Messages(Sub() f.Button2.PerformClick()))
        Using wb As New ClosedXML.Excel.XLWorkbook(Path.Combine(desk, "cmde.xlsx"))
            ' The sheet has a header row, so grid row r sits on sheet row r + 2, and the last used
            ' row is the row count plus one.
            Assert.Equal(f.gvFournisseur.RowCount + 1, wb.Worksheet(1).LastRowUsed().RowNumber())
            Assert.Equal("PF200", wb.Worksheet(1).Cell(Row(f.gvFournisseur, "PF200") + 2, 1).GetString())
        End Using
        CloseAll(f)
    End Sub

    <Fact>
    Public Sub ConfirmedOrdersPrintThroughALinkWithItsHeader()
        Dim f = Confirmed()
        f.Button1.PerformClick()
        ' Single fails unless exactly one open form is titled "Aperçu"; its first control's text
        ' holds the preview.
        Dim p = Application.OpenForms.Cast(Of Form)().Single(Function(x) x.Text = "Aperçu")
        Dim t = p.Controls(0).Text
        Assert.Contains("Etat Des Factures", t)
        Assert.Contains("Commandes en cours", t)
        Assert.Contains("Plaquettes de frein arrière", t)
        p.Close()
        CloseAll(f)
    End Sub

    <Fact>
    Public Sub ConfirmedLineOpensItsShippingSlipOrSaysNotYetLoaded()
        Dim f = Confirmed(), gv = f.gvFournisseur
        DoubleClick(gv, Row(gv, "PF200", "202"))
        Dim env = MyProject.Forms.frmenv
        Assert.True(env.Visible)
        ' PF200 under sale 202 opens frmenv filled with the slip number, receipt and carrier.
        Assert.Equal("BE-2026-014 Q-7788 Transports Rapides du Sud", env.num.Text & " " & env.quitf.Text & " " & env.voif.Text)
        env.Button2.PerformClick()
        ' An undelivered line, with sale 0, gives a message instead of a slip.
        Assert.Equal({"Vente Non Encore CHargé"}, StandIn.Messages(Sub() DoubleClick(gv, Row(gv, "PH710", "0"))))
        CloseAll(f)
    End Sub

    <Fact>
    Public Sub NewArrivalCatalogueOpensTheConfirmedOrders()
        Dim cat = Catalogue("C001")
        cat.SimpleButton2.PerformClick()
        Dim c = MyProject.Forms.listartdevc
        ' Button5 on the new-arrival catalogue opens the confirmed orders for the same client.
        c.Button5.PerformClick()
        Dim f = MyProject.Forms.frmlistcmdC
        Assert.True(f.Visible)
        Assert.Equal("C001", f.clif.Text)
        Row(f.gvFournisseur, "PH710", "0")
        c.Close()
        CloseAll(f)
    End Sub
End Class
