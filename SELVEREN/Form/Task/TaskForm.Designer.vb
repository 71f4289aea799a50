Namespace Form.Task
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaskForm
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
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.ProgressText = New System.Windows.Forms.TextBox()
        Me.ProgressPercent = New System.Windows.Forms.TextBox()
        Me.Button1_Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(15, 35)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(546, 34)
        Me.ProgressBar.TabIndex = 0
        '
        'ProgressText
        '
        Me.ProgressText.BackColor = System.Drawing.SystemColors.Control
        Me.ProgressText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ProgressText.Location = New System.Drawing.Point(15, 11)
        Me.ProgressText.Name = "ProgressText"
        Me.ProgressText.ReadOnly = True
        Me.ProgressText.Size = New System.Drawing.Size(510, 13)
        Me.ProgressText.TabIndex = 3
        Me.ProgressText.Text = "Please wait until the task has completed."
        Me.ProgressText.WordWrap = False
        '
        'ProgressPercent
        '
        Me.ProgressPercent.BackColor = System.Drawing.SystemColors.Control
        Me.ProgressPercent.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ProgressPercent.Location = New System.Drawing.Point(531, 11)
        Me.ProgressPercent.Name = "ProgressPercent"
        Me.ProgressPercent.ReadOnly = True
        Me.ProgressPercent.Size = New System.Drawing.Size(30, 13)
        Me.ProgressPercent.TabIndex = 4
        Me.ProgressPercent.Text = "0%"
        Me.ProgressPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ProgressPercent.WordWrap = False
        '
        'Button1_Cancel
        '
        Me.Button1_Cancel.BackColor = System.Drawing.Color.Silver
        Me.Button1_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1_Cancel.ForeColor = System.Drawing.Color.Black
        Me.Button1_Cancel.Location = New System.Drawing.Point(414, 87)
        Me.Button1_Cancel.Name = "Button1_Cancel"
        Me.Button1_Cancel.Size = New System.Drawing.Size(147, 28)
        Me.Button1_Cancel.TabIndex = 5
        Me.Button1_Cancel.Text = "Cancel"
        Me.Button1_Cancel.UseVisualStyleBackColor = False
        '
        'TaskForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(573, 127)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1_Cancel)
        Me.Controls.Add(Me.ProgressPercent)
        Me.Controls.Add(Me.ProgressText)
        Me.Controls.Add(Me.ProgressBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TaskForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ElmeRix Task Engine"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressText As System.Windows.Forms.TextBox
    Friend WithEvents ProgressPercent As System.Windows.Forms.TextBox
    Friend WithEvents Button1_Cancel As System.Windows.Forms.Button
End Class
End Namespace
