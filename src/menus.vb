' Holds one row of the menus entity of gestioncacoaModel as an Entity Framework EntityObject, so
' an ObjectContext can track, load and save it. Each scalar property wraps a private backing field
' and surrounds every write with ReportPropertyChanging and ReportPropertyChanged, which is how
' the change tracker learns what to update. The navigation properties store nothing themselves:
' they read and write through the entity's RelationshipManager, using the association and role
' names declared in the model. Createmenus fills only the two non-nullable columns and leaves
' every optional column Nothing.
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Serializable allows binary serialization of the backing fields. DataContract with
''' IsReference:=True makes the data contract serializer write an object that is reached twice only
''' once and refer back to it, so graphs that loop through navigation properties do not recurse
''' forever. EdmEntityType binds the class to the model type by namespace and name, so both strings
''' must match the model exactly.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="menus")>
<DataContract(IsReference:=True)>
Public Class menus
    Inherits EntityObject

    ''' <summary>
    ''' Assigning these fields directly instead of through the properties skips change notification,
    ''' so the context would not save the edit.
    ''' </summary>
    Private _idMenus As Integer
    Private _Texto As String
    Private _Ayuda As String
    Private _Accion As String
    Private _Orden As Nullable(Of Integer)
    Private _idMenuPadre As Nullable(Of Integer)
    Private _idGrupoMenu As Nullable(Of Integer)
    Private _MostrarEnPanel As Nullable(Of Boolean)
    Private _idPermiso As Nullable(Of Integer)
    Private _Desplegado As Boolean

#Region "Factory Method"

    ''' <summary>
    ''' Sets the key and Desplegado because they are the only IsNullable:=False columns. Passing 0
    ''' as idMenus makes the key setter's comparison false, so no notification is raised and the key
    ''' keeps its default 0.
    ''' </summary>
    Public Shared Function Createmenus(ByVal idMenus As Integer, ByVal desplegado As Boolean) As menus
        Dim nuevo As menus = New menus()
        nuevo.idMenus = idMenus
        nuevo.Desplegado = desplegado
        Return nuevo
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idMenus() As Integer
        Get
            Return _idMenus
        End Get
        Set(ByVal value As Integer)
            ' The guard stops a write of the same key from reporting a change. Entity Framework
            ' rejects a key modification on an entity it is tracking, so reassigning the same id
            ' does nothing, while a different id still goes through the notifications.
            If _idMenus <> value Then
                ReportPropertyChanging("idMenus")
                _idMenus = StructuralObject.SetValidValue(value, "idMenus")
                ReportPropertyChanged("idMenus")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Texto() As String
        Get
            Return _Texto
        End Get
        Set(ByVal value As String)
            ' Optional setters have no equality check, so writing the current value again still
            ' raises both notifications. Passing True lets SetValidValue accept Nothing, as
            ' IsNullable:=True declares.
            ReportPropertyChanging("Texto")
            _Texto = StructuralObject.SetValidValue(value, True, "Texto")
            ReportPropertyChanged("Texto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Ayuda() As String
        Get
            Return _Ayuda
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Ayuda")
            _Ayuda = StructuralObject.SetValidValue(value, True, "Ayuda")
            ReportPropertyChanged("Ayuda")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Accion() As String
        Get
            Return _Accion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Accion")
            _Accion = StructuralObject.SetValidValue(value, True, "Accion")
            ReportPropertyChanged("Accion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Orden() As Nullable(Of Integer)
        Get
            Return _Orden
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("Orden")
            _Orden = StructuralObject.SetValidValue(value, "Orden")
            ReportPropertyChanged("Orden")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idMenuPadre() As Nullable(Of Integer)
        Get
            Return _idMenuPadre
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idMenuPadre")
            _idMenuPadre = StructuralObject.SetValidValue(value, "idMenuPadre")
            ReportPropertyChanged("idMenuPadre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idGrupoMenu() As Nullable(Of Integer)
        Get
            Return _idGrupoMenu
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idGrupoMenu")
            _idGrupoMenu = StructuralObject.SetValidValue(value, "idGrupoMenu")
            ReportPropertyChanged("idGrupoMenu")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property MostrarEnPanel() As Nullable(Of Boolean)
        Get
            Return _MostrarEnPanel
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            ReportPropertyChanging("MostrarEnPanel")
            _MostrarEnPanel = StructuralObject.SetValidValue(value, "MostrarEnPanel")
            ReportPropertyChanged("MostrarEnPanel")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idPermiso() As Nullable(Of Integer)
        Get
            Return _idPermiso
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idPermiso")
            _idPermiso = StructuralObject.SetValidValue(value, "idPermiso")
            ReportPropertyChanged("idPermiso")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Desplegado() As Boolean
        Get
            Return _Desplegado
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("Desplegado")
            ' Desplegado is a plain Boolean, so a new instance holds False until Createmenus or
            ' this setter supplies a value.
            _Desplegado = StructuralObject.SetValidValue(value, "Desplegado")
            ReportPropertyChanged("Desplegado")
        End Set
    End Property

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' The getter returns the Value of the EntityReference, and the setter replaces the link
    ''' through that same reference. XmlIgnore and SoapIgnore keep related objects out of XML and
    ''' SOAP output, while DataMember still includes them for the data contract serializer.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_menus_gruposmenus", "gruposmenus")>
    Public Property gruposmenus() As gruposmenus
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("gestioncacoaModel.FK_menus_gruposmenus", "gruposmenus").Value
        End Get
        Set(ByVal value As gruposmenus)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("gestioncacoaModel.FK_menus_gruposmenus", "gruposmenus").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, for example to call Load on it. Browsable(False) hides
    ''' it from designer property grids. The setter only initializes the relationship from a
    ''' reference it is given, as after deserialization, and silently ignores Nothing.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property gruposmenusReference() As EntityReference(Of gruposmenus)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("gestioncacoaModel.FK_menus_gruposmenus", "gruposmenus")
        End Get
        Set(ByVal value As EntityReference(Of gruposmenus))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposmenus)("gestioncacoaModel.FK_menus_gruposmenus", "gruposmenus", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Works like gruposmenus but over FK_menus_permisos. The association and role strings in both
    ''' calls must stay identical to the attribute's, or the lookup fails at run time.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_menus_permisos", "permisos")>
    Public Property permisos() As permisos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("gestioncacoaModel.FK_menus_permisos", "permisos").Value
        End Get
        Set(ByVal value As permisos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("gestioncacoaModel.FK_menus_permisos", "permisos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property permisosReference() As EntityReference(Of permisos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("gestioncacoaModel.FK_menus_permisos", "permisos")
        End Get
        Set(ByVal value As EntityReference(Of permisos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of permisos)("gestioncacoaModel.FK_menus_permisos", "permisos", value)
            End If
        End Set
    End Property

#End Region

End Class
