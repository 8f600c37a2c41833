' Reads dates from T264 in the database the constructor names: the distinct D000 values for a date
' list, and the largest D010 returned as yyyyMMdd text. Each method opens the connection through
' the base class, runs one query and rethrows any failure as ApplicationException with the
' original message.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports FenleTra.Common

Public Class SQLServerManager_User
    Inherits SQLServerManager_Base

    Sub New()
        dataBaseName = "ctﾕｰｻﾞｰ"
    End Sub

    Function ADO_T歩掛年月日_Fill(ByRef lst歩掛年月日 As List(Of Date)) As Boolean
        Try

            getSqlConnection()
            Using cmd As SqlClient.SqlCommand = CreateCommand()
            cmd.CommandText = " SELECT DISTINCT D000 FROM T264 " &
                " ORDER BY D000 "
            Using dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                ' Values that are not dates are skipped. A date already in the caller's list is
                ' not added again, so a list that was filled beforehand gets only new dates.
                If IsDate(dr("D000")) Then
                    If lst歩掛年月日.Contains(dr("D000")) = False Then
                        lst歩掛年月日.Add(dr("D000"))
                    End If
                End If

            End While
            dr.Close()
            End Using
            cmd.Dispose()
            End Using
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' T264 D000_歩掛年月日内のD010_県別データバージョン番号の最新を取得
    ''' </summary>
    ''' <returns></returns>
    Public Function ADO_T264_D010_最新() As String

        Try
            getSqlConnection()
            Dim cmd As SqlClient.SqlCommand = CreateCommand()

            '最新が1頁へ
            cmd.CommandText = " SELECT top 1 D010 FROM T264 " &
                    " ORDER BY D010 DESC"
            Dim dr As SqlDataReader = cmd.ExecuteReader

            ' If T264 has no rows, or the top D010 is NULL, retDate keeps the default Date and the
            ' method returns "00010101".
            Dim retDate As Date

            While dr.Read
                If IsDBNull(dr("D010")) Then
                    retDate = New Date
                Else
                    retDate = dr("D010")
                End If
                Exit While
            End While
            dr.Close()
            cmd.Dispose()

            Dim retStr As String
            ' The en-us culture uses the Gregorian calendar, so 2021/04/01 always becomes
            ' "20210401" whatever the machine's regional settings are.
            retStr = retDate.ToString("yyyyMMdd", New System.Globalization.CultureInfo("en-us"))
            Return retStr

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

End Class
