' Exposes the application's database as an Entity Framework ObjectContext bound to the container
' named gestioncacoaEntities, and every constructor switches lazy loading on. Each entity set is
' reached through a read-only property that builds its ObjectSet on first access and keeps it in a
' private field for the life of the context. A matching AddTo method queues a new entity in that
' same set by name, so SaveChanges inserts it. Apart from the sets, the context can report the
' client host that the database server sees for its own connection. It asks the server for this
' once and keeps the answer in the ip property until the property is assigned.
Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.EntityClient
Imports System.ComponentModel
Imports System.Linq

''' <summary>
''' One instance holds one connection, one change tracker, one cache of object sets and one cached
''' client host. Entities loaded or added through an instance are tracked by that instance alone.
''' </summary>
Public Class gestioncacoaEntities
    Inherits ObjectContext

#Region "Constructores"

    ''' <summary>
    ''' Cached client host. It is Nothing until ip is first read or assigned, and it is the only
    ''' state ip and ObtieneIPCliente share.
    ''' </summary>
    Private _Ip As String
    ''' <summary>
    ''' Asks the server which host the current connection comes from by reading the processlist row
    ''' whose ID equals connection_id(). The answer therefore describes this context's own session
    ''' rather than any other client's. The host column is taken as host or host:port, and only the
    ''' part before the first colon is returned. For example, hostA:53122 yields hostA, and a value
    ''' with no colon comes back unchanged.
    ''' </summary>
    Friend Function ObtieneIPCliente() As String
        Try
            ' ExecuteStoreQuery sends this SQL to the store as written, outside the entity model.
            ' First throws when no row matches, and that failure then goes through the Catch
            ' below.
            Dim host As String = Me.ExecuteStoreQuery(Of String)("select host from information_schema.processlist WHERE ID=connection_id()").First()
            ' Split always returns at least one element for a non-null string, so index 0 exists
            ' even when no port is attached. A Nothing host fails here instead and is rethrown by
            ' the Catch.
            Return host.Split(":"c)(0)
        Catch ex As Exception
            ' Any failure in the query, the empty result or the split reaches the caller as a
            ' plain Exception with the same message. The original exception is kept as
            ' InnerException, so its type and stack can still be inspected.
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Reading returns the cached host and calls ObtieneIPCliente only when the emptiness check on
    ''' the cached value succeeds. The server round trip therefore normally happens once per
    ''' context. Assigning a value skips the query entirely.
    ''' </summary>
    Public Property ip() As String
        Get
            ' The check runs on every read. If ObtieneIPCliente throws, _Ip is left as it was and
            ' the exception propagates, so a later read tries the server again.
            If tsl5.Extensiones.StringExtensions.NothingAVacio(Me._Ip) = "" Then
                Me._Ip = Me.ObtieneIPCliente()
            End If
            Return Me._Ip
        End Get
        Set(ByVal value As String)
            ' No validation happens here. A stored value is returned as is by later reads, unless
            ' the getter's emptiness check sends the next read back to the server.
            Me._Ip = value
        End Set
    End Property

    ''' <summary>
    ''' The name= form makes Entity Framework read the connection string called gestioncacoaEntities
    ''' from the application configuration. The second argument sets gestioncacoaEntities as the
    ''' default container, and every set name passed to CreateObjectSet and AddObject is resolved in
    ''' that container.
    ''' </summary>
    Public Sub New()
        MyBase.New("name=gestioncacoaEntities", "gestioncacoaEntities")
        ' Lazy loading lets navigation properties of tracked entities fetch their related rows the
        ' first time they are read. All three constructors set it, so behaviour does not depend on
        ' which constructor was used.
        Me.ContextOptions.LazyLoadingEnabled = True
    End Sub

    ''' <summary>
    ''' Accepts either a full entity connection string or a name= reference. The container name is
    ''' fixed to the same value as in the parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal connectionString As String)
        MyBase.New(connectionString, "gestioncacoaEntities")
        Me.ContextOptions.LazyLoadingEnabled = True
    End Sub

    ''' <summary>
    ''' Works over an EntityConnection built by the caller, so that connection's metadata and store
    ''' decide what the model maps to. The default container is still gestioncacoaEntities.
    ''' </summary>
    Public Sub New(ByVal connection As EntityConnection)
        MyBase.New(connection, "gestioncacoaEntities")
        Me.ContextOptions.LazyLoadingEnabled = True
    End Sub

#End Region

#Region "Propiedades ObjectSet"

    ''' <summary>
    ''' Every set property follows this pattern: the ObjectSet is built on the first read, and the
    ''' same instance is returned on every later read of this context. Queries started from it share
    ''' the context's change tracking.
    ''' </summary>
    Public ReadOnly Property accesoherramienta() As ObjectSet(Of accesoherramienta)
        Get
            If (_accesoherramienta Is Nothing) Then
                ' The set name here must stay identical to the one AddToaccesoherramienta uses,
                ' because both address the same entity set by name.
                _accesoherramienta = MyBase.CreateObjectSet(Of accesoherramienta)("accesoherramienta")
            End If
            Return _accesoherramienta
        End Get
    End Property
    ''' <summary>
    ''' Backing field for the set. It stays Nothing until the property is first read, and nothing in
    ''' the class resets it afterwards.
    ''' </summary>
    Private _accesoherramienta As ObjectSet(Of accesoherramienta)

    Public ReadOnly Property accesosweb() As ObjectSet(Of accesosweb)
        Get
            If (_accesosweb Is Nothing) Then
                _accesosweb = MyBase.CreateObjectSet(Of accesosweb)("accesosweb")
            End If
            Return _accesosweb
        End Get
    End Property
    Private _accesosweb As ObjectSet(Of accesosweb)

    Public ReadOnly Property autorizacionesgrupos() As ObjectSet(Of autorizacionesgrupos)
        Get
            If (_autorizacionesgrupos Is Nothing) Then
                _autorizacionesgrupos = MyBase.CreateObjectSet(Of autorizacionesgrupos)("autorizacionesgrupos")
            End If
            Return _autorizacionesgrupos
        End Get
    End Property
    Private _autorizacionesgrupos As ObjectSet(Of autorizacionesgrupos)

    Public ReadOnly Property autorizacionesusuarios() As ObjectSet(Of autorizacionesusuarios)
        Get
            If (_autorizacionesusuarios Is Nothing) Then
                _autorizacionesusuarios = MyBase.CreateObjectSet(Of autorizacionesusuarios)("autorizacionesusuarios")
            End If
            Return _autorizacionesusuarios
        End Get
    End Property
    Private _autorizacionesusuarios As ObjectSet(Of autorizacionesusuarios)

    ''' <summary>
    ''' Reading the property only builds the set object. No SQL runs until a query composed from it
    ''' is enumerated, and each enumeration goes to the database again.
    ''' </summary>
    Public ReadOnly Property bloqueos() As ObjectSet(Of bloqueos)
        Get
            If (_bloqueos Is Nothing) Then
                _bloqueos = MyBase.CreateObjectSet(Of bloqueos)("bloqueos")
            End If
            Return _bloqueos
        End Get
    End Property
    Private _bloqueos As ObjectSet(Of bloqueos)

    Public ReadOnly Property certificados() As ObjectSet(Of certificados)
        Get
            If (_certificados Is Nothing) Then
                _certificados = MyBase.CreateObjectSet(Of certificados)("certificados")
            End If
            Return _certificados
        End Get
    End Property
    Private _certificados As ObjectSet(Of certificados)

    Public ReadOnly Property codigospostales() As ObjectSet(Of codigospostales)
        Get
            If (_codigospostales Is Nothing) Then
                _codigospostales = MyBase.CreateObjectSet(Of codigospostales)("codigospostales")
            End If
            Return _codigospostales
        End Get
    End Property
    Private _codigospostales As ObjectSet(Of codigospostales)

    Public ReadOnly Property coeficientescalculocostes() As ObjectSet(Of coeficientescalculocostes)
        Get
            If (_coeficientescalculocostes Is Nothing) Then
                _coeficientescalculocostes = MyBase.CreateObjectSet(Of coeficientescalculocostes)("coeficientescalculocostes")
            End If
            Return _coeficientescalculocostes
        End Get
    End Property
    Private _coeficientescalculocostes As ObjectSet(Of coeficientescalculocostes)

    Public ReadOnly Property comarcas() As ObjectSet(Of comarcas)
        Get
            If (_comarcas Is Nothing) Then
                _comarcas = MyBase.CreateObjectSet(Of comarcas)("comarcas")
            End If
            Return _comarcas
        End Get
    End Property
    Private _comarcas As ObjectSet(Of comarcas)

    Public ReadOnly Property comentarios() As ObjectSet(Of comentarios)
        Get
            If (_comentarios Is Nothing) Then
                _comentarios = MyBase.CreateObjectSet(Of comentarios)("comentarios")
            End If
            Return _comentarios
        End Get
    End Property
    Private _comentarios As ObjectSet(Of comentarios)

    Public ReadOnly Property componentesentidades() As ObjectSet(Of componentesentidades)
        Get
            If (_componentesentidades Is Nothing) Then
                _componentesentidades = MyBase.CreateObjectSet(Of componentesentidades)("componentesentidades")
            End If
            Return _componentesentidades
        End Get
    End Property
    Private _componentesentidades As ObjectSet(Of componentesentidades)

    Public ReadOnly Property correos() As ObjectSet(Of correos)
        Get
            If (_correos Is Nothing) Then
                _correos = MyBase.CreateObjectSet(Of correos)("correos")
            End If
            Return _correos
        End Get
    End Property
    Private _correos As ObjectSet(Of correos)

    Public ReadOnly Property cuentascorreo() As ObjectSet(Of cuentascorreo)
        Get
            If (_cuentascorreo Is Nothing) Then
                _cuentascorreo = MyBase.CreateObjectSet(Of cuentascorreo)("cuentascorreo")
            End If
            Return _cuentascorreo
        End Get
    End Property
    Private _cuentascorreo As ObjectSet(Of cuentascorreo)

    ''' <summary>
    ''' Settings changed on the returned set, such as its MergeOption, persist on the cached
    ''' instance. Every later reader of this property in the same context sees them.
    ''' </summary>
    Public ReadOnly Property destinatariosregent() As ObjectSet(Of destinatariosregent)
        Get
            If (_destinatariosregent Is Nothing) Then
                _destinatariosregent = MyBase.CreateObjectSet(Of destinatariosregent)("destinatariosregent")
            End If
            Return _destinatariosregent
        End Get
    End Property
    Private _destinatariosregent As ObjectSet(Of destinatariosregent)

    Public ReadOnly Property destinatariosregistrosalida() As ObjectSet(Of destinatariosregistrosalida)
        Get
            If (_destinatariosregistrosalida Is Nothing) Then
                _destinatariosregistrosalida = MyBase.CreateObjectSet(Of destinatariosregistrosalida)("destinatariosregistrosalida")
            End If
            Return _destinatariosregistrosalida
        End Get
    End Property
    Private _destinatariosregistrosalida As ObjectSet(Of destinatariosregistrosalida)

    Public ReadOnly Property destinatariostiporegent() As ObjectSet(Of destinatariostiporegent)
        Get
            If (_destinatariostiporegent Is Nothing) Then
                _destinatariostiporegent = MyBase.CreateObjectSet(Of destinatariostiporegent)("destinatariostiporegent")
            End If
            Return _destinatariostiporegent
        End Get
    End Property
    Private _destinatariostiporegent As ObjectSet(Of destinatariostiporegent)

    Public ReadOnly Property destinatariostiposregistrosalida() As ObjectSet(Of destinatariostiposregistrosalida)
        Get
            If (_destinatariostiposregistrosalida Is Nothing) Then
                _destinatariostiposregistrosalida = MyBase.CreateObjectSet(Of destinatariostiposregistrosalida)("destinatariostiposregistrosalida")
            End If
            Return _destinatariostiposregistrosalida
        End Get
    End Property
    Private _destinatariostiposregistrosalida As ObjectSet(Of destinatariostiposregistrosalida)

    ''' <summary>
    ''' Rows materialized from this set are tracked by this context. With the default merge option,
    ''' a second query that returns the same key yields the already tracked object and keeps its
    ''' current values.
    ''' </summary>
    Public ReadOnly Property entidades() As ObjectSet(Of entidades)
        Get
            If (_entidades Is Nothing) Then
                _entidades = MyBase.CreateObjectSet(Of entidades)("entidades")
            End If
            Return _entidades
        End Get
    End Property
    Private _entidades As ObjectSet(Of entidades)

    Public ReadOnly Property enumeraciones() As ObjectSet(Of enumeraciones)
        Get
            If (_enumeraciones Is Nothing) Then
                _enumeraciones = MyBase.CreateObjectSet(Of enumeraciones)("enumeraciones")
            End If
            Return _enumeraciones
        End Get
    End Property
    Private _enumeraciones As ObjectSet(Of enumeraciones)

    Public ReadOnly Property estadisticas() As ObjectSet(Of estadisticas)
        Get
            If (_estadisticas Is Nothing) Then
                _estadisticas = MyBase.CreateObjectSet(Of estadisticas)("estadisticas")
            End If
            Return _estadisticas
        End Get
    End Property
    Private _estadisticas As ObjectSet(Of estadisticas)

    Public ReadOnly Property estadisticascargatrabajo() As ObjectSet(Of estadisticascargatrabajo)
        Get
            If (_estadisticascargatrabajo Is Nothing) Then
                _estadisticascargatrabajo = MyBase.CreateObjectSet(Of estadisticascargatrabajo)("estadisticascargatrabajo")
            End If
            Return _estadisticascargatrabajo
        End Get
    End Property
    Private _estadisticascargatrabajo As ObjectSet(Of estadisticascargatrabajo)

    Public ReadOnly Property ficheros() As ObjectSet(Of ficheros)
        Get
            If (_ficheros Is Nothing) Then
                _ficheros = MyBase.CreateObjectSet(Of ficheros)("ficheros")
            End If
            Return _ficheros
        End Get
    End Property
    Private _ficheros As ObjectSet(Of ficheros)

    Public ReadOnly Property ficherosconfiguracion() As ObjectSet(Of ficherosconfiguracion)
        Get
            If (_ficherosconfiguracion Is Nothing) Then
                _ficherosconfiguracion = MyBase.CreateObjectSet(Of ficherosconfiguracion)("ficherosconfiguracion")
            End If
            Return _ficherosconfiguracion
        End Get
    End Property
    Private _ficherosconfiguracion As ObjectSet(Of ficherosconfiguracion)

    Public ReadOnly Property firmantesregistro() As ObjectSet(Of firmantesregistro)
        Get
            If (_firmantesregistro Is Nothing) Then
                _firmantesregistro = MyBase.CreateObjectSet(Of firmantesregistro)("firmantesregistro")
            End If
            Return _firmantesregistro
        End Get
    End Property
    Private _firmantesregistro As ObjectSet(Of firmantesregistro)

    Public ReadOnly Property gruposenumeraciones() As ObjectSet(Of gruposenumeraciones)
        Get
            If (_gruposenumeraciones Is Nothing) Then
                _gruposenumeraciones = MyBase.CreateObjectSet(Of gruposenumeraciones)("gruposenumeraciones")
            End If
            Return _gruposenumeraciones
        End Get
    End Property
    Private _gruposenumeraciones As ObjectSet(Of gruposenumeraciones)

    Public ReadOnly Property gruposmenus() As ObjectSet(Of gruposmenus)
        Get
            If (_gruposmenus Is Nothing) Then
                _gruposmenus = MyBase.CreateObjectSet(Of gruposmenus)("gruposmenus")
            End If
            Return _gruposmenus
        End Get
    End Property
    Private _gruposmenus As ObjectSet(Of gruposmenus)

    Public ReadOnly Property gruposusuarios() As ObjectSet(Of gruposusuarios)
        Get
            If (_gruposusuarios Is Nothing) Then
                _gruposusuarios = MyBase.CreateObjectSet(Of gruposusuarios)("gruposusuarios")
            End If
            Return _gruposusuarios
        End Get
    End Property
    Private _gruposusuarios As ObjectSet(Of gruposusuarios)

    ''' <summary>
    ''' Sets are cached per context instance, so two gestioncacoaEntities objects never share a set
    ''' or the entities it has materialized.
    ''' </summary>
    Public ReadOnly Property logs() As ObjectSet(Of logs)
        Get
            If (_logs Is Nothing) Then
                _logs = MyBase.CreateObjectSet(Of logs)("logs")
            End If
            Return _logs
        End Get
    End Property
    Private _logs As ObjectSet(Of logs)

    Public ReadOnly Property menus() As ObjectSet(Of menus)
        Get
            If (_menus Is Nothing) Then
                _menus = MyBase.CreateObjectSet(Of menus)("menus")
            End If
            Return _menus
        End Get
    End Property
    Private _menus As ObjectSet(Of menus)

    Public ReadOnly Property municipios() As ObjectSet(Of municipios)
        Get
            If (_municipios Is Nothing) Then
                _municipios = MyBase.CreateObjectSet(Of municipios)("municipios")
            End If
            Return _municipios
        End Get
    End Property
    Private _municipios As ObjectSet(Of municipios)

    ''' <summary>
    ''' The set name is a string resolved against the default container at run time. A name the
    ''' model does not define makes CreateObjectSet throw on the first read, not at compile time.
    ''' </summary>
    Public ReadOnly Property new_table() As ObjectSet(Of new_table)
        Get
            If (_new_table Is Nothing) Then
                _new_table = MyBase.CreateObjectSet(Of new_table)("new_table")
            End If
            Return _new_table
        End Get
    End Property
    Private _new_table As ObjectSet(Of new_table)

    Public ReadOnly Property organos() As ObjectSet(Of organos)
        Get
            If (_organos Is Nothing) Then
                _organos = MyBase.CreateObjectSet(Of organos)("organos")
            End If
            Return _organos
        End Get
    End Property
    Private _organos As ObjectSet(Of organos)

    Public ReadOnly Property palabrasenpdf() As ObjectSet(Of palabrasenpdf)
        Get
            If (_palabrasenpdf Is Nothing) Then
                _palabrasenpdf = MyBase.CreateObjectSet(Of palabrasenpdf)("palabrasenpdf")
            End If
            Return _palabrasenpdf
        End Get
    End Property
    Private _palabrasenpdf As ObjectSet(Of palabrasenpdf)

    Public ReadOnly Property permisos() As ObjectSet(Of permisos)
        Get
            If (_permisos Is Nothing) Then
                _permisos = MyBase.CreateObjectSet(Of permisos)("permisos")
            End If
            Return _permisos
        End Get
    End Property
    Private _permisos As ObjectSet(Of permisos)

    Public ReadOnly Property personas() As ObjectSet(Of personas)
        Get
            If (_personas Is Nothing) Then
                _personas = MyBase.CreateObjectSet(Of personas)("personas")
            End If
            Return _personas
        End Get
    End Property
    Private _personas As ObjectSet(Of personas)

    Public ReadOnly Property planescalculocostes() As ObjectSet(Of planescalculocostes)
        Get
            If (_planescalculocostes Is Nothing) Then
                _planescalculocostes = MyBase.CreateObjectSet(Of planescalculocostes)("planescalculocostes")
            End If
            Return _planescalculocostes
        End Get
    End Property
    Private _planescalculocostes As ObjectSet(Of planescalculocostes)

    Public ReadOnly Property plantillas() As ObjectSet(Of plantillas)
        Get
            If (_plantillas Is Nothing) Then
                _plantillas = MyBase.CreateObjectSet(Of plantillas)("plantillas")
            End If
            Return _plantillas
        End Get
    End Property
    Private _plantillas As ObjectSet(Of plantillas)

    Public ReadOnly Property provincias() As ObjectSet(Of provincias)
        Get
            If (_provincias Is Nothing) Then
                _provincias = MyBase.CreateObjectSet(Of provincias)("provincias")
            End If
            Return _provincias
        End Get
    End Property
    Private _provincias As ObjectSet(Of provincias)

    Public ReadOnly Property registroentrada() As ObjectSet(Of registroentrada)
        Get
            If (_registroentrada Is Nothing) Then
                _registroentrada = MyBase.CreateObjectSet(Of registroentrada)("registroentrada")
            End If
            Return _registroentrada
        End Get
    End Property
    Private _registroentrada As ObjectSet(Of registroentrada)

    Public ReadOnly Property registrosalida() As ObjectSet(Of registrosalida)
        Get
            If (_registrosalida Is Nothing) Then
                _registrosalida = MyBase.CreateObjectSet(Of registrosalida)("registrosalida")
            End If
            Return _registrosalida
        End Get
    End Property
    Private _registrosalida As ObjectSet(Of registrosalida)

    Public ReadOnly Property remitentesregistroentrada() As ObjectSet(Of remitentesregistroentrada)
        Get
            If (_remitentesregistroentrada Is Nothing) Then
                _remitentesregistroentrada = MyBase.CreateObjectSet(Of remitentesregistroentrada)("remitentesregistroentrada")
            End If
            Return _remitentesregistroentrada
        End Get
    End Property
    Private _remitentesregistroentrada As ObjectSet(Of remitentesregistroentrada)

    Public ReadOnly Property remitentestiposregistroentrada() As ObjectSet(Of remitentestiposregistroentrada)
        Get
            If (_remitentestiposregistroentrada Is Nothing) Then
                _remitentestiposregistroentrada = MyBase.CreateObjectSet(Of remitentestiposregistroentrada)("remitentestiposregistroentrada")
            End If
            Return _remitentestiposregistroentrada
        End Get
    End Property
    Private _remitentestiposregistroentrada As ObjectSet(Of remitentestiposregistroentrada)

    Public ReadOnly Property sesiones() As ObjectSet(Of sesiones)
        Get
            If (_sesiones Is Nothing) Then
                _sesiones = MyBase.CreateObjectSet(Of sesiones)("sesiones")
            End If
            Return _sesiones
        End Get
    End Property
    Private _sesiones As ObjectSet(Of sesiones)

    Public ReadOnly Property simulaciones() As ObjectSet(Of simulaciones)
        Get
            If (_simulaciones Is Nothing) Then
                _simulaciones = MyBase.CreateObjectSet(Of simulaciones)("simulaciones")
            End If
            Return _simulaciones
        End Get
    End Property
    Private _simulaciones As ObjectSet(Of simulaciones)

    Public ReadOnly Property simulacionescoeficientescalculocostes() As ObjectSet(Of simulacionescoeficientescalculocostes)
        Get
            If (_simulacionescoeficientescalculocostes Is Nothing) Then
                _simulacionescoeficientescalculocostes = MyBase.CreateObjectSet(Of simulacionescoeficientescalculocostes)("simulacionescoeficientescalculocostes")
            End If
            Return _simulacionescoeficientescalculocostes
        End Get
    End Property
    Private _simulacionescoeficientescalculocostes As ObjectSet(Of simulacionescoeficientescalculocostes)

    Public ReadOnly Property tiposregistroentrada() As ObjectSet(Of tiposregistroentrada)
        Get
            If (_tiposregistroentrada Is Nothing) Then
                _tiposregistroentrada = MyBase.CreateObjectSet(Of tiposregistroentrada)("tiposregistroentrada")
            End If
            Return _tiposregistroentrada
        End Get
    End Property
    Private _tiposregistroentrada As ObjectSet(Of tiposregistroentrada)

    Public ReadOnly Property tiposregistrosalida() As ObjectSet(Of tiposregistrosalida)
        Get
            If (_tiposregistrosalida Is Nothing) Then
                _tiposregistrosalida = MyBase.CreateObjectSet(Of tiposregistrosalida)("tiposregistrosalida")
            End If
            Return _tiposregistrosalida
        End Get
    End Property
    Private _tiposregistrosalida As ObjectSet(Of tiposregistrosalida)

    ''' <summary>
    ''' Include and other query operators return new query objects. The cached set itself stays
    ''' unchanged for later callers of this property.
    ''' </summary>
    Public ReadOnly Property usuarios() As ObjectSet(Of usuarios)
        Get
            If (_usuarios Is Nothing) Then
                _usuarios = MyBase.CreateObjectSet(Of usuarios)("usuarios")
            End If
            Return _usuarios
        End Get
    End Property
    Private _usuarios As ObjectSet(Of usuarios)

    Public ReadOnly Property validadoresregistrosalida() As ObjectSet(Of validadoresregistrosalida)
        Get
            If (_validadoresregistrosalida Is Nothing) Then
                _validadoresregistrosalida = MyBase.CreateObjectSet(Of validadoresregistrosalida)("validadoresregistrosalida")
            End If
            Return _validadoresregistrosalida
        End Get
    End Property
    Private _validadoresregistrosalida As ObjectSet(Of validadoresregistrosalida)

    Public ReadOnly Property validadorestiposregistrosalida() As ObjectSet(Of validadorestiposregistrosalida)
        Get
            If (_validadorestiposregistrosalida Is Nothing) Then
                _validadorestiposregistrosalida = MyBase.CreateObjectSet(Of validadorestiposregistrosalida)("validadorestiposregistrosalida")
            End If
            Return _validadorestiposregistrosalida
        End Get
    End Property
    Private _validadorestiposregistrosalida As ObjectSet(Of validadorestiposregistrosalida)

    Public ReadOnly Property v_registroentradaextendido() As ObjectSet(Of v_registroentradaextendido)
        Get
            If (_v_registroentradaextendido Is Nothing) Then
                _v_registroentradaextendido = MyBase.CreateObjectSet(Of v_registroentradaextendido)("v_registroentradaextendido")
            End If
            Return _v_registroentradaextendido
        End Get
    End Property
    Private _v_registroentradaextendido As ObjectSet(Of v_registroentradaextendido)

    ''' <summary>
    ''' Follows the same lazy pattern as the other sets. Because the field is filled only once, a
    ''' set created here remains tied to the container in force when it was first read.
    ''' </summary>
    Public ReadOnly Property v_registrosalidaextendido() As ObjectSet(Of v_registrosalidaextendido)
        Get
            If (_v_registrosalidaextendido Is Nothing) Then
                _v_registrosalidaextendido = MyBase.CreateObjectSet(Of v_registrosalidaextendido)("v_registrosalidaextendido")
            End If
            Return _v_registrosalidaextendido
        End Get
    End Property
    Private _v_registrosalidaextendido As ObjectSet(Of v_registrosalidaextendido)

#End Region

#Region "Métodos AddTo"

    ''' <summary>
    ''' AddObject attaches the entity to the named set in the Added state. Nothing reaches the
    ''' database until SaveChanges runs on this context, and the insert then happens in the same
    ''' transaction as the other pending changes.
    ''' </summary>
    Public Sub AddToaccesoherramienta(ByVal accesoherramienta As accesoherramienta)
        MyBase.AddObject("accesoherramienta", accesoherramienta)
    End Sub

    Public Sub AddToaccesosweb(ByVal accesosweb As accesosweb)
        MyBase.AddObject("accesosweb", accesosweb)
    End Sub

    Public Sub AddToautorizacionesgrupos(ByVal autorizacionesgrupos As autorizacionesgrupos)
        MyBase.AddObject("autorizacionesgrupos", autorizacionesgrupos)
    End Sub

    Public Sub AddToautorizacionesusuarios(ByVal autorizacionesusuarios As autorizacionesusuarios)
        MyBase.AddObject("autorizacionesusuarios", autorizacionesusuarios)
    End Sub

    ''' <summary>
    ''' AddObject throws rather than tracking the entity when the entity is already attached to a
    ''' different context.
    ''' </summary>
    Public Sub AddTobloqueos(ByVal bloqueos As bloqueos)
        MyBase.AddObject("bloqueos", bloqueos)
    End Sub

    Public Sub AddTocertificados(ByVal certificados As certificados)
        MyBase.AddObject("certificados", certificados)
    End Sub

    Public Sub AddTocodigospostales(ByVal codigospostales As codigospostales)
        MyBase.AddObject("codigospostales", codigospostales)
    End Sub

    Public Sub AddTocoeficientescalculocostes(ByVal coeficientescalculocostes As coeficientescalculocostes)
        MyBase.AddObject("coeficientescalculocostes", coeficientescalculocostes)
    End Sub

    Public Sub AddTocomarcas(ByVal comarcas As comarcas)
        MyBase.AddObject("comarcas", comarcas)
    End Sub

    Public Sub AddTocomentarios(ByVal comentarios As comentarios)
        MyBase.AddObject("comentarios", comentarios)
    End Sub

    Public Sub AddTocomponentesentidades(ByVal componentesentidades As componentesentidades)
        MyBase.AddObject("componentesentidades", componentesentidades)
    End Sub

    Public Sub AddTocorreos(ByVal correos As correos)
        MyBase.AddObject("correos", correos)
    End Sub

    Public Sub AddTocuentascorreo(ByVal cuentascorreo As cuentascorreo)
        MyBase.AddObject("cuentascorreo", cuentascorreo)
    End Sub

    Public Sub AddTodestinatariosregent(ByVal destinatariosregent As destinatariosregent)
        MyBase.AddObject("destinatariosregent", destinatariosregent)
    End Sub

    Public Sub AddTodestinatariosregistrosalida(ByVal destinatariosregistrosalida As destinatariosregistrosalida)
        MyBase.AddObject("destinatariosregistrosalida", destinatariosregistrosalida)
    End Sub

    Public Sub AddTodestinatariostiporegent(ByVal destinatariostiporegent As destinatariostiporegent)
        MyBase.AddObject("destinatariostiporegent", destinatariostiporegent)
    End Sub

    Public Sub AddTodestinatariostiposregistrosalida(ByVal destinatariostiposregistrosalida As destinatariostiposregistrosalida)
        MyBase.AddObject("destinatariostiposregistrosalida", destinatariostiposregistrosalida)
    End Sub

    Public Sub AddToentidades(ByVal entidades As entidades)
        MyBase.AddObject("entidades", entidades)
    End Sub

    Public Sub AddToenumeraciones(ByVal enumeraciones As enumeraciones)
        MyBase.AddObject("enumeraciones", enumeraciones)
    End Sub

    Public Sub AddToestadisticas(ByVal estadisticas As estadisticas)
        MyBase.AddObject("estadisticas", estadisticas)
    End Sub

    Public Sub AddToestadisticascargatrabajo(ByVal estadisticascargatrabajo As estadisticascargatrabajo)
        MyBase.AddObject("estadisticascargatrabajo", estadisticascargatrabajo)
    End Sub

    Public Sub AddToficheros(ByVal ficheros As ficheros)
        MyBase.AddObject("ficheros", ficheros)
    End Sub

    Public Sub AddToficherosconfiguracion(ByVal ficherosconfiguracion As ficherosconfiguracion)
        MyBase.AddObject("ficherosconfiguracion", ficherosconfiguracion)
    End Sub

    Public Sub AddTofirmantesregistro(ByVal firmantesregistro As firmantesregistro)
        MyBase.AddObject("firmantesregistro", firmantesregistro)
    End Sub

    Public Sub AddTogruposenumeraciones(ByVal gruposenumeraciones As gruposenumeraciones)
        MyBase.AddObject("gruposenumeraciones", gruposenumeraciones)
    End Sub

    Public Sub AddTogruposmenus(ByVal gruposmenus As gruposmenus)
        MyBase.AddObject("gruposmenus", gruposmenus)
    End Sub

    Public Sub AddTogruposusuarios(ByVal gruposusuarios As gruposusuarios)
        MyBase.AddObject("gruposusuarios", gruposusuarios)
    End Sub

    ''' <summary>
    ''' Related entities reachable through the added entity's navigation properties are added along
    ''' with it when this context does not yet track them.
    ''' </summary>
    Public Sub AddTologs(ByVal logs As logs)
        MyBase.AddObject("logs", logs)
    End Sub

    Public Sub AddTomenus(ByVal menus As menus)
        MyBase.AddObject("menus", menus)
    End Sub

    Public Sub AddTomunicipios(ByVal municipios As municipios)
        MyBase.AddObject("municipios", municipios)
    End Sub

    ''' <summary>
    ''' The set name is a plain string, independent of the parameter's type. AddObject throws if the
    ''' named set's element type cannot hold a new_table.
    ''' </summary>
    Public Sub AddTonew_table(ByVal new_table As new_table)
        MyBase.AddObject("new_table", new_table)
    End Sub

    Public Sub AddToorganos(ByVal organos As organos)
        MyBase.AddObject("organos", organos)
    End Sub

    Public Sub AddTopalabrasenpdf(ByVal palabrasenpdf As palabrasenpdf)
        MyBase.AddObject("palabrasenpdf", palabrasenpdf)
    End Sub

    Public Sub AddTopermisos(ByVal permisos As permisos)
        MyBase.AddObject("permisos", permisos)
    End Sub

    Public Sub AddTopersonas(ByVal personas As personas)
        MyBase.AddObject("personas", personas)
    End Sub

    Public Sub AddToplanescalculocostes(ByVal planescalculocostes As planescalculocostes)
        MyBase.AddObject("planescalculocostes", planescalculocostes)
    End Sub

    Public Sub AddToplantillas(ByVal plantillas As plantillas)
        MyBase.AddObject("plantillas", plantillas)
    End Sub

    Public Sub AddToprovincias(ByVal provincias As provincias)
        MyBase.AddObject("provincias", provincias)
    End Sub

    ''' <summary>
    ''' Queries built on registroentrada run against the database, so an entity added here shows up
    ''' in their results only after SaveChanges has inserted it. Before that, only the state manager
    ''' holds it.
    ''' </summary>
    Public Sub AddToregistroentrada(ByVal registroentrada As registroentrada)
        MyBase.AddObject("registroentrada", registroentrada)
    End Sub

    Public Sub AddToregistrosalida(ByVal registrosalida As registrosalida)
        MyBase.AddObject("registrosalida", registrosalida)
    End Sub

    Public Sub AddToremitentesregistroentrada(ByVal remitentesregistroentrada As remitentesregistroentrada)
        MyBase.AddObject("remitentesregistroentrada", remitentesregistroentrada)
    End Sub

    Public Sub AddToremitentestiposregistroentrada(ByVal remitentestiposregistroentrada As remitentestiposregistroentrada)
        MyBase.AddObject("remitentestiposregistroentrada", remitentestiposregistroentrada)
    End Sub

    ''' <summary>
    ''' Passing Nothing makes AddObject throw an ArgumentNullException before anything is tracked.
    ''' </summary>
    Public Sub AddTosesiones(ByVal sesiones As sesiones)
        MyBase.AddObject("sesiones", sesiones)
    End Sub

    Public Sub AddTosimulaciones(ByVal simulaciones As simulaciones)
        MyBase.AddObject("simulaciones", simulaciones)
    End Sub

    Public Sub AddTosimulacionescoeficientescalculocostes(ByVal simulacionescoeficientescalculocostes As simulacionescoeficientescalculocostes)
        MyBase.AddObject("simulacionescoeficientescalculocostes", simulacionescoeficientescalculocostes)
    End Sub

    Public Sub AddTotiposregistroentrada(ByVal tiposregistroentrada As tiposregistroentrada)
        MyBase.AddObject("tiposregistroentrada", tiposregistroentrada)
    End Sub

    Public Sub AddTotiposregistrosalida(ByVal tiposregistrosalida As tiposregistrosalida)
        MyBase.AddObject("tiposregistrosalida", tiposregistrosalida)
    End Sub

    Public Sub AddTousuarios(ByVal usuarios As usuarios)
        MyBase.AddObject("usuarios", usuarios)
    End Sub

    Public Sub AddTovalidadoresregistrosalida(ByVal validadoresregistrosalida As validadoresregistrosalida)
        MyBase.AddObject("validadoresregistrosalida", validadoresregistrosalida)
    End Sub

    Public Sub AddTovalidadorestiposregistrosalida(ByVal validadorestiposregistrosalida As validadorestiposregistrosalida)
        MyBase.AddObject("validadorestiposregistrosalida", validadorestiposregistrosalida)
    End Sub

    Public Sub AddTov_registroentradaextendido(ByVal v_registroentradaextendido As v_registroentradaextendido)
        MyBase.AddObject("v_registroentradaextendido", v_registroentradaextendido)
    End Sub

    ''' <summary>
    ''' If SaveChanges fails, the added entity stays in the Added state. The next SaveChanges on
    ''' this context tries to insert it again unless it is detached first.
    ''' </summary>
    Public Sub AddTov_registrosalidaextendido(ByVal v_registrosalidaextendido As v_registrosalidaextendido)
        MyBase.AddObject("v_registrosalidaextendido", v_registrosalidaextendido)
    End Sub

#End Region

End Class
