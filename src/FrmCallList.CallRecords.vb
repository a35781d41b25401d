' Handles the call list grid. Left-clicking a chart-number cell turns it into a combo of the chart
' numbers found for that row's phone number. Picking from the combo fills the customer name and
' saves the chart number against the call. Each row's Tag holds the call's numeric key and the
' download cell's Tag holds the recording number. Together these drive the download button, the
' right-click menu and record deletion, which reloads the list afterwards.
Imports Microsoft.VisualBasic.Interaction
Imports DevExpress.XtraEditors
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win

Partial Public Class FrmCallList
    Inherits XtraForm

    Private Sub sprPList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprPList.CellClick
        With sprPList.Sheets(0)
            If e.ColumnHeader = False AndAlso e.Button = System.Windows.Forms.MouseButtons.Left Then
                Dim ArrChart() As String = Nothing
                Dim ArrName() As String = Nothing
                Dim tmpChartNo As String = ""

                Dim names As New FarPoint.Win.Spread.CellType.ComboBoxCellType
                Dim Tel As String

                ' The combo is rebuilt on every left click of the chart cell. A row with no phone
                ' number exits before any lookup.
                If e.Column = .Columns("차트번호").Index Then
                    Dim existFlag As Boolean
                    Tel = Trim(.Cells(e.Row, .Columns("전화번호").Index).Value & "")
                    tmpChartNo = Trim(.Cells(e.Row, .Columns("차트번호").Index).Text & "")
                    If Tel = "" Then Exit Sub
                    Tel = ModCRM.Num(Tel)

                    existFlag = ReadChartByTel(Tel, ArrChart, ArrName)

                    If existFlag Then
                        names.ItemData = ArrName
                        names.Items = ArrChart
                        ' With ItemData as the editor value, the cell's Value becomes the customer
                        ' name while its Text shows the chart number. sprPList_ComboSelChange
                        ' reads both.
                        names.EditorValue = FarPoint.Win.Spread.CellType.EditorValue.ItemData
                        names.Editable = True
                        names.AutoFillAutoCompleteCustomSource = True
                        names.DoubleClickTextToDropDown = True
                        .Cells(e.Row, .Columns("차트번호").Index).CellType = names

                        '콤보로 재셋팅시 콤보내에 존재하지 않는 데이터는 넣어지지않아 기존 저장된 텍스트 가져와서 그 값을 스트링에 다시 입력한다.
                        '세로스크롤바가 생길만큼 데이터가 없으면 콤보 호버후 다른곳으로 마우스 옮겨갈시 선택된 텍스트가 실종되는 현상이 있어
                        '우선 콤보로 재 셋팅후 다시 텍스트를 입력해준다.
                        If tmpChartNo <> "" Then .Cells(e.Row, .Columns("차트번호").Index).Text = tmpChartNo
                    End If
                End If
            ElseIf e.ColumnHeader = False AndAlso e.Button = System.Windows.Forms.MouseButtons.Right Then
                ' The context menu appears only on rows that carry a recording number.
                If CStr(.Cells(e.Row, .Columns("다운로드").Index).Tag) <> "" Then
                    ' Making the clicked cell active matters because tsmRecodeDelete_Click works
                    ' on ActiveRowIndex rather than the clicked row.
                    SetActiveCell_RClick(sender, e)
                    Me.cmsRecode.Show(Windows.Forms.Cursor.Position)
                End If
            End If
        End With
    End Sub

    Private Function ReadChartByTel(Tel As String, ByRef ArrChart() As String, ByRef ArrName() As String) As Boolean
        Dim strQry As String = ""
        Dim ReadDt As DataTable = Nothing
        Dim i As Integer

        ' Both stored numbers are stripped of everything except digits and Hangul, so values saved
        ' with dashes or spaces still match the normalized Tel. A match on either the tel or hptel
        ' column counts.
        strQry = String.Format(vbCrLf & "SELECT wj_chart, wj_suname FROM wj " & vbCrLf &
                               "WHERE REGEXP_REPLACE(wj_tel, '[^0-9가-힣]+', '') = '{0}' " & vbCrLf &
                               "OR REGEXP_REPLACE(wj_hptel, '[^0-9가-힣]+', '') = '{1}' ", Tel, Tel)
        ReadDt = My_SELECT(myCon, strQry, WSREC.DBDir)
        If ReadDt.Rows.Count = 0 Then
            ReadDt.Dispose()
            Return False
        End If
        ' ReDim to Rows.Count gives Rows.Count + 1 slots, and slot 0 stays blank so the combo
        ' offers an empty choice. For example, 2 matching rows give the items "", chart1, chart2.
        ReDim ArrChart(ReadDt.Rows.Count)
        ReDim ArrName(ReadDt.Rows.Count)
        ArrChart(0) = ""
        ArrName(0) = ""
        i = 1
        For Each dr As DataRow In ReadDt.Rows
            Dim strChart As String = Trim(dr("wj_chart") & "")
            Dim strName As String = Trim(dr("wj_suname") & "")
            ArrChart(i) = strChart
            ArrName(i) = strName
            i += 1
        Next
        ReadDt.Dispose()
        Return True
    End Function

    Private Sub sprPList_ComboSelChange(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprPList.ComboSelChange
        ' Selection changes are ignored until FormLoadChk is set.
        If FormLoadChk = False Then Exit Sub

        With sprPList.Sheets(0)
            Dim tmpChartNo As String = ""
            Dim tmpName As String = ""

            ' Choosing the blank entry clears the name. tmpChartNo then stays "", so an empty
            ' chart number is saved for the call.
            If Trim(.Cells(e.Row, .Columns("차트번호").Index).Value & "") = "" Then
                .Cells(e.Row, .Columns("고객명").Index).Value = ""
            Else
                tmpChartNo = Trim(.Cells(e.Row, .Columns("차트번호").Index).Text & "")
                tmpName = Trim(.Cells(e.Row, .Columns("차트번호").Index).Value & "")
                .Cells(e.Row, .Columns("고객명").Index).Value = tmpName
            End If

            ' Only rows with a call key in their Tag are persisted.
            If Trim(.Rows(e.Row).Tag & "") <> "" Then
                crmcallNameSave(CInt(.Rows(e.Row).Tag), tmpChartNo)
            End If
        End With
    End Sub

    Private Sub sprPList_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprPList.ButtonClicked
        With sprPList.Sheets(0)
            If e.Column = .Columns("다운로드").Index Then
                Dim RecodeNum As String
                Dim tmpChartnum As String,
                    tmpName As String,
                    tmpTelnum As String
                RecodeNum = CStr(.Cells(e.Row, .Columns("다운로드").Index).Tag)
                If RecodeNum = "" Then Exit Sub

                tmpChartnum = Trim(.Cells(e.Row, .Columns("차트번호").Index).Value & "")
                tmpName = Trim(.Cells(e.Row, .Columns("고객명").Index).Value & "")
                tmpTelnum = Trim(.Cells(e.Row, .Columns("전화번호").Index).Value & "")

                ' If the user says No, nothing is downloaded. Otherwise the row's chart number,
                ' name and phone go along with the recording number.
                If Msg("선택한 녹취파일을 다운로드 하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub
                mainForm.KTRecodeFileDownload(RecodeNum, 0, tmpChartnum, tmpName, tmpTelnum)
            End If
        End With
    End Sub

    Private Sub tsmRecodeDelete_Click(sender As Object, e As EventArgs) Handles tsmRecodeDelete.Click
        If Msg("선택한 녹취기록을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub
        With sprPList.Sheets(0)
            Dim ccAuto As Integer
            Dim RecodeNum As String

            ' The call key and recording number come from the row activated by the right-click
            ' that opened the menu.
            ccAuto = CInt(.Rows(.ActiveRowIndex).Tag)
            RecodeNum = CStr(.Cells(.ActiveRowIndex, .Columns("다운로드").Index).Tag)

            mainForm.KTRecodeDelete(RecodeNum, ccAuto)
            ' The grid is reloaded so the deleted record leaves the list.
            ListPHLoad()
        End With
    End Sub
End Class
