''' <summary>
''' Incoming registry entry.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="registroentrada")>
<DataContract(IsReference:=True)>
Public Class registroentrada
    Inherits EntityObject

    ''' <summary>
    ''' Backing field of the entity key. The setter below writes it only when the value changes.
    ''' </summary>
    Private _idRegistroEntrada As Integer
    ''' <summary>
    ''' The registry number is held as free text and may be Nothing, so nothing here checks its
    ''' format or uniqueness.
    ''' </summary>
    Private _NumeroRegistro As String
    Private _Contenido As String
    ''' <summary>
    ''' idOrgano is the one required id besides the key. An entry created without it keeps 0.
    ''' </summary>
    Private _idOrgano As Integer
    Private _idTipoRegistroEntrada As Nullable(Of Integer)
    ''' <summary>
    ''' The registering user and the modifying user below are nullable, so either may be absent.
    ''' </summary>
    Private _idUsuarioRegistro As Nullable(Of Integer)
    Private _idUsuarioModificador As Nullable(Of Integer)

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idRegistroEntrada() As Integer
        Get
            Return _idRegistroEntrada
        End Get
        Set(ByVal value As Integer)
            ' Key guard: the same id is ignored. A different id on an entity the context tracks is
            ' refused by Entity Framework.
            If _idRegistroEntrada <> value Then
                ReportPropertyChanging("idRegistroEntrada")
                _idRegistroEntrada = StructuralObject.SetValidValue(value, "idRegistroEntrada")
                ReportPropertyChanged("idRegistroEntrada")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroRegistro() As String
        Get
            Return _NumeroRegistro
        End Get
        Set(ByVal value As String)
            ' Accepts Nothing (the True passed to SetValidValue). Every assignment is reported,
            ' even one that repeats the current text. Contenido below works the same way.
            ReportPropertyChanging("NumeroRegistro")
            _NumeroRegistro = StructuralObject.SetValidValue(value, True, "NumeroRegistro")
            ReportPropertyChanged("NumeroRegistro")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Contenido() As String
        Get
            Return _Contenido
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Contenido")
            _Contenido = StructuralObject.SetValidValue(value, True, "Contenido")
            ReportPropertyChanged("Contenido")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idOrgano() As Integer
        Get
            Return _idOrgano
        End Get
        Set(ByVal value As Integer)
            ' No equality guard: each assignment marks idOrgano as modified. SetValidValue returns
            ' the integer unchanged.
            ReportPropertyChanging("idOrgano")
            _idOrgano = StructuralObject.SetValidValue(value, "idOrgano")
            ReportPropertyChanged("idOrgano")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipoRegistroEntrada() As Nullable(Of Integer)
        Get
            Return _idTipoRegistroEntrada
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoRegistroEntrada")
            ' A nullable id may be set to Nothing, and that assignment is reported like any other
            ' value. The two user ids below behave the same way.
            _idTipoRegistroEntrada = StructuralObject.SetValidValue(value, "idTipoRegistroEntrada")
            ReportPropertyChanged("idTipoRegistroEntrada")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idUsuarioRegistro() As Nullable(Of Integer)
        Get
            Return _idUsuarioRegistro
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioRegistro")
            _idUsuarioRegistro = StructuralObject.SetValidValue(value, "idUsuarioRegistro")
            ReportPropertyChanged("idUsuarioRegistro")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idUsuarioModificador() As Nullable(Of Integer)
        Get
            Return _idUsuarioModificador
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioModificador")
            _idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' The sender collection is kept out of XML and SOAP serialization, but DataMember keeps it in
    ''' data-contract serialization.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "remitentesregistroentrada_registroentrada", "remitentesregistroentrada")>
    Public Property remitentesregistroentrada() As EntityCollection(Of remitentesregistroentrada)
        Get
            ' Returns the live EntityCollection from the relationship manager rather than a copy
            ' held in a field. Adding or removing senders here changes the same association that
            ' remitentesregistroentrada.registroentrada exposes from the other end.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of remitentesregistroentrada)("gestioncacoaModel.remitentesregistroentrada_registroentrada", "remitentesregistroentrada")
        End Get
        Set(ByVal value As EntityCollection(Of remitentesregistroentrada))
            ' Assigning Nothing is silently ignored, so the collection cannot be dropped this way.
            ' A non-null value is handed to InitializeRelatedCollection as the collection for this
            ' relationship.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of remitentesregistroentrada)("gestioncacoaModel.remitentesregistroentrada_registroentrada", "remitentesregistroentrada", value)
            End If
        End Set
    End Property

#End Region

End Class
