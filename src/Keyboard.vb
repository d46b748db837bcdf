''' <summary>
''' Installs a global low-level keyboard hook whose callback drops certain key combinations and
''' passes every other event on. HookKeyboard stores both the delegate and the hook handle, and
''' KeyboardHook forwards events through that handle. UnhookKeyboard clears both, so a second call
''' does nothing. The winDown flag carries state between callbacks: a Windows-key down sets it and
''' any other Windows-key message clears it. An R press is therefore judged by the Windows-key
''' events that came before it.
''' </summary>
Module Keyboard
    'low-level keyboard hook that swallows alt+tab, alt+esc and win+r
    Const WH_KEYBOARD_LL As Integer = 13
    Const HC_ACTION As Integer = 0
    Const LLKHF_ALTDOWN As Integer = &H20
    Const WM_KEYDOWN As Integer = &H100
    Const WM_SYSKEYDOWN As Integer = &H104
    Const VK_TAB As Integer = &H9
    Const VK_ESCAPE As Integer = &H1B
    Const VK_R As Integer = &H52
    Const VK_LWIN As Integer = &H5B
    Const VK_RWIN As Integer = &H5C

    Friend Structure KBDLLHOOKSTRUCT
        Public vkCode As Integer
        Public scanCode As Integer
        Public flags As Integer
        Public time As Integer
        Public dwExtraInfo As IntPtr
    End Structure

    ''' <summary>
    ''' ByRef lets the callback read the native event structure whose pointer arrives as lParam.
    ''' </summary>
    Private Delegate Function KeyboardHookDelegate(ByVal nCode As Integer, ByVal wParam As IntPtr, ByRef lParam As KBDLLHOOKSTRUCT) As IntPtr
    Private Declare Function SetWindowsHookEx Lib "user32" Alias "SetWindowsHookExA" (ByVal idHook As Integer, ByVal lpfn As KeyboardHookDelegate, ByVal hMod As IntPtr, ByVal dwThreadId As Integer) As IntPtr
    Private Declare Function UnhookWindowsHookEx Lib "user32" (ByVal hHook As IntPtr) As Integer
    Private Declare Function CallNextHookEx Lib "user32" (ByVal hHook As IntPtr, ByVal nCode As Integer, ByVal wParam As IntPtr, ByRef lParam As KBDLLHOOKSTRUCT) As IntPtr

    Friend hookID As IntPtr
    'kept here so the delegate is not collected while the hook is installed
    Private hookCallback As KeyboardHookDelegate
    Private winDown As Boolean

    Public Sub HookKeyboard()
        hookCallback = AddressOf KeyboardHook
        ' Thread id 0 with this assembly's module handle makes the hook cover all threads; on
        ' failure hookID stays IntPtr.Zero and UnhookKeyboard skips the removal.
        hookID = SetWindowsHookEx(WH_KEYBOARD_LL, hookCallback, Runtime.InteropServices.Marshal.GetHINSTANCE(GetType(Keyboard).Module), 0)
    End Sub

    Public Sub UnhookKeyboard()
        If hookID <> IntPtr.Zero Then
            UnhookWindowsHookEx(hookID)
            hookID = IntPtr.Zero
            hookCallback = Nothing
        End If
    End Sub

    Friend Function KeyboardHook(ByVal nCode As Integer, ByVal wParam As IntPtr, ByRef lParam As KBDLLHOOKSTRUCT) As IntPtr
        ' Events with any other nCode go straight to CallNextHookEx.
        If nCode = HC_ACTION Then
            Dim altDown As Boolean = (lParam.flags And LLKHF_ALTDOWN) <> 0
            If lParam.vkCode = VK_LWIN Or lParam.vkCode = VK_RWIN Then
                ' A key-up message sets winDown back to False, and the Windows key itself is never
                ' swallowed.
                winDown = (wParam.ToInt32() = WM_KEYDOWN Or wParam.ToInt32() = WM_SYSKEYDOWN)
            ElseIf (altDown And (lParam.vkCode = VK_TAB Or lParam.vkCode = VK_ESCAPE)) Or (winDown And lParam.vkCode = VK_R) Then
                ' A nonzero result stops the event; for example, Tab with flags &H20 takes the
                ' altDown branch and returns 1.
                Return New IntPtr(1)
            End If
        End If
        Return CallNextHookEx(hookID, nCode, wParam, lParam)
    End Function
End Module
