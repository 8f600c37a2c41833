' Mono's Windows Forms and GDI+ are not safe across threads: the tests of this assembly run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class PopUpTests

    <Fact>
    Public Sub Popup_list_returns_the_clicked_item_and_Escape_cancels()
        Dim pop As New skPopUpFlpC
        pop.setInit()
        pop.setMojiretu("赤;青;黄")
        pop.setShow("")
        Dim frm As Form = Application.OpenForms.OfType(Of skPopUpFlp).Single()
        Dim items = frm.Controls(0).Controls.Cast(Of Control).ToList()
        Assert.Equal({"赤", "青", "黄"}, items.Select(Function(c) c.Text))

        DirectCast(items(1), Button).PerformClick()
        Assert.Equal(0, pop.Cancel)
        Assert.Equal(1, pop.intListindex)
        Assert.Equal("青", pop.strListText)
        Assert.False(frm.Visible)

        pop.setShow("")
        ' No window manager under xvfb activates the form for SendKeys: the key reaches the form's KeyDown directly.
        GetType(Form).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {New KeyEventArgs(Keys.Escape)})
        Assert.Equal(1, pop.Cancel)
        Assert.False(frm.Visible)
        pop.setDispose()
    End Sub

End Class
