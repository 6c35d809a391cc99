''' <summary>
''' A Windows Forms window that shows the EWF type, state and pending command for drive "C:" and
''' offers buttons to enable, disable, commit, commit-and-disable-live, or clear the pending
''' command. Status is read through EWFNET.ALVOZA.EWFAPI on load and again after every button
''' action, so the three status boxes always reflect the drive after the last call. Each button
''' handler calls one API function and turns its Long result into a message in txtResult. It then
''' redraws the form and refreshes the status. The form keeps no state of its own beyond its
''' controls.
''' </summary>
Public Class frmEWFMonitorNET

    Private Sub frmEWFMonitorNET_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EWFUpdate()
    End Sub

    ''' <summary>
    ''' Public so it can be called from outside as well as from Load and each click handler. It
    ''' makes three separate API calls, so the three boxes show readings taken one after another
    ''' rather than one snapshot.
    ''' </summary>
    Public Sub EWFUpdate()
        '--- Get EWF Status
        Dim letter As String
        Dim stype As String
        Dim state As String
        Dim command As String

        ' The drive is fixed here and again in every handler, six literals in all, so changing the
        ' target drive means editing each one.
        letter = "C:"
        stype = EWFNET.ALVOZA.EWFAPI.EWFStatus_Type(letter)
        state = EWFNET.ALVOZA.EWFAPI.EWFStatus_State(letter)
        command = EWFNET.ALVOZA.EWFAPI.EWFStatus_Command(letter)

        '--- Update Display
        txtType.Text = stype
        txtStatus.Text = state
        txtCommand.Text = command
        ' Forces an immediate repaint so the new values appear even while the handler that called
        ' this is still running.
        Me.Update()
    End Sub

    Private Sub cmdEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnable.Click
        '-- prep
        Dim letter As String
        letter = "C:"

        '-- function call
        Dim retval As Long

        retval = EWFNET.ALVOZA.EWFAPI.EwfEnable(letter)

        '-- convert to hex for better evaluation
        Dim hexstr As String
        ' Hex gives up to 16 digits for a Long, and padding makes the string always 16 long. For
        ' example, a result of 87 becomes "57" and then "0000000000000057".
        hexstr = Hex(retval).PadLeft(16, "0"c)

        '-- extract the error code
        Dim humanread As String
        ' Characters 8 to 15 are the low 32 bits, so the upper half is ignored. A result of -1
        ' gives "FFFFFFFFFFFFFFFF", whose low half "FFFFFFFF" matches no case and shows "Failure".
        Select Case hexstr.Substring(8, 8)
            Case "00000000"
                humanread = "Success - EWF Enable"
            Case "00000001"
                humanread = "Drive is Not Protected"
            Case "00000002"
                humanread = "No Such Drive (bad handle)"
            Case "00000057"
                humanread = "Requested State is Already Active"
            Case Else
                humanread = "Failure"
        End Select

        '-- print in the GUI
        txtResult.Text = humanread
        ' Repaints so the message is visible before EWFUpdate spends time on its three status
        ' calls.
        Me.Update()

        '-- Update the display
        EWFUpdate()
    End Sub

    Private Sub cmdDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDisable.Click
        '-- prep
        Dim letter As String
        letter = "C:"

        '-- function call
        Dim retval As Long

        ' Same decoding as the enable handler, except that False is passed as a second argument to
        ' EwfDisable.
        retval = EWFNET.ALVOZA.EWFAPI.EwfDisable(letter, False)

        '-- convert to hex for better evaluation
        Dim hexstr As String
        hexstr = Hex(retval).PadLeft(16, "0"c)

        '-- extract the error code
        Dim humanread As String
        Select Case (hexstr.Substring(8, 8))
            Case "00000000"
                humanread = "Success - EWF Disabled"
            Case "00000001"
                humanread = "Drive is Not Protected"
            Case "00000002"
                humanread = "No Such Drive (bad handle)"
            Case "00000057"
                humanread = "Requested State is Already Active"
            Case Else
                humanread = "Failure"
        End Select

        '-- print in the GUI
        txtResult.Text = humanread
        Me.Update()

        '-- Update the display
        EWFUpdate()
    End Sub

    Private Sub cmdCommit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCommit.Click
        '-- prep
        Dim letter As String
        letter = "C:"

        '-- function call
        Dim retval As Long

        ' Result handling is identical to the enable and disable handlers; only the success text
        ' differs.
        retval = EWFNET.ALVOZA.EWFAPI.EwfCommit(letter)

        '-- convert to hex for better evaluation
        Dim hexstr As String
        hexstr = Hex(retval).PadLeft(16, "0"c)

        '-- extract the error code
        Dim humanread As String
        Select Case (hexstr.Substring(8, 8))
            Case "00000000"
                humanread = "Success - Commit"
            Case "00000001"
                humanread = "Drive is Not Protected"
            Case "00000002"
                humanread = "No Such Drive (bad handle)"
            Case "00000057"
                humanread = "Requested State is Already Active"
            Case Else
                humanread = "Failure"
        End Select

        '-- print in the GUI
        txtResult.Text = humanread
        Me.Update()

        '-- Update the display
        EWFUpdate()
    End Sub

    Private Sub cmdCDL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCDL.Click
        '-- prep
        Dim letter As String
        letter = "C:"

        '-- function call
        Dim retval As Long

        ' One call for the combined operation; its result is decoded with the same four known
        ' codes.
        retval = EWFNET.ALVOZA.EWFAPI.EwfCommitandDisableLive(letter)

        '-- convert to hex for better evaluation
        Dim hexstr As String
        hexstr = Hex(retval).PadLeft(16, "0"c)

        '-- extract the error code
        Dim humanread As String
        Select Case (hexstr.Substring(8, 8))
            Case "00000000"
                humanread = "Success - EWF Disabled / Commit"
            Case "00000001"
                humanread = "Drive is Not Protected"
            Case "00000002"
                humanread = "No Such Drive (bad handle)"
            Case "00000057"
                humanread = "Requested State is Already Active"
            Case Else
                humanread = "Failure"
        End Select

        '-- print in the GUI
        txtResult.Text = humanread
        Me.Update()

        '-- Update the display
        EWFUpdate()
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        '-- prep
        Dim letter As String
        letter = "C:"

        '-- function call
        Dim retval As Long

        retval = EWFNET.ALVOZA.EWFAPI.EwfClearCommand(letter)

        '-- convert to hex for better evaluation
        Dim hexstr As String
        hexstr = Hex(retval).PadLeft(16, "0"c)

        '-- extract the error code
        Dim humanread As String
        ' Only three codes are mapped here, so a low half of "00000057" falls through to "Failure"
        ' for this button.
        Select Case (hexstr.Substring(8, 8))
            Case "00000000"
                humanread = "Success - Clear"
            Case "00000001"
                humanread = "Drive is Not Protected"
            Case "00000002"
                humanread = "No Such Drive (bad handle)"
            Case Else
                humanread = "Failure"
        End Select

        '-- print in the GUI
        txtResult.Text = humanread
        Me.Update()

        '-- Update the display
        EWFUpdate()
    End Sub

End Class
