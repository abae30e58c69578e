''' <summary>
''' Province that groups municipalities.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="provincias")>
<DataContract(IsReference:=True)>
Public Class provincias
    Inherits EntityObject

    Private _CodigoProvincia As String

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property CodigoProvincia() As String
        Get
            Return _CodigoProvincia
        End Get
        Set(ByVal value As String)
            ' VB's string <> treats Nothing as "", so assigning "" over Nothing, or the same text
            ' again, skips the change notices entirely.
            If _CodigoProvincia <> value Then
                ReportPropertyChanging("CodigoProvincia")
                ' Because nullable is False here, Nothing throws from SetValidValue, and by then
                ' the changing notice has already been reported.
                _CodigoProvincia = StructuralObject.SetValidValue(value, False, "CodigoProvincia")
                ReportPropertyChanged("CodigoProvincia")
            End If
        End Set
    End Property

#End Region

End Class
