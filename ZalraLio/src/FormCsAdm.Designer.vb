<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCsAdm
    Inherits IxteTo.FormCss
#Region " Windows 窗体设计器生成的代码 "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormCsAdm))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.t_cscontent = New DevExpress.XtraEditors.TextEdit
        Me.t_client = New DevExpress.XtraEditors.ButtonEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.b_select = New DevExpress.XtraEditors.SimpleButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Grid3 = New DevExpress.XtraGrid.GridControl
        Me.GV3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_delete = New DevExpress.XtraEditors.SimpleButton
        Me.b_edit = New DevExpress.XtraEditors.SimpleButton
        Me.b_add = New DevExpress.XtraEditors.SimpleButton
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.t_cscontent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_client.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.Controls.Add(Me.t_cscontent)
        Me.GroupControl1.Controls.Add(Me.t_client)
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Controls.Add(Me.b_select)
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.LookAndFeel.UseWindowsXPTheme = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(528, 48)
        Me.GroupControl1.TabIndex = 20
        Me.GroupControl1.Text = "查询条件"
        '
        't_cscontent
        '
        Me.t_cscontent.EditValue = ""
        Me.t_cscontent.Location = New System.Drawing.Point(280, 16)
        Me.t_cscontent.Name = "t_cscontent"
        Me.t_cscontent.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_cscontent.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_cscontent.Properties.Appearance.Options.UseBackColor = True
        Me.t_cscontent.Properties.Appearance.Options.UseFont = True
        Me.t_cscontent.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_cscontent.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_cscontent.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_cscontent.Size = New System.Drawing.Size(104, 20)
        Me.t_cscontent.TabIndex = 72
        '
        't_client
        '
        Me.t_client.EditValue = ""
        Me.t_client.Location = New System.Drawing.Point(96, 16)
        Me.t_client.Name = "t_client"
        Me.t_client.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_client.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_client.Properties.Appearance.Options.UseBackColor = True
        Me.t_client.Properties.Appearance.Options.UseFont = True
        Me.t_client.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_client.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_client.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_client.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_client.Size = New System.Drawing.Size(112, 20)
        Me.t_client.TabIndex = 71
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label1.Location = New System.Drawing.Point(32, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "服务对象："
        '
        'b_select
        '
        Me.b_select.Image = CType(resources.GetObject("b_select.Image"), System.Drawing.Image)
        Me.b_select.Location = New System.Drawing.Point(408, 16)
        Me.b_select.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_select.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_select.LookAndFeel.UseWindowsXPTheme = False
        Me.b_select.Name = "b_select"
        Me.b_select.TabIndex = 4
        Me.b_select.Text = "查询"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(216, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "服务内容："
        '
        'Grid3
        '
        '
        'Grid3.EmbeddedNavigator
        '
        Me.Grid3.EmbeddedNavigator.Name = ""
        Me.Grid3.Location = New System.Drawing.Point(0, 48)
        Me.Grid3.MainView = Me.GV3
        Me.Grid3.Name = "Grid3"
        Me.Grid3.Size = New System.Drawing.Size(528, 280)
        Me.Grid3.TabIndex = 22
        Me.Grid3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV3})
        '
        'GV3
        '
        Me.GV3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GV3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GV3.GridControl = Me.Grid3
        Me.GV3.Name = "GV3"
        Me.GV3.OptionsBehavior.Editable = False
        Me.GV3.OptionsCustomization.AllowFilter = False
        Me.GV3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GV3.OptionsSelection.MultiSelect = True
        Me.GV3.OptionsView.ColumnAutoWidth = False
        Me.GV3.OptionsView.ShowFooter = True
        Me.GV3.OptionsView.ShowGroupPanel = False
        Me.GV3.PaintStyleName = "Skin"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.Controls.Add(Me.SimpleButton1)
        Me.GroupControl2.Controls.Add(Me.b_exit)
        Me.GroupControl2.Controls.Add(Me.b_delete)
        Me.GroupControl2.Controls.Add(Me.b_edit)
        Me.GroupControl2.Controls.Add(Me.b_add)
        Me.GroupControl2.Location = New System.Drawing.Point(0, 328)
        Me.GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl2.LookAndFeel.UseWindowsXPTheme = False
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(528, 48)
        Me.GroupControl2.TabIndex = 23
        Me.GroupControl2.Text = "操作"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(304, 16)
        Me.SimpleButton1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(120, 23)
        Me.SimpleButton1.TabIndex = 10
        Me.SimpleButton1.Text = "查看记录明细"
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(432, 16)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(72, 23)
        Me.b_exit.TabIndex = 8
        Me.b_exit.Text = "退出"
        '
        'b_delete
        '
        Me.b_delete.Image = CType(resources.GetObject("b_delete.Image"), System.Drawing.Image)
        Me.b_delete.Location = New System.Drawing.Point(216, 16)
        Me.b_delete.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_delete.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_delete.LookAndFeel.UseWindowsXPTheme = False
        Me.b_delete.Name = "b_delete"
        Me.b_delete.Size = New System.Drawing.Size(72, 23)
        Me.b_delete.TabIndex = 7
        Me.b_delete.Text = "删除"
        '
        'b_edit
        '
        Me.b_edit.Image = CType(resources.GetObject("b_edit.Image"), System.Drawing.Image)
        Me.b_edit.Location = New System.Drawing.Point(128, 16)
        Me.b_edit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_edit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_edit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_edit.Name = "b_edit"
        Me.b_edit.Size = New System.Drawing.Size(72, 23)
        Me.b_edit.TabIndex = 6
        Me.b_edit.Text = "修改"
        '
        'b_add
        '
        Me.b_add.Image = CType(resources.GetObject("b_add.Image"), System.Drawing.Image)
        Me.b_add.Location = New System.Drawing.Point(40, 16)
        Me.b_add.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_add.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_add.LookAndFeel.UseWindowsXPTheme = False
        Me.b_add.Name = "b_add"
        Me.b_add.Size = New System.Drawing.Size(72, 23)
        Me.b_add.TabIndex = 5
        Me.b_add.Text = "新增"
        '
        'FormCsAdm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(528, 381)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.Grid3)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "FormCsAdm"
        Me.Text = "客户服务管理"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.t_cscontent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_client.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents b_select As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Grid3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GV3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_delete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_edit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_add As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_client As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t_cscontent As DevExpress.XtraEditors.TextEdit
#End Region

End Class
