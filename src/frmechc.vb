Partial Public Class frmechc
    ''' <summary>
    ''' Public, so other code can read or assign this table directly.
    ''' </summary>
    Public dtFournisseur As DataTable
    Private utl, nutl, exo As String
    Private modfct, supfct, vldfct, datjrn, prxfct, remfct, ancfct, ctrlach, ven, devbl, benfct, preimp, exocli, flgl, flga, remcaf, blc, sld1, fl1, telcli, teststk, er, remise2, nbrf, paccli, sldf1 As String
    Private lb1, lb2, lb3 As String
    Private mod1 As String

    ''' <summary>
    ''' The debugger treats this constructor as non-user code and steps over it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
