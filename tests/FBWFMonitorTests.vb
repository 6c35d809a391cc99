Imports FBWFMonitorNET

Public Class FBWFMonitorTests

    ''' <summary>
    ''' Writes the settings to a fresh state file and opens the form over it.
    ''' </summary>
    Private Shared Function Open(ByVal state As String) As frmFBWFMonitorNET
        Return OpenForm(Of frmFBWFMonitorNET)("FBWFNET_STATE", state)
    End Function

    <Fact>
    Public Sub LoadShowsEachSettingNowAndAfterRestart()
        ' Each value is two flags, now then after restart: 01 shows Disabled then Enabled, 10 the
        ' reverse, and 11 Enabled twice.
        Using form As frmFBWFMonitorNET = Open("filter=01" & vbLf & "compression=10" & vbLf & "cache=11")
            Assert.Equal({"Disabled", "Enabled", "Enabled", "Disabled", "Enabled", "Enabled"},
                         Texts(form, "txtCurrentState", "txtNextState", "txtCompressionStatus", "txtCompressionNextStatus", "txtCacheStatus", "txtCachenextStatus"))
        End Using
    End Sub

    ''' <summary>
    ''' Buttons only set the after-restart flag, so each now box stays Disabled; the compression
    ''' buttons carry CacheCompression in their names.
    ''' </summary>
    <Theory>
    <InlineData("btnEnable", "btnDisable", "txtCurrentState", "txtNextState")>
    <InlineData("btnEnableCacheCompression", "btnDisableCacheCompression", "txtCompressionStatus", "txtCompressionNextStatus")>
    <InlineData("btnEnableCache", "btnDisableCache", "txtCacheStatus", "txtCachenextStatus")>
    Public Sub EnableThenDisableChangesOnlyTheNextState(ByVal enable As String, ByVal disable As String, ByVal nowBox As String, ByVal nextBox As String)
        Using form As frmFBWFMonitorNET = Open("filter=00" & vbLf & "compression=00" & vbLf & "cache=00")
            Click(form, enable)
            Assert.Equal({"Success", "Disabled", "Enabled"}, Texts(form, "txtResult", nowBox, nextBox))
            Click(form, disable)
            Assert.Equal({"Success", "Disabled", "Disabled"}, Texts(form, "txtResult", nowBox, nextBox))
        End Using
    End Sub

    <Fact>
    Public Sub InvalidStatusShowsErrorAndKeepsThatSettingsBoxes()
        Using form As frmFBWFMonitorNET = Open("filter=00" & vbLf & "compression=10" & vbLf & "cache=00")
            ' Overwriting the file after load makes compression fail the two-flag check, so its
            ' status reads Error.
            File.WriteAllText(Environment.GetEnvironmentVariable("FBWFNET_STATE"), "filter=00" & vbLf & "compression=1x" & vbLf & "cache=00")
            Click(form, "btnEnable")
            ' The result names the compression error, yet the filter's next state still turns
            ' Enabled and the compression boxes keep the values shown at load.
            Assert.Equal({"Error getting FBWF Compression Status", "Enabled", "Disabled", "Enabled"},
                         Texts(form, "txtResult", "txtCompressionStatus", "txtCompressionNextStatus", "txtNextState"))
        End Using
    End Sub

End Class
