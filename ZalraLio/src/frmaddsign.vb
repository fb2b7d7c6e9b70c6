' Shows the current date, time and UserInfo.UserName on load; saving hands the tag text, through
' StrOp.LeftStr, to the account form's sign method.
Imports IxteTo.PublicInfo

Public Class frmaddsign
    Inherits IxteTo.FormCss
    ''' <summary>
    ''' The opener must set this before save is clicked, since the save handler calls sign on it.
    ''' </summary>
    Friend frmaccount As frmAccountMain

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器需要该调用。
        InitializeComponent()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.signDate_tb.EditValue = Now.ToShortDateString
        Me.signTime_tb.EditValue = Now.ToLongTimeString
        Me.signPerson_tb.Text = UserInfo.UserName
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        frmaccount.sign(IxteTo.StrOp.LeftStr(Me.signTag_tb.Text))
    End Sub
End Class
