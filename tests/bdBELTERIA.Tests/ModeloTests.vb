Imports System.Configuration
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports Xunit

''' <summary>The model against the local MariaDB: opening, every entity set, round trips.</summary>
Public Class ModeloTests
    ''' <summary>
    ''' Each way of building the context opens a working model with lazy loading on: the default
    ''' constructor, a connection string, an EntityConnection and NuevaConexion.
    ''' </summary>
    <Fact>
    Public Sub CadaConstructorAbreElModelo()
        Dim cadena As String = ConfigurationManager.ConnectionStrings("gestioncacoaEntities").ConnectionString
        ' The array is built before the loop, so all four contexts exist at once. Using disposes
        ' each one as the loop reaches it.
        For Each bd In {New gestioncacoaEntities(), New gestioncacoaEntities(cadena), New gestioncacoaEntities(New EntityConnection(cadena)), Utilidades.NuevaConexion()}
            Using bd
                Assert.True(bd.ContextOptions.LazyLoadingEnabled)
                ' The comparison always holds. What matters is that the query runs against the
                ' database without throwing.
                Assert.True(bd.enumeraciones.Count() >= 0)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub CadaConjuntoSeConsulta()
        Using bd = Utilidades.NuevaConexion()
            ' Reflection picks out every public property typed as ObjectSet(Of T), which are the
            ' model's entity sets.
            Dim conjuntos = GetType(gestioncacoaEntities).GetProperties().Where(Function(p) p.PropertyType.IsGenericType AndAlso p.PropertyType.GetGenericTypeDefinition() Is GetType(ObjectSet(Of ))).ToList()
            ' This pins the number of entity sets, so adding or removing a set in the model means
            ' changing this count.
            Assert.Equal(52, conjuntos.Count)
            For Each conjunto In conjuntos
                ' ToList runs each query, so a mapping that disagrees with the schema fails here.
                Assert.NotNull(CType(conjunto.GetValue(bd, Nothing), IEnumerable).Cast(Of Object)().ToList())
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Writes with one context and reads back with a fresh one, so the values come from MariaDB and
    ''' not from the first context's cache.
    ''' </summary>
    <Fact>
    Public Sub RegistroSalidaIdaYVuelta()
        Dim id As Integer
        Dim nombreOrgano As String
        Using bd = Utilidades.NuevaConexion()
            Dim organo = NuevoOrgano(bd)
            nombreOrgano = organo.Nombre
            Dim r As New registrosalida With {.NumeroRegistro = Unico("RS_"), .FechaDocumento = Today, .FechaCreacion = Now, .organos = organo,
                .correos = New correos With {.Asunto = "Aviso", .Destinatario = "a@example.org", .FechaCreacion = Now}}
            r.destinatariosregistrosalida.Add(New destinatariosregistrosalida With {.entidades = NuevaEntidad(bd, "Uno S.L.")})
            r.destinatariosregistrosalida.Add(New destinatariosregistrosalida With {.entidades = NuevaEntidad(bd, "Dos S.A.")})
            bd.AddToregistrosalida(r)
            bd.SaveChanges()
            id = r.idRegistroSalida
        End Using
        Using bd = Utilidades.NuevaConexion()
            Dim r = bd.registrosalida.First(Function(x) x.idRegistroSalida = id)
            ' Organo is the linked organo's name.
            Assert.Equal(nombreOrgano, r.Organo)
            Assert.Contains(r, r.organos.registrosalida)
            ' EmailsDestinatarios reads Destinatario from the linked mail.
            Assert.Equal("a@example.org", r.EmailsDestinatarios)
            Assert.Contains(r, r.correos.registrosalida)
            ' Destinatarios joins the recipients' names with " - ".
            Assert.Equal("Uno S.L. - Dos S.A.", r.Destinatarios)
            Dim entidad = r.destinatariosregistrosalida.First().entidades
            ' The entity reaches its exit records through the destinatariosregistrosalida link
            ' rows.
            Assert.Equal({r}, entidad.registrossalida)
            ' The SQL view computes the same joined names on the server.
            Dim vista = bd.v_registrosalidaextendido.First(Function(x) x.idRegistroSalida = id)
            Assert.Equal("Uno S.L. - Dos S.A.", vista.Destinatarios)
        End Using
    End Sub

    <Fact>
    Public Sub RegistroEntradaIdaYVuelta()
        Dim id As Integer
        Using bd = Utilidades.NuevaConexion()
            Dim organo = NuevoOrgano(bd)
            Dim r As New registroentrada With {.NumeroRegistro = Unico("RE_"), .Contenido = "Solicitud", .idOrgano = organo.idOrgano}
            r.remitentesregistroentrada.Add(New remitentesregistroentrada With {.entidades = NuevaEntidad(bd, "Remite S.L."), .Telefono = "600111222"})
            bd.AddToregistroentrada(r)
            bd.SaveChanges()
            id = r.idRegistroEntrada
        End Using
        Using bd = Utilidades.NuevaConexion()
            Dim r = bd.registroentrada.First(Function(x) x.idRegistroEntrada = id)
            Dim remitente = r.remitentesregistroentrada.Single()
            Assert.Equal("600111222", remitente.Telefono)
            Assert.Same(r, remitente.registroentrada)
            ' The entity reaches its entry records through the remitentes link rows.
            Assert.Equal({r}, remitente.entidades.registrosentrada)
            ' The entry view lists the sender names computed on the server.
            Assert.Equal("Remite S.L.", bd.v_registroentradaextendido.First(Function(x) x.idRegistroEntrada = id).Remitentes)
        End Using
    End Sub

    <Fact>
    Public Sub UsuarioConGrupoYMenusIdaYVuelta()
        Dim nombre As String = Unico("u")
        Using bd = Utilidades.NuevaConexion()
            Dim menu As New gruposmenus With {.Descripcion = "Principal"}
            menu.menus.Add(New menus With {.Texto = "Registro"})
            bd.AddTousuarios(New usuarios With {.Usuario = nombre, .gruposusuarios = New gruposusuarios With {.Descripcion = "Oficina", .gruposmenus = menu}})
            bd.SaveChanges()
        End Using
        Using bd = Utilidades.NuevaConexion()
            Dim u = bd.usuarios.First(Function(x) x.Usuario = nombre)
            Assert.Equal("Registro", u.gruposusuarios.gruposmenus.menus.Single().Texto)
            Assert.Contains(u, u.gruposusuarios.usuarios)
            ' Within one context, each key maps to one object, so both paths return the same
            ' gruposmenus instance.
            Assert.Same(u.gruposusuarios.gruposmenus, u.gruposusuarios.gruposmenus.menus.Single().gruposmenus)
        End Using
    End Sub

    <Fact>
    Public Sub FicheroConTipoYPlantillaIdaYVuelta()
        Dim codigo As String = Unico("PL")
        Using bd = Utilidades.NuevaConexion()
            Dim tipo As New enumeraciones With {.Codigo = Unico("T"), .Descripcion = "Plantilla Word"}
            Dim fichero As New ficheros With {.Fichero = {1, 2, 3}, .NombreFichero = "p.docx", .enumeraciones = tipo}
            bd.AddToplantillas(New plantillas With {.Codigo = codigo, .ficheros = fichero})
            bd.SaveChanges()
        End Using
        Using bd = Utilidades.NuevaConexion()
            Dim p = bd.plantillas.First(Function(x) x.Codigo = codigo)
            Assert.Equal(New Byte() {1, 2, 3}, p.ficheros.Fichero)
            Assert.Contains(p, p.ficheros.plantillas)
            Assert.Contains(p.ficheros, p.ficheros.enumeraciones.ficheros)
        End Using
    End Sub

    ''' <summary>
    ''' ip defaults to the session's client address without the port. The setter overrides it for
    ''' that context only.
    ''' </summary>
    <Fact>
    Public Sub IpEsLaDireccionDeLaSesionSinPuerto()
        Using bd = Utilidades.NuevaConexion()
            Assert.Equal("127.0.0.1", bd.ip)
        End Using
        Using bd = Utilidades.NuevaConexion()
            bd.ip = "10.1.2.3"
            Assert.Equal("10.1.2.3", bd.ip)
        End Using
    End Sub

    ''' <summary>
    ''' GeneraLog inserts a row stamped with the session ip, Utilidades.Usuario and the server time,
    ''' and returns the new id.
    ''' </summary>
    <Fact>
    Public Sub GeneraLogGuardaUnaFilaSellada()
        ' Utilidades.Usuario is shared state. The assembly-wide CollectionBehavior turns off
        ' parallel tests, so no other test changes it while this one runs.
        Utilidades.Usuario = "tester"
        Dim id As Integer
        Using bd = Utilidades.NuevaConexion()
            id = logs.GeneraLog(bd, "bdBELTERIA", 5, Nothing, "ALTA", "<x/>")
        End Using
        Assert.True(id > 0)
        Using bd = Utilidades.NuevaConexion()
            Dim fila = bd.logs.First(Function(x) x.idLog = id)
            Assert.Equal("127.0.0.1", fila.ip)
            Assert.Equal("tester", fila.Usuario)
            Assert.Equal("ALTA", fila.Tipo)
            Assert.Null(fila.idRelacionado)
            ' The stored time must fall within the last minute of the server clock.
            Assert.InRange(fila.FechaHora.Value, Utilidades.AhoraMysql(bd).AddMinutes(-1), Utilidades.AhoraMysql(bd))
        End Using
    End Sub

    <Fact>
    Public Sub AhoraMysqlEsElRelojDelServidor()
        Using bd = Utilidades.NuevaConexion()
            Dim servidor = bd.ExecuteStoreQuery(Of Date)("select now() + interval 0 second").First()
            ' AhoraMysql must agree with the server's now() to within two seconds either way.
            Assert.InRange(Utilidades.AhoraMysql(bd), servidor.AddSeconds(-2), servidor.AddSeconds(2))
        End Using
    End Sub
End Class
