' Defines an Entity Framework entity that maps to the "correos" type of the gestioncacoaModel
' model and inherits change tracking from EntityObject. Each scalar property keeps its value in a
' private field. Its setter wraps the assignment in ReportPropertyChanging and
' ReportPropertyChanged so the owning ObjectContext can record the edit. Navigation properties do
' not store anything themselves: they ask the RelationshipManager for a reference or collection,
' identified by a relationship name and a target role. The two read-only properties,
' NumeroRegistro and idOrgano, are computed from whichever related registration entities are
' present, with outgoing registrations checked before entry recipients.
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' IsReference:=True makes the data contract serializer write each object once and refer back to it
''' later. This matters because navigation properties can lead from a related entity back to this
''' one.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="correos")>
<DataContractAttribute(IsReference:=True)>
Public Class correos
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the entity key. The other fields follow the model's nullability:
    ''' Nullable(Of T) for optional numbers and dates, plain String for text, which may be Nothing
    ''' unless the setter rejects it.
    ''' </summary>
    Private _idCorreo As Integer
    Private _idcuenta As Nullable(Of Integer)
    Private _Remitente As String
    Private _Destinatario As String
    Private _DireccionRespuesta As String
    Private _Asunto As String
    Private _Cuerpo As String
    Private _idFicheroAdjunto As Nullable(Of Integer)
    Private _FechaCreacion As DateTime
    Private _FechaEnvio As Nullable(Of DateTime)
    Private _FechaUltimoIntento As Nullable(Of DateTime)
    Private _FechaAnulacion As Nullable(Of DateTime)
    Private _FechaAvisoError As Nullable(Of DateTime)
    Private _Copia As String
    Private _CopiaOculta As String
    Private _MensajeError As String
    Private _RutaFichero As String
    Private _Tipo As String
    Private _idAplicacion As Nullable(Of Integer)

    ''' <summary>
    ''' The first match wins, in this order: the first registrosalida, then the registroentrada of
    ''' the first destinatariosregent, else "". For example, with no registrosalida and two
    ''' destinatariosregent rows, the number comes from whichever row enumerates first. Only related
    ''' entities already in the collections are considered, and registrosalida1 is never consulted.
    ''' </summary>
    Public ReadOnly Property NumeroRegistro As String
        Get
            If registrosalida.Any Then
                Return registrosalida.First.NumeroRegistro
            Else
                If destinatariosregent.Any Then
                    ' Precondition: the registroentrada reference of that first
                    ' destinatariosregent must be set, because it is dereferenced without a check.
                    Return destinatariosregent.First.registroentrada.NumeroRegistro
                Else
                    ' With no related registration of either kind, callers get an empty string
                    ' rather than Nothing.
                    Return ""
                End If
            End If

        End Get
    End Property
    ''' <summary>
    ''' Uses the same lookup order as NumeroRegistro, so both values come from the same related
    ''' entity. The difference is that this returns Nothing instead of "" when neither collection
    ''' has entries.
    ''' </summary>
    Public ReadOnly Property idOrgano As Integer?
        Get
            If registrosalida.Any Then
                Return registrosalida.First.idOrgano
            Else
                ' As in NumeroRegistro, a missing registroentrada on the first destinatariosregent
                ' would fail here rather than fall through to Nothing.
                If destinatariosregent.Any Then
                    Return destinatariosregent.First.registroentrada.idOrgano
                Else
                    Return Nothing
                End If
            End If

        End Get
    End Property

    ''' <summary>
    ''' Factory that fills only the key and the two columns the model marks non-nullable; everything
    ''' else keeps its default. The values go through the property setters, so change notifications
    ''' fire. A Nothing asunto is rejected by the non-nullable check in the Asunto setter.
    ''' </summary>
    Public Shared Function Createcorreos(ByVal idCorreo As Integer, ByVal asunto As String, ByVal fechaCreacion As DateTime) As correos
        Dim correos As correos = New correos
        correos.idCorreo = idCorreo
        correos.Asunto = asunto
        correos.FechaCreacion = fechaCreacion
        Return correos
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCorreo() As Integer
        Get
            Return _idCorreo
        End Get
        Set(ByVal value As Integer)
            ' The equality guard means reassigning the current key value does nothing. Only a real
            ' change goes through the change-tracking calls, which is where a key change on a
            ' tracked entity would be refused.
            If (_idCorreo <> value) Then
                ReportPropertyChanging("idCorreo")
                _idCorreo = StructuralObject.SetValidValue(value, "idCorreo")
                ReportPropertyChanged("idCorreo")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idcuenta() As Nullable(Of Integer)
        Get
            Return _idcuenta
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Unlike idCorreo, this setter and all those below have no equality check. Every
            ' assignment, even of the same value, raises the changing/changed pair.
            ReportPropertyChanging("idcuenta")
            _idcuenta = StructuralObject.SetValidValue(value, "idcuenta")
            ReportPropertyChanged("idcuenta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Remitente() As String
        Get
            Return _Remitente
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Remitente")
            ' The True argument lets Nothing through for this nullable text column. Compare
            ' Asunto, which passes False.
            _Remitente = StructuralObject.SetValidValue(value, True, "Remitente")
            ReportPropertyChanged("Remitente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Destinatario() As String
        Get
            Return _Destinatario
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Destinatario")
            _Destinatario = StructuralObject.SetValidValue(value, True, "Destinatario")
            ReportPropertyChanged("Destinatario")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DireccionRespuesta() As String
        Get
            Return _DireccionRespuesta
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("DireccionRespuesta")
            _DireccionRespuesta = StructuralObject.SetValidValue(value, True, "DireccionRespuesta")
            ReportPropertyChanged("DireccionRespuesta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Asunto() As String
        Get
            Return _Asunto
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Asunto")
            ' False makes SetValidValue reject Nothing, matching IsNullable:=False on the
            ' attribute, so Asunto can never be stored as Nothing through this setter.
            _Asunto = StructuralObject.SetValidValue(value, False, "Asunto")
            ReportPropertyChanged("Asunto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Cuerpo() As String
        Get
            Return _Cuerpo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Cuerpo")
            _Cuerpo = StructuralObject.SetValidValue(value, True, "Cuerpo")
            ReportPropertyChanged("Cuerpo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroAdjunto() As Nullable(Of Integer)
        Get
            Return _idFicheroAdjunto
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idFicheroAdjunto")
            _idFicheroAdjunto = StructuralObject.SetValidValue(value, "idFicheroAdjunto")
            ReportPropertyChanged("idFicheroAdjunto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaCreacion() As DateTime
        Get
            Return _FechaCreacion
        End Get
        Set(ByVal value As DateTime)
            ReportPropertyChanging("FechaCreacion")
            ' FechaCreacion is a non-nullable DateTime, so an unset value is DateTime's default
            ' rather than a missing value.
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaEnvio() As Nullable(Of DateTime)
        Get
            Return _FechaEnvio
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaEnvio")
            ' The nullable date columns accept Nothing. Nothing in this class sets or compares
            ' them automatically; their values come only from callers or from materialization.
            _FechaEnvio = StructuralObject.SetValidValue(value, "FechaEnvio")
            ReportPropertyChanged("FechaEnvio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaUltimoIntento() As Nullable(Of DateTime)
        Get
            Return _FechaUltimoIntento
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaUltimoIntento")
            _FechaUltimoIntento = StructuralObject.SetValidValue(value, "FechaUltimoIntento")
            ReportPropertyChanged("FechaUltimoIntento")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAnulacion() As Nullable(Of DateTime)
        Get
            Return _FechaAnulacion
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaAnulacion")
            _FechaAnulacion = StructuralObject.SetValidValue(value, "FechaAnulacion")
            ReportPropertyChanged("FechaAnulacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAvisoError() As Nullable(Of DateTime)
        Get
            Return _FechaAvisoError
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaAvisoError")
            _FechaAvisoError = StructuralObject.SetValidValue(value, "FechaAvisoError")
            ReportPropertyChanged("FechaAvisoError")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Copia() As String
        Get
            Return _Copia
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Copia")
            _Copia = StructuralObject.SetValidValue(value, True, "Copia")
            ReportPropertyChanged("Copia")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CopiaOculta() As String
        Get
            Return _CopiaOculta
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CopiaOculta")
            _CopiaOculta = StructuralObject.SetValidValue(value, True, "CopiaOculta")
            ReportPropertyChanged("CopiaOculta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property MensajeError() As String
        Get
            Return _MensajeError
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("MensajeError")
            _MensajeError = StructuralObject.SetValidValue(value, True, "MensajeError")
            ReportPropertyChanged("MensajeError")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property RutaFichero() As String
        Get
            Return _RutaFichero
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("RutaFichero")
            _RutaFichero = StructuralObject.SetValidValue(value, True, "RutaFichero")
            ReportPropertyChanged("RutaFichero")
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
    Public Property idAplicacion() As Nullable(Of Integer)
        Get
            Return _idAplicacion
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idAplicacion")
            ' idAplicacion has no navigation property in this class, so it is only a plain
            ' nullable number here.
            _idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
            ReportPropertyChanged("idAplicacion")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_correos_cuentas", "cuentascorreo")>
    Public Property cuentascorreo() As cuentascorreo
        Get
            ' Resolves the single related cuentascorreo through the FK_correos_cuentas
            ' relationship. Value is Nothing when no related entity is present in the reference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("gestioncacoaModel.FK_correos_cuentas", "cuentascorreo").Value
        End Get
        Set(ByVal value As cuentascorreo)
            ' Assigning Value changes the relationship through the RelationshipManager instead of
            ' writing a field. Assigning Nothing clears the related entity.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("gestioncacoaModel.FK_correos_cuentas", "cuentascorreo").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property cuentascorreoReference() As EntityReference(Of cuentascorreo)
        Get
            ' Exposes the EntityReference itself, so callers can load or inspect the relationship
            ' rather than only read its target.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("gestioncacoaModel.FK_correos_cuentas", "cuentascorreo")
        End Get
        Set(ByVal value As EntityReference(Of cuentascorreo))
            ' A Nothing assignment is ignored, so this setter cannot detach the reference. A
            ' non-null value is handed to InitializeRelatedReference, which is how a serialized
            ' reference is reattached.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cuentascorreo)("gestioncacoaModel.FK_correos_cuentas", "cuentascorreo", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_correos_ficheros", "ficheros")>
    Public Property ficheros() As ficheros
        Get
            ' Same pattern as cuentascorreo, but over FK_correos_ficheros. Value is Nothing when
            ' no ficheros entity is related.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestioncacoaModel.FK_correos_ficheros", "ficheros").Value
        End Get
        Set(ByVal value As ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestioncacoaModel.FK_correos_ficheros", "ficheros").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            ' Gives direct access to the ficheros relationship end, in the same way as
            ' cuentascorreoReference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestioncacoaModel.FK_correos_ficheros", "ficheros")
        End Get
        Set(ByVal value As EntityReference(Of ficheros))
            ' As with cuentascorreoReference, Nothing is skipped and only a real EntityReference
            ' initializes the relationship.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestioncacoaModel.FK_correos_ficheros", "ficheros", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_Destinatariosregent_correos", "destinatariosregent")>
    Public Property destinatariosregent() As EntityCollection(Of destinatariosregent)
        Get
            ' The RelationshipManager hands back the collection for this relationship end.
            ' NumeroRegistro and idOrgano read it only when registrosalida is empty, and an empty
            ' collection here makes them return "" and Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of destinatariosregent)("gestioncacoaModel.FK_Destinatariosregent_correos", "destinatariosregent")
        End Get
        Set(ByVal value As EntityCollection(Of destinatariosregent))
            ' The collection setters skip Nothing. A non-null collection goes to
            ' InitializeRelatedCollection rather than replacing a field.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of destinatariosregent)("gestioncacoaModel.FK_Destinatariosregent_correos", "destinatariosregent", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_02_correos", "registrosalida")>
    Public Property registrosalida() As EntityCollection(Of registrosalida)
        Get
            ' This collection takes priority in NumeroRegistro and idOrgano. Any entry here hides
            ' every destinatariosregent entry from those two properties.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_02_correos", "registrosalida")
        End Get
        Set(ByVal value As EntityCollection(Of registrosalida))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_02_correos", "registrosalida", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrossalida_02_correos", "registrosalida")>
    Public Property registrosalida1() As EntityCollection(Of registrosalida)
        Get
            ' Same target type and role as registrosalida, but a different relationship,
            ' FK_registrossalida_02_correos. Its entries are kept apart from registrosalida and
            ' never feed NumeroRegistro or idOrgano.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrossalida_02_correos", "registrosalida")
        End Get
        Set(ByVal value As EntityCollection(Of registrosalida))
            If (Not value Is Nothing) Then
                ' Initializes the collection for the second relationship only; registrosalida is
                ' not affected.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrossalida_02_correos", "registrosalida", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_validadoresregistrosalida", "validadoresregistrosalida")>
    Public Property validadoresregistrosalida() As EntityCollection(Of validadoresregistrosalida)
        Get
            ' Collection over FK_validadoresregistrosalida. No other member of this class reads
            ' it, so it is only reached through this property.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of validadoresregistrosalida)("gestioncacoaModel.FK_validadoresregistrosalida", "validadoresregistrosalida")
        End Get
        Set(ByVal value As EntityCollection(Of validadoresregistrosalida))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of validadoresregistrosalida)("gestioncacoaModel.FK_validadoresregistrosalida", "validadoresregistrosalida", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "remitentesregistroentrada_correos", "remitentesregistroentrada")>
    Public Property remitentesregistroentrada() As EntityCollection(Of remitentesregistroentrada)
        Get
            ' Collection over remitentesregistroentrada_correos, following the same get/initialize
            ' pattern as the other collections. Like validadoresregistrosalida, it does not take
            ' part in the computed properties.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of remitentesregistroentrada)("gestioncacoaModel.remitentesregistroentrada_correos", "remitentesregistroentrada")
        End Get
        Set(ByVal value As EntityCollection(Of remitentesregistroentrada))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of remitentesregistroentrada)("gestioncacoaModel.remitentesregistroentrada_correos", "remitentesregistroentrada", value)
            End If
        End Set
    End Property
End Class
