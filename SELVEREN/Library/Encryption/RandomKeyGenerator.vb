Namespace Library.Encryption
''' <summary>
''' Builds a random key of KeyChars characters drawn from KeyLetters and KeyNumbers.
''' </summary>
Public Class RandomKeyGenerator
    Private Shared ReadOnly Random As New Random()

    Public Property KeyLetters As String = ""
    Public Property KeyNumbers As String = ""
    Public Property KeyChars As Integer = 0

    Public Function Generate() As String
        Dim pool As String = KeyLetters & KeyNumbers
        Dim key As New System.Text.StringBuilder(KeyChars)
        For index As Integer = 1 To KeyChars
            key.Append(pool(Random.Next(pool.Length)))
        Next
        Return key.ToString()
    End Function
End Class
End Namespace
