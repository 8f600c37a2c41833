Imports FenleTra
Imports GrapeCity.Windows.SpreadGrid
Imports System.Windows.Media.Animation
Imports System.Data.SqlClient
Imports System.Windows
Imports DalvoNor.Model
Imports System.Windows.Controls

Namespace パラメータセンタ
    ''' <summary>
    ''' テーブルパラメータ
    ''' </summary>
    Public Class ViewModel_テーブルパラメータ
        Inherits ViewModel_施工パッケージ設定

        ''' <summary>
        ''' Only the base constructor is called. All setup comes from ViewModel_施工パッケージ設定.
        ''' </summary>
        Public Sub New()
            MyBase.New()

        End Sub


#Region "パッケージ設定"

        ''' <summary>
        ''' Supplies one required, visible text setting "計算設定ID" under 基本入力, with empty defaults.
        ''' Exceptions are rethrown unchanged to the caller.
        ''' </summary>
        Protected Overrides Function GetList施工パッケージ設定テンプレート() As List(Of SetteiTemplate)
            ' This override replaces the base template list with a single entry. The entry is a
            ' text setting grouped under 基本入力, with a description naming the calculation master
            ' ID.
            Dim lst As New List(Of SetteiTemplate)
            Try
                ' The name ID and the display name are the same string. The setting level is 必須
                ' and the display mode is 表示, as the summary states.
                lst.Add(
                    New SetteiTemplate With {
                    .名称_ID = "計算設定ID",
                    .名称 = "計算設定ID",
                    .設定Type = "text",
                    .設定値Item = "",
                    .初期値 = "",
                    .初期値Data = "",
                    .説明 = "計算設定マスターID",
                    .分類１ = "基本入力",
                    .設定レベル = Row_SetteiBase_設定レベル.必須,
                    .表示区分 = Row_SetteiBase_表示モード.表示
                    })
            Catch ex As Exception
                ' A bare Throw keeps the original stack trace for the caller.
                Throw
            End Try
            Return lst

        End Function

#End Region

    End Class
End Namespace
