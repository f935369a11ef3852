' Handles the buttons and the grid double-click of an article list form whose detail panel,
' GroupBox1, is filled from the database. A double-click on the first column of gvgrid loads the
' chosen article's prices and VAT, plus any quantity already on an uninvoiced order line for the
' current client, then shows the panel. Button3 clears the panel and hides it again. Button2 and
' Button5 pass the client code and name to another form and bring it forward.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSplashScreen
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class listartdevc
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Puts every detail field back to empty text or 0 so the next grid pick starts from a blank
    ''' panel.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        artdf.Text = ""
        libdf.Text = ""
        pvhtva.Text = 0
        pvttc.Text = 0
        tvadf.Text = 0
        qtedf.Text = 0
        achi.Text = ""
        xf.Text = ""
        GroupBox1.Visible = False
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Me.Close()
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Copies clif and nclif into the other form before Show, so that form opens for the same
    ''' client.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        xf.Text = ""
        frmlistcmdcc.clif.Text = clif.Text
        frmlistcmdcc.nclif.Text = nclif.Text
        frmlistcmdcc.Show()
        frmlistcmdcc.Focus()
    End Sub




    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        xf.Text = ""
        frmlistcmdC.clif.Text = clif.Text
        frmlistcmdC.nclif.Text = nclif.Text
        frmlistcmdC.Show()
        frmlistcmdC.Focus()
    End Sub

    Private Sub gvgrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvgrid.DoubleClick
        ' Stops when no row is selected, because the code below reads index 0 of the selection.
        If gvgrid.GetSelectedRows().Length = 0 Then Exit Sub
        ' Only a double-click in the column at absolute index 0 opens the panel.
        If gvgrid.FocusedColumn.AbsoluteIndex = 0 Then
            Dim Da As DataTable = New DataTable
            Dim modereg As String = "02"
            Dim cmp As String = "0202"
            Dim disp As Double = 0
            Dim cd As String = ""

            cd = gvgrid.GetRowCellValue(gvgrid.GetSelectedRows()(0), "Code")
            Dim disponibilite As String = gvgrid.GetRowCellValue(gvgrid.GetSelectedRows()(0), "Disp")
            ' A row whose Disp value is "N.D" is never loaded.
            If disponibilite = "N.D" Then
                Exit Sub
            End If
            ' Set to 0 first so the previous article's quantity does not stay when no order line
            ' is found.
            qted.Text = 0
            If cd <> "" Then
                ' Replace doubles each single quote so the code cannot end the SQL string literal
                ' early.
                Da = selectFunc("articles", "select * from articles where cod='" & Replace(cd, "'", "''") & "'", Cn_DB)
                If Da.Rows.Count <> 0 Then


                    If Not Da.Rows(0)("cod") Is System.DBNull.Value Then
                        artdf.Text = Da.Rows(0)("cod")
                    End If
                    If Not Da.Rows(0)("libf") Is System.DBNull.Value Then
                        libdf.Text = Da.Rows(0)("libf")
                    End If
                    If Not Da.Rows(0)("tva") Is System.DBNull.Value Then
                        ' A null column keeps the field's earlier value. A value such as 19 is
                        ' shown as "19.00".
                        tvadf.Text = Format(CDbl(Da.Rows(0)("tva")), "0.00")
                    End If
                    If Not Da.Rows(0)("pvhtva") Is System.DBNull.Value Then
                        pvhtva.Text = Format(CDbl(Da.Rows(0)("pvhtva")), "0.00")
                    End If
                    If Not Da.Rows(0)("pvttc") Is System.DBNull.Value Then
                        pvttc.Text = Format(CDbl(Da.Rows(0)("pvttc")), "0.00")
                    End If


                    Dim cmpcmd As String = "61"
                    cmpcmd = "61"
                    ' Matches order lines by the article code just shown, the current client,
                    ' numfact = 0 and utlc = "61". Only the first matching row's qtedf is used.
                    Da = selectFunc("dcmdeclipp", "select dcmdeclipp.numdf,dcmdeclipp.artdf,dcmdeclipp.qtedf from dcmdeclipp inner join cmdeclipp on (dcmdeclipp.numdf=cmdeclipp.numf) where  dcmdeclipp.artdf='" & Replace(artdf.Text, "'", "''") _
                                    & "' and cmdeclipp.clif='" & Replace(clif.Text, "'", "''") & "' and cmdeclipp.numfact=0 and cmdeclipp.utlc='" & cmpcmd & "'", Cn_DB)
                    If Da.Rows.Count <> 0 Then

                        If Not Da.Rows(0)("qtedf") Is System.DBNull.Value Then
                            qted.Text = CDbl(Da.Rows(0)("qtedf"))
                        End If

                    End If
                End If
                achi.Text = ""
                ' Dossier is read from the first selected row of gvFournisseur, not from gvgrid.
                achi.Text = gvFournisseur.GetRowCellValue(gvFournisseur.GetSelectedRows()(0), "Dossier")
                GroupBox1.Visible = True
                ' Focus goes to the quantity field once the panel is visible.
                qtedf.Focus()
            End If

        End If
    End Sub

    Private Sub gcFournisseur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcFournisseur.Click

    End Sub

    Private Sub gcgrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcgrid.Click

    End Sub


End Class
