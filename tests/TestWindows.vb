Imports System.Reflection

''' <summary>
''' Helpers for driving windows as a user's clicks do.
''' </summary>
Public Module TestWindows
    ''' <summary>
    ''' Lets the window system and the window manager answer pending requests.
    ''' </summary>
    Public Sub Pump()
        For i As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(25)
        Next
    End Sub

    ''' <summary>
    ''' Raises an event the way the window system does, through the control's protected On... method.
    ''' </summary>
    Public Sub Raise(target As Object, onMethod As String, e As EventArgs)
        target.GetType().GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
        Pump()
    End Sub

    ''' <summary>
    ''' Chooses a menu item, as a click on it does: the menu's ItemClicked event.
    ''' </summary>
    Public Sub ChooseItem(menu As ToolStrip, itemName As String)
        Raise(menu, "OnItemClicked", New ToolStripItemClickedEventArgs(menu.Items(itemName)))
    End Sub

    Public Function Shown(Of T As {Form, New})() As T
        Dim window As New T()
        window.Show()
        Pump()
        Return window
    End Function
End Module
