Partial Public Class frmAccountMain
    Inherits IxteTo.FormCss

    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_orderno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_customerNo As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_feeTypeNo As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_invoiceNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_overPerson As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_checkPerson As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_inputPerson As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_checkNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_overNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_inptdate1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_inptdate2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_checkDate1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_checkDate2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_overDate1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_overDate2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_signDate1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_signDate2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_signPerson As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_credenceNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_checkFlag As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents t_overFlag As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents t_debitCredit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents t_signTag As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents t_haveacc As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents b_accountNO As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_money As DevExpress.XtraEditors.CalcEdit
End Class
