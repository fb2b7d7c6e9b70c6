' Shows the user list in a grid and lets the operator search, add, edit, soft-delete users and
' open a user's rights, with each button enabled only when the matching right is held. The load
' handler is the single reload path: it reads rows through UserInfoDB with the filter held in
' selstr, and the search, add, edit and delete handlers call it again afterwards. b_select builds
' selstr from the chosen field and text, while typing in t_select filters the rows already loaded.
' When a caller sets a, the form acts as a picker that returns a name.
Imports TalvaRix
Imports DevExpress.XtraEditors
Imports IxteTo.UpdateData
Imports DBOP
Public Class FormUserList
    Inherits FormCss

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Dim br As New PublicClass
    ''' <summary>
    ''' Set by the caller only when the form is used as a picker; Grid_DoubleClick writes the chosen
    ''' name into its tb.
    ''' </summary>
    Public a As FormCss
    ''' <summary>
    ''' Search condition kept between reloads; empty means no extra filter, otherwise it starts with
    ''' " and ".
    ''' </summary>
    Dim selstr As String = ""
    Private Sub FormUserList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A right value of 0 disables the button; any other value leaves it enabled.
            If GetRight.GetUserRight("AddUser") = 0 Then
                b_add.Enabled = False
            End If
            If GetRight.GetUserRight("EditUser") = 0 Then
                b_edit.Enabled = False
            End If
            If GetRight.GetUserRight("DelUser") = 0 Then
                b_delete.Enabled = False
            End If
            If GetRight.GetUserRight("PowerAdm") = 0 Then
                Me.SimpleButton1.Enabled = False
            End If

            Dim userdb As New UserInfoDB
            Dim dt As New DataTable
            dt = userdb.InfoView("*", selstr, " order by id")
            Grid.DataSource = dt
            ' The row count is written into the summary's format string each time the data is
            ' reloaded.
            GV.Columns.Item(1).SummaryItem.DisplayFormat = dt.Rows.Count
            GV.Columns.Item(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            dt.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_select.Click
        Dim con As String
        Dim lx As String
        Dim dt As DataTable
        Try
            ' Single quotes are doubled so the text can sit inside a quoted SQL literal, e.g.
            ' O'Neil becomes O''Neil.
            con = t_select.Text.Replace("'", "''")
            lx = s_Type.Text
            ' With no search field chosen, the filter is cleared and the reload below shows every
            ' row.
            If lx.Length = 0 Then selstr = ""
            If lx.Length > 0 Then
                Dim aa As New PublicClass
                ' If StrJudge.Empty reports the search text empty, the filter is cleared and the
                ' handler returns without reloading.
                If StrJudge.Empty(t_select.Text, "查询内容") Then
                    selstr = ""
                    Exit Sub
                End If
                Select Case lx
                    Case "用户名"
                        ' The user name is matched as a prefix while the other fields match
                        ' anywhere, e.g. text ab gives " and code like 'ab%'".
                        selstr = "code like '" & con & "%'"
                    Case "姓名"
                        selstr = "cname like '%" & con & "%'"
                    Case "部门"
                        selstr = "depart like  '%" & con & "%'"
                    Case "备注"
                        selstr = "mem like '%" & con & "%'"
                End Select
                selstr = " and " & selstr
            End If
            Call FormUserList_Load(Me, e)
            Grid.Focus()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Try
            Dim ui As New FormUserInfo
            If ui.ShowDialog() = DialogResult.Yes Then Call FormUserList_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Try
            ' Outside picker use a double-click does nothing.
            If a Is Nothing Then Exit Sub
            Me.a.tb.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "cname")
            Me.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try
            If GV.SelectedRowsCount = 0 Then Exit Sub

            Dim bb As New PublicClass
            Dim del As New MassUpdate

            ' Runs only after the user confirms; the reload at the end runs either way.
            If PublicClass.DeleteYesNo() = True Then
                ' The statement ends at "where id in" and is passed with the grid to
                ' MassUpdate.Update; it marks rows deleted and stamps the current user and time.
                del.Update(GV, "update userInfo set isdel=1, updtuser='" & PublicInfo.UserInfo.UserName.Replace("'", "''") & "',updtdate='" & Now & "' where id in", 0)
                Dim db As New DBOP.DBOP
                ' Resets isdel on the record with id 1 straight after, so that record stays
                ' undeleted even if it was selected.
                db.Update("update userinfo set isdel=0 where id=1")
                db.close()
                db.Dispose()
                PublicClass.DeleteSuccess()
            End If
            Call FormUserList_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub


    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        ' Setting DialogResult on a modally shown form closes it.
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try
            Dim uf As New FormUserInfo
            uf.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
            ' An empty id means no row is focused, so the edit form is not shown.
            If uf.l_id.Text = "" Then Exit Sub
            If uf.ShowDialog() = DialogResult.Yes Then Call FormUserList_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_refurbish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Call FormUserList_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            Dim ur As New FormUserRight
            ur.Text = "[" & GV.GetRowCellValue(GV.FocusedRowHandle, "cname") & "]"
            ur.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
            If ur.l_id.Text = "" Then Exit Sub
            ur.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub


    Private Sub t_select_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_select.EditValueChanged
        Dim a
        Try
            ' Filters the rows already in the grid through PublicClass.SelectOP as the text
            ' changes, using the column that matches the chosen search field, without querying the
            ' database again.
            If Me.s_Type.Text.Length > 0 And t_select.Text.Length > 0 Then
                Select Case Me.s_Type.Text
                    Case "备注"
                        a = "mem"
                    Case "用户名"
                        a = "code"
                    Case "姓名"
                        a = "cname"
                    Case "部门"
                        a = "depart"
                End Select
                PublicClass.SelectOP(Me.Grid, Me.GV, a, t_select.Text)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
