' Defines three property-only classes that hold a description plus cost, hours and price figures,
' all as strings except one list, so any number formatting or arithmetic happens in the code that
' fills or reads them.
Namespace CombinacionCorrespondencia

    ''' <summary>
    ''' Every property here is an auto-implemented String that stays Nothing until assigned; nothing
    ''' is validated or computed from the other values.
    ''' </summary>
    Public Class CombinacionCorrespondenciaCostesProduccionSimplificado
        Public Property Descripcion As String
        Public Property CosteHPProduccion As String
        Public Property CostesIndirectos As String
        Public Property CostesVariables As String
        Public Property CostesHP As String
        Public Property HorasTotales As String
        Public Property CosteTotal As String
        Public Property PrecioEncargo As String
        Public Property Proyecyo As String
        Public Property Direccion As String
        Public Property BaseLicArqSuperior As String
        Public Property BeneficioIndustrial As String
        Public Property GastosGenerales As String
        Public Property TotalEncargo As String
    End Class

    Public Class CombinacionCorrespondenciaURBAND
        Public Property Descripcion As String
        Public Property CosteHPProduccion As String
        Public Property CostesIndirectos As String
        Public Property CostesVariables As String
        Public Property CostesHP As String
        Public Property HorasTotProdEstudio As String
        Public Property CosteProdEncargo As String
        Public Property BeneficioEncargo As String
        Public Property PrecioTotalEncargo As String
        ''' <summary>
        ''' This list starts as Nothing, so it must be assigned a new list before items are added.
        ''' </summary>
        Public Property listaTrabajadores As List(Of CosteTrabajadores)
        Public Property HorasProyecto As String
        Public Property TRTDIAS As String
        Public Property TRTMeses As String
        Public Property TotalTrabajadores As String
        ''' <summary>
        ''' A single String value, separate from the list above despite sharing the name of its
        ''' element type.
        ''' </summary>
        Public Property CosteTrabajadores As String
        Public Property TiempoTotProdEstudio As String
    End Class
    ''' <summary>
    ''' Shares its first five properties with the two classes above but has no list property.
    ''' </summary>
    Public Class CombinacionCorrespondenciaURBANDSimp
        Public Property Descripcion As String
        Public Property CosteHPProduccion As String
        Public Property CostesIndirectos As String
        Public Property CostesVariables As String
        Public Property CostesHP As String
        Public Property HorasProyecto As String
        Public Property CosteBruto As String
        Public Property GastosGenerales As String
        Public Property BeneficioIndustrial As String
        Public Property PrecioTotalEncargo As String
    End Class

End Namespace
