' Stand-in for the FarPoint Spread cell types (text, button, combo box, check box): settings the grid reads
' to show and edit a cell.
Namespace FarPoint.Win.Spread.CellType
    Public Enum EditorValue
        Index
        [String]
        ItemData
    End Enum

    Public MustInherit Class BaseCellType
    End Class

    Public Class TextCellType
        Inherits BaseCellType
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean
        Public Property MaxLength As Integer = 255
    End Class

    ''' <summary>Shows Text as a button; a click raises FpSpread.ButtonClicked.</summary>
    Public Class ButtonCellType
        Inherits BaseCellType
        Public Property Text As String = ""
    End Class

    ''' <summary>The cell's Value is a Boolean the user ticks.</summary>
    Public Class CheckBoxCellType
        Inherits BaseCellType
    End Class

    ''' <summary>A drop-down of Items; the cell Text is the chosen item, the Value follows EditorValue.</summary>
    Public Class ComboBoxCellType
        Inherits BaseCellType
        Public Property Items As String() = New String() {}
        Public Property ItemData As String() = New String() {}
        Public Property EditorValue As EditorValue = EditorValue.String
        Public Property Editable As Boolean
        Public Property AutoFillAutoCompleteCustomSource As Boolean
        Public Property DoubleClickTextToDropDown As Boolean

        ''' <summary>The cell value for the item at index (or for free text when index is -1).</summary>
        Friend Function ValueFor(index As Integer, text As String) As Object
            If index < 0 Then Return text
            Select Case EditorValue
                Case EditorValue.Index : Return index
                Case EditorValue.ItemData : Return If(ItemData IsNot Nothing AndAlso index < ItemData.Length, ItemData(index), Nothing)
                Case Else : Return Items(index)
            End Select
        End Function
    End Class
End Namespace
