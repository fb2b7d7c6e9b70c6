''' <summary>
''' A dialog that collects a sign date and time, signer, note and sign state, checks that date and
''' state are filled, and passes the values to the order list held in frm through addSignedTime
''' before closing itself. The signer can be picked from a user-list dialog opened from the signer
''' box's button.
''' </summary>
Public Class FormAddSigned
    Inherits IxteTo.FormCss

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器所必需的
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' The order list that receives the result; it must be set before the sign button is clicked,
    ''' or the call at the end fails and its error is shown.
    ''' </summary>
    Friend frm As FormOrderList
#End Region

    Private Sub FormSigned_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_sign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_sign.Click
        Try
            If t_signdate.Text = "" Then
                MsgBox("请选择签收时间！")
                Exit Sub
            End If
            ' The time box is not checked, so an empty time leaves a trailing space.
            Dim signtime As String = t_signdate.Text & " " & t_signtime.Text
            Dim signname As String = IxteTo.StrOp.ReplaceYH(t_signname.Text)
            Dim signmem As String = IxteTo.StrOp.ReplaceYH(t_signmem.Text)
            Dim orderstate As String = t_orderstate.Text
            If orderstate = "" Then
                MsgBox("请选择签收状态！")
                Exit Sub
            End If
            ' The two state labels map to codes "2" and "3"; any other text is passed on
            ' unchanged.
            If orderstate = "已签收" Then
                orderstate = "2"
            End If
            If orderstate = "不签收" Then
                orderstate = "3"
            End If
            frm.addSignedTime(signtime, signname, signmem, orderstate)
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_signname_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_signname.ButtonClick
        Try
            ' This local frm hides the field frm for the rest of this handler.
            tb = t_signname
            Dim frm As New IxteTo.FormUserList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
