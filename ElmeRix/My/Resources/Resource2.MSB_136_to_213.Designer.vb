Namespace My.Resources

    Partial Friend Class Resource2

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_136_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_136_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_136_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_136_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_137() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_137", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_137_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_137_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_137_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_137_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_138() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_138", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_138_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_138_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_138_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_138_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_139() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_139", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_139_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_139_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_139_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_139_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_150() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_150", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_150_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_150_M", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_150_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_150_MA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_151() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_151", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_151_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_151_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_151_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_151_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_152() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_152", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_152_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_152_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_152_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_152_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_153() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_153", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_153_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_153_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_153_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_153_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_154() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_154", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_154_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_154_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_154_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_154_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_155() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_155", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_155_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_155_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_155_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_155_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_156() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_156", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_156_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_156_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_156_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_156_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_157() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_157", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_157_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_157_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_157_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_157_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_158() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_158", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_158_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_158_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_158_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_158_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_159() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_159", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_159_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_159_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_159_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_159_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_160() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_160", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_160_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_160_M", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_160_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_160_MA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_161() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_161", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_161_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_161_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_161_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_161_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_162() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_162", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_162_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_162_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_162_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_162_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_163() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_163", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_163_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_163_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_163_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_163_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_164() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_164", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_164_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_164_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_164_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_164_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_165() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_165", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_165_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_165_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_165_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_165_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_166() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_166", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_166_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_166_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_166_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_166_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_167() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_167", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_167_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_167_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_167_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_167_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_168() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_168", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_168_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_168_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_168_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_168_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_169() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_169", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_169_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_169_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_169_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_169_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_170() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_170", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_170_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_170_M", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_170_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_170_MA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_171() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_171", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_171_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_171_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_171_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_171_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_172() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_172", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_172_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_172_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_172_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_172_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_173() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_173", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_173_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_173_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_173_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_173_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_174() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_174", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_174_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_174_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_174_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_174_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_175() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_175", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_175_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_175_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_175_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_175_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_176() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_176", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_176_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_176_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_176_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_176_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_177() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_177", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_177_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_177_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_177_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_177_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_178() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_178", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_178_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_178_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_178_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_178_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_179() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_179", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_179_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_179_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_179_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_179_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_210() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_210", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_210_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_210_M", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_210_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_210_MA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_211() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_211", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_211_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_211_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_211_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_211_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_212() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_212", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_212_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_212_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_212_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_212_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_213() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_213", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_213_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_213_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

    End Class

End Namespace
