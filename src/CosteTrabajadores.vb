''' <summary>
''' Holds one CosteTrabajadores record as auto-implemented properties with no logic of their own.
''' Every numeric field is a Double that starts at 0, TipoTrabajador starts as Nothing and Almacenar
''' starts as True. Totals and hours are stored rather than recomputed, so they stay consistent only
''' if the code that fills them keeps them so.
''' </summary>
Public Class CosteTrabajadores
    Public Property SueldoTrabajadorCoste() As Double
    Public Property SueldoTrabajadorPeriodo() As Double
    Public Property SueldoTrabajadorAnual() As Double
    Public Property SeguridadSocialCoste() As Double
    Public Property SeguridadSocialPeriodo() As Double
    Public Property SeguridadSocialAnual() As Double
    Public Property SeguroRCCoste() As Double
    Public Property SeguroRCPeriodo() As Double
    Public Property SeguroRCAnual() As Double
    Public Property NumTrabajadores() As Double
    Public Property TipoTrabajador() As String
    Public Property HorasTrabajoAnuales() As Double
    Public Property HorasTrabajoEfectivo() As Double
    Public Property HorasTrabajoProduccion() As Double
    Public Property TotalCosteTrabajador() As Double
    Public Property TotalCosteTrabajadores() As Double
    Public Property HorasProduccionGrupo() As Double
    Public Property CosteHoraPersonaTrabajador() As Double
    Public Property Almacenar As Boolean = True
End Class
