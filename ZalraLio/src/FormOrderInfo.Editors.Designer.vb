Imports IxteTo
Imports DevExpress.XtraScheduler

Partial Class FormOrderInfo
    Inherits IxteTo.FormCss

    Friend WithEvents t_price As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents t_mlg As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents b_editcargo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_deletecargo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Grid1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GV1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents b_deleteaccounts As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_editaccounts As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_addaccounts As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents b_deletetrace As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_edittrace As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_addtrace As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Grid2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GV2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents b_email As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_createexcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_motogo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_sign As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_opendocuments As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Grid3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GV3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents b_delcs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_editcs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_addcs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents t_mem As DevExpress.XtraEditors.TextEdit
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents t_cs As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents t_hd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents b_hd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents t_hdcw As DevExpress.XtraEditors.TextEdit
    Friend WithEvents b_hdcw As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents t_other As DevExpress.XtraEditors.ButtonEdit
End Class
