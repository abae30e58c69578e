' Holds one row of the tiposregistroentrada entity from the gestioncacoaModel model as an Entity
' Framework EntityObject: scalar columns live in private fields, and related entities are looked
' up through the RelationshipManager on every access. Every scalar setter runs the same sequence:
' the partial Changing hook, ReportPropertyChanging, StructuralObject.SetValidValue, the field
' write, ReportPropertyChanged and the partial Changed hook. The key setter runs this sequence
' only when the value actually differs. Createtiposregistroentrada fills the three non-nullable
' columns, and the others stay Nothing until assigned. The class is a data contract with
' IsReference set, so shared references and cycles through navigation properties survive
' serialization, while XmlIgnore and SoapIgnore keep navigation properties out of XML and SOAP
' output.
Option Strict Off
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="tiposregistroentrada"), _
 [Serializable](), _
 DataContractAttribute(IsReference:=True)> _
Partial Public Class tiposregistroentrada
    Inherits EntityObject

    '''<summary>
    ''' Create a new tiposregistroentrada object.
    '''</summary>
    Public Shared Function Createtiposregistroentrada(idTipoRegistroEntrada As Global.System.Int32, descripcion As Global.System.String, fechaAlta As Global.System.DateTime) As tiposregistroentrada
        ' The factory assigns through the public setters rather than the fields, so each value
        ' passes validation and change notification; the new instance is detached until some
        ' context adds it.
        Dim tiposregistroentrada As New tiposregistroentrada()
        ' The key field starts at 0 and its setter skips equal values, so passing 0 raises no
        ' notification; passing 7 goes from 0 to 7 and reports the change.
        tiposregistroentrada.idTipoRegistroEntrada = idTipoRegistroEntrada
        ' Descripcion is validated as non-nullable, so passing Nothing makes SetValidValue throw a
        ' ConstraintException and the factory returns nothing.
        tiposregistroentrada.Descripcion = descripcion
        ' FechaAlta is a DateTime structure, so any value passes validation unchanged, including
        ' DateTime.MinValue.
        tiposregistroentrada.FechaAlta = fechaAlta
        Return tiposregistroentrada
    End Function

    '''<summary>
    ''' Primitive property 'idTipoRegistroEntrada' is the entity key.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idTipoRegistroEntrada() As Global.System.Int32
        Get
            ' Returns the cached field; reading the property never queries the database.
            Return Me._idTipoRegistroEntrada
        End Get
        Set(value As Global.System.Int32)
            ' Equality guard: reassigning the current key fires no hooks and no notifications,
            ' unlike the other scalar setters, which report every assignment even when the value
            ' is the same.
            If (Me._idTipoRegistroEntrada <> value) Then
                Me.OnidTipoRegistroEntradaChanging(value)
                ' ReportPropertyChanging must come before the field write so the change tracker
                ' can record the original value; it is always paired with ReportPropertyChanged
                ' after the write.
                Me.ReportPropertyChanging("idTipoRegistroEntrada")
                ' For a non-nullable Int32, SetValidValue returns the value unchanged, so no range
                ' check is applied to the key.
                Me._idTipoRegistroEntrada = StructuralObject.SetValidValue(value, "idTipoRegistroEntrada")
                Me.ReportPropertyChanged("idTipoRegistroEntrada")
                ' The Changed hook runs after both notifications, so an implementation already
                ' sees the new value in the field.
                Me.OnidTipoRegistroEntradaChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key; it is 0 on a fresh instance until a setter or the factory
    ''' assigns it.
    ''' </summary>
    Private _idTipoRegistroEntrada As Global.System.Int32
    Partial Private Sub OnidTipoRegistroEntradaChanging(value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidTipoRegistroEntradaChanged()
    End Sub

    '''<summary>
    ''' Primitive property 'Ubicacion' is an Entity Framework scalar property of type 'String' and is mapped to the database as a column of type 'longtext'.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Ubicacion() As Global.System.String
        Get
            Return Me._Ubicacion
        End Get
        Set(value As Global.System.String)
            ' No equality check here, so assigning the text already stored still raises both
            ' notifications and both hooks.
            Me.OnUbicacionChanging(value)
            Me.ReportPropertyChanging("Ubicacion")
            ' The True argument declares the column nullable, so Nothing is stored as is instead
            ' of throwing.
            Me._Ubicacion = StructuralObject.SetValidValue(value, True, "Ubicacion")
            Me.ReportPropertyChanged("Ubicacion")
            Me.OnUbicacionChanged()
        End Set
    End Property
    ''' <summary>
    ''' Nothing until assigned; the factory leaves it unset.
    ''' </summary>
    Private _Ubicacion As Global.System.String
    Partial Private Sub OnUbicacionChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnUbicacionChanged()
    End Sub

    '''<summary>
    ''' Primitive property 'Contenido' is an Entity Framework scalar property of type 'String' and is mapped to the database as a column of type 'longtext'.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Contenido() As Global.System.String
        Get
            Return Me._Contenido
        End Get
        Set(value As Global.System.String)
            ' Follows the same nullable-string path as Ubicacion: every assignment is reported,
            ' and Nothing is accepted.
            Me.OnContenidoChanging(value)
            Me.ReportPropertyChanging("Contenido")
            ' True allows Nothing; the string is stored as given, with no length or content check
            ' in this setter.
            Me._Contenido = StructuralObject.SetValidValue(value, True, "Contenido")
            Me.ReportPropertyChanged("Contenido")
            Me.OnContenidoChanged()
        End Set
    End Property
    Private _Contenido As Global.System.String
    Partial Private Sub OnContenidoChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnContenidoChanged()
    End Sub

    '''<summary>
    ''' Primitive property 'Descripcion' is an Entity Framework scalar property of type 'String' and is mapped to the database as a column of type 'longtext'.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property Descripcion() As Global.System.String
        Get
            Return Me._Descripcion
        End Get
        Set(value As Global.System.String)
            ' The Changing hook receives the proposed value before validation, so an
            ' implementation can see a Nothing that the following lines will reject.
            Me.OnDescripcionChanging(value)
            Me.ReportPropertyChanging("Descripcion")
            ' False makes the column required: Nothing throws a ConstraintException after
            ' ReportPropertyChanging has run but before the field write and ReportPropertyChanged,
            ' so the old value stays stored.
            Me._Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
            Me.OnDescripcionChanged()
        End Set
    End Property
    ''' <summary>
    ''' Required column, yet Nothing on an instance built with New until Descripcion is assigned.
    ''' </summary>
    Private _Descripcion As Global.System.String
    Partial Private Sub OnDescripcionChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnDescripcionChanged()
    End Sub

    '''<summary>
    ''' Primitive property 'FechaAlta' is an Entity Framework scalar property of type 'DateTime' and is mapped to the database as a column of type 'datetime'.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property FechaAlta() As Global.System.DateTime
        Get
            Return Me._FechaAlta
        End Get
        Set(value As Global.System.DateTime)
            ' Every assignment is reported, even of the same date, because this setter has no
            ' equality guard.
            Me.OnFechaAltaChanging(value)
            Me.ReportPropertyChanging("FechaAlta")
            ' DateTime is a value type, so SetValidValue passes it through; there is no Nothing
            ' case to reject.
            Me._FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            Me.ReportPropertyChanged("FechaAlta")
            Me.OnFechaAltaChanged()
        End Set
    End Property
    ''' <summary>
    ''' Defaults to DateTime.MinValue when the object is built with New instead of the factory.
    ''' </summary>
    Private _FechaAlta As Global.System.DateTime
    Partial Private Sub OnFechaAltaChanging(value As Global.System.DateTime)
    End Sub
    Partial Private Sub OnFechaAltaChanged()
    End Sub

    '''<summary>
    ''' Primitive property 'FechaBaja' is an Entity Framework scalar property of type 'Nullable(Of DateTime)' and is mapped to the database as a column of type 'datetime'.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaBaja() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaBaja
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            ' Nothing is a legal value here and clears the date.
            Me.OnFechaBajaChanging(value)
            Me.ReportPropertyChanging("FechaBaja")
            ' For a Nullable(Of DateTime), SetValidValue returns the value as given, with or
            ' without a date.
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
            Me.OnFechaBajaChanged()
        End Set
    End Property
    ''' <summary>
    ''' Nothing until assigned; the factory does not set it.
    ''' </summary>
    Private _FechaBaja As Global.System.Nullable(Of Global.System.DateTime)
    Partial Private Sub OnFechaBajaChanging(value As Global.System.Nullable(Of Global.System.DateTime))
    End Sub
    Partial Private Sub OnFechaBajaChanged()
    End Sub

    '''<summary>
    ''' Primitive property 'idOrgano' is an Entity Framework scalar property of type 'Nullable(Of Int32)' and is mapped to the database as a column of type 'int'.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idOrgano() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idOrgano
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            ' This setter changes only the scalar column; it does not touch the organos navigation
            ' reference declared below.
            Me.OnidOrganoChanging(value)
            Me.ReportPropertyChanging("idOrgano")
            ' The nullable Int32 is stored unchanged; Nothing is accepted.
            Me._idOrgano = StructuralObject.SetValidValue(value, "idOrgano")
            Me.ReportPropertyChanged("idOrgano")
            Me.OnidOrganoChanged()
        End Set
    End Property
    ''' <summary>
    ''' Nothing until assigned.
    ''' </summary>
    Private _idOrgano As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidOrganoChanging(value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidOrganoChanged()
    End Sub

    '''<summary>
    ''' Primitive property 'DepartamentoOPersona' is an Entity Framework scalar property of type 'String' and is mapped to the database as a column of type 'longtext'.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property DepartamentoOPersona() As Global.System.String
        Get
            Return Me._DepartamentoOPersona
        End Get
        Set(value As Global.System.String)
            ' Every assignment is reported, even when the text is unchanged.
            Me.OnDepartamentoOPersonaChanging(value)
            Me.ReportPropertyChanging("DepartamentoOPersona")
            ' True marks the column nullable, so Nothing is stored without error.
            Me._DepartamentoOPersona = StructuralObject.SetValidValue(value, True, "DepartamentoOPersona")
            Me.ReportPropertyChanged("DepartamentoOPersona")
            Me.OnDepartamentoOPersonaChanged()
        End Set
    End Property
    ''' <summary>
    ''' Nothing until assigned; the factory leaves it unset.
    ''' </summary>
    Private _DepartamentoOPersona As Global.System.String
    Partial Private Sub OnDepartamentoOPersonaChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnDepartamentoOPersonaChanged()
    End Sub

    '''<summary>
    ''' Navigation property 'destinatariostiporegent'.
    '''</summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_Destinatariostiporegent_tiposregistroentrada", "destinatariostiporegent")> _
    Public Property destinatariostiporegent() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of destinatariostiporegent)
        Get
            ' Each read asks the RelationshipManager for the collection under the fully qualified
            ' relationship name and target role, so callers add or remove related entities through
            ' the returned EntityCollection rather than replacing it.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of destinatariostiporegent)("gestioncacoaModel.FK_Destinatariostiporegent_tiposregistroentrada", "destinatariostiporegent")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of destinatariostiporegent))
            ' Assigning Nothing is ignored and the existing collection stays; this setter exists
            ' because the property is a DataMember and must be writable during deserialization.
            If value IsNot Nothing Then
                ' InitializeRelatedCollection attaches the supplied collection as this
                ' relationship end; the relationship and role strings must match the model exactly
                ' or the call fails at run time.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of destinatariostiporegent)("gestioncacoaModel.FK_Destinatariostiporegent_tiposregistroentrada", "destinatariostiporegent", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' Navigation property 'organos'.
    '''</summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_tiposregistroentrada_organos", "organos")> _
    Public Property organos() As organos
        Get
            ' Returns the single related organos held in the EntityReference; the result is
            ' Nothing when no related entity is set or loaded.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of organos)("gestioncacoaModel.FK_tiposregistroentrada_organos", "organos").Value
        End Get
        Set(value As organos)
            ' Assigning replaces the related organos on the reference; assigning Nothing removes
            ' the relationship.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of organos)("gestioncacoaModel.FK_tiposregistroentrada_organos", "organos").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Exposes the EntityReference itself, hidden from designers by Browsable(False), so callers
    ''' can load or inspect the reference instead of only reading Value.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property organosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of organos)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of organos)("gestioncacoaModel.FK_tiposregistroentrada_organos", "organos")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of organos))
            ' As with the collections, assigning Nothing is ignored and the current reference
            ' stays in place.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of organos)("gestioncacoaModel.FK_tiposregistroentrada_organos", "organos", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' Navigation property 'registroentrada'.
    '''</summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registroentrada_tiposregistroentrada", "registroentrada")> _
    Public Property registroentrada() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of registroentrada)
        Get
            ' Each read resolves the registroentrada collection through the
            ' FK_registroentrada_tiposregistroentrada relationship; nothing is cached in this
            ' class.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registroentrada)("gestioncacoaModel.FK_registroentrada_tiposregistroentrada", "registroentrada")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of registroentrada))
            ' A Nothing assignment leaves the existing collection untouched.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registroentrada)("gestioncacoaModel.FK_registroentrada_tiposregistroentrada", "registroentrada", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' Navigation property 'remitentestiposregistroentrada'.
    '''</summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "remitentestiposregistroentrada_tiposregistroentrada", "remitentestiposregistroentrada")> _
    Public Property remitentestiposregistroentrada() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of remitentestiposregistroentrada)
        Get
            ' The relationship name here has to match the model's association name character for
            ' character; a mismatch appears only when this getter runs.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of remitentestiposregistroentrada)("gestioncacoaModel.remitentestiposregistroentrada_tiposregistroentrada", "remitentestiposregistroentrada")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of remitentestiposregistroentrada))
            ' A Nothing assignment is ignored; a non-null collection is handed to
            ' InitializeRelatedCollection.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of remitentestiposregistroentrada)("gestioncacoaModel.remitentestiposregistroentrada_tiposregistroentrada", "remitentestiposregistroentrada", value)
            End If
        End Set
    End Property

End Class
