Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


<EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="validadorestiposregistrosalida"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class validadorestiposregistrosalida
    Inherits EntityObject
    
    '''<summary>
    ''' Crear un nuevo objeto "validadorestiposregistrosalida".
    '''</summary>
    '''<param name="idValidadorTipo">Valor inicial de la propiedad idValidadorTipo.</param>
    '''<param name="idTipoRegistroSalida">Valor inicial de la propiedad idTipoRegistroSalida.</param>
    '''<param name="idFirmante">Valor inicial de la propiedad idFirmante.</param>
    Public Shared Function Createvalidadorestiposregistrosalida(ByVal idValidadorTipo As Integer, ByVal idTipoRegistroSalida As Integer, ByVal idFirmante As Integer) As validadorestiposregistrosalida
        Dim validadorestiposregistrosalida As New validadorestiposregistrosalida()
        validadorestiposregistrosalida.idValidadorTipo = idValidadorTipo
        validadorestiposregistrosalida.idTipoRegistroSalida = idTipoRegistroSalida
        validadorestiposregistrosalida.idFirmante = idFirmante
        Return validadorestiposregistrosalida
    End Function

    #Region "Propiedades primitivas"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idValidadorTipo() As Integer
        Get
            Return Me._idValidadorTipo
        End Get
        Set
            If Not (Me._idValidadorTipo = value) Then
                Me.ReportPropertyChanging("idValidadorTipo")
                Me._idValidadorTipo = StructuralObject.SetValidValue(value, "idValidadorTipo")
                Me.ReportPropertyChanged("idValidadorTipo")
            End If
        End Set
    End Property
    Private _idValidadorTipo As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idTipoRegistroSalida() As Integer
        Get
            Return Me._idTipoRegistroSalida
        End Get
        Set
            Me.ReportPropertyChanging("idTipoRegistroSalida")
            Me._idTipoRegistroSalida = StructuralObject.SetValidValue(value, "idTipoRegistroSalida")
            Me.ReportPropertyChanged("idTipoRegistroSalida")
        End Set
    End Property
    Private _idTipoRegistroSalida As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idFirmante() As Integer
        Get
            Return Me._idFirmante
        End Get
        Set
            Me.ReportPropertyChanging("idFirmante")
            Me._idFirmante = StructuralObject.SetValidValue(value, "idFirmante")
            Me.ReportPropertyChanged("idFirmante")
        End Set
    End Property
    Private _idFirmante As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaValidacion() As Nullable(Of Date)
        Get
            Return Me._FechaValidacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaValidacion")
            Me._FechaValidacion = StructuralObject.SetValidValue(value, "FechaValidacion")
            Me.ReportPropertyChanged("FechaValidacion")
        End Set
    End Property
    Private _FechaValidacion As Nullable(Of Date)

    #End Region

    #Region "Propiedades de navegación"

    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_validadorestiposregistrosalida_firmantesregistro", "firmantesregistro")>  _
    Public Property firmantesregistro() As firmantesregistro
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of firmantesregistro)("gestioncacoaModel.FK_validadorestiposregistrosalida_firmantesregistro", "firmantesregistro").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of firmantesregistro)("gestioncacoaModel.FK_validadorestiposregistrosalida_firmantesregistro", "firmantesregistro").Value = Value
        End Set
    End Property

    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property firmantesregistroReference() As EntityReference(Of firmantesregistro)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of firmantesregistro)("gestioncacoaModel.FK_validadorestiposregistrosalida_firmantesregistro", "firmantesregistro")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of firmantesregistro)("gestioncacoaModel.FK_validadorestiposregistrosalida_firmantesregistro", "firmantesregistro", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_validadorestiposregistrosalida_tiposregistrosalida", "tiposregistrosalida")>  _
    Public Property tiposregistrosalida() As tiposregistrosalida
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposregistrosalida)("gestioncacoaModel.FK_validadorestiposregistrosalida_tiposregistrosalida", "tiposregistrosalida").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposregistrosalida)("gestioncacoaModel.FK_validadorestiposregistrosalida_tiposregistrosalida", "tiposregistrosalida").Value = Value
        End Set
    End Property

    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property tiposregistrosalidaReference() As EntityReference(Of tiposregistrosalida)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposregistrosalida)("gestioncacoaModel.FK_validadorestiposregistrosalida_tiposregistrosalida", "tiposregistrosalida")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tiposregistrosalida)("gestioncacoaModel.FK_validadorestiposregistrosalida_tiposregistrosalida", "tiposregistrosalida", value)
            End If
        End Set
    End Property

    #End Region

End Class
