' Stand-in for the maker's in-house front-desk library (pelnodexWonmu.clsWonmu): writes bookings into the host's yeyak table on MariaDB.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexVarSetup

Namespace pelnodexWonmu
    Public Class clsWonmu

        ''' <summary>Books a registered patient (chart) for ymd.</summary>
        Public Function YeyakInsert(ws As WSRecord, wks As WKSRecord, con As MySqlConnection, chart As String, yuhyung As String, ymd As String,
                                    name As String, jumin As String, jinchal As String, yTime As String, memo As String, usr As clsVarSetup.userRecord,
                                    doctor As String, part As String, tel As String, etc1 As String, etc2 As String, sms As Boolean,
                                    etc3 As String, etc4 As String, flag1 As Boolean, flag2 As Boolean, flag3 As Boolean) As Boolean
            Return Insert(ws, wks, con, chart, name, jumin, yuhyung, jinchal, ymd, yTime, tel, memo, "0", If(usr Is Nothing, "", usr.ID))
        End Function

        ''' <summary>Books a first visit known only by phone number (hp) for ymd.</summary>
        Public Function YeyakInsertChoJin(ws As WSRecord, wks As WKSRecord, con As MySqlConnection, ymd As String, name As String, yTime As String,
                                          memo As String, hp As String, etc1 As String, etc2 As String, sms As Boolean) As Boolean
            Return Insert(ws, wks, con, "", name, "", "", "", ymd, yTime, hp, memo, "1", "")
        End Function

        Private Function Insert(ws As WSRecord, wks As WKSRecord, con As MySqlConnection, chart As String, name As String, jumin As String, yuhyung As String,
                                jinchal As String, ymd As String, yTime As String, tel As String, memo As String, chojin As String, userId As String) As Boolean
            modCommon.UseDb(con, If(ws Is Nothing, "", ws.DBDir))
            Const sql As String = "INSERT INTO yeyak (yy_ymd, yy_time, yy_chart, yy_name, yy_jumin, yy_yuhyung, yy_jinchal, yy_tel, yy_memo, yy_chojin, yy_inuser, yy_com, yy_createdt) " &
                                  "VALUES (@ymd, @time, @chart, @name, @jumin, @yuhyung, @jinchal, @tel, @memo, @chojin, @user, @com, NOW())"
            Using cmd As New MySqlCommand(sql, con)
                With cmd.Parameters
                    .AddWithValue("@ymd", If(ymd, ""))
                    .AddWithValue("@time", If(yTime, ""))
                    .AddWithValue("@chart", If(chart, ""))
                    .AddWithValue("@name", If(name, ""))
                    .AddWithValue("@jumin", If(jumin, ""))
                    .AddWithValue("@yuhyung", If(yuhyung, ""))
                    .AddWithValue("@jinchal", If(jinchal, ""))
                    .AddWithValue("@tel", If(tel, ""))
                    .AddWithValue("@memo", If(memo, ""))
                    .AddWithValue("@chojin", chojin)
                    .AddWithValue("@user", If(userId, ""))
                    .AddWithValue("@com", If(wks Is Nothing, "", wks.ComName))
                End With
                Return cmd.ExecuteNonQuery() > 0
            End Using
        End Function

    End Class
End Namespace
