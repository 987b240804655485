Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("CameoLYT7.Resources", GetType(Resources).Assembly)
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
        Friend Property Culture() As Global.System.Globalization.CultureInfo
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
        Friend ReadOnly Property HideLayers() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HideLayers", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ShowLayers() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ShowLayers", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property str1001() As String
            Get
                Return ResourceManager.GetString("str1001", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11004() As String
            Get
                Return ResourceManager.GetString("str11004", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11005() As String
            Get
                Return ResourceManager.GetString("str11005", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11008() As String
            Get
                Return ResourceManager.GetString("str11008", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11010() As String
            Get
                Return ResourceManager.GetString("str11010", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11011() As String
            Get
                Return ResourceManager.GetString("str11011", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11012() As String
            Get
                Return ResourceManager.GetString("str11012", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11013() As String
            Get
                Return ResourceManager.GetString("str11013", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11025() As String
            Get
                Return ResourceManager.GetString("str11025", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11029() As String
            Get
                Return ResourceManager.GetString("str11029", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11030() As String
            Get
                Return ResourceManager.GetString("str11030", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11037() As String
            Get
                Return ResourceManager.GetString("str11037", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11038() As String
            Get
                Return ResourceManager.GetString("str11038", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11064() As String
            Get
                Return ResourceManager.GetString("str11064", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11070() As String
            Get
                Return ResourceManager.GetString("str11070", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11072() As String
            Get
                Return ResourceManager.GetString("str11072", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11079() As String
            Get
                Return ResourceManager.GetString("str11079", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11080() As String
            Get
                Return ResourceManager.GetString("str11080", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11120() As String
            Get
                Return ResourceManager.GetString("str11120", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11123() As String
            Get
                Return ResourceManager.GetString("str11123", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11141() As String
            Get
                Return ResourceManager.GetString("str11141", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11143() As String
            Get
                Return ResourceManager.GetString("str11143", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11144() As String
            Get
                Return ResourceManager.GetString("str11144", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11145() As String
            Get
                Return ResourceManager.GetString("str11145", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11146() As String
            Get
                Return ResourceManager.GetString("str11146", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11147() As String
            Get
                Return ResourceManager.GetString("str11147", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11148() As String
            Get
                Return ResourceManager.GetString("str11148", resourceCulture)
            End Get
        End Property
        
    End Module
End Namespace
