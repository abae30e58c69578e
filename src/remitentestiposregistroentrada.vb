''' <summary>
''' Usual sender of a type of incoming entry.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="remitentestiposregistroentrada")>
<DataContract(IsReference:=True)>
Public Class remitentestiposregistroentrada
    Inherits EntityObject

    ''' <summary>
    ''' Values are held here and changed only through the properties below, so each change passes
    ''' through the change-tracking notifications.
    ''' </summary>
    Private _idRemitenteTipo As Integer
    Private _idTipoRegistroEntrada As Integer
    Private _idComunicante As Integer
    Private _idDepartamentoOPersona As Nullable(Of Integer)

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idRemitenteTipo() As Integer
        Get
            Return _idRemitenteTipo
        End Get
        Set(ByVal value As Integer)
            ' Assigning the key the value it already has does nothing. Entity Framework throws
            ' when a change to a key property is reported for an entity it tracks, unless the
            ' entity was just added. This guard lets a same-value assignment, such as one a
            ' deserializer makes, pass without an exception.
            If _idRemitenteTipo <> value Then
                ' Changing must come before the field is written and Changed after it. The tracker
                ' reads the old value on the first call and the new one on the second, and a
                ' Changed with no Changing before it throws.
                ReportPropertyChanging("idRemitenteTipo")
                _idRemitenteTipo = StructuralObject.SetValidValue(value, "idRemitenteTipo")
                ReportPropertyChanged("idRemitenteTipo")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idTipoRegistroEntrada() As Integer
        Get
            Return _idTipoRegistroEntrada
        End Get
        Set(ByVal value As Integer)
            ' There is no equality check here, so even an unchanged value raises both
            ' notifications.
            ReportPropertyChanging("idTipoRegistroEntrada")
            _idTipoRegistroEntrada = StructuralObject.SetValidValue(value, "idTipoRegistroEntrada")
            ReportPropertyChanged("idTipoRegistroEntrada")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idComunicante() As Integer
        Get
            Return _idComunicante
        End Get
        Set(ByVal value As Integer)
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
            ' SetValidValue lets Nothing through, so "no value" is stored, as IsNullable:=True
            ' allows.
            ReportPropertyChanging("idDepartamentoOPersona")
            _idDepartamentoOPersona = StructuralObject.SetValidValue(value, "idDepartamentoOPersona")
            ReportPropertyChanged("idDepartamentoOPersona")
        End Set
    End Property

#End Region

End Class
