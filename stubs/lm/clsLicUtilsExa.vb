' Stand-in for the licence manager valrotix.shared.lm, which is not in the repo.
' It always refuses: no key opens a licence, no activation code passes, and the
' activation server stand-in (RequestActivationCode) refuses every request.
Imports System.Security.Cryptography
Imports System.Text

Public Class ProductLicense
    Public ReadOnly Property IsActivated() As Boolean
        Get
            Return False
        End Get
    End Property
End Class

Public Class clsLicUtilsExa

    Public ReadOnly Property IsActivated() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>An id computed from this machine: the same on every call on one machine.</summary>
    Public Function GetUniqueID() As String
        Dim src As String = Environment.MachineName & "|" & Environment.ProcessorCount & "|" & Environment.OSVersion.VersionString
        Using sha As SHA1 = SHA1.Create()
            Dim h As Byte() = sha.ComputeHash(Encoding.UTF8.GetBytes(src))
            Return BitConverter.ToString(h, 0, 10).Replace("-", "")
        End Using
    End Function

    Public Function OpenLicense(ByVal licData As DataSet, ByVal licKey As String) As Boolean
        Return False
    End Function

    Public Function GetProductLicense(ByVal licData As DataSet) As ProductLicense
        Return Nothing
    End Function

    Public Function CheckActivationCode(ByVal licKey As String, ByVal hwCode As String, ByVal actCode As String) As Boolean
        Return False
    End Function

    Public Function ActivateLicense(ByVal user As String, ByVal company As String, ByVal licKey As String, ByVal hwCode As String, ByVal actCode As String) As Boolean
        Return False
    End Function

    Public Sub Activate(ByVal licData As DataSet, ByVal actCode As String)
    End Sub
End Class

Public Module ActivationServer
    ''' <summary>The activation server stand-in: every request is refused, so no code comes back.</summary>
    Public Function RequestActivationCode(ByVal licKey As String, ByVal hwCode As String) As String
        Return String.Empty
    End Function
End Module
