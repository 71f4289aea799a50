Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class Resource3
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SELVEREN.Resource3", GetType(Resource3).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  厳密に型指定されたこのリソース クラスを使用して、すべての検索リソースに対し、
        '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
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
        
        Friend Shared ReadOnly Property MKT_100() As String
            Get
                Return ResourceManager.GetString("MKT_100", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_101() As String
            Get
                Return ResourceManager.GetString("MKT_101", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_102() As String
            Get
                Return ResourceManager.GetString("MKT_102", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_103() As String
            Get
                Return ResourceManager.GetString("MKT_103", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_104() As String
            Get
                Return ResourceManager.GetString("MKT_104", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_105() As String
            Get
                Return ResourceManager.GetString("MKT_105", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_106() As String
            Get
                Return ResourceManager.GetString("MKT_106", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_107() As String
            Get
                Return ResourceManager.GetString("MKT_107", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_108() As String
            Get
                Return ResourceManager.GetString("MKT_108", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_109() As String
            Get
                Return ResourceManager.GetString("MKT_109", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_110() As String
            Get
                Return ResourceManager.GetString("MKT_110", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_111() As String
            Get
                Return ResourceManager.GetString("MKT_111", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_112() As String
            Get
                Return ResourceManager.GetString("MKT_112", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_113() As String
            Get
                Return ResourceManager.GetString("MKT_113", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_114() As String
            Get
                Return ResourceManager.GetString("MKT_114", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_115() As String
            Get
                Return ResourceManager.GetString("MKT_115", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_116() As String
            Get
                Return ResourceManager.GetString("MKT_116", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_117() As String
            Get
                Return ResourceManager.GetString("MKT_117", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_118() As String
            Get
                Return ResourceManager.GetString("MKT_118", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_119() As String
            Get
                Return ResourceManager.GetString("MKT_119", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_120() As String
            Get
                Return ResourceManager.GetString("MKT_120", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_121() As String
            Get
                Return ResourceManager.GetString("MKT_121", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_122() As String
            Get
                Return ResourceManager.GetString("MKT_122", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_123() As String
            Get
                Return ResourceManager.GetString("MKT_123", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_124() As String
            Get
                Return ResourceManager.GetString("MKT_124", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_125() As String
            Get
                Return ResourceManager.GetString("MKT_125", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_126() As String
            Get
                Return ResourceManager.GetString("MKT_126", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_127() As String
            Get
                Return ResourceManager.GetString("MKT_127", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_128() As String
            Get
                Return ResourceManager.GetString("MKT_128", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_129() As String
            Get
                Return ResourceManager.GetString("MKT_129", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_130() As String
            Get
                Return ResourceManager.GetString("MKT_130", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_131() As String
            Get
                Return ResourceManager.GetString("MKT_131", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_132() As String
            Get
                Return ResourceManager.GetString("MKT_132", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_133() As String
            Get
                Return ResourceManager.GetString("MKT_133", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_134() As String
            Get
                Return ResourceManager.GetString("MKT_134", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_135() As String
            Get
                Return ResourceManager.GetString("MKT_135", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_136() As String
            Get
                Return ResourceManager.GetString("MKT_136", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_137() As String
            Get
                Return ResourceManager.GetString("MKT_137", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_138() As String
            Get
                Return ResourceManager.GetString("MKT_138", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_139() As String
            Get
                Return ResourceManager.GetString("MKT_139", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_150() As String
            Get
                Return ResourceManager.GetString("MKT_150", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_151() As String
            Get
                Return ResourceManager.GetString("MKT_151", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_152() As String
            Get
                Return ResourceManager.GetString("MKT_152", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_153() As String
            Get
                Return ResourceManager.GetString("MKT_153", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_154() As String
            Get
                Return ResourceManager.GetString("MKT_154", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_155() As String
            Get
                Return ResourceManager.GetString("MKT_155", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_156() As String
            Get
                Return ResourceManager.GetString("MKT_156", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_157() As String
            Get
                Return ResourceManager.GetString("MKT_157", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_158() As String
            Get
                Return ResourceManager.GetString("MKT_158", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_159() As String
            Get
                Return ResourceManager.GetString("MKT_159", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_160() As String
            Get
                Return ResourceManager.GetString("MKT_160", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_161() As String
            Get
                Return ResourceManager.GetString("MKT_161", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_162() As String
            Get
                Return ResourceManager.GetString("MKT_162", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_163() As String
            Get
                Return ResourceManager.GetString("MKT_163", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_164() As String
            Get
                Return ResourceManager.GetString("MKT_164", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_165() As String
            Get
                Return ResourceManager.GetString("MKT_165", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_166() As String
            Get
                Return ResourceManager.GetString("MKT_166", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_167() As String
            Get
                Return ResourceManager.GetString("MKT_167", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_168() As String
            Get
                Return ResourceManager.GetString("MKT_168", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_169() As String
            Get
                Return ResourceManager.GetString("MKT_169", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_170() As String
            Get
                Return ResourceManager.GetString("MKT_170", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_171() As String
            Get
                Return ResourceManager.GetString("MKT_171", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_172() As String
            Get
                Return ResourceManager.GetString("MKT_172", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_173() As String
            Get
                Return ResourceManager.GetString("MKT_173", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_174() As String
            Get
                Return ResourceManager.GetString("MKT_174", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_175() As String
            Get
                Return ResourceManager.GetString("MKT_175", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_176() As String
            Get
                Return ResourceManager.GetString("MKT_176", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_177() As String
            Get
                Return ResourceManager.GetString("MKT_177", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_178() As String
            Get
                Return ResourceManager.GetString("MKT_178", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_179() As String
            Get
                Return ResourceManager.GetString("MKT_179", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_210() As String
            Get
                Return ResourceManager.GetString("MKT_210", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_211() As String
            Get
                Return ResourceManager.GetString("MKT_211", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_212() As String
            Get
                Return ResourceManager.GetString("MKT_212", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_213() As String
            Get
                Return ResourceManager.GetString("MKT_213", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_214() As String
            Get
                Return ResourceManager.GetString("MKT_214", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_215() As String
            Get
                Return ResourceManager.GetString("MKT_215", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_216() As String
            Get
                Return ResourceManager.GetString("MKT_216", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_217() As String
            Get
                Return ResourceManager.GetString("MKT_217", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_218() As String
            Get
                Return ResourceManager.GetString("MKT_218", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_219() As String
            Get
                Return ResourceManager.GetString("MKT_219", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_220() As String
            Get
                Return ResourceManager.GetString("MKT_220", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_221() As String
            Get
                Return ResourceManager.GetString("MKT_221", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_222() As String
            Get
                Return ResourceManager.GetString("MKT_222", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_223() As String
            Get
                Return ResourceManager.GetString("MKT_223", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_224() As String
            Get
                Return ResourceManager.GetString("MKT_224", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_225() As String
            Get
                Return ResourceManager.GetString("MKT_225", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_226() As String
            Get
                Return ResourceManager.GetString("MKT_226", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_227() As String
            Get
                Return ResourceManager.GetString("MKT_227", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_228() As String
            Get
                Return ResourceManager.GetString("MKT_228", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_229() As String
            Get
                Return ResourceManager.GetString("MKT_229", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_230() As String
            Get
                Return ResourceManager.GetString("MKT_230", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_231() As String
            Get
                Return ResourceManager.GetString("MKT_231", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_232() As String
            Get
                Return ResourceManager.GetString("MKT_232", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_233() As String
            Get
                Return ResourceManager.GetString("MKT_233", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_234() As String
            Get
                Return ResourceManager.GetString("MKT_234", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_235() As String
            Get
                Return ResourceManager.GetString("MKT_235", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_236() As String
            Get
                Return ResourceManager.GetString("MKT_236", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_237() As String
            Get
                Return ResourceManager.GetString("MKT_237", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_238() As String
            Get
                Return ResourceManager.GetString("MKT_238", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_239() As String
            Get
                Return ResourceManager.GetString("MKT_239", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_240() As String
            Get
                Return ResourceManager.GetString("MKT_240", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_241() As String
            Get
                Return ResourceManager.GetString("MKT_241", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_242() As String
            Get
                Return ResourceManager.GetString("MKT_242", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_243() As String
            Get
                Return ResourceManager.GetString("MKT_243", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_244() As String
            Get
                Return ResourceManager.GetString("MKT_244", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_245() As String
            Get
                Return ResourceManager.GetString("MKT_245", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_246() As String
            Get
                Return ResourceManager.GetString("MKT_246", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_247() As String
            Get
                Return ResourceManager.GetString("MKT_247", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_248() As String
            Get
                Return ResourceManager.GetString("MKT_248", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_249() As String
            Get
                Return ResourceManager.GetString("MKT_249", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_250() As String
            Get
                Return ResourceManager.GetString("MKT_250", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_251() As String
            Get
                Return ResourceManager.GetString("MKT_251", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_252() As String
            Get
                Return ResourceManager.GetString("MKT_252", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_253() As String
            Get
                Return ResourceManager.GetString("MKT_253", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_254() As String
            Get
                Return ResourceManager.GetString("MKT_254", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_255() As String
            Get
                Return ResourceManager.GetString("MKT_255", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_256() As String
            Get
                Return ResourceManager.GetString("MKT_256", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_257() As String
            Get
                Return ResourceManager.GetString("MKT_257", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_258() As String
            Get
                Return ResourceManager.GetString("MKT_258", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_259() As String
            Get
                Return ResourceManager.GetString("MKT_259", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_260() As String
            Get
                Return ResourceManager.GetString("MKT_260", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_261() As String
            Get
                Return ResourceManager.GetString("MKT_261", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_262() As String
            Get
                Return ResourceManager.GetString("MKT_262", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_263() As String
            Get
                Return ResourceManager.GetString("MKT_263", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_264() As String
            Get
                Return ResourceManager.GetString("MKT_264", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_265() As String
            Get
                Return ResourceManager.GetString("MKT_265", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_266() As String
            Get
                Return ResourceManager.GetString("MKT_266", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_267() As String
            Get
                Return ResourceManager.GetString("MKT_267", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_268() As String
            Get
                Return ResourceManager.GetString("MKT_268", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_269() As String
            Get
                Return ResourceManager.GetString("MKT_269", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_270() As String
            Get
                Return ResourceManager.GetString("MKT_270", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_271() As String
            Get
                Return ResourceManager.GetString("MKT_271", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_272() As String
            Get
                Return ResourceManager.GetString("MKT_272", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_273() As String
            Get
                Return ResourceManager.GetString("MKT_273", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_274() As String
            Get
                Return ResourceManager.GetString("MKT_274", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_275() As String
            Get
                Return ResourceManager.GetString("MKT_275", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_276() As String
            Get
                Return ResourceManager.GetString("MKT_276", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_277() As String
            Get
                Return ResourceManager.GetString("MKT_277", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_278() As String
            Get
                Return ResourceManager.GetString("MKT_278", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_279() As String
            Get
                Return ResourceManager.GetString("MKT_279", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_280() As String
            Get
                Return ResourceManager.GetString("MKT_280", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_281() As String
            Get
                Return ResourceManager.GetString("MKT_281", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_282() As String
            Get
                Return ResourceManager.GetString("MKT_282", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_283() As String
            Get
                Return ResourceManager.GetString("MKT_283", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_284() As String
            Get
                Return ResourceManager.GetString("MKT_284", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_285() As String
            Get
                Return ResourceManager.GetString("MKT_285", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_286() As String
            Get
                Return ResourceManager.GetString("MKT_286", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_287() As String
            Get
                Return ResourceManager.GetString("MKT_287", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_288() As String
            Get
                Return ResourceManager.GetString("MKT_288", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_289() As String
            Get
                Return ResourceManager.GetString("MKT_289", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_320() As String
            Get
                Return ResourceManager.GetString("MKT_320", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_321() As String
            Get
                Return ResourceManager.GetString("MKT_321", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_322() As String
            Get
                Return ResourceManager.GetString("MKT_322", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_323() As String
            Get
                Return ResourceManager.GetString("MKT_323", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_324() As String
            Get
                Return ResourceManager.GetString("MKT_324", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_325() As String
            Get
                Return ResourceManager.GetString("MKT_325", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_326() As String
            Get
                Return ResourceManager.GetString("MKT_326", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_327() As String
            Get
                Return ResourceManager.GetString("MKT_327", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_328() As String
            Get
                Return ResourceManager.GetString("MKT_328", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_329() As String
            Get
                Return ResourceManager.GetString("MKT_329", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_330() As String
            Get
                Return ResourceManager.GetString("MKT_330", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_331() As String
            Get
                Return ResourceManager.GetString("MKT_331", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_332() As String
            Get
                Return ResourceManager.GetString("MKT_332", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_333() As String
            Get
                Return ResourceManager.GetString("MKT_333", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_334() As String
            Get
                Return ResourceManager.GetString("MKT_334", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_335() As String
            Get
                Return ResourceManager.GetString("MKT_335", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_336() As String
            Get
                Return ResourceManager.GetString("MKT_336", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_337() As String
            Get
                Return ResourceManager.GetString("MKT_337", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_338() As String
            Get
                Return ResourceManager.GetString("MKT_338", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_339() As String
            Get
                Return ResourceManager.GetString("MKT_339", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_340() As String
            Get
                Return ResourceManager.GetString("MKT_340", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_341() As String
            Get
                Return ResourceManager.GetString("MKT_341", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_342() As String
            Get
                Return ResourceManager.GetString("MKT_342", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_343() As String
            Get
                Return ResourceManager.GetString("MKT_343", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_344() As String
            Get
                Return ResourceManager.GetString("MKT_344", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_345() As String
            Get
                Return ResourceManager.GetString("MKT_345", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_346() As String
            Get
                Return ResourceManager.GetString("MKT_346", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_347() As String
            Get
                Return ResourceManager.GetString("MKT_347", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_348() As String
            Get
                Return ResourceManager.GetString("MKT_348", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_349() As String
            Get
                Return ResourceManager.GetString("MKT_349", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_350() As String
            Get
                Return ResourceManager.GetString("MKT_350", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_351() As String
            Get
                Return ResourceManager.GetString("MKT_351", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_352() As String
            Get
                Return ResourceManager.GetString("MKT_352", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_353() As String
            Get
                Return ResourceManager.GetString("MKT_353", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_354() As String
            Get
                Return ResourceManager.GetString("MKT_354", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_355() As String
            Get
                Return ResourceManager.GetString("MKT_355", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_356() As String
            Get
                Return ResourceManager.GetString("MKT_356", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_357() As String
            Get
                Return ResourceManager.GetString("MKT_357", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_358() As String
            Get
                Return ResourceManager.GetString("MKT_358", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_359() As String
            Get
                Return ResourceManager.GetString("MKT_359", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_360() As String
            Get
                Return ResourceManager.GetString("MKT_360", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_361() As String
            Get
                Return ResourceManager.GetString("MKT_361", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_362() As String
            Get
                Return ResourceManager.GetString("MKT_362", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_363() As String
            Get
                Return ResourceManager.GetString("MKT_363", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_364() As String
            Get
                Return ResourceManager.GetString("MKT_364", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_365() As String
            Get
                Return ResourceManager.GetString("MKT_365", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_366() As String
            Get
                Return ResourceManager.GetString("MKT_366", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_367() As String
            Get
                Return ResourceManager.GetString("MKT_367", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_368() As String
            Get
                Return ResourceManager.GetString("MKT_368", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_369() As String
            Get
                Return ResourceManager.GetString("MKT_369", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_370() As String
            Get
                Return ResourceManager.GetString("MKT_370", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_371() As String
            Get
                Return ResourceManager.GetString("MKT_371", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_372() As String
            Get
                Return ResourceManager.GetString("MKT_372", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_373() As String
            Get
                Return ResourceManager.GetString("MKT_373", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_374() As String
            Get
                Return ResourceManager.GetString("MKT_374", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_375() As String
            Get
                Return ResourceManager.GetString("MKT_375", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_376() As String
            Get
                Return ResourceManager.GetString("MKT_376", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_377() As String
            Get
                Return ResourceManager.GetString("MKT_377", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_378() As String
            Get
                Return ResourceManager.GetString("MKT_378", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_379() As String
            Get
                Return ResourceManager.GetString("MKT_379", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_380() As String
            Get
                Return ResourceManager.GetString("MKT_380", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_381() As String
            Get
                Return ResourceManager.GetString("MKT_381", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_382() As String
            Get
                Return ResourceManager.GetString("MKT_382", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_383() As String
            Get
                Return ResourceManager.GetString("MKT_383", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_384() As String
            Get
                Return ResourceManager.GetString("MKT_384", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_385() As String
            Get
                Return ResourceManager.GetString("MKT_385", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_386() As String
            Get
                Return ResourceManager.GetString("MKT_386", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_387() As String
            Get
                Return ResourceManager.GetString("MKT_387", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_388() As String
            Get
                Return ResourceManager.GetString("MKT_388", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_389() As String
            Get
                Return ResourceManager.GetString("MKT_389", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_390() As String
            Get
                Return ResourceManager.GetString("MKT_390", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_391() As String
            Get
                Return ResourceManager.GetString("MKT_391", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_392() As String
            Get
                Return ResourceManager.GetString("MKT_392", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_393() As String
            Get
                Return ResourceManager.GetString("MKT_393", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_394() As String
            Get
                Return ResourceManager.GetString("MKT_394", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_395() As String
            Get
                Return ResourceManager.GetString("MKT_395", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_396() As String
            Get
                Return ResourceManager.GetString("MKT_396", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_397() As String
            Get
                Return ResourceManager.GetString("MKT_397", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_398() As String
            Get
                Return ResourceManager.GetString("MKT_398", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_399() As String
            Get
                Return ResourceManager.GetString("MKT_399", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_400() As String
            Get
                Return ResourceManager.GetString("MKT_400", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_401() As String
            Get
                Return ResourceManager.GetString("MKT_401", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_402() As String
            Get
                Return ResourceManager.GetString("MKT_402", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_403() As String
            Get
                Return ResourceManager.GetString("MKT_403", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_404() As String
            Get
                Return ResourceManager.GetString("MKT_404", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_405() As String
            Get
                Return ResourceManager.GetString("MKT_405", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_406() As String
            Get
                Return ResourceManager.GetString("MKT_406", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_407() As String
            Get
                Return ResourceManager.GetString("MKT_407", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_408() As String
            Get
                Return ResourceManager.GetString("MKT_408", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_409() As String
            Get
                Return ResourceManager.GetString("MKT_409", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_500() As String
            Get
                Return ResourceManager.GetString("MKT_500", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_501() As String
            Get
                Return ResourceManager.GetString("MKT_501", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_502() As String
            Get
                Return ResourceManager.GetString("MKT_502", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_503() As String
            Get
                Return ResourceManager.GetString("MKT_503", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_504() As String
            Get
                Return ResourceManager.GetString("MKT_504", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_505() As String
            Get
                Return ResourceManager.GetString("MKT_505", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_506() As String
            Get
                Return ResourceManager.GetString("MKT_506", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_507() As String
            Get
                Return ResourceManager.GetString("MKT_507", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_508() As String
            Get
                Return ResourceManager.GetString("MKT_508", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_509() As String
            Get
                Return ResourceManager.GetString("MKT_509", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_900() As String
            Get
                Return ResourceManager.GetString("MKT_900", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_901() As String
            Get
                Return ResourceManager.GetString("MKT_901", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_902() As String
            Get
                Return ResourceManager.GetString("MKT_902", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_903() As String
            Get
                Return ResourceManager.GetString("MKT_903", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_904() As String
            Get
                Return ResourceManager.GetString("MKT_904", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_905() As String
            Get
                Return ResourceManager.GetString("MKT_905", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_906() As String
            Get
                Return ResourceManager.GetString("MKT_906", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_907() As String
            Get
                Return ResourceManager.GetString("MKT_907", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_908() As String
            Get
                Return ResourceManager.GetString("MKT_908", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MKT_909() As String
            Get
                Return ResourceManager.GetString("MKT_909", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
