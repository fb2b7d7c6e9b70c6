' Declares the order-information window as a partial form derived from IxteTo.FormCss, holding
' DevExpress group, tab and editor controls plus three data objects built when the form is
' constructed. Field initializers run before the constructor body, so those objects exist before
' InitializeComponent creates the controls; Dispose then releases the components container before
' the base form.
Partial Public Class FormOrderInfo
    Inherits IxteTo.FormCss

    Dim bf As New MelleNex.OrderInfoBF
    Dim da As New TalvaRix.OrderInfoDB
    Dim ca As New TalvaRix.CodeAdmDB

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call, with disposing True, releases managed components; a
        ' finalizer call skips straight to the base class.
        If disposing Then
            ' components can be Nothing, so this check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; assigning a new instance moves those
    ''' handlers to it.
    ''' </summary>
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Consignor and consignee use ButtonEdit, which adds embedded buttons, unlike the plain
    ''' TextEdit fields below.
    ''' </summary>
    Friend WithEvents t_consignor As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_consignee As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_namea As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_tela As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_nameb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_addra As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_addrb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_telb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl

End Class
