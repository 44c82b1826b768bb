' Runs a small desktop widget that is made transparent, placed near the top right of the screen
' and can be dragged by either of its two picture boxes. Folder paths are read once at load into
' public fields, and the shortcut menu handlers reuse them to open folders, the control panel,
' browsers, web pages and a notes file. Clicking the second picture toggles Form2, which follow
' places beside this form. Double-clicking the first picture hides the widget, sends Win+M to
' minimise other windows, then shows the widget again.
Imports System.Runtime.InteropServices

Public Class Form1

    ''' <summary>
    ''' keybd_event treats this dwFlags value as a key release; passing 0 instead means a key press.
    ''' </summary>
    Const KEYEVENTF_KEYUP = &H2
    Const VK_LWIN = &H5B

    ''' <summary>
    ''' drag is true only between a MouseDown and a MouseUp on either picture box. mousex and mousey
    ''' hold the cursor's offset from the form's top-left corner, so the grabbed point stays under
    ''' the cursor while dragging.
    ''' </summary>
    Dim drag As Boolean
    Dim mousex As Integer
    Dim mousey As Integer

    ''' <summary>
    ''' Holds the last result from Shell or ShellExecute; only the ShellExecute result is ever
    ''' tested.
    ''' </summary>
    Dim rc As Integer
    ''' <summary>
    ''' These stay Nothing until GetFolderPaths runs during Load, and the menu handlers read them.
    ''' </summary>
    Public DocumentsPath As String
    Public PicturesPath As String
    Public MusicPath As String

    Private Declare Function ShellExecute Lib "Shell32.dll" Alias _
                "ShellExecuteA" (ByVal hWnd As Integer, _
                                 ByVal lpOperation As String, _
                                 ByVal lpFile As String, _
                                 ByVal lpParameters As String, _
                                 ByVal lpDirectory As String, _
                                 ByVal nShowCmd As Integer) As Integer

    Private Declare Sub keybd_event Lib "user32" ( _
    ByVal bVk As Byte, _
    ByVal bScan As Byte, _
    ByVal dwFlags As Integer, _
    ByVal dwExtraInfo As Integer)

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        '-------------------Fill Forms Background Transparently
        Me.TransparencyKey = Me.BackColor
        PictureBox1.BackColor = Me.BackColor
        '-------------------

        '-------------------Give Form1 a shortcut menu
        Me.ContextMenuStrip = ContextMenuStrip1
        '-------------------'

        GetFolderPaths()

        '----------------Sets Forms Location
        Me.Left = 0.8 * My.Computer.Screen.Bounds.Width
        Me.Top = 0.1 * My.Computer.Screen.Bounds.Height
        '-------------
        frmHotkey.Show()
    End Sub


    ''' <summary>
    ''' Desktop hides the form before sending the keys, and Show then brings the widget back right
    ''' after the keystrokes are queued.
    ''' </summary>
    Private Sub PictureBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick
        Desktop()
        Me.Show()
    End Sub

    ''' <summary>
    ''' Sends Win+M by pressing Win, then M, then releasing M and Win. The widget hides first so
    ''' the shortcut acts on the other windows.
    ''' </summary>
    Public Sub Desktop()
        On Error Resume Next

        Me.Hide()
        keybd_event(VK_LWIN, 0, 0, 0)
        keybd_event(Asc("M"), 0, 0, 0)
        keybd_event(Asc("M"), 0, KEYEVENTF_KEYUP, 0)
        keybd_event(VK_LWIN, 0, KEYEVENTF_KEYUP, 0)

    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        drag = True
        ' For example, a cursor at (1600, 200) on a form at (1536, 108) stores the offset (64,
        ' 92). Moving the cursor to (1000, 300) then puts the form at (936, 208).
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        drag = False
    End Sub

    ''' <summary>
    ''' This repeats the PictureBox1 drag logic and shares the same drag flag and offsets. A click
    ''' here also reaches PictureBox2_Click, which toggles Form2.
    ''' </summary>
    Private Sub PictureBox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseDown
        drag = True
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    Private Sub PictureBox2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseMove
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub

    Private Sub PictureBox2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseUp
        drag = False
    End Sub

    Public Sub GetFolderPaths()
        ' SpecialFolder.Personal is the user's Documents folder.
        DocumentsPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        PicturesPath = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
        MusicPath = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
    End Sub


    Private Sub ExitProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitProgramToolStripMenuItem.Click

        ' The tray icon is disposed first so it leaves the notification area at once. Form2 is
        ' then closed before this form.
        NotifyIcon1.Dispose()
        Form2.Close()
        Me.Close()
    End Sub

    Private Sub ComputerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComputerToolStripMenuItem.Click
        ' Process.Start passes this shell namespace string to the shell, which opens it in
        ' Explorer.
        Process.Start("::{20d04fe0-3aea-1069-a2d8-08002b30309d}")

    End Sub

    Private Sub ControlPanelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControlPanelToolStripMenuItem.Click
        rc = Shell("control.exe", vbNormalFocus, False)
    End Sub

    Private Sub DocumentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentsToolStripMenuItem.Click
        Process.Start(DocumentsPath)

    End Sub

    Private Sub PicturesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicturesToolStripMenuItem.Click
        Process.Start(PicturesPath)
    End Sub

    Private Sub MusicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MusicToolStripMenuItem.Click
        Process.Start(MusicPath)
    End Sub

    Private Sub InternetExplorerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InternetExplorerToolStripMenuItem.Click
        Process.Start("iexplore.exe")
    End Sub

    Private Sub MozillaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MozillaToolStripMenuItem.Click

        ' ShellExecute finds firefox.exe by name. Any result of 40 or less is reported to the user
        ' as the browser not being installed.
        rc = ShellExecute(0, "", "firefox.exe", "", "", vbNormalFocus)
        If rc <= 40 Then
            MsgBox("Mozilla firefox is not installed.")
        End If

    End Sub

    Private Sub GoogleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleToolStripMenuItem.Click
        Process.Start("http://www.google.com")
    End Sub

    Private Sub MyNotesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyNotesToolStripMenuItem.Click

        ' CreateDirectory does nothing when the folder already exists, so it can run on every
        ' click.
        System.IO.Directory.CreateDirectory(DocumentsPath & "\" & "RedAppleLite")

        ' The file is created with a placeholder line only when it is absent, so notes already
        ' written are kept.
        If Not (System.IO.File.Exists(DocumentsPath & "\" & "RedAppleLite" & "\" & "myNotes.txt")) Then
            Dim MyFile As System.IO.StreamWriter
            MyFile = System.IO.File.CreateText(DocumentsPath & "\" & "RedAppleLite" & "\" & "myNotes.txt")
            MyFile.WriteLine("Any text you want!")

            MyFile.Flush()
            MyFile.Close()
        End If

        Dim NotesPath As String
        NotesPath = (DocumentsPath & "\" & "RedAppleLite" & "\" & "myNotes.txt")

        ' Shell starts Notepad with the file path as its argument, and the False argument means it
        ' returns without waiting for Notepad to close.
        Shell("notepad.exe" & " " & NotesPath, vbNormalFocus, False)

    End Sub

    Private Sub NotifyIcon1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.Click
        Me.Show()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Leaf()
    End Sub

    Public Sub Leaf()
        ' When Form2 is hidden it is positioned first and then shown; when it is visible it is
        ' only hidden.
        If Not (Form2.Visible = True) Then
            follow()
            Form2.Show()
        Else
            Form2.Visible = False
        End If
    End Sub

    Public Sub follow()
        ' For example, with this form at Left 1536 and Height 200 and Form2 at Width 100, Form2
        ' gets Left 1441 and Top = Me.Top + 80. It therefore overlaps this form by 5% of its own
        ' width.
        Form2.Left = Me.Left - (0.95 * Form2.Width)
        Form2.Top = Me.Top + (0.4 * Me.Height)
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub ToolStripFacebook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripFacebook.Click
        Process.Start("http://www.facebook.com")
    End Sub

    Private Sub ToolStripTwitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTwitter.Click
        Process.Start("http://www.twitter.com")
    End Sub

    Private Sub PapaTmenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PapaTmenuItem.Click
        Process.Start("http://www.softwarehouse.example")
    End Sub


    Private Sub HideMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideMenuItem.Click
        ' Only hides the widget; clicking the tray icon shows it again.
        Me.Hide()
    End Sub
End Class
