' Stand-in for the DevExpress control suite (commercial, not to be had here): the shared
' appearance, look-and-feel, format and enum types that the editors and the grid both use.
' Only the members the project calls (../shared/devexpress.md); designer-only members hold values.

Namespace DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle As Integer
        Flat = 0
        UltraFlat = 1
        Style3D = 2
        Office2003 = 3
        WindowsXP = 4
        Skin = 5
    End Enum

    ''' <summary>
    ''' Only holds its values, and nothing here reads them, so the look never changes, unlike
    ''' DevExpress, where a change restyles the controls using it.
    ''' </summary>
    Public Class UserLookAndFeel
        Public Property Style As LookAndFeelStyle
        Public Property UseDefaultLookAndFeel As Boolean
        Public Property UseWindowsXPTheme As Boolean
        Public Property SkinName As String = ""
    End Class
End Namespace

Namespace DevExpress.Utils
    Public Enum FormatType As Integer
        None = 0
        Numeric = 1
        DateTime = 2
        Custom = 3
    End Enum

    Public Enum HorzAlignment As Integer
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    ''' <summary>
    ''' Setting a color leaves the matching Options flag unchanged, unlike DevExpress, where setting
    ''' BackColor also turns on UseBackColor.
    ''' </summary>
    Public Class AppearanceObject
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property Font As Font
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles As Integer
        NoBorder = 0
        Simple = 1
        Flat = 2
        HotFlat = 3
        UltraFlat = 4
        Style3D = 5
        Office2003 = 6
        [Default] = 7
    End Enum

    Public Enum ButtonPredefines As Integer
        Combo = -5
        Ellipsis = 0
    End Enum

    Public Enum TextEditStyles As Integer
        Standard = 0
        DisableTextEditor = 1
        HideTextEditor = 2
    End Enum

    Public Enum HeaderClickMode As Integer
        ColumnSorting = 0
        AutoSearch = 1
    End Enum

    Public Enum SearchMode As Integer
        OnlyInPopup = 0
        AutoComplete = 1
        AutoFilter = 2
    End Enum

    Public Enum ProgressKind As Integer
        Horizontal = 0
        Vertical = 1
    End Enum
End Namespace

Namespace DevExpress.Data
    Public Enum SummaryItemType As Integer
        Sum = 0
        Min = 1
        Max = 2
        Count = 3
        Average = 4
        Custom = 5
        None = 6
    End Enum

    Public Enum UnboundColumnType As Integer
        Bound = 0
        [Integer] = 1
        [Decimal] = 2
        [DateTime] = 3
        [String] = 4
        [Boolean] = 5
        [Object] = 6
    End Enum
End Namespace
