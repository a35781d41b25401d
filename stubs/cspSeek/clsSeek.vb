' Stand-in for the host's patient search library (cspSeek): a plain modal dialog that finds wj rows by name or chart number.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon

Namespace cspSeek

    ''' <summary>The picked patient.</summary>
    Public Class SeekResult
        Public Property Chart As String = ""
        Public Property SuName As String = ""
    End Class

    Public Class clsSeek

        ''' <summary>Shows the search dialog (prefilled with name); returns the picked row or Nothing on cancel.</summary>
        Public Function PatientSearch(name As String) As Object
            Using dlg As New Form, txt As New TextBox, btnFind As New Button, lst As New ListView, btnOk As New Button, btnCancel As New Button
                dlg.Name = "PatientSearchDialog"
                dlg.Text = "환자 검색"
                dlg.StartPosition = FormStartPosition.CenterScreen
                dlg.FormBorderStyle = FormBorderStyle.FixedDialog
                dlg.MinimizeBox = False : dlg.MaximizeBox = False
                dlg.ClientSize = New Size(360, 330)
                txt.Name = "txtSearch" : txt.Text = If(name, "") : txt.SetBounds(10, 10, 255, 22)
                btnFind.Name = "btnSearch" : btnFind.Text = "검색" : btnFind.SetBounds(275, 9, 75, 24)
                lst.Name = "lstPatients" : lst.View = View.Details : lst.FullRowSelect = True : lst.MultiSelect = False
                lst.HideSelection = False : lst.SetBounds(10, 42, 340, 240)
                lst.Columns.Add("차트번호", 110) : lst.Columns.Add("이름", 200)
                btnOk.Text = "선택" : btnOk.DialogResult = DialogResult.OK : btnOk.SetBounds(194, 292, 75, 26)
                btnCancel.Text = "취소" : btnCancel.DialogResult = DialogResult.Cancel : btnCancel.SetBounds(275, 292, 75, 26)
                dlg.Controls.AddRange(New Control() {txt, btnFind, lst, btnOk, btnCancel})
                dlg.CancelButton = btnCancel

                Dim search As Action = Sub() Fill(lst, txt.Text.Trim())
                AddHandler btnFind.Click, Sub() search()
                AddHandler txt.KeyDown, Sub(s, e)
                                            If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : search()
                                        End Sub
                AddHandler lst.DoubleClick, Sub()
                                                If lst.SelectedItems.Count > 0 Then dlg.DialogResult = DialogResult.OK
                                            End Sub
                AddHandler dlg.Shown, Sub() If txt.Text <> "" Then search()

                If dlg.ShowDialog() <> DialogResult.OK OrElse lst.SelectedItems.Count = 0 Then Return Nothing
                Dim it As ListViewItem = lst.SelectedItems(0)
                Return New SeekResult With {.Chart = it.Text, .SuName = it.SubItems(1).Text}
            End Using
        End Function

        Private Shared Sub Fill(lst As ListView, text As String)
            lst.Items.Clear()
            If modCommon.myCon.State <> ConnectionState.Open Then modCommon.myCon.Open()
            Using cmd As New MySqlCommand("SELECT wj_chart, wj_suname FROM wj WHERE wj_suname LIKE @t OR wj_chart LIKE @t ORDER BY wj_suname, wj_chart", modCommon.myCon)
                cmd.Parameters.AddWithValue("@t", "%" & text & "%")
                Using r As MySqlDataReader = cmd.ExecuteReader()
                    While r.Read()
                        lst.Items.Add(New ListViewItem(New String() {r.GetString(0), r.GetString(1)}))
                    End While
                End Using
            End Using
            If lst.Items.Count > 0 Then lst.Items(0).Selected = True
        End Sub

    End Class

End Namespace
