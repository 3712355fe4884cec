Option Strict On
Option Explicit On

Imports System


'''<summary>
'''  A strongly typed resource class for the program's icons, images and licence text.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class AppIcons
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    Friend Sub New()
    End Sub
    
    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("App.Dialogs.AppIcons", GetType(AppIcons).Assembly)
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
    '''  Looks up a localized resource of type System.Drawing.Icon.
    '''</summary>
    Friend Shared ReadOnly Property AppIcon() As System.Drawing.Icon
        Get
            Dim obj As Object = ResourceManager.GetObject("AppIcon", resourceCulture)
            Return CType(obj,System.Drawing.Icon)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Icon.
    '''</summary>
    Friend Shared ReadOnly Property MainIcon() As System.Drawing.Icon
        Get
            Dim obj As Object = ResourceManager.GetObject("MainIcon", resourceCulture)
            Return CType(obj,System.Drawing.Icon)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Icon.
    '''</summary>
    Friend Shared ReadOnly Property NotesIcon() As System.Drawing.Icon
        Get
            Dim obj As Object = ResourceManager.GetObject("NotesIcon", resourceCulture)
            Return CType(obj,System.Drawing.Icon)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Icon.
    '''</summary>
    Friend Shared ReadOnly Property Ic_My() As System.Drawing.Icon
        Get
            Dim obj As Object = ResourceManager.GetObject("Ic_My", resourceCulture)
            Return CType(obj,System.Drawing.Icon)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Icon.
    '''</summary>
    Friend Shared ReadOnly Property FormIcon() As System.Drawing.Icon
        Get
            Dim obj As Object = ResourceManager.GetObject("FormIcon", resourceCulture)
            Return CType(obj,System.Drawing.Icon)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Icon.
    '''</summary>
    Friend Shared ReadOnly Property GanttChartIcon() As System.Drawing.Icon
        Get
            Dim obj As Object = ResourceManager.GetObject("GanttChartIcon", resourceCulture)
            Return CType(obj,System.Drawing.Icon)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Icon.
    '''</summary>
    Friend Shared ReadOnly Property GetAppIcon() As System.Drawing.Icon
        Get
            Dim obj As Object = ResourceManager.GetObject("GetAppIcon", resourceCulture)
            Return CType(obj,System.Drawing.Icon)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Icon.
    '''</summary>
    Friend Shared ReadOnly Property GetTaskIcon() As System.Drawing.Icon
        Get
            Dim obj As Object = ResourceManager.GetObject("GetTaskIcon", resourceCulture)
            Return CType(obj,System.Drawing.Icon)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Icon.
    '''</summary>
    Friend Shared ReadOnly Property fGET_IMAGE_MAIN_ICON() As System.Drawing.Icon
        Get
            Dim obj As Object = ResourceManager.GetObject("fGET_IMAGE_MAIN_ICON", resourceCulture)
            Return CType(obj,System.Drawing.Icon)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Icon.
    '''</summary>
    Friend Shared ReadOnly Property atq() As System.Drawing.Icon
        Get
            Dim obj As Object = ResourceManager.GetObject("atq", resourceCulture)
            Return CType(obj,System.Drawing.Icon)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property ProjectLogo() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ProjectLogo", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property ResourcePicture() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ResourcePicture", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property BackgroundPicture() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("BackgroundPicture", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property Blank() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Blank", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property TickOK() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("TickOK", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property LogoImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("LogoImage", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property LogoPicture() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("LogoPicture", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Shared ReadOnly Property logo4() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("logo4", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string: the licence as an RTF document.
    '''</summary>
    Friend Shared ReadOnly Property LicenseRtf() As String
        Get
            Return ResourceManager.GetString("LicenseRtf", resourceCulture)
        End Get
    End Property
End Class
