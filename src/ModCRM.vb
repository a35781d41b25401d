' Starts the call manager and supplies helpers shared by its forms. Main reads a user ID from the
' first command-line argument and waits until myCon is open, with a timer retrying the connection.
' It then runs FrmCallManagement only in the first instance, which a named mutex detects. Phone
' numbers pass through TelNumericConv, Num and MakeHypen to become hyphenated text. Most lookups
' and updates run against myCon, so they depend on the connection Main waits for. A separate
' MariaDB connection is built from settings, and parameterized SQL helpers bind values as @p0, @p1
' and so on.
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.mdlComSpread
Imports System.Runtime.InteropServices
Imports MySql.Data.MySqlClient
Imports FarPoint.Win
Imports FarPoint.Win.Spread

Module ModCRM

    ''' <summary>
    ''' Login fields for a server connection; SVConnection reads ID, PW and IP from AR.
    ''' </summary>
    Public Structure Account
        Public ID As String
        Public PW As String
        Public IP As String
        Public PORT As String
        Public TIME As String
        Public MyTel As String
        Public ASC As String
    End Structure

    ''' <summary>
    ''' ANSI Win32 INI reader; IniFileRead calls it with a 100-character space-filled buffer.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal IpApplicationName As String, ByVal IpKeyName As String, ByVal IpDefault As String, ByVal IpReturnedString As String, ByVal nSize As Integer, ByVal IpFileName As String) As Integer
    Friend CUsrR As userRecord = New userRecord
    Public CRMIP, CRMPORT, CRMDATABASE As String
    Public CRMID, CRMPASSWORD As String
    Public AR As Account
    Public svCon As New MySqlConnection
    Public svConState As Boolean = False

    ''' <summary>
    ''' Retries DbConLoad2 on each tick until it succeeds; Main starts it only when the first
    ''' attempt fails.
    ''' </summary>
    Private WithEvents timerConnection As New Timer
    Public SC As String = ""

    ''' <summary>
    ''' Sets the DevExpress default font; any failure is ignored and the library default stays.
    ''' </summary>
    Private Sub SetDevExpressDefaultSetting()
        Try
            DevExpress.Utils.AppearanceObject.DefaultFont = New Font("굴림", 9)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Without a non-blank first argument, Main returns and no form is shown.
    ''' </summary>
    Public Sub Main()
        SetDevExpressDefaultSetting()
        Dim ARG() As String = Environment.GetCommandLineArgs()
        ' Index 0 holds the executable path, so UBound >= 1 means at least one real argument
        ' exists.
        If ARG IsNot Nothing AndAlso UBound(ARG) >= 1 Then
            If Trim(ARG(1) & "") <> "" Then
                Dim Arg1 As String = Trim(ARG(1) & "")
                ' The DoEvents loop below pumps messages so the timer's Tick can fire; it spins
                ' until myCon is open and never ends if the connection never opens.
                If DbConLoad2(True) = False Then timerConnection.Start()
                Do
                    Application.DoEvents()
                Loop While myCon Is Nothing OrElse myCon.State <> ConnectionState.Open

                Dim ProgramName As String = "ixteVoUnique"
                Dim bOnlyInst As Boolean
                ' bOnlyInst is True only when this process created the mutex; a second instance
                ' skips the form and exits.
                Dim hMutex As New System.Threading.Mutex(True, ProgramName, bOnlyInst)

                If bOnlyInst Then
                    With CUsrR
                        .ID = Arg1
                        .Name = userNameSeek(Arg1)
                    End With
                    Application.Run(New FrmCallManagement())
                End If
                ' Keeps the mutex reachable until the form closes, so it cannot be collected while
                ' the app runs.
                GC.KeepAlive(hMutex)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows a toast over Ctrl with the text padded by line breaks and spaces and a period
    ''' appended; Sec is passed as the toast timeout.
    ''' </summary>
    Friend Sub Popup(Text As String, Ctrl As Control, Optional Sec As Integer = 3000)
        DevComponents.DotNetBar.ToastNotification.Show(Ctrl, vbCrLf & "   " & Text & ".   " & vbCrLf, Nothing, Sec, CType(2, DevComponents.DotNetBar.eToastGlowColor), CType(4, DevComponents.DotNetBar.eToastPosition))
    End Sub

    ''' <summary>
    ''' Makes sure bin\recode exists and is empty: a new folder needs no cleanup, otherwise every
    ''' file in it and its subfolders is deleted. Files that fail to delete are skipped, and the
    ''' subfolders themselves remain.
    ''' </summary>
    Public Sub RecodeFolderCheck()
        Dim Dir As IO.DirectoryInfo = New IO.DirectoryInfo(Application.StartupPath & "\bin\recode")
        If Dir.Exists = False Then
            Dir.Create()
            Exit Sub
        End If

        Dim xlist As String() = IO.Directory.GetFiles(Dir.FullName, "*.*", IO.SearchOption.AllDirectories)
        For Each strDelFile In xlist
            Try
                System.IO.File.Delete(strDelFile)
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' The suggested name is FNameStr, the recording label, a space, today's date as yyyy-MM-dd and
    ''' ".mp3". Cancelling writes nothing, and a failed write shows the error message instead of the
    ''' success one.
    ''' </summary>
    Public Sub CreateMp3File(ByVal bytes As Byte(), FNameStr As String)
        Dim SaveFileDialog1 As New SaveFileDialog
        Dim FName As String = "녹취파일"
        With SaveFileDialog1
            .FileName = String.Format("{0}{1}{2}{3}", FNameStr, FName, Space(1), Format(Today, "yyyy-MM-dd")) & ".mp3"
            .Title = "녹취파일 다운로드"
            .Filter = "All files (*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    ' FileMode.Create overwrites a file that already has the chosen name.
                    Using fs As New System.IO.FileStream(.FileName, IO.FileMode.Create)
                        fs.Write(bytes, 0, bytes.Length)
                    End Using
                    Msg("녹취파일 저장을 완료했습니다.", MessageBoxButtons.OK, 1)
                Catch ex As Exception
                    Msg("오류가 발생하여 녹취파일 저장이 실패했습니다.", MessageBoxButtons.OK, 1)
                End Try
            End If
        End With
    End Sub

    ''' <summary>
    ''' Retries only while myCon is missing or Closed, and stops the timer once DbConLoad2 reports
    ''' success.
    ''' </summary>
    Private Sub timerConnection_Tick(sender As Object, e As EventArgs) Handles timerConnection.Tick
        If myCon Is Nothing OrElse myCon.State = ConnectionState.Closed Then
            If DbConLoad2(True) = True Then timerConnection.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Copies Myung character by character, dropping NUL characters and turning apostrophes into
    ''' backticks, so "a'b" plus trailing NULs gives "a`b". When StrSize is 0, the ByRef StrSize is
    ''' set to Len(Myung). A StrSize larger than the string makes Mid return "" and Asc then throws,
    ''' so callers pass 0 or a length within the string.
    ''' </summary>
    Function GetStr(Myung As String, Optional ByRef StrSize As Integer = 0) As String
        Dim I As Integer
        Dim strLenChk() As String

        If StrSize = 0 Then StrSize = Len(Myung)

        ReDim Preserve strLenChk(StrSize)
        Dim strRev As String = ""

        For I = 1 To StrSize
            strLenChk(I) = Mid$(Myung, I, 1)
            If Asc(strLenChk(I)) = 0 Then
                strLenChk(I) = ""
            ElseIf strLenChk(I) = "'" Then
                strLenChk(I) = "`"
            End If
            strRev = strRev & strLenChk(I)
        Next
        GetStr = strRev
    End Function
    ''' <summary>
    ''' The API writes the value plus a terminating NUL into the space-filled buffer, so values
    ''' longer than 99 characters are cut. GetStr removes the NUL and Trim removes the leftover
    ''' spaces; a missing key gives "".
    ''' </summary>
    Function IniFileRead(iniFile As String, iniSec As String, iniCode As String) As String
        Dim Temp As String = Space(100)
        Dim Def As String = ""

        GetPrivateProfileString(iniSec, iniCode, Def, Temp, 100, iniFile)

        Temp = GetStr(Temp)
        Return Trim(Temp)
    End Function

    ''' <summary>
    ''' Emits two uppercase hex digits per byte with zero padding, e.g. {10, 255} gives "0AFF".
    ''' </summary>
    Public Function Bytes_To_Hex(ByVal Input As Byte()) As String
        Dim Output As New System.Text.StringBuilder(Input.Length * 2)
        Dim TempHex As String
        For Each b As Byte In Input

            TempHex = Hex(b)

            If TempHex.Length = 1 Then
                TempHex = "0" & TempHex
            End If
            Output.Append(TempHex)

        Next
        Return Output.ToString

    End Function

    ''' <summary>
    ''' Arraysize ends up as the last index. "0AFF" (length 4) gives 4\2-1 = 1, so two bytes. "ABC"
    ''' (length 3) becomes "0ABC" with Arraysize 1, giving {&amp;H0A, &amp;HBC}. An empty string
    ''' gives index -1, an empty array. Non-hex characters make Convert.ToByte throw.
    ''' </summary>
    Public Function Hex_To_Bytes(ByVal hex As String) As Byte()
        Dim LenChk As Integer = hex.Length
        Dim Arraysize As Integer = LenChk \ 2
        If LenChk Mod 2 = 0 Then
            Arraysize = Arraysize - 1
        Else
            hex = "0" & hex
        End If
        Dim bytes(Arraysize) As Byte
        For i As Integer = 0 To Arraysize
            bytes(i) = Convert.ToByte(hex.Substring(i * 2, 2), 16)

        Next
        Return bytes
    End Function

    ''' <summary>
    ''' An 8-character value containing a hyphen, such as "1588-1234", is returned untouched.
    ''' Otherwise only digits are kept, in their original order because each is prepended while
    ''' scanning from the right: "(02) 123-4567" gives "021234567". TelNumber must not be Nothing.
    ''' </summary>
    Friend Function Num(TelNumber As String) As String
        If TelNumber.Contains("-") And TelNumber.Length = 8 Then
            Return TelNumber
        Else
            Dim strNum As String = ""
            For I As Integer = Len(TelNumber) To 1 Step -1
                If IsNumeric(Mid(TelNumber, I, 1)) Then
                    strNum = String.Format("{0}{1}", Mid(TelNumber, I, 1), strNum)
                End If
            Next
            Return strNum
        End If
    End Function

    ''' <summary>
    ''' Chooses a pattern from the leading digits, then formats with Format(Val(...)). Val drops the
    ''' leading zero and the pattern's zero placeholders restore it. For example, "0212345678" gives
    ''' 212345678, which formats as "02-1234-5678".
    ''' </summary>
    Friend Function MakeHypen(Tel As String) As String
        If Tel = "" Then
            Return ""
        Else
            Dim strTel As String = ""
            Dim strNum As String = TelNumericConv(Tel)
            ' The prefix comes from Num(strNum), which is digits only, while the length checks use
            ' strNum, which can still hold letters.
            Select Case Left(Num(strNum), 2)
                Case "02"
                    If strNum.Length = 9 Then
                        strTel = Format(Val(Left(strNum, 9)), "00-000-0000")
                    ElseIf strNum.Length > 9 Then
                        strTel = Format(Val(Left(strNum, 10)), "00-0000-0000")
                    Else
                        strTel = strNum
                    End If
                Case "01"
                    ' 010 needs at least 11 characters, 016–019 need at least 10, and 011 accepts
                    ' 10 ("0111234567" gives "011-123-4567") or 11. Other 01x prefixes leave
                    ' strTel empty.
                    Select Case Left(strNum, 3)
                        Case "010"
                            If strNum.Length > 10 Then
                                strTel = Format(Val(Left(strNum, 11)), "000-0000-0000")
                            Else
                                strTel = strNum
                            End If
                        Case "016", "017", "018", "019"
                            If strNum.Length > 9 Then
                                strTel = Format(Val(Left(strNum, 10)), "000-000-0000")
                            Else
                                strTel = strNum
                            End If
                        Case "011"
                            If strNum.Length = 10 Then
                                strTel = Format(Val(Left(strNum, 10)), "000-000-0000")
                            ElseIf strNum.Length > 10 Then
                                strTel = Format(Val(Left(strNum, 11)), "000-0000-0000")
                            Else
                                strTel = strNum
                            End If
                    End Select
                ' Eleven characters give 3-4-4, 10 give 3-3-4 ("0311234567" gives "031-123-4567"),
                ' and shorter input is left unchanged.
                Case "03", "04", "05", "06"
                    If strNum.Length = 11 Then
                        strTel = Format(Val(Left(strNum, 11)), "000-0000-0000")
                    ElseIf strNum.Length > 9 Then
                        strTel = Format(Val(Left(strNum, 10)), "000-000-0000")
                    Else
                        strTel = strNum
                    End If
                ' Eight-digit service numbers such as "15881234" become "1588-1234"; longer input
                ' keeps only its first 8 characters.
                Case "15", "16"
                    If strNum.Length > 7 Then
                        strTel = Format(Val(Left(strNum, 8)), "0000-0000")
                    Else
                        strTel = strNum
                    End If
                Case "07"
                    If strNum.Length = 11 Then
                        strTel = Format(Val(Left(strNum, 11)), "000-0000-0000")
                    Else
                        strTel = strNum
                    End If
            End Select

            ' Prefixes matched by no case, and 01x prefixes with no branch, fall back to the
            ' cleaned number.
            If strTel = "" And strNum <> "" Then
                strTel = strNum
            End If

            ' A cleaned 7-character number returns the caller's original text, so "123-4567" comes
            ' back exactly as given.
            If strNum.Length = 7 Then
                Return Tel
            Else
                Return strTel
            End If
        End If
    End Function

    ''' <summary>
    ''' The four ranges cover every printable ASCII character except digits and letters, so "(02)
    ''' 123-4567" becomes "021234567". Letters and non-ASCII characters remain.
    ''' </summary>
    Public Function TelNumericConv(Tel As String) As String
        If Tel = "" Then
            Return ""
        Else
            Dim strTel As String = Tel.Replace(" ", "")
            For I As Integer = 33 To 47
                Dim C As Char = ChrW(I)
                strTel = strTel.Replace(C, "")
            Next
            For I As Integer = 58 To 64
                Dim C As Char = ChrW(I)
                strTel = strTel.Replace(C, "")
            Next
            For I As Integer = 91 To 96
                Dim C As Char = ChrW(I)
                strTel = strTel.Replace(C, "")
            Next
            For I As Integer = 123 To 126
                Dim C As Char = ChrW(I)
                strTel = strTel.Replace(C, "")
            Next
            Return strTel
        End If
    End Function

    ''' <summary>
    ''' A right-click outside the column header moves the active cell only when there is at most one
    ''' selection and it is empty or a single row, so a selection of several rows stays in place.
    ''' </summary>
    Public Sub SetActiveCell_RClick(Spread As FpSpread, e As CellClickEventArgs)
        If e.Button = MouseButtons.Right And Not e.ColumnHeader Then
            With Spread.ActiveSheet
                If .GetSelections.Count <= 1 Then
                    If .SelectionCount = 0 OrElse .GetSelection(0).RowCount = 1 Then
                        .SetActiveCell(e.Row, e.Column)
                    End If
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' AR must be filled before this call; the result is LoginServer's own return value.
    ''' </summary>
    Public Function SVConnection(LG As AxLGUBASEOPENAPILib.AxLGUBaseOpenApi) As Boolean
        Return LG.LoginServer(AR.ID, AR.PW, AR.IP)
    End Function

    ''' <summary>
    ''' Walks the whole control tree recursively, setting the arrow cursor on each FpSpread for
    ''' Normal and for cursor type 3. It returns an exception message on failure and a single space
    ''' otherwise.
    ''' </summary>
    Public Function SpreadSetCursor(MyForm As Control) As String
        Try
            For Each Ctrl As Control In MyForm.Controls
                If TypeOf Ctrl Is FpSpread Then
                    Dim Spr As FpSpread = CType(Ctrl, FpSpread)
                    Spr.SetCursor(CursorType.Normal, Cursors.Arrow)
                    Spr.SetCursor(CType(3, CursorType), Cursors.Arrow)
                End If
                If Ctrl.HasChildren Then
                    SpreadSetCursor(Ctrl)
                End If
            Next
        Catch ex As Exception
            SpreadSetCursor = ex.Message
        Finally
            ' The function-name variable is still Nothing unless the Catch assigned a message, so
            ' success yields " ".
            If SpreadSetCursor Is Nothing Then SpreadSetCursor = Space(1)
        End Try
    End Function

    ''' <summary>
    ''' "0" returns the all-categories label without a query. An empty Gubun with a Code looks up
    ''' the display name by code; any other input looks up the code by display name. No matching row
    ''' gives "".
    ''' </summary>
    Friend Function GubunRead(Gubun As String, Optional Code As String = "") As String
        Dim strGubun As String = ""
        If Gubun = "0" Then
            Return "전체"
        Else
            Dim SQL As String = vbCrLf & "  SELECT bl_gubun, bl_code, bl_myung FROM baselist " & vbCrLf & "  WHERE bl_gubun = '통화매니저구분' "
            If Gubun = "" And Code <> "" Then
                SQL &= String.Format(vbCrLf & "  AND bl_code = '{0}' ", MySqlHelper.EscapeString(If(Code, "")))
            Else
                SQL &= String.Format(vbCrLf & "  AND bl_myung = '{0}' ", MySqlHelper.EscapeString(If(Gubun, "")))
            End If
            Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                If Gubun = "" And Code <> "" Then
                    strGubun = Trim(dt.Rows(0)("bl_myung") & "")
                Else
                    strGubun = Trim(dt.Rows(0)("bl_code") & "")
                End If
            End If
            Return strGubun
        End If
    End Function

    ''' <summary>
    ''' cbGubun is late-bound, so any control exposing Items and SelectedIndex works. The first item
    ''' is "0 전체", followed by "name code" entries sorted by name, with blank names and codes
    ''' skipped. SelectedIndex is set only when the query returns rows.
    ''' </summary>
    Friend Sub LoadGubun(cbGubun As Object)
        Dim SQL As String = vbCrLf & "  SELECT bl_gubun, bl_code, bl_myung FROM baselist " & vbCrLf & "  WHERE bl_gubun = '통화매니저구분' " & vbCrLf & "  AND bl_code <> ''" & vbCrLf & "  AND bl_myung <> ''" & vbCrLf & "  ORDER BY bl_myung "
        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        cbGubun.items.clear()
        cbGubun.Items.Add("0 전체")
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                cbGubun.Items.Add(dr("bl_myung") & " " & dr("bl_code"))
            Next
            If cbGubun.Items.Count > 0 Then
                cbGubun.SelectedIndex = 0
            End If
        End If
        dt.Dispose()
    End Sub

    ''' <summary>
    ''' Registers KTOpenAPI.dll silently on every call through regsvr32; OCXCheck is then set and
    ''' saved only if it was still False.
    ''' </summary>
    Friend Sub AddOcx()
        Dim OcxPath As String = String.Format("{0}\KTOpenAPI.dll", Application.StartupPath)
        commandExecute("cmd.exe", "cmd /c regsvr32 /s """ & OcxPath & """", True, False)
        With New My.MySettings
            If Not .OCXCheck Then
                .OCXCheck = True
                .Save()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Opens database CPM with the KT_RECODE_* settings and returns "Y" or "N". The Finally block
    ''' runs even on failure and hands svCon the disposed connection, so callers should rely on the
    ''' return value. The parameter shadows the module's svCon.
    ''' </summary>
    Friend Function ServerConnectMariaDB(ByRef svCon As MySqlConnection) As String
        Dim ConStr As String
        Dim Con As New MySqlConnection
        Try
            ConStr = "SERVER=" & My.Settings.KT_RECODE_SERVER & ";"
            ConStr &= "PORT=" & My.Settings.KT_RECODE_PORT & ";"
            ConStr &= "UID=" & My.Settings.KT_RECODE_UID & ";"
            ConStr &= "PWD=" & My.Settings.KT_RECODE_PWD & ";"
            ConStr &= "DATABASE=CPM;"
            ConStr &= "ALLOW USER VARIABLES=TRUE;"
            Con.ConnectionString = ConStr
            Con.Open()
        Catch ex As Exception
            If Con IsNot Nothing Then Con.Dispose()
            Return "N"
        Finally
            svCon = Con
            Con = Nothing
        End Try
        Return "Y"
    End Function

    ''' <summary>
    ''' Late-bound: closes the connection only if it is Open, disposes it, then clears the caller's
    ''' variable through ByRef. Nothing just stays Nothing.
    ''' </summary>
    Friend Sub ConClose(ByRef Con As Object)
        If Con IsNot Nothing Then
            If Con.State = ConnectionState.Open Then
                Con.Close()
            End If
            Con.Dispose()
        End If
        Con = Nothing
    End Sub

    ''' <summary>
    ''' Marks the row with ca_dc = '1' instead of deleting it; an Auto of 0 does nothing.
    ''' </summary>
    Friend Sub DelCrmAdvice(Auto As Integer)
        If Auto <> 0 Then
            Dim SQL As String = String.Format(vbCrLf & "UPDATE crmadvice SET ca_dc = '1' WHERE ca_auto = {0} ", Auto)
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        End If
    End Sub

    ''' <summary>
    ''' Reads the first crmadvice row for the call. Chart and Name are written only when a row
    ''' exists; otherwise they keep their prior values and the result is False. CStr throws on
    ''' DBNull, so both columns must be non-null.
    ''' </summary>
    Friend Function ChartNameRead(CcAuto As Integer, ByRef Chart As String, ByRef Name As String) As Boolean
        Dim Result As Boolean
        Dim SQL As String = String.Format(vbCrLf & "  SELECT ca_chart, ca_name FROM crmadvice " & vbCrLf & "  WHERE ca_ccauto = {0} ", CcAuto)
        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            Chart = CStr(dt.Rows(0)("ca_chart"))
            Name = CStr(dt.Rows(0)("ca_name"))
            Result = True
        Else
            Result = False
        End If
        dt.Dispose()
        Return Result
    End Function

    ''' <summary>
    ''' Returns the trimmed wj_suname of the first matching row; "" comes back when nothing matches
    ''' or the value is DBNull, which &amp; "" turns into "".
    ''' </summary>
    Friend Function wjNameRead(Chart As String) As String
        Dim Name As String = ""
        Dim SQL As String = String.Format(vbCrLf & "SELECT wj_suname FROM wj WHERE wj_chart = '{0}' ", MySqlHelper.EscapeString(If(Chart, "")))
        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            Name = Trim(dt.Rows(0)("wj_suname") & "")
        End If
        dt.Dispose()
        Return Name
    End Function

    ''' <summary>
    ''' The download column stays visible only when baselist holds the KT-recording "사용" entry; the
    ''' recording-flag and play columns are hidden in every case.
    ''' </summary>
    Friend Sub LoadKTRecodeSet(sprPList As FpSpread)
        With sprPList.Sheets(0)
            If Not pelnodexModCommon.clsBaseList.Exists("통화매니저KT녹취", "사용") Then
                .Columns("다운로드").Visible = False
            End If
            .Columns("녹취여부").Visible = False
            .Columns("재생").Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Writes the escaped chart into cc_chart of the call row whose cc_auto matches.
    ''' </summary>
    Friend Sub crmcallNameSave(CcAuto As Integer, Chart As String)
        Dim SQL As String = String.Format(vbCrLf & "UPDATE crmcall SET cc_chart = '{0}' WHERE cc_auto = {1} ", MySqlHelper.EscapeString(If(Chart, "")), CcAuto)
        My_EXECUTE(myCon, SQL, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' The call clock: a timestamp text that CTime_TimePlus turns back into a span.
    ''' </summary>
    Friend Function Get_ComputerCallTime() As String
        ' The text has one-second resolution, so spans measured from it are whole seconds.
        Return Format(Now, "yyyy-MM-dd HH:mm:ss")
    End Function

    ''' <summary>
    ''' Stores a fresh timestamp in the caller's variable through ByRef.
    ''' </summary>
    Friend Sub Time_ComputerCallTime(ByRef sTime As String)
        sTime = Get_ComputerCallTime()
    End Sub

    ''' <summary>
    ''' The span from start to end; a missing start gives a zero span.
    ''' </summary>
    Friend Function CTime_TimePlus(sTime As String, eTime As String) As TimeSpan
        ' A blank end also gives zero. CDate parses with the current culture; for example, start
        ' 10:00:00 and end 10:01:30 give 1 minute 30 seconds, and an end before the start gives a
        ' negative span.
        If Trim(sTime & "") = "" Or Trim(eTime & "") = "" Then Return TimeSpan.Zero
        Return CDate(eTime) - CDate(sTime)
    End Function

    Friend Function cTimer(Sec As Integer) As TimeSpan
        ' Converts seconds to a span, e.g. 90 becomes 00:01:30.
        Return TimeSpan.FromSeconds(Sec)
    End Function

    Friend Function Get_HyphenDeleteNumber(TelNumber As String) As String
        ' Removes every hyphen; & "" turns Nothing into "".
        Return Replace(TelNumber & "", "-", "")
    End Function

    ''' <summary>
    ''' Runs SQL whose values are the parameters @p0, @p1, ... in order.
    ''' </summary>
    Friend Function SqlParamCommand(Con As MySqlConnection, SQL As String, ParamArray Values() As Object) As MySqlCommand
        ' The caller owns the returned command and must dispose it.
        Dim Cmd As New MySqlCommand(SQL, Con)
        ' With no values, UBound is -1 and no parameters are added, so the SQL must have no
        ' placeholders.
        For I As Integer = 0 To UBound(Values)
            Cmd.Parameters.AddWithValue("@p" & I, Values(I))
        Next
        Return Cmd
    End Function

    Friend Function SqlSelect(SQL As String, ParamArray Values() As Object) As DataTable
        Dim dt As New DataTable
        ' The data adapter opens myCon for the fill if it is closed and restores its state
        ' afterward.
        Using da As New MySqlDataAdapter(SqlParamCommand(myCon, SQL, Values))
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Returns LastInsertedId, not the affected-row count, so an INSERT yields the new
    ''' auto-increment key; myCon must already be open.
    ''' </summary>
    Friend Function SqlExecute(SQL As String, ParamArray Values() As Object) As Long
        Using Cmd As MySqlCommand = SqlParamCommand(myCon, SQL, Values)
            Cmd.ExecuteNonQuery()
            Return Cmd.LastInsertedId
        End Using
    End Function

End Module
