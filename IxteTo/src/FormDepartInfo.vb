' Edits one department record, with the label l_id holding its key, which can be set before the
' form loads. On load, an empty key becomes "0" and a new code is fetched; otherwise the record's
' fields are read into the editors. Saving inserts when the key is 0 and updates by id when it is
' positive.
Imports TalvaRix
Public Class FormDepartInfo
    Inherits FormCss
    Dim da As New DepartInfoDB
    Dim ca As New CodeAdmDB
    Dim br As New PublicClass

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

#End Region

    Private Sub FormDepartInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim id As String = l_id.Text
            Dim ds As New DataTable
            ' id was read before l_id is set to "0", so a new record skips the lookup below, and a
            ' later save reads "0" and inserts.
            If id.Length = 0 Then
                l_id.Text = "0"
                t_code.EditValue = ca.GetCode("depart")
            End If
            If id.Length > 0 Then
                ds = da.Info("*", " and id=" & id, "")
                ' If no row matches, Rows(0) throws and the Catch shows the message.
                With ds.Rows(0)
                    t_code.EditValue = .Item("code")
                    t_depart.EditValue = .Item("depart")
                    t_mem.EditValue = .Item("mem")
                    t_man.EditValue = .Item("man")
                End With
                ds.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim id As String = l_id.Text
            Dim code As String = t_code.Text
            ' Straight apostrophes in the name, manager and memo become ’; the code is passed
            ' unchanged.
            Dim depart As String = Replace(t_depart.Text, "'", "’")
            Dim man As String = Replace(t_man.Text, "'", "’")
            Dim mem As String = Replace(t_mem.Text, "'", "’")
            Dim usercode As String = PublicInfo.UserInfo.UserCode
            If StrJudge.Empty(depart, "部门名称") = True Then
                Exit Sub
            End If
            ' For example, "0" inserts, while "12" updates with the filter " id=12"; text that is
            ' not a number makes CDbl throw into the Catch.
            If CDbl(id) = 0 Then
                da.Insert(code, depart, man, mem, usercode)
                ' l_id stays "0", so each further save inserts again, and the next entry gets a
                ' fresh code.
                If br.SaveSuccess(Panel1) Then t_code.EditValue = ca.GetCode("depart")
            End If
            If CDbl(id) > 0 Then
                da.Update(code, depart, man, mem, usercode, " id=" & id)
                PublicClass.EditSuccess()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Try
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub FormDepartInfo_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Try
            ' The form's Closed handler sets Yes, as the exit button does.
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
