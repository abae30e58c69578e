' Stores registry, contact and Organo fields plus idPrimerEmail, FechaEnvioPrimerEmail and
' idEmailNoDescarga as String properties with no logic.
Namespace CombinacionCorrespondencia
Public Class CombinacionCorrespondenciaJustificanteNoDescarga
    Public Property NumeroRegistro() As String
    Public Property Fecha() As String
    Public Property DNI() As String
    Public Property RazonSocial() As String
    Public Property Asunto() As String
    Public Property Telefono() As String
    Public Property Email() As String
    Public Property Organo() As String
    Public Property idPrimerEmail() As String
    ''' <summary>
    ''' Kept as text, so its date format is whatever the caller assigns.
    ''' </summary>
    Public Property FechaEnvioPrimerEmail() As String
    Public Property idEmailNoDescarga() As String
End Class
End Namespace
