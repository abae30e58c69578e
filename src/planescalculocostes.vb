''' <summary>
''' Plan of the cost study, with its plan and type enumeraciones rows.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="planescalculocostes")>
<DataContract(IsReference:=True)>
Public Class planescalculocostes
    Inherits EntityObject

    Private _idPlanCalculoCostes As Integer
    ''' <summary>
    ''' idPlan and idTipo are independent nullable ids. Either one can be set while the other stays
    ''' Nothing.
    ''' </summary>
    Private _idPlan As Nullable(Of Integer)
    Private _idTipo As Nullable(Of Integer)

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idPlanCalculoCostes() As Integer
        Get
            Return _idPlanCalculoCostes
        End Get
        Set(ByVal value As Integer)
            ' Key guard: the change is reported only when the new id differs. This avoids Entity
            ' Framework's error for a changed key on a tracked entity.
            If _idPlanCalculoCostes <> value Then
                ReportPropertyChanging("idPlanCalculoCostes")
                _idPlanCalculoCostes = StructuralObject.SetValidValue(value, "idPlanCalculoCostes")
                ReportPropertyChanged("idPlanCalculoCostes")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idPlan() As Nullable(Of Integer)
        Get
            Return _idPlan
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Each of these setters reports on its own, so assigning both idPlan and idTipo marks
            ' two columns as modified. Assigning Nothing clears the link to the enumeraciones row.
            ReportPropertyChanging("idPlan")
            _idPlan = StructuralObject.SetValidValue(value, "idPlan")
            ReportPropertyChanged("idPlan")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipo() As Nullable(Of Integer)
        Get
            Return _idTipo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTipo")
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property

#End Region

End Class
