Imports WindowsApplication1.My

Public Class LoginTests
    Public Sub New()
        ' xUnit builds a new instance for each test, so every test calls Start. Only the first
        ' call launches the server; later calls return at once.
        StandIn.Start()
    End Sub

    <Fact>
    Public Sub LoginRefusesUnknownUserAndWrongPasswordThenOpensTheCatalogue()
        Dim f = MyProject.Forms.LoginForm1
        f.Show()
        Assert.NotNull(f.peLogo.Image)
        f.usern.Text = "nobody"
        ' One form instance serves all three attempts. An unknown name gives "User Not Valid", a
        ' known name with a bad password gives "Invalid Login", and the right pair shows no
        ' message box.
        Assert.Equal({"User Not Valid"}, StandIn.Messages(Sub() f.OK.PerformClick()))
        f.usern.Text = "client.adm"
        f.passwrd.Text = "wrong"
        Assert.Equal({"Invalid Login"}, StandIn.Messages(Sub() f.OK.PerformClick()))
        f.passwrd.Text = "pswd"
        Assert.Empty(StandIn.Messages(Sub() f.OK.PerformClick()))
        Dim cat = MyProject.Forms.listartdev
        Assert.True(cat.Visible)
        ' A successful login is expected to dispose the login form and leave the catalogue open
        ' for the user's client code, which is also kept in loginste.
        Assert.True(f.IsDisposed)
        Assert.Equal("C001", cat.clif.Text)
        Assert.Equal("C001", loginste)
        Assert.True(cat.gvFournisseur.RowCount > 0)
        cat.Close()
    End Sub

    ' A user without a password, looked up after another user, does not log in with the other's password.
    <Fact>
    Public Sub LookupOfAUserWithoutAPasswordForgetsThePreviousUsers()
        selectFunc("t", "insert into client (codecli, libcli, adm) values ('C090', 'Sans Mot De Passe', 'client.sans')", Cn_DB)
        Try
            Dim f = MyProject.Forms.LoginForm1
            f.Show()
            f.usern.Text = "client.adm"
            ' OnKeyUp is Protected on Control, so reflection raises the Enter key-up that makes
            ' the form look up the first user before the second name is typed.
            GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.usern, {New KeyEventArgs(Keys.Enter)})
            f.usern.Text = "client.sans"
            f.passwrd.Text = "pswd"
            Assert.Equal({"Invalid Login"}, StandIn.Messages(Sub() f.OK.PerformClick()))
            f.Close()
        Finally
            ' This runs in Finally, so the inserted client is removed even when an assertion
            ' fails.
            selectFunc("t", "delete from client where codecli='C090'", Cn_DB)
        End Try
    End Sub
End Class
