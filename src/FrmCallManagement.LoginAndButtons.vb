' Runs the call manager window. The constructor starts a loopback socket server and sets the
' caption, and Load creates tables, places the form, logs in to whichever telephony API the
' settings name, and sets default date ranges. The login step sets TongsinStr, and that value then
' decides which buttons are hidden and which API places outgoing calls. Socket messages from
' another instance can take this window over for a different user. Closing normally only hides the
' form unless _isShutdownCalled is set, and the buttons save, clear, book reservations and dial.
Imports System.Data.SqlClient
Imports pelnodexVarSetup.clsVarSetup
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModCommon.clsBaseList
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.ModDialogResult
Imports ConvenientLib
Imports ConvenientLib.MessageSocket
Imports ConvenientLib.Networks
Imports pelnodexWonmu.clsWonmu
Imports pelnodexModCommon

Partial Public Class FrmCallManagement
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Standard Windows message identifiers for the session-ending query and the session-end
    ''' notification.
    ''' </summary>
    Private Shared WM_QUERYENDSESSION As Integer = &H11
    Private Shared WM_ENDSESSION As Integer = &H16

    ''' <summary>
    ''' Retries the database connection every ten seconds and stops itself once a connection
    ''' succeeds.
    ''' </summary>
    Private WithEvents timerConnection As New Timer With {.Interval = 10000}

    ''' <summary>
    ''' Set only at the end of Load, so the dial button does nothing while the form is still
    ''' initialising.
    ''' </summary>
    Private FormLoadChk As Boolean = False
    Private TempCheck As Boolean = False
    Private NewTel As Boolean = False
    Private TtAuto As Double = 0
    Private PCAuto As Double = 0

    ''' <summary>
    ''' Holds the credentials and own phone number read in KTLogin; MyTelNum is later the caller
    ''' side of SendCTC.
    ''' </summary>
    Private KTRecord As KTAPIRecord = New KTAPIRecord

    Private svAuto As Integer = 0

    Private CodeChk As Boolean = False
    Private NameChk As Boolean = False
    Private _loopIndex As Integer = 1

    ''' <summary>
    ''' The socket server starts before InitializeComponent, so this instance listens before any
    ''' control exists; the layout is loaded under a fixed key before the caption is built.
    ''' </summary>
    Public Sub New()
        StartSocketServer()

        InitializeComponent()

        modCommon.LoadLayout(Me, "통화매니저")
        MainFormCaption()

        SpreadSetCursor(Me)
    End Sub

    ''' <summary>
    ''' Does nothing while the connection is open. When it is missing or closed, svConState is
    ''' cleared and a reconnect is tried, and the timer stops only when ServerConnectMariaDB returns
    ''' "Y".
    ''' </summary>
    Private Sub timerConnection_Tick(sender As Object, e As EventArgs) Handles timerConnection.Tick
        If svCon Is Nothing OrElse svCon.State = ConnectionState.Closed Then
            svConState = False

            If ServerConnectMariaDB(svCon) = "Y" Then
                svConState = True
                timerConnection.Stop()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Silently registers each COM component found in the startup folder through regsvr32; a
    ''' missing file is skipped.
    ''' </summary>
    Private Sub RegistRun()
        Dim KTDllPath = $"{Application.StartupPath}\KTOpenAPI.dll"
        If IO.File.Exists(KTDllPath) Then commandExecute("cmd.exe", "cmd /c regsvr32 /s """ & KTDllPath & """")

        Dim KTOCXPath = $"{Application.StartupPath}\KTPMemberTree.ocx"
        If IO.File.Exists(KTOCXPath) Then commandExecute("cmd.exe", "cmd /c regsvr32 /s """ & KTOCXPath & """")

        Dim LGOCXPath = $"{Application.StartupPath}\LGUBaseOpenApi.ocx"
        If IO.File.Exists(LGOCXPath) Then commandExecute("cmd.exe", "cmd /c regsvr32 /s """ & LGOCXPath & """")
    End Sub

    ''' <summary>
    ''' Listens on the loopback address, port 40281; incoming text is routed to ReceiveMessage.
    ''' </summary>
    Private Sub StartSocketServer()
        _server = New SocketServer("127.0.0.1", 40281)
        _server.Start()

        _server.ReceiveMessage = AddressOf ReceiveMessage
    End Sub

    ''' <summary>
    ''' Order matters here: tables exist before any query runs, and APILogin runs before
    ''' APIButtonVisible because the visibility choice reads TongsinStr, which the login sets.
    ''' </summary>
    Private Sub FrmCallManagement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CreateTables()
        FormLocationLoad()

        LoadGubun(cmbGubun)

        APILogin()
        APIButtonVisible()

        ' The first two history ranges default to the last three months, for example the 15th
        ' three months back through today's 15th; the third range covers today only.
        dtpSymd1.Value = DateTime.Now.AddMonths(-3)
        dtpEYmd1.Value = DateTime.Now

        dtpSymd2.Value = DateTime.Now.AddMonths(-3)
        dtpEYmd2.Value = DateTime.Now

        dtpPSYmd1.Value = DateTime.Now
        dtpPEYmd1.Value = DateTime.Now

        LoadKTRecodeSet(sprPList)

        ListPHLoad()

        FormLoadChk = True
    End Sub

    ''' <summary>
    ''' A request from a different user asks the current user to yield. On Yes, acceptance is
    ''' broadcast, the form is hidden and Opening is set so the next FormClosing skips its own hide
    ''' step. A request carrying the same user ID just shows this window again.
    ''' </summary>
    Private Sub ReceiveMessage(message As String)
        Dim recvMessage = CallManagerMessage.Parse(message)
        If recvMessage.Type = CallManagerMessageType.요청 Then
            If recvMessage.UserId <> CUsrR.ID Then
                Invoke(Sub() ' 스레드에서 UI 접근하므로 꼭 Invoke를 통해서 접근
                           Dim sele = MessageBox.Show($"{userNameSeek(recvMessage.UserId)}님이 로그인하려 합니다. 동의하시겠습니까?
동의를 누르시면 {CUsrR.Name} 계정은 로그아웃 처리 됩니다",
                                                   $"{CUsrR.Name} 계정으로 로그인 된 창이 발견되었습니다", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                           If (sele = DialogResult.Yes) Then
                               ' The acceptance message names the requesting user, so the instance
                               ' that asked can tell the reply is meant for it.
                               _server.SendAll(CallManagerMessage.Create(CallManagerMessageType.수락, recvMessage.UserId).ToString)

                               Invoke(Sub()
                                          Me.Visible = False
                                          Me.Opening = True
                                          Dim activeForm = Form.ActiveForm
                                          ' When the owner is the active form, every other form it
                                          ' owns is closed, leaving this one hidden rather than
                                          ' closed.
                                          If activeForm IsNot Nothing AndAlso activeForm Is Me.Owner Then
                                              '현재 부모 창일 경우
                                              For Each ChildForm In Owner.OwnedForms
                                                  If ChildForm IsNot Me Then ChildForm.Close()
                                              Next
                                          End If
                                          Owner?.Activate()
                                      End Sub)
                           End If
                       End Sub)
            Else
                Invoke(Sub()
                           Me.Visible = True
                       End Sub)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the LGLogin path changes anything: it relabels the API settings button and hides four
    ''' bar items that path does not use.
    ''' </summary>
    Private Sub APIButtonVisible()
        Select Case TongsinStr
            Case "KT"
            Case "LG"
                dBtnAPISetting.Text = "U+API"
                bBtn회선청약.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                bBtn환경설정.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                bBtn비밀번호찾기.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                bBtn도움말.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End Select
    End Sub

    ''' <summary>
    ''' The user part appears only when CUsrR.ID is non-blank. The rest shows the server directory,
    ''' machine name and local IP, and the popup is raised on every construction.
    ''' </summary>
    Private Sub MainFormCaption()
        Dim localIpAddress = NetworkUtils.GetLocalIpAddress().ToString()

        Dim USRNAME = ""
        If Trim(CUsrR.ID) <> "" Then USRNAME = "【 사용자 : " + userNameSeek(CUsrR.ID) + "(" + CUsrR.ID + ") 】"

        Me.Text = USRNAME + "【 서버-" + WSREC.UserDir + " 컴퓨터이름-" + My.Computer.Name + "(" + localIpAddress + ") 】"

        Popup(CUsrR.Name + " 계정으로 재로그인되었습니다", Me)
    End Sub

    ''' <summary>
    ''' Docks the form to the right edge, centred vertically; for a 1920x1040 working area and a
    ''' 400x600 form, X = 1520 and Y = 220.
    ''' </summary>
    Private Sub FormLocationLoad()
        Dim LocationX = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
        Dim LocationY = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
        Me.Location = New System.Drawing.Point(LocationX, LocationY)
    End Sub

    ''' <summary>
    ''' The KTLogin branch wins if both settings exist. If neither exists, TongsinStr and TonghwaStr
    ''' stay as they were and no login is attempted.
    ''' </summary>
    Private Sub APILogin()
        If Exists("통화매니저통신사", "KT") Then
            TongsinStr = "KT"
            TonghwaStr = "통화매니저"
            KTLogin()
        ElseIf Exists("통화매니저통신사", "LG") Then
            TongsinStr = "LG"
            TonghwaStr = "통화매니저_LG"
            LGLogin()
        End If
    End Sub

    ''' <summary>
    ''' Reads the settings row for this computer under TonghwaStr, with the password decrypted
    ''' inside the query. If a row exists, the code logs in and shows a popup for each listed result
    ''' code; an unlisted code shows nothing. If no row exists, the user is offered the settings
    ''' screen.
    ''' </summary>
    Private Sub KTLogin()
        With KTRecord

            Dim sSql As String
            sSql = $"
SELECT bl_gubun, bl_code, bl_myung, bl_user, CAST(AES_DECRYPT(UNHEX(bl_etc1), '{My.Settings.ENC_PWD}') AS CHAR) bl_etc1, bl_etc2, bl_etc3, bl_etc4, bl_etc5 FROM baselist 
WHERE bl_gubun = '{TonghwaStr}' 
AND bl_myung = 'KT'
AND bl_code = '{My.Computer.Name}' "

            Dim dt As DataTable = My_SELECT(myCon, sSql, WSREC.DBDir)

            If dt.Rows.Count > 0 Then

                Dim row As DataRow = dt.Rows(0)

                .ServerGubun = "1"
                .AuthKey = My.Settings.KT_AUTH_KEY
                ' Appending "" turns a DBNull column into an empty string instead of throwing.
                .ID = row("bl_user") & ""
                .Pw = row("bl_etc1") & ""
                .MyTelNum = row("bl_etc2") & ""

                Dim rtn As Integer = KT.Login(.ServerGubun, .AuthKey, .ID, .Pw)

                Select Case rtn
                    Case 200 : Popup("KT API서버 로그인에 성공하였습니다", Me)
                    Case 301 : Popup($"{rtn} 다른 위치에서 로그인되어 있습니다. 로그인에 실패하였습니다", Me)
                    Case 401 : Popup($"{rtn} 미등록 아이디로 로그인", Me)
                    Case 402 : Popup($"{rtn} 비밀번호 오류 횟수 초과(5회 제한)", Me)
                    Case 403 : Popup($"{rtn} 임시비밀번호 로그인, 비밀번호 변경 창 표시", Me)
                    Case 404 : Popup($"{rtn} 임시비밀번호 설정", Me)
                    Case 405 : Popup($"{rtn} 비밀번호 오류", Me)
                    Case 407 : Popup($"{rtn} 접속 IP 오류", Me)
                    Case 408 : Popup($"{rtn} 미등록 PC입니다", Me)
                    Case 409 : Popup($"{rtn} 비밀번호 유효성 오류, 비밀번호 변경 창 표시", Me)
                    Case 410 : Popup($"{rtn} 비밀번호 기간만료(비밀번호 변경창 표시)", Me)
                    Case 411 : Popup($"{rtn} 비밀번호 기간만료(비밀번호 변경창 표시하지 않음, PasswdChange 함수로 변경 필요)", Me)
                    Case 413 : Popup($"{rtn} 임시비밀번호 로그인후 비밀번호 변경", Me)
                    Case 419 : Popup($"{rtn} 비밀번호 유효성 오류로 인해 비밀번호 변경", Me)
                    Case 420 : Popup($"{rtn} 비밀번호 기간만료(사용자가 신규 비밀번호 변경)", Me)
                    Case 500 : Popup($"{rtn} 기타(HTTPS/HTTP 요청 실패)", Me)

                    Case 1000 : Popup($"{rtn} 이미 로그인 중입니다", Me)
                    Case 1001 : Popup($"{rtn} 서버 타입 에러가 발생했습니다", Me)
                    Case 1502 : Popup($"{rtn} 협정 만료일이 지났습니다", Me)
                    Case 1503 : Popup($"{rtn} 인증키 유효기간이 지났습니다", Me)
                    Case 1504 : Popup($"{rtn} 인증키가 비활성화되었습니다", Me)
                    Case 1505 : Popup($"{rtn} 인증키 타입이 틀렸습니다", Me)
                    Case 1506 : Popup($"{rtn} 개발 서버이나 상용 인증키로 접근하였습니다", Me)
                    Case 1507 : Popup($"{rtn} 상용 서버이나 개발 인증키로 접근하였습니다", Me)

                    Case 1700 : Popup($"{rtn} API 환경 정보를 얻지 못했습니다(실행되는 경로를 읽지 못했습니다)", Me)
                    Case 1701 : Popup($"{rtn} KTA_API.dat / KTD_API.dat등의 data 파일 초기화 에러", Me)
                    Case 1702 : Popup($"{rtn} PC 메모리부족하여 API 생성 에러 발생하였습니다", Me)
                    Case 1600, 1601 : Popup($"{rtn} KT API서버 네트워크 오류가 발생하였습니다. 서버 로그인에 실패하였습니다", Me)

                End Select

            Else

                If Msg("전화설정이 지정되어 있지 않습니다. 설정을 지정하시겠습니까?", MessageBoxButtons.YesNo) = vbYes Then
                    SettingLoad()
                End If

            End If

            dt.Dispose()

        End With
    End Sub

    ''' <summary>
    ''' Reads the same kind of settings row. When bl_user is non-blank, its first four characters
    ''' become PORT and the rest becomes ID, so "1234567" gives PORT "1234" and ID "567". If no row
    ''' exists, the method ends without any message.
    ''' </summary>
    Private Sub LGLogin()
        Dim sSql As String
        sSql = $"
SELECT bl_gubun, bl_code, bl_myung, bl_user, CAST(AES_DECRYPT(UNHEX(bl_etc1), '{My.Settings.ENC_PWD}') AS CHAR) bl_etc1, bl_etc2, bl_etc3, bl_etc4, bl_etc5 FROM baselist 
WHERE bl_gubun = '{TonghwaStr}' 
AND bl_myung = 'LG'
AND bl_code = '{My.Computer.Name}' "

        Dim dt As DataTable = My_SELECT(myCon, sSql, WSREC.DBDir)
        With AR

            If dt.Rows.Count > 0 Then
                Dim row As DataRow = dt.Rows(0)
                If Trim(row("bl_user") & "") <> "" Then
                    .PORT = Strings.Left(Trim(row("bl_user") & ""), 4)
                    .ID = Mid(Trim(row("bl_user") & ""), 5)
                    txtNaesun.Text = .ID
                End If
                .PW = Trim(row("bl_etc1") & "")
                .MyTel = Trim(row("bl_etc2") & "")
                .IP = Trim(row("bl_etc5") & "")

                SVConnection(LG)
                ' The handler is attached only while callManager is Nothing, so logging in again
                ' does not subscribe SendEvent twice.
                If callManager Is Nothing Then
                    callManager = lgCallManager
                    AddHandler callManager.SendEvent, AddressOf CallManager_SendEvent
                End If
                callManager.Connection(.ID, .PW, .IP)

                ' The connection state is read right after Connection returns, and a popup reports
                ' the result.
                If LG.IsConnected = False Then
                    Popup("U+ API서버 연결에 실패했습니다. 설정을 확인해주세요", Me)
                Else
                    Popup("U+ API서버 로그인에 성공하였습니다", Me)
                End If
            End If

        End With
        dt.Dispose()
    End Sub

    ''' <summary>
    ''' Unless the shutdown flag is set, closing is cancelled and the form is hidden instead.
    ''' Opening acts as a one-shot skip of that hide, and it is reset on every pass.
    ''' </summary>
    Private Sub FrmCallManagement_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If _isShutdownCalled = False Then
            e.Cancel = True
            If Not Opening Then
                Me.Visible = False
            End If

            Opening = False
        End If
    End Sub

    Private Sub FrmCallManagement_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Any error while closing the database connection is swallowed, so closing the form
            ' never fails on it.
            ConClose(svCon)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmCallManagement_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Publishes the process main window handle once the form is first shown.
        SettingsIntPtr.CallManagementWindowHandle = Process.GetCurrentProcess.MainWindowHandle
        lbSub.Focus()
    End Sub

    Private Sub CreateTables()
        TableCreate(myCon, "", WSREC.DBDir, "crmtel")
        TableCreate(myCon, "", WSREC.DBDir, "crmcall")
        TableCreate(myCon, "", WSREC.DBDir, "crmadvice")
    End Sub

    ''' <summary>
    ''' Retries the server connection on each tick while the LG object reports it is disconnected.
    ''' </summary>
    Private Sub tmr_Tick(sender As Object, e As EventArgs) Handles tmr.Tick
        If LG.IsConnected = False Then
            SVConnection(LG)
        End If
    End Sub

    ''' <summary>
    ''' Resets the entry fields and panels to the waiting-for-call state. Passing NumClear = False
    ''' keeps the phone number, and the phone list is reloaded at the end.
    ''' </summary>
    Private Sub Clear(Optional NumClear As Boolean = True)
        CcAuto = 0
        txtCcauto.Text = ""

        txtChart.Tag = ""
        txtChart.Text = ""
        txtName.Text = ""

        txtName.Tag = ""
        If NumClear Then
            txtNumber.Tag = ""
            txtNumber.Text = ""
        End If

        txtMemo.Text = ""
        txtMemo.Tag = Nothing
        txtBirth.Text = ""
        txtBirth.Tag = ""
        lbChart.Tag = ""
        lbBohoja.Tag = ""
        p수신대기.Visible = True
        p부재중.Visible = False
        pBox.Visible = False
        ' The guard avoids setting SelectedIndex on an empty combo, which would throw.
        If cmbGubun.Items.Count > 0 Then cmbGubun.SelectedIndex = 0
        txtwjChamgo.Text = ""
        txtwjMemo.Text = ""
        txtTelBigo.Text = ""
        TempCheck = False
        lbBlack.Visible = False
        lbBohoja.Visible = False

        lbBohoja.Text = "보호자입니다."

        rb문의1.Checked = True

        hisCtrl1.Clear()
        hisCtrl2.Clear()

        ListPHLoad()

        xTabHis.SelectedTabPageIndex = 0
        xTabTemp.Appearance.Header.BackColor = Color.Transparent
    End Sub

    Private Sub btn환자정보_Click(sender As Object, e As EventArgs) Handles sBtnWj.Click
        Dim Chart As String = Trim(txtChart.Text & "")

        If Chart <> "" Then
            ' The chart number is broadcast as plain text to every socket client, not wrapped in a
            ' CallManagerMessage.
            _server.SendAll(Chart)
        End If

    End Sub

    ''' <summary>
    ''' A blank chart means an unregistered patient, so a first-visit reservation is made from the
    ''' phone number instead.
    ''' </summary>
    Private Sub btn예약_Click(sender As Object, e As EventArgs) Handles sBtnReserve.Click
        If Trim(txtChart.Text & "") = "" Then
            ChojinYeYakInsert()
        Else
            YeYakInsert()
        End If

    End Sub

    ''' <summary>
    ''' Needs an eight-digit numeric chart; any other value returns silently. The patient must match
    ''' both chart and name, and the reservation is booked for today as yyyyMMdd. If no row matches,
    ''' nothing happens.
    ''' </summary>
    Private Sub YeYakInsert()
        Dim chart As String = Trim(txtChart.Text & "")
        Dim name As String = Trim(txtName.Text & "")


        If chart <> "" Then

            If chart.Length <> 8 Then Exit Sub
            If Not IsNumeric(chart) Then Exit Sub

            Dim sSql As String
            sSql = $"
    SELECT wj_chart, wj_suname, {Decryptsql("wj_jumin", "wjjumin")}, wj_enctype, wj_jinchal, bh_yuhyung FROM wj, bh
    WHERE bh_wjauto = wj_auto 
    AND wj_chart = '{chart}'
    AND wj_suname = '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(name)}' "
            Dim dt As DataTable = My_SELECT(myCon, sSql, WSREC.DBDir)

            If dt.Rows.Count > 0 Then

                With dt.Rows(0)

                    Dim Syymmdd As String = DateTime.Now.ToString("yyyyMMdd")
                    Dim jinchal As String = Trim(.Item("wj_jinchal") & "")
                    Dim yuhyung As String = Trim(.Item("bh_yuhyung") & "")
                    ' The stored registration number is decrypted with the row's own encryption
                    ' type before it is passed on.
                    Dim wjjumin As String = DecryptValue(Trim(.Item("wjjumin") & ""), Trim(.Item("wj_enctype") & ""))

                    Call New pelnodexWonmu.clsWonmu().YeyakInsert(WSREC, WKSREC, myCon, chart, yuhyung, Syymmdd, name, wjjumin, jinchal, "", "", New userRecord, "", "", "", "", "", False, "", "", False, False, False)

                End With

            End If

            dt.Dispose()
            dt = Nothing

        End If


    End Sub

    Private Sub ChojinYeYakInsert()
        Dim Syymmdd As String = DateTime.Now.ToString("yyyyMMdd")

        Dim tWon As New pelnodexWonmu.clsWonmu

        Dim hp As String = Trim(txtNumber.Text & "")

        Call tWon.YeyakInsertChoJin(WSREC, WKSREC, myCon, Syymmdd, "", "", "", hp, "", "", False)

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles sBtnSave.Click
        ' The form is cleared only when Save reports success, so entered data survives a failed
        ' save.
        If Save() Then Clear()
    End Sub

    ''' <summary>
    ''' Besides Clear, this also blanks the caller labels and shows only the waiting panel.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles sBtnCancel.Click
        Clear()

        lbPNum.Text = ""
        lbPCS.Text = ""

        p부재중.Visible = False
        p통화중.Visible = False
        p수신대기.Visible = True
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles sBtnExit.Click
        tmr.Stop()

        ' Close goes through FormClosing, so unless shutdown has been flagged the form is only
        ' hidden.
        Me.Close()
    End Sub

    Private Sub sbtn전화걸기_Click(sender As Object, e As EventArgs) Handles sbtn전화걸기.Click
        If FormLoadChk = False Then Exit Sub

        ' The typed number takes priority, and the incoming caller label is the fallback. The
        ' value passed to the API comes from Num, while the raw text is shown in the prompt.
        If Trim(txtNumber.Text & "") = "" And lbPNum.Text = "" Then
            Msg("전화번호를 입력하세요.")

            txtNumber.Focus()

        Else
            Dim phone As String = ""
            Dim tel As String = ""

            If txtNumber.Text <> "" Then
                phone = Num(txtNumber.Text)
                tel = txtNumber.Text
            ElseIf lbPNum.Text <> "" Then
                phone = Num(lbPNum.Text)
                tel = lbPNum.Text
            Else
                Msg("전화번호를 확인하세요.")

                Exit Sub
            End If

            ' Any answer other than No proceeds. The call goes through whichever API TongsinStr
            ' selects; with neither set, only the panels change.
            If Msg("해당 " + tel + " 번호로 전화를 거시겠습니까?", MessageBoxButtons.YesNo) <> vbNo Then
                p통화중.Visible = True
                p부재중.Visible = False

                If TongsinStr = "LG" Then
                    LG.Click2Call(phone, "", "")
                ElseIf TongsinStr = "KT" Then
                    KT.SendCTC(KTRecord.MyTelNum, phone)
                End If
            End If
        End If

    End Sub

    Private Sub sbtn전화번호관리_Click(sender As Object, e As EventArgs) Handles sbtn전화번호관리.Click
        ' Opened modeless, so several management windows can be open at once.
        Dim frm As New FrmTelManage

        frm.StartPosition = FormStartPosition.CenterParent
        frm.Show()
    End Sub

    Private Sub sbtn통화내용내역_Click(sender As Object, e As EventArgs) Handles sbtn통화내용내역.Click
        ' The list form receives this form and the current TongsinStr before it is shown.
        Dim frm As New FrmCallList(Me)

        frm.StartPosition = FormStartPosition.CenterParent
        frm.TongsinStr = TongsinStr

        frm.Show()
    End Sub

End Class
