' Defines an Entity Framework entity for the "enumeraciones" type of the gestioncacoaModel
' conceptual model; it derives from EntityObject so an ObjectContext can track it. Each scalar
' property wraps a private backing field. Each setter brackets the assignment with
' ReportPropertyChanging and ReportPropertyChanged, so the change tracker records the old and new
' state, and StructuralObject.SetValidValue enforces nullability. The navigation properties hold
' no fields of their own: they delegate to the entity's RelationshipManager, addressed by a
' relationship name and a target role that must match the attribute on each property. The shared
' factory fills the key and the non-nullable columns.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.Data.Entity.Core.Objects.DataClasses

''' <summary>
''' The EDM attribute ties this class to the conceptual entity by namespace and name, so renaming
''' the class or changing these strings breaks the mapping. IsReference:=True makes the data
''' contract serializer keep object identity, which lets cycles through the navigation properties
''' serialize without looping.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="enumeraciones"), [Serializable](), DataContractAttribute(IsReference:=True)> _
Public Class enumeraciones
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    '''Create a new enumeraciones object.
    ''' </summary>
    ''' <param name="idEnumeracion">Initial value of the idEnumeracion property.</param>
    ''' <param name="codigo">Initial value of the Codigo property.</param>
    ''' <param name="descripcion">Initial value of the Descripcion property.</param>
    ''' <param name="oculto">Initial value of the Oculto property.</param>
    Public Shared Function Createenumeraciones(idEnumeracion As Int32, codigo As String, descripcion As String, oculto As Boolean) As enumeraciones
        ' The New and property assignments go through the normal setters, so change notifications
        ' fire even on a detached object. Codigo and Descripcion passed as Nothing raise an
        ' exception here, because those setters reject null.
        Dim enumeraciones As New enumeraciones()
        enumeraciones.idEnumeracion = idEnumeracion
        enumeraciones.Codigo = codigo
        enumeraciones.Descripcion = descripcion
        enumeraciones.Oculto = oculto
        Return enumeraciones
    End Function

#End Region
#Region "Scalar Properties"

    ''' <summary>
    ''' The entity key. EntityKeyProperty:=True makes this value part of the identity the
    ''' ObjectContext uses to match instances to rows.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property idEnumeracion() As Int32
        Get
            Return Me._idEnumeracion
        End Get
        Set(value As Int32)
            ' Only this setter compares before reporting. Assigning the current value is therefore
            ' a no-op. This matters because the change tracker rejects modifications to key values
            ' of an attached entity, and a notification that is reported at all counts as a
            ' modification.
            If Me._idEnumeracion <> value Then
                Me.ReportPropertyChanging("idEnumeracion")
                Me._idEnumeracion = StructuralObject.SetValidValue(value, "idEnumeracion")
                Me.ReportPropertyChanged("idEnumeracion")
            End If
        End Set
    End Property
    Private _idEnumeracion As Int32

    ''' <summary>
    ''' Nullable group id, stored as a plain scalar and kept separate from the gruposenumeraciones
    ''' navigation below. This class does not copy values between the two.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property idGrupoEnumeracion() As Nullable(Of Int32)
        Get
            Return Me._idGrupoEnumeracion
        End Get
        Set(value As Nullable(Of Int32))
            ' Unlike the key setter, there is no equality check, so assigning the same value still
            ' reports a change for this property.
            Me.ReportPropertyChanging("idGrupoEnumeracion")
            Me._idGrupoEnumeracion = StructuralObject.SetValidValue(value, "idGrupoEnumeracion")
            Me.ReportPropertyChanged("idGrupoEnumeracion")
        End Set
    End Property
    Private _idGrupoEnumeracion As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Codigo")
            ' The False argument marks the string as non-nullable. SetValidValue throws when value
            ' is Nothing, and in that case _Codigo keeps its old value even though
            ' ReportPropertyChanging has already run.
            Me._Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Descripcion")
            ' Same non-nullable rule as Codigo: Nothing is rejected, while an empty string is
            ' accepted.
            Me._Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property ValorAlfabetico1() As String
        Get
            Return Me._ValorAlfabetico1
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("ValorAlfabetico1")
            ' True allows Nothing, matching IsNullable:=True on the attribute. The same pattern
            ' covers every ValorAlfabetico property.
            Me._ValorAlfabetico1 = StructuralObject.SetValidValue(value, True, "ValorAlfabetico1")
            Me.ReportPropertyChanged("ValorAlfabetico1")
        End Set
    End Property
    Private _ValorAlfabetico1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property ValorAlfabetico2() As String
        Get
            Return Me._ValorAlfabetico2
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("ValorAlfabetico2")
            Me._ValorAlfabetico2 = StructuralObject.SetValidValue(value, True, "ValorAlfabetico2")
            Me.ReportPropertyChanged("ValorAlfabetico2")
        End Set
    End Property
    Private _ValorAlfabetico2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property ValorNumerico1() As Nullable(Of Double)
        Get
            Return Me._ValorNumerico1
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("ValorNumerico1")
            ' For Nullable(Of Double), SetValidValue does no null check. The value, including
            ' Nothing, is stored as given.
            Me._ValorNumerico1 = StructuralObject.SetValidValue(value, "ValorNumerico1")
            Me.ReportPropertyChanged("ValorNumerico1")
        End Set
    End Property
    Private _ValorNumerico1 As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property ValorNumerico2() As Nullable(Of Double)
        Get
            Return Me._ValorNumerico2
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("ValorNumerico2")
            Me._ValorNumerico2 = StructuralObject.SetValidValue(value, "ValorNumerico2")
            Me.ReportPropertyChanged("ValorNumerico2")
        End Set
    End Property
    Private _ValorNumerico2 As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property ValorAlfabetico3() As String
        Get
            Return Me._ValorAlfabetico3
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("ValorAlfabetico3")
            Me._ValorAlfabetico3 = StructuralObject.SetValidValue(value, True, "ValorAlfabetico3")
            Me.ReportPropertyChanged("ValorAlfabetico3")
        End Set
    End Property
    Private _ValorAlfabetico3 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property ValorAlfabetico4() As String
        Get
            Return Me._ValorAlfabetico4
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("ValorAlfabetico4")
            Me._ValorAlfabetico4 = StructuralObject.SetValidValue(value, True, "ValorAlfabetico4")
            Me.ReportPropertyChanged("ValorAlfabetico4")
        End Set
    End Property
    Private _ValorAlfabetico4 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property ValorAlfabeticoLargo() As String
        Get
            Return Me._ValorAlfabeticoLargo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("ValorAlfabeticoLargo")
            Me._ValorAlfabeticoLargo = StructuralObject.SetValidValue(value, True, "ValorAlfabeticoLargo")
            Me.ReportPropertyChanged("ValorAlfabeticoLargo")
        End Set
    End Property
    Private _ValorAlfabeticoLargo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Fecha1() As Nullable(Of Date)
        Get
            Return Me._Fecha1
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("Fecha1")
            ' Nullable dates are stored unchanged. No range or ordering between Fecha1 and Fecha2
            ' is enforced here.
            Me._Fecha1 = StructuralObject.SetValidValue(value, "Fecha1")
            Me.ReportPropertyChanged("Fecha1")
        End Set
    End Property
    Private _Fecha1 As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Fecha2() As Nullable(Of Date)
        Get
            Return Me._Fecha2
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("Fecha2")
            Me._Fecha2 = StructuralObject.SetValidValue(value, "Fecha2")
            Me.ReportPropertyChanged("Fecha2")
        End Set
    End Property
    Private _Fecha2 As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Orden() As Nullable(Of Int32)
        Get
            Return Me._Orden
        End Get
        Set(value As Nullable(Of Int32))
            Me.ReportPropertyChanging("Orden")
            ' A nullable integer, so Nothing is allowed. Nothing in this class orders or validates
            ' it.
            Me._Orden = StructuralObject.SetValidValue(value, "Orden")
            Me.ReportPropertyChanged("Orden")
        End Set
    End Property
    Private _Orden As Nullable(Of Int32)

    ''' <summary>
    ''' Non-nullable Boolean. A new instance defaults to False until the factory or a caller sets
    ''' it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property Oculto() As Boolean
        Get
            Return Me._Oculto
        End Get
        Set(value As Boolean)
            Me.ReportPropertyChanging("Oculto")
            Me._Oculto = StructuralObject.SetValidValue(value, "Oculto")
            Me.ReportPropertyChanged("Oculto")
        End Set
    End Property
    Private _Oculto As Boolean

#End Region
#Region "Navigation Properties"

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep this collection out of XML and SOAP serialization, but
    ''' DataMember still includes it in data contract serialization. The same attribute set appears
    ''' on every collection navigation below.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "coef_enumeraciones", "coeficientescalculocostes")> _
    Public Property coeficientescalculocostes() As EntityCollection(Of coeficientescalculocostes)
        Get
            ' The relationship manager creates or returns the tracked collection for the
            ' "coef_enumeraciones" association, seen from the "coeficientescalculocostes" role.
            ' The getter never returns Nothing, but the collection is empty until it is loaded or
            ' filled.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of coeficientescalculocostes)("gestioncacoaModel.coef_enumeraciones", "coeficientescalculocostes")
        End Get
        Set(value As EntityCollection(Of coeficientescalculocostes))
            ' The setter exists so that serializers can hand in a collection. It only attaches a
            ' supplied collection, and assigning Nothing leaves the current one in place.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of coeficientescalculocostes)("gestioncacoaModel.coef_enumeraciones", "coeficientescalculocostes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Related entidades rows reached through the "FK_entidades_tipodomicilio_enumeracion"
    ''' association. The relationship string in the getter and in the setter must stay identical.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_entidades_tipodomicilio_enumeracion", "entidades")> _
    Public Property entidades() As EntityCollection(Of entidades)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of entidades)("gestioncacoaModel.FK_entidades_tipodomicilio_enumeracion", "entidades")
        End Get
        Set(value As EntityCollection(Of entidades))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of entidades)("gestioncacoaModel.FK_entidades_tipodomicilio_enumeracion", "entidades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Single-valued navigation to the group, as opposed to the collections around it. It reads and
    ''' writes through the EntityReference that gruposenumeracionesReference exposes.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_enumeraciones_gruposenumeracion", "gruposenumeraciones")> _
    Public Property gruposenumeraciones() As gruposenumeraciones
        Get
            ' Returns the Value of the related reference. This is Nothing when no group is related
            ' or when the related group has not been loaded into the context.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposenumeraciones)("gestioncacoaModel.FK_enumeraciones_gruposenumeracion", "gruposenumeraciones").Value
        End Get
        Set(value As gruposenumeraciones)
            ' Assigning Value changes the relationship in the tracker; assigning Nothing removes
            ' it. The idGrupoEnumeracion scalar is not touched by this code.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposenumeraciones)("gestioncacoaModel.FK_enumeraciones_gruposenumeracion", "gruposenumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the reference object itself, so callers can load it or inspect its state.
    ''' BrowsableAttribute(False) hides it from designer property grids.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property gruposenumeracionesReference() As EntityReference(Of gruposenumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposenumeraciones)("gestioncacoaModel.FK_enumeraciones_gruposenumeracion", "gruposenumeraciones")
        End Get
        Set(value As EntityReference(Of gruposenumeraciones))
            ' As with the collections, Nothing is ignored and only a supplied reference is used to
            ' initialize the relationship.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposenumeraciones)("gestioncacoaModel.FK_enumeraciones_gruposenumeracion", "gruposenumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Related ficheros through the "FK_fichero_tipo" association. The getter and setter repeat the
    ''' relationship name and role, so both must be edited together.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_fichero_tipo", "ficheros")> _
    Public Property ficheros() As EntityCollection(Of ficheros)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ficheros)("gestioncacoaModel.FK_fichero_tipo", "ficheros")
        End Get
        Set(value As EntityCollection(Of ficheros))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ficheros)("gestioncacoaModel.FK_fichero_tipo", "ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Related permisos through "FK_permisos_enumeraciones". The get and set pattern is the same as
    ''' for the other collections.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_permisos_enumeraciones", "permisos")> _
    Public Property permisos() As EntityCollection(Of permisos)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of permisos)("gestioncacoaModel.FK_permisos_enumeraciones", "permisos")
        End Get
        Set(value As EntityCollection(Of permisos))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of permisos)("gestioncacoaModel.FK_permisos_enumeraciones", "permisos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' plantillas is reachable through two associations. This property uses
    ''' "FK_plantillas_02_enumeraciones_Grupo"; plantillas1 below uses the "_Tipo" one. The
    ''' relationship string, not the property name, decides which set of rows is returned.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_plantillas_02_enumeraciones_Grupo", "plantillas")> _
    Public Property plantillas() As EntityCollection(Of plantillas)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of plantillas)("gestioncacoaModel.FK_plantillas_02_enumeraciones_Grupo", "plantillas")
        End Get
        Set(value As EntityCollection(Of plantillas))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of plantillas)("gestioncacoaModel.FK_plantillas_02_enumeraciones_Grupo", "plantillas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second association to plantillas, "FK_plantillas_02_enumeraciones_Tipo". Its contents are
    ''' independent of the plantillas property even though the element type is the same.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_plantillas_02_enumeraciones_Tipo", "plantillas")> _
    Public Property plantillas1() As EntityCollection(Of plantillas)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of plantillas)("gestioncacoaModel.FK_plantillas_02_enumeraciones_Tipo", "plantillas")
        End Get
        Set(value As EntityCollection(Of plantillas))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of plantillas)("gestioncacoaModel.FK_plantillas_02_enumeraciones_Tipo", "plantillas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Related usuarios through "FK_usuarios_enumeraciones", handled like the other collection
    ''' navigations.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_usuarios_enumeraciones", "usuarios")> _
    Public Property usuarios() As EntityCollection(Of usuarios)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of usuarios)("gestioncacoaModel.FK_usuarios_enumeraciones", "usuarios")
        End Get
        Set(value As EntityCollection(Of usuarios))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of usuarios)("gestioncacoaModel.FK_usuarios_enumeraciones", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' planescalculocostes is also linked twice. This property follows "plan_enumeraciones", and
    ''' planescalculocostes1 follows "tipo_enumeraciones".
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "plan_enumeraciones", "planescalculocostes")> _
    Public Property planescalculocostes() As EntityCollection(Of planescalculocostes)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of planescalculocostes)("gestioncacoaModel.plan_enumeraciones", "planescalculocostes")
        End Get
        Set(value As EntityCollection(Of planescalculocostes))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of planescalculocostes)("gestioncacoaModel.plan_enumeraciones", "planescalculocostes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Related simulaciones through the "simulacionTipo" association, using the same lazy
    ''' collection and null-guarded setter as the others.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "simulacionTipo", "simulaciones")> _
    Public Property simulaciones() As EntityCollection(Of simulaciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of simulaciones)("gestioncacoaModel.simulacionTipo", "simulaciones")
        End Get
        Set(value As EntityCollection(Of simulaciones))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of simulaciones)("gestioncacoaModel.simulacionTipo", "simulaciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second association to planescalculocostes, "tipo_enumeraciones". A plan can appear here, in
    ''' planescalculocostes, in both or in neither, depending on which association links it to this
    ''' row.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "tipo_enumeraciones", "planescalculocostes")> _
    Public Property planescalculocostes1() As EntityCollection(Of planescalculocostes)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of planescalculocostes)("gestioncacoaModel.tipo_enumeraciones", "planescalculocostes")
        End Get
        Set(value As EntityCollection(Of planescalculocostes))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of planescalculocostes)("gestioncacoaModel.tipo_enumeraciones", "planescalculocostes", value)
            End If
        End Set
    End Property

#End Region
End Class
