''' <summary>
''' Registers Alt+Space as a system-wide hotkey when the form loads, then hides the form so it only
''' receives WM_HOTKEY. Each press toggles Form2, calling Form1.follow before showing it, and
''' closing the form releases the hotkey.
''' </summary>
Public Class frmHotkey

#Region "global hotkey stuff"
    Public Declare Function RegisterHotKey Lib "user32" (ByVal hwnd As IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As Integer) As Integer

    Public Declare Function UnregisterHotKey Lib "user32" (ByVal hwnd As IntPtr, ByVal id As Integer) As Integer
#End Region
#Region "constant"
    ''' <summary>
    ''' The same id is used for registering, unregistering and the WParam check in WndProc.
    ''' </summary>
    Private Const MYKEYID1 As Integer = 9
    Public Const WM_HOTKEY As Integer = &H312
    Public Const MOD_ALT As Integer = &H1
    Public Const VK_F1 As Integer = &H70
    Public Const VK_F12 As Integer = &H7B
    Public Const VK_Spacebar As Integer = &H20
#End Region
#Region "form stuff"
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)


        ' Only id MYKEYID1 toggles the panel, Form2; every message still reaches the base handler.
        If m.Msg = WM_HOTKEY And m.WParam.ToInt32() = MYKEYID1 Then
            If Form2.Visible = False Then
                Form1.follow()
                Form2.Show()
            Else
                Form2.Visible = False
            End If
        End If

        MyBase.WndProc(m)
    End Sub

    Private Sub frmHotkey_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Must pass the same handle and id that RegisterHotKey used.
        UnregisterHotKey(Me.Handle, MYKEYID1)
    End Sub

    Private Sub frmHotkey_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The result is not checked, so if registration fails the form stays hidden and no hotkey
        ' arrives.
        RegisterHotKey(Me.Handle, MYKEYID1, MOD_ALT, VK_Spacebar)
        ' Show makes the form visible after Load returns, so the hide waits until then.
        Me.BeginInvoke(New MethodInvoker(AddressOf Me.Hide))
    End Sub
#End Region
End Class
