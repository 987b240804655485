' Stand-in for the licensing client's ProtectionPLUS4 compatibility API (com.softwarekey.Client.Compatibility): it reaches no licence server and always refuses.
'
' CallWebForm never connects: it returns False with AutomationClientErrorCode NOT_REACHED and leaves every answer
' empty. ValidateTriggerCode validates no code. User codes are numbers computed from their input.
Namespace com.softwarekey.Client.Compatibility.ProtectionPLUS4

    Public NotInheritable Class PLUS4Methods

        Private Sub New()
        End Sub

        ''' <summary>The session (System ID) code: a number computed from this machine and user.</summary>
        Public Shared Function GenerateUserCode1Value() As Integer
            Return CodeOf(Environment.MachineName & "\" & Environment.UserName)
        End Function

        ''' <summary>The computer code: a number computed from the text given (the code passes the machine name).</summary>
        Public Shared Function GenerateUserCode2Value(ByVal value As String) As Integer
            Return CodeOf(value)
        End Function

        ''' <summary>No trigger code validates here: returns False, with no trigger number and no data.</summary>
        Public Shared Function ValidateTriggerCode(ByVal triggerCode As Integer, ByVal triggerCodeData As Integer, ByVal userCode1 As Integer,
                                                   ByVal userCode2 As Integer, ByVal triggerCodeSeed As Integer, ByVal regKey2Seed As Integer,
                                                   ByRef triggerCodeNumber As Integer, ByRef triggerCodeValue As Integer) As Boolean
            triggerCodeNumber = 0
            triggerCodeValue = 0
            Return False
        End Function

        ''' <summary>A positive number from 1 to 999999999 computed from the characters of the text (FNV-1a).</summary>
        Private Shared Function CodeOf(ByVal value As String) As Integer
            Dim h As UInteger = 2166136261UI
            For Each c As Char In If(value, "").ToUpperInvariant()
                h = CUInt((CULng(h Xor CUInt(AscW(c))) * 16777619UL) And &HFFFFFFFFUL)
            Next
            Return CInt(h Mod 999999999UI) + 1
        End Function
    End Class

    ''' <summary>What every licence-server web form shares: the licence it names, and a call that reaches no server.</summary>
    Public MustInherit Class WebFormBase

        ''' <summary>The error code CallWebForm leaves: the server could not be reached.</summary>
        Public Const NOT_REACHED As Integer = 9106

        Public Property URL As String
        Public Property LicenseID As Integer
        Public Property Password As String = ""
        Public Property AutomationClientErrorCode As Integer

        Protected Sub New(ByVal webFormUrl As String)
            URL = webFormUrl
        End Sub

        ''' <summary>No licence server is reached: always False, with AutomationClientErrorCode NOT_REACHED.</summary>
        Public Function CallWebForm() As Boolean
            AutomationClientErrorCode = NOT_REACHED
            Return False
        End Function
    End Class

    ''' <summary>Asks the server for a licence's status; Status stays empty.</summary>
    Public Class GetLicenseStatus
        Inherits WebFormBase

        Public Sub New(ByVal webFormUrl As String)
            MyBase.New(webFormUrl)
        End Sub

        Public ReadOnly Property Status As String = ""
    End Class

    ''' <summary>Asks the server for activation codes; none come back.</summary>
    Public Class GetTcData
        Inherits WebFormBase

        Public Sub New(ByVal webFormUrl As String)
            MyBase.New(webFormUrl)
        End Sub

        Public Property UserCode1 As Integer
        Public Property UserCode2 As Integer
        Public ReadOnly Property ActivationCode1 As Integer
        Public ReadOnly Property ActivationCode2 As Integer
        Public ReadOnly Property LicenseUpdate As String = ""
    End Class

    ''' <summary>Asks the server for a licence's registration data; UserDefinedString5 (the licensed modules) stays empty.</summary>
    Public Class GetRegData
        Inherits WebFormBase

        Public Sub New(ByVal webFormUrl As String)
            MyBase.New(webFormUrl)
        End Sub

        Public ReadOnly Property UserDefinedString5 As String = ""
    End Class

    ''' <summary>Posts the licensee's registration data; nothing is sent.</summary>
    Public Class PostRegData
        Inherits WebFormBase

        Public Sub New(ByVal webFormUrl As String)
            MyBase.New(webFormUrl)
        End Sub

        Public Property LastName As String = ""
        Public Property Phone As String = ""
        Public Property Email As String = ""
    End Class

End Namespace
