' Groups cost, hour and percentage figures as String properties only, so any arithmetic needs
' parsing by the caller, and no number format or culture is enforced here.
Namespace CombinacionCorrespondencia
Public Class CombinacionCorrespondenciaCostesProduccion
    Public Property Descripcion() As String
    Public Property CosteHPProduccion() As String
    Public Property CostesIndirectos() As String
    Public Property CostesVariables() As String
    Public Property CostesHP() As String
    Public Property HorasTotProdEstudio() As String
    Public Property HorasProdProy() As String
    ''' <summary>
    ''' The rcfPrc, rcfBruto and rcfBrutoAc groups each hold one property per stage, in the same
    ''' order: EstPrevio, ProyBasico, ProEjecucion, DirObras, Liquidacion.
    ''' </summary>
    Public Property rcfPrcEstPrevio() As String
    Public Property rcfPrcProyBasico() As String
    Public Property rcfPrcProEjecucion() As String
    Public Property rcfPrcDirObras() As String
    Public Property rcfPrcLiquidacion() As String
    Public Property rcfBrutoEstPrevio() As String
    Public Property rcfBrutoProyBasico() As String
    Public Property rcfBrutoProEjecucion() As String
    Public Property rcfBrutoDirObras() As String
    Public Property rcfBrutoLiquidacion() As String
    Public Property rcfBrutoAcEstPrevio() As String
    Public Property rcfBrutoAcProyBasico() As String
    Public Property rcfBrutoAcProEjecucion() As String
    Public Property rcfBrutoAcDirObras() As String
    Public Property rcfBrutoAcLiquidacion() As String
    ''' <summary>
    ''' Nothing here links CosteProdEncargo, BeneficioEncargo and PrecioTotalEncargo; any total is
    ''' computed and assigned elsewhere.
    ''' </summary>
    Public Property CosteProdEncargo() As String
    Public Property BeneficioEncargo() As String
    Public Property PrecioTotalEncargo() As String
End Class
End Namespace
