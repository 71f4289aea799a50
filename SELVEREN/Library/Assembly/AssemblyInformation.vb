' Reads descriptive and version metadata from one assembly once, when the object is built, and
' exposes it as read-only strings. The constructor picks the assembly and calls Initialize, which
' fills every private field. Every property after that only returns stored fields or joins them.
' Some values come from the assembly name and the rest from the Win32 version resource of the
' assembly's file on disk, so the two version sets can differ.
Imports System.Reflection

Namespace Library.Assembly
    Public Class AssemblyInformation

        ''' <summary>
        ''' Passed to ApplicationLog.WriteException so that logged exceptions can be traced to this
        ''' class.
        ''' </summary>
        Public Const ID As String = "{8FBFC9B1-2524-46DE-AC1F-021DFD62C3C2}"

        ''' <summary>
        ''' The one assembly every value is read from. It is set only by the constructor and read
        ''' only by Initialize.
        ''' </summary>
        Private _assemblyObject As Reflection.Assembly = Nothing
        Private _assemblyTitle As String = Nothing
        Private _assemblyDescription As String = Nothing
        Private _assemblyCompany As String = Nothing
        Private _assemblyProduct As String = Nothing
        Private _assemblyCopyright As String = Nothing
        Private _assemblyTrademark As String = Nothing

        ''' <summary>
        ''' These come from the assembly name's Version, not from the file resource, so they can
        ''' differ from the FileVersion fields below.
        ''' </summary>
        Private _assemblyVersionMajor As String = Nothing
        Private _assemblyVersionMinor As String = Nothing
        Private _assemblyVersionBuild As String = Nothing
        Private _assemblyVersionRevision As String = Nothing

        Private _assemblyFileVersionMajor As String = Nothing
        Private _assemblyFileVersionMinor As String = Nothing
        Private _assemblyFileVersionBuild As String = Nothing
        Private _assemblyFileVersionRevision As String = Nothing
        Private _assemblyInformationalVersion As String = Nothing

        ''' <summary>
        ''' ByRef has no effect here because the parameter is never reassigned. Passing Nothing, or
        ''' leaving the argument out, selects the calling assembly.
        ''' </summary>
        Public Sub New(Optional ByRef assembly As Reflection.Assembly = Nothing)
            Try
                If assembly Is Nothing Then
                    ' GetCallingAssembly gives the assembly whose code called this constructor, so
                    ' code in another assembly gets its own metadata rather than this library's.
                    _assemblyObject = Reflection.Assembly.GetCallingAssembly
                Else
                    _assemblyObject = assembly
                End If
                Initialize()
            Catch ex As Exception
                ' The exception is logged with this class's ID and the code "61" and is not
                ' rethrown, so construction still succeeds. Fields that Initialize had not reached
                ' stay Nothing.
                SELVEREN.Library.Debug.ApplicationLog.WriteException(ex, AssemblyInformation.ID, "61", Nothing, False)
            End Try
        End Sub

        Public ReadOnly Property Title As String
            Get
                Return _assemblyTitle
            End Get
        End Property

        Public ReadOnly Property Description As String
            Get
                Return _assemblyDescription
            End Get
        End Property

        Public ReadOnly Property Company As String
            Get
                Return _assemblyCompany
            End Get
        End Property

        Public ReadOnly Property Product As String
            Get
                Return _assemblyProduct
            End Get
        End Property

        Public ReadOnly Property Copyright As String
            Get
                Return _assemblyCopyright
            End Get
        End Property

        Public ReadOnly Property Trademark As String
            Get
                Return _assemblyTrademark
            End Get
        End Property

        Public ReadOnly Property VersionMajor As String
            Get
                Return _assemblyVersionMajor
            End Get
        End Property

        Public ReadOnly Property VersionMinor As String
            Get
                Return _assemblyVersionMinor
            End Get
        End Property

        Public ReadOnly Property VersionBuild As String
            Get
                Return _assemblyVersionBuild
            End Get
        End Property

        Public ReadOnly Property VersionRevision As String
            Get
                Return _assemblyVersionRevision
            End Get
        End Property

        Public ReadOnly Property AssemblyVersion As String
            Get
                ' VB's & treats Nothing as an empty string, so after a failed Initialize this
                ' returns "..." rather than throwing.
                Return _assemblyVersionMajor & "." & _assemblyVersionMinor & "." & _assemblyVersionBuild & "." & _assemblyVersionRevision
            End Get
        End Property


        Public ReadOnly Property FileVersionMajor As String
            Get
                Return _assemblyFileVersionMajor
            End Get
        End Property

        Public ReadOnly Property FileVersionMinor As String
            Get
                Return _assemblyFileVersionMinor
            End Get
        End Property

        Public ReadOnly Property FileVersionBuild As String
            Get
                Return _assemblyFileVersionBuild
            End Get
        End Property

        Public ReadOnly Property FileVersionRevision As String
            Get
                Return _assemblyFileVersionRevision
            End Get
        End Property

        Public ReadOnly Property FileVersion As String
            Get
                Return _assemblyFileVersionMajor & "." & _assemblyFileVersionMinor & "." & _assemblyFileVersionBuild & "." & _assemblyFileVersionRevision
            End Get
        End Property

        Public ReadOnly Property InformationalVersion As String
            Get
                Return _assemblyInformationalVersion
            End Get
        End Property

        Public ReadOnly Property ProductVersion As String
            Get
                ' Returns the same field as InformationalVersion.
                Return _assemblyInformationalVersion
            End Get
        End Property

        Public ReadOnly Property ApplicationVersion As String
            Get
                Return _assemblyFileVersionMajor & "." & _assemblyFileVersionMinor & "." & _assemblyFileVersionBuild
            End Get
        End Property

        Public ReadOnly Property ApplicationRelease As String
            Get
                Return _assemblyFileVersionRevision & " (" & _assemblyInformationalVersion & ")"
            End Get
        End Property

        ''' <summary>
        ''' Fills the fields in the order written. Each assignment calls GetVersionInfo on Location
        ''' again, and the first exception stops all later assignments, so only the fields set
        ''' before it keep values.
        ''' </summary>
        Private Sub Initialize()
            ' The title is the assembly's simple name, not a title attribute or a file resource
            ' field.
            _assemblyTitle = _assemblyObject.GetName.Name
            _assemblyDescription = FileVersionInfo.GetVersionInfo(_assemblyObject.Location).Comments.ToString
            _assemblyCompany = FileVersionInfo.GetVersionInfo(_assemblyObject.Location).CompanyName.ToString
            _assemblyProduct = FileVersionInfo.GetVersionInfo(_assemblyObject.Location).ProductName.ToString
            _assemblyCopyright = FileVersionInfo.GetVersionInfo(_assemblyObject.Location).LegalCopyright.ToString
            _assemblyTrademark = FileVersionInfo.GetVersionInfo(_assemblyObject.Location).LegalTrademarks.ToString

            ' Major, Minor, Build and Revision are each read through a fresh GetName call and
            ' converted to text.
            _assemblyVersionMajor = _assemblyObject.GetName.Version.Major.ToString
            _assemblyVersionMinor = _assemblyObject.GetName.Version.Minor.ToString
            _assemblyVersionBuild = _assemblyObject.GetName.Version.Build.ToString
            _assemblyVersionRevision = _assemblyObject.GetName.Version.Revision.ToString

            _assemblyFileVersionMajor = FileVersionInfo.GetVersionInfo(_assemblyObject.Location).FileMajorPart.ToString
            _assemblyFileVersionMinor = FileVersionInfo.GetVersionInfo(_assemblyObject.Location).FileMinorPart.ToString
            _assemblyFileVersionBuild = FileVersionInfo.GetVersionInfo(_assemblyObject.Location).FileBuildPart.ToString
            ' FilePrivatePart is the fourth number of the file version, and the properties above
            ' treat it as the revision.
            _assemblyFileVersionRevision = FileVersionInfo.GetVersionInfo(_assemblyObject.Location).FilePrivatePart.ToString
            ' The file resource's ProductVersion is stored here and returned by
            ' InformationalVersion, ProductVersion and ApplicationRelease.
            _assemblyInformationalVersion = FileVersionInfo.GetVersionInfo(_assemblyObject.Location).ProductVersion.ToString
        End Sub

        Private Sub Debug()

        End Sub

    End Class

End Namespace
