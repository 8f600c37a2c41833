Imports System.Text
Imports FenleTra.Common
Imports FenleTra.Common.ObraNex

''' <summary>
''' Element type for the XML round trip below; after loading, the test compares only 名称, so No is
''' written but never checked.
''' </summary>
Public Class Kouji
    Public Property No As Integer
    Public Property 名称 As String
End Class

Public Class CommonTests

    ''' <summary>
    ''' A new GUID on each call keeps repeated runs from sharing a file, and ext is appended as
    ''' given, so it must include its leading dot.
    ''' </summary>
    Private Function TempFile(ext As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ext)
    End Function

    <Fact>
    Public Sub Parameter_strings_are_rewritten_and_read_by_key()
        Dim d As New DalviLin
        ' Entries of the second string replace matching keys of the first, and unknown keys are
        ' added: 条件自動設定 becomes 0, 表示設定 keeps 架空町, and 追加 is appended; without a third argument
        ' the entries are split on semicolons.
        Dim prm As String = d.PrmSet("表示設定=架空町;条件自動設定=1;", "条件自動設定=0;追加=あ")
        Assert.Equal("架空町", d.PrmGet(prm, "表示設定"))
        Assert.Equal("0", d.PrmGet(prm, "条件自動設定"))
        Assert.Equal("あ", d.PrmGet(prm, "追加"))
        ' A key that is absent gives an empty string, not Nothing or an exception.
        Assert.Equal("", d.PrmGet(prm, "無い"))
        ' A trailing delimiter adds no bare entry; a key spaced with a full-width blank is found.
        Assert.Equal("a=1,b=3", d.PrmSet("a=1,b=2", "b=3,", ","))
        Assert.Equal("1", d.PrmGet("甲　=1;乙 =2", "甲"))
    End Sub

    <Fact>
    Public Sub Address_kanji_numbers_with_ten_are_written_as_digits()
        ' Each kanji numeral with a tens place becomes full-width digits (三十 gives ３０, 十五 gives
        ' １５); 番 between them becomes a full-width hyphen and the trailing 号 is dropped.
        Assert.Equal("架空市本町３０－１５", NormalizeAddressStr("架空市本町三十番十五号"))
    End Sub

    <Fact>
    Public Sub Era_dates_are_written_in_the_Japanese_calendar()
        Dim d As New DalviLin
        Dim value As String = "2019/05/01"
        ' value is rewritten in place and the call returns True; 2019/05/01 is the first day of
        ' 令和, so the era year is 1, padded to 01.
        Assert.True(d.日付文字列("和暦年月日", value))
        Assert.Equal("令和01年05月01日", value)
        ' With the year starting in April, 2019/03/31 still falls in the year that began on
        ' 2018/04/01, which is 平成30.
        Assert.Equal("平成30年度", New ObraNex.ObraNex().Date_Time("四月始和暦年度", "2019/03/31"))
    End Sub

    <Fact>
    Public Sub Xml_serializer_saves_and_loads_a_list()
        Dim product As String = "test" & Guid.NewGuid().ToString("N")
        ' A unique product name gives each run its own folder, and Finally removes it.
        Dim xs As New Xml.SkXmlSerializer("Kouji", product, "Sub")
        Try
            xs.Save(New List(Of Kouji) From {New Kouji With {.No = 1, .名称 = "工事"}, New Kouji With {.No = 2, .名称 = "委託"}})
            ' A second instance built with the same three arguments reads what the first saved, so
            ' the storage place depends only on those arguments.
            Dim back As List(Of Kouji) = New Xml.SkXmlSerializer("Kouji", product, "Sub").Load(Of Kouji)()
            Assert.Equal({"工事", "委託"}, back.Select(Function(k) k.名称).ToArray())
        Finally
            ' The recursive delete runs even when an assertion fails, clearing the folder under
            ' CommonApplicationData\CalvaNor that the test expects the serializer to use.
            Directory.Delete(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "CalvaNor", product), True)
        End Try
    End Sub

    <Fact>
    Public Sub String_convert_widens_and_narrows()
        Dim sc As New StringConvert
        ' Letters and digits both widen to full-width forms, and Hankaku turns this output back
        ' into the exact input.
        Assert.Equal("ＡＢＣ１２３", sc.Zenkaku("ABC123"))
        Assert.Equal("ABC123", sc.Hankaku("ＡＢＣ１２３"))
    End Sub

    <Fact>
    Public Sub Serialized_settings_come_back_through_Get_dicserializeValue()
        Dim dic As New Dictionary(Of String, Object) From {
            {"基本入力設定", New Dictionary(Of String, Object) From {{"工種別歩掛年月日", "2020/04/01"}, {"回数", 3}}},
            {"名前", "設定"}}
        Dim text As String = ""
        ' The nested dictionary is written into text, passed ByRef, and the call returns True; the
        ' integer 3 is later read back as the string "3".
        Assert.True(New FenleTra.Common.Dictionary().dicserialize(0, dic, text))

        Dim d As New DalviLin
        Assert.Equal("2020/04/01", d.Get_dicserializeValue(text, "基本入力設定", "工種別歩掛年月日"))
        Assert.Equal("3", d.Get_dicserializeValue(text, "基本入力設定", "回数"))
        ' 名前 holds a plain string rather than a dictionary, so asking it for a sub-key gives an
        ' empty string instead of an error.
        Assert.Equal("", d.Get_dicserializeValue(text, "名前", "x"))
        ' The path is split on [,]: the first segment picks the outer key, whose value is the
        ' serialized text, and the next two pick the section and the item inside it.
        Assert.Equal("2020/04/01", New FenleTra.Common.Dictionary().valueGet2(New Dictionary(Of String, Object) From {{"パラメータセンタ", text}}, "パラメータセンタ[,]基本入力設定[,]工種別歩掛年月日", ""))
        ' Text that is not serialized data raises a plain Exception, and Assert.Throws accepts
        ' only that exact type, not a subclass.
        Assert.Throws(Of Exception)(Function() d.Get_dicserializeValue("壊れた", "a", "b"))
    End Sub

    <Fact>
    Public Sub File_log_appends_lines_in_its_encoding()
        ' The log is written and read with the same Shift_JIS encoding, which lets the Japanese
        ' text compare equal.
        Dim log As New SkLog.SKFileLog With {.strLogFile = TempFile(".log"), .textEncoding = Encoding.GetEncoding("shift_jis")}
        ' A full entry ends with the entry type, the event id and the message, separated by tabs;
        ' the short overload on the next line only has to end with its message.
        log.Append("一行目", EventLogEntryType.Warning, 1)
        log.Append("二行目")
        Dim lines As String() = File.ReadAllLines(log.strLogFile, Encoding.GetEncoding("shift_jis"))
        Assert.Equal(2, lines.Length)
        Assert.EndsWith(vbTab & "Warning" & vbTab & "1" & vbTab & "一行目", lines(0))
        Assert.EndsWith("二行目", lines(1))
        File.Delete(log.strLogFile)
    End Sub

    <Fact>
    Public Sub Text_and_ini_files_are_written_and_read()
        Dim sk As New SkFile.SkFile
        Dim path As String = TempFile(".ini")
        ' The spaces around = and after the value must be trimmed when the value is read, and the
        ' second section reuses the key, so the lookup has to stay inside [設定].
        sk.Textfile_Output(path, "[設定]" & vbCrLf & "レジストリ = 架空 " & vbCrLf)
        sk.Textfile_Append(path, "[他]" & vbCrLf & "レジストリ=別" & vbCrLf)
        Dim text As String = ""
        sk.Textfile_Input(path, text)
        Assert.StartsWith("[設定]", text)
        Assert.Equal("架空", sk.IniFile_Get("設定", "レジストリ", "", path))
        ' A key that is absent returns the default that was passed in.
        Assert.Equal("無し", sk.IniFile_Get("設定", "無いキー", "無し", path))
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub Start_permission_decryption_refuses_without_the_keys()
        ' As the start check does: encrypt today's date, then decrypt the permission text.
        Dim sec As New SkSecurity.SkSecurity
        Dim wf As String = ""
        Dim bytes As Byte() = {}
        ' With these keys Angoka returns False; only the flag is checked, not wf or bytes.
        Assert.False(sec.Angoka(CStr(Now.Date), wf, bytes, SkSecurity.SkSecurity.SecurityKey0, SkSecurity.SkSecurity.SecurityIV0))
        Dim result As String = ""
        ' ThrowsAny accepts any exception type, and result must still be empty afterwards, so
        ' nothing may be written to it before the failure.
        Assert.ThrowsAny(Of Exception)(Sub() sec.Fukugo(result, "85_46_69_72_167_74_239_192_49_60_96_229_161_170_163_140", "_", SkSecurity.SkSecurity.SecurityKey0, SkSecurity.SkSecurity.SecurityIV0))
        Assert.Equal("", result)
    End Sub

End Class
