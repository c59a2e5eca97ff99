Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("fertilizer_calc.Resources", GetType(Resources).Assembly)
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

        Public ReadOnly Property combi_logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("combi_logo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property crop_names_all_i() As String
            Get
                Return ResourceManager.GetString("crop_names_all_i", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property crops_NPK_CaMgS() As String
            Get
                Return ResourceManager.GetString("crops_NPK_CaMgS", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property f_denit() As String
            Get
                Return ResourceManager.GetString("f_denit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property f_volat() As String
            Get
                Return ResourceManager.GetString("f_volat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property fertilizer_names_all_new_i() As String
            Get
                Return ResourceManager.GetString("fertilizer_names_all_new_i", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property fertilizer_names_all1() As String
            Get
                Return ResourceManager.GetString("fertilizer_names_all1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property fertilizers_new() As String
            Get
                Return ResourceManager.GetString("fertilizers_new", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property language_list() As String
            Get
                Return ResourceManager.GetString("language_list", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property manual() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("manual", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        Public ReadOnly Property manual_v4_rtl() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("manual_v4_rtl", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        Public ReadOnly Property P_global() As String
            Get
                Return ResourceManager.GetString("P_global", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property reading() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("reading", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        Public ReadOnly Property vs_all_i() As String
            Get
                Return ResourceManager.GetString("vs_all_i", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
