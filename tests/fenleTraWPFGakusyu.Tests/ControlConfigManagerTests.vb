Imports fenleTra.WPF.Gakusyu

Public Class ControlConfigManagerTests
    ''' <summary>
    ''' A folder name unique to each test instance, so saved layouts never mix between runs.
    ''' </summary>
    Private ReadOnly _folder As String = "GakusyuTest_" & Guid.NewGuid.ToString("N")

    ''' <summary>
    ''' Only the form, control and value vary; the mode 通常 and the textbox text property stay fixed.
    ''' </summary>
    Private Shared Function Entry(form As String, control As String, value As String) As ControlPropertyConfig
        Return New ControlPropertyConfig With {.FormName = form, .Mode = "通常", .ControlName = control,
            .ControlTypeName = "textbox", .ControlPropertyName = "text", .ValueTypeName = "String", .SetteiValue = value}
    End Function

    <Fact>
    Public Sub SavedLayoutsOfTwoFormsAreReadBackPerForm()
        Dim first As New ControlConfigManager With {.configsorce = New List(Of ControlPropertyConfig) From {Entry("FormA", "TextBox1", "あ")}}
        ' Both forms save into the same folder, so Load has to tell their layouts apart by form
        ' name.
        first.SaveAfterLoad("FormA", "通常", _folder)
        Dim second As New ControlConfigManager With {.configsorce = New List(Of ControlPropertyConfig) From {Entry("FormB", "TextBox1", "い")}}
        second.SaveAfterLoad("FormB", "通常", _folder)

        Dim loaded As New ControlConfigManager
        loaded.Load("FormA", "通常", _folder, "")

        Dim only = Assert.Single(loaded.configsorce)
        Assert.Equal("あ", only.SetteiValue)
        loaded.Load("FormB", "通常", _folder, "")
        Assert.Equal("い", Assert.Single(loaded.configsorce).SetteiValue)
        ' A caller that loads with an option name finds the layout it saved.
        loaded.Load("FormA", "通常", _folder, "ｵﾌﾟｼｮﾝ")
        Assert.Equal("あ", Assert.Single(loaded.configsorce).SetteiValue)
    End Sub

    <Fact>
    Public Sub WithoutUserLayoutTheDealerLayoutIsLoaded()
        ' Writes the "_代理店" file directly through the serializer, without any user save, so Load
        ' can only fall back to it.
        Call New FenleTra.Common.Xml.SkXmlSerializer("PropertyGakusyu", _folder, "_代理店").Save(New List(Of ControlPropertyConfig) From {Entry("FormA", "TextBox1", "代理店")})

        Dim loaded As New ControlConfigManager
        loaded.Load("FormA", "通常", _folder, "")

        Assert.Equal("代理店", Assert.Single(loaded.configsorce).SetteiValue)
    End Sub
End Class
