''' <summary>
''' Dialog that passes the number typed in credenceno_tb to the owning frmAccountMain through its
''' addcredence method whenever save is clicked.
''' </summary>
Public Class frmAddCredence

    ''' <summary>
    ''' Must be assigned before save is clicked, or the call through it raises a
    ''' NullReferenceException.
    ''' </summary>
    Friend frm As frmAccountMain

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        ' The form stays open after saving, so several numbers can be added in turn.
        frm.addcredence(credenceno_tb.Text)
    End Sub


End Class
