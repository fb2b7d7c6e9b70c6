''' <summary>
''' Collects cargo search criteria and turns them into a filter fragment in selstr. Four button
''' editors open a modal client or area list after first pointing tb at the editor and passing this
''' form as a. On Confirm, each non-empty field adds one clause that begins with " and ", so the
''' caller can append the string after an existing condition. The form then closes with DialogResult
''' OK, which tells the caller that selstr is ready.
''' </summary>
Public Class SelectCargo
    Inherits IxteTo.FormCss

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    ''' <summary>
    ''' Cleared and rebuilt on each Confirm, so clauses never pile up across clicks; it stays empty
    ''' if no criteria were entered.
    ''' </summary>
    Public selstr As String = ""

    Private Sub SelectCargo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BE_consignee_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BE_consignee.ButtonClick
        ' tb is set to this editor before the modal list opens with this form as a.
        tb = Me.BE_consignee
        Dim frm As New IxteTo.FormClientList
        frm.a = Me
        frm.ShowDialog()
    End Sub

    Private Sub BE_consignor_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BE_consignor.ButtonClick
        tb = Me.BE_consignor
        Dim frm As New IxteTo.FormClientList
        frm.a = Me
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Departure and destination use the area list instead of the client list, and tb is still set
    ''' before the dialog opens.
    ''' </summary>
    Private Sub BE_Dep_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BE_Dep.ButtonClick
        tb = Me.BE_Dep
        Dim frm As New IxteTo.FormAreaList
        frm.a = Me
        frm.ShowDialog()
    End Sub

    Private Sub BE_Des_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BE_Des.ButtonClick
        tb = Me.BE_Des
        Dim frm As New IxteTo.FormAreaList
        frm.a = Me
        frm.ShowDialog()
    End Sub

    Private Sub Confirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Confirm.Click
        selstr = ""
        ' A range with only a start date is closed at the current time, so a start date alone
        ' searches up to today.
        If t_takedate1.Text <> "" And t_takedate2.Text = "" Then
            t_takedate2.DateTime = Now
        End If

        If t_senddate1.Text <> "" And t_senddate2.Text = "" Then
            t_senddate2.DateTime = Now
        End If

        If t_takedate1.Text <> "" Then
            ' The upper bound is midnight after the end date, so the whole end day is included; an
            ' end date of the 5th at 15:30 becomes the 6th at 00:00.
            selstr = selstr & " and taketime between  # " & t_takedate1.DateTime & " # and  # " & t_takedate2.DateTime.AddDays(1).Date & " #"
        End If
        If t_senddate1.Text <> "" Then
            selstr = selstr & " and sendtime between  #" & t_senddate1.DateTime & "# and  # " & t_senddate2.DateTime.AddDays(1).Date & " # "
        End If
        If t_OrderNo.Text <> "" Then
            ' Single quotes are doubled so the text can sit inside the quoted literal.
            selstr = selstr & " and orderno  = '" & Replace(t_OrderNo.Text, "'", "''") & "'"
        End If
        If t_CargoName.Text <> "" Then
            selstr = selstr & " and CargoName  = '" & Replace(t_CargoName.Text, "'", "''") & "'"
        End If
        If Me.BE_Des.Text <> "" Then
            selstr = selstr & " and Des  = '" & Replace(Me.BE_Des.Text, "'", "''") & "'"
        End If
        If Me.BE_Dep.Text <> "" Then
            selstr = selstr & " and Dep  = '" & Replace(Me.BE_Dep.Text, "'", "''") & "'"
        End If
        If Me.BE_consignor.Text <> "" Then
            ' Only the part of the editor text returned by LeftStr is compared with the stored
            ' number.
            selstr = selstr & " and consignorno  = '" & Replace(IxteTo.StrOp.LeftStr(Me.BE_consignor.Text), "'", "''") & "'"
        End If
        If Me.BE_consignee.Text <> "" Then
            selstr = selstr & " and consigneeno  = '" & Replace(IxteTo.StrOp.LeftStr(Me.BE_consignee.Text), "'", "''") & "'"
        End If
        If t_Address1.Text <> "" Then
            ' The % on both sides makes this a substring match on the address.
            selstr = selstr & " and consignoraddr  like  '%" & Replace(t_Address1.Text, "'", "''") & "%'"
        End If
        If t_Address2.Text <> "" Then
            selstr = selstr & " and consigneeaddr  like  '%" & Replace(t_Address2.Text, "'", "''") & "%'"
        End If
        ' Quit closes without setting OK, so only this path tells the caller to use selstr.
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Quit.Click
        Me.Close()
    End Sub
End Class
