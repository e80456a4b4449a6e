Imports System.Configuration

Namespace Cylaza.Mediware.CAS.Core
    Public Class PatientBLL
        ' A number typed as digits alone gets the hospital's prefix and zero padding (settings PatientNoPrefix, PatientNoDigits).
        Public Function PatientNumberConvert(ByVal patientNo As String) As String
            Dim text As String = If(patientNo, "").Trim.ToUpperInvariant
            If text = "" OrElse Not text.All(Function(c) Char.IsDigit(c)) Then Return text
            Return ConfigurationManager.AppSettings("PatientNoPrefix") & text.PadLeft(CInt(ConfigurationManager.AppSettings("PatientNoDigits")), "0"c)
        End Function
    End Class
End Namespace
