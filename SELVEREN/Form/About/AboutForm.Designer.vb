Namespace Form.About
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutForm))
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ApplicationNameLabel = New System.Windows.Forms.Label()
        Me.ApplicationVersionLabel = New System.Windows.Forms.Label()
        Me.ApplicationReleaseLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.CopyrightNoticeTextBox = New System.Windows.Forms.TextBox()
        Me.TermsLinkLabel = New System.Windows.Forms.LinkLabel()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(12, 17)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(82, 81)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 30
        Me.PictureBox2.TabStop = False
        '
        'ApplicationNameLabel
        '
        Me.ApplicationNameLabel.AutoSize = True
        Me.ApplicationNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplicationNameLabel.Location = New System.Drawing.Point(114, 29)
        Me.ApplicationNameLabel.Name = "ApplicationNameLabel"
        Me.ApplicationNameLabel.Size = New System.Drawing.Size(150, 15)
        Me.ApplicationNameLabel.TabIndex = 31
        Me.ApplicationNameLabel.Text = "ElmeRix Application"
        '
        'ApplicationVersionLabel
        '
        Me.ApplicationVersionLabel.AutoSize = True
        Me.ApplicationVersionLabel.Location = New System.Drawing.Point(114, 55)
        Me.ApplicationVersionLabel.Name = "ApplicationVersionLabel"
        Me.ApplicationVersionLabel.Size = New System.Drawing.Size(72, 13)
        Me.ApplicationVersionLabel.TabIndex = 32
        Me.ApplicationVersionLabel.Text = "Version: 0.0.0"
        '
        'ApplicationReleaseLabel
        '
        Me.ApplicationReleaseLabel.AutoSize = True
        Me.ApplicationReleaseLabel.Location = New System.Drawing.Point(114, 72)
        Me.ApplicationReleaseLabel.Name = "ApplicationReleaseLabel"
        Me.ApplicationReleaseLabel.Size = New System.Drawing.Size(91, 13)
        Me.ApplicationReleaseLabel.TabIndex = 33
        Me.ApplicationReleaseLabel.Text = "Release: 0 (Type)"
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.Silver
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.ForeColor = System.Drawing.Color.Black
        Me.CloseButton.Location = New System.Drawing.Point(117, 199)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(147, 23)
        Me.CloseButton.TabIndex = 1
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'CopyrightNoticeTextBox
        '
        Me.CopyrightNoticeTextBox.BackColor = System.Drawing.Color.Gainsboro
        Me.CopyrightNoticeTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CopyrightNoticeTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CopyrightNoticeTextBox.Location = New System.Drawing.Point(12, 109)
        Me.CopyrightNoticeTextBox.Multiline = True
        Me.CopyrightNoticeTextBox.Name = "CopyrightNoticeTextBox"
        Me.CopyrightNoticeTextBox.ReadOnly = True
        Me.CopyrightNoticeTextBox.ShortcutsEnabled = False
        Me.CopyrightNoticeTextBox.Size = New System.Drawing.Size(252, 59)
        Me.CopyrightNoticeTextBox.TabIndex = 35
        Me.CopyrightNoticeTextBox.TabStop = False
        Me.CopyrightNoticeTextBox.Text = resources.GetString("CopyrightNoticeTextBox.Text")
        '
        'TermsLinkLabel
        '
        Me.TermsLinkLabel.AutoSize = True
        Me.TermsLinkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TermsLinkLabel.Location = New System.Drawing.Point(9, 166)
        Me.TermsLinkLabel.Name = "TermsLinkLabel"
        Me.TermsLinkLabel.Size = New System.Drawing.Size(198, 12)
        Me.TermsLinkLabel.TabIndex = 37
        Me.TermsLinkLabel.Text = "Click here to review the terms and conditions..."
        '
        'AboutForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(284, 241)
        Me.ControlBox = False
        Me.Controls.Add(Me.TermsLinkLabel)
        Me.Controls.Add(Me.CopyrightNoticeTextBox)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ApplicationReleaseLabel)
        Me.Controls.Add(Me.ApplicationVersionLabel)
        Me.Controls.Add(Me.ApplicationNameLabel)
        Me.Controls.Add(Me.PictureBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.TopMost = True
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents ApplicationNameLabel As Label
    Friend WithEvents ApplicationVersionLabel As Label
    Friend WithEvents ApplicationReleaseLabel As Label
    Friend WithEvents CloseButton As Button
    Friend WithEvents CopyrightNoticeTextBox As TextBox
    Friend WithEvents TermsLinkLabel As LinkLabel
End Class
End Namespace
