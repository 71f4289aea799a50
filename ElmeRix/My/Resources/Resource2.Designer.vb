Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Partial Friend Class Resource2

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("JS.Resource2", GetType(Resource2).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_100", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_100_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_100_M", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_100_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_100_MA", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_101", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_101_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_101_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_101_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_101_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_102() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_102", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_102_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_102_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_102_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_102_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_103() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_103", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_103_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_103_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_103_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_103_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_104() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_104", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_104_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_104_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_104_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_104_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_105() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_105", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_105_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_105_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_105_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_105_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_106() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_106", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_106_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_106_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_106_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_106_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_107() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_107", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_107_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_107_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_107_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_107_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_108() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_108", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_108_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_108_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_108_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_108_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_109() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_109", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_109_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_109_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_109_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_109_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_110() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_110", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_110_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_110_M", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_110_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_110_MA", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_111() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_111", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_111_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_111_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_111_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_111_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_112() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_112", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_112_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_112_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_112_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_112_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_113() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_113", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_113_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_113_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_113_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_113_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_114() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_114", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_114_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_114_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_114_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_114_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_115() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_115", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_115_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_115_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_115_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_115_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_116() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_116", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_116_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_116_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_116_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_116_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_117() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_117", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_117_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_117_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_117_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_117_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_118() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_118", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_118_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_118_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_118_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_118_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_119() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_119", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_119_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_119_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_119_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_119_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_120() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_120", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_120_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_120_M", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_120_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_120_MA", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_121() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_121", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_121_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_121_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_121_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_121_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_122() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_122", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_122_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_122_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_122_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_122_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_123() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_123", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_123_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_123_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_123_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_123_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_124() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_124", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_124_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_124_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_124_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_124_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_125() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_125", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_125_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_125_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_125_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_125_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_126() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_126", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_126_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_126_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_126_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_126_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_127() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_127", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_127_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_127_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_127_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_127_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_128() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_128", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_128_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_128_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_128_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_128_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_129() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_129", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_129_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_129_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_129_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_129_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_130() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_130", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_130_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_130_M", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_130_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_130_MA", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_131() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_131", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_131_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_131_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_131_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_131_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_132() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_132", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_132_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_132_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_132_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_132_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_133() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_133", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_133_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_133_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_133_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_133_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_134() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_134", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_134_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_134_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_134_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_134_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_135() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_135", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_135_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_135_H", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_135_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_135_O", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property MSB_136() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSB_136", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

    End Class
End Namespace
