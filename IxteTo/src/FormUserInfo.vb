' Edits one user record in a dialog. On load it fills the department and duty lists, and if l_id
' holds an id it reads that row through da into the controls. Save reads the controls back, checks
' the required fields, and then takes one of two paths: for id 0 it rejects a code already present
' and inserts, otherwise it updates the row with that id. Save, exit and close all set
' DialogResult to Yes. The caller is expected to fill l_id before Load runs.
Imports IxteTo.StrJudge
Imports IxteTo.PublicClass

Public Class FormUserInfo
    Inherits FormCss

    Dim da As New TalvaRix.UserInfoDB
    Dim br As New IxteTo.PublicClass

    Private Sub FormUserInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' The lists are filled before the record is loaded, so the values assigned below have
            ' entries to select.
            br.SelectBind(s_depart)
            br.SelectBind(s_duty)


            l_id.Visible = False

            Dim ID As String = l_id.Text
            Dim mydata As New DataTable
            ' ID keeps the original text, so an empty label means a new record. Setting l_id to 0
            ' sends the save handler's numeric ID tests down the insert path.
            If ID.Length = 0 Then l_id.Text = 0

            If ID.Length > 0 Then

                ' A missing row makes Rows(0) throw, and the catch reports it.
                mydata = da.Info("*", " and id=" & ID, "")
                With mydata.Rows(0)


                    ' The code is the duplicate-check key, so it is locked while editing.
                    t_code.EditValue = .Item("code")
                    t_code.Enabled = False

                    t_CName.EditValue = .Item("cname")
                    s_depart.EditValue = .Item("departCode")
                    s_duty.EditValue = .Item("duty")
                    ' A login value of 0 selects the first text and 1 selects the second; any
                    ' other value leaves s_login unchanged.
                    If .Item("login") = 0 Then s_login.EditValue = "可登陆"
                    If .Item("login") = 1 Then s_login.EditValue = "不可登陆"

                    t_email.EditValue = .Item("email")
                    t_tel.EditValue = .Item("tel")
                    t_mobile.EditValue = .Item("mobile")

                    t_mem.EditValue = .Item("mem")

                End With
                mydata.Dispose()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_save.Click

        Try
            Dim ID, code, CName, t_depart, duty_, Depart, login_, email, tel, mobile, mem As String
            Dim UserCode As String

            ID = l_id.Text
            code = t_code.Text
            CName = Replace(t_CName.Text, "'", "’")
            Depart = s_depart.GetColumnValue("code")
            duty_ = s_duty.GetColumnValue("duty")
            t_depart = s_depart.GetColumnValue("depart")

            ' If s_login shows neither text, login_ stays Nothing.
            If s_login.Text = "可登陆" Then login_ = 0
            If s_login.Text = "不可登陆" Then login_ = 1


            email = Replace(t_email.Text, "'", "’")
            tel = Replace(t_tel.Text, "'", "’")
            mobile = Replace(t_mobile.Text, "'", "’")

            mem = Replace(t_mem.Text, "'", "’")
            UserCode = PublicInfo.UserInfo.UserCode

            ' Each check that returns True ends the save at the first missing field.
            If Empty(code, "用户名") Then Exit Sub
            If Empty(CName, "姓名") Then Exit Sub
            If Empty(t_depart, "所属部门") Then Exit Sub
            If Empty(duty_, "职务") Then Exit Sub

            ' ID is text compared with a number, so "5" converts to 5 and the duplicate check is
            ' skipped.
            If ID = 0 Then
                Dim mydata1 As DataTable
                ' Doubling any quote keeps it inside the SQL string literal.
                mydata1 = da.Info("id", " and code='" & Replace(code, "'", "''") & "'", "")
                If mydata1.Rows.Count > 0 Then
                    MsgBox("用户名已存在，无法保存！", MsgBoxStyle.MsgBoxSetForeground, "提示")
                    Exit Sub
                End If
            End If

            If ID = 0 Then
                da.Insert(code, CName, duty_, t_depart, Depart, login_, email, tel, mobile, mem, UserCode)
                ' When SaveSuccess returns True after an insert, department and duty are cleared.
                If br.SaveSuccess(Panel1) Then s_depart.EditValue = "" : s_duty.EditValue = ""
            End If
            If ID > 0 Then da.Update(code, CName, duty_, t_depart, Depart, login_, email, tel, mobile, mem, Now, UserCode, " id=" & ID) : PublicClass.EditSuccess()

            ' Setting DialogResult on a modal form closes it.
            Me.DialogResult = Windows.Forms.DialogResult.Yes

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try


    End Sub

    Private Sub b_exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Yes

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub FormUserInfo_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Try

            ' Closing through the window frame also reports Yes.
            Me.DialogResult = Windows.Forms.DialogResult.Yes

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

End Class
