Imports pelnodexModCommon.modCommon
Imports Newtonsoft.Json

Partial Public Class FrmCallManagement
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Writes the fields as a crmadvice row, or updates the note loaded into txtMemo.Tag. temp saves
    ''' it as 임시저장 (ca_tempsave '1').
    ''' </summary>
    Friend Function Save(Optional temp As Boolean = False) As Boolean
        Dim Memo As String = Trim(txtMemo.Text & "")
        If Memo = "" Then
            If Not temp Then Msg("통화내용을 입력하세요.")
            txtMemo.Focus()
            Return False
        End If

        Dim Tel As String = Num(Trim(If(Trim(txtNumber.Tag & "") <> "", txtNumber.Tag, txtNumber.Text) & ""))
        Dim Cheori = radioList2.Controls.OfType(Of RadioButton)().FirstOrDefault(Function(r) r.Checked)
        Dim Kwange As String = Trim(Replace(Replace(lbBohoja.Tag & "", "(", ""), ")", ""))
        Dim Values() As Object = {Strings.Left(cmbGubun.Text, 1), If(Cheori Is Nothing, "1", Cheori.Tag), Trim(txtChart.Text & ""), Trim(txtName.Text & ""), Tel, Memo,
                                  If(Kwange <> "", Trim(txtName.Text & ""), ""), Kwange, If(temp, "1", "0"), Format(Now, "HHmmss")}

        Try
            If TypeOf txtMemo.Tag Is DataRow Then
                SqlExecute("UPDATE crmadvice SET ca_gubun = @p0, ca_cheori = @p1, ca_chart = @p2, ca_name = @p3, ca_tel = @p4, ca_memo = @p5, " &
                           "ca_bohoja = @p6, ca_kwange = @p7, ca_tempsave = @p8, ca_etime = @p9 WHERE ca_auto = @p10",
                           Values.Concat({DirectCast(txtMemo.Tag, DataRow)("ca_auto")}).ToArray())
            Else
                Dim STime As String = If(Trim(Time & "") = "", Format(Now, "HHmmss"), Format(CDate(Time), "HHmmss"))
                SqlExecute("INSERT INTO crmadvice (ca_gubun, ca_cheori, ca_chart, ca_name, ca_tel, ca_memo, ca_bohoja, ca_kwange, ca_tempsave, ca_etime, " &
                           "ca_ccauto, ca_ymd, ca_stime, ca_callcode, ca_adduser, ca_inuser, ca_dc, ca_conv) " &
                           "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, '0', '0')",
                           Values.Concat({CallAuto, Format(Now, "yyyyMMdd"), STime, Trim(txtNaesun.Text & ""), CUsrR.Name, CUsrR.ID}).ToArray())
            End If
        Catch ex As Exception
            Msg("통화내용 저장에 실패했습니다." & vbCrLf & ex.Message)
            Return False
        End Try

        Popup(If(temp, "임시저장되었습니다", "저장되었습니다"), Me)
        Return True
    End Function

    ''' <summary>
    ''' Lists the notes (temp False, 과거내역) or the temp notes (temp True, 임시저장내역) of the chart,
    ''' or of the number when the chart is empty, within the tab's dates.
    ''' </summary>
    Private Sub HistoryLoad(Chart As String, Tel As String, Temp As Boolean)
        With If(Temp, hisCtrl2, hisCtrl1)
            .Symd = Format(If(Temp, dtpSymd2, dtpSymd1).Value, "yyyyMMdd")
            .Eymd = Format(If(Temp, dtpEYmd2, dtpEYmd1).Value, "yyyyMMdd")
            .CallLoad(Chart, "", Tel, Temp)
        End With
    End Sub

    ''' <summary>
    ''' Loads a crmadvice row into the fields. The caller keeps the row in txtMemo.Tag so that a
    ''' later Save or 삭제 acts on it.
    ''' </summary>
    Friend Sub HistoryRead(dR As DataRow)
        Dim LoadChk As Boolean = FormLoadChk
        FormLoadChk = False
        With dR
            txtChart.Text = Trim(.Item("ca_chart") & "")
            txtName.Text = Trim(.Item("ca_name") & "")
            txtNumber.Text = MakeHypen(Num(Trim(.Item("ca_tel") & "")))
            txtMemo.Text = Trim(.Item("ca_memo") & "")
            Dim Gubun As String = Trim(.Item("ca_gubun") & "") & " "
            For I As Integer = 0 To cmbGubun.Items.Count - 1
                If cmbGubun.Items(I).ToString.StartsWith(Gubun) Then cmbGubun.SelectedIndex = I
            Next
            For Each rb As RadioButton In radioList2.Controls.OfType(Of RadioButton)()
                rb.Checked = (rb.Tag & "" = Trim(.Item("ca_cheori") & ""))
            Next
        End With
        FormLoadChk = LoadChk
    End Sub

    Private Sub hisCtrl_CellDoubleClick(dr As DataRow) Handles hisCtrl1.CellDoubleClick, hisCtrl2.CellDoubleClick
        HistoryRead(dr)
        txtMemo.Tag = dr
    End Sub

    ''' <summary>
    ''' 수발신/부재중내역 tab: this user's calls between dtpPSYmd1 and dtpPEYmd1; rb1 (Tag "0") lists
    ''' answered received calls and placed calls, rb2 (Tag "1") the missed ones.
    ''' </summary>
    Private Sub ListPHLoad()
        Dim StrChk As String = If(rb2.Checked, rb2.Tag, rb1.Tag)
        Dim sSql As String = "SELECT * FROM crmcall WHERE cc_ymd BETWEEN @p0 AND @p1 AND LENGTH(cc_tel) > 3 AND cc_id = @p2 " &
            If(StrChk = "1", "AND cc_gubun = '0' AND cc_chk = '0' ", "AND ((cc_gubun = '0' AND cc_chk = '1') OR cc_gubun = '1') ") &
            "ORDER BY cc_ymd, cc_stime DESC"
        Dim dt As DataTable = SqlSelect(sSql, Format(dtpPSYmd1.Value, "yyyyMMdd"), Format(dtpPEYmd1.Value, "yyyyMMdd"), CUsrR.ID)

        With sprPList.Sheets(0)
            .RowCount = 0
            .RowCount = dt.Rows.Count
            Dim sRow As Integer = 0
            For Each dr As DataRow In dt.Rows
                Dim ChartNo As String = Trim(dr("cc_chart") & "")
                Dim Name As String = ""
                If ChartNo = "" Then
                    ChartNameRead(dr("cc_auto"), ChartNo, Name)
                Else
                    Name = wjNameRead(ChartNo)
                End If
                .Cells(sRow, .Columns("차트번호").Index).Value = ChartNo
                .Cells(sRow, .Columns("고객명").Index).Value = Name
                .Cells(sRow, .Columns("전화번호").Index).Value = MakeHypen(Num(Trim(dr("cc_tel") & "")))
                .Cells(sRow, .Columns("수신자").Index).Value = Trim(dr("cc_name") & "")
                .Cells(sRow, .Columns("수신일").Index).Value = Format(Val(Trim(dr("cc_ymd") & "")), "0000-00-00")
                .Cells(sRow, .Columns("수신시간").Index).Value = Format(dr("cc_createdt"), "HH:mm:ss")
                .Cells(sRow, .Columns("수발신").Index).Value = If(Trim(dr("cc_gubun") & "") = "0", "수신", "발신")
                .Rows(sRow).Tag = dr("cc_auto")
                sRow += 1
            Next
            .Columns("수발신").Visible = (StrChk = "0")
        End With
        dt.Dispose()
    End Sub

    Private Sub rb1_CheckedChanged(sender As Object, e As EventArgs) Handles rb1.CheckedChanged, rb2.CheckedChanged, dtpPSYmd1.ValueChanged, dtpPEYmd1.ValueChanged
        If FormLoadChk And (Not TypeOf sender Is RadioButton OrElse sender.Checked) Then ListPHLoad()
    End Sub

    ''' <summary>
    ''' Writes the call as a crmcall row (received calls stay missed until answered) and keeps its
    ''' key in CallAuto. KT's DBID is the recording's key (cc_etc1).
    ''' </summary>
    Private Sub SaveCall(Gubun As String, Tel As String, AgentId As String, DBID As String, MyTel As String)
        CallAuto = SqlExecute("INSERT INTO crmcall (cc_ymd, cc_stime, cc_createdt, cc_tel, cc_id, cc_name, cc_callcode, cc_gubun, cc_chk, cc_etc1, cc_etc2) " &
                              "VALUES (@p0, @p1, NOW(), @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)",
                              Format(Now, "yyyyMMdd"), Format(Now, "HHmmss"), Num(Tel), CUsrR.ID, CUsrR.Name, AgentId & "", Gubun,
                              If(Gubun = "0", "0", "1"), DBID & "", MyTel & "")
    End Sub

    Private Sub CallAnswered()
        If CallAuto <> 0 Then SqlExecute("UPDATE crmcall SET cc_chk = '1' WHERE cc_auto = @p0", CallAuto)
    End Sub

    ''' <summary>
    ''' Shows when the number last called before this call and who took it.
    ''' </summary>
    Private Sub LastCCLoad(Tel As String)
        lb통화일시.Text = ""
        lb마지막통화자.Text = ""
        With SqlSelect("SELECT cc_createdt, cc_name FROM crmcall WHERE cc_tel = @p0 AND cc_auto <> @p1 ORDER BY cc_createdt DESC, cc_auto DESC LIMIT 1", Num(Tel), CallAuto)
            If .Rows.Count > 0 Then
                lb통화일시.Text = Format(.Rows(0)("cc_createdt"), "yyyy-MM-dd HH:mm:ss")
                lb마지막통화자.Text = Trim(.Rows(0)("cc_name") & "")
            End If
            .Dispose()
        End With
    End Sub

    Private Sub CallManager_SendEvent(callInfo As CallInfo)
        APICallSido(callInfo.Caller, CStr(CInt(callInfo.Dial)), "", "")
        CallAnswered()
        APICalling()
    End Sub

    Private Sub KT_EventRing(sender As Object, e As AxKTPCBizLib._IKTPCBizXEvents_EventRingEvent) Handles KT.EventRing
        APICallSido(e.sCallNum, e.nGubun, e.sMyNum, e.sDBID)
    End Sub

    Private Sub KT_EventAnswer(sender As Object, e As AxKTPCBizLib._IKTPCBizXEvents_EventAnswerEvent) Handles KT.EventAnswer
        CallAnswered()
        APICalling()
    End Sub

    ''' <summary>
    ''' The hang-up time is the recording time of the call whose DBID is its recording key.
    ''' </summary>
    Private Sub KT_EventHangUp(sender As Object, e As AxKTPCBizLib._IKTPCBizXEvents_EventHangUpEvent) Handles KT.EventHangUp
        If e.sDBID <> "" Then SqlExecute("UPDATE crmcall SET cc_etc3 = @p0 WHERE cc_etc1 = @p1", e.sTime & "", e.sDBID)
        APICallEnd(e.sDBID, e.nMode, e.sTime)
    End Sub

    Private Sub tsmOpen_Click(sender As Object, e As EventArgs) Handles tsmOpen.Click
        Me.Visible = True
        Me.Activate()
    End Sub

    Private Sub tsmClose_Click(sender As Object, e As EventArgs) Handles tsmClose.Click
        Shutdown()
    End Sub

    ''' <summary>
    ''' The only way out: FormClosing lets the form close once _isShutdownCalled is set.
    ''' </summary>
    Private Sub Shutdown()
        _isShutdownCalled = True
        If TongsinStr = "LG" Then LG.DisconnectServer()
        NotifyIcon.Visible = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the recording of that key from the recording server and saves it through a save
    ''' dialog.
    ''' </summary>
    Friend Sub KTRecodeFileDownload(RecodeNum As String, Mode As Integer, Chart As String, Name As String, Tel As String)
        If Not RecodeServerOpen() Then Exit Sub
        Dim dt As New DataTable
        Using da As New MySql.Data.MySqlClient.MySqlDataAdapter(SqlParamCommand(svCon, "SELECT rc_detail, HEX(rc_data) rc_hex FROM recording WHERE rc_callid = @p0", RecodeNum))
            da.Fill(dt)
        End Using
        Dim Detail As RecodeJsonDetail = If(dt.Rows.Count = 0, Nothing, JsonConvert.DeserializeObject(Of RecodeJsonDetail)(dt.Rows(0)("rc_detail") & ""))
        If Detail Is Nothing OrElse Detail.Used = "N" Then
            Msg("녹취파일이 없습니다.", MessageBoxButtons.OK, 1)
        Else
            CreateMp3File(Hex_To_Bytes(dt.Rows(0)("rc_hex") & ""), String.Format("{0} {1} {2} ", Chart, Name, Tel))
        End If
        dt.Dispose()
    End Sub

    ''' <summary>
    ''' Marks the recording deleted on the recording server and clears the call's recording key.
    ''' </summary>
    Friend Sub KTRecodeDelete(RecodeNum As String, ccAuto As Integer)
        If Not RecodeServerOpen() Then Exit Sub
        Dim Detail As New RecodeJsonDetail With {.CallId = RecodeNum, .Flag = 1, .Used = "N"}
        SqlParamCommand(svCon, "UPDATE recording SET rc_detail = @p0 WHERE rc_callid = @p1", JsonConvert.SerializeObject(Detail), RecodeNum).ExecuteNonQuery()
        SqlExecute("UPDATE crmcall SET cc_etc1 = '' WHERE cc_auto = @p0", ccAuto)
        Popup("녹취기록이 삭제되었습니다", Me)
    End Sub

    Private Function RecodeServerOpen() As Boolean
        If svCon IsNot Nothing AndAlso svCon.State = ConnectionState.Open Then Return True
        svConState = (ServerConnectMariaDB(svCon) = "Y")
        If Not svConState Then
            Msg("녹취서버에 연결하지 못했습니다.", MessageBoxButtons.OK, 1)
            timerConnection.Start()
        End If
        Return svConState
    End Function

End Class
