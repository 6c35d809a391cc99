Imports EWFMonitorNET

Public Class EWFMonitorTests

    ''' <summary>
    ''' Writes the state to a fresh temp file, points EWFNET_STATE at it and shows the form.
    ''' </summary>
    Private Shared Function Open(ByVal state As String) As frmEWFMonitorNET
        Return OpenForm(Of frmEWFMonitorNET)("EWFNET_STATE", state)
    End Function

    <Fact>
    Public Sub LoadShowsTheOverlayOfC()
        ' D: comes first, yet the boxes show C:'s fields, so the form reads only drive C:.
        Using form As frmEWFMonitorNET = Open("D: RAM ENABLED COMMIT" & vbLf & "C: RAM_REG ENABLED DISABLE")
            Assert.Equal({"RAM_REG", "ENABLED", "DISABLE"}, Texts(form, "txtType", "txtStatus", "txtCommand"))
        End Using
    End Sub

    ''' <summary>
    ''' Enable, disable and commit set only the pending command and leave the state column alone,
    ''' while commit-and-disable-live sets DISABLED at once. Enabling an ENABLED volume is refused
    ''' with 87 and changes nothing. With no C: line, the command gets code 2 and the boxes read
    ''' empty.
    ''' </summary>
    <Theory>
    <InlineData("cmdEnable", "C: DISK DISABLED NO_CMD", "Success - EWF Enable", "DISABLED", "ENABLE")>
    <InlineData("cmdDisable", "C: DISK ENABLED NO_CMD", "Success - EWF Disabled", "ENABLED", "DISABLE")>
    <InlineData("cmdCommit", "C: DISK ENABLED NO_CMD", "Success - Commit", "ENABLED", "COMMIT")>
    <InlineData("cmdCDL", "C: DISK ENABLED COMMIT", "Success - EWF Disabled / Commit", "DISABLED", "NO_CMD")>
    <InlineData("cmdClear", "C: DISK ENABLED DISABLE", "Success - Clear", "ENABLED", "NO_CMD")>
    <InlineData("cmdEnable", "C: DISK ENABLED NO_CMD", "Requested State is Already Active", "ENABLED", "NO_CMD")>
    <InlineData("cmdCommit", "D: DISK ENABLED NO_CMD", "No Such Drive (bad handle)", "", "")>
    Public Sub EachButtonShowsItsResultAndTheStatusAfterIt(ByVal button As String, ByVal state As String, ByVal result As String, ByVal status As String, ByVal command As String)
        Using form As frmEWFMonitorNET = Open(state)
            Click(form, button)
            Assert.Equal({result, status, command}, Texts(form, "txtResult", "txtStatus", "txtCommand"))
        End Using
    End Sub

End Class
