' Collects a departure time, driver, party, vehicle number and driver phone, then hands them to
' the owning FormOrderList through addMogoGoTime and closes. The owner must set frm before the
' confirm button is used. Button clicks on the name and vehicle editors set tb to that editor and
' open a modal list form with this form as its a.
Imports IxteTo
Imports TalvaRix
Public Class FormAddMotoGo
    Inherits IxteTo.FormCss
    ''' <summary>
    ''' Must be assigned by whoever opens this form; if it is Nothing, the confirm click's call
    ''' throws and the error message is shown instead.
    ''' </summary>
    Friend frm As FormOrderList
#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    Private da As TalvaRix.OrderInfoDB      'data模块

#End Region

#Region "事件代码"
    Private Sub t_motogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_motogo.Click
        Try
            ' Only the date is required; an empty time still passes, leaving setoutTime as the
            ' date followed by a trailing space.
            If (t_motogodate.Text = "") Then
                MsgBox("请选择发车时间！")
                Exit Sub
            End If
            Dim drivertel As String
            Dim drivername As String
            Dim partyname As String
            Dim motono As String
            Dim setoutTime As String = t_motogodate.Text & " " & t_motogotime.Text
            ' Each field goes through StrOp.ReplaceYH before being passed on.
            drivername = StrOp.ReplaceYH(t_drivername.Text)
            partyname = StrOp.ReplaceYH(t_partyname.Text)
            motono = StrOp.ReplaceYH(t_motono.Text)
            drivertel = StrOp.ReplaceYH(t_drivertel.Text)
            Me.frm.addMogoGoTime(setoutTime, drivername, partyname, motono, drivertel)
            ' Reached only if addMogoGoTime returns; if it throws, the form stays open behind the
            ' message box.
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try


    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub
#End Region


    Private Sub t_drivername_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_drivername.ButtonClick
        Try
            tb = Me.t_drivername
            ' This local frm shadows the owner field frm inside this handler only.
            Dim frm As New FormUserList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_partyname_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_partyname.ButtonClick
        Try
            tb = Me.t_partyname
            Dim frm As New FormUserList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_motoNo_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_motono.ButtonClick
        Try
            tb = Me.t_motono
            Dim frm As New FormMotoList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub


End Class
