' Holds the module-wide ID string that the other modules pass to ApplicationLog.WriteException
' when they log an exception.
Imports System.IO.Stream
Imports System.Security
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports SELVEREN.Library
Imports SELVEREN.Library.Debug
Imports SELVEREN.Library.Graphing
Imports System.Windows.Forms

Module ElmeRixModule
    Public Const ID As String = "{3F726B5A-034A-4234-9024-16B06436CCF9}"
End Module
