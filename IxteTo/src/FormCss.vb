''' <summary>
''' Adds hover, focus and Enter-key behavior to DevExpress editors anywhere in a form's control
''' tree, and resets their text. On load, d walks the form recursively: hover or focus paints an
''' editor MistyRose, leaving or losing focus paints it white, and Enter in a non-memo editor
''' becomes a Tab. ClearControl and the shared ClearControl1 walk the tree the same way to reset
''' editors. Editors are matched by exact TypeName string, so subclasses with other class names are
''' skipped.
''' </summary>
Public Class FormCss
    Public tb As DevExpress.XtraEditors.ButtonEdit

    Public Sub New()
        MyBase.New()
        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    Private Sub FormCss_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Wiring happens once at load, so editors added to the form afterwards get no highlighting
        ' or Enter handling unless d is called on them.
        d(Me)
    End Sub
    Private Sub mousehover1(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim tb As System.Windows.Forms.Control
        tb = CType(sender, System.Windows.Forms.Control)
        tb.BackColor = System.Drawing.Color.MistyRose
    End Sub
    ''' <summary>
    ''' Sets white regardless of the control's former color or focus, so a focused editor turns
    ''' white when the pointer leaves it.
    ''' </summary>
    Private Sub MouseLeave1(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim tb As System.Windows.Forms.Control
        tb = CType(sender, System.Windows.Forms.Control)
        tb.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub lostfocus1(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim tb As System.Windows.Forms.Control
        tb = CType(sender, System.Windows.Forms.Control)
        tb.BackColor = System.Drawing.Color.White
    End Sub


    Private Sub gotfocus1(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim tb As System.Windows.Forms.Control

        tb = CType(sender, System.Windows.Forms.Control)
        tb.BackColor = System.Drawing.Color.MistyRose

    End Sub

    Public Sub d(ByVal w As System.Windows.Forms.Control)
        Dim c As System.Windows.Forms.Control
        For Each c In w.Controls
            If TypeName(c) = "TextEdit" Or TypeName(c) = "MemoEdit" Or TypeName(c) = "LookUpEdit" Or TypeName(c) = "ButtonEdit" Or TypeName(c) = "CalcEdit" Or TypeName(c) = "TimeEdit" Or TypeName(c) = "DateEdit" Or TypeName(c) = "ComboBoxEdit" Then
                ' Only TextEdit, MemoEdit, ButtonEdit and TimeEdit get hover highlighting, while
                ' all eight listed types get the focus colors.
                If Not (TypeName(c) = "CalcEdit") And Not (TypeName(c) = "ComboBoxEdit") And Not (TypeName(c) = "LookUpEdit") And Not (TypeName(c) = "DateEdit") Then
                    AddHandler c.MouseHover, AddressOf mousehover1
                    AddHandler c.MouseLeave, AddressOf MouseLeave1
                End If
                AddHandler c.GotFocus, AddressOf gotfocus1
                AddHandler c.LostFocus, AddressOf lostfocus1
                ' Memo editors keep Enter for their own use instead of having it turned into Tab.
                If Not (TypeName(c) = "MemoEdit") Then
                    AddHandler c.KeyDown, AddressOf keydown1
                End If
            End If
            If c.Controls.Count > 0 Then
                d(c)
            End If
        Next
    End Sub


    Private Sub keydown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim tb As System.Windows.Forms.Control
        tb = CType(sender, System.Windows.Forms.Control)
        ' SendKeys posts Tab to the active window, moving focus to the next control in tab order;
        ' the Enter key itself is not marked handled.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        End If
    End Sub


    Public Sub ClearControl(ByVal w As System.Windows.Forms.Control)
        Dim c As System.Windows.Forms.Control
        For Each c In w.Controls
            If TypeName(c) = "TextEdit" Or TypeName(c) = "MemoEdit" Or TypeName(c) = "ButtonEdit" Or TypeName(c) = "CalcEdit" Or TypeName(c) = "TimeEdit" Or TypeName(c) = "DateEdit" Or TypeName(c) = "ComboBoxEdit" Then

                c.Text = ""
            End If
            If c.Controls.Count > 0 Then
                ClearControl(c)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shared so PublicClass.SaveSuccess can call it without an instance; calc, spin and time
    ''' editors get "0", "1" and "00:00:00" instead of blank, and LookUpEdit is left alone.
    ''' </summary>
    Public Shared Sub ClearControl1(ByVal w As System.Windows.Forms.Control)
        Dim c As System.Windows.Forms.Control
        For Each c In w.Controls
            If TypeName(c) = "TextEdit" Or TypeName(c) = "MemoEdit" Or TypeName(c) = "ButtonEdit" Or TypeName(c) = "DateEdit" Or TypeName(c) = "ComboBoxEdit" Then
                c.Text = ""
            End If
            If TypeName(c) = "CalcEdit" Then
                c.Text = "0"
            End If
            If TypeName(c) = "SpinEdit" Then
                c.Text = "1" '“1”专为理算工具使用的
            End If
            If TypeName(c) = "TimeEdit" Then
                c.Text = "00:00:00"
            End If
            If c.Controls.Count > 0 Then
                ClearControl1(c)
            End If
        Next
    End Sub

End Class
