Imports System.Configuration
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports DevExpress.XtraGrid.Views.Grid
Imports WindowsApplication1.My

' New-arrival catalogue (listartdevc), its basket (frmlistcmdcc), the confirmation and its e-mail.
Public Class NewArrivalTests
    Public Sub New()
        StandIn.Start()
    End Sub

    ' Opens the new-arrival catalogue from the catalogue's NOUVEL ARRIVAGE (whose load sets the "." decimal separator).
    Private Shared Function Open(cli As String) As listartdevc
        ' MyProject.Forms returns the default instance. Once a form is closed and disposed, the
        ' next access builds a fresh one, so each call starts from a new catalogue.
        Dim c = MyProject.Forms.listartdev
        c.clif.Text = cli
        c.nclif.Text = cli
        c.Show()
        c.SimpleButton2.PerformClick()
        c.Close()
        Return MyProject.Forms.listartdevc
    End Function

    ' kind: 1 double-click, 3 key up, on row r.
    Private Shared Sub Raise(gv As GridView, kind As Integer, r As Integer)
        ' The row is focused first because the raised event carries no row, so r reaches the form
        ' only as the focused row.
        gv.FocusedRowHandle = r
        gv.GetType().GetMethod("Raise", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(gv, {kind, New KeyEventArgs(Keys.Down)})
    End Sub

    Private Shared Sub Fire(c As Control, ev As String, e As EventArgs)
        ' The handler name is built from ev, so "KeyUp" calls Control.OnKeyUp with e and raises
        ' the event as user input would.
        GetType(Control).GetMethod("On" & ev, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Private Shared Function Row(gv As GridView, field As String, v As String) As Integer
        ' First throws when no row matches, so a call used only for its index also asserts that
        ' the row exists.
        Return Enumerable.Range(0, gv.RowCount).First(Function(r) gv.GetRowCellValue(r, field) = v)
    End Function

    ' Grid rows joined by "|", the given fields by " ".
    Private Shared Function Grid(gv As GridView, ParamArray fields As String()) As String
        ' Each cell is concatenated with "" to make it a string. A grid with no rows gives "",
        ' which the empty-result cases compare against.
        Return String.Join("|", Enumerable.Range(0, gv.RowCount).Select(Function(r) String.Join(" ", fields.Select(Function(c) gv.GetRowCellValue(r, c) & ""))))
    End Function

    Private Shared Function Flat(q As String) As String
        ' This uses the same layout as Grid, but for a query on Cn_DB; a query that matches no row
        ' returns "".
        Return String.Join("|", selectFunc("t", q, Cn_DB).Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(v) v & ""))))
    End Function

    Private Shared Function Totals(f As frmlistcmdcc) As String
        Return f.tqte.Text & " " & f.thtva.Text & " " & f.tttc.Text
    End Function

    ' A one-message SMTP receiver on the test config's smtpPort; gives the message received.
    Private Shared Function Mailbox() As Task(Of String)
        ' The listener starts before the task is returned, so it is already accepting when the
        ' program connects.
        Dim l As New TcpListener(IPAddress.Loopback, ConfigurationManager.AppSettings("smtpPort"))
        l.Start()
        Return Task.Run(Function()
                            ' This is a minimal SMTP dialogue: it sends greeting 220, answers 250
                            ' to every command and 354 after DATA, then collects lines up to the
                            ' lone "." and joins them with LF. QUIT ends the exchange with 221.
                            Using c = l.AcceptTcpClient(), s = c.GetStream(), r As New StreamReader(s), w As New StreamWriter(s) With {.AutoFlush = True, .NewLine = vbCrLf}
                                w.WriteLine("220 test")
                                Dim m = "", line = r.ReadLine()
                                While line IsNot Nothing AndAlso Not line.StartsWith("QUIT")
                                    If line = "DATA" Then
                                        w.WriteLine("354 go")
                                        line = r.ReadLine()
                                        While line <> "."
                                            m &= line & vbLf
                                            line = r.ReadLine()
                                        End While
                                    End If
                                    w.WriteLine("250 ok")
                                    line = r.ReadLine()
                                End While
                                w.WriteLine("221 bye")
                                ' The listener stops after one session, so only one message is
                                ' ever received. If nothing connects, AcceptTcpClient blocks and
                                ' the caller's Wait times out.
                                l.Stop()
                                Return m
                            End Using
                        End Function)
    End Function

    <Fact>
    Public Sub ListsTheNewArrivalsAndMarksInvoiceLines()
        ' A row with a null frmdf is planted so the next check can show that opening the
        ' new-arrival catalogue removes it.
        selectFunc("t", "insert into dfactureetrg (frmdf) values (NULL)", Cn_DB)
        Dim f = Open("C001")
        Assert.Equal("True AM700 Eclairage Ampoule H7 12V 5.000 4.000 DOS-2026-01 Disp|True DF310 Freinage Disque de frein plein 40.000 0.000 DOS-2026-02 N.D|False FG520 Filtration Filtre à gasoil 20.000 0.000 DOS-2026-02 Disp|False PH710 Eclairage Phare avant gauche 200.000 0.000 DOS-2026-01 Disp",
                     Grid(f.gvFournisseur, " ", "Code", "Famille", "Désignation", "Prix.Hors TVA", "Prix.Spécial", "Dossier", "Disponibilite"))
        Assert.Equal("", Flat("select * from dfactureetrg where frmdf is null"))
        f.Button1.PerformClick()
        Assert.False(f.Visible)
    End Sub

    ''' <summary>
    ''' Words typed in a box narrow the list: "f" finds DF310 and FG520, and "f 5" keeps only FG520.
    ''' The same word can find a row in txtr but nothing in txtrr.
    ''' </summary>
    <Theory>
    <InlineData("txtr", "phare", "False PH710")>
    <InlineData("txtr", "disque plein", "True DF310")>
    <InlineData("txtrr", "phare", "")>
    <InlineData("txtrr", "f", "True DF310|False FG520")>
    <InlineData("txtrr", "f 5", "False FG520")>
    <InlineData("refo", "h7", "True AM700")>
    <InlineData("ref", "frn", "True AM700")>
    Public Sub SearchesWithEnter(box As String, text As String, found As String)
        Dim f = Open("C001")
        ' Find searches nested controls and (0) takes the first match; an unknown name throws
        ' here.
        Dim t = f.Controls.Find(box, True)(0)
        t.Text = text
        Fire(t, "KeyUp", New KeyEventArgs(Keys.Enter))
        Assert.Equal(found, Grid(f.gvFournisseur, " ", "Code"))
        ' A double-click on an empty result changes nothing.
        If found = "" Then Fire(f.gcFournisseur.Controls(0), "DoubleClick", EventArgs.Empty)
        f.Close()
    End Sub

    <Fact>
    Public Sub RowShowsItsEquivalentsAndPictureEnlarged()
        Dim f = Open("C001"), gv = f.gvFournisseur
        ' The arrow key moves to FG520 on key down; its equivalents, not DF310's, show.
        gv.FocusedRowHandle = Row(gv, "Code", "DF310")
        Fire(f.gcFournisseur.Controls(0), "KeyDown", New KeyEventArgs(Keys.Down))
        Fire(f.gcFournisseur.Controls(0), "KeyUp", New KeyEventArgs(Keys.Down))
        ' FH500 is the only equivalent expected, and no picture is shown for FG520.
        Assert.Equal("FH500 10.000 Disp", Grid(f.gvgrid, "Code", "Prix.HTVA", "Disp"))
        Assert.Null(f.PictureBox1.Image)
        Raise(gv, 3, Row(gv, "Code", "AM700"))
        Assert.Equal("", Grid(f.gvgrid, "Code"))
        ' AM700 has no equivalents but has a picture, expected 16 pixels wide; the viewer below
        ' shows it at the same width.
        Assert.Equal(16, f.PictureBox1.Image.Width)
        Dim big As Drawing.Image = Nothing
        ' The double-click opens frmViewImg and waits on it. The timer reads its image and closes
        ' it, and big stays Nothing if no viewer opened.
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each v In Application.OpenForms.OfType(Of frmViewImg).ToList()
                                       big = v.PictureBox1.Image
                                       v.Close()
                                   Next
                               End Sub
            t.Start()
            Fire(f.PictureBox1, "DoubleClick", EventArgs.Empty)
        End Using
        Assert.Equal(16, big.Width)
        f.Close()
    End Sub

    <Fact>
    Public Sub AddsToTheBasketCancelsAndCloses()
        Dim f = Open("C062"), gv = f.gvFournisseur
        Raise(gv, 1, Row(gv, "Code", "AM700"))
        Assert.True(f.GroupBox1.Visible)
        Assert.Equal("DOS-2026-01", f.achi.Text)
        ' C062 has no address: its first line still starts the basket.
        f.qtedf.Text = "3"
        Assert.Empty(StandIn.Messages(Sub() f.Button4.PerformClick()))
        Raise(gv, 1, Row(gv, "Code", "AM700"))
        ' A second double-click on AM700 shows the 3 units already in the basket. Adding 2 more
        ' stores one line of 5, as the stored lines below show.
        Assert.Equal("3", f.qted.Text)
        f.qtedf.Text = "2"
        Assert.Equal({"Article Ajouté Avec succé"}, StandIn.Messages(Sub() f.Button4.PerformClick()))
        ' PH710 is not in the basket: "Article Au Panier" is 0, not AM700's quantity. ANNULER clears the panel.
        Raise(gv, 1, Row(gv, "Code", "PH710"))
        Assert.Equal("0", f.qted.Text)
        f.Button3.PerformClick()
        Assert.False(f.GroupBox1.Visible)
        Assert.Equal("", f.artdf.Text & f.achi.Text)
        Raise(gv, 3, Row(gv, "Code", "PH710"))
        ' On PH710 the equivalents grid gives no row to open, so the panel stays hidden. On FG520,
        ' row 0 is FH500, which opens with FG520's dossier.
        Raise(f.gvgrid, 1, 0)
        Assert.False(f.GroupBox1.Visible)
        Raise(gv, 3, Row(gv, "Code", "FG520"))
        Raise(f.gvgrid, 1, 0)
        Assert.Equal("FH500 DOS-2026-02", f.artdf.Text & " " & f.achi.Text)
        f.qtedf.Text = "1"
        f.Button4.PerformClick()
        ' n is the basket header number for C062, so Flat must return a single value here.
        Dim n = Flat("select numf from cmdeclipp where clif='C062'")
        ' htvaf sums the net lines. 5 × 5.000 less 2% is 24.5 and 1 × 10.000 less 2% is 9.8,
        ' giving 34.3. Adding the 0.7 discount gives the 35.0 gross, and TTC is 34.3 + 5.341.
        Assert.Equal("61 61 DOS-2026-01 0 34.300 0.700 35.000 5.341 39.641", Flat("select utlc, utlf, achi, numfact, htvaf, remise, bashtva, tvaf, ttcf from cmdeclipp where clif='C062'"))
        Assert.Equal("1 AM700 5.000 5.000 2.000 DOS-2026-01|2 FH500 1.000 10.000 2.000 DOS-2026-02", Flat("select inddf, artdf, qtedf, prxhtvdf, remdf, achi from dcmdeclipp where numdf=" & n & " order by inddf"))
        f.Button1.PerformClick()
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub BasketShowsTotalsChangesAQuantityAndDeletesALine()
        Dim cat = Open("C060")
        cat.Button2.PerformClick()
        Dim f = MyProject.Forms.frmlistcmdcc, gv = f.gvFournisseur
        ' Each TTC here is 1.19 times the HT total: 88.8 × 1.19 = 105.672, 127.6 × 1.19 = 151.844
        ' and 77.6 × 1.19 = 92.344.
        Assert.Equal("12 88.800 105.672", Totals(f))
        Raise(gv, 1, Row(gv, "Référence", "FG520"))
        Assert.Equal("2", f.qted.Text)
        f.qtedf.Text = "4"
        f.Button4.PerformClick()
        ' Raising FG520 from 2 to 4 adds 38.8, or 19.4 per unit. So 4 × 19.4 = 77.6 is what
        ' remains once AM700 is deleted.
        Assert.Equal("14 127.600 151.844", Totals(f))
        Raise(gv, 1, Row(gv, "Référence", "AM700"))
        Assert.Equal({"Etes.vous sur de supprimez cet article"}, StandIn.Messages(Sub() f.Button1.PerformClick()))
        Assert.Equal("4 77.600 92.344", Totals(f))
        Assert.Equal("FG520 4 DOS-2026-02", Grid(gv, "Référence", "Quantité", "Dossier"))
        f.Button2.PerformClick()
        cat.Close()
    End Sub

    <Fact>
    Public Sub ConfirmNumbersTheOrderStoresItsTotalsAndMailsTheTtc()
        Dim cat = Open("C061")
        cat.Button2.PerformClick()
        ' The confirmed order is expected to take the next cmdecli number. other snapshots
        ' cmdeclip under that number, which confirmation must leave unchanged.
        Dim n = CInt(Flat("select max(numf) from cmdecli")) + 1
        Dim other = Flat("select * from cmdeclip where numf=" & n)
        ' The mailbox opens before the click, so it is listening when the program sends the
        ' confirmation.
        Dim mail = Mailbox()
        Assert.Equal({"Etes.vous sur de confirmez cette commande", "Commande Ajouté Avec succé"}, StandIn.Messages(Sub() MyProject.Forms.frmlistcmdcc.Button5.PerformClick()))
        ' The net lines are 60 × 4 less 3% = 232.8 and 200 less 3% = 194, which sum to 426.8. The
        ' discounts 7.2 + 6 = 13.2 make the 440 gross. VAT is 426.8 × 0.19 = 81.092, and 426.8 +
        ' 81.092 = 507.892.
        Assert.Equal("C061 CC 61 DOS-2026-01 426.800 13.200 440.000 81.092 507.892 0000061A/M/000 61 rue du Test, Villeneuve",
                     Flat("select clif, flgf, utlc, achi, htvaf, remise, bashtva, tvaf, ttcf, codtvaf, adrclif from cmdecli where numf=" & n))
        Assert.Equal("1 AM700 60.000 4.000 3.000 232.800 60.000|2 PH710 1.000 200.000 3.000 194.000 1.000",
                     Flat("select inddf, artdf, qtedf, prxhtvdf, remdf, tothtva, qtedl from dcmdecli where numdf=" & n & " order by inddf"))
        ' dernn is expected to hold the new number, and basket header 61 is expected to point to
        ' it with flag CC.
        Assert.Equal(n & " " & n & " CC", Flat("select cmdecli from dernn") & " " & Flat("select numfact, flgtrf from cmdeclipp where numf=61"))
        Assert.Equal(other, Flat("select * from cmdeclip where numf=" & n))
        Assert.True(mail.Wait(10000))
        Assert.Contains("Subject: confirmation.cmde.B2B", mail.Result)
        Assert.Contains("Total TTC: 507.892", mail.Result)
        cat.Close()
    End Sub
End Class
