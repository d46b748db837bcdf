''' <summary>
''' Turns the form into a borderless full-screen display for an embedded browser, which loads a page
''' chosen from the menu and is reloaded by a timer. On load, the form hides the Windows taskbar
''' (window class Shell_traywnd), installs the keyboard hook and stretches itself over the primary
''' screen through CoverWholeScreen. FormClosed shows the taskbar again and removes the hook. The
''' Minimize, Maximize and Restore items each pair a window state with matching chrome and taskbar
''' visibility. When the application's sentBy value is "noShow", the form closes during Load
''' instead.
''' </summary>
Public Class Form1
    'constants and dll imports for maximizing and minimizing
    Const SM_CXSCREEN As Integer = 0
    Const SM_CYSCREEN As Integer = 1
    Const HWND_TOP As Integer = 0
    Const SWP_HIDEWINDOW As Integer = &H80
    Const SWP_SHOWWINDOW As Integer = &H40
    Private Declare Function GetSystemMetrics Lib "user32" (ByVal nIndex As Integer) As Integer
    Private Declare Function SetWindowPos Lib "user32" (ByVal hwnd As IntPtr, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer

    ''' <summary>
    ''' Moves frm to the top of the Z-order at (0,0) and sizes it to the primary screen as
    ''' GetSystemMetrics reports it, so on a 1920x1080 screen the window becomes 1920 by 1080. frm
    ''' has no declared type, so WindowState and handle are bound late, and an object without them
    ''' fails at run time. The Integer from SetWindowPos becomes True when it is nonzero.
    ''' </summary>
    Public Function CoverWholeScreen(ByVal frm) As Boolean
        Dim ret As Integer
        Dim screen_width As Integer
        Dim screen_height As Integer

        ' A form that arrives Maximized, as it does from the Maximize item, ends up Normal, with
        ' its full-screen size coming only from SetWindowPos.
        frm.WindowState = FormWindowState.Normal

        ' Get screen's dimensions.
        screen_width = GetSystemMetrics(SM_CXSCREEN)
        screen_height = GetSystemMetrics(SM_CYSCREEN)

        ' Position the window to fill the screen.
        ret = SetWindowPos(frm.handle, HWND_TOP, 0, 0, screen_width, screen_height, SWP_SHOWWINDOW)

        Return ret
    End Function

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any sentBy value other than "noShow" takes the full-screen path.
        If My.Application.sentBy <> "noShow" Then
            'hook keyboard for alt+tab, alt+esc and win+r
            Keyboard.HookKeyboard()
            Me.Text = ""
            Me.ControlBox = False
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            ' The taskbar hidden here is shown again in FormClosed, and the menu items toggle it
            ' again later.
            Dim hwnd As Integer = FindWindow("Shell_traywnd", "")
            SetWindowPos(hwnd, HWND_TOP, 0, 0, 0, 0, SWP_HIDEWINDOW)
            CoverWholeScreen(Me)
        Else
            ' Normal first: Mono's Form.SetVisibleCore uses the handle of a closed form that is Maximized.
            Me.WindowState = FormWindowState.Normal
            Close()
        End If

    End Sub
    ''' <summary>
    ''' Runs on every close, including the immediate Close in Load's "noShow" branch, so the unhook
    ''' and taskbar show happen there too.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'unhook keyboard when form is closed or else keyboard will not work right
        Keyboard.UnhookKeyboard()
        Dim hwnd As Integer = FindWindow("Shell_traywnd", "")
        SetWindowPos(hwnd, HWND_TOP, 0, 0, 0, 0, SWP_SHOWWINDOW)
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenu.Click
        If MenuStrip1.Visible = False Then
            MenuStrip1.Visible = True
        Else
            MenuStrip1.Visible = False
        End If
        Me.ControlBox = False
        Me.Focus()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim frm As New frmAbout
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows the taskbar again but keeps the untitled, borderless chrome.
    ''' </summary>
    Private Sub MinimizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
        Me.Text = ""
        Me.ControlBox = False
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Dim hwnd As Integer = FindWindow("Shell_traywnd", "")
        SetWindowPos(hwnd, HWND_TOP, 0, 0, 0, 0, SWP_SHOWWINDOW)
    End Sub

    ''' <summary>
    ''' The form ends up Normal rather than Maximized, because CoverWholeScreen resets the state
    ''' before sizing the form to the screen, and the taskbar stays hidden.
    ''' </summary>
    Private Sub MaximizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaximizeToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Maximized
        Me.Text = ""
        Me.ControlBox = False
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Dim hwnd As Integer = FindWindow("Shell_traywnd", "")
        SetWindowPos(hwnd, HWND_TOP, 0, 0, 0, 0, SWP_HIDEWINDOW)
        CoverWholeScreen(Me)
    End Sub

    ''' <summary>
    ''' Only this item turns the title, control box and sizable border back on, which returns the
    ''' form to an ordinary window.
    ''' </summary>
    Private Sub RestoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Normal
        Me.Text = "diggSaver"
        Me.ControlBox = True
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        Dim hwnd As Integer = FindWindow("Shell_traywnd", "")
        SetWindowPos(hwnd, HWND_TOP, 0, 0, 0, 0, SWP_SHOWWINDOW)
    End Sub
    ''' <summary>
    ''' Each of these four items assigns a different Flash movie URL to the browser, and that
    ''' assignment starts navigation.
    ''' </summary>
    Private Sub StackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StackToolStripMenuItem.Click
        Dim uri As New Uri("http://labs.digg.com/stack/main.swf")
        Me.WebBrowser1.Url = uri
    End Sub

    Private Sub SwarmToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwarmToolStripMenuItem.Click
        Dim uri As New Uri("http://labs.digg.com/swarm/main.swf")
        Me.WebBrowser1.Url = uri
    End Sub

    Private Sub ArcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArcToolStripMenuItem.Click
        Dim uri As New Uri("http://labs.digg.com/arc/main.swf")
        Me.WebBrowser1.Url = uri
    End Sub

    Private Sub BigSpyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BigSpyToolStripMenuItem.Click
        Dim uri As New Uri("http://labs.digg.com/bigspy/main.swf")
        Me.WebBrowser1.Url = uri
    End Sub

    Private Sub focusTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles focusTimer.Tick
        ' focusTimer fires every 1000 ms, so focus is taken back within about a second.
        If Me.Focused = False Then Me.Focus()
    End Sub

    ''' <summary>
    ''' Reloads whichever page the browser currently shows, so the last menu choice persists across
    ''' ticks.
    ''' </summary>
    Private Sub refreshPageTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refreshPageTimer.Tick
        Me.WebBrowser1.Refresh()
    End Sub
End Class
