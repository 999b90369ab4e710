''' <summary>
''' Wires four buttons to calls on XPEPMCLass.ALVOZA.XPEMAPI; the restart, shutdown, hibernate and
''' standby handlers each make one call and share no state, so clicks can come in any order.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub cmdRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestart.Click
        XPEPMCLass.ALVOZA.XPEMAPI.XPE_ReStart()
    End Sub

    Private Sub cmdShutdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShutdown.Click
        XPEPMCLass.ALVOZA.XPEMAPI.XPE_Shutdown()
    End Sub

    Private Sub cmdHib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHib.Click
        ' Hibernate and standby both pass True, so these two handlers differ only in which method
        ' they call.
        XPEPMCLass.ALVOZA.XPEMAPI.XPE_Hibernate(True)
    End Sub

    Private Sub cmdSTBY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSTBY.Click
        XPEPMCLass.ALVOZA.XPEMAPI.XPE_StandBy(True)
    End Sub

End Class
