''' <summary>
''' Session of a user in the application.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="sesiones")>
<DataContract(IsReference:=True)>
Public Class sesiones
    Inherits EntityObject

    Private _idSesion As Integer

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idSesion() As Integer
        Get
            Return _idSesion
        End Get
        Set(ByVal value As Integer)
            ' Entity Framework throws when a change to the key of an entity it tracks is reported,
            ' so assigning the current key must report nothing.
            If _idSesion <> value Then
                ' The name must match the property exactly, because the tracker looks the member
                ' up by it.
                ReportPropertyChanging("idSesion")
                _idSesion = StructuralObject.SetValidValue(value, "idSesion")
                ReportPropertyChanged("idSesion")
            End If
        End Set
    End Property

#End Region

End Class
