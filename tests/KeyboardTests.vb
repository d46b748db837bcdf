''' <summary>
''' Calls KeyboardHook directly with crafted events to check which keys it swallows. It also checks
''' that showing and closing Form1 installs and removes the hook. Swallowed counts any nonzero
''' result as swallowed.
''' </summary>
Public Class KeyboardTests
    Const WM_KEYDOWN As Integer = &H100
    Const WM_KEYUP As Integer = &H101
    Const WM_SYSKEYDOWN As Integer = &H104
    Const LLKHF_ALTDOWN As Integer = &H20

    Private Function Swallowed(ByVal message As Integer, ByVal key As Keys, Optional ByVal flags As Integer = 0) As Boolean
        Dim kbd As New Keyboard.KBDLLHOOKSTRUCT With {.vkCode = key, .flags = flags}
        Return Keyboard.KeyboardHook(0, New IntPtr(message), kbd) <> IntPtr.Zero
    End Function

    <Fact>
    Public Sub HookSwallowsAltTabAltEscAndWinROnly()
        Assert.True(Swallowed(WM_SYSKEYDOWN, Keys.Tab, LLKHF_ALTDOWN))
        Assert.True(Swallowed(WM_SYSKEYDOWN, Keys.Escape, LLKHF_ALTDOWN))
        Assert.False(Swallowed(WM_KEYDOWN, Keys.A))
        ' Tab without the alt flag must pass.
        Assert.False(Swallowed(WM_KEYDOWN, Keys.Tab))

        ' R depends on winDown left by earlier calls, so the LWin down and up events must come
        ' before each R check.
        Swallowed(WM_KEYDOWN, Keys.LWin)
        Assert.True(Swallowed(WM_KEYDOWN, Keys.R))
        Swallowed(WM_KEYUP, Keys.LWin)
        Assert.False(Swallowed(WM_KEYDOWN, Keys.R))
    End Sub

    <Fact>
    Public Sub StartingForm1HooksAndClosingUnhooks()
        Dim frm As New Form1
        frm.Show()
        Assert.NotEqual(IntPtr.Zero, Keyboard.hookID)
        frm.Close()
        Assert.Equal(IntPtr.Zero, Keyboard.hookID)
    End Sub
End Class
