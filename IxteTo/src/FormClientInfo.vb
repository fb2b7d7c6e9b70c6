' Edits one client record, with the text of l_id choosing the mode: empty means a new client, and
' a number loads that client's row into the editors. Load either draws a fresh code from CodeAdmDB
' or fills the fields from ClientInfoDB. Save cleans the field texts, requires company and type,
' and then inserts or updates by the same id.
Imports TalvaRix
Public Class FormClientInfo
    Inherits IxteTo.FormCss
    Dim da As New ClientInfoDB
    Dim ca As New CodeAdmDB
    Dim br As New PublicClass
    Private Sub FormClientInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load



        Try
            Dim id As String
            id = l_id.Text
            Dim dt As New DataTable
            ' An empty id marks a new client, and writing "0" here sends b_save_Click down its
            ' insert branch.
            If id.Length = 0 Then
                l_id.Text = "0"
                t_code.EditValue = ca.GetCode("client")
            End If

            If id.Length > 0 Then
                ' CLng throws on non-numeric text, and Rows(0) throws when no row matches; either
                ' way the Catch shows the error text.
                dt = da.Info("*", " and id=" & CLng(id), "")
                With dt.Rows(0)
                    t_code.EditValue = .Item("code")
                    t_company.EditValue = .Item("company")
                    t_mem.EditValue = .Item("mem")
                    s_type.EditValue = .Item("type")
                    t_addr.EditValue = .Item("addr")
                    t_man.EditValue = .Item("man")
                    t_mobile.EditValue = .Item("tel")
                    t_fax.EditValue = .Item("fax")
                    t_email.EditValue = .Item("email")
                    t_mnemonic.EditValue = .Item("mnemonic")
                End With
                dt.Dispose()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim id As String
            id = l_id.Text


            Dim code, company, type, addr, man, tel, fax, email, mem, mnemonic, user As String
            ' Straight apostrophes become the typographic ’, so "O'Neil" is passed on as "O’Neil".
            code = Replace(t_code.Text, "'", "’")
            mnemonic = Replace(t_mnemonic.Text, "'", "’")
            type = Replace(s_type.Text, "'", "’")
            company = Replace(t_company.Text, "'", "’")
            addr = Replace(t_addr.Text, "'", "’")
            man = Replace(t_man.Text, "'", "’")
            tel = Replace(t_mobile.Text, "'", "’")
            fax = Replace(t_fax.Text, "'", "’")
            email = Replace(t_email.Text, "'", "’")
            mem = Replace(t_mem.Text, "'", "’")
            user = PublicInfo.UserInfo.UserName


            ' When StrJudge.Empty returns True, the save stops here; its second argument is the
            ' field label.
            If StrJudge.Empty(company, "公司名称") Then Exit Sub
            If StrJudge.Empty(type, "类型") Then Exit Sub

            If CDbl(id) = 0 Then
                da.Insert(code, company, type, addr, man, tel, fax, email, mem, mnemonic, user)
                ' l_id still holds "0" after the insert, so a second click inserts another record
                ' with the newly drawn code.
                If br.SaveSuccess(Panel1) Then t_code.EditValue = ca.GetCode("Client")
            End If

            ' An id of 5 becomes the filter " id=5"; a negative id matches neither branch, and
            ' nothing is saved.
            If CDbl(id) > 0 Then
                da.Update(code, company, type, addr, man, tel, fax, email, mem, mnemonic, user, " id=" & CLng(id))
                PublicClass.EditSuccess()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Try

            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub FormDepartInfo_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Try

            ' Whichever way the form closes, DialogResult is set to Yes.
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
End Class
