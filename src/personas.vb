' Maps one row of the personas entity set of gestioncacoaModel onto an Entity Framework
' EntityObject, so an ObjectContext can track, query and save it and DataContractSerializer can
' carry it. Each scalar property keeps its value in a private field and wraps every write between
' ReportPropertyChanging and ReportPropertyChanged, which is how the context and PropertyChanged
' listeners learn of edits. Navigation properties read and write related entities through the
' RelationshipManager, addressed by relationship name and role. The members at the top build
' display text, an access flag, record lists and a nullable view of idOrgano from those properties
' rather than keeping state of their own.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="personas")>
<DataContract(IsReference:=True)>
Public Class personas
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields for the mapped scalar columns; writing them directly bypasses the change
    ''' reports made in the setters, so the context would not see the edit.
    ''' </summary>
    Private _idPersona As Integer
    Private _DocumentoIdentidad As String
    Private _Apellidos As String
    Private _Nombre As String
    Private _CorreoElectronico As String
    Private _Telefono As String
    Private _FechaAlta As Nullable(Of DateTime)
    Private _FechaBaja As Nullable(Of DateTime)
    Private _idUsuario As Nullable(Of Integer)
    Private _ReceptorRegistroEntrada As Boolean
    Private _ReceptorHabitualRegistroEntrada As Boolean
    Private _idOrgano As Integer

    ''' <summary>
    ''' Joins surname and given name with a comma and a space: Apellidos "A B" and Nombre "C" give
    ''' "A B, C". VB string concatenation treats Nothing as empty, so a missing Nombre yields "A B,
    ''' " rather than an exception.
    ''' </summary>
    Public ReadOnly Property ApellidosNombre As String
        Get
            Return Apellidos + ", " + Nombre
        End Get
    End Property

    ''' <summary>
    ''' Reads True only when a usuarios is linked and that user's FechaBaja is Nothing; an unlinked
    ''' person, or a user with FechaBaja set, reads False. Setting True on a person whose linked
    ''' user already has FechaBaja set keeps that user, so the property can still read False
    ''' afterwards.
    ''' </summary>
    Public Property AccesoAlPrograma As Boolean
        Get
            If usuarios Is Nothing Then Return False Else Return usuarios.FechaBaja Is Nothing
        End Get
        Set(value As Boolean)
            ' Only a missing link combined with True creates a new, blank usuarios and attaches it
            ' through the relationship; False unlinks the user, True keeps an existing link.
            If usuarios Is Nothing And value = True Then
                usuarios = New usuarios
            ElseIf value = False Then
                usuarios = Nothing
            End If
        End Set
    End Property

    ''' <summary>
    ''' Projects each linked destinatariosregent row to its registroentrada, one entry per row, so
    ''' two rows pointing at the same record give that record twice. With no rows it returns Nothing
    ''' rather than an empty list, so callers must test for Nothing before iterating.
    ''' </summary>
    <XmlIgnore>
    Public ReadOnly Property RegistroEntrada() As List(Of registroentrada)
        Get
            If destinatariosregent.Any Then
                Return destinatariosregent.Select(Function(x) x.registroentrada).ToList
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Flattens the validadoresregistrosalida of every firmantesregistro and maps each to its
    ''' registrosalida; two signers with 1 and 3 validators give 4 entries. Nothing comes back only
    ''' when there are no firmantesregistro at all, while signers without validators give an empty
    ''' list instead.
    ''' </summary>
    <XmlIgnore>
    Public ReadOnly Property RegistroSalida() As List(Of registrosalida)
        Get
            If firmantesregistro.Any Then
                Return (firmantesregistro.SelectMany(Function(x) x.validadoresregistrosalida)).Select(Function(x) x.registrosalida).ToList
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Offers idOrgano as a nullable value; the getter always has a value because idOrgano is a
    ''' non-nullable Integer.
    ''' </summary>
    Public Property idOrgano_Nulable As Nullable(Of Integer)
        Get
            Return idOrgano
        End Get
        Set(value As Nullable(Of Integer))
            ' Nothing leaves idOrgano as it was; a value goes through the idOrgano setter, which
            ' makes its own change reports before the notification below.
            If value.HasValue Then idOrgano = value.Value
            ' Raised even when the value was Nothing and nothing changed, so listeners refresh on
            ' every assignment.
            OnPropertyChanged("idOrgano_Nulable")
        End Set
    End Property

    ''' <summary>
    ''' Builds a detached instance with only the non-nullable columns filled; the rest stay at their
    ''' defaults, Nothing for strings and nullable values. Each assignment goes through the property
    ''' setters, so a Nothing documentoIdentidad is rejected here by SetValidValue with an
    ''' exception.
    ''' </summary>
    Public Shared Function Createpersonas(idPersona As Integer, documentoIdentidad As String, receptorRegistroEntrada As Boolean, receptorHabitualRegistroEntrada As Boolean, idOrgano As Integer) As personas
        Dim persona As New personas
        persona.idPersona = idPersona
        persona.DocumentoIdentidad = documentoIdentidad
        persona.ReceptorRegistroEntrada = receptorRegistroEntrada
        persona.ReceptorHabitualRegistroEntrada = receptorHabitualRegistroEntrada
        persona.idOrgano = idOrgano
        Return persona
    End Function

    ''' <summary>
    ''' Entity key of the row.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idPersona() As Integer
        Get
            Return _idPersona
        End Get
        Set(value As Integer)
            ' Among the scalar setters only this one compares before reporting, so assigning the
            ' current key again raises no change reports; every other setter reports on each
            ' write, even an unchanged one.
            If Not _idPersona = value Then
                ReportPropertyChanging("idPersona")
                _idPersona = StructuralObject.SetValidValue(value, "idPersona")
                ReportPropertyChanged("idPersona")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DocumentoIdentidad() As String
        Get
            Return _DocumentoIdentidad
        End Get
        Set(value As String)
            ReportPropertyChanging("DocumentoIdentidad")
            ' The False argument marks the column as not nullable, so SetValidValue throws instead
            ' of storing Nothing.
            _DocumentoIdentidad = StructuralObject.SetValidValue(value, False, "DocumentoIdentidad")
            ReportPropertyChanged("DocumentoIdentidad")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Apellidos() As String
        Get
            Return _Apellidos
        End Get
        Set(value As String)
            ReportPropertyChanging("Apellidos")
            ' True lets Nothing be stored, matching IsNullable:=True on the attribute; Nombre,
            ' CorreoElectronico and Telefono follow the same pattern.
            _Apellidos = StructuralObject.SetValidValue(value, True, "Apellidos")
            ReportPropertyChanged("Apellidos")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(value As String)
            ReportPropertyChanging("Nombre")
            _Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CorreoElectronico() As String
        Get
            Return _CorreoElectronico
        End Get
        Set(value As String)
            ReportPropertyChanging("CorreoElectronico")
            _CorreoElectronico = StructuralObject.SetValidValue(value, True, "CorreoElectronico")
            ReportPropertyChanged("CorreoElectronico")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono() As String
        Get
            Return _Telefono
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono")
            _Telefono = StructuralObject.SetValidValue(value, True, "Telefono")
            ReportPropertyChanged("Telefono")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaAlta() As Nullable(Of DateTime)
        Get
            Return _FechaAlta
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaAlta")
            _FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            ReportPropertyChanged("FechaAlta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaBaja() As Nullable(Of DateTime)
        Get
            Return _FechaBaja
        End Get
        Set(value As Nullable(Of DateTime))
            ' This person's own FechaBaja; AccesoAlPrograma looks at the linked user's FechaBaja
            ' instead, so setting this one does not change that flag.
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return _idUsuario
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property ReceptorRegistroEntrada() As Boolean
        Get
            Return _ReceptorRegistroEntrada
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("ReceptorRegistroEntrada")
            _ReceptorRegistroEntrada = StructuralObject.SetValidValue(value, "ReceptorRegistroEntrada")
            ReportPropertyChanged("ReceptorRegistroEntrada")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property ReceptorHabitualRegistroEntrada() As Boolean
        Get
            Return _ReceptorHabitualRegistroEntrada
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("ReceptorHabitualRegistroEntrada")
            _ReceptorHabitualRegistroEntrada = StructuralObject.SetValidValue(value, "ReceptorHabitualRegistroEntrada")
            ReportPropertyChanged("ReceptorHabitualRegistroEntrada")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idOrgano() As Integer
        Get
            Return _idOrgano
        End Get
        Set(value As Integer)
            ' idOrgano_Nulable writes through this setter, so both paths raise the idOrgano change
            ' reports.
            ReportPropertyChanging("idOrgano")
            _idOrgano = StructuralObject.SetValidValue(value, "idOrgano")
            ReportPropertyChanged("idOrgano")
        End Set
    End Property

    ''' <summary>
    ''' The relationship name and role strings here and in the other navigation properties must
    ''' match the association in the model exactly, including case, or the RelationshipManager call
    ''' fails at runtime.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_certificados_personas", "certificados")>
    Public Property certificados() As EntityCollection(Of certificados)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of certificados)("gestioncacoaModel.FK_certificados_personas", "certificados")
        End Get
        Set(value As EntityCollection(Of certificados))
            ' Nothing is ignored and the current collection stays; a non-null collection, such as
            ' one rebuilt during deserialization through DataMember, is handed to
            ' InitializeRelatedCollection to become this entity's collection.
            If value IsNot Nothing Then DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of certificados)("gestioncacoaModel.FK_certificados_personas", "certificados", value)
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_destinatariosregent_personas", "destinatariosregent")>
    Public Property destinatariosregent() As EntityCollection(Of destinatariosregent)
        Get
            ' RegistroEntrada reads this collection.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of destinatariosregent)("gestioncacoaModel.FK_destinatariosregent_personas", "destinatariosregent")
        End Get
        Set(value As EntityCollection(Of destinatariosregent))
            If value IsNot Nothing Then DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of destinatariosregent)("gestioncacoaModel.FK_destinatariosregent_personas", "destinatariosregent", value)
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_Destinatariostiporegent_personas", "destinatariostiporegent")>
    Public Property destinatariostiporegent() As EntityCollection(Of destinatariostiporegent)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of destinatariostiporegent)("gestioncacoaModel.FK_Destinatariostiporegent_personas", "destinatariostiporegent")
        End Get
        Set(value As EntityCollection(Of destinatariostiporegent))
            If value IsNot Nothing Then DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of destinatariostiporegent)("gestioncacoaModel.FK_Destinatariostiporegent_personas", "destinatariostiporegent", value)
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_firmantesregistro_personas", "firmantesregistro")>
    Public Property firmantesregistro() As EntityCollection(Of firmantesregistro)
        Get
            ' RegistroSalida starts from this collection.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of firmantesregistro)("gestioncacoaModel.FK_firmantesregistro_personas", "firmantesregistro")
        End Get
        Set(value As EntityCollection(Of firmantesregistro))
            If value IsNot Nothing Then DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of firmantesregistro)("gestioncacoaModel.FK_firmantesregistro_personas", "firmantesregistro", value)
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_personas_organos", "organos")>
    Public Property organos() As organos
        Get
            ' Returns the organos held by the reference, Nothing when none is attached or loaded.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of organos)("gestioncacoaModel.FK_personas_organos", "organos").Value
        End Get
        Set(value As organos)
            ' Assigning Nothing removes the link; assigning an entity replaces the current one.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of organos)("gestioncacoaModel.FK_personas_organos", "organos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, for calls such as Load and checks of IsLoaded, and
    ''' Browsable(False) hides it from designers; its setter ignores Nothing like the collection
    ''' setters.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property organosReference() As EntityReference(Of organos)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of organos)("gestioncacoaModel.FK_personas_organos", "organos")
        End Get
        Set(value As EntityReference(Of organos))
            If value IsNot Nothing Then DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of organos)("gestioncacoaModel.FK_personas_organos", "organos", value)
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_personas_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestioncacoaModel.FK_personas_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            ' The AccesoAlPrograma setter goes through here, so creating or clearing its usuarios
            ' changes this link.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestioncacoaModel.FK_personas_usuarios", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as organosReference, for the usuarios link.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestioncacoaModel.FK_personas_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestioncacoaModel.FK_personas_usuarios", "usuarios", value)
        End Set
    End Property
End Class
