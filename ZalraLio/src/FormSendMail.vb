' Sends one email from this form: on load the sender drop-down is filled with addresses from the
' mail settings, and the attachment button fills in a file path. The send button checks the
' fields, calls the shared SendMail and then closes the form. A separate button opens the mail
' list as a modal dialog.
Imports TalvaRix
Imports IxteTo
Public Class FormSendMail
    Inherits IxteTo.FormCss

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器要求此调用。
        InitializeComponent()

    End Sub

#End Region

    Private Sub FormSendMail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim mastersettable As New MailSetDB
            ' The email column is aliased to the caption 邮件地址, so DisplayMember and ValueMember
            ' below must use that same alias.
            Me.s_from.Properties.DataSource = mastersettable.Info("email as 邮件地址", "", " order by id")
            Me.s_from.Properties.DisplayMember = "邮件地址"
            Me.s_from.Properties.ValueMember = "邮件地址"
            mastersettable = Nothing
        Catch ex As Exception
            ' If loading fails, the drop-down stays empty, and the empty-sender check then blocks
            ' sending.
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_file_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_file.ButtonClick
        Dim fs As New FileSrc
        Me.t_file.Text = fs.openDocuments(Me.l_orderno.Text).FileName
        fs = Nothing
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            ' Fields are checked in this order: sender, recipient, subject, content. The first
            ' empty one prompts, takes focus and stops; text made only of spaces passes.
            If Me.s_from.Text = "" Then
                MsgBox("请选择发件人")
                Me.s_from.Focus()
                Exit Sub
            End If

            If Me.t_send.Text = "" Then
                MsgBox("请输入收件人")
                Me.t_send.Focus()
                Exit Sub
            End If

            If Me.t_title.Text = "" Then
                MsgBox("请输入主题")
                Me.t_title.Focus()
                Exit Sub
            End If

            If Me.t_content.Text = "" Then
                MsgBox("请输入内容")
                Me.t_content.Focus()
                Exit Sub
            End If

            Dim oMail As New IxteTo.EMail
            ' SendMail is called on the type, not on oMail. A False result shows no message, but
            ' the form still closes below; only an exception keeps it open.
            If IxteTo.EMail.SendMail(Me.s_from.Text, Me.t_send.Text, Me.t_file.Text, Me.t_title.Text, Me.t_content.Text) = True Then
                MsgBox("发送成功！")
            End If
            oMail = Nothing
            Me.Close()
            Me.Dispose()

        Catch ex As Exception
            MsgBox("发送失败：" & Err.Description)
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Dim ml As New IxteTo.FormMailList
        ' ShowDialog blocks until the list closes, and a form shown this way is not disposed on
        ' close, hence Dispose.
        ml.ShowDialog()
        ml.Dispose()
    End Sub
End Class
