' On load, maximizes the form and fills a grid with dcmdeclipp lines for the client code typed in
' ste whose cmdeclipp header has numfact 0. aff1 rebuilds the bound table through initgrid, opens
' the gestcomar connection string from the config file, and copies each reader row into the table
' by column position.
Imports System.Data.SqlClient
Public Class frmcns
    ''' <summary>
    ''' Bound to gcFournisseur; initgrid replaces it, so each aff1 call starts from an empty table.
    ''' </summary>
    Dim dtfournisseur As New DataTable
    Dim base1 As String
    Private Sub frmcns_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
        aff1()

    End Sub
    ''' <summary>
    ''' Widths are set by position after binding, so they depend on the column order added below.
    ''' </summary>
    Sub initgrid()
        dtfournisseur = New DataTable
        dtfournisseur.Columns.Add("Date").ReadOnly = True
        dtfournisseur.Columns.Add("Numéro").ReadOnly = True
        dtfournisseur.Columns.Add("Code").ReadOnly = True
        dtfournisseur.Columns.Add("Désignation").ReadOnly = True
        dtfournisseur.Columns.Add("Quantité", GetType(Decimal)).ReadOnly = True
        ' This blank-named column gets no width here, and aff1 never fills it, so it stays empty
        ' in every row.
        dtfournisseur.Columns.Add("   ").ReadOnly = True
        gcFournisseur.DataSource = dtfournisseur
        gvFournisseur.Columns(0).Width = 100
        gvFournisseur.Columns(1).Width = 110
        gvFournisseur.Columns(2).Width = 120
        gvFournisseur.Columns(3).Width = 300
        gvFournisseur.Columns(4).Width = 110
    End Sub
    Sub aff1()
        Dim cnnse As SqlConnection = Nothing
        Try
            initgrid()

            base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString
            cnnse = New SqlConnection(base1)
            cnnse.Open()
            initgrid()
            Dim dt As New DataTable
            Dim sel As String
            ' The five selected columns must stay in this order, since they map by index onto
            ' table columns 0 to 4.
            sel = "SELECT dcmdeclipp.datdf,dcmdeclipp.numdf,dcmdeclipp.artdf,dcmdeclipp.libdf,dcmdeclipp.qtedf from dcmdeclipp inner join cmdeclipp on (dcmdeclipp.numdf=cmdeclipp.numf) where dcmdeclipp.clidf=@clidf and cmdeclipp.numfact=0"
            Dim cmdsel As New SqlCommand(sel, cnnse)
            cmdsel.Parameters.AddWithValue("@clidf", ste.Text)
            cmdsel.ExecuteNonQuery()
            Dim dr As SqlDataReader
            dr = cmdsel.ExecuteReader
            dtfournisseur.Rows.Clear()
            Dim i As Integer = 0
            While dr.Read
                Dim dtro As DataRow
                dtro = dtfournisseur.NewRow()
                dtro(0) = dr.GetValue(0)
                dtro(1) = dr.GetValue(1)
                dtro(2) = dr.GetValue(2)
                dtro(3) = dr.GetValue(3)
                dtro(4) = dr.GetValue(4)
                dtfournisseur.Rows.Add(dtro)
            End While
            dr.Close()
            cmdsel.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            ' The connection is released whether or not the query succeeded.
            If cnnse IsNot Nothing Then cnnse.Dispose()
        End Try
    End Sub
End Class
