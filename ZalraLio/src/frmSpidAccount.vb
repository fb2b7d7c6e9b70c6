' A form for splitting an amount into two parts. Editing either part box fills the other with the
' rest of initData. Saving passes id_tb and both parts to feetypeBF.spidAccount, then shows a
' success message or the error text.
Partial Public Class frmSpidAccount

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The part values go through as text, and no numeric check is made here.
    ''' </summary>
    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim fee As New MelleNex.feetypeBF
            fee.spidAccount(id_tb.Text, spData1.Text, spData2.Text)
            fee = Nothing
            MsgBox("拆分成功！")
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Sets spData2 to initData minus spData1, so 100 and 30 gives 70. Non-numeric input makes CDbl
    ''' throw, and the error is swallowed, so spData2 stays as it was.
    ''' </summary>
    Private Sub spData1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spData1.EditValueChanged
        Try
            spData2.Text = CStr(CDbl(initData.Text) * 1 - CDbl(spData1.Text))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors spData1_EditValueChanged with the roles swapped.
    ''' </summary>
    Private Sub spData2_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spData2.EditValueChanged
        Try
            spData1.Text = CStr(CDbl(initData.Text) * 1 - CDbl(spData2.Text))
        Catch ex As Exception
        End Try
    End Sub
End Class
