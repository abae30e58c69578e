Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Linq
Imports System.Runtime.Serialization
Imports System.Xml.Serialization



<System.Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="simulaciones"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class simulaciones
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    Private _CostesProduccion As CostesProduccionClass
    
    Public Property CostesProduccion() As CostesProduccionClass
        Get
            If _CostesProduccion Is Nothing Then
                If idTipo = 1 Then
                    _CostesProduccion = tsl5.Utilidades.Deserializa(ficheros.Fichero, GetType(CostesProduccionClass), False)
                    Return _CostesProduccion
                Else
                    Return Nothing
                End If
            Else
                Return _CostesProduccion
            End If
        End Get
        Set(ByVal value As CostesProduccionClass)
            _CostesProduccion = value
        End Set
    End Property
    
    '''<summary>
    '''Crear un nuevo objeto simulaciones.
    '''</summary>
    '''<param name="idSimulaciones">Valor inicial de la propiedad idSimulaciones.</param>
    '''<param name="idCodigo">Valor inicial de la propiedad idCodigo.</param>
    '''<param name="descripcion">Valor inicial de la propiedad Descripcion.</param>
    '''<param name="idTipo">Valor inicial de la propiedad idTipo.</param>
    '''<param name="idFicheroXML">Valor inicial de la propiedad idFicheroXML.</param>
    '''<param name="fechaCreacion">Valor inicial de la propiedad FechaCreacion.</param>
    '''<param name="ocultar">Valor inicial de la propiedad Ocultar.</param>
    Public Shared Function Createsimulaciones( _
                ByVal idSimulaciones as Integer,  _
                ByVal idCodigo as Integer,  _
                ByVal descripcion as String,  _
                ByVal idTipo as Integer,  _
                ByVal idFicheroXML as Integer,  _
                ByVal fechaCreacion as Date,  _
                ByVal ocultar as SByte) As simulaciones
        Dim simulaciones As New simulaciones()
        simulaciones.idSimulaciones = idSimulaciones
        simulaciones.idCodigo = idCodigo
        simulaciones.Descripcion = descripcion
        simulaciones.idTipo = idTipo
        simulaciones.idFicheroXML = idFicheroXML
        simulaciones.FechaCreacion = fechaCreacion
        simulaciones.Ocultar = ocultar
        Return simulaciones
    End Function

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idSimulaciones() As Integer
        Get
            Return _idSimulaciones
        End Get
        Set
            If (_idSimulaciones <> value) Then
                ReportPropertyChanging("idSimulaciones")
                _idSimulaciones = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idSimulaciones")
                ReportPropertyChanged("idSimulaciones")
            End If
        End Set
    End Property
    Private _idSimulaciones As Integer

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idCodigo() As Integer
        Get
            Return _idCodigo
        End Get
        Set
            ReportPropertyChanging("idCodigo")
            _idCodigo = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCodigo")
            ReportPropertyChanged("idCodigo")
        End Set
    End Property
    Private _idCodigo As Integer

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set
            ReportPropertyChanging("Descripcion")
            _Descripcion = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, false, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idTipo() As Integer
        Get
            Return _idTipo
        End Get
        Set
            ReportPropertyChanging("idTipo")
            _idTipo = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Integer

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idFicheroXML() As Integer
        Get
            Return _idFicheroXML
        End Get
        Set
            ReportPropertyChanging("idFicheroXML")
            _idFicheroXML = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idFicheroXML")
            ReportPropertyChanged("idFicheroXML")
        End Set
    End Property
    Private _idFicheroXML As Integer

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaCreacion() As Date
        Get
            Return _FechaCreacion
        End Get
        Set
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Date

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaModificacion() As Global.System.Nullable(Of Date)
        Get
            Return _FechaModificacion
        End Get
        Set
            ReportPropertyChanging("FechaModificacion")
            _FechaModificacion = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaModificacion")
            ReportPropertyChanged("FechaModificacion")
        End Set
    End Property
    Private _FechaModificacion As Global.System.Nullable(Of Date)

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Ocultar() As SByte
        Get
            Return _Ocultar
        End Get
        Set
            ReportPropertyChanging("Ocultar")
            _Ocultar = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Ocultar")
            ReportPropertyChanged("Ocultar")
        End Set
    End Property
    Private _Ocultar As SByte

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Total() As Global.System.Nullable(Of Double)
        Get
            Return _Total
        End Get
        Set
            ReportPropertyChanging("Total")
            _Total = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Total")
            ReportPropertyChanged("Total")
        End Set
    End Property
    Private _Total As Global.System.Nullable(Of Double)

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CosteHPTrabajador() As Global.System.Nullable(Of Double)
        Get
            Return _CosteHPTrabajador
        End Get
        Set
            ReportPropertyChanging("CosteHPTrabajador")
            _CosteHPTrabajador = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CosteHPTrabajador")
            ReportPropertyChanged("CosteHPTrabajador")
        End Set
    End Property
    Private _CosteHPTrabajador As Global.System.Nullable(Of Double)

    <System.Xml.Serialization.XmlIgnoreAttribute(),  _
     System.Xml.Serialization.SoapIgnoreAttribute(),  _
     System.Runtime.Serialization.DataMemberAttribute(),  _
     System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "simulacionCodigo", "accesoherramienta")>  _
    Public Property accesoherramienta() As accesoherramienta
        Get
            Return CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of accesoherramienta)("gestioncacoaModel.simulacionCodigo", "accesoherramienta").Value
        End Get
        Set
            CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of accesoherramienta)("gestioncacoaModel.simulacionCodigo", "accesoherramienta").Value = value
        End Set
    End Property

    <System.ComponentModel.BrowsableAttribute(false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property accesoherramientaReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of accesoherramienta)
        Get
            Return CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of accesoherramienta)("gestioncacoaModel.simulacionCodigo", "accesoherramienta")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of accesoherramienta)("gestioncacoaModel.simulacionCodigo", "accesoherramienta", value)
            End If
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute(),  _
     System.Xml.Serialization.SoapIgnoreAttribute(),  _
     System.Runtime.Serialization.DataMemberAttribute(),  _
     System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "simulacionTipo", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            Return CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestioncacoaModel.simulacionTipo", "enumeraciones").Value
        End Get
        Set
            CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestioncacoaModel.simulacionTipo", "enumeraciones").Value = value
        End Set
    End Property

    <System.ComponentModel.BrowsableAttribute(false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property enumeracionesReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of enumeraciones)
        Get
            Return CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestioncacoaModel.simulacionTipo", "enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestioncacoaModel.simulacionTipo", "enumeraciones", value)
            End If
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute(),  _
     System.Xml.Serialization.SoapIgnoreAttribute(),  _
     System.Runtime.Serialization.DataMemberAttribute(),  _
     System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "simulacionFichero", "ficheros")>  _
    Public Property ficheros() As ficheros
        Get
            Return CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestioncacoaModel.simulacionFichero", "ficheros").Value
        End Get
        Set
            CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestioncacoaModel.simulacionFichero", "ficheros").Value = value
        End Set
    End Property

    <System.ComponentModel.BrowsableAttribute(false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ficherosReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of ficheros)
        Get
            Return CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestioncacoaModel.simulacionFichero", "ficheros")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestioncacoaModel.simulacionFichero", "ficheros", value)
            End If
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute(),  _
     System.Xml.Serialization.SoapIgnoreAttribute(),  _
     System.Runtime.Serialization.DataMemberAttribute(),  _
     System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "simcoef_simulaciones", "simulacionescoeficientescalculocostes")>  _
    Public Property simulacionescoeficientescalculocostes() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of simulacionescoeficientescalculocostes)
        Get
            Return CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of simulacionescoeficientescalculocostes)("gestioncacoaModel.simcoef_simulaciones", "simulacionescoeficientescalculocostes")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of simulacionescoeficientescalculocostes)("gestioncacoaModel.simcoef_simulaciones", "simulacionescoeficientescalculocostes", value)
            End If
        End Set
    End Property

End Class

<System.Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="entidades"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class entidades
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    Public ReadOnly Property RazonSocialCIF() As Object
        Get
            Return RazonSocial & " (" & CIF & ")"
        End Get
    End Property

    Public ReadOnly Property registrosentrada() As List(Of registroentrada)
        Get
            Return remitentesregistroentrada.Select(Function(x) x.registroentrada).ToList()
        End Get
    End Property

    Public ReadOnly Property registrossalida() As List(Of registrosalida)
        Get
            Return destinatariosregistrosalida.Select(Function(x) x.registrosalida).ToList()
        End Get
    End Property

    Public ReadOnly Property NombreSinPunto() As String
        Get
            Return tsl5.Extensiones.StringExtensions.NothingAVacio(RazonSocial).TrimEnd("."c)
        End Get
    End Property

    '''<summary>
    '''Crear un nuevo objeto entidades.
    '''</summary>
    '''<param name="idEntidad">Valor inicial de la propiedad idEntidad.</param>
    Public Shared Function Createentidades(ByVal idEntidad As Integer) As entidades
        Dim entidades As New entidades()
        entidades.idEntidad = idEntidad
        Return entidades
    End Function

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idEntidad() As Integer
        Get
            Return _idEntidad
        End Get
        Set(ByVal value As Integer)
            If (_idEntidad <> value) Then
                ReportPropertyChanging("idEntidad")
                _idEntidad = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idEntidad")
                ReportPropertyChanged("idEntidad")
            End If
        End Set
    End Property
    Private _idEntidad As Integer

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CIF() As String
        Get
            Return _CIF
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CIF")
            _CIF = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "CIF")
            ReportPropertyChanged("CIF")
        End Set
    End Property
    Private _CIF As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property RazonSocial() As String
        Get
            Return _RazonSocial
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("RazonSocial")
            _RazonSocial = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "RazonSocial")
            ReportPropertyChanged("RazonSocial")
        End Set
    End Property
    Private _RazonSocial As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idTipoDomicilio() As Global.System.Nullable(Of Integer)
        Get
            Return _idTipoDomicilio
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            ReportPropertyChanging("idTipoDomicilio")
            _idTipoDomicilio = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoDomicilio")
            ReportPropertyChanged("idTipoDomicilio")
        End Set
    End Property
    Private _idTipoDomicilio As Global.System.Nullable(Of Integer)

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Domicilio() As String
        Get
            Return _Domicilio
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Domicilio")
            _Domicilio = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Domicilio")
            ReportPropertyChanged("Domicilio")
        End Set
    End Property
    Private _Domicilio As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CodigoPostal() As String
        Get
            Return _CodigoPostal
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoPostal")
            _CodigoPostal = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property
    Private _CodigoPostal As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Provincia() As String
        Get
            Return _Provincia
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Provincia")
            _Provincia = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Provincia")
            ReportPropertyChanged("Provincia")
        End Set
    End Property
    Private _Provincia As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Poblacion() As String
        Get
            Return _Poblacion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Poblacion")
            _Poblacion = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Poblacion")
            ReportPropertyChanged("Poblacion")
        End Set
    End Property
    Private _Poblacion As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Nacion() As String
        Get
            Return _Nacion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Nacion")
            _Nacion = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Nacion")
            ReportPropertyChanged("Nacion")
        End Set
    End Property
    Private _Nacion As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Titulacion() As String
        Get
            Return _Titulacion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Titulacion")
            _Titulacion = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Titulacion")
            ReportPropertyChanged("Titulacion")
        End Set
    End Property
    Private _Titulacion As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Telefono1() As String
        Get
            Return _Telefono1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono1")
            _Telefono1 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Telefono1")
            ReportPropertyChanged("Telefono1")
        End Set
    End Property
    Private _Telefono1 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Telefono2() As String
        Get
            Return _Telefono2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono2")
            _Telefono2 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Telefono2")
            ReportPropertyChanged("Telefono2")
        End Set
    End Property
    Private _Telefono2 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FAX() As String
        Get
            Return _FAX
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("FAX")
            _FAX = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "FAX")
            ReportPropertyChanged("FAX")
        End Set
    End Property
    Private _FAX As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Email")
            _Email = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Email")
            ReportPropertyChanged("Email")
        End Set
    End Property
    Private _Email As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Representante() As String
        Get
            Return _Representante
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Representante")
            _Representante = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Representante")
            ReportPropertyChanged("Representante")
        End Set
    End Property
    Private _Representante As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CIFRepresentante() As String
        Get
            Return _CIFRepresentante
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CIFRepresentante")
            _CIFRepresentante = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "CIFRepresentante")
            ReportPropertyChanged("CIFRepresentante")
        End Set
    End Property
    Private _CIFRepresentante As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property RepresentanteComo() As String
        Get
            Return _RepresentanteComo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("RepresentanteComo")
            _RepresentanteComo = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "RepresentanteComo")
            ReportPropertyChanged("RepresentanteComo")
        End Set
    End Property
    Private _RepresentanteComo As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaBaja() As Global.System.Nullable(Of Date)
        Get
            Return _FechaBaja
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Global.System.Nullable(Of Date)

    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.Xml.Serialization.SoapIgnoreAttribute(), _
     System.Runtime.Serialization.DataMemberAttribute(), _
     System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_componentesentidades_entidades", "componentesentidades")> _
    Public Property componentesentidades() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of componentesentidades)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of componentesentidades)("gestioncacoaModel.FK_componentesentidades_entidades", "componentesentidades")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of componentesentidades))
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of componentesentidades)("gestioncacoaModel.FK_componentesentidades_entidades", "componentesentidades", value)
            End If
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.Xml.Serialization.SoapIgnoreAttribute(), _
     System.Runtime.Serialization.DataMemberAttribute(), _
     System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "destinatariosregistrosalida_entidades", "destinatariosregistrosalida")> _
    Public Property destinatariosregistrosalida() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of destinatariosregistrosalida)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of destinatariosregistrosalida)("gestioncacoaModel.destinatariosregistrosalida_entidades", "destinatariosregistrosalida")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of destinatariosregistrosalida))
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of destinatariosregistrosalida)("gestioncacoaModel.destinatariosregistrosalida_entidades", "destinatariosregistrosalida", value)
            End If
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.Xml.Serialization.SoapIgnoreAttribute(), _
     System.Runtime.Serialization.DataMemberAttribute(), _
     System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "destinatariostiposregistrosalida_entidades", "destinatariostiposregistrosalida")> _
    Public Property destinatariostiposregistrosalida() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of destinatariostiposregistrosalida)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of destinatariostiposregistrosalida)("gestioncacoaModel.destinatariostiposregistrosalida_entidades", "destinatariostiposregistrosalida")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of destinatariostiposregistrosalida))
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of destinatariostiposregistrosalida)("gestioncacoaModel.destinatariostiposregistrosalida_entidades", "destinatariostiposregistrosalida", value)
            End If
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.Xml.Serialization.SoapIgnoreAttribute(), _
     System.Runtime.Serialization.DataMemberAttribute(), _
     System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_entidades_tipodomicilio_enumeracion", "enumeraciones")> _
    Public Property enumeraciones() As enumeraciones
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestioncacoaModel.FK_entidades_tipodomicilio_enumeracion", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestioncacoaModel.FK_entidades_tipodomicilio_enumeracion", "enumeraciones").Value = value
        End Set
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property enumeracionesReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of enumeraciones)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestioncacoaModel.FK_entidades_tipodomicilio_enumeracion", "enumeraciones")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of enumeraciones))
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestioncacoaModel.FK_entidades_tipodomicilio_enumeracion", "enumeraciones", value)
            End If
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.Xml.Serialization.SoapIgnoreAttribute(), _
     System.Runtime.Serialization.DataMemberAttribute(), _
     System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "remitentesregistroentrada_entidades", "remitentesregistroentrada")> _
    Public Property remitentesregistroentrada() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of remitentesregistroentrada)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of remitentesregistroentrada)("gestioncacoaModel.remitentesregistroentrada_entidades", "remitentesregistroentrada")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of remitentesregistroentrada))
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of remitentesregistroentrada)("gestioncacoaModel.remitentesregistroentrada_entidades", "remitentesregistroentrada", value)
            End If
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.Xml.Serialization.SoapIgnoreAttribute(), _
     System.Runtime.Serialization.DataMemberAttribute(), _
     System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "remitentestiposregistroentrada_entidades", "remitentestiposregistroentrada")> _
    Public Property remitentestiposregistroentrada() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of remitentestiposregistroentrada)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of remitentestiposregistroentrada)("gestioncacoaModel.remitentestiposregistroentrada_entidades", "remitentestiposregistroentrada")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of remitentestiposregistroentrada))
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of remitentestiposregistroentrada)("gestioncacoaModel.remitentestiposregistroentrada_entidades", "remitentestiposregistroentrada", value)
            End If
        End Set
    End Property

End Class

Public Class Enums

    Public Enum TipoRegistroPalabraEnum As Integer
        REGISTRO_ENTRADA = 0
        REGISTRO_SALIDA = 1
    End Enum

End Class
