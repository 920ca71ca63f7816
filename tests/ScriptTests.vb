''' <summary>
''' Checks that buttons run their batch scripts and the database editor, by reading stubs.log, where
''' each run adds one line. Clicking clears the log, presses the buttons on their tab, waits for one
''' line per button and sorts the lines, because the scripts may finish in any order. The class
''' takes no Hotel: none of its buttons poll.
''' </summary>
<Collection("frmMain")>
Public Class ScriptTests
    Private Function Clicking(form As frmMain, page As TabPage, ParamArray buttons As Button()) As String()
        IO.File.Delete(LogFile)
        form.tabMain.SelectedTab = page
        For Each button In buttons
            button.PerformClick()
        Next
        ' An exact count is used, so a button that runs two scripts or none makes the wait time
        ' out.
        Assert.True(PumpUntil(Function() Logged().Length = buttons.Length, 5))
        Return Logged().OrderBy(Function(line) line).ToArray()
    End Function

    <Fact>
    Public Sub MaintenanceButtonsRunTheirScripts()
        ClearSettings()
        Using form = Start()
            ' The expected names are sorted to match Clicking's sorted result, not the order of
            ' the clicks.
            Assert.Equal({"backup.bat", "backup_database.bat", "backup_server.bat", "backup_web.bat", "restart.bat", "shutdown.bat"},
                         Clicking(form, form.TabPage2, form.btnShutdown, form.btnRestartServer, form.btnServerBackup, form.btnDatabaseBackup, form.btnWebBackup, form.btnBackup))
        End Using
    End Sub

    <Fact>
    Public Sub ControlButtonsRunTheirScripts()
        ClearSettings()
        Using form = Start()
            Assert.Equal({"config.bat", "database.bat", "textpad.bat"},
                         Clicking(form, form.TabPage3, form.btnSettings, form.btnTextpad, form.btnOpenDatabase))
            ' Run, Home and Forums stay disabled, and Or is False only when all three are.
            Assert.False(form.btnRun.Enabled Or form.btnHome.Enabled Or form.btnForums.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub LaunchNeedsRemoteIniAndTheEditorThenStartsIt()
        ClearSettings()
        Dim ini = IO.Path.Combine(Folder, "remote.ini")
        Dim editor = IO.Path.Combine(Folder, "database.exe")
        Dim boxes As New List(Of String)
        Using form = Start()
            form.tabMain.SelectedTab = form.TabPage4
            ' With no remote.ini, Launch refuses with the first message.
            IO.File.Delete(ini)
            Answering(boxes, AddressOf form.btnLaunch.PerformClick)
            ' The save writes remote.ini, so the next refusal can only come from the missing
            ' editor.
            SaveDatabaseEditor(form)
            ' Finally moves database.exe back even if the click throws, so later tests find the
            ' editor.
            IO.File.Move(editor, editor & ".away")
            Try
                Answering(boxes, AddressOf form.btnLaunch.PerformClick)
            Finally
                IO.File.Move(editor & ".away", editor)
            End Try
            Assert.Equal({"Cannot locate Remote Database Editor settings, make sure you clicked 'Save Settings' first!", "Cannot locate Remote Database Editor!"}, boxes)
            IO.File.Delete(LogFile)
            ' Both files exist now, so the editor runs.
            form.btnLaunch.PerformClick()
            Assert.True(PumpUntil(Function() Logged().Length = 3, 5))
            ' The log is not sorted here: one line per remote.ini entry, in file order, without
            ' the quotes.
            Assert.Equal({"database.exe remotedatabase=D:\hotel\db\", "database.exe remotelocation=D:\hotel", "database.exe remotedrive=D:\"}, Logged())
        End Using
    End Sub

    <Fact>
    Public Sub DatabaseEditorPathsAreBrowsedAndChecked()
        ClearSettings()
        Dim boxes As New List(Of String)
        Using form = Start()
            form.tabMain.SelectedTab = form.TabPage4
            ' Answering presses OK on each folder dialog, so every Browse button takes the path
            ' preset here.
            form.folDatabase.SelectedPath = "D:\hotel\db"
            form.folServer.SelectedPath = "D:\hotel"
            form.folDrive.SelectedPath = "D:\"
            Answering(boxes, Sub()
                                 form.btnBrowse.PerformClick()
                                 form.btnBrowse2.PerformClick()
                                 form.btnBrowse3.PerformClick()
                             End Sub)
            ' The database path gains a trailing backslash, while the server and drive paths are
            ' kept as chosen.
            Assert.Equal({"D:\hotel\db\", "D:\hotel", "D:\"}, {form.txtDatabase.Text, form.txtServer.Text, form.txtDrive.Text})
            Assert.Empty(boxes)

            form.txtDatabase.Text = "E:\db"
            ' Setting the text adds the missing backslash, for example "E:\db" becomes "E:\db\".
            Assert.Equal("E:\db\", form.txtDatabase.Text)
            ' Typing "new" at the end, one key at a time, still ends with a single backslash:
            ' "E:\db\new\".
            form.txtDatabase.Select(form.txtDatabase.Text.Length, 0)
            For Each key In "new"
                form.txtDatabase.SelectedText = key
            Next
            Assert.Equal("E:\db\new\", form.txtDatabase.Text)
            ' The first part added no messages, so boxes now collects only these three, in order.
            ' A slash is an error in either path, and a trailing backslash on the server path is a
            ' warning.
            Answering(boxes, Sub() form.txtDatabase.Text = "E:/db\")
            Answering(boxes, Sub() form.txtServer.Text = "E:\hotel\")
            Answering(boxes, Sub() form.txtServer.Text = "E:/hotel")
            Assert.Equal({"Error. Use \ instead of / or database editor will not work!",
                          "Warning! Do not end with \ or database editor will not work!",
                          "Error. Use \ instead of / or database editor will not work!"}, boxes)
        End Using
    End Sub
End Class
