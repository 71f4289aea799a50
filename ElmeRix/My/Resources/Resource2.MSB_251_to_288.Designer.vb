Namespace My.Resources

    Partial Friend Class Resource2

        Friend Shared ReadOnly Property MSB_251() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_251", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_251_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_251_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_251_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_251_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_252() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_252", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_252_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_252_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_252_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_252_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_253() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_253", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_253_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_253_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_253_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_253_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_254() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_254", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_254_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_254_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_254_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_254_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_255() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_255", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_255_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_255_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_255_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_255_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_256() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_256", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_256_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_256_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_256_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_256_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_257() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_257", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_257_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_257_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_257_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_257_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_258() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_258", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_258_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_258_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_258_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_258_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_259() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_259", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_259_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_259_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_259_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_259_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_260() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_260", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_260_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_260_M", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_260_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_260_MA", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_261() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_261", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_261_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_261_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_261_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_261_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_262() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_262", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_262_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_262_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_262_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_262_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_263() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_263", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_263_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_263_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_263_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_263_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_264() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_264", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_264_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_264_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_264_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_264_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_265() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_265", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_265_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_265_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_265_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_265_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_266() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_266", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_266_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_266_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_266_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_266_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_267() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_267", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_267_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_267_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_267_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_267_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_268() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_268", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_268_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_268_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_268_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_268_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_269() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_269", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_269_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_269_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_269_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_269_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_270() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_270", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_270_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_270_M", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_270_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_270_MA", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_271() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_271", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_271_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_271_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_271_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_271_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_272() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_272", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_272_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_272_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_272_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_272_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_273() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_273", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_273_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_273_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_273_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_273_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_274() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_274", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_274_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_274_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_274_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_274_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_275() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_275", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_275_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_275_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_275_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_275_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_276() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_276", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_276_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_276_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_276_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_276_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_277() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_277", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_277_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_277_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_277_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_277_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_278() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_278", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_278_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_278_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_278_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_278_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_279() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_279", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_279_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_279_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_279_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_279_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_280() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_280", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_280_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_280_M", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_280_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_280_MA", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_281() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_281", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_281_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_281_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_281_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_281_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_282() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_282", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_282_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_282_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_282_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_282_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_283() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_283", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_283_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_283_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_283_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_283_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_284() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_284", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_284_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_284_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_284_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_284_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_285() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_285", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_285_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_285_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_285_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_285_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_286() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_286", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_286_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_286_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_286_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_286_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_287() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_287", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_287_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_287_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_287_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_287_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSB_288() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_288", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

    End Class
End Namespace
