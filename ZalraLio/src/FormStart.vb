' Dialog that marks one attemper row as started, writing the chosen date and time into starttime
' with state=1 and closing with DialogResult.Yes once the update succeeds.
Imports DBOP
Public Class FormStart
    Inherits IxteTo.FormCss

#Region " Windows 窗体设计器生成的代码 "

    '该调用是 Windows 窗体设计器所必需的。
    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器支持所必需的
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

#End Region

    Private Sub FormStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' l_id stays hidden but still supplies the row id to Confirm_Click.
        Me.l_id.Visible = False
    End Sub

    Private Sub Confirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Confirm.Click
        Try
            ' An empty date becomes the current time before the SQL is built.
            If Me.t_startdate.Text = "" Then
                Me.t_startdate.DateTime = Now
            End If

            ' Quotes are doubled to keep the text inside the SQL literal; a non-numeric id becomes
            ' 0.
            Dim sql As String = "update attemper set starttime='" + Me.t_startdate.Text.Replace("'", "''") + " " + Me.t_starttime.Text.Replace("'", "''") + "' ,state=1 where isdel=0 and id=" + CLng(Val(Me.l_id.Text)).ToString() + ""
            Dim mydb As New DBOP.DBOP
            If mydb.Update(sql) = True Then
                MsgBox("发车操作成功!")
                Me.DialogResult = Windows.Forms.DialogResult.Yes
                Me.Close()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub Quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Quit.Click
        Me.Close()

    End Sub
End Class
