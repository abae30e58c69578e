'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="estadisticascargatrabajo"),  _
 Global.System.Serializable(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Partial Public Class estadisticascargatrabajo
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

    #Region "Factory Method"

    '''<summary>
    ''' Create a new estadisticascargatrabajo object.
    '''</summary>
    '''<param name="idestadisticascargatrabajo">Initial value of the idestadisticascargatrabajo property.</param>
    '''<param name="idEstadisticas">Initial value of the idEstadisticas property.</param>
    '''<param name="codigo">Initial value of the Codigo property.</param>
    '''<param name="formulaA">Initial value of the FormulaA property.</param>
    '''<param name="formulaB">Initial value of the FormulaB property.</param>
    '''<param name="formulaC">Initial value of the FormulaC property.</param>
    '''<param name="limite">Initial value of the Limite property.</param>
    '''<param name="valorMaximo">Initial value of the ValorMaximo property.</param>
    '''<param name="simplificada">Initial value of the simplificada property.</param>
    '''<param name="superficie">Initial value of the superficie property.</param>
    '''<param name="indice">Initial value of the indice property.</param>
    '''<param name="hpUsos">Initial value of the hpUsos property.</param>
    Public Shared Function Createestadisticascargatrabajo(ByVal idestadisticascargatrabajo As Global.System.Int32, ByVal idEstadisticas As Global.System.Int32, ByVal codigo As Global.System.String, ByVal formulaA As Global.System.Double, ByVal formulaB As Global.System.Double, ByVal formulaC As Global.System.Double, ByVal limite As Global.System.Double, ByVal valorMaximo As Global.System.Double, ByVal simplificada As Global.System.Boolean, ByVal superficie As Global.System.Double, ByVal indice As Global.System.Double, ByVal hpUsos As Global.System.Double) As estadisticascargatrabajo
        ' Builds a detached instance from 12 required values and routes each through its setter.
        ' Unlike Createestadisticas, it takes a String, Codigo, whose setter rejects Nothing. A
        ' call with Codigo Nothing therefore throws partway through and returns no object.
        Dim estadisticascargatrabajo As New estadisticascargatrabajo()
        ' With 0 the key setter skips its body and leaves the default untouched, raising nothing.
        ' With 3 it runs the changing hook, both reports and the changed hook once.
        estadisticascargatrabajo.idestadisticascargatrabajo = idestadisticascargatrabajo
        ' Only the scalar is set here. The estadisticas navigation reference stays empty, and
        ' nothing in this class copies a parent's key into this field or reads this field to find
        ' a parent.
        estadisticascargatrabajo.idEstadisticas = idEstadisticas
        ' A Nothing codigo makes SetValidValue raise a ConstraintException after the changing hook
        ' and ReportPropertyChanging have run, so none of the assignments below it happen.
        estadisticascargatrabajo.Codigo = codigo
        ' FormulaA, FormulaB and FormulaC are stored as numbers only; nothing here evaluates or
        ' combines them.
        estadisticascargatrabajo.FormulaA = formulaA
        estadisticascargatrabajo.FormulaB = formulaB
        estadisticascargatrabajo.FormulaC = formulaC
        ' Limite and ValorMaximo are not compared, so Limite 10 with ValorMaximo 5 is accepted as
        ' is.
        estadisticascargatrabajo.Limite = limite
        estadisticascargatrabajo.ValorMaximo = valorMaximo
        ' Independent of the simplificada on estadisticas; setting True here leaves any related
        ' estadisticas unchanged.
        estadisticascargatrabajo.simplificada = simplificada
        estadisticascargatrabajo.superficie = superficie
        estadisticascargatrabajo.indice = indice
        estadisticascargatrabajo.hpUsos = hpUsos
        ' The new object is linked to no estadisticas yet and is saved only after a caller adds it
        ' to a context.
        Return estadisticascargatrabajo
    End Function

    #End Region

    #Region "Primitive Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idestadisticascargatrabajo() As Global.System.Int32
        Get
            Return _idestadisticascargatrabajo
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Skipping equal values keeps the tracker from rejecting a key change when code
            ' reassigns the same key to a tracked entity. Different values still reach that check.
            If _idestadisticascargatrabajo <> value Then
                OnidestadisticascargatrabajoChanging(value)
                ReportPropertyChanging("idestadisticascargatrabajo")
                ' For Int32, SetValidValue returns the argument as is, so the key stored equals
                ' value.
                _idestadisticascargatrabajo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idestadisticascargatrabajo")
                ReportPropertyChanged("idestadisticascargatrabajo")
                OnidestadisticascargatrabajoChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Entity key member, marked by EntityKeyProperty true; it is 0 on a new instance.
    ''' </summary>
    Private _idestadisticascargatrabajo As Global.System.Int32
    Partial Private Sub OnidestadisticascargatrabajoChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidestadisticascargatrabajoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idEstadisticas() As Global.System.Int32
        Get
            Return _idEstadisticas
        End Get
        Set(ByVal value As Global.System.Int32)
            ' No equality guard here, so reassigning the same idEstadisticas still runs both hooks
            ' and both reports.
            OnidEstadisticasChanging(value)
            ReportPropertyChanging("idEstadisticas")
            ' Changing this number does not move the object between parents; the estadisticas
            ' reference is managed separately through the RelationshipManager.
            _idEstadisticas = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idEstadisticas")
            ReportPropertyChanged("idEstadisticas")
            OnidEstadisticasChanged()
        End Set
    End Property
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
    Public Property Codigo() As Global.System.String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As Global.System.String)
            ' The hook receives the proposed string before validation, so it may see Nothing even
            ' though Nothing is rejected two lines below.
            OnCodigoChanging(value)
            ReportPropertyChanging("Codigo")
            ' False declares the value non-nullable. Nothing raises a ConstraintException, leaving
            ' the field unchanged and skipping the changed report and hook. Any other string is
            ' stored as given, with no trimming or length check.
            _Codigo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
            OnCodigoChanged()
        End Set
    End Property
    ''' <summary>
    ''' Nothing on a new instance until assigned; the factory always assigns it, so factory-built
    ''' objects start with a non-null Codigo.
    ''' </summary>
    Private _Codigo As Global.System.String
    Partial Private Sub OnCodigoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCodigoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FormulaA() As Global.System.Double
        Get
            Return _FormulaA
        End Get
        Set(ByVal value As Global.System.Double)
            OnFormulaAChanging(value)
            ReportPropertyChanging("FormulaA")
            ' The Double is stored unchanged; FormulaA is never checked against FormulaB or
            ' FormulaC.
            _FormulaA = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FormulaA")
            ReportPropertyChanged("FormulaA")
            OnFormulaAChanged()
        End Set
    End Property
    Private _FormulaA As Global.System.Double
    Partial Private Sub OnFormulaAChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnFormulaAChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FormulaB() As Global.System.Double
        Get
            Return _FormulaB
        End Get
        Set(ByVal value As Global.System.Double)
            OnFormulaBChanging(value)
            ReportPropertyChanging("FormulaB")
            _FormulaB = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FormulaB")
            ReportPropertyChanged("FormulaB")
            OnFormulaBChanged()
        End Set
    End Property
    Private _FormulaB As Global.System.Double
    Partial Private Sub OnFormulaBChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnFormulaBChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FormulaC() As Global.System.Double
        Get
            Return _FormulaC
        End Get
        Set(ByVal value As Global.System.Double)
            OnFormulaCChanging(value)
            ReportPropertyChanging("FormulaC")
            _FormulaC = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FormulaC")
            ReportPropertyChanged("FormulaC")
            OnFormulaCChanged()
        End Set
    End Property
    Private _FormulaC As Global.System.Double
    Partial Private Sub OnFormulaCChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnFormulaCChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Limite() As Global.System.Double
        Get
            Return _Limite
        End Get
        Set(ByVal value As Global.System.Double)
            OnLimiteChanging(value)
            ReportPropertyChanging("Limite")
            ' Limite accepts any Double, including values above ValorMaximo.
            _Limite = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Limite")
            ReportPropertyChanged("Limite")
            OnLimiteChanged()
        End Set
    End Property
    Private _Limite As Global.System.Double
    Partial Private Sub OnLimiteChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnLimiteChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ValorMaximo() As Global.System.Double
        Get
            Return _ValorMaximo
        End Get
        Set(ByVal value As Global.System.Double)
            OnValorMaximoChanging(value)
            ReportPropertyChanging("ValorMaximo")
            ' Reports only ValorMaximo, so a listener watching Limite is not told when this
            ' changes.
            _ValorMaximo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "ValorMaximo")
            ReportPropertyChanged("ValorMaximo")
            OnValorMaximoChanged()
        End Set
    End Property
    Private _ValorMaximo As Global.System.Double
    Partial Private Sub OnValorMaximoChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnValorMaximoChanged()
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
            ' Stores the Boolean as given through the Boolean overload of SetValidValue.
            _simplificada = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "simplificada")
            ReportPropertyChanged("simplificada")
            OnsimplificadaChanged()
        End Set
    End Property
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
    Public Property superficie() As Global.System.Double
        Get
            Return _superficie
        End Get
        Set(ByVal value As Global.System.Double)
            OnsuperficieChanging(value)
            ReportPropertyChanging("superficie")
            ' superficie accepts zero and negative values, since nothing here checks the sign.
            _superficie = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "superficie")
            ReportPropertyChanged("superficie")
            OnsuperficieChanged()
        End Set
    End Property
    Private _superficie As Global.System.Double
    Partial Private Sub OnsuperficieChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnsuperficieChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property indice() As Global.System.Double
        Get
            Return _indice
        End Get
        Set(ByVal value As Global.System.Double)
            OnindiceChanging(value)
            ReportPropertyChanging("indice")
            ' indice is a Double despite its name; fractional values are stored as passed.
            _indice = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "indice")
            ReportPropertyChanged("indice")
            OnindiceChanged()
        End Set
    End Property
    Private _indice As Global.System.Double
    Partial Private Sub OnindiceChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnindiceChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property hpUsos() As Global.System.Double
        Get
            Return _hpUsos
        End Get
        Set(ByVal value As Global.System.Double)
            OnhpUsosChanging(value)
            ReportPropertyChanging("hpUsos")
            ' hpUsos is stored without any link to the parent's Double values.
            _hpUsos = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "hpUsos")
            ReportPropertyChanged("hpUsos")
            OnhpUsosChanged()
        End Set
    End Property
    Private _hpUsos As Global.System.Double
    Partial Private Sub OnhpUsosChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnhpUsosChanged()
    End Sub

    #End Region

    #Region "Navigation Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "estadisticascargatrabajo_estadisticas", "estadisticas")> _
    Public Property estadisticas() As estadisticas
        Get
            ' Reads Value from the reference at the estadisticas end of the shared association and
            ' returns Nothing when the reference currently holds no entity, so callers must check
            ' before dereferencing.
            Return DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadisticas)("gestioncacoaModel.estadisticascargatrabajo_estadisticas", "estadisticas").Value
        End Get
        Set(ByVal value As estadisticas)
            ' Setting Value re-points the relationship. This object leaves the old parent's
            ' estadisticascargatrabajo collection and joins the new parent's, and assigning
            ' Nothing removes it from the relationship.
            DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadisticas)("gestioncacoaModel.estadisticascargatrabajo_estadisticas", "estadisticas").Value = value
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property estadisticasReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of estadisticas)
        Get
            ' Returns the EntityReference itself rather than its Value, giving access to members
            ' such as Load, IsLoaded and EntityKey. Browsable false hides it from design-time
            ' property grids.
            Return DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadisticas)("gestioncacoaModel.estadisticascargatrabajo_estadisticas", "estadisticas")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of estadisticas))
            ' A Nothing value is ignored, so the existing reference object is kept.
            If (Not value Is Nothing) Then
                ' Installs the supplied reference instance as this end of the association, which
                ' lets a deserializer restore the reference object it read.
                DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of estadisticas)("gestioncacoaModel.estadisticascargatrabajo_estadisticas", "estadisticas", value)
            End If
        End Set
    End Property

    #End Region

End Class
