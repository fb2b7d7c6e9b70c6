Imports TalvaRix

Public Class FormSigned

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

  ''' <summary>
  ''' Loads the sign-off fields of the order whose id is in l_id; if no row matches, Rows(0) throws
  ''' and the message box shows the error.
  ''' </summary>
  Private Sub FormSigned_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try
      Dim fdb As New OrderInfoDB
      Dim fdr As DataRow = fdb.Info(" signtime,signname,signmem,orderstate", " and id=" & l_id.Text, "").Rows(0)
      ' A null sign time leaves both date and time editors unchanged; otherwise one stored value
      ' is split into its date part and time-of-day part.
      If Not IsDBNull(fdr(0)) Then
        t_signdate.EditValue = CDate(fdr(0)).Date
        t_signtime.EditValue = CDate(fdr(0)).TimeOfDay
      End If
      t_signname.EditValue = fdr(1)
      t_signmem.EditValue = fdr(2)
      ' Cancelling is allowed only for state 2, the code b_sign_Click writes for a signed order.
      If fdr(3) <> 2 Then
        b_nosigned.Enabled = False
      End If
      fdr = Nothing
      fdb = Nothing
    Catch ex As Exception
      MsgBox(Err.Description)
    End Try

  End Sub

  ''' <summary>
  ''' Opens the user list modally after storing t_signname in tb.
  ''' </summary>
  Private Sub t_signname_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_signname.ButtonClick
    Try
      tb = t_signname
      Dim frm As New IxteTo.FormUserList
      frm.a = Me
      frm.ShowDialog()
    Catch ex As Exception
      MsgBox(Err.Description)
    End Try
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
      ' The stored sign time is the two editors' texts joined by one space, so an empty time
      ' editor leaves just the date and a trailing space.
      Dim signtime As String = t_signdate.Text + " " + t_signtime.Text
      Dim signname As String = IxteTo.StrOp.ReplaceYH(t_signname.Text)
      Dim signmem As String = IxteTo.StrOp.ReplaceYH(t_signmem.Text)
      Dim orderstate As String = t_orderstate.Text
      If orderstate = "" Then
        MsgBox("请选择签收状态！")
        Exit Sub
      End If
      ' The display text maps to a state code: "已签收" becomes "2" and "不签收" becomes "3"; any other
      ' non-empty text is stored as typed.
      If orderstate = "已签收" Then orderstate = "2"
      If orderstate = "不签收" Then orderstate = "3"

      Dim fdb As New DBOP.DBOP
      Dim fstr As String = "update orderinfo set needupload=0,signtime='" & signtime & "',orderstate='" & orderstate & "',SignName='" & signname & "',SignMem='" & signmem & "' where id =" & l_id.Text
      fdb.Update(fstr)
      MsgBox("签收成功！")
      ' DialogResult Yes tells the caller the order row was changed.
      Me.DialogResult = DialogResult.Yes
      Me.Close()
      Me.Dispose()
    Catch ex As Exception
      MsgBox(Err.Description)
    End Try
  End Sub

  Private Sub b_nosigned_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_nosigned.Click
    Try
      If MsgBox("确认要取消签收么？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
        ' Resets the order to state 0 and clears every sign field.
        Dim fstr As String = "update orderinfo set needupload=0,signtime=null,orderstate=0,signname='',signmem='' where id =" & l_id.Text
        Dim fdb As New DBOP.DBOP
        fdb.Update(fstr)
        MsgBox("签收记录取消成功！")
        Me.DialogResult = DialogResult.Yes
        Me.Dispose()
      End If
    Catch ex As Exception
      MsgBox(Err.Description)
    End Try
  End Sub
End Class
