Imports pelnodexModCommon

' Incoming and outgoing calls, dialling out and number lookup.
Public Class CallTests

    ''' <summary>
    ''' Rows(0) on an empty result throws, so the newest crmcall row for the number (highest
    ''' cc_auto) must exist; a test that calls this also checks that the call was written.
    ''' </summary>
    Private Shared Function CallRow(Tel As String) As DataRow
        Return Query($"SELECT * FROM crmcall WHERE cc_tel = '{Tel}' ORDER BY cc_auto DESC").Rows(0)
    End Function

    <Fact>
    Public Sub LgRing_WritesCallAndFillsCallerAndHistory()
        ' Main starts the program only on its first read, so every test drives the same window and
        ' inherits whatever state earlier tests left in it.
        Dim frm = Main
        ' A note for the number dated today gives the history grid at least one row to show once
        ' the call comes in.
        Exec("INSERT INTO crmadvice (ca_ymd, ca_chart, ca_name, ca_tel, ca_memo, ca_gubun, ca_cheori) VALUES (DATE_FORMAT(NOW(), '%Y%m%d'), '00000001', '홍길동', '01012345678', '예전 통화', '2', '1')")
        ' Send writes one line to the LG carrier port and closes the connection; the ISDIAL value
        ' shows up later as cc_gubun ("0" here, "1" for the second call).
        Send(Port("IXTEVO_LG_PORT"), "ISDIAL:0|AGENT:1001|CALLERID:01012345678")
        ' Pump returns quietly when its five seconds run out, so a call that is never handled
        ' surfaces as a failed assert below rather than here.
        Pump(Function() frm.txtChart.Text = "00000001")
        ' The caller ID 01012345678 is expected back dashed as 3-4-4 digits: 010-1234-5678.
        Assert.Equal("010-1234-5678", frm.lbPNum.Text)
        Assert.Equal("홍길동", frm.txtName.Text)
        ' The remark and birth date are not seeded by this test; they are expected from the
        ' patient row for chart 00000001 already in the database.
        Assert.Equal("페니실린 알레르기", frm.txtwjChamgo.Text)
        Assert.Equal("1980년01월01일", frm.txtBirth.Text)
        Assert.True(frm.hisCtrl1.spr과거력.Sheets(0).RowCount >= 1)
        ' cc_callcode takes the AGENT value 1001, and cc_id takes the user ID that Harness.Main
        ' started the program with.
        With CallRow("01012345678")
            Assert.Equal("0", .Item("cc_gubun"))
            Assert.Equal("1", .Item("cc_chk"))
            Assert.Equal("1001", .Item("cc_callcode"))
            Assert.Equal("admin", .Item("cc_id"))
        End With

        ' The next call of the number shows when it last called and who took it.
        Send(Port("IXTEVO_LG_PORT"), "ISDIAL:1|AGENT:1001|CALLERID:01012345678")
        ' Waits until the label is filled; it is expected to hold the display name of the user who
        ' took the first call.
        Pump(Function() frm.lb마지막통화자.Text <> "")
        Assert.Equal("관리자", frm.lb마지막통화자.Text)
        ' CallRow takes the highest cc_auto, so this reads the second call's row, which carries
        ' ISDIAL:1.
        Assert.Equal("1", CallRow("01012345678")("cc_gubun"))
    End Sub

    <Fact>
    Public Sub Ring_NumberOfSeveralPeople_OpensPickerAndTakesThePick()
        Dim frm = Main
        ' The same number now belongs to both a patient (00000009) and a guardian listed under
        ' chart 00000001, so the lookup has more than one match and is expected to open
        ' FrmDupChartList.
        Exec("INSERT INTO wj (wj_chart, wj_suname, wj_birthday, wj_hptel) VALUES ('00000009', '박민수', '19700505', '010-7777-8888')")
        Exec("INSERT INTO bohojalist (bo_chart, bo_name, bo_kwange, bo_tel, bo_etc1) VALUES ('00000001', '홍아빠', '부', '010-7777-8888', 'true')")
        WithDialogs(Sub()
                        Send(Port("IXTEVO_LG_PORT"), "ISDIAL:0|AGENT:1001|CALLERID:01077778888")
                        ' The picker is modal and opens while Pump runs DoEvents; the WithDialogs
                        ' timer still ticks inside that modal loop, and the wait ends once the
                        ' guardian's chart is shown.
                        Pump(Function() frm.txtChart.Text = "00000001")
                    End Sub, OnForm:=Sub(f)
                                         Dim dup = TryCast(f, ixteVo.FrmDupChartList)
                                         ' OnForm is called for every modal form on every tick, so
                                         ' anything other than the picker is left alone.
                                         If dup Is Nothing Then Exit Sub
                                         For Each i As ListViewItem In dup.lvList.Items
                                             ' Each row is selected only when its first column
                                             ' reads 보호자, which makes the guardian row the single
                                             ' pick.
                                             i.Selected = (i.Text = "보호자")
                                         Next
                                         dup.btnSelect.PerformClick()
                                     End Sub)
        Assert.Equal("홍아빠", frm.txtName.Text)
        ' The guardian's name replaces the patient name, and the relation seeded in bo_kwange is
        ' expected in parentheses on lbBohoja.
        Assert.True(frm.lbBohoja.Visible)
        Assert.Contains("(부)", frm.lbBohoja.Text)
        ' The guardian row was seeded with bo_etc1 = 'true', and the test expects lbBlack to be
        ' shown for it.
        Assert.True(frm.lbBlack.Visible)
    End Sub

    <Fact>
    Public Sub DialOut_SendsTypedNumberToTheLine_AndAsksForAnEmptyOne()
        Dim frm = Main
        Using peer = Connect(Port("IXTEVO_LG_PORT"))
            ' Both the typed number and the last caller's number are cleared, so dialling has no
            ' number to fall back on.
            frm.txtNumber.Text = "" : frm.lbPNum.Text = ""
            ' Messages collects every prompt shown through MsgAnswer; clearing it first lets the
            ' assert see only this click's prompt.
            Messages.Clear()
            frm.sbtn전화걸기.PerformClick()
            Assert.Contains("전화번호를 입력하세요.", Messages)

            frm.txtNumber.Text = "010-5555-6666"
            frm.sbtn전화걸기.PerformClick()
            ' The peer reads what the program sends to the LG port: "DIAL " followed by the typed
            ' number with the dashes removed. ReadLine fails after the 5-second receive timeout if
            ' nothing arrives.
            Assert.Equal("DIAL 01055556666", peer.ReadLine())
            Assert.True(frm.p통화중.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TypedNumber_Enter_FindsGuardianWithoutWritingACall()
        Dim frm = Main
        ' Taking the crmcall count first lets the test prove that a lookup by Enter writes no call
        ' row.
        Dim calls = Scalar("SELECT COUNT(*) FROM crmcall")
        frm.txtNumber.Text = "010-9876-5432"
        Key(frm.txtNumber, Keys.Enter)
        ' 010-9876-5432 is expected to match a guardian of chart 00000002, so the guardian label
        ' shows as well.
        Assert.Equal("00000002", frm.txtChart.Text)
        Assert.Equal("김철수", frm.txtName.Text)
        Assert.True(frm.lbBohoja.Visible)
        Assert.Equal(calls, Scalar("SELECT COUNT(*) FROM crmcall"))

        ' A saved contact is found when no patient or guardian has the number.
        Exec("INSERT INTO crmtel (ct_tel, ct_name, ct_bigo) VALUES ('0311234567', '약국', '거래처')")
        frm.txtNumber.Text = "031-123-4567"
        Key(frm.txtNumber, Keys.Enter)
        Assert.Equal("", frm.txtChart.Text)
        Assert.Equal("약국", frm.txtName.Text)
        Assert.Equal("거래처", frm.txtTelBigo.Text)

        ' An empty number finds no one, not a patient without a number.
        Exec("INSERT INTO wj (wj_chart, wj_suname) VALUES ('00000077', '전화없음')")
        frm.txtNumber.Text = ""
        Key(frm.txtNumber, Keys.Enter)
        ' Joining the two fields checks that both are empty in one assert.
        Assert.Equal("", frm.txtChart.Text & frm.txtName.Text)
    End Sub

    <Fact>
    Public Sub KtCall_RingAnswerRecodeHangUp_WritesRecordedCall_AndShortCallShowsMissed()
        Dim frm = Main
        ' Switches the carrier setting to KT; the Finally block switches it back to LG and
        ' reconnects, so later tests find the LG line.
        Exec("UPDATE baselist SET bl_code = 'KT' WHERE bl_gubun = '통화매니저통신사'")
        ' Deleting before inserting leaves exactly one KT row for this machine: user ktuser, an
        ' empty password in bl_etc1 and the line number 0311112222 in bl_etc2.
        Exec($"DELETE FROM baselist WHERE bl_gubun = '통화매니저' AND bl_code = '{Environment.MachineName}'")
        Exec("INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_user, bl_etc1, bl_etc2) VALUES " &
             $"('통화매니저', '{Environment.MachineName}', 'KT', 'ktuser', '', '0311112222')")
        Try
            ' A password that does not decrypt does not stop the login.
            MenuClick(frm.dBtnAPISetting, "API재연결")
            ' The password is then stored AES-encrypted and hex-encoded, and the line is
            ' reconnected with it.
            Exec("UPDATE baselist SET bl_etc1 = HEX(AES_ENCRYPT('ktpw', 'ENC_PWD_PLACEHOLDER')) WHERE bl_gubun = '통화매니저' AND bl_myung = 'KT'")
            MenuClick(frm.dBtnAPISetting, "API재연결")
            ' The last field, DB-55, is the call ID; the call row is found later by cc_etc1 =
            ' 'DB-55'.
            Send(Port("IXTEVO_KT_PORT"), "RING 01012345678 0 0311112222 DB-55")
            Pump(Function() frm.lbPNum.Text = "010-1234-5678")
            Send(Port("IXTEVO_KT_PORT"), "ANSWER DB-55")
            Pump(Function() frm.txtChart.Text = "00000001")
            Assert.True(frm.p통화중.Visible)
            ' The RECODE 200 message is expected to set cc_recording to "2" on the current call
            ' row.
            Send(Port("IXTEVO_KT_PORT"), "RECODE 200")
            Pump(Function() Scalar("SELECT cc_recording FROM crmcall WHERE cc_etc1 = 'DB-55'") = "2")
            Send(Port("IXTEVO_KT_PORT"), "HANGUP DB-55 0 15")
            Pump(Function() frm.p부재중.Visible)
            Assert.True(frm.p부재중.Visible)
            ' Expected fields: recording "2", the 15 from HANGUP in cc_etc3, cc_chk "1", and the
            ' line number from the RING message in cc_etc2.
            Assert.Equal("2|15|1|0311112222", Scalar("SELECT CONCAT(cc_recording, '|', cc_etc3, '|', cc_chk, '|', cc_etc2) FROM crmcall WHERE cc_etc1 = 'DB-55'"))
        Finally
            Exec("UPDATE baselist SET bl_code = 'LG' WHERE bl_gubun = '통화매니저통신사'")
            MenuClick(frm.dBtnAPISetting, "API재연결")
        End Try
        ' Checked after the Finally block, so the LG line must be connected again for the tests
        ' that follow.
        Assert.True(frm.LG.IsConnected)
    End Sub

End Class
