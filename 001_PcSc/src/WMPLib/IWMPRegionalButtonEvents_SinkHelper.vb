' Forwards the regional-button event callbacks of the IWMPRegionalButtonEvents COM interface to
' .NET delegates held in public fields. Code in the same assembly creates an instance and assigns
' delegates to the fields it cares about; after that, each interface method that is called invokes
' its matching delegate. A field left as Nothing turns that event into a no-op. The integer field
' is initialised here but not used by any shown method.
Imports PcSc
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices


Namespace Global.WMPLib
''' <summary>
''' ClassInterfaceType.None stops COM from generating a class interface, so COM callers reach the
''' object only through the interface it implements; FHidden marks the type as hidden in the type
''' library.
''' </summary>
<ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)> _
Public NotInheritable Class IWMPRegionalButtonEvents_SinkHelper
    Implements IWMPRegionalButtonEvents

    ''' <summary>
    ''' Set to zero by the constructor and never read or written by any other method here; being
    ''' public, it can be set from outside.
    ''' </summary>
    Public m_dwCookie As Integer

    ''' <summary>
    ''' Each delegate field is public and starts as Nothing. Assigning it turns on the matching
    ''' callback, and assigning Nothing again turns it off. Assignment replaces any earlier
    ''' delegate, so several handlers need a combined delegate.
    ''' </summary>
    Public m_onblurDelegate As IWMPRegionalButtonEvents_onblurEventHandler

    Public m_onfocusDelegate As IWMPRegionalButtonEvents_onfocusEventHandler

    Public m_onclickDelegate As IWMPRegionalButtonEvents_onclickEventHandler

    Public m_ondblclickDelegate As IWMPRegionalButtonEvents_ondblclickEventHandler

    Public m_onmousedownDelegate As IWMPRegionalButtonEvents_onmousedownEventHandler

    Public m_onmouseupDelegate As IWMPRegionalButtonEvents_onmouseupEventHandler

    Public m_onmousemoveDelegate As IWMPRegionalButtonEvents_onmousemoveEventHandler

    Public m_onmouseoverDelegate As IWMPRegionalButtonEvents_onmouseoverEventHandler

    Public m_onmouseoutDelegate As IWMPRegionalButtonEvents_onmouseoutEventHandler

    Public m_onkeypressDelegate As IWMPRegionalButtonEvents_onkeypressEventHandler

    Public m_onkeydownDelegate As IWMPRegionalButtonEvents_onkeydownEventHandler

    Public m_onkeyupDelegate As IWMPRegionalButtonEvents_onkeyupEventHandler

    ''' <summary>
    ''' Every callback does the same thing: a null check, then a parameterless Invoke, so nothing is
    ''' thrown when no handler is set. NoInlining keeps the JIT from inlining these methods.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)> _
    Public Sub onblur() Implements IWMPRegionalButtonEvents.onblur
        If m_onblurDelegate IsNot Nothing Then
            m_onblurDelegate.Invoke()
        End If
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)> _
    Public Sub onfocus() Implements IWMPRegionalButtonEvents.onfocus
        If m_onfocusDelegate IsNot Nothing Then
            m_onfocusDelegate.Invoke()
        End If
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)> _
    Public Sub onclick() Implements IWMPRegionalButtonEvents.onclick
        If m_onclickDelegate IsNot Nothing Then
            m_onclickDelegate.Invoke()
        End If
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)> _
    Public Sub ondblclick() Implements IWMPRegionalButtonEvents.ondblclick
        If m_ondblclickDelegate IsNot Nothing Then
            m_ondblclickDelegate.Invoke()
        End If
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)> _
    Public Sub onmousedown() Implements IWMPRegionalButtonEvents.onmousedown
        If m_onmousedownDelegate IsNot Nothing Then
            m_onmousedownDelegate.Invoke()
        End If
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)> _
    Public Sub onmouseup() Implements IWMPRegionalButtonEvents.onmouseup
        If m_onmouseupDelegate IsNot Nothing Then
            m_onmouseupDelegate.Invoke()
        End If
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)> _
    Public Sub onmousemove() Implements IWMPRegionalButtonEvents.onmousemove
        If m_onmousemoveDelegate IsNot Nothing Then
            m_onmousemoveDelegate.Invoke()
        End If
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)> _
    Public Sub onmouseover() Implements IWMPRegionalButtonEvents.onmouseover
        If m_onmouseoverDelegate IsNot Nothing Then
            m_onmouseoverDelegate.Invoke()
        End If
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)> _
    Public Sub onmouseout() Implements IWMPRegionalButtonEvents.onmouseout
        If m_onmouseoutDelegate IsNot Nothing Then
            m_onmouseoutDelegate.Invoke()
        End If
    End Sub

    ''' <summary>
    ''' The key callbacks, like the mouse ones, pass no arguments to the delegate, so a handler
    ''' cannot learn which key or button was involved from this call.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)> _
    Public Sub onkeypress() Implements IWMPRegionalButtonEvents.onkeypress
        If m_onkeypressDelegate IsNot Nothing Then
            m_onkeypressDelegate.Invoke()
        End If
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)> _
    Public Sub onkeydown() Implements IWMPRegionalButtonEvents.onkeydown
        If m_onkeydownDelegate IsNot Nothing Then
            m_onkeydownDelegate.Invoke()
        End If
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)> _
    Public Sub onkeyup() Implements IWMPRegionalButtonEvents.onkeyup
        If m_onkeyupDelegate IsNot Nothing Then
            m_onkeyupDelegate.Invoke()
        End If
    End Sub

    ''' <summary>
    ''' Friend limits construction to this assembly. The assignments below restate the CLR defaults,
    ''' so every callback starts out disabled.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)> _
    Friend Sub New()
        m_dwCookie = 0
        m_onblurDelegate = Nothing
        m_onfocusDelegate = Nothing
        m_onclickDelegate = Nothing
        m_ondblclickDelegate = Nothing
        m_onmousedownDelegate = Nothing
        m_onmouseupDelegate = Nothing
        m_onmousemoveDelegate = Nothing
        m_onmouseoverDelegate = Nothing
        m_onmouseoutDelegate = Nothing
        m_onkeypressDelegate = Nothing
        m_onkeydownDelegate = Nothing
        m_onkeyupDelegate = Nothing
    End Sub

End Class
End Namespace
