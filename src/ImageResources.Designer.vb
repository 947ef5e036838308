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

    Friend Function BitmapItem01() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("btn_0", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem02() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("btnCheck", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem03() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("btnRemove", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem04() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgBrigt", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem05() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgBrightnessBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem06() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgContrast", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem07() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgContrastBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem08() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgGamma", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem09() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgGammaBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem10() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgRefresh", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem11() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgRefreshBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem12() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgRemoveUpdate", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem13() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgRGB", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem14() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgRGBBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem15() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgVolte", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem16() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgVolteBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem17() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgWarmth", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem18() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("imgWarmthBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem19() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("medi_btn_checked", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem20() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("preset_btn_checked", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem21() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("reduc_animation_btn_checked", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem22() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("reduc_animation_btn_checkedBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem23() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("remove_ad_btn_checked", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem24() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("remove_ad_btn_checkedBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem25() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("small_btn_0", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem26() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("SmallBrightness", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem27() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("SmallBrightnessBlue", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapItem28() As System.Drawing.Bitmap
        Dim objectValue As Object = GetResourceManager().GetObject("SmallContrast", resourceCulture)
        Return CType(objectValue, System.Drawing.Bitmap)
    End Function
End Module
