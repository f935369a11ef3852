' Sets up the two article grids of the listartdevc form and fills the lower one from the database
' as the user moves through the upper one. initgrid, initgrid0 and initgrid01 each replace the
' shared dtfournisseur table and rebind gcFournisseur to it. init0 does the same for
' dtfournisseur1 and gcgrid. The key handler calls init0 first, then fills dtfournisseur1 with the
' equivalents of the selected article from the "gestcomar" database, then loads that article's
' picture from the "gestcomimag" database into PictureBox1. Enter in txtr hands over to affart.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Partial Public Class listartdevc
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Builds an empty article table whose first column, " ", is a Boolean checkbox and is the only
    ''' column left editable. It binds the table to gcFournisseur, then sizes the grid columns by
    ''' position and points the two designer format rules at the availability column.
    ''' </summary>
    Sub initgrid()

        dtfournisseur = New DataTable
        ' DataType can still be changed here because the new table has no rows yet; Tva and the
        ' three price columns are Decimal and every other column holds text.
        dtfournisseur.Columns.Add(" ").DataType = Type.GetType("System.Boolean")
        dtfournisseur.Columns.Add("Code").ReadOnly = True
        dtfournisseur.Columns.Add("Ref.Origine").ReadOnly = True
        dtfournisseur.Columns.Add("Famille").ReadOnly = True
        dtfournisseur.Columns.Add("Désignation").ReadOnly = True
        dtfournisseur.Columns.Add("Tva", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Prix.Hors TVA", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Prix.Spécial", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Quantié Prix.Spécial", GetType(Decimal)).ReadOnly = True

        dtfournisseur.Columns.Add("Disponibilite").ReadOnly = True
        dtfournisseur.Columns.Add("Dossier").ReadOnly = True
        dtfournisseur.Columns.Add("   ").ReadOnly = True


        ' Binding builds the grid columns in table order, so the indexes below mean 0 " ", 4
        ' Désignation, 5 Tva and 9 Disponibilite; column 11 ("   ") keeps its default width.
        gcFournisseur.DataSource = dtfournisseur
        gvFournisseur.Columns(" ").ColumnEdit = RepositoryItemCheckEdit1
        gvFournisseur.Columns(" ").VisibleIndex = 0

        gvFournisseur.Columns(" ").MaxWidth = 50
        gvFournisseur.Columns(0).Width = 40

        gvFournisseur.Columns(1).Width = 130
        gvFournisseur.Columns(2).Width = 130
        gvFournisseur.Columns(3).Width = 130
        gvFournisseur.Columns(4).Width = 300
        gvFournisseur.Columns(5).Width = 80
        gvFournisseur.Columns(6).Width = 110
        gvFournisseur.Columns(7).Width = 110
        gvFournisseur.Columns(8).Width = 110
        gvFournisseur.Columns(9).Width = 110
        gvFournisseur.Columns(10).Width = 110
        ' Both rules go on Disponibilite (index 9), so FormatRules must already hold at least two
        ' items or Item fails.
        gvFournisseur.FormatRules.Item(0).Column = gvFournisseur.Columns(9)
        gvFournisseur.FormatRules.Item(1).Column = gvFournisseur.Columns(9)


    End Sub
    ''' <summary>
    ''' Builds the same table, binding, widths and rule targets as initgrid, step for step.
    ''' </summary>
    Sub initgrid0()

        dtfournisseur = New DataTable
        dtfournisseur.Columns.Add(" ").DataType = Type.GetType("System.Boolean")
        dtfournisseur.Columns.Add("Code").ReadOnly = True
        dtfournisseur.Columns.Add("Ref.Origine").ReadOnly = True
        dtfournisseur.Columns.Add("Famille").ReadOnly = True
        dtfournisseur.Columns.Add("Désignation").ReadOnly = True
        dtfournisseur.Columns.Add("Tva", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Prix.Hors TVA", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Prix.Spécial", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Quantié Prix.Spécial", GetType(Decimal)).ReadOnly = True

        dtfournisseur.Columns.Add("Disponibilite").ReadOnly = True
        dtfournisseur.Columns.Add("Dossier").ReadOnly = True
        dtfournisseur.Columns.Add("   ").ReadOnly = True


        gcFournisseur.DataSource = dtfournisseur
        gvFournisseur.Columns(" ").ColumnEdit = RepositoryItemCheckEdit1
        gvFournisseur.Columns(" ").VisibleIndex = 0

        gvFournisseur.Columns(" ").MaxWidth = 50
        gvFournisseur.Columns(0).Width = 40

        gvFournisseur.Columns(1).Width = 130
        gvFournisseur.Columns(2).Width = 130
        gvFournisseur.Columns(3).Width = 130
        gvFournisseur.Columns(4).Width = 300
        gvFournisseur.Columns(5).Width = 80
        gvFournisseur.Columns(6).Width = 110
        gvFournisseur.Columns(7).Width = 110
        gvFournisseur.Columns(8).Width = 110
        gvFournisseur.Columns(9).Width = 110
        gvFournisseur.Columns(10).Width = 110
        gvFournisseur.FormatRules.Item(0).Column = gvFournisseur.Columns(9)
        gvFournisseur.FormatRules.Item(1).Column = gvFournisseur.Columns(9)

    End Sub
    ''' <summary>
    ''' Builds the same table, binding, widths and rule targets as initgrid, step for step.
    ''' </summary>
    Sub initgrid01()

        dtfournisseur = New DataTable
        dtfournisseur.Columns.Add(" ").DataType = Type.GetType("System.Boolean")
        dtfournisseur.Columns.Add("Code").ReadOnly = True
        dtfournisseur.Columns.Add("Ref.Origine").ReadOnly = True
        dtfournisseur.Columns.Add("Famille").ReadOnly = True
        dtfournisseur.Columns.Add("Désignation").ReadOnly = True
        dtfournisseur.Columns.Add("Tva", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Prix.Hors TVA", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Prix.Spécial", GetType(Decimal)).ReadOnly = True
        dtfournisseur.Columns.Add("Quantié Prix.Spécial", GetType(Decimal)).ReadOnly = True

        dtfournisseur.Columns.Add("Disponibilite").ReadOnly = True
        dtfournisseur.Columns.Add("Dossier").ReadOnly = True
        dtfournisseur.Columns.Add("   ").ReadOnly = True


        gcFournisseur.DataSource = dtfournisseur
        gvFournisseur.Columns(" ").ColumnEdit = RepositoryItemCheckEdit1
        gvFournisseur.Columns(" ").VisibleIndex = 0

        gvFournisseur.Columns(" ").MaxWidth = 50
        gvFournisseur.Columns(0).Width = 40

        gvFournisseur.Columns(1).Width = 130
        gvFournisseur.Columns(2).Width = 130
        gvFournisseur.Columns(3).Width = 130
        gvFournisseur.Columns(4).Width = 300
        gvFournisseur.Columns(5).Width = 80
        gvFournisseur.Columns(6).Width = 110
        gvFournisseur.Columns(7).Width = 110
        gvFournisseur.Columns(8).Width = 110
        gvFournisseur.Columns(9).Width = 110
        gvFournisseur.Columns(10).Width = 110
        gvFournisseur.FormatRules.Item(0).Column = gvFournisseur.Columns(9)
        gvFournisseur.FormatRules.Item(1).Column = gvFournisseur.Columns(9)

    End Sub
    Private Sub gvFournisseur_Click(sender As Object, e As EventArgs) Handles gvFournisseur.Click
        Exit Sub
        On Error Resume Next
        If gvFournisseur.RowCount = 0 Then
            Exit Sub
        End If
        ' AbsoluteIndex 0 is the checkbox column " ", so only a click on that column goes further.
        If gvFournisseur.FocusedColumn.AbsoluteIndex = 0 Then
            Me.PictureBox1.Image = Nothing
            init0()

            base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString

            Dim sds As New SqlConnection(base1)
            If sds.State = ConnectionState.Closed Then
                sds.Open()


            End If
            Dim qr As String
            qr = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows(0), "Code")
            artdf.Text = qr
            Dim sc As SqlCommand
            Dim dread As SqlDataReader

            Dim vr As String
            ' Unlike the key handler's query, this one lists only equivalents whose pvhtva is not
            ' zero.
            vr = "select codee,cast (articles.pvhtva as numeric (10,3)),cast ((articles.stk + articles.stkmag) as numeric (10,0)),' ' from arteq inner join articles on (arteq.codee=articles.cod) where arteq.code=@code and articles.pvhtva<>0"
            sc = New SqlCommand(vr, sds)
            sc.Parameters.AddWithValue("@code", If(qr, ""))
            sc.ExecuteNonQuery()

            dread = sc.ExecuteReader()
            dtfournisseur1.Rows.Clear()
            Dim stk As Integer
            stk = 0
            While dread.Read

                Dim drows As DataRow = dtfournisseur1.NewRow
                drows(0) = dread.GetValue(0)
                drows(1) = dread.GetValue(1)
                stk = CInt(dread.GetValue(2))
                If stk > 0 Then
                    drows(2) = "Disp"
                Else
                    drows(2) = "N.D"
                End If



                drows(3) = dread.GetValue(3)
                dtfournisseur1.Rows.Add(drows)
            End While
            basei = ConfigurationManager.ConnectionStrings("gestcomimag").ConnectionString

            dread.Close()
            sc.Dispose()

            Dim ms As New MemoryStream
            Dim sdsi As New SqlConnection(basei)
            If sdsi.State = ConnectionState.Closed Then
                sdsi.Open()

            End If
            Dim ri As String
            ri = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows(0), "Code")
            Dim dt2 As New DataTable
            dt2 = selectFunc("artimag", "select pic from artimag where cod='" & Replace(ri, "'", "''") & "'", sdsi)
            If dt2.Rows.Count = 0 Then

            Else

                Dim sdi As New SqlCommand("select pic from artimag where cod=@cod", sdsi)
                sdi.Parameters.AddWithValue("@cod", If(ri, ""))

                Dim b2 As Byte() = CType(sdi.ExecuteScalar(), Byte())

                ms.Write(b2, 0, b2.Length)

                Dim bm As New Bitmap(ms)
                Me.PictureBox1.Image = bm
                Me.PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage

            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs on every key released in the article grid, once the row has moved. It reloads the
    ''' equivalents and the picture for the selected article, opening two new connections each time.
    ''' </summary>
    Private Sub gvFournisseur_KeyDown(sender As Object, e As KeyEventArgs) Handles gvFournisseur.KeyUp
        ' Any failing statement is skipped and the next one runs; with no selected row,
        ' GetSelectedRows(0) fails, qr stays Nothing, and the query runs with "" and returns no
        ' rows.
        On Error Resume Next
        ' Clearing the picture and the equivalents table first means a failed or missing lookup
        ' leaves both empty rather than showing the previous article.
        Me.PictureBox1.Image = Nothing
        init0()
        base1 = ConfigurationManager.ConnectionStrings("gestcomar").ConnectionString

        Dim sds As New SqlConnection(base1)
        If sds.State = ConnectionState.Closed Then
            sds.Open()


        End If
        Dim qr As String
        qr = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows(0), "Code")
        artdf.Text = qr
        Dim sc As SqlCommand
        Dim dread As SqlDataReader

        Dim vr As String
        ' Each arteq row whose code matches gives one equivalent article through codee. The query
        ' returns its code, its pvhtva rounded to 3 decimals (12.34567 becomes 12.346) and stk +
        ' stkmag rounded to a whole number. A literal blank fills the fourth column.
        vr = "select codee,cast (articles.pvhtva as numeric (10,3)),cast ((articles.stk + articles.stkmag) as numeric (10,0)),' ' from arteq inner join articles on (arteq.codee=articles.cod) where arteq.code=@code"
        sc = New SqlCommand(vr, sds)
        sc.Parameters.AddWithValue("@code", If(qr, ""))
        sc.ExecuteNonQuery()

        dread = sc.ExecuteReader()
        dtfournisseur1.Rows.Clear()
        Dim stk As Integer
        stk = 0
        While dread.Read

            Dim drows As DataRow = dtfournisseur1.NewRow
            drows(0) = dread.GetValue(0)
            drows(1) = dread.GetValue(1)
            ' A NULL stock sum counts as 0.
            stk = If(dread.IsDBNull(2), 0, CInt(dread.GetValue(2)))
            ' Only a positive combined stock counts as available: stk 2 and stkmag 1 give 3 and
            ' "Disp", while stk 3 and stkmag -3 give 0 and "N.D".
            If stk > 0 Then
                drows(2) = "Disp"
            Else
                drows(2) = "N.D"
            End If



            drows(3) = dread.GetValue(3)
            dtfournisseur1.Rows.Add(drows)
        End While
        basei = ConfigurationManager.ConnectionStrings("gestcomimag").ConnectionString

        dread.Close()
        sc.Dispose()
        ' The articles connection is closed before the picture database is opened, so at most one
        ' of the two is open here.
        sds.Close()

        Dim ms As New MemoryStream
        Dim sdsi As New SqlConnection(basei)
        If sdsi.State = ConnectionState.Closed Then
            sdsi.Open()

        End If
        Dim ri As String
        ri = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows(0), "Code")
        Dim dt2 As New DataTable
        ' selectFunc is used only to learn whether a picture row exists; doubling single quotes
        ' keeps the code inside the string literal.
        dt2 = selectFunc("artimag", "select pic from artimag where cod='" & Replace(ri, "'", "''") & "'", sdsi)
        If dt2.Rows.Count = 0 Then

        Else

            Dim sdi As New SqlCommand("select pic from artimag where cod=@cod", sdsi)
            sdi.Parameters.AddWithValue("@cod", If(ri, ""))

            ' ExecuteScalar returns pic from the first matching row. If it is NULL the cast fails,
            ' the steps below fail in turn, and the box stays empty.
            Dim b2 As Byte() = CType(sdi.ExecuteScalar(), Byte())

            ms.Write(b2, 0, b2.Length)

            ' ms is not closed, because a Bitmap built from a stream needs that stream for as long
            ' as the image lives; StretchImage then scales the picture to the box size.
            Dim bm As New Bitmap(ms)
            Me.PictureBox1.Image = bm
            Me.PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage

        End If
        sdsi.Close()
    End Sub
    ''' <summary>
    ''' Builds a fresh equivalents table with Code, Prix.HTVA (Decimal), Disp and a blank column,
    ''' binds it to gcgrid and sizes the first three columns. The key handler calls it before each
    ''' fill, because it is what creates dtfournisseur1.
    ''' </summary>
    Sub init0()
        dtfournisseur1 = New DataTable
        dtfournisseur1.Columns.Add("Code").ReadOnly = True
        dtfournisseur1.Columns.Add("Prix.HTVA", GetType(Decimal)).ReadOnly = True

        dtfournisseur1.Columns.Add("Disp").ReadOnly = True
        dtfournisseur1.Columns.Add(" ").ReadOnly = True


        gcgrid.DataSource = dtfournisseur1

        gvgrid.Columns(0).Width = 130
        gvgrid.Columns(1).Width = 110
        gvgrid.Columns(2).Width = 80

        ' Format rule 0 must already exist; it is placed on column 2, which holds the "Disp" or
        ' "N.D" text written by the key handler.
        gvgrid.FormatRules.Item(0).Column = gvgrid.Columns(2)
    End Sub


    ''' <summary>
    ''' Only Enter does anything: an empty box just keeps the focus in txtr, and any other text
    ''' calls affart and leaves.
    ''' </summary>
    Private Sub txtr_KeyUp(sender As Object, e As KeyEventArgs) Handles txtr.KeyUp
        If e.KeyCode = Keys.Enter Then
            If txtr.Text = "" Then
                txtr.Focus()
            Else
                affart()
                Exit Sub

            End If

        End If
    End Sub

End Class
