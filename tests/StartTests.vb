<Collection("frmMain")>
Public Class StartTests
    <Fact>
    Public Sub FirstStartAsksForSettingsAndDoesNotPoll()
        ClearSettings()
        Dim boxes As New List(Of String)
        Using form = Start(boxes)
            Assert.Equal({"Please choose the correct settings and restart the manager!"}, boxes)
            Assert.True(form.Visible)
            Assert.False(form.Update1.Enabled)
            Assert.False(form.btnRefresh.Enabled)
        End Using
    End Sub
End Class
