' Two Entity Framework entity classes, built on EntityObject and mapped to the gestioncacoaModel
' model: a registry signer linked to a person, an optional mail account and collections of
' validators and organs, and a log row. Every mapped setter wraps its field write between
' ReportPropertyChanging and ReportPropertyChanged, so the owning ObjectContext sees each change.
' SetValidValue enforces each column's nullability. Navigation properties resolve through the
' RelationshipManager using association and role name strings, which must match the model exactly.
' GeneraLog builds a log row, adds it to the given context and saves at once.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity for a registry signer. DataContract with IsReference=True keeps object identity when the
''' graph is serialized, so cycles through the navigation collections do not recurse endlessly.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="firmantesregistro")>
<DataContractAttribute(IsReference:=True)>
Public Class firmantesregistro
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields are read and written only through the mapped properties below, so the change
    ''' tracker sees every write.
    ''' </summary>
    Private _idFirmante As Integer
    Private _Cargo As String
    Private _LocalizacionFirma As String
    Private _ContactoFirma As String
    Private _idCuentaCorreo As Nullable(Of Integer)
    Private _FechaBaja As Nullable(Of DateTime)
    Private _idPersona As Integer

    ''' <summary>
    ''' Not mapped, because it has no Edm attribute. It is built from the related personas entity,
    ''' so that relation must be loaded or set, or reading this throws. For example, Apellidos "A B"
    ''' and Nombre "C" give "A B, C".
    ''' </summary>
    Public ReadOnly Property ApellidosNombre As String
        Get
            Return personas.Apellidos & ", " & personas.Nombre
        End Get
    End Property

    ''' <summary>
    ''' Continuing the example, with Cargo "Jefe" this gives "A B, C (Jefe)". Because &amp; treats
    ''' Nothing as an empty string, a Cargo of Nothing gives "A B, C ()".
    ''' </summary>
    Public ReadOnly Property NombreYCargo As String
        Get
            Return ApellidosNombre & " (" & Cargo & ")"
        End Get
    End Property

    ''' <summary>
    ''' Nullable view over the non-nullable idPersona, for binding to controls that work with
    ''' Integer?. The getter always returns a value.
    ''' </summary>
    Public Property idPersona_Nulable() As Nullable(Of Integer)
        Get
            Return idPersona
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nothing is ignored, and idPersona keeps its current value. For example, with
            ' idPersona 5, setting Nothing still leaves 5.
            If value.HasValue Then
                ' Goes through the idPersona setter, so change tracking records the write there.
                idPersona = value.Value
            End If
            ' Raised even when Nothing was ignored. It only notifies listeners of this name;
            ' tracking is handled by idPersona.
            OnPropertyChanged("idPersona_Nulable")
        End Set
    End Property

    ''' <summary>
    ''' Fills only the non-nullable members, and leaves idCuentaCorreo and FechaBaja as Nothing.
    ''' Passing Nothing for any of the three strings throws ConstraintException from SetValidValue.
    ''' The new object is not attached to any context.
    ''' </summary>
    Public Shared Function Createfirmantesregistro(ByVal idFirmante As Integer, ByVal cargo As String, ByVal localizacionFirma As String, ByVal contactoFirma As String, ByVal idPersona As Integer) As firmantesregistro
        Dim nuevo As New firmantesregistro
        nuevo.idFirmante = idFirmante
        nuevo.Cargo = cargo
        nuevo.LocalizacionFirma = localizacionFirma
        nuevo.ContactoFirma = contactoFirma
        nuevo.idPersona = idPersona
        Return nuevo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idFirmante() As Integer
        Get
            Return _idFirmante
        End Get
        Set(ByVal value As Integer)
            ' Reports only an actual change, so assigning the same key is a no-op. Changing the
            ' key of an entity already tracked by a context is rejected by ReportPropertyChanging.
            If (_idFirmante <> value) Then
                ReportPropertyChanging("idFirmante")
                _idFirmante = StructuralObject.SetValidValue(value, "idFirmante")
                ReportPropertyChanged("idFirmante")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Cargo() As String
        Get
            Return _Cargo
        End Get
        Set(ByVal value As String)
            ' Unlike the key setter, this reports even when the value is unchanged. The changing
            ' report must precede the assignment and the changed report follow it, so the tracker
            ' captures the original value before marking the property modified.
            ReportPropertyChanging("Cargo")
            ' The False argument marks the column as non-nullable, so assigning Nothing throws
            ' ConstraintException and the field is not updated.
            _Cargo = StructuralObject.SetValidValue(value, False, "Cargo")
            ReportPropertyChanged("Cargo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property LocalizacionFirma() As String
        Get
            Return _LocalizacionFirma
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("LocalizacionFirma")
            _LocalizacionFirma = StructuralObject.SetValidValue(value, False, "LocalizacionFirma")
            ReportPropertyChanged("LocalizacionFirma")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ContactoFirma() As String
        Get
            Return _ContactoFirma
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ContactoFirma")
            _ContactoFirma = StructuralObject.SetValidValue(value, False, "ContactoFirma")
            ReportPropertyChanged("ContactoFirma")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCuentaCorreo() As Nullable(Of Integer)
        Get
            Return _idCuentaCorreo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idCuentaCorreo")
            ' Nullable column: Nothing is accepted and stored as a database null.
            _idCuentaCorreo = StructuralObject.SetValidValue(value, "idCuentaCorreo")
            ReportPropertyChanged("idCuentaCorreo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja() As Nullable(Of DateTime)
        Get
            Return _FechaBaja
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaBaja")
            ' Nothing is accepted here, so the record can exist without this date.
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPersona() As Integer
        Get
            Return _idPersona
        End Get
        Set(ByVal value As Integer)
            ' Also the target of idPersona_Nulable's setter, which is why that property never
            ' bypasses change tracking.
            ReportPropertyChanging("idPersona")
            _idPersona = StructuralObject.SetValidValue(value, "idPersona")
            ReportPropertyChanged("idPersona")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_firmantesregistro_cuentascorreo", "cuentascorreo")>
    Public Property cuentascorreo() As cuentascorreo
        Get
            ' Returns Nothing when the related mail account is not loaded or not set. Assigning
            ' through the setter below changes the relationship in the context's state.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("gestioncacoaModel.FK_firmantesregistro_cuentascorreo", "cuentascorreo").Value
        End Get
        Set(ByVal value As cuentascorreo)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("gestioncacoaModel.FK_firmantesregistro_cuentascorreo", "cuentascorreo").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden from designers. It exposes the EntityReference itself, so callers can call Load or
    ''' check IsLoaded.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property cuentascorreoReference() As EntityReference(Of cuentascorreo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("gestioncacoaModel.FK_firmantesregistro_cuentascorreo", "cuentascorreo")
        End Get
        Set(ByVal value As EntityReference(Of cuentascorreo))
            ' A Nothing value is silently ignored. A non-null value is attached as this entity's
            ' reference for the association, which lets a deserialized reference be rebound.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cuentascorreo)("gestioncacoaModel.FK_firmantesregistro_cuentascorreo", "cuentascorreo", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_firmantesregistro_personas", "personas")>
    Public Property personas() As personas
        Get
            ' ApellidosNombre dereferences this value directly, so it must not be Nothing when
            ' that property is read.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of personas)("gestioncacoaModel.FK_firmantesregistro_personas", "personas").Value
        End Get
        Set(ByVal value As personas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of personas)("gestioncacoaModel.FK_firmantesregistro_personas", "personas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property personasReference() As EntityReference(Of personas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of personas)("gestioncacoaModel.FK_firmantesregistro_personas", "personas")
        End Get
        Set(ByVal value As EntityReference(Of personas))
            ' Same rule as cuentascorreoReference: Nothing is skipped, and only a real reference
            ' is initialized.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of personas)("gestioncacoaModel.FK_firmantesregistro_personas", "personas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_validadoresregistrosalida_firmantesregistro", "validadoresregistrosalida")>
    Public Property validadoresregistrosalida() As EntityCollection(Of validadoresregistrosalida)
        Get
            ' Returns the live EntityCollection for this association. Adding or removing items
            ' changes relationship state in the context rather than working on a copy.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of validadoresregistrosalida)("gestioncacoaModel.FK_validadoresregistrosalida_firmantesregistro", "validadoresregistrosalida")
        End Get
        Set(ByVal value As EntityCollection(Of validadoresregistrosalida))
            ' Assigning Nothing leaves the existing collection in place.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of validadoresregistrosalida)("gestioncacoaModel.FK_validadoresregistrosalida_firmantesregistro", "validadoresregistrosalida", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_validadorestiposregistrosalida_firmantesregistro", "validadorestiposregistrosalida")>
    Public Property validadorestiposregistrosalida() As EntityCollection(Of validadorestiposregistrosalida)
        Get
            ' Same pattern as validadoresregistrosalida, but for a separate association name, so
            ' the two collections are independent.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of validadorestiposregistrosalida)("gestioncacoaModel.FK_validadorestiposregistrosalida_firmantesregistro", "validadorestiposregistrosalida")
        End Get
        Set(ByVal value As EntityCollection(Of validadorestiposregistrosalida))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of validadorestiposregistrosalida)("gestioncacoaModel.FK_validadorestiposregistrosalida_firmantesregistro", "validadorestiposregistrosalida", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "organos_firmantes", "organos")>
    Public Property organos() As EntityCollection(Of organos)
        Get
            ' The association is named organos_firmantes, not following the FK_ pattern of the
            ' others. The string must still match the model exactly.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of organos)("gestioncacoaModel.organos_firmantes", "organos")
        End Get
        Set(ByVal value As EntityCollection(Of organos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of organos)("gestioncacoaModel.organos_firmantes", "organos", value)
            End If
        End Set
    End Property

End Class


''' <summary>
''' Entity for one log row. It is serializable in the same way as firmantesregistro.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="logs")>
<DataContractAttribute(IsReference:=True)>
Public Class logs
    Inherits EntityObject

    Private _idLog As Integer
    Private _Tabla As String
    Private _Aplicacion As String
    Private _id As Integer
    Private _Usuario As String
    Private _ip As String
    Private _FechaHora As Nullable(Of DateTime)
    Private _LogXML As String
    Private _idConexion As Nullable(Of Integer)
    Private _idTimeStamp As Nullable(Of Double)
    Private _Tipo As String
    Private _idRelacionado As Nullable(Of Integer)

    ''' <summary>
    ''' Builds a log, adds it to bd and saves immediately. It returns idLog as read after
    ''' SaveChanges, so any key the store generates reaches the caller. Tabla and idConexion are not
    ''' set and stay Nothing.
    ''' </summary>
    Public Shared Function GeneraLog(ByVal bd As gestioncacoaEntities, ByVal aplicacion As String, ByVal id As Integer, ByVal idrelacionado As Integer?, Tipo As String, ByVal LogXML As String) As Integer
        Dim log As New logs
        With log
            .Aplicacion = aplicacion
            .LogXML = LogXML
            .id = id
            .idRelacionado = idrelacionado
            ' The address comes from the ip member of the context, so each log records that
            ' context's value.
            .ip = bd.ip
            ' FechaHora takes whatever tsl5.bbdd.AhoraMysql returns for this context. idTimeStamp
            ' below instead uses the local clock's Now.Ticks, stored as a Double.
            .FechaHora = tsl5.bbdd.AhoraMysql(bd)
            .Tipo = Tipo
            ' Usuario is read from shared state in Utilidades, not from a parameter, so it
            ' reflects whatever that holds at call time.
            .Usuario = Utilidades.Usuario
            .idTimeStamp = Now.Ticks
        End With

        bd.logs.AddObject(log)
        ' SaveChanges persists every pending change in bd, not only this log, so callers must not
        ' have half-finished edits in the same context. If it throws, the log stays in the context
        ' as Added.
        bd.SaveChanges()
        Return log.idLog
    End Function

    ''' <summary>
    ''' Sets only the three non-nullable members. A Nothing aplicacion throws ConstraintException,
    ''' and the result is not attached to any context.
    ''' </summary>
    Public Shared Function Createlogs(ByVal idLog As Integer, ByVal aplicacion As String, ByVal id As Integer) As logs
        Dim nuevo As New logs
        nuevo.idLog = idLog
        nuevo.Aplicacion = aplicacion
        nuevo.id = id
        Return nuevo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idLog() As Integer
        Get
            Return _idLog
        End Get
        Set(ByVal value As Integer)
            ' Same key rule as idFirmante: only an actual change is reported.
            If (_idLog <> value) Then
                ReportPropertyChanging("idLog")
                _idLog = StructuralObject.SetValidValue(value, "idLog")
                ReportPropertyChanged("idLog")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tabla() As String
        Get
            Return _Tabla
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Tabla")
            ' True marks the column as nullable, so Nothing is accepted here, unlike Aplicacion
            ' below.
            _Tabla = StructuralObject.SetValidValue(value, True, "Tabla")
            ReportPropertyChanged("Tabla")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Aplicacion() As String
        Get
            Return _Aplicacion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Aplicacion")
            ' Required column: GeneraLog and Createlogs must receive a non-null aplicacion, or
            ' this throws ConstraintException.
            _Aplicacion = StructuralObject.SetValidValue(value, False, "Aplicacion")
            ReportPropertyChanged("Aplicacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("id")
            ' Not a key. GeneraLog fills it from its id argument, while idLog identifies the log
            ' row itself.
            _id = StructuralObject.SetValidValue(value, "id")
            ReportPropertyChanged("id")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Usuario() As String
        Get
            Return _Usuario
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Usuario")
            _Usuario = StructuralObject.SetValidValue(value, True, "Usuario")
            ReportPropertyChanged("Usuario")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ip() As String
        Get
            Return _ip
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ip")
            _ip = StructuralObject.SetValidValue(value, True, "ip")
            ReportPropertyChanged("ip")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaHora() As Nullable(Of DateTime)
        Get
            Return _FechaHora
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaHora")
            _FechaHora = StructuralObject.SetValidValue(value, "FechaHora")
            ReportPropertyChanged("FechaHora")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property LogXML() As String
        Get
            Return _LogXML
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("LogXML")
            ' Nullable, so GeneraLog may pass Nothing for LogXML without error.
            _LogXML = StructuralObject.SetValidValue(value, True, "LogXML")
            ReportPropertyChanged("LogXML")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idConexion() As Nullable(Of Integer)
        Get
            Return _idConexion
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idConexion")
            ' Neither GeneraLog nor Createlogs sets this, so rows they create have it as Nothing
            ' unless set elsewhere.
            _idConexion = StructuralObject.SetValidValue(value, "idConexion")
            ReportPropertyChanged("idConexion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTimeStamp() As Nullable(Of Double)
        Get
            Return _idTimeStamp
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("idTimeStamp")
            ' GeneraLog fills this from Now.Ticks, converted to Double.
            _idTimeStamp = StructuralObject.SetValidValue(value, "idTimeStamp")
            ReportPropertyChanged("idTimeStamp")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tipo() As String
        Get
            Return _Tipo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, True, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRelacionado() As Nullable(Of Integer)
        Get
            Return _idRelacionado
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idRelacionado")
            ' Fed from GeneraLog's optional idrelacionado argument, so Nothing there is stored as
            ' null.
            _idRelacionado = StructuralObject.SetValidValue(value, "idRelacionado")
            ReportPropertyChanged("idRelacionado")
        End Set
    End Property

End Class
