Option Strict On
Option Explicit On

Imports System


'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
Friend Class SplashScreenImages
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("MemoPad.SplashScreenImages", GetType(SplashScreenImages).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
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
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property A2_64_64_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("A2_64_64_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property ActivateMemoPad_512_512_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ActivateMemoPad_512_512_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property Calibri11() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Calibri11", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property CameraCapture_32_32_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("CameraCapture_32_32_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property CancelPlayer_32_32_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("CancelPlayer_32_32_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property Choose_32_32_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Choose_32_32_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property Clos_72_72_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Clos_72_72_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property Clos_80_80_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Clos_80_80_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property D2_64_64_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("D2_64_64_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property Done_128_128_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Done_128_128_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property IC_256_256_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("IC_256_256_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property IntelliClick_512_512_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("IntelliClick_512_512_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property Key_96_96_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Key_96_96_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property TalvivexPoints1000percent() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("TalvivexPoints1000percent", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property Zalledor_24_24_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Zalledor_24_24_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property ZalledorDisabled_24_24_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ZalledorDisabled_24_24_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property ZalledorHover_24_24_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ZalledorHover_24_24_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property L2_72_72_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("L2_72_72_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property L4_72_72_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("L4_72_72_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property L6_72_72_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("L6_72_72_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property L7_72_72_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("L7_72_72_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property L8_72_72_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("L8_72_72_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property LL3_72_72_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("LL3_72_72_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property M5_64_64_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("M5_64_64_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property MemoPad_72_72_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MemoPad_72_72_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property MemoPad12Splash() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MemoPad12Splash", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property MemoPadSplash() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MemoPadSplash", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property MyJotter_32_32_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MyJotter_32_32_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property O2_64_64_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("O2_64_64_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property P2_64_64_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("P2_64_64_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property PEN_72_72_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("PEN_72_72_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property Play_128_128_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Play_128_128_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property Play2_32_32_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Play2_32_32_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property SegoeUI() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("SegoeUI", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property StopPlayer_32_32_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("StopPlayer_32_32_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property StyleOne() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("StyleOne", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property Update_256_256_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Update_256_256_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property VolumeDown_32_32_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("VolumeDown_32_32_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property VolumeUp_32_32_32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("VolumeUp_32_32_32", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
End Class
