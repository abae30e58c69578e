' Holds one row of the usuarios entity from the gestioncacoaModel model as an Entity Framework
' EntityObject: scalar columns sit in private fields, and related entities are reached through the
' RelationshipManager. Every scalar setter calls the Changing hook, ReportPropertyChanging,
' StructuralObject.SetValidValue, the field write, ReportPropertyChanged and the Changed hook in
' that order, and the key setter does so only when the value changes. Two single-valued
' references, enumeraciones and gruposusuarios, and five collections are resolved by relationship
' name on every access, so no related data is copied into the object. Createusuarios fills only
' the key and the required Usuario column; everything else stays Nothing until assigned.
Option Strict Off
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="usuarios"), _
 [Serializable](), _
 DataContractAttribute(IsReference:=True)> _
Partial Public Class usuarios
    Inherits EntityObject

    '''<summary>
    ''' Create a new usuarios object.
    '''</summary>
    Public Shared Function Createusuarios(idUsuario As Global.System.Int32, usuario As Global.System.String) As usuarios
        ' The factory builds the instance through the public setters, so the required-column check
        ' on Usuario runs before the object is returned.
        Dim usuarios As New usuarios()
        ' The key setter ignores equal values, and the field starts at 0, so Createusuarios(0,
        ' ...) raises no key notification, while Createusuarios(12, ...) reports a change from 0
        ' to 12.
        usuarios.idUsuario = idUsuario
        ' Usuario is non-nullable: passing Nothing throws a ConstraintException from
        ' SetValidValue, and no object is returned.
        usuarios.Usuario = usuario
        Return usuarios
    End Function

    '''<summary>
    ''' Primitive property 'idUsuario' is the entity key.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idUsuario() As Global.System.Int32
        Get
            ' Returns the field directly; reading the key causes no database access.
            Return Me._idUsuario
        End Get
        Set(value As Global.System.Int32)
            ' Equality guard: assigning the current key is a no-op, so no hooks or change
            ' notifications fire for it.
            If (Me._idUsuario <> value) Then
                Me.OnidUsuarioChanging(value)
                ' ReportPropertyChanging has to run before the field is overwritten so the change
                ' tracker can keep the original value.
                Me.ReportPropertyChanging("idUsuario")
                ' SetValidValue returns a non-nullable Int32 unchanged; no range check applies to
                ' the key.
                Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
                Me.ReportPropertyChanged("idUsuario")
                Me.OnidUsuarioChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key; 0 on a fresh instance.
    ''' </summary>
    Private _idUsuario As Global.System.Int32
    Partial Private Sub OnidUsuarioChanging(value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidUsuarioChanged()
    End Sub

    '''<summary>
    ''' Primitive property 'Usuario' is an Entity Framework scalar property of type 'String' and is mapped to the database as a column of type 'varchar'.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property Usuario() As Global.System.String
        Get
            Return Me._Usuario
        End Get
        Set(value As Global.System.String)
            ' This setter has no equality guard, so even an identical name is reported as a
            ' change.
            Me.OnUsuarioChanging(value)
            Me.ReportPropertyChanging("Usuario")
            ' False marks the column required: Nothing throws after ReportPropertyChanging has
            ' already run, leaving the previous value in the field and skipping
            ' ReportPropertyChanged and the Changed hook.
            Me._Usuario = StructuralObject.SetValidValue(value, False, "Usuario")
            Me.ReportPropertyChanged("Usuario")
            Me.OnUsuarioChanged()
        End Set
    End Property
    ''' <summary>
    ''' Required, yet Nothing on an instance built with New until Usuario is assigned.
    ''' </summary>
    Private _Usuario As Global.System.String
    Partial Private Sub OnUsuarioChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnUsuarioChanged()
    End Sub

    '''<summary>
    ''' Primitive property 'Nombre' is an Entity Framework scalar property of type 'String' and is mapped to the database as a column of type 'longtext'.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Nombre() As Global.System.String
        Get
            Return Me._Nombre
        End Get
        Set(value As Global.System.String)
            ' Every assignment is reported and passed to both hooks, whatever the previous value.
            Me.OnNombreChanging(value)
            Me.ReportPropertyChanging("Nombre")
            ' True allows Nothing, so clearing the name stores Nothing without error.
            Me._Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            Me.ReportPropertyChanged("Nombre")
            Me.OnNombreChanged()
        End Set
    End Property
    Private _Nombre As Global.System.String
    Partial Private Sub OnNombreChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnNombreChanged()
    End Sub

    '''<summary>
    ''' Primitive property 'idGrupo' is an Entity Framework scalar property of type 'Nullable(Of Int32)' and is mapped to the database as a column of type 'int'.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idGrupo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idGrupo
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            ' Only the scalar column changes here; the gruposusuarios navigation reference below
            ' is not updated by this setter.
            Me.OnidGrupoChanging(value)
            Me.ReportPropertyChanging("idGrupo")
            ' Nullable Int32 values, including Nothing, are stored as given.
            Me._idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            Me.ReportPropertyChanged("idGrupo")
            Me.OnidGrupoChanged()
        End Set
    End Property
    ''' <summary>
    ''' Nothing until assigned; Createusuarios does not set it.
    ''' </summary>
    Private _idGrupo As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidGrupoChanging(value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidGrupoChanged()
    End Sub

    '''<summary>
    ''' Primitive property 'SHA1Passwd' is an Entity Framework scalar property of type 'String' and is mapped to the database as a column of type 'longtext'.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property SHA1Passwd() As Global.System.String
        Get
            Return Me._SHA1Passwd
        End Get
        Set(value As Global.System.String)
            ' Every assignment raises both notifications and both hooks.
            Me.OnSHA1PasswdChanging(value)
            Me.ReportPropertyChanging("SHA1Passwd")
            ' The string is stored exactly as supplied; this setter does not compute or alter it,
            ' and Nothing is accepted.
            Me._SHA1Passwd = StructuralObject.SetValidValue(value, True, "SHA1Passwd")
            Me.ReportPropertyChanged("SHA1Passwd")
            Me.OnSHA1PasswdChanged()
        End Set
    End Property
    Private _SHA1Passwd As Global.System.String
    Partial Private Sub OnSHA1PasswdChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnSHA1PasswdChanged()
    End Sub

    '''<summary>
    ''' Primitive property 'FechaBaja' is an Entity Framework scalar property of type 'Nullable(Of DateTime)' and is mapped to the database as a column of type 'datetime'.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaBaja() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaBaja
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            ' Nothing is a legal value and clears the date; no equality guard, so repeated
            ' assignments are all reported.
            Me.OnFechaBajaChanging(value)
            Me.ReportPropertyChanging("FechaBaja")
            ' SetValidValue passes a Nullable(Of DateTime) through unchanged.
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
            Me.OnFechaBajaChanged()
        End Set
    End Property
    Private _FechaBaja As Global.System.Nullable(Of Global.System.DateTime)
    Partial Private Sub OnFechaBajaChanging(value As Global.System.Nullable(Of Global.System.DateTime))
    End Sub
    Partial Private Sub OnFechaBajaChanged()
    End Sub

    '''<summary>
    ''' Primitive property 'idTema' is an Entity Framework scalar property of type 'Nullable(Of Int32)' and is mapped to the database as a column of type 'int'.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idTema() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idTema
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            ' This setter changes only the scalar column and touches no navigation property.
            Me.OnidTemaChanging(value)
            Me.ReportPropertyChanging("idTema")
            ' Nothing is accepted and stored as is.
            Me._idTema = StructuralObject.SetValidValue(value, "idTema")
            Me.ReportPropertyChanged("idTema")
            Me.OnidTemaChanged()
        End Set
    End Property
    ''' <summary>
    ''' Nothing until assigned.
    ''' </summary>
    Private _idTema As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidTemaChanging(value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidTemaChanged()
    End Sub

    '''<summary>
    ''' Navigation property 'enumeraciones'.
    '''</summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_usuarios_enumeraciones", "enumeraciones")> _
    Public Property enumeraciones() As enumeraciones
        Get
            ' Each read resolves the single related enumeraciones through
            ' FK_usuarios_enumeraciones; the result is Nothing when nothing is set or loaded.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestioncacoaModel.FK_usuarios_enumeraciones", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            ' Assigning replaces the related entity on the reference, and assigning Nothing
            ' removes the relationship.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestioncacoaModel.FK_usuarios_enumeraciones", "enumeraciones").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the EntityReference object rather than its Value, hidden from designers by
    ''' Browsable(False), so callers can load or inspect the reference.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property enumeracionesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of enumeraciones)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestioncacoaModel.FK_usuarios_enumeraciones", "enumeraciones")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of enumeraciones))
            ' Assigning Nothing is ignored; a non-null reference is attached through
            ' InitializeRelatedReference, which the DataMember attribute makes reachable during
            ' deserialization.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestioncacoaModel.FK_usuarios_enumeraciones", "enumeraciones", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' Navigation property 'gruposusuarios'.
    '''</summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_usuarios_gruposusuarios", "gruposusuarios")> _
    Public Property gruposusuarios() As gruposusuarios
        Get
            ' Each read resolves the single related gruposusuarios; the result is Nothing when
            ' none is set or loaded.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("gestioncacoaModel.FK_usuarios_gruposusuarios", "gruposusuarios").Value
        End Get
        Set(value As gruposusuarios)
            ' Setting Value changes the relationship only; the scalar idGrupo field above is not
            ' written by this setter.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("gestioncacoaModel.FK_usuarios_gruposusuarios", "gruposusuarios").Value = value
        End Set
    End Property
    ''' <summary>
    ''' The raw reference for gruposusuarios, hidden from designers, for callers that need to load
    ''' it or check its state.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property gruposusuariosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of gruposusuarios)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("gestioncacoaModel.FK_usuarios_gruposusuarios", "gruposusuarios")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of gruposusuarios))
            ' Nothing is ignored, so the current reference stays in place.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposusuarios)("gestioncacoaModel.FK_usuarios_gruposusuarios", "gruposusuarios", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' Navigation property 'personas'.
    '''</summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_personas_usuarios", "personas")> _
    Public Property personas() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of personas)
        Get
            ' Collection of personas on the other end of FK_personas_usuarios, fetched from the
            ' RelationshipManager on each read; callers change membership through the returned
            ' collection.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of personas)("gestioncacoaModel.FK_personas_usuarios", "personas")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of personas))
            ' A Nothing assignment leaves the collection unchanged; a non-null one is attached
            ' with InitializeRelatedCollection.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of personas)("gestioncacoaModel.FK_personas_usuarios", "personas", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' Navigation property 'registroentrada'.
    '''</summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registroentrada_usuarioregistro", "registroentrada")> _
    Public Property registroentrada() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of registroentrada)
        Get
            ' Uses the FK_registroentrada_usuarioregistro relationship; registroentrada1 below
            ' reaches the same entity type through a different relationship, so the two
            ' collections are separate and are filled independently.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registroentrada)("gestioncacoaModel.FK_registroentrada_usuarioregistro", "registroentrada")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of registroentrada))
            ' Nothing is ignored; the relationship and role strings passed on must match the model
            ' exactly.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registroentrada)("gestioncacoaModel.FK_registroentrada_usuarioregistro", "registroentrada", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' Navigation property 'registroentrada1'.
    '''</summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registroentrada_usuarios", "registroentrada")> _
    Public Property registroentrada1() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of registroentrada)
        Get
            ' Same target type and role name as registroentrada, but the relationship is
            ' FK_registroentrada_usuarios, so the RelationshipManager returns a distinct
            ' collection.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registroentrada)("gestioncacoaModel.FK_registroentrada_usuarios", "registroentrada")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of registroentrada))
            ' A Nothing assignment is ignored, as in the other collection setters.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registroentrada)("gestioncacoaModel.FK_registroentrada_usuarios", "registroentrada", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' Navigation property 'registrosalida'.
    '''</summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_usuarios", "registrosalida")> _
    Public Property registrosalida() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of registrosalida)
        Get
            ' Resolves registrosalida through FK_registrosalida_usuarios; registrosalida1 uses a
            ' second relationship to the same type.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_usuarios", "registrosalida")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of registrosalida))
            ' Nothing is ignored; a non-null collection is attached through
            ' InitializeRelatedCollection.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_usuarios", "registrosalida", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' Navigation property 'registrosalida1'.
    '''</summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_usuarios1", "registrosalida")> _
    Public Property registrosalida1() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of registrosalida)
        Get
            ' Reaches registrosalida through FK_registrosalida_usuarios1, so it is independent of
            ' the registrosalida property even though the target type and role name are the same.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_usuarios1", "registrosalida")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of registrosalida))
            ' A Nothing assignment leaves the existing collection in place.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_usuarios1", "registrosalida", value)
            End If
        End Set
    End Property

End Class
