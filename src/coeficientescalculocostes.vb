''' <summary>
''' Coefficient of the cost study, typed by an enumeraciones row.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="coeficientescalculocostes")>
<DataContract(IsReference:=True)>
Public Class coeficientescalculocostes
    Inherits EntityObject

    Private _idCoeficienteCalculoCostes As Integer
    ''' <summary>
    ''' Nullable, so a coefficient may have no enumeraciones row. Readers must test HasValue before
    ''' reading Value.
    ''' </summary>
    Private _idCoeficiente As Nullable(Of Integer)

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idCoeficienteCalculoCostes() As Integer
        Get
            Return _idCoeficienteCalculoCostes
        End Get
        Set(ByVal value As Integer)
            ' Key guard: reassigning the same id neither reports a change nor reaches Entity
            ' Framework's refusal of key changes on tracked entities.
            If _idCoeficienteCalculoCostes <> value Then
                ReportPropertyChanging("idCoeficienteCalculoCostes")
                _idCoeficienteCalculoCostes = StructuralObject.SetValidValue(value, "idCoeficienteCalculoCostes")
                ReportPropertyChanged("idCoeficienteCalculoCostes")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idCoeficiente() As Nullable(Of Integer)
        Get
            Return _idCoeficiente
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idCoeficiente")
            ' An integer cannot fail validation, so SetValidValue hands the value back unchanged.
            ' The Report calls around it are what mark the column as modified.
            _idCoeficiente = StructuralObject.SetValidValue(value, "idCoeficiente")
            ReportPropertyChanged("idCoeficiente")
        End Set
    End Property

#End Region

End Class
