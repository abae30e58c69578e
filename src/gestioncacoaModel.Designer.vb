<Global.System.Serializable(),  _
 Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="comentarios"),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class comentarios
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    '''<summary>
    '''Crear un nuevo objeto comentarios.
    '''</summary>
    '''<param name="idComentario">Valor inicial de la propiedad idComentario.</param>
    '''<param name="codigo">Valor inicial de la propiedad codigo.</param>
    '''<param name="texto">Valor inicial de la propiedad texto.</param>
    '''<param name="simplificada">Valor inicial de la propiedad simplificada.</param>
    Public Shared Function Createcomentarios(ByVal idComentario As Integer, ByVal codigo As String, ByVal texto As String, ByVal simplificada As Boolean) As comentarios
        Dim comentarios As comentarios = New comentarios()
        comentarios.idComentario = idComentario
        comentarios.codigo = codigo
        comentarios.texto = texto
        comentarios.simplificada = simplificada
        Return comentarios
    End Function
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idComentario() As Integer
        Get
            Return Me._idComentario
        End Get
        Set
            If (Me._idComentario <> value) Then
                Me.ReportPropertyChanging("idComentario")
                Me._idComentario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idComentario")
                Me.ReportPropertyChanged("idComentario")
            End If
        End Set
    End Property
    Private _idComentario As Integer
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property codigo() As String
        Get
            Return Me._codigo
        End Get
        Set
            Me.ReportPropertyChanging("codigo")
            Me._codigo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, false, "codigo")
            Me.ReportPropertyChanged("codigo")
        End Set
    End Property
    Private _codigo As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property texto() As String
        Get
            Return Me._texto
        End Get
        Set
            Me.ReportPropertyChanging("texto")
            Me._texto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, false, "texto")
            Me.ReportPropertyChanged("texto")
        End Set
    End Property
    Private _texto As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property simplificada() As Boolean
        Get
            Return Me._simplificada
        End Get
        Set
            Me.ReportPropertyChanging("simplificada")
            Me._simplificada = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "simplificada")
            Me.ReportPropertyChanged("simplificada")
        End Set
    End Property
    Private _simplificada As Boolean
    
End Class

<Global.System.Serializable(),  _
 Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="componentesentidades"),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class componentesentidades
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    '''<summary>
    '''Crear un nuevo objeto componentesentidades.
    '''</summary>
    '''<param name="idComponente">Valor inicial de la propiedad idComponente.</param>
    Public Shared Function Createcomponentesentidades(ByVal idComponente As Integer) As componentesentidades
        Dim componentesentidades As componentesentidades = New componentesentidades()
        componentesentidades.idComponente = idComponente
        Return componentesentidades
    End Function
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idComponente() As Integer
        Get
            Return Me._idComponente
        End Get
        Set
            If (Me._idComponente <> value) Then
                Me.ReportPropertyChanging("idComponente")
                Me._idComponente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idComponente")
                Me.ReportPropertyChanged("idComponente")
            End If
        End Set
    End Property
    Private _idComponente As Integer
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DepartamentoOPersona() As String
        Get
            Return Me._DepartamentoOPersona
        End Get
        Set
            Me.ReportPropertyChanging("DepartamentoOPersona")
            Me._DepartamentoOPersona = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "DepartamentoOPersona")
            Me.ReportPropertyChanged("DepartamentoOPersona")
        End Set
    End Property
    Private _DepartamentoOPersona As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idEntidad() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idEntidad
        End Get
        Set
            Me.ReportPropertyChanging("idEntidad")
            Me._idEntidad = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idEntidad")
            Me.ReportPropertyChanged("idEntidad")
        End Set
    End Property
    Private _idEntidad As Global.System.Nullable(Of Integer)
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CorreoElectronico() As String
        Get
            Return Me._CorreoElectronico
        End Get
        Set
            Me.ReportPropertyChanging("CorreoElectronico")
            Me._CorreoElectronico = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CorreoElectronico")
            Me.ReportPropertyChanged("CorreoElectronico")
        End Set
    End Property
    Private _CorreoElectronico As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Telefono() As String
        Get
            Return Me._Telefono
        End Get
        Set
            Me.ReportPropertyChanging("Telefono")
            Me._Telefono = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Telefono")
            Me.ReportPropertyChanged("Telefono")
        End Set
    End Property
    Private _Telefono As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaBaja() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set
            Me.ReportPropertyChanging("FechaBaja")
            Me._FechaBaja = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Global.System.Nullable(Of Date)
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "destinatariosregistrosalida_componentesentidades", "destinatariosregistrosalida")>  _
    Public Property destinatariosregistrosalida() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of destinatariosregistrosalida)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of destinatariosregistrosalida)("gestioncacoaModel.destinatariosregistrosalida_componentesentidades", "destinatariosregistrosalida")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of destinatariosregistrosalida)("gestioncacoaModel.destinatariosregistrosalida_componentesentidades", "destinatariosregistrosalida", value)
            End If
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "destinatariostiposregistrosalida_componentesentidades", "destinatariostiposregistrosalida")>  _
    Public Property destinatariostiposregistrosalida() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of destinatariostiposregistrosalida)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of destinatariostiposregistrosalida)("gestioncacoaModel.destinatariostiposregistrosalida_componentesentidades", "destinatariostiposregistrosalida")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of destinatariostiposregistrosalida)("gestioncacoaModel.destinatariostiposregistrosalida_componentesentidades", "destinatariostiposregistrosalida", value)
            End If
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_componentesentidades_entidades", "entidades")>  _
    Public Property entidades() As entidades
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestioncacoaModel.FK_componentesentidades_entidades", "entidades").Value
        End Get
        Set
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestioncacoaModel.FK_componentesentidades_entidades", "entidades").Value = value
        End Set
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property entidadesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of entidades)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestioncacoaModel.FK_componentesentidades_entidades", "entidades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("gestioncacoaModel.FK_componentesentidades_entidades", "entidades", value)
            End If
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "remitentesregistroentrada_componentesentidades", "remitentesregistroentrada")>  _
    Public Property remitentesregistroentrada() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of remitentesregistroentrada)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of remitentesregistroentrada)("gestioncacoaModel.remitentesregistroentrada_componentesentidades", "remitentesregistroentrada")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of remitentesregistroentrada)("gestioncacoaModel.remitentesregistroentrada_componentesentidades", "remitentesregistroentrada", value)
            End If
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "remitentestiposregistroentrada_componentesentidades", "remitentestiposregistroentrada")>  _
    Public Property remitentestiposregistroentrada() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of remitentestiposregistroentrada)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of remitentestiposregistroentrada)("gestioncacoaModel.remitentestiposregistroentrada_componentesentidades", "remitentestiposregistroentrada")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of remitentestiposregistroentrada)("gestioncacoaModel.remitentestiposregistroentrada_componentesentidades", "remitentestiposregistroentrada", value)
            End If
        End Set
    End Property
    
End Class

<Global.System.Serializable(),  _
 Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="cuentascorreo"),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class cuentascorreo
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    '''<summary>
    '''Crear un nuevo objeto cuentascorreo.
    '''</summary>
    '''<param name="idCuenta">Valor inicial de la propiedad idCuenta.</param>
    '''<param name="sSL">Valor inicial de la propiedad SSL.</param>
    Public Shared Function Createcuentascorreo(ByVal idCuenta As Integer, ByVal sSL As Boolean) As cuentascorreo
        Dim cuentascorreo As cuentascorreo = New cuentascorreo()
        cuentascorreo.idCuenta = idCuenta
        cuentascorreo.SSL = sSL
        Return cuentascorreo
    End Function
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idCuenta() As Integer
        Get
            Return Me._idCuenta
        End Get
        Set
            If (Me._idCuenta <> value) Then
                Me.ReportPropertyChanging("idCuenta")
                Me._idCuenta = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCuenta")
                Me.ReportPropertyChanged("idCuenta")
            End If
        End Set
    End Property
    Private _idCuenta As Integer
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set
            Me.ReportPropertyChanging("Codigo")
            Me._Codigo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ServidorSMTP() As String
        Get
            Return Me._ServidorSMTP
        End Get
        Set
            Me.ReportPropertyChanging("ServidorSMTP")
            Me._ServidorSMTP = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "ServidorSMTP")
            Me.ReportPropertyChanged("ServidorSMTP")
        End Set
    End Property
    Private _ServidorSMTP As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Remitente() As String
        Get
            Return Me._Remitente
        End Get
        Set
            Me.ReportPropertyChanging("Remitente")
            Me._Remitente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Remitente")
            Me.ReportPropertyChanged("Remitente")
        End Set
    End Property
    Private _Remitente As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CuentaCorreo() As String
        Get
            Return Me._CuentaCorreo
        End Get
        Set
            Me.ReportPropertyChanging("CuentaCorreo")
            Me._CuentaCorreo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CuentaCorreo")
            Me.ReportPropertyChanged("CuentaCorreo")
        End Set
    End Property
    Private _CuentaCorreo As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Password() As String
        Get
            Return Me._Password
        End Get
        Set
            Me.ReportPropertyChanging("Password")
            Me._Password = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Password")
            Me.ReportPropertyChanged("Password")
        End Set
    End Property
    Private _Password As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Puerto() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Puerto
        End Get
        Set
            Me.ReportPropertyChanging("Puerto")
            Me._Puerto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Puerto")
            Me.ReportPropertyChanged("Puerto")
        End Set
    End Property
    Private _Puerto As Global.System.Nullable(Of Integer)
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SSL() As Boolean
        Get
            Return Me._SSL
        End Get
        Set
            Me.ReportPropertyChanging("SSL")
            Me._SSL = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "SSL")
            Me.ReportPropertyChanged("SSL")
        End Set
    End Property
    Private _SSL As Boolean
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_correos_cuentas", "correos")>  _
    Public Property correos() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of correos)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of correos)("gestioncacoaModel.FK_correos_cuentas", "correos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of correos)("gestioncacoaModel.FK_correos_cuentas", "correos", value)
            End If
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_firmantesregistro_cuentascorreo", "firmantesregistro")>  _
    Public Property firmantesregistro() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of firmantesregistro)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of firmantesregistro)("gestioncacoaModel.FK_firmantesregistro_cuentascorreo", "firmantesregistro")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of firmantesregistro)("gestioncacoaModel.FK_firmantesregistro_cuentascorreo", "firmantesregistro", value)
            End If
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "organos_cuentascorreo", "organos")>  _
    Public Property organos() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of organos)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of organos)("gestioncacoaModel.organos_cuentascorreo", "organos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of organos)("gestioncacoaModel.organos_cuentascorreo", "organos", value)
            End If
        End Set
    End Property
    
End Class

<Global.System.Serializable(),  _
 Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="destinatariosregent"),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class destinatariosregent
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    '''<summary>
    '''Crear un nuevo objeto destinatariosregent.
    '''</summary>
    '''<param name="idDestinatario">Valor inicial de la propiedad idDestinatario.</param>
    '''<param name="idPersona">Valor inicial de la propiedad idPersona.</param>
    '''<param name="correoElectronico">Valor inicial de la propiedad CorreoElectronico.</param>
    '''<param name="idRegistroEntrada">Valor inicial de la propiedad idRegistroEntrada.</param>
    Public Shared Function Createdestinatariosregent(ByVal idDestinatario As Integer, ByVal idPersona As Integer, ByVal correoElectronico As String, ByVal idRegistroEntrada As Integer) As destinatariosregent
        Dim destinatariosregent As destinatariosregent = New destinatariosregent()
        destinatariosregent.idDestinatario = idDestinatario
        destinatariosregent.idPersona = idPersona
        destinatariosregent.CorreoElectronico = correoElectronico
        destinatariosregent.idRegistroEntrada = idRegistroEntrada
        Return destinatariosregent
    End Function
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idDestinatario() As Integer
        Get
            Return Me._idDestinatario
        End Get
        Set
            If (Me._idDestinatario <> value) Then
                Me.ReportPropertyChanging("idDestinatario")
                Me._idDestinatario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idDestinatario")
                Me.ReportPropertyChanged("idDestinatario")
            End If
        End Set
    End Property
    Private _idDestinatario As Integer
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idPersona() As Integer
        Get
            Return Me._idPersona
        End Get
        Set
            Me.ReportPropertyChanging("idPersona")
            Me._idPersona = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idPersona")
            Me.ReportPropertyChanged("idPersona")
        End Set
    End Property
    Private _idPersona As Integer
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CorreoElectronico() As String
        Get
            Return Me._CorreoElectronico
        End Get
        Set
            Me.ReportPropertyChanging("CorreoElectronico")
            Me._CorreoElectronico = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, false, "CorreoElectronico")
            Me.ReportPropertyChanged("CorreoElectronico")
        End Set
    End Property
    Private _CorreoElectronico As String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idRegistroEntrada() As Integer
        Get
            Return Me._idRegistroEntrada
        End Get
        Set
            Me.ReportPropertyChanging("idRegistroEntrada")
            Me._idRegistroEntrada = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idRegistroEntrada")
            Me.ReportPropertyChanged("idRegistroEntrada")
        End Set
    End Property
    Private _idRegistroEntrada As Integer
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idCorreo() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idCorreo
        End Get
        Set
            Me.ReportPropertyChanging("idCorreo")
            Me._idCorreo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCorreo")
            Me.ReportPropertyChanged("idCorreo")
        End Set
    End Property
    Private _idCorreo As Global.System.Nullable(Of Integer)
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaVisto() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaVisto
        End Get
        Set
            Me.ReportPropertyChanging("FechaVisto")
            Me._FechaVisto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaVisto")
            Me.ReportPropertyChanged("FechaVisto")
        End Set
    End Property
    Private _FechaVisto As Global.System.Nullable(Of Date)
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_Destinatariosregent_correos", "correos")>  _
    Public Property correos() As correos
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestioncacoaModel.FK_Destinatariosregent_correos", "correos").Value
        End Get
        Set
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestioncacoaModel.FK_Destinatariosregent_correos", "correos").Value = value
        End Set
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property correosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of correos)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestioncacoaModel.FK_Destinatariosregent_correos", "correos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of correos)("gestioncacoaModel.FK_Destinatariosregent_correos", "correos", value)
            End If
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_destinatariosregent_personas", "personas")>  _
    Public Property personas() As personas
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of personas)("gestioncacoaModel.FK_destinatariosregent_personas", "personas").Value
        End Get
        Set
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of personas)("gestioncacoaModel.FK_destinatariosregent_personas", "personas").Value = value
        End Set
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property personasReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of personas)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of personas)("gestioncacoaModel.FK_destinatariosregent_personas", "personas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of personas)("gestioncacoaModel.FK_destinatariosregent_personas", "personas", value)
            End If
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_destinatariosregent_registroentrada", "registroentrada")>  _
    Public Property registroentrada() As registroentrada
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registroentrada)("gestioncacoaModel.FK_destinatariosregent_registroentrada", "registroentrada").Value
        End Get
        Set
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registroentrada)("gestioncacoaModel.FK_destinatariosregent_registroentrada", "registroentrada").Value = value
        End Set
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property registroentradaReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of registroentrada)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registroentrada)("gestioncacoaModel.FK_destinatariosregent_registroentrada", "registroentrada")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of registroentrada)("gestioncacoaModel.FK_destinatariosregent_registroentrada", "registroentrada", value)
            End If
        End Set
    End Property
    
End Class
