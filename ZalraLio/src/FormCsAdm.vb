' Lists service records in a grid, filtered by the client and content text boxes, and offers add,
' edit, view and delete actions gated by user rights. The load handler builds a filter string in
' selstr, fetches rows through CsListDB.InfoView and binds them to Grid3. Every action that may
' change data calls the load handler again, so the grid and button states refresh. Edit and view
' pass the focused row's first column value to FormCsInfo through its l_id label.
Imports TalvaRix
Imports IxteTo
Public Class FormCsAdm
    Inherits IxteTo.FormCss


    Private selstr As String = ""
    Private Sub FormCsAdm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Rights are checked on every reload, since the other handlers re-run this method; a
            ' button is only disabled here and is never re-enabled.
            If (IxteTo.GetRight.GetUserRight("AddCsAdm") = False) Then
                Me.b_add.Enabled = False
            End If
            If (IxteTo.GetRight.GetUserRight("DelCsAdm") = False) Then
                Me.b_delete.Enabled = False
            End If
            If (IxteTo.GetRight.GetUserRight("EditCsAdm") = False) Then
                Me.b_edit.Enabled = False
            End If

            Dim SqlDB As New TalvaRix.CsListDB
            Dim dt As New DataTable
            ' Cleared first so that conditions from an earlier search do not pile up when the
            ' method runs again.
            selstr = ""

            '''加入查询条件
            If (Me.t_client.Text <> "") Then
                ' When LeftStr yields a value, the client is matched exactly on 客户编号; otherwise
                ' RightStr of the text is matched as a substring of 服务对象. Single quotes are
                ' doubled so the value stays inside the SQL literal.
                If (StrOp.LeftStr(Me.t_client.Text) <> "") Then
                    selstr = selstr & " and 客户编号='" & StrOp.LeftStr(Me.t_client.Text).Replace("'", "''") & "'"
                Else
                    selstr = selstr & " and 服务对象 like '%" & StrOp.RightStr(Me.t_client.Text).Replace("'", "''") & "%'"
                End If
            End If

            If (Me.t_cscontent.Text <> "") Then
                selstr = selstr & " and 服务内容 like '%" & IxteTo.StrOp.ReplaceYH(Me.t_cscontent.Text) & "%'"
            End If

            ' Each condition was appended with a leading " and ", and rows come back newest id
            ' first.
            dt = SqlDB.InfoView("*", selstr, " order by id desc")


            Me.Grid3.DataSource = dt
            dt.Dispose()

            Dim gv3style As New MelleNex.GVStyleBF.OrderCsGV
            gv3style.formatOrderCsGV(Me.GV3)
            gv3style = Nothing

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Dim fci As New FormCsInfo

        ' The grid is reloaded only when the dialog returns Yes.
        If (fci.ShowDialog() = Windows.Forms.DialogResult.Yes) Then
            FormCsAdm_Load(Me, e)
        End If

    End Sub

    Private Sub b_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_select.Click
        FormCsAdm_Load(Me, e)
    End Sub

    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try
            ' Nothing happens unless a row is selected.
            If (Me.GV3.SelectedRowsCount = 0) Then
                Return
            End If

            Dim fci As New FormCsInfo

            fci.l_id.Text = Me.GV3.GetRowCellValue(Me.GV3.FocusedRowHandle, Me.GV3.Columns(0))


            If (fci.ShowDialog() = Windows.Forms.DialogResult.Yes) Then
                FormCsAdm_Load(Me, e)
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click

        Try

            If (Me.GV3.SelectedRowsCount = 0) Then
                Return
            End If

            Dim DI As New IxteTo.DeleteInfo

            If (DI.DeleteData(Me.GV3, "cslist")) Then
                FormCsAdm_Load(Me, e)
            End If


        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the focused record read-only by disabling save, and stops if the first column gives an
    ''' empty id.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            Dim fci As New FormCsInfo

            fci.l_id.Text = Me.GV3.GetRowCellValue(Me.GV3.FocusedRowHandle, Me.GV3.Columns(0))

            If (fci.l_id.Text = "") Then
                Return
            End If

            fci.b_save.Enabled = False
            fci.ShowDialog()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        MyBase.Close()
        MyBase.Dispose()
    End Sub


End Class
