' A list form for duty records: it loads the rows into a grid, adds a count summary, and enables
' the add, edit and delete buttons by the user's rights. Add, edit and double-click open
' FormDutyInfo as a dialog, and a Yes result reloads the list. Delete soft-deletes the selected
' rows and then reloads. Search builds the shared selstr filter, which every reload reads.
Imports TalvaRix
Public Class FormDutyList
    Inherits IxteTo.FormCss

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器要求此项调用。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

    ''' <summary>
    ''' Extra SQL condition added to the query. When set it starts with " and ", and empty means no
    ''' filter. A filter stays in force through later reloads until a search clears it.
    ''' </summary>
    Dim selstr As String = ""
    ''' <summary>
    ''' Also called directly as the refresh routine. The rights checks only disable buttons and
    ''' never enable them again.
    ''' </summary>
    Private Sub FormDutyList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '取权限
            '判断增加权限是否可用
            If GetRight.GetUserRight("AddDuty") = False Then
                b_add.Enabled = False
            End If
            '判断修改权限是否可用
            If GetRight.GetUserRight("EditDuty") = False Then
                b_edit.Enabled = False
            End If
            '判断删除权限是否可用
            If GetRight.GetUserRight("DelDuty") = False Then
                b_delete.Enabled = False
            End If
            Dim DutyDB As New DutyInfoDB
            Dim DT As New DataTable
            ' Takes the column list, the selstr condition and an ordering, so rows come back
            ' sorted by id.
            DT = DutyDB.Info("*", selstr, " order by id")
            Grid.DataSource = DT
            '这一句是显示合计数
            GV.Columns(1).SummaryItem.DisplayFormat = "{0}"
            ' Counts the rows under column index 1 and shows the plain number, for example "12".
            GV.Columns(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            DT.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Try
            Dim frm As FormDutyInfo = New FormDutyInfo
            ' The focused row's id goes into the dialog's l_id label before the dialog opens.
            frm.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
            Dim dr As DialogResult = frm.ShowDialog()
            ' Only a Yes result causes a reload.
            If dr = DialogResult.Yes Then
                FormDutyList_Load(Me, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Try
            Dim frm As FormDutyInfo = New FormDutyInfo
            Dim dr As DialogResult = frm.ShowDialog()
            If dr = DialogResult.Yes Then
                FormDutyList_Load(Me, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Try
            ' When the form was opened with ShowDialog, setting DialogResult closes it and returns
            ' Yes to the caller.
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try
            Dim frm As FormDutyInfo = New FormDutyInfo
            frm.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
            ' An empty id means no row is focused, for example in an empty grid, so no dialog
            ' opens.
            If frm.l_id.Text = "" Then
                Exit Sub
            End If
            Dim dr As DialogResult = frm.ShowDialog()
            If dr = DialogResult.Yes Then
                FormDutyList_Load(Me, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try
            If GV.SelectedRowsCount = 0 Then
                Exit Sub
            End If
            Dim P As New PublicClass
            Dim MU As New UpdateData.MassUpdate
            If PublicClass.DeleteYesNo = True Then
                ' Rows are not removed: isdel is set to 1, and the user name and current time are
                ' stored.
                MU.Update(GV, "update DutyInfo set isdel=1, updtuser='" & _
                    PublicInfo.UserInfo.UserName & "',updtdate='" & Now & "' where id in", 0)
                PublicClass.DeleteSuccess()
            End If
            ' Reloads whether or not the deletion was confirmed.
            FormDutyList_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_refurbish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refurbish.Click
        Try
            FormDutyList_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_select.Click
        Try
            Dim P As New PublicClass
            Dim type As String = s_type.Text
            ' Doubles single quotes so the text stays inside the SQL literal, for example O'Neil
            ' becomes O''Neil.
            Dim val As String = Replace(t_select.Text, "'", "''")
            If type.Length = 0 Then
                selstr = ""
            End If
            If type.Length > 0 Then
                ' An empty search text clears the filter but exits before reloading, so the grid
                ' keeps its current rows until the next refresh.
                If StrJudge.Empty(t_select.Text, "查询内容") = True Then
                    selstr = ""
                    Exit Sub
                End If
                Select Case type
                    Case "职务名称"
                        selstr = "duty like '%" & val & "%'"
                    Case "备注"
                        selstr = "mem like '%" & val & "%'"
                End Select
                ' The " and " prefix joins this condition to the query's own condition. For
                ' example, type 职务名称 with text 经理 gives " and duty like '%经理%'".
                selstr = " and " & selstr
            End If
            FormDutyList_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub t_select_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_select.EditValueChanged
        Dim txt As Object
        Try
            ' VB's And evaluates both lengths every time; it does not short-circuit.
            If s_type.Text.Length > 0 And t_select.Text.Length > 0 Then
                Select Case s_type.Text
                    Case "职务名称"
                        txt = "duty"
                    Case "备注"
                        txt = "mem"
                End Select
                ' Runs on every edit of the search text and maps the chosen type to its column
                ' name before passing it to SelectOP.
                PublicClass.SelectOP(Grid, GV, txt, t_select.Text)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
