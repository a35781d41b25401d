Public Class FrmDupChartList

    ' Set by the caller before ShowDialog: the matching wj and bohojalist rows.
    Public wjdT As DataTable
    Public bohodT As DataTable

    ' The picked row. Closing without a pick leaves them all "".
    Public dChart As String = ""
    Public dName As String = ""
    Public dBirthday As String = ""
    Public dKwange As String = ""
    Public dBlack As String = ""

    Private Sub FrmDupChartList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lvList.Items.Clear()
        ' Each item's Tag keeps {구분, chart, name, birthday or relation, black flag}.
        If wjdT IsNot Nothing Then
            For Each dr As DataRow In wjdT.Rows
                AddRow("환자", Trim(dr("wj_chart") & ""), Trim(dr("wj_suname") & ""), Trim(dr("wj_birthday") & ""), Trim(dr("wj_black") & ""))
            Next
        End If
        If bohodT IsNot Nothing Then
            For Each dr As DataRow In bohodT.Rows
                AddRow("보호자", Trim(dr("bo_chart") & ""), Trim(dr("bo_name") & ""), Trim(dr("bo_kwange") & ""), Trim(dr("bo_etc1") & ""))
            Next
        End If
        If lvList.Items.Count > 0 Then lvList.Items(0).Selected = True
    End Sub

    Private Sub AddRow(Gubun As String, Chart As String, Name As String, BirthOrKwange As String, Black As String)
        Dim Item As New ListViewItem(New String() {Gubun, Chart, Name, BirthOrKwange})
        Item.Tag = New String() {Gubun, Chart, Name, BirthOrKwange, Black}
        lvList.Items.Add(Item)
    End Sub

    Private Sub RowPick()
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        Dim V() As String = DirectCast(lvList.SelectedItems(0).Tag, String())
        dChart = V(1)
        dName = V(2)
        ' Patient rows give a birthday, guardian rows a relation.
        If V(0) = "환자" Then
            dBirthday = V(3)
        Else
            dKwange = V(3)
        End If
        dBlack = V(4)
        Me.Close()
    End Sub

    Private Sub lvList_DoubleClick(sender As Object, e As EventArgs) Handles lvList.DoubleClick
        RowPick()
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        RowPick()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
