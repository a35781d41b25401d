' Stand-in for the maker's in-house common module (pelnodexModCommon.modCommon): the MariaDB connection, queries, message boxes, sign-in, window layout and DLL loading on WinForms/MySql.Data.
Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient
Imports pelnodexVarSetup

Namespace pelnodexModCommon

    ''' <summary>Connection facts passed around: the database name and the caption's server/database text.</summary>
    Public Class WSRecord
        Public DBDir As String = ""
        Public UserDir As String = ""
    End Class

    ''' <summary>This workstation's facts passed around (e.g. to clsWonmu).</summary>
    Public Class WKSRecord
        Public ComName As String = Environment.MachineName
    End Class

    Public Module modCommon

        ''' <summary>Name of the environment variable holding the full MySql connection string.</summary>
        Private Const ConnectionVariable As String = "IXTEVO_DB"

        Public myCon As MySqlConnection
        Public WSREC As New WSRecord
        Public WKSREC As New WKSRecord

        ''' <summary>Test seam: when set, Msg returns its answer instead of showing a box.</summary>
        Public MsgAnswer As Func(Of String, DialogResult)

        ''' <summary>Opens myCon from IXTEVO_DB. False when the variable is unset or the server refuses.</summary>
        Public Function DbConLoad2(Optional showMessage As Boolean = False) As Boolean
            If myCon IsNot Nothing AndAlso myCon.State = ConnectionState.Open Then Return True
            Dim conStr As String = Environment.GetEnvironmentVariable(ConnectionVariable)
            If String.IsNullOrWhiteSpace(conStr) Then Return False
            Try
                Dim con As New MySqlConnection(conStr)
                con.Open()
                myCon = con
                WSREC.DBDir = con.Database
                WSREC.UserDir = con.DataSource & "/" & con.Database
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Friend Sub UseDb(con As MySqlConnection, db As String)
            If con.State <> ConnectionState.Open Then con.Open()
            If Not String.IsNullOrEmpty(db) AndAlso Not String.Equals(con.Database, db, StringComparison.OrdinalIgnoreCase) Then con.ChangeDatabase(db)
        End Sub

        Public Function My_SELECT(con As MySqlConnection, sql As String, db As String) As DataTable
            UseDb(con, db)
            Dim dt As New DataTable
            Using da As New MySqlDataAdapter(sql, con)
                da.Fill(dt)
            End Using
            Return dt
        End Function

        Public Function My_EXECUTE(con As MySqlConnection, sql As String, db As String) As Integer
            UseDb(con, db)
            Using cmd As New MySqlCommand(sql, con)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>Shows a message box; icon 1 = information, 2 = warning, 3 = error, 4 = question.</summary>
        Public Function Msg(text As String, Optional buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional icon As Integer = 1, Optional caption As String = "") As DialogResult
            If MsgAnswer IsNot Nothing Then Return MsgAnswer(text)
            Dim ico As MessageBoxIcon = MessageBoxIcon.Information
            Select Case icon
                Case 2 : ico = MessageBoxIcon.Warning
                Case 3 : ico = MessageBoxIcon.Error
                Case 4 : ico = MessageBoxIcon.Question
            End Select
            Return MessageBox.Show(text, caption, buttons, ico)
        End Function

        ''' <summary>The user's name from the host's user table (users.user_name); "" when unknown.</summary>
        Public Function userNameSeek(id As String) As String
            If myCon Is Nothing Then Return ""
            UseDb(myCon, WSREC.DBDir)
            Using cmd As New MySqlCommand("SELECT user_name FROM users WHERE user_id = @id", myCon)
                cmd.Parameters.AddWithValue("@id", If(id, ""))
                Dim r = cmd.ExecuteScalar()
                Return If(r Is Nothing OrElse IsDBNull(r), "", r.ToString().Trim())
            End Using
        End Function

        ''' <summary>Starts a process; a missing program (e.g. cmd.exe on Linux) is ignored.</summary>
        Public Sub commandExecute(file As String, args As String, Optional hidden As Boolean = False, Optional waitExit As Boolean = False)
            Try
                Dim psi As New ProcessStartInfo(file, args)
                If hidden Then
                    psi.UseShellExecute = False
                    psi.CreateNoWindow = True
                End If
                Dim p As Process = Process.Start(psi)
                If waitExit AndAlso p IsNot Nothing Then p.WaitForExit()
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>Runs the CREATE TABLE IF NOT EXISTS statement of tableName from crm_schema.sql in the program folder.</summary>
        Public Sub TableCreate(con As MySqlConnection, server As String, db As String, tableName As String)
            Dim path As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "crm_schema.sql")
            Dim pattern As String = "^\s*CREATE\s+TABLE\s+IF\s+NOT\s+EXISTS\s+`?" & Regex.Escape(tableName) & "`?\s*\("
            For Each stmt As String In File.ReadAllText(path).Split(";"c)
                If Regex.IsMatch(stmt, pattern, RegexOptions.IgnoreCase Or RegexOptions.Multiline) Then
                    My_EXECUTE(con, stmt, db)
                    Exit Sub
                End If
            Next
            Throw New InvalidOperationException("crm_schema.sql has no table " & tableName)
        End Sub

        ''' <summary>The stand-in host stores the column plainly, so this only names it.</summary>
        Public Function Decryptsql(column As String, aliasName As String) As String
            Return column & " AS " & aliasName
        End Function

        Public Function DecryptValue(value As String, enctype As String) As String
            Return value
        End Function

        Private Function LayoutFile(key As String) As String
            Dim dir As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "InHouseLayout")
            Return IO.Path.Combine(dir, key & ".txt")
        End Function

        Public Sub LoadLayout(frm As Form, key As String)
            Dim f As String = LayoutFile(key)
            If Not File.Exists(f) Then Exit Sub
            Dim v() As String = File.ReadAllText(f).Split(","c)
            If v.Length < 4 Then Exit Sub
            frm.StartPosition = FormStartPosition.Manual
            frm.Location = New Point(CInt(v(0)), CInt(v(1)))
            frm.Size = New Size(CInt(v(2)), CInt(v(3)))
        End Sub

        Public Sub SaveLayout(frm As Form, key As String)
            Dim f As String = LayoutFile(key)
            Directory.CreateDirectory(IO.Path.GetDirectoryName(f))
            File.WriteAllText(f, String.Join(",", frm.Left, frm.Top, frm.Width, frm.Height))
        End Sub

        Public Sub ClearLayout(frm As Form, key As String)
            Dim f As String = LayoutFile(key)
            If File.Exists(f) Then File.Delete(f)
        End Sub

        ''' <summary>Sign-in stand-in: asks for a user ID and accepts one the users table holds.</summary>
        Public Function LogIn(program As String, ByRef usr As clsVarSetup.userRecord, mode As Integer, id As String, pw As String, auto As Boolean) As Boolean
            Using dlg As New Form, lbl As New Label, txt As New TextBox, ok As New Button, cancel As New Button
                dlg.Name = "LogInDialog"
                dlg.Text = program & " 로그인"
                dlg.FormBorderStyle = FormBorderStyle.FixedDialog
                dlg.StartPosition = FormStartPosition.CenterScreen
                dlg.MinimizeBox = False : dlg.MaximizeBox = False
                dlg.ClientSize = New Size(260, 90)
                lbl.Text = "사용자 ID" : lbl.SetBounds(10, 14, 70, 20)
                txt.Name = "txtUserId" : txt.Text = If(id, "") : txt.SetBounds(85, 10, 160, 22)
                ok.Text = "확인" : ok.DialogResult = DialogResult.OK : ok.SetBounds(85, 50, 75, 26)
                cancel.Text = "취소" : cancel.DialogResult = DialogResult.Cancel : cancel.SetBounds(170, 50, 75, 26)
                dlg.Controls.AddRange(New Control() {lbl, txt, ok, cancel})
                dlg.AcceptButton = ok : dlg.CancelButton = cancel
                If dlg.ShowDialog() <> DialogResult.OK Then Return False
                Dim userId As String = txt.Text.Trim()
                If userId = "" Then Return False
                Dim name As String = userNameSeek(userId)
                If name = "" Then Return False
                If usr Is Nothing Then usr = New clsVarSetup.userRecord
                usr.ID = userId
                usr.Name = name
                Return True
            End Using
        End Function

        ''' <summary>Loads dllName from the program folder and creates its first type named className.</summary>
        Public Function DllReflection(dllName As String, className As String) As Object
            Dim asm As Assembly = Assembly.LoadFrom(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, dllName))
            Dim t As Type = asm.GetTypes().FirstOrDefault(Function(x) x.Name = className)
            If t Is Nothing Then Return Nothing
            Return Activator.CreateInstance(t)
        End Function

    End Module

    ''' <summary>Lookups in the host's baselist table.</summary>
    Public Class clsBaseList
        Public Shared Function Exists(gubun As String, code As String) As Boolean
            modCommon.UseDb(modCommon.myCon, modCommon.WSREC.DBDir)
            Using cmd As New MySqlCommand("SELECT COUNT(*) FROM baselist WHERE bl_gubun = @g AND bl_code = @c", modCommon.myCon)
                cmd.Parameters.AddWithValue("@g", If(gubun, ""))
                cmd.Parameters.AddWithValue("@c", If(code, ""))
                Return Convert.ToInt64(cmd.ExecuteScalar()) > 0
            End Using
        End Function
    End Class

End Namespace
