''' <summary>
''' Coefficient used by a cost simulation.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="simulacionescoeficientescalculocostes")>
<DataContract(IsReference:=True)>
Public Class simulacionescoeficientescalculocostes
    Inherits EntityObject

    Private _idSimulacionCoeficiente As Integer
    ''' <summary>
    ''' This is a plain Integer, so a new object holds 0 here until it is set.
    ''' </summary>
    Private _idSimulacion As Integer

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idSimulacionCoeficiente() As Integer
        Get
            Return _idSimulacionCoeficiente
        End Get
        Set(ByVal value As Integer)
            ' Reporting a change to the key of a tracked entity makes Entity Framework throw, so
            ' an assignment of the current value is skipped entirely.
            If _idSimulacionCoeficiente <> value Then
                ReportPropertyChanging("idSimulacionCoeficiente")
                _idSimulacionCoeficiente = StructuralObject.SetValidValue(value, "idSimulacionCoeficiente")
                ReportPropertyChanged("idSimulacionCoeficiente")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idSimulacion() As Integer
        Get
            Return _idSimulacion
        End Get
        Set(ByVal value As Integer)
            ' Unlike the key, every assignment reports a change, even of the same number.
            ' SetValidValue only passes an Integer through, since an Integer can't be null.
            ReportPropertyChanging("idSimulacion")
            _idSimulacion = StructuralObject.SetValidValue(value, "idSimulacion")
            ReportPropertyChanged("idSimulacion")
        End Set
    End Property

#End Region

End Class
