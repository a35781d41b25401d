Imports System.Net.Sockets
Imports System.IO
Imports pelnodexModCommon
Imports pelnodexVarSetup

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program once as its host does (database, user, clsCallManagement) and drives it:
''' pumps the message loop, answers its prompts and dialogs, and talks to its sockets.
''' </summary>
Public Module Harness
    ''' <summary>
    ''' Set once by Main and never cleared, so one program instance serves the whole run; tests run
    ''' sequentially because of the assembly attribute.
    ''' </summary>
    Private _main As ixteVo.FrmCallManagement
    ''' <summary>
    ''' Gets the text of each prompt sent through MsgAnswer and of each message box that WithDialogs
    ''' answers; tests clear it before checking for one.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' The reply to every prompt; a test that sets it to No must set it back to Yes, because the
    ''' value is shared with all later tests.
    ''' </summary>
    Public Answer As DialogResult = DialogResult.Yes

    Public ReadOnly Property Main As ixteVo.FrmCallManagement
        Get
            If _main Is Nothing Then
                ' MsgAnswer is replaced before the program starts, so no prompt ever blocks: each
                ' text is recorded and Answer is returned.
                modCommon.MsgAnswer = Function(t)
                                          Messages.Add(t)
                                          Return Answer
                                      End Function
                ' The database must load, or the first test that touches Main fails here.
                Assert.True(modCommon.DbConLoad2(True))
                Dim usr As New clsVarSetup.userRecord With {.ID = "admin", .Name = modCommon.userNameSeek("admin")}
                ' The condition never turns true, so Pump runs the message loop for the full 300
                ' ms and lets startup work finish before any test acts.
                _main = New ixteVo.clsCallManagement().CallManagementMain(usr)
                Pump(Function() False, 300)
            End If
            Return _main
        End Get
    End Property

    ''' <summary>
    ''' Calls DoEvents and then checks Until, so the loop always runs at least once even when the
    ''' condition already holds; on timeout it returns without error.
    ''' </summary>
    Public Sub Pump(Until As Func(Of Boolean), Optional Ms As Integer = 5000)
        Dim sw = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            If Until() Then Return
            Threading.Thread.Sleep(10)
        Loop While sw.ElapsedMilliseconds < Ms
    End Sub

    Public Function Query(SQL As String) As DataTable
        ' myCon and WSREC.DBDir are set when the program starts, so a query run before any test
        ' touched Main starts the program first.
        If _main Is Nothing Then Main.Activate()
        Return modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
    End Function

    Public Function Scalar(SQL As String) As String
        Dim dt = Query(SQL)
        ' No rows gives Nothing; a NULL first cell gives "" because DBNull & "" is "". Either way
        ' the caller compares strings.
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0) & "")
    End Function

    Public Sub Exec(SQL As String)
        If _main Is Nothing Then Main.Activate()
        modCommon.My_EXECUTE(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' A client of a loopback port: the carrier stand-ins' (IXTEVO_LG_PORT, IXTEVO_KT_PORT) or the
    ''' program's own socket.
    ''' </summary>
    Public Function Connect(Port As Integer) As StreamReader
        Dim c As New TcpClient("127.0.0.1", Port)
        ' A read that gets nothing fails after 5 seconds instead of hanging the test.
        c.ReceiveTimeout = 5000
        Return New StreamReader(c.GetStream(), Text.Encoding.UTF8)
    End Function

    Public Function Port(Name As String) As Integer
        Return CInt(Environment.GetEnvironmentVariable(Name))
    End Function

    Public Sub Send(PortNo As Integer, Line As String)
        Using c As New TcpClient("127.0.0.1", PortNo)
            ' Each line opens its own connection, is sent as UTF-8 ending in a line feed, and the
            ' connection stays open 100 ms before it closes.
            Dim b = Text.Encoding.UTF8.GetBytes(Line & vbLf)
            c.GetStream().Write(b, 0, b.Length)
            Threading.Thread.Sleep(100)
        End Using
    End Sub

    Public Sub Key(Ctrl As Control, k As Keys)
        ' Calls the protected OnKeyDown by reflection to raise KeyDown as if the key were pressed;
        ' no KeyPress or KeyUp follows.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ctrl, {New KeyEventArgs(k)})
    End Sub

    Public Function Open(Of T As Form)() As T
        ' Gives the most recently opened form of type T, or Nothing when none is open.
        Return Application.OpenForms.OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>
    ''' Runs action while a timer answers the modal windows it opens: a message box gets Answer,
    ''' a file dialog saves to SaveAs, and any other form goes to OnForm.
    ''' </summary>
    Public Sub WithDialogs(Action As Action, Optional SaveAs As String = Nothing, Optional OnForm As Action(Of Form) = Nothing)
        ' A Windows Forms timer ticks on the UI thread, even inside a modal dialog's loop, so it
        ' can answer dialogs that Action opens with ShowDialog.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               ' The open forms are copied first because answering a dialog closes
                               ' it and changes Application.OpenForms.
                               For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not f.Modal Then Continue For
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       ' The message is taken as the first child text longer than
                                       ' 10 characters; a shorter message adds Nothing.
                                       Messages.Add(f.Controls.Cast(Of Control).Select(Function(c) c.Text).FirstOrDefault(Function(x) x.Length > 10))
                                       f.DialogResult = Answer
                                   ElseIf f.GetType().Name = "DialogForm" Then
                                       ' Fills in the save dialog by its English captions: the
                                       ' ComboBox vertically closest to the "File name:" label
                                       ' gets SaveAs, then Save is clicked. Each First throws if
                                       ' the dialog has no such control.
                                       Dim all = Descendants(f)
                                       Dim lb = all.OfType(Of Label).First(Function(l) l.Text = "File name:")
                                       all.Where(Function(c) c.GetType() Is GetType(ComboBox)).OrderBy(Function(c) Math.Abs(c.Top - lb.Top)).First().Text = SaveAs
                                       all.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Save").PerformClick()
                                   ElseIf OnForm IsNot Nothing Then
                                       OnForm(f)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            Action()
        Finally
            ' The timer is stopped even when Action throws, so it cannot answer dialogs that later
            ' tests open.
            t.Stop()
            t.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' A mouse event on a grid's cell (row -1: the column header), as the grid's own view raises it.
    ''' </summary>
    Public Sub GridMouse(Spr As Control, Method As String, Row As Integer, Col As Integer, Optional Button As MouseButtons = MouseButtons.Left)
        ' The grid control must hold a DataGridView as a direct child; First throws otherwise.
        Dim g = Spr.Controls.OfType(Of DataGridView)().First()
        ' Only OnCellContentClick takes plain cell arguments; every other method gets mouse
        ' arguments for one click at (1,1). Row -1 means the column header.
        Dim e As Object = If(Method = "OnCellContentClick", New DataGridViewCellEventArgs(Col, Row),
                             New DataGridViewCellMouseEventArgs(Col, Row, 1, 1, New MouseEventArgs(Button, 1, 1, 1, 0)))
        ' The parameter type passed to GetMethod picks the overload that matches the arguments
        ' built above.
        GetType(DataGridView).GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(g, {e})
    End Sub

    Public Sub HeaderClick(Spr As Control, Col As Integer, Button As MouseButtons)
        Dim g = Spr.Controls.OfType(Of DataGridView)().First()
        ' The header cell's rectangle is used so the press and release land at its center; both
        ' events get the same arguments.
        Dim r = g.GetCellDisplayRectangle(Col, -1, False)
        Dim e As New MouseEventArgs(Button, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
        For Each m In {"OnMouseDown", "OnMouseUp"}
            GetType(DataGridView).GetMethod(m, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {e})
        Next
    End Sub

    Public Sub DoubleClick(Spr As Control, Row As Integer, Col As Integer)
        GridMouse(Spr, "OnCellMouseDoubleClick", Row, Col)
    End Sub

    Public Sub MenuClick(Btn As DevExpress.XtraEditors.DropDownButton, Caption As String)
        Btn.PerformClick()
        ' The drop-down's menu is read from its private _menu field. Captions are compared with
        ' spaces removed, so "API 재연결" matches "API재연결".
        Dim menu As ContextMenuStrip = Btn.DropDownControl.GetType().GetField("_menu", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Btn.DropDownControl)
        menu.Items.Cast(Of ToolStripItem).First(Function(i) i.Text.Replace(" ", "") = Caption).PerformClick()
        menu.Close()
    End Sub

    ''' <summary>
    ''' Walks depth-first, adding each parent before its children.
    ''' </summary>
    Public Function Descendants(c As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each ch As Control In c.Controls
            all.Add(ch)
            all.AddRange(Descendants(ch))
        Next
        Return all
    End Function
End Module
