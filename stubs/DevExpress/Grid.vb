' Stand-in for the DevExpress grid (commercial, not to be had here): GridControl shows its DataTable
' through a DataGridView, GridView maps row handles, columns, selection and footer sums onto it.
' Only the members the project calls (../shared/devexpress.md 1.5-1.9, 3 Grid); designer-only members hold values.

Imports System.ComponentModel

Namespace DevExpress.XtraGrid
    ''' <summary>
    ''' Stands in for the DevExpress grid on top of a WinForms DataGridView in virtual mode. Setting
    ''' GridControl.DataSource makes the main view's Bind copy the table's non-deleted rows and,
    ''' when no columns exist, create one column per field. Rebuild then recreates the inner grid's
    ''' columns in VisibleIndex order and sets its row count. Cell values are fetched on demand
    ''' through CellValueNeeded, and CellFormatting raises RowCellStyle and CustomDrawCell. Column
    ''' and summary setters call back into the view to rebuild it or repaint the footer. The view's
    ''' mBusy counter holds back its own FocusedRowChanged and SelectionChanged events while it
    ''' moves focus or selection in code, and the cached selection array is dropped whenever the
    ''' selection may have changed.
    ''' </summary>
    Public Class GridEmbeddedNavigator
        ''' <summary>
        ''' Only the name is kept and nothing is displayed, unlike DevExpress, whose embedded
        ''' navigator is a button bar that can be shown at the bottom of the grid.
        ''' </summary>
        Public Property Name As String = ""
    End Class

    ' The grid control: an inner DataGridView in virtual mode over the main view's rows, and a
    ' footer line for the column summaries.
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Friend ReadOnly Dgv As GridDataGridView
        Friend ReadOnly Footer As New Panel
        Private mView As Views.Grid.GridView
        Private mData As Object

        Public ReadOnly Property ViewCollection As New List(Of Views.Base.BaseView)
        Public ReadOnly Property EmbeddedNavigator As New GridEmbeddedNavigator
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Public Sub New()
            Dgv = New GridDataGridView(Me)
            Dgv.Dock = DockStyle.Fill
            Footer.Dock = DockStyle.Bottom
            Footer.Height = 20
            Footer.Visible = False
            Controls.Add(Dgv)
            Controls.Add(Footer)
            AddHandler Dgv.CellValueNeeded, Sub(s, e) If mView IsNot Nothing Then mView.DgvValueNeeded(e)
            AddHandler Dgv.CellFormatting, Sub(s, e) If mView IsNot Nothing Then mView.DgvFormatting(e)
            AddHandler Dgv.CurrentCellChanged, Sub(s, e) If mView IsNot Nothing Then mView.DgvFocusChanged()
            AddHandler Dgv.SelectionChanged, Sub(s, e) If mView IsNot Nothing Then mView.DgvSelectionChanged()
            AddHandler Dgv.ColumnWidthChanged, Sub(s, e) If mView IsNot Nothing Then mView.RefreshFooter()
            AddHandler Dgv.Scroll, Sub(s, e) If mView IsNot Nothing Then mView.RefreshFooter()
            AddHandler Dgv.DataError, Sub(s, e) e.ThrowException = False
            AddHandler Footer.Paint, Sub(s, e) If mView IsNot Nothing Then mView.PaintFooter(e.Graphics)
            AddHandler Dgv.CellDoubleClick, AddressOf DgvDoubleClick
            AddHandler Dgv.KeyPress, Sub(s, e) If e.KeyChar <> ChrW(13) Then OnKeyPress(e)
        End Sub

        ' Always a GridView here; PopulateColumns and UpdateCurrentRow are called on it.
        Public Property MainView As Views.Grid.GridView
            Get
                Return mView
            End Get
            Set(ByVal value As Views.Grid.GridView)
                mView = value
                If value IsNot Nothing Then value.Attach(Me)
            End Set
        End Property

        ' Always a DataTable; the getter returns the same instance.
        Public Property DataSource As Object
            Get
                Return mData
            End Get
            Set(ByVal value As Object)
                mData = value
                ' Only a DataTable yields rows here, because the view reads the source with
                ' TryCast. DevExpress also binds DataViews, lists and other IList or IListSource
                ' sources.
                If mView IsNot Nothing Then mView.Bind(True)
            End Set
        End Property

        Public Shadows Function Focus() As Boolean
            Return Dgv.Focus()
        End Function

        Private Sub DgvDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 Then Return
            OnDoubleClick(EventArgs.Empty)
            If mView IsNot Nothing Then mView.RaiseDoubleClick()
        End Sub

        Friend Sub RaiseEnterKey()
            OnKeyPress(New KeyPressEventArgs(ChrW(13)))
        End Sub

        ''' <summary>
        ''' Both init methods do nothing in this stub, unlike DevExpress, where updates are held
        ''' back between BeginInit and EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' The inner grid: read-only, whole rows selected, Enter handed to the GridControl's KeyPress.
    Friend Class GridDataGridView
        Inherits DataGridView
        Private ReadOnly mOwner As GridControl

        Public Sub New(ByVal owner As GridControl)
            mOwner = owner
            VirtualMode = True
            [ReadOnly] = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            AllowUserToOrderColumns = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = True
            EditMode = DataGridViewEditMode.EditProgrammatically
            RowHeadersWidth = 24
            RowTemplate.Height = 20
            BackgroundColor = Color.White
            BorderStyle = BorderStyle.None
        End Sub

        Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
            If keyData = Keys.Enter Then
                mOwner.RaiseEnterKey()
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
            If e.KeyData = Keys.Enter Then
                mOwner.RaiseEnterKey()
                Return True
            End If
            Return MyBase.ProcessDataGridViewKey(e)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumnSummaryItem
        Friend Column As GridColumn
        Private mFormat As String = ""
        Private mField As String = ""
        Private mType As DevExpress.Data.SummaryItemType = DevExpress.Data.SummaryItemType.None

        ' Code assigns an Integer row count here too: it is then shown as it is.
        Public Property DisplayFormat As String
            Get
                Return mFormat
            End Get
            Set(ByVal value As String)
                mFormat = If(value, "")
                Changed()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return mField
            End Get
            Set(ByVal value As String)
                mField = If(value, "")
                Changed()
            End Set
        End Property

        ' Undefined values are kept and simply compute nothing.
        Public Property SummaryType As DevExpress.Data.SummaryItemType
            Get
                Return mType
            End Get
            Set(ByVal value As DevExpress.Data.SummaryItemType)
                mType = value
                Changed()
            End Set
        End Property

        ' Computed from the bound rows whenever it is read.
        Public ReadOnly Property SummaryValue As Object
            Get
                Dim v As Views.Grid.GridView = If(Column Is Nothing, Nothing, Column.View)
                Dim f As String = If(mField <> "", mField, If(Column Is Nothing, "", Column.FieldName))
                ' Only Count and Sum produce a value. Min, Max, Average and Custom return Nothing
                ' in this stub, whereas DevExpress computes them.
                Select Case mType
                    Case DevExpress.Data.SummaryItemType.Count
                        Return If(v Is Nothing, 0, v.RowCount)
                    Case DevExpress.Data.SummaryItemType.Sum
                        Dim total As Decimal = 0
                        If v IsNot Nothing Then
                            For h As Integer = 0 To v.RowCount - 1
                                Dim x As Object = v.GetRowCellValue(h, f)
                                If x IsNot Nothing AndAlso Not IsDBNull(x) AndAlso IsNumeric(x) Then
                                    Try
                                        total += CDec(x)
                                    Catch
                                    End Try
                                End If
                            Next
                        End If
                        Return total
                End Select
                Return Nothing
            End Get
        End Property

        ' Footer text, or Nothing when this summary shows nothing.
        Friend Function FooterText() As String
            If mFormat = "" AndAlso mType <> DevExpress.Data.SummaryItemType.Sum AndAlso mType <> DevExpress.Data.SummaryItemType.Count Then Return Nothing
            Dim v As Object = SummaryValue
            If mFormat = "" Then Return CStr(v)
            Try
                Return String.Format(mFormat, v)
            Catch
                Return mFormat
            End Try
        End Function

        Private Sub Changed()
            If Column IsNot Nothing AndAlso Column.View IsNot Nothing Then Column.View.RefreshFooter()
        End Sub
    End Class

    ' The old-style column appearance (only the alignment is set).
    Public Class GridColumnStyle
        Public Property HAlignment As DevExpress.Utils.HorzAlignment
    End Class

    Public Class GridColumn
        Inherits Component

        Friend View As Views.Grid.GridView
        Friend Cell As DataGridViewColumn
        Private mCaption As String = ""
        Private mField As String = ""
        Private mVisible As Boolean
        Private mIndex As Integer = -1
        Private mWidth As Integer = 75

        Public Property Name As String = ""
        Public ReadOnly Property SummaryItem As New GridColumnSummaryItem
        Public ReadOnly Property Style As New GridColumnStyle
        ''' <summary>
        ''' Stored but never read when cells are drawn, unlike DevExpress, where the cell appearance
        ''' sets colours and fonts.
        ''' </summary>
        Public ReadOnly Property AppearanceCell As New DevExpress.Utils.AppearanceObject
        ''' <summary>
        ''' Stored but never applied. DgvFormatting ignores it, unlike DevExpress, which formats
        ''' cell text with its FormatType and FormatString.
        ''' </summary>
        Public ReadOnly Property DisplayFormat As New DevExpress.Utils.FormatInfo
        ''' <summary>
        ''' Stored but ignored, so an unbound column reads the DataTable by FieldName like any other
        ''' column. DevExpress fills unbound columns through an event instead.
        ''' </summary>
        Public Property UnboundType As DevExpress.Data.UnboundColumnType

        Public Sub New()
            SummaryItem.Column = Me
        End Sub

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = If(value, "")
                Changed(False)
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return mField
            End Get
            Set(ByVal value As String)
                mField = If(value, "")
                Changed(False)
            End Set
        End Property

        ' A new column is hidden until Visible = True or VisibleIndex >= 0 (as the designer writes).
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                If value = mVisible Then Return
                mVisible = value
                mIndex = If(value, Integer.MaxValue \ 2, -1)
                Changed(value)
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return If(mVisible, mIndex, -1)
            End Get
            Set(ByVal value As Integer)
                mIndex = value
                mVisible = value >= 0
                Changed(True)
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mWidth
            End Get
            Set(ByVal value As Integer)
                mWidth = value
                Changed(False)
            End Set
        End Property

        Friend ReadOnly Property HeaderText As String
            Get
                Return If(mCaption <> "", mCaption, mField)
            End Get
        End Property

        Friend ReadOnly Property SortKey As Integer
            Get
                Return If(mVisible, mIndex, Integer.MaxValue)
            End Get
        End Property

        Private Sub Changed(ByVal layout As Boolean)
            If View IsNot Nothing Then View.ColumnChanged(Me, layout)
        End Sub
    End Class

    ' GridView.Columns: positional, hidden columns included. (No type may be called "Columns".)
    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)
        Private ReadOnly mView As Views.Grid.GridView
        Private mQuiet As Boolean

        Friend Sub New(ByVal view As Views.Grid.GridView)
            mView = view
        End Sub

        Public Sub AddRange(ByVal cols() As GridColumn)
            mQuiet = True
            Try
                For Each c As GridColumn In cols
                    Add(c)
                Next
            Finally
                mQuiet = False
            End Try
            mView.ColumnsChanged(False)
        End Sub

        ' Used by the view when it makes the columns from the data.
        Friend Sub Fill(ByVal cols As List(Of GridColumn))
            mQuiet = True
            Try
                Clear()
                For Each c As GridColumn In cols
                    Add(c)
                Next
            Finally
                mQuiet = False
            End Try
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumn)
            item.View = mView
            MyBase.InsertItem(index, item)
            If Not mQuiet Then mView.ColumnsChanged(False)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c As GridColumn In Me
                c.View = Nothing
            Next
            MyBase.ClearItems()
            If Not mQuiet Then mView.ColumnsChanged(True)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ShowButtonModeEnum As Integer
        [Default] = 0
        ShowAlways = 1
        ShowForFocusedCell = 2
        ShowForFocusedRow = 3
        ShowOnlyInEditor = 4
    End Enum

    Public Enum ScrollVisibility As Integer
        Never = 0
        Always = 1
        Auto = 2
    End Enum

    Public Class ViewOptionsBehavior
        ''' <summary>
        ''' Stored only; the inner grid is always read-only. In DevExpress, True (the default) lets
        ''' cells be edited in place.
        ''' </summary>
        Public Property Editable As Boolean = True
    End Class

    Public Class ViewOptionsSelection
        Public Property MultiSelect As Boolean
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property GridControl As DevExpress.XtraGrid.GridControl
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public ReadOnly Property OptionsBehavior As New ViewOptionsBehavior
        Public ReadOnly Property OptionsSelection As New ViewOptionsSelection

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RowCellCustomDrawEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public ReadOnly Property CellValue As Object
        Public Property DisplayText As String

        Public Sub New(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal cellValue As Object, ByVal displayText As String)
            Me.Column = column
            Me.CellValue = cellValue
            Me.DisplayText = displayText
        End Sub
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
    End Class
End Namespace

Namespace DevExpress.Data
    Public Class SelectionChangedEventArgs
        Inherits EventArgs
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Card
    ' Designer-only: never the main view, never shown.
    Public Class CardView
        Inherits DevExpress.XtraGrid.Views.Base.BaseView
        Public Property FocusedCardTopFieldIndex As Integer
        Public Property VertScrollVisibility As DevExpress.XtraGrid.Views.Base.ScrollVisibility
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DrawFocusRectStyle As Integer
        None = 0
        CellFocus = 1
        RowFocus = 2
        RowFullFocus = 3
        RowSelect = 4
    End Enum

    Public Class GridOptionsView
        Public Property ShowFooter As Boolean
        ''' <summary>
        ''' Stored only, so no group panel appears and rows are never grouped, unlike DevExpress,
        ''' where True shows the panel.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
        Public Property ColumnAutoWidth As Boolean = True
    End Class

    Public Class GridOptionsCustomization
        ''' <summary>
        ''' Both options are stored only. The inner grid never offers filtering and always forbids
        ''' column reordering, unlike DevExpress, which honours these flags.
        ''' </summary>
        Public Property AllowFilter As Boolean = True
        Public Property AllowColumnMoving As Boolean = True
    End Class

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject

        Public Sub New(ByVal rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class

    ' Row handle = index of the row in the bound DataTable (the view is never sorted).
    Public Class GridView
        Inherits DevExpress.XtraGrid.Views.Base.BaseView

        Private Const InvalidHandle As Integer = Integer.MinValue
        Private mOwner As DevExpress.XtraGrid.GridControl
        Private ReadOnly mRows As New List(Of DataRow)
        Private mAuto As Boolean
        Private mBusy As Integer
        Private mFocus As Integer = InvalidHandle
        Private mIndicator As Integer = -1
        Private mSel() As Integer

        Public ReadOnly Property Columns As DevExpress.XtraGrid.Columns.GridColumnCollection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property PaintStyleName As String = ""
        Public Property GroupPanelText As String = ""
        Public Property ShowButtonMode As DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum
        Public Property DefaultRelationIndex As Integer

        Public Event DoubleClick As EventHandler
        Public Event FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
        Public Event SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs)
        Public Event RowCellStyle(ByVal sender As Object, ByVal e As RowCellStyleEventArgs)
        Public Event CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)

        Public Sub New()
            Columns = New DevExpress.XtraGrid.Columns.GridColumnCollection(Me)
        End Sub

        Public Property IndicatorWidth As Integer
            Get
                Return mIndicator
            End Get
            Set(ByVal value As Integer)
                mIndicator = value
                Dim g As DataGridView = Dgv()
                If g IsNot Nothing AndAlso value >= 4 Then g.RowHeadersWidth = value
            End Set
        End Property

        ' The DataGridView that shows this view, when it is its grid's main view.
        Private Function Dgv() As DataGridView
            If mOwner Is Nothing OrElse mOwner.MainView IsNot Me Then Return Nothing
            Return mOwner.Dgv
        End Function

        ' True when the DataGridView rows are the view's rows (it has no rows without columns).
        Private Function Shown(ByVal g As DataGridView) As Boolean
            Return g IsNot Nothing AndAlso g.Columns.Count > 0 AndAlso g.Rows.Count = mRows.Count
        End Function

        Private Function Table() As DataTable
            If mOwner Is Nothing Then Return Nothing
            Return TryCast(mOwner.DataSource, DataTable)
        End Function

        Friend Sub Attach(ByVal owner As DevExpress.XtraGrid.GridControl)
            mOwner = owner
            If GridControl Is Nothing Then GridControl = owner
            Bind(False)
        End Sub

        Public Overrides Sub EndInit()
            Rebuild(False)
        End Sub

        ' A new DataSource: take its rows; a view without designer columns makes its columns now.
        Friend Sub Bind(ByVal announce As Boolean)
            mRows.Clear()
            Dim dt As DataTable = Table()
            If dt IsNot Nothing Then
                ' The rows are copied once per Bind. Rows added to or removed from the DataTable
                ' afterwards do not appear until DataSource is set again, unlike DevExpress, which
                ' follows the table's change notifications.
                For Each r As DataRow In dt.Rows
                    If r.RowState <> DataRowState.Deleted Then mRows.Add(r)
                Next
                If Columns.Count = 0 OrElse (mAuto AndAlso Not SameFields(dt)) Then MakeColumns(dt)
            End If
            mFocus = If(mRows.Count > 0, 0, InvalidHandle)
            Rebuild(True, announce)
        End Sub

        Private Function SameFields(ByVal dt As DataTable) As Boolean
            If dt.Columns.Count <> Columns.Count Then Return False
            For i As Integer = 0 To Columns.Count - 1
                If String.Compare(Columns(i).FieldName, dt.Columns(i).ColumnName, True) <> 0 Then Return False
            Next
            Return True
        End Function

        Private Sub MakeColumns(ByVal dt As DataTable)
            Dim cols As New List(Of DevExpress.XtraGrid.Columns.GridColumn)
            For i As Integer = 0 To dt.Columns.Count - 1
                Dim c As New DevExpress.XtraGrid.Columns.GridColumn
                c.FieldName = dt.Columns(i).ColumnName
                c.Caption = c.FieldName
                c.Name = "col" & c.FieldName
                c.VisibleIndex = i
                cols.Add(c)
            Next
            Columns.Fill(cols)
            mAuto = True
        End Sub

        Public Sub PopulateColumns()
            Dim dt As DataTable = Table()
            If dt Is Nothing Then Return
            MakeColumns(dt)
            Rebuild(False)
        End Sub

        ''' <summary>
        ''' Does nothing in this stub. In DevExpress it posts the focused row's edited values to the
        ''' data source.
        ''' </summary>
        Public Sub UpdateCurrentRow()
        End Sub

        Friend Sub ColumnsChanged(ByVal cleared As Boolean)
            If cleared OrElse Columns.Count = 0 Then mAuto = False
            Rebuild(False)
        End Sub

        ' Recreates the DataGridView columns and rows; newData focuses and selects row 0, announce raises the events.
        Private Sub Rebuild(ByVal newData As Boolean, Optional ByVal announce As Boolean = False)
            Dim g As DataGridView = Dgv()
            If g Is Nothing Then Return
            Dim oldFocus As Integer = FocusedRowHandle
            Dim sel() As Integer = If(newData, New Integer() {}, GetSelectedRows())
            mBusy += 1
            Try
                g.MultiSelect = OptionsSelection.MultiSelect
                g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                If mIndicator >= 4 Then g.RowHeadersWidth = mIndicator
                g.Rows.Clear()
                g.Columns.Clear()
                ' The DataGridView columns are made in display order (VisibleIndex), hidden ones last.
                Dim order As New List(Of DevExpress.XtraGrid.Columns.GridColumn)(Columns)
                Dim pos As New List(Of DevExpress.XtraGrid.Columns.GridColumn)(Columns)
                order.Sort(Function(a As DevExpress.XtraGrid.Columns.GridColumn, b As DevExpress.XtraGrid.Columns.GridColumn) If(a.SortKey <> b.SortKey, a.SortKey.CompareTo(b.SortKey), pos.IndexOf(a).CompareTo(pos.IndexOf(b))))
                For Each c As DevExpress.XtraGrid.Columns.GridColumn In order
                    Dim dc As New DataGridViewTextBoxColumn
                    dc.SortMode = DataGridViewColumnSortMode.NotSortable
                    dc.Tag = c
                    dc.HeaderText = c.HeaderText
                    dc.Width = Math.Max(c.Width, 5)
                    dc.Visible = c.Visible
                    c.Cell = dc
                    g.Columns.Add(dc)
                Next
                If g.Columns.Count > 0 Then g.RowCount = mRows.Count
                If newData Then
                    MoveFocus(g, mFocus, True)
                Else
                    MoveFocus(g, mFocus, False)
                    Reselect(g, sel)
                End If
            Finally
                EndBusy()
            End Try
            If announce OrElse FocusedRowHandle <> oldFocus Then RaiseEvent FocusedRowChanged(Me, New DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
            If announce Then RaiseSelectionChanged()
            RefreshFooter()
        End Sub

        Friend Sub ColumnChanged(ByVal c As DevExpress.XtraGrid.Columns.GridColumn, ByVal layout As Boolean)
            Dim g As DataGridView = Dgv()
            If g Is Nothing OrElse c.Cell Is Nothing OrElse c.Cell.DataGridView IsNot g Then Return
            If layout Then
                Rebuild(False)
                Return
            End If
            c.Cell.HeaderText = c.HeaderText
            c.Cell.Width = Math.Max(c.Width, 5)
            If c.Cell.Visible AndAlso Not c.Visible Then
                ' Hiding needs no reordering; the focused row and the selection stay.
                Dim f As Integer = FocusedRowHandle
                Dim sel() As Integer = GetSelectedRows()
                mBusy += 1
                Try
                    If g.CurrentCell IsNot Nothing AndAlso g.CurrentCell.ColumnIndex = c.Cell.Index Then g.CurrentCell = Nothing
                    c.Cell.Visible = False
                    MoveFocus(g, f, False)
                    Reselect(g, sel)
                Finally
                    EndBusy()
                End Try
            End If
            RefreshFooter()
        End Sub

        Private Sub MoveFocus(ByVal g As DataGridView, ByVal h As Integer, ByVal selectIt As Boolean)
            If h < 0 OrElse h >= mRows.Count Then h = If(mRows.Count > 0, 0, InvalidHandle)
            mFocus = h
            If h < 0 OrElse Not Shown(g) Then Return
            Dim first As DataGridViewColumn = Nothing
            For Each dc As DataGridViewColumn In g.Columns
                If dc.Visible AndAlso first Is Nothing Then first = dc
            Next
            Try
                If first IsNot Nothing Then g.CurrentCell = g.Rows(h).Cells(first.Index)
            Catch
            End Try
            If selectIt Then
                g.ClearSelection()
                g.Rows(h).Selected = True
            End If
        End Sub

        Private Sub Reselect(ByVal g As DataGridView, ByVal sel() As Integer)
            If Not Shown(g) Then Return
            g.ClearSelection()
            For Each h As Integer In sel
                If h >= 0 AndAlso h < g.Rows.Count Then g.Rows(h).Selected = True
            Next
        End Sub

        ' ---- events from the DataGridView ----

        Friend Sub DgvValueNeeded(ByVal e As DataGridViewCellValueEventArgs)
            Dim c As DevExpress.XtraGrid.Columns.GridColumn = ColumnAt(e.ColumnIndex)
            If c IsNot Nothing Then e.Value = GetRowCellValue(e.RowIndex, c.FieldName)
        End Sub

        ' Every cell: RowCellStyle may colour it, CustomDrawCell may replace its text.
        Friend Sub DgvFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
            Dim c As DevExpress.XtraGrid.Columns.GridColumn = ColumnAt(e.ColumnIndex)
            If c Is Nothing OrElse e.RowIndex < 0 Then Return
            Dim v As Object = GetRowCellValue(e.RowIndex, c.FieldName)
            Dim text As String = ""
            ' Dates always show as short dates and other values through ToString, whatever the
            ' column's DisplayFormat says.
            If TypeOf v Is Date Then
                text = CDate(v).ToString("d")
            ElseIf v IsNot Nothing AndAlso Not IsDBNull(v) Then
                text = v.ToString()
            End If
            Try
                Dim st As New RowCellStyleEventArgs(e.RowIndex)
                RaiseEvent RowCellStyle(Me, st)
                ' Only the foreground colour is applied. BackColor, Font and the other appearance
                ' settings a handler sets are ignored, unlike DevExpress.
                If st.Appearance.ForeColor <> Color.Empty Then e.CellStyle.ForeColor = st.Appearance.ForeColor
                Dim dr As New DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs(c, If(v, DBNull.Value), text)
                ' Only DisplayText is taken back from the handler. These args carry no Graphics or
                ' Handled flag, so the handler cannot paint the cell itself, as it can in
                ' DevExpress.
                RaiseEvent CustomDrawCell(Me, dr)
                text = dr.DisplayText
            Catch
                ' a handler that fails on a cell leaves its default look
            End Try
            e.Value = text
            e.FormattingApplied = True
        End Sub

        Friend Sub DgvFocusChanged()
            If mBusy > 0 Then Return
            Dim g As DataGridView = Dgv()
            If g Is Nothing OrElse g.CurrentCell Is Nothing Then Return
            Dim h As Integer = g.CurrentCell.RowIndex
            If h = mFocus Then Return
            mFocus = h
            RaiseEvent FocusedRowChanged(Me, New DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
        End Sub

        Friend Sub DgvSelectionChanged()
            mSel = Nothing
            If mBusy = 0 Then RaiseSelectionChanged()
        End Sub

        Friend Sub RaiseDoubleClick()
            RaiseEvent DoubleClick(Me, EventArgs.Empty)
        End Sub

        Private Sub EndBusy()
            mBusy -= 1
            mSel = Nothing
        End Sub

        Private Sub RaiseSelectionChanged()
            mSel = Nothing
            RaiseEvent SelectionChanged(Me, New DevExpress.Data.SelectionChangedEventArgs)
        End Sub

        Private Function ColumnAt(ByVal index As Integer) As DevExpress.XtraGrid.Columns.GridColumn
            Dim g As DataGridView = Dgv()
            If g Is Nothing OrElse index < 0 OrElse index >= g.Columns.Count Then Return Nothing
            Return TryCast(g.Columns(index).Tag, DevExpress.XtraGrid.Columns.GridColumn)
        End Function

        ' The footer line under the grid: each visible column's summary text, painted by PaintFooter.
        Friend Sub RefreshFooter()
            If mOwner Is Nothing OrElse mOwner.MainView IsNot Me Then Return
            mOwner.Footer.Visible = OptionsView.ShowFooter
            mOwner.Footer.Invalidate()
        End Sub

        Friend Sub PaintFooter(ByVal gr As Graphics)
            Dim g As DataGridView = Dgv()
            If g Is Nothing OrElse Not OptionsView.ShowFooter Then Return
            Dim h As Integer = mOwner.Footer.Height
            Dim x As Integer = If(g.RowHeadersVisible, g.RowHeadersWidth, 0) - g.HorizontalScrollingOffset
            Using sf As New StringFormat(StringFormatFlags.NoWrap)
                sf.LineAlignment = StringAlignment.Center
                sf.Trimming = StringTrimming.EllipsisCharacter
                For Each dc As DataGridViewColumn In g.Columns
                    If Not dc.Visible Then Continue For
                    Dim c As DevExpress.XtraGrid.Columns.GridColumn = TryCast(dc.Tag, DevExpress.XtraGrid.Columns.GridColumn)
                    Dim t As String = If(c Is Nothing, Nothing, c.SummaryItem.FooterText())
                    If t IsNot Nothing AndAlso dc.Width > 4 Then
                        gr.DrawRectangle(SystemPens.ControlDark, x + 1, 1, dc.Width - 3, h - 3)
                        gr.DrawString(t, g.Font, Brushes.Black, New RectangleF(x + 3, 1, dc.Width - 6, h - 2), sf)
                    End If
                    x += dc.Width
                Next
            End Using
        End Sub

        ' ---- rows, focus and selection ----

        Public ReadOnly Property RowCount As Integer
            Get
                Return mRows.Count
            End Get
        End Property

        Public Property FocusedRowHandle As Integer
            Get
                If mRows.Count = 0 Then Return InvalidHandle
                If mFocus >= 0 AndAlso mFocus < mRows.Count Then Return mFocus
                Return 0
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= mRows.Count Then Return
                Dim old As Integer = FocusedRowHandle
                Dim g As DataGridView = Dgv()
                mBusy += 1
                Try
                    MoveFocus(g, value, True)
                Finally
                    EndBusy()
                End Try
                If value <> old Then RaiseEvent FocusedRowChanged(Me, New DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
                RaiseSelectionChanged()
            End Set
        End Property

        ' The focused cell's value (Nothing for a null cell, because callers assign it to a String).
        Public Function FocusedValue() As Object
            Dim g As DataGridView = Dgv()
            If g Is Nothing OrElse g.CurrentCell Is Nothing Then Return Nothing
            Dim c As DevExpress.XtraGrid.Columns.GridColumn = ColumnAt(g.CurrentCell.ColumnIndex)
            If c Is Nothing Then Return Nothing
            Dim v As Object = GetRowCellValue(FocusedRowHandle, c.FieldName)
            Return If(IsDBNull(v), Nothing, v)
        End Function

        Public Function GetDataRow(ByVal rowHandle As Integer) As DataRow
            If rowHandle < 0 OrElse rowHandle >= mRows.Count Then Return Nothing
            Dim r As DataRow = mRows(rowHandle)
            If r.RowState = DataRowState.Deleted OrElse r.RowState = DataRowState.Detached Then Return Nothing
            Return r
        End Function

        ' Any column of the DataTable, matched without regard to case; Nothing for a bad handle or field.
        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String) As Object
            Dim r As DataRow = GetDataRow(rowHandle)
            If r Is Nothing OrElse fieldName Is Nothing Then Return Nothing
            Dim cols As DataColumnCollection = r.Table.Columns
            If cols.Contains(fieldName) Then Return r(cols(fieldName))
            For Each dc As DataColumn In cols
                If String.Compare(dc.ColumnName, fieldName, True) = 0 Then Return r(dc)
            Next
            Return Nothing
        End Function

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As Object
            If column Is Nothing Then Return Nothing
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        ' Kept until the selection changes (callers index GetSelectedRows()(k) in loops).
        Public Function GetSelectedRows() As Integer()
            If mSel Is Nothing Then
                Dim g As DataGridView = Dgv()
                Dim l As New List(Of Integer)
                If Shown(g) Then
                    For Each r As DataGridViewRow In g.SelectedRows
                        If r.Index >= 0 Then l.Add(r.Index)
                    Next
                End If
                l.Sort()
                mSel = l.ToArray()
            End If
            Return CType(mSel.Clone(), Integer())
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Function IsRowSelected(ByVal rowHandle As Integer) As Boolean
            Dim g As DataGridView = Dgv()
            If Not Shown(g) OrElse rowHandle < 0 OrElse rowHandle >= g.Rows.Count Then Return False
            Return (g.Rows.GetRowState(rowHandle) And DataGridViewElementStates.Selected) <> 0
        End Function

        Public Sub SelectRow(ByVal rowHandle As Integer)
            Dim g As DataGridView = Dgv()
            If Not Shown(g) OrElse rowHandle < 0 OrElse rowHandle >= g.Rows.Count Then Return
            mBusy += 1
            Try
                g.Rows(rowHandle).Selected = True
            Finally
                EndBusy()
            End Try
            RaiseSelectionChanged()
        End Sub

        Public Sub SelectAll()
            Dim g As DataGridView = Dgv()
            If Not Shown(g) Then Return
            mBusy += 1
            Try
                If g.MultiSelect Then
                    g.SelectAll()
                ElseIf g.Rows.Count > 0 Then
                    g.Rows(FocusedRowHandle).Selected = True
                End If
            Finally
                EndBusy()
            End Try
            RaiseSelectionChanged()
        End Sub

        Public Sub ClearSelection()
            Dim g As DataGridView = Dgv()
            If g Is Nothing Then Return
            mBusy += 1
            Try
                g.ClearSelection()
            Finally
                EndBusy()
            End Try
            RaiseSelectionChanged()
        End Sub

        ' Removes the selected rows from the grid and from the bound DataTable (no database call).
        Public Sub DeleteSelectedRows()
            Dim g As DataGridView = Dgv()
            Dim sel() As Integer = GetSelectedRows()
            If sel.Length = 0 Then Return
            Dim old As Integer = FocusedRowHandle
            mBusy += 1
            Try
                If sel.Length = g.Rows.Count Then g.Rows.Clear()
                For i As Integer = sel.Length - 1 To 0 Step -1
                    Dim r As DataRow = mRows(sel(i))
                    mRows.RemoveAt(sel(i))
                    If g.Rows.Count > mRows.Count Then g.Rows.RemoveAt(sel(i))
                    If r.RowState <> DataRowState.Deleted AndAlso r.RowState <> DataRowState.Detached Then r.Table.Rows.Remove(r)
                Next
                Dim f As Integer = If(g.CurrentCell IsNot Nothing, g.CurrentCell.RowIndex, Math.Min(sel(0), mRows.Count - 1))
                MoveFocus(g, f, True)
            Finally
                EndBusy()
            End Try
            If FocusedRowHandle <> old Then RaiseEvent FocusedRowChanged(Me, New DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
            RaiseSelectionChanged()
            RefreshFooter()
        End Sub
    End Class
End Namespace
