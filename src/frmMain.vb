Public Class frmMain

    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Cancelling the close and minimizing hands control to frmMain_Resize. The form goes to
        ' the tray only if minimize-to-tray is also on. Only the user's own close is cancelled, so
        ' a shutdown or log off still ends the program.
        If chkCloseTray.Checked = True And chkTray.Checked = True And e.CloseReason = CloseReason.UserClosing Then
            Me.WindowState = FormWindowState.Minimized
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' With the tray enabled the form hides instead of closing. Otherwise End terminates the
    ''' process outright.
    ''' </summary>
    Private Sub frmMain_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Leave
        If chkTray.Checked = True Then
            Me.Hide()
            ' Before the first poll the label still reads "Null", so neither branch makes a tray
            ' icon visible here.
            If lblStatusChange.Text = "Online" Then
                OnlineTray.Visible = True
                OfflineTray.Visible = False
            End If
            If lblStatusChange.Text = "Offline" Then
                OnlineTray.Visible = False
                OfflineTray.Visible = True
            End If
        Else
            End
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' For a missing key GetValue returns Nothing, which compares unequal to "True". So a first
        ' run with no saved settings takes the setup branch. Only the string "True", written by
        ' btnSaveHotel_Click, enables polling.
        Dim hotelsetup As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelSetUp", "False")
        If hotelsetup = "True" Then
        Else
            ' With the timer and Refresh disabled, nothing polls until hotel settings are saved
            ' and the program is started again. Load reads the registry only once.
            Update1.Enabled = False
            btnRefresh.Enabled = False
            tabMain.SelectedTab = TabPage7
            MsgBox("Please choose the correct settings and restart the manager!", MsgBoxStyle.Information, "Remote Server Manager")
        End If
        If hotelsetup = "True" Then

            Dim existSubKey As Boolean


            Dim HotelStatusImage As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelStatusImage", "")
            Dim HotelWebStatusImage As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelWebStatusImage", "")
            Dim HotelStatusImageSmall As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelStatusImageSmall", "")
            Dim HotelStatusPHP As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelStatusPHP", "")
            Dim HotelRemoteName As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelRemoteName", "")

            txtRemoteStatusImage.Text = HotelStatusImage
            txtRemoteStatusImageWeb.Text = HotelWebStatusImage
            txtRemoteStatusSmall.Text = HotelStatusImageSmall
            txtRemoteName.Text = HotelRemoteName
            txtRemotePHPStatus.Text = HotelStatusPHP
            OnlineTray.Visible = False
            OfflineTray.Visible = False
            Me.WindowState = FormWindowState.Normal

            Update1.Start()

            LabelProductName.Text = My.Application.Info.ProductName
            LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
            LabelCopyright.Text = My.Application.Info.Copyright
            LabelCompanyName.Text = My.Application.Info.CompanyName

            existSubKey = False
            Try
                Dim subKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\SyleTia Co.\Remote Server Manager")
                If subKey IsNot Nothing Then
                    existSubKey = True
                    subKey.Close()
                End If

            Finally
                My.Computer.Registry.CurrentUser.Close()
            End Try

            ' GetValue returns Nothing, not the given default, when the key itself is missing. The
            ' reads are therefore guarded by this check, and the defaults apply only to values
            ' missing inside an existing key.
            If existSubKey Then

                Dim GetAutoRestart As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "AutoRestart", "False")
                Dim GetWarn As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "Warn", "True")
                Dim GetMin As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "CheckMin", "1")
                Dim GetShowTray As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "ShowTray", "True")
                Dim GetStartTray As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "StartTray", "False")
                Dim GetBalloonClick As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "BalloonClick", "False")
                Dim GetMinTray As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "MinTray", "True")
                Dim GetCloseTray As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "CloseTray", "True")
                Dim GetDatabase As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "RemoteDatabase", "Z:\retro_location\database\")
                Dim GetServer As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "RemoteServer", "Z:\retro_location")
                Dim GetDrive As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "RemoteDrive", "Z:\")

                ' The stored strings go through the usual VB conversions. The Boolean values must
                ' read "True" or "False". CheckMin must be a number from 1 to 120, otherwise
                ' assigning it to numMinutes.Value throws.
                chkAutoRestart.Checked = GetAutoRestart
                chkWarn.Checked = GetWarn
                numMinutes.Value = GetMin
                chkTray.Checked = GetShowTray
                chkStartTray.Checked = GetStartTray
                chkBalloonClick.Checked = GetBalloonClick
                chkMinToTray.Checked = GetMinTray
                chkCloseTray.Checked = GetCloseTray
                txtDatabase.Text = GetDatabase
                txtServer.Text = GetServer
                txtDrive.Text = GetDrive
            Else

            End If

            ' Minimizing here raises Resize, which hides the form only if minimize-to-tray is also
            ' checked. Otherwise the window just starts minimized on the taskbar.
            If chkTray.Checked = True And chkStartTray.Checked = True Then
                Me.WindowState = FormWindowState.Minimized
            Else
            End If
        Else
        End If
    End Sub

    Private Sub frmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' This mirrors the tray state from the last poll. The icons are shown only when hiding,
        ' and are refreshed on each tick.
        If FormWindowState.Minimized = Me.WindowState And chkMinToTray.Checked = True And chkTray.Checked = True Then
            Me.Hide()
            If lblStatusChange.Text = "Online" Then
                OnlineTray.Visible = True
                OfflineTray.Visible = False
            End If
            If lblStatusChange.Text = "Offline" Then
                OnlineTray.Visible = False
                OfflineTray.Visible = True
            End If
        Else
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        If chkTray.Checked = True Then
            Me.Hide()
            If lblStatusChange.Text = "Online" Then
                OnlineTray.Visible = True
                OfflineTray.Visible = False
            End If
            If lblStatusChange.Text = "Offline" Then
                OnlineTray.Visible = False
                OfflineTray.Visible = True
            End If
        Else
            End
        End If
    End Sub

    ''' <summary>
    ''' End terminates at once without raising FormClosing, so close-to-tray cannot intercept this
    ''' exit.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        End
    End Sub

    Private Sub btnShutdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShutdown.Click
        ' Each script is resolved under a bat folder next to the executable. Process.Start throws
        ' if the file is missing.
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\shutdown.bat")
    End Sub

    Private Sub btnRestartServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestartServer.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\restart.bat")
    End Sub

    Private Sub btnServerBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServerBackup.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\backup_server.bat")
    End Sub

    Private Sub btnDatabaseBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatabaseBackup.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\backup_database.bat")
    End Sub

    Private Sub btnWebBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWebBackup.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\backup_web.bat")
    End Sub

    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\backup.bat")
    End Sub

    Private Sub btnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click
        System.Diagnostics.Process.Start("http://game.example/client.html")
    End Sub

    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        System.Diagnostics.Process.Start("http://game.example/")
    End Sub

    Private Sub btnForums_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForums.Click
        System.Diagnostics.Process.Start("http://community.example/forums/")
    End Sub

    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\config.bat")
    End Sub

    Private Sub btnTextpad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextpad.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\textpad.bat")
    End Sub

    Private Sub btnOpenDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDatabase.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\database.bat")
    End Sub

    ''' <summary>
    ''' Each poll refreshes the remote status images, downloads the status text, updates the tray
    ''' and label, and pings the configured host.
    ''' </summary>
    Private Sub Update_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Update1.Tick
        Dim txt As String
        Dim connect As Boolean
        Dim servername As String
        ' The first tick comes after the designer's 1000 ms, and from then on the period is the
        ' chosen minutes. For example, 5 minutes gives 5 * 60000 = 300000 ms. The 1 to 120 range
        ' of numMinutes keeps this between 60000 and 7200000 ms.
        Update1.Interval = numMinutes.Value * 60000
        servername = txtRemoteName.Text
        connect = My.Computer.Network.IsAvailable

        ' With no network available the whole poll is skipped, and every indicator keeps its
        ' previous state.
        If Not connect = True Then
        Else
            If txtRemoteStatusImage.Text IsNot "" Then
                picServerStatus.ImageLocation = txtRemoteStatusImage.Text
            End If
            If txtRemoteStatusImageWeb.Text IsNot "" Then
                picWebStatus.ImageLocation = txtRemoteStatusImageWeb.Text
            End If
            If txtRemoteStatusSmall.Text IsNot "" Then
                picMainStatus.ImageLocation = txtRemoteStatusSmall.Text
            End If

            Dim exist As Boolean
            exist = My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\status.txt")
            Try
                If exist = False Then
                    ' DownloadFile will not overwrite by default and throws when the target already
                    ' exists. That is why an existing status.txt is deleted first, and why the delete
                    ' must stay ahead of the second download below.
                    My.Computer.Network.DownloadFile(txtRemotePHPStatus.Text, My.Application.Info.DirectoryPath & "\status.txt")
                End If
                If exist = True Then
                    My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\status.txt", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                    My.Computer.Network.DownloadFile(txtRemotePHPStatus.Text, My.Application.Info.DirectoryPath & "\status.txt")
                End If
            Catch ex As Exception
                ' An unreachable web site or a wrong status URL skips the rest of this poll, as no
                ' network does, and the next poll downloads the page again.
                Exit Sub
            End Try
            txt = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath & "\status.txt")

            ' Only the exact text "Online" or "Offline" matches. Any trailing newline, space or
            ' other casing falls through both cases, and the shown status keeps its last value.
            Select Case txt
                Case "Online"
                    If chkTray.Checked = True Then
                        OnlineTray.Visible = True
                        OfflineTray.Visible = False
                    End If
                    ' Setting the label raises TextChanged only when the text actually differs. So
                    ' the balloon and the auto-restart in lblStatusChange_TextChanged fire once
                    ' per transition, not on every poll. The designer text "Null" makes the first
                    ' successful poll count as a change.
                    lblStatusChange.Text = "Online"
                    picStatus.Image = My.Resources.online_big
                Case "Offline"
                    If chkTray.Checked = True Then
                        OnlineTray.Visible = False
                        OfflineTray.Visible = True
                    End If
                    lblStatusChange.Text = "Offline"
                    picStatus.Image = My.Resources.offline_big
            End Select

            ' The ping runs only when the status page says Online. When it is Offline,
            ' lblRemoteStatus keeps whatever the last online poll set.
            If txt = "Online" Then
                Dim ret As Boolean
                ret = False
                Try
                    ret = My.Computer.Network.Ping(servername)
                Catch ex As Exception
                    ' An empty or unknown computer name fails the ping, which reads Not Connected.
                End Try
                If ret = True Then
                    lblRemoteStatus.Text = "Connected"
                Else
                    lblRemoteStatus.Text = "Not Connected"
                End If
            End If
            ' When a bottom status image URL is configured, the picture replaces the text label in
            ' the status area. Otherwise the "Online"/"Offline" text is shown.
            If picMainStatus.ImageLocation = "" Then
                picMainStatus.Visible = False
                lblStatusChange.Visible = True
            Else
                picMainStatus.Visible = True
                lblStatusChange.Visible = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' The label acts as the status-change signal. Its text is set only by Update_Tick, and this
    ''' handler is where transitions take effect.
    ''' </summary>
    Private Sub lblStatusChange_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStatusChange.TextChanged
        Select Case lblStatusChange.Text
            Case "Online"
                If chkWarn.Checked = True Then
                    OnlineTray.ShowBalloonTip(10000)
                Else
                End If
            Case "Offline"
                ' With auto-restart on, restart.bat runs on each Online-to-Offline transition, and
                ' also when the first poll after start already reports Offline.
                If chkAutoRestart.Checked = True Then
                    System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\restart.bat")
                Else
                End If
                If chkWarn.Checked Then
                    ' The offline balloon shows only when the offline tray icon is visible, so
                    ' with the tray disabled an offline change gives no balloon. The online
                    ' balloon above has no such check.
                    If OfflineTray.Visible = True Then
                        OfflineTray.ShowBalloonTip(10000)
                    Else
                    End If
                Else
                End If
            Case Else
        End Select
    End Sub

    Private Sub OnlineTray_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles OnlineTray.BalloonTipClicked
        Me.Show()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub OnlineTray_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OnlineTray.MouseDoubleClick
        Me.Show()
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Restarting from the balloon is opt-in. Without the option, clicking only brings the window
    ''' back.
    ''' </summary>
    Private Sub OfflineTray_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles OfflineTray.BalloonTipClicked
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        If chkBalloonClick.Checked = True Then
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\restart.bat")
        Else
        End If
    End Sub

    Private Sub OfflineTray_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OfflineTray.MouseDoubleClick
        Me.Show()
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Only the Options tab values are stored here. Remote paths and hotel settings have their own
    ''' Save buttons.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim existSubKey As Boolean

        existSubKey = False
        Try
            Dim subKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\SyleTia Co.\Remote Server Manager")
            If subKey IsNot Nothing Then
                existSubKey = True
                subKey.Close()
            End If
        Finally
            My.Computer.Registry.CurrentUser.Close()
        End Try

        If Not existSubKey Then
            Dim registrykey As Microsoft.Win32.RegistryKey
            registrykey = My.Computer.Registry.CurrentUser.CreateSubKey("Software\SyleTia Co.\Remote Server Manager")
            registrykey.Close()

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "AutoRestart", chkAutoRestart.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "Warn", chkWarn.Checked.ToString)
            ' numMinutes.Value is a Decimal and is stored as its text, which frmMain_Load converts
            ' back into the control.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "CheckMin", numMinutes.Value)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "ShowTray", chkTray.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "StartTray", chkStartTray.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "BalloonClick", chkBalloonClick.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "MinTray", chkMinToTray.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "CloseTray", chkCloseTray.Checked.ToString)
        Else
        End If
        If existSubKey Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "AutoRestart", chkAutoRestart.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "Warn", chkWarn.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "CheckMin", numMinutes.Value)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "ShowTray", chkTray.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "StartTray", chkStartTray.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "BalloonClick", chkBalloonClick.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "MinTray", chkMinToTray.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "CloseTray", chkCloseTray.Checked.ToString)
        Else
        End If

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Restarting the timer at one second forces a poll almost at once. That tick sets the
        ' interval back to the chosen minutes.
        Update1.Stop()
        Update1.Interval = 1000
        Update1.Start()
    End Sub

    ''' <summary>
    ''' Unchecking the tray option also clears the dependent options, so they are saved as False and
    ''' cannot act without a tray icon.
    ''' </summary>
    Private Sub chkTray_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTray.CheckedChanged
        If chkTray.Checked = False Then
            chkStartTray.Checked = False
            chkStartTray.Visible = False
            chkBalloonClick.Checked = False
            chkBalloonClick.Visible = False
            chkMinToTray.Checked = False
            chkMinToTray.Visible = False
            chkCloseTray.Checked = False
            chkCloseTray.Visible = False
        Else
        End If
        If chkTray.Checked = True Then
            chkStartTray.Visible = True
            chkBalloonClick.Visible = True
            chkMinToTray.Visible = True
            chkCloseTray.Visible = True
        Else
        End If
    End Sub

    ''' <summary>
    ''' Forces an early poll the same way Refresh does.
    ''' </summary>
    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateToolStripMenuItem.Click
        Update1.Stop()
        Update1.Interval = 1000
        Update1.Start()
    End Sub

    Private Sub RestartServerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestartServerToolStripMenuItem.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\restart.bat")
    End Sub

    ''' <summary>
    ''' Both icons are hidden while the window is shown. The next tick makes one visible again if
    ''' the tray option is on.
    ''' </summary>
    Private Sub RestoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreToolStripMenuItem.Click
        OnlineTray.Visible = False
        OfflineTray.Visible = False
        Me.Show()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    ''' <summary>
    ''' Assigning Text here raises this handler again. The second pass finds the trailing backslash
    ''' and stops, so there is no loop. Empty text becomes "\". The caret is put back before the
    ''' appended backslash, so typing goes on where it was.
    ''' </summary>
    Private Sub txtDatabase_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDatabase.TextChanged
        If txtDatabase.Text.EndsWith("\") Then
        Else
            txtDatabase.Text = txtDatabase.Text & "\"
            txtDatabase.SelectionStart = txtDatabase.Text.Length - 1
        End If
        ' The backslash rule applies because these paths are written into remote.ini for the
        ' database editor.
        If txtDatabase.Text.Contains("/") Then
            MsgBox("Error. Use \ instead of / or database editor will not work!", MsgBoxStyle.Critical, "Remote Server Manager")
        Else
        End If

    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ' The appended backslash matches the rule enforced in txtDatabase's TextChanged, which
        ' then leaves the value alone. If the dialog is cancelled, the path stays as it was.
        If folDatabase.ShowDialog() = DialogResult.OK Then
            txtDatabase.Text = folDatabase.SelectedPath & "\"
        End If
    End Sub

    Private Sub btnBrowse2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse2.Click
        ' The server path is kept without a trailing backslash, unlike the database path.
        ' txtServer_TextChanged warns on it.
        If folServer.ShowDialog() = DialogResult.OK Then
            txtServer.Text = folServer.SelectedPath
        End If
    End Sub

    Private Sub btnBrowse3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse3.Click
        If folDrive.ShowDialog() = DialogResult.OK Then
            txtDrive.Text = folDrive.SelectedPath
        End If
    End Sub

    Private Sub btnSaveRemote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveRemote.Click
        Dim existSubKey As Boolean

        existSubKey = False
        Try
            Dim subKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\SyleTia Co.\Remote Server Manager")
            If subKey IsNot Nothing Then
                existSubKey = True
                subKey.Close()
            End If
        Finally
            My.Computer.Registry.CurrentUser.Close()
        End Try

        If Not existSubKey Then
            Dim registrykey As Microsoft.Win32.RegistryKey
            registrykey = My.Computer.Registry.CurrentUser.CreateSubKey("Software\SyleTia Co.\Remote Server Manager")
            registrykey.Close()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "RemoteDatabase", txtDatabase.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "RemoteServer", txtServer.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "RemoteDrive", txtDrive.Text)
        Else
        End If

        If existSubKey Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "RemoteDatabase", txtDatabase.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "RemoteServer", txtServer.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "RemoteDrive", txtDrive.Text)
        Else
        End If

        ' The file is overwritten with three quoted values. For example, database D:\hotel\db\,
        ' server D:\hotel and drive D:\ give [remote], then remotedatabase="D:\hotel\db\",
        ' remotelocation="D:\hotel" and remotedrive="D:\", each on its own line.
        My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\remote.ini", "[remote]" & vbNewLine & "remotedatabase=" & Chr(34) & txtDatabase.Text & Chr(34) & vbNewLine & "remotelocation=" & Chr(34) & txtServer.Text & Chr(34) & vbNewLine & "remotedrive=" & Chr(34) & txtDrive.Text & Chr(34), False)
    End Sub

    ''' <summary>
    ''' The settings file is checked before the executable, so a missing remote.ini is reported even
    ''' when database.exe is also absent.
    ''' </summary>
    Private Sub btnLaunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLaunch.Click
        Dim existini As Boolean
        Dim existexe As Boolean
        existini = My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\remote.ini")
        existexe = My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\database.exe")

        If existini = True Then
            If existexe = True Then
                System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\database.exe")
            Else
                MsgBox("Cannot locate Remote Database Editor!", MsgBoxStyle.Critical, "Remote Server Manager")
            End If
        Else
            MsgBox("Cannot locate Remote Database Editor settings, make sure you clicked 'Save Settings' first!", MsgBoxStyle.Critical, "Remote Server Manager")
        End If


    End Sub

    ''' <summary>
    ''' This only warns and never alters the text. Because it runs on every keystroke, typing a
    ''' trailing backslash or a slash shows a box each time.
    ''' </summary>
    Private Sub txtServer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServer.TextChanged
        If txtServer.Text.EndsWith("\") Then
            MsgBox("Warning! Do not end with \ or database editor will not work!", MsgBoxStyle.Exclamation, "Remote Server Manager")
        Else
        End If
        If txtServer.Text.Contains("/") Then
            MsgBox("Error. Use \ instead of / or database editor will not work!", MsgBoxStyle.Critical, "Remote Server Manager")
        Else
        End If
    End Sub

    ''' <summary>
    ''' This is the only writer of HotelSetUp. Each Save button persists only its own tab's fields,
    ''' and these values are read back only at the next start.
    ''' </summary>
    Private Sub btnSaveHotel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveHotel.Click
        Dim existSubKey As Boolean

        existSubKey = False
        Try
            Dim subKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\SyleTia Co.\Remote Server Manager")
            If subKey IsNot Nothing Then
                existSubKey = True
                subKey.Close()
            End If
        Finally
            My.Computer.Registry.CurrentUser.Close()
        End Try

        If Not existSubKey Then
            Dim registrykey As Microsoft.Win32.RegistryKey
            registrykey = My.Computer.Registry.CurrentUser.CreateSubKey("Software\SyleTia Co.\Remote Server Manager")
            registrykey.Close()

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelSetUp", "True")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelStatusImage", txtRemoteStatusImage.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelWebStatusImage", txtRemoteStatusImageWeb.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelStatusImageSmall", txtRemoteStatusSmall.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelStatusPHP", txtRemotePHPStatus.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelRemoteName", txtRemoteName.Text)
        End If

        If existSubKey Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelSetUp", "True")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelStatusImage", txtRemoteStatusImage.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelWebStatusImage", txtRemoteStatusImageWeb.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelStatusImageSmall", txtRemoteStatusSmall.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelStatusPHP", txtRemotePHPStatus.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SyleTia Co.\Remote Server Manager", "HotelRemoteName", txtRemoteName.Text)
        Else
        End If
    End Sub

    ''' <summary>
    ''' Settings saved on the Hotel Settings tab are read only in frmMain_Load, so the program ends
    ''' here and must be started again by hand.
    ''' </summary>
    Private Sub btnRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestart.Click
        MsgBox("Restart manually!", MsgBoxStyle.Exclamation, "Remote Server Manager")
        End
    End Sub
End Class
