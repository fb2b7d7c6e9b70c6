' Stand-in for the DevExpress data editors (XtraEditors, .Repository, .Controls): TextBox-based
' editors with only the members the project calls (../shared/devexpress.md sections 1.1-1.4, 3).
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Controls
    Public Class EditorButton
        Public ReadOnly Property Kind As ButtonPredefines

        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            _Kind = kind
        End Sub
    End Class

    Public Class LookUpColumnInfo
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer

        Public Sub New(ByVal fieldName As String, ByVal caption As String, ByVal width As Integer)
            Me.FieldName = fieldName
            Me.Caption = caption
            Me.Width = width
        End Sub
    End Class

    ' The designer's Buttons / Items / Columns lists.
    Public Class EditorItemCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Public Sub AddRange(ByVal items As T())
            For Each it As T In items
                Add(it)
            Next
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton

        Public Sub New(ByVal button As EditorButton)
            _Button = button
        End Sub
    End Class

    Public Class ItemCheckEventArgs
        Inherits EventArgs
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property State As CheckState

        Public Sub New(ByVal index As Integer, ByVal state As CheckState)
            _Index = index
            _State = state
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Class MaskProperties
        Public Property EditMask As String = ""
    End Class

    ' Base of every editor's Properties: designer appearance, applied to the control at EndInit.
    Public Class RepositoryItem
        Implements ISupportInitialize
        Friend Owner As Control
        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Appearance is copied to the control only here, so a change made after EndInit is not
        ''' shown, unlike DevExpress, where a change applies whenever it is made.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Owner Is Nothing Then Return
            If Appearance.Options.UseFont AndAlso Appearance.Font IsNot Nothing Then Owner.Font = Appearance.Font
            If Appearance.Options.UseBackColor AndAlso Not Appearance.BackColor.IsEmpty Then Owner.BackColor = Appearance.BackColor
            If Appearance.Options.UseForeColor AndAlso Not Appearance.ForeColor.IsEmpty Then Owner.ForeColor = Appearance.ForeColor
            ' An empty calculator editor holds the number its NullText shows (the code embeds its Text in SQL as a number).
            If TypeOf Owner Is CalcEdit AndAlso Owner.Text = "" Then Owner.Text = CType(Me, RepositoryItemTextEdit).NullText
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _readOnly As Boolean
        Private _passwordChar As Char
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property Mask As New MaskProperties
        Public Property NullText As String = ""
        Public Property HideSelection As Boolean = True

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(ByVal value As Boolean)
                _readOnly = value
                ApplyToOwner()
            End Set
        End Property

        Public Property PasswordChar As Char
            Get
                Return _passwordChar
            End Get
            Set(ByVal value As Char)
                _passwordChar = value
                If TypeOf Owner Is TextBox Then CType(Owner, TextBox).PasswordChar = value
            End Set
        End Property

        Friend Sub ApplyToOwner()
            If TypeOf Owner Is TextEdit Then CType(Owner, TextEdit).ApplyReadOnly()
        End Sub
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private _style As TextEditStyles
        Public ReadOnly Property Buttons As New EditorItemCollection(Of EditorButton)

        ' DisableTextEditor, HideTextEditor (and any other non-Standard value): no typing.
        Public Property TextEditStyle As TextEditStyles
            Get
                Return _style
            End Get
            Set(ByVal value As TextEditStyles)
                _style = value
                ApplyToOwner()
            End Set
        End Property
    End Class

    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemButtonEdit
        ''' <summary>
        ''' DisplayFormat, EditFormat and Precision are only held and never format the text, unlike
        ''' DevExpress, where DisplayFormat shapes the value shown.
        ''' </summary>
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public Property Precision As Integer = 2
        Public Property ShowCloseButton As Boolean
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New EditorItemCollection(Of Object)
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
        Public Property UseCtrlIncrement As Boolean
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property UseCtrlIncrement As Boolean
        Public Property IsFloatValue As Boolean
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit
        Private _dataSource As Object
        Private _displayMember As String = ""
        Private _valueMember As String = ""
        Public ReadOnly Property Columns As New EditorItemCollection(Of LookUpColumnInfo)
        ''' <summary>
        ''' The popup ignores this and shows at most 10 rows, the limit ShowList sizes it to, while
        ''' in DevExpress it sets how many drop-down rows are visible.
        ''' </summary>
        Public Property DropDownRows As Integer = 7
        Public Property HeaderClickMode As HeaderClickMode
        ''' <summary>
        ''' ImmediatePopup and SearchMode are only held, so typing neither opens the list nor
        ''' completes the text, unlike DevExpress.
        ''' </summary>
        Public Property ImmediatePopup As Boolean
        Public Property PopupFormWidth As Integer
        Public Property PopupWidth As Integer
        Public Property SearchMode As SearchMode
        Public Property ShowFooter As Boolean
        Public Property ValidateOnEnterKey As Boolean

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                Relookup()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(ByVal value As String)
                _displayMember = value
                Relookup()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(ByVal value As String)
                _valueMember = value
                Relookup()
            End Set
        End Property

        Private Sub Relookup()
            If TypeOf Owner Is LookUpEdit Then CType(Owner, LookUpEdit).Relookup()
        End Sub
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Public Property Caption As String
            Get
                Return Owner.Text
            End Get
            Set(ByVal value As String)
                Owner.Text = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property EditFormat As New FormatInfo
        Public Property EndColor As Color = Color.Empty
        Public Property ProgressKind As ProgressKind
        Public Property ShowTitle As Boolean
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    ' Text is the value: EditValue is shown through Text, and EditValueChanged fires whenever
    ' Text becomes different (typing or code), never for an unchanged value.
    Public Class TextEdit
        Inherits TextBox
        Private ReadOnly _props As RepositoryItemTextEdit
        Private _lastText As String = ""
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            _props = CreateProperties()
            _props.Owner = Me
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit
        End Function

        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return _props
            End Get
        End Property

        ''' <summary>
        ''' Returns the text, so a value set as a number or a date reads back as a String, unlike
        ''' DevExpress, where EditValue keeps the object it was given.
        ''' </summary>
        Public Overridable Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = ToText(value)
            End Set
        End Property

        Friend Shared Function ToText(ByVal v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If TypeOf v Is IConvertible Then Return CStr(v)
            Return v.ToString()
        End Function

        Friend Overridable ReadOnly Property NoTyping As Boolean
            Get
                Return False
            End Get
        End Property

        Friend Sub ApplyReadOnly()
            MyBase.ReadOnly = _props.ReadOnly OrElse NoTyping
            ' A pick-only editor keeps the white field of an editable one.
            If NoTyping AndAlso Not _props.ReadOnly Then BackColor = SystemColors.Window
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Text <> _lastText Then
                _lastText = Text
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End If
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Multiline = True
            AcceptsReturn = True
            WordWrap = True
            ScrollBars = ScrollBars.Vertical
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemMemoEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
    End Class

    ' A text editor with one small button inside it at the right.
    Public Class ButtonEdit
        Inherits TextEdit
        Private _drop As ToolStripDropDown
        Public Event ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)

        Public Sub New()
            Controls.Add(New EditorButtonPart(Me))
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemButtonEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Friend Overrides ReadOnly Property NoTyping As Boolean
            Get
                Return Properties.TextEditStyle <> TextEditStyles.Standard
            End Get
        End Property

        ' 0 = ellipsis, 1 = drop-down arrow, 2 = spin arrows.
        Friend Overridable ReadOnly Property ButtonLook As Integer
            Get
                If Properties.Buttons.Count > 0 AndAlso Properties.Buttons(0).Kind = ButtonPredefines.Combo Then Return 1
                Return 0
            End Get
        End Property

        Friend Sub PressButton(ByVal direction As Integer)
            If Not Enabled Then Return
            Focus()
            Dim b As EditorButton = Nothing
            If Properties.Buttons.Count > 0 Then b = Properties.Buttons(0)
            OnButtonPressed(b, direction)
        End Sub

        ' direction: +1 / -1 for the halves of a spin button.
        Protected Overridable Sub OnButtonPressed(ByVal button As EditorButton, ByVal direction As Integer)
            RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(button))
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                PressButton(0)
                e.Handled = True
            ElseIf ButtonLook = 2 AndAlso (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) Then
                OnButtonPressed(Nothing, If(e.KeyCode = Keys.Up, 1, -1))
                e.Handled = True
            End If
        End Sub

        ' Shows a list under the editor; onPick gets the chosen row index.
        Protected Sub ShowList(ByVal headers As String(), ByVal widths As Integer(), ByVal rows As List(Of String()), ByVal selected As Integer, ByVal onPick As Action(Of Integer))
            Dim lv As New ListView With {.View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False, .Font = Font}
            If headers Is Nothing Then lv.HeaderStyle = ColumnHeaderStyle.None
            Dim total As Integer = 0
            For i As Integer = 0 To widths.Length - 1
                lv.Columns.Add(If(headers Is Nothing, "", headers(i)), widths(i))
                total += widths(i)
            Next
            For Each r As String() In rows
                lv.Items.Add(New ListViewItem(r))
            Next
            If selected >= 0 AndAlso selected < rows.Count Then lv.Items(selected).Selected = True
            lv.Size = New Size(Math.Max(Width, total + 22), Math.Min(Math.Max(rows.Count, 1), 10) * (Font.Height + 4) + If(headers Is Nothing, 6, 30))
            Dim pick As Action = Sub()
                                     If lv.SelectedIndices.Count = 0 Then Return
                                     Dim i As Integer = lv.SelectedIndices(0)
                                     ClosePopup()
                                     onPick(i)
                                 End Sub
            AddHandler lv.MouseClick, Sub(s, e) pick()
            AddHandler lv.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Enter Then pick()
                                       If e.KeyCode = Keys.Escape Then ClosePopup()
                                   End Sub
            ShowPopup(lv)
        End Sub

        Protected Sub ShowPopup(ByVal content As Control)
            ClosePopup()
            Dim host As New ToolStripControlHost(content) With {.AutoSize = False, .Font = content.Font, .Size = content.Size, .Margin = System.Windows.Forms.Padding.Empty, .Padding = System.Windows.Forms.Padding.Empty}
            _drop = New ToolStripDropDown With {.Padding = System.Windows.Forms.Padding.Empty}
            _drop.Items.Add(host)
            _drop.Show(Me, New Point(0, Height))
            content.Focus()
        End Sub

        Protected Sub ClosePopup()
            If _drop Is Nothing Then Return
            Dim d As ToolStripDropDown = _drop
            _drop = Nothing
            d.Close()
            Focus()
        End Sub
    End Class

    ' The button drawn inside a ButtonEdit; it never takes the focus from the editor.
    Friend Class EditorButtonPart
        Inherits Control
        Private ReadOnly _edit As ButtonEdit

        Friend Sub New(ByVal edit As ButtonEdit)
            _edit = edit
            SetStyle(ControlStyles.Selectable, False)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
            TabStop = False
            Cursor = Cursors.Default
            Dock = DockStyle.Right
            Width = 17
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim r As Rectangle = ClientRectangle
            Select Case _edit.ButtonLook
                Case 1
                    ControlPaint.DrawComboButton(e.Graphics, r, ButtonState.Normal)
                Case 2
                    Dim h As Integer = r.Height \ 2
                    ControlPaint.DrawScrollButton(e.Graphics, New Rectangle(0, 0, r.Width, h), ScrollButton.Up, ButtonState.Normal)
                    ControlPaint.DrawScrollButton(e.Graphics, New Rectangle(0, h, r.Width, r.Height - h), ScrollButton.Down, ButtonState.Normal)
                Case Else
                    ControlPaint.DrawButton(e.Graphics, r, ButtonState.Normal)
                    TextRenderer.DrawText(e.Graphics, "...", Font, r, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End Select
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button = MouseButtons.Left Then _edit.PressButton(If(e.Y < Height \ 2, 1, -1))
        End Sub
    End Class

    ''' <summary>
    ''' Its button only raises ButtonClick and no calculator drops down, unlike DevExpress, and
    ''' EditValue reads back as text rather than a number.
    ''' </summary>
    Public Class CalcEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemCalcEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCalcEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemCalcEdit)
            End Get
        End Property

        ' Numbers only: digits, sign and decimal separators.
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not (Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) OrElse "-.,".IndexOf(e.KeyChar) >= 0) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
    End Class

    Public Class ComboBoxEdit
        Inherits ButtonEdit
        Public Event SelectedIndexChanged As EventHandler

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemComboBox
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Protected Overrides Sub OnButtonPressed(ByVal button As EditorButton, ByVal direction As Integer)
            MyBase.OnButtonPressed(button, direction)
            Dim rows As New List(Of String())
            Dim sel As Integer = -1
            For Each it As Object In Properties.Items
                If ToText(it) = Text Then sel = rows.Count
                rows.Add(New String() {ToText(it)})
            Next
            ShowList(Nothing, New Integer() {Math.Max(Width - 24, 40)}, rows, sel,
                     Sub(i)
                         Text = rows(i)(0)
                         RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
                     End Sub)
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If NoTyping AndAlso e.Button = MouseButtons.Left Then PressButton(0)
        End Sub
    End Class

    ' Text is the short date (CDate-parseable in the current culture); the button drops a calendar.
    Public Class DateEdit
        Inherits ButtonEdit
        Private _date As Date
        Private _dateText As String

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemDateEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Public Property DateTime As Date
            Get
                Dim d As Date
                If Text = _dateText Then Return _date
                If Date.TryParse(Text, d) Then Return d
                Return Date.MinValue
            End Get
            Set(ByVal value As Date)
                _date = value
                _dateText = value.ToShortDateString()
                Text = _dateText
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                If Text = "" Then Return Nothing
                Return DateTime
            End Get
            Set(ByVal value As Object)
                Dim d As Date
                If TypeOf value Is Date Then
                    DateTime = CDate(value)
                ElseIf ToText(value) <> "" AndAlso Date.TryParse(ToText(value), d) Then
                    DateTime = d
                Else
                    Text = ToText(value)
                End If
            End Set
        End Property

        Protected Overrides Sub OnButtonPressed(ByVal button As EditorButton, ByVal direction As Integer)
            MyBase.OnButtonPressed(button, direction)
            Dim cal As New MonthCalendar With {.MaxSelectionCount = 1}
            If Text <> "" AndAlso DateTime > Date.MinValue Then cal.SetDate(DateTime)
            cal.Size = cal.PreferredSize
            AddHandler cal.DateSelected, Sub(s, e)
                                             ClosePopup()
                                             DateTime = e.Start.Date
                                         End Sub
            ShowPopup(cal)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            MyBase.OnLeave(e)
            Dim d As Date
            If Text <> "" AndAlso Text <> _dateText AndAlso Date.TryParse(Text, d) Then DateTime = d
        End Sub
    End Class

    ' Text is HH:mm:ss from a Date, TimeSpan or String value; the spin button steps the part at the caret.
    Public Class TimeEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTimeEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTimeEdit)
            End Get
        End Property

        Friend Overrides ReadOnly Property ButtonLook As Integer
            Get
                Return 2
            End Get
        End Property

        Private Shared Function TimeText(ByVal d As Date) As String
            Return d.ToString("HH:mm:ss", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' Gives the text, such as "08:30:00", instead of the Date that a DevExpress TimeEdit
        ''' returns.
        ''' </summary>
        Public Overrides Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Dim d As Date
                If TypeOf value Is Date Then
                    Text = TimeText(CDate(value))
                ElseIf TypeOf value Is TimeSpan Then
                    Text = TimeText(Date.MinValue.AddTicks(CType(value, TimeSpan).Ticks Mod TimeSpan.TicksPerDay))
                ElseIf ToText(value) <> "" AndAlso Date.TryParse(ToText(value), d) Then
                    Text = TimeText(d)
                Else
                    Text = ToText(value)
                End If
            End Set
        End Property

        Protected Overrides Sub OnButtonPressed(ByVal button As EditorButton, ByVal direction As Integer)
            MyBase.OnButtonPressed(button, direction)
            Dim d As Date
            If Not Date.TryParse(Text, d) Then d = Date.Today
            Dim pos As Integer = SelectionStart
            If pos < 3 Then
                d = d.AddHours(direction)
            ElseIf pos < 6 Then
                d = d.AddMinutes(direction)
            Else
                d = d.AddSeconds(direction)
            End If
            Text = TimeText(d)
            SelectionStart = pos
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            MyBase.OnLeave(e)
            Dim d As Date
            If Text <> "" AndAlso Date.TryParse(Text, d) Then Text = TimeText(d)
        End Sub
    End Class

    ' Whole numbers; the spin button and Up/Down add or take one.
    Public Class SpinEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemSpinEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        Friend Overrides ReadOnly Property ButtonLook As Integer
            Get
                Return 2
            End Get
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                ' IsFloatValue is ignored, so a number is rounded to a whole one with banker's
                ' rounding (2.5 gives 2, 3.5 gives 4), and the getter returns text, unlike
                ' DevExpress, where EditValue is a Decimal that keeps fractions when IsFloatValue
                ' is set.
                If Not IsDBNull(value) AndAlso IsNumeric(value) Then
                    Text = CStr(Math.Round(CDec(value)))
                Else
                    Text = ToText(value)
                End If
            End Set
        End Property

        Protected Overrides Sub OnButtonPressed(ByVal button As EditorButton, ByVal direction As Integer)
            MyBase.OnButtonPressed(button, direction)
            Text = CStr(CLng(Val(Text)) + direction)
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not (Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "-"c) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
    End Class

    ' Picks a row of Properties.DataSource (a DataTable): EditValue is the ValueMember value,
    ' Text the DisplayMember value of that row.
    Public Class LookUpEdit
        Inherits ButtonEdit
        Private _value As Object
        Private _row As DataRow

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemLookUpEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property

        Private ReadOnly Property Table As DataTable
            Get
                Return TryCast(Properties.DataSource, DataTable)
            End Get
        End Property

        Private Function Member(ByVal name As String) As String
            If Table Is Nothing Then Return Nothing
            ' A DisplayMember or ValueMember that is empty or not in the table falls back to the
            ' first column, where DevExpress substitutes no other column.
            If name <> "" AndAlso Table.Columns.Contains(name) Then Return name
            If Table.Columns.Count > 0 Then Return Table.Columns(0).ColumnName
            Return Nothing
        End Function

        Private Function FindRow(ByVal column As String, ByVal value As String) As DataRow
            If column Is Nothing OrElse value = "" Then Return Nothing
            For Each r As DataRow In Table.Rows
                ' Values are matched as text with case ignored, so "abc" finds a row holding
                ' "ABC", while DevExpress compares the values themselves.
                If r.RowState <> DataRowState.Deleted AndAlso String.Compare(ToText(r(column)), value, True) = 0 Then Return r
            Next
            Return Nothing
        End Function

        ' The row behind the current Text: the picked one, else the one whose display value is typed.
        Private Function CurrentRow() As DataRow
            Dim disp As String = Member(Properties.DisplayMember)
            If disp Is Nothing Then Return Nothing
            If _row IsNot Nothing AndAlso _row.RowState <> DataRowState.Detached AndAlso _row.Table Is Table AndAlso ToText(_row(disp)) = Text Then Return _row
            Return FindRow(disp, Text)
        End Function

        Friend Sub Relookup()
            _row = FindRow(Member(Properties.ValueMember), ToText(_value))
            If _row Is Nothing Then
                Text = ""
            Else
                Text = ToText(_row(Member(Properties.DisplayMember)))
            End If
        End Sub

        Public Overrides Property EditValue As Object
            Get
                ' A value that is not in the table reads back as Nothing, because Relookup left no
                ' row and cleared the text, while DevExpress keeps the assigned EditValue and only
                ' shows it empty.
                Dim r As DataRow = CurrentRow()
                If r Is Nothing Then Return Nothing
                Return r(Member(Properties.ValueMember))
            End Get
            Set(ByVal value As Object)
                _value = value
                Relookup()
            End Set
        End Property

        Public Function GetColumnValue(ByVal fieldName As String) As Object
            Dim r As DataRow = CurrentRow()
            If r Is Nothing OrElse Not r.Table.Columns.Contains(fieldName) Then Return Nothing
            Return r(fieldName)
        End Function

        Protected Overrides Sub OnButtonPressed(ByVal button As EditorButton, ByVal direction As Integer)
            MyBase.OnButtonPressed(button, direction)
            If Table Is Nothing Then Return
            Dim cols As New List(Of LookUpColumnInfo)
            For Each c As LookUpColumnInfo In Properties.Columns
                If Table.Columns.Contains(c.FieldName) Then cols.Add(c)
            Next
            If cols.Count = 0 Then cols.Add(New LookUpColumnInfo(Member(Properties.DisplayMember), "", Math.Max(Width - 24, 40)))
            Dim found As List(Of DataRow) = New List(Of DataRow)
            Dim rows As New List(Of String())
            Dim cur As DataRow = CurrentRow()
            Dim sel As Integer = -1
            For Each r As DataRow In Table.Rows
                If r.RowState = DataRowState.Deleted Then Continue For
                If r Is cur Then sel = rows.Count
                found.Add(r)
                rows.Add(cols.ConvertAll(Function(c) ToText(r(c.FieldName))).ToArray())
            Next
            Dim headers As String() = Nothing
            If Properties.Columns.Count > 0 Then headers = cols.ConvertAll(Function(c) c.Caption).ToArray()
            ShowList(headers, cols.ConvertAll(Function(c) Math.Max(c.Width, 40)).ToArray(), rows, sel,
                     Sub(i)
                         _value = found(i)(Member(Properties.ValueMember))
                         Relookup()
                     End Sub)
        End Sub
    End Class

    Public Class CheckEdit
        Inherits CheckBox
        Public ReadOnly Property Properties As New RepositoryItemCheckEdit

        Public Sub New()
            Properties.Owner = Me
        End Sub
    End Class

    ' A drawn bar: EditValue (any number, 0-100) is the filled part; ShowTitle writes the percent.
    Public Class ProgressBarControl
        Inherits Control
        Private _value As Object = 0
        Public ReadOnly Property Properties As New RepositoryItemProgressBar

        Public Sub New()
            Properties.Owner = Me
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                _value = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim v As Double = 0
            ' The range is fixed at 0 to 100, while DevExpress takes it from Properties.Minimum
            ' and Maximum, which default to those values.
            If _value IsNot Nothing AndAlso Not IsDBNull(_value) AndAlso IsNumeric(_value) Then v = Math.Max(0, Math.Min(100, CDbl(_value)))
            Dim r As Rectangle = ClientRectangle
            e.Graphics.Clear(SystemColors.Window)
            Dim fill As Color = If(Properties.EndColor.IsEmpty, SystemColors.Highlight, Properties.EndColor)
            Using b As New SolidBrush(fill)
                If Properties.ProgressKind = ProgressKind.Vertical Then
                    Dim h As Integer = CInt(r.Height * v / 100)
                    e.Graphics.FillRectangle(b, 0, r.Height - h, r.Width, h)
                Else
                    e.Graphics.FillRectangle(b, 0, 0, CInt(r.Width * v / 100), r.Height)
                End If
            End Using
            ControlPaint.DrawBorder(e.Graphics, r, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            If Properties.ShowTitle Then TextRenderer.DrawText(e.Graphics, CInt(v) & "%", Font, r, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class
End Namespace
