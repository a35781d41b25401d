' Stand-in for the FarPoint Spread enumerations and appearance settings the program sets (skins, styles,
' scroll bar look): plain values and properties kept by the grid.
Namespace FarPoint.Win
    Public Enum VisualStyles
        Auto
        [On]
        Off
    End Enum
End Namespace

Namespace FarPoint.Win.Spread
    Public Enum CellHorizontalAlignment
        General
        Left
        Center
        Right
    End Enum

    Public Enum CellVerticalAlignment
        General
        Top
        Center
        Bottom
    End Enum

    Public Enum ScrollBarPolicy
        AsNeeded
        Never
        Always
    End Enum

    ''' <summary>Normal: cells editable unless locked; ReadOnly and SingleSelect: no editing, SingleSelect picks one row.</summary>
    Public Enum OperationMode
        ''' <summary>
        ''' FarPoint also has RowMode, MultiSelect and ExtendedSelect, but only these three modes
        ''' exist in this stub.
        ''' </summary>
        Normal
        [ReadOnly]
        SingleSelect
    End Enum

    Public Enum VerticalPosition
        Top
        Center
        Bottom
        Nearest
    End Enum

    Public Enum HorizontalPosition
        Left
        Center
        Right
        Nearest
    End Enum

    ''' <summary>Normal is the data area's cursor; other values are kept per number.</summary>
    Public Enum CursorType
        Normal = 0
    End Enum

    Public Class SpreadSkin
        Public ReadOnly Property Name As String
        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class SheetSkin
        Public ReadOnly Property Name As String
        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    ''' <summary>
    ''' Each skin class defines a single skin here, Office2016White and Default, while FarPoint
    ''' ships several of each.
    ''' </summary>
    Public NotInheritable Class DefaultSpreadSkins
        Public Shared ReadOnly Office2016White As New SpreadSkin("Office2016White")
    End Class

    Public NotInheritable Class DefaultSkins
        Public Shared ReadOnly [Default] As New SheetSkin("Default")
    End Class

    ''' <summary>A style block of a sheet area (appearance only).</summary>
    Public Class StyleInfo
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property Locked As Boolean
        Public Property Parent As String = ""
        Public Property VisualStyles As FarPoint.Win.VisualStyles
    End Class

    Public Class FlatScrollBarRenderer
        Public Property BackColor As Color
    End Class

    ''' <summary>The comma-separated list of scroll bar parts to show.</summary>
    Public Class FpScrollBarButtonCollection
        Public ReadOnly Property Names As String()
        Public Sub New(buttons As String)
            Names = buttons.Split(","c)
        End Sub
    End Class

    Public Class SpreadScrollBar
        Public Property Buttons As FpScrollBarButtonCollection
        Public Property Name As String = ""
        Public Property Renderer As FlatScrollBarRenderer
    End Class

    Public Class CellClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property Button As MouseButtons
        Public ReadOnly Property ColumnHeader As Boolean
        Public Sub New(row As Integer, column As Integer, button As MouseButtons, columnHeader As Boolean)
            Me.Row = row : Me.Column = column : Me.Button = button : Me.ColumnHeader = columnHeader
        End Sub
    End Class

    Public Class EditorNotifyEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Sub New(row As Integer, column As Integer)
            Me.Row = row : Me.Column = column
        End Sub
    End Class

    Public Class LeftChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property NewLeft As Integer
        Public Sub New(newLeft As Integer)
            Me.NewLeft = newLeft
        End Sub
    End Class
End Namespace

Namespace FarPoint.Win.Spread.Model
    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum

    ''' <summary>
    ''' FarPoint also has a Column selection unit and a Range selection policy, and neither exists
    ''' in this stub.
    ''' </summary>
    Public Enum SelectionUnit
        Cell
        Row
    End Enum

    Public Enum SelectionPolicy
        [Single]
        MultiRange
    End Enum

    ''' <summary>A selected block: first row/column and how many.</summary>
    Public Class CellRange
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property RowCount As Integer
        Public ReadOnly Property ColumnCount As Integer
        Public Sub New(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Me.Row = row : Me.Column = column : Me.RowCount = rowCount : Me.ColumnCount = columnCount
        End Sub
    End Class
End Namespace

Namespace FarPoint.Excel
    ''' <summary>SaveCustomColumnHeaders writes the header labels as the first line; SaveCustomRowHeaders writes row numbers first.</summary>
    <Flags>
    Public Enum ExcelSaveFlags
        NoFlagsSet = 0
        SaveCustomRowHeaders = 2
        SaveCustomColumnHeaders = 4
        SaveBothCustomRowAndColumnHeaders = 6
    End Enum
End Namespace
