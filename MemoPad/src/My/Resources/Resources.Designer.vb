Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Public Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
          Public ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("MemoPad.Resources", GetType(Resources).Assembly)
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
          Public Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Public ReadOnly Property A_Welnolor_32_32_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("A_Welnolor_32_32_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property AboutApp_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AboutApp_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property AboutInfo_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AboutInfo_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Activate_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Activate_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Activate_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Activate_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Activate_96_96_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Activate_96_96_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Addins_32_32_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Addins_32_32_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Addons_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Addons_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property AddStyle_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AddStyle_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property AddStyle_32_32_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AddStyle_32_32_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property AddStyle_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AddStyle_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property AImage_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AImage_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Beta1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Beta1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Bing() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bing", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property BingIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BingIcon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property BingSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BingSmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Blue_Print_114_114_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Blue_Print_114_114_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Blue_Print_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Blue_Print_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Blueprint() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Blueprint", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Calender_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Calender_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Calender_32_32_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Calender_32_32_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Calibri11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Calibri11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property CheckPoints_96_96_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CheckPoints_96_96_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Click_32_32_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Click_32_32_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Click_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Click_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Click_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Click_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Clipart_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Clipart_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Clipart_32_32_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Clipart_32_32_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Clipboard_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Clipboard_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property CloseDocument_114_114_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CloseDocument_114_114_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property CloseDocument_128_128_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CloseDocument_128_128_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property CloseDocument_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CloseDocument_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property CloseDocument_24_24_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CloseDocument_24_24_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property CloseDocument_32_32_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CloseDocument_32_32_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property CloseDocument_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CloseDocument_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property CloseDocument_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CloseDocument_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property CloseDocument_72_72_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CloseDocument_72_72_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property CloseDocument_96_96_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CloseDocument_96_96_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property D_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("D_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property DateAndTime() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DateAndTime", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property DateandTime_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DateandTime_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property DocumentHightlight() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DocumentHightlight", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property DocWizard_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DocWizard_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property DressUp_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DressUp_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property E_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("E_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Earth_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Earth_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Earth_48_48_321() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Earth_48_48_321", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Earth_72_72_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Earth_72_72_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Ebay() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ebay", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property EbayIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EbayIcon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property EbaySmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EbaySmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Edit_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Edit_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Export() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Export", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Export_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Export_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Facebook() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Facebook", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property FacebookIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FacebookIcon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property FacebookSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FacebookSmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property File_32_32_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("File_32_32_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property File_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("File_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property File_48_48_321() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("File_48_48_321", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Foggy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Foggy", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Foggy_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Foggy_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Font_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Font_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Geography() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Geography", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Google() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Google", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Google1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Google1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property GoogleIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GoogleIcon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property GooglesLogo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GooglesLogo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property GoogleSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GoogleSmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property GreenBackstage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenBackstage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Halloween() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Halloween", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property HelpSquareGlossy_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HelpSquareGlossy_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property HelpSquareGlossy_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HelpSquareGlossy_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property HelpSquareGlossy_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HelpSquareGlossy_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property HelpSquareGlossy_80_80_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HelpSquareGlossy_80_80_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property HelpSquareGlossyFrame_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HelpSquareGlossyFrame_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Info_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Info_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Intelli_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Intelli_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property IntelliFile_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IntelliFile_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property IntelliImage_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IntelliImage_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Invalid_128_128_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Invalid_128_128_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Invalid_72_72_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Invalid_72_72_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Key_96_96_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Key_96_96_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property TalvivexIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TalvivexIcon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property La() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("La", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property LE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Loading() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Loading", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property LockDoc_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LockDoc_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property M_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("M_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property M3_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("M3_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property MemoPad_24_24_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MemoPad_24_24_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property MemoPad_512_512_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MemoPad_512_512_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property MemoPad_96_96_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MemoPad_96_96_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property MemoPad_Logo_128_128_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MemoPad_Logo_128_128_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property MemoPad_Logo_16_16_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MemoPad_Logo_16_16_8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property MemoPad_Logo_256_256_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MemoPad_Logo_256_256_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property MemoPad_Logo_48_48_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MemoPad_Logo_48_48_8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property MemoPad_Logo_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MemoPad_Logo_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property MemoPad_Logo_72_72_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MemoPad_Logo_72_72_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property MemoPadGarden_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MemoPadGarden_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property MemoPadPlus() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("MemoPadPlus", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Public ReadOnly Property Menu_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Menu_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Menu_24_24_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Menu_24_24_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Metro() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Metro", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Music_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Music_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property MusicBlue_256_256_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MusicBlue_256_256_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property MusicDi_128_128_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MusicDi_128_128_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property MusicNote_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MusicNote_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property No() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("No", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property O_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("O_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Office2007Black_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Office2007Black_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Office2007Blue_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Office2007Blue_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Office2007Pink() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Office2007Pink", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Office2007Pink_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Office2007Pink_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Office2007Pink_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Office2007Pink_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Office2007Silver_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Office2007Silver_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Office2010Black_48_48_32__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Office2010Black_48_48_32__2_", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Office2010Blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Office2010Blue", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Office2010Blue_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Office2010Blue_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Office2010Silver_48_48_32__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Office2010Silver_48_48_32__2_", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property oktick_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("oktick_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property OptionsImage_96_96_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OptionsImage_96_96_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property P_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Paint_128_128_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Paint_128_128_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Paint_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Paint_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Paragraph_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Paragraph_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Pause_32_32_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pause_32_32_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property PicMetro() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PicMetro", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property PleaseWaitNow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PleaseWaitNow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Preview() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Preview", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Print_114_114_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Print_114_114_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Print_128_128_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Print_128_128_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Print_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Print_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Print_24_24_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Print_24_24_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Print_32_32_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Print_32_32_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Print_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Print_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Print_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Print_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Print_72_72_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Print_72_72_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Print_96_96_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Print_96_96_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property pumpkin_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pumpkin_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property QuickAccess() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("QuickAccess", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property QuickClick() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("QuickClick", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property QuickClick_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("QuickClick_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property RedoImage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RedoImage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Refresh_72_72_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Refresh_72_72_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property runas() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("runas", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Save_114_114_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Save_114_114_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Save_128_128_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Save_128_128_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Save_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Save_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Save_24_24_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Save_24_24_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Save_32_32_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Save_32_32_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Save_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Save_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Save_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Save_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Save_72_72_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Save_72_72_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Save_96_96_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Save_96_96_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property SearchClick() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SearchClick", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property SelectText() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SelectText", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property SendFeeback_24_24_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SendFeeback_24_24_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property SMILE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SMILE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property SnapshotTaking() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SnapshotTaking", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Speech_80_80_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Speech_80_80_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property speechbubble() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("speechbubble", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property SpeechR_80_80_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SpeechR_80_80_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property ST() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ST", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property STLOGO_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("STLOGO_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Style_96_96_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Style_96_96_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Summer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Summer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Summer_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Summer_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property TaskbrQkAccess() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TaskbrQkAccess", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property TemplatesGet_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TemplatesGet_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Theme() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Theme", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Theme_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Theme_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property ThemeBig() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThemeBig", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Tick_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tick_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property UndoImage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UndoImage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property UpdateAvailable() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UpdateAvailable", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Upgrade_now() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Upgrade_now", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Upgrade_now2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Upgrade_now2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Upgrade_now3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Upgrade_now3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property valentine_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("valentine_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Valentines() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Valentines", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property WebSite() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WebSite", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property White_Print_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("White_Print_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Whiteprint() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Whiteprint", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property WholeDoc_16_16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WholeDoc_16_16_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property WholeDoc_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WholeDoc_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property WholeDocument_24_24_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WholeDocument_24_24_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property WholeDocument_64_64_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WholeDocument_64_64_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Windows7Classic() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Windows7Classic", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Windows7New() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Windows7New", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Windows7New_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Windows7New_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Windows7Old_48_48_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Windows7Old_48_48_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Yahoo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yahoo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Yahoo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yahoo1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property YahooSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("YahooSmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property yes() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yes", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Youtube() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Youtube", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property YoutubeSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("YoutubeSmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property zoom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zoom", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Zoom1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Zoom1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property zoomin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zoomin", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
