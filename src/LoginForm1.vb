Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Checks a user name and password against the client table and, on success, opens listartdev for
''' that client. Pressing Enter in usern, or clicking OK, looks up the row whose adm matches the
''' typed name. It copies that row's stored password, libcli and codecli into the pswd, nste and ste
''' boxes, and later password checks read those boxes. On load, the company logo is read from
''' identificationentreprise and shown in peLogo.
''' </summary>
Public Class LoginForm1

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim dtb As New DataTable
        ' Single quotes in the user name are doubled so the text stays a literal inside the SQL
        ' string; only the first returned row is used.
        dtb = selectFunc("client", "select * from client where adm='" & usern.Text.Replace("'", "''") & "'", Cn_DB)
        If dtb.Rows.Count <> 0 Then
            ' The three boxes are cleared first so that a NULL column leaves its box empty instead
            ' of keeping values from an earlier lookup.
            pswd.Text = "" : nste.Text = "" : ste.Text = ""
            If dtb.Rows(0)("pswd") IsNot DBNull.Value Then
                pswd.Text = dtb.Rows(0)("pswd")
            End If
            If dtb.Rows(0)("libcli") IsNot DBNull.Value Then
                nste.Text = dtb.Rows(0)("libcli")
            End If
            If dtb.Rows(0)("codecli") IsNot DBNull.Value Then
                ste.Text = dtb.Rows(0)("codecli")
            End If
        Else
            MsgBox("User Not Valid")
            usern.Focus()
            Return
        End If
        ' An empty password only moves focus and leaves the form open, while a mismatch with the
        ' stored value also shows a message.
        If passwrd.Text = "" Then
            passwrd.Focus()
        ElseIf passwrd.Text <> pswd.Text Then
            MsgBox("Invalid Login")
            passwrd.Focus()
            Return
        Else
            ' On success, the client code goes to both ste and clif of listartdev and into the
            ' shared loginste before this form closes.
            listartdev.ste.Text = ste.Text
            listartdev.clif.Text = ste.Text
            listartdev.nclif.Text = nste.Text
            loginste = ste.Text
            listartdev.Show()
            listartdev.Focus()
            Me.Close()
            Return
        End If

    End Sub

    Private Sub usern_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles usern.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                Dim dtb As New DataTable
                ' This is the same lookup as in OK_Click, but a match only moves focus to the
                ' password box without checking the password.
                dtb = selectFunc("client", "select * from client where adm='" & usern.Text.Replace("'", "''") & "'", Cn_DB)
                If dtb.Rows.Count <> 0 Then
                    pswd.Text = "" : nste.Text = "" : ste.Text = ""
                    If dtb.Rows(0)("pswd") IsNot DBNull.Value Then
                        pswd.Text = dtb.Rows(0)("pswd")
                    End If
                    If dtb.Rows(0)("libcli") IsNot DBNull.Value Then
                        nste.Text = dtb.Rows(0)("libcli")
                    End If
                    If dtb.Rows(0)("codecli") IsNot DBNull.Value Then
                        ste.Text = dtb.Rows(0)("codecli")
                    End If
                    passwrd.Focus()
                Else
                    MsgBox("User Not Valid")
                    usern.Focus()
                    Return
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub passwrd_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles passwrd.KeyUp
        ' Relies on pswd holding the password from an earlier lookup; unlike OK_Click, success
        ' here neither copies the client fields to listartdev nor sets loginste.
        If e.KeyCode = Keys.Enter Then
            If passwrd.Text = "" Then
                passwrd.Focus()
            ElseIf passwrd.Text <> pswd.Text Then
                MsgBox("Invalid Login")
                passwrd.Focus()
                Return
            Else
                listartdev.Show()
                listartdev.Focus()
                Me.Close()
                Return
            End If
        End If
    End Sub

    Private Sub LoginForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Get Company Information Data from database
        Dim dt As New DataTable
        dt = selectFunc("identificationentreprise", "select * from identificationentreprise", Cn_DB)



        If dt.Rows.Count <> 0 Then

            ' The first query only confirms that a logo is present; the bytes are then fetched
            ' again with ExecuteScalar, which returns the logo column of the first row.
            If dt.Rows(0)("logo") IsNot DBNull.Value Then

                If Cn_DB.State = ConnectionState.Closed Then Cn_DB.Open()

                Dim m As New MemoryStream
                If Cn_DB.State = ConnectionState.Closed Then Cn_DB.Open()
                dt = selectFunc("identificationentreprise", "select logo from identificationentreprise", Cn_DB)
                If dt.Rows.Count <> 0 Then
                    If dt.Rows(0)("logo") IsNot DBNull.Value Then
                        Dim comm7 As New SqlCommand("select logo from identificationentreprise", Cn_DB)

                        Dim data As Byte() = DirectCast(comm7.ExecuteScalar(), Byte())
                        ' An empty byte array leaves peLogo unchanged; otherwise the bytes are
                        ' written to the memory stream and decoded as a Bitmap.
                        If data.Length <> 0 Then
                            m.Write(data, 0, data.Length)
                            Dim bm As New Bitmap(m)

                            Me.Invoke(Sub() peLogo.Image = bm)
                            ' The decoded image is also stored in the shared CompanyLogo.
                            CompanyLogo = peLogo.Image
                        End If
                    Else
                        peLogo.Image = Nothing
                    End If

                End If
            End If

        End If

    End Sub

    Private Sub passwrd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles passwrd.TextChanged

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        Dim dt, dtb As New DataTable
        Dim pswds, pswd2 As String

    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub PasswordLabel_Click(sender As Object, e As EventArgs) Handles PasswordLabel.Click

    End Sub
End Class
