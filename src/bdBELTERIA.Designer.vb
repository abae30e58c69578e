Imports System.ComponentModel
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

    
<EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="destinatariosregistrosalida"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class destinatariosregistrosalida
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new destinatariosregistrosalida object.
    '''</summary>
    '''<param name="idDestinatario">Initial value of the idDestinatario property.</param>
    '''<param name="idComunicante">Initial value of the idComunicante property.</param>
    '''<param name="idRegistroSalida">Initial value of the idRegistroSalida property.</param>
    Public Shared Function Createdestinatariosregistrosalida(ByVal idDestinatario As Global.System.Int32, ByVal idComunicante As Global.System.Int32, ByVal idRegistroSalida As Global.System.Int32) As destinatariosregistrosalida
        Dim destinatariosregistrosalida As New destinatariosregistrosalida()
        destinatariosregistrosalida.idDestinatario = idDestinatario
        destinatariosregistrosalida.idComunicante = idComunicante
        destinatariosregistrosalida.idRegistroSalida = idRegistroSalida
        Return destinatariosregistrosalida
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idDestinatario() As Global.System.Int32
        Get
            Return Me._idDestinatario
        End Get
        Set
            If (Me._idDestinatario <> value) Then
                Me.ReportPropertyChanging("idDestinatario")
                Me._idDestinatario = StructuralObject.SetValidValue(value, "idDestinatario")
                Me.ReportPropertyChanged("idDestinatario")
            End If
        End Set
    End Property
    Private _idDestinatario As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idComunicante() As Global.System.Int32
        Get
            Return Me._idComunicante
        End Get
        Set
            Me.ReportPropertyChanging("idComunicante")
            Me._idComunicante = StructuralObject.SetValidValue(value, "idComunicante")
            Me.ReportPropertyChanged("idComunicante")
        End Set
    End Property
    Private _idComunicante As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idRegistroSalida() As Global.System.Int32
        Get
            Return Me._idRegistroSalida
        End Get
        Set
            Me.ReportPropertyChanging("idRegistroSalida")
            Me._idRegistroSalida = StructuralObject.SetValidValue(value, "idRegistroSalida")
            Me.ReportPropertyChanged("idRegistroSalida")
        End Set
    End Property
    Private _idRegistroSalida As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idDepartamentoOPersona() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idDepartamentoOPersona
        End Get
        Set
            Me.ReportPropertyChanging("idDepartamentoOPersona")
            Me._idDepartamentoOPersona = StructuralObject.SetValidValue(value, "idDepartamentoOPersona")
            Me.ReportPropertyChanged("idDepartamentoOPersona")
        End Set
    End Property
    Private _idDepartamentoOPersona As Global.System.Nullable(Of Global.System.Int32)
    
    #End Region
    
    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "destinatariosregistrosalida_componentesentidades", "componentesentidades")>  _
    Public Property componentesentidades() As componentesentidades
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of componentesentidades)("gestioncacoaModel.destinatariosregistrosalida_componentesentidades", "componentesentidades").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of componentesentidades)("gestioncacoaModel.destinatariosregistrosalida_componentesentidades", "componentesentidades").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property componentesentidadesReference() As EntityReference(Of componentesentidades)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of componentesentidades)("gestioncacoaModel.destinatariosregistrosalida_componentesentidades", "componentesentidades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of componentesentidades)("gestioncacoaModel.destinatariosregistrosalida_componentesentidades", "componentesentidades", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "destinatariosregistrosalida_entidades", "entidades")>  _
    Public Property entidades() As entidades
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestioncacoaModel.destinatariosregistrosalida_entidades", "entidades").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestioncacoaModel.destinatariosregistrosalida_entidades", "entidades").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property entidadesReference() As EntityReference(Of entidades)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestioncacoaModel.destinatariosregistrosalida_entidades", "entidades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("gestioncacoaModel.destinatariosregistrosalida_entidades", "entidades", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "destinatariosregistrosalida_registrosalida", "registrosalida")>  _
    Public Property registrosalida() As registrosalida
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosalida)("gestioncacoaModel.destinatariosregistrosalida_registrosalida", "registrosalida").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosalida)("gestioncacoaModel.destinatariosregistrosalida_registrosalida", "registrosalida").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property registrosalidaReference() As EntityReference(Of registrosalida)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosalida)("gestioncacoaModel.destinatariosregistrosalida_registrosalida", "registrosalida")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of registrosalida)("gestioncacoaModel.destinatariosregistrosalida_registrosalida", "registrosalida", value)
            End If
        End Set
    End Property
    
    #End Region
    
End Class

<EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="destinatariostiporegent"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class destinatariostiporegent
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new destinatariostiporegent object.
    '''</summary>
    '''<param name="idDestinatario">Initial value of the idDestinatario property.</param>
    '''<param name="idPersona">Initial value of the idPersona property.</param>
    '''<param name="idTipoRegistroEntrada">Initial value of the idTipoRegistroEntrada property.</param>
    Public Shared Function Createdestinatariostiporegent(ByVal idDestinatario As Global.System.Int32, ByVal idPersona As Global.System.Int32, ByVal idTipoRegistroEntrada As Global.System.Int32) As destinatariostiporegent
        Dim destinatariostiporegent As New destinatariostiporegent()
        destinatariostiporegent.idDestinatario = idDestinatario
        destinatariostiporegent.idPersona = idPersona
        destinatariostiporegent.idTipoRegistroEntrada = idTipoRegistroEntrada
        Return destinatariostiporegent
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idDestinatario() As Global.System.Int32
        Get
            Return Me._idDestinatario
        End Get
        Set
            If (Me._idDestinatario <> value) Then
                Me.ReportPropertyChanging("idDestinatario")
                Me._idDestinatario = StructuralObject.SetValidValue(value, "idDestinatario")
                Me.ReportPropertyChanged("idDestinatario")
            End If
        End Set
    End Property
    Private _idDestinatario As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idPersona() As Global.System.Int32
        Get
            Return Me._idPersona
        End Get
        Set
            Me.ReportPropertyChanging("idPersona")
            Me._idPersona = StructuralObject.SetValidValue(value, "idPersona")
            Me.ReportPropertyChanged("idPersona")
        End Set
    End Property
    Private _idPersona As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idTipoRegistroEntrada() As Global.System.Int32
        Get
            Return Me._idTipoRegistroEntrada
        End Get
        Set
            Me.ReportPropertyChanging("idTipoRegistroEntrada")
            Me._idTipoRegistroEntrada = StructuralObject.SetValidValue(value, "idTipoRegistroEntrada")
            Me.ReportPropertyChanged("idTipoRegistroEntrada")
        End Set
    End Property
    Private _idTipoRegistroEntrada As Global.System.Int32
    
    #End Region
    
    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_Destinatariostiporegent_personas", "personas")>  _
    Public Property personas() As personas
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of personas)("gestioncacoaModel.FK_Destinatariostiporegent_personas", "personas").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of personas)("gestioncacoaModel.FK_Destinatariostiporegent_personas", "personas").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property personasReference() As EntityReference(Of personas)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of personas)("gestioncacoaModel.FK_Destinatariostiporegent_personas", "personas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of personas)("gestioncacoaModel.FK_Destinatariostiporegent_personas", "personas", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_Destinatariostiporegent_tiposregistroentrada", "tiposregistroentrada")>  _
    Public Property tiposregistroentrada() As tiposregistroentrada
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposregistroentrada)("gestioncacoaModel.FK_Destinatariostiporegent_tiposregistroentrada", "tiposregistroentrada").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposregistroentrada)("gestioncacoaModel.FK_Destinatariostiporegent_tiposregistroentrada", "tiposregistroentrada").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property tiposregistroentradaReference() As EntityReference(Of tiposregistroentrada)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposregistroentrada)("gestioncacoaModel.FK_Destinatariostiporegent_tiposregistroentrada", "tiposregistroentrada")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tiposregistroentrada)("gestioncacoaModel.FK_Destinatariostiporegent_tiposregistroentrada", "tiposregistroentrada", value)
            End If
        End Set
    End Property
    
    #End Region
    
End Class

<EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="destinatariostiposregistrosalida"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class destinatariostiposregistrosalida
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new destinatariostiposregistrosalida object.
    '''</summary>
    '''<param name="idDestinatarioTipo">Initial value of the idDestinatarioTipo property.</param>
    '''<param name="idComunicante">Initial value of the idComunicante property.</param>
    '''<param name="idTipoRegistroSalida">Initial value of the idTipoRegistroSalida property.</param>
    Public Shared Function Createdestinatariostiposregistrosalida(ByVal idDestinatarioTipo As Global.System.Int32, ByVal idComunicante As Global.System.Int32, ByVal idTipoRegistroSalida As Global.System.Int32) As destinatariostiposregistrosalida
        Dim destinatariostiposregistrosalida As New destinatariostiposregistrosalida()
        destinatariostiposregistrosalida.idDestinatarioTipo = idDestinatarioTipo
        destinatariostiposregistrosalida.idComunicante = idComunicante
        destinatariostiposregistrosalida.idTipoRegistroSalida = idTipoRegistroSalida
        Return destinatariostiposregistrosalida
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idDestinatarioTipo() As Global.System.Int32
        Get
            Return Me._idDestinatarioTipo
        End Get
        Set
            If (Me._idDestinatarioTipo <> value) Then
                Me.ReportPropertyChanging("idDestinatarioTipo")
                Me._idDestinatarioTipo = StructuralObject.SetValidValue(value, "idDestinatarioTipo")
                Me.ReportPropertyChanged("idDestinatarioTipo")
            End If
        End Set
    End Property
    Private _idDestinatarioTipo As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idComunicante() As Global.System.Int32
        Get
            Return Me._idComunicante
        End Get
        Set
            Me.ReportPropertyChanging("idComunicante")
            Me._idComunicante = StructuralObject.SetValidValue(value, "idComunicante")
            Me.ReportPropertyChanged("idComunicante")
        End Set
    End Property
    Private _idComunicante As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idTipoRegistroSalida() As Global.System.Int32
        Get
            Return Me._idTipoRegistroSalida
        End Get
        Set
            Me.ReportPropertyChanging("idTipoRegistroSalida")
            Me._idTipoRegistroSalida = StructuralObject.SetValidValue(value, "idTipoRegistroSalida")
            Me.ReportPropertyChanged("idTipoRegistroSalida")
        End Set
    End Property
    Private _idTipoRegistroSalida As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idDepartamentoOPersona() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idDepartamentoOPersona
        End Get
        Set
            Me.ReportPropertyChanging("idDepartamentoOPersona")
            Me._idDepartamentoOPersona = StructuralObject.SetValidValue(value, "idDepartamentoOPersona")
            Me.ReportPropertyChanged("idDepartamentoOPersona")
        End Set
    End Property
    Private _idDepartamentoOPersona As Global.System.Nullable(Of Global.System.Int32)
    
    #End Region
    
    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "destinatariostiposregistrosalida_componentesentidades", "componentesentidades")>  _
    Public Property componentesentidades() As componentesentidades
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of componentesentidades)("gestioncacoaModel.destinatariostiposregistrosalida_componentesentidades", "componentesentidades").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of componentesentidades)("gestioncacoaModel.destinatariostiposregistrosalida_componentesentidades", "componentesentidades").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property componentesentidadesReference() As EntityReference(Of componentesentidades)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of componentesentidades)("gestioncacoaModel.destinatariostiposregistrosalida_componentesentidades", "componentesentidades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of componentesentidades)("gestioncacoaModel.destinatariostiposregistrosalida_componentesentidades", "componentesentidades", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "destinatariostiposregistrosalida_entidades", "entidades")>  _
    Public Property entidades() As entidades
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestioncacoaModel.destinatariostiposregistrosalida_entidades", "entidades").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestioncacoaModel.destinatariostiposregistrosalida_entidades", "entidades").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property entidadesReference() As EntityReference(Of entidades)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestioncacoaModel.destinatariostiposregistrosalida_entidades", "entidades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("gestioncacoaModel.destinatariostiposregistrosalida_entidades", "entidades", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "destinatariostiposregistrosalida_tiposregistrosalida", "tiposregistrosalida")>  _
    Public Property tiposregistrosalida() As tiposregistrosalida
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposregistrosalida)("gestioncacoaModel.destinatariostiposregistrosalida_tiposregistrosalida", "tiposregistrosalida").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposregistrosalida)("gestioncacoaModel.destinatariostiposregistrosalida_tiposregistrosalida", "tiposregistrosalida").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property tiposregistrosalidaReference() As EntityReference(Of tiposregistrosalida)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposregistrosalida)("gestioncacoaModel.destinatariostiposregistrosalida_tiposregistrosalida", "tiposregistrosalida")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tiposregistrosalida)("gestioncacoaModel.destinatariostiposregistrosalida_tiposregistrosalida", "tiposregistrosalida", value)
            End If
        End Set
    End Property
    
    #End Region
    
End Class
