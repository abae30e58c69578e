''' <summary>
''' Authorization granted to a user group.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="autorizacionesgrupos")>
<DataContract(IsReference:=True)>
Public Class autorizacionesgrupos
    Inherits EntityObject

    Private _idAutorizacionGrupo As Integer
    Private _idGrupo As Integer

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idAutorizacionGrupo() As Integer
        Get
            Return _idAutorizacionGrupo
        End Get
        Set(ByVal value As Integer)
            ' Same guard as the other key setters: assigning the value already held is skipped, so
            ' the context is never told of a key change that did not happen.
            If _idAutorizacionGrupo <> value Then
                ReportPropertyChanging("idAutorizacionGrupo")
                _idAutorizacionGrupo = StructuralObject.SetValidValue(value, "idAutorizacionGrupo")
                ReportPropertyChanged("idAutorizacionGrupo")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idGrupo() As Integer
        Get
            Return _idGrupo
        End Get
        Set(ByVal value As Integer)
            ' idGrupo is a plain integer with no navigation property on this class, so a group id
            ' is stored as given. Every assignment is reported as a change, even one that repeats
            ' the current value.
            ReportPropertyChanging("idGrupo")
            _idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            ReportPropertyChanged("idGrupo")
        End Set
    End Property

#End Region

End Class
