' Models the organos entity of gestioncacoaModel as a change-tracked EntityObject with an integer
' key, optional name and date columns, and three required non-key columns. Every scalar write runs
' ReportPropertyChanging, SetValidValue and ReportPropertyChanged in that order, so the
' ObjectContext can capture the old value before it is replaced. Two single references reach
' cuentascorreo and firmantesregistro. Five collections reach personas, registroentrada,
' registrosalida, tiposregistroentrada and tiposregistrosalida. All of them are resolved through
' the RelationshipManager by association and role name.
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' IsReference:=True lets this entity and its many related collections serialize as a graph,
''' writing each shared object once. The EdmEntityType strings must match the model's namespace and
''' type name.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestioncacoaModel", Name:="organos")>
<DataContract(IsReference:=True)>
Public Class organos
    Inherits EntityObject

    ''' <summary>
    ''' Integer and Date fields start at their defaults (0, and Nothing for the nullable dates), and
    ''' strings start as Nothing, until a setter or the factory writes them.
    ''' </summary>
    Private _idOrgano As Integer
    Private _Nombre As String
    Private _FechaAlta As Nullable(Of Date)
    Private _FechaBaja As Nullable(Of Date)
    Private _Codigo As String
    Private _idCuentaCorreo As Integer
    Private _PrefijoRegistro As String
    Private _FechaInicioRegistro As Nullable(Of Date)
    Private _idFirmanteRegistroEntrada As Integer

#Region "Factory Method"

    ''' <summary>
    ''' Takes exactly the four IsNullable:=False columns, so a new entity has every required value
    ''' set. Codigo must not be Nothing, or its setter throws. For example, Createorganos(5, "X", 2,
    ''' 3) sets those four values and leaves Nombre, PrefijoRegistro and the three dates Nothing.
    ''' </summary>
    Public Shared Function Createorganos(ByVal idOrgano As Integer, ByVal codigo As String, ByVal idCuentaCorreo As Integer, ByVal idFirmanteRegistroEntrada As Integer) As organos
        Dim nuevo As organos = New organos()
        nuevo.idOrgano = idOrgano
        nuevo.Codigo = codigo
        nuevo.idCuentaCorreo = idCuentaCorreo
        nuevo.idFirmanteRegistroEntrada = idFirmanteRegistroEntrada
        Return nuevo
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idOrgano() As Integer
        Get
            Return _idOrgano
        End Get
        Set(ByVal value As Integer)
            ' With the default 0 in _idOrgano, Createorganos(0, ...) skips this block entirely.
            ' Any other id goes through the notifications, which throw if the entity is already
            ' tracked and the key differs.
            If _idOrgano <> value Then
                ReportPropertyChanging("idOrgano")
                _idOrgano = StructuralObject.SetValidValue(value, "idOrgano")
                ReportPropertyChanged("idOrgano")
            End If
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
    Public Property FechaAlta() As Nullable(Of Date)
        Get
            Return _FechaAlta
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' The dates are Nullable(Of Date), and SetValidValue passes Nothing through unchanged.
            ' Nothing here relates FechaBaja to FechaAlta, so any pair of dates is accepted.
            ReportPropertyChanging("FechaAlta")
            _FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            ReportPropertyChanged("FechaAlta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaBaja() As Nullable(Of Date)
        Get
            Return _FechaBaja
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            ' Codigo is required but has no equality guard. SetValidValue with False throws a
            ' ConstraintException on Nothing, and by then ReportPropertyChanging has already run.
            ReportPropertyChanging("Codigo")
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idCuentaCorreo() As Integer
        Get
            Return _idCuentaCorreo
        End Get
        Set(ByVal value As Integer)
            ' idCuentaCorreo is a required Integer, so SetValidValue cannot reject it. It keeps
            ' its default 0 unless Createorganos or this setter supplies another value.
            ReportPropertyChanging("idCuentaCorreo")
            _idCuentaCorreo = StructuralObject.SetValidValue(value, "idCuentaCorreo")
            ReportPropertyChanged("idCuentaCorreo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PrefijoRegistro() As String
        Get
            Return _PrefijoRegistro
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("PrefijoRegistro")
            _PrefijoRegistro = StructuralObject.SetValidValue(value, True, "PrefijoRegistro")
            ReportPropertyChanged("PrefijoRegistro")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaInicioRegistro() As Nullable(Of Date)
        Get
            Return _FechaInicioRegistro
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("FechaInicioRegistro")
            _FechaInicioRegistro = StructuralObject.SetValidValue(value, "FechaInicioRegistro")
            ReportPropertyChanged("FechaInicioRegistro")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idFirmanteRegistroEntrada() As Integer
        Get
            Return _idFirmanteRegistroEntrada
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idFirmanteRegistroEntrada")
            _idFirmanteRegistroEntrada = StructuralObject.SetValidValue(value, "idFirmanteRegistroEntrada")
            ReportPropertyChanged("idFirmanteRegistroEntrada")
        End Set
    End Property

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' Reads and writes the single cuentascorreo linked through organos_cuentascorreo. Assigning
    ''' Nothing clears the link.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "organos_cuentascorreo", "cuentascorreo")>
    Public Property cuentascorreo() As cuentascorreo
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("gestioncacoaModel.organos_cuentascorreo", "cuentascorreo").Value
        End Get
        Set(ByVal value As cuentascorreo)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("gestioncacoaModel.organos_cuentascorreo", "cuentascorreo").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the same EntityReference that the cuentascorreo property uses, so calling Load on it
    ''' fills that property. The setter ignores Nothing and otherwise initializes the relationship
    ''' from the given reference, as after deserialization.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property cuentascorreoReference() As EntityReference(Of cuentascorreo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("gestioncacoaModel.organos_cuentascorreo", "cuentascorreo")
        End Get
        Set(ByVal value As EntityReference(Of cuentascorreo))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cuentascorreo)("gestioncacoaModel.organos_cuentascorreo", "cuentascorreo", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The association is named organos_firmantes, while the target role and type are
    ''' firmantesregistro. Both strings in the calls below must keep that exact pairing.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "organos_firmantes", "firmantesregistro")>
    Public Property firmantesregistro() As firmantesregistro
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of firmantesregistro)("gestioncacoaModel.organos_firmantes", "firmantesregistro").Value
        End Get
        Set(ByVal value As firmantesregistro)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of firmantesregistro)("gestioncacoaModel.organos_firmantes", "firmantesregistro").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Raw EntityReference for the firmantesregistro link, hidden from designers.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property firmantesregistroReference() As EntityReference(Of firmantesregistro)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of firmantesregistro)("gestioncacoaModel.organos_firmantes", "firmantesregistro")
        End Get
        Set(ByVal value As EntityReference(Of firmantesregistro))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of firmantesregistro)("gestioncacoaModel.organos_firmantes", "firmantesregistro", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' personas is a collection end, so related rows are added or removed through the returned
    ''' EntityCollection. The setter exists only for initialization and ignores Nothing.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_personas_organos", "personas")>
    Public Property personas() As EntityCollection(Of personas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of personas)("gestioncacoaModel.FK_personas_organos", "personas")
        End Get
        Set(ByVal value As EntityCollection(Of personas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of personas)("gestioncacoaModel.FK_personas_organos", "personas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' registroentrada and registrosalida are separate collections, each resolved on its own by its
    ''' own association name.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_registroentrada_organos", "registroentrada")>
    Public Property registroentrada() As EntityCollection(Of registroentrada)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registroentrada)("gestioncacoaModel.FK_registroentrada_organos", "registroentrada")
        End Get
        Set(ByVal value As EntityCollection(Of registroentrada))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registroentrada)("gestioncacoaModel.FK_registroentrada_organos", "registroentrada", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_registrosalida_organos", "registrosalida")>
    Public Property registrosalida() As EntityCollection(Of registrosalida)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_organos", "registrosalida")
        End Get
        Set(ByVal value As EntityCollection(Of registrosalida))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_organos", "registrosalida", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The tiposregistroentrada and tiposregistrosalida collections follow the same collection
    ''' pattern. DataMember on each makes data contract serialization write their related rows, and
    ''' IsReference:=True on the class keeps loops back to this organos from recursing.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_tiposregistroentrada_organos", "tiposregistroentrada")>
    Public Property tiposregistroentrada() As EntityCollection(Of tiposregistroentrada)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tiposregistroentrada)("gestioncacoaModel.FK_tiposregistroentrada_organos", "tiposregistroentrada")
        End Get
        Set(ByVal value As EntityCollection(Of tiposregistroentrada))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tiposregistroentrada)("gestioncacoaModel.FK_tiposregistroentrada_organos", "tiposregistroentrada", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestioncacoaModel", "FK_tiposregistrosalida_organos", "tiposregistrosalida")>
    Public Property tiposregistrosalida() As EntityCollection(Of tiposregistrosalida)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tiposregistrosalida)("gestioncacoaModel.FK_tiposregistrosalida_organos", "tiposregistrosalida")
        End Get
        Set(ByVal value As EntityCollection(Of tiposregistrosalida))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tiposregistrosalida)("gestioncacoaModel.FK_tiposregistrosalida_organos", "tiposregistrosalida", value)
            End If
        End Set
    End Property

#End Region

End Class
