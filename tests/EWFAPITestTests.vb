' One stand-in EWFNET state serves the whole test process, so the tests run in priority order:
' the volume starts enabled with no command pending, and Commit and Disable Live disables it.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

<TestCaseOrderer(PriorityOrderer.Name, PriorityOrderer.Assembly)>
Public Class EWFAPITestTests

    ''' <summary>Opens the form as Main does, presses the buttons and reads Command Result, Type, State and Command.</summary>
    Private Shared Function Press(ParamArray buttons As String()) As String()
        Using form As New EWFAPITest.frmEWFAPITEST
            form.Show()
            For Each name In buttons
                CType(form.Controls(name), Button).PerformClick()
            Next
            Return {"txtResult", "txtType", "txtState", "txtCMD"}.Select(Function(box) form.Controls(box).Text).ToArray()
        End Using
    End Function

    <Fact, Priority(1)>
    Public Sub Opening_ShowsTheStatusOfDriveC()
        Assert.Equal({"", "RAM", "ENABLED", "NO_CMD"}, Press())
    End Sub

    <Fact, Priority(2)>
    Public Sub Enable_WhileEnabled_IsRefusedAsAlreadyActive()
        Assert.Equal({"Requested State is Already Active", "RAM", "ENABLED", "NO_CMD"}, Press("cmdEnable"))
    End Sub

    <Fact, Priority(3)>
    Public Sub Disable_LeavesADisablePending()
        Assert.Equal({"Success - EWF Disabled", "RAM", "ENABLED", "DISABLE"}, Press("cmdDisable"))
    End Sub

    <Fact, Priority(4)>
    Public Sub Commit_LeavesACommitPending()
        Assert.Equal({"Success - Commit", "RAM", "ENABLED", "COMMIT"}, Press("cmdCommit"))
    End Sub

    <Fact, Priority(5)>
    Public Sub Clear_DropsThePendingCommand()
        Assert.Equal({"Success - Clear", "RAM", "ENABLED", "NO_CMD"}, Press("cmdDisable", "cmdClear"))
    End Sub

    <Fact, Priority(6)>
    Public Sub CommitAndDisableLive_DisablesAtOnce()
        Assert.Equal({"Success - EWF Disabled / Commit", "RAM", "DISABLED", "NO_CMD"}, Press("cmdCommit", "cmdCDL"))
    End Sub

    <Fact, Priority(7)>
    Public Sub Enable_WhileDisabled_LeavesAnEnablePending()
        Assert.Equal({"Success - EWF Enable", "RAM", "DISABLED", "ENABLE"}, Press("cmdEnable"))
    End Sub

    <Fact, Priority(8)>
    Public Sub Commands_OnADriveNotProtected_SayItIsNotProtected()
        Environment.SetEnvironmentVariable("EWF_PROTECTED_VOLUME", "D:")
        Try
            Assert.Equal({"Drive is Not Protected", "", "", ""}, Press("cmdDisable"))
        Finally
            Environment.SetEnvironmentVariable("EWF_PROTECTED_VOLUME", Nothing)
        End Try
    End Sub

End Class
