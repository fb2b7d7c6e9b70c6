' Edits one user's rights as checkboxes. Picking a menu in M loads that menu's rights from
' rightview into ClbDtl, showing RED. Each row's RCD names a userinfo column whose 0/1 value sets
' the item's check state for the user whose id is in l_id. Toggling an item writes the new value
' straight back to that column.
Imports DevExpress.XtraGrid.Views.Grid
Imports DBOP

Public Class FormUserRight

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Rights of the selected menu; ItemCheck maps a list index to a row here, so list and table
    ''' order must match.
    ''' </summary>
    Dim dt As New DataTable
    Dim dbOper As New DBOP.DBOP

    Private Sub FormUserRight_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub M_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M.SelectedIndexChanged
        Try

            Dim strMeu As String
            strMeu = M.SelectedValue
            ' Ordered by id so each list position equals its row position in dt.
            dt = dbOper.search("select RED,RCD from rightview where isdel=0 and rem='" & Replace(strMeu, "'", "''") & "' order by id").Tables(0)
            ClbDtl.DataSource = dt
            ClbDtl.DisplayMember = "RED"
            ' With no rights for this menu, the user record is never read.
            If dt.Rows.Count = 0 Then Exit Sub
            Dim userinfo As New TalvaRix.UserInfoDB
            Dim dtUserinfo As New DataTable
            ' Val turns non-numeric label text into 0, so the id stays numeric.
            dtUserinfo = dbOper.search("select * from userinfo where id=" & CStr(Val(l_id.Text))).Tables(0)
            Dim i As Int32 = Nothing
            For i = 0 To dt.Rows.Count - 1
                ' A 0 unchecks and a 1 checks the item; any other value leaves its state
                ' unchanged.
                If dtUserinfo.Rows(0).Item(dt.Rows(i).Item("RCD")) = 0 Then
                    ClbDtl.SetItemCheckState(i, CheckState.Unchecked)
                End If
                If dtUserinfo.Rows(0).Item(dt.Rows(i).Item("RCD")) = 1 Then
                    ClbDtl.SetItemCheckState(i, CheckState.Checked)
                End If
            Next
            userinfo = Nothing
            dbOper.close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub ClbDtl_ItemCheck(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles ClbDtl.ItemCheck
        Try
            Dim strValue As String

            If e.State = CheckState.Checked Then
                strValue = "1"
            End If
            If e.State = CheckState.Unchecked Then
                strValue = "0"
            End If
            With dt.Rows(e.Index)
                ' Item(1) is RCD, so the toggled right's own userinfo column gets the new value
                ' immediately, with no separate save.
                Dim strUpUser As String = ("update userinfo set " & .Item(1) & "=" & strValue & " where id=" & CStr(Val(l_id.Text)))
                dbOper.Update(strUpUser)
            End With
            dbOper.close()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
