''' <summary>
''' Starts frmMain as the program does and drives it: pumps its messages, closes the message boxes
''' it shows and keeps their texts, and answers its folder dialogs with OK. The test run's HOME
''' holds the registry (see the README); bat\, database.exe and site\ of stubs/ lie beside the
''' program.
''' </summary>
Friend Module Host
    Friend Const KeyPath As String = "Software\SyleTia Co.\Remote Server Manager"
    Friend Const FullKey As String = "HKEY_CURRENT_USER\" & KeyPath
    Friend ReadOnly Folder As String = IO.Path.GetDirectoryName(GetType(frmMain).Assembly.Location)
    Friend ReadOnly LogFile As String = IO.Path.Combine(Folder, "stubs.log")

    Friend Sub ClearSettings()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(KeyPath, False)
    End Sub

    Friend Function Setting(name As String) As Object
        Return Microsoft.Win32.Registry.GetValue(FullKey, name, Nothing)
    End Function

    ''' <summary>Sets what the stand-in status page says.</summary>
    Friend Sub SetStatus(text As String)
        IO.File.WriteAllText(IO.Path.Combine(Folder, "site", "status.php"), text)
    End Sub

    ''' <summary>Sets the status page, presses Refresh and pumps until a new poll has read it.</summary>
    Friend Sub PollWith(form As frmMain, text As String)
        SetStatus(text)
        Refresh(form, text)
    End Sub

    ''' <summary>Presses Refresh and pumps until a new poll has written the expected status.txt.</summary>
    Friend Sub Refresh(form As frmMain, expected As String)
        Dim statusTxt = IO.Path.Combine(Folder, "status.txt")
        Dim before = IO.File.GetLastWriteTimeUtc(statusTxt)
        form.tabMain.SelectedTab = form.TabPage1
        form.btnRefresh.PerformClick()
        Assert.True(PumpUntil(Function() IO.File.Exists(statusTxt) AndAlso IO.File.GetLastWriteTimeUtc(statusTxt) <> before AndAlso IO.File.ReadAllText(statusTxt) = expected, 5), "no poll read " & expected)
    End Sub

    Friend Function ReadStatusTxt() As String
        Return IO.File.ReadAllText(IO.Path.Combine(Folder, "status.txt"))
    End Function

    Friend Function Logged() As String()
        Return If(IO.File.Exists(LogFile), IO.File.ReadAllLines(LogFile), {})
    End Function

    ''' <summary>Runs the action; each message box it shows is closed and its text added to boxes, each folder dialog answered OK.</summary>
    Friend Sub Answering(boxes As List(Of String), action As Action)
        Dim watcher As New Timer With {.Interval = 50}
        AddHandler watcher.Tick,
            Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If open.GetType().Name = "MessageBoxForm" Then
                        boxes.Add(open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(open))
                        open.Close()
                    ElseIf open.GetType().Name = "DialogForm" Then
                        open.DialogResult = DialogResult.OK
                    End If
                Next
            End Sub
        watcher.Start()
        Try
            action()
        Finally
            watcher.Dispose()
        End Try
    End Sub

    Friend Function Start(Optional boxes As List(Of String) = Nothing) As frmMain
        Dim form As New frmMain
        Answering(If(boxes, New List(Of String)), AddressOf form.Show)
        Return form
    End Function

    ''' <summary>Saves the Hotel Settings tab with the stand-in site, as a user does before the next start.</summary>
    Friend Sub SaveHotel(hotel As Hotel)
        ClearSettings()
        Using form = Start()
            form.txtRemoteStatusImage.Text = hotel.Url & "status.png"
            form.txtRemoteStatusImageWeb.Text = hotel.Url & "status.png"
            form.txtRemoteStatusSmall.Text = hotel.Url & "status.png"
            form.txtRemoteName.Text = "localhost"
            form.txtRemotePHPStatus.Text = hotel.Url & "status.php"
            form.tabMain.SelectedTab = form.TabPage7
            form.btnSaveHotel.PerformClick()
        End Using
    End Sub

    ''' <summary>Saves the Database Editor tab with the paths the tests read back.</summary>
    Friend Sub SaveDatabaseEditor(form As frmMain)
        form.tabMain.SelectedTab = form.TabPage4
        form.txtDatabase.Text = "D:\hotel\db\"
        form.txtServer.Text = "D:\hotel"
        form.txtDrive.Text = "D:\"
        form.btnSaveRemote.PerformClick()
    End Sub

    ''' <summary>Pumps messages until the condition holds; False when it did not within the time.</summary>
    Friend Function PumpUntil(condition As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        Do Until condition()
            If DateTime.Now > deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    Friend Sub Pump(seconds As Double)
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        PumpUntil(Function() DateTime.Now > deadline, 60)
    End Sub
End Module

<CollectionDefinition("frmMain")>
Public Class HotelCollection
    Implements ICollectionFixture(Of Hotel)
End Class

''' <summary>The stand-in hotel web site (site\ beside the program) served on this machine.</summary>
Public Class Hotel
    Implements IDisposable
    Public ReadOnly Url As String
    Private ReadOnly server As Process

    Public Sub New()
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Url = "http://127.0.0.1:" & port & "/"
        server = Process.Start(New ProcessStartInfo("python3", "-m http.server " & port & " --bind 127.0.0.1 --directory site") With {
            .WorkingDirectory = Folder, .UseShellExecute = False, .RedirectStandardError = True})
        server.BeginErrorReadLine()
        Using web As New Net.WebClient
            Dim deadline = DateTime.Now.AddSeconds(10)
            Do
                Try
                    web.DownloadString(Url & "status.php")
                    Exit Do
                Catch ex As Net.WebException When DateTime.Now < deadline
                    Threading.Thread.Sleep(100)
                End Try
            Loop
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
    End Sub
End Class
