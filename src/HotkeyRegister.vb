' Registers a system-wide hotkey for a window handle with user32 and raises HotKeyPressed when
' Windows reports it. The constructor stores the handle, id, modifiers and key, registers them,
' and only then installs the instance as an application message filter, so a failed registration
' throws before any filter is added. PreFilterMessage watches messages pumped by the WinForms loop
' for WM_HOTKEY carrying this instance's id, and Dispose undoes both steps.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Public Class HotKeyRegister
    Implements IDisposable
    Implements IMessageFilter

    Public Sub New(handle As IntPtr, id As Integer, modifiers As KeyModifiers, key As Keys)
        Me.Handle = handle
        Me.ID = id
        Me.Modifiers = modifiers
        Me.Key = key
        RegisterHotKey()
        Application.AddMessageFilter(Me)
    End Sub

#Region "Properties"

    Public Event HotKeyPressed As EventHandler

    Private _registered As Boolean

    Private _handle As IntPtr
    Public Property Handle As IntPtr
        Get
            Return _handle
        End Get
        Private Set(value As IntPtr)
            _handle = value
        End Set
    End Property

    Private _id As Integer
    Public Property ID As Integer
        Get
            Return _id
        End Get
        Private Set(value As Integer)
            _id = value
        End Set
    End Property

    Private _modifiers As KeyModifiers
    Public Property Modifiers As KeyModifiers
        Get
            Return _modifiers
        End Get
        Private Set(value As KeyModifiers)
            _modifiers = value
        End Set
    End Property

    Private _key As Keys
    Public Property Key As Keys
        Get
            Return _key
        End Get
        Private Set(value As Keys)
            _key = value
        End Set
    End Property

#End Region

    Private Sub RegisterHotKey()
        ' Resolves to the shared P/Invoke overload because arguments are passed; the parameterless
        ' instance Sub cannot match. Windows refuses the registration when the same key and
        ' modifier combination is already registered.
        Dim success As Boolean = HotKeyRegister.RegisterHotKey(Me.Handle, Me.ID,
                                                               Me.Modifiers,
                                                               Me.Key)
        _registered = success

        If Not _registered Then
            ' The parameterless Win32Exception picks up the last Win32 error, which SetLastError
            ' on the import keeps available.
            Throw New Win32Exception
        End If
    End Sub


    <System.Security.Permissions.PermissionSet(
      System.Security.Permissions.SecurityAction.LinkDemand, Name:="FullTrust")>
    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        ' No return value is ever assigned, so the function returns False and every message is
        ' passed on, letting other filters and the window still see it.
        If m.Msg = WM_HOTKEY Then
            ' WParam carries the id given at registration, so several instances can share one
            ' handle as long as their ids differ.
            If m.WParam.ToInt32 = Me.ID Then
                RaiseEvent HotKeyPressed(Me, EventArgs.Empty)
            End If
        End If
    End Function


    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub


    Protected Overridable Sub Dispose(disposing As Boolean)
        ' With disposing False nothing is released, so the hotkey and filter stay in place.
        If disposing Then
            HotKeyRegister.UnregisterHotKey(Me.Handle,
                                            Me.ID)
            Application.RemoveMessageFilter(Me)
        End If
    End Sub

#Region "Constants and Enumerations"

    Private Const WM_HOTKEY As Integer = &H312

    <Flags()>
    Public Enum KeyModifiers
        None = 0
        Alt = &H1
        Control = &H2
        Shift = &H4
        Windows = &H8
    End Enum

#End Region

#Region "P/Invoke Declarations"

    <DllImport("user32.dll",
               SetLastError:=True,
               CharSet:=CharSet.Auto)>
    Private Shared Function RegisterHotKey(
                 ByVal hWnd As IntPtr,
                 ByVal id As Integer,
                 ByVal modifiers As KeyModifiers,
                 ByVal key As Keys) As Boolean
    End Function


    <DllImport("user32.dll",
               SetLastError:=True,
               CharSet:=CharSet.Auto)>
    Private Shared Function UnregisterHotKey(
                 ByVal hWnd As IntPtr,
                 ByVal id As Integer) As Boolean
    End Function

#End Region

End Class
