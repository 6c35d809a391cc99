<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEWFMonitorNET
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEWFMonitorNET))
        Me.cmdEnable = New System.Windows.Forms.Button
        Me.cmdDisable = New System.Windows.Forms.Button
        Me.cmdCommit = New System.Windows.Forms.Button
        Me.cmdCDL = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.txtType = New System.Windows.Forms.TextBox
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.txtCommand = New System.Windows.Forms.TextBox
        Me.txtResult = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmdEnable
        '
        Me.cmdEnable.Location = New System.Drawing.Point(381, 29)
        Me.cmdEnable.Name = "cmdEnable"
        Me.cmdEnable.Size = New System.Drawing.Size(143, 23)
        Me.cmdEnable.TabIndex = 0
        Me.cmdEnable.Text = "Enable"
        Me.cmdEnable.UseVisualStyleBackColor = True
        '
        'cmdDisable
        '
        Me.cmdDisable.Location = New System.Drawing.Point(381, 76)
        Me.cmdDisable.Name = "cmdDisable"
        Me.cmdDisable.Size = New System.Drawing.Size(143, 23)
        Me.cmdDisable.TabIndex = 1
        Me.cmdDisable.Text = "Disable"
        Me.cmdDisable.UseVisualStyleBackColor = True
        '
        'cmdCommit
        '
        Me.cmdCommit.Location = New System.Drawing.Point(381, 123)
        Me.cmdCommit.Name = "cmdCommit"
        Me.cmdCommit.Size = New System.Drawing.Size(143, 23)
        Me.cmdCommit.TabIndex = 2
        Me.cmdCommit.Text = "Commit"
        Me.cmdCommit.UseVisualStyleBackColor = True
        '
        'cmdCDL
        '
        Me.cmdCDL.Location = New System.Drawing.Point(381, 168)
        Me.cmdCDL.Name = "cmdCDL"
        Me.cmdCDL.Size = New System.Drawing.Size(143, 23)
        Me.cmdCDL.TabIndex = 3
        Me.cmdCDL.Text = "Commit && Disable Live"
        Me.cmdCDL.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Location = New System.Drawing.Point(381, 217)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(143, 23)
        Me.cmdClear.TabIndex = 4
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'txtType
        '
        Me.txtType.Location = New System.Drawing.Point(118, 42)
        Me.txtType.Name = "txtType"
        Me.txtType.ReadOnly = True
        Me.txtType.Size = New System.Drawing.Size(158, 20)
        Me.txtType.TabIndex = 5
        '
        'txtStatus
        '
        Me.txtStatus.Location = New System.Drawing.Point(118, 68)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.Size = New System.Drawing.Size(158, 20)
        Me.txtStatus.TabIndex = 6
        '
        'txtCommand
        '
        Me.txtCommand.Location = New System.Drawing.Point(118, 94)
        Me.txtCommand.Name = "txtCommand"
        Me.txtCommand.ReadOnly = True
        Me.txtCommand.Size = New System.Drawing.Size(158, 20)
        Me.txtCommand.TabIndex = 7
        '
        'txtResult
        '
        Me.txtResult.Location = New System.Drawing.Point(15, 168)
        Me.txtResult.Name = "txtResult"
        Me.txtResult.Size = New System.Drawing.Size(306, 20)
        Me.txtResult.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Command Result"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Overlay Type:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "EWF Status:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 101)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "EWF Command:"
        '
        'frmEWFMonitorNET
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(571, 264)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtResult)
        Me.Controls.Add(Me.txtCommand)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.txtType)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdCDL)
        Me.Controls.Add(Me.cmdCommit)
        Me.Controls.Add(Me.cmdDisable)
        Me.Controls.Add(Me.cmdEnable)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEWFMonitorNET"
        Me.Text = "EWFMonitorNET"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdEnable As System.Windows.Forms.Button
    Friend WithEvents cmdDisable As System.Windows.Forms.Button
    Friend WithEvents cmdCommit As System.Windows.Forms.Button
    Friend WithEvents cmdCDL As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents txtType As System.Windows.Forms.TextBox
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtCommand As System.Windows.Forms.TextBox
    Friend WithEvents txtResult As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
