''' <summary>
''' Word found in the PDF of a registry entry.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="palabrasenpdf")>
<DataContract(IsReference:=True)>
Public Class palabrasenpdf
    Inherits EntityObject

    Private _idPalabra As Integer

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idPalabra() As Integer
        Get
            Return _idPalabra
        End Get
        Set(ByVal value As Integer)
            ' Equality guard on the key: only a different value is reported. Changing the key of a
            ' tracked entity is refused by Entity Framework.
            If _idPalabra <> value Then
                ReportPropertyChanging("idPalabra")
                _idPalabra = StructuralObject.SetValidValue(value, "idPalabra")
                ReportPropertyChanged("idPalabra")
            End If
        End Set
    End Property

#End Region

End Class
