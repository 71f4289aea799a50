' Shows the terms text: on load it styles the close button flat silver, fills the rich text box
' from the TermsRTF resource and fixes the window size, and the button closes it.
Namespace Form.Terms
Public Class TermsForm
    Public Const ID As String = "{6CBA3273-DCB9-432D-8CBF-4D5A0C9B25C2}"

    Private Sub Terms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CloseButton.BackColor = Color.Silver
        Me.CloseButton.FlatStyle = FlatStyle.Flat
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatAppearance.BorderColor = Color.Silver

        ' The resource must hold valid RTF markup, because the Rtf property rejects plain text
        ' with an exception.
        Me.TermsRichTextBox.Rtf = CStr(My.Resources.Resource1.ResourceManager.GetObject("TermsRTF"))

        Me.Size = New Size(510, 460)
    End Sub

    Private Sub CloseButton_Click(sender As System.Object, e As System.EventArgs) Handles CloseButton.Click
        System.Windows.Forms.Application.DoEvents()

        Me.Close()
    End Sub
End Class
End Namespace
