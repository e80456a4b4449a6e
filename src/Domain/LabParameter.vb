' Holds one lab parameter row's group-wise view and service-number search flags.
Namespace Cylaza.Mediware.CAS.Domain
    Public Class LabParameter
        Public Property GroupwiseView As String
        Public Property EnableSrvceNosearch As String
    End Class
End Namespace
