' Copies form control values to and from persistent storage and back, steered by a brace-enclosed
' spec in each control's Tag. The spec names either an ApplicationSettingsBase instance or the
' per-user registry as the store. MyConfigSave, MyConfigLoad and MyConfigClear walk every control
' in a form, parse the Tag with ConfigStringGet and KeyWordValueGet, and pass each control to a
' MySettings or Registry worker chosen by the "Stor" key. Form_ConfigSet does the same loading
' from DataTable rows matched on ControlName instead of Tags. The settings object is shared state
' and must be assigned through the MySettings property before any settings-backed call.
Imports System.Configuration
Imports FenleTra.Win.DalroVex

Namespace SkConfig
''' <summary>
''' The Guid constants are exposed for COM registration. appsettingObject starts as Nothing and is
''' used by every MySettings path and by the final Save in MyConfigSave.
''' </summary>
Public Class SkConfigIOManager

    'SkConfigIO　ClassおよびInterfaceのGuid定義
    'クラスIDの定義
    Public Const ClassId = "09edfc2a-fd33-43ec-ad8a-506b8d790083"
    'インターフェースIDの定義
    Public Const InterfaceId = "42963398-995d-4dd6-bfdd-d988ca9101b3"
    'イベントインターフェースIDの定義
    Public Const EventsId = "e4ee5f13-e729-4e5b-9b48-7c93f3abdefa"

    'コントロールログラスの変数を定義
    Private lanleTorObj As New DalroVex.lanleTor

    'アプリケーションセッティングクラスを格納するための変数
    Private appsettingObject As System.Configuration.ApplicationSettingsBase

    ''' <summary>
    ''' Does no setup, so the settings object stays unset until the MySettings property is assigned.
    ''' </summary>
    Public Sub New()

    End Sub
#Region "Public Interface"
    '******Form MySettings(My.Settings)設定一括変更 メソッド******
    '引数：frm(対象フォーム)
    'マイセッティングへの登録を行う
    '　
    Public Sub MyConfigSave(ByVal frm As Form)
        Dim strAppName As String
        Dim strSection As String
        Dim strName As String
        Dim strProperty As String
        Dim lstControls As List(Of Control)

        ' Every bulk method starts from this control list for the form, so controls it leaves out
        ' are never saved, loaded or cleared.
        lstControls = lanleTorObj.AllControlsList(frm)

        For Each ctl As Control In lstControls
            Try
                ' Only String Tags are read; any other Tag object is ignored, as is a missing one.
                If ctl.Tag Is Nothing Then Continue For
                If TypeOf ctl.Tag Is String Then
                    Dim res As String = ConfigStringGet(ctl.Tag.ToString)
                    ' A Tag with no complete {...} pair yields "" from ConfigStringGet, so free
                    ' text in a Tag does not affect saving.
                    If res = "" Then
                        Continue For
                    End If
                    '3.設定保存先の指定の確認
                    Select Case KeyWordValueGet(res, "Stor")
                        ' A Tag such as {Stor=MySettings, Name=Width, Property=Text} stores the
                        ' control's Text into the setting named Width; the setting must already
                        ' exist in the settings class.
                        Case "MySettings"
                            strName = KeyWordValueGet(res, "Name")
                            strProperty = KeyWordValueGet(res, "Property")
                            mySettingSet(strName, ctl, strProperty)
                        ' Registry specs need AppName, Section, Name and Property; KeyWordValueGet
                        ' throws if any is missing, and the Catch below reports it.
                        Case "Registry"
                            strAppName = KeyWordValueGet(res, "AppName")
                            strSection = KeyWordValueGet(res, "Section")
                            strName = KeyWordValueGet(res, "Name")
                            strProperty = KeyWordValueGet(res, "Property")
                            myRegistrySet(strAppName, strSection, strName, ctl, strProperty)
                        Case Else
                            MsgBox("設定保存先の指定が間違えている可能性があります。")
                            ' Exit Sub ends the loop, so controls after this one are not saved and
                            ' the settings' Save is not reached.
                            Exit Sub
                    End Select
                End If
            Catch ex As Exception
                    ' Each control's failure is reported and the loop goes on, so one bad Tag does
                    ' not stop the remaining controls from being saved.
                    MsgBox(ctl.Name & "に不備があります。" & vbCrLf & ex.Message)
            End Try
        Next
        ' A single Save after the loop persists all MySettings changes at once; it runs even when
        ' every control went to the registry, so MySettings must be assigned in that case too.
        Me.appsettingObject.Save()
    End Sub

    '******My.Settings全般設定ロード Subお（SkMySettings Class Event）******
    '　AllControlのTag内に収納したコードをMy.Settingsから読み込んでコントロールに設定
    Public Sub MyConfigLoad(ByVal frm As Form)
        Dim strAppName As String
        Dim strSection As String
        Dim strName As String
        Dim strProperty As String
        Dim lstControls As New List(Of Control)

        ' This mirrors MyConfigSave's Tag parsing and store choice, so a Tag written for saving
        ' also drives loading.
        lstControls = lanleTorObj.AllControlsList(frm)

        For Each ctl As Control In lstControls
            Dim res As String
            If ctl.Tag IsNot Nothing Then
                If TypeOf ctl.Tag Is String Then
                    res = ConfigStringGet(ctl.Tag.ToString)
                    ' The Try is inside the Tag checks here, so only spec parsing and the store
                    ' calls report per-control errors.
                    If res <> "" Then
                        Try
                            '3.設定保存先の指定の確認
                            Select Case KeyWordValueGet(res, "Stor")
                                Case "MySettings"
                                    strName = KeyWordValueGet(res, "Name")
                                    strProperty = KeyWordValueGet(res, "Property")
                                    mySettingGet(strName, ctl, strProperty)
                                Case "Registry"
                                    strAppName = KeyWordValueGet(res, "AppName")
                                    strSection = KeyWordValueGet(res, "Section")
                                    strName = KeyWordValueGet(res, "Name")
                                    strProperty = KeyWordValueGet(res, "Property")
                                    myRegistryGet(strAppName, strSection, strName, ctl, strProperty)
                                Case Else
                                    MsgBox("設定保存先の指定が間違えている可能性があります。")
                                    ' Exit Sub leaves the loop, so controls after the first
                                    ' unknown Stor value keep their current values.
                                    Exit Sub
                            End Select
                        Catch ex As Exception
                            ' myRegistryValueGet has already shown its own message before
                            ' rethrowing, so a registry read failure shows two messages.
                            MsgBox(ctl.Name & "に不備があります。" & vbCrLf & ex.Message)
                        End Try
                    End If
                End If
            End If
        Next
    End Sub

    '******My.Settings全般設定クリア Subお（SkMySettings Class Event）******
    '　AllControlのTag内に収納したコードに該当するopitionレジストリーのキーをクリアする
    Public Sub MyConfigClear(ByVal frm As Form)
        Dim strAppName As String
        Dim strSection As String
        Dim strStor As String
        Dim strName As String
        Dim strProperty As String
        Dim lstControls As List(Of Control)

        ' Unlike Save and Load there is no Try here, so an ApplicationException from
        ' KeyWordValueGet or a registry error propagates to the caller and stops the loop.
        lstControls = lanleTorObj.AllControlsList(frm)

        For Each ctl As Control In lstControls
            ' TypeOf on a Nothing Tag gives False, so controls without a Tag are skipped here
            ' without a separate null test.
            If TypeOf ctl.Tag Is String Then
                Dim res As String = ConfigStringGet(ctl.Tag.ToString)
                If res <> "" Then
                    '2.設定保存先の指定の確認
                    strStor = KeyWordValueGet(res, "Stor")
                    ' Name and Property are read before the store is checked, so a Tag missing
                    ' either throws even when Stor is invalid.
                    strName = KeyWordValueGet(res, "Name")
                    strProperty = KeyWordValueGet(res, "Property")
                    Select Case strStor
                        Case "MySettings"
                            mySettingClear(strName, ctl, strProperty)
                        Case "Registry"
                            strAppName = KeyWordValueGet(res, "AppName")
                            strSection = KeyWordValueGet(res, "Section")
                            strName = KeyWordValueGet(res, "Name")
                            strProperty = KeyWordValueGet(res, "Property")
                            myRegistryClear(strAppName, strSection, strName, ctl, strProperty)
                        ' An unknown Stor value is only reported; the loop goes on to the next
                        ' control, unlike MyConfigSave and MyConfigLoad.
                        Case Else
                            MsgBox(ctl.Name & "のTagに収納した情報のプロパティ名指定に間違いがある可能性があります")
                    End Select
                End If
            End If
        Next
    End Sub

    '******個別にMySettingsObetの設定クラスの設定値をクリアする******
    Public Sub mySettingClear(ByVal strName As String, ByVal oControl As Object, ByVal strObjectPropetyName As String)
        ' Only the named setting is set to Nothing; nothing is saved here, so the cleared value is
        ' persisted only by a later Save on the settings object.
        Me.appsettingObject(strName) = Nothing
    End Sub

    '******個別にコントロールのデータに相当する設定をMySettingsObetの設定クラスに設定する******
    ' 　ctlのstrProperty相当のデータをMyAppクラスObjectのstrName相当に設定する
    '20200317
    Public Sub mySettingSet(ByVal strName As String, ByVal oControl As Control, ByVal strObjectPropetyName As String)

        Dim cmb As New ComboBox
        Dim lbox As New ListBox
        Dim ckBox As New CheckBox
        Dim rbBtn As New RadioButton
        Dim obtObj As Object
        Dim refTypeTmp As Type
        Dim intTmp As Integer
        Dim fontTmp As Font
        Dim reftypeSetting As Type

        ' The setting's current runtime type is read first for every property, so the setting must
        ' hold a non-Nothing value or GetType raises NullReferenceException before any case runs.
        reftypeSetting = Me.appsettingObject(strName).GetType()

        Select Case strObjectPropetyName
            Case "Text"
                Me.appsettingObject(strName) = oControl.Text
            Case "Value"
                obtObj = oControl
                ' Late binding through Object lets any control with a Value property be used; e.g.
                ' a Decimal 5 is converted to Integer 5 when the setting currently holds an
                ' Integer.
                Me.appsettingObject(strName) = Convert.ChangeType(obtObj.Value, reftypeSetting)
            Case "Font"
                Me.appsettingObject(strName) = oControl.Font
            Case "BackColor"
                Me.appsettingObject(strName) = oControl.BackColor
            Case "ForeColor"
                Me.appsettingObject(strName) = oControl.ForeColor
            Case "SelectedItem"
                If TypeOf oControl Is ComboBox Then
                    cmb = CType(oControl, ComboBox)
                    Me.appsettingObject(strName) = cmb.SelectedItem
                ElseIf TypeOf oControl Is ListBox Then
                    lbox = CType(oControl, ListBox)
                    Me.appsettingObject(strName) = lbox.SelectedItem
                Else
                    MsgBox(oControl.Name & "はComboBoxまたはListBoxではありません")
                End If
            Case "SelectedIndex"
                If TypeOf oControl Is ComboBox Then
                    cmb = CType(oControl, ComboBox)
                    Me.appsettingObject(strName) = cmb.SelectedIndex
                ElseIf TypeOf oControl Is ListBox Then
                    lbox = CType(oControl, ListBox)
                    Me.appsettingObject(strName) = lbox.SelectedIndex
                Else
                    MsgBox(oControl.Name & "はComboBoxまたはListBoxではありません")
                End If
            Case "Checked"
                If TypeOf oControl Is CheckBox Then
                    ckBox = CType(oControl, CheckBox)
                    Me.appsettingObject(strName) = ckBox.Checked
                ElseIf TypeOf oControl Is RadioButton Then
                    rbBtn = CType(oControl, RadioButton)
                    If rbBtn.Checked = True Then
                        ' Only the checked radio button writes, storing the number from its own
                        ' Tag key rbCheckedValue; unchecked buttons in the group leave the setting
                        ' alone, so the group's saved value is the checked button's number. A
                        ' non-numeric rbCheckedValue fails the conversion to Integer.
                        intTmp = KeyWordValueGet(ConfigStringGet(rbBtn.Tag.ToString), "rbCheckedValue")
                        Me.appsettingObject(strName) = intTmp
                    End If
                Else
                    MsgBox(oControl.Name & "はCheckBoxまたRadioButtonではありません")
                End If
            Case Else
                MsgBox(oControl.Name & "のTagに収納した情報のプロパティ名指定に間違いがある可能性があります")
        End Select
    End Sub

    '******フォームのコンフィグ情報を設定する******
    ' 　フォームのコンフィグ情報を設定する
    '　　　対象は、ControlNameに登録されている
    '20200317
    Public Sub Form_ConfigSet(ByRef oForm As Form, ByVal tbl As DataTable)
        '変数名の入る変数
        Dim strName As String

        '対象のフォームを変数に格納
        strName = oForm.Name

        ' The loop is inside the Try, so the first exception rethrown by Contorol_ConfigSet is
        ' shown once and skips all remaining controls.
        Try
            'フォーム上のすべてのコントロールを取得
            For Each ctl As Control In lanleTorObj.AllControlsList(oForm)
                ' The form's name is passed along, but matching against the table uses only each
                ' control's own Name.
                Contorol_ConfigSet(strName, ctl, tbl)
            Next ctl

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    '******テーブルの設定に従い、個別にコントロールへ設定値を読み込む******
    '20200319　update
    Public Sub Contorol_ConfigSet(ByVal strFormName As String, ByRef oControl As Control, ByVal tbl As DataTable)
        'テーブルより該当の行を取得
        Dim strControlName As String = oControl.Name
        ' The LINQ query runs lazily: Count runs it once, and the For Each below runs it again.
        ' Rows need a ControlName column; an unmatched control exits early.
        Dim irow = From a In tbl
                   Where a("ControlName") = strControlName
        ' Zero matching rows means the control has no stored configuration and is left unchanged.
        Dim intCnt As Integer = irow.Count
        If intCnt = 0 Then
            Exit Sub
        End If
        Dim rdata As DataRow
        Dim strName As String
        Dim strSection As String
        Dim strProjectID As String
        Dim strSubKey As String
        Dim strProperty As String

        Try
            ' Each matching row is applied in table order, so one control can have several
            ' properties restored, and a later row for the same property overrides an earlier one.
            For Each rdata In irow

                Select Case rdata("Stor")
                    Case "MySettings"
                        strName = rdata("Name")
                        strProperty = rdata("Property")
                        mySettingGet(strName, oControl, strProperty)
                    Case "Registry"
                        ' The ProjectID column is used as the AppName segment of the registry
                        ' path. SubKey is read, so the column must exist, but it is not passed on.
                        strProjectID = rdata("ProjectID")
                        strSubKey = rdata("SubKey")
                        strSection = rdata("Section")
                        strName = rdata("Name")
                        strProperty = rdata("Property")
                        myRegistryGet(strProjectID, strSection, strName, oControl, strProperty)
                    Case Else
                        MsgBox("の対象のコントロール" & strControlName & "に対するテーブル" & tbl.Namespace & "の設定保存先の指定が間違えている可能性があります。")
                End Select
            Next

        Catch ex As Exception
            ' The exception is rethrown so Form_ConfigSet can report it.
            Throw
        End Try
    End Sub

    '******個別にコントロールのデータに相当する設定をMySettingsObetの設定クラスより取得する******
    ' 　ctlのstrProperty相当のデータをMyAppクラスObjectのstrName相当に設定する
    '20200317
    Public Sub mySettingGet(ByVal strName As String, ByRef oControl As Object, ByVal strObjectPropetyName As String)
        Dim cmb As New ComboBox
        Dim lbox As New ListBox
        Dim ckBox As New CheckBox
        Dim rbBtn As New RadioButton
        Dim objTmp As New Object
        Dim objName As Object
        Dim intTmp As Integer
        Dim fontTmp As Font
        Dim changeType As Type


        ' oControl is Object, so Text, Value, Font and colors are assigned by late binding with
        ' implicit conversion from the stored setting; a missing member or an incompatible value
        ' raises at run time.
        Select Case strObjectPropetyName
            Case "Text"
                oControl.Text = Me.appsettingObject(strName)
            Case "Value"
                oControl.Value = Me.appsettingObject(strName)
            Case "Font"
                oControl.Font = Me.appsettingObject(strName)
            Case "BackColor"
                oControl.BackColor = Me.appsettingObject(strName)
            Case "ForeColor"
                oControl.ForeColor = Me.appsettingObject(strName)
            Case "SelectedItem"
                If TypeOf oControl Is ComboBox Then
                    cmb = CType(oControl, ComboBox)
                    cmb.SelectedItem = Me.appsettingObject(strName)
                ElseIf TypeOf oControl Is ListBox Then
                    lbox = CType(oControl, ListBox)
                    lbox.SelectedItem = Me.appsettingObject(strName)
                Else
                    MsgBox(oControl.Name & "はComboBoxまたはListBoxではありません")
                End If
            Case "SelectedIndex"
                If TypeOf oControl Is ComboBox Then
                    cmb = CType(oControl, ComboBox)
                    cmb.SelectedIndex = Me.appsettingObject(strName)
                ElseIf TypeOf oControl Is ListBox Then
                    lbox = CType(oControl, ListBox)
                    lbox.SelectedIndex = Me.appsettingObject(strName)
                Else
                    MsgBox(oControl.Name & "はComboBoxまたはListBoxではありません")
                End If
            Case "Checked"
                If TypeOf oControl Is CheckBox Then
                    ckBox = CType(oControl, CheckBox)
                    ckBox.Checked = Me.appsettingObject(strName)
                ElseIf TypeOf oControl Is RadioButton Then
                    rbBtn = CType(oControl, RadioButton)
                    ' Every radio button in the group compares the stored Integer with its own
                    ' rbCheckedValue, so only the button whose number matches ends up checked and
                    ' the others are cleared.
                    If CInt(Me.appsettingObject(strName)) = CInt(KeyWordValueGet(ConfigStringGet(rbBtn.Tag.ToString), "rbCheckedValue")) Then
                        rbBtn.Checked = True
                    Else
                        rbBtn.Checked = False
                    End If
                Else
                    MsgBox(oControl.Name & "はCheckBoxまたRadioButtonではありません")
                End If
            Case Else
                MsgBox(oControl.Name & "のTagに収納した情報のプロパティ名指定に間違いがある可能性があります")
        End Select
    End Sub

    '******個別にコントロールのデータに相当する設定をレジストリーに設定する******
    ' 　ctlのstrProperty相当のデータをMyAppクラスObjectのstrName相当に設定する
    'HKEY_CURRENT_USER\Software\VB and VBA Program Settings\(アプリケーション名)\Setting
    '20200408
    Public Sub myRegistrySet(ByVal AppName As String, Section As String, ByVal strName As String, ByRef oControl As Control, ByVal strProperty As String)
        Dim cmb As New ComboBox
        Dim lbox As New ListBox
        Dim ckBox As New CheckBox
        Dim rbBtn As New RadioButton
        Dim intTmp As Integer
        Dim objtmp As New Object

        Select Case strProperty
            Case "Text"
                myRegistryValueSet(AppName, Section, strName, oControl.Text)
            Case "Value"
                objtmp = oControl
                myRegistryValueSet(AppName, Section, strName, objtmp.Value)
            Case "BackColor"
                ' Colors are stored as a signed ARGB Integer, so opaque white becomes -1;
                ' myRegistryGet rebuilds the color with Color.FromArgb.
                intTmp = oControl.BackColor.ToArgb
                myRegistryValueSet(AppName, Section, strName, intTmp)
            Case "ForeColor"
                intTmp = oControl.ForeColor.ToArgb
                myRegistryValueSet(AppName, Section, strName, intTmp)
            Case "Font"
                ' A font is split into three values named from strName; e.g. Name=Memo gives
                ' Memo_FontSize, Memo_FontFamily and Memo_FontStyle, which myRegistryGet reads
                ' back by the same suffixes.
                Dim fntSize As Single = oControl.Font.Size
                Dim strtmp As String = oControl.Font.FontFamily.Name
                Dim stlTmp As Integer = oControl.Font.Style
                myRegistryValueSet(AppName, Section, strName & "_FontSize", fntSize)
                myRegistryValueSet(AppName, Section, strName & "_FontFamily", strtmp)
                myRegistryValueSet(AppName, Section, strName & "_FontStyle", stlTmp)
            Case "SelectedItem"
                If TypeOf oControl Is ComboBox Then
                    cmb = CType(oControl, ComboBox)
                    ' With no selection an empty string is stored; on load that empty string
                    ' compares equal to Nothing and clears the selection.
                    If cmb.SelectedItem Is Nothing Then
                        myRegistryValueSet(AppName, Section, strName, "")
                    Else
                        myRegistryValueSet(AppName, Section, strName, cmb.SelectedItem.ToString)
                    End If
                ElseIf TypeOf oControl Is ListBox Then
                    lbox = CType(oControl, ListBox)
                    myRegistryValueSet(AppName, Section, strName, lbox.SelectedItem.ToString)
                Else
                    MsgBox(oControl.Name & "はComboBoxまたはListBoxではありません")
                End If
            Case "SelectedIndex"
                If TypeOf oControl Is ComboBox Then
                    cmb = CType(oControl, ComboBox)
                    ' The index is stored as an Integer, so -1 is written when nothing is
                    ' selected.
                    myRegistryValueSet(AppName, Section, strName, cmb.SelectedIndex)
                ElseIf TypeOf oControl Is ListBox Then
                    lbox = CType(oControl, ListBox)
                    myRegistryValueSet(AppName, Section, strName, lbox.SelectedIndex)
                Else
                    MsgBox(oControl.Name & "はComboBoxまたはListBoxではありません")
                End If
            Case "Checked"
                If TypeOf oControl Is CheckBox Then
                    ckBox = CType(oControl, CheckBox)
                    ' RegistryKey.SetValue stores a Boolean as its string form, "True" or "False",
                    ' which myRegistryGet converts back on assignment to Checked.
                    myRegistryValueSet(AppName, Section, strName, ckBox.Checked)
                ElseIf TypeOf oControl Is RadioButton Then
                    rbBtn = CType(oControl, RadioButton)
                    ' As in mySettingSet, only the checked radio button writes its rbCheckedValue,
                    ' so the group shares one registry value named by strName.
                    If rbBtn.Checked = True Then
                        intTmp = KeyWordValueGet(ConfigStringGet(rbBtn.Tag.ToString), "rbCheckedValue")
                        myRegistryValueSet(AppName, Section, strName, intTmp)
                    End If
                Else
                    MsgBox(oControl.Name & "はCheckBoxまたRadioButtonではありません")
                End If
            Case Else
                MsgBox(oControl.Name & "のTagに収納した情報のプロパティ名指定に間違いがある可能性があります")
        End Select

    End Sub

    '*****レジストリに設定する
    Public Sub myRegistryValueSet(ByVal AppName As String, Section As String, ByVal strName As String, ByVal obj As Object)
        ' This builds the same HKEY_CURRENT_USER key that VB's SaveSetting and GetSetting use:
        ' Software\VB and VBA Program Settings\AppName\Section.
        Dim strPath As String = "Software\VB and VBA Program Settings\" & AppName & "\" & Section
        Try
            ' CreateSubKey opens the key or creates it, so the first save for a new AppName or
            ' Section needs no setup. The value kind follows the .NET type: Integer as DWORD,
            ' other values as strings.
            My.Computer.Registry.CurrentUser.CreateSubKey(strPath).SetValue(strName, obj)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    '******レジストリより取得する******
    Public Function myRegistryValueGet(ByVal AppName As String, Section As String, ByVal strName As String, ByVal defaluValue As Object) As Object
        Dim strPath As String = "Software\VB and VBA Program Settings\" & AppName & "\" & Section
        Dim resvalue As Object = Nothing
        Try
            ' CreateSubKey is used for reading too, so a lookup creates an empty section key when
            ' none exists; GetValue then returns defaluValue for an absent value.
            resvalue = My.Computer.Registry.CurrentUser.CreateSubKey(strPath).GetValue(strName, defaluValue)

        Catch ex As Exception
            ' The message is shown here and the exception is still rethrown, so callers must
            ' handle it as well.
            MsgBox(ex.Message)
            Throw
        End Try

        Return resvalue
    End Function

    '******個別にコントロールのデータに相当する設定をレジストリーより取得しコントロールーに設定する******
    ' 　ctlのstrProperty相当のデータをMyAppクラスObjectのstrName相当に設定する
    'HKEY_CURRENT_USER\Software\VB and VBA Program Settings\(アプリケーション名)\Setting
    '20200408
    Public Sub myRegistryGet(ByVal AppName As String, Section As String, ByVal strName As String, ByRef oControl As Control, ByVal strProperty As String)
        Dim cmb As New ComboBox
        Dim lbox As New ListBox
        Dim ckBox As New CheckBox
        Dim rbBtn As New RadioButton
        Dim intTmp As Integer
        Dim objtmp As New Object
        Dim strtmp As String
        Dim oldWaytmp As Integer

        Select Case strProperty
            Case "Text"
                ' An absent value gives Nothing, which is assigned to Text through implicit
                ' conversion.
                oControl.Text = myRegistryValueGet(AppName, Section, strName, Nothing)
            Case "Value"
                CObj(oControl).Value = myRegistryValueGet(AppName, Section, strName, Nothing)
            Case "BackColor"
                ' The default passed is the control default's ARGB, so an absent value restores
                ' Control.DefaultBackColor.
                oldWaytmp = myRegistryValueGet(AppName, Section, strName, Control.DefaultBackColor.ToArgb)
                ' A stored 0 is treated as unset and replaced with the default instead of being
                ' turned into a fully transparent color.
                If oldWaytmp = 0 Then
                    oldWaytmp = Control.DefaultBackColor.ToArgb
                End If
                oControl.BackColor = Color.FromArgb(oldWaytmp)
            Case "ForeColor"
                oldWaytmp = myRegistryValueGet(AppName, Section, strName, Control.DefaultForeColor.ToArgb)
                If oldWaytmp = 0 Then
                    oldWaytmp = Control.DefaultForeColor.ToArgb
                End If
                oControl.ForeColor = Color.FromArgb(oldWaytmp)
            Case "Font"
                ' Each font part falls back to Control.DefaultFont, so a partly stored font mixes
                ' stored and default parts; e.g. stored size 12 and style 1 with no family gives
                ' the default family at 12 points, Bold.
                Dim fntSize As Single = myRegistryValueGet(AppName, Section, strName & "_FontSize", Control.DefaultFont.Size)
                Dim fntFntmly As String = myRegistryValueGet(AppName, Section, strName & "_FontFamily", Control.DefaultFont.FontFamily.Name)
                ' The stored Integer converts straight to the FontStyle flags, as written by
                ' myRegistrySet.
                Dim fntstyle As FontStyle = myRegistryValueGet(AppName, Section, strName & "_FontStyle", Control.DefaultFont.Style)
                oControl.Font = New Font(fntFntmly, fntSize, fntstyle)
            Case "SelectedItem"
                Dim idx As Integer = -1
                If TypeOf oControl Is ComboBox Then
                    cmb = CType(oControl, ComboBox)
                    strtmp = myRegistryValueGet(AppName, Section, strName, Nothing)
                    ' In VB a String equals Nothing when it is empty, so both an absent value and
                    ' the "" saved for no selection give index -1.
                    If strtmp = Nothing Then
                        idx = -1
                    Else
                        ' Items are matched by their ToString text, the form myRegistrySet stored;
                        ' the loop does not stop at a match, so the last item with that text is
                        ' selected.
                        For i As Integer = 0 To cmb.Items.Count - 1 '20210206
                            If cmb.Items(i).ToString = strtmp Then
                                idx = i
                            End If
                        Next
                    End If
                    ' An unmatched text leaves idx at -1, which clears the selection.
                    cmb.SelectedIndex = idx
                ElseIf TypeOf oControl Is ListBox Then
                    lbox = CType(oControl, ListBox)
                    strtmp = myRegistryValueGet(AppName, Section, strName, Nothing)
                    If strtmp = Nothing Then
                        idx = -1
                    Else
                        For i As Integer = 0 To lbox.Items.Count - 1
                            If lbox.Items(i).ToString = strtmp Then
                                idx = i
                            End If
                        Next
                    End If
                    lbox.SelectedIndex = idx
                Else
                    MsgBox(oControl.Name & "はComboBoxまたはListBoxではありません")
                End If
            Case "SelectedIndex"
                If TypeOf oControl Is ComboBox Then
                    cmb = CType(oControl, ComboBox)
                    ' An absent value passes Nothing, which converts to 0 and selects the first
                    ' item; an index outside the item range raises ArgumentOutOfRangeException.
                    cmb.SelectedIndex = myRegistryValueGet(AppName, Section, strName, Nothing)
                ElseIf TypeOf oControl Is ListBox Then
                    lbox = CType(oControl, ListBox)
                    lbox.SelectedIndex = myRegistryValueGet(AppName, Section, strName, Nothing)
                Else
                    MsgBox(oControl.Name & "はComboBoxまたはListBoxではありません")
                End If
            Case "Checked"
                If TypeOf oControl Is CheckBox Then
                    ckBox = CType(oControl, CheckBox)
                    ' The stored "True" or "False" text converts to Boolean; an absent value
                    ' converts from Nothing to False.
                    ckBox.Checked = myRegistryValueGet(AppName, Section, strName, Nothing)
                ElseIf TypeOf oControl Is RadioButton Then
                    rbBtn = CType(oControl, RadioButton)
                    ' The default 0 means an absent value checks only a button whose
                    ' rbCheckedValue is 0.
                    If CInt(myRegistryValueGet(AppName, Section, strName, 0)) = CInt(KeyWordValueGet(ConfigStringGet(rbBtn.Tag.ToString), "rbCheckedValue")) Then
                        rbBtn.Checked = True
                    Else
                        rbBtn.Checked = False
                    End If
                Else
                    MsgBox(oControl.Name & "はCheckBoxまたRadioButtonではありません")
                End If
            Case Else
                MsgBox(oControl.Name & "のTagに収納した情報のプロパティ名指定に間違いがある可能性があります")
        End Select

    End Sub

    '******個別にコントロールのConfig値のクリア******
    ' 　ctlのstrProperty相当のデータをMyAppクラスObjectのstrName相当に設定する
    '20200408
    Public Sub myRegistryClear(ByVal AppName As String, Section As String, ByVal strName As String, ByRef oControl As Control, ByVal strProperty As String)

        ' The path stops at AppName, so the Section itself is the key removed below.
        Dim strPath As String = "Software\VB and VBA Program Settings\" & AppName

        Try
            ' The whole Section key is deleted, clearing every value stored under it, including
            ' other controls that share the section. DeleteSubKey throws when the section is
            ' missing or has child keys, and the exception reaches the caller.
            My.Computer.Registry.CurrentUser.CreateSubKey(strPath).DeleteSubKey(Section)

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "private Interface"
    '******コントロールのTag文字列の解釈を行う******
    '　Tag文字列の{}間の文字列取得
    '
    Private Function ConfigStringGet(ByVal str As String) As String
        ' Returns the text between the first "{" and the next "}"; e.g. "note{Stor=Registry,
        ' Name=W}x" gives "Stor=Registry, Name=W", and a Tag lacking either brace gives "".
        If str.IndexOf("{") < 0 Then
            str = ""
        Else
            ' The text is cut after the opening brace first, so the closing brace is searched only
            ' after it.
            str = str.Substring(str.IndexOf("{") + 1)
            If str.IndexOf("}") < 0 Then
                str = ""
            Else
                str = str.Remove(str.IndexOf("}"))
            End If
        End If
        Return str
    End Function

    '******文字列内からキーワードの値を返す******
    Private Function KeyWordValueGet(ByVal strObject As String, ByVal strKeyWord As String) As String
        Dim str As String

        '20200723
        'Nameは、予約語指定になっているので、注入時に置き換え
        If strKeyWord = "Name" AndAlso strObject.Contains("AppName") Then
            ' Without this swap, the "Name" search would hit the "Name" inside "AppName" when
            ' AppName comes first. The swap changes only the local copy of the spec.
            strObject = strObject.Replace("AppName", "App")
        End If

        ' The first occurrence anywhere in the spec is used, so a keyword appearing earlier inside
        ' another key or value is matched there.
        If strObject.Contains(strKeyWord) Then
            ' Trace for "Name" in "App=A, Section=S, Name=W, Property=Text": after the keyword
            ' comes "=W, Property=Text", after "=" comes "W, Property=Text", and cutting at the
            ' first comma leaves "W".
            str = strObject.Substring(strObject.IndexOf(strKeyWord) + (strKeyWord.Length))
            str = str.Substring(str.IndexOf("=") + 1)
            str = str.Trim
            ' Values end at the first comma, so a value cannot itself contain a comma.
            If str.IndexOf(",") >= 0 Then
                str = str.Remove(str.IndexOf(",")).Trim
            End If
            If str.Length = 0 Then
                ' An empty value, as in "Name=," or "Name=" at the end, throws, so callers never
                ' receive "" from this function.
                Throw New ApplicationException("文字列「" & strObject & "」には文字列「" & strKeyWord & "」の値がありません。入力間違いの可能性があります。")
            Else
                KeyWordValueGet = str
            End If
        Else
            Throw New ApplicationException("文字列「" & strObject & "」内に文字列「" & strKeyWord & "」が見つかりません。入力間違いの可能性があります。")
        End If
    End Function

#End Region

#Region "Public Property"
    '******MySettingsプロパティ******
    'MySettingsを取得および設定
    Public Property MySettings As ApplicationSettingsBase
        Get
            ' Every MySettings read, write and clear and the Save in MyConfigSave go through this
            ' one object, so it must be assigned before those calls.
            Return Me.appsettingObject
        End Get
        Set(ByVal value As ApplicationSettingsBase)
            Me.appsettingObject = value
        End Set
    End Property

#End Region
End Class
End Namespace
