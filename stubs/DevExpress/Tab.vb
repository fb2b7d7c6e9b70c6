' Stand-in for the DevExpress tab control (XtraTab) on the WinForms TabControl, with the members
' the project calls (../shared/devexpress.md section 1.10).
Imports System.ComponentModel

Namespace DevExpress.XtraTab
    Public Class XtraTabPage
        Inherits TabPage
        Public Property Image As Image
    End Class

    ' Click fires when a tab header is clicked, after SelectedTabPage has switched to it.
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private _pending As XtraTabPage

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(ByVal value As XtraTabPage)
                If TabPages.Contains(value) Then SelectedTab = value Else _pending = value
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If _pending IsNot Nothing AndAlso e.Control Is _pending Then
                _pending = Nothing
                SelectedTab = CType(e.Control, TabPage)
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button = MouseButtons.Left AndAlso SelectedIndex >= 0 AndAlso GetTabRect(SelectedIndex).Contains(e.Location) Then MyBase.OnClick(EventArgs.Empty)
        End Sub

        ' The native click is replaced by the header click above.
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
