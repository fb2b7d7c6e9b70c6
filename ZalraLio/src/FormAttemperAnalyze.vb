Imports MelleNex
Imports TalvaRix
Imports System.Data.OleDb
Imports IxteTo.StrOp
Imports IxteTo.DtOp


Partial Public Class FormAttemperAnalyze
    Inherits IxteTo.FormCss
    ''' <summary>
    ''' Searches dispatch plan records and totals their mileage, oil use and fuel cost. The search
    ''' handler turns each filled filter box into a " and ..." condition, passes it with an aliased
    ''' field list to da.Info, binds the returned table to the grid and sums the mileage and oil
    ''' columns. The total cost is the unit cost in t_cost times the summed mileage. That unit cost
    ''' is loaded from the oilcost table when the form opens, and the save button writes it back.
    ''' Each lookup button stores its text box in tb before it opens a list dialog.
    ''' </summary>
    Dim selstr As String = ""

    Dim da As New TalvaRix.AttmeperDA


    Private Sub FormAttemperAnalyze_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'load of oilcost
        Dim tdbo2 As DBOP.DBOP = New DBOP.DBOP()
        ' If the oilcost table has no rows, t_cost keeps whatever text it had, and the cost
        ' product later runs on that text.
        Dim ds As New DataSet
        ds = tdbo2.search("select oilcost from oilcost")

        If ds.Tables(0).Rows.Count = 0 Then
        Else
            Me.t_cost.Text = ds.Tables(0).Rows(0).Item(0)
            ds.Dispose()
        End If
    End Sub


    Private Sub b_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_clear.Click
        Try
            ClearControl1(Me.GroupControl2)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_search.Click

        Try
            ' The condition is built in a local that starts empty on every click, so filters from
            ' an earlier search never carry over.
            Dim selstr As String = ""
            Dim s_planno As String = ReplaceYH(t_planNo.Text)
            Dim s_motono As String = ReplaceYH(t_motoNo.Text)
            Dim s_des As String = ReplaceYH(t_des.Text)
            Dim s_dep As String = ReplaceYH(t_dep.Text)
            Dim t_plantime As String = t_plantime1.Text
            Dim s_plantime2 As String = t_plantime2.Text
            Dim t_starttime As String = t_starttime1.Text
            Dim s_starttime2 As String = t_starttime2.Text
            Dim s_startime As String = t_finishtime1.Text
            Dim s_endtime As String = t_finishtime2.Text
            Dim s_driver As String = ReplaceYH(t_drivername.Text)
            Dim s_state As String = t_state.Text

            ' Turns the displayed state label into its numeric code (0, 1 or 2). Text that matches
            ' no label is left as typed and goes into the State comparison unchanged.
            Select Case s_state
                Case "待配载"
                    s_state = 0
                Case "已发车"
                    s_state = 1
                Case "已到达"
                    s_state = 2
            End Select

            ' The plan number is matched as a prefix, so "P1" also finds "P10" and "P1A". The
            ' other text filters need an exact match.
            If s_planno <> "" Then
                selstr = selstr & " and planno like '" & s_planno & "%'"
            End If

            If s_motono <> "" Then
                selstr = selstr & " and motorNo='" & s_motono & "'"
            End If
            If s_driver <> "" Then
                selstr = selstr & " and driver='" & s_driver & "'"
            End If

            If s_des <> "" Then
                selstr = selstr & " and des='" & s_des & "'"
            End If
            If s_dep <> "" Then
                selstr = selstr & " and dep='" & s_dep & "'"
            End If
            ' If the end box is empty, today is used. The upper bound is midnight after the end
            ' day, so with start day S and end day E a record at any time on E still matches. The
            ' # delimiters mark Jet date literals, and CDate throws on text it cannot parse; the
            ' Catch below reports that error.
            If t_plantime <> "" Then
                If s_plantime2 = "" Then
                    s_plantime2 = Now.Date
                End If
                selstr = selstr & " and PlanTime between #" & CDate(t_plantime) & "# and #" & CDate(s_plantime2).AddDays(1).Date & "#"
            End If

            If t_starttime <> "" Then
                If s_starttime2 = "" Then
                    s_starttime2 = Now.Date
                End If
                selstr = selstr & " and StartTime between #" & CDate(t_starttime) & "# and #" & CDate(s_starttime2).AddDays(1).Date & "#"
            End If
            If s_startime <> "" Then
                If s_endtime = "" Then
                    s_endtime = Now.Date
                End If
                selstr = selstr & " and FinishTime between #" & CDate(s_startime) & "# and #" & CDate(s_endtime).AddDays(1).Date & "#"

            End If
            If s_state <> "" Then
                Select Case s_state
                    Case "待配载"
                        s_state = 0
                    Case "已发车"
                        s_state = 1
                    Case "已到达"
                        s_state = 2
                End Select
                ' State is compared as a number, so the code is joined without quotes.
                selstr = selstr & " and State=" & s_state & ""
            End If
            Dim FiledsStr As String


            FiledsStr = "  id as id ,iif (state=0,'待配载' ,iif (state=1,'已发车',iif(state=2 ,'已送达'))) as 配载状态 ,planno as 配载单号,motorno as 车牌号 ,"
            FiledsStr = FiledsStr + "driver as 司机,retinue as 随行人员,des as 始发地, dep as 目的地, plantime as 计划发车时间, " _
              & "starttime as 发车时间,finishtime as 到达时间 ,mlg as 里程数,oil as 油耗  "
            Dim dt As DataTable
            dt = New DataTable
            dt = da.Info(FiledsStr, selstr, "order by planno")
            Me.Grid.DataSource = dt
            ' Hides the id column, which is fetched but not shown.
            Me.GV.Columns(0).Visible = False
            Me.t_count.Text = dt.Rows.Count
            Me.GV.Columns(11).SummaryItem.DisplayFormat = "{0}"
            Me.GV.Columns(11).SummaryItem.FieldName = "里程数"
            Me.GV.Columns(11).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum

            Me.GV.Columns(12).SummaryItem.DisplayFormat = "{0}"
            Me.GV.Columns(12).SummaryItem.FieldName = "油耗"
            Me.GV.Columns(12).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
            ' Reads the grid's column sums back into the total boxes that the cost product uses.
            Me.t_mlg.Text = Me.GV.Columns(11).SummaryItem.SummaryValue
            Me.t_oil.Text = Me.GV.Columns(12).SummaryItem.SummaryValue
            ' Late-bound text multiplication: a cost of 7.5 and a mileage of 200 gives 1500. Text
            ' that is not numeric throws, and the Catch reports it.
            Me.t_allprice.Text = Me.t_cost.Text * Me.t_mlg.Text

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub b_rcalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_rcalc.Click
        Try
            ' Recomputes the total after the unit cost is edited, using the mileage from the last
            ' search without querying again.
            Me.t_allprice.Text = Me.t_cost.Text * Me.t_mlg.Text
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click


        'save the cost 
        Dim tdbo As New DBOP.DBOP
        ' The update has no WHERE clause, so every row of oilcost gets the new value. Single
        ' quotes in the text are doubled to keep the literal intact.
        tdbo.Update("update oilcost set oilcost='" & Replace(Me.t_cost.Text, "'", "''") & "'")
        tdbo.close()
        tdbo.Dispose()
        MsgBox("保存成功！")

    End Sub

    Private Sub t_drivername_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_drivername.ButtonClick
        ' tb is set to the box being edited before the dialog opens. The dialog also gets this
        ' form through a.
        tb = t_drivername
        With New IxteTo.FormUserList
            .a = Me
            .ShowDialog()
        End With
    End Sub

    Private Sub t_dep_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_dep.ButtonClick
        tb = t_dep
        With New IxteTo.FormAreaList
            .a = Me
            .ShowDialog()
        End With

    End Sub

    Private Sub t_motoNo_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_motoNo.ButtonClick

        tb = t_motoNo
        With New IxteTo.FormMotoList
            .a = Me
            .ShowDialog()
        End With
    End Sub

    Private Sub t_des_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_des.ButtonClick

        tb = t_des
        With New IxteTo.FormAreaList
            .a = Me
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Closes the form and then releases its resources.
    ''' </summary>
    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
