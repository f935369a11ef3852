Imports System.Globalization
Imports System.Threading

Public Class AmountInWordsTests
    ' chiffrelettre lies in Module1, whose connections read the settings once: the stand-in comes first.
    Public Sub New()
        StandIn.Start()
    End Sub

    ' The program runs chiffrelettre after listartdev's Load has set the decimal separator to ".".
    Private Shared Function Words(ByVal amount As String) As String
        Dim ci As New CultureInfo("fr-FR")
        ci.NumberFormat.NumberDecimalSeparator = "."
        ci.NumberFormat.NumberGroupSeparator = " "
        Thread.CurrentThread.CurrentCulture = ci
        Dim r = chiffrelettre(amount, "DT")
        Assert.Equal(r, wa(3))
        Return System.Text.RegularExpressions.Regex.Replace(CStr(r), "\s+", " ").Trim()
    End Function

    <Theory>
    <InlineData("1", "UN DINARS")>
    <InlineData("71", "SOIXANTE-ONZE DINARS")>
    <InlineData("99", "QUATRE-VINGT-DIX-NEUF DINARS")>
    <InlineData("2345.5", "DEUX MILLES TROIS CENTS QUARANTE-CINQ DINARS CINQ CENTS MILLIMES")>
    <InlineData("1234567.089", "UN MILLIONS DEUX CENTS TRENTE-QUATRE MILLES CINQ CENTS SOIXANTE-SEPT DINARS QUATRE-VINGT-NEUF MILLIMES")>
    Public Sub AmountInWords(ByVal amount As String, ByVal expected As String)
        Assert.Equal(expected, Words(amount))
    End Sub
End Class
