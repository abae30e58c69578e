''' <summary>
''' Row of the v_registroentradaextendido view: an incoming entry with its senders' names.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="v_registroentradaextendido")>
<DataContract(IsReference:=True)>
Public Class v_registroentradaextendido
    Inherits EntityObject

    ''' <summary>
    ''' The fields mirror the view's columns. Only idRegistroEntrada is the entity key, so the
    ''' context treats two rows with the same id as one object.
    ''' </summary>
    Private _idRegistroEntrada As Integer
    Private _NumeroRegistro As String
    Private _Contenido As String
    Private _idOrgano As Integer
    Private _Remitentes As String

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idRegistroEntrada() As Integer
        Get
            Return _idRegistroEntrada
        End Get
        Set(ByVal value As Integer)
            ' A same-value assignment is ignored, because Entity Framework throws on a reported
            ' change to the key of a tracked entity.
            If _idRegistroEntrada <> value Then
                ReportPropertyChanging("idRegistroEntrada")
                _idRegistroEntrada = StructuralObject.SetValidValue(value, "idRegistroEntrada")
                ReportPropertyChanged("idRegistroEntrada")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroRegistro() As String
        Get
            Return _NumeroRegistro
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroRegistro")
            ' The True argument lets Nothing through. With False, SetValidValue would throw a
            ' ConstraintException for Nothing, which is how non-nullable string columns are
            ' enforced.
            _NumeroRegistro = StructuralObject.SetValidValue(value, True, "NumeroRegistro")
            ReportPropertyChanged("NumeroRegistro")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Contenido() As String
        Get
            Return _Contenido
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Contenido")
            _Contenido = StructuralObject.SetValidValue(value, True, "Contenido")
            ReportPropertyChanged("Contenido")
        End Set
    End Property

    ''' <summary>
    ''' Unlike the nullable strings around it, idOrgano is declared non-nullable, so every row must
    ''' carry a value, and a new object holds 0 until it is set.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idOrgano() As Integer
        Get
            Return _idOrgano
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idOrgano")
            _idOrgano = StructuralObject.SetValidValue(value, "idOrgano")
            ReportPropertyChanged("idOrgano")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Remitentes() As String
        Get
            Return _Remitentes
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Remitentes")
            ' This is one string value, not a collection of related entities, and Nothing is
            ' allowed here as it is for the other strings.
            _Remitentes = StructuralObject.SetValidValue(value, True, "Remitentes")
            ReportPropertyChanged("Remitentes")
        End Set
    End Property

#End Region

End Class
