Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shows the widget as the program's start does, and closes and disposes its forms after each
''' test (frmHotkey, being disabled, stays alive on Close).
''' </summary>
Public MustInherit Class WidgetTest
    Implements IDisposable

    Protected ReadOnly Widget As RedApple.Form1 = RedApple.My.MyProject.Forms.Form1

    Protected Sub New()
        Widget.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>Raises a control's event through its protected On... method, as a mouse or the tray would.</summary>
    Protected Shared Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        With RedApple.My.MyProject.Forms
            For Each form As Form In { .Form3, .Form2, .frmHotkey, Widget}
                form.Close()
                form.Dispose()
            Next
        End With
        Application.DoEvents()
    End Sub
End Class
