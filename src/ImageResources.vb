''' <summary>
''' Looks up bitmaps embedded in this assembly through one ResourceManager that is created on first
''' use, with every resource name resolved at run time by ResourceStrings.ResolveString from an
''' integer key. Each getter asks GetResourceManager for the shared manager, fetches an object by
''' its resolved name under the culture held in resourceCulture, and casts it to Bitmap.
''' SetResourceCulture changes that culture for all later lookups; until it is called the field is
''' Nothing, so the manager uses the current UI culture. No call order is required, because the
''' manager is built on demand by whichever getter runs first.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
Friend Module ImageResources

    ''' <summary>
    ''' Cached manager shared by every getter; it stays Nothing until the first GetResourceManager
    ''' call builds it.
    ''' </summary>
    Private resourceMan As Global.System.Resources.ResourceManager

    ''' <summary>
    ''' Culture passed to every GetObject call; when it is Nothing, ResourceManager looks up
    ''' resources for the thread's current UI culture.
    ''' </summary>
    Private resourceCulture As Global.System.Globalization.CultureInfo

    ''' <summary>
    ''' Returns the cached manager, creating it on first call from the resolved base name and this
    ''' module's own assembly, so every lookup reads the resources embedded in that assembly.
    ''' </summary>
    Friend Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            ' The base name comes from ResourceStrings.ResolveString rather than a literal, so
            ' lookups succeed only if that key resolves to the base name of the embedded resource
            ' set.
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(ResourceStrings.ResolveString(-638214467), GetType(ImageResources).Assembly)
            ' Kept in the field so later calls reuse one manager and its loaded resource sets
            ' instead of building a new one each time.
            resourceMan = temp
        End If
        Return resourceMan
    End Function

    ''' <summary>
    ''' Returns whatever SetResourceCulture last stored, or Nothing if it was never called.
    ''' </summary>
    Friend Function GetResourceCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function

    ''' <summary>
    ''' The new culture applies from the next getter call on; bitmaps already handed out are not
    ''' reloaded.
    ''' </summary>
    Friend Sub SetResourceCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub

    ''' <summary>
    ''' Each getter follows the same three steps: resolve the resource name from its integer key,
    ''' fetch the object for resourceCulture, and cast it to Bitmap. GetObject throws
    ''' MissingManifestResourceException if no resource set can be found at all.
    ''' </summary>
    Friend Function GetHelpImage() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638218695), resourceCulture)
        ' A name with no entry makes GetObject return Nothing, and CType passes Nothing through,
        ' so callers get Nothing rather than an exception; an entry of another type makes this
        ' cast throw InvalidCastException.
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetProEditionImage() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214564), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetBitmap03() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214547), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetPictureBackground() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214543), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetBitmap05() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214655), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetBitmap06() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214639), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetBitmap07() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214609), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    ''' <summary>
    ''' The getters differ only in the integer key handed to ResolveString, so changing which image
    ''' a getter returns means changing that key, not the lookup code.
    ''' </summary>
    Friend Function GetCompatibilityImage() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638221054), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetConnectImage() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214605), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetBitmap10() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214195), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetHeaderBackground() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214186), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetBitmap12() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214181), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetBitmap13() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214162), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    ''' <summary>
    ''' Like the other getters, this one calls GetResourceManager every time, so it works even when
    ''' it is the first lookup made by the program.
    ''' </summary>
    Friend Function GetExportImage() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214157), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetBitmap15() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214263), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetBitmap16() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214243), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetBitmap17() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214239), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetBitmap18() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214220), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetPluginImage() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214213), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetBitmap20() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214327), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    ''' <summary>
    ''' The culture in effect at call time decides which localized variant is returned, falling back
    ''' to the neutral resources when the culture has no entry of its own.
    ''' </summary>
    Friend Function GetFromExifImage() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214306), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetBitmap22() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214293), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetBitmap23() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214277), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetUnlockImage() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214386), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetBitmap25() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214371), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    Friend Function GetBitmap26() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214366), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

    ''' <summary>
    ''' Adding another image means writing one more function with the same three steps and the key
    ''' that resolves to the new resource name.
    ''' </summary>
    Friend Function GetBitmap27() As Global.System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.ResolveString(-638214349), resourceCulture)
        Return CType(obj, Global.System.Drawing.Bitmap)
    End Function

End Module
