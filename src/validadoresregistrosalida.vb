''' <summary>
''' Signatory who validates an outgoing entry.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="validadoresregistrosalida")>
<DataContract(IsReference:=True)>
Public Class validadoresregistrosalida
    Inherits EntityObject

    Private _idValidador As Integer
    Private _idRegistroSalida As Integer
    Private _idFirmante As Integer
    Private _idCorreo As Nullable(Of Integer)

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idValidador() As Integer
        Get
            Return _idValidador
        End Get
        Set(ByVal value As Integer)
            ' Setting the current value again reports nothing, since a reported key change on a
            ' tracked entity makes Entity Framework throw.
            If _idValidador <> value Then
                ReportPropertyChanging("idValidador")
                _idValidador = StructuralObject.SetValidValue(value, "idValidador")
                ReportPropertyChanged("idValidador")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idRegistroSalida() As Integer
        Get
            Return _idRegistroSalida
        End Get
        Set(ByVal value As Integer)
            ' Every assignment reports a change, whether or not the value is equal. The
            ' registrosalida navigation property below is set separately, through the relationship
            ' manager.
            ReportPropertyChanging("idRegistroSalida")
            _idRegistroSalida = StructuralObject.SetValidValue(value, "idRegistroSalida")
            ReportPropertyChanged("idRegistroSalida")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idFirmante() As Integer
        Get
            Return _idFirmante
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idFirmante")
            _idFirmante = StructuralObject.SetValidValue(value, "idFirmante")
            ReportPropertyChanged("idFirmante")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idCorreo() As Nullable(Of Integer)
        Get
            Return _idCorreo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nothing is allowed, so a validator may have no idCorreo, and SetValidValue passes a
            ' Nullable through unchecked.
            ReportPropertyChanging("idCorreo")
            _idCorreo = StructuralObject.SetValidValue(value, "idCorreo")
            ReportPropertyChanged("idCorreo")
        End Set
    End Property

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' This is left out of XML and SOAP serialization but kept in the data contract. There,
    ''' IsReference:=True on the class lets shared and circular references be written once.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_validadoresregistrosalida_registrosalida", "registrosalida")>
    Public Property registrosalida() As registrosalida
        Get
            ' The relationship name must be the model's full name, namespace included, and the
            ' role must be the end being reached. A mismatch throws when the property is used.
            ' Value is the single related registrosalida, or Nothing when none is related.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosalida)("gestioncacoaModel.FK_validadoresregistrosalida_registrosalida", "registrosalida").Value
        End Get
        Set(ByVal value As registrosalida)
            ' Setting Value links this validator to the given registrosalida in the relationship
            ' manager, and Nothing removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosalida)("gestioncacoaModel.FK_validadoresregistrosalida_registrosalida", "registrosalida").Value = value
        End Set
    End Property

#End Region

End Class
