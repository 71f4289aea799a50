' Gives typed access to a set of string resources embedded in this assembly. The ResourceManager
' property lazily builds one shared manager bound to the resource base name "SELVEREN.Resource6".
' Every OPT_ property passes its own key, together with the shared Culture value, to that manager.
' Setting Culture before reading changes the language of all later lookups across the whole
' application, since both fields are Shared.
Namespace My.Resources
<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")>  _
Friend Class Resource6
    
    ''' <summary>
    ''' Cached manager shared by every lookup. It stays Nothing until the first read of
    ''' ResourceManager, which then fills it.
    ''' </summary>
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    ''' <summary>
    ''' Culture used for every lookup. While it is Nothing, ResourceManager.GetString falls back to
    ''' the calling thread's CurrentUICulture.
    ''' </summary>
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    ''' <summary>
    ''' Instances carry no state, because every member is Shared. The constructor is only needed to
    ''' satisfy the class shape.
    ''' </summary>
    Friend Sub New()
        MyBase.New()
    End Sub
    
    '<summary>
    '  Returns the cached ResourceManager instance used by this class.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            ' Lazy creation happens on the first access only; after that, the cached manager is
            ' returned. There is no locking, so two threads arriving at the same moment can each
            ' build a manager before one of them is stored.
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                ' The base name must match the embedded .resources manifest name exactly. If it
                ' does not, construction still succeeds, but the first GetString call throws
                ' MissingManifestResourceException.
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SELVEREN.Resource6", GetType(Resource6).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '<summary>
    '  Overrides the current thread's CurrentUICulture property for all
    '  resource lookups using this strongly typed resource class.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            ' Returns only what was last assigned. Nothing means the thread's current UI culture
            ' decides each lookup.
            Return resourceCulture
        End Get
        Set
            ' The new value affects every later OPT_ read from any caller, since it is stored in a
            ' Shared field. Strings read earlier are not changed.
            resourceCulture = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each OPT_ property reads the same way. It passes a literal key, here "OPT_100", plus
    ''' resourceCulture to GetString. If the key is absent from both the chosen culture and the
    ''' neutral fallback, the result is Nothing, not an exception.
    ''' </summary>
    Friend Shared ReadOnly Property OPT_100() As String
        Get
            ' The key literal, not the property name, decides the lookup, and keys are
            ' case-sensitive by default. Renaming the property without changing the resource entry
            ' keeps this lookup working. Changing only the literal breaks it.
            Return ResourceManager.GetString("OPT_100", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_110() As String
        Get
            Return ResourceManager.GetString("OPT_110", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_120() As String
        Get
            Return ResourceManager.GetString("OPT_120", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_130() As String
        Get
            Return ResourceManager.GetString("OPT_130", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_150() As String
        Get
            Return ResourceManager.GetString("OPT_150", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_160() As String
        Get
            Return ResourceManager.GetString("OPT_160", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_170() As String
        Get
            Return ResourceManager.GetString("OPT_170", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_210() As String
        Get
            Return ResourceManager.GetString("OPT_210", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_220() As String
        Get
            Return ResourceManager.GetString("OPT_220", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_230() As String
        Get
            Return ResourceManager.GetString("OPT_230", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_240() As String
        Get
            Return ResourceManager.GetString("OPT_240", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_250() As String
        Get
            Return ResourceManager.GetString("OPT_250", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_260() As String
        Get
            Return ResourceManager.GetString("OPT_260", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_270() As String
        Get
            Return ResourceManager.GetString("OPT_270", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_280() As String
        Get
            Return ResourceManager.GetString("OPT_280", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' The culture fallback chain is walked per call. For example, with Culture set to "de-AT", the
    ''' lookup tries "de-AT", then "de", then the neutral resources.
    ''' </summary>
    Friend Shared ReadOnly Property OPT_320() As String
        Get
            Return ResourceManager.GetString("OPT_320", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_330() As String
        Get
            Return ResourceManager.GetString("OPT_330", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_340() As String
        Get
            Return ResourceManager.GetString("OPT_340", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_350() As String
        Get
            Return ResourceManager.GetString("OPT_350", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_360() As String
        Get
            Return ResourceManager.GetString("OPT_360", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_370() As String
        Get
            Return ResourceManager.GetString("OPT_370", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_380() As String
        Get
            Return ResourceManager.GetString("OPT_380", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_390() As String
        Get
            Return ResourceManager.GetString("OPT_390", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_400() As String
        Get
            Return ResourceManager.GetString("OPT_400", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property OPT_500() As String
        Get
            Return ResourceManager.GetString("OPT_500", resourceCulture)
        End Get
    End Property
    
    ''' <summary>
    ''' Like the other OPT_ properties, this one is re-read on every access. Callers that cache the
    ''' returned string will not see a later change to Culture.
    ''' </summary>
    Friend Shared ReadOnly Property OPT_900() As String
        Get
            Return ResourceManager.GetString("OPT_900", resourceCulture)
        End Get
    End Property
End Class
End Namespace
