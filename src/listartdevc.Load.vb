' On load, the form is maximized, GroupBox1 is hidden, and init0 runs before aff1 fills the
' article grid. aff1 opens a connection from the "gestcomar" connection string and calls
' initgrid0. It then passes a frmdf condition to UpdateFunc and reads B2B articles joined with
' their article and family records. Each result row becomes a dtfournisseur row while a wait form
' is shown.
Imports DevExpress.XtraSplashScreen
Imports System
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class listartdevc
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub listartdevc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        GroupBox1.Visible = False

        Dim dt2 As New DataTable()

        init0()

        aff1()
    End Sub

    Sub aff1()
        Dim connection As SqlClient.SqlConnection = Nothing
        Dim dat As SqlClient.SqlDataReader = Nothing
        Try
            Dim connetionString As String
            Dim command As SqlClient.SqlCommand

            connetionString = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString
            connection = New SqlClient.SqlConnection(connetionString)
            connection.Open()
            initgrid0()
            Dim dt As New DataTable

            Dim gvcli As String = "153"
            Dim iwtva1 As String
            ' The second assignment overwrites the first, so iwtva1 is "Non" when it reaches
            ' UpdateFunc.
            iwtva1 = "Oui"
            iwtva1 = "Non"
            Dim iwtva As String = "Oui"


            UpdateFunc("frmdf='" + iwtva1 + "'", "dfactureetrg", "frmdf is null", Cn_DB)
            ' The result columns are: 0 artn, 1 codefour, 2 nomfamille, 3 libf, 4 tva, 5 and 6 the
            ' two prices cast to three decimals, 7 qtes, 8 the image from artimag, 9 a blank, 10
            ' the combined stock, 11 achi and 12 a blank.
            Dim reader As String = "select articlesb2b.artn,articles.codefour,famille.nomfamille,articles.libf,articles.tva,cast (articles.pvhtva as numeric (10,3)),cast (articles.prxs as numeric (10,3)),articles.qtes,img=(SELECT [img] FROM artimag WHERE articlesb2b.[artn] = artimag.[cod]),' ',(articles.stk + articles.stkmag),articlesb2b.achi,' ' FROM articlesb2b inner join articles on (articlesb2b.artn=articles.cod) inner join famille on (articles.fam=famille.codefamille)  order by articlesb2b.artn"
            command = New SqlClient.SqlCommand(reader, connection)
            command.ExecuteNonQuery()
            dat = command.ExecuteReader
            ' Clearing the table first keeps a repeated call from adding a second copy of every
            ' article.
            dtfournisseur.Rows.Clear()
            SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            Dim max = 0

            While dat.Read
                Dim dr As DataRow
                dr = dtfournisseur.NewRow
                ' The image flag is True only when the image is neither NULL nor empty text.
                If IsDBNull(dat.GetValue(8)) = False Then
                    If dat.GetValue(8).ToString <> "" Then

                        dr(0) = True
                    Else
                        dr(0) = False
                    End If
                Else
                    dr(0) = False
                End If

                ' Reader columns 0 to 7 shift one place right into dr(1) to dr(8), because dr(0)
                ' holds the image flag. Reader column 9 is not copied; column 10, the stock sum, gives
                ' the availability below.
                dr(1) = dat.GetValue(0)
                dr(2) = dat.GetValue(1)
                dr(3) = dat.GetValue(2)
                dr(4) = dat.GetValue(3)
                dr(5) = dat.GetValue(4)
                dr(6) = dat.GetValue(5)
                dr(7) = dat.GetValue(6)

                dr(8) = dat.GetValue(7)

                ' A NULL sum counts as 0. In SQL the sum is NULL if either stock is NULL, and stk
                ' 3 with stkmag -3 gives 0, so both cases show "N.D".
                max = If(IsDBNull(dat.GetValue(10)), 0, dat.GetValue(10))
                If max > 0 Then
                    dr(9) = "Disp"
                Else
                    dr(9) = "N.D"
                End If
                dr(10) = dat.GetValue(11)
                dr(11) = dat.GetValue(12)

                dtfournisseur.Rows.Add(dr)
            End While
            SplashScreenManager.CloseForm(False)
            dat.Close()
            command.Dispose()
        Catch ex As Exception
            ' On error, any open wait form is closed before the message box appears.
            If SplashScreenManager.Default IsNot Nothing Then SplashScreenManager.CloseForm(False)
            MsgBox(Err.Description)
        Finally
            ' Closing here also releases the reader and connection when the read fails partway.
            If dat IsNot Nothing Then dat.Close()
            If connection IsNot Nothing Then connection.Close()
        End Try
    End Sub

End Class
