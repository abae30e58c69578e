'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="estadisticas"),  _
 Global.System.Serializable(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Partial Public Class estadisticas
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

    #Region "Factory Method"

    '''<summary>
    ''' Create a new estadisticas object.
    '''</summary>
    '''<param name="idEstadisticas">Initial value of the idEstadisticas property.</param>
    '''<param name="idSimulacion">Initial value of the idSimulacion property.</param>
    '''<param name="costeHPProduccion">Initial value of the CosteHPProduccion property.</param>
    '''<param name="tasaCostesIndirectos">Initial value of the TasaCostesIndirectos property.</param>
    '''<param name="tasaCostesVariable">Initial value of the TasaCostesVariable property.</param>
    '''<param name="costeHP">Initial value of the CosteHP property.</param>
    '''<param name="costeBruto">Initial value of the CosteBruto property.</param>
    '''<param name="costeFasesEstPrevio">Initial value of the CosteFasesEstPrevio property.</param>
    '''<param name="costeFasesPBasico">Initial value of the CosteFasesPBasico property.</param>
    '''<param name="costeFasesPEjecucion">Initial value of the CosteFasesPEjecucion property.</param>
    '''<param name="costeFasesDireccion">Initial value of the CosteFasesDireccion property.</param>
    '''<param name="costesLiquidacion">Initial value of the CostesLiquidacion property.</param>
    '''<param name="costeBrutoEstPrevio">Initial value of the CosteBrutoEstPrevio property.</param>
    '''<param name="costeBrutoPBasico">Initial value of the CosteBrutoPBasico property.</param>
    '''<param name="costeBrutoPEjecucion">Initial value of the CosteBrutoPEjecucion property.</param>
    '''<param name="costeBrutoDireccion">Initial value of the CosteBrutoDireccion property.</param>
    '''<param name="costeBrutoLiquidacion">Initial value of the CosteBrutoLiquidacion property.</param>
    '''<param name="costeBrutoAcuEstPrevio">Initial value of the CosteBrutoAcuEstPrevio property.</param>
    '''<param name="costeBrutoAcuPBasico">Initial value of the CosteBrutoAcuPBasico property.</param>
    '''<param name="costeBrutoAcuPEjecucion">Initial value of the CosteBrutoAcuPEjecucion property.</param>
    '''<param name="costeBrutoAcuDireccion">Initial value of the CosteBrutoAcuDireccion property.</param>
    '''<param name="costeBrutoAcuLiquidacion">Initial value of the CosteBrutoAcuLiquidacion property.</param>
    '''<param name="costesEncargo">Initial value of the CostesEncargo property.</param>
    '''<param name="beneficioEncargo">Initial value of the BeneficioEncargo property.</param>
    '''<param name="precioTotalEncargo">Initial value of the PrecioTotalEncargo property.</param>
    '''<param name="simplificada">Initial value of the simplificada property.</param>
    '''<param name="horasTotales">Initial value of the HorasTotales property.</param>
    '''<param name="costeTotal">Initial value of the CosteTotal property.</param>
    '''<param name="costeEncargo">Initial value of the CosteEncargo property.</param>
    '''<param name="proyecto">Initial value of the Proyecto property.</param>
    '''<param name="direccion">Initial value of the Direccion property.</param>
    '''<param name="baseLic">Initial value of the BaseLic property.</param>
    Public Shared Function Createestadisticas(ByVal idEstadisticas As Global.System.Int32, ByVal idSimulacion As Global.System.Double, ByVal costeHPProduccion As Global.System.Double, ByVal tasaCostesIndirectos As Global.System.Double, ByVal tasaCostesVariable As Global.System.Double, ByVal costeHP As Global.System.Double, ByVal costeBruto As Global.System.Double, ByVal costeFasesEstPrevio As Global.System.Double, ByVal costeFasesPBasico As Global.System.Double, ByVal costeFasesPEjecucion As Global.System.Double, ByVal costeFasesDireccion As Global.System.Double, ByVal costesLiquidacion As Global.System.Double, ByVal costeBrutoEstPrevio As Global.System.Double, ByVal costeBrutoPBasico As Global.System.Double, ByVal costeBrutoPEjecucion As Global.System.Double, ByVal costeBrutoDireccion As Global.System.Double, ByVal costeBrutoLiquidacion As Global.System.Double, ByVal costeBrutoAcuEstPrevio As Global.System.Double, ByVal costeBrutoAcuPBasico As Global.System.Double, ByVal costeBrutoAcuPEjecucion As Global.System.Double, ByVal costeBrutoAcuDireccion As Global.System.Double, ByVal costeBrutoAcuLiquidacion As Global.System.Double, ByVal costesEncargo As Global.System.Double, ByVal beneficioEncargo As Global.System.Double, ByVal precioTotalEncargo As Global.System.Double, ByVal simplificada As Global.System.Boolean, ByVal horasTotales As Global.System.Double, ByVal costeTotal As Global.System.Double, ByVal costeEncargo As Global.System.Double, ByVal proyecto As Global.System.Double, ByVal direccion As Global.System.Double, ByVal baseLic As Global.System.Double) As estadisticas
        ' Builds a new detached instance and sends each argument through its public setter rather
        ' than writing the backing field, so every assignment runs the same hooks and
        ' notifications as a later edit would. The 32 parameters match the 32 properties declared
        ' with IsNullable false. No context is involved, so the result is not tracked until a
        ' caller adds it to one.
        Dim estadisticas As New estadisticas()
        ' The key setter skips its whole body when the value equals the field. Passing 0 leaves
        ' the new instance's default of 0 in place and raises no notification. Passing 12 runs the
        ' changing hook, both reports and the changed hook once.
        estadisticas.idEstadisticas = idEstadisticas
        ' From here on the setters have no equality check, so each assignment raises its
        ' notifications even when the argument equals the field's default of 0 or False.
        estadisticas.idSimulacion = idSimulacion
        ' No parameter is checked against a range or against another parameter. A negative, zero,
        ' infinite or NaN Double is stored exactly as passed, because SetValidValue returns Double
        ' values unchanged.
        estadisticas.CosteHPProduccion = costeHPProduccion
        ' Both Tasa values are stored as given and nothing here scales them, so a caller passing
        ' 0.15 reads back 0.15 and a caller passing 15 reads back 15.
        estadisticas.TasaCostesIndirectos = tasaCostesIndirectos
        estadisticas.TasaCostesVariable = tasaCostesVariable
        estadisticas.CosteHP = costeHP
        ' CosteBruto is stored as passed and is not derived from the CosteFases or CosteBruto
        ' group values assigned after it, so keeping them consistent is up to the caller.
        estadisticas.CosteBruto = costeBruto
        ' The next five assignments fill the CosteFases group plus CostesLiquidacion. That last
        ' one sits in the same position but carries a different prefix, so a search for
        ' CosteFasesLiquidacion will not find it.
        estadisticas.CosteFasesEstPrevio = costeFasesEstPrevio
        estadisticas.CosteFasesPBasico = costeFasesPBasico
        estadisticas.CosteFasesPEjecucion = costeFasesPEjecucion
        estadisticas.CosteFasesDireccion = costeFasesDireccion
        estadisticas.CostesLiquidacion = costesLiquidacion
        ' The CosteBruto group repeats the same five suffixes. Each is a separate property with
        ' its own field, and this method does not sum them into CosteBruto.
        estadisticas.CosteBrutoEstPrevio = costeBrutoEstPrevio
        estadisticas.CosteBrutoPBasico = costeBrutoPBasico
        estadisticas.CosteBrutoPEjecucion = costeBrutoPEjecucion
        estadisticas.CosteBrutoDireccion = costeBrutoDireccion
        estadisticas.CosteBrutoLiquidacion = costeBrutoLiquidacion
        ' The Acu group is independent of the CosteBruto group above. For example,
        ' CosteBrutoPBasico 200 with CosteBrutoAcuPBasico 150 is accepted as is, since no
        ' comparison or accumulation happens in this method.
        estadisticas.CosteBrutoAcuEstPrevio = costeBrutoAcuEstPrevio
        estadisticas.CosteBrutoAcuPBasico = costeBrutoAcuPBasico
        estadisticas.CosteBrutoAcuPEjecucion = costeBrutoAcuPEjecucion
        estadisticas.CosteBrutoAcuDireccion = costeBrutoAcuDireccion
        estadisticas.CosteBrutoAcuLiquidacion = costeBrutoAcuLiquidacion
        ' CostesEncargo is a different property from CosteEncargo, which is assigned further down.
        ' The names differ by one letter, and each has its own parameter, setter and field.
        estadisticas.CostesEncargo = costesEncargo
        estadisticas.BeneficioEncargo = beneficioEncargo
        ' PrecioTotalEncargo is not checked against CostesEncargo plus BeneficioEncargo. Passing
        ' 100, 20 and 90 stores all three unchanged.
        estadisticas.PrecioTotalEncargo = precioTotalEncargo
        ' Apart from the Int32 key and this Boolean, every parameter is a Double. Swapping two
        ' Double arguments in a positional call therefore goes unnoticed by the type checker, and
        ' named arguments avoid that.
        estadisticas.simplificada = simplificada
        estadisticas.HorasTotales = horasTotales
        estadisticas.CosteTotal = costeTotal
        estadisticas.CosteEncargo = costeEncargo
        ' Proyecto, Direccion and BaseLic are plain Double values with no link to the navigation
        ' collection. Direccion shares no code with CosteFasesDireccion or CosteBrutoDireccion
        ' beyond the name.
        estadisticas.Proyecto = proyecto
        estadisticas.Direccion = direccion
        estadisticas.BaseLic = baseLic
        ' The returned object has no related estadisticascargatrabajo objects yet. It is persisted
        ' only after a caller adds it to a context and saves.
        Return estadisticas
    End Function

    #End Region

    #Region "Primitive Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idEstadisticas() As Global.System.Int32
        Get
            ' Reads the backing field directly, so no query or tracker call happens on read.
            Return _idEstadisticas
        End Get
        Set(ByVal value As Global.System.Int32)
            ' This guard is the only equality check among this class's setters. The change tracker
            ' rejects a changed key on an entity it tracks in any state other than Added, and that
            ' check fires inside ReportPropertyChanging. The guard lets code reassign the same key
            ' to a tracked entity without an exception.
            If _idEstadisticas <> value Then
                ' Runs before anything is reported, while the field still holds the old value and
                ' the argument holds the new one. If no other part of the class implements the
                ' hook, the call does nothing.
                OnidEstadisticasChanging(value)
                ' Must come before the field is overwritten so the tracker can record the original
                ' value. It also raises PropertyChanging for bound listeners.
                ReportPropertyChanging("idEstadisticas")
                ' For Int32, SetValidValue returns the argument unchanged, so the stored key
                ' equals value.
                _idEstadisticas = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idEstadisticas")
                ' Must pair with the preceding ReportPropertyChanging under the same name. On a
                ' tracked entity, a changed report with no matching changing report throws.
                ReportPropertyChanged("idEstadisticas")
                ' Runs last, so an implementation sees the new value in the field after every
                ' notification has been sent.
                OnidEstadisticasChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' This is the entity key member, per EntityKeyProperty true on the property. A new instance
    ''' starts at 0 until the factory or a caller assigns it.
    ''' </summary>
    Private _idEstadisticas As Global.System.Int32
    Partial Private Sub OnidEstadisticasChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidEstadisticasChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idSimulacion() As Global.System.Double
        Get
            Return _idSimulacion
        End Get
        Set(ByVal value As Global.System.Double)
            ' Unlike the key setter there is no equality check, so assigning the current value
            ' again still calls both hooks and raises both notifications.
            OnidSimulacionChanging(value)
            ReportPropertyChanging("idSimulacion")
            _idSimulacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idSimulacion")
            ' For an entity attached in the Unchanged state, this report moves it to Modified so
            ' the new idSimulacion is written on the next save. It also raises PropertyChanged.
            ReportPropertyChanged("idSimulacion")
            OnidSimulacionChanged()
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0.0 on a new instance. The property is declared non-nullable, so the model cannot
    ''' hold a missing value here, only a number.
    ''' </summary>
    Private _idSimulacion As Global.System.Double
    Partial Private Sub OnidSimulacionChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnidSimulacionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteHPProduccion() As Global.System.Double
        Get
            Return _CosteHPProduccion
        End Get
        Set(ByVal value As Global.System.Double)
            ' The changing hook can compare the old CosteHPProduccion in the field with value. It
            ' returns nothing and so cannot veto the change, but an exception thrown from it stops
            ' the setter before any report or assignment.
            OnCosteHPProduccionChanging(value)
            ReportPropertyChanging("CosteHPProduccion")
            _CosteHPProduccion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteHPProduccion")
            ReportPropertyChanged("CosteHPProduccion")
            OnCosteHPProduccionChanged()
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 0.0 and changes only through the setter above.
    ''' </summary>
    Private _CosteHPProduccion As Global.System.Double
    Partial Private Sub OnCosteHPProduccionChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteHPProduccionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property TasaCostesIndirectos() As Global.System.Double
        Get
            Return _TasaCostesIndirectos
        End Get
        Set(ByVal value As Global.System.Double)
            OnTasaCostesIndirectosChanging(value)
            ' The string passed to the tracker must equal the property name exactly, because the
            ' tracker looks up the member by this name. Renaming the property means updating all
            ' three strings in this setter.
            ReportPropertyChanging("TasaCostesIndirectos")
            _TasaCostesIndirectos = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "TasaCostesIndirectos")
            ReportPropertyChanged("TasaCostesIndirectos")
            OnTasaCostesIndirectosChanged()
        End Set
    End Property
    Private _TasaCostesIndirectos As Global.System.Double
    Partial Private Sub OnTasaCostesIndirectosChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnTasaCostesIndirectosChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property TasaCostesVariable() As Global.System.Double
        Get
            Return _TasaCostesVariable
        End Get
        Set(ByVal value As Global.System.Double)
            OnTasaCostesVariableChanging(value)
            ' As with TasaCostesIndirectos, no bounds are enforced, so a value of 1.5 or -0.2 is
            ' stored and reported like any other.
            ReportPropertyChanging("TasaCostesVariable")
            _TasaCostesVariable = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "TasaCostesVariable")
            ReportPropertyChanged("TasaCostesVariable")
            OnTasaCostesVariableChanged()
        End Set
    End Property
    Private _TasaCostesVariable As Global.System.Double
    Partial Private Sub OnTasaCostesVariableChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnTasaCostesVariableChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteHP() As Global.System.Double
        Get
            Return _CosteHP
        End Get
        Set(ByVal value As Global.System.Double)
            ' CosteHP and CosteHPProduccion have separate fields, and setting one never changes
            ' the other.
            OnCosteHPChanging(value)
            ReportPropertyChanging("CosteHP")
            _CosteHP = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteHP")
            ReportPropertyChanged("CosteHP")
            OnCosteHPChanged()
        End Set
    End Property
    Private _CosteHP As Global.System.Double
    Partial Private Sub OnCosteHPChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteHPChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteBruto() As Global.System.Double
        Get
            Return _CosteBruto
        End Get
        Set(ByVal value As Global.System.Double)
            OnCosteBrutoChanging(value)
            ' Only CosteBruto is reported; no related total is recomputed or re-reported when this
            ' value changes.
            ReportPropertyChanging("CosteBruto")
            _CosteBruto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteBruto")
            ReportPropertyChanged("CosteBruto")
            OnCosteBrutoChanged()
        End Set
    End Property
    Private _CosteBruto As Global.System.Double
    Partial Private Sub OnCosteBrutoChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteBrutoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteFasesEstPrevio() As Global.System.Double
        Get
            Return _CosteFasesEstPrevio
        End Get
        Set(ByVal value As Global.System.Double)
            ' Each CosteFases setter follows the same sequence. An implementation of this hook
            ' reacts to one value changing and receives nothing about the other four.
            OnCosteFasesEstPrevioChanging(value)
            ReportPropertyChanging("CosteFasesEstPrevio")
            _CosteFasesEstPrevio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteFasesEstPrevio")
            ReportPropertyChanged("CosteFasesEstPrevio")
            OnCosteFasesEstPrevioChanged()
        End Set
    End Property
    Private _CosteFasesEstPrevio As Global.System.Double
    Partial Private Sub OnCosteFasesEstPrevioChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteFasesEstPrevioChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteFasesPBasico() As Global.System.Double
        Get
            Return _CosteFasesPBasico
        End Get
        Set(ByVal value As Global.System.Double)
            OnCosteFasesPBasicoChanging(value)
            ReportPropertyChanging("CosteFasesPBasico")
            _CosteFasesPBasico = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteFasesPBasico")
            ' After this report, a listener bound through PropertyChanged receives the name
            ' CosteFasesPBasico and can read the new value at once, since the field was assigned
            ' on the line above.
            ReportPropertyChanged("CosteFasesPBasico")
            OnCosteFasesPBasicoChanged()
        End Set
    End Property
    Private _CosteFasesPBasico As Global.System.Double
    Partial Private Sub OnCosteFasesPBasicoChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteFasesPBasicoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteFasesPEjecucion() As Global.System.Double
        Get
            Return _CosteFasesPEjecucion
        End Get
        Set(ByVal value As Global.System.Double)
            OnCosteFasesPEjecucionChanging(value)
            ReportPropertyChanging("CosteFasesPEjecucion")
            _CosteFasesPEjecucion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteFasesPEjecucion")
            ReportPropertyChanged("CosteFasesPEjecucion")
            OnCosteFasesPEjecucionChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for CosteFasesPEjecucion, read directly by the getter and written only by the
    ''' setter and, through it, by the factory.
    ''' </summary>
    Private _CosteFasesPEjecucion As Global.System.Double
    Partial Private Sub OnCosteFasesPEjecucionChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteFasesPEjecucionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteFasesDireccion() As Global.System.Double
        Get
            Return _CosteFasesDireccion
        End Get
        Set(ByVal value As Global.System.Double)
            OnCosteFasesDireccionChanging(value)
            ReportPropertyChanging("CosteFasesDireccion")
            ' The stored value is the argument itself, because the Double overload of
            ' SetValidValue does not alter or reject it.
            _CosteFasesDireccion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteFasesDireccion")
            ReportPropertyChanged("CosteFasesDireccion")
            OnCosteFasesDireccionChanged()
        End Set
    End Property
    Private _CosteFasesDireccion As Global.System.Double
    Partial Private Sub OnCosteFasesDireccionChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteFasesDireccionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CostesLiquidacion() As Global.System.Double
        Get
            Return _CostesLiquidacion
        End Get
        Set(ByVal value As Global.System.Double)
            OnCostesLiquidacionChanging(value)
            ReportPropertyChanging("CostesLiquidacion")
            ' The name reported here is CostesLiquidacion, so a listener filtering on the
            ' CosteFases prefix will not see changes to this value.
            _CostesLiquidacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CostesLiquidacion")
            ReportPropertyChanged("CostesLiquidacion")
            OnCostesLiquidacionChanged()
        End Set
    End Property
    Private _CostesLiquidacion As Global.System.Double
    Partial Private Sub OnCostesLiquidacionChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCostesLiquidacionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteBrutoEstPrevio() As Global.System.Double
        Get
            Return _CosteBrutoEstPrevio
        End Get
        Set(ByVal value As Global.System.Double)
            OnCosteBrutoEstPrevioChanging(value)
            ReportPropertyChanging("CosteBrutoEstPrevio")
            ' Setting CosteBrutoEstPrevio leaves CosteBruto and CosteBrutoAcuEstPrevio untouched;
            ' each is reported only by its own setter.
            _CosteBrutoEstPrevio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteBrutoEstPrevio")
            ReportPropertyChanged("CosteBrutoEstPrevio")
            OnCosteBrutoEstPrevioChanged()
        End Set
    End Property
    Private _CosteBrutoEstPrevio As Global.System.Double
    Partial Private Sub OnCosteBrutoEstPrevioChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteBrutoEstPrevioChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteBrutoPBasico() As Global.System.Double
        Get
            Return _CosteBrutoPBasico
        End Get
        Set(ByVal value As Global.System.Double)
            OnCosteBrutoPBasicoChanging(value)
            ReportPropertyChanging("CosteBrutoPBasico")
            _CosteBrutoPBasico = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteBrutoPBasico")
            ' If this entity is attached and Unchanged, the report marks CosteBrutoPBasico
            ' modified and moves the entity to Modified, even when the new value equals the old
            ' one, because no comparison precedes it.
            ReportPropertyChanged("CosteBrutoPBasico")
            OnCosteBrutoPBasicoChanged()
        End Set
    End Property
    Private _CosteBrutoPBasico As Global.System.Double
    Partial Private Sub OnCosteBrutoPBasicoChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteBrutoPBasicoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteBrutoPEjecucion() As Global.System.Double
        Get
            Return _CosteBrutoPEjecucion
        End Get
        Set(ByVal value As Global.System.Double)
            OnCosteBrutoPEjecucionChanging(value)
            ReportPropertyChanging("CosteBrutoPEjecucion")
            _CosteBrutoPEjecucion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteBrutoPEjecucion")
            ReportPropertyChanged("CosteBrutoPEjecucion")
            OnCosteBrutoPEjecucionChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for CosteBrutoPEjecucion, starting at 0.0 on a new instance.
    ''' </summary>
    Private _CosteBrutoPEjecucion As Global.System.Double
    Partial Private Sub OnCosteBrutoPEjecucionChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteBrutoPEjecucionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteBrutoDireccion() As Global.System.Double
        Get
            Return _CosteBrutoDireccion
        End Get
        Set(ByVal value As Global.System.Double)
            OnCosteBrutoDireccionChanging(value)
            ReportPropertyChanging("CosteBrutoDireccion")
            ' Stores the value exactly; there is no rounding, so a value such as 1234.5678 keeps
            ' all its digits in memory.
            _CosteBrutoDireccion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteBrutoDireccion")
            ReportPropertyChanged("CosteBrutoDireccion")
            OnCosteBrutoDireccionChanged()
        End Set
    End Property
    Private _CosteBrutoDireccion As Global.System.Double
    Partial Private Sub OnCosteBrutoDireccionChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteBrutoDireccionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteBrutoLiquidacion() As Global.System.Double
        Get
            Return _CosteBrutoLiquidacion
        End Get
        Set(ByVal value As Global.System.Double)
            OnCosteBrutoLiquidacionChanging(value)
            ReportPropertyChanging("CosteBrutoLiquidacion")
            ' Unlike CostesLiquidacion, this name uses the same CosteBruto prefix as the rest of
            ' its group.
            _CosteBrutoLiquidacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteBrutoLiquidacion")
            ReportPropertyChanged("CosteBrutoLiquidacion")
            OnCosteBrutoLiquidacionChanged()
        End Set
    End Property
    Private _CosteBrutoLiquidacion As Global.System.Double
    Partial Private Sub OnCosteBrutoLiquidacionChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteBrutoLiquidacionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteBrutoAcuEstPrevio() As Global.System.Double
        Get
            Return _CosteBrutoAcuEstPrevio
        End Get
        Set(ByVal value As Global.System.Double)
            ' Setting CosteBrutoAcuEstPrevio does not touch CosteBrutoEstPrevio or any of the
            ' later Acu values.
            OnCosteBrutoAcuEstPrevioChanging(value)
            ReportPropertyChanging("CosteBrutoAcuEstPrevio")
            _CosteBrutoAcuEstPrevio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteBrutoAcuEstPrevio")
            ReportPropertyChanged("CosteBrutoAcuEstPrevio")
            OnCosteBrutoAcuEstPrevioChanged()
        End Set
    End Property
    Private _CosteBrutoAcuEstPrevio As Global.System.Double
    Partial Private Sub OnCosteBrutoAcuEstPrevioChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteBrutoAcuEstPrevioChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteBrutoAcuPBasico() As Global.System.Double
        Get
            Return _CosteBrutoAcuPBasico
        End Get
        Set(ByVal value As Global.System.Double)
            OnCosteBrutoAcuPBasicoChanging(value)
            ReportPropertyChanging("CosteBrutoAcuPBasico")
            _CosteBrutoAcuPBasico = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteBrutoAcuPBasico")
            ' The same name string appears in the changing report, the SetValidValue call and this
            ' changed report. All three must stay identical for the tracker to match the pair.
            ReportPropertyChanged("CosteBrutoAcuPBasico")
            OnCosteBrutoAcuPBasicoChanged()
        End Set
    End Property
    Private _CosteBrutoAcuPBasico As Global.System.Double
    Partial Private Sub OnCosteBrutoAcuPBasicoChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteBrutoAcuPBasicoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteBrutoAcuPEjecucion() As Global.System.Double
        Get
            Return _CosteBrutoAcuPEjecucion
        End Get
        Set(ByVal value As Global.System.Double)
            OnCosteBrutoAcuPEjecucionChanging(value)
            ReportPropertyChanging("CosteBrutoAcuPEjecucion")
            _CosteBrutoAcuPEjecucion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteBrutoAcuPEjecucion")
            ReportPropertyChanged("CosteBrutoAcuPEjecucion")
            OnCosteBrutoAcuPEjecucionChanged()
        End Set
    End Property
    Private _CosteBrutoAcuPEjecucion As Global.System.Double
    Partial Private Sub OnCosteBrutoAcuPEjecucionChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteBrutoAcuPEjecucionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteBrutoAcuDireccion() As Global.System.Double
        Get
            Return _CosteBrutoAcuDireccion
        End Get
        Set(ByVal value As Global.System.Double)
            OnCosteBrutoAcuDireccionChanging(value)
            ReportPropertyChanging("CosteBrutoAcuDireccion")
            ' Stores the value without comparing it to CosteBrutoAcuPEjecucion or any other Acu
            ' value, so the group can hold numbers in any order.
            _CosteBrutoAcuDireccion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteBrutoAcuDireccion")
            ReportPropertyChanged("CosteBrutoAcuDireccion")
            OnCosteBrutoAcuDireccionChanged()
        End Set
    End Property
    Private _CosteBrutoAcuDireccion As Global.System.Double
    Partial Private Sub OnCosteBrutoAcuDireccionChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteBrutoAcuDireccionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteBrutoAcuLiquidacion() As Global.System.Double
        Get
            Return _CosteBrutoAcuLiquidacion
        End Get
        Set(ByVal value As Global.System.Double)
            OnCosteBrutoAcuLiquidacionChanging(value)
            ReportPropertyChanging("CosteBrutoAcuLiquidacion")
            _CosteBrutoAcuLiquidacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteBrutoAcuLiquidacion")
            ReportPropertyChanged("CosteBrutoAcuLiquidacion")
            OnCosteBrutoAcuLiquidacionChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the last Acu value; like the others it defaults to 0.0.
    ''' </summary>
    Private _CosteBrutoAcuLiquidacion As Global.System.Double
    Partial Private Sub OnCosteBrutoAcuLiquidacionChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteBrutoAcuLiquidacionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CostesEncargo() As Global.System.Double
        Get
            Return _CostesEncargo
        End Get
        Set(ByVal value As Global.System.Double)
            OnCostesEncargoChanging(value)
            ' Reports the name CostesEncargo, not CosteEncargo, so a listener watching one of the
            ' two will not be told about the other.
            ReportPropertyChanging("CostesEncargo")
            _CostesEncargo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CostesEncargo")
            ReportPropertyChanged("CostesEncargo")
            OnCostesEncargoChanged()
        End Set
    End Property
    Private _CostesEncargo As Global.System.Double
    Partial Private Sub OnCostesEncargoChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCostesEncargoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property BeneficioEncargo() As Global.System.Double
        Get
            Return _BeneficioEncargo
        End Get
        Set(ByVal value As Global.System.Double)
            OnBeneficioEncargoChanging(value)
            ReportPropertyChanging("BeneficioEncargo")
            ' BeneficioEncargo accepts negative values, since nothing here checks the sign.
            _BeneficioEncargo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "BeneficioEncargo")
            ReportPropertyChanged("BeneficioEncargo")
            OnBeneficioEncargoChanged()
        End Set
    End Property
    Private _BeneficioEncargo As Global.System.Double
    Partial Private Sub OnBeneficioEncargoChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnBeneficioEncargoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property PrecioTotalEncargo() As Global.System.Double
        Get
            Return _PrecioTotalEncargo
        End Get
        Set(ByVal value As Global.System.Double)
            OnPrecioTotalEncargoChanging(value)
            ReportPropertyChanging("PrecioTotalEncargo")
            _PrecioTotalEncargo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PrecioTotalEncargo")
            ' PrecioTotalEncargo is not refreshed when CostesEncargo or BeneficioEncargo change,
            ' and setting it does not alter them.
            ReportPropertyChanged("PrecioTotalEncargo")
            OnPrecioTotalEncargoChanged()
        End Set
    End Property
    Private _PrecioTotalEncargo As Global.System.Double
    Partial Private Sub OnPrecioTotalEncargoChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnPrecioTotalEncargoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property simplificada() As Global.System.Boolean
        Get
            Return _simplificada
        End Get
        Set(ByVal value As Global.System.Boolean)
            OnsimplificadaChanging(value)
            ReportPropertyChanging("simplificada")
            ' The Boolean overload of SetValidValue returns the argument unchanged.
            _simplificada = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "simplificada")
            ReportPropertyChanged("simplificada")
            OnsimplificadaChanged()
        End Set
    End Property
    ''' <summary>
    ''' False on a new instance. This class and estadisticascargatrabajo each declare their own
    ''' simplificada, and nothing here keeps the two in step.
    ''' </summary>
    Private _simplificada As Global.System.Boolean
    Partial Private Sub OnsimplificadaChanging(ByVal value As Global.System.Boolean)
    End Sub
    Partial Private Sub OnsimplificadaChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property HorasTotales() As Global.System.Double
        Get
            Return _HorasTotales
        End Get
        Set(ByVal value As Global.System.Double)
            OnHorasTotalesChanging(value)
            ReportPropertyChanging("HorasTotales")
            ' HorasTotales is stored as a Double, so fractional hours such as 7.5 are kept as
            ' given.
            _HorasTotales = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "HorasTotales")
            ReportPropertyChanged("HorasTotales")
            OnHorasTotalesChanged()
        End Set
    End Property
    Private _HorasTotales As Global.System.Double
    Partial Private Sub OnHorasTotalesChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnHorasTotalesChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteTotal() As Global.System.Double
        Get
            Return _CosteTotal
        End Get
        Set(ByVal value As Global.System.Double)
            OnCosteTotalChanging(value)
            ReportPropertyChanging("CosteTotal")
            ' CosteTotal, CosteEncargo and CostesEncargo are three distinct fields, and none of
            ' their setters reads the others.
            _CosteTotal = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteTotal")
            ReportPropertyChanged("CosteTotal")
            OnCosteTotalChanged()
        End Set
    End Property
    Private _CosteTotal As Global.System.Double
    Partial Private Sub OnCosteTotalChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteTotalChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CosteEncargo() As Global.System.Double
        Get
            Return _CosteEncargo
        End Get
        Set(ByVal value As Global.System.Double)
            OnCosteEncargoChanging(value)
            ReportPropertyChanging("CosteEncargo")
            _CosteEncargo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteEncargo")
            ReportPropertyChanged("CosteEncargo")
            OnCosteEncargoChanged()
        End Set
    End Property
    Private _CosteEncargo As Global.System.Double
    Partial Private Sub OnCosteEncargoChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCosteEncargoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Proyecto() As Global.System.Double
        Get
            Return _Proyecto
        End Get
        Set(ByVal value As Global.System.Double)
            OnProyectoChanging(value)
            ReportPropertyChanging("Proyecto")
            ' Proyecto is a Double like most values here; setting it never raises notifications
            ' for any other property.
            _Proyecto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Proyecto")
            ReportPropertyChanged("Proyecto")
            OnProyectoChanged()
        End Set
    End Property
    Private _Proyecto As Global.System.Double
    Partial Private Sub OnProyectoChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnProyectoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Direccion() As Global.System.Double
        Get
            Return _Direccion
        End Get
        Set(ByVal value As Global.System.Double)
            OnDireccionChanging(value)
            ReportPropertyChanging("Direccion")
            ' Reports only Direccion; listeners for CosteFasesDireccion or CosteBrutoDireccion are
            ' not notified.
            _Direccion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Direccion")
            ReportPropertyChanged("Direccion")
            OnDireccionChanged()
        End Set
    End Property
    Private _Direccion As Global.System.Double
    Partial Private Sub OnDireccionChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnDireccionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property BaseLic() As Global.System.Double
        Get
            Return _BaseLic
        End Get
        Set(ByVal value As Global.System.Double)
            OnBaseLicChanging(value)
            ReportPropertyChanging("BaseLic")
            ' BaseLic goes through the same changing report, validation, changed report and hook
            ' order as every non-key property in this class.
            _BaseLic = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "BaseLic")
            ReportPropertyChanged("BaseLic")
            OnBaseLicChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for BaseLic, the last scalar property; it starts at 0.0.
    ''' </summary>
    Private _BaseLic As Global.System.Double
    Partial Private Sub OnBaseLicChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnBaseLicChanged()
    End Sub

    #End Region

    #Region "Navigation Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "estadisticascargatrabajo_estadisticas", "estadisticascargatrabajo")> _
    Public Property estadisticascargatrabajo() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of estadisticascargatrabajo)
        Get
            ' Asks the RelationshipManager for the collection at the estadisticascargatrabajo end
            ' of the named association. Both strings must match the model metadata. The
            ' estadisticas reference on estadisticascargatrabajo is the opposite end of the same
            ' association, so adding a child here also sets that child's reference, and removing
            ' it clears the reference.
            Return DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of estadisticascargatrabajo)("gestioncacoaModel.estadisticascargatrabajo_estadisticas", "estadisticascargatrabajo")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of estadisticascargatrabajo))
            ' Assigning Nothing is ignored, so the existing collection stays in place rather than
            ' being cleared.
            If (Not value Is Nothing) Then
                ' Attaches the supplied collection instance as this end of the association,
                ' replacing the one the getter would otherwise create. This lets a deserializer
                ' hand over a populated collection.
                DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of estadisticascargatrabajo)("gestioncacoaModel.estadisticascargatrabajo_estadisticas", "estadisticascargatrabajo", value)
            End If
        End Set
    End Property

    #End Region

End Class
