''' <summary>
''' Sender of an incoming registry entry, with the contact data given for it.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="remitentesregistroentrada")>
<DataContract(IsReference:=True)>
Public Class remitentesregistroentrada
    Inherits EntityObject

    ''' <summary>
    ''' Backing field of the sender's own key.
    ''' </summary>
    Private _idRemitente As Integer
    ''' <summary>
    ''' Required id of the owning entry. It sits beside the registroentrada navigation property,
    ''' which uses the remitentesregistroentrada_registroentrada relationship.
    ''' </summary>
    Private _idRegistroEntrada As Integer
    ''' <summary>
    ''' idComunicante is required; idDepartamentoOPersona and idCorreo below are nullable. So a
    ''' sender may lack a department or person and a mail record, but an entry created without a
    ''' communicant keeps 0.
    ''' </summary>
    Private _idComunicante As Integer
    Private _idDepartamentoOPersona As Nullable(Of Integer)
    Private _idCorreo As Nullable(Of Integer)
    ''' <summary>
    ''' Telefono and Email are free text that may be Nothing. Nothing in this class checks their
    ''' format.
    ''' </summary>
    Private _Telefono As String
    Private _Email As String

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idRemitente() As Integer
        Get
            Return _idRemitente
        End Get
        Set(ByVal value As Integer)
            ' Key guard: the change is reported only when the id differs. This avoids Entity
            ' Framework's refusal of a key change on a tracked entity.
            If _idRemitente <> value Then
                ReportPropertyChanging("idRemitente")
                _idRemitente = StructuralObject.SetValidValue(value, "idRemitente")
                ReportPropertyChanged("idRemitente")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idRegistroEntrada() As Integer
        Get
            Return _idRegistroEntrada
        End Get
        Set(ByVal value As Integer)
            ' There is no equality guard, so every assignment marks idRegistroEntrada as modified.
            ' This setter changes only the scalar value; the registroentrada reference is set
            ' through its own property.
            ReportPropertyChanging("idRegistroEntrada")
            _idRegistroEntrada = StructuralObject.SetValidValue(value, "idRegistroEntrada")
            ReportPropertyChanged("idRegistroEntrada")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idComunicante() As Integer
        Get
            Return _idComunicante
        End Get
        Set(ByVal value As Integer)
            ' Each assignment is reported, even one that repeats the current value. The value is
            ' stored as it is.
            ReportPropertyChanging("idComunicante")
            _idComunicante = StructuralObject.SetValidValue(value, "idComunicante")
            ReportPropertyChanged("idComunicante")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idDepartamentoOPersona() As Nullable(Of Integer)
        Get
            Return _idDepartamentoOPersona
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nullable ids accept Nothing. Assigning Nothing is reported as a change like any
            ' other value, and idCorreo below behaves the same way.
            ReportPropertyChanging("idDepartamentoOPersona")
            _idDepartamentoOPersona = StructuralObject.SetValidValue(value, "idDepartamentoOPersona")
            ReportPropertyChanged("idDepartamentoOPersona")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idCorreo() As Nullable(Of Integer)
        Get
            Return _idCorreo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idCorreo")
            _idCorreo = StructuralObject.SetValidValue(value, "idCorreo")
            ReportPropertyChanged("idCorreo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono() As String
        Get
            Return _Telefono
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono")
            ' The True allows Nothing, and no length or pattern check is made before the value is
            ' stored.
            _Telefono = StructuralObject.SetValidValue(value, True, "Telefono")
            ReportPropertyChanged("Telefono")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Email")
            ' Same rule as Telefono: Nothing is allowed and any text is kept unchanged.
            _Email = StructuralObject.SetValidValue(value, True, "Email")
            ReportPropertyChanged("Email")
        End Set
    End Property

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' The owning entry is left out of XML and SOAP serialization but kept for data-contract
    ''' serialization.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "remitentesregistroentrada_registroentrada", "registroentrada")>
    Public Property registroentrada() As registroentrada
        Get
            ' Reads the remitentesregistroentrada_registroentrada reference through the
            ' relationship manager. No field backs it, so the result is whatever entry the context
            ' has attached to this sender.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registroentrada)("gestioncacoaModel.remitentesregistroentrada_registroentrada", "registroentrada").Value
        End Get
        Set(ByVal value As registroentrada)
            ' Assigning an entry sets this end of the association, which the owning entry's
            ' remitentesregistroentrada collection also exposes. Assigning Nothing removes the
            ' sender from its entry.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registroentrada)("gestioncacoaModel.remitentesregistroentrada_registroentrada", "registroentrada").Value = value
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "remitentesregistroentrada_entidades", "entidades")>
    Public Property entidades() As entidades
        Get
            ' Reads the remitentesregistroentrada_entidades reference the same way: the related
            ' entidades object comes from the relationship manager, not from a field of this
            ' class.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestioncacoaModel.remitentesregistroentrada_entidades", "entidades").Value
        End Get
        Set(ByVal value As entidades)
            ' Assigning sets or, with Nothing, removes the link to the entidades object through
            ' the same reference.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestioncacoaModel.remitentesregistroentrada_entidades", "entidades").Value = value
        End Set
    End Property

#End Region

End Class
