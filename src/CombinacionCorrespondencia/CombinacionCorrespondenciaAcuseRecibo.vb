' Holds one record as eight auto-implemented String properties with no logic; each stays Nothing
' until a caller assigns it.
Namespace CombinacionCorrespondencia
Public Class CombinacionCorrespondenciaAcuseRecibo
    Public Property IdAcuseRecibo() As String
    Public Property Fecha() As String
    Public Property DNI() As String
    Public Property RazonSocial() As String
    Public Property Asunto() As String
    Public Property Telefono() As String
    Public Property Email() As String
    Public Property Hash() As String
End Class
End Namespace
