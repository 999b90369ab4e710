''' <summary>
''' Checks that each Form1 button makes its own power call: Press points XPEPM_LOG at a new temp
''' file, clicks the button and returns the file's text. The Finally block clears the variable and
''' deletes the file even when the click throws.
''' </summary>
Public Class XPEPMTestTests

    ''' <summary>Opens Form1 as the program does, presses one button and reads what the stand-in recorded.</summary>
    Private Shared Function Press(button As String) As String
        Dim log = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("XPEPM_LOG", log)
        Try
            Using form As New XPEPMTest.Form1
                form.Show()
                CType(form.Controls(button), Button).PerformClick()
            End Using
            Return File.ReadAllText(log)
        Finally
            Environment.SetEnvironmentVariable("XPEPM_LOG", Nothing)
            File.Delete(log)
        End Try
    End Function

    <Theory>
    <InlineData("cmdRestart", "XPE_ReStart()")>
    <InlineData("cmdShutdown", "XPE_Shutdown()")>
    <InlineData("cmdHib", "XPE_Hibernate(true)")>
    <InlineData("cmdSTBY", "XPE_StandBy(true)")>
    Public Sub EachButton_SendsItsOwnCall(button As String, expected As String)
        ' The expected text ends in vbLf, so exactly one line must be logged per click.
        Assert.Equal(expected & vbLf, Press(button))
    End Sub

End Class
