' Models the municipios entity of gestioncacoaModel, keyed by a string code, with optional code
' and name columns. Scalar writes go through the change-notification pair so that an ObjectContext
' records them. Relationships are resolved through the RelationshipManager: a collection of
' codigospostales, plus single references to a comarcas and a provincias entity, each reference
' with a twin property that exposes the EntityReference.
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="municipios")>
<DataContract(IsReference:=True)>
Public Class municipios
    Inherits EntityObject

    Private _CodigoMunicipio As String
    Private _CodigoComarca As String
    Private _CodigoProvincia As String
    Private _Nombre As String
    Private _DC As String

#Region "Factory Method"

    ''' <summary>
    ''' Only the key is set because it is the sole non-nullable column. Visual Basic's &lt;&gt;
    ''' treats Nothing as equal to Nothing, so Createmunicipios(Nothing) skips the setter body
    ''' entirely and the key stays Nothing without SetValidValue's null check ever running.
    ''' </summary>
    Public Shared Function Createmunicipios(ByVal codigoMunicipio As String) As municipios
        Dim nuevo As municipios = New municipios()
        nuevo.CodigoMunicipio = codigoMunicipio
        Return nuevo
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property CodigoMunicipio() As String
        Get
            Return _CodigoMunicipio
        End Get
        Set(ByVal value As String)
            ' The comparison keeps a same-value write away from ReportPropertyChanging, which
            ' Entity Framework rejects for key members of a tracked entity. A different code on a
            ' tracked entity still fails there.
            If _CodigoMunicipio <> value Then
                ReportPropertyChanging("CodigoMunicipio")
                ' False tells SetValidValue the key may not be Nothing, so assigning Nothing over
                ' a code that is not empty throws a ConstraintException.
                _CodigoMunicipio = StructuralObject.SetValidValue(value, False, "CodigoMunicipio")
                ReportPropertyChanged("CodigoMunicipio")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoComarca() As String
        Get
            Return _CodigoComarca
        End Get
        Set(ByVal value As String)
            ' Optional string columns pass True, so Nothing is stored as is. Each write raises
            ' notifications even if the value is unchanged.
            ReportPropertyChanging("CodigoComarca")
            _CodigoComarca = StructuralObject.SetValidValue(value, True, "CodigoComarca")
            ReportPropertyChanged("CodigoComarca")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoProvincia() As String
        Get
            Return _CodigoProvincia
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoProvincia")
            _CodigoProvincia = StructuralObject.SetValidValue(value, True, "CodigoProvincia")
            ReportPropertyChanged("CodigoProvincia")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Nombre")
            _Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property DC() As String
        Get
            Return _DC
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("DC")
            _DC = StructuralObject.SetValidValue(value, True, "DC")
            ReportPropertyChanged("DC")
        End Set
    End Property

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' codigospostales is a collection end. The getter hands back the EntityCollection held by the
    ''' RelationshipManager, and related rows are added or removed on that collection rather than by
    ''' assigning the property. The setter only initializes the collection from one it is given and
    ''' ignores Nothing.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_codigospostales_municipios", "codigospostales")>
    Public Property codigospostales() As EntityCollection(Of codigospostales)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of codigospostales)("gestioncacoaModel.FK_codigospostales_municipios", "codigospostales")
        End Get
        Set(ByVal value As EntityCollection(Of codigospostales))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of codigospostales)("gestioncacoaModel.FK_codigospostales_municipios", "codigospostales", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' A municipios has a single comarcas link through FK_municipios_comarcas. Assigning an entity
    ''' sets that link through the EntityReference's Value, and assigning Nothing clears it.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_municipios_comarcas", "comarcas")>
    Public Property comarcas() As comarcas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of comarcas)("gestioncacoaModel.FK_municipios_comarcas", "comarcas").Value
        End Get
        Set(ByVal value As comarcas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of comarcas)("gestioncacoaModel.FK_municipios_comarcas", "comarcas").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Gives the raw EntityReference for the comarcas link, for example to call Load or read its
    ''' EntityKey. It is hidden from designers and ignores Nothing on set.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property comarcasReference() As EntityReference(Of comarcas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of comarcas)("gestioncacoaModel.FK_municipios_comarcas", "comarcas")
        End Get
        Set(ByVal value As EntityReference(Of comarcas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of comarcas)("gestioncacoaModel.FK_municipios_comarcas", "comarcas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The provincias link follows the same single-reference pattern as comarcas, under
    ''' FK_municipios_provincias.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_municipios_provincias", "provincias")>
    Public Property provincias() As provincias
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of provincias)("gestioncacoaModel.FK_municipios_provincias", "provincias").Value
        End Get
        Set(ByVal value As provincias)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of provincias)("gestioncacoaModel.FK_municipios_provincias", "provincias").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property provinciasReference() As EntityReference(Of provincias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of provincias)("gestioncacoaModel.FK_municipios_provincias", "provincias")
        End Get
        Set(ByVal value As EntityReference(Of provincias))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of provincias)("gestioncacoaModel.FK_municipios_provincias", "provincias", value)
            End If
        End Set
    End Property

#End Region

End Class
