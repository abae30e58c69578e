''' <summary>
''' Lock held on a record.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="bloqueos")>
<DataContract(IsReference:=True)>
Public Class bloqueos
    Inherits EntityObject

    Private _idBloqueo As Integer

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idBloqueo() As Integer
        Get
            Return _idBloqueo
        End Get
        Set(ByVal value As Integer)
            ' Comparing before reporting keeps a repeated assignment of the same key silent. A
            ' different value on an entity the context tracks is refused by Entity Framework.
            If _idBloqueo <> value Then
                ReportPropertyChanging("idBloqueo")
                _idBloqueo = StructuralObject.SetValidValue(value, "idBloqueo")
                ReportPropertyChanged("idBloqueo")
            End If
        End Set
    End Property

#End Region

End Class
