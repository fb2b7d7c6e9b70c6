Partial Class FormMailList
    Inherits IxteTo.FormCss

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GV As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_delete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_edit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_add As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_refurbish As DevExpress.XtraEditors.SimpleButton
    Private WithEvents id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents email As DevExpress.XtraGrid.Columns.GridColumn

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormMailList))
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.GV = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.id = New DevExpress.XtraGrid.Columns.GridColumn
        Me.email = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.b_refurbish = New DevExpress.XtraEditors.SimpleButton
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_delete = New DevExpress.XtraEditors.SimpleButton
        Me.b_edit = New DevExpress.XtraEditors.SimpleButton
        Me.b_add = New DevExpress.XtraEditors.SimpleButton
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grid.EmbeddedNavigator
        '
        Me.Grid.EmbeddedNavigator.Name = ""
        Me.Grid.Location = New System.Drawing.Point(0, 0)
        Me.Grid.MainView = Me.GV
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(408, 280)
        Me.Grid.TabIndex = 16
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV})
        '
        'GV
        '
        Me.GV.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GV.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.id, Me.email})
        Me.GV.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GV.GridControl = Me.Grid
        Me.GV.Name = "GV"
        Me.GV.OptionsBehavior.Editable = False
        Me.GV.OptionsCustomization.AllowFilter = False
        Me.GV.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GV.OptionsSelection.MultiSelect = True
        Me.GV.OptionsView.ColumnAutoWidth = False
        Me.GV.OptionsView.ShowFooter = True
        Me.GV.OptionsView.ShowGroupPanel = False
        Me.GV.PaintStyleName = "Skin"
        '
        'id
        '
        Me.id.Caption = "id"
        Me.id.FieldName = "id"
        Me.id.Name = "id"
        Me.id.Width = 20
        '
        'email
        '
        Me.email.Caption = "E-Mail"
        Me.email.FieldName = "email"
        Me.email.Name = "email"
        Me.email.Visible = True
        Me.email.VisibleIndex = 0
        Me.email.Width = 319
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.Controls.Add(Me.b_refurbish)
        Me.GroupControl2.Controls.Add(Me.b_exit)
        Me.GroupControl2.Controls.Add(Me.b_delete)
        Me.GroupControl2.Controls.Add(Me.b_edit)
        Me.GroupControl2.Controls.Add(Me.b_add)
        Me.GroupControl2.Location = New System.Drawing.Point(0, 280)
        Me.GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl2.LookAndFeel.UseWindowsXPTheme = False
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(408, 48)
        Me.GroupControl2.TabIndex = 20
        Me.GroupControl2.Text = "操作"
        '
        'b_refurbish
        '
        Me.b_refurbish.Image = CType(resources.GetObject("b_refurbish.Image"), System.Drawing.Image)
        Me.b_refurbish.Location = New System.Drawing.Point(176, 16)
        Me.b_refurbish.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_refurbish.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_refurbish.LookAndFeel.UseWindowsXPTheme = False
        Me.b_refurbish.Name = "b_refurbish"
        Me.b_refurbish.Size = New System.Drawing.Size(64, 23)
        Me.b_refurbish.TabIndex = 9
        Me.b_refurbish.Text = "刷新"
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(320, 16)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(64, 23)
        Me.b_exit.TabIndex = 8
        Me.b_exit.Text = "退出"
        '
        'b_delete
        '
        Me.b_delete.Image = CType(resources.GetObject("b_delete.Image"), System.Drawing.Image)
        Me.b_delete.Location = New System.Drawing.Point(248, 16)
        Me.b_delete.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_delete.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_delete.LookAndFeel.UseWindowsXPTheme = False
        Me.b_delete.Name = "b_delete"
        Me.b_delete.Size = New System.Drawing.Size(64, 23)
        Me.b_delete.TabIndex = 7
        Me.b_delete.Text = "删除"
        '
        'b_edit
        '
        Me.b_edit.Image = CType(resources.GetObject("b_edit.Image"), System.Drawing.Image)
        Me.b_edit.Location = New System.Drawing.Point(104, 16)
        Me.b_edit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_edit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_edit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_edit.Name = "b_edit"
        Me.b_edit.Size = New System.Drawing.Size(64, 23)
        Me.b_edit.TabIndex = 6
        Me.b_edit.Text = "修改"
        '
        'b_add
        '
        Me.b_add.Image = CType(resources.GetObject("b_add.Image"), System.Drawing.Image)
        Me.b_add.Location = New System.Drawing.Point(32, 16)
        Me.b_add.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_add.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_add.LookAndFeel.UseWindowsXPTheme = False
        Me.b_add.Name = "b_add"
        Me.b_add.Size = New System.Drawing.Size(64, 23)
        Me.b_add.TabIndex = 5
        Me.b_add.Text = "新增"
        '
        'FormMailList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(408, 327)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.Grid)
        Me.Name = "FormMailList"
        Me.Text = "邮件设置"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
