Namespace My.Resources
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class Resource5
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    Friend Sub New()
        MyBase.New()
    End Sub
    
    '<summary>
    '  Returns the cached ResourceManager instance used by this class.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SELVEREN.Resource5", GetType(Resource5).Assembly)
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
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    Friend Shared ReadOnly Property R_101() As String
        Get
            Return ResourceManager.GetString("R_101", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_102() As String
        Get
            Return ResourceManager.GetString("R_102", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_103() As String
        Get
            Return ResourceManager.GetString("R_103", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_104() As String
        Get
            Return ResourceManager.GetString("R_104", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_105() As String
        Get
            Return ResourceManager.GetString("R_105", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_106() As String
        Get
            Return ResourceManager.GetString("R_106", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_107() As String
        Get
            Return ResourceManager.GetString("R_107", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_108() As String
        Get
            Return ResourceManager.GetString("R_108", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_109() As String
        Get
            Return ResourceManager.GetString("R_109", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_111() As String
        Get
            Return ResourceManager.GetString("R_111", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_112() As String
        Get
            Return ResourceManager.GetString("R_112", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_113() As String
        Get
            Return ResourceManager.GetString("R_113", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_114() As String
        Get
            Return ResourceManager.GetString("R_114", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_115() As String
        Get
            Return ResourceManager.GetString("R_115", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_116() As String
        Get
            Return ResourceManager.GetString("R_116", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_117() As String
        Get
            Return ResourceManager.GetString("R_117", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_118() As String
        Get
            Return ResourceManager.GetString("R_118", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_119() As String
        Get
            Return ResourceManager.GetString("R_119", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_121() As String
        Get
            Return ResourceManager.GetString("R_121", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_122() As String
        Get
            Return ResourceManager.GetString("R_122", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_123() As String
        Get
            Return ResourceManager.GetString("R_123", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_124() As String
        Get
            Return ResourceManager.GetString("R_124", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_125() As String
        Get
            Return ResourceManager.GetString("R_125", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_126() As String
        Get
            Return ResourceManager.GetString("R_126", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_127() As String
        Get
            Return ResourceManager.GetString("R_127", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_128() As String
        Get
            Return ResourceManager.GetString("R_128", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_129() As String
        Get
            Return ResourceManager.GetString("R_129", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_131() As String
        Get
            Return ResourceManager.GetString("R_131", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_132() As String
        Get
            Return ResourceManager.GetString("R_132", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_133() As String
        Get
            Return ResourceManager.GetString("R_133", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_134() As String
        Get
            Return ResourceManager.GetString("R_134", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_135() As String
        Get
            Return ResourceManager.GetString("R_135", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_136() As String
        Get
            Return ResourceManager.GetString("R_136", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_137() As String
        Get
            Return ResourceManager.GetString("R_137", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_138() As String
        Get
            Return ResourceManager.GetString("R_138", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_139() As String
        Get
            Return ResourceManager.GetString("R_139", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_151() As String
        Get
            Return ResourceManager.GetString("R_151", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_152() As String
        Get
            Return ResourceManager.GetString("R_152", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_153() As String
        Get
            Return ResourceManager.GetString("R_153", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_154() As String
        Get
            Return ResourceManager.GetString("R_154", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_155() As String
        Get
            Return ResourceManager.GetString("R_155", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_156() As String
        Get
            Return ResourceManager.GetString("R_156", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_157() As String
        Get
            Return ResourceManager.GetString("R_157", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_158() As String
        Get
            Return ResourceManager.GetString("R_158", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_159() As String
        Get
            Return ResourceManager.GetString("R_159", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_161() As String
        Get
            Return ResourceManager.GetString("R_161", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_162() As String
        Get
            Return ResourceManager.GetString("R_162", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_163() As String
        Get
            Return ResourceManager.GetString("R_163", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_164() As String
        Get
            Return ResourceManager.GetString("R_164", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_165() As String
        Get
            Return ResourceManager.GetString("R_165", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_166() As String
        Get
            Return ResourceManager.GetString("R_166", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_167() As String
        Get
            Return ResourceManager.GetString("R_167", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_168() As String
        Get
            Return ResourceManager.GetString("R_168", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_169() As String
        Get
            Return ResourceManager.GetString("R_169", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_171() As String
        Get
            Return ResourceManager.GetString("R_171", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_172() As String
        Get
            Return ResourceManager.GetString("R_172", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_173() As String
        Get
            Return ResourceManager.GetString("R_173", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_174() As String
        Get
            Return ResourceManager.GetString("R_174", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_175() As String
        Get
            Return ResourceManager.GetString("R_175", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_176() As String
        Get
            Return ResourceManager.GetString("R_176", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_177() As String
        Get
            Return ResourceManager.GetString("R_177", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_178() As String
        Get
            Return ResourceManager.GetString("R_178", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_179() As String
        Get
            Return ResourceManager.GetString("R_179", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_211() As String
        Get
            Return ResourceManager.GetString("R_211", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_212() As String
        Get
            Return ResourceManager.GetString("R_212", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_213() As String
        Get
            Return ResourceManager.GetString("R_213", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_214() As String
        Get
            Return ResourceManager.GetString("R_214", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_215() As String
        Get
            Return ResourceManager.GetString("R_215", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_216() As String
        Get
            Return ResourceManager.GetString("R_216", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_217() As String
        Get
            Return ResourceManager.GetString("R_217", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_218() As String
        Get
            Return ResourceManager.GetString("R_218", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_219() As String
        Get
            Return ResourceManager.GetString("R_219", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_221() As String
        Get
            Return ResourceManager.GetString("R_221", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_222() As String
        Get
            Return ResourceManager.GetString("R_222", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_223() As String
        Get
            Return ResourceManager.GetString("R_223", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_224() As String
        Get
            Return ResourceManager.GetString("R_224", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_225() As String
        Get
            Return ResourceManager.GetString("R_225", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_226() As String
        Get
            Return ResourceManager.GetString("R_226", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_227() As String
        Get
            Return ResourceManager.GetString("R_227", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_228() As String
        Get
            Return ResourceManager.GetString("R_228", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_229() As String
        Get
            Return ResourceManager.GetString("R_229", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_231() As String
        Get
            Return ResourceManager.GetString("R_231", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_232() As String
        Get
            Return ResourceManager.GetString("R_232", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_233() As String
        Get
            Return ResourceManager.GetString("R_233", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_234() As String
        Get
            Return ResourceManager.GetString("R_234", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_235() As String
        Get
            Return ResourceManager.GetString("R_235", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_236() As String
        Get
            Return ResourceManager.GetString("R_236", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_237() As String
        Get
            Return ResourceManager.GetString("R_237", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_238() As String
        Get
            Return ResourceManager.GetString("R_238", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_239() As String
        Get
            Return ResourceManager.GetString("R_239", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_241() As String
        Get
            Return ResourceManager.GetString("R_241", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_242() As String
        Get
            Return ResourceManager.GetString("R_242", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_243() As String
        Get
            Return ResourceManager.GetString("R_243", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_244() As String
        Get
            Return ResourceManager.GetString("R_244", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_245() As String
        Get
            Return ResourceManager.GetString("R_245", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_246() As String
        Get
            Return ResourceManager.GetString("R_246", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_247() As String
        Get
            Return ResourceManager.GetString("R_247", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_248() As String
        Get
            Return ResourceManager.GetString("R_248", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_249() As String
        Get
            Return ResourceManager.GetString("R_249", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_251() As String
        Get
            Return ResourceManager.GetString("R_251", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_252() As String
        Get
            Return ResourceManager.GetString("R_252", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_253() As String
        Get
            Return ResourceManager.GetString("R_253", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_254() As String
        Get
            Return ResourceManager.GetString("R_254", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_255() As String
        Get
            Return ResourceManager.GetString("R_255", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_256() As String
        Get
            Return ResourceManager.GetString("R_256", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_257() As String
        Get
            Return ResourceManager.GetString("R_257", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_258() As String
        Get
            Return ResourceManager.GetString("R_258", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_259() As String
        Get
            Return ResourceManager.GetString("R_259", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_261() As String
        Get
            Return ResourceManager.GetString("R_261", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_262() As String
        Get
            Return ResourceManager.GetString("R_262", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_263() As String
        Get
            Return ResourceManager.GetString("R_263", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_264() As String
        Get
            Return ResourceManager.GetString("R_264", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_265() As String
        Get
            Return ResourceManager.GetString("R_265", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_266() As String
        Get
            Return ResourceManager.GetString("R_266", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_267() As String
        Get
            Return ResourceManager.GetString("R_267", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_268() As String
        Get
            Return ResourceManager.GetString("R_268", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_269() As String
        Get
            Return ResourceManager.GetString("R_269", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_271() As String
        Get
            Return ResourceManager.GetString("R_271", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_272() As String
        Get
            Return ResourceManager.GetString("R_272", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_273() As String
        Get
            Return ResourceManager.GetString("R_273", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_274() As String
        Get
            Return ResourceManager.GetString("R_274", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_275() As String
        Get
            Return ResourceManager.GetString("R_275", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_276() As String
        Get
            Return ResourceManager.GetString("R_276", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_277() As String
        Get
            Return ResourceManager.GetString("R_277", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_278() As String
        Get
            Return ResourceManager.GetString("R_278", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_279() As String
        Get
            Return ResourceManager.GetString("R_279", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_281() As String
        Get
            Return ResourceManager.GetString("R_281", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_282() As String
        Get
            Return ResourceManager.GetString("R_282", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_283() As String
        Get
            Return ResourceManager.GetString("R_283", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_284() As String
        Get
            Return ResourceManager.GetString("R_284", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_285() As String
        Get
            Return ResourceManager.GetString("R_285", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_286() As String
        Get
            Return ResourceManager.GetString("R_286", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_287() As String
        Get
            Return ResourceManager.GetString("R_287", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_288() As String
        Get
            Return ResourceManager.GetString("R_288", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_289() As String
        Get
            Return ResourceManager.GetString("R_289", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_321() As String
        Get
            Return ResourceManager.GetString("R_321", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_322() As String
        Get
            Return ResourceManager.GetString("R_322", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_323() As String
        Get
            Return ResourceManager.GetString("R_323", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_324() As String
        Get
            Return ResourceManager.GetString("R_324", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_325() As String
        Get
            Return ResourceManager.GetString("R_325", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_326() As String
        Get
            Return ResourceManager.GetString("R_326", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_327() As String
        Get
            Return ResourceManager.GetString("R_327", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_328() As String
        Get
            Return ResourceManager.GetString("R_328", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_329() As String
        Get
            Return ResourceManager.GetString("R_329", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_331() As String
        Get
            Return ResourceManager.GetString("R_331", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_332() As String
        Get
            Return ResourceManager.GetString("R_332", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_333() As String
        Get
            Return ResourceManager.GetString("R_333", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_334() As String
        Get
            Return ResourceManager.GetString("R_334", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_335() As String
        Get
            Return ResourceManager.GetString("R_335", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_336() As String
        Get
            Return ResourceManager.GetString("R_336", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_337() As String
        Get
            Return ResourceManager.GetString("R_337", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_338() As String
        Get
            Return ResourceManager.GetString("R_338", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_339() As String
        Get
            Return ResourceManager.GetString("R_339", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_341() As String
        Get
            Return ResourceManager.GetString("R_341", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_342() As String
        Get
            Return ResourceManager.GetString("R_342", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_343() As String
        Get
            Return ResourceManager.GetString("R_343", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_344() As String
        Get
            Return ResourceManager.GetString("R_344", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_345() As String
        Get
            Return ResourceManager.GetString("R_345", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_346() As String
        Get
            Return ResourceManager.GetString("R_346", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_347() As String
        Get
            Return ResourceManager.GetString("R_347", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_348() As String
        Get
            Return ResourceManager.GetString("R_348", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_349() As String
        Get
            Return ResourceManager.GetString("R_349", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_351() As String
        Get
            Return ResourceManager.GetString("R_351", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_352() As String
        Get
            Return ResourceManager.GetString("R_352", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_353() As String
        Get
            Return ResourceManager.GetString("R_353", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_354() As String
        Get
            Return ResourceManager.GetString("R_354", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_355() As String
        Get
            Return ResourceManager.GetString("R_355", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_356() As String
        Get
            Return ResourceManager.GetString("R_356", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_357() As String
        Get
            Return ResourceManager.GetString("R_357", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_358() As String
        Get
            Return ResourceManager.GetString("R_358", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_359() As String
        Get
            Return ResourceManager.GetString("R_359", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_361() As String
        Get
            Return ResourceManager.GetString("R_361", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_362() As String
        Get
            Return ResourceManager.GetString("R_362", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_363() As String
        Get
            Return ResourceManager.GetString("R_363", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_364() As String
        Get
            Return ResourceManager.GetString("R_364", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_365() As String
        Get
            Return ResourceManager.GetString("R_365", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_366() As String
        Get
            Return ResourceManager.GetString("R_366", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_367() As String
        Get
            Return ResourceManager.GetString("R_367", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_368() As String
        Get
            Return ResourceManager.GetString("R_368", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_369() As String
        Get
            Return ResourceManager.GetString("R_369", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_371() As String
        Get
            Return ResourceManager.GetString("R_371", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_372() As String
        Get
            Return ResourceManager.GetString("R_372", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_373() As String
        Get
            Return ResourceManager.GetString("R_373", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_374() As String
        Get
            Return ResourceManager.GetString("R_374", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_375() As String
        Get
            Return ResourceManager.GetString("R_375", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_376() As String
        Get
            Return ResourceManager.GetString("R_376", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_377() As String
        Get
            Return ResourceManager.GetString("R_377", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_378() As String
        Get
            Return ResourceManager.GetString("R_378", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_379() As String
        Get
            Return ResourceManager.GetString("R_379", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_381() As String
        Get
            Return ResourceManager.GetString("R_381", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_382() As String
        Get
            Return ResourceManager.GetString("R_382", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_383() As String
        Get
            Return ResourceManager.GetString("R_383", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_384() As String
        Get
            Return ResourceManager.GetString("R_384", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_385() As String
        Get
            Return ResourceManager.GetString("R_385", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_386() As String
        Get
            Return ResourceManager.GetString("R_386", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_387() As String
        Get
            Return ResourceManager.GetString("R_387", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_388() As String
        Get
            Return ResourceManager.GetString("R_388", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_389() As String
        Get
            Return ResourceManager.GetString("R_389", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_391() As String
        Get
            Return ResourceManager.GetString("R_391", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_392() As String
        Get
            Return ResourceManager.GetString("R_392", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_393() As String
        Get
            Return ResourceManager.GetString("R_393", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_394() As String
        Get
            Return ResourceManager.GetString("R_394", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_395() As String
        Get
            Return ResourceManager.GetString("R_395", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_396() As String
        Get
            Return ResourceManager.GetString("R_396", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_397() As String
        Get
            Return ResourceManager.GetString("R_397", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_398() As String
        Get
            Return ResourceManager.GetString("R_398", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_399() As String
        Get
            Return ResourceManager.GetString("R_399", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_401() As String
        Get
            Return ResourceManager.GetString("R_401", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_402() As String
        Get
            Return ResourceManager.GetString("R_402", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_403() As String
        Get
            Return ResourceManager.GetString("R_403", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_404() As String
        Get
            Return ResourceManager.GetString("R_404", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_405() As String
        Get
            Return ResourceManager.GetString("R_405", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_406() As String
        Get
            Return ResourceManager.GetString("R_406", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_407() As String
        Get
            Return ResourceManager.GetString("R_407", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_408() As String
        Get
            Return ResourceManager.GetString("R_408", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_409() As String
        Get
            Return ResourceManager.GetString("R_409", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_501() As String
        Get
            Return ResourceManager.GetString("R_501", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_502() As String
        Get
            Return ResourceManager.GetString("R_502", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_503() As String
        Get
            Return ResourceManager.GetString("R_503", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_504() As String
        Get
            Return ResourceManager.GetString("R_504", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_505() As String
        Get
            Return ResourceManager.GetString("R_505", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_506() As String
        Get
            Return ResourceManager.GetString("R_506", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_507() As String
        Get
            Return ResourceManager.GetString("R_507", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_508() As String
        Get
            Return ResourceManager.GetString("R_508", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_509() As String
        Get
            Return ResourceManager.GetString("R_509", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_901() As String
        Get
            Return ResourceManager.GetString("R_901", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_902() As String
        Get
            Return ResourceManager.GetString("R_902", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_903() As String
        Get
            Return ResourceManager.GetString("R_903", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_904() As String
        Get
            Return ResourceManager.GetString("R_904", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_905() As String
        Get
            Return ResourceManager.GetString("R_905", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_906() As String
        Get
            Return ResourceManager.GetString("R_906", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_907() As String
        Get
            Return ResourceManager.GetString("R_907", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_908() As String
        Get
            Return ResourceManager.GetString("R_908", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property R_909() As String
        Get
            Return ResourceManager.GetString("R_909", resourceCulture)
        End Get
    End Property
End Class
End Namespace
