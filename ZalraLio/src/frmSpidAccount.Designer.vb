Partial Public Class frmSpidAccount
    Inherits IxteTo.FormCss

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents initData As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents spData1 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents spData2 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents id_tb As DevExpress.XtraEditors.TextEdit

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSpidAccount))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.spData2 = New DevExpress.XtraEditors.CalcEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.spData1 = New DevExpress.XtraEditors.CalcEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.initData = New DevExpress.XtraEditors.CalcEdit
        Me.Label19 = New System.Windows.Forms.Label
        Me.id_tb = New DevExpress.XtraEditors.TextEdit
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox1.SuspendLayout()
        CType(Me.spData2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spData1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.initData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.id_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.spData2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.spData1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.initData)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.id_tb)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(448, 64)
        Me.GroupBox1.TabIndex = 73
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "拆分帐单"
        '
        'spData2
        '
        Me.spData2.Location = New System.Drawing.Point(352, 32)
        Me.spData2.Name = "spData2"
        Me.spData2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.spData2.Properties.Appearance.Options.UseFont = True
        Me.spData2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spData2.Properties.DisplayFormat.FormatString = "0.00"
        Me.spData2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.spData2.Properties.EditFormat.FormatString = "0.00"
        Me.spData2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.spData2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.spData2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.spData2.Properties.NullText = "0"
        Me.spData2.Properties.Precision = 2
        Me.spData2.Size = New System.Drawing.Size(80, 20)
        Me.spData2.TabIndex = 81
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(296, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "拆分二："
        '
        'spData1
        '
        Me.spData1.Location = New System.Drawing.Point(208, 32)
        Me.spData1.Name = "spData1"
        Me.spData1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.spData1.Properties.Appearance.Options.UseFont = True
        Me.spData1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spData1.Properties.DisplayFormat.FormatString = "0.00"
        Me.spData1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.spData1.Properties.EditFormat.FormatString = "0.00"
        Me.spData1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.spData1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.spData1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.spData1.Properties.NullText = "0"
        Me.spData1.Properties.Precision = 2
        Me.spData1.Size = New System.Drawing.Size(80, 20)
        Me.spData1.TabIndex = 79
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(160, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 78
        Me.Label1.Text = "拆分一："
        '
        'initData
        '
        Me.initData.Location = New System.Drawing.Point(72, 32)
        Me.initData.Name = "initData"
        Me.initData.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.initData.Properties.Appearance.Options.UseFont = True
        Me.initData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.initData.Properties.DisplayFormat.FormatString = "0.00"
        Me.initData.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.initData.Properties.EditFormat.FormatString = "0.00"
        Me.initData.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.initData.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.initData.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.initData.Properties.NullText = "0"
        Me.initData.Properties.Precision = 2
        Me.initData.Properties.ReadOnly = True
        Me.initData.Size = New System.Drawing.Size(80, 20)
        Me.initData.TabIndex = 77
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 16)
        Me.Label19.TabIndex = 76
        Me.Label19.Text = "原始数据："
        '
        'id_tb
        '
        Me.id_tb.EditValue = ""
        Me.id_tb.Enabled = False
        Me.id_tb.Location = New System.Drawing.Point(72, 8)
        Me.id_tb.Name = "id_tb"
        Me.id_tb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.id_tb.Properties.Appearance.Options.UseFont = True
        Me.id_tb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.id_tb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.id_tb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.id_tb.Size = New System.Drawing.Size(128, 20)
        Me.id_tb.TabIndex = 75
        Me.id_tb.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.b_exit)
        Me.GroupBox2.Controls.Add(Me.b_save)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 64)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(448, 48)
        Me.GroupBox2.TabIndex = 74
        Me.GroupBox2.TabStop = False
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(248, 16)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 8
        Me.b_exit.Text = "退出"
        '
        'b_save
        '
        Me.b_save.Image = CType(resources.GetObject("b_save.Image"), System.Drawing.Image)
        Me.b_save.Location = New System.Drawing.Point(152, 16)
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.TabIndex = 7
        Me.b_save.Text = "拆分"
        '
        'frmSpidAccount
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(448, 110)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmSpidAccount"
        Me.Text = "拆分帐单"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.spData2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spData1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.initData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.id_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
