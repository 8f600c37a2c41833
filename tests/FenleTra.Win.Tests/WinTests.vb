Imports System.Configuration
Imports FenleTra.Win.SkConfig

''' <summary>
''' Holds the setting named by the check box's MySettings tag; the property reads and writes the
''' settings store through the indexer under the same name.
''' </summary>
Public Class TestSettings
    Inherits ApplicationSettingsBase

    <UserScopedSetting(), DefaultSettingValue("False")>
    Public Property Checked1 As Boolean
        Get
            Return CBool(Me("Checked1"))
        End Get
        Set(value As Boolean)
            Me("Checked1") = value
        End Set
    End Property
End Class

Public Class WinTests

    <Fact>
    Public Sub Config_manager_saves_and_loads_the_tagged_controls_of_a_form()
        Dim section As String = "S" & Guid.NewGuid().ToString("N")
        Dim frm As New Form With {.Name = "F"}
        ' Each tag lists comma-separated key=value pairs inside braces: where to store, the name
        ' to store under, and which control property to copy.
        Dim txt As New TextBox With {.Name = "txt", .Text = "保存値", .Tag = "{Stor=Registry, AppName=FenleTraWinTests, Section=" & section & ", Name=txt, Property=Text}"}
        Dim chk As New CheckBox With {.Name = "chk", .Checked = True, .Tag = "{Stor=MySettings, Name=Checked1, Property=Checked}"}
        ' This box has no Tag, so saving and loading must leave it alone.
        Dim untagged As New TextBox With {.Name = "free", .Text = "そのまま"}
        frm.Controls.AddRange({txt, chk, untagged})
        Dim settings As New TestSettings
        ' Reset discards what an earlier run may have saved, so the asserts see only this run's
        ' value.
        settings.Reset()
        Dim cfg As New SkConfigIOManager With {.MySettings = settings}

        cfg.MyConfigSave(frm)
        Assert.True(settings.Checked1)
        ' The caller's settings reach disk: a fresh copy reads the saved value.
        Assert.True(New TestSettings().Checked1)
        txt.Text = ""
        chk.Checked = False
        untagged.Text = "変更"
        ' Loading restores only the tagged controls; the untagged box keeps the change made after
        ' saving.
        cfg.MyConfigLoad(frm)

        Assert.Equal("保存値", txt.Text)
        Assert.True(chk.Checked)
        Assert.Equal("変更", untagged.Text)
        ' Registry values are stored under the root that SaveSetting uses, with AppName and
        ' Section taken from the tag, and deleting that section undoes the test.
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\VB and VBA Program Settings\FenleTraWinTests\" & section)
    End Sub

    <Fact>
    Public Sub Control_layout_round_trips_through_the_parameter_string()
        Dim frm As New Form With {.Name = "FX_Test", .Width = 640, .Height = 480}
        Dim splitter As New SplitContainer With {.Name = "SplitContainer1", .Width = 600, .SplitterDistance = 200}
        frm.Controls.Add(splitter)
        Dim lt As New DalroVex.lanleTor
        ' The current width of the form and splitter distance are captured in one string.
        Dim saved As String = lt.getControlPrm(frm, "")

        frm.Width = 300
        splitter.SplitterDistance = 50
        ' Read back as the program does: records splitter on [改行]CR[改行], key and value on [タブ]Tab[タブ].
        Dim dic As New Dictionary(Of String, String)
        ' Each record must split into exactly two parts: a record without the tab marker would
        ' make index 1 throw.
        For Each rec In Split(saved, "[改行]" & vbCr & "[改行]")
            dic.Add(Split(rec, "[タブ]" & vbTab & "[タブ]")(0), Split(rec, "[タブ]" & vbTab & "[タブ]")(1))
        Next
        ' Restoring from the dictionary undoes the width of 300 and the splitter distance of 50.
        lt.setControlPrm(frm, dic)

        Assert.Equal(640, frm.Width)
        Assert.Equal(200, splitter.SplitterDistance)
    End Sub

    <Fact>
    Public Sub Tree_search_finds_a_node_two_levels_down_whose_text_differs_from_its_name()
        Dim tv As New TreeView
        Dim root = tv.Nodes.Add("r", "全体")
        Dim koji = root.Nodes.Add("k1", "工事")
        Dim hoso = koji.Nodes.Add("h1", "舗装")
        ' The tags hold the key=value text that the search compares, so the match comes from 名称 in
        ' the tag, not from the node key h1.
        hoso.Tag = "名称=舗装"
        koji.Tag = "名称=工事"
        Dim result As New Dictionary(Of String, String)
        Dim prm As New Dictionary(Of String, String) From {{"検索対象\名称", "対象"}}

        ' The same node is passed as both the first and second argument; the result must be that
        ' very node object, two levels below it.
        Dim found = New DalroVex.skTreeview().TVKensakuResult(root, root, "舗装", result, prm)

        Assert.Same(hoso, found)
    End Sub

End Class
