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
    Public Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("LangitMplayer.Resources", GetType(Resources).Assembly)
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
        Public Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        ''' <summary>
        '''  Looks up a localized resource of type System.Byte[].
        ''' </summary>
        Public ReadOnly Property FileNotFound() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("FileNotFound", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        ''' <summary>
        '''  Looks up a localized resource of type System.Byte[].
        ''' </summary>
        Public ReadOnly Property langitDB() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("langitDB", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        ''' <summary>
        '''  Looks up a localized string similar to &lt;?xml version=&quot;1.0&quot; encoding=&quot;UTF-8&quot;?&gt;
        '''&lt;configuration&gt;
        '''  &lt;system.applicationHost&gt;
        '''    &lt;sites&gt;
        '''      &lt;siteDefaults&gt;
        '''        &lt;logFile directory=&quot;%IIS_USER_HOME%\Logs&quot; /&gt;
        '''        &lt;traceFailedRequestsLogging directory=&quot;%IIS_USER_HOME%\TraceLogFiles&quot; /&gt;
        '''      &lt;/siteDefaults&gt;
        '''      &lt;site name=&quot;LangitStreaming&quot; id=&quot;5&quot; serverAutoStart=&quot;true&quot;&gt;
        '''        &lt;application path=&quot;/&quot; applicationPool=&quot;Clr4IntegratedAppPool&quot;&gt;
        '''          &lt;virtualDirectory path=&quot;/&quot; physicalPath=&quot;l4n61T&quot; /&gt;
        '''        &lt;/application&gt;
        '''        &lt;bindings&gt;
        '''          &lt;bin [rest of string was truncated]&quot;;.
        ''' </summary>
        Public ReadOnly Property LangitHostConfig() As String
            Get
                Return ResourceManager.GetString("LangitHostConfig", resourceCulture)
            End Get
        End Property

        ''' <summary>
        '''  Looks up a localized resource of type System.Byte[].
        ''' </summary>
        Public ReadOnly Property langitIISE() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("langitIISE", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        ''' <summary>
        '''  Looks up a localized resource of type System.Byte[].
        ''' </summary>
        Public ReadOnly Property LangitWebHost() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("LangitWebHost", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        ''' <summary>
        '''  Looks up a localized resource of type System.Byte[].
        ''' </summary>
        Public ReadOnly Property lff() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("lff", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        ''' <summary>
        '''  Looks up a localized resource of type System.Byte[].
        ''' </summary>
        Public ReadOnly Property LMP() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("LMP", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        ''' <summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        ''' </summary>
        Public ReadOnly Property Logo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Logo1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        ''' </summary>
        Public ReadOnly Property logoRec() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logoRec", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Looks up a localized resource of type System.Byte[].
        ''' </summary>
        Public ReadOnly Property ngupdate() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("ngupdate", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        ''' <summary>
        '''  Looks up a localized resource of type System.Byte[].
        ''' </summary>
        Public ReadOnly Property silangit() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("silangit", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        ''' <summary>
        '''  Looks up a localized resource of type System.Byte[].
        ''' </summary>
        Public ReadOnly Property subfont() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("subfont", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property
    End Module
End Namespace
