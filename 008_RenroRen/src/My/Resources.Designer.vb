Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("RenroRen.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property str10040() As String
            Get
                Return ResourceManager.GetString("str10040", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str10041() As String
            Get
                Return ResourceManager.GetString("str10041", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str101() As String
            Get
                Return ResourceManager.GetString("str101", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str102() As String
            Get
                Return ResourceManager.GetString("str102", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str103() As String
            Get
                Return ResourceManager.GetString("str103", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str104() As String
            Get
                Return ResourceManager.GetString("str104", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1100() As String
            Get
                Return ResourceManager.GetString("str1100", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11000() As String
            Get
                Return ResourceManager.GetString("str11000", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11001() As String
            Get
                Return ResourceManager.GetString("str11001", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11002() As String
            Get
                Return ResourceManager.GetString("str11002", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11005() As String
            Get
                Return ResourceManager.GetString("str11005", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11006() As String
            Get
                Return ResourceManager.GetString("str11006", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11007() As String
            Get
                Return ResourceManager.GetString("str11007", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11008() As String
            Get
                Return ResourceManager.GetString("str11008", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11009() As String
            Get
                Return ResourceManager.GetString("str11009", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1101() As String
            Get
                Return ResourceManager.GetString("str1101", resourceCulture)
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

        Friend ReadOnly Property str11015() As String
            Get
                Return ResourceManager.GetString("str11015", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11023() As String
            Get
                Return ResourceManager.GetString("str11023", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11025() As String
            Get
                Return ResourceManager.GetString("str11025", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11026() As String
            Get
                Return ResourceManager.GetString("str11026", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11027() As String
            Get
                Return ResourceManager.GetString("str11027", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11028() As String
            Get
                Return ResourceManager.GetString("str11028", resourceCulture)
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

        Friend ReadOnly Property str11052() As String
            Get
                Return ResourceManager.GetString("str11052", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11054() As String
            Get
                Return ResourceManager.GetString("str11054", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11055() As String
            Get
                Return ResourceManager.GetString("str11055", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11057() As String
            Get
                Return ResourceManager.GetString("str11057", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11058() As String
            Get
                Return ResourceManager.GetString("str11058", resourceCulture)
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

        Friend ReadOnly Property str11081() As String
            Get
                Return ResourceManager.GetString("str11081", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11083() As String
            Get
                Return ResourceManager.GetString("str11083", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1109() As String
            Get
                Return ResourceManager.GetString("str1109", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11094() As String
            Get
                Return ResourceManager.GetString("str11094", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11097() As String
            Get
                Return ResourceManager.GetString("str11097", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11098() As String
            Get
                Return ResourceManager.GetString("str11098", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1110() As String
            Get
                Return ResourceManager.GetString("str1110", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11105() As String
            Get
                Return ResourceManager.GetString("str11105", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11112() As String
            Get
                Return ResourceManager.GetString("str11112", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11113() As String
            Get
                Return ResourceManager.GetString("str11113", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11114() As String
            Get
                Return ResourceManager.GetString("str11114", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11115() As String
            Get
                Return ResourceManager.GetString("str11115", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11116() As String
            Get
                Return ResourceManager.GetString("str11116", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11117() As String
            Get
                Return ResourceManager.GetString("str11117", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1112() As String
            Get
                Return ResourceManager.GetString("str1112", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11120() As String
            Get
                Return ResourceManager.GetString("str11120", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11121() As String
            Get
                Return ResourceManager.GetString("str11121", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11122() As String
            Get
                Return ResourceManager.GetString("str11122", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11123() As String
            Get
                Return ResourceManager.GetString("str11123", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11124() As String
            Get
                Return ResourceManager.GetString("str11124", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11125() As String
            Get
                Return ResourceManager.GetString("str11125", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11128() As String
            Get
                Return ResourceManager.GetString("str11128", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1113() As String
            Get
                Return ResourceManager.GetString("str1113", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11130() As String
            Get
                Return ResourceManager.GetString("str11130", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11131() As String
            Get
                Return ResourceManager.GetString("str11131", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11137() As String
            Get
                Return ResourceManager.GetString("str11137", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11138() As String
            Get
                Return ResourceManager.GetString("str11138", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11139() As String
            Get
                Return ResourceManager.GetString("str11139", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1114() As String
            Get
                Return ResourceManager.GetString("str1114", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11141() As String
            Get
                Return ResourceManager.GetString("str11141", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11142() As String
            Get
                Return ResourceManager.GetString("str11142", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11145() As String
            Get
                Return ResourceManager.GetString("str11145", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11149() As String
            Get
                Return ResourceManager.GetString("str11149", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1115() As String
            Get
                Return ResourceManager.GetString("str1115", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11150() As String
            Get
                Return ResourceManager.GetString("str11150", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1116() As String
            Get
                Return ResourceManager.GetString("str1116", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1117() As String
            Get
                Return ResourceManager.GetString("str1117", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str120() As String
            Get
                Return ResourceManager.GetString("str120", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1201() As String
            Get
                Return ResourceManager.GetString("str1201", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1205() As String
            Get
                Return ResourceManager.GetString("str1205", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str121() As String
            Get
                Return ResourceManager.GetString("str121", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1215() As String
            Get
                Return ResourceManager.GetString("str1215", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str122() As String
            Get
                Return ResourceManager.GetString("str122", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1220() As String
            Get
                Return ResourceManager.GetString("str1220", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1221() As String
            Get
                Return ResourceManager.GetString("str1221", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1235() As String
            Get
                Return ResourceManager.GetString("str1235", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1236() As String
            Get
                Return ResourceManager.GetString("str1236", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1237() As String
            Get
                Return ResourceManager.GetString("str1237", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1243() As String
            Get
                Return ResourceManager.GetString("str1243", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1252() As String
            Get
                Return ResourceManager.GetString("str1252", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1291() As String
            Get
                Return ResourceManager.GetString("str1291", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1292() As String
            Get
                Return ResourceManager.GetString("str1292", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1300() As String
            Get
                Return ResourceManager.GetString("str1300", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1301() As String
            Get
                Return ResourceManager.GetString("str1301", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1302() As String
            Get
                Return ResourceManager.GetString("str1302", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1405() As String
            Get
                Return ResourceManager.GetString("str1405", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1600() As String
            Get
                Return ResourceManager.GetString("str1600", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1601() As String
            Get
                Return ResourceManager.GetString("str1601", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str200() As String
            Get
                Return ResourceManager.GetString("str200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2000() As String
            Get
                Return ResourceManager.GetString("str2000", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str201() As String
            Get
                Return ResourceManager.GetString("str201", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str202() As String
            Get
                Return ResourceManager.GetString("str202", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str310() As String
            Get
                Return ResourceManager.GetString("str310", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str311() As String
            Get
                Return ResourceManager.GetString("str311", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str315() As String
            Get
                Return ResourceManager.GetString("str315", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3151() As String
            Get
                Return ResourceManager.GetString("str3151", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str316() As String
            Get
                Return ResourceManager.GetString("str316", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3161() As String
            Get
                Return ResourceManager.GetString("str3161", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str320() As String
            Get
                Return ResourceManager.GetString("str320", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str321() As String
            Get
                Return ResourceManager.GetString("str321", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str322() As String
            Get
                Return ResourceManager.GetString("str322", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str323() As String
            Get
                Return ResourceManager.GetString("str323", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str330() As String
            Get
                Return ResourceManager.GetString("str330", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str331() As String
            Get
                Return ResourceManager.GetString("str331", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str332() As String
            Get
                Return ResourceManager.GetString("str332", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str405() As String
            Get
                Return ResourceManager.GetString("str405", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str410() As String
            Get
                Return ResourceManager.GetString("str410", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str500() As String
            Get
                Return ResourceManager.GetString("str500", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str501() As String
            Get
                Return ResourceManager.GetString("str501", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str700() As String
            Get
                Return ResourceManager.GetString("str700", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str701() As String
            Get
                Return ResourceManager.GetString("str701", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str710() As String
            Get
                Return ResourceManager.GetString("str710", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str712() As String
            Get
                Return ResourceManager.GetString("str712", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str713() As String
            Get
                Return ResourceManager.GetString("str713", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str750() As String
            Get
                Return ResourceManager.GetString("str750", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str751() As String
            Get
                Return ResourceManager.GetString("str751", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str752() As String
            Get
                Return ResourceManager.GetString("str752", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str810() As String
            Get
                Return ResourceManager.GetString("str810", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str811() As String
            Get
                Return ResourceManager.GetString("str811", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str825() As String
            Get
                Return ResourceManager.GetString("str825", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str827() As String
            Get
                Return ResourceManager.GetString("str827", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str900() As String
            Get
                Return ResourceManager.GetString("str900", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str901() As String
            Get
                Return ResourceManager.GetString("str901", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str902() As String
            Get
                Return ResourceManager.GetString("str902", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str950() As String
            Get
                Return ResourceManager.GetString("str950", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str951() As String
            Get
                Return ResourceManager.GetString("str951", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str952() As String
            Get
                Return ResourceManager.GetString("str952", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str953() As String
            Get
                Return ResourceManager.GetString("str953", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
