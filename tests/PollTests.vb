<Collection("frmMain")>
Public Class PollTests
    Private ReadOnly hotel As Hotel

    ''' <summary>
    ''' xUnit passes in the one Hotel instance that HotelCollection creates for the whole
    ''' collection.
    ''' </summary>
    Public Sub New(hotel As Hotel)
        Me.hotel = hotel
    End Sub

    ''' <summary>Records each balloon the tray icons show, in order.</summary>
    Private Shared Function WatchBalloons(form As frmMain) As List(Of String)
        ' The handlers fill this list as balloons appear, so callers read it only after pumping.
        ' Balloons shown before the handlers are attached are not recorded.
        Dim shown As New List(Of String)
        AddHandler form.OnlineTray.BalloonTipShown, Sub() shown.Add("online")
        AddHandler form.OfflineTray.BalloonTipShown, Sub() shown.Add("offline")
        Return shown
    End Function

    <Fact>
    Public Sub FirstPollShowsOnlineAndConnected()
        ' The page is set before the form starts, so the poll that runs at start reads Online.
        SetStatus("Online")
        SaveHotel(hotel)
        Using form = Start()
            ' The startup poll finishes while messages are pumped, not inside Start, so the test
            ' waits for the label.
            Assert.True(PumpUntil(Function() form.lblStatusChange.Text = "Online", 5))
            ' All three pictures take their address from the saved fields, and SaveHotel sets each
            ' field to hotel.Url & "status.png".
            Assert.Equal({hotel.Url & "status.png", hotel.Url & "status.png", hotel.Url & "status.png"},
                         {form.picServerStatus.ImageLocation, form.picWebStatus.ImageLocation, form.picMainStatus.ImageLocation})
            Assert.Equal("Online", ReadStatusTxt())
            Assert.True(form.OnlineTray.Visible)
            Assert.False(form.OfflineTray.Visible)
            Assert.Equal("Connected", form.lblRemoteStatus.Text)
            ' Once a poll has finished, the interval is 60000 ms again. Straight after Refresh it
            ' is 1000 ms (see RefreshAndTrayUpdatePollWithinASecond).
            Assert.Equal(60000, form.Update1.Interval)
            ' A .invalid host name never resolves, so the connection label changes while the
            ' status stays Online.
            form.txtRemoteName.Text = "nohost.invalid"
            Refresh(form, "Online")
            Assert.Equal("Not Connected", form.lblRemoteStatus.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PollKeepsTheLastStatusForOtherTextsAndShowsTheLabelWithoutABottomImage()
        SaveHotel(hotel)
        Using form = Start()
            ' With no bottom image address, the text label is shown instead of picMainStatus.
            form.txtRemoteStatusSmall.Text = ""
            PollWith(form, "Online")
            Assert.True(form.lblStatusChange.Visible)
            Assert.False(form.picMainStatus.Visible)
            ' A marker value, used to show that an Offline poll leaves the connection label alone.
            form.lblRemoteStatus.Text = "unchanged"
            PollWith(form, "Offline")
            Assert.Equal("Offline", form.lblStatusChange.Text)
            Assert.True(form.OfflineTray.Visible)
            Assert.False(form.OnlineTray.Visible)
            Assert.Equal("unchanged", form.lblRemoteStatus.Text)
            ' The page returns an HTTP error, and no status.txt with known text will be written.
            ' The test therefore waits for the interval to return to 60000 as the sign that the
            ' poll finished.
            form.txtRemotePHPStatus.Text = hotel.Url & "missing.php"
            form.btnRefresh.PerformClick()
            Assert.True(PumpUntil(Function() form.Update1.Interval = 60000, 5))
            Assert.Equal("Offline", form.lblStatusChange.Text)
            form.txtRemotePHPStatus.Text = hotel.Url & "status.php"
            ' The text is "Online" plus a line feed, so it differs from "Online". status.txt still
            ' receives the raw text, and the status label keeps its last value, Offline.
            PollWith(form, "Online" & vbLf)
            Assert.Equal("Offline", form.lblStatusChange.Text)
            ' With the bottom image address restored, the picture replaces the label again.
            form.txtRemoteStatusSmall.Text = hotel.Url & "status.png"
            PollWith(form, "Online")
            Assert.False(form.lblStatusChange.Visible)
            Assert.True(form.picMainStatus.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub GoingOfflineRestartsTheServerAndEachChangeWarns()
        SaveHotel(hotel)
        Using form = Start()
            form.chkAutoRestart.Checked = True
            Dim balloons = WatchBalloons(form)
            PollWith(form, "Online")
            ' The log is cleared after the Online poll, so only scripts run for the Offline change
            ' are seen.
            IO.File.Delete(LogFile)
            PollWith(form, "Offline")
            Assert.True(PumpUntil(Function() Logged().Contains("restart.bat"), 5))
            ' The page is not set here. The poll is expected to read Online after restart.bat has
            ' run.
            Refresh(form, "Online")
            Assert.Equal("Online", form.lblStatusChange.Text)
            ' One balloon appears for each change, including the first Online, and in order.
            Assert.Equal({"online", "offline", "online"}, balloons)
        End Using
    End Sub

    <Fact>
    Public Sub NoRestartOrBalloonWhenTheirOptionsAreOffAndNoOfflineBalloonWithoutTheTray()
        SaveHotel(hotel)
        Using form = Start()
            Dim balloons = WatchBalloons(form)
            ' Auto restart, warnings and the tray are all off, so the Offline change must run
            ' nothing and warn nothing.
            form.chkAutoRestart.Checked = False
            form.chkWarn.Checked = False
            form.chkTray.Checked = False
            PollWith(form, "Online")
            IO.File.Delete(LogFile)
            PollWith(form, "Offline")
            Assert.Empty(balloons)
            ' With warnings on but the tray still off, only the Online change may show a balloon.
            form.chkWarn.Checked = True
            PollWith(form, "Online")
            PollWith(form, "Offline")
            ' A script that was not run leaves nothing to wait for, so the test pumps for a full
            ' second before checking that the log is empty.
            Pump(1)
            Assert.Empty(Logged())
            Assert.Equal({"online"}, balloons)
        End Using
    End Sub

    <Fact>
    Public Sub RefreshAndTrayUpdatePollWithinASecond()
        SetStatus("Online")
        SaveHotel(hotel)
        Using form = Start()
            Assert.True(PumpUntil(Function() form.lblStatusChange.Text = "Online", 5))
            SetStatus("Offline")
            ' The click drops the interval to 1000 ms at once, so the next tick polls within the
            ' two seconds allowed below.
            form.btnRefresh.PerformClick()
            Assert.Equal(1000, form.Update1.Interval)
            Assert.True(PumpUntil(Function() form.lblStatusChange.Text = "Offline", 2))
            SetStatus("Online")
            ' The tray menu's Update item behaves the same way as Refresh.
            form.UpdateToolStripMenuItem.PerformClick()
            Assert.Equal(1000, form.Update1.Interval)
            Assert.True(PumpUntil(Function() form.lblStatusChange.Text = "Online", 2))
        End Using
    End Sub
End Class
