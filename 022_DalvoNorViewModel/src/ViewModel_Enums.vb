' Enums and constants the view models name and that stand nowhere else (another version's
' definitions). Where a name spells its value (指定行区分_10, EL_7_, 用途区分_130_) that value is
' used; Program_Mode 1 is the in-house (standard-master) mode and 2 the user mode, as
' Cyokkou_View and ViewModel_Kensaku read it; the Senyou/Hyoujyun/User kinds are 0/1/2 as
' ViewModel_SonryouTanka documents them.

''' <summary>Event ids of the event/file log.</summary>
Public Enum EventLogID
    基本設定 = 100
End Enum

Public Enum EventID
    Warning = 1
    [Error] = 2
End Enum

Public Enum LogApli
    Align = 1
End Enum

Public Class Global_MyEventLog
    Public Enum EventID_一般
        エラー = 1
    End Enum
End Class

''' <summary>The 設定Type texts of SetteiTemplate (used through ToString).</summary>
Public Enum cSetteiType
    group
    checkbox
    combobox
    editablecombobox
    text
    number
    ParameterStringBuilder
End Enum

''' <summary>名称_ID of parameter-center items (used through ToString).</summary>
Public Enum cParameterItem
    機能使用設定
    直工のコード入力に新検索エンジンを使用する
    旧置換え候補に新検索エンジンを使用する
    標準置換に新検索エンジンを使用する
    置換え候補で明細区分別にタブを分けて表示する
End Enum

''' <summary>
''' Estimate-only editions (Global_Variable.Program_Kubu). None of the edition codes that
''' Global_Variable names (0-19) is one of them.
''' </summary>
Public Enum HK_PROGRAM_KUBUN
    EKIHON_ESTIMATE = 20
    SEKKEI_SYOUNIN_ESTIMATE = 21
    SEKKEI_IRAI_ESTIMATE = 22
    TEIKYOU_ESTIMATE = 23
End Enum

''' <summary>Global_Variable.Program_Mode.</summary>
Public Enum PROGRAM_MODE
    GENERAL = 1
End Enum

Public Enum EnmProgramMode
    標準 = 1
    ユーザー = 2
End Enum

Public Enum EnumSekisan
    OmoteSeisan = 0
End Enum

''' <summary>I010_0_数値型_1_文字型.</summary>
Public Enum EnumIntNum
    Num = 0
    Str = 1
End Enum

Public Enum BooleanEnum
    TrueValue = 1
    FalseValue = 0
End Enum

''' <summary>I000 区分 of T042 (the column name lists the codes).</summary>
Public Enum EnumKBN
    用途区分_130_ユニットプライス経費 = 130
End Enum

Public Enum eValueStructLayerID
    ValueStructLayerID_Table = 0
End Enum

Public Class DalvoNor_Enum
    Public Enum PrintType
        直工 = 1
        単価 = 2
    End Enum
End Class

Public Class DataSet_KisoTanka
    ''' <summary>専用(design document)/標準/ユーザー.</summary>
    Public Enum eSyubetu
        Sekkeisyo = 0
        Hyoujyun = 1
        User = 2
    End Enum
End Class

Public Class DataSet_SonryouTanka
    Public Enum eSyubetu
        Sekkeisyo = 0
        Hyoujyun = 1
        User = 2
    End Enum
End Class

Namespace Global.FenleTra
    ''' <summary>L002_階層ID of the designated (setting) rows.</summary>
    Public Enum eDataKbn
        指定行区分_10 = 10
    End Enum

    ''' <summary>I000 of U041/T041.</summary>
    Public Enum eU041_データ区分
        EL_7_コード置き換え = 7
    End Enum

    Namespace License
        ''' <summary>SkProtection_GI.Protection_Type.</summary>
        Public Enum LicenseType
            PC = 1
            NW = 2
            USB = 3
            OEMNET = 4
        End Enum
    End Namespace
End Namespace
