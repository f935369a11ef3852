Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI

Imports System
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Net
Imports System.Net.Mail

''' <summary>
''' Holds program-wide helpers built around three shared SQL Server connections, each created from a
''' named connection string in the configuration file. connect_db opens two of these connections.
''' selectFunc, InsertFunc, UpdateFunc and DeleteFunc each take a connection and run SQL text
''' assembled by plain string concatenation through a SqlDataAdapter. chiffrelettre spells an amount
''' in upper-case French words as millions, thousands, dinars and millimes, and also leaves the
''' result in the shared wa array. sendMail1 sends a message over SMTP using AppSettings values. The
''' connection, data and mail routines show failures in a message box instead of throwing, while
''' chiffrelettre silently returns Nothing on error.
''' </summary>
Module Module1
    ''' <summary>
    ''' Shared by every caller for the whole run and created when the module initialises. The name
    ''' gestcomar must exist under connectionStrings, otherwise reading its ConnectionString throws
    ''' during initialisation.
    ''' </summary>
    Public Cn_DB As New SqlConnection(ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString)
    ''' <summary>
    ''' Second shared connection; connect_db opens it together with Cn_DB.
    ''' </summary>
    Public Cn_DBi As New SqlConnection(ConfigurationManager.ConnectionStrings("gestcomimag").ConnectionString)
    ''' <summary>
    ''' connect_db leaves this connection closed. When it is passed to the helpers below,
    ''' SqlDataAdapter.Fill opens it for the one command and closes it again.
    ''' </summary>
    Public cn_db3 As New SqlConnection(ConfigurationManager.ConnectionStrings("gestcomtrvar").ConnectionString)
    Public utl = "96"
    Public CompanyLogo As Image = Nothing
    Public motcle As String = "azertyuiop1234567890qsdfghjklmwxcvbn.,"
    Public loginste As String = ""
    ''' <summary>
    ''' Makes sure both Cn_DB and Cn_DBi are open, and reports success as a Boolean instead of an
    ''' exception.
    ''' </summary>
    Public Function connect_db() As Boolean
        Try
            ' Only a Closed connection is opened; a connection in any other state is left as it
            ' is. Calling this again after a success therefore does nothing more.
            If Cn_DB.State = ConnectionState.Closed Then Cn_DB.Open()
            ' If Cn_DB fails to open, execution jumps to the Catch block before this line, so
            ' Cn_DBi keeps whatever state it had.
            If Cn_DBi.State = ConnectionState.Closed Then Cn_DBi.Open()

            ' Reached only when neither Open call threw, which means both connections are now
            ' usable.
            Return True
        Catch ex As Exception
            ' The error is shown to the user and turned into False; the exception never reaches
            ' the caller.
            MessageBox.Show(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Shared array of 41 untyped slots, indices 0 to 40. In this module only chiffrelettre writes
    ''' to it, storing its result in index 3.
    ''' </summary>
    Public wa(40)
    ''' <summary>
    ''' Returns the amount in totc written out in upper-case French words, split into four
    ''' three-digit groups: millions, thousands, dinars and millimes (thousandths). The txt argument
    ''' is passed by value and overwritten at once, so the caller's value is ignored and never
    ''' changed. Each group is spelt in the same way: a hundreds word from its first digit, then a
    ''' word for its last two digits taken from a fixed list of pairs, then a unit suffix if the
    ''' group produced any text.
    ''' </summary>
    Function chiffrelettre(totc As String, txt As String)
        ' Any runtime error, for example CDbl failing on non-numeric text, jumps to L0. The
        ' function then returns Nothing and leaves wa(3) unchanged.
        On Error GoTo L0
        ' Slots 1 to 13 hold the characters of the formatted amount. Slot 0 is never used, and
        ' slot 10 receives the decimal separator, which no group reads.
        Dim t(13)
        Dim txt1 As String
        Dim txt2 As String
        Dim txt3 As String

        txt1 = ""
        txt2 = ""
        txt3 = ""
        ' Pads to nine integer digits and rounds to three decimals, giving a 13-character string
        ' with fixed positions; for example, 1234.5678 becomes 000001234.568. The amount must be
        ' non-negative and below 1,000,000,000, because a minus sign or a tenth integer digit
        ' lengthens the string and shifts every position read below.
        totc = Format(CDbl(totc), "000000000.000")

        ' Positions 1-3 are the millions group, 4-6 the thousands, 7-9 the dinars and 11-13 the
        ' millimes. Each slot holds a one-character string.
        t(1) = Left(totc, 1)
        t(2) = Mid(totc, 2, 1)
        t(3) = Mid(totc, 3, 1)
        t(4) = Mid(totc, 4, 1)
        t(5) = Mid(totc, 5, 1)
        t(6) = Mid(totc, 6, 1)
        t(7) = Mid(totc, 7, 1)
        t(8) = Mid(totc, 8, 1)
        t(9) = Mid(totc, 9, 1)
        t(10) = Mid(totc, 10, 1)
        t(11) = Mid(totc, 11, 1)
        t(12) = Mid(totc, 12, 1)
        t(13) = Mid(totc, 13, 1)
        ' Clears the caller's value before the millions text is built here; txt1, txt2 and txt3
        ' hold the other three groups until they are joined at the end.
        txt = ""

        'Chiffre lettre pour les Millions
        If t(1) = 9 Then txt = "NEUF CENTS"
        ' Each digit string is compared with a number through late-bound conversion. A hundreds
        ' digit of 1 gives CENT without a count, and 0 sets nothing, so the group text may start
        ' empty.
        If t(1) = 8 Then txt = "HUIT CENTS"
        If t(1) = 7 Then txt = "SEPT CENTS"
        If t(1) = 6 Then txt = "SIX CENTS"
        If t(1) = 5 Then txt = "CINQ CENTS"
        If t(1) = 4 Then txt = "QUATRE CENTS"
        If t(1) = 3 Then txt = "TROIS CENTS"
        If t(1) = 2 Then txt = "DEUX CENTS"
        If t(1) = 1 Then txt = "CENT"

        ' At most one of the following 99 pairs can match the last two digits, and each one
        ' appends its word with a leading space. The pair 00 has no entry, so 500 yields CINQ
        ' CENTS alone and 000 leaves the group empty. The numbers 70-79 and 90-99 are built from
        ' SOIXANTE and QUATRE-VINGT plus the words for 10-19.
        If t(2) = 9 And t(3) = 9 Then txt = txt & " QUATRE-VINGT-DIX-NEUF"
        If t(2) = 9 And t(3) = 8 Then txt = txt & " QUATRE-VINGT-DIX-HUIT"
        If t(2) = 9 And t(3) = 7 Then txt = txt & " QUATRE-VINGT-DIX-SEPT"
        If t(2) = 9 And t(3) = 6 Then txt = txt & " QUATRE-VINGT-SEIZE"
        If t(2) = 9 And t(3) = 5 Then txt = txt & " QUATRE-VINGT-QUINZE"
        If t(2) = 9 And t(3) = 4 Then txt = txt & " QUATRE-VINGT-QUATORZE"
        If t(2) = 9 And t(3) = 3 Then txt = txt & " QUATRE-VINGT-TREIZE"
        If t(2) = 9 And t(3) = 2 Then txt = txt & " QUATRE-VINGT-DOUZE"
        If t(2) = 9 And t(3) = 1 Then txt = txt & " QUATRE-VINGT-ONZE"
        If t(2) = 9 And t(3) = 0 Then txt = txt & " QUATRE-VINGT-DIX"
        If t(2) = 8 And t(3) = 9 Then txt = txt & " QUATRE-VINGT-NEUF"
        If t(2) = 8 And t(3) = 8 Then txt = txt & " QUATRE-VINGT-HUIT"
        If t(2) = 8 And t(3) = 7 Then txt = txt & " QUATRE-VINGT-SEPT"
        If t(2) = 8 And t(3) = 6 Then txt = txt & " QUATRE-VINGT-SIX"
        If t(2) = 8 And t(3) = 5 Then txt = txt & " QUATRE-VINGT-CINQ"
        If t(2) = 8 And t(3) = 4 Then txt = txt & " QUATRE-VINGT-QUATRE"
        If t(2) = 8 And t(3) = 3 Then txt = txt & " QUATRE-VINGT-TROIS"
        If t(2) = 8 And t(3) = 2 Then txt = txt & " QUATRE-VINGT-DEUX"
        If t(2) = 8 And t(3) = 1 Then txt = txt & " QUATRE-VINGT-UN"
        If t(2) = 8 And t(3) = 0 Then txt = txt & " QUATRE-VINGT"
        If t(2) = 7 And t(3) = 9 Then txt = txt & " SOIXANTE-DIX-NEUF"
        If t(2) = 7 And t(3) = 8 Then txt = txt & " SOIXANTE-DIX-HUIT"
        If t(2) = 7 And t(3) = 7 Then txt = txt & " SOIXANTE-DIX-SEPT"
        If t(2) = 7 And t(3) = 6 Then txt = txt & " SOIXANTE-SEIZE"
        If t(2) = 7 And t(3) = 5 Then txt = txt & " SOIXANTE-QUINZE"
        If t(2) = 7 And t(3) = 4 Then txt = txt & " SOIXANTE-QUATORZE"
        If t(2) = 7 And t(3) = 3 Then txt = txt & " SOIXANTE-TREIZE"
        If t(2) = 7 And t(3) = 2 Then txt = txt & " SOIXANTE-DOUZE"
        If t(2) = 7 And t(3) = 1 Then txt = txt & " SOIXANTE-ONZE"
        If t(2) = 7 And t(3) = 0 Then txt = txt & " SOIXANTE-DIX"
        If t(2) = 6 And t(3) = 9 Then txt = txt & " SOIXANTE-NEUF"
        If t(2) = 6 And t(3) = 8 Then txt = txt & " SOIXANTE-HUIT"
        If t(2) = 6 And t(3) = 7 Then txt = txt & " SOIXANTE-SEPT"
        If t(2) = 6 And t(3) = 6 Then txt = txt & " SOIXANTE-SIX"
        If t(2) = 6 And t(3) = 5 Then txt = txt & " SOIXANTE-CINQ"
        If t(2) = 6 And t(3) = 4 Then txt = txt & " SOIXANTE-QUATRE"
        If t(2) = 6 And t(3) = 3 Then txt = txt & " SOIXANTE-TROIS"
        If t(2) = 6 And t(3) = 2 Then txt = txt & " SOIXANTE-DEUX"
        If t(2) = 6 And t(3) = 1 Then txt = txt & " SOIXANTE-UN"
        If t(2) = 6 And t(3) = 0 Then txt = txt & " SOIXANTE"
        If t(2) = 5 And t(3) = 9 Then txt = txt & " CINQUANTE-NEUF"
        If t(2) = 5 And t(3) = 8 Then txt = txt & " CINQUANTE-HUIT"
        If t(2) = 5 And t(3) = 7 Then txt = txt & " CINQUANTE-SEPT"
        If t(2) = 5 And t(3) = 6 Then txt = txt & " CINQUANTE-SIX"
        If t(2) = 5 And t(3) = 5 Then txt = txt & " CINQUANTE-CINQ"
        If t(2) = 5 And t(3) = 4 Then txt = txt & " CINQUANTE-QUATRE"
        If t(2) = 5 And t(3) = 3 Then txt = txt & " CINQUANTE-TROIS"
        If t(2) = 5 And t(3) = 2 Then txt = txt & " CINQUANTE-DEUX"
        If t(2) = 5 And t(3) = 1 Then txt = txt & " CINQUANTE-UN"
        If t(2) = 5 And t(3) = 0 Then txt = txt & " CINQUANTE"
        If t(2) = 4 And t(3) = 9 Then txt = txt & " QUARANTE-NEUF"
        If t(2) = 4 And t(3) = 8 Then txt = txt & " QUARANTE-HUIT"
        If t(2) = 4 And t(3) = 7 Then txt = txt & " QUARANTE-SEPT"
        If t(2) = 4 And t(3) = 6 Then txt = txt & " QUARANTE-SIX"
        If t(2) = 4 And t(3) = 5 Then txt = txt & " QUARANTE-CINQ"
        If t(2) = 4 And t(3) = 4 Then txt = txt & " QUARANTE-QUATRE"
        If t(2) = 4 And t(3) = 3 Then txt = txt & " QUARANTE-TROIS"
        If t(2) = 4 And t(3) = 2 Then txt = txt & " QUARANTE-DEUX"
        If t(2) = 4 And t(3) = 1 Then txt = txt & " QUARANTE-UN"
        If t(2) = 4 And t(3) = 0 Then txt = txt & " QUARANTE"
        If t(2) = 3 And t(3) = 9 Then txt = txt & " TRENTE-NEUF"
        If t(2) = 3 And t(3) = 8 Then txt = txt & " TRENTE-HUIT"
        If t(2) = 3 And t(3) = 7 Then txt = txt & " TRENTE-SEPT"
        If t(2) = 3 And t(3) = 6 Then txt = txt & " TRENTE-SIX"
        If t(2) = 3 And t(3) = 5 Then txt = txt & " TRENTE-CINQ"
        If t(2) = 3 And t(3) = 4 Then txt = txt & " TRENTE-QUATRE"
        If t(2) = 3 And t(3) = 3 Then txt = txt & " TRENTE-TROIS"
        If t(2) = 3 And t(3) = 2 Then txt = txt & " TRENTE-DEUX"
        If t(2) = 3 And t(3) = 1 Then txt = txt & " TRENTE-UN"
        If t(2) = 3 And t(3) = 0 Then txt = txt & " TRENTE"
        If t(2) = 2 And t(3) = 9 Then txt = txt & " VINGT-NEUF"
        If t(2) = 2 And t(3) = 8 Then txt = txt & " VINGT-HUIT"
        If t(2) = 2 And t(3) = 7 Then txt = txt & " VINGT-SEPT"
        If t(2) = 2 And t(3) = 6 Then txt = txt & " VINGT-SIX"
        If t(2) = 2 And t(3) = 5 Then txt = txt & " VINGT-CINQ"
        If t(2) = 2 And t(3) = 4 Then txt = txt & " VINGT-QUATRE"
        If t(2) = 2 And t(3) = 3 Then txt = txt & " VINGT-TROIS"
        If t(2) = 2 And t(3) = 2 Then txt = txt & " VINGT-DEUX"
        If t(2) = 2 And t(3) = 1 Then txt = txt & " VINGT-UN"
        If t(2) = 2 And t(3) = 0 Then txt = txt & " VINGT"
        If t(2) = 1 And t(3) = 9 Then txt = txt & " DIX-NEUF"
        If t(2) = 1 And t(3) = 8 Then txt = txt & " DIX-HUIT"
        If t(2) = 1 And t(3) = 7 Then txt = txt & " DIX-SEPT"
        If t(2) = 1 And t(3) = 6 Then txt = txt & " SEIZE"
        If t(2) = 1 And t(3) = 5 Then txt = txt & " QUINZE"
        If t(2) = 1 And t(3) = 4 Then txt = txt & " QUATORZE"
        If t(2) = 1 And t(3) = 3 Then txt = txt & " TREIZE"
        If t(2) = 1 And t(3) = 2 Then txt = txt & " DOUZE"
        If t(2) = 1 And t(3) = 1 Then txt = txt & " ONZE"
        If t(2) = 1 And t(3) = 0 Then txt = txt & " DIX"
        If t(2) = 0 And t(3) = 9 Then txt = txt & " NEUF"
        If t(2) = 0 And t(3) = 8 Then txt = txt & " HUIT"
        If t(2) = 0 And t(3) = 7 Then txt = txt & " SEPT"
        If t(2) = 0 And t(3) = 6 Then txt = txt & " SIX"
        If t(2) = 0 And t(3) = 5 Then txt = txt & " CINQ"
        If t(2) = 0 And t(3) = 4 Then txt = txt & " QUATRE"
        If t(2) = 0 And t(3) = 3 Then txt = txt & " TROIS"
        If t(2) = 0 And t(3) = 2 Then txt = txt & " DEUX"
        If t(2) = 0 And t(3) = 1 Then txt = txt & " UN"
        ' The suffix is added only when the group produced some text, so an amount below one
        ' million gets no MILLIONS word.
        If txt <> "" Then txt = txt & "  MILLIONS"


        'Chiffre lettre pour les Milliers
        txt1 = ""
        ' Thousands group, positions 4 to 6, spelt with the same hundreds words as the millions
        ' group.
        If t(4) = 9 Then txt1 = "NEUF CENTS"
        If t(4) = 8 Then txt1 = "HUIT CENTS"
        If t(4) = 7 Then txt1 = "SEPT CENTS"
        If t(4) = 6 Then txt1 = "SIX CENTS"
        If t(4) = 5 Then txt1 = "CINQ CENTS"
        If t(4) = 4 Then txt1 = "QUATRE CENTS"
        If t(4) = 3 Then txt1 = "TROIS CENTS"
        If t(4) = 2 Then txt1 = "DEUX CENTS"
        If t(4) = 1 Then txt1 = "CENT"

        ' Same two-digit list as for the millions, except for the final 01 entry below.
        If t(5) = 9 And t(6) = 9 Then txt1 = txt1 & " QUATRE-VINGT-DIX-NEUF"
        If t(5) = 9 And t(6) = 8 Then txt1 = txt1 & " QUATRE-VINGT-DIX-HUIT"
        If t(5) = 9 And t(6) = 7 Then txt1 = txt1 & " QUATRE-VINGT-DIX-SEPT"
        If t(5) = 9 And t(6) = 6 Then txt1 = txt1 & " QUATRE-VINGT-SEIZE"
        If t(5) = 9 And t(6) = 5 Then txt1 = txt1 & " QUATRE-VINGT-QUINZE"
        If t(5) = 9 And t(6) = 4 Then txt1 = txt1 & " QUATRE-VINGT-QUATORZE"
        If t(5) = 9 And t(6) = 3 Then txt1 = txt1 & " QUATRE-VINGT-TREIZE"
        If t(5) = 9 And t(6) = 2 Then txt1 = txt1 & " QUATRE-VINGT-DOUZE"
        If t(5) = 9 And t(6) = 1 Then txt1 = txt1 & " QUATRE-VINGT-ONZE"
        If t(5) = 9 And t(6) = 0 Then txt1 = txt1 & " QUATRE-VINGT-DIX"
        If t(5) = 8 And t(6) = 9 Then txt1 = txt1 & " QUATRE-VINGT-NEUF"
        If t(5) = 8 And t(6) = 8 Then txt1 = txt1 & " QUATRE-VINGT-HUIT"
        If t(5) = 8 And t(6) = 7 Then txt1 = txt1 & " QUATRE-VINGT-SEPT"
        If t(5) = 8 And t(6) = 6 Then txt1 = txt1 & " QUATRE-VINGT-SIX"
        If t(5) = 8 And t(6) = 5 Then txt1 = txt1 & " QUATRE-VINGT-CINQ"
        If t(5) = 8 And t(6) = 4 Then txt1 = txt1 & " QUATRE-VINGT-QUATRE"
        If t(5) = 8 And t(6) = 3 Then txt1 = txt1 & " QUATRE-VINGT-TROIS"
        If t(5) = 8 And t(6) = 2 Then txt1 = txt1 & " QUATRE-VINGT-DEUX"
        If t(5) = 8 And t(6) = 1 Then txt1 = txt1 & " QUATRE-VINGT-UN"
        If t(5) = 8 And t(6) = 0 Then txt1 = txt1 & " QUATRE-VINGT"
        If t(5) = 7 And t(6) = 9 Then txt1 = txt1 & " SOIXANTE-DIX-NEUF"
        If t(5) = 7 And t(6) = 8 Then txt1 = txt1 & " SOIXANTE-DIX-HUIT"
        If t(5) = 7 And t(6) = 7 Then txt1 = txt1 & " SOIXANTE-DIX-SEPT"
        If t(5) = 7 And t(6) = 6 Then txt1 = txt1 & " SOIXANTE-SEIZE"
        If t(5) = 7 And t(6) = 5 Then txt1 = txt1 & " SOIXANTE-QUINZE"
        If t(5) = 7 And t(6) = 4 Then txt1 = txt1 & " SOIXANTE-QUATORZE"
        If t(5) = 7 And t(6) = 3 Then txt1 = txt1 & " SOIXANTE-TREIZE"
        If t(5) = 7 And t(6) = 2 Then txt1 = txt1 & " SOIXANTE-DOUZE"
        If t(5) = 7 And t(6) = 1 Then txt1 = txt1 & " SOIXANTE-ONZE"
        If t(5) = 7 And t(6) = 0 Then txt1 = txt1 & " SOIXANTE-DIX"
        If t(5) = 6 And t(6) = 9 Then txt1 = txt1 & " SOIXANTE-NEUF"
        If t(5) = 6 And t(6) = 8 Then txt1 = txt1 & " SOIXANTE-HUIT"
        If t(5) = 6 And t(6) = 7 Then txt1 = txt1 & " SOIXANTE-SEPT"
        If t(5) = 6 And t(6) = 6 Then txt1 = txt1 & " SOIXANTE-SIX"
        If t(5) = 6 And t(6) = 5 Then txt1 = txt1 & " SOIXANTE-CINQ"
        If t(5) = 6 And t(6) = 4 Then txt1 = txt1 & " SOIXANTE-QUATRE"
        If t(5) = 6 And t(6) = 3 Then txt1 = txt1 & " SOIXANTE-TROIS"
        If t(5) = 6 And t(6) = 2 Then txt1 = txt1 & " SOIXANTE-DEUX"
        If t(5) = 6 And t(6) = 1 Then txt1 = txt1 & " SOIXANTE-UN"
        If t(5) = 6 And t(6) = 0 Then txt1 = txt1 & " SOIXANTE"
        If t(5) = 5 And t(6) = 9 Then txt1 = txt1 & " CINQUANTE-NEUF"
        If t(5) = 5 And t(6) = 8 Then txt1 = txt1 & " CINQUANTE-HUIT"
        If t(5) = 5 And t(6) = 7 Then txt1 = txt1 & " CINQUANTE-SEPT"
        If t(5) = 5 And t(6) = 6 Then txt1 = txt1 & " CINQUANTE-SIX"
        If t(5) = 5 And t(6) = 5 Then txt1 = txt1 & " CINQUANTE-CINQ"
        If t(5) = 5 And t(6) = 4 Then txt1 = txt1 & " CINQUANTE-QUATRE"
        If t(5) = 5 And t(6) = 3 Then txt1 = txt1 & " CINQUANTE-TROIS"
        If t(5) = 5 And t(6) = 2 Then txt1 = txt1 & " CINQUANTE-DEUX"
        If t(5) = 5 And t(6) = 1 Then txt1 = txt1 & " CINQUANTE-UN"
        If t(5) = 5 And t(6) = 0 Then txt1 = txt1 & " CINQUANTE"
        If t(5) = 4 And t(6) = 9 Then txt1 = txt1 & " QUARANTE-NEUF"
        If t(5) = 4 And t(6) = 8 Then txt1 = txt1 & " QUARANTE-HUIT"
        If t(5) = 4 And t(6) = 7 Then txt1 = txt1 & " QUARANTE-SEPT"
        If t(5) = 4 And t(6) = 6 Then txt1 = txt1 & " QUARANTE-SIX"
        If t(5) = 4 And t(6) = 5 Then txt1 = txt1 & " QUARANTE-CINQ"
        If t(5) = 4 And t(6) = 4 Then txt1 = txt1 & " QUARANTE-QUATRE"
        If t(5) = 4 And t(6) = 3 Then txt1 = txt1 & " QUARANTE-TROIS"
        If t(5) = 4 And t(6) = 2 Then txt1 = txt1 & " QUARANTE-DEUX"
        If t(5) = 4 And t(6) = 1 Then txt1 = txt1 & " QUARANTE-UN"
        If t(5) = 4 And t(6) = 0 Then txt1 = txt1 & " QUARANTE"
        If t(5) = 3 And t(6) = 9 Then txt1 = txt1 & " TRENTE-NEUF"
        If t(5) = 3 And t(6) = 8 Then txt1 = txt1 & " TRENTE-HUIT"
        If t(5) = 3 And t(6) = 7 Then txt1 = txt1 & " TRENTE-SEPT"
        If t(5) = 3 And t(6) = 6 Then txt1 = txt1 & " TRENTE-SIX"
        If t(5) = 3 And t(6) = 5 Then txt1 = txt1 & " TRENTE-CINQ"
        If t(5) = 3 And t(6) = 4 Then txt1 = txt1 & " TRENTE-QUATRE"
        If t(5) = 3 And t(6) = 3 Then txt1 = txt1 & " TRENTE-TROIS"
        If t(5) = 3 And t(6) = 2 Then txt1 = txt1 & " TRENTE-DEUX"
        If t(5) = 3 And t(6) = 1 Then txt1 = txt1 & " TRENTE-UN"
        If t(5) = 3 And t(6) = 0 Then txt1 = txt1 & " TRENTE"
        If t(5) = 2 And t(6) = 9 Then txt1 = txt1 & " VINGT-NEUF"
        If t(5) = 2 And t(6) = 8 Then txt1 = txt1 & " VINGT-HUIT"
        If t(5) = 2 And t(6) = 7 Then txt1 = txt1 & " VINGT-SEPT"
        If t(5) = 2 And t(6) = 6 Then txt1 = txt1 & " VINGT-SIX"
        If t(5) = 2 And t(6) = 5 Then txt1 = txt1 & " VINGT-CINQ"
        If t(5) = 2 And t(6) = 4 Then txt1 = txt1 & " VINGT-QUATRE"
        If t(5) = 2 And t(6) = 3 Then txt1 = txt1 & " VINGT-TROIS"
        If t(5) = 2 And t(6) = 2 Then txt1 = txt1 & " VINGT-DEUX"
        If t(5) = 2 And t(6) = 1 Then txt1 = txt1 & " VINGT-UN"
        If t(5) = 2 And t(6) = 0 Then txt1 = txt1 & " VINGT"
        If t(5) = 1 And t(6) = 9 Then txt1 = txt1 & " DIX-NEUF"
        If t(5) = 1 And t(6) = 8 Then txt1 = txt1 & " DIX-HUIT"
        If t(5) = 1 And t(6) = 7 Then txt1 = txt1 & " DIX-SEPT"
        If t(5) = 1 And t(6) = 6 Then txt1 = txt1 & " SEIZE"
        If t(5) = 1 And t(6) = 5 Then txt1 = txt1 & " QUINZE"
        If t(5) = 1 And t(6) = 4 Then txt1 = txt1 & " QUATORZE"
        If t(5) = 1 And t(6) = 3 Then txt1 = txt1 & " TREIZE"
        If t(5) = 1 And t(6) = 2 Then txt1 = txt1 & " DOUZE"
        If t(5) = 1 And t(6) = 1 Then txt1 = txt1 & " ONZE"
        If t(5) = 1 And t(6) = 0 Then txt1 = txt1 & " DIX"
        If t(5) = 0 And t(6) = 9 Then txt1 = txt1 & " NEUF"
        If t(5) = 0 And t(6) = 8 Then txt1 = txt1 & " HUIT"
        If t(5) = 0 And t(6) = 7 Then txt1 = txt1 & " SEPT"
        If t(5) = 0 And t(6) = 6 Then txt1 = txt1 & " SIX"
        If t(5) = 0 And t(6) = 5 Then txt1 = txt1 & " CINQ"
        If t(5) = 0 And t(6) = 4 Then txt1 = txt1 & " QUATRE"
        If t(5) = 0 And t(6) = 3 Then txt1 = txt1 & " TROIS"
        If t(5) = 0 And t(6) = 2 Then txt1 = txt1 & " DEUX"
        ' Unlike the other groups, a last pair of 01 here appends two spaces instead of UN. The
        ' text is then non-empty and still receives the suffix, so exactly 1000 reads MILLES
        ' alone, and 101 thousand reads CENT followed by the spaces and MILLES.
        If t(5) = 0 And t(6) = 1 Then txt1 = txt1 & "  "
        ' Example: for 1234.5678, txt1 arrives holding two spaces and leaves as four spaces
        ' followed by MILLES.
        If txt1 <> "" Then txt1 = txt1 & "  MILLES"

        'Chiffre lettre pour les Dinars
        txt2 = ""
        ' Dinars group, positions 7 to 9, with the same hundreds words.
        If t(7) = 9 Then txt2 = "NEUF CENTS"
        If t(7) = 8 Then txt2 = "HUIT CENTS"
        If t(7) = 7 Then txt2 = "SEPT CENTS"
        If t(7) = 6 Then txt2 = "SIX CENTS"
        If t(7) = 5 Then txt2 = "CINQ CENTS"
        If t(7) = 4 Then txt2 = "QUATRE CENTS"
        If t(7) = 3 Then txt2 = "TROIS CENTS"
        If t(7) = 2 Then txt2 = "DEUX CENTS"
        If t(7) = 1 Then txt2 = "CENT"

        If t(8) = 9 And t(9) = 9 Then txt2 = txt2 & " QUATRE-VINGT-DIX-NEUF"
        If t(8) = 9 And t(9) = 8 Then txt2 = txt2 & " QUATRE-VINGT-DIX-HUIT"
        If t(8) = 9 And t(9) = 7 Then txt2 = txt2 & " QUATRE-VINGT-DIX-SEPT"
        If t(8) = 9 And t(9) = 6 Then txt2 = txt2 & " QUATRE-VINGT-SEIZE"
        If t(8) = 9 And t(9) = 5 Then txt2 = txt2 & " QUATRE-VINGT-QUINZE"
        If t(8) = 9 And t(9) = 4 Then txt2 = txt2 & " QUATRE-VINGT-QUATORZE"
        If t(8) = 9 And t(9) = 3 Then txt2 = txt2 & " QUATRE-VINGT-TREIZE"
        If t(8) = 9 And t(9) = 2 Then txt2 = txt2 & " QUATRE-VINGT-DOUZE"
        If t(8) = 9 And t(9) = 1 Then txt2 = txt2 & " QUATRE-VINGT-ONZE"
        If t(8) = 9 And t(9) = 0 Then txt2 = txt2 & " QUATRE-VINGT-DIX"
        If t(8) = 8 And t(9) = 9 Then txt2 = txt2 & " QUATRE-VINGT-NEUF"
        If t(8) = 8 And t(9) = 8 Then txt2 = txt2 & " QUATRE-VINGT-HUIT"
        If t(8) = 8 And t(9) = 7 Then txt2 = txt2 & " QUATRE-VINGT-SEPT"
        If t(8) = 8 And t(9) = 6 Then txt2 = txt2 & " QUATRE-VINGT-SIX"
        If t(8) = 8 And t(9) = 5 Then txt2 = txt2 & " QUATRE-VINGT-CINQ"
        If t(8) = 8 And t(9) = 4 Then txt2 = txt2 & " QUATRE-VINGT-QUATRE"
        If t(8) = 8 And t(9) = 3 Then txt2 = txt2 & " QUATRE-VINGT-TROIS"
        If t(8) = 8 And t(9) = 2 Then txt2 = txt2 & " QUATRE-VINGT-DEUX"
        If t(8) = 8 And t(9) = 1 Then txt2 = txt2 & " QUATRE-VINGT-UN"
        If t(8) = 8 And t(9) = 0 Then txt2 = txt2 & " QUATRE-VINGT"
        If t(8) = 7 And t(9) = 9 Then txt2 = txt2 & " SOIXANTE-DIX-NEUF"
        If t(8) = 7 And t(9) = 8 Then txt2 = txt2 & " SOIXANTE-DIX-HUIT"
        If t(8) = 7 And t(9) = 7 Then txt2 = txt2 & " SOIXANTE-DIX-SEPT"
        If t(8) = 7 And t(9) = 6 Then txt2 = txt2 & " SOIXANTE-SEIZE"
        If t(8) = 7 And t(9) = 5 Then txt2 = txt2 & " SOIXANTE-QUINZE"
        If t(8) = 7 And t(9) = 4 Then txt2 = txt2 & " SOIXANTE-QUATORZE"
        If t(8) = 7 And t(9) = 3 Then txt2 = txt2 & " SOIXANTE-TREIZE"
        If t(8) = 7 And t(9) = 2 Then txt2 = txt2 & " SOIXANTE-DOUZE"
        If t(8) = 7 And t(9) = 1 Then txt2 = txt2 & " SOIXANTE-ONZE"
        If t(8) = 7 And t(9) = 0 Then txt2 = txt2 & " SOIXANTE-DIX"
        If t(8) = 6 And t(9) = 9 Then txt2 = txt2 & " SOIXANTE-NEUF"
        If t(8) = 6 And t(9) = 8 Then txt2 = txt2 & " SOIXANTE-HUIT"
        If t(8) = 6 And t(9) = 7 Then txt2 = txt2 & " SOIXANTE-SEPT"
        If t(8) = 6 And t(9) = 6 Then txt2 = txt2 & " SOIXANTE-SIX"
        If t(8) = 6 And t(9) = 5 Then txt2 = txt2 & " SOIXANTE-CINQ"
        If t(8) = 6 And t(9) = 4 Then txt2 = txt2 & " SOIXANTE-QUATRE"
        If t(8) = 6 And t(9) = 3 Then txt2 = txt2 & " SOIXANTE-TROIS"
        If t(8) = 6 And t(9) = 2 Then txt2 = txt2 & " SOIXANTE-DEUX"
        If t(8) = 6 And t(9) = 1 Then txt2 = txt2 & " SOIXANTE-UN"
        If t(8) = 6 And t(9) = 0 Then txt2 = txt2 & " SOIXANTE"
        If t(8) = 5 And t(9) = 9 Then txt2 = txt2 & " CINQUANTE-NEUF"
        If t(8) = 5 And t(9) = 8 Then txt2 = txt2 & " CINQUANTE-HUIT"
        If t(8) = 5 And t(9) = 7 Then txt2 = txt2 & " CINQUANTE-SEPT"
        If t(8) = 5 And t(9) = 6 Then txt2 = txt2 & " CINQUANTE-SIX"
        If t(8) = 5 And t(9) = 5 Then txt2 = txt2 & " CINQUANTE-CINQ"
        If t(8) = 5 And t(9) = 4 Then txt2 = txt2 & " CINQUANTE-QUATRE"
        If t(8) = 5 And t(9) = 3 Then txt2 = txt2 & " CINQUANTE-TROIS"
        If t(8) = 5 And t(9) = 2 Then txt2 = txt2 & " CINQUANTE-DEUX"
        If t(8) = 5 And t(9) = 1 Then txt2 = txt2 & " CINQUANTE-UN"
        If t(8) = 5 And t(9) = 0 Then txt2 = txt2 & " CINQUANTE"
        If t(8) = 4 And t(9) = 9 Then txt2 = txt2 & " QUARANTE-NEUF"
        If t(8) = 4 And t(9) = 8 Then txt2 = txt2 & " QUARANTE-HUIT"
        If t(8) = 4 And t(9) = 7 Then txt2 = txt2 & " QUARANTE-SEPT"
        If t(8) = 4 And t(9) = 6 Then txt2 = txt2 & " QUARANTE-SIX"
        If t(8) = 4 And t(9) = 5 Then txt2 = txt2 & " QUARANTE-CINQ"
        If t(8) = 4 And t(9) = 4 Then txt2 = txt2 & " QUARANTE-QUATRE"
        If t(8) = 4 And t(9) = 3 Then txt2 = txt2 & " QUARANTE-TROIS"
        If t(8) = 4 And t(9) = 2 Then txt2 = txt2 & " QUARANTE-DEUX"
        If t(8) = 4 And t(9) = 1 Then txt2 = txt2 & " QUARANTE-UN"
        If t(8) = 4 And t(9) = 0 Then txt2 = txt2 & " QUARANTE"
        If t(8) = 3 And t(9) = 9 Then txt2 = txt2 & " TRENTE-NEUF"
        If t(8) = 3 And t(9) = 8 Then txt2 = txt2 & " TRENTE-HUIT"
        If t(8) = 3 And t(9) = 7 Then txt2 = txt2 & " TRENTE-SEPT"
        If t(8) = 3 And t(9) = 6 Then txt2 = txt2 & " TRENTE-SIX"
        If t(8) = 3 And t(9) = 5 Then txt2 = txt2 & " TRENTE-CINQ"
        If t(8) = 3 And t(9) = 4 Then txt2 = txt2 & " TRENTE-QUATRE"
        If t(8) = 3 And t(9) = 3 Then txt2 = txt2 & " TRENTE-TROIS"
        If t(8) = 3 And t(9) = 2 Then txt2 = txt2 & " TRENTE-DEUX"
        If t(8) = 3 And t(9) = 1 Then txt2 = txt2 & " TRENTE-UN"
        If t(8) = 3 And t(9) = 0 Then txt2 = txt2 & " TRENTE"
        If t(8) = 2 And t(9) = 9 Then txt2 = txt2 & " VINGT-NEUF"
        If t(8) = 2 And t(9) = 8 Then txt2 = txt2 & " VINGT-HUIT"
        If t(8) = 2 And t(9) = 7 Then txt2 = txt2 & " VINGT-SEPT"
        If t(8) = 2 And t(9) = 6 Then txt2 = txt2 & " VINGT-SIX"
        If t(8) = 2 And t(9) = 5 Then txt2 = txt2 & " VINGT-CINQ"
        If t(8) = 2 And t(9) = 4 Then txt2 = txt2 & " VINGT-QUATRE"
        If t(8) = 2 And t(9) = 3 Then txt2 = txt2 & " VINGT-TROIS"
        If t(8) = 2 And t(9) = 2 Then txt2 = txt2 & " VINGT-DEUX"
        If t(8) = 2 And t(9) = 1 Then txt2 = txt2 & " VINGT-UN"
        If t(8) = 2 And t(9) = 0 Then txt2 = txt2 & " VINGT"
        If t(8) = 1 And t(9) = 9 Then txt2 = txt2 & " DIX-NEUF"
        If t(8) = 1 And t(9) = 8 Then txt2 = txt2 & " DIX-HUIT"
        If t(8) = 1 And t(9) = 7 Then txt2 = txt2 & " DIX-SEPT"
        If t(8) = 1 And t(9) = 6 Then txt2 = txt2 & " SEIZE"
        If t(8) = 1 And t(9) = 5 Then txt2 = txt2 & " QUINZE"
        If t(8) = 1 And t(9) = 4 Then txt2 = txt2 & " QUATORZE"
        If t(8) = 1 And t(9) = 3 Then txt2 = txt2 & " TREIZE"
        If t(8) = 1 And t(9) = 2 Then txt2 = txt2 & " DOUZE"
        If t(8) = 1 And t(9) = 1 Then txt2 = txt2 & " ONZE"
        If t(8) = 1 And t(9) = 0 Then txt2 = txt2 & " DIX"
        If t(8) = 0 And t(9) = 9 Then txt2 = txt2 & " NEUF"
        If t(8) = 0 And t(9) = 8 Then txt2 = txt2 & " HUIT"
        If t(8) = 0 And t(9) = 7 Then txt2 = txt2 & " SEPT"
        If t(8) = 0 And t(9) = 6 Then txt2 = txt2 & " SIX"
        If t(8) = 0 And t(9) = 5 Then txt2 = txt2 & " CINQ"
        If t(8) = 0 And t(9) = 4 Then txt2 = txt2 & " QUATRE"
        If t(8) = 0 And t(9) = 3 Then txt2 = txt2 & " TROIS"
        If t(8) = 0 And t(9) = 2 Then txt2 = txt2 & " DEUX"
        If t(8) = 0 And t(9) = 1 Then txt2 = txt2 & " UN"
        ' When positions 7 to 9 are all zero, as for 5000, no DINARS word appears at all, even
        ' though the amount has a whole part.
        If txt2 <> "" Then txt2 = txt2 & "  DINARS"

        'Chiffre lettre pour les Millimes
        txt3 = ""
        ' Millimes group, taken from the three digits after the decimal separator; position 10 is
        ' skipped.
        If t(11) = 9 Then txt3 = "NEUF CENTS"
        If t(11) = 8 Then txt3 = "HUIT CENTS"
        If t(11) = 7 Then txt3 = "SEPT CENTS"
        If t(11) = 6 Then txt3 = "SIX CENTS"
        If t(11) = 5 Then txt3 = "CINQ CENTS"
        If t(11) = 4 Then txt3 = "QUATRE CENTS"
        If t(11) = 3 Then txt3 = "TROIS CENTS"
        If t(11) = 2 Then txt3 = "DEUX CENTS"
        If t(11) = 1 Then txt3 = "CENT"

        ' Same two-digit list; here 01 reads UN, unlike in the thousands group.
        If t(12) = 9 And t(13) = 9 Then txt3 = txt3 & " QUATRE-VINGT-DIX-NEUF"
        If t(12) = 9 And t(13) = 8 Then txt3 = txt3 & " QUATRE-VINGT-DIX-HUIT"
        If t(12) = 9 And t(13) = 7 Then txt3 = txt3 & " QUATRE-VINGT-DIX-SEPT"
        If t(12) = 9 And t(13) = 6 Then txt3 = txt3 & " QUATRE-VINGT-SEIZE"
        If t(12) = 9 And t(13) = 5 Then txt3 = txt3 & " QUATRE-VINGT-QUINZE"
        If t(12) = 9 And t(13) = 4 Then txt3 = txt3 & " QUATRE-VINGT-QUATORZE"
        If t(12) = 9 And t(13) = 3 Then txt3 = txt3 & " QUATRE-VINGT-TREIZE"
        If t(12) = 9 And t(13) = 2 Then txt3 = txt3 & " QUATRE-VINGT-DOUZE"
        If t(12) = 9 And t(13) = 1 Then txt3 = txt3 & " QUATRE-VINGT-ONZE"
        If t(12) = 9 And t(13) = 0 Then txt3 = txt3 & " QUATRE-VINGT-DIX"
        If t(12) = 8 And t(13) = 9 Then txt3 = txt3 & " QUATRE-VINGT-NEUF"
        If t(12) = 8 And t(13) = 8 Then txt3 = txt3 & " QUATRE-VINGT-HUIT"
        If t(12) = 8 And t(13) = 7 Then txt3 = txt3 & " QUATRE-VINGT-SEPT"
        If t(12) = 8 And t(13) = 6 Then txt3 = txt3 & " QUATRE-VINGT-SIX"
        If t(12) = 8 And t(13) = 5 Then txt3 = txt3 & " QUATRE-VINGT-CINQ"
        If t(12) = 8 And t(13) = 4 Then txt3 = txt3 & " QUATRE-VINGT-QUATRE"
        If t(12) = 8 And t(13) = 3 Then txt3 = txt3 & " QUATRE-VINGT-TROIS"
        If t(12) = 8 And t(13) = 2 Then txt3 = txt3 & " QUATRE-VINGT-DEUX"
        If t(12) = 8 And t(13) = 1 Then txt3 = txt3 & " QUATRE-VINGT-UN"
        If t(12) = 8 And t(13) = 0 Then txt3 = txt3 & " QUATRE-VINGT"
        If t(12) = 7 And t(13) = 9 Then txt3 = txt3 & " SOIXANTE-DIX-NEUF"
        If t(12) = 7 And t(13) = 8 Then txt3 = txt3 & " SOIXANTE-DIX-HUIT"
        If t(12) = 7 And t(13) = 7 Then txt3 = txt3 & " SOIXANTE-DIX-SEPT"
        If t(12) = 7 And t(13) = 6 Then txt3 = txt3 & " SOIXANTE-SEIZE"
        If t(12) = 7 And t(13) = 5 Then txt3 = txt3 & " SOIXANTE-QUINZE"
        If t(12) = 7 And t(13) = 4 Then txt3 = txt3 & " SOIXANTE-QUATORZE"
        If t(12) = 7 And t(13) = 3 Then txt3 = txt3 & " SOIXANTE-TREIZE"
        If t(12) = 7 And t(13) = 2 Then txt3 = txt3 & " SOIXANTE-DOUZE"
        If t(12) = 7 And t(13) = 1 Then txt3 = txt3 & " SOIXANTE-ONZE"
        If t(12) = 7 And t(13) = 0 Then txt3 = txt3 & " SOIXANTE-DIX"
        If t(12) = 6 And t(13) = 9 Then txt3 = txt3 & " SOIXANTE-NEUF"
        If t(12) = 6 And t(13) = 8 Then txt3 = txt3 & " SOIXANTE-HUIT"
        If t(12) = 6 And t(13) = 7 Then txt3 = txt3 & " SOIXANTE-SEPT"
        If t(12) = 6 And t(13) = 6 Then txt3 = txt3 & " SOIXANTE-SIX"
        If t(12) = 6 And t(13) = 5 Then txt3 = txt3 & " SOIXANTE-CINQ"
        If t(12) = 6 And t(13) = 4 Then txt3 = txt3 & " SOIXANTE-QUATRE"
        If t(12) = 6 And t(13) = 3 Then txt3 = txt3 & " SOIXANTE-TROIS"
        If t(12) = 6 And t(13) = 2 Then txt3 = txt3 & " SOIXANTE-DEUX"
        If t(12) = 6 And t(13) = 1 Then txt3 = txt3 & " SOIXANTE-UN"
        If t(12) = 6 And t(13) = 0 Then txt3 = txt3 & " SOIXANTE"
        If t(12) = 5 And t(13) = 9 Then txt3 = txt3 & " CINQUANTE-NEUF"
        If t(12) = 5 And t(13) = 8 Then txt3 = txt3 & " CINQUANTE-HUIT"
        If t(12) = 5 And t(13) = 7 Then txt3 = txt3 & " CINQUANTE-SEPT"
        If t(12) = 5 And t(13) = 6 Then txt3 = txt3 & " CINQUANTE-SIX"
        If t(12) = 5 And t(13) = 5 Then txt3 = txt3 & " CINQUANTE-CINQ"
        If t(12) = 5 And t(13) = 4 Then txt3 = txt3 & " CINQUANTE-QUATRE"
        If t(12) = 5 And t(13) = 3 Then txt3 = txt3 & " CINQUANTE-TROIS"
        If t(12) = 5 And t(13) = 2 Then txt3 = txt3 & " CINQUANTE-DEUX"
        If t(12) = 5 And t(13) = 1 Then txt3 = txt3 & " CINQUANTE-UN"
        If t(12) = 5 And t(13) = 0 Then txt3 = txt3 & " CINQUANTE"
        If t(12) = 4 And t(13) = 9 Then txt3 = txt3 & " QUARANTE-NEUF"
        If t(12) = 4 And t(13) = 8 Then txt3 = txt3 & " QUARANTE-HUIT"
        If t(12) = 4 And t(13) = 7 Then txt3 = txt3 & " QUARANTE-SEPT"
        If t(12) = 4 And t(13) = 6 Then txt3 = txt3 & " QUARANTE-SIX"
        If t(12) = 4 And t(13) = 5 Then txt3 = txt3 & " QUARANTE-CINQ"
        If t(12) = 4 And t(13) = 4 Then txt3 = txt3 & " QUARANTE-QUATRE"
        If t(12) = 4 And t(13) = 3 Then txt3 = txt3 & " QUARANTE-TROIS"
        If t(12) = 4 And t(13) = 2 Then txt3 = txt3 & " QUARANTE-DEUX"
        If t(12) = 4 And t(13) = 1 Then txt3 = txt3 & " QUARANTE-UN"
        If t(12) = 4 And t(13) = 0 Then txt3 = txt3 & " QUARANTE"
        If t(12) = 3 And t(13) = 9 Then txt3 = txt3 & " TRENTE-NEUF"
        If t(12) = 3 And t(13) = 8 Then txt3 = txt3 & " TRENTE-HUIT"
        If t(12) = 3 And t(13) = 7 Then txt3 = txt3 & " TRENTE-SEPT"
        If t(12) = 3 And t(13) = 6 Then txt3 = txt3 & " TRENTE-SIX"
        If t(12) = 3 And t(13) = 5 Then txt3 = txt3 & " TRENTE-CINQ"
        If t(12) = 3 And t(13) = 4 Then txt3 = txt3 & " TRENTE-QUATRE"
        If t(12) = 3 And t(13) = 3 Then txt3 = txt3 & " TRENTE-TROIS"
        If t(12) = 3 And t(13) = 2 Then txt3 = txt3 & " TRENTE-DEUX"
        If t(12) = 3 And t(13) = 1 Then txt3 = txt3 & " TRENTE-UN"
        If t(12) = 3 And t(13) = 0 Then txt3 = txt3 & " TRENTE"
        If t(12) = 2 And t(13) = 9 Then txt3 = txt3 & " VINGT-NEUF"
        If t(12) = 2 And t(13) = 8 Then txt3 = txt3 & " VINGT-HUIT"
        If t(12) = 2 And t(13) = 7 Then txt3 = txt3 & " VINGT-SEPT"
        If t(12) = 2 And t(13) = 6 Then txt3 = txt3 & " VINGT-SIX"
        If t(12) = 2 And t(13) = 5 Then txt3 = txt3 & " VINGT-CINQ"
        If t(12) = 2 And t(13) = 4 Then txt3 = txt3 & " VINGT-QUATRE"
        If t(12) = 2 And t(13) = 3 Then txt3 = txt3 & " VINGT-TROIS"
        If t(12) = 2 And t(13) = 2 Then txt3 = txt3 & " VINGT-DEUX"
        If t(12) = 2 And t(13) = 1 Then txt3 = txt3 & " VINGT-UN"
        If t(12) = 2 And t(13) = 0 Then txt3 = txt3 & " VINGT"
        If t(12) = 1 And t(13) = 9 Then txt3 = txt3 & " DIX-NEUF"
        If t(12) = 1 And t(13) = 8 Then txt3 = txt3 & " DIX-HUIT"
        If t(12) = 1 And t(13) = 7 Then txt3 = txt3 & " DIX-SEPT"
        If t(12) = 1 And t(13) = 6 Then txt3 = txt3 & " SEIZE"
        If t(12) = 1 And t(13) = 5 Then txt3 = txt3 & " QUINZE"
        If t(12) = 1 And t(13) = 4 Then txt3 = txt3 & " QUATORZE"
        If t(12) = 1 And t(13) = 3 Then txt3 = txt3 & " TREIZE"
        If t(12) = 1 And t(13) = 2 Then txt3 = txt3 & " DOUZE"
        If t(12) = 1 And t(13) = 1 Then txt3 = txt3 & " ONZE"
        If t(12) = 1 And t(13) = 0 Then txt3 = txt3 & " DIX"
        If t(12) = 0 And t(13) = 9 Then txt3 = txt3 & " NEUF"
        If t(12) = 0 And t(13) = 8 Then txt3 = txt3 & " HUIT"
        If t(12) = 0 And t(13) = 7 Then txt3 = txt3 & " SEPT"
        If t(12) = 0 And t(13) = 6 Then txt3 = txt3 & " SIX"
        If t(12) = 0 And t(13) = 5 Then txt3 = txt3 & " CINQ"
        If t(12) = 0 And t(13) = 4 Then txt3 = txt3 & " QUATRE"
        If t(12) = 0 And t(13) = 3 Then txt3 = txt3 & " TROIS"
        If t(12) = 0 And t(13) = 2 Then txt3 = txt3 & " DEUX"
        If t(12) = 0 And t(13) = 1 Then txt3 = txt3 & " UN"
        ' For 1234.5678 this gives CINQ CENTS SOIXANTE-HUIT then MILLIMES, because the format step
        ' rounded .5678 to 568.
        If txt3 <> "" Then txt3 = txt3 & "  MILLIMES"

        ' Groups are joined with single spaces whether or not they are empty, and each suffix is
        ' preceded by two spaces. For 1234.5678 the result is a space, four spaces and MILLES,
        ' then DEUX CENTS TRENTE-QUATRE DINARS and CINQ CENTS SOIXANTE-HUIT MILLIMES. An amount of
        ' zero gives three spaces.
        txt = txt & " " & txt1 & " " & txt2 & " " & txt3

        ' Leaves a copy in the shared wa(3). A later successful call overwrites it; a failed call
        ' does not.
        wa(3) = txt

        Return txt
' Target of the error handler, reached only through an error, because the normal path returns
' above.
L0:
        ' Exits with the default return value Nothing.
        Exit Function
    End Function
    ''' <summary>
    ''' Runs the query text sqlstr on the given connection and returns its first result set as a
    ''' table named tb. On failure the message is shown and the function falls off its end,
    ''' returning Nothing, so callers have to check for Nothing before using the result.
    ''' </summary>
    Function selectFunc(ByVal tb As String, ByVal sqlstr As String, ByVal connection As SqlConnection) As DataTable
        Try
            ' The query is executed exactly as given, so any values in it must already be
            ' formatted and quoted as SQL literals by the caller.
            Dim dap As New SqlDataAdapter(sqlstr, connection)
            Dim dsp As New DataSet
            dsp.Clear()
            ' Fill opens the connection if it is closed and closes it again afterwards, so
            ' connect_db is not needed first. A query returning no rows still yields an empty
            ' table with the result's columns.
            dap.Fill(dsp, tb)
            Return dsp.Tables(tb)
        Catch ex As Exception
            ' Inside a Catch block Err carries the caught exception, so this shows its message.
            MsgBox(Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Builds an INSERT statement from table, the optional column list champs and the
    ''' ready-formatted value list Param, then runs it. Returns True when the statement ran without
    ''' an exception, whatever the number of rows affected, and False after showing the error.
    ''' </summary>
    Function InsertFunc(ByVal champs As String, ByVal table As String, ByVal Param As String, ByVal connection As SqlConnection) As Boolean
        Dim strsql As String
        Try
            ' An empty champs omits the column list, so Param must then give a value for every
            ' column in table order. For example, table clients with Param 1,'A' gives INSERT INTO
            ' clients VALUES(1,'A').
            If (champs = "") Then

                strsql = "INSERT INTO " & table & " VALUES(" & Param & ")"

            Else
                strsql = "INSERT INTO " & table & "(" & champs & ") VALUES(" & Param & ")"
            End If
            ' The adapter is used only to execute the statement. Fill runs the command, and
            ' because an INSERT returns no result set, no table is added to the DataSet.
            Dim dap As New SqlDataAdapter(strsql, connection)
            Dim dsp As New DataSet
            dsp.Clear()
            ' As in selectFunc, Fill opens and closes the connection itself when it was closed.
            dap.Fill(dsp, "ins")
            Return True
        Catch ex As Exception
            MsgBox(Err.Description)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs UPDATE table SET champs, with an optional WHERE clause taken from Param; champs is the
    ''' ready-made assignment list, such as a = 1, b = 'x'.
    ''' </summary>
    Function UpdateFunc(ByVal champs As String, ByVal table As String, ByVal Param As String, ByVal connection As SqlConnection) As Boolean

        Dim strsql As String
        Try
            ' An empty Param produces no WHERE clause, so the assignments apply to every row of
            ' the table.
            If (Param = "") Then
                strsql = "Update " & table & " Set " & champs & " "
            Else
                strsql = "Update " & table & " Set " & champs & "  Where " & Param
            End If
            ' Executed through Fill as in InsertFunc. True means only that no exception occurred,
            ' not that any row matched.
            Dim dap As New SqlDataAdapter(strsql, connection)
            Dim dsp As New DataSet
            dsp.Clear()
            dap.Fill(dsp, "upd")
            Return True
        Catch ex As Exception
            MsgBox(Err.Description)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Deletes the rows of table that match the condition text Param, and reports only whether the
    ''' statement ran without an exception.
    ''' </summary>
    Function DeleteFunc(ByVal table As String, ByVal Param As String, ByVal connection As SqlConnection) As Boolean
        Dim strsql As String
        Try
            ' With an empty Param the statement has no WHERE clause and removes every row in the
            ' table.
            If (Param = "") Then
                strsql = "Delete  from " & table
            Else
                strsql = "Delete  from " & table & " where " & Param
            End If
            Dim dap As New SqlDataAdapter(strsql, connection)
            Dim dsp As New DataSet
            dsp.Clear()
            ' Returns True even when no row matched the condition.
            dap.Fill(dsp, "del")
            Return True
        Catch ex As Exception
            MsgBox(Err.Description)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Sends one mail with subject title and body msg, from the configured mailFrom address to
    ''' mailTo, logging in to the SMTP server as nom with the password from configuration. As an
    ''' Async Sub it returns to the caller at the Await and cannot be awaited, so callers never
    ''' learn whether the mail went out; errors are only shown in a message box.
    ''' </summary>
    Public Async Sub sendMail1(ByVal title As String, ByVal msg As String, ByVal nom As String)
        Try
            Dim mail As System.Net.Mail.MailMessage = New System.Net.Mail.MailMessage()
            mail.Subject = title
            mail.Body = msg
            mail.From = New MailAddress(ConfigurationManager.AppSettings("mailFrom"))
            ' MailAddressCollection.Add accepts a comma-separated list, so mailTo may name several
            ' recipients. A missing or malformed setting throws here and ends in the Catch block.
            mail.To.Add(ConfigurationManager.AppSettings("mailTo"))
            Using smtp As SmtpClient = New SmtpClient()
                smtp.Host = ConfigurationManager.AppSettings("smtpHost")
                ' Port and EnableSsl are assigned from configuration strings by implicit
                ' conversion, so the values must read as a number and as True or False. Any other
                ' text throws a conversion error, which is caught below.
                smtp.Port = ConfigurationManager.AppSettings("smtpPort")
                smtp.Credentials = New System.Net.NetworkCredential(nom, ConfigurationManager.AppSettings("smtpPassword"))
                smtp.EnableSsl = ConfigurationManager.AppSettings("smtpSsl")
                ' The blocking Send runs on a thread-pool thread. The Using block disposes the
                ' client only after the awaited task finishes, so the client stays alive for the
                ' whole send.
                Await Task.Run(Sub() smtp.Send(mail))
            End Using
        Catch exshow As Exception
            ' Also catches failures from the send itself, because Await rethrows the task's
            ' exception at this point.
            MessageBox.Show(exshow.Message)
        End Try
    End Sub
End Module
