''' <summary>
''' Starts frmMain as the program does and drives it: pumps its messages, closes the message boxes
''' it shows and keeps their texts. The test run's HOME holds the registry (see the README).
''' </summary>
Friend Module Host
    Friend Const KeyPath As String = "Software\SyleTia Co.\Remote Server Manager"
    Friend Const FullKey As String = "HKEY_CURRENT_USER\" & KeyPath

    Friend Sub ClearSettings()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(KeyPath, False)
    End Sub

    ''' <summary>Runs the action; each message box it shows is closed and its text added to boxes.</summary>
    Friend Sub Answering(boxes As List(Of String), action As Action)
        Dim watcher As New Timer With {.Interval = 50}
        AddHandler watcher.Tick,
            Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If open.GetType().Name = "MessageBoxForm" Then
                        boxes.Add(open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(open))
                        open.Close()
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

    Friend Function Start(boxes As List(Of String)) As frmMain
        Dim form As New frmMain
        Answering(boxes, AddressOf form.Show)
        Return form
    End Function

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
End Module
