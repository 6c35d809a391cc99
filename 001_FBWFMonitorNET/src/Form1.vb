' Shows the current and next state of FBWF, its cache and its cache compression in text boxes, and
' lets buttons turn each of these on or off through FBWFAPI. Each button handler calls one FBWFAPI
' action, puts the returned string straight into txtResult, then calls FBWFStatusUpdate so the
' boxes show the effect. FBWFStatusUpdate also runs once when the form loads, querying the three
' statuses in turn and decoding each code the same way.
Imports FBWFNET.ALVOZA

Public Class Form1

    ''' <summary>
    ''' Each status string is read as two flags: the first character is the current state and the
    ''' second the next state, so "10" shows Enabled now and Disabled next. A string other than the
    ''' four codes or "Error" matches no case and leaves the boxes with their previous text.
    ''' txtResult is written here only on "Error", so a caller's action message stays unless a query
    ''' fails and overwrites it.
    ''' </summary>
    Public Sub FBWFStatusUpdate()

        Dim temp As String

        'Get Status of FBWF
        temp = FBWFAPI.FBWFStatus(Nothing)

        Select Case temp
            Case "00"
                txtCurrentState.Text = "Disabled"
                txtNextState.Text = "Disabled"
            Case "01"
                txtCurrentState.Text = "Disabled"
                txtNextState.Text = "Enabled"
            Case "10"
                txtCurrentState.Text = "Enabled"
                txtNextState.Text = "Disabled"
            Case "11"
                txtCurrentState.Text = "Enabled"
                txtNextState.Text = "Enabled"
            Case "Error"
                txtResult.Text = "Error getting FBWF Status"
        End Select

        'Get the status of FBWF Cache
        temp = FBWFAPI.FBWFCacheStatus(Nothing)

        Select Case temp
            Case "00"
                txtCacheStatus.Text = "Disabled"
                txtCachenextStatus.Text = "Disabled"
            Case "01"
                txtCacheStatus.Text = "Disabled"
                txtCachenextStatus.Text = "Enabled"
            Case "10"
                txtCacheStatus.Text = "Enabled"
                txtCachenextStatus.Text = "Disabled"
            Case "11"
                txtCacheStatus.Text = "Enabled"
                txtCachenextStatus.Text = "Enabled"
            Case "Error"
                txtResult.Text = "Error getting FBWF Cache Status"
        End Select


        'Get Compression Status
        temp = FBWFAPI.FBWFCompressionStatus(Nothing)
        Select Case temp
            Case "00"
                txtCompressionStatus.Text = "Disabled"
                txtCompressionNextStatus.Text = "Disabled"
            Case "01"
                txtCompressionStatus.Text = "Disabled"
                txtCompressionNextStatus.Text = "Enabled"
            Case "10"
                txtCompressionStatus.Text = "Enabled"
                txtCompressionNextStatus.Text = "Disabled"
            Case "11"
                txtCompressionStatus.Text = "Enabled"
                txtCompressionNextStatus.Text = "Enabled"
            Case "Error"
                txtResult.Text = "Error getting FBWF Compression Status"
        End Select

    End Sub

    ''' <summary>
    ''' Fills the status boxes before the form is first shown; txtResult keeps its designer text
    ''' until an action or a failed query writes to it.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FBWFStatusUpdate()

    End Sub

    Private Sub btnEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnable.Click

        Dim temp As String

        temp = FBWFAPI.FBWFEnable(Nothing)
        ' The action's returned text is shown as-is, whether it reports success or failure.
        txtResult.Text = temp

        ' The refresh runs even when the action failed, so the boxes always show what FBWFAPI
        ' reports afterwards.
        FBWFStatusUpdate()

    End Sub

    Private Sub btnDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisable.Click

        Dim temp As String

        temp = FBWFAPI.FBWFDisable(Nothing)
        txtResult.Text = temp

        FBWFStatusUpdate()

    End Sub

    Private Sub btnEnableCacheCompression_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnableCacheCompression.Click

        Dim temp As String

        ' Compression is queried separately from the cache, so after this call only the
        ' compression boxes are expected to change.
        temp = FBWFAPI.FBWFEnableCompression(Nothing)
        txtResult.Text = temp

        FBWFStatusUpdate()

    End Sub

    Private Sub btnDisableCacheCompression_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisableCacheCompression.Click
        Dim temp As String

        temp = FBWFAPI.FBWFDisableCompression(Nothing)
        txtResult.Text = temp

        FBWFStatusUpdate()

    End Sub

    Private Sub btnEnableCache_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnableCache.Click
        Dim temp As String

        temp = FBWFAPI.FBWFEnableCache(Nothing)
        txtResult.Text = temp

        FBWFStatusUpdate()

    End Sub

    Private Sub btnDisableCache_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisableCache.Click
        Dim temp As String

        ' As with the other buttons, the result shown first can be replaced if the following cache
        ' status query returns "Error".
        temp = FBWFAPI.FBWFDisableCache(Nothing)
        txtResult.Text = temp

        FBWFStatusUpdate()

    End Sub
End Class
