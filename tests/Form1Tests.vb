Imports System.IO

Public Class Form1Tests
    Inherits WidgetTest

    <Fact>
    Sub StartPlacesWidgetWithMenuTrayIconAndHiddenHotkeyForm()
        Dim hotkey = RedApple.My.MyProject.Forms.frmHotkey
        ' The widget starts at 80% of the primary screen's width and 10% of its height, so a
        ' 1920×1080 screen gives Left 1536 and Top 108.
        Assert.Equal(CInt(0.8 * Screen.PrimaryScreen.Bounds.Width), Widget.Left)
        Assert.Equal(CInt(0.1 * Screen.PrimaryScreen.Bounds.Height), Widget.Top)
        Assert.Same(Widget.ContextMenuStrip1, Widget.ContextMenuStrip)
        Assert.True(Widget.NotifyIcon1.Visible)
        ' The hotkey form needs a window handle even while hidden, because hotkey messages are
        ' addressed to that handle.
        Assert.True(hotkey.IsHandleCreated)
        Assert.False(hotkey.Visible)
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Sub DragMovesWidgetWithCursorUntilMouseUp(byLeaf As Boolean)
        Dim picture As PictureBox = If(byLeaf, Widget.PictureBox2, Widget.PictureBox1)
        Dim press = New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        ' Pressing 20 px right of and 10 px below the widget's corner sets the grab offset, so
        ' moving the cursor to (300, 400) must put the widget at (280, 390).
        Cursor.Position = New Point(Widget.Left + 20, Widget.Top + 10)
        Raise(picture, "OnMouseDown", press)
        Cursor.Position = New Point(300, 400)
        Raise(picture, "OnMouseMove", press)
        Assert.Equal(New Point(280, 390), Widget.Location)

        Raise(picture, "OnMouseUp", press)
        ' Once the button is released, further moves leave the widget where it was.
        Cursor.Position = New Point(500, 500)
        Raise(picture, "OnMouseMove", press)
        Assert.Equal(New Point(280, 390), Widget.Location)
    End Sub

    ''' <summary>
    ''' Redirecting descriptor 2 itself, rather than the .NET Console, captures standard-error text
    ''' written by native code.
    ''' </summary>
    Private Declare Function dup Lib "libc" (fd As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (fd As Integer, fd2 As Integer) As Integer
    Private Declare Function creat Lib "libc" (path As String, mode As Integer) As Integer
    Private Declare Function close Lib "libc" (fd As Integer) As Integer

    <Fact>
    Sub DoubleClickOnAppleShowsDesktopAndWidgetAgain()
        ' The user32 stand-in prints each key event to standard error; catch it in a file.
        Dim log = Path.GetTempFileName(), saved = dup(2), fd = creat(log, &O600)
        dup2(fd, 2)
        Raise(Widget.PictureBox1, "OnDoubleClick", EventArgs.Empty)
        ' Standard error is restored before the log descriptor is closed, so later output never
        ' goes to a closed descriptor.
        dup2(saved, 2)
        close(fd)
        close(saved)
        Assert.True(Widget.Visible)
        ' The first key goes down, the second is pressed and released, and then the first is
        ' released; Substring(13) strips the 13-character prefix.
        Assert.Equal({"key 0x5B down", "key 0x4D down", "key 0x4D up", "key 0x5B up"},
                     File.ReadAllLines(log).Where(Function(l) l.StartsWith("keybd_event: ")).Select(Function(l) l.Substring(13)))
        File.Delete(log)
    End Sub

    <Fact>
    Sub HideMenuHidesWidgetUntilTrayIconClick()
        Widget.HideMenuItem.PerformClick()
        Assert.False(Widget.Visible)
        Raise(Widget.NotifyIcon1, "OnClick", EventArgs.Empty)
        Assert.True(Widget.Visible)
    End Sub

    <Fact>
    Sub MyNotesCreatesNoteOnceAndNeverOverwritesIt()
        ' A fresh random folder keeps real documents untouched and starts with no note, so the
        ' click must create both the RedAppleLite folder and the file.
        Widget.DocumentsPath = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim note = Path.Combine(Widget.DocumentsPath, "RedAppleLite", "myNotes.txt")
        Widget.MyNotesToolStripMenuItem.PerformClick()
        Assert.Equal("Any text you want!" & Environment.NewLine, File.ReadAllText(note))

        ' A second click must leave an existing note as it is.
        File.WriteAllText(note, "mine")
        Widget.MyNotesToolStripMenuItem.PerformClick()
        Assert.Equal("mine", File.ReadAllText(note))
        Directory.Delete(Widget.DocumentsPath, True)
    End Sub

    <Fact>
    Sub ExitClosesPanelAndWidget()
        Dim panel = RedApple.My.MyProject.Forms.Form2
        Widget.Leaf()
        Widget.ExitProgramToolStripMenuItem.PerformClick()
        Assert.True(panel.IsDisposed)
        Assert.True(Widget.IsDisposed)
    End Sub
End Class
