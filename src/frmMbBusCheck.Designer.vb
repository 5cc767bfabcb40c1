<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMbBusCheck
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMbBusCheck))
        Me.btnClose = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.nupDeviceAddress = New System.Windows.Forms.NumericUpDown
        Me.btnCheckAddress = New System.Windows.Forms.Button
        Me.txtDeviceAnswer = New System.Windows.Forms.TextBox
        CType(Me.nupDeviceAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(-1, 62)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(381, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "ADDRESS:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "ANSWER:"
        '
        'nupDeviceAddress
        '
        Me.nupDeviceAddress.Location = New System.Drawing.Point(80, 7)
        Me.nupDeviceAddress.Maximum = New Decimal(New Integer() {254, 0, 0, 0})
        Me.nupDeviceAddress.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupDeviceAddress.Name = "nupDeviceAddress"
        Me.nupDeviceAddress.Size = New System.Drawing.Size(42, 20)
        Me.nupDeviceAddress.TabIndex = 4
        Me.nupDeviceAddress.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnCheckAddress
        '
        Me.btnCheckAddress.Location = New System.Drawing.Point(128, 7)
        Me.btnCheckAddress.Name = "btnCheckAddress"
        Me.btnCheckAddress.Size = New System.Drawing.Size(116, 20)
        Me.btnCheckAddress.TabIndex = 5
        Me.btnCheckAddress.Text = "CHECK ADDRESS"
        Me.btnCheckAddress.UseVisualStyleBackColor = True
        '
        'txtDeviceAnswer
        '
        Me.txtDeviceAnswer.Location = New System.Drawing.Point(80, 33)
        Me.txtDeviceAnswer.Name = "txtDeviceAnswer"
        Me.txtDeviceAnswer.ReadOnly = True
        Me.txtDeviceAnswer.Size = New System.Drawing.Size(288, 20)
        Me.txtDeviceAnswer.TabIndex = 6
        '
        'frmMbBusCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 84)
        Me.Controls.Add(Me.txtDeviceAnswer)
        Me.Controls.Add(Me.btnCheckAddress)
        Me.Controls.Add(Me.nupDeviceAddress)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnClose)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMbBusCheck"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MB bus Check Info"
        CType(Me.nupDeviceAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nupDeviceAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnCheckAddress As System.Windows.Forms.Button
    Friend WithEvents txtDeviceAnswer As System.Windows.Forms.TextBox
End Class
