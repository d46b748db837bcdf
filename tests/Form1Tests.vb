''' <summary>
''' Drives a shown Form1 through its buttons, menu items and a key message, then checks its window
''' style, menu visibility, closing and the About dialog. AssertBorderlessWithNoCaption captures the
''' caption-less look expected after start, maximize and minimize.
''' </summary>
Public Class Form1Tests

    Private Function StartForm1() As Form1
        Dim frm As New Form1
        frm.Show()
        Return frm
    End Function

    Private Sub AssertBorderlessWithNoCaption(ByVal frm As Form1)
        Assert.Equal(FormBorderStyle.None, frm.FormBorderStyle)
        Assert.Equal("", frm.Text)
        Assert.False(frm.ControlBox)
    End Sub

    <Fact>
    Public Sub StartsBorderlessWithNoCaption()
        Dim frm As Form1 = StartForm1()
        AssertBorderlessWithNoCaption(frm)
        frm.Close()
    End Sub

    <Fact>
    Public Sub MenuButtonShowsAndHidesTheMenu()
        Dim frm As Form1 = StartForm1()
        frm.btnMenu.PerformClick()
        Assert.True(frm.MenuStrip1.Visible)
        frm.btnMenu.PerformClick()
        Assert.False(frm.MenuStrip1.Visible)
        frm.Close()
    End Sub

    <Fact>
    Public Sub CloseButtonEscapeAndFileCloseCloseTheForm()
        Dim frm As Form1 = StartForm1()
        frm.btnClose.PerformClick()
        Assert.True(frm.IsDisposed)

        frm = StartForm1()
        ' &H100 is WM_KEYDOWN; sending it through PreProcessMessage with Escape as wParam lets the
        ' form react as if Escape were typed.
        Dim escape As Message = Message.Create(frm.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero)
        frm.PreProcessMessage(escape)
        Assert.True(frm.IsDisposed)

        frm = StartForm1()
        frm.CloseToolStripMenuItem.PerformClick()
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub RestoreMaximizeAndMinimize()
        Dim frm As Form1 = StartForm1()
        frm.RestoreToolStripMenuItem.PerformClick()
        ' Restore brings back a sizable window with its caption and control box.
        Assert.Equal(FormBorderStyle.Sizable, frm.FormBorderStyle)
        Assert.Equal("diggSaver", frm.Text)
        Assert.True(frm.ControlBox)

        frm.MaximizeToolStripMenuItem.PerformClick()
        AssertBorderlessWithNoCaption(frm)

        frm.RestoreToolStripMenuItem.PerformClick()
        ' Minimize is pressed from the restored state, so the check shows that minimizing itself
        ' removes the border again.
        frm.MinimizeToolStripMenuItem.PerformClick()
        AssertBorderlessWithNoCaption(frm)
        frm.Close()
    End Sub

    <Fact>
    Public Sub AboutOpensModallyAndOKCloses()
        Dim frm As Form1 = StartForm1()
        Dim about As frmAbout = Nothing
        Dim wasModal As Boolean
        ' The About dialog blocks inside PerformClick, so this timer ticks from the dialog's
        ' message loop to inspect it and press OK.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   ' Single fails unless exactly one About form is open.
                                   about = Application.OpenForms.OfType(Of frmAbout)().Single()
                                   wasModal = about.Modal
                                   about.btnOK.PerformClick()
                               End Sub
        timer.Start()
        frm.AboutToolStripMenuItem.PerformClick()
        ' These asserts run only after OK has closed the dialog and PerformClick has returned.
        Assert.True(wasModal)
        Assert.Equal(DialogResult.OK, about.DialogResult)
        Assert.False(about.Visible)
        frm.Close()
    End Sub
End Class
