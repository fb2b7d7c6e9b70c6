Option Strict Off
Option Explicit On
Imports TalvaRix
Imports IxteTo.StrOp
''' <summary>
''' Edit dialog for the departure details of one order row, keyed by the id in l_id. Both save
''' actions update orderinfo, set DialogResult.Yes and dispose the form.
''' </summary>
Public Class FormMotoGo

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Loads the order row chosen by l_id.Text. The column list fixes the indexes dr(0) to dr(5)
    ''' used below. Rows(0) throws when no row matches, and the Catch shows that message.
    ''' </summary>
    Private Sub FormMotoGo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim o As New OrderInfoDB
            Dim dr As DataRow = o.Info(" motogotime,drivername,partyname,motono,drivertel,orderstate", " and id=" & l_id.Text, "").Rows(0)
            ' A null motogotime leaves the date and time editors at their defaults. Otherwise the
            ' one stored value is split into its date part and its time-of-day part.
            If Not IsDBNull(dr(0)) Then
                t_motogodate.EditValue = CDate(dr(0)).Date
                t_motogotime.EditValue = CDate(dr(0)).TimeOfDay
            End If
            t_drivername.EditValue = dr(1)
            t_partyname.EditValue = dr(2)
            t_motono.EditValue = dr(3)
            t_drivertel.EditValue = dr(4)
            ' orderstate sets which buttons work: 2 disables both save and cancel, and 3 or 0
            ' disables only cancel. Any other value, for example 1, leaves both enabled.
            If dr(5) = 2 Then
                b_motogo.Enabled = False
                b_notgo.Enabled = False
            End If
            If dr(5) = 3 Or dr(5) = 0 Then
                b_notgo.Enabled = False
            End If
            dr = Nothing
            o = Nothing
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_motogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_motogo.Click
        Try
            ' Only the date is checked. The time text is added after a space, so an empty time
            ' still produces the date followed by a trailing space.
            If t_motogodate.Text = "" Then
                MsgBox("请选择发车时间！")
                Exit Sub
            End If
            Dim motogotime As String
            motogotime = ReplaceYH(t_motogodate.Text & " " & t_motogotime.Text)
            Dim drivername As String = ReplaceYH(t_drivername.Text)
            Dim partyname As String = ReplaceYH(t_partyname.Text)
            Dim motono As String = ReplaceYH(t_motono.Text)
            Dim drivertel As String = ReplaceYH(t_drivertel.Text)
            Dim sql As String
            ' Sets orderstate to 1 and needupload to 0, and writes all five editor values in one
            ' statement for the row with this id.
            sql = "update orderinfo set needupload=0,motogotime='" & motogotime & "',orderstate=1"
            sql = sql & " ,DriverName='" & drivername & "'"
            sql = sql & ",PartyName='" & partyname & "'"
            sql = sql & ",MotoNo='" & motono & "'"
            sql = sql & ",DriverTel='" & drivertel & "'"
            sql = sql & " where id = " & l_id.Text
            Dim i As New DBOP.DBOP
            i.Update(sql)
            MsgBox("发车记录更新成功！")
            ' DialogResult.Yes lets the opener tell a saved change apart from the exit button,
            ' which sets no result itself.
            Me.DialogResult = DialogResult.Yes
            Me.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_notgo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_notgo.Click
        Try
            ' Nothing is written unless the user confirms. The update then undoes the departure:
            ' orderstate becomes 0, motogotime becomes null and the four text columns are emptied.
            If MsgBox("确认要取消发车么？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                Dim sql As String
                sql = "update orderinfo set needupload=0,motogotime=null,orderstate=0"
                sql = sql & " ,DriverName=''"
                sql = sql & ",PartyName=''"
                sql = sql & ",MotoNo=''"
                sql = sql & ",DriverTel=''"
                sql = sql & " where id = " & l_id.Text
                Dim i As New DBOP.DBOP
                i.Update(sql)
                MsgBox("发车记录取消成功！")
                Me.DialogResult = DialogResult.Yes
                Me.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form without writing anything.
    ''' </summary>
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Each of the three ButtonClick handlers stores its own editor in tb before it opens a picker
    ''' modally with this form passed in. The driver and party editors share FormUserList, and the
    ''' vehicle number uses FormMotoList.
    ''' </summary>
    Private Sub t_drivername_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_drivername.ButtonClick
        Try
            tb = t_drivername
            Dim a As New IxteTo.FormUserList
            a.a = Me
            a.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_motoNo_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_motono.ButtonClick
        Try
            tb = t_motono
            Dim a As New IxteTo.FormMotoList
            a.a = Me
            a.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_partyname_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_partyname.ButtonClick
        Try
            tb = t_partyname
            Dim a As New IxteTo.FormUserList
            a.a = Me
            a.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
