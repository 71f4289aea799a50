Namespace Form.Support
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SupportForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SupportForm))
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblApplicationName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RemoteAssistanceButton = New System.Windows.Forms.Button()
        Me.ApplicationReleaseLabel = New System.Windows.Forms.Label()
        Me.ApplicationVersionLabel = New System.Windows.Forms.Label()
        Me.ApplicationDirectoryButton = New System.Windows.Forms.Button()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.Silver
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.ForeColor = System.Drawing.Color.Black
        Me.CloseButton.Location = New System.Drawing.Point(264, 221)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(120, 23)
        Me.CloseButton.TabIndex = 4
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(12, 17)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(82, 81)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 31
        Me.PictureBox2.TabStop = False
        '
        'lblApplicationName
        '
        Me.lblApplicationName.AutoSize = True
        Me.lblApplicationName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApplicationName.Location = New System.Drawing.Point(114, 29)
        Me.lblApplicationName.Name = "lblApplicationName"
        Me.lblApplicationName.Size = New System.Drawing.Size(197, 15)
        Me.lblApplicationName.TabIndex = 32
        Me.lblApplicationName.Text = "SelmeRo Technical Support"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 147)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Email Address:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 171)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 13)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Telephone Number:"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(144, 147)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(144, 13)
        Me.LinkLabel1.TabIndex = 37
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Tag = "mailto:support@helpdesk.example"
        Me.LinkLabel1.Text = "support@helpdesk.example"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(189, 13)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Technical Support Contact Information"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(144, 171)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 13)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "(555) 010-0100"
        '
        'RemoteAssistanceButton
        '
        Me.RemoteAssistanceButton.BackColor = System.Drawing.Color.DarkOrange
        Me.RemoteAssistanceButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RemoteAssistanceButton.ForeColor = System.Drawing.Color.White
        Me.RemoteAssistanceButton.Location = New System.Drawing.Point(12, 221)
        Me.RemoteAssistanceButton.Name = "RemoteAssistanceButton"
        Me.RemoteAssistanceButton.Size = New System.Drawing.Size(120, 23)
        Me.RemoteAssistanceButton.TabIndex = 42
        Me.RemoteAssistanceButton.Text = "Remote Assistance"
        Me.RemoteAssistanceButton.UseVisualStyleBackColor = False
        '
        'ApplicationReleaseLabel
        '
        Me.ApplicationReleaseLabel.AutoSize = True
        Me.ApplicationReleaseLabel.Location = New System.Drawing.Point(114, 71)
        Me.ApplicationReleaseLabel.Name = "ApplicationReleaseLabel"
        Me.ApplicationReleaseLabel.Size = New System.Drawing.Size(115, 13)
        Me.ApplicationReleaseLabel.TabIndex = 44
        Me.ApplicationReleaseLabel.Text = "Release: Development"
        '
        'ApplicationVersionLabel
        '
        Me.ApplicationVersionLabel.AutoSize = True
        Me.ApplicationVersionLabel.Location = New System.Drawing.Point(114, 54)
        Me.ApplicationVersionLabel.Name = "ApplicationVersionLabel"
        Me.ApplicationVersionLabel.Size = New System.Drawing.Size(81, 13)
        Me.ApplicationVersionLabel.TabIndex = 43
        Me.ApplicationVersionLabel.Text = "Version: 0.0.0.0"
        '
        'ApplicationDirectoryButton
        '
        Me.ApplicationDirectoryButton.BackColor = System.Drawing.Color.Sienna
        Me.ApplicationDirectoryButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ApplicationDirectoryButton.ForeColor = System.Drawing.Color.White
        Me.ApplicationDirectoryButton.Location = New System.Drawing.Point(138, 221)
        Me.ApplicationDirectoryButton.Name = "ApplicationDirectoryButton"
        Me.ApplicationDirectoryButton.Size = New System.Drawing.Size(120, 23)
        Me.ApplicationDirectoryButton.TabIndex = 45
        Me.ApplicationDirectoryButton.Text = "Application Directory"
        Me.ApplicationDirectoryButton.UseVisualStyleBackColor = False
        '
        'SupportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(394, 261)
        Me.ControlBox = False
        Me.Controls.Add(Me.ApplicationDirectoryButton)
        Me.Controls.Add(Me.ApplicationReleaseLabel)
        Me.Controls.Add(Me.ApplicationVersionLabel)
        Me.Controls.Add(Me.RemoteAssistanceButton)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblApplicationName)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.CloseButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SupportForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Technical Support"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblApplicationName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents RemoteAssistanceButton As System.Windows.Forms.Button
    Friend WithEvents ApplicationReleaseLabel As System.Windows.Forms.Label
    Friend WithEvents ApplicationVersionLabel As System.Windows.Forms.Label
    Friend WithEvents ApplicationDirectoryButton As System.Windows.Forms.Button
End Class
End Namespace
