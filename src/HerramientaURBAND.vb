''' <summary>
''' Two plain data holders for a cost simulation: one flatter variant, and one that keeps per-worker
''' and itemised cost inputs. Neither has constructors, methods or validation, so every value is
''' whatever the caller last assigned. All members are auto-implemented read-write properties, so
''' numbers start at 0, strings and lists start as Nothing, and nothing is recalculated when an
''' input changes. The two classes repeat many properties with identical names and types but share
''' no base class or interface, so code handling both must map each property itself.
''' </summary>
Public Class HerramientaUrbandSimplificados

    ''' <summary>
    ''' Integer that defaults to 0 when unset; the class never reads or checks it, so any meaning of
    ''' its values belongs to the code that sets it.
    ''' </summary>
    Public Property Version() As Integer

    ''' <summary>
    ''' Each group of three stores a cost, its period and an annual figure as independent Doubles,
    ''' so assigning one does not update the others. Here the period is a Double, unlike the String
    ''' period fields of HerramientaUrband.
    ''' </summary>
    Public Property CPSSueldoPersonalCoste() As Double                  'CPSSueldoPersonalCoste
    Public Property CPSSueldoPersonalPeriodo() As Double                'CPSSueldoPersonalPeriodo 
    Public Property CPSSueldoPersonalAnual() As Double                  'CPSSueldoPersonalAnual
    Public Property CPSSeguridadSocialCoste() As Double                 'CPSSeguridadSocialCoste  
    Public Property CPSSeguridadSocialPeriodo() As Double               'CPSSeguridadSocialPeriodo
    Public Property CPSSeguridadSocialAnual() As Double                 'CPSSeguridadSocialAnual
    Public Property CPSSeguroRCCoste() As Double                        'CPSSeguroRCCoste
    Public Property CPSSeguroRCPeriodo() As Double                      'CPSSeguroRCPeriodo
    Public Property CPSSeguroRCAnual() As Double                        'CPSSeguroRCAnual 
    Public Property CPSHorasTrabajoAnuales() As Double                  'CPSHorasTrabajoAnuales
    Public Property CPSHorasEquivalentesAnuales() As Double             'CPSHorasEquivalentesAnuales
    Public Property CPSCosteEquivalente() As Double                     'CPSCosteEquivalente
    Public Property CPSCosteHP() As Double

    ''' <summary>
    ''' Each amount sits beside its rate with no link between them, so a change to CostesIndirectos
    ''' leaves TasaCostesIndirectos as it was.
    ''' </summary>
    Public Property CostesIndirectos() As Double
    Public Property TasaCostesIndirectos() As Double
    Public Property CostesVariables() As Double
    Public Property TasaCostesVariables() As Double


    Public Property DescripcionSimulacion() As String                   'Descripcion de la simulacion

    Public Property CHHTrabajadorProduccion() As Double                 'CHHTrabajadorProduccion 
    Public Property CHHTrabajadorCostesIndirectos() As Double           'CHHTrabajadorCostesIndirectos
    Public Property CHHTrabajadorCostesVariables() As Double            'CHHTrabajadorCostesVariables
    Public Property CHHTrabajadorCostesHP() As Double                   'CHHTrabajadorCostesHP
    Public Property CHHTrabajadorCosteBruto() As Double                 'CHHTrabajadorCosteBruto

    Public Property CHHTotalHoras() As Double                           'CHHTotalHoras

    Public Property CEHTotalCosteBruto() As Double                      'CEHTotalCosteBruto
    Public Property CEHBeneficioEncargo() As Double                     'CEHBeneficioEncargo
    Public Property CEHCosteNetoEncargo() As Double                     'CEHCosteNetoEncargo
    Public Property CEHBeneficioIndustrial() As Double                     'CEHBeneficioIndustrial
    Public Property CEHGastosGenerales() As Double                     'CEHGastosGenerales
    Public Property CodigoPlan() As String      'CodigoPlan
    Public Property ValorCT() As String          'ValorCT
    Public Property HorasCT() As Double         'HorasCT
    ''' <summary>
    ''' Starts as Nothing because the auto-property has no initializer, so a caller must assign a
    ''' list before calling Add or iterating it.
    ''' </summary>
    Public Property ListaPlanesCalculoCostes() As List(Of planescalculocostes)      'ListaPlanesCalculoCostes

    Public Property ListaCoeficienteCalculoCostes() As List(Of coeficientescalculocostes)

    ''' <summary>
    ''' Plain text with no tie to ListaPlanesCalculoCostes; the class neither parses it nor keeps it
    ''' in step with the list.
    ''' </summary>
    Public Property JsonPlanesChecked() As String                       'JsonPlanesChecked
    Public Property tiempoNoProductivo() As Double
    Public Property tiempoNoDedicado() As Double
    Public Property numeroDeDias() As Double


    ''' <summary>
    ''' These counts and time spans are held as String, so a value may be empty, Nothing or
    ''' non-numeric, and any arithmetic on them needs a parse that handles those cases.
    ''' </summary>
    Public Property ParcelacionNumero As String
    Public Property ReparcelacionNumero As String
    Public Property ExpropiacionNumero As String
    Public Property DelimitacionNumero As String
    Public Property TRTDias As String
    Public Property TRTMeses As String

    ''' <summary>
    ''' Doubles that default to 0 when unset and that nothing in the class applies, so a 0 here may
    ''' mean either an unset value or a real zero.
    ''' </summary>
    Public Property cfgCComunes As Double
    Public Property cfgSeguroRC As Double
    Public Property cfgHorasEquivalentesAnuales As Double
    Public Property cfgCostesIndirectos As Double
    Public Property cfgCostesVariables As Double
    Public Property cfgBeneficio As Double
    Public Property cfgGastosGenerales As Double

    ''' <summary>
    ''' Seventeen separate String properties rather than a collection, so a new comment slot needs a
    ''' new property instead of an added item.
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

''' <summary>
''' Carries the same simulation outputs and plan fields as HerramientaUrbandSimplificados under the
''' same names, plus per-worker and itemised indirect and variable cost inputs. It omits
''' CHHTotalHoras, CEHBeneficioIndustrial, CEHGastosGenerales, the cfg values and the comment
''' strings.
''' </summary>
Public Class HerramientaUrband

    Public Property Version() As Integer

    ''' <summary>
    ''' Nothing until assigned; totals such as cpeCosteTrabajadoresEstudio are separate properties,
    ''' and the class does not sum them from this list.
    ''' </summary>
    Public Property listaTrabajadores As List(Of CosteTrabajadores)

    Public Property cpeCosteTrabajadoresEstudio() As Double
    Public Property cpeTiempoTotalProduccionEstudio() As Double
    Public Property cpeCostaHoraProduccionEstudio() As Double

    Public Property ciAlquilerCoste() As Double
    ''' <summary>
    ''' Each period is stored as a String next to a numeric cost and annual Double, and the class
    ''' does not turn the cost into the annual figure.
    ''' </summary>
    Public Property ciAlquilerPeriodo() As String
    Public Property ciAlquilerPeriodoAnual() As Double

    Public Property ciSuministroCoste() As Double
    Public Property ciSuministroPeriodo() As String
    Public Property ciSuministroAnual() As Double

    Public Property ciOtrosCostesCoste() As Double
    Public Property ciOtrosCostesPeriodo() As String
    Public Property ciOtrosCostesAnual() As Double

    Public Property ciCostesFinancierosCoste() As Double
    Public Property ciCostesFinancierosPeriodo() As String
    Public Property ciCostesFinancierosAnual() As Double

    Public Property ciLicenciasCoste() As Double
    Public Property ciLicenciasPeriodo() As String
    Public Property ciLicenciasAnual() As Double

    ''' <summary>
    ''' Totals and rates are stored, not derived, so changing any ci item leaves
    ''' ciTotalCosteIndirecto and ciTotalTasaCostesIndirectos unchanged.
    ''' </summary>
    Public Property ciTotalCosteIndirecto() As Double
    Public Property ciTotalTasaCostesIndirectos() As Double

    Public Property cvProveedoresCoste() As Double
    ''' <summary>
    ''' Each variable cost pairs an amount with a reduction Double; no rule in the class ties the
    ''' two together or limits the reduction's range.
    ''' </summary>
    Public Property cvProveedoresReduccion() As Double

    Public Property cvParteVariableSRCCoste() As Double
    Public Property cvParteVariableReduccion() As Double

    Public Property cvGastosVisadoCoste() As Double
    Public Property cvGastosVisadoReduccion() As Double

    Public Property cvReprografiaCoste() As Double
    Public Property cvReprografiaReduccion() As Double

    Public Property cvDietasCoste() As Double
    ''' <summary>
    ''' Independent of the cvDietas pair around it; setting either cvDietas property does not touch
    ''' it.
    ''' </summary>
    Public Property ValorTotHomoHP() As Double
    Public Property cvDietasReduccion() As Double

    ''' <summary>
    ''' Like the indirect totals, these are stored values and are not recomputed from the cv items.
    ''' </summary>
    Public Property cvTotalCosteVariable() As Double
    Public Property cvTasaCosteVariable() As Double

    Public Property DescripcionSimulacion() As String                   'Descripcion de la simulacion

    Public Property CHHTrabajadorProduccion() As Double                 'CHHTrabajadorProduccion
    Public Property CHHTrabajadorCostesIndirectos() As Double           'CHHTrabajadorCostesIndirectos
    Public Property CHHTrabajadorCostesVariables() As Double            'CHHTrabajadorCostesVariables
    Public Property CHHTrabajadorCostesHP() As Double                   'CHHTrabajadorCostesHP
    Public Property CHHTrabajadorCosteBruto() As Double                 'CHHTrabajadorCosteBruto

    Public Property CEHTotalCosteBruto() As Double                      'CEHTotalCosteBruto
    Public Property CEHBeneficioEncargo() As Double                     'CEHBeneficioEncargo
    Public Property CEHCosteNetoEncargo() As Double                     'CEHCosteNetoEncargo

    Public Property CodigoPlan() As String                              'CodigoPlan
    ''' <summary>
    ''' As in the simplified class, ValorCT is a String while HorasCT is a Double.
    ''' </summary>
    Public Property ValorCT() As String                                 'ValorCT
    Public Property HorasCT() As Double                                 'HorasCT
    Public Property ListaPlanesCalculoCostes() As List(Of planescalculocostes)

    Public Property ListaCoeficienteCalculoCostes() As List(Of coeficientescalculocostes)

    Public Property JsonPlanesChecked() As String                       'JsonPlanesChecked
    Public Property tiempoNoProductivo() As Double
    Public Property tiempoNoDedicado() As Double
    Public Property numeroDeDias() As Double

    ''' <summary>
    ''' Kept as String, as in HerramientaUrbandSimplificados, so values copied between the two
    ''' classes need the same parsing on both sides.
    ''' </summary>
    Public Property ParcelacionNumero As String
    Public Property ReparcelacionNumero As String
    Public Property ExpropiacionNumero As String
    Public Property DelimitacionNumero As String
    Public Property TRTDias As String
    Public Property TRTMeses As String


End Class
