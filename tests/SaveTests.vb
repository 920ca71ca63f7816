''' <summary>
''' Checks that each save button on the Hotel Settings, Options and Database Editor tabs writes its
''' values under the HKCU key in Host.KeyPath. Most tests start from ClearSettings so that only the
''' save under test has written anything. Each form is disposed at the end of its Using block before
''' Setting reads the registry, so the values checked are the ones persisted. Setting returns
''' Nothing for a missing name, so a value that was not written shows up as a mismatch.
''' </summary>
<Collection("frmMain")>
Public Class SaveTests
    Private ReadOnly hotel As Hotel

    Public Sub New(hotel As Hotel)
        Me.hotel = hotel
    End Sub

    <Fact>
    Public Sub HotelSaveWritesSetupAndTheFiveFields()
        ClearSettings()
        Using form = Start()
            form.txtRemoteStatusImage.Text = "http://hotel/server.gif"
            form.txtRemoteStatusImageWeb.Text = "http://hotel/web.gif"
            form.txtRemoteStatusSmall.Text = "http://hotel/small.gif"
            form.txtRemotePHPStatus.Text = "http://hotel/status.php"
            form.txtRemoteName.Text = "hotelhost"
            form.tabMain.SelectedTab = form.TabPage7
            form.btnSaveHotel.PerformClick()
        End Using
        ' Besides the five fields, the hotel save writes HotelSetUp as "True". Setting returns
        ' Object, and each one compares equal to the expected string.
        Assert.Equal({"True", "http://hotel/server.gif", "http://hotel/web.gif", "http://hotel/small.gif", "http://hotel/status.php", "hotelhost"},
                     {"HotelSetUp", "HotelStatusImage", "HotelWebStatusImage", "HotelStatusImageSmall", "HotelStatusPHP", "HotelRemoteName"}.Select(AddressOf Setting))
    End Sub

    <Fact>
    Public Sub OptionsSaveWritesTheEightValues()
        ClearSettings()
        Using form = Start()
            form.tabMain.SelectedTab = form.TabPage6
            form.chkAutoRestart.Checked = True
            form.chkWarn.Checked = False
            form.numMinutes.Value = 12
            form.chkStartTray.Checked = False
            form.chkBalloonClick.Checked = True
            form.chkMinToTray.Checked = True
            form.chkCloseTray.Checked = False
            form.btnSave.PerformClick()
        End Using
        ' CStr turns each stored value into text whatever registry type it has, so the number 12
        ' compares as "12". ShowTray is "True" without being set: it comes from chkTray's state at
        ' first start.
        Assert.Equal({"True", "False", "12", "True", "False", "True", "True", "False"},
                     {"AutoRestart", "Warn", "CheckMin", "ShowTray", "StartTray", "BalloonClick", "MinTray", "CloseTray"}.Select(Function(name) CStr(Setting(name))))
    End Sub

    <Fact>
    Public Sub UncheckingShowTrayClearsAndHidesTheTrayOptionsUntilTheNextStart()
        SaveHotel(hotel)
        Using form = Start()
            form.tabMain.SelectedTab = form.TabPage6
            ' Unchecking Show Tray at once clears and hides the four tray options, before any
            ' save.
            form.chkTray.Checked = False
            Dim trayOptions = {form.chkStartTray, form.chkBalloonClick, form.chkMinToTray, form.chkCloseTray}
            ' Or on Booleans is False only when the box is both unchecked and hidden.
            Assert.All(trayOptions, Sub(box) Assert.False(box.Checked Or box.Visible))
            form.btnSave.PerformClick()
            ' Checking Show Tray again shows the boxes but does not check them again.
            form.chkTray.Checked = True
            Assert.All(trayOptions, Sub(box) Assert.True(box.Visible))
        End Using
        ' Show Tray was saved as off, so at the next start the four options begin hidden and
        ' unchecked.
        Using form = Start()
            Assert.False(form.chkTray.Checked)
            Assert.All({form.chkStartTray, form.chkBalloonClick, form.chkMinToTray, form.chkCloseTray}, Sub(box) Assert.False(box.Checked Or box.Visible))
        End Using
    End Sub

    <Fact>
    Public Sub DatabaseEditorSaveWritesTheRegistryAndRemoteIni()
        ClearSettings()
        Using form = Start()
            SaveDatabaseEditor(form)
        End Using
        Assert.Equal({"D:\hotel\db\", "D:\hotel", "D:\"}, {"RemoteDatabase", "RemoteServer", "RemoteDrive"}.Select(AddressOf Setting))
        ' remote.ini is written beside the program as a [remote] section. Its three values are
        ' quoted and its lines are joined by CRLF.
        Assert.Equal("[remote]" & vbCrLf & "remotedatabase=""D:\hotel\db\""" & vbCrLf & "remotelocation=""D:\hotel""" & vbCrLf & "remotedrive=""D:\""",
                     IO.File.ReadAllText(IO.Path.Combine(Folder, "remote.ini")))
    End Sub

    <Fact>
    Public Sub EachSaveOverwritesAnExistingKey()
        ' SaveHotel leaves an existing key, so each later save writes over values that are already
        ' there.
        SaveHotel(hotel)
        Using form = Start()
            form.txtRemoteName.Text = "otherhost"
            form.tabMain.SelectedTab = form.TabPage7
            form.btnSaveHotel.PerformClick()
            form.numMinutes.Value = 3
            form.tabMain.SelectedTab = form.TabPage6
            form.btnSave.PerformClick()
            form.txtDrive.Text = "E:\"
            form.tabMain.SelectedTab = form.TabPage4
            form.btnSaveRemote.PerformClick()
        End Using
        ' HotelStatusPHP still holds the SaveHotel value, because the second hotel save wrote the
        ' field again unchanged.
        Assert.Equal({"otherhost", "3", "E:\", hotel.Url & "status.php"},
                     {"HotelRemoteName", "CheckMin", "RemoteDrive", "HotelStatusPHP"}.Select(Function(name) CStr(Setting(name))))
    End Sub
End Class
