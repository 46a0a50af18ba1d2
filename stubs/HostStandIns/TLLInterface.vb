' Stands in for the licensing library's TLLInterface (TreeksLicensingLibrary2.EasyIntegration) and
' its vendor's licence server, which can't be had here. It always refuses: no activation answers
' "OK" and the licence state is always "not licensed". The hardware id is computed from this machine.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace TreeksLicensingLibrary2.EasyIntegration
    Public Class TLLInterface
        Public Sub New(initChunk As Byte(), key As String, flag As Boolean)
        End Sub

        Public ReadOnly Property RegistrationFormTranslations As New List(Of String)

        ''' <summary>The licence state: this stand-in never holds a licence.</summary>
        Public Function IsLicensed() As Boolean
            Return False
        End Function

        ''' <summary>A hash of the machine id (or the host name where there is none) and the host name.</summary>
        Public Function GetActualHardwareID() As String
            Dim idFile = {"/etc/machine-id", "/var/lib/dbus/machine-id"}.FirstOrDefault(Function(f) File.Exists(f))
            Dim seed = If(idFile Is Nothing, "", File.ReadAllText(idFile).Trim()) & "|" & Environment.MachineName
            Dim hex = String.Concat(SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(seed)).Take(10).Select(Function(b) b.ToString("X2")))
            Return String.Join("-", Enumerable.Range(0, 5).Select(Function(i) hex.Substring(i * 4, 4)))
        End Function

        Public Function ActivateTrial(arg As String) As String
            Return "Trial refused: the trial period for this hardware ID is not available."
        End Function

        Public Function ActivateHWID() As String
            Return "No licence is registered for this hardware ID."
        End Function

        Public Function ActivateSerial(serial As String, a As String, b As String, c As String) As String
            If String.IsNullOrWhiteSpace(serial) Then Return "Enter serial number please."
            Return "error|Serial number refused by the licence server."
        End Function
    End Class
End Namespace
