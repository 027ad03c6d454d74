Option Strict On
Option Explicit On


Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SuDokuNet.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property E101() As String
            Get
                Return ResourceManager.GetString("E101", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property E102() As String
            Get
                Return ResourceManager.GetString("E102", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property E103() As String
            Get
                Return ResourceManager.GetString("E103", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property E104() As String
            Get
                Return ResourceManager.GetString("E104", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property E105() As String
            Get
                Return ResourceManager.GetString("E105", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property E106() As String
            Get
                Return ResourceManager.GetString("E106", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property E107() As String
            Get
                Return ResourceManager.GetString("E107", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property E108() As String
            Get
                Return ResourceManager.GetString("E108", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property E109() As String
            Get
                Return ResourceManager.GetString("E109", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property E110() As String
            Get
                Return ResourceManager.GetString("E110", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property E111() As String
            Get
                Return ResourceManager.GetString("E111", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property E112() As String
            Get
                Return ResourceManager.GetString("E112", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property E113() As String
            Get
                Return ResourceManager.GetString("E113", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property E114() As String
            Get
                Return ResourceManager.GetString("E114", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property E115() As String
            Get
                Return ResourceManager.GetString("E115", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property E116() As String
            Get
                Return ResourceManager.GetString("E116", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property E117() As String
            Get
                Return ResourceManager.GetString("E117", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property E118() As String
            Get
                Return ResourceManager.GetString("E118", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H001() As String
            Get
                Return ResourceManager.GetString("H001", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H002() As String
            Get
                Return ResourceManager.GetString("H002", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H003() As String
            Get
                Return ResourceManager.GetString("H003", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H004() As String
            Get
                Return ResourceManager.GetString("H004", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H005() As String
            Get
                Return ResourceManager.GetString("H005", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H006() As String
            Get
                Return ResourceManager.GetString("H006", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H007() As String
            Get
                Return ResourceManager.GetString("H007", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H008() As String
            Get
                Return ResourceManager.GetString("H008", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H009() As String
            Get
                Return ResourceManager.GetString("H009", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H010() As String
            Get
                Return ResourceManager.GetString("H010", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H011() As String
            Get
                Return ResourceManager.GetString("H011", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H012() As String
            Get
                Return ResourceManager.GetString("H012", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H013() As String
            Get
                Return ResourceManager.GetString("H013", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H014() As String
            Get
                Return ResourceManager.GetString("H014", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H015() As String
            Get
                Return ResourceManager.GetString("H015", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H016() As String
            Get
                Return ResourceManager.GetString("H016", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H017() As String
            Get
                Return ResourceManager.GetString("H017", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H018() As String
            Get
                Return ResourceManager.GetString("H018", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H019() As String
            Get
                Return ResourceManager.GetString("H019", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property H020() As String
            Get
                Return ResourceManager.GetString("H020", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lrock030() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lrock030", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
