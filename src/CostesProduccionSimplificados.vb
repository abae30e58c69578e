''' <summary>
''' Carries a CostesProduccionSimplificados record made only of auto-implemented properties. Double
''' values start at 0, while String values and listaCargaTrabajo start as Nothing. No property
''' validates, rounds or derives anything. Grouped fields such as the Coste/Periodo/Anual triples,
''' the Indice/Porcentaje pairs and the totals are independent storage, so any relation between them
''' holds only if the code that sets them keeps it.
''' </summary>
Public Class CostesProduccionSimplificados
    ''' <summary>
    ''' The Coste, Periodo and Anual properties of a group are separate values; setting
    ''' CPSSueldoPersonalAnual leaves the other two at whatever they held, 0 by default.
    ''' </summary>
    Public Property CPSSueldoPersonalCoste() As Double
    Public Property CPSSueldoPersonalPeriodo() As Double
    Public Property CPSSueldoPersonalAnual() As Double
    Public Property CPSSeguridadSocialCoste() As Double
    Public Property CPSSeguridadSocialPeriodo() As Double
    Public Property CPSSeguridadSocialAnual() As Double
    Public Property CPSSeguroRCCoste() As Double
    Public Property CPSSeguroRCPeriodo() As Double
    Public Property CPSSeguroRCAnual() As Double
    Public Property CPSHorasTrabajoAnuales() As Double
    Public Property CPSHorasEquivalentesAnuales() As Double
    Public Property CPSCosteEquivalente() As Double
    Public Property CPSCosteHP() As Double
    Public Property CostesIndirectos() As Double
    Public Property TasaCostesIndirectos() As Double
    ''' <summary>
    ''' Starts as Nothing, not as an empty list, so a caller must assign it before calling Add or
    ''' using For Each, or a NullReferenceException follows.
    ''' </summary>
    Public Property listaCargaTrabajo() As List(Of CosteCargaTrabajo)
    Public Property CTOtrasTipologiasValor() As Double
    Public Property CTOtrasTipologiasSuperficie() As Double
    Public Property CTOtrasTipologiasPresEst() As Double
    Public Property CTOtrasTipologiasCIIndice() As Double
    Public Property CTOtrasTipologiasHPUsos() As Double
    ''' <summary>
    ''' CTTotalHP is stored, not summed from the CTOtrasTipologias values or from the list, so a
    ''' caller that changes those must set it again.
    ''' </summary>
    Public Property CTTotalHP() As Double
    ''' <summary>
    ''' Each factor is kept as an Indice and Porcentaje pair with no link between them; setting
    ''' CTFCFormalIndice to 1.2 leaves CTFCFormalPorcentaje at its previous value.
    ''' </summary>
    Public Property CTFCFormalIndice() As Double
    Public Property CTFCFormalPorcentaje() As Double
    Public Property CTFCFuncionalIndice() As Double
    Public Property CTFCFuncionalPorcentaje() As Double
    Public Property CTFCEstructuralIndice() As Double
    Public Property CTFCEstructuralPorcentaje() As Double
    Public Property CTFCConstructivaIndice() As Double
    Public Property CTFCConstructivaPorcentaje() As Double
    Public Property CTFCInstalacionesIndice() As Double
    Public Property CTFCInstalacionesPorcentaje() As Double
    Public Property CTFCPorcentajeCorrecciones() As Double
    Public Property CTFCVHRHP() As Double
    Public Property CTTotalHH() As Double
    Public Property CTFRTamanoIndice() As Double
    Public Property CTFRTamanoPorcentaje() As Double
    Public Property CTFRPosicionamientoIndice() As Double
    Public Property CTFRPosicionamientoPorcentaje() As Double
    Public Property CTFRDistanciaIndice() As Double
    Public Property CTFRDistanciaPorcentaje() As Double
    Public Property CTFRProductividadIndice() As Double
    Public Property CTFRProductividadPorcentaje() As Double
    Public Property CTFRPlazosIndice() As Double
    Public Property CTFRPlazosPorcentaje() As Double
    Public Property CTFRLocalizacionIndice() As Double
    Public Property CTFRLocalizacionPorcentaje() As Double
    ''' <summary>
    ''' Like their CTFC counterparts, these are plain stored results that are not refreshed when any
    ''' CTFR index or percentage changes.
    ''' </summary>
    Public Property CTFRPorcentajeCorrecciones() As Double
    Public Property CTFRVHRHP() As Double
    Public Property CTTotalValorHomogeneizado() As Double
    Public Property CostesVariables() As Double
    Public Property TasaCostesVariables() As Double
    Public Property CHHArquitectoProduccion() As Double
    Public Property CHHArquitectoCostesIndirectos() As Double
    Public Property CHHArquitectoCostesVariables() As Double
    Public Property CHHArquitectoCostesHP() As Double
    Public Property CEHorasTotales() As Double
    Public Property CECosteTotal() As Double
    Public Property CEPrecioEncargo() As Double
    Public Property CEProyecto() As Double
    Public Property CEDireccion() As Double
    Public Property CEBaseLic() As Double
    Public Property CEBeneficioIndustrial() As Double
    Public Property CEGastosGenerales() As Double
    Public Property CETotalEncargo() As Double
    ''' <summary>
    ''' The cfg settings are Double except cfgCostesFinanciero, which is a String, so arithmetic on
    ''' it needs a conversion and a rule for Nothing.
    ''' </summary>
    Public Property cfgGastosGenerales() As Double
    Public Property DescripcionSimulacion() As String
    ''' <summary>
    ''' Kept apart from listaCargaTrabajo, and nothing here keeps the two in step, so either may be
    ''' set while the other is still Nothing.
    ''' </summary>
    Public Property jsonCargaTrabajo() As String
    Public Property cfgCComunes() As Double
    Public Property cfgSeguroRC() As Double
    Public Property cfgHorasEquivalentesAnuales() As Double
    Public Property cfgCostesIndirectos() As Double
    Public Property cfgCostesVariables() As Double
    Public Property cfgCostesFinanciero() As String
    Public Property cfgBeneficio() As Double
    Public Property cfgProyecto() As Double
    Public Property cfgDireccionObra() As Double
    Public Property cfgOtrasIntervenciones() As Double
    ''' <summary>
    ''' These are free Strings with no check against allowed values, so any text or Nothing passes
    ''' through unchanged.
    ''' </summary>
    Public Property selectFCFormal() As String
    Public Property selectFCFuncional() As String
    Public Property selectFCEstrutural() As String
    Public Property selectFCConstructiva() As String
    Public Property selectFCInstalaciones() As String
    Public Property selectFRPosicionamiento() As String
    Public Property selectFRDistancia() As String
    Public Property selectFRProductividad() As String
    Public Property selectFRPlazos() As String
    Public Property selectFROtros() As String

    ''' <summary>
    ''' Each Comentario property is an independent String that stays Nothing until assigned.
    ''' </summary>
    Public Property Comentario1_1 As String
    Public Property Comentario1_2 As String
    Public Property Comentario1_3 As String
    Public Property Comentario1_4 As String
    Public Property Comentario1_5 As String
    Public Property Comentario1_6 As String
    Public Property Comentario1_7 As String
    Public Property Comentario2_1 As String
    Public Property Comentario2_2 As String
    Public Property Comentario5_1 As String
    Public Property Comentario5_2 As String
    Public Property Comentario6_1 As String
    Public Property Comentario6_2 As String
    Public Property Comentario6_3 As String
    Public Property Comentario6_4 As String
    Public Property Comentario6_5 As String
    Public Property Comentario6_6 As String
End Class
