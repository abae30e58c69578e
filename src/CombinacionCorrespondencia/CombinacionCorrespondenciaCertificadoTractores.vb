' Plain data holder of eight auto-implemented string properties, with no logic or validation.
Namespace CombinacionCorrespondencia
Public Class CombinacionCorrespondenciaCertificadoTractores
	Property IdAcuseRecibo As String
	''' <summary>
	''' The date is kept as text, so no parsing or format is enforced here.
	''' </summary>
	Property Fecha As String
	Property DNI As String
	Property RazonSocial As String
	Property Asunto As String
	Property Telefono As String
	Property Email As String
	Property Hash As String

End Class
End Namespace
