Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    Partial Friend Class Resource2
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_288_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_288_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_288_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_288_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_289() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_289", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_289_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_289_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_289_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_289_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_320() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_320", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_320_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_320_M", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_320_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_320_MA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_321() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_321", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_321_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_321_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_321_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_321_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_322() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_322", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_322_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_322_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_322_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_322_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_323() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_323", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_323_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_323_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_323_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_323_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_324() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_324", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_324_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_324_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_324_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_324_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_325() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_325", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_325_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_325_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_325_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_325_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_326() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_326", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_326_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_326_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_326_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_326_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_327() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_327", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_327_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_327_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_327_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_327_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_328() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_328", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_328_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_328_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_328_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_328_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_329() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_329", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_329_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_329_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_329_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_329_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_330() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_330", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_330_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_330_M", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_330_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_330_MA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_331() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_331", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_331_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_331_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_331_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_331_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_332() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_332", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_332_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_332_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_332_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_332_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_333() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_333", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_333_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_333_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_333_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_333_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_334() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_334", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_334_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_334_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_334_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_334_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_335() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_335", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_335_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_335_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_335_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_335_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_336() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_336", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_336_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_336_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_336_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_336_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_337() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_337", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_337_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_337_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_337_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_337_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_338() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_338", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_338_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_338_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_338_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_338_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_339() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_339", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_339_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_339_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_339_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_339_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_340() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_340", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_340_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_340_M", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_340_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_340_MA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_341() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_341", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_341_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_341_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_341_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_341_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_342() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_342", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_342_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_342_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_342_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_342_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_343() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_343", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_343_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_343_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_343_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_343_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_344() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_344", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_344_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_344_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_344_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_344_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_345() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_345", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_345_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_345_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_345_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_345_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_346() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_346", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_346_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_346_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_346_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_346_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_347() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_347", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_347_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_347_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_347_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_347_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_348() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_348", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_348_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_348_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_348_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_348_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_349() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_349", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_349_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_349_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_349_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_349_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_350() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_350", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_350_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_350_M", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_350_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_350_MA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_351() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_351", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_351_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_351_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_351_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_351_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_352() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_352", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_352_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_352_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_352_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_352_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_353() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_353", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_353__H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_353__H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_353_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_353_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_354() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_354", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_354_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_354_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_354_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_354_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_355() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_355", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_355_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_355_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
    End Class
End Namespace
