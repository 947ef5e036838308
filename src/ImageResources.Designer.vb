<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0")> _
Friend Module ImageResources

    Private resourceMan As Global.System.Resources.ResourceManager

    Private resourceCulture As Global.System.Globalization.CultureInfo

    '/// <summary>
    '/// Returns the cached ResourceManager instance used by this class.
    '/// </summary>
    Friend Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DorraRel.Resources", GetType(ImageResources).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function

    '/// <summary>
    '/// Overrides the current thread's CurrentUICulture property for all
    '/// resource lookups using this strongly typed resource class.
    '/// </summary>
    Friend Function GetResourceCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function

    Friend Sub SetResourceCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub

    Friend Function btn_0() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("btn_0", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function btnCheck() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("btnCheck", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function btnRemove() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("btnRemove", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function imgBrigt() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgBrigt", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function imgBrightnessBlue() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgBrightnessBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function imgContrast() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgContrast", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function imgContrastBlue() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgContrastBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function imgGamma() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgGamma", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function imgGammaBlue() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgGammaBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function imgRefresh() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgRefresh", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function imgRefreshBlue() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgRefreshBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function imgRemoveUpdate() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgRemoveUpdate", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function imgRGB() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgRGB", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function imgRGBBlue() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgRGBBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function imgVolte() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgVolte", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function imgVolteBlue() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgVolteBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function imgWarmth() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgWarmth", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function imgWarmthBlue() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgWarmthBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function medi_btn_checked() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("medi_btn_checked", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function preset_btn_checked() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("preset_btn_checked", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function reduc_animation_btn_checked() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("reduc_animation_btn_checked", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function reduc_animation_btn_checkedBlue() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("reduc_animation_btn_checkedBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function remove_ad_btn_checked() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("remove_ad_btn_checked", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function remove_ad_btn_checkedBlue() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("remove_ad_btn_checkedBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function small_btn_0() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("small_btn_0", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function SmallBrightness() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("SmallBrightness", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function SmallBrightnessBlue() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("SmallBrightnessBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function SmallContrast() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("SmallContrast", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function
End Module
