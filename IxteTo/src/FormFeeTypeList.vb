' Shows fee types in a grid and lets the user search them, pick one, add, edit or flag rows as
' deleted, with the add, edit and delete buttons disabled by user rights. The Load handler is the
' one refresh path: search, add, edit, delete and refresh all change data or the shared filter
' string selstr and then call it again. When field a holds another form, double-click or Enter
' writes the chosen row into that form's tb and closes this list, so it works as a picker.
Option Explicit On
Imports System.Data
Imports System.Data.OleDb
Public Class FormFeeTypeList
    Inherits IxteTo.FormCss
    ''' <summary>
    ''' Holds either an empty string or a condition that starts with " and ", as built in
    ''' b_select_Click. It persists between reloads, so a refresh keeps the last search.
    ''' </summary>
    Dim selstr As String = "" '查询条件
    ''' <summary>
    ''' Form that receives the picked fee type. While it is Nothing, double-click and Enter do
    ''' nothing.
    ''' </summary>
    Public a As FormCss
    ''' <summary>
    ''' Runs on every reload as well as on load, so the rights checks are applied again and the grid
    ''' is refilled each time.
    ''' </summary>
    Private Sub AreaInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If GetRight.GetUserRight("AddFeeType") = 0 Then
                b_add.Enabled = False
            End If
            If GetRight.GetUserRight("EditFeeType") = 0 Then
                b_edit.Enabled = False
            End If
            If GetRight.GetUserRight("DelFeeType") = 0 Then
                b_delete.Enabled = False
            End If
            Dim Info As New TalvaRix.FeeTypeInfoDB
            Dim ds1 As New DataTable
            ds1 = Info.Info("*", selstr, " order by id")
            Grid.DataSource = ds1
            ' The footer shows the row count, so a filter that returns 12 rows shows 12.
            GV.Columns(1).SummaryItem.DisplayFormat = ds1.Rows.Count
            GV.Columns(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            ds1.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Try
            If a Is Nothing Then Exit Sub
            ' Joins number and name with a slash, so number F01 and name Freight give
            ' "F01/Freight".
            a.tb.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "feeTypeNo") + "/" + GV.GetRowCellValue(GV.FocusedRowHandle, "feeTypeName")
            Me.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub b_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_select.Click
        Try
            Dim selcon As String = t_select.Text
            Dim selty As String = s_type.Text
            ' An empty search type clears the filter, and the reload then shows every row.
            If selty.Length = 0 Then selstr = ""
            If selty.Length > 0 Then
                Dim pbc As New PublicClass
                ' Empty search text clears selstr but exits before reloading, so the grid keeps
                ' its current rows until the next refresh.
                If StrJudge.Empty(t_select.Text, "查询内容") Then selstr = "" : Exit Sub
                Select Case selty
                    Case "费用名称"
                        ' A name search matches by prefix, while a number search must match
                        ' exactly. Doubling single quotes keeps text such as O'Neil inside the SQL
                        ' literal.
                        selstr = "feetypename like '" + selcon.Replace("'", "''") + "%'"
                    Case "费用编号"
                        selstr = "feetypeno = '" + selcon.Replace("'", "''") + "'"
                End Select
                selstr = " and " + selstr
            End If
            AreaInfo_Load(Me, e)
            Me.Grid.Focus()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub Grid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grid.KeyPress
        ' Enter (character 13) picks the focused row, the same as a double-click.
        If e.KeyChar = Chr(13) Then
            Grid_DoubleClick(sender, e)
        End If
    End Sub

    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Try
            Dim f As New FormFeeTypeInfo
            If f.ShowDialog() = DialogResult.Yes Then
                AreaInfo_Load(Me, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try
            Dim f As New FormFeeTypeInfo
            ' Passes the focused row's id to the dialog. An empty id means no row is focused, so
            ' nothing opens.
            f.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
            If f.l_id.Text = "" Then Exit Sub
            If f.ShowDialog() = DialogResult.Yes Then
                AreaInfo_Load(Me, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_refurbish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refurbish.Click
        Try
            AreaInfo_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try
            If GV.SelectedRowsCount = 0 Then Exit Sub
            Dim PF As New PublicClass
            Dim mp As New UpdateData.MassUpdate
            If PF.DeleteYesNo Then
                ' Flags the selected rows with isdel=1 instead of removing them. The reload below
                ' runs even when the user declines the prompt.
                mp.Update(GV, "update feetype set isdel=1 where id in", 0)
                PF.DeleteSuccess()
            End If
            AreaInfo_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_select_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_select.EditValueChanged
        Try
            ' Filters the rows already loaded as text is typed, without running a new query.
            If s_type.Text.Length > 0 And t_select.Text.Length > 0 Then
                Dim col
                Select Case s_type.Text
                    Case "费用名称"
                        col = "feetypename"
                    Case "费用编号"
                        col = "feetypeno"
                End Select
                PublicClass.SelectOP(Grid, GV, col, t_select.Text)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
