''' <summary>
''' Type of outgoing registry entry.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="tiposregistrosalida")>
<DataContract(IsReference:=True)>
Public Class tiposregistrosalida
    Inherits EntityObject

    Private _idTipoRegistroSalida As Integer
    Private _idOrgano As Nullable(Of Integer)

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idTipoRegistroSalida() As Integer
        Get
            Return _idTipoRegistroSalida
        End Get
        Set(ByVal value As Integer)
            ' This is skipped when the value is unchanged, because Entity Framework throws when a
            ' key change is reported for an entity it tracks.
            If _idTipoRegistroSalida <> value Then
                ReportPropertyChanging("idTipoRegistroSalida")
                _idTipoRegistroSalida = StructuralObject.SetValidValue(value, "idTipoRegistroSalida")
                ReportPropertyChanged("idTipoRegistroSalida")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idOrgano() As Nullable(Of Integer)
        Get
            Return _idOrgano
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nothing is a valid value here and passes SetValidValue unchecked. HasValue is False
            ' when no idOrgano is set, so callers must check it before reading Value.
            ReportPropertyChanging("idOrgano")
            _idOrgano = StructuralObject.SetValidValue(value, "idOrgano")
            ReportPropertyChanged("idOrgano")
        End Set
    End Property

#End Region

End Class
