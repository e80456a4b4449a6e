' Identifies one test result, or in group-wise view one procedure group on a bill, together with
' the delivery details written onto it.
Namespace Cylaza.Mediware.CAS.Domain
    Public Class ResultDelivery
        Public Property BMCSlno As String
        Public Property BMCcnt As String
        Public Property PGcode As String
        Public Property PDcode As String
        Public Property PDcodeSub As String
        Public Property DeliveredBy As String
        Public Property DeliveredTo As String
        Public Property DeliveredTime As Date
        Public Property TSCtransmode As String
        Public Property TSCtype As String
    End Class
End Namespace
