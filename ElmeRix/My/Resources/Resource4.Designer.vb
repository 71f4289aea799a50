Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  Clase de recurso con establecimiento inflexible de tipos, para buscar cadenas traducidas, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class Resource4
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        Friend Sub New()
            MyBase.New()
        End Sub
        
        '''<summary>
        '''  Devuelve la instancia de ResourceManager almacenada en caché utilizada por esta clase.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SELVEREN.Resource4", GetType(Resource4).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Reemplaza la propiedad CurrentUICulture del subproceso actual para todas las
        '''  búsquedas de recursos mediante esta clase de recurso con establecimiento inflexible de tipos.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property TEC_100_A() As String
            Get
                Return ResourceManager.GetString("TEC_100_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_100_B() As String
            Get
                Return ResourceManager.GetString("TEC_100_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_100_C() As String
            Get
                Return ResourceManager.GetString("TEC_100_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_100_D() As String
            Get
                Return ResourceManager.GetString("TEC_100_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_100_E() As String
            Get
                Return ResourceManager.GetString("TEC_100_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_100_W() As String
            Get
                Return ResourceManager.GetString("TEC_100_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_100_X() As String
            Get
                Return ResourceManager.GetString("TEC_100_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_100_Y() As String
            Get
                Return ResourceManager.GetString("TEC_100_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_100_Z() As String
            Get
                Return ResourceManager.GetString("TEC_100_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_110_A() As String
            Get
                Return ResourceManager.GetString("TEC_110_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_110_B() As String
            Get
                Return ResourceManager.GetString("TEC_110_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_110_C() As String
            Get
                Return ResourceManager.GetString("TEC_110_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_110_D() As String
            Get
                Return ResourceManager.GetString("TEC_110_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_110_E() As String
            Get
                Return ResourceManager.GetString("TEC_110_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_110_W() As String
            Get
                Return ResourceManager.GetString("TEC_110_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_110_X() As String
            Get
                Return ResourceManager.GetString("TEC_110_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_110_Y() As String
            Get
                Return ResourceManager.GetString("TEC_110_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_110_Z() As String
            Get
                Return ResourceManager.GetString("TEC_110_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_120_A() As String
            Get
                Return ResourceManager.GetString("TEC_120_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_120_B() As String
            Get
                Return ResourceManager.GetString("TEC_120_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_120_C() As String
            Get
                Return ResourceManager.GetString("TEC_120_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_120_D() As String
            Get
                Return ResourceManager.GetString("TEC_120_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_120_E() As String
            Get
                Return ResourceManager.GetString("TEC_120_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_120_W() As String
            Get
                Return ResourceManager.GetString("TEC_120_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_120_X() As String
            Get
                Return ResourceManager.GetString("TEC_120_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_120_Y() As String
            Get
                Return ResourceManager.GetString("TEC_120_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_120_Z() As String
            Get
                Return ResourceManager.GetString("TEC_120_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_130_A() As String
            Get
                Return ResourceManager.GetString("TEC_130_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_130_B() As String
            Get
                Return ResourceManager.GetString("TEC_130_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_130_C() As String
            Get
                Return ResourceManager.GetString("TEC_130_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_130_D() As String
            Get
                Return ResourceManager.GetString("TEC_130_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_130_E() As String
            Get
                Return ResourceManager.GetString("TEC_130_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_130_W() As String
            Get
                Return ResourceManager.GetString("TEC_130_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_130_X() As String
            Get
                Return ResourceManager.GetString("TEC_130_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_130_Y() As String
            Get
                Return ResourceManager.GetString("TEC_130_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_130_Z() As String
            Get
                Return ResourceManager.GetString("TEC_130_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_150_A() As String
            Get
                Return ResourceManager.GetString("TEC_150_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_150_B() As String
            Get
                Return ResourceManager.GetString("TEC_150_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_150_C() As String
            Get
                Return ResourceManager.GetString("TEC_150_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_150_D() As String
            Get
                Return ResourceManager.GetString("TEC_150_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_150_E() As String
            Get
                Return ResourceManager.GetString("TEC_150_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_150_W() As String
            Get
                Return ResourceManager.GetString("TEC_150_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_150_X() As String
            Get
                Return ResourceManager.GetString("TEC_150_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_150_Y() As String
            Get
                Return ResourceManager.GetString("TEC_150_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_150_Z() As String
            Get
                Return ResourceManager.GetString("TEC_150_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_160_A() As String
            Get
                Return ResourceManager.GetString("TEC_160_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_160_B() As String
            Get
                Return ResourceManager.GetString("TEC_160_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_160_C() As String
            Get
                Return ResourceManager.GetString("TEC_160_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_160_D() As String
            Get
                Return ResourceManager.GetString("TEC_160_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_160_E() As String
            Get
                Return ResourceManager.GetString("TEC_160_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_160_W() As String
            Get
                Return ResourceManager.GetString("TEC_160_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_160_X() As String
            Get
                Return ResourceManager.GetString("TEC_160_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_160_Y() As String
            Get
                Return ResourceManager.GetString("TEC_160_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_160_Z() As String
            Get
                Return ResourceManager.GetString("TEC_160_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_170_A() As String
            Get
                Return ResourceManager.GetString("TEC_170_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_170_B() As String
            Get
                Return ResourceManager.GetString("TEC_170_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_170_C() As String
            Get
                Return ResourceManager.GetString("TEC_170_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_170_D() As String
            Get
                Return ResourceManager.GetString("TEC_170_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_170_E() As String
            Get
                Return ResourceManager.GetString("TEC_170_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_170_W() As String
            Get
                Return ResourceManager.GetString("TEC_170_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_170_X() As String
            Get
                Return ResourceManager.GetString("TEC_170_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_170_Y() As String
            Get
                Return ResourceManager.GetString("TEC_170_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_170_Z() As String
            Get
                Return ResourceManager.GetString("TEC_170_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_210_A() As String
            Get
                Return ResourceManager.GetString("TEC_210_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_210_B() As String
            Get
                Return ResourceManager.GetString("TEC_210_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_210_C() As String
            Get
                Return ResourceManager.GetString("TEC_210_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_210_D() As String
            Get
                Return ResourceManager.GetString("TEC_210_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_210_E() As String
            Get
                Return ResourceManager.GetString("TEC_210_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_210_W() As String
            Get
                Return ResourceManager.GetString("TEC_210_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_210_X() As String
            Get
                Return ResourceManager.GetString("TEC_210_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_210_Y() As String
            Get
                Return ResourceManager.GetString("TEC_210_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_210_Z() As String
            Get
                Return ResourceManager.GetString("TEC_210_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_220_A() As String
            Get
                Return ResourceManager.GetString("TEC_220_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_220_B() As String
            Get
                Return ResourceManager.GetString("TEC_220_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_220_C() As String
            Get
                Return ResourceManager.GetString("TEC_220_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_220_D() As String
            Get
                Return ResourceManager.GetString("TEC_220_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_220_E() As String
            Get
                Return ResourceManager.GetString("TEC_220_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_220_W() As String
            Get
                Return ResourceManager.GetString("TEC_220_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_220_X() As String
            Get
                Return ResourceManager.GetString("TEC_220_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_220_Y() As String
            Get
                Return ResourceManager.GetString("TEC_220_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_220_Z() As String
            Get
                Return ResourceManager.GetString("TEC_220_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_230_A() As String
            Get
                Return ResourceManager.GetString("TEC_230_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_230_B() As String
            Get
                Return ResourceManager.GetString("TEC_230_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_230_C() As String
            Get
                Return ResourceManager.GetString("TEC_230_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_230_D() As String
            Get
                Return ResourceManager.GetString("TEC_230_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_230_E() As String
            Get
                Return ResourceManager.GetString("TEC_230_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_230_W() As String
            Get
                Return ResourceManager.GetString("TEC_230_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_230_X() As String
            Get
                Return ResourceManager.GetString("TEC_230_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_230_Y() As String
            Get
                Return ResourceManager.GetString("TEC_230_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_230_Z() As String
            Get
                Return ResourceManager.GetString("TEC_230_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_240_A() As String
            Get
                Return ResourceManager.GetString("TEC_240_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_240_B() As String
            Get
                Return ResourceManager.GetString("TEC_240_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_240_C() As String
            Get
                Return ResourceManager.GetString("TEC_240_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_240_D() As String
            Get
                Return ResourceManager.GetString("TEC_240_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_240_E() As String
            Get
                Return ResourceManager.GetString("TEC_240_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_240_W() As String
            Get
                Return ResourceManager.GetString("TEC_240_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_240_X() As String
            Get
                Return ResourceManager.GetString("TEC_240_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_240_Y() As String
            Get
                Return ResourceManager.GetString("TEC_240_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_240_Z() As String
            Get
                Return ResourceManager.GetString("TEC_240_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_250_A() As String
            Get
                Return ResourceManager.GetString("TEC_250_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_250_B() As String
            Get
                Return ResourceManager.GetString("TEC_250_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_250_C() As String
            Get
                Return ResourceManager.GetString("TEC_250_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_250_D() As String
            Get
                Return ResourceManager.GetString("TEC_250_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_250_E() As String
            Get
                Return ResourceManager.GetString("TEC_250_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_250_W() As String
            Get
                Return ResourceManager.GetString("TEC_250_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_250_X() As String
            Get
                Return ResourceManager.GetString("TEC_250_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_250_Y() As String
            Get
                Return ResourceManager.GetString("TEC_250_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_250_Z() As String
            Get
                Return ResourceManager.GetString("TEC_250_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_260_A() As String
            Get
                Return ResourceManager.GetString("TEC_260_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_260_B() As String
            Get
                Return ResourceManager.GetString("TEC_260_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_260_C() As String
            Get
                Return ResourceManager.GetString("TEC_260_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_260_D() As String
            Get
                Return ResourceManager.GetString("TEC_260_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_260_E() As String
            Get
                Return ResourceManager.GetString("TEC_260_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_260_W() As String
            Get
                Return ResourceManager.GetString("TEC_260_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_260_X() As String
            Get
                Return ResourceManager.GetString("TEC_260_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_260_Y() As String
            Get
                Return ResourceManager.GetString("TEC_260_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_260_Z() As String
            Get
                Return ResourceManager.GetString("TEC_260_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_270_A() As String
            Get
                Return ResourceManager.GetString("TEC_270_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_270_B() As String
            Get
                Return ResourceManager.GetString("TEC_270_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_270_C() As String
            Get
                Return ResourceManager.GetString("TEC_270_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_270_D() As String
            Get
                Return ResourceManager.GetString("TEC_270_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_270_E() As String
            Get
                Return ResourceManager.GetString("TEC_270_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_270_W() As String
            Get
                Return ResourceManager.GetString("TEC_270_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_270_X() As String
            Get
                Return ResourceManager.GetString("TEC_270_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_270_Y() As String
            Get
                Return ResourceManager.GetString("TEC_270_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_270_Z() As String
            Get
                Return ResourceManager.GetString("TEC_270_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_280_A() As String
            Get
                Return ResourceManager.GetString("TEC_280_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_280_B() As String
            Get
                Return ResourceManager.GetString("TEC_280_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_280_C() As String
            Get
                Return ResourceManager.GetString("TEC_280_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_280_D() As String
            Get
                Return ResourceManager.GetString("TEC_280_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_280_E() As String
            Get
                Return ResourceManager.GetString("TEC_280_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_280_W() As String
            Get
                Return ResourceManager.GetString("TEC_280_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_280_X() As String
            Get
                Return ResourceManager.GetString("TEC_280_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_280_Y() As String
            Get
                Return ResourceManager.GetString("TEC_280_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_280_Z() As String
            Get
                Return ResourceManager.GetString("TEC_280_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_320_A() As String
            Get
                Return ResourceManager.GetString("TEC_320_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_320_B() As String
            Get
                Return ResourceManager.GetString("TEC_320_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_320_C() As String
            Get
                Return ResourceManager.GetString("TEC_320_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_320_D() As String
            Get
                Return ResourceManager.GetString("TEC_320_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_320_E() As String
            Get
                Return ResourceManager.GetString("TEC_320_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_320_W() As String
            Get
                Return ResourceManager.GetString("TEC_320_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_320_X() As String
            Get
                Return ResourceManager.GetString("TEC_320_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_320_Y() As String
            Get
                Return ResourceManager.GetString("TEC_320_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_320_Z() As String
            Get
                Return ResourceManager.GetString("TEC_320_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_330_A() As String
            Get
                Return ResourceManager.GetString("TEC_330_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_330_B() As String
            Get
                Return ResourceManager.GetString("TEC_330_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_330_C() As String
            Get
                Return ResourceManager.GetString("TEC_330_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_330_D() As String
            Get
                Return ResourceManager.GetString("TEC_330_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_330_E() As String
            Get
                Return ResourceManager.GetString("TEC_330_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_330_W() As String
            Get
                Return ResourceManager.GetString("TEC_330_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_330_X() As String
            Get
                Return ResourceManager.GetString("TEC_330_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_330_Y() As String
            Get
                Return ResourceManager.GetString("TEC_330_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_330_Z() As String
            Get
                Return ResourceManager.GetString("TEC_330_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_340_A() As String
            Get
                Return ResourceManager.GetString("TEC_340_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_340_B() As String
            Get
                Return ResourceManager.GetString("TEC_340_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_340_C() As String
            Get
                Return ResourceManager.GetString("TEC_340_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_340_D() As String
            Get
                Return ResourceManager.GetString("TEC_340_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_340_E() As String
            Get
                Return ResourceManager.GetString("TEC_340_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_340_W() As String
            Get
                Return ResourceManager.GetString("TEC_340_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_340_X() As String
            Get
                Return ResourceManager.GetString("TEC_340_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_340_Y() As String
            Get
                Return ResourceManager.GetString("TEC_340_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_340_Z() As String
            Get
                Return ResourceManager.GetString("TEC_340_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_350_A() As String
            Get
                Return ResourceManager.GetString("TEC_350_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_350_B() As String
            Get
                Return ResourceManager.GetString("TEC_350_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_350_C() As String
            Get
                Return ResourceManager.GetString("TEC_350_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_350_D() As String
            Get
                Return ResourceManager.GetString("TEC_350_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_350_E() As String
            Get
                Return ResourceManager.GetString("TEC_350_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_350_W() As String
            Get
                Return ResourceManager.GetString("TEC_350_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_350_X() As String
            Get
                Return ResourceManager.GetString("TEC_350_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_350_Y() As String
            Get
                Return ResourceManager.GetString("TEC_350_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_350_Z() As String
            Get
                Return ResourceManager.GetString("TEC_350_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_360_A() As String
            Get
                Return ResourceManager.GetString("TEC_360_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_360_B() As String
            Get
                Return ResourceManager.GetString("TEC_360_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_360_C() As String
            Get
                Return ResourceManager.GetString("TEC_360_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_360_D() As String
            Get
                Return ResourceManager.GetString("TEC_360_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_360_E() As String
            Get
                Return ResourceManager.GetString("TEC_360_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_360_W() As String
            Get
                Return ResourceManager.GetString("TEC_360_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_360_X() As String
            Get
                Return ResourceManager.GetString("TEC_360_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_360_Y() As String
            Get
                Return ResourceManager.GetString("TEC_360_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_360_Z() As String
            Get
                Return ResourceManager.GetString("TEC_360_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_370_A() As String
            Get
                Return ResourceManager.GetString("TEC_370_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_370_B() As String
            Get
                Return ResourceManager.GetString("TEC_370_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_370_C() As String
            Get
                Return ResourceManager.GetString("TEC_370_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_370_D() As String
            Get
                Return ResourceManager.GetString("TEC_370_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_370_E() As String
            Get
                Return ResourceManager.GetString("TEC_370_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_370_W() As String
            Get
                Return ResourceManager.GetString("TEC_370_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_370_X() As String
            Get
                Return ResourceManager.GetString("TEC_370_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_370_Y() As String
            Get
                Return ResourceManager.GetString("TEC_370_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_370_Z() As String
            Get
                Return ResourceManager.GetString("TEC_370_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_380_A() As String
            Get
                Return ResourceManager.GetString("TEC_380_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_380_B() As String
            Get
                Return ResourceManager.GetString("TEC_380_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_380_C() As String
            Get
                Return ResourceManager.GetString("TEC_380_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_380_D() As String
            Get
                Return ResourceManager.GetString("TEC_380_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_380_E() As String
            Get
                Return ResourceManager.GetString("TEC_380_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_380_W() As String
            Get
                Return ResourceManager.GetString("TEC_380_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_380_X() As String
            Get
                Return ResourceManager.GetString("TEC_380_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_380_Y() As String
            Get
                Return ResourceManager.GetString("TEC_380_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_380_Z() As String
            Get
                Return ResourceManager.GetString("TEC_380_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_390_A() As String
            Get
                Return ResourceManager.GetString("TEC_390_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_390_B() As String
            Get
                Return ResourceManager.GetString("TEC_390_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_390_C() As String
            Get
                Return ResourceManager.GetString("TEC_390_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_390_D() As String
            Get
                Return ResourceManager.GetString("TEC_390_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_390_E() As String
            Get
                Return ResourceManager.GetString("TEC_390_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_390_W() As String
            Get
                Return ResourceManager.GetString("TEC_390_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_390_X() As String
            Get
                Return ResourceManager.GetString("TEC_390_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_390_Y() As String
            Get
                Return ResourceManager.GetString("TEC_390_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_390_Z() As String
            Get
                Return ResourceManager.GetString("TEC_390_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_400_A() As String
            Get
                Return ResourceManager.GetString("TEC_400_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_400_B() As String
            Get
                Return ResourceManager.GetString("TEC_400_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_400_C() As String
            Get
                Return ResourceManager.GetString("TEC_400_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_400_D() As String
            Get
                Return ResourceManager.GetString("TEC_400_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_400_E() As String
            Get
                Return ResourceManager.GetString("TEC_400_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_400_W() As String
            Get
                Return ResourceManager.GetString("TEC_400_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_400_X() As String
            Get
                Return ResourceManager.GetString("TEC_400_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_400_Y() As String
            Get
                Return ResourceManager.GetString("TEC_400_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_400_Z() As String
            Get
                Return ResourceManager.GetString("TEC_400_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_500_A() As String
            Get
                Return ResourceManager.GetString("TEC_500_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_500_B() As String
            Get
                Return ResourceManager.GetString("TEC_500_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_500_C() As String
            Get
                Return ResourceManager.GetString("TEC_500_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_500_D() As String
            Get
                Return ResourceManager.GetString("TEC_500_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_500_E() As String
            Get
                Return ResourceManager.GetString("TEC_500_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_500_W() As String
            Get
                Return ResourceManager.GetString("TEC_500_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_500_X() As String
            Get
                Return ResourceManager.GetString("TEC_500_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_500_Y() As String
            Get
                Return ResourceManager.GetString("TEC_500_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_500_Z() As String
            Get
                Return ResourceManager.GetString("TEC_500_Z", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_900_A() As String
            Get
                Return ResourceManager.GetString("TEC_900_A", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_900_B() As String
            Get
                Return ResourceManager.GetString("TEC_900_B", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_900_C() As String
            Get
                Return ResourceManager.GetString("TEC_900_C", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_900_D() As String
            Get
                Return ResourceManager.GetString("TEC_900_D", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_900_E() As String
            Get
                Return ResourceManager.GetString("TEC_900_E", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_900_W() As String
            Get
                Return ResourceManager.GetString("TEC_900_W", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_900_X() As String
            Get
                Return ResourceManager.GetString("TEC_900_X", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_900_Y() As String
            Get
                Return ResourceManager.GetString("TEC_900_Y", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property TEC_900_Z() As String
            Get
                Return ResourceManager.GetString("TEC_900_Z", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
