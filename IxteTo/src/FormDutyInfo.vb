''' <summary>
''' Edit form for one duty row. The caller puts the row id in l_id before showing it. Load fills the
''' name and memo when an id is given. b_save inserts through DutyInfoDB when the id is 0 and
''' updates that row otherwise.
''' </summary>
Public Class FormDutyInfo
    Inherits FormCss
    Dim da As New TalvaRix.DutyInfoDB
    Dim br As New PublicClass

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub FormDutyInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim id As String = Me.l_id.Text
            ' 空 id 为新增
            If id.Length = 0 Then Me.l_id.Text = "0"
            If id.Length > 0 Then
                ' A non-numeric id makes CLng throw, and an id with no matching row makes Rows(0)
                ' throw; both end in the message box below.
                Dim tb As System.Data.DataTable = da.Info("*", " and id=" & CLng(id), "")
                Me.t_name.EditValue = tb.Rows(0).Item("duty")
                Me.t_mem.EditValue = tb.Rows(0).Item("mem")
                tb.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim id As String = Me.l_id.Text
            ' Straight quotes are turned into ’, so the stored name and memo never contain a '.
            Dim tName As String = Replace(Me.t_name.Text, "'", "’")
            Dim tMem As String = Replace(Me.t_mem.Text, "'", "’")
            If StrJudge.Empty(tName, "职务名称") Then Exit Sub
            If CDbl(id) = 0 Then
                da.Insert(tName, tMem, PublicInfo.UserInfo.UserName)
                ' After an insert the form closes only when SaveSuccess returns False; on True it
                ' stays open.
                If Not br.SaveSuccess(Me.Panel1) Then Me.Close()
            Else
                da.Update(tName, tMem, PublicInfo.UserInfo.UserName, " id=" & id)
                PublicClass.EditSuccess()
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
    End Sub

    ' 关闭时总是返回 Yes, 列表随之刷新
    Private Sub FormDutyInfo_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Me.DialogResult = DialogResult.Yes
    End Sub
End Class
