Imports WindowsApplication1.My

Public Class LoginTests
    Public Sub New()
        StandIn.Start()
    End Sub

    <Fact>
    Public Sub LoginRefusesUnknownUserAndWrongPasswordThenOpensTheCatalogue()
        Dim f = MyProject.Forms.LoginForm1
        f.Show()
        Assert.NotNull(f.peLogo.Image)
        f.usern.Text = "nobody"
        Assert.Equal({"User Not Valid"}, StandIn.Messages(Sub() f.OK.PerformClick()))
        f.usern.Text = "client.adm"
        f.passwrd.Text = "wrong"
        Assert.Equal({"Invalid Login"}, StandIn.Messages(Sub() f.OK.PerformClick()))
        f.passwrd.Text = "pswd"
        Assert.Empty(StandIn.Messages(Sub() f.OK.PerformClick()))
        Dim cat = MyProject.Forms.listartdev
        Assert.True(cat.Visible)
        Assert.True(f.IsDisposed)
        Assert.Equal("C001", cat.clif.Text)
        Assert.Equal("C001", loginste)
        Assert.True(cat.gvFournisseur.RowCount > 0)
        cat.Close()
    End Sub
End Class
