' Edits one mileage record made of a start place, an arrival place and a distance. On load, the id
' in l_id sets the mode: an empty id becomes "0" for a new record, and any other id loads that row
' into the editors. Saving inserts when the id is 0 and updates that row when it is above 0.
Imports System.Data.SqlClient
Imports TalvaRix
Public Class FormMlgInfo
    Inherits FormCss

    '变量定义
    Private da As New MlgInfoDB
    Private br As New PublicClass

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    Private Sub FormAreaInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' id is read before l_id is set to "0", so an empty label keeps id empty and skips the
            ' lookup below.
            Dim id As String = l_id.Text
            Dim dt As New DataTable
            If id.Length = 0 Then l_id.Text = "0"

            If id.Length > 0 Then
                dt = da.Info("*", " and id=" & CLng(id), "")
                ' Only the first row returned is used; an id with no row makes Rows(0) throw, and
                ' the catch shows the error.
                With dt.Rows(0)
                    BE_Dep.EditValue = .Item("start")
                    BE_Des.EditValue = .Item("arrive")
                    t_distance.EditValue = .Item("mlg")
                End With
                dt.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
            Try
                Dim ID As String
                Dim Dep As String, Des As String, Dis As String, u As String
                ID = l_id.Text
                ' Straight single quotes become a typographic quote in all three values before
                ' Insert or Update sees them.
                Dep = Replace(BE_Dep.Text, "'", "’")
                Des = Replace(BE_Des.Text, "'", "’")
                Dis = Replace(t_distance.Text, "'", "’")
                u = PublicInfo.UserInfo.UserName

                ' The checks stop at the first empty field, so no save happens.
                If StrJudge.Empty(Dep, "起始地") = True Then Exit Sub
                If StrJudge.Empty(Des, "目的地") = True Then Exit Sub
                If StrJudge.Empty(Dis, "里程数") = True Then Exit Sub

                ' For example, "0" inserts and "12" updates row 12. A negative id does neither,
                ' and non-numeric text throws into the catch.
                If CType(ID, Double) = 0 Then
                    da.Insert(Dep, Des, Dis, u)
                    br.SaveSuccess(Panel1)
                End If
                If CType(ID, Double) > 0 Then
                    da.Update(Dep, Des, Dis, u, " id=" & CLng(ID))
                    br.EditSuccess()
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

    Private Sub FormDepartInfo_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Try
            ' Closing the form sets Yes too, so the caller gets the same result as from b_exit.
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub BE_Dep_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BE_Dep.ButtonClick
        ' tb is assigned before the modal list opens; BE_Des repeats these steps.
        tb = BE_Dep
        Dim frm As New FormAreaList()
        frm.a = Me
        frm.ShowDialog()
    End Sub

    Private Sub BE_Des_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BE_Des.ButtonClick
        tb = BE_Des
        Dim frm As New FormAreaList()
        frm.a = Me
        frm.ShowDialog()
    End Sub
End Class
