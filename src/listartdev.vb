' Holds two DataTables and two strings; the constructor runs InitializeComponent to build the
' designed components.
Imports System.Data.SqlClient
Partial Public Class listartdev

    Dim dtfournisseur As New DataTable
    Dim dtfournisseur1 As New DataTable
    Dim base1 As String
    Dim basei As String

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
