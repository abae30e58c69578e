''' <summary>
''' Authorization granted to a single user.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="autorizacionesusuarios")>
<DataContract(IsReference:=True)>
Public Class autorizacionesusuarios
    Inherits EntityObject

    ''' <summary>
    ''' The key is the only mapped column of this class, so its single setter carries all the change
    ''' reporting.
    ''' </summary>
    Private _idAutorizacionUsuario As Integer

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idAutorizacionUsuario() As Integer
        Get
            Return _idAutorizacionUsuario
        End Get
        Set(ByVal value As Integer)
            ' Equal values stop here, so only a real key change is reported. Entity Framework
            ' rejects such a change on a tracked entity.
            If _idAutorizacionUsuario <> value Then
                ReportPropertyChanging("idAutorizacionUsuario")
                _idAutorizacionUsuario = StructuralObject.SetValidValue(value, "idAutorizacionUsuario")
                ReportPropertyChanged("idAutorizacionUsuario")
            End If
        End Set
    End Property

#End Region

End Class
