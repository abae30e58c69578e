' Defines Entity Framework entity classes for stored files, configuration files, enumeration
' groups, menu groups and user groups, each inheriting EntityObject so that an ObjectContext can
' track and persist them. Every scalar property keeps its value in a private field and brackets
' each assignment with ReportPropertyChanging and ReportPropertyChanged, which lets the change
' tracker record the old and new values. Navigation properties hold no fields of their own; they
' look up related entities through the shared RelationshipManager by relationship name and target
' role. Each shared Create function builds an instance with only its non-nullable values set and
' leaves the others Nothing.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Maps the ficheros entity type: an integer key, nullable text and date fields, a binary content
''' column, and links to mails, templates, outgoing records, simulations and one enumeration.
''' DataContract with IsReference True makes WCF serialize shared or circular object graphs as
''' references rather than as repeated copies.
''' </summary>
<Serializable(), EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="ficheros"), System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class ficheros
    Inherits EntityObject
    
    ''' <summary>
    ''' Entity key: EntityKeyProperty True marks it as the identity the context uses to match this
    ''' object to its row, and IsNullable False gives it a plain Integer that defaults to 0 until
    ''' set.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false), DataMemberAttribute()> _
    Public Property idFichero() As Integer
        Get
            Return Me._idFichero
        End Get
        Set
            ' The equality guard means assigning the current key value does nothing, so no change
            ' notification is raised; only a real change goes through the reporting steps.
            If (Me._idFichero <> value) Then
                ' The order matters: Changing must come before the field is written so the tracker
                ' can capture the original value, and Changed must come after so it sees the new
                ' one.
                Me.ReportPropertyChanging("idFichero")
                Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
                Me.ReportPropertyChanged("idFichero")
            End If
        End Set
    End Property
    Private _idFichero As Integer
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            ' Unlike the key, the non-key setters have no equality guard, so assigning the same
            ' text still raises both notifications.
            Me.ReportPropertyChanging("Descripcion")
            ' The True argument marks the column as nullable, so Nothing is accepted and stored as
            ' is.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property FechaCreacion() As System.Nullable(Of Date)
        Get
            ' Nothing means no creation date has been set; callers must check HasValue before
            ' reading Value.
            Return Me._FechaCreacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As System.Nullable(Of Date)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property idTipo() As System.Nullable(Of Integer)
        Get
            ' Nothing means no type is set, which is a different value from 0.
            Return Me._idTipo
        End Get
        Set
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As System.Nullable(Of Integer)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property Fichero() As Byte()
        Get
            ' The binary content is read back through GetValidValue instead of the field directly,
            ' unlike the string getters in this class.
            Return StructuralObject.GetValidValue(Me._Fichero)
        End Get
        Set
            Me.ReportPropertyChanging("Fichero")
            ' Nothing is allowed here, so a file record can exist without content; assigning an
            ' empty array is a different, non-null value.
            Me._Fichero = StructuralObject.SetValidValue(value, true, "Fichero")
            Me.ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Byte()
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property NombreFichero() As String
        Get
            Return Me._NombreFichero
        End Get
        Set
            Me.ReportPropertyChanging("NombreFichero")
            Me._NombreFichero = StructuralObject.SetValidValue(value, true, "NombreFichero")
            Me.ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set
            Me.ReportPropertyChanging("Codigo")
            Me._Codigo = StructuralObject.SetValidValue(value, true, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String
    
    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep this collection out of XML and SOAP serialization, while
    ''' DataMember still includes it in data contract serialization.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_correos_ficheros", "correos")>  _
    Public Property correos() As EntityCollection(Of correos)
        Get
            ' Asks the RelationshipManager for the collection on the "correos" end of
            ' FK_correos_ficheros; both strings must match the model exactly, or the lookup fails
            ' at run time.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of correos)("gestioncacoaModel.FK_correos_ficheros", "correos")
        End Get
        Set
            ' Assigning Nothing is silently ignored; only a non-null collection is handed to the
            ' relationship manager to be initialized.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of correos)("gestioncacoaModel.FK_correos_ficheros", "correos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_fichero_tipo", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            ' Returns the entity at the far end of FK_fichero_tipo, or Nothing when no enumeration
            ' is set or it has not been loaded yet.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestioncacoaModel.FK_fichero_tipo", "enumeraciones").Value
        End Get
        Set
            ' Writes through the same EntityReference the Reference property exposes, so assigning
            ' Nothing clears the link and assigning an entity replaces it.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestioncacoaModel.FK_fichero_tipo", "enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Exposes the EntityReference itself, for example so callers can Load it or read its key.
    ''' Browsable False hides it from designer property grids.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestioncacoaModel.FK_fichero_tipo", "enumeraciones")
        End Get
        Set
            ' Assigning Nothing is ignored, the same way as in the collection setters.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestioncacoaModel.FK_fichero_tipo", "enumeraciones", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_plantillas_ficheros", "plantillas")>  _
    Public Property plantillas() As EntityCollection(Of plantillas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of plantillas)("gestioncacoaModel.FK_plantillas_ficheros", "plantillas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of plantillas)("gestioncacoaModel.FK_plantillas_ficheros", "plantillas", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_ficheros_01", "registrosalida")>  _
    Public Property registrosalida() As EntityCollection(Of registrosalida)
        Get
            ' Related through FK_registrosalida_ficheros_01; registrosalida1 below holds the same
            ' entity type through a separate relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_ficheros_01", "registrosalida")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_ficheros_01", "registrosalida", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_ficheros_02", "registrosalida")>  _
    Public Property registrosalida1() As EntityCollection(Of registrosalida)
        Get
            ' Uses relationship FK_registrosalida_ficheros_02 with the same role name
            ' "registrosalida", so the relationship string is the only thing that tells this
            ' collection apart from the one above.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_ficheros_02", "registrosalida")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_ficheros_02", "registrosalida", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "simulacionFichero", "simulaciones")>  _
    Public Property simulaciones() As EntityCollection(Of simulaciones)
        Get
            ' The relationship name simulacionFichero does not follow the FK_ pattern of the
            ' others, so it must be copied exactly when this property is edited.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of simulaciones)("gestioncacoaModel.simulacionFichero", "simulaciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of simulaciones)("gestioncacoaModel.simulacionFichero", "simulaciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''Create a new ficheros object.
    '''</summary>
    '''<param name="idFichero">Initial value of the idFichero property.</param>
    Public Shared Function Createficheros(ByVal idFichero As Integer) As ficheros
        ' Only the key is set; every nullable scalar stays Nothing and every navigation collection
        ' is obtained lazily through the relationship manager.
        Dim ficheros As ficheros = New ficheros()
        ficheros.idFichero = idFichero
        Return ficheros
    End Function
End Class

''' <summary>
''' Maps the ficherosconfiguracion entity: an integer key, an optional user id, text fields and a
''' binary configuration column. It has no navigation properties, so it links to nothing through the
''' relationship manager.
''' </summary>
<Serializable(), EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="ficherosconfiguracion"), System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class ficherosconfiguracion
    Inherits EntityObject
    
    <EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false), DataMemberAttribute()> _
    Public Property idFicheroConfiguracion() As Integer
        Get
            Return Me._idFicheroConfiguracion
        End Get
        Set
            ' As with the other keys, reassigning the current value skips change notification.
            If (Me._idFicheroConfiguracion <> value) Then
                Me.ReportPropertyChanging("idFicheroConfiguracion")
                Me._idFicheroConfiguracion = StructuralObject.SetValidValue(value, "idFicheroConfiguracion")
                Me.ReportPropertyChanged("idFicheroConfiguracion")
            End If
        End Set
    End Property
    Private _idFicheroConfiguracion As Integer
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property idUsuario() As System.Nullable(Of Integer)
        Get
            ' Nothing means no user is recorded, which is different from a user id of 0.
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As System.Nullable(Of Integer)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set
            Me.ReportPropertyChanging("Codigo")
            Me._Codigo = StructuralObject.SetValidValue(value, true, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property Configuracion() As Byte()
        Get
            ' The binary configuration is read through GetValidValue, the same pattern as
            ' ficheros.Fichero.
            Return StructuralObject.GetValidValue(Me._Configuracion)
        End Get
        Set
            Me.ReportPropertyChanging("Configuracion")
            ' Nullable, so the configuration content may be left as Nothing.
            Me._Configuracion = StructuralObject.SetValidValue(value, true, "Configuracion")
            Me.ReportPropertyChanged("Configuracion")
        End Set
    End Property
    Private _Configuracion As Byte()
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property Tipo() As String
        Get
            Return Me._Tipo
        End Get
        Set
            Me.ReportPropertyChanging("Tipo")
            ' Tipo is free text here, not the integer type id used by ficheros.
            Me._Tipo = StructuralObject.SetValidValue(value, true, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As String
    
    '''<summary>
    '''Create a new ficherosconfiguracion object.
    '''</summary>
    '''<param name="idFicheroConfiguracion">Initial value of the idFicheroConfiguracion property.</param>
    Public Shared Function Createficherosconfiguracion(ByVal idFicheroConfiguracion As Integer) As ficherosconfiguracion
        ' Sets only the key; idUsuario, Codigo, Configuracion, Descripcion and Tipo remain
        ' Nothing.
        Dim ficherosconfiguracion As ficherosconfiguracion = New ficherosconfiguracion()
        ficherosconfiguracion.idFicheroConfiguracion = idFicheroConfiguracion
        Return ficherosconfiguracion
    End Function
End Class

''' <summary>
''' Maps the gruposenumeraciones entity: a key, a required group name, an optional description and
''' visibility flag, and the collection of enumeraciones in that group.
''' </summary>
<Serializable(), EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="gruposenumeraciones"), System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class gruposenumeraciones
    Inherits EntityObject
    
    <EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false), DataMemberAttribute()> _
    Public Property idGrupoEnumeracion() As Integer
        Get
            Return Me._idGrupoEnumeracion
        End Get
        Set
            If (Me._idGrupoEnumeracion <> value) Then
                Me.ReportPropertyChanging("idGrupoEnumeracion")
                Me._idGrupoEnumeracion = StructuralObject.SetValidValue(value, "idGrupoEnumeracion")
                Me.ReportPropertyChanged("idGrupoEnumeracion")
            End If
        End Set
    End Property
    Private _idGrupoEnumeracion As Integer
    
    ''' <summary>
    ''' IsNullable False makes Grupo required, and it is the only required non-key column in this
    ''' file.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMemberAttribute()> _
    Public Property Grupo() As String
        Get
            Return Me._Grupo
        End Get
        Set
            Me.ReportPropertyChanging("Grupo")
            ' The False argument makes SetValidValue reject Nothing with an exception before any
            ' field change, though ReportPropertyChanging has already run by then.
            Me._Grupo = StructuralObject.SetValidValue(value, false, "Grupo")
            Me.ReportPropertyChanged("Grupo")
        End Set
    End Property
    Private _Grupo As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property Oculto() As System.Nullable(Of Boolean)
        Get
            ' A three-state flag: True, False, or Nothing when it is unset, so a test like "If
            ' Oculto" must handle the Nothing case.
            Return Me._Oculto
        End Get
        Set
            Me.ReportPropertyChanging("Oculto")
            Me._Oculto = StructuralObject.SetValidValue(value, "Oculto")
            Me.ReportPropertyChanged("Oculto")
        End Set
    End Property
    Private _Oculto As System.Nullable(Of Boolean)
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_enumeraciones_gruposenumeracion", "enumeraciones")>  _
    Public Property enumeraciones() As EntityCollection(Of enumeraciones)
        Get
            ' The "enumeraciones" end of FK_enumeraciones_gruposenumeracion; entities added here
            ' belong to this group on that relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of enumeraciones)("gestioncacoaModel.FK_enumeraciones_gruposenumeracion", "enumeraciones")
        End Get
        Set
            ' Assigning Nothing leaves the current collection untouched.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of enumeraciones)("gestioncacoaModel.FK_enumeraciones_gruposenumeracion", "enumeraciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''Create a new gruposenumeraciones object.
    '''</summary>
    '''<param name="idGrupoEnumeracion">Initial value of the idGrupoEnumeracion property.</param>
    '''<param name="grupo">Initial value of the Grupo property.</param>
    Public Shared Function Creategruposenumeraciones(ByVal idGrupoEnumeracion As Integer, ByVal grupo As String) As gruposenumeraciones
        ' Creategruposenumeraciones takes both required values, so an instance built through it
        ' already passes the Grupo null check.
        Dim gruposenumeraciones As gruposenumeraciones = New gruposenumeraciones()
        gruposenumeraciones.idGrupoEnumeracion = idGrupoEnumeracion
        ' Goes through the property setter, so Creategruposenumeraciones(1, Nothing) throws here
        ' rather than returning a half-valid object.
        gruposenumeraciones.Grupo = grupo
        Return gruposenumeraciones
    End Function
End Class

''' <summary>
''' Maps the gruposmenus entity: a key, a description, and collections of the user groups and menus
''' attached to each menu group.
''' </summary>
<Serializable(), EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="gruposmenus"), System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class gruposmenus
    Inherits EntityObject
    
    <EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false), DataMemberAttribute()> _
    Public Property idGruposMenus() As Integer
        Get
            Return Me._idGruposMenus
        End Get
        Set
            If (Me._idGruposMenus <> value) Then
                Me.ReportPropertyChanging("idGruposMenus")
                Me._idGruposMenus = StructuralObject.SetValidValue(value, "idGruposMenus")
                Me.ReportPropertyChanged("idGruposMenus")
            End If
        End Set
    End Property
    Private _idGruposMenus As Integer
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_gruposusuarios_gruposmenus", "gruposusuarios")>  _
    Public Property gruposusuarios() As EntityCollection(Of gruposusuarios)
        Get
            ' The "gruposusuarios" end of FK_gruposusuarios_gruposmenus;
            ' gruposusuarios.gruposmenus is the opposite end of the same relationship, so the
            ' relationship manager keeps both sides in step.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gruposusuarios)("gestioncacoaModel.FK_gruposusuarios_gruposmenus", "gruposusuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gruposusuarios)("gestioncacoaModel.FK_gruposusuarios_gruposmenus", "gruposusuarios", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_menus_gruposmenus", "menus")>  _
    Public Property menus() As EntityCollection(Of menus)
        Get
            ' Menus in this group, through FK_menus_gruposmenus.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of menus)("gestioncacoaModel.FK_menus_gruposmenus", "menus")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of menus)("gestioncacoaModel.FK_menus_gruposmenus", "menus", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''Create a new gruposmenus object.
    '''</summary>
    '''<param name="idGruposMenus">Initial value of the idGruposMenus property.</param>
    Public Shared Function Creategruposmenus(ByVal idGruposMenus As Integer) As gruposmenus
        Dim gruposmenus As gruposmenus = New gruposmenus()
        ' Only the key is set; Descripcion stays Nothing.
        gruposmenus.idGruposMenus = idGruposMenus
        Return gruposmenus
    End Function
End Class

''' <summary>
''' Maps the gruposusuarios entity: a key, a description, a nullable menu group id, and links to
''' authorizations, its menu group and its users.
''' </summary>
<Serializable(), EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="gruposusuarios"), System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class gruposusuarios
    Inherits EntityObject
    
    <EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false), DataMemberAttribute()> _
    Public Property idGrupo() As Integer
        Get
            Return Me._idGrupo
        End Get
        Set
            If (Me._idGrupo <> value) Then
                Me.ReportPropertyChanging("idGrupo")
                Me._idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
                Me.ReportPropertyChanged("idGrupo")
            End If
        End Set
    End Property
    Private _idGrupo As Integer
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property idGrupoMenu() As System.Nullable(Of Integer)
        Get
            ' Nothing means no menu group id is stored on this row; the gruposmenus navigation
            ' property below is reached through the relationship manager, not through this field.
            Return Me._idGrupoMenu
        End Get
        Set
            Me.ReportPropertyChanging("idGrupoMenu")
            Me._idGrupoMenu = StructuralObject.SetValidValue(value, "idGrupoMenu")
            Me.ReportPropertyChanged("idGrupoMenu")
        End Set
    End Property
    Private _idGrupoMenu As System.Nullable(Of Integer)
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_autorizacionesgrupos_gruposusuarios", "autorizacionesgrupos")>  _
    Public Property autorizacionesgrupos() As EntityCollection(Of autorizacionesgrupos)
        Get
            ' The "autorizacionesgrupos" end of FK_autorizacionesgrupos_gruposusuarios.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of autorizacionesgrupos)("gestioncacoaModel.FK_autorizacionesgrupos_gruposusuarios", "autorizacionesgrupos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of autorizacionesgrupos)("gestioncacoaModel.FK_autorizacionesgrupos_gruposusuarios", "autorizacionesgrupos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_gruposusuarios_gruposmenus", "gruposmenus")>  _
    Public Property gruposmenus() As gruposmenus
        Get
            ' The single menu group on the "gruposmenus" end of FK_gruposusuarios_gruposmenus;
            ' this is Nothing until the group is set or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("gestioncacoaModel.FK_gruposusuarios_gruposmenus", "gruposmenus").Value
        End Get
        Set
            ' Assigning a group here also shows this user group in that group's gruposusuarios
            ' collection, because both properties share one relationship.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("gestioncacoaModel.FK_gruposusuarios_gruposmenus", "gruposmenus").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property gruposmenusReference() As EntityReference(Of gruposmenus)
        Get
            ' Gives callers the reference object itself so they can load the menu group or read
            ' its key without touching Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("gestioncacoaModel.FK_gruposusuarios_gruposmenus", "gruposmenus")
        End Get
        Set
            ' Assigning Nothing is ignored, so this setter cannot be used to detach the reference.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposmenus)("gestioncacoaModel.FK_gruposusuarios_gruposmenus", "gruposmenus", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_usuarios_gruposusuarios", "usuarios")>  _
    Public Property usuarios() As EntityCollection(Of usuarios)
        Get
            ' Users in this group, through FK_usuarios_gruposusuarios.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of usuarios)("gestioncacoaModel.FK_usuarios_gruposusuarios", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of usuarios)("gestioncacoaModel.FK_usuarios_gruposusuarios", "usuarios", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''Create a new gruposusuarios object.
    '''</summary>
    '''<param name="idGrupo">Initial value of the idGrupo property.</param>
    Public Shared Function Creategruposusuarios(ByVal idGrupo As Integer) As gruposusuarios
        Dim gruposusuarios As gruposusuarios = New gruposusuarios()
        ' Only the key is set; Descripcion and idGrupoMenu stay Nothing, and all relationships
        ' start empty.
        gruposusuarios.idGrupo = idGrupo
        Return gruposusuarios
    End Function
End Class
