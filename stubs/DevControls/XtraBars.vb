' Stand-in for the DevExpress XtraBars menu parts (BarManager, BarItem/BarButtonItem, PopupMenu, LinkPersistInfo, BarDockControl, ItemClickEventArgs): the popup is a WinForms ContextMenuStrip whose items raise ItemClick.
Imports System.ComponentModel

Namespace DevExpress.XtraBars

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Class BarItem
        Inherits Component
        Public Property Caption As String = ""
        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property Visibility As BarItemVisibility = BarItemVisibility.Always
        Public Event ItemClick As ItemClickEventHandler

        ' Raises the item's ItemClick, then the manager's.
        Friend Sub PerformClick(manager As BarManager)
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
            If manager IsNot Nothing Then manager.RaiseItemClick(Me)
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Event ItemClick As ItemClickEventHandler

        Friend Sub RaiseItemClick(item As BarItem)
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(item))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Edge strip of the bar manager (the designers size them 0).
    Public Class BarDockControl
        Inherits Control
        Public Property Manager As BarManager
    End Class

    ' A drop-down menu listing the captions of its links' items (items with Visibility Never are left out).
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize
        Private _menu As ContextMenuStrip

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Manager As BarManager
        Public Property Name As String = ""
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)

        ' Shows the menu at a screen position.
        Public Sub ShowPopup(screenPos As Point)
            If _menu Is Nothing Then _menu = New ContextMenuStrip()
            _menu.Items.Clear()
            For Each link In LinksPersistInfo
                Dim item = link.Item
                ' Only Never is filtered out, so items set to OnlyInCustomizing still appear in
                ' this menu, unlike DevExpress, which shows such items only while the bars are
                ' being customized.
                If item Is Nothing OrElse item.Visibility = BarItemVisibility.Never Then Continue For
                Dim mi As New ToolStripMenuItem(item.Caption)
                AddHandler mi.Click, Sub() item.PerformClick(Manager)
                _menu.Items.Add(mi)
            Next
            If _menu.Items.Count > 0 Then _menu.Show(screenPos)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _menu IsNot Nothing Then _menu.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
