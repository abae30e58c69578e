''' <summary>
''' County that groups municipalities.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="comarcas")>
<DataContract(IsReference:=True)>
Public Class comarcas
    Inherits EntityObject

    Private _CodigoComarca As String

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property CodigoComarca() As String
        Get
            Return _CodigoComarca
        End Get
        Set(ByVal value As String)
            ' The text key is compared before anything is reported. A new value of Nothing then
            ' fails in SetValidValue, because the key is declared not nullable.
            If _CodigoComarca <> value Then
                ReportPropertyChanging("CodigoComarca")
                _CodigoComarca = StructuralObject.SetValidValue(value, False, "CodigoComarca")
                ReportPropertyChanged("CodigoComarca")
            End If
        End Set
    End Property

#End Region

End Class
