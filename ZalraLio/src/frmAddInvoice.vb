' Dialog that collects an invoice number and hands it, when Save is clicked, to the owning
' frmAccountMain through frm.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports RenrilioDataDictionary
Imports RenrilioDataAccess
Imports RenrilioExceptionManage
Imports DevExpress.XtraEditors


Partial Public Class frmAddInvoice

    ''' <summary>
    ''' Must be set by the caller before Save is clicked, because b_save_Click calls a method on it.
    ''' </summary>
    Friend frm As frmAccountMain

    Public Sub New()
        MyBase.New()

        '该调用是 Windows Form 设计器所必需的。
        InitializeComponent()

    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        ' Passes the text as typed; the dialog stays open afterwards.
        frm.addInvoice(Me.invoiceno_tb.Text)
    End Sub
End Class
