Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    Partial Friend Class Resource2
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_213_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_213_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_214() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_214", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_214_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_214_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_214_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_214_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_215() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_215", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_215_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_215_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_215_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_215_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_216() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_216", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_216_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_216_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_216_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_216_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_217() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_217", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_217_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_217_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_217_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_217_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_218() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_218", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_218_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_218_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_218_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_218_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_219() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_219", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_219_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_219_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_219_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_219_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_220() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_220", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_220_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_220_M", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_220_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_220_MA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_221() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_221", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_221_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_221_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_221_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_221_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_222() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_222", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_222_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_222_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_222_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_222_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_223() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_223", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_223_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_223_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_223_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_223_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_224() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_224", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_224_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_224_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_224_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_224_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_225() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_225", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_225_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_225_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_225_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_225_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_226() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_226", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_226_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_226_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_226_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_226_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_227() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_227", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_227_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_227_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_227_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_227_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_228() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_228", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_228_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_228_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_228_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_228_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_229() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_229", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_229_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_229_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_229_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_229_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_230() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_230", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_230_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_230_M", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_230_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_230_MA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_231() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_231", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_231_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_231_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_231_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_231_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_232() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_232", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_232_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_232_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_232_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_232_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_233() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_233", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_233_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_233_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_233_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_233_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_234() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_234", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_234_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_234_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_234_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_234_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_235() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_235", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_235_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_235_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_235_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_235_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_236() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_236", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_236_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_236_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_236_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_236_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_237() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_237", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_237_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_237_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_237_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_237_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_238() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_238", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_238_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_238_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_238_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_238_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_239() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_239", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_239_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_239_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_239_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_239_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_240() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_240", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_240_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_240_M", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_240_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_240_MA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_241() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_241", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_241_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_241_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_241_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_241_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_242() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_242", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_242_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_242_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_242_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_242_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_243() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_243", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_243_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_243_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_243_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_243_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_244() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_244", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_244_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_244_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_244_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_244_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_245() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_245", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_245_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_245_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_245_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_245_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_246() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_246", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_246_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_246_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_246_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_246_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_247() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_247", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_247_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_247_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_247_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_247_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_248() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_248", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_248_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_248_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_248_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_248_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_249() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_249", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_249_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_249_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_249_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_249_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_250() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_250", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_250_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_250_M", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_250_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_250_MA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace
