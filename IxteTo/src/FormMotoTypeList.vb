' Lists records fetched through MotoTypeDB in a DevExpress grid, filtered by the condition held in
' selstr. The load handler applies user rights to the add, edit and delete buttons, queries the
' data and binds it to the grid. The query button rebuilds selstr and calls the load handler
' again, as do the add, edit, delete and refresh actions after they change data. When a caller has
' set field a, double-click or Enter copies the focused row's motoName into a.tb and closes the
' form. Typing in the search box only filters rows already in the grid, through
' PublicClass.SelectOP.
Imports TalvaRix
Public Class FormMotoTypeList
    Inherits FormCss
    ''' <summary>
    ''' Extra query condition: empty means no filter; otherwise b_select_Click stores it with a
    ''' leading " and ".
    ''' </summary>
    Dim selstr As String = "" '查询语句
    ''' <summary>
    ''' Set by the opening form when this list is used to pick a name; left as Nothing, double-click
    ''' and Enter do nothing.
    ''' </summary>
    Public a As FormCss

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub MotoTypeList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A right value of 0 disables the button; this check reruns on every reload because
            ' each action calls this handler again.
            If GetRight.GetUserRight("AddMotoType") = 0 Then
                Me.b_add.Enabled = False
            End If
            If GetRight.GetUserRight("EditMotoType") = 0 Then
                Me.b_edit.Enabled = False
            End If
            If GetRight.GetUserRight("DelMotoType") = 0 Then
                Me.b_delete.Enabled = False
            End If
            Dim motoTypeDB As New MotoTypeDB
            Dim tempDt As New DataTable
            tempDt = motoTypeDB.Info("*", selstr, " order by id")
            Grid.DataSource = tempDt

            ' The footer of the second column shows the number of rows returned by the current
            ' query.
            GV.Columns(1).SummaryItem.DisplayFormat = tempDt.Rows.Count
            GV.Columns(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            tempDt.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Try
            If (a Is Nothing) Then
                Exit Sub
            End If
            a.tb.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "motoName")
            Me.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '查询按钮
    Private Sub b_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_select.Click
        Try
            Dim s As String = t_select.Text
            Dim stype As String = Me.s_type.Text
            ' An empty search type clears the filter, so the reload shows all rows.
            If stype.Length = 0 Then
                selstr = ""
            End If

            If stype.Length > 0 Then

                Dim pClass As New PublicClass
                ' Empty search text clears selstr but exits without reloading, so the grid keeps
                ' its previous rows until the next refresh.
                If StrJudge.Empty(t_select.Text, "查询内容") = True Then
                    selstr = ""
                    Exit Sub
                End If
                Select Case stype

                    Case "名称"
                        ' Prefix match with single quotes doubled, e.g. O'Ne becomes motoName like
                        ' 'O''Ne%'.
                        selstr = "motoName like '" & s.Replace("'", "''") & "%'"
                    Case "承载重量"
                        ' CDbl throws on non-numeric text, and the Catch shows the message;
                        ' InvariantCulture writes a dot as the decimal separator, so 2.5 becomes
                        ' loadwt =2.5.
                        selstr = "loadwt =" & CDbl(s).ToString(System.Globalization.CultureInfo.InvariantCulture) & ""
                    Case "承载体积"
                        selstr = "loadvol =" & CDbl(s).ToString(System.Globalization.CultureInfo.InvariantCulture) & ""
                    Case "备注"
                        ' Unlike the name search, this matches the text anywhere in mem.
                        selstr = "mem like '%" & s.Replace("'", "''") & "%'"
                End Select
                selstr = " and " & selstr
            End If
            MotoTypeList_Load(Me, e)
            Grid.Focus()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub Grid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grid.KeyPress
        ' Enter behaves like a double-click on the focused row.
        If e.KeyChar = Chr(13) Then '判断是否为回车
            Grid_DoubleClick(sender, e)
        End If
    End Sub
    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Try
            Dim MotoTypeInfo As New FormMotoTypeInfo
            ' The list reloads only when the info dialog returns Yes.
            If MotoTypeInfo.ShowDialog = Windows.Forms.DialogResult.Yes Then
                MotoTypeList_Load(Me, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try
            Dim MotoTypeInfo As New FormMotoTypeInfo
            MotoTypeInfo.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
            ' No usable focused row gives empty text, and the dialog is not opened.
            If MotoTypeInfo.l_id.Text = "" Then
                Exit Sub
            End If
            If MotoTypeInfo.ShowDialog = Windows.Forms.DialogResult.Yes Then
                MotoTypeList_Load(Me, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_refurbish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refurbish.Click
        Try
            MotoTypeList_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try
            If GV.SelectedRowsCount = 0 Then
                Exit Sub
            End If
            Dim PComm As New PublicClass
            Dim MassUpdate As New UpdateData.MassUpdate
            If PublicClass.DeleteYesNo = True Then
                ' Rows are not removed: they are marked isdel=1 with the current user name (quotes
                ' doubled) and time, and the statement is passed to MassUpdate together with the
                ' grid view.
                MassUpdate.Update(Me.GV, "update mototype set isdel=1, updtuser='" & PublicInfo.UserInfo.UserName.Replace("'", "''") & "',updtdate='" & Now & "' where id in", 0)
                PublicClass.DeleteSuccess()
            End If
            ' The reload runs even when the user declines the deletion.
            MotoTypeList_Load(Me, e)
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

    Private Sub t_select_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_select.EditValueChanged
        Try
            Dim str_sele
            ' The grid is filtered only when both a search type and search text are present.
            If s_type.Text.Length > 0 And t_select.Text.Length > 0 Then
                Select Case s_type.Text
                    Case "备注"
                        str_sele = "mem"
                    Case "承载重量"
                        str_sele = "loadwt"
                    Case "承载体积"
                        str_sele = "loadvol"
                    Case "名称"
                        str_sele = "motoName"
                End Select
                ' Filters the loaded rows in place; selstr and the database query are left
                ' unchanged.
                PublicClass.SelectOP(Grid, GV, str_sele, t_select.Text)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
