' Stand-in for the FarPoint Spread sheet model (SheetView, its columns, rows, cells and header areas): the
' data the grid shows; every change is passed on to the FpSpread that shows the sheet.
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread
    Friend Class CellData
        Public Value As Object
        Public Text As String        ' set only for a combo cell's chosen item text
        Public Tag As Object
        Public CellType As BaseCellType
        Public Font As Font
    End Class

    Public Class SheetView
        Implements System.ComponentModel.ISupportInitialize

        Friend Owner As FpSpread
        Friend ReadOnly ColList As New List(Of Column)
        Friend ReadOnly RowList As New List(Of Row)
        Friend ActiveRow As Integer = -1, ActiveCol As Integer = -1
        Private _protect As Boolean, _mode As OperationMode, _unit As SelectionUnit, _policy As SelectionPolicy = SelectionPolicy.MultiRange

        Public Sub New()
            Reset()
        End Sub

        Public Property SheetName As String = "Sheet1"
        Public Property ReferenceStyle As ReferenceStyle
        Public Property ActiveSkin As SheetSkin
        Public Property DefaultStyle As New StyleInfo
        Public Property SheetCornerStyle As New StyleInfo
        Public Property ColumnFooterSheetCornerStyle As New StyleInfo
        Public Property FilterBarHeaderStyle As New StyleInfo
        Public ReadOnly Property ColumnHeader As SheetHeader
        Public ReadOnly Property RowHeader As SheetHeader
        Public ReadOnly Property ColumnFooter As SheetHeader
        Public ReadOnly Property FilterBar As SheetHeader
        Public ReadOnly Property Columns As ColumnCollection
        Public ReadOnly Property Rows As RowCollection
        Public ReadOnly Property Cells As CellCollection

        Private Const DefaultColumnCount As Integer = 26, DefaultRowCount As Integer = 500

        ''' <summary>Back to an empty sheet of the default size (26 columns A-Z, 500 rows) with default headers.</summary>
        Public Sub Reset()
            ColList.Clear() : RowList.Clear()
            _ColumnHeader = New SheetHeader(Me, True) : _RowHeader = New SheetHeader(Me, False)
            _ColumnFooter = New SheetHeader(Me, False) : _FilterBar = New SheetHeader(Me, False)
            _RowHeader.Columns.Get(0).Width = 35
            _ColumnHeader.Rows.Get(0).Height = 22
            _Columns = New ColumnCollection(Me) : _Rows = New RowCollection(Me) : _Cells = New CellCollection(Me, Nothing)
            ActiveRow = -1 : ActiveCol = -1
            ColumnCount = DefaultColumnCount
            RowCount = DefaultRowCount
            View?.RebuildView()
        End Sub

        ''' <summary>The FpSpread when it shows this sheet.</summary>
        Friend ReadOnly Property View As FpSpread
            Get
                If Owner IsNot Nothing AndAlso Owner.ActiveSheet Is Me Then Return Owner
                Return Nothing
            End Get
        End Property

        Public Property ColumnCount As Integer
            Get
                Return ColList.Count
            End Get
            Set(value As Integer)
                Do While ColList.Count > value : ColList.RemoveAt(ColList.Count - 1) : Loop
                Do While ColList.Count < value : ColList.Add(New Column(Me, Nothing) With {.Idx = ColList.Count}) : Loop
                View?.RebuildView()
            End Set
        End Property

        Public Property RowCount As Integer
            Get
                Return RowList.Count
            End Get
            Set(value As Integer)
                value = Math.Max(0, value)
                If RowList.Count > value Then RowList.RemoveRange(value, RowList.Count - value)
                Do While RowList.Count < value : RowList.Add(New Row(Me, Nothing) With {.Idx = RowList.Count}) : Loop
                If ActiveRow >= value Then ActiveRow = value - 1
                View?.SyncRowCount()
            End Set
        End Property

        Public Property Protect As Boolean
            Get
                Return _protect
            End Get
            Set(value As Boolean)
                _protect = value : View?.SyncModes()
            End Set
        End Property

        Public Property OperationMode As OperationMode
            Get
                Return _mode
            End Get
            Set(value As OperationMode)
                _mode = value : View?.SyncModes()
            End Set
        End Property

        Public Property SelectionUnit As SelectionUnit
            Get
                Return _unit
            End Get
            Set(value As SelectionUnit)
                _unit = value : View?.SyncModes()
            End Set
        End Property

        Public Property SelectionPolicy As SelectionPolicy
            Get
                Return _policy
            End Get
            Set(value As SelectionPolicy)
                _policy = value : View?.SyncModes()
            End Set
        End Property

        Public Property ActiveRowIndex As Integer
            Get
                Return ActiveRow
            End Get
            Set(value As Integer)
                SetActiveCell(value, ActiveCol)
            End Set
        End Property

        Public Property ActiveColumnIndex As Integer
            Get
                Return ActiveCol
            End Get
            Set(value As Integer)
                SetActiveCell(ActiveRow, value)
            End Set
        End Property

        Public Sub SetActiveCell(row As Integer, column As Integer)
            ActiveRow = row : ActiveCol = column
            View?.SyncActiveCell()
        End Sub

        ''' <summary>A cell is editable when the mode allows editing and it is not locked on a protected sheet.</summary>
        Friend Function ColumnReadOnly(c As Integer) As Boolean
            If _mode <> OperationMode.Normal Then Return True
            Return _protect AndAlso ColList(c).Locked
        End Function

        Friend Function Data(r As Integer, c As Integer, create As Boolean) As CellData
            If r < 0 OrElse r >= RowList.Count OrElse c < 0 Then Return Nothing
            Dim d As CellData = Nothing
            If Not RowList(r).CellMap.TryGetValue(c, d) AndAlso create Then
                d = New CellData : RowList(r).CellMap(c) = d
            End If
            Return d
        End Function

        ''' <summary>The cell's own type, else its column's (Nothing = plain text).</summary>
        Friend Function EffectiveType(r As Integer, c As Integer) As BaseCellType
            Dim d = Data(r, c, False)
            If d IsNot Nothing AndAlso d.CellType IsNot Nothing Then Return d.CellType
            If c >= 0 AndAlso c < ColList.Count Then Return ColList(c).CellType
            Return Nothing
        End Function

        Friend Function CellText(r As Integer, c As Integer) As String
            Dim d = Data(r, c, False)
            If d Is Nothing Then Return ""
            If d.Text IsNot Nothing Then Return d.Text
            If d.Value Is Nothing OrElse TypeOf d.Value Is DBNull Then Return ""
            Return CStr(d.Value)
        End Function

        ''' <summary>Sets a cell's text; on a combo cell the text picks the matching item and the Value follows.</summary>
        Friend Sub SetText(r As Integer, c As Integer, text As String)
            Dim d = Data(r, c, True)
            If d Is Nothing Then Return
            Dim combo = TryCast(EffectiveType(r, c), ComboBoxCellType)
            If combo Is Nothing Then
                d.Value = text : d.Text = Nothing
            Else
                Dim i = If(combo.Items Is Nothing, -1, Array.IndexOf(combo.Items, text))
                d.Text = If(text, "") : d.Value = combo.ValueFor(i, text)
            End If
            View?.SyncCell(r, c)
        End Sub

        ''' <summary>Height that shows every line of the row's text at the column widths.</summary>
        Public Function GetPreferredRowHeight(row As Integer, Optional ignoreHidden As Boolean = False, Optional ignoreMerged As Boolean = False) As Single
            Dim best As Integer = 0
            For c = 0 To ColList.Count - 1
                Dim col = ColList(c)
                If ignoreHidden AndAlso Not col.Visible Then Continue For
                Dim f As Font = If(Data(row, c, False)?.Font, If(col.Font, If(Owner IsNot Nothing, Owner.Font, Control.DefaultFont)))
                Dim t = CellText(row, c)
                Dim tt = TryCast(EffectiveType(row, c), TextCellType)
                Dim sz As Size
                If t = "" OrElse ((tt Is Nothing OrElse Not tt.WordWrap) AndAlso Not t.Contains(vbLf)) Then
                    sz = New Size(0, f.Height)
                ElseIf tt IsNot Nothing AndAlso tt.WordWrap Then
                    sz = TextRenderer.MeasureText(t, f, New Size(Math.Max(1, CInt(col.Width) - 6), Integer.MaxValue), TextFormatFlags.WordBreak Or TextFormatFlags.TextBoxControl)
                Else
                    sz = TextRenderer.MeasureText(t, f)
                End If
                best = Math.Max(best, sz.Height + 6)
            Next
            Return Math.Max(best, 20)
        End Function

        ''' <summary>Empties the block's values (and with dataOnly False also tags and cell types).</summary>
        Public Sub ClearRange(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean)
            For r = row To Math.Min(RowList.Count, row + rowCount) - 1
                For c = column To column + columnCount - 1
                    Dim d = Data(r, c, False)
                    If d Is Nothing Then Continue For
                    d.Value = Nothing : d.Text = Nothing
                    If Not dataOnly Then d.Tag = Nothing : d.CellType = Nothing : d.Font = Nothing
                    View?.SyncCell(r, c)
                Next
            Next
        End Sub

        Public Function GetSelections() As CellRange()
            ' Selections come from the FpSpread only while this sheet is its active sheet, so a
            ' sheet that isn't shown always reports an empty array and SelectionCount 0, unlike
            ' Spread, which keeps a sheet's selections in the sheet's own selection model.
            If View Is Nothing Then Return New CellRange() {}
            Return View.Selections()
        End Function

        Public ReadOnly Property SelectionCount As Integer
            Get
                Return GetSelections().Length
            End Get
        End Property

        Public Function GetSelection(index As Integer) As CellRange
            Return GetSelections()(index)
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            View?.RebuildView()
        End Sub
    End Class

    ''' <summary>A data column, or a column of a header area (Header set).</summary>
    Public Class Column
        Private ReadOnly _sheet As SheetView
        Friend ReadOnly Header As SheetHeader
        Friend Idx As Integer
        Private _width As Single = 60, _visible As Boolean = True, _label As String = "", _locked As Boolean
        Private _type As BaseCellType, _font As Font, _h As CellHorizontalAlignment, _v As CellVerticalAlignment
        Friend HeaderFont As Font

        Friend Sub New(sheet As SheetView, header As SheetHeader)
            _sheet = sheet : Me.Header = header
        End Sub

        Private Sub Changed()
            If Header Is Nothing Then
                _sheet.View?.SyncColumn(Idx)
            ElseIf Header Is _sheet.RowHeader Then
                _sheet.View?.SyncHeaders()
            End If
        End Sub

        Public ReadOnly Property Index As Integer
            Get
                Return Idx
            End Get
        End Property
        Public Property Tag As Object
        Public Property VisualStyles As FarPoint.Win.VisualStyles
        Public Property Resizable As Boolean = True

        Public Property Width As Single
            Get
                Return _width
            End Get
            Set(value As Single)
                _width = value : Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Changed()
            End Set
        End Property
        Public Property Label As String
            Get
                Return _label
            End Get
            Set(value As String)
                _label = If(value, "") : Changed()
            End Set
        End Property
        Public Property Locked As Boolean
            Get
                Return _locked
            End Get
            Set(value As Boolean)
                _locked = value : Changed()
            End Set
        End Property
        Public Property CellType As BaseCellType
            Get
                Return _type
            End Get
            Set(value As BaseCellType)
                _type = value
                If Header Is Nothing Then _sheet.View?.SyncColumn(Idx, True)
            End Set
        End Property
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value : Changed()
            End Set
        End Property
        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return _h
            End Get
            Set(value As CellHorizontalAlignment)
                _h = value : Changed()
            End Set
        End Property
        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return _v
            End Get
            Set(value As CellVerticalAlignment)
                _v = value : Changed()
            End Set
        End Property
    End Class

    ''' <summary>A data row, or a row of a header area (Header set).</summary>
    Public Class Row
        Private ReadOnly _sheet As SheetView
        Friend ReadOnly Header As SheetHeader
        Friend Idx As Integer
        Friend ReadOnly CellMap As New Dictionary(Of Integer, CellData)
        Private _height As Single = 20, _back As Color = Color.Empty

        Friend Sub New(sheet As SheetView, header As SheetHeader)
            _sheet = sheet : Me.Header = header
        End Sub

        Private Sub Changed()
            If Header Is Nothing Then
                If Idx >= 0 AndAlso Idx < _sheet.RowList.Count AndAlso _sheet.RowList(Idx) Is Me Then _sheet.View?.SyncRow(Idx)
            ElseIf Header Is _sheet.ColumnHeader Then
                _sheet.View?.SyncHeaders()
            End If
        End Sub

        Public Property Tag As Object
        Public Property VisualStyles As FarPoint.Win.VisualStyles
        Public Property Height As Single
            Get
                Return _height
            End Get
            Set(value As Single)
                _height = value : Changed()
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value : Changed()
            End Set
        End Property
    End Class

    ''' <summary>A handle on one cell of the sheet (or of a header area).</summary>
    Public Class Cell
        Private ReadOnly _sheet As SheetView, _header As SheetHeader, _r As Integer, _c As Integer

        Friend Sub New(sheet As SheetView, header As SheetHeader, r As Integer, c As Integer)
            _sheet = sheet : _header = header : _r = r : _c = c
        End Sub

        Private ReadOnly Property IsLabel As Boolean
            Get
                Return _header IsNot Nothing AndAlso _header Is _sheet.ColumnHeader AndAlso _r = 0 AndAlso _c < _sheet.ColList.Count
            End Get
        End Property

        Private Function D(create As Boolean) As CellData
            If _header Is Nothing Then Return _sheet.Data(_r, _c, create)
            Dim k = Tuple.Create(_r, _c), v As CellData = Nothing
            If Not _header.CellMap.TryGetValue(k, v) AndAlso create Then v = New CellData : _header.CellMap(k) = v
            Return v
        End Function

        Private Sub Changed()
            If _header Is Nothing Then _sheet.View?.SyncCell(_r, _c)
        End Sub

        Public Property Value As Object
            Get
                If IsLabel Then Return _sheet.ColList(_c).Label
                Return D(False)?.Value
            End Get
            Set(value As Object)
                If IsLabel Then _sheet.ColList(_c).Label = If(value Is Nothing, "", CStr(value)) : Return
                Dim x = D(True)
                If x Is Nothing Then Return
                x.Value = value : x.Text = Nothing : Changed()
            End Set
        End Property

        ''' <summary>
        ''' Text here is the combo's chosen item text or else CStr of the stored value, with no
        ''' formatting by the cell type, unlike Spread, where a cell's Text is its value as
        ''' formatted by its cell type.
        ''' </summary>
        Public Property Text As String
            Get
                If _header IsNot Nothing Then Return If(Value Is Nothing, "", CStr(Value))
                Return _sheet.CellText(_r, _c)
            End Get
            Set(value As String)
                If _header IsNot Nothing Then Me.Value = value Else _sheet.SetText(_r, _c, value)
            End Set
        End Property

        Public Property Tag As Object
            Get
                Return D(False)?.Tag
            End Get
            Set(value As Object)
                Dim x = D(True)
                If x IsNot Nothing Then x.Tag = value
            End Set
        End Property

        Public Property CellType As BaseCellType
            Get
                Return D(False)?.CellType
            End Get
            Set(value As BaseCellType)
                Dim x = D(True)
                If x Is Nothing Then Return
                x.CellType = value : Changed()
            End Set
        End Property

        Public Property Font As Font
            Get
                If IsLabel Then Return _sheet.ColList(_c).HeaderFont
                Return D(False)?.Font
            End Get
            Set(value As Font)
                If IsLabel Then _sheet.ColList(_c).HeaderFont = value : _sheet.View?.SyncColumn(_c) : Return
                Dim x = D(True)
                If x Is Nothing Then Return
                x.Font = value : Changed()
            End Set
        End Property
    End Class

    Public Class CellCollection
        Private ReadOnly _sheet As SheetView, _header As SheetHeader
        Friend Sub New(sheet As SheetView, header As SheetHeader)
            _sheet = sheet : _header = header
        End Sub
        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return New Cell(_sheet, _header, row, column)
            End Get
        End Property
        Public Function [Get](row As Integer, column As Integer) As Cell
            Return Item(row, column)
        End Function
    End Class

    Public Class ColumnCollection
        Implements IEnumerable(Of Column)
        Private ReadOnly _list As Func(Of List(Of Column))
        Friend Sub New(sheet As SheetView)
            _list = Function() sheet.ColList
            [Default] = New Column(sheet, Nothing) With {.Idx = -1}
        End Sub
        Friend Sub New(sheet As SheetView, header As SheetHeader, list As List(Of Column))
            _list = Function() list
            [Default] = New Column(sheet, header) With {.Idx = -1}
        End Sub
        ''' <summary>Settings for columns of the area (appearance only).</summary>
        Public ReadOnly Property [Default] As Column
        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return _list()(index)
            End Get
        End Property
        ''' <summary>The column whose Tag (else Label) is key; Nothing when none.</summary>
        Default Public ReadOnly Property Item(key As String) As Column
            Get
                Dim l = _list()
                Return If(l.FirstOrDefault(Function(c) c.Tag IsNot Nothing AndAlso c.Tag.ToString() = key), l.FirstOrDefault(Function(c) c.Label = key))
            End Get
        End Property
        Public Function [Get](index As Integer) As Column
            Return _list()(index)
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return _list().Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of Column) Implements IEnumerable(Of Column).GetEnumerator
            Return _list().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class RowCollection
        Private ReadOnly _list As Func(Of List(Of Row))
        Private ReadOnly _detached As Func(Of Row)
        Friend Sub New(sheet As SheetView)
            _list = Function() sheet.RowList
            _detached = Function() New Row(sheet, Nothing) With {.Idx = -1}
            [Default] = New Row(sheet, Nothing) With {.Idx = -1}
        End Sub
        Friend Sub New(sheet As SheetView, header As SheetHeader, list As List(Of Row))
            _list = Function() list
            _detached = Function() Nothing
            [Default] = New Row(sheet, header) With {.Idx = -1}
        End Sub
        ''' <summary>Settings for rows of the area (appearance only).</summary>
        Public ReadOnly Property [Default] As Row
        ''' <summary>The row; outside the sheet a detached row (changes to it go nowhere).</summary>
        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Dim l = _list()
                Return If(index >= 0 AndAlso index < l.Count, l(index), _detached())
            End Get
        End Property
        Public Function [Get](index As Integer) As Row
            Return Item(index)
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return _list().Count
            End Get
        End Property
    End Class

    ''' <summary>A header or footer area: one header row/column by default, its cells and style.</summary>
    Public Class SheetHeader
        Private ReadOnly _sheet As SheetView
        Private ReadOnly _colList As New List(Of Column), _rowList As New List(Of Row)
        Private _visible As Boolean = True
        Friend ReadOnly CellMap As New Dictionary(Of Tuple(Of Integer, Integer), CellData)

        Friend Sub New(sheet As SheetView, columnHeader As Boolean)
            _sheet = sheet
            _colList.Add(New Column(sheet, Me)) : _rowList.Add(New Row(sheet, Me))
            Columns = New ColumnCollection(sheet, Me, _colList) : Rows = New RowCollection(sheet, Me, _rowList)
            Cells = New CellCollection(sheet, Me)
        End Sub

        Public ReadOnly Property Columns As ColumnCollection
        Public ReadOnly Property Rows As RowCollection
        Public ReadOnly Property Cells As CellCollection
        Public Property DefaultStyle As New StyleInfo
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : _sheet.View?.SyncHeaders()
            End Set
        End Property
    End Class
End Namespace
