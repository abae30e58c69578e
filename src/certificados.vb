''' <summary>
''' Certificate of a person.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="certificados")>
<DataContract(IsReference:=True)>
Public Class certificados
    Inherits EntityObject

    Private _idCertificado As Integer
    Private _idPersona As Integer

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idCertificado() As Integer
        Get
            Return _idCertificado
        End Get
        Set(ByVal value As Integer)
            ' Key guard: only a value that differs from the current key is reported and stored.
            If _idCertificado <> value Then
                ReportPropertyChanging("idCertificado")
                _idCertificado = StructuralObject.SetValidValue(value, "idCertificado")
                ReportPropertyChanged("idCertificado")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idPersona() As Integer
        Get
            Return _idPersona
        End Get
        Set(ByVal value As Integer)
            ' idPersona is not nullable, so an entity created without setting it keeps 0. Every
            ' assignment reports a change, with no check against the current value.
            ReportPropertyChanging("idPersona")
            _idPersona = StructuralObject.SetValidValue(value, "idPersona")
            ReportPropertyChanged("idPersona")
        End Set
    End Property

#End Region

End Class
