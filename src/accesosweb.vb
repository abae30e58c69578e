''' <summary>
''' Web access that downloaded an outgoing entry, with the client certificate it used.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="accesosweb")>
<DataContract(IsReference:=True)>
Public Class accesosweb
    Inherits EntityObject

    ''' <summary>
    ''' Backing field of the entity key. It is read and written only through idAccesoWeb, so every
    ''' write reaches the change tracker.
    ''' </summary>
    Private _idAccesoWeb As Integer
    Private _Certificado As Byte()
    Private _DocumentoIdentidad As String
    Private _RazonSocial As String

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idAccesoWeb() As Integer
        Get
            Return _idAccesoWeb
        End Get
        Set(ByVal value As Integer)
            ' The equality guard makes reassigning the current key a no-op. Entity Framework
            ' refuses a key change on an entity the context tracks, so only a real change gets as
            ' far as ReportPropertyChanging.
            If _idAccesoWeb <> value Then
                ReportPropertyChanging("idAccesoWeb")
                _idAccesoWeb = StructuralObject.SetValidValue(value, "idAccesoWeb")
                ReportPropertyChanged("idAccesoWeb")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Certificado() As Byte()
        Get
            Return _Certificado
        End Get
        Set(ByVal value As Byte())
            ' This setter has no equality guard, so assigning the array already held still reports
            ' a change. Bytes edited in place inside the returned array go through no setter and
            ' are not reported.
            ReportPropertyChanging("Certificado")
            _Certificado = StructuralObject.SetValidValue(value, True, "Certificado")
            ReportPropertyChanged("Certificado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property DocumentoIdentidad() As String
        Get
            Return _DocumentoIdentidad
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("DocumentoIdentidad")
            ' The True passed to SetValidValue lets Nothing through, which matches
            ' IsNullable:=True. RazonSocial below follows the same rule.
            _DocumentoIdentidad = StructuralObject.SetValidValue(value, True, "DocumentoIdentidad")
            ReportPropertyChanged("DocumentoIdentidad")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property RazonSocial() As String
        Get
            Return _RazonSocial
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("RazonSocial")
            _RazonSocial = StructuralObject.SetValidValue(value, True, "RazonSocial")
            ReportPropertyChanged("RazonSocial")
        End Set
    End Property

#End Region

End Class
