<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMotors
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
        Me.lblParamName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnParamChange = New System.Windows.Forms.Button()
        Me.numInputParam = New System.Windows.Forms.NumericUpDown()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.lblDesc = New System.Windows.Forms.Label()
        Me.lblCommand = New System.Windows.Forms.Label()
        CType(Me.numInputParam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblParamName
        '
        Me.lblParamName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParamName.Location = New System.Drawing.Point(2, 52)
        Me.lblParamName.Name = "lblParamName"
        Me.lblParamName.Size = New System.Drawing.Size(431, 23)
        Me.lblParamName.TabIndex = 1
        Me.lblParamName.Text = "lblParamName"
        Me.lblParamName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(92, 193)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Input New Value"
        '
        'btnParamChange
        '
        Me.btnParamChange.Location = New System.Drawing.Point(119, 270)
        Me.btnParamChange.Name = "btnParamChange"
        Me.btnParamChange.Size = New System.Drawing.Size(75, 23)
        Me.btnParamChange.TabIndex = 5
        Me.btnParamChange.Text = "Change"
        Me.btnParamChange.UseVisualStyleBackColor = True
        '
        'numInputParam
        '
        Me.numInputParam.Location = New System.Drawing.Point(184, 189)
        Me.numInputParam.Name = "numInputParam"
        Me.numInputParam.Size = New System.Drawing.Size(61, 20)
        Me.numInputParam.TabIndex = 6
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(228, 270)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 7
        Me.Cancel_Button.Text = "Cancel"
        '
        'lblDesc
        '
        Me.lblDesc.Location = New System.Drawing.Point(12, 80)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(411, 13)
        Me.lblDesc.TabIndex = 8
        Me.lblDesc.Text = "lblDesc"
        Me.lblDesc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCommand
        '
        Me.lblCommand.Location = New System.Drawing.Point(12, 105)
        Me.lblCommand.Name = "lblCommand"
        Me.lblCommand.Size = New System.Drawing.Size(411, 13)
        Me.lblCommand.TabIndex = 9
        Me.lblCommand.Text = "lblCommand"
        Me.lblCommand.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmMotors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 315)
        Me.Controls.Add(Me.lblCommand)
        Me.Controls.Add(Me.lblDesc)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.numInputParam)
        Me.Controls.Add(Me.btnParamChange)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblParamName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMotors"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Parameters"
        Me.TopMost = True
        CType(Me.numInputParam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblParamName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnParamChange As System.Windows.Forms.Button
    Friend WithEvents numInputParam As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents lblCommand As System.Windows.Forms.Label
End Class
