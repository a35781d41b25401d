' Stand-in for the DevComponents Editors date input (DateTimeAdv.DateTimeInput, eHorizontalAlignment and its designer sub-objects): a WinForms DateTimePicker.
Imports System.ComponentModel
Imports DevComponents.DotNetBar

Namespace DevComponents.Editors

    Public Enum eHorizontalAlignment
        Left
        Center
        Right
    End Enum

    Public Class InputButtonSettings
        Public Property Shortcut As eShortcut
        Public Property Visible As Boolean
    End Class

    ' Calendar pop-up settings the designers set (kept; the picker's own calendar is used).
    Public Class MonthCalendarSettings
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property CommandsBackgroundStyle As New ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New ElementStyle
        Public Property CalendarDimensions As Size
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DisplayMonth As Date
    End Class

End Namespace

Namespace DevComponents.Editors.DateTimeAdv

    ' Edits a date: Value gets/sets it, ValueChanged fires (both from DateTimePicker).
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property ButtonDropDown As New DevComponents.Editors.InputButtonSettings
        Public ReadOnly Property MonthCalendar As New DevComponents.Editors.MonthCalendarSettings
        Public Property InputHorizontalAlignment As DevComponents.Editors.eHorizontalAlignment
        Public Property IsPopupCalendarOpen As Boolean
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            Format = DateTimePickerFormat.Custom
            CustomFormat = "yyyy-MM-dd"
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
