Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Install_Selteto_Office.Resources", GetType(Resources).Assembly)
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
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property AppLimit_CloudComputing_SharpBox() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("AppLimit_CloudComputing_SharpBox", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property AppLimit_CloudComputing_SharpBox_ExperimentalProvider() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("AppLimit_CloudComputing_SharpBox_ExperimentalProvider", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property AppLimit_CloudComputing_SharpBox_MockProvider() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("AppLimit_CloudComputing_SharpBox_MockProvider", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string: the script that lists the suite in the installed programs.
        '''</summary>
        Friend ReadOnly Property controlpanel() As String
            Get
                Return ResourceManager.GetString("controlpanel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property CyriTo() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("CyriTo", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Newtonsoft_Json_Net40() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Newtonsoft_Json_Net40", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property office() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("office", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Selteto_Bookmarks() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Selteto_Bookmarks", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Selteto_Calendar() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Selteto_Calendar", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Selteto_Calendar_StartupMode() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Selteto_Calendar_StartupMode", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Selteto_Photo_Viewer() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Selteto_Photo_Viewer", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Selteto_Reminder() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Selteto_Reminder", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Selteto_Timetable() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Selteto_Timetable", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Selteto_Timetable_StartupMode() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Selteto_Timetable_StartupMode", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Selteto_Word() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Selteto_Word", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Uninstall_Selteto_Office() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Uninstall_Selteto_Office", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property
    End Module
End Namespace
