''' <summary>
''' Postal code of a municipality.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="codigospostales")>
<DataContract(IsReference:=True)>
Public Class codigospostales
    Inherits EntityObject

    Private _CodigoPostal As String
    Private _CodigoMunicipio As String

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property CodigoPostal() As String
        Get
            Return _CodigoPostal
        End Get
        Set(ByVal value As String)
            ' The key is text and not nullable. The inequality check runs first, and then
            ' SetValidValue, called with False, throws ConstraintException for Nothing.
            If _CodigoPostal <> value Then
                ReportPropertyChanging("CodigoPostal")
                _CodigoPostal = StructuralObject.SetValidValue(value, False, "CodigoPostal")
                ReportPropertyChanged("CodigoPostal")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoMunicipio() As String
        Get
            Return _CodigoMunicipio
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoMunicipio")
            ' CodigoMunicipio accepts Nothing, so a postal code row can exist without a
            ' municipality. No navigation property on this class ties the code to a municipality
            ' row.
            _CodigoMunicipio = StructuralObject.SetValidValue(value, True, "CodigoMunicipio")
            ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property

#End Region

End Class
