Imports System.Drawing
Imports System.Reflection
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports WindowsApplication1.My

' The catalogue (listartdev) and the forms it opens, through their own controls. Baskets are
' those of C009 and C010, customers of these tests only (sample.sql).
Public Class CatalogueTests
    Public Sub New()
        StandIn.Start()
    End Sub

    ' Opens the catalogue as LoginForm1 does.
    Private Shared Function Open(cli As String) As listartdev
        ' MyProject.Forms hands out a default instance that is made anew once the previous one is
        ' closed, so each test ends with f.Close to give the next Open a fresh catalogue.
        Dim f = MyProject.Forms.listartdev
        ' The customer code is written into ste, clif and nclif before Show, because Show raises
        ' Load the first time and whatever Load reads must already be set.
        f.ste.Text = cli : f.clif.Text = cli : f.nclif.Text = cli
        f.Show()
        Return f
    End Function

    ' Raises a control's event through its own On... method (a grid's, through its inner DataGridView).
    Private Shared Sub Fire(c As Control, name As String, Optional e As EventArgs = Nothing)
        ' For a grid the event is raised on Controls(0), the child that takes the input, not on
        ' the GridControl itself.
        If TypeOf c Is GridControl Then c = c.Controls(0)
        ' The method is looked up on Control, so name must be one of Control's protected On...
        ' methods; Invoke still reaches the control's own override. A missing e becomes
        ' EventArgs.Empty, so key events must pass a KeyEventArgs.
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function Col(v As GridView, field As String) As String
        ' Gives the field of rows 0 to RowCount-1 in view order, comma-joined with invariant
        ' formatting; an empty view gives "", and decimals keep their scale, e.g. 50.000.
        Return String.Join(",", Enumerable.Range(0, v.RowCount).Select(Function(r) Convert.ToString(v.GetRowCellValue(r, field), Globalization.CultureInfo.InvariantCulture)))
    End Function

    Private Shared Function Q(sql As String) As DataRow
        ' Returns the first row of the query; a query without rows throws at Rows(0), so it is
        ' used only where a row must exist.
        Return selectFunc("t", sql, Cn_DB).Rows(0)
    End Function

    Private Shared Function Row(r As DataRow) As String
        Return String.Join("|", r.ItemArray.Select(Function(x) Convert.ToString(x, Globalization.CultureInfo.InvariantCulture)))
    End Function

    <Fact>
    Public Sub OpensOnTheDefaultFamilysArticlesInStock()
        Dim f = Open("C009")
        Dim v = f.gvFournisseur
        Assert.Equal("DF300,PF100,PF200", Col(v, "Code"))
        Assert.Equal("True,True,False", Col(v, " "))
        Assert.Equal("50.000,100.000,100.000", Col(v, "Prix.Hors TVA"))
        Assert.Equal("45.000,90.000,0.000", Col(v, "Prix.Spécial"))
        Assert.Equal("Disp,Disp,Disp", Col(v, "Disponibilite"))
        f.Close()
    End Sub

    <Theory>
    <InlineData("txtr", "frein", "DF300,DF310,PF100,PF200", "True,True,True,False")>
    <InlineData("txtr", "de frein avant", "PF100", "True")>
    <InlineData("txtr", "W712", "FH500", "True")>
    <InlineData("ref", "FRN", "PF100,DF300,AM700", "True,True,True")>
    <InlineData("txtrr", "pf  frein", "PF100,PF200", "True,False")>
    Public Sub SearchesListTheMatchingArticles(box As String, text As String, codes As String, flags As String)
        Dim f = Open("C009")
        Dim t = f.Controls.Find(box, True)(0)
        t.Text = text
        ' The search is raised as the user would, by Enter on KeyUp once the text is set.
        Fire(t, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.Equal(codes, Col(f.gvFournisseur, "Code"))
        Assert.Equal(flags, Col(f.gvFournisseur, " "))
        f.Close()
    End Sub

    <Theory>
    <InlineData(Keys.F1)>
    <InlineData(Keys.Enter)>
    <InlineData(Keys.None)>
    Public Sub FamilyPickerListsTheFamilyDoubleClicked(key As Keys)
        Dim f = Open("C009")
        ' Keys.None stands for the double-click; F1 and Enter are sent as KeyUp, and all three
        ' must open the same family picker.
        If key = Keys.None Then Fire(f.ifam, "OnDoubleClick") Else Fire(f.ifam, "OnKeyUp", New KeyEventArgs(key))
        Dim p = MyProject.Forms.frmcnsdev
        Assert.True(p.Visible)
        Assert.Equal("ECL,FIL,FRE", Col(p.gvFournisseur, "Code"))
        p.gvFournisseur.FocusedRowHandle = 2
        Fire(p.gcFournisseur, "OnDoubleClick")
        Assert.False(p.Visible)
        Assert.Equal("DF300,DF310,PF100,PF200", Col(f.gvFournisseur, "Code"))
        Assert.Equal("Disp,N.D,Disp,Disp", Col(f.gvFournisseur, "Disponibilite"))
        f.Close()
    End Sub

    ' Double-clicks the picture box; gives the image of each enlarged view (frmViewImg) it opened, closing it.
    Private Shared Function Enlarged(f As listartdev) As List(Of Image)
        Dim shown As New List(Of Image)
        ' The Tick only fires while a message loop runs before Fire returns, as a modal dialog
        ' opened by the double-click provides; each tick records and closes every open frmViewImg
        ' so Fire can return.
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   ' ToList copies OpenForms first, since closing a form removes
                                   ' it from the collection being looped over.
                                   For Each v In Application.OpenForms.OfType(Of frmViewImg)().ToList()
                                       shown.Add(v.PictureBox1.Image)
                                       v.Close()
                                   Next
                               End Sub
            t.Start()
            Fire(f.PictureBox1, "OnDoubleClick")
        End Using
        Return shown
    End Function

    <Fact>
    Public Sub ArticleRowShowsEquivalentsAndPicture()
        Dim f = Open("C009")
        f.gvFournisseur.FocusedRowHandle = 1
        Fire(f.gcFournisseur, "OnDoubleClick")
        ' Single also checks that exactly one enlarged view opened, for PF100, the focused row.
        Dim big As Bitmap = Enlarged(f).Single()
        Assert.Equal(Color.FromArgb(255, 200, 40, 40), big.GetPixel(0, 0))
        Fire(f.gcFournisseur, "OnClick")
        Assert.Equal("PF200|100.000|Disp", Col(f.gvgrid, "Code") & "|" & Col(f.gvgrid, "Prix.HTVA") & "|" & Col(f.gvgrid, "Disp"))
        Assert.NotNull(f.PictureBox1.Image)
        ' KeyDown and KeyUp are both raised, as a real Up press does; the equivalents then follow
        ' DF300, the row above, whose equivalent DF310 is out of stock (N.D).
        Fire(f.gcFournisseur, "OnKeyDown", New KeyEventArgs(Keys.Up))
        Fire(f.gcFournisseur, "OnKeyUp", New KeyEventArgs(Keys.Up))
        Assert.Equal("DF310|N.D", Col(f.gvgrid, "Code") & "|" & Col(f.gvgrid, "Disp"))
        f.Close()
    End Sub

    ' A double-click on the grid that a search left empty, or on the empty equivalents, changes nothing.
    <Fact>
    Public Sub DoubleClicksOnEmptyGridsDoNothing()
        Dim f = Open("C009")
        f.txtr.Text = "zzz"
        Fire(f.txtr, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.Equal("", Col(f.gvFournisseur, "Code"))
        Fire(f.gcFournisseur, "OnDoubleClick")
        Assert.Equal("", Col(f.gvgrid, "Code"))
        Fire(f.gcgrid, "OnDoubleClick")
        Assert.False(f.GroupBox1.Visible)
        f.Close()
    End Sub

    ' PF200 has no picture: the enlarged view gets no broken bitmap and the catalogue stays usable.
    <Fact>
    Public Sub PictureDoubleClickWithoutAPictureLeavesTheCatalogueUsable()
        Dim f = Open("C009")
        ' Handle 2 is PF200, which has no picture: Enlarged must still see one view, holding
        ' Nothing.
        f.gvFournisseur.FocusedRowHandle = 2
        Fire(f.gcFournisseur, "OnDoubleClick")
        Assert.Null(Enlarged(f).Single())
        Assert.True(f.Visible)
        f.gvFournisseur.FocusedRowHandle = 1
        Fire(f.gcFournisseur, "OnDoubleClick")
        Assert.Equal("PF100", f.artdf.Text)
        f.Button3.PerformClick()
        f.Close()
    End Sub

    <Fact>
    Public Sub PromotionsListTheArticlesWithAPriceBreak()
        Dim f = Open("C009")
        ' SimpleButton3 lists only articles with a price break; "Quantié Prix.Spécial" holds the
        ' quantity from which the special price applies.
        f.SimpleButton3.PerformClick()
        Assert.Equal("AM700,DF300,FH500,PF100", Col(f.gvFournisseur, "Code"))
        Assert.Equal("50.000,4.000,20.000,10.000", Col(f.gvFournisseur, "Quantié Prix.Spécial"))
        f.Close()
    End Sub

    <Fact>
    Public Sub AddToBasketStartsABasketThenAddsToItsLine()
        Dim f = Open("C009")
        ' The expected basket number is read before the add: the highest numf in cmdeclipp plus
        ' one.
        Dim n = CInt(Q("select max(numf) from cmdeclipp")(0)) + 1
        f.gvFournisseur.FocusedRowHandle = 1
        Fire(f.gcFournisseur, "OnDoubleClick")
        Assert.True(f.GroupBox1.Visible)
        ' PF100 costs 100.00 before tax and 119.00 after, that is 19% tax.
        Assert.Equal("PF100 100.00 119.00", f.artdf.Text & " " & f.pvhtva.Text & " " & f.pvttc.Text)
        f.qtedf.Text = "10"
        Assert.Empty(StandIn.Messages(Sub() f.Button4.PerformClick()))
        Assert.False(f.GroupBox1.Visible)
        Dim h = Q("select numf, utlc, htvaf, remise, bashtva, tvaf, ttcf from cmdeclipp where clif='C009' and numfact=0")
        ' 10 units reach PF100's break at 10, so the special 90.000 applies: 10 × 90 = 900.000;
        ' less 63.000 leaves 837.000, and 19% of that is 159.030.
        Assert.Equal(n & "|60|837.000|63.000|900.000|159.030|996.630", Row(h))
        Assert.Equal(n, CInt(Q("select cmdeclipp from dernn where ser='A'")(0)))
        ' The same article again adds to its line.
        Fire(f.gcFournisseur, "OnDoubleClick")
        ' qted shows the 10 already in the basket and qtedf takes the quantity to add, so 5 more
        ' gives 15.
        Assert.Equal("10", f.qted.Text)
        f.qtedf.Text = "5"
        Assert.Equal({"Article Ajouté Avec succé"}, StandIn.Messages(Sub() f.Button4.PerformClick()))
        Assert.Equal(15D, CDec(Q("select qtedf from dcmdeclipp where numdf=" & n & " and artdf='PF100'")(0)))
        h = Q("select htvaf, remise, bashtva, tvaf, ttcf from cmdeclipp where numf=" & n)
        ' 15 × 90 = 1350.000; the same 7% off is 94.500, leaving 1255.500, and 19% of that is
        ' 238.545.
        Assert.Equal("1255.500|94.500|1350.000|238.545|1494.645", Row(h))
        ' An equivalent out of stock is refused and leaves the panel as it was; ANNULER clears it.
        f.gvFournisseur.FocusedRowHandle = 0
        Fire(f.gcFournisseur, "OnClick")
        f.gvgrid.FocusedRowHandle = 0
        Assert.Equal({"Stock Non Disponible"}, StandIn.Messages(Sub() Fire(f.gcgrid, "OnDoubleClick")))
        Assert.Equal("DF300 10", f.artdf.Text & " " & f.qted.Text)
        Fire(f.gcFournisseur, "OnDoubleClick")
        Assert.Equal("DF300 0", f.artdf.Text & " " & f.qted.Text)
        f.Button3.PerformClick()
        Assert.False(f.GroupBox1.Visible)
        Assert.Equal("", f.artdf.Text)
        f.Close()
    End Sub

    ' C010: remcli 1, fremise FRE 3, fremiseart DF300 2.
    <Theory>
    <InlineData("PF100", 9, 100, 4)>
    <InlineData("DF300", 4, 45, 6)>
    <InlineData("AM700", 60, 4, 1)>
    <InlineData("PF200", 1, 100, 4)>
    Public Sub BasketLineTakesThePriceBreakAndSumsTheDiscounts(cod As String, qty As Integer, price As Decimal, pct As Decimal)
        ' PF100 and PF200 are in FRE, so their 4 is remcli 1 + FRE 3, DF300's 6 adds its own 2,
        ' and AM700 gets only the customer's 1.
        Dim f = Open("C010")
        f.txtr.Text = cod
        Fire(f.txtr, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        f.gvFournisseur.FocusedRowHandle = 0
        Fire(f.gcFournisseur, "OnDoubleClick")
        f.qtedf.Text = qty
        Assert.Empty(StandIn.Messages(Sub() f.Button4.PerformClick()))
        Dim l = Q("select d.prxhtvdf, d.remdf, d.tothtva from dcmdeclipp d inner join cmdeclipp c on d.numdf=c.numf where c.clif='C010' and c.numfact=0 and d.artdf='" & cod & "'")
        ' The line total is price × qty × (100 − pct) / 100, e.g. DF300: 45 × 4 × 94 / 100 =
        ' 169.2.
        Assert.Equal({price, pct, price * qty * (100 - pct) / 100}, l.ItemArray.Select(Function(x) CDec(x)).ToArray())
        f.Close()
    End Sub

    ' C011 has no address and a FIL discount of 3: FH500 starts its basket, and XT800, which has
    ' no family, takes only the customer's 1, not FH500's family discount.
    <Fact>
    Public Sub BasketOfACustomerWithoutAnAddressAndAnArticleWithoutAFamily()
        Dim f = Open("C011")
        For Each cod In {"FH500", "XT800"}
            f.txtr.Text = cod
            Fire(f.txtr, "OnKeyUp", New KeyEventArgs(Keys.Enter))
            f.gvFournisseur.FocusedRowHandle = 0
            Fire(f.gcFournisseur, "OnDoubleClick")
            f.qtedf.Text = "1"
            Assert.Empty(StandIn.Messages(Sub() f.Button4.PerformClick()))
        Next
        Dim remdf = Function(cod As String) CDec(Q("select d.remdf from dcmdeclipp d inner join cmdeclipp c on d.numdf=c.numf where c.clif='C011' and c.numfact=0 and d.artdf='" & cod & "'")(0))
        Assert.Equal({4D, 1D}, {remdf("FH500"), remdf("XT800")})
        f.Close()
    End Sub
End Class
