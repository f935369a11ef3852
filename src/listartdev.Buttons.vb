Imports System
Imports System.Data
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraSplashScreen


Partial Public Class listartdev
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Cancels the current entry. It empties the article fields and the two markers achi and xf,
    ''' and hides the entry group box without writing anything.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        artdf.Text = ""
        libdf.Text = ""
        pvhtva.Text = 0
        pvttc.Text = 0
        tvadf.Text = 0
        qtedf.Text = 0
        achi.Text = ""
        xf.Text = ""
        GroupBox1.Visible = False
    End Sub
    Private Sub TextBox3_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nclif.TextChanged

    End Sub

    ''' <summary>
    ''' Copies the client's code and name into frmlistcmd before showing it, so they are already in
    ''' place when the form appears.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs)
        frmlistcmd.clif.Text = Me.clif.Text
        frmlistcmd.nclif.Text = Me.nclif.Text
        frmlistcmd.Show()
        frmlistcmd.Focus()
    End Sub

    ''' <summary>
    ''' Picks an article from the grid for entry, but only when the double-click happens while the
    ''' first column has focus. The code comes from the first selected row. An article whose stk
    ''' plus stkmag is 0 or less is refused, so stk 3 with stkmag -3 gives 0 and shows the message.
    ''' </summary>
    Private Sub gvgrid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles gvgrid.DoubleClick
        If gvgrid.GetSelectedRows().Length = 0 Then Exit Sub
        Dim dtarticle As DataTable
        Dim t13, t14, t As String
        Dim tq, tq1 As Double
        If gvgrid.FocusedColumn.AbsoluteIndex = 0 Then
            dtarticle = New DataTable
            t13 = "02"
            t14 = "0202"
            tq = 0
            t = ""

            t = gvgrid.GetRowCellValue(gvgrid.GetSelectedRows(0), "Code")
            If t <> "" Then
                dtarticle = selectFunc("articles", "select * from articles where cod='" & t.Replace("'", "''") & "'", Cn_DB)
                If dtarticle.Rows.Count <> 0 Then
                    tq1 = 0
                    tq1 = CDbl(dtarticle.Rows(0)("stk")) + CDbl(dtarticle.Rows(0)("stkmag"))
                    If tq1 <= 0 Then
                        MsgBox("Stock Non Disponible")
                        Exit Sub
                    End If
                    ' qted shows the quantity of this article already on an unbilled order of the
                    ' client, or 0. Unlike the article panel's lookup, this one does not filter on
                    ' utlc, and only the first matching row counts.
                    qted.Text = 0
                    If Not (dtarticle.Rows(0)("cod") Is DBNull.Value) Then
                        artdf.Text = (dtarticle.Rows(0)("cod"))
                    End If
                    If Not (dtarticle.Rows(0)("libf") Is DBNull.Value) Then
                        libdf.Text = (dtarticle.Rows(0)("libf"))
                    End If
                    If Not (dtarticle.Rows(0)("tva") Is DBNull.Value) Then
                        tvadf.Text = (Format(CDbl(dtarticle.Rows(0)("tva")), "0.00"))
                    End If
                    If Not (dtarticle.Rows(0)("pvhtva") Is DBNull.Value) Then
                        pvhtva.Text = (Format(CDbl(dtarticle.Rows(0)("pvhtva")), "0.00"))
                    End If
                    If Not (dtarticle.Rows(0)("pvttc") Is DBNull.Value) Then
                        pvttc.Text = (Format(CDbl(dtarticle.Rows(0)("pvttc")), "0.00"))
                    End If


                    dtarticle = selectFunc("dcmdeclipp", "select dcmdeclipp.artdf,dcmdeclipp.qtedf from dcmdeclipp inner join cmdeclipp on (dcmdeclipp.numdf=cmdeclipp.numf) where  dcmdeclipp.artdf='" & artdf.Text.Replace("'", "''") & "' and cmdeclipp.clif='" & clif.Text.Replace("'", "''") & "' and cmdeclipp.numfact=0", Cn_DB)
                    If dtarticle.Rows.Count <> 0 Then
                        If Not (dtarticle.Rows(0)("qtedf") Is DBNull.Value) Then
                            qted.Text = CDbl(dtarticle.Rows(0)("qtedf"))
                        End If
                    End If
                End If
                ' The group box opens even when the code matched no article row, with the fields
                ' left as they were.
                GroupBox1.Visible = True
                qtedf.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears xf, then opens frmlistcmdcc with the client's code and name copied in first.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs)
        xf.Text = ""
        frmlistcmdcc.clif.Text = Me.clif.Text
        frmlistcmdcc.nclif.Text = Me.nclif.Text
        frmlistcmdcc.Show()
        frmlistcmdcc.Focus()
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub PictureBox1_DoubleClick1(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1.DoubleClick

    End Sub

    ''' <summary>
    ''' Sets frmcnsdev's pgm to "lista" before showing it, then calls afffam on the shown form. Any
    ''' error is reported in a message box.
    ''' </summary>
    Private Sub ifam_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ifam.DoubleClick
        Try
            frmcnsdev.pgm.Text = "lista"
            frmcnsdev.Show()
            frmcnsdev.afffam()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Only Enter and F1 reach the shared code below. Their empty branches fall through to it, and
    ''' every other key leaves at once.
    ''' </summary>
    Private Sub ifam_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ifam.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
            ElseIf e.KeyCode = Keys.F1 Then
            Else
                Exit Sub
            End If
            frmcnsdev.pgm.Text = "lista"
            frmcnsdev.Show()
            frmcnsdev.afffam()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub ifam_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ifam.TextChanged
    End Sub

    Private Sub gcgrid_Click(ByVal sender As Object, ByVal e As EventArgs) Handles gcgrid.Click

    End Sub

    ''' <summary>
    ''' Copies the client's code and name into frmlistcmd, then shows and focuses it.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton1.Click
        frmlistcmd.clif.Text = Me.clif.Text
        frmlistcmd.nclif.Text = Me.nclif.Text
        frmlistcmd.Show()
        frmlistcmd.Focus()
    End Sub


    ''' <summary>
    ''' Splits txtr into up to three space-separated parts shown in lb1, lb2 and lb3, then reloads
    ''' the article table. "ab cd ef" gives "ab", "cd" and "ef". Only one space is consumed between
    ''' parts, so "ab  cd" with two spaces leaves lb2 empty and puts "cd" in lb3. The first
    ''' character always goes to lb1, even when it is a space.
    ''' </summary>
    Private Sub SimpleButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton3.Click
        Try
            Dim dt As DataTable
            xf.Text = "N"

            xf.Text = ""
            Dim tn, n, nn As Double
            Dim l As String
            tn = 0
            l = txtr.Text
            lb1.Text = ""
            lb2.Text = ""
            lb3.Text = ""
            tn = Len(l)
            lb1.Text = Mid(l, 1, 1)
            n = 2
            Do
                If Mid(l, n, 1) = " " Then
                    n = n + 1
                    Exit Do
                Else
                    lb1.Text = lb1.Text & Mid(l, n, 1)
                    n = n + 1
                    If n > tn Then
                        Exit Do
                    End If
                End If
            Loop
            Do
                If Mid(l, n, 1) = " " Then
                    n = n + 1
                    Exit Do
                Else
                    lb2.Text = lb2.Text & Mid(l, n, 1)
                    n = n + 1
                    If n > tn Then
                        Exit Do
                    End If
                End If
            Loop
            Do
                If Mid(l, n, 1) = " " Then
                    Exit Do
                Else
                    lb3.Text = lb3.Text & Mid(l, n, 1)
                    n = n + 1
                    If n > tn Then
                        Exit Do
                    End If
                End If
            Loop
            ' Only articles flagged b2B = "Oui", with a non-zero qtes and whose family is also
            ' flagged "Oui", are listed, ordered by code.
            Dim blb As String
            blb = "Oui"

            SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)

            base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString

            Using cnbase As New SqlClient.SqlConnection(base1)
            cnbase.Open()
            dt = New DataTable
            initgrid()

            ' The result is read by position: 0 is the code, 1 the supplier code, 2 the family, 3
            ' the label, 4 the VAT, 5 and 6 the prices cast to numeric(10,3), and 7 qtes. Position
            ' 8 is the image, 10 is stk + stkmag, and 9, 11 and 12 are blank strings. The image
            ' subquery must return at most one row per article, or SQL Server raises an error that
            ' the Catch reports.
            Dim scmd As String = "select cod,codefour,nfam,libf,tva,cast (pvhtva as numeric (10,3)),cast (prxs as numeric (10,3)),qtes,img=(SELECT [img] FROM artimag WHERE articles.[cod] = artimag.[cod]),' ',(stk + stkmag),' ',' ' FROM articles inner join famille on (articles.fam=famille.codefamille) where  (articles.b2B='" & blb & "') and (articles.qtes <>0) and famille.b2b='" & blb & "' order by cod"
            Using code As New SqlClient.SqlCommand(scmd, cnbase)

            code.ExecuteNonQuery()

            Using adapter As SqlClient.SqlDataReader = code.ExecuteReader

            dtfournisseur.Rows.Clear()

            SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            Dim stkg As Integer = 0
            Do While adapter.Read

                Dim ligne As DataRow = dtfournisseur.NewRow

                ' Grid column 0 is a flag, true only when the article has a non-null, non-empty
                ' image.
                If Not IsDBNull(adapter.GetValue(8)) Then
                    If adapter.GetValue(8).ToString <> "" Then

                        ligne(0) = True
                    Else
                        ligne(0) = False
                    End If
                Else
                    ligne(0) = False
                End If

                ligne(1) = adapter.GetValue(0) 'cod_prod
                ligne(2) = adapter.GetValue(1) 'cod_four
                ligne(3) = adapter.GetValue(2) 'cod_fam
                ligne(4) = adapter.GetValue(3) 'libelle
                ligne(5) = adapter.GetValue(4) 'tva
                ligne(6) = adapter.GetValue(5) 'pvhtva
                ligne(7) = adapter.GetValue(6) 'cout
                ligne(8) = adapter.GetValue(7) 'qte

                ligne(9) = adapter.GetValue(10) ' qte Stock

                ' The stock sum is replaced by a label. CInt rounds to the nearest integer, with
                ' halves going to even, so a stock of 0.4 or 0.5 shows "N.D" while 0.6 shows
                ' "Disp".
                stkg = CInt(adapter.GetValue(10))
                If stkg > 0 Then
                    ligne(9) = "Disp"
                Else
                    ligne(9) = "N.D"
                End If

                ligne(10) = adapter.GetValue(11) 'Prix Unitaire Tarif en devise
                ligne(11) = adapter.GetValue(12) 'code devise

                dtfournisseur.Rows.Add(ligne)


            Loop

            SplashScreenManager.CloseForm(False)

            adapter.Close()
            End Using
            code.Dispose()
            End Using
            End Using

            SplashScreenManager.CloseForm(False)
        Catch ex As Exception
            ' The splash form is closed on failure as well, before the message is shown.
            SplashScreenManager.CloseForm(False)

            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Passes ste and the client's code and name to listartdevc before showing it.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton2.Click
        Try
            listartdevc.ste.Text = Me.ste.Text
            listartdevc.clif.Text = Me.clif.Text
            listartdevc.nclif.Text = Me.nclif.Text
            listartdevc.Show()
            listartdevc.Focus()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub SimpleButton4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton4.Click
        xf.Text = ""
        frmlistcmdC.clif.Text = Me.clif.Text
        frmlistcmdC.nclif.Text = Me.nclif.Text
        frmlistcmdC.Show()
        frmlistcmdC.Focus()
    End Sub
    ''' <summary>
    ''' Toggles the password panel. Opening it sets xf2 to "R", which SimpleButton7 reads to decide
    ''' which form to open once the password is accepted. Closing it clears the typed password and
    ''' returns focus to the article grid.
    ''' </summary>
    Private Sub SimpleButton5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton5.Click
        Try
            If PanelControl3.Visible = True Then
                PanelControl3.Visible = False
                psswdc.Text = ""
                gcFournisseur.Focus()
            Else
                PanelControl3.Visible = True
                xf2.Text = "R"
                psswdc.Focus()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same toggle, but xf2 is set to "E", so an accepted password opens frmechc.
    ''' </summary>
    Private Sub SimpleButton6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton6.Click
        Try
            If PanelControl3.Visible = True Then
                PanelControl3.Visible = False
                psswdc.Text = ""
                gcFournisseur.Focus()
            Else
                PanelControl3.Visible = True
                xf2.Text = "E"
                psswdc.Focus()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Changes the password of the client whose code is in ste, not clif. The old password typed in
    ''' psswdc must equal the stored one, and then psswdcn is written. A client with no stored
    ''' password only gets a prompt, and an unknown code does nothing.
    ''' </summary>
    Sub trtnp()
        Try
            Dim dtcli As New DataTable
            dtcli = selectFunc("client", "select * from client where codecli='" & ste.Text.Replace("'", "''") & "'", Cn_DB)
            If dtcli.Rows.Count <> 0 Then
                Dim cpsswd As String
                cpsswd = ""
                If Not (dtcli.Rows(0)("psswdc") Is DBNull.Value) Then
                    cpsswd = dtcli.Rows(0)("psswdc")
                End If
                If cpsswd = "" Then MsgBox("Saisir un nouveau mot de passe") : psswdc.Focus() : Exit Sub
                If psswdc.Text <> cpsswd Then MsgBox("Ancien Mot De Passe Non valide") : psswdc.Focus() : Exit Sub
                UpdateFunc("psswdc='" & psswdcn.Text.Replace("'", "''") & "'", "client", "codecli='" & ste.Text.Replace("'", "''") & "'", Cn_DB)
                psswdc.Text = ""
                psswdcn.Text = ""
                psswdc.Focus()
                Exit Sub
            Else
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Accepts the password panel. A filled psswdcn means a password change, which trtnp handles.
    ''' Otherwise psswdc must match the stored password of client ste, and a client with none stored
    ''' gets a prompt instead.
    ''' </summary>
    Private Sub SimpleButton7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton7.Click
        If psswdc.Text = "" Then psswdc.Focus() : Exit Sub
        If psswdcn.Text <> "" Then
            trtnp()
            Exit Sub
        Else
            Dim dtcli As New DataTable
            dtcli = selectFunc("client", "select * from client where codecli='" & ste.Text.Replace("'", "''") & "'", Cn_DB)
            If dtcli.Rows.Count <> 0 Then
                Dim cpsswd As String
                cpsswd = ""
                If Not (dtcli.Rows(0)("psswdc") Is DBNull.Value) Then
                    cpsswd = dtcli.Rows(0)("psswdc")
                End If
                If cpsswd = "" Then MsgBox("Saisir un nouveau mot de passe") : psswdc.Focus() : Exit Sub
                If psswdc.Text <> cpsswd Then MsgBox("Mot de passe non valide") : psswdc.Text = "" : psswdc.Focus() : Exit Sub
                ' This update writes back the same password that just matched, so the stored value
                ' does not change.
                UpdateFunc("psswdc='" & psswdc.Text.Replace("'", "''") & "'", "client", "codecli='" & ste.Text.Replace("'", "''") & "'", Cn_DB)
                ' xf2, set when the panel opened, chooses the target form: "R" opens relclidev,
                ' "E" opens frmechc, and any other value stops here. Both forms receive clif and
                ' nclif in both of their client fields. When present, they also get the date range
                ' dtdent and dtfent from the first identificationentreprise row. aff1 runs after
                ' Show.
                If xf2.Text = "R" Then
                    PanelControl3.Visible = False
                    Dim nmt As Double = 0
                    Dim pdct As Double = 0
                    relclidev.clif.Text = Me.clif.Text
                    relclidev.nclif.Text = Me.nclif.Text
                    relclidev.clid.Text = Me.clif.Text
                    relclidev.nclid.Text = Me.nclif.Text
                    dtcli = selectFunc("identificationentreprise", "select * from identificationentreprise", Cn_DB)
                    If dtcli.Rows.Count <> 0 Then
                        If Not (dtcli.Rows(0)("dtdent") Is DBNull.Value) Then
                            relclidev.dtd.Text = dtcli.Rows(0)("dtdent")
                        End If
                        If Not (dtcli.Rows(0)("dtfent") Is DBNull.Value) Then
                            relclidev.dtf.Text = dtcli.Rows(0)("dtfent")
                        End If
                    End If
                    psswdc.Text = ""
                    psswdcn.Text = ""
                    relclidev.Show()
                    relclidev.Focus()
                    relclidev.aff1()
                    Exit Sub
                ElseIf xf2.Text = "E" Then
                    PanelControl3.Visible = False
                    Dim nmt As Double = 0
                    Dim pdct As Double = 0
                    frmechc.clif.Text = Me.clif.Text
                    frmechc.nclif.Text = Me.nclif.Text
                    frmechc.clid.Text = Me.clif.Text
                    frmechc.nclid.Text = Me.nclif.Text

                    dtcli = selectFunc("identificationentreprise", "select * from identificationentreprise", Cn_DB)
                    If dtcli.Rows.Count <> 0 Then
                        If Not (dtcli.Rows(0)("dtdent") Is DBNull.Value) Then
                            frmechc.dtd.Text = dtcli.Rows(0)("dtdent")
                        End If
                        If Not (dtcli.Rows(0)("dtfent") Is DBNull.Value) Then
                            frmechc.dtf.Text = dtcli.Rows(0)("dtfent")
                        End If
                    End If
                    psswdc.Text = ""
                    psswdcn.Text = ""
                    frmechc.Show()
                    frmechc.Focus()
                    frmechc.aff1()
                Else
                    Exit Sub
                End If
            Else
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enter in the password box checks the text against client ste. When no password is stored,
    ''' the typed text becomes the password. When one is stored and differs, a message appears. A
    ''' match does nothing further, and other keys are ignored.
    ''' </summary>
    Private Sub psswdc_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles psswdc.KeyUp
        If e.KeyCode = Keys.Enter Then
            If psswdc.Text = "" Then psswdc.Focus() : Exit Sub
            Dim dtcli As New DataTable
            dtcli = selectFunc("client", "select * from client where codecli='" & ste.Text.Replace("'", "''") & "'", Cn_DB)
            If dtcli.Rows.Count <> 0 Then
                Dim cpsswd As String
                cpsswd = ""
                If Not (dtcli.Rows(0)("psswdc") Is DBNull.Value) Then
                    cpsswd = dtcli.Rows(0)("psswdc")
                End If
                If cpsswd = "" Then UpdateFunc("psswdc='" & psswdc.Text.Replace("'", "''") & "'", "client", "codecli='" & ste.Text.Replace("'", "''") & "'", Cn_DB)
                If cpsswd <> "" Then
                    If psswdc.Text <> cpsswd Then
                        MsgBox("Mot de passe non valide, vérifiez") : psswdc.Focus()
                    Else
                    End If
                Else
                End If
            Else
            End If
        Else
        End If
    End Sub
End Class
