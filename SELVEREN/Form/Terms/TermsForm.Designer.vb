Namespace Form.Terms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TermsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TermsForm))
        Me.TermsRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.TermsLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TermsRichTextBox
        '
        Me.TermsRichTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TermsRichTextBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TermsRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TermsRichTextBox.Location = New System.Drawing.Point(12, 45)
        Me.TermsRichTextBox.Name = "TermsRichTextBox"
        Me.TermsRichTextBox.ReadOnly = True
        Me.TermsRichTextBox.ShortcutsEnabled = False
        Me.TermsRichTextBox.Size = New System.Drawing.Size(470, 324)
        Me.TermsRichTextBox.TabIndex = 1
        Me.TermsRichTextBox.Text = resources.GetString("TermsRichTextBox.Text")
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.BackColor = System.Drawing.Color.Silver
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.ForeColor = System.Drawing.Color.Black
        Me.CloseButton.Location = New System.Drawing.Point(335, 386)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(147, 23)
        Me.CloseButton.TabIndex = 3
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'TermsLabel
        '
        Me.TermsLabel.AutoSize = True
        Me.TermsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TermsLabel.Location = New System.Drawing.Point(12, 18)
        Me.TermsLabel.Name = "TermsLabel"
        Me.TermsLabel.Size = New System.Drawing.Size(411, 13)
        Me.TermsLabel.TabIndex = 4
        Me.TermsLabel.Text = "By using this application you agree to the following SelmeRo Terms and Condit" & _
    "ions:"
        '
        'TermsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(494, 421)
        Me.ControlBox = False
        Me.Controls.Add(Me.TermsLabel)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.TermsRichTextBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TermsForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SelmeRo Terms & Conditions"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TermsRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents TermsLabel As System.Windows.Forms.Label
End Class
End Namespace
