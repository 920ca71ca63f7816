''' <summary>
''' Checks how closing, minimizing and the tray icons move the window between screen and tray.
''' Events that come from the desktop's tray or the system are raised by calling the target's
''' protected On... method through Raise. Each test polls first, so the tray icon matching the
''' status is the one expected to appear.
''' </summary>
<Collection("frmMain")>
Public Class WindowTests
    Private ReadOnly hotel As Hotel

    Public Sub New(hotel As Hotel)
        Me.hotel = hotel
    End Sub

    ''' <summary>A tray icon's clicks come from the desktop's tray, a shutdown's close from the system; the target's own On... method raises them the same way.</summary>
    Private Shared Sub Raise(target As Object, method As String, args As EventArgs)
        ' The method is found as a non-public instance member and invoked with the one event
        ' argument.
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {args})
    End Sub

    <Fact>
    Public Sub CloseHidesToTrayAndTheTrayBringsTheWindowBack()
        SetStatus("Online")
        SaveHotel(hotel)
        Using form = Start()
            Assert.True(PumpUntil(Function() form.lblStatusChange.Text = "Online", 5))
            ' With the status Online, Close hides the window and shows the Online tray icon.
            form.btnClose.PerformClick()
            Assert.False(form.Visible)
            Assert.True(form.OnlineTray.Visible)
            Raise(form.OnlineTray, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
            Assert.True(form.Visible)
            form.btnClose.PerformClick()
            ' The Restore menu item shows the window and hides both tray icons.
            form.RestoreToolStripMenuItem.PerformClick()
            Assert.True(form.Visible)
            Assert.False(form.OnlineTray.Visible Or form.OfflineTray.Visible)
            IO.File.Delete(LogFile)
            form.RestartServerToolStripMenuItem.PerformClick()
            Assert.True(PumpUntil(Function() Logged().Contains("restart.bat"), 5))
        End Using
    End Sub

    <Fact>
    Public Sub OfflineBalloonRestartsOnlyWhenAskedAndCloseBoxAndMinimizeGoToTrayOnlyWithTheirOptions()
        SaveHotel(hotel)
        Using form = Start()
            PollWith(form, "Offline")
            form.btnClose.PerformClick()
            Assert.True(form.OfflineTray.Visible)
            IO.File.Delete(LogFile)
            ' With chkBalloonClick off, clicking the balloon only brings the window back and runs
            ' no script.
            Raise(form.OfflineTray, "OnBalloonTipClicked", EventArgs.Empty)
            Assert.True(form.Visible)
            form.chkBalloonClick.Checked = True
            Raise(form.OfflineTray, "OnBalloonTipClicked", EventArgs.Empty)
            Assert.True(PumpUntil(Function() Logged().Length > 0, 5))
            ' The extra half second lets any second script reach the log before the exact check.
            Pump(0.5)
            Assert.Equal({"restart.bat"}, Logged())

            ' Minimizing needs the window manager that the README's test command starts.
            form.chkMinToTray.Checked = False
            ' With chkMinToTray off, minimizing keeps the window visible.
            form.WindowState = FormWindowState.Minimized
            Assert.True(PumpUntil(Function() form.WindowState = FormWindowState.Minimized, 2))
            Assert.True(form.Visible)
            form.WindowState = FormWindowState.Normal
            Assert.True(PumpUntil(Function() form.WindowState = FormWindowState.Normal, 2))
            form.chkMinToTray.Checked = True
            ' Close only hides the window at this point, and the form is not disposed.
            form.Close()
            Assert.True(PumpUntil(Function() Not form.Visible, 2))
            Assert.False(form.IsDisposed)
            ' A Windows shutdown close is not cancelled, even though a user's Close is turned into
            ' hiding.
            Dim shutdown As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
            Raise(form, "OnFormClosing", shutdown)
            Assert.False(shutdown.Cancel)
            ' With chkCloseTray off, Close really closes and disposes the form.
            form.chkCloseTray.Checked = False
            form.Close()
            Assert.True(form.IsDisposed)
        End Using
    End Sub
End Class
