' Handles the account grid form: it totals the selected rows, clears an input group, opens the
' order matching the focused row, and writes new account numbers to the database. Each handler
' reads cell values from GV by column caption. With Option Strict Off, those values are converted
' implicitly to Decimal, String or Integer. Any conversion or database error is caught and shown
' in a message box. On load, every action button starts disabled and is switched on only for
' rights the current user holds.
Option Strict Off
Option Explicit On

Imports IxteTo.Common
Imports IxteTo.DataManage.DDL
Imports TalvaRix.OrderInfoDB
Imports TalvaRix.CodeAdmDB
Imports System.Math
Imports MelleNex.AccountDB
Imports MelleNex
Imports TalvaRix

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmAccountMain
    Inherits IxteTo.FormCss

    ''' <summary>
    ''' Adds the 应付金额 cells of all selected rows into sum1 and the 应收金额 cells into sum2; sum1 goes
    ''' to the credit box and sum2 to the debit box.
    ''' </summary>
    Private Sub SimpleButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton3.Click
        Try
            Dim sum1 As Decimal = 0
            Dim sum2 As Decimal = 0
            Dim i As Integer
            Dim a(1000) As Integer
            ' GetSelectedRows returns its own array of row handles, so the sized declaration is
            ' replaced; with nothing selected, the total boxes keep their previous text.
            a = GV.GetSelectedRows()
            If a.Length = 0 Then
                Exit Sub
            End If
            For i = 0 To a.Length - 1
                ' For example, two selected rows with payable 10 and 20 give sum1 = 30.
                sum1 = sum1 + GV.GetRowCellValue(a(i), "应付金额")
                sum2 = sum2 + GV.GetRowCellValue(a(i), "应收金额")
            Next
            Me.totalcredit_tb.Text = sum1
            Me.totaldebit_tb.Text = sum2
            ' Balance is receivable minus payable. For example, receivable 100 and payable 30 give
            ' 70.
            Me.totalbalance_tb.Text = (sum2 - sum1)
        Catch ex As Exception
            MsgBox(Err.Description, 0 + 0, Nothing)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton2.Click
        ClearControl1(Me.GroupControl2)
    End Sub

    ''' <summary>
    ''' Finds the order id for the focused row's 订单编号 and puts it in FormOrderInfo's l_id label
    ''' before showing that form modally.
    ''' </summary>
    Private Sub SimpleButton7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton7.Click
        Try
            Dim f As New FormOrderInfo
            Dim orderN As String
            orderN = GV.GetRowCellValue(GV.FocusedRowHandle, "订单编号")
            Dim order As New OrderInfoDB
            Dim table As DataTable
            ' Single quotes in the order number are doubled before it is placed in the filter
            ' text, so AB'1 becomes AB''1.
            table = order.Info("id", " and orderno='" & Replace(orderN, "'", "''") & "'", "")
            If table.Rows.Count = 0 Then
                MsgBox("订单记录不存在！")
                Exit Sub
            End If
            f.l_id.Text = table.Rows(0).Item(0)
            table = Nothing
            order = Nothing
            ' An id that converts to empty text stops the dialog from opening.
            If f.l_id.Text = "" Then
                Exit Sub
            End If
            f.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description, 0 + 0, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' For each selected row without an account number, gets a code from ca.GetCode("Account") and
    ''' writes it to that row's accounts record by id. Rows that already have a number only raise a
    ''' message.
    ''' </summary>
    Private Sub b_accountNO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_accountNO.Click
        Try
            Dim acno As String
            Dim id As Integer
            Dim i As Integer
            Dim a(1000) As Integer
            a = GV.GetSelectedRows()
            If a.Length = 0 Then
                Exit Sub
            End If

            Dim k As String
            For i = 0 To a.Length - 1
                ' DBNull is mapped to an empty string so the check below treats a missing account
                ' number as none.
                If IsDBNull(GV.GetRowCellValue(a(i), "帐单编号")) Then
                    acno = ""
                Else
                    acno = GV.GetRowCellValue(a(i), "帐单编号")
                End If
                id = GV.GetRowCellValue(a(i), "id")
                If acno <> "" Then
                    MsgBox(acno & " 已生帐单号!")
                Else
                    ' GetCode is called once for every row that needs a number, inside the loop.
                    Dim k1 As String = ca.GetCode("Account")
                    k = "update accounts set accountno='" & k1 & "' where id=" & CStr(id) & "   "
                    Dim ds As New DBOP.DBOP
                    ds.Update(k)
                End If
            Next
            ' This message appears after the loop even when every selected row already had a
            ' number and nothing was updated; the grid is not reloaded here.
            MsgBox("帐单生成成功!")
        Catch ex As Exception
            MsgBox(Err.Description, 0 + 0, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Disables all gated buttons first, then enables each one only when its matching right equals
    ''' 1. b_search is enabled whenever any checked right is granted.
    ''' </summary>
    Private Sub frmAccountMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.SimpleButton1.Enabled = False
        Me.SimpleButton5.Enabled = False
        Me.SimpleButton8.Enabled = False
        Me.SimpleButton6.Enabled = False
        Me.SimpleButton9.Enabled = False
        Me.b_accountNO.Enabled = False
        Me.SimpleButton18.Enabled = False
        Me.SimpleButton17.Enabled = False
        Me.SimpleButton16.Enabled = False
        Me.b_search.Enabled = False

        ' FeeSearch takes precedence: the user gets search only, with t_haveacc fixed to 未入帐, and
        ' no other right is checked.
        If IxteTo.GetRight.GetUserRight("FeeSearch") = 1 Then
            Me.t_haveacc.Text = "未入帐"
            Me.t_haveacc.Enabled = False

            Me.b_search.Enabled = True

        Else

            ' Rights are checked independently, so a user with EditAcc and CheckAcc gets
            ' SimpleButton1, SimpleButton6 and SimpleButton5 plus search.
            If IxteTo.GetRight.GetUserRight("EditAcc") = 1 Then
                Me.SimpleButton1.Enabled = True
                Me.SimpleButton6.Enabled = True
                Me.b_search.Enabled = True

            End If
            If IxteTo.GetRight.GetUserRight("CreateAcc") = 1 Then
                Me.b_accountNO.Enabled = True
                Me.b_search.Enabled = True

            End If
            If IxteTo.GetRight.GetUserRight("CheckAcc") = 1 Then
                Me.SimpleButton5.Enabled = True
                Me.b_search.Enabled = True

            End If
            If IxteTo.GetRight.GetUserRight("OverAcc") = 1 Then
                Me.SimpleButton8.Enabled = True
                Me.b_search.Enabled = True

            End If
            If IxteTo.GetRight.GetUserRight("SplitAcc") = 1 Then
                Me.SimpleButton9.Enabled = True
                Me.b_search.Enabled = True

            End If
            If IxteTo.GetRight.GetUserRight("FPAcc") = 1 Then
                Me.SimpleButton18.Enabled = True
                Me.b_search.Enabled = True

            End If
            If IxteTo.GetRight.GetUserRight("PZAcc") = 1 Then
                Me.SimpleButton17.Enabled = True
                Me.b_search.Enabled = True

            End If
            If IxteTo.GetRight.GetUserRight("SignAcc") = 1 Then
                Me.SimpleButton16.Enabled = True
                Me.b_search.Enabled = True

            End If
        End If
    End Sub
#Region " Windows Form Designer generated code "

#End Region

End Class
