' Tracks the phone-call lifecycle on the call-management form and keeps the call, caller and
' draft-note records in step with it. APICallSido records a new call and shows the number.
' APICalling then switches to the in-call panel, saves any pending draft and fills the caller
' fields through TelUserInfoRead. APICallEnd closes the call and picks the missed or waiting panel
' by duration. State is shared through form fields: CallAuto keys the call row that recording
' events update, Time and CTime bracket the call, and FormLoadChk stays False while fields are
' filled by code so that the change handlers ignore those changes. TempCheck marks an unsaved memo
' that TempSave stores as a draft before the fields are cleared.
Imports pelnodexModCommon

Partial Public Class FrmCallManagement
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Maps the recording result code to a stored value "1" through "6", so 421 writes "3" and 424
    ''' writes "6". Any other code leaves the call row untouched.
    ''' </summary>
    Private Sub KT_EventRecode(sender As Object, e As AxKTPCBizLib._IKTPCBizXEvents_EventRecodeEvent) Handles KT.EventRecode
        Select Case e.nResult
            Case 120
                RecodeValueUpdate("1")
            Case 200
                RecodeValueUpdate("2")
            Case 421
                RecodeValueUpdate("3")
            Case 422
                RecodeValueUpdate("4")
            Case 423
                RecodeValueUpdate("5")
            Case 424
                RecodeValueUpdate("6")
        End Select
    End Sub

    Private Sub RecodeValueUpdate(ByVal Gubun As String)
        ' CallAuto is 0 until a call row exists, because APICallSido resets it before saving.
        ' Events that arrive in that state are dropped.
        If CallAuto = 0 Then Exit Sub
        Dim sSQL As String = String.Format(vbCrLf & "UPDATE crmcall SET cc_recording = '{0}' WHERE cc_auto = {1} ", Gubun, CallAuto)
        modCommon.My_EXECUTE(modCommon.myCon, sSQL, modCommon.WSREC.DBDir)
    End Sub

    Private Sub KT_EventSyncRecode(sender As Object, e As AxKTPCBizLib._IKTPCBizXEvents_EventSyncRecodeEvent) Handles KT.EventSyncRecode

    End Sub


    ''' <summary>
    ''' Registers a new call. Gubun "0" takes the first branch, and there the KT path saves only
    ''' when sCallmy is non-empty and equals KTRecord.MyTelNum. LastCCLoad still runs when nothing
    ''' was saved. An empty number returns before any state changes.
    ''' </summary>
    Private Sub APICallSido(ByVal sCallNum As String, ByVal Gubun As String, ByVal sCallmy As String, ByVal sDBID As String)
        If sCallNum = "" Then Exit Sub
        lbPNum.Text = MakeHypen(Num(sCallNum))
        ' Cleared first, so a call whose save is skipped leaves CallAuto at 0 and later recording
        ' events do nothing.
        CallAuto = 0
        svAuto = 0
        If Gubun = "0" Then
            If TongsinStr = "KT" Then
                If sCallmy <> "" And sCallmy = KTRecord.MyTelNum Then
                    SaveCall(Gubun, sCallNum, "", sDBID, sCallmy)
                End If
            ElseIf TongsinStr = "LG" Then
                SaveCall(Gubun, sCallNum, AR.ID, "", AR.MyTel)
            End If
        Else
            If TongsinStr = "KT" Then
                ' For other Gubun values the KT path passes the caller's own number in the sCallmy
                ' position.
                SaveCall(Gubun, sCallNum, "", sDBID, sCallNum)
            ElseIf TongsinStr = "LG" Then
                SaveCall(Gubun, sCallNum, AR.ID, "", AR.MyTel)
            End If
        End If
        LastCCLoad(sCallNum)
    End Sub

    ''' <summary>
    ''' Runs when the call connects. It stamps the start time, shows the in-call panel, keeps any
    ''' draft memo, then clears the form and repopulates it from the number in lbPNum.
    ''' </summary>
    Private Sub APICalling()
        PCAuto = 0
        ' Time is blanked and then tested, so the check always passes and every call reads a fresh
        ' start time for APICallEnd to measure against.
        Time = ""

        If Time = "" Then
            Time = Get_ComputerCallTime
        End If

        ' Cleared so that APICallEnd records this call's own end time.
        CTime = ""

        pBox.Visible = False
        p통화중.Visible = True
        p수신대기.Visible = False
        p부재중.Visible = False

        Dim tempBool As Boolean = False
        ' Any draft must be saved before Clear(True) wipes the fields. A successful save also
        ' skips the draft-tab check at the end.
        If TempCheck = True Then
            tempBool = TempSave()
        End If

        Clear(True)

        Dim svChart As String = ""
        Dim svName As String = ""
        Dim svBirth As String = ""
        Dim svKwange As String = ""
        Dim svTelMemo As String = ""
        If Trim(lbPNum.Text) <> "" Then
            Get_HyphenDeleteNumber(ModCRM.Num(lbPNum.Text))
            If TelUserInfoRead(lbPNum.Text, svChart, svName, svBirth, svKwange, svTelMemo) Then
                ' FormLoadChk is held False while the fields are filled, so the handlers gated on
                ' it ignore these changes. It is set True again afterwards.
                FormLoadChk = False
                txtChart.Text = svChart
                txtName.Text = svName
                If txtNumber.Text = "" Then txtNumber.Text = lbPNum.Text
                BirthdayFormat(svBirth)
                If svKwange <> "" Then
                    ' Kwange comes from TelUserInfoRead already wrapped in parentheses, so it is
                    ' appended to the existing label text.
                    lbBohoja.Text += svKwange
                    lbBohoja.Tag = svKwange
                    lbBohoja.Visible = True
                End If
                txtTelBigo.Text = svTelMemo
                FormLoadChk = True
            Else
                txtNumber.Text = lbPNum.Text
            End If
        End If

        ' History loads by chart when the caller was identified, otherwise by phone number.
        If txtChart.Text <> "" Then
            HistoryLoad(txtChart.Text, "", False)
            ChamgoMemoRead(txtChart.Text)
        ElseIf txtChart.Text = "" And txtNumber.Text <> "" Then
            HistoryLoad("", txtNumber.Text, False)
        End If

        If tempBool = False Then
            TempDataChk(svChart, Replace(lbPNum.Text, "-", ""))
        End If

    End Sub

    ''' <summary>
    ''' A numeric value such as "19900315" becomes 19900315 through Val and is formatted as
    ''' 1990년03월15일. Non-numeric text is shown as it is, and an empty value leaves the box
    ''' unchanged. Tag keeps the displayed text.
    ''' </summary>
    Private Sub BirthdayFormat(ByVal birthday As String)
        If birthday <> "" Then
            If IsNumeric(birthday) Then
                txtBirth.Text = Format(Val(birthday), "0000년00월00일")
            Else
                txtBirth.Text = birthday
            End If
            txtBirth.Tag = txtBirth.Text
        End If
    End Sub

    ''' <summary>
    ''' Resolves a phone number to a person. It searches the wj records on both phone columns and
    ''' bohojalist on its phone column. More than one hit in total opens a chooser, and exactly one
    ''' hit fills the fields directly. No hit falls back to the crmtel phone book, which is the only
    ''' source for Bigo. It returns True whenever any source supplied data and may also show
    ''' lbBlack.
    ''' </summary>
    Private Function TelUserInfoRead(ByVal Tel As String, ByRef Chart As String, ByRef Name As String, ByRef Birthday As String, ByRef Kwange As String, Optional ByRef Bigo As String = "") As Boolean
        TelUserInfoRead = False
        Dim wjCnt As Integer = 0
        Dim bohoCnt As Integer = 0

        ' The database columns have every character except digits and Hangul stripped before
        ' comparing. So a stored "010-1234-5678" matches the normalized "01012345678".
        Tel = Replace(Num(Tel), "-", "")
        ' An empty number matches no one, as when no record has the number.
        If Tel = "" Then Chart = "" : Birthday = "" : Kwange = "" : Exit Function

        Dim sSQL As String = String.Format(vbCrLf &
                                           "SELECT wj_chart, wj_suname, wj_birthday, wj_black FROM wj " & vbCrLf &
                                           "WHERE REGEXP_REPLACE(wj_tel, '[^0-9가-힣]+', '') = '{0}' " & vbCrLf &
                                           "OR REGEXP_REPLACE(wj_hptel, '[^0-9가-힣]+', '') = '{1}' ", EscapeSqlText(Tel), EscapeSqlText(Tel))
        Dim wjTable As DataTable = modCommon.My_SELECT(modCommon.myCon, sSQL, modCommon.WSREC.DBDir)
        If wjTable.Rows.Count > 0 Then
            wjCnt += wjTable.Rows.Count
        End If

        sSQL = String.Format(vbCrLf &
                                    "    SELECT bo_chart, bo_name, bo_kwange, bo_etc1 FROM bohojalist " & vbCrLf &
                                    "    WHERE REGEXP_REPLACE(bo_tel, '[^0-9가-힣]+', '') = '{0}' ", EscapeSqlText(Tel))
        Dim bohoTable As DataTable = modCommon.My_SELECT(modCommon.myCon, sSQL, modCommon.WSREC.DBDir)
        If bohoTable.Rows.Count > 0 Then
            bohoCnt += bohoTable.Rows.Count
        End If

        ' One wj row plus one bohojalist row gives 2 and opens the chooser. The result is True
        ' even if nothing is picked, and only non-empty picks overwrite the ByRef values. In the
        ' key-entry path, that keeps the chart typed before.
        If wjCnt + bohoCnt > 1 Then
            Dim frmDupList As New FrmDupChartList
            frmDupList.wjdT = wjTable
            frmDupList.bohodT = bohoTable
            frmDupList.ShowDialog()
            If frmDupList.dChart <> "" Then
                Chart = frmDupList.dChart
            End If
            If frmDupList.dName <> "" Then
                Name = frmDupList.dName
            End If
            If frmDupList.dBirthday <> "" Then
                Birthday = frmDupList.dBirthday
            End If
            If frmDupList.dKwange <> "" Then
                ' This branch formats Kwange as " (x)", while the single-guardian branch adds a
                ' trailing space: " (x) ".
                Kwange = String.Format(" ({0})", frmDupList.dKwange)
            End If
            ' The flag is accepted as "1" or "true" because the two tables store it differently:
            ' wj_black is "1" and bo_etc1 is "true".
            If frmDupList.dBlack = "1" Or frmDupList.dBlack = "true" Then
                lbBlack.Visible = True
            End If
            frmDupList.Dispose()
            frmDupList = Nothing
            TelUserInfoRead = True
        ElseIf wjCnt = 1 Then
            With wjTable.Rows(0)
                Chart = Trim(.Item("wj_chart") & "")
                Name = Trim(.Item("wj_suname") & "")
                Birthday = Trim(.Item("wj_birthday") & "")
                If Trim(.Item("wj_black") & "") = "1" Then
                    lbBlack.Visible = True
                End If
            End With
            TelUserInfoRead = True
        ElseIf bohoCnt = 1 Then
            With bohoTable.Rows(0)
                Chart = Trim(.Item("bo_chart") & "")
                Name = Trim(.Item("bo_name") & "")
                Kwange = String.Format(" ({0}) ", Trim(.Item("bo_kwange") & ""))
                If Trim(.Item("bo_etc1") & "") = "true" Then
                    lbBlack.Visible = True
                End If
            End With
            TelUserInfoRead = True
        Else
            ' Neither table matched. Chart, birthday and guardian text are cleared, but Name is
            ' left as passed in.
            Chart = "" : Birthday = "" : Kwange = ""
            TelUserInfoRead = False
            sSQL = String.Format(vbCrLf &
            "SELECT ct_name, ct_bigo FROM crmtel " & vbCrLf &
            "WHERE REGEXP_REPLACE(ct_tel, '[^0-9가-힣]+', '') = '{0}' ", EscapeSqlText(Tel))
            With modCommon.My_SELECT(modCommon.myCon, sSQL, modCommon.WSREC.DBDir)
                If .Rows.Count > 0 Then
                    Name = Trim(.Rows(0).Item("ct_name") & "")
                    Bigo = Trim(.Rows(0).Item("ct_bigo") & "")
                    TelUserInfoRead = True
                End If
                .Dispose()
            End With
        End If
        ' The chooser was handed references to these tables, so they are disposed only after it
        ' has closed.
        wjTable.Dispose()
        bohoTable.Dispose()
    End Function

    ''' <summary>
    ''' Loads the note and memo for a chart. When no row matches, both text boxes keep their current
    ''' text.
    ''' </summary>
    Private Sub ChamgoMemoRead(ByVal Chart As String)
        Dim sSQL As String = String.Format(vbCrLf &
                                           "SELECT wj_chamgo, wj_memo FROM wj WHERE wj_Chart = '{0}' ", EscapeSqlText(Chart))
        With modCommon.My_SELECT(modCommon.myCon, sSQL, modCommon.WSREC.DBDir)
            If .Rows.Count > 0 Then
                With .Rows(0)
                    txtwjChamgo.Text = .Item("wj_chamgo") & ""
                    txtwjMemo.Text = .Item("wj_memo") & ""
                End With
            End If
            .Dispose()
        End With
    End Sub

    Private Sub APICallEnd(ByVal DBID As String, Optional ByVal nMode As String = "", Optional ByVal nTime As String = "")

        ' Skipped while fields are being filled by code, since FormLoadChk is False then.
        If FormLoadChk = False Then Exit Sub

        Dim tempValue As String = ""
        Time_ComputerCallTime(tempValue)

        ' An end time already set is kept, so only the first end for this call is recorded.
        If CTime = "" Then
            CTime = tempValue
        End If

        ' A short call keeps the number on screen next to the missed panel. A longer one returns
        ' to the waiting panel and clears the number labels.
        If CTime_TimePlus(Time, CTime) < cTimer(30) Then '30초 이하면 부재중
            p수신대기.Visible = False
            p부재중.Visible = True
        Else
            p수신대기.Visible = True
            p부재중.Visible = False
            lbPNum.Text = ""
            lbPCS.Text = ""
        End If

        pBox.Visible = False
        p통화중.Visible = False

        lbBohoja.Visible = False
        lbBlack.Visible = False

        lb통화일시.Text = ""
        lb마지막통화자.Text = ""

        NewTel = False

    End Sub

    Private Sub BarManager1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarManager1.ItemClick
        ' Spaces are removed from the caption before matching, so captions that differ only in
        ' spacing reach the same case.
        Dim cName As String = Replace(e.Item.Caption, " ", "")
        Select Case cName
            Case "회선청약"
                KT.LineJoin(KTRecord.AuthKey)
            Case "환경설정"
                KT.SetMyInfo()
            Case "비밀번호찾기"
                KT.FindPasswdEx(0)
            Case "도움말"
                KT.HelpEx(0)
            Case "API로그아웃"
                If TongsinStr = "KT" Then
                    ' Only a return of 200 shows the confirmation. Other codes pass silently.
                    Dim ktCode As Integer = KT.LoginKickOut()
                    If ktCode = 200 Then
                        Popup("기존 사용자를 로그아웃하였습니다", Me, 3000)
                    End If
                ElseIf TongsinStr = "LG" Then
                    LG.DisconnectServer()
                    Popup("기존 사용자를 로그아웃하였습니다", Me, 3000)
                End If
            Case "API재연결"
                If TongsinStr = "KT" Then
                    ' Both 0 and 200 lead to a fresh APILogin. Any other code leaves the
                    ' connection as it is.
                    Dim ktCode As Integer = KT.LoginKickOut()
                    If ktCode = 0 Then
                        Popup("중복 로그인 상태가 아닙니다", Me, 3000)
                        APILogin()
                    ElseIf ktCode = 200 Then
                        Popup("기존 사용자를 로그아웃하였습니다", Me, 3000)
                        APILogin()
                    End If
                ElseIf TongsinStr = "LG" Then
                    LG.DisconnectServer()
                    APILogin()
                End If
            Case "계정로그아웃"
                ' The form is greyed while the login dialog is open. A failed login shuts the
                ' application down, and otherwise the caption is refreshed and the colour
                ' restored.
                Me.BackColor = Color.DarkGray
                If Not modCommon.LogIn("통화매니저", CUsrR, 0, "", "", False) Then
                    Shutdown()
                Else
                    MainFormCaption()
                End If
                Me.BackColor = Color.FromArgb(233, 237, 241)
            Case "전화설정"
                SettingLoad()
            Case "화면저장"
                ' Any answer other than No saves the layout.
                If modCommon.Msg("현재 화면크기로 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.No Then
                    modCommon.SaveLayout(Me, "통화매니저")
                End If
            Case "화면초기화"
                modCommon.ClearLayout(Me, "통화매니저")
        End Select
    End Sub

    Private Sub SettingLoad()
        Dim sForm As New FrmSetting
        sForm.Show()
    End Sub

    ''' <summary>
    ''' Deletes only when txtMemo.Tag holds a DataRow, using its ca_auto key. Declining the prompt
    ''' exits before anything is cleared. With no row selected, the form is still cleared and set
    ''' back to the waiting panel.
    ''' </summary>
    Private Sub sBtnDelete_Click(sender As Object, e As EventArgs) Handles sBtnDelete.Click
        If TypeOf txtMemo.Tag Is DataRow Then
            Dim dRow As DataRow = DirectCast(txtMemo.Tag, DataRow)
            Dim minAuto As Integer = dRow.Item("ca_auto")
            If modCommon.Msg("선택한 통화내역을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                Exit Sub
            End If
            DelCrmAdvice(minAuto)
            Popup("통화내역이 삭제되었습니다", Me, 3000)
        End If
        Clear(True)
        lbPNum.Text = "" : p부재중.Visible = False : p통화중.Visible = False : p수신대기.Visible = True
    End Sub

    ''' <summary>
    ''' Looks up the number typed into txtNumber when Enter is pressed. Unlike APICalling, the draft
    ''' is saved first only when both number and chart are present. TempCheck is reset at the end,
    ''' so the reloaded memo starts clean.
    ''' </summary>
    Private Sub txtNumber_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumber.KeyDown
        If FormLoadChk = False Then Exit Sub
        If e.KeyCode <> Keys.Enter Then Exit Sub

        ' nChart starts from the current chart. TelUserInfoRead clears it on no match, but keeps
        ' it when the chooser returns no chart.
        Dim nChart As String = Trim(txtChart.Text & "")
        Dim nName As String = ""
        Dim nBirthday As String = ""
        Dim nKwange As String = ""
        Dim nNumber As String = Trim(txtNumber.Text & "")

        Dim nBigo As String = ""

        Dim temp As Boolean = False
        If TempCheck = True Then
            If nNumber <> "" And nChart <> "" Then
                temp = TempSave()
            End If
        End If

        Clear(True)
        NewTel = False

        If TelUserInfoRead(nNumber, nChart, nName, nBirthday, nKwange, nBigo) Then
            FormLoadChk = False
            txtChart.Text = nChart
            txtName.Text = nName
            ' The number is shown hyphenated only if the box is empty after Clear.
            If txtNumber.Text = "" Then txtNumber.Text = MakeHypen(Num(nNumber))
            BirthdayFormat(nBirthday)
            If nKwange <> "" Then
                lbBohoja.Text += nKwange
                lbBohoja.Tag = nKwange
                lbBohoja.Visible = True
            End If
            txtTelBigo.Text = nBigo
            FormLoadChk = True
        End If

        If nChart <> "" Then
            HistoryLoad(nChart, "", False)
            ChamgoMemoRead(nChart)
        ElseIf nChart = "" And nNumber <> "" Then
            ' Shows the typed number in hyphenated form when no chart was found.
            txtNumber.Text = MakeHypen(Num(nNumber))
            HistoryLoad("", nNumber, False)
        End If

        If temp = False Then
            TempDataChk(nChart, Replace(nNumber, "-", ""))
        End If

        TempCheck = False
        txtMemo.Focus()
    End Sub

    ''' <summary>
    ''' Reloads history whenever a date in the first range changes. The second-range handler below
    ''' differs only in passing True.
    ''' </summary>
    Private Sub dtpSymd_ValueChanged(sender As Object, e As EventArgs) Handles dtpSymd1.ValueChanged, dtpEYmd1.ValueChanged
        If FormLoadChk = False Then Exit Sub
        Dim nChart As String = Trim(txtChart.Text & "")
        Dim nTel As String = Trim(txtNumber.Text & "")
        If nChart = "" And nTel = "" Then Exit Sub
        If nChart <> "" Or nTel <> "" Then HistoryLoad(nChart, nTel, False)
    End Sub

    Private Sub dtpSymd2_ValueChanged(sender As Object, e As EventArgs) Handles dtpSymd2.ValueChanged, dtpEYmd2.ValueChanged
        If FormLoadChk = False Then Exit Sub
        Dim nChart As String = Trim(txtChart.Text & "")
        Dim nTel As String = Trim(txtNumber.Text & "")
        If nChart = "" And nTel = "" Then Exit Sub
        If nChart <> "" Or nTel <> "" Then HistoryLoad(nChart, nTel, True)
    End Sub

    ''' <summary>
    ''' Marks the memo as a pending draft once it is edited while any identity field has text.
    ''' </summary>
    Private Sub txtMemo_TextChanged(sender As Object, e As EventArgs) Handles txtMemo.TextChanged
        If FormLoadChk = False Then Exit Sub
        If Trim(txtChart.Text & "") <> "" Or Trim(txtName.Text & "") <> "" Or Trim(txtNumber.Text & "") <> "" Then
            TempCheck = True
        End If
    End Sub

    ''' <summary>
    ''' Hides the suggestion list when its text box loses focus, unless focus moved into that list.
    ''' It does nothing while a draft is pending.
    ''' </summary>
    Private Sub txtChart_LostFocus(sender As Object, e As EventArgs) Handles txtChart.LostFocus, txtName.LostFocus, txtNumber.LostFocus
        If FormLoadChk = False Then Exit Sub
        If TempCheck = True Then Exit Sub

        Select Case sender.name
            Case txtChart.Name
                If lBox.Focused = True Then Exit Sub
                lBox.Visible = False
            Case txtName.Name
                If lBox2.Focused = True Then Exit Sub
                lBox2.Visible = False
            Case txtNumber.Name
                If lbox3.Focused = True Then Exit Sub
                lbox3.Visible = False
        End Select
    End Sub

    Private Sub lBox_LostFocus(sender As Object, e As EventArgs) Handles lBox.LostFocus, lBox2.LostFocus, lbox3.LostFocus
        If FormLoadChk = False Then Exit Sub
        sender.visible = False
    End Sub

    ''' <summary>
    ''' Saves a draft only when flagged and when a chart or number is present. An empty
    ''' txtNumber.Tag is filled from the box first, and the result is whatever Save(True) returns.
    ''' </summary>
    Private Function TempSave() As Boolean
        TempSave = False
        If TempCheck = False Then Exit Function
        If Trim(txtChart.Text & "") = "" And Trim(txtNumber.Text & "") = "" Then Exit Function
        If Trim(txtNumber.Tag & "") = "" Then txtNumber.Tag = txtNumber.Text
        TempSave = Save(True)
    End Function

    Private Sub TempDataChk(ByVal Chart As String, ByVal Tel As String)
        If TempData(Chart, Tel) Then
            xTabTemp.Appearance.Header.BackColor = Color.FromArgb(255, 128, 0) '임시저장 탭 색깔
        End If
    End Sub

    ''' <summary>
    ''' True when the current user has a non-deleted draft row matching the chart, or matching the
    ''' phone number when there is no chart. With both values empty, it returns False without
    ''' querying.
    ''' </summary>
    Private Function TempData(ByVal Chart As String, ByVal Tel As String) As Boolean
        TempData = False
        If Chart = "" And Tel = "" Then Exit Function
        Dim sSQL As String = String.Format(vbCrLf &
                "SELECT ca_auto, ca_tempsave FROM crmadvice " & vbCrLf &
                "WHERE ca_tempsave = '1' " & vbCrLf &
                "AND ca_inuser = '{0}' " & vbCrLf &
                "AND ca_dc = '0' ", EscapeSqlText(CUsrR.ID))
        If Chart <> "" Then
            sSQL += vbCrLf & String.Format("AND ca_chart = '{0}' ", EscapeSqlText(Chart))
        ElseIf Chart = "" And Tel <> "" Then
            sSQL += vbCrLf & String.Format("AND ca_tel = '{0}' ", EscapeSqlText(Tel))
        End If
        sSQL += " " & vbCrLf & "ORDER BY ca_auto DESC LIMIT 1 "
        With modCommon.My_SELECT(myCon, sSQL, WSREC.DBDir)
            If .Rows.Count = 0 Then
                .Dispose()
                Exit Function
            End If
            Dim tTempSave As String = Trim(.Rows(0).Item("ca_tempsave") & "")
            .Dispose()
            If tTempSave = "0" Then
                TempData = False
            Else
                TempData = True
            End If
        End With
    End Function

    ''' <summary>
    ''' Backslashes are doubled before quotes, so the quote doubling adds none. Thus O'Neil becomes
    ''' O''Neil and a\b becomes a\\b. Nothing returns an empty string.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

End Class
