Imports pelnodexModCommon.modCommon

''' <summary>
''' Edits the crmtel table. The list shows every row, and picking one fills the boxes. Save and
''' delete act on the number typed in txtTel, not on the selected list item.
''' </summary>
Public Class FrmTelManage

    Private Const TelWhere As String = "REGEXP_REPLACE(ct_tel, '[^0-9]+', '') = @p0"

    Private Sub FrmTelManage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TelListLoad()
    End Sub

    ''' <summary>
    ''' Lists crmtel with the numbers hyphenated.
    ''' </summary>
    Private Sub TelListLoad()
        lvTel.Items.Clear()
        Dim dt As DataTable = ModCRM.SqlSelect("SELECT ct_tel, ct_name, ct_bigo, ct_chart FROM crmtel ORDER BY ct_name, ct_tel")
        For Each dr As DataRow In dt.Rows
            ' The column order here is the order lvTel_SelectedIndexChanged reads back by SubItems
            ' index: 0 number, 1 name, 2 note, 3 chart.
            Dim Item As New ListViewItem(New String() {ModCRM.MakeHypen(Trim(dr("ct_tel"))), Trim(dr("ct_name")), Trim(dr("ct_bigo")), Trim(dr("ct_chart"))})
            lvTel.Items.Add(Item)
        Next
        dt.Dispose()
    End Sub

    Private Sub FieldClear()
        txtTel.Text = ""
        txtName.Text = ""
        txtBigo.Text = ""
        txtChart.Text = ""
        txtTel.Focus()
    End Sub

    Private Sub lvTel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvTel.SelectedIndexChanged
        If lvTel.SelectedItems.Count = 0 Then Exit Sub
        With lvTel.SelectedItems(0)
            ' This copies the hyphenated text; save and delete strip it back to digits.
            txtTel.Text = .SubItems(0).Text
            txtName.Text = .SubItems(1).Text
            txtBigo.Text = .SubItems(2).Text
            txtChart.Text = .SubItems(3).Text
        End With
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ' Clearing the selection raises SelectedIndexChanged, which exits because nothing is
        ' selected, so the blanks FieldClear sets are not overwritten.
        lvTel.SelectedItems.Clear()
        FieldClear()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The number is stored as digits only, the same form the call lookup compares.
        Dim Tel As String = Replace(ModCRM.Num(Trim(txtTel.Text)), "-", "")
        If Tel = "" Then
            Msg("전화번호를 입력하세요.")
            txtTel.Focus()
            Exit Sub
        End If

        ' crmtel has no auto key: an existing number is updated, a new one inserted. Stored numbers
        ' are compared by their digits, as the call lookup does, so older rows with hyphens match.
        Dim dt As DataTable = ModCRM.SqlSelect("SELECT COUNT(*) FROM crmtel WHERE " & TelWhere, Tel)
        ' The count can exceed 1 when several stored forms share the same digits, such as
        ' '010-1234-5678' and '01012345678'. The UPDATE below then rewrites all of them.
        Dim Cnt As Long = CLng(dt.Rows(0)(0))
        dt.Dispose()
        If Cnt > 0 Then
            ' @p0 is both the new ct_tel and the TelWhere key. Every matching row is rewritten to
            ' the digit-only number and given the same name, note and chart.
            ModCRM.SqlExecute("UPDATE crmtel SET ct_tel = @p0, ct_name = @p1, ct_bigo = @p2, ct_chart = @p3 WHERE " & TelWhere, Tel, Trim(txtName.Text), Trim(txtBigo.Text), Trim(txtChart.Text))
        Else
            ModCRM.SqlExecute("INSERT INTO crmtel (ct_tel, ct_name, ct_bigo, ct_chart) VALUES (@p0, @p1, @p2, @p3)", Tel, Trim(txtName.Text), Trim(txtBigo.Text), Trim(txtChart.Text))
        End If
        ' Reloading shows the saved number in its hyphenated form. FieldClear then empties the
        ' boxes and refocuses txtTel for the next entry.
        TelListLoad()
        FieldClear()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim Tel As String = Replace(ModCRM.Num(Trim(txtTel.Text)), "-", "")
        If Tel = "" Then
            Msg("전화번호를 입력하세요.")
            Exit Sub
        End If
        If Msg("선택한 전화번호를 삭제하시겠습니까?", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        ' Deletes every row whose digits match, including hyphenated duplicates, not only the
        ' selected list item.
        ModCRM.SqlExecute("DELETE FROM crmtel WHERE " & TelWhere, Tel)
        TelListLoad()
        FieldClear()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
