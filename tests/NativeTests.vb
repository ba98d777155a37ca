Imports System.ComponentModel
Imports System.Runtime.InteropServices

Public Class NativeTests
    <DllImport("user32.dll")>
    Private Shared Function GetWindowDisplayAffinity(hWnd As IntPtr, ByRef affinity As UInteger) As Boolean
    End Function

    ''' <summary>
    ''' The key is registered, HotKeyPressed comes only for a WM_HOTKEY with its own ID, a key
    ''' already taken is refused, and Dispose frees it.
    ''' </summary>
    <Fact>
    Public Sub HotKeyAnswersItsOwnIdAndIsFreedOnDispose()
        Using window As New Form()
            Dim keys As HotKeyRegister.KeyModifiers = HotKeyRegister.KeyModifiers.Control Or HotKeyRegister.KeyModifiers.Alt
            Dim pressed As Integer = 0
            Using hotKey As New HotKeyRegister(window.Handle, 7, keys, Windows.Forms.Keys.L)
                AddHandler hotKey.HotKeyPressed, Sub() pressed += 1
                hotKey.PreFilterMessage(Message.Create(window.Handle, &H312, New IntPtr(7), IntPtr.Zero))
                hotKey.PreFilterMessage(Message.Create(window.Handle, &H312, New IntPtr(8), IntPtr.Zero))
                hotKey.PreFilterMessage(Message.Create(window.Handle, &H100, New IntPtr(7), IntPtr.Zero))
                Assert.Equal(1, pressed)
                Assert.Throws(Of Win32Exception)(Function() New HotKeyRegister(window.Handle, 9, keys, Windows.Forms.Keys.L))
            End Using
            Using again As New HotKeyRegister(window.Handle, 9, keys, Windows.Forms.Keys.L)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Prohibiting imaging sets the window's display affinity; allowing it clears it.
    ''' </summary>
    <Fact>
    Public Sub ProhibitImagingSetsAndClearsTheDisplayAffinity()
        Using window As New Form()
            Dim affinity As UInteger
            Permissions.ProhibitImaging(window.Handle, True)
            GetWindowDisplayAffinity(window.Handle, affinity)
            Assert.Equal(1UI, affinity)
            Permissions.ProhibitImaging(window.Handle, False)
            GetWindowDisplayAffinity(window.Handle, affinity)
            Assert.Equal(0UI, affinity)
        End Using
    End Sub
End Class
