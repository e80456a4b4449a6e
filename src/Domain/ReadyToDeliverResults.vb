' Carries the result deliveries that are saved together in one transaction.
Namespace Cylaza.Mediware.CAS.Domain
    Public Class ReadyToDeliverResults
        Public Property ListItems As New List(Of ResultDelivery)
    End Class
End Namespace
