''' <summary>
''' Shows client records in a grid where the user can filter, add, edit, view and soft-delete them,
''' and can pass a chosen client back to an opening FormCss. Rows come from da.Info and are cached
''' in BasicTalbe.S_ClientDt. When the cache already has rows, Load binds it directly instead of
''' querying again. The filter button builds a condition in selstr, queries with it, then clears
''' selstr, so a later search() reloads the full list. After each load, column 1's summary shows the
''' row count.
''' </summary>
Public Class FormClientList
    ''' <summary>
    ''' Holds a condition fragment that starts with " and " and is passed to da.Info. Empty means no
    ''' extra condition. It is cleared after each filter query, so search() normally runs without a
    ''' filter.
    ''' </summary>
    Dim selstr As String = ""
    ''' <summary>
    ''' The form that receives the chosen client. When it is Nothing, selecting a row does nothing.
    ''' </summary>
    Public a As FormCss
    Dim da As New TalvaRix.ClientInfoDB
    Private Sub FormClientList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Each button is disabled when GetUserRight returns 0 for its right name.
            If GetRight.GetUserRight("AddClient") = 0 Then b_add.Enabled = False
            If GetRight.GetUserRight("EditClient") = 0 Then b_edit.Enabled = False
            If GetRight.GetUserRight("DelClient") = 0 Then b_delete.Enabled = False
            ' An empty cache triggers a query. Otherwise the cached table is bound as it is, so it
            ' shows data from the last query until Refresh is clicked.
            If BasicTalbe.S_ClientDt.Rows.Count = 0 Then
                search()
            Else
                Grid.DataSource = BasicTalbe.S_ClientDt
                ' DisplayFormat is set to the row count itself, so 42 rows puts "42" in the
                ' footer.
                GV.Columns.Item(1).SummaryItem.DisplayFormat = BasicTalbe.S_ClientDt.Rows.Count
                GV.Columns.Item(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            End If
        Catch ex As Exception : MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Try
            ' Puts "code/company" into the opener's tb, for example "C001/Acme". Without an opener
            ' (a is Nothing) a double-click does nothing.
            If a Is Nothing Then Exit Sub
            a.tb.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "code") & "/" & GV.GetRowCellValue(GV.FocusedRowHandle, "company")
            Close()
        Catch ex As Exception : MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_select.Click
        Try
            ' Single quotes are doubled so the text stays inside the SQL literal; O'Neil becomes
            ' O''Neil.
            Dim t_select_str As String = Replace(t_select.Text, "'", "''")
            Dim s_type_str As String = s_type.Text
            ' Without a chosen field, the filter is cleared and every row is loaded.
            If s_type_str.Length = 0 Then selstr = ""
            If s_type_str.Length > 0 Then
                Dim PublicClass As New PublicClass
                ' When the search text is empty, the method stops without querying.
                If StrJudge.Empty(t_select.Text, "查询内容") Then selstr = "" : Exit Sub
                Dim Str As String = s_type_str
                ' Mnemonic and code match as a prefix, type must match exactly, and the other
                ' fields match the text anywhere.
                Select Case Str
                    Case "助记符"
                        selstr = "mnemonic like '" & t_select_str & "%'"
                    Case "代码"
                        selstr = "code like '" & t_select_str & "%'"
                    Case "客户名称"
                        selstr = "company like '%" & t_select_str & "%'"
                    Case "客户类型"
                        selstr = "type = '" & t_select_str & "'"
                    Case "联系人"
                        selstr = "man like '%" & t_select_str & "%'"
                    Case "地址"
                        selstr = "addr like '%" & t_select_str & "%'"
                    Case "备注"
                        selstr = "mem like '%" & t_select_str & "%'"
                End Select
                selstr = " and " & selstr
            End If
            Dim dt As New DataTable
            ' The filtered result is not stored in S_ClientDt, so the cached full list stays in
            ' place for the next Load.
            dt = da.Info("*", selstr, " order by id")
            Grid.DataSource = dt
            GV.Columns.Item(1).SummaryItem.DisplayFormat = dt.Rows.Count
            GV.Columns.Item(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            dt.Dispose()
            Grid.Focus()
            ' Clearing the filter means later add, edit, delete or refresh reloads show every
            ' client.
            selstr = ""
        Catch ex As Exception : MsgBox(Err.Description)
        End Try
    End Sub


    Private Sub Grid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grid.KeyPress
        ' Pressing Enter (character 13) acts like a double-click.
        If e.KeyChar = Chr(13) Then Grid_DoubleClick(sender, e)

    End Sub

    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Try
            Dim f As New FormClientInfo
            ' The list reloads only when the dialog returns Yes.
            If f.ShowDialog = DialogResult.Yes Then search()
        Catch ex As Exception : MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try
            Dim f As New FormClientInfo
            ' The id comes from the focused row. When no row is focused it is empty, and the next
            ' line exits.
            f.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
            If f.l_id.Text = "" Then Exit Sub
            If f.ShowDialog = DialogResult.Yes Then search()
        Catch ex As Exception : MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_refurbish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refurbish.Click
        Try
            search()
        Catch ex As Exception : MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try
            ' With no rows selected, Delete does nothing.
            If GV.SelectedRowsCount = 0 Then Exit Sub
            Dim PublicClass As New PublicClass
            Dim UpdateData As New UpdateData.MassUpdate
            If PublicClass.DeleteYesNo Then
                ' Rows are flagged isdel=1 and stamped with the current user and time instead of
                ' being removed. Quotes in the user name are doubled.
                UpdateData.Update(GV, "update ClientInfo set isdel=1, updtuser='" & Replace(PublicInfo.UserInfo.UserName, "'", "''") & "',updtdate='" & Now & "' where id in", 0)
                PublicClass.DeleteSuccess()
            End If
            ' The list reloads even when the user declines the delete.
            search()
        Catch ex As Exception : MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Try
            Close()
        Catch ex As Exception : MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_select_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_select.EditValueChanged
        Dim Onme
        Try
            ' The grid-side search runs only when both a field and some text are given.
            If s_type.Text.Length > 0 And t_select.Text.Length > 0 Then
                Dim Str As String = s_type.Text
                Select Case Str
                    Case "助记符"
                        Onme = "mnemonic"
                    Case "代码"
                        Onme = "code"
                    Case "客户名称"
                        Onme = "company"
                    Case "客户类型"
                        Onme = "type"
                    Case "联系人"
                        Onme = "man"
                    Case "地址"
                        Onme = "addr"
                    Case "备注"
                        Onme = "mem"
                End Select
                ' SelectOP receives the column name chosen above and the raw typed text.
                PublicClass.SelectOP(Grid, GV, Onme, t_select.Text)
            End If
        Catch ex As Exception : MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Queries with the current selstr, replaces the shared cache, rebinds the grid and updates the
    ''' footer count. It returns no value.
    ''' </summary>
    Public Function search()
        Try
            BasicTalbe.S_ClientDt = da.Info("*", selstr, " order by id")
            Grid.DataSource = BasicTalbe.S_ClientDt
            GV.Columns.Item(1).SummaryItem.DisplayFormat = BasicTalbe.S_ClientDt.Rows.Count
            GV.Columns.Item(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        Catch ex As Exception : MsgBox(Err.Description)
        End Try
    End Function

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            Dim f As New FormClientInfo
            f.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
            ' The dialog is view-only because saving is disabled.
            f.b_save.Enabled = False
            If f.l_id.Text = "" Then Exit Sub
            ' Running Load again finds the cache non-empty, so it rebinds the cached table without
            ' a new query.
            If f.ShowDialog = DialogResult.Yes Then FormClientList_Load(Me, e)
        Catch ex As Exception : MsgBox(Err.Description)
        End Try
    End Sub
End Class
