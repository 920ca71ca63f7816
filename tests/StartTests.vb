''' <summary>
''' Checks what frmMain does at start, with and without saved settings. A first start on an empty
''' key asks for settings and leaves polling off. After saves, the next Start reads every field and
''' option back and enables the timer and Refresh. Other tests check start to the tray and the About
''' tab.
''' </summary>
<Collection("frmMain")>
Public Class StartTests
    Private ReadOnly hotel As Hotel

    Public Sub New(hotel As Hotel)
        Me.hotel = hotel
    End Sub

    <Fact>
    Public Sub FirstStartAsksForSettingsAndDoesNotPoll()
        ClearSettings()
        Dim boxes As New List(Of String)
        Using form = Start(boxes)
            ' Exactly one message appears, and the window is still shown even without settings.
            Assert.Equal({"Please choose the correct settings and restart the manager!"}, boxes)
            Assert.True(form.Visible)
            ' Without settings, neither the timer nor Refresh can start a poll.
            Assert.False(form.Update1.Enabled)
            Assert.False(form.btnRefresh.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SavedSettingsAreReadBackAtTheNextStart()
        ' SaveHotel gives a configured key, so the restart below finds no settings missing.
        SaveHotel(hotel)
        Using form = Start()
            form.tabMain.SelectedTab = form.TabPage6
            form.chkAutoRestart.Checked = True
            form.chkWarn.Checked = False
            form.numMinutes.Value = 7
            form.chkStartTray.Checked = False
            form.chkBalloonClick.Checked = True
            form.chkMinToTray.Checked = False
            form.chkCloseTray.Checked = False
            form.btnSave.PerformClick()
            SaveDatabaseEditor(form)
        End Using

        Dim boxes As New List(Of String)
        ' No message box may appear when settings exist.
        Using form = Start(boxes)
            Assert.Empty(boxes)
            Assert.Equal({hotel.Url & "status.png", hotel.Url & "status.png", hotel.Url & "status.png", "localhost", hotel.Url & "status.php"},
                         {form.txtRemoteStatusImage.Text, form.txtRemoteStatusImageWeb.Text, form.txtRemoteStatusSmall.Text, form.txtRemoteName.Text, form.txtRemotePHPStatus.Text})
            ' chkTray was not set before the save, so True here is its state at first start, as
            ' saved.
            Assert.Equal({True, False, True, False, True, False, False},
                         {form.chkAutoRestart.Checked, form.chkWarn.Checked, form.chkTray.Checked, form.chkStartTray.Checked, form.chkBalloonClick.Checked, form.chkMinToTray.Checked, form.chkCloseTray.Checked})
            ' NumericUpDown.Value is Decimal, hence the D suffix.
            Assert.Equal(7D, form.numMinutes.Value)
            Assert.Equal({"D:\hotel\db\", "D:\hotel", "D:\"}, {form.txtDatabase.Text, form.txtServer.Text, form.txtDrive.Text})
            Assert.True(form.Update1.Enabled)
            Assert.True(form.btnRefresh.Enabled)
            Assert.True(form.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub StartsMinimizedInTrayWhenThatOptionIsOn()
        SaveHotel(hotel)
        Using form = Start()
            form.tabMain.SelectedTab = form.TabPage6
            form.chkStartTray.Checked = True
            form.btnSave.PerformClick()
        End Using
        ' With Start in Tray saved, the window is not visible after Start.
        Using form = Start()
            ' Minimizing hides the window into the tray; Mono then reports its state as Normal.
            Assert.False(form.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AboutTabShowsTheProduct()
        SaveHotel(hotel)
        Using form = Start()
            Assert.Equal("Remote Server Manager", form.LabelProductName.Text)
            ' The version label must hold four dotted numeric parts.
            Assert.Matches("^Version \d+\.\d+\.\d+\.\d+$", form.LabelVersion.Text)
            Assert.Contains("SyleTia Co.", form.LabelCopyright.Text)
            Assert.Equal("SyleTia Co.", form.LabelCompanyName.Text)
            Assert.NotEmpty(form.TextBoxDescription.Text)
            Assert.NotNull(form.LogoPictureBox.Image)
        End Using
    End Sub
End Class
