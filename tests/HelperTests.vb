Imports WindowsApplication1.My

' Module helpers that nothing in the program calls yet: connect_db and Fonction.imprimer.
Public Class HelperTests
    Public Sub New()
        StandIn.Start()
    End Sub

    <Fact>
    Public Sub ConnectDbOpensBothCatalogs()
        ' connect_db is expected to return True and leave both Cn_DB and Cn_DBi open against the
        ' catalogs that StandIn pointed the config at.
        Assert.True(connect_db())
        Assert.Equal(ConnectionState.Open, Cn_DB.State)
        Assert.Equal(ConnectionState.Open, Cn_DBi.State)
    End Sub

    <Fact>
    Public Sub ImprimerShowsTheGridRowsInForm6()
        Dim grid As New DevExpress.XtraGrid.GridControl
        grid.DataSource = selectFunc("famille", "select codefamille, nomfamille from famille", Cn_DB)
        Dim shown = -1
        ' imprimer does not return while Form6 is open. This timer ticks on the same UI message
        ' loop, so it can read the row count and close the form. If no Form6 ever appears, shown
        ' stays -1.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.OfType(Of Form6)().ToList()
                                   shown = f.GridControl1.MainView.RowCount
                                   f.Close()
                               Next
                           End Sub
        t.Start()
        imprimer(grid, "Familles")
        t.Dispose()
        Assert.Equal(CType(grid.DataSource, DataTable).Rows.Count, shown)
        Assert.True(shown > 0)
    End Sub
End Class
