' Declares the empty class rap_fterm4, importing DevExpress reporting, data and printing
' namespaces.
Imports DevExpress.XtraReports.UI
Imports DevExpress.Data
Imports System.Drawing.Printing

Public Class rap_fterm4

End Class
