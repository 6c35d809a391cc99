''' <summary>
''' Shows the current and pending state of FBWF, its cache and its compression, and lets the user
''' switch each one through FBWFNET.ALVOZA.FBWFAPI calls. Each button handler runs one enable or
''' disable call, shows the string it returns in txtResult, and then calls FBWFStatusUpdate so the
''' six state boxes reflect the change. The form also refreshes once on load. All displayed state
''' lives in the text boxes, and no fields carry data between calls.
''' </summary>
Public Class frmFBWFMonitorNET

    ''' <summary>
    ''' Each status query returns a two-character code: the first character is the current setting
    ''' and the second is the pending one, with "1" meaning Enabled. For example, "10" shows Enabled
    ''' now and Disabled next. A result that matches no case leaves both boxes with their previous
    ''' text.
    ''' </summary>
    Sub FBWFStatusUpdate()
        Dim result As String = FBWFNET.ALVOZA.FBWFAPI.FBWFStatus(Nothing)
        Select Case result
            Case "00" 'Disabled- none pending
                txtCurrentState.Text = "Disabled"
                txtNextState.Text = "Disabled"
            Case "01" 'Disabled- enabled pending
                txtCurrentState.Text = "Disabled"
                txtNextState.Text = "Enabled"
            Case "10" 'Enabled- Disabled Pending
                txtCurrentState.Text = "Enabled"
                txtNextState.Text = "Disabled"
            Case "11" 'Enabled- none pending
                txtCurrentState.Text = "Enabled"
                txtNextState.Text = "Enabled"
            ' On "Error" only txtResult changes, so the two state boxes keep whatever they showed
            ' before. When a button handler has just written its result, this message replaces it.
            Case "Error"
                txtResult.Text = "Error getting FBWF Status"
        End Select

        ' The same variable is reused. Each query runs regardless of the one before, so an error
        ' above does not skip this one.
        result = FBWFNET.ALVOZA.FBWFAPI.FBWFCacheStatus(Nothing)
        Select Case result
            Case "00" 'Disabled- none pending
                txtCacheStatus.Text = "Disabled"
                txtCachenextStatus.Text = "Disabled"
            Case "01" 'Disabled- enabled pending
                txtCacheStatus.Text = "Disabled"
                txtCachenextStatus.Text = "Enabled"
            Case "10" 'Enabled- Disabled Pending
                txtCacheStatus.Text = "Enabled"
                txtCachenextStatus.Text = "Disabled"
            Case "11" 'Enabled - none pending
                txtCacheStatus.Text = "Enabled"
                txtCachenextStatus.Text = "Enabled"
            Case "Error"
                txtResult.Text = "Error getting FBWF Cache Status"
        End Select

        result = FBWFNET.ALVOZA.FBWFAPI.FBWFCompressionStatus(Nothing)
        Select Case result
            Case "00" 'Disabled- none pending
                txtCompressionStatus.Text = "Disabled"
                txtCompressionNextStatus.Text = "Disabled"
            Case "01" 'Disabled- enabled pending
                txtCompressionStatus.Text = "Disabled"
                txtCompressionNextStatus.Text = "Enabled"
            Case "10" 'Enabled- Disabled Pending
                txtCompressionStatus.Text = "Enabled"
                txtCompressionNextStatus.Text = "Disabled"
            Case "11" 'Enabled - none pending
                txtCompressionStatus.Text = "Enabled"
                txtCompressionNextStatus.Text = "Enabled"
            Case "Error"
                txtResult.Text = "Error getting FBWF Compression Status"
        End Select
    End Sub


    ''' <summary>
    ''' Fills the boxes at startup so status is visible without pressing a button.
    ''' </summary>
    Private Sub frmFBWFMonitorNET_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FBWFStatusUpdate()
    End Sub



    ''' <summary>
    ''' The call runs before the refresh, so the status read afterwards includes this change. An
    ''' "Error" from that refresh overwrites the message set here.
    ''' </summary>
    Private Sub btnEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnable.Click
        Dim result As String = FBWFNET.ALVOZA.FBWFAPI.FBWFEnable(Nothing)
        txtResult.Text = result
        Me.FBWFStatusUpdate()
    End Sub

    Private Sub btnDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisable.Click
        Dim result As String = FBWFNET.ALVOZA.FBWFAPI.FBWFDisable(Nothing)
        txtResult.Text = result
        Me.FBWFStatusUpdate()
    End Sub

    ''' <summary>
    ''' Follows the same order as btnEnable_Click: act, show the returned text, then refresh.
    ''' </summary>
    Private Sub btnEnableCacheCompression_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnableCacheCompression.Click
        Dim result As String = FBWFNET.ALVOZA.FBWFAPI.FBWFEnableCompression(Nothing)
        txtResult.Text = result
        Me.FBWFStatusUpdate()
    End Sub

    Private Sub btnDisableCacheCompression_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisableCacheCompression.Click
        Dim result As String = FBWFNET.ALVOZA.FBWFAPI.FBWFDisableCompression(Nothing)
        txtResult.Text = result
        Me.FBWFStatusUpdate()
    End Sub

    Private Sub btnEnableCache_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnableCache.Click
        Dim result As String = FBWFNET.ALVOZA.FBWFAPI.FBWFEnableCache(Nothing)
        txtResult.Text = result
        Me.FBWFStatusUpdate()
    End Sub

    Private Sub btnDisableCache_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisableCache.Click
        Dim result As String = FBWFNET.ALVOZA.FBWFAPI.FBWFDisableCache(Nothing)
        txtResult.Text = result
        Me.FBWFStatusUpdate()
    End Sub
End Class
