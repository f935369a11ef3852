' Lists the order lines of the client whose code is in the clif box, joining dcmdeclip lines to
' their cmdeclip headers. initgrid rebuilds the shared DataTable and binds it to the grid. The
' load handler and the three option handlers each call it, then run a parameterized query and copy
' reader columns into rows by position. Buttons export the grid to PDF or XLSX on the desktop,
' open a print preview with a drawn header, or close the form. Double-clicking a row looks up its
' fenvoie record, fills frmenv from it and shows that form.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Public Class frmlistcmdC
    ''' <summary>
    ''' Connection string read from the "gestcomar" configuration entry; each loader reads it again
    ''' before connecting.
    ''' </summary>
    Dim base1 As String
    ''' <summary>
    ''' Grid data source shared by every loader; initgrid replaces the instance, so callers must run
    ''' it before adding rows.
    ''' </summary>
    Dim dtfournisseur As New DataTable
    ''' <summary>
    ''' Builds eleven columns whose order matches the SELECT lists, because rows are filled by
    ''' index, not by name. Widths are set for indexes 0 to 9 only, so the blank last column keeps
    ''' its default width.
    ''' </summary>
    Sub initgrid()
        dtfournisseur = New DataTable
        dtfournisseur.Columns.Add("Référence").ReadOnly = True

        dtfournisseur.Columns.Add("Désignation").ReadOnly = True
        dtfournisseur.Columns.Add("Numero").ReadOnly = True
        ' Stored as text because the query already formats the date with SQL Server style 103
        ' (dd/mm/yyyy).
        dtfournisseur.Columns.Add("Date")
        ' Quantity and price are typed Decimal and not read-only, unlike the other data columns,
        ' so the grid lets the user edit them.
        dtfournisseur.Columns.Add("Quantité", GetType(System.Decimal))
        dtfournisseur.Columns.Add("Prix Hors TVA", GetType(System.Decimal))
        dtfournisseur.Columns.Add("Type").ReadOnly = True
        dtfournisseur.Columns.Add("Numéro.Vente").ReadOnly = True
        dtfournisseur.Columns.Add("Controlé").ReadOnly = True
        dtfournisseur.Columns.Add("Chargé").ReadOnly = True
        dtfournisseur.Columns.Add(" ").ReadOnly = True

        gcFournisseur.DataSource = dtfournisseur
        gvFournisseur.Columns(0).Width = 120
        gvFournisseur.Columns(1).Width = 320
        gvFournisseur.Columns(2).Width = 110
        gvFournisseur.Columns(3).Width = 110
        gvFournisseur.Columns(4).Width = 110
        gvFournisseur.Columns(5).Width = 110
        gvFournisseur.Columns(6).Width = 110
        gvFournisseur.Columns(7).Width = 110
        gvFournisseur.Columns(8).Width = 110
        gvFournisseur.Columns(9).Width = 110

    End Sub
    ''' <summary>
    ''' Maximizes the form and loads the lines of the clif client whose header has utlc equal to
    ''' "60", showing a wait form meanwhile.
    ''' </summary>
    Private Sub frmlistcmdC_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' The wait form opened here is closed on both the success path and the Catch path below.
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WindowsApplication1.WaitForm1), True, True, False)
        base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString
        initgrid()
        dtfournisseur.Rows.Clear()
        Dim cn As New SqlClient.SqlConnection(base1)
        Try
            Dim req As String
            Dim cmd As SqlCommand
            Dim dr As SqlDataReader
            cn.Open()
            Dim ut As String
            ut = "60"
            ' Returns eleven columns that line up with the DataTable. Quantity is cast to
            ' numeric(10,0) and price to numeric(10,3), so a price of 12.34567 arrives as 12.346.
            ' The ' ' literal fills the blank last column, and rows come newest first.
            req = "SELECT dcmdeclip.artdf,dcmdeclip.libdf,dcmdeclip.numdf,convert(varchar,dcmdeclip.datdf,103),cast (dcmdeclip.qtedf as numeric (10,0)),cast (dcmdeclip.prxhtvdf as numeric (10,3)),cmdeclip.flgtrf,cmdeclip.numfact,cmdeclip.ctrl,cmdeclip.chrg,' ' from dcmdeclip inner join cmdeclip on (dcmdeclip.numdf=cmdeclip.numf) where (dcmdeclip.clidf=@clif) and (cmdeclip.utlc=@ut) order by datdf desc"
            cmd = New SqlCommand(req, cn)
            ' The client code is taken from the clif text box when the form loads, so it has to be
            ' filled before the form is shown.
            cmd.Parameters.AddWithValue("@clif", clif.Text)
            cmd.Parameters.AddWithValue("@ut", ut)

            cmd.ExecuteNonQuery()
            dr = cmd.ExecuteReader()
            Dim z As DataRow
            dtfournisseur.Rows.Clear()

            While dr.Read
                z = dtfournisseur.NewRow

                ' Reader column i goes into table column i, so adding or reordering a SELECT
                ' column needs the same change in initgrid. NULL values are stored as DBNull.
                z(0) = dr.GetValue(0)

                z(1) = dr.GetValue(1)
                z(2) = dr.GetValue(2)
                z(3) = dr.GetValue(3)
                z(4) = dr.GetValue(4)
                z(5) = dr.GetValue(5)
                z(6) = dr.GetValue(6)
                z(7) = dr.GetValue(7)
                z(8) = dr.GetValue(8)
                z(9) = dr.GetValue(9)
                z(10) = dr.GetValue(10)
                dtfournisseur.Rows.Add(z)

            End While
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            dr.Close()
            cmd.Dispose()
            cn.Close()
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            cn.Close()
            ' Err.Description shows the message of the caught exception through the VB Err object.
            MsgBox(Err.Description)
        End Try
    End Sub


    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Try

            ' Writes the grid as shown on screen to a fixed file name on the desktop, so every
            ' export targets the same path.
            gcFournisseur.ExportToPdf(My.Computer.FileSystem.SpecialDirectories.Desktop & "\cmde.pdf")

            ' On Yes, Process.Start opens the exported file with the shell's default application
            ' for its extension.
            If MsgBox("Voules.vous ouvrir le fichiez", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = vbYes Then
                System.Diagnostics.Process.Start(My.Computer.FileSystem.SpecialDirectories.Desktop & "\cmde.pdf")
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Try
            ' Same flow as the PDF export, using the Excel XLSX format and a fixed file name.
            gcFournisseur.ExportToXlsx(My.Computer.FileSystem.SpecialDirectories.Desktop & "\cmde.xlsx")
            If MsgBox("Voules.vous ouvrir le fichiez", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = vbYes Then
                System.Diagnostics.Process.Start(My.Computer.FileSystem.SpecialDirectories.Desktop & "\cmde.xlsx")
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Wraps the grid in a PrintableComponentLink for print preview. The header handler is attached
    ''' before CreateDocument because the marginal header is drawn while the document is being
    ''' built. The wait form is closed before the preview window opens.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WindowsApplication1.WaitForm1), True, True, False)
            Dim link As New PrintableComponentLink With {.Component = gcFournisseur}
            AddHandler link.CreateMarginalHeaderArea, AddressOf Link_CreateMarginalHeaderArea
            link.CreateDocument()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm()
            link.ShowPreview()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Message")
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm()
        End Try
    End Sub
    ''' <summary>
    ''' Draws two text bricks in the page header: a 16-point title centred in a 300-wide box at x
    ''' 750, and a 12-point left-aligned subtitle at x 10, y 60.
    ''' </summary>
    Public Sub Link_CreateMarginalHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)

        Dim tb As TextBrick = e.Graph.DrawString("Etat Des Factures", Color.Black, New RectangleF(750, 10, 300, 30), BorderSide.None)
        tb.Font = New Font("Arial", 16)
        tb.StringFormat = New BrickStringFormat(StringAlignment.Center)
        Dim tb1 As TextBrick = e.Graph.DrawString("Commandes en cours", Color.Black, New RectangleF(10, 60, 550, 30), BorderSide.None)
        tb1.Font = New Font("Arial", 12)
        tb1.StringFormat = New BrickStringFormat(StringAlignment.Near)

    End Sub

    ''' <summary>
    ''' Reloads the grid with the client's lines whose header has numfact equal to 0, with no utlc
    ''' filter and no wait form.
    ''' </summary>
    Private Sub opt2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles opt2.CheckedChanged
        Try
            base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString
            initgrid()
            dtfournisseur.Rows.Clear()
            Dim cn As New SqlClient.SqlConnection(base1)
            Dim req As String
            Dim cmd As SqlCommand
            Dim dr As SqlDataReader
            cn.Open()

            ' Only nine columns are selected, so the ' ' literal lands in index 8 (Controlé), and
            ' Chargé and the blank column stay empty.
            req = "SELECT dcmdeclip.artdf,dcmdeclip.libdf,dcmdeclip.numdf,convert(varchar,dcmdeclip.datdf,103),cast (dcmdeclip.qtedf as numeric (10,0)),cast (dcmdeclip.prxhtvdf as numeric (10,3)),cmdeclip.flgtrf,cmdeclip.numfact, ' ' from dcmdeclip inner join cmdeclip on (dcmdeclip.numdf=cmdeclip.numf) where dcmdeclip.clidf=@clif and cmdeclip.numfact=0 order by datdf desc"
            cmd = New SqlCommand(req, cn)
            cmd.Parameters.AddWithValue("@clif", clif.Text)

            cmd.ExecuteNonQuery()
            dr = cmd.ExecuteReader()
            Dim z As DataRow
            dtfournisseur.Rows.Clear()

            While dr.Read
                z = dtfournisseur.NewRow

                z(0) = dr.GetValue(0)

                z(1) = dr.GetValue(1)
                z(2) = dr.GetValue(2)
                z(3) = dr.GetValue(3)
                z(4) = dr.GetValue(4)
                z(5) = dr.GetValue(5)
                z(6) = dr.GetValue(6)
                z(7) = dr.GetValue(7)
                z(8) = dr.GetValue(8)

                dtfournisseur.Rows.Add(z)

            End While
            dr.Close()
            cmd.Dispose()
            cn.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads with the lines whose header has numfact different from 0. A NULL numfact fails both
    ''' this test and opt2's "= 0" test, so such rows appear in neither list.
    ''' </summary>
    Private Sub opt1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles opt1.CheckedChanged
        Try
            base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString
            initgrid()
            dtfournisseur.Rows.Clear()
            Dim cn As New SqlClient.SqlConnection(base1)
            Dim req As String
            Dim cmd As SqlCommand
            Dim dr As SqlDataReader
            cn.Open()

            ' Same nine-column layout as opt2; only the numfact condition differs.
            req = "SELECT dcmdeclip.artdf,dcmdeclip.libdf,dcmdeclip.numdf,convert(varchar,dcmdeclip.datdf,103),cast (dcmdeclip.qtedf as numeric (10,0)),cast (dcmdeclip.prxhtvdf as numeric (10,3)),cmdeclip.flgtrf,cmdeclip.numfact, ' ' from dcmdeclip inner join cmdeclip on (dcmdeclip.numdf=cmdeclip.numf) where dcmdeclip.clidf=@clif and cmdeclip.numfact<>0 order by datdf desc"
            cmd = New SqlCommand(req, cn)
            cmd.Parameters.AddWithValue("@clif", clif.Text)

            cmd.ExecuteNonQuery()
            dr = cmd.ExecuteReader()
            Dim z As DataRow
            dtfournisseur.Rows.Clear()

            While dr.Read
                z = dtfournisseur.NewRow

                z(0) = dr.GetValue(0)

                z(1) = dr.GetValue(1)
                z(2) = dr.GetValue(2)
                z(3) = dr.GetValue(3)
                z(4) = dr.GetValue(4)
                z(5) = dr.GetValue(5)
                z(6) = dr.GetValue(6)
                z(7) = dr.GetValue(7)
                z(8) = dr.GetValue(8)

                dtfournisseur.Rows.Add(z)

            End While
            dr.Close()
            cmd.Dispose()
            cn.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads every line of the client, with no numfact or utlc condition, in the same nine-column
    ''' layout.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Try
            base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString
            initgrid()
            dtfournisseur.Rows.Clear()
            Dim cn As New SqlClient.SqlConnection(base1)
            Dim req As String
            Dim cmd As SqlCommand
            Dim dr As SqlDataReader
            cn.Open()

            req = "SELECT dcmdeclip.artdf,dcmdeclip.libdf,dcmdeclip.numdf,convert(varchar,dcmdeclip.datdf,103),cast (dcmdeclip.qtedf as numeric (10,0)),cast (dcmdeclip.prxhtvdf as numeric (10,3)),cmdeclip.flgtrf,cmdeclip.numfact, ' ' from dcmdeclip inner join cmdeclip on (dcmdeclip.numdf=cmdeclip.numf) where dcmdeclip.clidf=@clif order by datdf desc"
            cmd = New SqlCommand(req, cn)
            cmd.Parameters.AddWithValue("@clif", clif.Text)


            cmd.ExecuteNonQuery()
            dr = cmd.ExecuteReader()
            Dim z As DataRow
            dtfournisseur.Rows.Clear()

            While dr.Read
                z = dtfournisseur.NewRow

                z(0) = dr.GetValue(0)

                z(1) = dr.GetValue(1)
                z(2) = dr.GetValue(2)
                z(3) = dr.GetValue(3)
                z(4) = dr.GetValue(4)
                z(5) = dr.GetValue(5)
                z(6) = dr.GetValue(6)
                z(7) = dr.GetValue(7)
                z(8) = dr.GetValue(8)
                dtfournisseur.Rows.Add(z)

            End While
            dr.Close()
            cmd.Dispose()
            cn.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form. The exports and the preview have no state that needs saving first.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads Type and Numéro.Vente from the first selected row, finds the matching fenvoie record
    ''' in series "A", and copies its fields into frmenv. If no row is selected, indexing
    ''' GetSelectedRows fails, and the empty Catch ends the handler without a message.
    ''' </summary>
    Private Sub gvFournisseur_DoubleClick(sender As Object, e As System.EventArgs) Handles gvFournisseur.DoubleClick

        Try
            Dim num As String
            Dim Type As String
            num = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows()(0), "Numéro.Vente")
            Type = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows()(0), "Type")
            Dim serie As String
            Dim dtcmde As New DataTable
            Dim fl As String
            serie = "A"


            'facture
            fl = "Non Encore Chargé"
            ' num and Type are placed inside the SQL text with every single quote doubled, so a
            ' value O'B becomes O''B inside the literal. serie is the constant "A".
            dtcmde = selectFunc("fenvoie", "select * from fenvoie where numf='" & Replace(num, "'", "''") & "' and ser='" & serie & "' and flg='" & Replace(Type, "'", "''") & "'", Cn_DB)

            ' No matching record shows a message and leaves before frmenv is touched.
            If dtcmde.Rows.Count = 0 Then MsgBox("Vente Non Encore CHargé") : Exit Sub

            If dtcmde.Rows.Count <> 0 Then
                ' Each field is copied only when it is not DBNull. A NULL field leaves the
                ' matching frmenv box with whatever text it already held.
                If Not dtcmde.Rows(0)("num") Is DBNull.Value Then frmenv.num.Text = dtcmde.Rows(0)("num")
                If Not dtcmde.Rows(0)("dat") Is DBNull.Value Then frmenv.dat.Text = dtcmde.Rows(0)("dat")
                If Not dtcmde.Rows(0)("clif") Is DBNull.Value Then frmenv.clif.Text = dtcmde.Rows(0)("clif")
                If Not dtcmde.Rows(0)("nclif") Is DBNull.Value Then frmenv.nclif.Text = dtcmde.Rows(0)("nclif")
                If Not dtcmde.Rows(0)("adrf") Is DBNull.Value Then frmenv.adrf.Text = dtcmde.Rows(0)("adrf")
                If Not dtcmde.Rows(0)("telf") Is DBNull.Value Then frmenv.telf.Text = dtcmde.Rows(0)("telf")
                If Not dtcmde.Rows(0)("quitf") Is DBNull.Value Then frmenv.quitf.Text = dtcmde.Rows(0)("quitf")
                If Not dtcmde.Rows(0)("voif") Is DBNull.Value Then frmenv.voif.Text = dtcmde.Rows(0)("voif")

            End If

            ' Show followed by Focus brings frmenv to the front even when it is already open.
            frmenv.Show()
            frmenv.Focus()
            'facture
        Catch ex As Exception

        End Try
    End Sub
End Class
