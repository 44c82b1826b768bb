Imports System.Reflection

Public Class Form2Tests
    Inherits WidgetTest

    ''' <summary>
    ''' This is the default Form2 instance, the same one the widget shows, so its visibility
    ''' reflects what the widget did.
    ''' </summary>
    Private ReadOnly Panel As RedApple.Form2 = RedApple.My.MyProject.Forms.Form2

    Private Sub AssertPanelBesideWidget()
        Assert.True(Panel.Visible)
        ' The panel sits 190 px (0.95 × 200) left of the widget and 40% of the widget's height
        ' below the widget's top.
        Assert.Equal(Widget.Left - CInt(0.95 * 200), Panel.Left)
        Assert.Equal(Widget.Top + CInt(0.4 * Widget.Height), Panel.Top)
    End Sub

    <Fact>
    Sub LeafClickShowsPanelBesideWidgetAndHidesItAgain()
        Raise(Widget.PictureBox2, "OnClick", EventArgs.Empty)
        AssertPanelBesideWidget()
        Raise(Widget.PictureBox2, "OnClick", EventArgs.Empty)
        Assert.False(Panel.Visible)
    End Sub

    <Fact>
    Sub HotkeyTogglesPanelOnlyForItsId()
        Dim hotkey = RedApple.My.MyProject.Forms.frmHotkey
        ' WndProc is protected, so reflection calls it directly with a WM_HOTKEY message whose
        ' wParam carries the hotkey id.
        Dim wndProc = GetType(RedApple.frmHotkey).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim send = Sub(id As Integer) wndProc.Invoke(hotkey, {Message.Create(hotkey.Handle, RedApple.frmHotkey.WM_HOTKEY, New IntPtr(id), IntPtr.Zero)})
        ' Id 8 must be ignored, and only id 9 toggles the panel.
        send(8)
        Assert.False(Panel.Visible)
        send(9)
        AssertPanelBesideWidget()
        send(9)
        Assert.False(Panel.Visible)
    End Sub

    <Fact>
    Sub PanelLabelOpensUpgradeDialogWithHandCursorOnItsLink()
        Dim upgrade = RedApple.My.MyProject.Forms.Form3
        Widget.Leaf()
        Raise(Panel.Label1, "OnClick", EventArgs.Empty)
        Assert.True(upgrade.Visible)
        ' Hovering over the link label must switch it to the hand cursor.
        Raise(upgrade.Label5, "OnMouseHover", EventArgs.Empty)
        Assert.Equal(Cursors.Hand, upgrade.Label5.Cursor)
    End Sub
End Class
