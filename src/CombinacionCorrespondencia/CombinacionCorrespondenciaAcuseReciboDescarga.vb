' Repeats the fields of CombinacionCorrespondenciaAcuseRecibo except IdAcuseRecibo and adds
' NumeroRegistro, HuellaDigital, Sujeto and Organo, all plain String properties with no logic.
Namespace CombinacionCorrespondencia
Public Class CombinacionCorrespondenciaAcuseReciboDescarga
    Public Property Fecha() As String
    Public Property DNI() As String
    Public Property RazonSocial() As String
    Public Property Asunto() As String
    Public Property Telefono() As String
    Public Property Email() As String
    Public Property Hash() As String
    Public Property NumeroRegistro() As String
    Public Property HuellaDigital() As String
    Public Property Sujeto() As String
    Public Property Organo() As String
End Class
End Namespace
