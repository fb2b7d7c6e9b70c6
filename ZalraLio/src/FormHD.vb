' Lets a user set or clear the receipt-confirmation flag (hdstate) on a single orderinfo row,
' identified by the id shown in l_id. On load, the form turns off the buttons the user may not use
' or that would not change the stored state. Each confirm handler asks Yes/No, then writes the new
' state with the current time and user name. It then marks the dialog result Yes and disposes the
' form.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

Partial Public Class FormHD
    Inherits IxteTo.FormCss

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

#End Region


    Private Sub FormHD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Each check here can only disable a button, never re-enable it. So a button stays
            ' usable only when both the permission and the current state allow it.
            If IxteTo.GetRight.GetUserRight("AddHD") = 0 Then
                b_hd.Enabled = False
            End If
            If IxteTo.GetRight.GetUserRight("DeleteHD") = 0 Then
                b_nohd.Enabled = False
            End If

            Dim objOrderInfoDB As New TalvaRix.OrderInfoDB
            ' The id is parsed with CLng, so non-numeric text raises an error. The catch block
            ' reports it, and any buttons already disabled stay that way.
            Dim dr As DataRow = objOrderInfoDB.Info("hdstate", " and id=" & CLng(l_id.Text), "").Rows(0)
            ' A state of 0 means there is nothing to cancel, and 1 means it is already confirmed.
            ' For example, hdstate 1 with AddHD granted still leaves b_hd off.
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

    Private Sub b_nohd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_nohd.Click
        Try
            Dim s As Integer
            s = MsgBox("确认要取消回单确认么？", MsgBoxStyle.YesNo, "提示")
            If s = 6 Then
                Dim dbo As DBOP.DBOP
                Dim strSql As String
                ' Doubling single quotes keeps an apostrophe in the user name from ending the SQL
                ' literal. The date is Now converted to text by the current culture.
                strSql = "update orderinfo" + _
                            " set hddate='" & Now & "',hdname='" & Replace(IxteTo.PublicInfo.UserInfo.UserName, "'", "''") _
                            & "',hdstate='0'" & _
                            " where id =" & CLng(l_id.Text)

                dbo = New DBOP.DBOP
                dbo.Update(strSql)

                MsgBox("回单确认取消成功！", MsgBoxStyle.OkOnly, Nothing)
                ' DialogResult is set to Yes only after the update runs, so Yes signals a write
                ' was attempted without error.
                Me.DialogResult = Windows.Forms.DialogResult.Yes
                Me.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_hd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_hd.Click
        Try
            Dim s As Integer
            s = MsgBox("确认要做回单确认么？", MsgBoxStyle.YesNo, "提示")
            If s = 6 Then
                Dim dbo As DBOP.DBOP
                Dim strSql As String
                strSql = "update orderinfo" + _
                            " set hddate='" & Now & "',hdname='" & Replace(IxteTo.PublicInfo.UserInfo.UserName, "'", "''") _
                            & "',hdstate='1'" & _
                            " where id =" & CLng(l_id.Text)

                dbo = New DBOP.DBOP
                dbo.Update(strSql)

                MsgBox("回单确认成功！", MsgBoxStyle.OkOnly, Nothing)
                Me.DialogResult = Windows.Forms.DialogResult.Yes
                Me.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        ' Leaving by this button never sets DialogResult to Yes.
        Me.Close()
        Me.Dispose()
    End Sub


End Class
