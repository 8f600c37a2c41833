' Holds application-wide settings as instance properties: the program variant, paths, connection
' strings, cached lookup lists and an options string. The integer Program_Kubu drives most derived
' values: the display name, the icon resource name, and the window, label and tab colors. Variants
' 17 and 19 get their own palettes, and every other code falls back to one default set.
' Registry_INI_特殊 is scanned for semicolon-delimited tokens to produce feature flags, so it must
' be assigned before those flags are read. GetLogFilePath is shared and does not depend on
' instance state.
Imports System.Windows.Controls
Imports FenleTra.Common

Public Class Global_Variable

    ''' <summary>
    ''' String constants for data access kinds; the DataAccess property is a plain string and is not
    ''' checked against these here.
    ''' </summary>
    Public Class DataAccess_Types
        Public Const SQL As String = "SQL"
    End Class

#Region "Global定数"

    ''' <summary>
    ''' Variant code that selects the names, icons and colors below; it defaults to 0, which maps to
    ''' the same display name as 11 and 12.
    ''' </summary>
    Public Property Program_Kubu As Integer
    Public Property Program_Code As String
    Public Property Program_Mode As Integer
    Public Property Program_Test As Integer
    ''' <summary>
    ''' Path properties have no initializers and stay Nothing until assigned.
    ''' </summary>
    Public Property System_Path As String
    Public Property Data_Path As String
    Public Property Temp_Path As String
    Public Property Excel_Version As Single

    ''' <summary>
    ''' Unlisted codes, including 1, 4 and 8 produced by getProgram_Kubu_From_ProjectID, fall to the
    ''' generic name in Case Else.
    ''' </summary>
    Public ReadOnly Property Program_OEM_Name As String
        Get
            Select Case Program_Kubu
                Case 0, 11, 12
                    Return "土木マスター７"
                Case 13
                    Return "土木マスター８"
                Case 17
                    Return "土木マスター１０"
                Case 14
                    Return "建築マスター"
                Case 3
                    Return "ピラミッド"
                Case 6
                    Return "土木積算ＣＯＲＥ"
                Case 7
                    Return "土木マスター５ＣＥＡＤ広島市レンタル版"
                Case 9
                    Return "ピラミッドＮＥＯ"
                Case 10
                    Return "IPH積算システム"
                Case 15
                    Return "ピラミッドⅡ"
                Case 16
                    Return "土木マスター８ 業務委託版"
                Case 18
                    Return "ピラミッドⅢ"
                Case 19
                    Return "土木マスター１１"
                Case Else
                    Return "積算システム"
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Maps a project ID to a variant code by exact string match; unknown IDs, Nothing and the
    ''' empty string all return 0, the same as "CT", so a caller cannot tell them apart. Example:
    ''' "F9-01" gives 7, which selects the case-7 display name but the default icon, since
    ''' ApplicationIconImageResourceName has no case 7.
    ''' </summary>
    Public Function getProgram_Kubu_From_ProjectID(projectID As String) As Integer
        Select Case projectID
            Case "CT"
                Return 0

            Case "DQ"
                Return 1

            Case "EH"
                Return 3

            Case "DQ1"
                Return 4

            Case "F9"
                Return 6

            Case "F9-01"
                Return 7

            Case "F9-02"
                Return 8

            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' True only for variant 10; unlike the two flags below, it ignores the options string.
    ''' </summary>
    Public ReadOnly Property IsGr As Boolean
        Get
            Return Me.Program_Kubu = 10
        End Get
    End Property

    ''' <summary>
    ''' InStr returns a 1-based position or 0, and it returns 0 when the options string is Nothing
    ''' or empty, so an unset string reads as False. The token must be wrapped in semicolons:
    ''' ";IW;J2;" matches, but "IW;J2" does not.
    ''' </summary>
    Public ReadOnly Property IsIw As Boolean
        Get
            Return InStr(1, Registry_INI_特殊, ";IW;") > 0

        End Get
    End Property

    ''' <summary>
    ''' 開発元・直轄建設施工班向けフラグ
    ''' </summary>
    Public ReadOnly Property IsAiTest As Boolean
        Get
            ' Same semicolon-token test as IsIw; with ";IW;J2;" both flags are True because
            ' adjacent tokens share the middle semicolon.
            Return InStr(1, Registry_INI_特殊, ";J2;") > 0
        End Get
    End Property

    ''' <summary>
    ''' The executable name is matched case-insensitively by lowering both sides; a match selects
    ''' the "IH" prefix, and anything else selects "CT". Weekday(Today) gives 1 to 7 starting from
    ''' Sunday, so each prefix cycles through seven file names in the base directory. For example, a
    ''' Monday run of any other executable yields CT2.log.
    ''' </summary>
    Public Shared Function GetLogFilePath() As String
        If Not String.IsNullOrEmpty(AppDomain.CurrentDomain.FriendlyName) AndAlso
            AppDomain.CurrentDomain.FriendlyName.ToLower.Contains("IH.Sekisan.exe".ToLower) Then
            Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "IH" & Weekday(Today).ToString & ".log")
        Else
            Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CT" & Weekday(Today).ToString & ".log")
        End If
    End Function

    ''' <summary>
    ''' Semicolon-delimited option tokens read by IsIw and IsAiTest.
    ''' </summary>
    Public Property Registry_INI_特殊 As String
    Public Property DataAccess As String
    Public Property Workgroup_FilePath As String
    Public Property Sekkeisyo_FilesPath As String '設計書の元になっているファイル達のパス

    Public Property CS_Sys As String
    Public Property CS_Sagyo As String
    Public Property CS_Sekkeisyo As String
    Public Property CS_Hyoujyun As String
    Public Property CS_User As String

    Public Property CS_Gakusyu As String
    Public Property CS_Sonota As String

    Public Property CS_Hyoujyun_KisoTanka As String
    Public Property CS_Hyoujyun_SonryouTanka As String
    Public Property CS_User_KisoTanka As String
    Public Property CS_User_SonryouTanka As String

    '単価登録（基礎単価）を見る。ファイルパスは変わる
    Public Property ArrayList_基礎単価 As ArrayList
    Public Property ArrayList_単価表 As ArrayList
    Public Property ArrayList_機械運転 As ArrayList
    Public Property ArrayList_損料単価 As ArrayList
    Public Property str発注者階層名_old As String    '直近の発注者階層名
    Public Property int基礎単価T116件数 As Integer      '基礎単価の登録件数

    ''' <summary>
    ''' Initialized to an empty dictionary when the object is created, whereas the ArrayList
    ''' properties above have no initializer and stay Nothing until assigned.
    ''' </summary>
    Public Property dicパラメータセンタ_優先順 As New Dictionary(Of String, Object)
    Public Property strパラメータセンタ_優先順 As String

    ''' <summary>
    ''' Cache keyed by string; like the dictionary above, it starts empty rather than Nothing.
    ''' </summary>
    Public Property dic検索対象_Cache As New Dictionary(Of String, List(Of 検索対象))

    Public Property Sekkeisyo_Data As Boolean
    Public Property DataSet_SekkeisyoID As Integer

#Region "基本情報（大分類、中分類、小分類）のボタンの色"

    ''' <summary>
    ''' True for exactly the two codes, 17 and 19, that most color properties below give their own
    ''' values.
    ''' </summary>
    Public ReadOnly Property Isプログラム区分別色設定有り As Boolean
        Get
            Select Case Program_Kubu
                Case 17, 19
                    '土木マスター１０
                    Return True

                Case Else
                    Return False
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Palette values held as color strings; the per-variant getters below choose among them.
    ''' </summary>
    Private _BASED_BACKGROUNDCOLOR_土木マスター10 As String = "#FFD6FBFF"
    Private _BASED_BACKGROUNDCOLOR_土木マスター8 As String = "#FF4271B5"
    Private _BASED_TEXT_FOREGROUNDCOLOR_土木マスター10 As String = "Black"
    Private _BASED_TEXT_FOREGROUNDCOLOR_土木マスター8 As String = "White"

    Private _NORMALTABITEM_BACKGROUNDCOLOR_土木マスター10 As String = "White"
    Private _SELECTEDTABITEM_BACKGROUNDCOLOR_土木マスター10 As String = "#FFD6FBFF"
    Private _NORMALTABITEM_FOREGROUNDCOLOR_土木マスター10 As String = "Black"
    Private _SELECTEDTABITEM_FORGROUNDCOLOR_土木マスター10 As String = "Black"

    Private _BASED_TEXT_FOREGROUNDCOLOR_土木マスター11 As String = "Black"
    Private _BASED_BACKGROUNDCOLOR_土木マスター11 As String = "#FFD6FBFF"
    Private _NORMALTABITEM_BACKGROUNDCOLOR_土木マスター11 As String = "White"
    Private _SELECTEDTABITEM_BACKGROUNDCOLOR_土木マスター11 As String = "#FFD6FBFF"
    Private _NORMALTABITEM_FOREGROUNDCOLOR_土木マスター11 As String = "Black"
    Private _SELECTEDTABITEM_FORGROUNDCOLOR_土木マスター11 As String = "Black"

    ''' <summary>
    ''' 土木マスター8 プログラム起動時
    ''' </summary>
    Public ReadOnly Property BackgroundColor_WindowBase As String
        Get
            ' Codes 17 and 19 use their own backgrounds; every other code, including 0 and 13,
            ' uses the default field.
            Select Case Program_Kubu
                Case 17
                    Return _BASED_BACKGROUNDCOLOR_土木マスター10
                Case 19
                    Return _BASED_BACKGROUNDCOLOR_土木マスター11
                Case Else
                    Return _BASED_BACKGROUNDCOLOR_土木マスター8
            End Select
        End Get
    End Property

    ''' <summary>
    ''' 土木マスター8 プログラム起動時
    ''' </summary>
    Public ReadOnly Property ForegroundColor_WindowBase As String
        Get
            Select Case Program_Kubu
                Case 17
                    Return _BASED_TEXT_FOREGROUNDCOLOR_土木マスター10
                Case 19
                    Return _BASED_TEXT_FOREGROUNDCOLOR_土木マスター11
                Case Else
                    Return _BASED_TEXT_FOREGROUNDCOLOR_土木マスター8
            End Select
        End Get
    End Property

    ''' <summary>
    ''' 土木マスター8 プログラム起動時
    ''' </summary>
    Public ReadOnly Property BackgroundColor_WindowButtonPannel As String
        Get
            ' Returns the same value as BackgroundColor_WindowBase for every code.
            Select Case Program_Kubu
                Case 17
                    Return _BASED_BACKGROUNDCOLOR_土木マスター10
                Case 19
                    Return _BASED_BACKGROUNDCOLOR_土木マスター11
                Case Else
                    Return _BASED_BACKGROUNDCOLOR_土木マスター8
            End Select
        End Get
    End Property

    Public ReadOnly Property BackgroundColor_SelectedTabItem As String
        Get
            ' Outside 17 and 19, the literal "White" is returned instead of a palette field.
            Select Case Program_Kubu
                Case 17
                    Return _SELECTEDTABITEM_BACKGROUNDCOLOR_土木マスター10
                Case 19
                    Return _SELECTEDTABITEM_BACKGROUNDCOLOR_土木マスター11
                Case Else
                    Return "White"
            End Select
        End Get
    End Property

    Public ReadOnly Property ForegroundColor_SelectedTabItem As String
        Get
            Select Case Program_Kubu
                Case 17
                    Return _SELECTEDTABITEM_FORGROUNDCOLOR_土木マスター10
                Case 19
                    Return _SELECTEDTABITEM_FORGROUNDCOLOR_土木マスター11
                Case Else
                    Return "White"
            End Select
        End Get
    End Property


    ''' <summary>
    ''' For other codes, unselected tabs take the default window background, while selected tabs get
    ''' the literal "White".
    ''' </summary>
    Public ReadOnly Property BackgroundColor_NormalTabItem As String
        Get
            Select Case Program_Kubu
                Case 17
                    Return _NORMALTABITEM_BACKGROUNDCOLOR_土木マスター10
                Case 19
                    Return _NORMALTABITEM_BACKGROUNDCOLOR_土木マスター11
                Case Else
                    Return _BASED_BACKGROUNDCOLOR_土木マスター8
            End Select
        End Get
    End Property


    Public ReadOnly Property BackgroundColor_Label As String
        Get
            ' Code 19 reuses the 10 background field; its 11 counterpart holds the same string, so
            ' the result matches what an 11 field would give.
            Select Case Program_Kubu
                Case 17, 19
                    Return _BASED_BACKGROUNDCOLOR_土木マスター10

                Case Else
                    Return _BASED_BACKGROUNDCOLOR_土木マスター8
            End Select
        End Get

    End Property

    Public ReadOnly Property ForegroundColor_Label As String
        Get
            Select Case Program_Kubu
                Case 17
                    Return _BASED_TEXT_FOREGROUNDCOLOR_土木マスター10

                Case 19
                    Return _BASED_TEXT_FOREGROUNDCOLOR_土木マスター11

                Case Else
                    Return _BASED_TEXT_FOREGROUNDCOLOR_土木マスター8
            End Select
        End Get

    End Property

    ''' <summary>
    ''' 基本入力Baseの色
    ''' </summary>
    Public ReadOnly Property BackgroundColor_基本入力Base As String
        Get
            ' Both branches return the same field, so the result is the default background for
            ' every code.
            Select Case Program_Kubu
                Case 17, 19
                    Return _BASED_BACKGROUNDCOLOR_土木マスター8

                Case Else
                    Return _BASED_BACKGROUNDCOLOR_土木マスター8

            End Select

        End Get

    End Property

#End Region

    Public ReadOnly Property ApplicationIconImageResourceName As String
        Get
            ' Returns a resource name string; codes without their own case, such as 0, 7, 11, 12
            ' and 13, share the default name.
            Select Case Program_Kubu
                Case 3
                    Return "pyramid_32px"
                Case 6
                    Return "_06_32px"
                Case 9
                    Return "pyramidneo_32px"
                Case 10
                    Return "_10_32px"
                Case 14
                    Return "kentikumaster_32px"
                Case 15
                    Return "pyramid2_32px"
                Case 16
                    Return "dobokumastergyoumuitaku_32px"
                Case 17
                    Return "dobokumaster10_32px"
                Case 18
                    Return "pyramid3_32px"
                Case 19
                    Return "dobokumaster11_32px"

                Case Else
                    Return "dobokumaster_32px"
            End Select
        End Get
    End Property

#End Region

End Class
