Option Strict Off
Option Explicit On

Imports tsl5.Extensiones

<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestioncacoaModel", Name:="registrosalida"),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True),  _
 Global.System.Serializable()>  _
Public Class registrosalida
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

    Public ReadOnly Property Organo() As String
        Get
            Return organos.Nombre
        End Get
    End Property

    Public Property idOrgano_Nulable As Integer?
        Get
            Return idOrgano
        End Get
        Set(ByVal value As Integer?)
            If value.HasValue Then idOrgano = value.Value
            OnPropertyChanged("idOrgano_Nulable")
        End Set

    End Property


    Public ReadOnly Property EmailsDestinatarios() As String
        Get
            If Not correos Is Nothing Then
                Return correos.Destinatario.NothingAVacio
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property Destinatarios() As String
        Get
            Dim separador As String = " - "
            Return String.Join(separador, destinatariosregistrosalida.Select(Function(x) x.entidades.RazonSocial).ToList)
        End Get
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    Public ReadOnly Property Estado() As String
        Get
            If FechaRegistro.HasValue Then
                Return "REGISTRADO"
            ElseIf FechaError.HasValue Then
                Return "CON ERRORES"
            ElseIf FechaValidacion.HasValue Then
                Return "VALIDADO, PENDIENTE DE REGISTRO"
            ElseIf FechaPreparacion.HasValue Then
                Return "PREPARADO, PENDIENTE DE VALIDACIÓN"
            Else
                Return "PENDIENTE DE ASIGNAR DOCUMENTO"
            End If
        End Get
    End Property

    Public ReadOnly Property RegistroEncadenadoAnterior() As registrosalida
        Get
            Return registrosalida2
        End Get
    End Property

    Public ReadOnly Property RegistroAlQueAnula() As registrosalida
        Get
            Return registrosalida3
        End Get
    End Property

    Public ReadOnly Property RegistroCorregido() As registrosalida
        Get
            Return registrosalida4
        End Get
    End Property


    Public ReadOnly Property NumOidRegistroCorregido() As String
        Get
            If Not RegistroCorregido Is Nothing Then
                If RegistroCorregido.NumeroRegistro.NothingAVacio = "" Then
                    Return "« Nº Reg. Pendiente  » (" & idRegistroCorregido.ToString & ")"
                Else
                    Return RegistroCorregido.NumeroRegistro
                End If
            Else
                Return ""
            End If
        End Get
    End Property

#Region "correo temporal"
    Dim _AsuntoCorreoTmp As String
    Dim _AsuntoCorreoTmpEsNulo As Boolean = True
    Public Property AsuntoCorreoTmp As String
        Get
            If correos Is Nothing Then
                If _AsuntoCorreoTmpEsNulo Then Return "" Else Return _AsuntoCorreoTmp
            Else
                Return correos.Asunto
            End If
        End Get
        Set(ByVal value As String)
            If correos Is Nothing Then
                _AsuntoCorreoTmp = value
                _AsuntoCorreoTmpEsNulo = False
            Else
                correos.Asunto = value
            End If
            OnPropertyChanged("AsuntoCorreoTmp")
        End Set
    End Property

    Dim _DestinatarioCorreoTmp As String
    Dim _DestinatarioCorreoTmpEsNulo As Boolean = True
    Public Property DestinatarioCorreoTmp As String
        Get
            If correos Is Nothing Then
                If _DestinatarioCorreoTmpEsNulo Then Return "" Else Return _DestinatarioCorreoTmp
            Else
                Return correos.Destinatario
            End If
        End Get
        Set(ByVal value As String)
            If correos Is Nothing Then
                _DestinatarioCorreoTmp = value
                _DestinatarioCorreoTmpEsNulo = False
            Else
                correos.Destinatario = value
            End If
            OnPropertyChanged("DestinatarioCorreoTmp")
        End Set
    End Property

    Dim _CopiaOcultaTmp As String
    Dim _CopiaOcultaTmpEsNulo As Boolean = True
    Public Property CopiaOcultaTmp As String
        Get
            If correos Is Nothing Then
                If _CopiaOcultaTmpEsNulo Then Return "" Else Return _CopiaOcultaTmp
            Else
                Return correos.CopiaOculta
            End If
        End Get
        Set(ByVal value As String)
            If correos Is Nothing Then
                _CopiaOcultaTmp = value
                _CopiaOcultaTmpEsNulo = False
            Else
                correos.CopiaOculta = value
            End If
            OnPropertyChanged("CopiaOcultaTmp")
        End Set
    End Property

    Dim _CuerpoCorreoTmp As String
    Dim _CuerpoCorreoTmpEsNulo As Boolean = True
    Public Property CuerpoCorreoTmp As String
        Get
            If correos Is Nothing Then
                If _CuerpoCorreoTmpEsNulo Then Return "" Else Return _CuerpoCorreoTmp
            Else
                Return correos.Cuerpo
            End If
        End Get
        Set(ByVal value As String)
            If correos Is Nothing Then
                _CuerpoCorreoTmp = value
                _CuerpoCorreoTmpEsNulo = False
            Else
                correos.Cuerpo = value
            End If
            OnPropertyChanged("CuerpoCorreoTmp")
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Crear un nuevo objeto registrosalida.
    ''' </summary>
    ''' <param name="idRegistroSalida">Valor inicial de la propiedad idRegistroSalida.</param>
    ''' <param name="fechaDocumento">Valor inicial de la propiedad FechaDocumento.</param>
    ''' <param name="fechaCreacion">Valor inicial de la propiedad FechaCreacion.</param>
    ''' <param name="idOrgano">Valor inicial de la propiedad idOrgano.</param>
    ''' <param name="requiereAcuseReciboConCert">Valor inicial de la propiedad RequiereAcuseReciboConCert.</param>
    Public Shared Function Createregistrosalida(ByVal idRegistroSalida As Integer, ByVal fechaDocumento As Date, ByVal fechaCreacion As Date, ByVal idOrgano As Integer, ByVal requiereAcuseReciboConCert As Boolean) As registrosalida
        Dim registrosalida As New registrosalida()
        registrosalida.idRegistroSalida = idRegistroSalida
        registrosalida.FechaDocumento = fechaDocumento
        registrosalida.FechaCreacion = fechaCreacion
        registrosalida.idOrgano = idOrgano
        registrosalida.RequiereAcuseReciboConCert = requiereAcuseReciboConCert
        Return registrosalida
    End Function

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idRegistroSalida() As Integer
        Get
            Return Me._idRegistroSalida
        End Get
        Set
            If (Me._idRegistroSalida <> value) Then
                Me.ReportPropertyChanging("idRegistroSalida")
                Me._idRegistroSalida = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idRegistroSalida")
                Me.ReportPropertyChanged("idRegistroSalida")
            End If
        End Set
    End Property
    Private _idRegistroSalida As Integer

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NumeroRegistro() As String
        Get
            Return Me._NumeroRegistro
        End Get
        Set
            Me.ReportPropertyChanging("NumeroRegistro")
            Me._NumeroRegistro = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NumeroRegistro")
            Me.ReportPropertyChanged("NumeroRegistro")
        End Set
    End Property
    Private _NumeroRegistro As String

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaRegistro() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaRegistro
        End Get
        Set
            Me.ReportPropertyChanging("FechaRegistro")
            Me._FechaRegistro = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaRegistro")
            Me.ReportPropertyChanged("FechaRegistro")
        End Set
    End Property
    Private _FechaRegistro As Global.System.Nullable(Of Date)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaDocumento() As Date
        Get
            Return Me._FechaDocumento
        End Get
        Set
            Me.ReportPropertyChanging("FechaDocumento")
            Me._FechaDocumento = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaDocumento")
            Me.ReportPropertyChanged("FechaDocumento")
        End Set
    End Property
    Private _FechaDocumento As Date

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Ubicacion() As String
        Get
            Return Me._Ubicacion
        End Get
        Set
            Me.ReportPropertyChanging("Ubicacion")
            Me._Ubicacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Ubicacion")
            Me.ReportPropertyChanged("Ubicacion")
        End Set
    End Property
    Private _Ubicacion As String

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Contenido() As String
        Get
            Return Me._Contenido
        End Get
        Set
            Me.ReportPropertyChanging("Contenido")
            Me._Contenido = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Contenido")
            Me.ReportPropertyChanged("Contenido")
        End Set
    End Property
    Private _Contenido As String

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SHA256FicheroPendienteFirma() As String
        Get
            Return Me._SHA256FicheroPendienteFirma
        End Get
        Set
            Me.ReportPropertyChanging("SHA256FicheroPendienteFirma")
            Me._SHA256FicheroPendienteFirma = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "SHA256FicheroPendienteFirma")
            Me.ReportPropertyChanged("SHA256FicheroPendienteFirma")
        End Set
    End Property
    Private _SHA256FicheroPendienteFirma As String

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SHA256RegistroAnterior() As String
        Get
            Return Me._SHA256RegistroAnterior
        End Get
        Set
            Me.ReportPropertyChanging("SHA256RegistroAnterior")
            Me._SHA256RegistroAnterior = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "SHA256RegistroAnterior")
            Me.ReportPropertyChanged("SHA256RegistroAnterior")
        End Set
    End Property
    Private _SHA256RegistroAnterior As String

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idRegistroAnterior() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idRegistroAnterior
        End Get
        Set
            Me.ReportPropertyChanging("idRegistroAnterior")
            Me._idRegistroAnterior = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idRegistroAnterior")
            Me.ReportPropertyChanged("idRegistroAnterior")
        End Set
    End Property
    Private _idRegistroAnterior As Global.System.Nullable(Of Integer)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idUsuarioRegistro() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idUsuarioRegistro
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioRegistro")
            Me._idUsuarioRegistro = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuarioRegistro")
            Me.ReportPropertyChanged("idUsuarioRegistro")
        End Set
    End Property
    Private _idUsuarioRegistro As Global.System.Nullable(Of Integer)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idUsuarioModificador() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idUsuarioModificador
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioModificador")
            Me._idUsuarioModificador = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuarioModificador")
            Me.ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property
    Private _idUsuarioModificador As Global.System.Nullable(Of Integer)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ipUsuarioRegistro() As String
        Get
            Return Me._ipUsuarioRegistro
        End Get
        Set
            Me.ReportPropertyChanging("ipUsuarioRegistro")
            Me._ipUsuarioRegistro = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ipUsuarioRegistro")
            Me.ReportPropertyChanged("ipUsuarioRegistro")
        End Set
    End Property
    Private _ipUsuarioRegistro As String

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ipUsuarioModificador() As String
        Get
            Return Me._ipUsuarioModificador
        End Get
        Set
            Me.ReportPropertyChanging("ipUsuarioModificador")
            Me._ipUsuarioModificador = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ipUsuarioModificador")
            Me.ReportPropertyChanged("ipUsuarioModificador")
        End Set
    End Property
    Private _ipUsuarioModificador As String

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaUltimaModificacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaUltimaModificacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaUltimaModificacion")
            Me._FechaUltimaModificacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaUltimaModificacion")
            Me.ReportPropertyChanged("FechaUltimaModificacion")
        End Set
    End Property
    Private _FechaUltimaModificacion As Global.System.Nullable(Of Date)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaAnulacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaAnulacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaAnulacion")
            Me._FechaAnulacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaAnulacion")
            Me.ReportPropertyChanged("FechaAnulacion")
        End Set
    End Property
    Private _FechaAnulacion As Global.System.Nullable(Of Date)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idRegistroCorregido() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idRegistroCorregido
        End Get
        Set
            Me.ReportPropertyChanging("idRegistroCorregido")
            Me._idRegistroCorregido = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idRegistroCorregido")
            Me.ReportPropertyChanged("idRegistroCorregido")
        End Set
    End Property
    Private _idRegistroCorregido As Global.System.Nullable(Of Integer)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idRegistroAlQueAnula() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idRegistroAlQueAnula
        End Get
        Set
            Me.ReportPropertyChanging("idRegistroAlQueAnula")
            Me._idRegistroAlQueAnula = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idRegistroAlQueAnula")
            Me.ReportPropertyChanged("idRegistroAlQueAnula")
        End Set
    End Property
    Private _idRegistroAlQueAnula As Global.System.Nullable(Of Integer)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ErrorEnRegistro() As String
        Get
            Return Me._ErrorEnRegistro
        End Get
        Set
            Me.ReportPropertyChanging("ErrorEnRegistro")
            Me._ErrorEnRegistro = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ErrorEnRegistro")
            Me.ReportPropertyChanged("ErrorEnRegistro")
        End Set
    End Property
    Private _ErrorEnRegistro As String

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaError() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaError
        End Get
        Set
            Me.ReportPropertyChanging("FechaError")
            Me._FechaError = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaError")
            Me.ReportPropertyChanged("FechaError")
        End Set
    End Property
    Private _FechaError As Global.System.Nullable(Of Date)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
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

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaPreparacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaPreparacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaPreparacion")
            Me._FechaPreparacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaPreparacion")
            Me.ReportPropertyChanged("FechaPreparacion")
        End Set
    End Property
    Private _FechaPreparacion As Global.System.Nullable(Of Date)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaValidacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaValidacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaValidacion")
            Me._FechaValidacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaValidacion")
            Me.ReportPropertyChanged("FechaValidacion")
        End Set
    End Property
    Private _FechaValidacion As Global.System.Nullable(Of Date)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaCreacion() As Date
        Get
            Return Me._FechaCreacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Date

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idTipoRegistroSalida() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idTipoRegistroSalida
        End Get
        Set
            Me.ReportPropertyChanging("idTipoRegistroSalida")
            Me._idTipoRegistroSalida = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoRegistroSalida")
            Me.ReportPropertyChanged("idTipoRegistroSalida")
        End Set
    End Property
    Private _idTipoRegistroSalida As Global.System.Nullable(Of Integer)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idOrgano() As Integer
        Get
            Return Me._idOrgano
        End Get
        Set
            Me.ReportPropertyChanging("idOrgano")
            Me._idOrgano = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idOrgano")
            Me.ReportPropertyChanged("idOrgano")
        End Set
    End Property
    Private _idOrgano As Integer

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DepartamentoOPersona() As String
        Get
            Return Me._DepartamentoOPersona
        End Get
        Set
            Me.ReportPropertyChanging("DepartamentoOPersona")
            Me._DepartamentoOPersona = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "DepartamentoOPersona")
            Me.ReportPropertyChanged("DepartamentoOPersona")
        End Set
    End Property
    Private _DepartamentoOPersona As String

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NombreFichero() As String
        Get
            Return Me._NombreFichero
        End Get
        Set
            Me.ReportPropertyChanging("NombreFichero")
            Me._NombreFichero = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NombreFichero")
            Me.ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As String

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PosicionSello() As Global.System.Nullable(Of Integer)
        Get
            Return Me._PosicionSello
        End Get
        Set
            Me.ReportPropertyChanging("PosicionSello")
            Me._PosicionSello = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PosicionSello")
            Me.ReportPropertyChanged("PosicionSello")
        End Set
    End Property
    Private _PosicionSello As Global.System.Nullable(Of Integer)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property IncluirCodigoVerificacion() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._IncluirCodigoVerificacion
        End Get
        Set
            Me.ReportPropertyChanging("IncluirCodigoVerificacion")
            Me._IncluirCodigoVerificacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "IncluirCodigoVerificacion")
            Me.ReportPropertyChanged("IncluirCodigoVerificacion")
        End Set
    End Property
    Private _IncluirCodigoVerificacion As Global.System.Nullable(Of Boolean)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaProcesoPalabras() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaProcesoPalabras
        End Get
        Set
            Me.ReportPropertyChanging("FechaProcesoPalabras")
            Me._FechaProcesoPalabras = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaProcesoPalabras")
            Me.ReportPropertyChanged("FechaProcesoPalabras")
        End Set
    End Property
    Private _FechaProcesoPalabras As Global.System.Nullable(Of Date)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property RequiereAcuseReciboConCert() As Boolean
        Get
            Return Me._RequiereAcuseReciboConCert
        End Get
        Set
            Me.ReportPropertyChanging("RequiereAcuseReciboConCert")
            Me._RequiereAcuseReciboConCert = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "RequiereAcuseReciboConCert")
            Me.ReportPropertyChanged("RequiereAcuseReciboConCert")
        End Set
    End Property
    Private _RequiereAcuseReciboConCert As Boolean

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idFicheroAcuseRecibo() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idFicheroAcuseRecibo
        End Get
        Set
            Me.ReportPropertyChanging("idFicheroAcuseRecibo")
            Me._idFicheroAcuseRecibo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idFicheroAcuseRecibo")
            Me.ReportPropertyChanged("idFicheroAcuseRecibo")
        End Set
    End Property
    Private _idFicheroAcuseRecibo As Global.System.Nullable(Of Integer)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idAccesoWeb() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idAccesoWeb
        End Get
        Set
            Me.ReportPropertyChanging("idAccesoWeb")
            Me._idAccesoWeb = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idAccesoWeb")
            Me.ReportPropertyChanged("idAccesoWeb")
        End Set
    End Property
    Private _idAccesoWeb As Global.System.Nullable(Of Integer)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaDescarga() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaDescarga
        End Get
        Set
            Me.ReportPropertyChanging("FechaDescarga")
            Me._FechaDescarga = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaDescarga")
            Me.ReportPropertyChanged("FechaDescarga")
        End Set
    End Property
    Private _FechaDescarga As Global.System.Nullable(Of Date)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idCorreoAvisoNoDescarga() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idCorreoAvisoNoDescarga
        End Get
        Set
            Me.ReportPropertyChanging("idCorreoAvisoNoDescarga")
            Me._idCorreoAvisoNoDescarga = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCorreoAvisoNoDescarga")
            Me.ReportPropertyChanged("idCorreoAvisoNoDescarga")
        End Set
    End Property
    Private _idCorreoAvisoNoDescarga As Global.System.Nullable(Of Integer)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idJustificanteNoDescarga() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idJustificanteNoDescarga
        End Get
        Set
            Me.ReportPropertyChanging("idJustificanteNoDescarga")
            Me._idJustificanteNoDescarga = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idJustificanteNoDescarga")
            Me.ReportPropertyChanged("idJustificanteNoDescarga")
        End Set
    End Property
    Private _idJustificanteNoDescarga As Global.System.Nullable(Of Integer)

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore(),  _
     Global.System.Xml.Serialization.SoapIgnore(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrossalida_accesosweg", "accesosweb")>  _
    Public Property accesosweb() As accesosweb
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of accesosweb)("gestioncacoaModel.FK_registrossalida_accesosweg", "accesosweb").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of accesosweb)("gestioncacoaModel.FK_registrossalida_accesosweg", "accesosweb").Value = value
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property accesoswebReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of accesosweb)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of accesosweb)("gestioncacoaModel.FK_registrossalida_accesosweg", "accesosweb")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of accesosweb)("gestioncacoaModel.FK_registrossalida_accesosweg", "accesosweb", value)
            End If
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore(),  _
     Global.System.Xml.Serialization.SoapIgnore(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_02_correos", "correos")>  _
    Public Property correos() As correos
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestioncacoaModel.FK_registrosalida_02_correos", "correos").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestioncacoaModel.FK_registrosalida_02_correos", "correos").Value = value
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property correosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of correos)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestioncacoaModel.FK_registrosalida_02_correos", "correos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of correos)("gestioncacoaModel.FK_registrosalida_02_correos", "correos", value)
            End If
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore(),  _
     Global.System.Xml.Serialization.SoapIgnore(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrossalida_02_correos", "correos")>  _
    Public Property correos1() As correos
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestioncacoaModel.FK_registrossalida_02_correos", "correos").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestioncacoaModel.FK_registrossalida_02_correos", "correos").Value = value
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property correos1Reference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of correos)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestioncacoaModel.FK_registrossalida_02_correos", "correos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of correos)("gestioncacoaModel.FK_registrossalida_02_correos", "correos", value)
            End If
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore(),  _
     Global.System.Xml.Serialization.SoapIgnore(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "destinatariosregistrosalida_registrosalida", "destinatariosregistrosalida")>  _
    Public Property destinatariosregistrosalida() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of destinatariosregistrosalida)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of destinatariosregistrosalida)("gestioncacoaModel.destinatariosregistrosalida_registrosalida", "destinatariosregistrosalida")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of destinatariosregistrosalida)("gestioncacoaModel.destinatariosregistrosalida_registrosalida", "destinatariosregistrosalida", value)
            End If
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore(),  _
     Global.System.Xml.Serialization.SoapIgnore(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_ficheros_01", "ficheros")>  _
    Public Property ficheros() As ficheros
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestioncacoaModel.FK_registrosalida_ficheros_01", "ficheros").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestioncacoaModel.FK_registrosalida_ficheros_01", "ficheros").Value = value
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ficherosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of ficheros)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestioncacoaModel.FK_registrosalida_ficheros_01", "ficheros")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestioncacoaModel.FK_registrosalida_ficheros_01", "ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore(),  _
     Global.System.Xml.Serialization.SoapIgnore(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_ficheros_02", "ficheros")>  _
    Public Property ficheros1() As ficheros
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestioncacoaModel.FK_registrosalida_ficheros_02", "ficheros").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestioncacoaModel.FK_registrosalida_ficheros_02", "ficheros").Value = value
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ficheros1Reference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of ficheros)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestioncacoaModel.FK_registrosalida_ficheros_02", "ficheros")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestioncacoaModel.FK_registrosalida_ficheros_02", "ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore(),  _
     Global.System.Xml.Serialization.SoapIgnore(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_organos", "organos")>  _
    Public Property organos() As organos
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of organos)("gestioncacoaModel.FK_registrosalida_organos", "organos").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of organos)("gestioncacoaModel.FK_registrosalida_organos", "organos").Value = value
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property organosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of organos)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of organos)("gestioncacoaModel.FK_registrosalida_organos", "organos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of organos)("gestioncacoaModel.FK_registrosalida_organos", "organos", value)
            End If
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore(),  _
     Global.System.Xml.Serialization.SoapIgnore(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_registroanterior", "registrosalida1")>  _
    Public Property registrosalida1() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of registrosalida)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroanterior", "registrosalida1")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroanterior", "registrosalida1", value)
            End If
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore(),  _
     Global.System.Xml.Serialization.SoapIgnore(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_registroanterior", "registrosalida")>  _
    Public Property registrosalida2() As registrosalida
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroanterior", "registrosalida").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroanterior", "registrosalida").Value = value
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property registrosalida2Reference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of registrosalida)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroanterior", "registrosalida")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroanterior", "registrosalida", value)
            End If
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore(),  _
     Global.System.Xml.Serialization.SoapIgnore(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_registroanulado", "registrosalida1")>  _
    Public Property registrosalida11() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of registrosalida)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroanulado", "registrosalida1")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroanulado", "registrosalida1", value)
            End If
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore(),  _
     Global.System.Xml.Serialization.SoapIgnore(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_registroanulado", "registrosalida")>  _
    Public Property registrosalida3() As registrosalida
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroanulado", "registrosalida").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroanulado", "registrosalida").Value = value
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property registrosalida3Reference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of registrosalida)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroanulado", "registrosalida")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroanulado", "registrosalida", value)
            End If
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore(),  _
     Global.System.Xml.Serialization.SoapIgnore(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_registroCorregido", "registrosalida1")>  _
    Public Property registrosalida12() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of registrosalida)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroCorregido", "registrosalida1")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroCorregido", "registrosalida1", value)
            End If
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore(),  _
     Global.System.Xml.Serialization.SoapIgnore(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_registroCorregido", "registrosalida")>  _
    Public Property registrosalida4() As registrosalida
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroCorregido", "registrosalida").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroCorregido", "registrosalida").Value = value
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property registrosalida4Reference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of registrosalida)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroCorregido", "registrosalida")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of registrosalida)("gestioncacoaModel.FK_registrosalida_registroCorregido", "registrosalida", value)
            End If
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore(),  _
     Global.System.Xml.Serialization.SoapIgnore(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_tiposregistrosalida", "tiposregistrosalida")>  _
    Public Property tiposregistrosalida() As tiposregistrosalida
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposregistrosalida)("gestioncacoaModel.FK_registrosalida_tiposregistrosalida", "tiposregistrosalida").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposregistrosalida)("gestioncacoaModel.FK_registrosalida_tiposregistrosalida", "tiposregistrosalida").Value = value
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property tiposregistrosalidaReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of tiposregistrosalida)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposregistrosalida)("gestioncacoaModel.FK_registrosalida_tiposregistrosalida", "tiposregistrosalida")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tiposregistrosalida)("gestioncacoaModel.FK_registrosalida_tiposregistrosalida", "tiposregistrosalida", value)
            End If
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore(),  _
     Global.System.Xml.Serialization.SoapIgnore(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_usuarios", "usuarios")>  _
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestioncacoaModel.FK_registrosalida_usuarios", "usuarios").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestioncacoaModel.FK_registrosalida_usuarios", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property usuariosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestioncacoaModel.FK_registrosalida_usuarios", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestioncacoaModel.FK_registrosalida_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore(),  _
     Global.System.Xml.Serialization.SoapIgnore(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_registrosalida_usuarios1", "usuarios")>  _
    Public Property usuarios1() As usuarios
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestioncacoaModel.FK_registrosalida_usuarios1", "usuarios").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestioncacoaModel.FK_registrosalida_usuarios1", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property usuarios1Reference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestioncacoaModel.FK_registrosalida_usuarios1", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestioncacoaModel.FK_registrosalida_usuarios1", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
     ''' No Metadata Documentation available.
     ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore(),  _
     Global.System.Xml.Serialization.SoapIgnore(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestioncacoaModel", "FK_validadoresregistrosalida_registrosalida", "validadoresregistrosalida")>  _
    Public Property validadoresregistrosalida() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of validadoresregistrosalida)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of validadoresregistrosalida)("gestioncacoaModel.FK_validadoresregistrosalida_registrosalida", "validadoresregistrosalida")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of validadoresregistrosalida)("gestioncacoaModel.FK_validadoresregistrosalida_registrosalida", "validadoresregistrosalida", value)
            End If
        End Set
    End Property

End Class
