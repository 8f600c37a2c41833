' Opens a portal page in the default browser for the current license, building its query string
' from the shared protection object kept in Application.Current.Properties. ShowMypage derives a
' product code, a version tag and a license-type code from that object. It passes the protection
' code through CheckDigit, which appends two check digits, and then starts the URL. Failures in
' either method are written to both the event log and the file log.
Imports System.Windows

Public Class ViewModel_MyPage

    Private myEventlog As FenleTra.Common.SkLog.SKEventLog
    Private myFilelog As FenleTra.Common.SkLog.SKFileLog
    Dim Gloval_Protect As SkProtection.SkProtection.SkProtection_GI

    ''' <summary>
    ''' Takes the loggers and the protection object set up elsewhere under the keys "eventlog",
    ''' "filelog" and "protect"; TryCast leaves a field Nothing when its key is missing or holds
    ''' another type.
    ''' </summary>
    Sub New()
        myEventlog = TryCast(Application.Current.Properties("eventlog"), FenleTra.Common.SkLog.SKEventLog)
        myFilelog = TryCast(Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)
        Gloval_Protect = TryCast(Application.Current.Properties("protect"), SkProtection.SkProtection.SkProtection_GI)

    End Sub
    ''' <summary>
    ''' intMode and h go into the query string unchanged as the a and h parameters.
    ''' </summary>
    Public Function ShowMypage(intMode As Integer, h As String)

        Try

            ' Choose is 1-based, hence ProKubu + 1: ProKubu 0 takes the first entry and 19 the
            ' last, while any value outside 0 to 19 gives Nothing, which concatenates as an empty
            ' b parameter.
            Dim pro As Object = Choose(Gloval_Protect.ProKubu + 1, "ct", "dq", "dr", "eh", "dq-1", "dq?", "f9", "f9-1", "f9-2", "eh", "gr", "ct", "ct", "ct", "hr", "eh", "ct", "ct", "eh", "ct")
            Dim ver As String
            Dim Tkbn As Integer = 0
            ' Kubu 13, 14 and 16 map to "8_", 17 and 19 map to "10_", and every other value maps
            ' to "7_".
            Select Case Gloval_Protect.ProKubu
                Case 3
                    ver = "7_"
                Case 9
                    ver = "7_"
                Case 15
                    ver = "7_"
                Case 18
                    ver = "7_"
                Case 13
                    ver = "8_"
                Case 14
                    ver = "8_"
                Case 16
                    ver = "8_"
                Case 17
                    ver = "10_"
                Case 19
                    ver = "10_"
                Case Else
                    ver = "7_"
            End Select

            ' Tkbn stays 0, so ver always ends in "0"; for example, ProKubu 17 gives "10_0".
            ver = ver & Tkbn.ToString
            Dim TY As String = ""

            ' A license type not listed here leaves TY empty.
            Select Case Gloval_Protect.Protection_Type
                Case FenleTra.License.LicenseType.PC

                    TY = "1"       'PC
                Case FenleTra.License.LicenseType.NW

                    ' For network licenses, an SP_ServerName of 3 selects the same code as USB,
                    ' and anything else selects the NW2 code.
                    Select Case Gloval_Protect.SP_ServerName
                        Case 3
                            TY = "3"
                        Case Else
                            TY = "2"
                    End Select
                Case FenleTra.License.LicenseType.USB
                    TY = "3"
                Case FenleTra.License.LicenseType.OEMNET
                    TY = "2"       'NW2
            End Select

            Dim PTC As String = CheckDigit(CStr(Gloval_Protect.Protection_Code))

            ' Process.Start with a URL hands it to the shell, which opens it in the default
            ' browser.
            Process.Start("http://www.mypage-portal.example/GD_Default_U.aspx?a=" & intMode & "&b=" & pro & "&c=" & TY & "&d=" & PTC & "&v=" & ver & "&h=" & h)


        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
        End Try
    End Function

    Private Function CheckDigit(ByVal strText As String) As String

        Try
            '-------------------------------------------------------------------------------
            '   機能：チェックデジットを付加
            '   引数：strText   : 対象文字列
            '   戻値：チェックデジットを付加した文字列
            '-------------------------------------------------------------------------------
            Dim i As Integer            '   For Next counter
            Dim intAsc As Integer
            Dim intDigit As Integer, intOdd As Integer

            intDigit = 0
            intOdd = 0

            '-------------------------------------------------------------------------------
            '   下一桁を加算する。
            '   下一桁が奇数の場合は奇数をカウントする。
            '-------------------------------------------------------------------------------
            For i = 1 To Len(strText)
                ' Each character must be a digit; a non-digit makes CInt throw, which is caught
                ' and logged below.
                intAsc = CInt(Mid(strText, i, 1))
                intDigit = intDigit + intAsc
                If intAsc Mod 2 = 1 Then intOdd = intOdd + 1
            Next i

            ' Appends the last digit of the digit sum and the last digit of the odd-digit count:
            ' "1234" sums to 10 with two odd digits, giving "123402", and an empty string gives
            ' "00".
            Return strText + Right(CStr(intDigit), 1) + Right(CStr(intOdd), 1)

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)

        End Try

    End Function
End Class
