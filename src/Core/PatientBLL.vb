Imports System.Text.RegularExpressions

Namespace Cylaza.Sysatro.CAS.Core
    Public Class PatientBLL

        ''' <summary>The length of a stored patient number, as the patient field allows.</summary>
        Public Const PatientNumberLength As Integer = 10

        ''' <summary>
        ''' The typed patient number in its stored form: digits are left-padded with zeros to
        ''' PatientNumberLength. Other input, and input longer than that, comes back as given.
        ''' </summary>
        Public Function PatientNumberConvert(ByVal patientNo As String) As String
            If Regex.IsMatch(patientNo, "^[0-9]{1," & PatientNumberLength & "}$") Then
                Return patientNo.PadLeft(PatientNumberLength, "0"c)
            End If
            Return patientNo
        End Function
    End Class
End Namespace
