' Windows test form that runs a command against drive "C:" for each button and shows the outcome.
' The EwfEnable, EwfDisable, EwfCommit, EwfCommitandDisableLive and EwfClearCommand handlers each
' take the Long returned by their call and turn it into a hex string. A Select Case maps known hex
' codes to a message in txtResult. Every handler then calls EWFUpdate, which reloads the type,
' state and command boxes, so the form shows the drive's status after each action.
Option Strict Off
Option Explicit On

Imports EWFAPIC.ALVOZA.EWFAPI

Partial Public Class frmEWFAPITEST

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The constructor calls EWFUpdate after InitializeComponent so the status boxes already exist
    ''' and the form opens showing the drive's current status.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        EWFUpdate()
    End Sub

#End Region

#Region "Class Declarations / Variable Definitions / Constants"

#End Region

    ''' <summary>
    ''' Entry point that runs the message loop on a new instance of the form until it closes.
    ''' </summary>
    Public Shared Sub Main()

        Application.Run(New frmEWFAPITEST)

    End Sub

    Private Sub cmdEnable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEnable.Click
        Dim strDrive As String
        Dim lngresult As Long
        Dim HResult As String
        Dim Response As String


        ' The drive is fixed to "C:" in every handler and in EWFUpdate, so all of them act on the
        ' same drive.
        strDrive = "C:"
        lngresult = EwfEnable(strDrive)
        ' Hex on a Long gives up to 16 digits, and only negative values fill all 16. A result must
        ' therefore have its upper 32 bits all set to match a case below.
        HResult = Hex(lngresult)

        Select Case HResult
            Case "FFFFFFFF00000000"
                Response = "Success - EWF Enable"
            Case "FFFFFFFF00000001"
                Response = "Drive is Not Protected"
            Case "FFFFFFFF00000002"
                Response = "No Such Drive (bad handle)"
            Case "FFFFFFFF00000057"
                Response = "Requested State is Already Active"
            ' Any other value ends up here, including a plain 0, because Hex(0) is "0" rather than
            ' "FFFFFFFF00000000".
            Case Else
                Response = "Failure"
        End Select

        txtResult.Text = Response
        ' Repaints the form so the new result text is visible before the status queries in
        ' EWFUpdate run.
        Me.Update()
        EWFUpdate()
    End Sub

    ''' <summary>
    ''' Refreshes the three status boxes from the drive. It is called at construction and at the end
    ''' of every button handler, so the display always follows the last action.
    ''' </summary>
    Public Sub EWFUpdate()
        Dim strDrive As String

        strDrive = "C:"
        txtType.Text = EWFStatus_Type(strDrive)
        txtState.Text = EWFStatus_State(strDrive)
        txtCMD.Text = EWFStatus_Command(strDrive)
        Me.Update()
    End Sub

    Private Sub cmdDisable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDisable.Click
        Dim strDrive As String
        Dim lngresult As Long
        Dim HResult As String
        Dim Response As String


        strDrive = "C:"
        lngresult = EwfDisable(strDrive, False)
        HResult = Hex(lngresult)

        Select Case HResult
            Case "FFFFFFFF00000000"
                Response = "Success - EWF Disabled"
            Case "FFFFFFFF00000001"
                Response = "Drive is Not Protected"
            Case "FFFFFFFF00000002"
                Response = "No Such Drive (bad handle)"
            Case "FFFFFFFF00000057"
                Response = "Requested State is Already Active"
            Case Else
                Response = "Failure"
        End Select


        txtResult.Text = Response
        Me.Update()
        EWFUpdate()
    End Sub

    Private Sub cmdCommit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCommit.Click
        Dim strDrive As String
        Dim lngresult As Long
        Dim HResult As String
        Dim Response As String


        strDrive = "C:"
        lngresult = EwfCommit(strDrive)
        HResult = Hex(lngresult)

        Select Case HResult
            Case "FFFFFFFF00000000"
                Response = "Success - Commit"
            Case "FFFFFFFF00000001"
                Response = "Drive is Not Protected"
            Case "FFFFFFFF00000002"
                Response = "No Such Drive (bad handle)"
            Case "FFFFFFFF00000057"
                Response = "Requested State is Already Active"
            Case Else
                Response = "Failure"
        End Select


        txtResult.Text = Response
        Me.Update()
        EWFUpdate()
    End Sub

    Private Sub cmdCDL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCDL.Click
        Dim strDrive As String
        Dim lngresult As Long
        Dim HResult As String
        Dim Response As String


        strDrive = "C:"
        lngresult = EwfCommitandDisableLive(strDrive)
        HResult = Hex(lngresult)
        Select Case HResult
            Case "FFFFFFFF00000000"
                Response = "Success - EWF Disabled / Commit"
            Case "FFFFFFFF00000001"
                Response = "Drive is Not Protected"
            Case "FFFFFFFF00000002"
                Response = "No Such Drive (bad handle)"
            Case "FFFFFFFF00000057"
                Response = "Requested State is Already Active"
            Case Else
                Response = "Failure"
        End Select


        txtResult.Text = Response
        Me.Update()
        EWFUpdate()
    End Sub

    Private Sub cmdClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        Dim strDrive As String
        Dim lngresult As Long
        Dim HResult As String
        Dim Response As String


        strDrive = "C:"
        lngresult = EwfClearCommand(strDrive)
        HResult = Hex(lngresult)

        ' This table has no "FFFFFFFF00000057" entry, so that code shows "Failure" for Clear,
        ' unlike the other handlers.
        Select Case HResult
            Case "FFFFFFFF00000000"
                Response = "Success - Clear"
            Case "FFFFFFFF00000001"
                Response = "Drive is Not Protected"
            Case "FFFFFFFF00000002"
                Response = "No Such Drive (bad handle)"
            Case Else
                Response = "Failure"
        End Select


        txtResult.Text = Response
        Me.Update()
        EWFUpdate()
    End Sub

End Class
