' Converts unit-price table rows into models for the master search screen: standard T156 rows and
' user T256 rows. Most values come from the packed string in M900_M_予備1, which DalviLin.PrmGet
' reads one key at a time. The first converter builds a search-result row. Two overloads build a
' search-target detail model and pass its name through ViewModel_Kensaku to add equivalent
' keywords. On an exception, each converter writes a warning to both the event log and the file
' log and returns Nothing.
Option Strict Off
Option Explicit On
Option Infer Off

Imports FenleTra.Common.ObraNex
Imports System.Collections.Generic
Imports DalvoNor.Model

Public Class ViewModel_マスター検索_単価表
    Inherits ViewModel_マスター検索

    Public Sub New()
        ' Fixes this view model's search-target detail model name to the T156 unit-price-table
        ' detail.
        _検索対象_明細_ModelName = "T156_単価表_明細"
    End Sub

#Region "フィールド"

    ''' <summary>
    ''' 前回DBから引き出した、値を保持する
    ''' </summary>
    Private _lst前回lstT156 As List(Of Model.DataSet_Hyoujyun.T156Row)

#End Region

    ''' <summary>
    ''' A null M900_M_予備1 yields an empty model with no fields set, not Nothing. Only a caught
    ''' exception returns Nothing.
    ''' </summary>
    Friend Function DataSetRow_To_Row_Select_検索結果(ByVal row_T156 As Model.DataSet_Hyoujyun.T156Row) As Model.Row_Select_検索結果_基礎単価
        Try
            Dim _model As New Row_Select_検索結果_基礎単価
            Dim kaisou_StringData As New DalviLin

            With row_T156

                ' Every displayed field depends on the packed string, so without it nothing is
                ' mapped.
                If Not .IsM900_M_予備1Null Then
                    '階層
                    _model.階層名 = kaisou_StringData.PrmGet(.M900_M_予備1, "階層")
                    'カウントNo
                    _model.Kaisou_ID = CStr(row_T156.L001_カウントNo)

                    Dim name_str As String = ""
                    ' name_kikaku_str is never filled, so each composed name ends with a trailing
                    ' line break. For example, "A[:]B" becomes "A", CrLf, "B", CrLf.
                    Dim name_kikaku_str As String = ""
                    If Not row_T156.IsA010_単価表IDNull Then
                        _model.ID = row_T156.A010_単価表ID
                    End If
                    If Not row_T156.IsA006_区分Null Then
                        _model.Kubun = row_T156.A006_区分
                    End If
                    If Not row_T156.IsA007_標準ユーザーNull Then
                        _model.HyoujyunUser = row_T156.A007_標準ユーザー
                    End If
                    If Not row_T156.IsA008_TypeNull Then
                        _model.Type = row_T156.A008_Type
                    End If

                    ' The "[:]" separators inside the packed value become real line breaks for
                    ' multi-line display.
                    name_str = kaisou_StringData.PrmGet(.M900_M_予備1, "名称_規格").Replace("[:]", vbCrLf)
                    _model.Name = name_str + vbCrLf + name_kikaku_str

                    name_str = kaisou_StringData.PrmGet(.M900_M_予備1, "物調名称_規格").Replace("[:]", vbCrLf)
                    _model.物調_名称規格 = name_str + vbCrLf + name_kikaku_str

                    name_str = kaisou_StringData.PrmGet(.M900_M_予備1, "経調名称_規格").Replace("[:]", vbCrLf)
                    _model.経調_名称規格 = name_str + vbCrLf + name_kikaku_str

                    _model.単位 = kaisou_StringData.PrmGet(.M900_M_予備1, "単位")
                    _model.単価コード = kaisou_StringData.PrmGet(.M900_M_予備1, "コード")
                    ' A blank or whitespace-only code entry falls back to the unit-price table ID
                    ' set above.
                    If String.IsNullOrWhiteSpace(_model.単価コード) Then
                        _model.単価コード = _model.ID
                    End If
                    _model.取引区分 = kaisou_StringData.PrmGet(.M900_M_予備1, "取引区分")

                    ' obj refers back to the model itself, so the row carries its own reference.
                    _model.obj = _model
                End If


            End With

            Return _model

        Catch ex As Exception
            ' Callers must be ready for Nothing here, because the exception is only logged, with
            ' event id 1.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Builds the search-target detail for a T156 row. Unlike the result row, it keeps the count
    ''' and parent numbers, the start and end months, and the raw packed string. Its name comes from
    ''' M010_階層名 when that is present.
    ''' </summary>
    Public Function DataSetRow_To_KensakuTaisyoMeisai_Model(ByVal row_T156 As Model.DataSet_Hyoujyun.T156Row) As Model.KensakuTaisyoMeisai_Model
        Try
            Dim meisai_model As New KensakuTaisyoMeisai_Model
            Dim kaisou_StringData As New DalviLin

            With row_T156

                If Not .IsM900_M_予備1Null Then
                    '階層内容の展開
                    meisai_model.階層名 = kaisou_StringData.PrmGet(.M900_M_予備1, "階層")
                    meisai_model.L001 = CStr(row_T156.L001_カウントNo)
                    meisai_model.L002 = CStr(row_T156.L002_親No)
                    meisai_model.D000 = row_T156.D000_運用開始年月
                    meisai_model.D001 = row_T156.D001_有効終了年月
                    If Not row_T156.IsA010_単価表IDNull Then
                        meisai_model.A010 = row_T156.A010_単価表ID
                    End If
                    If Not row_T156.IsA006_区分Null Then
                        meisai_model.A006 = row_T156.A006_区分
                    End If
                    If Not row_T156.IsA007_標準ユーザーNull Then
                        meisai_model.A007 = row_T156.A007_標準ユーザー
                    End If
                    If Not row_T156.IsA008_TypeNull Then
                        meisai_model.A008 = row_T156.A008_Type
                    End If
                    ' Name priority: a non-blank M010_階層名 wins. A null or whitespace value, such
                    ' as "  ", falls back to the 名称_規格 entry in the packed string.
                    If row_T156.IsM010_階層名Null Then
                        If Not row_T156.IsM900_M_予備1Null Then
                            meisai_model.名称 = kaisou_StringData.PrmGet(.M900_M_予備1, "名称_規格")
                        End If
                    Else
                        If String.IsNullOrWhiteSpace(row_T156.M010_階層名) Then
                            If Not row_T156.IsM900_M_予備1Null Then
                                meisai_model.名称 = kaisou_StringData.PrmGet(.M900_M_予備1, "名称_規格")
                            End If
                        Else
                            meisai_model.名称 = row_T156.M010_階層名
                        End If
                    End If

                    Dim optionCondRow As New Row_Select_検索キーワード
                    ' The master category "B" is passed as the option condition for the keyword
                    ' expansion below.
                    optionCondRow.マスター区分 = "B"
                    ' Expansion runs only on a non-blank name, and its result replaces the name.
                    If Not String.IsNullOrWhiteSpace(meisai_model.名称) Then
                        Dim ViewModel_kensaku_local As New ViewModel_Kensaku
                        meisai_model.名称 = ViewModel_kensaku_local.追加同等キーワード(meisai_model.名称, optionCondRow)
                    End If

                    If Not .IsM900_M_予備1Null Then
                        ' Keeping the raw packed string lets later consumers read keys that were
                        ' not mapped here.
                        meisai_model.M900 = .M900_M_予備1
                    End If
                End If

            End With

            Return meisai_model

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)

            ' Returns Nothing after logging, so a failed row must be filtered out by the caller.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Applies the same mapping to user-table T256 rows. Its logic matches the T156 overload line
    ''' for line, so any change to one should be made to the other.
    ''' </summary>
    Public Function DataSetRow_To_KensakuTaisyoMeisai_Model(ByVal row_T256 As Model.DataSet_User.T256Row) As Model.KensakuTaisyoMeisai_Model
        Try
            Dim meisai_model As New KensakuTaisyoMeisai_Model
            Dim kaisou_StringData As New DalviLin

            With row_T256

                If Not .IsM900_M_予備1Null Then
                    '階層内容の展開
                    meisai_model.階層名 = kaisou_StringData.PrmGet(.M900_M_予備1, "階層")
                    meisai_model.L001 = CStr(row_T256.L001_カウントNo)
                    meisai_model.L002 = CStr(row_T256.L002_親No)
                    meisai_model.D000 = row_T256.D000_運用開始年月
                    meisai_model.D001 = row_T256.D001_有効終了年月
                    If Not row_T256.IsA010_単価表IDNull Then
                        meisai_model.A010 = row_T256.A010_単価表ID
                    End If
                    If Not row_T256.IsA006_区分Null Then
                        meisai_model.A006 = row_T256.A006_区分
                    End If
                    If Not row_T256.IsA007_標準ユーザーNull Then
                        meisai_model.A007 = row_T256.A007_標準ユーザー
                    End If
                    If Not row_T256.IsA008_TypeNull Then
                        meisai_model.A008 = row_T256.A008_Type
                    End If
                    ' Same name priority as the T156 version: a non-blank M010_階層名 first,
                    ' otherwise the packed 名称_規格 entry.
                    If row_T256.IsM010_階層名Null Then
                        If Not row_T256.IsM900_M_予備1Null Then
                            meisai_model.名称 = kaisou_StringData.PrmGet(.M900_M_予備1, "名称_規格")
                        End If
                    Else
                        If String.IsNullOrWhiteSpace(row_T256.M010_階層名) Then
                            If Not row_T256.IsM900_M_予備1Null Then
                                meisai_model.名称 = kaisou_StringData.PrmGet(.M900_M_予備1, "名称_規格")
                            End If
                        Else
                            meisai_model.名称 = row_T256.M010_階層名
                        End If
                    End If

                    Dim optionCondRow As New Row_Select_検索キーワード
                    ' Uses the same master category "B" as the T156 overload, so user rows expand
                    ' keywords the same way as standard rows.
                    optionCondRow.マスター区分 = "B"
                    If Not String.IsNullOrWhiteSpace(meisai_model.名称) Then
                        Dim ViewModel_kensaku_local As New ViewModel_Kensaku
                        meisai_model.名称 = ViewModel_kensaku_local.追加同等キーワード(meisai_model.名称, optionCondRow)
                    End If

                    If Not .IsM900_M_予備1Null Then
                        meisai_model.M900 = .M900_M_予備1
                    End If
                End If

            End With

            Return meisai_model

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)

            ' Returns Nothing after logging, matching the other converters.
            Return Nothing
        End Try
    End Function


End Class
