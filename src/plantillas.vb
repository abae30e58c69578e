''' <summary>
''' Mail-merge template: a code and the .docx file it is stored in.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="plantillas")>
<DataContract(IsReference:=True)>
Public Class plantillas
    Inherits EntityObject

    Private _idPlantilla As Integer
    Private _Codigo As String
    ''' <summary>
    ''' idFichero is a non-nullable integer that sits beside the ficheros navigation property. Both
    ''' are ways of reaching the stored .docx file, so a new template keeps 0 until one of them is
    ''' set.
    ''' </summary>
    Private _idFichero As Integer
    Private _idGrupo As Nullable(Of Integer)
    Private _idTipo As Nullable(Of Integer)

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idPlantilla() As Integer
        Get
            Return _idPlantilla
        End Get
        Set(ByVal value As Integer)
            ' Key guard: the same id is skipped, and only a real change is reported to the
            ' context.
            If _idPlantilla <> value Then
                ReportPropertyChanging("idPlantilla")
                _idPlantilla = StructuralObject.SetValidValue(value, "idPlantilla")
                ReportPropertyChanged("idPlantilla")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            ' Codigo is required: SetValidValue with False throws ConstraintException for Nothing.
            ' That happens after ReportPropertyChanging has already run.
            ReportPropertyChanging("Codigo")
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idFichero() As Integer
        Get
            Return _idFichero
        End Get
        Set(ByVal value As Integer)
            ' No equality guard, so every assignment marks idFichero as modified, including one
            ' that repeats the current value.
            ReportPropertyChanging("idFichero")
            _idFichero = StructuralObject.SetValidValue(value, "idFichero")
            ReportPropertyChanged("idFichero")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idGrupo() As Nullable(Of Integer)
        Get
            Return _idGrupo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' idGrupo and idTipo below are nullable. A template can exist without a group or a
            ' type, and each assignment of Nothing is reported like any other value.
            ReportPropertyChanging("idGrupo")
            _idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            ReportPropertyChanged("idGrupo")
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

#Region "Navigation Properties"

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related file out of XML and SOAP serialization. DataMember
    ''' keeps it in data-contract serialization.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_plantillas_ficheros", "ficheros")>
    Public Property ficheros() As ficheros
        Get
            ' No field backs this property. Each read asks the relationship manager for the
            ' FK_plantillas_ficheros reference and returns whatever file entity it currently
            ' holds.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestioncacoaModel.FK_plantillas_ficheros", "ficheros").Value
        End Get
        Set(ByVal value As ficheros)
            ' Assigning goes through the same reference. Assigning Nothing removes the
            ' relationship, so the template is left without a file entity.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestioncacoaModel.FK_plantillas_ficheros", "ficheros").Value = value
        End Set
    End Property

#End Region

End Class
