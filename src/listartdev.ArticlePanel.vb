' Double-clicking a grid row fills the editors with that article's details, then with any quantity
' and date from an open client order, falling back to the newest order date. Double-clicking the
' picture box loads the article's stored image and shows it in a modal viewer. The image handler
' reads the code from artdf, which the grid handler fills.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports
Imports System.Data.SqlClient

Partial Public Class listartdev
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Only the first selected row's Code is used. Editors whose database value is null keep their
    ''' previous text, while ddat and qted are reset before the order lookup.
    ''' </summary>
    Private Sub gvFournisseur_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvFournisseur.DoubleClick
        Dim cod_asu As String
        Dim dt As New DataTable
        Dim jr, anne, mois As String
        Dim MyDate As DateTime
        Dim clas1, clas2 As String
        Dim utlc As String
        clas1 = "02"
        clas2 = "0202"


        If gvFournisseur.GetSelectedRows().Length = 0 Then Exit Sub
        cod_asu = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows(0), "Code")

        ' An empty code skips everything, including showing GroupBox1.
        If cod_asu <> "" Then
            'Si le champ est non vide


            dt = selectFunc("articles", "select * from articles where cod='" & Replace(cod_asu, "'", "''") & "'", Cn_DB)

            If dt.Rows.Count <> 0 Then
                If dt.Rows(0)("cod") IsNot DBNull.Value Then
                    artdf.Text = dt.Rows(0)("cod")
                End If
                If dt.Rows(0)("libf") IsNot DBNull.Value Then
                    libdf.Text = dt.Rows(0)("libf")
                End If
                If dt.Rows(0)("tva") IsNot DBNull.Value Then
                    tvadf.Text = Format(CDbl(dt.Rows(0)("tva")), "0.00")
                End If
                If dt.Rows(0)("pvhtva") IsNot DBNull.Value Then
                    pvhtva.Text = Format(CDbl(dt.Rows(0)("pvhtva")), "0.00")
                End If
                If dt.Rows(0)("pvttc") IsNot DBNull.Value Then
                    pvttc.Text = Format(CDbl(dt.Rows(0)("pvttc")), "0.00")
                End If


                utlc = "60"

                utlc = "60"
                ddat.Text = ""
                qted.Text = 0
                ' Finds this article on a client order for the client in clif with numfact 0 and
                ' utlc 60; single quotes are doubled so values stay inside the SQL literals. Only
                ' the first returned row is used.
                dt = selectFunc("dcmdeclipp", "select dcmdeclipp.artdf,dcmdeclipp.datdf,dcmdeclipp.qtedf from dcmdeclipp inner join cmdeclipp on (dcmdeclipp.numdf=cmdeclipp.numf) where  dcmdeclipp.artdf='" & Replace(artdf.Text, "'", "''") & "' and cmdeclipp.clif='" & Replace(clif.Text, "'", "''") & "' and cmdeclipp.numfact=0 and cmdeclipp.utlc='" & utlc & "'", Cn_DB)
                If dt.Rows.Count <> 0 Then
                    If dt.Rows(0)("qtedf") IsNot DBNull.Value Then
                        qted.Text = CDbl(dt.Rows(0)("qtedf"))
                    End If
                    If dt.Rows(0)("datdf") IsNot DBNull.Value Then
                        ddat.Text = dt.Rows(0)("datdf")
                    End If

                End If

            End If
            GroupBox1.Visible = True
            ' With no pending line, the date falls back to the datf of the newest cmdeclipp row,
            ' since the query sorts by date descending.
            If IsDate(ddat.Text) = False Then
                dt = selectFunc("cmdeclipp", "select * from cmdeclipp order by datf desc", Cn_DB)
                If dt.Rows.Count <> 0 Then
                    If dt.Rows(0)("datf") IsNot DBNull.Value Then
                        ddat.Text = dt.Rows(0)("datf")
                    End If
                End If
            End If
            anne = Year(CDate(ddat.Text))
            mois = Month(CDate(ddat.Text))

            MyDate = CDate(ddat.Text)

            ' Here mm means minutes, but only the first two characters (the day) are kept, and the
            ' month comes from mois; day 5 and month 3 give 05/03/ followed by the year.
            jr = MyDate.ToString("dd/mm/yyyy")
            jr = Mid(jr, 1, 2)
            ddat.Text = Format(CDbl(jr), "00") & "/" & Format(CDbl(mois), "00") & "/" & anne
            qtedf.Focus()
        End If

    End Sub

    Private Sub PictureBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick
        ' Failing steps are skipped: with no picture row MyImg is Nothing, so the Write fails and
        ' the stream stays empty.
        On Error Resume Next
        If artdf.Text = "" Then Exit Sub

        basei = ConfigurationManager.ConnectionStrings("gestcomimag").ConnectionString

        Dim a As Bitmap
        Dim StrImage = New IO.MemoryStream
        Dim Cnx As SqlConnection
        Dim CssCommand As SqlCommand
        Dim img As frmViewImg
        Dim MyImg As Byte()
        Cnx = New SqlConnection(basei)
        If Cnx.State = ConnectionState.Closed Then
            Cnx.Open()
        End If
        ' The code is passed as a parameter, not concatenated into the SQL.
        CssCommand = New SqlCommand("select pic from artimag where cod=@cod", Cnx)
        CssCommand.Parameters.AddWithValue("@cod", artdf.Text)
        MyImg = CssCommand.ExecuteScalar
        CssCommand.Dispose()
        Cnx.Close()
        StrImage.Write(MyImg, 0, MyImg.Length)
        ' No picture leaves the stream empty: no bitmap, as on .NET (Mono's Bitmap does not refuse it).
        If StrImage.Length > 0 Then a = New Bitmap(StrImage)
        ' The viewer is modal, so the handler returns only when it closes; with no picture it gets
        ' Nothing.
        img = New frmViewImg()
        img.image = a
        img.ShowDialog()

    End Sub

    Private Sub gcFournisseur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcFournisseur.Click

    End Sub
End Class
