' Dialog that marks one attemper row as finished by writing its finish time, MLG, OIL and state 2;
' the caller must put the row id into l_id before Confirm.
Imports System.Windows.Forms
Public Class FormFinish
    Inherits IxteTo.FormCss

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub FormFinish_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' l_id is hidden but still read by Confirm, so it only carries the id.
        l_id.Visible = False
    End Sub

    '确定按钮事件
    Private Sub Confirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Confirm.Click
        Dim sql As String
        Try
            ' Blank fields get defaults here: now for the date, 0 for MLG and OIL.
            If t_finishdate.Text = "" Then
                t_finishdate.DateTime = Now
            End If
            If t_MLG.Text = "" Then
                t_MLG.Text = 0
            End If
            If t_OIL.Text = "" Then
                t_OIL.Text = 0
            End If
            ' The date and time texts are joined by a space with quotes doubled, and numbers use
            ' invariant formatting, e.g. "12.5" stays "12.5" under any locale.
            sql = "update attemper set finishtime='" + Replace(t_finishdate.Text, "'", "''") + " " + Replace(t_finishtime.Text, "'", "''") + "' ,MLG=" _
                  + CDbl(t_MLG.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) + ",OIL=" _
                  + CDbl(t_OIL.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) + " ,state=2 where isdel=0 and id=" + CLng(l_id.Text).ToString() _
                  + ""
            Dim db As New DBOP.DBOP

            '保存信息
            If db.Update(sql) Then
                MsgBox("到达操作成功!")
                Me.DialogResult = System.Windows.Forms.DialogResult.Yes
                Me.Close()
            End If
        Catch ex As Exception
            ' A non-numeric MLG or OIL, or an empty l_id, fails conversion and is shown here.
            MsgBox(Err.Description)
        End Try
    End Sub

    '取消按钮事件
    Private Sub Quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Quit.Click
        Me.Close()
    End Sub

End Class
