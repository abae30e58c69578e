''' <summary>
''' Holds every input and result of a production cost and fee calculation as a flat set of public
''' auto-properties with no logic of their own. The properties cover staff and workload lists,
''' indirect and variable costs, per-phase tables, twenty-two building-type blocks,
''' corrective-factor indices, hourly price parts, per-phase fees, per-type formula parameters,
''' selector strings and free-text comments. Nothing in the class computes, validates or links one
''' property to another, so every total, rate and accumulated value holds whatever a caller last
''' assigned. Numeric properties start at 0, and the strings and both lists start as Nothing.
''' Assignment order is free, and keeping inputs and stored results consistent is left to the code
''' that fills and reads the object.
''' </summary>
Public Class CostesProduccionClass

    ''' <summary>
    ''' The constructor is empty, so neither list is created here: on a new instance
    ''' listaTrabajadores and listaCargaTrabajo are Nothing, and calling Add on them before
    ''' assigning a List throws a NullReferenceException. Every Double reads 0 and every String
    ''' reads Nothing until set.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The getter hands out the list reference itself, so a caller holding it shares the same
    ''' collection with this object, and assigning a new list replaces the whole collection rather
    ''' than merging into it.
    ''' </summary>
    Public Property listaTrabajadores As List(Of CosteTrabajadores)
    ''' <summary>
    ''' Follows the same rules as the worker list: Nothing until assigned, then shared by reference.
    ''' </summary>
    Public Property listaCargaTrabajo As List(Of CosteCargaTrabajo)

    ' Costes Personal Equipo
    Public Property cpeCosteTrabajadoresEstudio As Double
    ''' <summary>
    ''' Production time and the per-hour figure beside it are stored apart from the staff cost
    ''' above, and none of the three is derived from listaTrabajadores inside this class, so after
    ''' the list changes a caller has to recompute and reassign them.
    ''' </summary>
    Public Property cpeTiempoTotalProduccionEstudio As Double
    Public Property cpeCostaHoraProduccionEstudio As Double

    ' Costes Indirectos
    Public Property ciAlquilerCoste As Double
    ''' <summary>
    ''' Each indirect item is a triple: an amount, a period as free text and an annual Double. No
    ''' conversion runs between them here, so setting ciAlquilerCoste to 500 with some period string
    ''' leaves ciAlquilerPeriodoAnual at 0 until calling code stores the annual figure, and a later
    ''' change of period does not touch it either.
    ''' </summary>
    Public Property ciAlquilerPeriodo As String
    Public Property ciAlquilerPeriodoAnual As Double
    Public Property ciSuministroCoste As Double
    Public Property ciSuministroPeriodo As String
    Public Property ciSuministroAnual As Double
    Public Property ciOtrosCostesCoste As Double
    Public Property ciOtrosCostesPeriodo As String
    Public Property ciOtrosCostesAnual As Double
    Public Property ciCostesFinancierosCoste As Double
    Public Property ciCostesFinancierosPeriodo As String
    Public Property ciCostesFinancierosAnual As Double
    Public Property ciLicenciasCoste As Double
    Public Property ciLicenciasPeriodo As String
    Public Property ciLicenciasAnual As Double
    ''' <summary>
    ''' The total and rate are plain stored values; the five annual fields are never summed here, so
    ''' the total can disagree with them if one item is updated without recomputing.
    ''' </summary>
    Public Property ciTotalCosteIndirecto As Double
    Public Property ciTotalTasaCostesIndirectos As Double

    ' Costes Variables
    Public Property cvProveedoresCoste As Double
    ''' <summary>
    ''' Each variable cost pairs an amount with a reduction value; nothing here applies the
    ''' reduction, so the amount stays exactly as entered.
    ''' </summary>
    Public Property cvProveedoresReduccion As Double
    Public Property cvParteVariableSRCCoste As Double
    Public Property cvParteVariableReduccion As Double
    Public Property cvGastosVisadoCoste As Double
    Public Property cvGastosVisadoReduccion As Double
    Public Property cvReprografiaCoste As Double
    Public Property cvReprografiaReduccion As Double
    Public Property cvDietasCoste As Double
    ''' <summary>
    ''' ValorTotHomoHP sits among the diet fields but is independent of them; its position has no
    ''' effect on how it is read or written.
    ''' </summary>
    Public Property ValorTotHomoHP As Double
    Public Property cvDietasReduccion As Double
    ''' <summary>
    ''' The variable-cost total and rate are stored results, not computed from the amount and
    ''' reduction pairs above.
    ''' </summary>
    Public Property cvTotalCosteVariable As Double
    Public Property cvTasaCosteVariable As Double

    ' Tabla Fases Equivalencia Informes-Proyecto
    Public Property FeIPFEstadoPrevio As Double
    Public Property FeIPFPBasico As Double
    Public Property FeIPFPEjecucion As Double
    Public Property FeIPFDireccion As Double
    Public Property FeIPFLiquidacion As Double
    ''' <summary>
    ''' FeIPFTotal is not kept equal to the sum of the five phase values by this class.
    ''' </summary>
    Public Property FeIPFTotal As Double

    ' Tabla Facturación para Honorarios
    Public Property FeHrfEstadoPrevio As Double
    Public Property FeHrfPBasico As Double
    Public Property FeHrfPEjecucion As Double
    Public Property FeHrfDireccion As Double
    Public Property FeHrfLiquidacion As Double
    ''' <summary>
    ''' FeHrfSuma is also just stored: with phases of 10, 20, 30, 30 and 10, a caller would have to
    ''' assign 100 here itself.
    ''' </summary>
    Public Property FeHrfSuma As Double

    '   UNIFAMILIAR
    Public Property CTUnifamiliarValor As Double
    ''' <summary>
    ''' Every building type from Unifamiliar to OtrasTipologias has the same five properties with
    ''' the same suffixes (Valor, Superficie, PresEst, CIIndice, HPUsos), twenty-two blocks in all;
    ''' a new type needs all five to stay parallel with the rest.
    ''' </summary>
    Public Property CTUnifamiliarSuperficie As Double
    Public Property CTUnifamiliarPresEst As Double
    Public Property CTUnifamiliarCIIndice As Double
    ''' <summary>
    ''' HPUsos is kept per building type while CTTotalHP, after the last block, holds a single
    ''' overall value; the class does not add the twenty-two HPUsos values into it.
    ''' </summary>
    Public Property CTUnifamiliarHPUsos As Double
    '   PLURIFAMILIAR
    Public Property CTPlurifamiliarValor As Double
    Public Property CTPlurifamiliarSuperficie As Double
    Public Property CTPlurifamiliarPresEst As Double
    Public Property CTPlurifamiliarCIIndice As Double
    Public Property CTPlurifamiliarHPUsos As Double
    '   REHABILITACIÓN unifamiliar
    Public Property CTRehabUnifamiliarValor As Double
    Public Property CTRehabUnifamiliarSuperficie As Double
    Public Property CTRehabUnifamiliarPresEst As Double
    Public Property CTRehabUnifamiliarCIIndice As Double
    Public Property CTRehabUnifamiliarHPUsos As Double
    '   REHABILITACIÓN plurifamiliar
    Public Property CTRehabPlurifamiliarValor As Double
    Public Property CTRehabPlurifamiliarSuperficie As Double
    Public Property CTRehabPlurifamiliarPresEst As Double
    Public Property CTRehabPlurifamiliarCIIndice As Double
    Public Property CTRehabPlurifamiliarHPUsos As Double
    '   REFORMA INTERIOR Unifamiliar
    Public Property CTRefIntUnifamiliarValor As Double
    Public Property CTRefIntUnifamiliarSuperficie As Double
    Public Property CTRefIntUnifamiliarPresEst As Double
    Public Property CTRefIntUnifamiliarCIIndice As Double
    Public Property CTRefIntUnifamiliarHPUsos As Double
    '   REFORMA INTERIOR PLURIFAMILIAR
    Public Property CTRefIntPlurifamiliarValor As Double
    Public Property CTRefIntPlurifamiliarSuperficie As Double
    Public Property CTRefIntPlurifamiliarPresEst As Double
    Public Property CTRefIntPlurifamiliarCIIndice As Double
    Public Property CTRefIntPlurifamiliarHPUsos As Double
    '   ADECUACION LOCAL COMERCIAL
    Public Property CTAdeLocComercialValor As Double
    Public Property CTAdeLocComercialSuperficie As Double
    Public Property CTAdeLocComercialPresEst As Double
    Public Property CTAdeLocComercialCIIndice As Double
    Public Property CTAdeLocComercialHPUsos As Double
    '   EDIFICIO COMERCIAL
    Public Property CTEdificioComercialValor As Double
    Public Property CTEdificioComercialSuperficie As Double
    Public Property CTEdificioComercialPresEst As Double
    Public Property CTEdificioComercialCIIndice As Double
    Public Property CTEdificioComercialHPUsos As Double
    '   APARCAMIENTOS
    Public Property CTAparcamientoValor As Double
    Public Property CTAparcamientoSuperficie As Double
    Public Property CTAparcamientoPresEst As Double
    Public Property CTAparcamientoCIIndice As Double
    Public Property CTAparcamientoHPUsos As Double
    '   RESIDENCIA PÚBLICO
    Public Property CTResPublicoValor As Double
    Public Property CTResPublicoSuperficie As Double
    Public Property CTResPublicoPresEst As Double
    Public Property CTResPublicoCIIndice As Double
    Public Property CTResPublicoHPUsos As Double
    '   ADMINISTRATIVO
    Public Property CTAdministrativoValor As Double
    Public Property CTAdministrativoSuperficie As Double
    Public Property CTAdministrativoPresEst As Double
    Public Property CTAdministrativoCIIndice As Double
    Public Property CTAdministrativoHPUsos As Double
    '   PISCINA DESCUBIERTA
    Public Property CTPiscinaDescValor As Double
    Public Property CTPiscinaDescSuperficie As Double
    Public Property CTPiscinaDescPresEst As Double
    Public Property CTPiscinaDescCIIndice As Double
    Public Property CTPiscinaDescHPUsos As Double
    '   DEPORTIVO
    Public Property CTDeportivoValor As Double
    Public Property CTDeportivoSuperficie As Double
    Public Property CTDeportivoPresEst As Double
    Public Property CTDeportivoCIIndice As Double
    Public Property CTDeportivoHPUsos As Double
    '   GUARDERIAS
    Public Property CTGuarderiasValor As Double
    Public Property CTGuarderiasSuperficie As Double
    Public Property CTGuarderiasPresEst As Double
    Public Property CTGuarderiasCIIndice As Double
    Public Property CTGuarderiasHPUsos As Double
    '   COLEGIO
    Public Property CTColegiosValor As Double
    Public Property CTColegiosSuperficie As Double
    Public Property CTColegiosPresEst As Double
    Public Property CTColegiosCIIndice As Double
    Public Property CTColegiosHPUsos As Double
    '   CENTRO SALUD
    Public Property CTCentroSaludValor As Double
    Public Property CTCentroSaludSuperficie As Double
    Public Property CTCentroSaludPresEst As Double
    Public Property CTCentroSaludCIIndice As Double
    Public Property CTCentroSaludHPUsos As Double
    '   HOSPITALARIO
    Public Property CTHospitalarioValor As Double
    Public Property CTHospitalarioSuperficie As Double
    Public Property CTHospitalarioPresEst As Double
    Public Property CTHospitalarioCIIndice As Double
    Public Property CTHospitalarioHPUsos As Double
    '   URBANIZACIÓN CALLES 
    Public Property CTUrbCallePlazaValor As Double
    Public Property CTUrbCallePlazaSuperficie As Double
    Public Property CTUrbCallePlazaPresEst As Double
    Public Property CTUrbCallePlazaCIIndice As Double
    Public Property CTUrbCallePlazaHPUsos As Double
    '   URBANIZACION COMPLETA
    Public Property CTUrbCompletaValor As Double
    Public Property CTUrbCompletaSuperficie As Double
    Public Property CTUrbCompletaPresEst As Double
    Public Property CTUrbCompletaCIIndice As Double
    Public Property CTUrbCompletaHPUsos As Double
    '   ESPACIOS PUBLICOS
    Public Property CTEspPublicosValor As Double
    Public Property CTEspPublicosSuperficie As Double
    Public Property CTEspPublicosPresEst As Double
    Public Property CTEspPublicosCIIndice As Double
    Public Property CTEspPublicosHPUsos As Double
    '   REHABILITACIÓN ENERGÉTICA
    Public Property CTRehabEnergeticaValor As Double
    Public Property CTRehabEnergeticaSuperficie As Double
    Public Property CTRehabEnergeticaPresEst As Double
    Public Property CTRehabEnergeticaCIIndice As Double
    Public Property CTRehabEnergeticaHPUsos As Double
    '   OTRAS TIPOLOGIAS
    Public Property CTOtrasTipologiasValor As Double
    Public Property CTOtrasTipologiasSuperficie As Double
    Public Property CTOtrasTipologiasPresEst As Double
    Public Property CTOtrasTipologiasCIIndice As Double
    ''' <summary>
    ''' OtrasTipologias is the only building type here with no matching FormulaA, FormulaB,
    ''' FormulaC, Limite and ValorMaximo block further down.
    ''' </summary>
    Public Property CTOtrasTipologiasHPUsos As Double
    '   TOTALES/Calculados Honorarios Profesionales
    Public Property CTTotalHP As Double


    ' Calculos Honorarios
    Public Property CTFCFormalIndice As Double
    ''' <summary>
    ''' Together with the index just above, this opens the first corrective set: five index and
    ''' percentage pairs (Formal, Funcional, Estructural, Constructiva, Instalaciones), closed by a
    ''' combined correction percentage and CTFCVHRHP, none of which is computed from the pairs
    ''' within the class.
    ''' </summary>
    Public Property CTFCFormalPorcentaje As Double
    Public Property CTFCFuncionalIndice As Double
    Public Property CTFCFuncionalPorcentaje As Double
    Public Property CTFCEstructuralIndice As Double
    Public Property CTFCEstructuralPorcentaje As Double
    Public Property CTFCConstructivaIndice As Double
    Public Property CTFCConstructivaPorcentaje As Double
    Public Property CTFCInstalacionesIndice As Double
    Public Property CTFCInstalacionesPorcentaje As Double
    Public Property CTFCPorcentajeCorrecciones As Double
    Public Property CTFCVHRHP As Double
    ''' <summary>
    ''' CTTotalHH lies between the two factor sets but is an independent stored value like every
    ''' other property.
    ''' </summary>
    Public Property CTTotalHH As Double
    ''' <summary>
    ''' The second factor set has six index and percentage pairs, from Tamano to Localizacion, again
    ''' closed by a combined percentage and a CTFRVHRHP value.
    ''' </summary>
    Public Property CTFRTamanoIndice As Double
    Public Property CTFRTamanoPorcentaje As Double
    Public Property CTFRPosicionamientoIndice As Double
    Public Property CTFRPosicionamientoPorcentaje As Double
    Public Property CTFRDistanciaIndice As Double
    Public Property CTFRDistanciaPorcentaje As Double
    Public Property CTFRProductividadIndice As Double
    Public Property CTFRProductividadPorcentaje As Double
    Public Property CTFRPlazosIndice As Double
    Public Property CTFRPlazosPorcentaje As Double
    Public Property CTFRLocalizacionIndice As Double
    Public Property CTFRLocalizacionPorcentaje As Double
    Public Property CTFRPorcentajeCorrecciones As Double
    Public Property CTFRVHRHP As Double
    ''' <summary>
    ''' On a fresh instance this reads 0, which cannot be told apart from a computed zero, so a
    ''' caller cannot use the value alone to tell whether the calculation has run.
    ''' </summary>
    Public Property CTTotalValorHomogeneizado As Double

    ' Calculo Precio Hora
    Public Property CHHTrabajadorProduccion As Double
    ''' <summary>
    ''' The hourly price is split into production, indirect, variable and HP parts plus a gross
    ''' figure; no relation between them is kept here, so after any part changes the gross figure
    ''' stays stale until reassigned.
    ''' </summary>
    Public Property CHHTrabajadorCostesIndirectos As Double
    Public Property CHHTrabajadorCostesVariables As Double
    Public Property CHHTrabajadorCostesHP As Double
    Public Property CHHTrabajadorCosteBruto As Double

    ' Honorarios del Encargo
    Public Property CEHCostesEstPrevio As Double
    ''' <summary>
    ''' The fee section repeats the five phases three times, as cost, gross cost and accumulated
    ''' gross, each set stored independently; nothing here derives one set from another.
    ''' </summary>
    Public Property CEHCostesPBasico As Double
    Public Property CEHCostesPEjecucion As Double
    Public Property CEHCostesDireccion As Double
    Public Property CEHCostesLiquidacion As Double
    Public Property CEHCosteBrutoEstPrevio As Double
    Public Property CEHCosteBrutoPBasico As Double
    Public Property CEHCosteBrutoPEjecucion As Double
    Public Property CEHCosteBrutoDireccion As Double
    Public Property CEHCosteBrutoLiquidacion As Double
    ''' <summary>
    ''' If a caller stores running totals here, gross costs of 100, 200, 300, 200 and 100 would give
    ''' 100, 300, 600, 800 and 900; the class neither computes nor checks these figures.
    ''' </summary>
    Public Property CEHBrutoAcumuladoEstPrevio As Double
    Public Property CEHBrutoAcumuladoPBasico As Double
    Public Property CEHBrutoAcumuladoPEjecucion As Double
    Public Property CEHBrutoAcumuladoDireccion As Double
    Public Property CEHBrutoAcumuladoLiquidacion As Double
    Public Property CEHTotalCosteBruto As Double
    ''' <summary>
    ''' Total gross cost, benefit and net cost are three separate fields with no arithmetic linking
    ''' them in this class.
    ''' </summary>
    Public Property CEHBeneficioEncargo As Double
    Public Property CEHCosteNetoEncargo As Double

    ' Para Configuración Sim
    Public Property DescripcionSimulacion As String

    ' Fases No Productivas ( Garantía, Refuerzo, Actualización Documental) 
    Public Property tiempoNoProductivo As Double

    'Tiempo no dedicado ( Planificación + Gestión )
    Public Property tiempoNoDedicado As Double

    ' Variables para Formulas UNIFAMILIAR
    Public Property UnifamiliarFormulaA As Double
    ''' <summary>
    ''' Each formula block holds three coefficients, a limit and a maximum value for one building
    ''' type; how they are combined is up to the code that reads them, since this class only stores
    ''' them.
    ''' </summary>
    Public Property UnifamiliarFormulaB As Double
    Public Property UnifamiliarFormulaC As Double
    Public Property UnifamiliarLimite As Double
    Public Property UnifamiliarValorMaximo As Double

    ' Variables para Formulas PLURIFAMILIAR
    Public Property PlurifamiliarFormulaA As Double
    Public Property PlurifamiliarFormulaB As Double
    Public Property PlurifamiliarFormulaC As Double
    Public Property PlurifamiliarLimite As Double
    Public Property PlurifamiliarValorMaximo As Double

    ' Variables para Formulas REHABILITACIÓN unifamiliar
    Public Property RehabUnifamiliarFormulaA As Double
    Public Property RehabUnifamiliarFormulaB As Double
    Public Property RehabUnifamiliarFormulaC As Double
    Public Property RehabUnifamiliarLimite As Double
    Public Property RehabUnifamiliarValorMaximo As Double

    ' Variables para Formulas REHABILITACIÓN plurifamiliar
    Public Property RehabPlurifamiliarFormulaA As Double
    Public Property RehabPlurifamiliarFormulaB As Double
    Public Property RehabPlurifamiliarFormulaC As Double
    Public Property RehabPlurifamiliarLimite As Double
    Public Property RehabPlurifamiliarValorMaximo As Double

    ' Variables para Formulas REFORMA INTERIOR plurifamiliar
    Public Property RefIntPlurifamiliarFormulaA As Double
    ''' <summary>
    ''' The RefIntPlurifamiliar block is listed before RefIntUnifamiliar, the reverse of the
    ''' building-type blocks above; access is by name, so this order changes nothing.
    ''' </summary>
    Public Property RefIntPlurifamiliarFormulaB As Double
    Public Property RefIntPlurifamiliarFormulaC As Double
    Public Property RefIntPlurifamiliarLimite As Double
    Public Property RefIntPlurifamiliarValorMaximo As Double

    ' Variables para Formulas REFORMA INTERIOR unifamiliar
    Public Property RefIntUnifamiliarFormulaA As Double
    Public Property RefIntUnifamiliarFormulaB As Double
    Public Property RefIntUnifamiliarFormulaC As Double
    Public Property RefIntUnifamiliarLimite As Double
    Public Property RefIntUnifamiliarValorMaximo As Double

    ' Variables para Formulas ADECUACION LOCAL COMERCIAL
    Public Property AdeLocComercialFormulaA As Double
    Public Property AdeLocComercialFormulaB As Double
    Public Property AdeLocComercialFormulaC As Double
    Public Property AdeLocComercialLimite As Double
    Public Property AdeLocComercialValorMaximo As Double

    ' Variables para Formulas EDIFICIO COMERCIAL
    Public Property EdificioComercialFormulaA As Double
    Public Property EdificioComercialFormulaB As Double
    Public Property EdificioComercialFormulaC As Double
    Public Property EdificioComercialLimite As Double
    Public Property EdificioComercialValorMaximo As Double

    ' Variables para Formulas APARCAMIENTO
    Public Property AparcamientoFormulaA As Double
    Public Property AparcamientoFormulaB As Double
    Public Property AparcamientoFormulaC As Double
    Public Property AparcamientoLimite As Double
    Public Property AparcamientoValorMaximo As Double

    ' Variables para Formulas RESIDENCIA PÚBLICO
    Public Property ResPublicoFormulaA As Double
    Public Property ResPublicoFormulaB As Double
    Public Property ResPublicoFormulaC As Double
    Public Property ResPublicoLimite As Double
    Public Property ResPublicoValorMaximo As Double

    ' Variables para Formulas ADMINISTRATIVO
    Public Property AdministrativoFormulaA As Double
    Public Property AdministrativoFormulaB As Double
    Public Property AdministrativoFormulaC As Double
    Public Property AdministrativoLimite As Double
    Public Property AdministrativoValorMaximo As Double

    ' Variables para Formulas PISCINA DESCUBIERTA
    Public Property PiscinaDescFormulaA As Double
    Public Property PiscinaDescFormulaB As Double
    Public Property PiscinaDescFormulaC As Double
    Public Property PiscinaDescLimite As Double
    Public Property PiscinaDescValorMaximo As Double

    ' Variables para Formulas DEPORTIVO
    Public Property DeportivoFormulaA As Double
    Public Property DeportivoFormulaB As Double
    Public Property DeportivoFormulaC As Double
    Public Property DeportivoLimite As Double
    Public Property DeportivoValorMaximo As Double

    ' Variables para Formulas GUARDERIAS
    Public Property GuarderiasFormulaA As Double
    Public Property GuarderiasFormulaB As Double
    Public Property GuarderiasFormulaC As Double
    Public Property GuarderiasLimite As Double
    Public Property GuarderiasValorMaximo As Double

    ' Variables para Formulas COLEGIOS
    Public Property ColegiosFormulaA As Double
    Public Property ColegiosFormulaB As Double
    Public Property ColegiosFormulaC As Double
    Public Property ColegiosLimite As Double
    Public Property ColegiosValorMaximo As Double

    ' Variables para Formulas CENTRO DE SALUD
    Public Property CentroSaludFormulaA As Double
    Public Property CentroSaludFormulaB As Double
    Public Property CentroSaludFormulaC As Double
    Public Property CentroSaludLimite As Double
    Public Property CentroSaludValorMaximo As Double

    ' Variables para Formulas HOSPITALARIO
    Public Property HospitalarioFormulaA As Double
    Public Property HospitalarioFormulaB As Double
    Public Property HospitalarioFormulaC As Double
    Public Property HospitalarioLimite As Double
    Public Property HospitalarioValorMaximo As Double

    ' Variables para Formulas URBANIZACIÓN calles
    Public Property UrbCallePlazaFormulaA As Double
    Public Property UrbCallePlazaFormulaB As Double
    Public Property UrbCallePlazaFormulaC As Double
    Public Property UrbCallePlazaLimite As Double
    Public Property UrbCallePlazaValorMaximo As Double

    ' Variables para Formulas URBANIZACION COMPLETA
    Public Property UrbCompletaFormulaA As Double
    Public Property UrbCompletaFormulaB As Double
    Public Property UrbCompletaFormulaC As Double
    Public Property UrbCompletaLimite As Double
    Public Property UrbCompletaValorMaximo As Double

    ' Variables para Formulas ESPACIOS PUBLICOS
    Public Property EspPublicosFormulaA As Double
    Public Property EspPublicosFormulaB As Double
    Public Property EspPublicosFormulaC As Double
    Public Property EspPublicosLimite As Double
    Public Property EspPublicosValorMaximo As Double

    ' Variables para Formulas Rehablitación energética
    Public Property RehabEnergeticaFormulaA As Double
    Public Property RehabEnergeticaFormulaB As Double
    Public Property RehabEnergeticaFormulaC As Double
    Public Property RehabEnergeticaLimite As Double
    Public Property RehabEnergeticaValorMaximo As Double

    'Seleccion coeficientes para Factores Correctivos
    Public Property selectFCFormal As String
    ''' <summary>
    ''' The selector strings cover all five FC factors, but on the FR side only Posicionamiento,
    ''' Distancia, Productividad, Plazos and selectFROtros; Tamano and Localizacion have no
    ''' selector, and selectFROtros has no Indice or Porcentaje pair of its own. All of them are
    ''' Nothing until set, so comparisons against them must allow for that.
    ''' </summary>
    Public Property selectFCFuncional As String
    Public Property selectFCEstrutural As String
    Public Property selectFCConstructiva As String
    Public Property selectFCInstalaciones As String
    Public Property selectFRPosicionamiento As String
    Public Property selectFRDistancia As String
    Public Property selectFRProductividad As String
    Public Property selectFRPlazos As String
    Public Property selectFROtros As String

    ' Comentarios
    Public Property Comentario1_1 As String
    ''' <summary>
    ''' Comment slots are numbered by group and index: group 1 up to 10, group 2 up to 6, group 4 up
    ''' to 10, group 5 up to 6, one slot in group 6 and four in group 7, with no group 3.
    ''' </summary>
    Public Property Comentario1_2 As String
    Public Property Comentario1_3 As String
    Public Property Comentario1_4 As String
    ''' <summary>
    ''' CTipoTrabajador is stored among the comment strings but is a separate value, outside the
    ''' Comentario1 numbering.
    ''' </summary>
    Public Property CTipoTrabajador As String
    Public Property Comentario1_5 As String
    Public Property Comentario1_6 As String
    Public Property Comentario1_7 As String
    Public Property Comentario1_8 As String
    Public Property Comentario1_9 As String
    Public Property Comentario1_10 As String
    Public Property Comentario2_1 As String
    Public Property Comentario2_2 As String
    Public Property Comentario2_3 As String
    Public Property Comentario2_4 As String
    Public Property Comentario2_5 As String
    Public Property Comentario2_6 As String
    Public Property Comentario4_1 As String
    Public Property Comentario4_2 As String
    Public Property Comentario4_3 As String
    Public Property Comentario4_4 As String
    Public Property Comentario4_5 As String
    Public Property Comentario4_6 As String
    Public Property Comentario4_7 As String
    Public Property Comentario4_8 As String
    Public Property Comentario4_9 As String
    Public Property Comentario4_10 As String
    Public Property Comentario5_1 As String
    Public Property Comentario5_2 As String
    Public Property Comentario5_3 As String
    Public Property Comentario5_4 As String
    Public Property Comentario5_5 As String
    Public Property Comentario5_6 As String
    Public Property Comentario6_1 As String
    ''' <summary>
    ''' Group 7 closes the class; since comments are individual properties and not an indexed
    ''' collection, adding a slot means declaring a new property.
    ''' </summary>
    Public Property Comentario7_1 As String
    Public Property Comentario7_2 As String
    Public Property Comentario7_3 As String
    Public Property Comentario7_4 As String

End Class
