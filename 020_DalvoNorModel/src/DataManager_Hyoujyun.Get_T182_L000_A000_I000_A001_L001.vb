' Finds one row already loaded in the dataset's T182 table by a five-part key (L000, A000, I000,
' A001, L001) and returns it through dr_T182, with True meaning found. No database query runs
' here, and any error is rethrown as ApplicationException.
Option Explicit On
Option Strict Off

Imports System.ComponentModel.DataAnnotations
Imports System.Data.SqlClient
Imports SKCommon.Common
Imports SKCommon.ExcelManager
Imports SKCommon.XmlManager
Imports SKCommon.SystemUtil
Imports SKWPFClasses.ModifyName
Imports DalvoNor.Model.ModelName


Partial Public Class DataManager_Hyoujyun
    Inherits DataManager_Base

#Region "Functions"

#Region "内訳書雛形取得"

    Public Function Get_T182_L000_A000_I000_A001_L001(ByRef ds_Hyoujyun As DataSet_Hyoujyun _
        , ByRef dr_T182 As DataSet_Hyoujyun.T182Row, ByVal L000 As Integer, ByVal A000 As String _
        , ByVal I000 As Short, ByVal A001 As String, ByVal L001 As Integer) As Boolean

        Try

            Dim adapter As New DataSet_HyoujyunTableAdapters.T182TableAdapter
            adapter.Connection.ConnectionString = _strConnectionString

            ' A missing table returns False and leaves dr_T182 untouched.
            If ds_Hyoujyun.T182 Is Nothing Then
                Return False
            End If

            ' All five columns must equal the arguments, and this deferred query runs once in
            ' Count and again in FirstOrDefault.
            Dim result = From row In ds_Hyoujyun.T182
                         Where row.L000_設計書No = L000 _
                         And row.A000_出力帳票カウントID = A000 _
                         And row.I000_ID枝番_0_印刷_1_テキスト書出し = I000 _
                         And row.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し = A001 _
                         And row.L001_インデックス = L001

            ' With several matches, the first in table order wins; with none, dr_T182 keeps its
            ' prior value.
            If result.Count > 0 Then
                dr_T182 = result.FirstOrDefault
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' Only the message is kept; the original exception type and stack trace are dropped.
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

#End Region

#End Region

End Class
