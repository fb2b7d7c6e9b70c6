' Does the same confirm/cancel workflow as the general receipt confirmation, but on the finance
' columns hdcwstate, hdcwdate and hdcwname of one orderinfo row, keyed by l_id. The load handler
' disables buttons from the AddHDCW/DeleteHDCW rights and from the stored hdcwstate. The click
' handlers each ask for confirmation, write the new state stamped with Now and the current user,
' set DialogResult to Yes and dispose the form.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

Partial Public Class FormHDCW
    Inherits IxteTo.FormCss

    Friend frm As FormOrderList

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

#End Region

    Private Sub b_hd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_hd.Click
        Try
            Dim s As Integer
            s = MsgBox("确认要做回单确认（财务）么？", MsgBoxStyle.YesNo, "提示")
            ' MsgBox returns 6 for Yes; any other answer leaves the row untouched.
            If s = 6 Then
                Dim dbo As DBOP.DBOP
                Dim strSql As String
                ' The state is written as the text '1' while the load handler compares it
                ' numerically with 1. The user name has its quotes doubled so it stays inside its
                ' SQL literal.
                strSql = "update orderinfo" + _
                            " set hdcwdate='" & Now & "',hdcwname='" & Replace(IxteTo.PublicInfo.UserInfo.UserName, "'", "''") _
                            & "',hdcwstate='1' where id =" & CLng(l_id.Text)

                dbo = New DBOP.DBOP
                dbo.Update(strSql)

                MsgBox("回单确认（财务）成功！", MsgBoxStyle.OkOnly, Nothing)
                Me.DialogResult = Windows.Forms.DialogResult.Yes
                Me.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_nohd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_nohd.Click
        Try
            Dim s As Integer
            s = MsgBox("确认要取消回单确认（财务）么？", MsgBoxStyle.YesNo, "提示")
            If s = 6 Then
                Dim dbo As DBOP.DBOP
                Dim strSql As String
                strSql = "update orderinfo" + _
                            " set hdcwdate='" & Now & "',hdcwname='" & Replace(IxteTo.PublicInfo.UserInfo.UserName, "'", "''") _
                            & "',hdcwstate='0' where id =" & CLng(l_id.Text)

                dbo = New DBOP.DBOP
                dbo.Update(strSql)

                MsgBox("回单确认（财务）取消成功！", MsgBoxStyle.OkOnly, Nothing)
                Me.DialogResult = Windows.Forms.DialogResult.Yes
                Me.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub


    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub FormHDCW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' These permission checks only ever disable buttons. The state check below can disable
            ' more, but cannot undo these.
            If IxteTo.GetRight.GetUserRight("AddHDCW") = 0 Then
                b_hd.Enabled = False
            End If
            If IxteTo.GetRight.GetUserRight("DeleteHDCW") = 0 Then
                b_nohd.Enabled = False
            End If

            Dim objOrderInfoDB As New TalvaRix.OrderInfoDB
            ' Rows(0) fails when no order matches the id, and the catch shows the error text. A
            ' state of 0 leaves only confirm available, and 1 leaves only cancel.
            Dim dr As DataRow = objOrderInfoDB.Info("hdcwstate", " and id=" & CLng(l_id.Text), "").Rows(0)
            If dr(0) = 0 Then
                b_nohd.Enabled = False
            End If
            If dr(0) = 1 Then
                b_hd.Enabled = False
            End If

            dr = Nothing
            objOrderInfoDB = Nothing

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
