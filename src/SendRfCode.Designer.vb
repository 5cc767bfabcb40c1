<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SendRfCode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SendRfCode))
        Me.txtDeviceAnswer = New System.Windows.Forms.TextBox
        Me.btnSendCode = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtDeviceAnswer
        '
        Me.txtDeviceAnswer.Location = New System.Drawing.Point(81, 38)
        Me.txtDeviceAnswer.Name = "txtDeviceAnswer"
        Me.txtDeviceAnswer.ReadOnly = True
        Me.txtDeviceAnswer.Size = New System.Drawing.Size(288, 20)
        Me.txtDeviceAnswer.TabIndex = 12
        '
        'btnSendCode
        '
        Me.btnSendCode.Location = New System.Drawing.Point(253, 12)
        Me.btnSendCode.Name = "btnSendCode"
        Me.btnSendCode.Size = New System.Drawing.Size(116, 20)
        Me.btnSendCode.TabIndex = 11
        Me.btnSendCode.Text = "SEND RF CODE"
        Me.btnSendCode.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "ANSWER:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(35, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "CODE:"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(0, 67)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(381, 23)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(81, 12)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(166, 20)
        Me.txtCode.TabIndex = 13
        '
        'SendRfCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 90)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.txtDeviceAnswer)
        Me.Controls.Add(Me.btnSendCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnClose)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SendRfCode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Send Rf Code"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtDeviceAnswer As System.Windows.Forms.TextBox
    Friend WithEvents btnSendCode As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
End Class
