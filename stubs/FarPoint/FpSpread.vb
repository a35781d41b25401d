' Stand-in for the FarPoint Spread grid control (FpSpread): a WinForms control that shows its active
' SheetView in a DataGridView, raises the Spread events, saves .xls files (NPOI) and previews printing.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread
    Public Class SheetViewCollection
        Implements IEnumerable(Of SheetView)
        Private ReadOnly _owner As FpSpread
        Friend ReadOnly List As New List(Of SheetView)

        Friend Sub New(owner As FpSpread)
            _owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As SheetView
            Get
                Return List(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Sub Add(sheet As SheetView)
            sheet.Owner = _owner
            List.Add(sheet)
            If List.Count = 1 Then _owner.RebuildView()
        End Sub

        Public Sub AddRange(sheets As SheetView())
            For Each s In sheets
                Add(s)
            Next
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of SheetView) Implements IEnumerable(Of SheetView).GetEnumerator
            Return List.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>The grid, with its scroll bars reachable (Mono moves the view only through them).</summary>
        Private Class SpreadGrid
            Inherits DataGridView
            Public ReadOnly Property VBar As ScrollBar
                Get
                    Return VerticalScrollBar
                End Get
            End Property
            Public ReadOnly Property HBar As ScrollBar
                Get
                    Return HorizontalScrollBar
                End Get
            End Property
        End Class

        Private Shared ReadOnly OnMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
        Private ReadOnly Grid As New SpreadGrid
        Private _downCol As Integer = -1
        Private _pendingTop As Integer = -1, _pendingLeft As Integer = -1
        Private _busy As Boolean
        Private _active As Integer
        Private _left As Integer
        Private _hPolicy As ScrollBarPolicy, _vPolicy As ScrollBarPolicy
        Private _combo As ComboBox, _comboRow As Integer, _comboCol As Integer
        Private ReadOnly _cursors As New Dictionary(Of CursorType, Cursor)

        ''' <summary>A click on a cell or a column header (Row 0 and ColumnHeader True there), any button.</summary>
        Public Event CellClick As EventHandler(Of CellClickEventArgs)
        Public Event CellDoubleClick As EventHandler(Of CellClickEventArgs)
        ''' <summary>A button cell was clicked.</summary>
        Public Event ButtonClicked As EventHandler(Of EditorNotifyEventArgs)
        ''' <summary>The user picked an item in a combo box cell.</summary>
        Public Event ComboSelChange As EventHandler(Of EditorNotifyEventArgs)
        ''' <summary>The first shown column changed by horizontal scrolling.</summary>
        Public Event LeftChange As EventHandler(Of LeftChangeEventArgs)

        Public Sub New()
            Sheets = New SheetViewCollection(Me)
            With Grid
                .Dock = DockStyle.Fill
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToResizeRows = False
                .AllowUserToOrderColumns = False
                .EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
                .BackgroundColor = Color.White
                .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
                .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
                .RowTemplate.Height = 20
            End With
            Controls.Add(Grid)
            AddHandler Grid.CellMouseClick, AddressOf GridCellClick
            AddHandler Grid.CellMouseDoubleClick, AddressOf GridCellDoubleClick
            AddHandler Grid.CellContentClick, AddressOf GridContentClick
            AddHandler Grid.CurrentCellDirtyStateChanged, AddressOf GridDirty
            AddHandler Grid.CellValueChanged, AddressOf GridValueChanged
            AddHandler Grid.CurrentCellChanged, AddressOf GridCurrentChanged
            AddHandler Grid.Scroll, Sub(s, e) HideCombo()
            AddHandler Grid.HBar.ValueChanged, AddressOf GridHScrolled
            AddHandler Grid.VBar.ValueChanged, Sub(s, e) HideCombo()
            AddHandler Grid.MouseDown, Sub(s, e) _downCol = HeaderColumnAt(e.Location)
            AddHandler Grid.MouseUp, AddressOf GridMouseUp
            AddHandler Grid.MouseDoubleClick, AddressOf GridMouseDoubleClick
            AddHandler Grid.Paint, AddressOf GridPaint
            AddHandler Grid.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler Grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler Grid.RowPostPaint, AddressOf GridRowPostPaint
        End Sub

        Public ReadOnly Property Sheets As SheetViewCollection
        Public Property Skin As SpreadSkin
        Public ReadOnly Property HorizontalScrollBar As New SpreadScrollBar
        Public ReadOnly Property VerticalScrollBar As New SpreadScrollBar

        Public Property ActiveSheet As SheetView
            Get
                Return If(_active < Sheets.Count, Sheets(_active), Nothing)
            End Get
            Set(value As SheetView)
                Dim i = Sheets.List.IndexOf(value)
                If i >= 0 Then _active = i : RebuildView()
            End Set
        End Property

        Public Property BorderStyle As BorderStyle
            Get
                Return Grid.BorderStyle
            End Get
            Set(value As BorderStyle)
                Grid.BorderStyle = value
            End Set
        End Property

        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
            Get
                Return _hPolicy
            End Get
            Set(value As ScrollBarPolicy)
                _hPolicy = value : SyncScrollBars()
            End Set
        End Property

        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
            Get
                Return _vPolicy
            End Get
            Set(value As ScrollBarPolicy)
                _vPolicy = value : SyncScrollBars()
            End Set
        End Property

        Private Sub SyncScrollBars()
            Dim h = _hPolicy <> ScrollBarPolicy.Never, v = _vPolicy <> ScrollBarPolicy.Never
            Grid.ScrollBars = If(h AndAlso v, ScrollBars.Both, If(h, ScrollBars.Horizontal, If(v, ScrollBars.Vertical, ScrollBars.None)))
        End Sub

        ''' <summary>Normal sets the cursor over the cells; other kinds are kept.</summary>
        Public Sub SetCursor(type As CursorType, cursor As Cursor)
            _cursors(type) = cursor
            If type = CursorType.Normal Then Grid.Cursor = cursor
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Grid.Focus()
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            Grid.ContextMenuStrip = ContextMenuStrip
        End Sub

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            Grid.BackgroundColor = BackColor
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RebuildView()
        End Sub

#Region "Sheet to grid"
        Private Shared Function Align(h As CellHorizontalAlignment, v As CellVerticalAlignment) As DataGridViewContentAlignment
            Dim col = If(h = CellHorizontalAlignment.Center, 1, If(h = CellHorizontalAlignment.Right, 2, 0))
            Dim row = If(v = CellVerticalAlignment.Top, 0, If(v = CellVerticalAlignment.Bottom, 2, 1))
            Return CType(1 << (row * 4 + col), DataGridViewContentAlignment)
        End Function

        Private Shared Function ToBool(v As Object) As Boolean
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return False
            Try
                Return CBool(v)
            Catch
                Return False
            End Try
        End Function

        ''' <summary>Shows the active sheet anew: columns, rows, cells, modes.</summary>
        Friend Sub RebuildView()
            HideCombo()
            Dim was = _busy : _busy = True
            Try
                Grid.Rows.Clear()
                Grid.Columns.Clear()
                Dim sh = ActiveSheet
                If sh Is Nothing Then Return
                For c = 0 To sh.ColumnCount - 1
                    Grid.Columns.Add(New DataGridViewTextBoxColumn With {.MinimumWidth = 2, .SortMode = DataGridViewColumnSortMode.NotSortable})
                Next
                SyncModes()
                For c = 0 To sh.ColumnCount - 1
                    SyncColumn(c)
                Next
                SyncHeaders()
                SyncRowCount()
                For r = 0 To sh.RowCount - 1
                    SyncRow(r)
                    For Each c In sh.RowList(r).CellMap.Keys.ToList()
                        SyncCell(r, c)
                    Next
                Next
                SyncActiveCell()
            Finally
                _busy = was
            End Try
        End Sub

        Friend Sub SyncModes()
            Dim sh = ActiveSheet
            If sh Is Nothing Then Return
            Dim full = sh.SelectionUnit = SelectionUnit.Row OrElse sh.OperationMode = OperationMode.SingleSelect
            Grid.SelectionMode = If(full, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.CellSelect)
            Grid.MultiSelect = Not (sh.SelectionPolicy = SelectionPolicy.Single OrElse sh.OperationMode = OperationMode.SingleSelect)
            For c = 0 To Math.Min(sh.ColumnCount, Grid.ColumnCount) - 1
                Grid.Columns(c).ReadOnly = sh.ColumnReadOnly(c)
            Next
        End Sub

        Friend Sub SyncHeaders()
            Dim sh = ActiveSheet
            If sh Is Nothing Then Return
            Grid.RowHeadersVisible = sh.RowHeader.Visible
            Grid.RowHeadersWidth = Math.Max(4, CInt(sh.RowHeader.Columns.Get(0).Width))
            Grid.ColumnHeadersVisible = sh.ColumnHeader.Visible
            Grid.ColumnHeadersHeight = Math.Max(4, CInt(sh.ColumnHeader.Rows.Get(0).Height))
        End Sub

        Friend Sub SyncColumn(c As Integer, Optional withCells As Boolean = False)
            Dim sh = ActiveSheet
            If sh Is Nothing OrElse c < 0 OrElse c >= Grid.ColumnCount OrElse c >= sh.ColumnCount Then Return
            Dim col = sh.ColList(c), gc = Grid.Columns(c)
            Dim was = _busy : _busy = True
            Try
                ' Default headers here are letters only for the first 26 columns and column
                ' numbers after that, whereas Spread's default letter headers go on past Z as AA,
                ' AB and so on.
                gc.HeaderText = If(col.Label <> "", col.Label, If(c < 26, ChrW(65 + c).ToString(), CStr(c + 1)))
                gc.Width = Math.Max(2, CInt(col.Width))
                If gc.Visible <> col.Visible Then
                    If Not col.Visible AndAlso Grid.CurrentCell IsNot Nothing AndAlso Grid.CurrentCell.ColumnIndex = c Then Grid.CurrentCell = Nothing
                    gc.Visible = col.Visible
                End If
                gc.ReadOnly = sh.ColumnReadOnly(c)
                If col.Font IsNot Nothing Then gc.DefaultCellStyle.Font = col.Font
                If col.HeaderFont IsNot Nothing Then gc.HeaderCell.Style.Font = col.HeaderFont
                gc.DefaultCellStyle.Alignment = Align(col.HorizontalAlignment, col.VerticalAlignment)
                Dim tt = TryCast(col.CellType, TextCellType)
                gc.DefaultCellStyle.WrapMode = If(tt IsNot Nothing AndAlso tt.WordWrap, DataGridViewTriState.True, DataGridViewTriState.NotSet)
                If withCells Then
                    For r = 0 To Grid.RowCount - 1
                        SyncCell(r, c)
                    Next
                End If
            Finally
                _busy = was
            End Try
        End Sub

        Friend Sub SyncRowCount()
            Dim sh = ActiveSheet
            If sh Is Nothing OrElse Grid.ColumnCount = 0 Then Return
            HideCombo()
            Dim was = _busy : _busy = True
            Try
                Dim n = sh.RowCount, old = Grid.RowCount
                If n = 0 Then
                    Grid.Rows.Clear()
                ElseIf old > n Then
                    Do While Grid.RowCount > n
                        Grid.Rows.RemoveAt(Grid.RowCount - 1)
                    Loop
                ElseIf old < n Then
                    Grid.Rows.Add(n - old)
                    Dim typed = sh.ColList.Where(Function(k) k.CellType IsNot Nothing AndAlso Not TypeOf k.CellType Is TextCellType).Select(Function(k) k.Index).ToList()
                    For r = old To n - 1
                        For Each c In typed
                            SyncCell(r, c)
                        Next
                    Next
                End If
            Finally
                _busy = was
            End Try
        End Sub

        Friend Sub SyncRow(r As Integer)
            Dim sh = ActiveSheet
            If sh Is Nothing OrElse r < 0 OrElse r >= Grid.RowCount Then Return
            Dim row = sh.RowList(r), gr = Grid.Rows(r)
            gr.Height = Math.Max(3, CInt(row.Height))
            gr.DefaultCellStyle.BackColor = row.BackColor
        End Sub

        Friend Sub SyncCell(r As Integer, c As Integer)
            Dim sh = ActiveSheet
            If sh Is Nothing OrElse r < 0 OrElse r >= Grid.RowCount OrElse c < 0 OrElse c >= Grid.ColumnCount Then Return
            Dim ct = sh.EffectiveType(r, c)
            Dim want As Type = If(TypeOf ct Is ButtonCellType, GetType(DataGridViewButtonCell),
                                  If(TypeOf ct Is CheckBoxCellType, GetType(DataGridViewCheckBoxCell), GetType(DataGridViewTextBoxCell)))
            Dim was = _busy : _busy = True
            Try
                Dim gr = Grid.Rows(r), cell = gr.Cells(c)
                If cell.GetType() IsNot want Then
                    Dim wasCurrent = Grid.CurrentCell Is cell
                    If wasCurrent Then Grid.CurrentCell = Nothing
                    cell = CType(Activator.CreateInstance(want), DataGridViewCell)
                    gr.Cells(c) = cell
                    If wasCurrent AndAlso Grid.Columns(c).Visible Then Grid.CurrentCell = cell
                End If
                If TypeOf ct Is ButtonCellType Then
                    cell.Value = DirectCast(ct, ButtonCellType).Text
                ElseIf TypeOf ct Is CheckBoxCellType Then
                    cell.Value = ToBool(sh.Data(r, c, False)?.Value)
                Else
                    cell.Value = sh.CellText(r, c)
                End If
                Dim d = sh.Data(r, c, False)
                If d IsNot Nothing AndAlso TypeOf d.CellType Is TextCellType Then
                    cell.Style.WrapMode = If(DirectCast(d.CellType, TextCellType).WordWrap, DataGridViewTriState.True, DataGridViewTriState.False)
                End If
                If d IsNot Nothing AndAlso d.Font IsNot Nothing Then cell.Style.Font = d.Font
            Finally
                _busy = was
            End Try
        End Sub

        Friend Sub SyncActiveCell()
            Dim sh = ActiveSheet
            If sh Is Nothing Then Return
            Dim r = sh.ActiveRow, c = sh.ActiveCol
            If r < 0 OrElse r >= Grid.RowCount Then Return
            If c < 0 OrElse c >= Grid.ColumnCount OrElse Not Grid.Columns(c).Visible Then
                Dim first = Grid.Columns.GetFirstColumn(DataGridViewElementStates.Visible)
                If first Is Nothing Then Return
                c = first.Index
            End If
            Try
                Grid.CurrentCell = Grid(c, r)
            Catch ex As InvalidOperationException
            End Try
            sh.ActiveRow = r : sh.ActiveCol = If(sh.ActiveCol >= 0, sh.ActiveCol, c)
        End Sub

        ''' <summary>The selected cells as blocks of consecutive rows.</summary>
        Friend Function Selections() As CellRange()
            Dim rows As New SortedSet(Of Integer)
            Dim minC = Integer.MaxValue, maxC = -1
            For Each cell As DataGridViewCell In Grid.SelectedCells
                rows.Add(cell.RowIndex)
                minC = Math.Min(minC, cell.ColumnIndex) : maxC = Math.Max(maxC, cell.ColumnIndex)
            Next
            Dim result As New List(Of CellRange)
            Dim start = -1, prev = -2
            For Each r In rows.Concat({Integer.MinValue})
                If r <> prev + 1 Then
                    If start >= 0 Then result.Add(New CellRange(start, minC, prev - start + 1, maxC - minC + 1))
                    start = r
                End If
                prev = r
            Next
            Return result.ToArray()
        End Function
#End Region

#Region "Grid events"
        Private Sub GridCellClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.ColumnIndex < 0 OrElse e.RowIndex < 0 Then Return
            HideCombo()
            RaiseEvent CellClick(Me, New CellClickEventArgs(e.RowIndex, e.ColumnIndex, e.Button, False))
            If e.Button = MouseButtons.Left Then ShowCombo(e.RowIndex, e.ColumnIndex)
        End Sub

        Private Sub GridCellDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.ColumnIndex < 0 OrElse e.RowIndex < 0 Then Return
            RaiseEvent CellDoubleClick(Me, New CellClickEventArgs(e.RowIndex, e.ColumnIndex, e.Button, False))
        End Sub

        ''' <summary>The column whose header is at p, else -1 (header clicks are found by hit test: Mono raises no cell event there).</summary>
        Private Function HeaderColumnAt(p As Point) As Integer
            Dim hit = Grid.HitTest(p.X, p.Y)
            Return If(hit.Type = DataGridViewHitTestType.ColumnHeader, hit.ColumnIndex, -1)
        End Function

        Private Sub GridMouseUp(sender As Object, e As MouseEventArgs)
            Dim c = HeaderColumnAt(e.Location)
            If c < 0 OrElse c <> _downCol Then Return
            HideCombo()
            RaiseEvent CellClick(Me, New CellClickEventArgs(0, c, e.Button, True))
        End Sub

        Private Sub GridMouseDoubleClick(sender As Object, e As MouseEventArgs)
            Dim c = HeaderColumnAt(e.Location)
            If c >= 0 Then RaiseEvent CellDoubleClick(Me, New CellClickEventArgs(0, c, e.Button, True))
        End Sub

        Private Sub GridContentClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            If TypeOf Grid(e.ColumnIndex, e.RowIndex) Is DataGridViewButtonCell Then
                RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(e.RowIndex, e.ColumnIndex))
            End If
        End Sub

        Private Sub GridDirty(sender As Object, e As EventArgs)
            If Grid.IsCurrentCellDirty AndAlso TypeOf Grid.CurrentCell Is DataGridViewCheckBoxCell Then
                Grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End Sub

        ''' <summary>The user's edit (typed text or a tick) goes back into the sheet.</summary>
        Private Sub GridValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            Dim sh = ActiveSheet
            If _busy OrElse sh Is Nothing OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim cell = Grid(e.ColumnIndex, e.RowIndex), d = sh.Data(e.RowIndex, e.ColumnIndex, True)
            If d Is Nothing Then Return
            If TypeOf cell Is DataGridViewCheckBoxCell Then
                d.Value = ToBool(cell.Value)
            ElseIf TypeOf cell Is DataGridViewTextBoxCell Then
                d.Value = If(cell.Value Is Nothing, "", CStr(cell.Value)) : d.Text = Nothing
            End If
        End Sub

        Private Sub GridCurrentChanged(sender As Object, e As EventArgs)
            Dim sh = ActiveSheet
            If sh Is Nothing OrElse Grid.CurrentCell Is Nothing Then Return
            sh.ActiveRow = Grid.CurrentCell.RowIndex : sh.ActiveCol = Grid.CurrentCell.ColumnIndex
        End Sub

        ''' <summary>After horizontal scrolling, the first column shown (partly) at the left edge.</summary>
        Private Sub GridHScrolled(sender As Object, e As EventArgs)
            HideCombo()
            Dim offset = Grid.HBar.Value, x = 0, nl = -1
            For Each gc As DataGridViewColumn In Grid.Columns
                If Not gc.Visible Then Continue For
                nl = gc.Index
                x += gc.Width
                If x > offset Then Exit For
            Next
            If nl >= 0 AndAlso nl <> _left Then
                _left = nl
                RaiseEvent LeftChange(Me, New LeftChangeEventArgs(nl))
            End If
        End Sub

        Private Sub GridRowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            If Not Grid.RowHeadersVisible OrElse Grid.RowHeadersWidth < 12 Then Return
            Dim rc = New Rectangle(e.RowBounds.Left, e.RowBounds.Top, Grid.RowHeadersWidth, e.RowBounds.Height)
            TextRenderer.DrawText(e.Graphics, CStr(e.RowIndex + 1), Grid.Font, rc, Color.Black, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
#End Region

#Region "Combo box editor"
        ''' <summary>A left click on an editable combo cell opens a drop-down over the cell.</summary>
        Private Sub ShowCombo(r As Integer, c As Integer)
            Dim sh = ActiveSheet
            Dim ct = TryCast(sh.EffectiveType(r, c), ComboBoxCellType)
            If ct Is Nothing OrElse sh.ColumnReadOnly(c) Then Return
            Dim rect = Grid.GetCellDisplayRectangle(c, r, False)
            If rect.Width <= 0 OrElse rect.Height <= 0 Then Return
            Dim items = If(ct.Items, New String() {}).Select(Function(x) If(x, "")).ToArray()
            Dim cb As New ComboBox With {.DropDownStyle = If(ct.Editable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList),
                .Font = Grid.Font, .Location = rect.Location, .Width = rect.Width}
            cb.Items.AddRange(items)
            If ct.Editable AndAlso ct.AutoFillAutoCompleteCustomSource Then
                cb.AutoCompleteMode = AutoCompleteMode.SuggestAppend
                cb.AutoCompleteSource = AutoCompleteSource.ListItems
            End If
            Dim i = Array.IndexOf(items, sh.CellText(r, c))
            If i >= 0 Then cb.SelectedIndex = i Else If ct.Editable Then cb.Text = sh.CellText(r, c)
            _combo = cb : _comboRow = r : _comboCol = c
            AddHandler cb.SelectionChangeCommitted, Sub(s, e) ComboPicked(cb)
            AddHandler cb.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Escape Then
                                           If e.KeyCode = Keys.Enter Then ComboTyped(cb)
                                           HideCombo() : Grid.Focus()
                                       End If
                                   End Sub
            AddHandler cb.Leave, Sub(s, e)
                                     ComboTyped(cb)
                                     If _combo Is cb Then HideCombo()
                                 End Sub
            Grid.Controls.Add(cb)
            cb.Focus()
            If ct.DoubleClickTextToDropDown AndAlso Not ct.Editable Then cb.DroppedDown = True
        End Sub

        Private Sub ComboPicked(cb As ComboBox)
            Dim sh = ActiveSheet
            Dim ct = TryCast(sh.EffectiveType(_comboRow, _comboCol), ComboBoxCellType)
            If ct Is Nothing OrElse cb.SelectedIndex < 0 Then Return
            Dim d = sh.Data(_comboRow, _comboCol, True)
            d.Text = CStr(cb.Items(cb.SelectedIndex))
            d.Value = ct.ValueFor(cb.SelectedIndex, d.Text)
            SyncCell(_comboRow, _comboCol)
            RaiseEvent ComboSelChange(Me, New EditorNotifyEventArgs(_comboRow, _comboCol))
        End Sub

        ''' <summary>Free text typed into an editable combo: an item's text counts as picking it.</summary>
        Private Sub ComboTyped(cb As ComboBox)
            Dim sh = ActiveSheet
            If _combo IsNot cb OrElse cb.DropDownStyle <> ComboBoxStyle.DropDown Then Return
            If cb.Text = sh.CellText(_comboRow, _comboCol) Then Return
            Dim i = cb.FindStringExact(cb.Text)
            If i >= 0 Then
                cb.SelectedIndex = i : ComboPicked(cb)
            Else
                sh.SetText(_comboRow, _comboCol, cb.Text)
            End If
        End Sub

        Private Sub HideCombo()
            Dim cb = _combo
            _combo = Nothing
            If cb Is Nothing Then Return
            cb.Visible = False
            If IsHandleCreated Then BeginInvoke(New Action(AddressOf cb.Dispose)) Else cb.Dispose()
        End Sub
#End Region

        ''' <summary>Scrolls so that cell (row, column) shows at the given place (the viewport indexes are unused).</summary>
        Public Sub ShowCell(rowViewport As Integer, columnViewport As Integer, row As Integer, column As Integer,
                            verticalPosition As VerticalPosition, horizontalPosition As HorizontalPosition)
            If row < 0 OrElse row >= Grid.RowCount Then Return
            Dim avail = Grid.ClientSize.Height - If(Grid.ColumnHeadersVisible, Grid.ColumnHeadersHeight, 0) - SystemInformation.HorizontalScrollBarHeight
            Dim first = row
            If verticalPosition = VerticalPosition.Nearest Then
                If Grid.Rows(row).Displayed Then first = -1 Else If row > Grid.FirstDisplayedScrollingRowIndex Then verticalPosition = VerticalPosition.Bottom
            End If
            If verticalPosition = VerticalPosition.Bottom OrElse verticalPosition = VerticalPosition.Center Then
                Dim room = If(verticalPosition = VerticalPosition.Bottom, avail, (avail + Grid.Rows(row).Height) \ 2)
                Dim h = Grid.Rows(row).Height
                Do While first > 0 AndAlso h + Grid.Rows(first - 1).Height <= room
                    first -= 1 : h += Grid.Rows(first).Height
                Loop
            End If
            Try
                If first >= 0 Then
                    Grid.FirstDisplayedScrollingRowIndex = first
                    If OnMono Then _pendingTop = first : ScrollPending()
                End If
                If column >= 0 AndAlso column < Grid.ColumnCount AndAlso Grid.Columns(column).Visible Then
                    If horizontalPosition <> HorizontalPosition.Nearest OrElse Not Grid.Columns(column).Displayed Then
                        Grid.FirstDisplayedScrollingColumnIndex = column
                        If OnMono Then _pendingLeft = column : ScrollPending()
                    End If
                End If
            Catch ex As InvalidOperationException
            End Try
        End Sub

        ''' <summary>On Mono the view moves only through its scroll bars, which are laid out when the grid paints:
        ''' a ShowCell made before that is carried out at the next paint.</summary>
        Private Sub ScrollPending()
            If _pendingTop >= 0 AndAlso _pendingTop < Grid.RowCount AndAlso Grid.VBar.Visible Then
                ScrollBarTo(Grid.VBar, Enumerable.Range(0, _pendingTop).Sum(Function(i) Grid.Rows(i).Height))
                _pendingTop = -1
            End If
            If _pendingLeft >= 0 AndAlso _pendingLeft < Grid.ColumnCount AndAlso Grid.HBar.Visible Then
                ScrollBarTo(Grid.HBar, Enumerable.Range(0, _pendingLeft).Where(Function(i) Grid.Columns(i).Visible).Sum(Function(i) Grid.Columns(i).Width))
                _pendingLeft = -1
            End If
        End Sub

        Private Sub GridPaint(sender As Object, e As PaintEventArgs)
            If _pendingTop < 0 AndAlso _pendingLeft < 0 Then Return
            Dim t = _pendingTop, l = _pendingLeft
            ScrollPending()
            If t <> _pendingTop OrElse l <> _pendingLeft Then Grid.Invalidate()
        End Sub

        ''' <summary>Moves the bar as a user's drag does (the grid follows the bar's Scroll event).</summary>
        Private Shared Sub ScrollBarTo(bar As ScrollBar, value As Integer)
            Dim old = bar.Value
            bar.Value = Math.Max(bar.Minimum, Math.Min(value, bar.Maximum - bar.LargeChange + 1))
            Dim onScroll = GetType(ScrollBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            onScroll.Invoke(bar, New Object() {New ScrollEventArgs(ScrollEventType.ThumbPosition, old, bar.Value)})
        End Sub

        ''' <summary>Writes every sheet as an Excel 97-2003 (.xls) worksheet: the shown columns and all rows;
        ''' SaveCustomColumnHeaders adds the header labels as the first line, SaveCustomRowHeaders the row numbers.</summary>
        Public Function SaveExcel(fileName As String, flags As FarPoint.Excel.ExcelSaveFlags) As Boolean
            Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook()
            Dim colHdr = (flags And FarPoint.Excel.ExcelSaveFlags.SaveCustomColumnHeaders) <> 0
            Dim rowHdr = (flags And FarPoint.Excel.ExcelSaveFlags.SaveCustomRowHeaders) <> 0
            For Each sh In Sheets.List
                Dim name = If(String.IsNullOrEmpty(sh.SheetName), "Sheet", sh.SheetName)
                If wb.GetSheetIndex(name) >= 0 Then name &= CStr(wb.NumberOfSheets + 1)
                Dim ws = wb.CreateSheet(name)
                Dim cols = sh.ColList.Where(Function(k) k.Visible).ToList()
                Dim x0 = If(rowHdr, 1, 0), y0 = If(colHdr, 1, 0)
                If colHdr Then
                    Dim hr = ws.CreateRow(0)
                    For i = 0 To cols.Count - 1
                        hr.CreateCell(x0 + i).SetCellValue(cols(i).Label)
                    Next
                End If
                For r = 0 To sh.RowCount - 1
                    Dim xr = ws.CreateRow(y0 + r)
                    If rowHdr Then xr.CreateCell(0).SetCellValue(r + 1)
                    For i = 0 To cols.Count - 1
                        Dim c = cols(i).Index, v = sh.Data(r, c, False)?.Value
                        Dim cell = xr.CreateCell(x0 + i)
                        If TypeOf sh.EffectiveType(r, c) Is CheckBoxCellType Then
                            cell.SetCellValue(ToBool(v))
                        ElseIf TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then
                            cell.SetCellValue(CDbl(v))
                        Else
                            cell.SetCellValue(sh.CellText(r, c))
                        End If
                    Next
                Next
                For i = 0 To cols.Count - 1
                    ws.SetColumnWidth(x0 + i, Math.Min(255 * 256, CInt(cols(i).Width * 256 / 7)))
                Next
            Next
            Using fs As New IO.FileStream(fileName, IO.FileMode.Create, IO.FileAccess.Write)
                wb.Write(fs)
            End Using
            Return True
        End Function

        ''' <summary>Shows a print preview of the sheet: the shown columns' header labels and all rows, fitted to
        ''' the page width, on A4 pages drawn by the grid itself (no printer is needed); its 인쇄 button prints.</summary>
        Public Sub PrintSheet(sheetIndex As Integer)
            ' An index of -1 fails here as out of range, whereas Spread's PrintSheet treats -1 as
            ' all sheets; this stub also always opens its own preview window instead of printing
            ' directly as Spread does when preview is not turned on in the sheet's print settings.
            Dim sh = Sheets(sheetIndex)
            Dim pages As New List(Of Bitmap)
            Dim rowAt = 0
            Do
                Dim bmp As New Bitmap(827, 1169)
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    rowAt = DrawPage(sh, g, New Rectangle(60, 60, 707, 1049), rowAt)
                End Using
                pages.Add(bmp)
            Loop While rowAt < sh.RowCount
            Using frm As New Form With {.Text = sh.SheetName & " - 미리보기", .Width = 900, .Height = 800, .StartPosition = FormStartPosition.CenterParent}
                Dim flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.Gray}
                For Each bmp In pages
                    flow.Controls.Add(New PictureBox With {.Image = bmp, .Size = bmp.Size, .Margin = New Padding(10)})
                Next
                Dim bar As New ToolStrip
                bar.Items.Add("인쇄", Nothing, Sub() PrintPages(sh))
                bar.Items.Add("닫기", Nothing, Sub() frm.Close())
                frm.Controls.Add(flow)
                frm.Controls.Add(bar)
                frm.ShowDialog(FindForm())
            End Using
            pages.ForEach(Sub(x) x.Dispose())
        End Sub

        Private Sub PrintPages(sh As SheetView)
            Dim rowAt = 0
            Try
                Using doc As New PrintDocument With {.DocumentName = sh.SheetName}
                    AddHandler doc.PrintPage, Sub(s, e)
                                                  rowAt = DrawPage(sh, e.Graphics, e.MarginBounds, rowAt)
                                                  e.HasMorePages = rowAt < sh.RowCount
                                              End Sub
                    doc.Print()
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message, "인쇄")
            End Try
        End Sub

        ''' <summary>Draws the header line and the rows from rowAt that fit in bounds; returns the next row.</summary>
        Private Function DrawPage(sh As SheetView, g As Graphics, bounds As Rectangle, rowAt As Integer) As Integer
            Dim cols = sh.ColList.Where(Function(k) k.Visible).ToList()
            Dim scale = Math.Min(1.0F, bounds.Width / Math.Max(1.0F, cols.Sum(Function(k) k.Width)))
            Dim state = g.Save()
            g.TranslateTransform(bounds.Left, bounds.Top)
            g.ScaleTransform(scale, scale)
            Dim pageH = bounds.Height / scale, y = 0.0F, headH = sh.ColumnHeader.Rows.Get(0).Height
            Dim fmt As New StringFormat With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
            Dim drawRow = Sub(texts As Func(Of Integer, String), h As Single, header As Boolean)
                              Dim x = 0.0F
                              For i = 0 To cols.Count - 1
                                  Dim rc As New RectangleF(x, y, cols(i).Width, h)
                                  If header Then g.FillRectangle(Brushes.Gainsboro, rc)
                                  g.DrawRectangle(Pens.Gray, rc.X, rc.Y, rc.Width, rc.Height)
                                  fmt.Alignment = If(header OrElse cols(i).HorizontalAlignment = CellHorizontalAlignment.Center, StringAlignment.Center,
                                                     If(cols(i).HorizontalAlignment = CellHorizontalAlignment.Right, StringAlignment.Far, StringAlignment.Near))
                                  g.DrawString(texts(i), If(cols(i).Font, Font), Brushes.Black, RectangleF.Inflate(rc, -2, -1), fmt)
                                  x += cols(i).Width
                              Next
                              y += h
                          End Sub
            drawRow(Function(i) cols(i).Label, headH, True)
            Do While rowAt < sh.RowCount
                Dim h = sh.RowList(rowAt).Height, r = rowAt
                If y + h > pageH AndAlso y > headH Then Exit Do
                drawRow(Function(i) sh.CellText(r, cols(i).Index), h, False)
                rowAt += 1
            Loop
            g.Restore(state)
            Return rowAt
        End Function
    End Class
End Namespace
