Imports TalvaRix
Imports MelleNex
Imports IxteTo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports System.Runtime.InteropServices
Imports System.Threading.Thread

''' <summary>
''' Search form for dispatch records. It filters them into a grid, opens a tracking or edit form for
''' the focused row, soft-deletes selected rows, and fills search fields from picker forms. Delete
''' and track are enabled only when the user holds the matching rights.
''' </summary>
Public Class AttemperList
    Inherits IxteTo.FormCss

    ''' <summary>
    ''' A single data-access instance that serves every search made while this form is open.
    ''' </summary>
    Dim da As New AttmeperDA()

    ''' <summary>
    ''' The base FormCss constructor runs first, and then InitializeComponent creates the controls
    ''' the handlers use.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " 搜索 "

    ''' <summary>
    ''' Each filled search field adds one " and ..." clause to para, which is passed with the column
    ''' list and ordering to da.Info and bound to the grid. Empty fields add nothing, so an empty
    ''' form lists every row da.Info returns. Any error, including a date that cannot be parsed,
    ''' shows its message, and the grid keeps its previous contents.
    ''' </summary>
    Private Sub b_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_search.Click
        Try
            Dim desTemp As String
            Dim depTemp As String
            Dim para As String = ""
            Dim planNo As String
            Dim motoNo As String

            Dim plantime1 As String
            Dim plantime2 As String
            Dim starttime1 As String
            Dim starttime2 As String
            Dim finishtime1 As String
            Dim finishtime2 As String
            Dim driver As String

            Dim state As String


            Dim sql As String


            planNo = StrOp.ReplaceYH(t_planNo.Text)
            motoNo = StrOp.ReplaceYH(t_motoNo.Text)
            desTemp = StrOp.ReplaceYH(t_des.Text)
            depTemp = StrOp.ReplaceYH(t_dep.Text)
            plantime1 = t_plantime1.Text
            plantime2 = t_plantime2.Text
            starttime1 = t_starttime1.Text
            starttime2 = t_starttime2.Text
            finishtime1 = t_finishtime1.Text
            finishtime2 = t_finishtime2.Text
            driver = StrOp.ReplaceYH(t_drivername.Text)
            state = t_state.Text

            ' state is a String, so a matched label becomes "0", "1" or "2". Text that matches no
            ' label is kept as typed.
            Select Case state
                Case "待配载"
                    state = 0
                Case "已发车"
                    state = 1
                Case "已到达"
                    state = 2
            End Select


            If Not planNo = "" Then
                ' The plan number is matched by prefix, so "P12" finds "P12" and "P120". The other
                ' fields are matched exactly.
                para = para & " and planno like '" & planNo & "%'"
            End If
            If Not motoNo = "" Then
                para = para & " and motorNo='" & motoNo & "'"
            End If
            If Not driver = "" Then
                para = para & " and driver='" & driver & "'"
            End If

            If Not desTemp = "" Then
                para = para & " and des='" & desTemp & "'"
            End If

            If Not depTemp = "" Then
                para = para & " and dep='" & depTemp & "'"
            End If




            If Not plantime1 = "" Then
                ' With only a lower bound given, the range runs up to today.
                If plantime2 = "" Then
                    plantime2 = CDate(Now).Date
                End If
                ' The upper date is moved to midnight of the following day, so records at any time
                ' on the chosen end day still fall inside the between range. The values are
                ' wrapped in # as date literals.
                para = para & " and PlanTime between #" & CDate(plantime1) & "# and #" & CDate(plantime2).AddDays(1).Date & "#"
            End If


            If Not starttime1 = "" Then
                If starttime2 = "" Then
                    starttime2 = CDate(Now).Date
                End If
                para = para & " and StartTime between #" & CDate(starttime1) & "# and #" & CDate(starttime2).AddDays(1).Date & "#"
            End If

            If Not finishtime1 = "" Then
                If finishtime2 = "" Then
                    finishtime2 = CDate(Now).Date
                End If
                para = para & " and FinishTime between #" & CDate(finishtime1) & "# and #" & CDate(finishtime2).AddDays(1).Date & "#"
            End If

            If Not state = "" Then
                Dim stateTemp As String = state
                Select Case stateTemp
                    Case "待配载"
                        state = 0
                    Case "已发车"
                        state = 1
                    Case "已到达"
                        state = 2
                End Select
                ' CInt turns the mapped digit into an integer. Unmatched, non-numeric text makes
                ' CInt throw, and the Catch shows the message.
                para = para & " and State=" & CInt(state) & ""
            End If


            ' iif turns the numeric state into a label for display. id is selected first, so it is
            ' grid column 0.
            sql = "  id as id ,iif (state=0,'待配载' ,iif (state=1,'已发车',iif(state=2 ,'已送达'))) as 配载状态 ,planno as 配载单号,motorno as 车牌号 ,"
            sql = sql & "driver as 司机,retinue as 随行人员,des as 始发地, dep as 目的地, plantime as 计划发车时间, starttime as 发车时间,finishtime as 到达时间 ,mlg as 里程数,oil as 油耗  "

            Grid.DataSource = da.Info(sql, para, "order by planno")
            ' Hides id while leaving it in the row data, where the double-click handler reads it
            ' by field name.
            GV.Columns(0).Visible = False

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub


#End Region

#Region " 退出 "

    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        Me.Close()
    End Sub

#End Region

#Region "配载跟踪"

    Private Sub b_track_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_track.Click
        ' With no rows there is no focused row to read.
        If GV.RowCount = 0 Then
            Exit Sub
        End If
        Dim frm As New FormTrackInfo
        ' The field name is the column alias from the search SQL, so renaming that alias would
        ' break this lookup.
        frm.l_Planno.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "配载单号")
        frm.ShowDialog()
    End Sub

#End Region

#Region "删除记录"

    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try
            If GV.RowCount = 0 Then
                Exit Sub
            End If

            Dim public1 As New PublicClass
            Dim update As New UpdateData.MassUpdate
            ' Nothing is changed unless PublicClass.DeleteYesNo returns True.
            If PublicClass.DeleteYesNo Then

                ' Deletion is soft: rows get isdel=1 plus the current user and time in editman and
                ' edittime. The statement text ends at "where id in" and is handed to
                ' MassUpdate.Update with the grid.
                update.Update(GV, "update attemper set isdel=1, editman='" & PublicInfo.UserInfo.UserName & "',edittime='" & Now & "' where id in", 0)

                PublicClass.DeleteSuccess()
                ' The rows leave the grid only after the update call returns without an exception.
                GV.DeleteSelectedRows()

            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

#End Region

#Region "清空"

    Private Sub b_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_clear.Click
        ' Removes the grid's columns, then blanks every control in GroupControl2 except Labels, so
        ' captions keep their text.
        GV.Columns.Clear()
        For Each ctl As Control In GroupControl2.Controls

            If Not TypeOf (ctl) Is System.Windows.Forms.Label Then
                ctl.Text = ""
            End If
        Next
    End Sub

#End Region

#Region "双击修改记录"

    Private Sub GV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GV.DoubleClick
        Try
            If GV.RowCount = 0 Then
                Exit Sub
            End If

            Dim frm As New AttemperInfo
            ' The hidden id column identifies which record AttemperInfo opens.
            frm.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

#End Region

#Region "t_drivername信息"

    Private Sub t_drivername_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_drivername.ButtonClick
        ' tb records which editor the picker is serving. t_drivername, t_dep, t_motoNo and t_des
        ' each set it before opening their list, and the list receives this form through a.
        tb = t_drivername

        Dim UserList As New FormUserList
        UserList.a = Me
        UserList.ShowDialog()
    End Sub

#End Region

#Region "t_dep信息"

    Private Sub t_dep_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_dep.ButtonClick
        tb = t_dep
        ' FormAreaList serves both t_dep and t_des. The tb assignment just before it is what tells
        ' the two calls apart.
        Dim AreaList As New FormAreaList
        AreaList.a = Me
        AreaList.ShowDialog()
    End Sub

#End Region

#Region "t_motoNO信息"

    Private Sub t_motoNo_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_motoNo.ButtonClick
        tb = t_motoNo
        Dim motoList As New FormMotoList
        motoList.a = Me
        motoList.ShowDialog()
    End Sub

#End Region

#Region "t_des信息"

    Private Sub t_des_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_des.ButtonClick
        tb = t_des
        Dim areaList As New FormAreaList
        areaList.a = Me
        areaList.ShowDialog()
    End Sub

#End Region


    Private Sub AttemperList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A right value of 0 disables the button for the rest of the form's life. Any other value
        ' leaves it enabled.
        If GetRight.GetUserRight("AttemperDel") = 0 Then
            b_delete.Enabled = False
        End If
        If GetRight.GetUserRight("AttemperTrace") = 0 Then
            b_track.Enabled = False
        End If
    End Sub
End Class
