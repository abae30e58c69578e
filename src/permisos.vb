''' <summary>
''' Permission that a menu entry asks for, typed by an enumeraciones row.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="permisos")>
<DataContract(IsReference:=True)>
Public Class permisos
    Inherits EntityObject

    Private _idPermiso As Integer
    ''' <summary>
    ''' Nullable, so a permission may have no type row. Callers must handle HasValue = False.
    ''' </summary>
    Private _idTipo As Nullable(Of Integer)

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idPermiso() As Integer
        Get
            Return _idPermiso
        End Get
        Set(ByVal value As Integer)
            ' Key guard: a repeated assignment of the same id is silently skipped.
            If _idPermiso <> value Then
                ReportPropertyChanging("idPermiso")
                _idPermiso = StructuralObject.SetValidValue(value, "idPermiso")
                ReportPropertyChanged("idPermiso")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipo() As Nullable(Of Integer)
        Get
            Return _idTipo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' No equality guard, so even a repeated value marks idTipo as modified. Nothing is
            ' accepted and stored as it is.
            ReportPropertyChanging("idTipo")
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property

#End Region

End Class
