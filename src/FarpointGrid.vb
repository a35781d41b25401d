Imports System.Runtime.CompilerServices
Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon

Public Module FarpointGrid

    ''' <summary>
    ''' Prints a sheet of the target grid; a printing failure gives a message instead of an error.
    ''' </summary>
    <Extension()>
    Public Sub SafePrint(Spr As FpSpread, Target As FpSpread, Sheet As Integer)
        Try
            Target.PrintSheet(Sheet)
        Catch ex As Exception
            Msg("출력 중 오류가 발생했습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 1)
        End Try
    End Sub

End Module
