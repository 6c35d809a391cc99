<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnEnable = New System.Windows.Forms.Button()
        Me.btnDisable = New System.Windows.Forms.Button()
        Me.btnEnableCacheCompression = New System.Windows.Forms.Button()
        Me.btnDisableCacheCompression = New System.Windows.Forms.Button()
        Me.btnDisableCache = New System.Windows.Forms.Button()
        Me.btnEnableCache = New System.Windows.Forms.Button()
        Me.txtCurrentState = New System.Windows.Forms.TextBox()
        Me.txtNextState = New System.Windows.Forms.TextBox()
        Me.txtCompressionStatus = New System.Windows.Forms.TextBox()
        Me.txtCompressionNextStatus = New System.Windows.Forms.TextBox()
        Me.txtCacheStatus = New System.Windows.Forms.TextBox()
        Me.txtCachenextStatus = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtResult = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnEnable
        '
        Me.btnEnable.Location = New System.Drawing.Point(29, 31)
        Me.btnEnable.Name = "btnEnable"
        Me.btnEnable.Size = New System.Drawing.Size(137, 23)
        Me.btnEnable.TabIndex = 0
        Me.btnEnable.Text = "Enable"
        Me.btnEnable.UseVisualStyleBackColor = True
        '
        'btnDisable
        '
        Me.btnDisable.Location = New System.Drawing.Point(29, 60)
        Me.btnDisable.Name = "btnDisable"
        Me.btnDisable.Size = New System.Drawing.Size(137, 23)
        Me.btnDisable.TabIndex = 1
        Me.btnDisable.Text = "Disable"
        Me.btnDisable.UseVisualStyleBackColor = True
        '
        'btnEnableCacheCompression
        '
        Me.btnEnableCacheCompression.Location = New System.Drawing.Point(29, 114)
        Me.btnEnableCacheCompression.Name = "btnEnableCacheCompression"
        Me.btnEnableCacheCompression.Size = New System.Drawing.Size(167, 23)
        Me.btnEnableCacheCompression.TabIndex = 2
        Me.btnEnableCacheCompression.Text = "Enable Cache Compression"
        Me.btnEnableCacheCompression.UseVisualStyleBackColor = True
        '
        'btnDisableCacheCompression
        '
        Me.btnDisableCacheCompression.Location = New System.Drawing.Point(29, 143)
        Me.btnDisableCacheCompression.Name = "btnDisableCacheCompression"
        Me.btnDisableCacheCompression.Size = New System.Drawing.Size(167, 23)
        Me.btnDisableCacheCompression.TabIndex = 3
        Me.btnDisableCacheCompression.Text = "Disable Cache Compression"
        Me.btnDisableCacheCompression.UseVisualStyleBackColor = True
        '
        'btnDisableCache
        '
        Me.btnDisableCache.Location = New System.Drawing.Point(29, 225)
        Me.btnDisableCache.Name = "btnDisableCache"
        Me.btnDisableCache.Size = New System.Drawing.Size(137, 23)
        Me.btnDisableCache.TabIndex = 5
        Me.btnDisableCache.Text = "Disable Pre-Alloc Cache"
        Me.btnDisableCache.UseVisualStyleBackColor = True
        '
        'btnEnableCache
        '
        Me.btnEnableCache.Location = New System.Drawing.Point(29, 196)
        Me.btnEnableCache.Name = "btnEnableCache"
        Me.btnEnableCache.Size = New System.Drawing.Size(137, 23)
        Me.btnEnableCache.TabIndex = 4
        Me.btnEnableCache.Text = "Enable Pre-Alloc Cache"
        Me.btnEnableCache.UseVisualStyleBackColor = True
        '
        'txtCurrentState
        '
        Me.txtCurrentState.Location = New System.Drawing.Point(349, 34)
        Me.txtCurrentState.Name = "txtCurrentState"
        Me.txtCurrentState.Size = New System.Drawing.Size(131, 20)
        Me.txtCurrentState.TabIndex = 6
        '
        'txtNextState
        '
        Me.txtNextState.Location = New System.Drawing.Point(349, 63)
        Me.txtNextState.Name = "txtNextState"
        Me.txtNextState.Size = New System.Drawing.Size(131, 20)
        Me.txtNextState.TabIndex = 7
        '
        'txtCompressionStatus
        '
        Me.txtCompressionStatus.Location = New System.Drawing.Point(349, 117)
        Me.txtCompressionStatus.Name = "txtCompressionStatus"
        Me.txtCompressionStatus.Size = New System.Drawing.Size(131, 20)
        Me.txtCompressionStatus.TabIndex = 8
        '
        'txtCompressionNextStatus
        '
        Me.txtCompressionNextStatus.Location = New System.Drawing.Point(349, 146)
        Me.txtCompressionNextStatus.Name = "txtCompressionNextStatus"
        Me.txtCompressionNextStatus.Size = New System.Drawing.Size(131, 20)
        Me.txtCompressionNextStatus.TabIndex = 9
        '
        'txtCacheStatus
        '
        Me.txtCacheStatus.Location = New System.Drawing.Point(349, 199)
        Me.txtCacheStatus.Name = "txtCacheStatus"
        Me.txtCacheStatus.Size = New System.Drawing.Size(131, 20)
        Me.txtCacheStatus.TabIndex = 10
        '
        'txtCachenextStatus
        '
        Me.txtCachenextStatus.Location = New System.Drawing.Point(349, 228)
        Me.txtCachenextStatus.Name = "txtCachenextStatus"
        Me.txtCachenextStatus.Size = New System.Drawing.Size(131, 20)
        Me.txtCachenextStatus.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(264, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Current State:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(276, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Next State:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(242, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Compression State:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(216, 153)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(123, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Compression Next State:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(267, 206)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Cache State:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(242, 235)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Cache Next State:"
        '
        'txtResult
        '
        Me.txtResult.Location = New System.Drawing.Point(219, 298)
        Me.txtResult.Name = "txtResult"
        Me.txtResult.Size = New System.Drawing.Size(261, 20)
        Me.txtResult.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(106, 298)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Command Result:"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(519, 338)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtResult)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCachenextStatus)
        Me.Controls.Add(Me.txtCacheStatus)
        Me.Controls.Add(Me.txtCompressionNextStatus)
        Me.Controls.Add(Me.txtCompressionStatus)
        Me.Controls.Add(Me.txtNextState)
        Me.Controls.Add(Me.txtCurrentState)
        Me.Controls.Add(Me.btnDisableCache)
        Me.Controls.Add(Me.btnEnableCache)
        Me.Controls.Add(Me.btnDisableCacheCompression)
        Me.Controls.Add(Me.btnEnableCacheCompression)
        Me.Controls.Add(Me.btnDisable)
        Me.Controls.Add(Me.btnEnable)
        Me.Name = "Form1"
        Me.Text = "FBWFMonitorNET"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnEnable As System.Windows.Forms.Button
    Friend WithEvents btnDisable As System.Windows.Forms.Button
    Friend WithEvents btnEnableCacheCompression As System.Windows.Forms.Button
    Friend WithEvents btnDisableCacheCompression As System.Windows.Forms.Button
    Friend WithEvents btnDisableCache As System.Windows.Forms.Button
    Friend WithEvents btnEnableCache As System.Windows.Forms.Button
    Friend WithEvents txtCurrentState As System.Windows.Forms.TextBox
    Friend WithEvents txtNextState As System.Windows.Forms.TextBox
    Friend WithEvents txtCompressionStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtCompressionNextStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtCacheStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtCachenextStatus As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtResult As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label

End Class
