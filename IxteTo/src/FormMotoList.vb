' Shows vehicle records in a grid where the user can search, add, edit, soft-delete and pick a
' vehicle for the form held in a. On load, permission checks disable buttons, and the shared table
' BasicTalbe.S_MotoDt is shown if it already has rows; otherwise search() fills it. Adding,
' editing, deleting and refreshing all end in search(), which re-queries and replaces that shared
' table. The query button instead builds a filter from s_type and t_select and shows its own
' result without touching the cache. Double-click or Enter copies the focused row back to a and
' closes the form with OK.
Imports TalvaRix

Public Class FormMotoList
    ''' <summary>
    ''' Extra filter appended to the query: empty, or a fragment starting with " and ". The search
    ''' clears it after its query, so search() fills the shared cache with the full list.
    ''' </summary>
    Dim selstr As String = ""
    Public a As FormCss
    ''' <summary>
    ''' wt and vol are filled from the focused row's loadWt and loadVol only when a selection closes
    ''' the form with OK.
    ''' </summary>
    Public wt As String
    Public vol As String
    Private da As New TalvaRix.MotoInfoDB()

    Private Sub FormMotoList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '归属权限设置
            If getRight.GetUserRight("AddMotoInfo") = 0 Then
                Me.b_add.Enabled = False
            End If

            If getRight.GetUserRight("EditMotoInfo") = 0 Then
                Me.b_edit.Enabled = False
            End If

            If getRight.GetUserRight("DelMotoInfo") = 0 Then
                Me.b_delete.Enabled = False
            End If

            ' An empty cache means no earlier query has filled it, so the database is hit only
            ' once across openings of this form.
            If BasicTalbe.S_MotoDt.Rows.Count() = 0 Then
                search()
            Else
                Me.Grid.DataSource = BasicTalbe.S_MotoDt
                ' The row count becomes the footer's display format string, so 12 rows shows "12".
                Me.GV.Columns(1).SummaryItem.DisplayFormat = BasicTalbe.S_MotoDt.Rows.Count
                Me.GV.Columns(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            End If
        Catch Ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '选择
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Try
            ' With no a set, the grid is browse-only and double-click does nothing.
            If a Is Nothing Then
                Exit Sub
            Else
                CType(a.tb, DevExpress.XtraEditors.TextEdit).Text = Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "motoNo")
                vol = Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "loadVol")
                wt = Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "loadWt")
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch Ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '查询
    Private Sub b_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_select.Click
        Try
            ' Doubling single quotes lets the typed text sit inside the quoted SQL literals built
            ' below.
            Dim txt As String = Replace(Me.t_select.Text, "'", "''")
            Dim s_type As String = CType(Me.s_type, DevExpress.XtraEditors.TextEdit).Text

            ' An empty search type clears the filter, so the query returns every row.
            If s_type.Length = 0 Then
                selstr = ""
            End If

            If s_type.Length > 0 Then
                Dim op As New PublicClass()

                ' When the search text is judged empty, the filter is cleared and no query runs.
                If StrJudge.Empty(t_select.Text, "查询内容") Then
                    selstr = "" : Exit Sub
                End If

                Select Case s_type
                    Case "车牌号" : selstr = "motono like '" & txt & "%'"
                    Case "车辆名称" : selstr = "motoname like '" & txt & "%'"
                    Case "车辆类型" : selstr = "mototype = '" & txt & "'"
                    ' Val keeps only the leading number and Str adds a leading space, so "12.5t"
                    ' gives "loadwt = 12.5" and non-numeric text gives 0.
                    Case "承载重量" : selstr = "loadwt =" & Str(Val(txt)) & ""
                    Case "承载体积" : selstr = "loadvol =" & Str(Val(txt)) & ""
                    Case "司机" : selstr = "driver like '%" & txt & "%'"
                    Case "备注" : selstr = "mem like '%" & txt & "%'"
                End Select

                selstr = " and " & selstr
            End If

            Dim dt As New DataTable()
            ' The result is bound directly and not stored in S_MotoDt, so the cache keeps the
            ' unfiltered list.
            dt = Me.da.Info("*", selstr, " order by id")
            Me.Grid.DataSource = dt
            Me.GV.Columns(1).SummaryItem.DisplayFormat = dt.Rows.Count
            Me.GV.Columns(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            dt.Dispose()
            Me.Grid.Focus()
            selstr = ""

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub Grid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grid.KeyPress
        ' Enter (character 13) reuses the double-click selection path.
        If e.KeyChar = Chr(13) Then
            Grid_DoubleClick(sender, e)
        End If
    End Sub
    '新增
    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Try
            Dim f As New FormMotoInfo()
            ' The list is re-queried only when the dialog closes with Yes.
            If f.ShowDialog() = DialogResult.Yes Then
                search()
            End If
        Catch Ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '修改
    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try
            Dim f As New FormMotoInfo()
            f.l_id.Text = Me.GV.GetRowCellValue(Me.GV.FocusedRowHandle, "id")
            ' An empty id means no row is focused, so the edit dialog is not opened.
            If f.l_id.Text = "" Then
                Exit Sub
            End If
            If f.ShowDialog() = DialogResult.Yes Then
                search()
            End If
        Catch Ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '刷新
    Private Sub b_refurbish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refurbish.Click
        Try
            search()
        Catch Ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '删除
    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try
            ' Nothing is selected, so there is nothing to delete.
            If Me.GV.SelectedRowsCount = 0 Then Exit Sub
            Dim op As New PublicClass()
            Dim m As New UpdateData.MassUpdate
            If PublicClass.DeleteYesNo() = True Then
                ' Rows are not removed; isdel is set to 1 with the user and time, and the
                ' statement ends at "where id in" for the call that also receives the grid.
                m.Update(Me.GV, "update motoInfo set isdel=1, updtuser='" & Replace(PublicInfo.UserInfo.UserName, "'", "''") & "',updtdate='" & Now & "' where id in", 0)
                PublicClass.DeleteSuccess()
            End If
            ' The list reloads whether or not the user confirmed the delete.
            search()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '退出
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Try
            Me.Close()
        Catch Ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    'Grid过滤
    Private Sub t_select_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_select.EditValueChanged
        Try
            Dim f_string
            If CType(Me.s_type, DevExpress.XtraEditors.TextEdit).Text = "'" Then
                Me.Grid.DataSource = BasicTalbe.S_MotoDt
            End If
            ' Filtering runs only when both a type and search text are present, mapping the type
            ' to a column name and filtering the grid through SelectOP without querying the
            ' database.
            If CType(Me.s_type, DevExpress.XtraEditors.TextEdit).Text.Length > 0 And Me.t_select.Text.Length > 0 Then
                Select Case CType(Me.s_type, DevExpress.XtraEditors.TextEdit).Text
                    Case "备注" : f_string = "mem"
                    Case "车牌号" : f_string = "motono"
                    Case "车辆名称" : f_string = "motoname"
                    Case "车辆类型" : f_string = "mototype"
                    Case "承载重量" : f_string = "loadwt"
                    Case "承载体积" : f_string = "loadvol"
                    Case "司机" : f_string = "driver"
                End Select

                PublicClass.SelectOP(Me.Grid, Me.GV, f_string, Me.t_select.Text)
            End If
        Catch Ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Queries with the current selstr, replaces the shared S_MotoDt cache with the result and
    ''' rebinds the grid and its count footer.
    ''' </summary>
    Public Function search()
        Try
            BasicTalbe.S_MotoDt = da.Info("*", selstr, " order by id")
            Me.Grid.DataSource = BasicTalbe.S_MotoDt
            Me.GV.Columns(1).SummaryItem.DisplayFormat = BasicTalbe.S_MotoDt.Rows.Count
            Me.GV.Columns(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            Exit Function
        Catch Ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

End Class
