Imports Xunit

''' <summary>Derived properties of the records that need no database.</summary>
Public Class RegistrosTests
    ''' <summary>
    ''' Estado reports the latest stage whose date is set, starting from "pending document" when no
    ''' date is set.
    ''' </summary>
    <Fact>
    Public Sub EstadoSigueElOrdenDeLasFechas()
        Dim r As New registrosalida()
        Assert.Equal("PENDIENTE DE ASIGNAR DOCUMENTO", r.Estado)
        r.FechaPreparacion = #1/1/2026#
        Assert.Equal("PREPARADO, PENDIENTE DE VALIDACIÓN", r.Estado)
        r.FechaValidacion = #1/2/2026#
        Assert.Equal("VALIDADO, PENDIENTE DE REGISTRO", r.Estado)
        ' An error date set after validation gives "CON ERRORES".
        r.FechaError = #1/3/2026#
        Assert.Equal("CON ERRORES", r.Estado)
        ' FechaRegistro wins even though FechaError is still set.
        r.FechaRegistro = #1/4/2026#
        Assert.Equal("REGISTRADO", r.Estado)
    End Sub

    ''' <summary>
    ''' Assigning Nothing to idOrgano_Nulable leaves the last value in place, so both properties
    ''' still read 7.
    ''' </summary>
    <Fact>
    Public Sub idOrganoNulableIgnoraNothing()
        Dim r As New registrosalida()
        r.idOrgano_Nulable = 7
        Assert.Equal(7, r.idOrgano)
        r.idOrgano_Nulable = Nothing
        Assert.Equal(7, r.idOrgano)
        Assert.Equal(7, r.idOrgano_Nulable)
    End Sub

    ''' <summary>
    ''' RazonSocialCIF appends the CIF in parentheses. NombreSinPunto drops a trailing dot and gives
    ''' "" when there is no name.
    ''' </summary>
    <Fact>
    Public Sub NombresDeEntidades()
        Dim e As New entidades() With {.RazonSocial = "Estudio Gómez S.L.", .CIF = "B12345678"}
        Assert.Equal("Estudio Gómez S.L. (B12345678)", e.RazonSocialCIF)
        Assert.Equal("Estudio Gómez S.L", e.NombreSinPunto)
        Assert.Equal("", New entidades().NombreSinPunto)
    End Sub
End Class

''' <summary>Derived properties that follow the records' links, read back from MariaDB.</summary>
Public Class RelacionesTests
    ''' <summary>
    ''' A mail's NumeroRegistro and idOrgano come from the exit record that uses it if there is one,
    ''' otherwise from the entry record reached through destinatariosregent. A mail linked to
    ''' neither gives "" and Nothing.
    ''' </summary>
    <Fact>
    Public Sub NumeroRegistroDelCorreoBuscaSalidaLuegoEntrada()
        Dim salida, entrada, suelto As Integer
        Dim organo As organos
        Using bd = Utilidades.NuevaConexion()
            organo = NuevoOrgano(bd)
            Dim correoSalida As New correos With {.Asunto = "s", .FechaCreacion = Now}
            bd.AddToregistrosalida(New registrosalida With {.NumeroRegistro = "RS_1", .FechaDocumento = Today, .FechaCreacion = Now, .organos = organo, .correos = correoSalida})
            Dim correoEntrada As New correos With {.Asunto = "e", .FechaCreacion = Now}
            Dim re As New registroentrada With {.NumeroRegistro = "RE_1", .idOrgano = organo.idOrgano}
            ' The entry mail is linked through a destinatariosregent row, using the person that
            ' NuevoOrgano made for the signatory.
            bd.AddTodestinatariosregent(New destinatariosregent With {.CorreoElectronico = "p@example.org", .registroentrada = re, .correos = correoEntrada, .personas = organo.firmantesregistro.personas})
            Dim correoSuelto As New correos With {.Asunto = "x", .FechaCreacion = Now}
            bd.AddTocorreos(correoSuelto)
            bd.SaveChanges()
            salida = correoSalida.idCorreo : entrada = correoEntrada.idCorreo : suelto = correoSuelto.idCorreo
        End Using
        Using bd = Utilidades.NuevaConexion()
            Dim c = bd.correos.First(Function(x) x.idCorreo = salida)
            Assert.Equal("RS_1", c.NumeroRegistro)
            Assert.Equal(organo.idOrgano, c.idOrgano)
            c = bd.correos.First(Function(x) x.idCorreo = entrada)
            Assert.Equal("RE_1", c.NumeroRegistro)
            Assert.Equal(organo.idOrgano, c.idOrgano)
            c = bd.correos.First(Function(x) x.idCorreo = suelto)
            Assert.Equal("", c.NumeroRegistro)
            Assert.Null(c.idOrgano)
        End Using
    End Sub

    ''' <summary>
    ''' A person's entry records come through destinatariosregent. Their exit records come through
    ''' the validator rows of their signatory. A person with neither gets Nothing, not an empty
    ''' list.
    ''' </summary>
    <Fact>
    Public Sub RegistrosDeUnaPersona()
        Dim conRegistros, sinRegistros As Integer
        Using bd = Utilidades.NuevaConexion()
            Dim organo = NuevoOrgano(bd)
            Dim persona = organo.firmantesregistro.personas
            Dim rs As New registrosalida With {.NumeroRegistro = "RS_2", .FechaDocumento = Today, .FechaCreacion = Now, .organos = organo}
            ' idFirmanteRegistroEntrada is the signatory NuevoOrgano created, and its person is
            ' persona.
            bd.AddTovalidadoresregistrosalida(New validadoresregistrosalida With {.registrosalida = rs, .idFirmante = organo.idFirmanteRegistroEntrada})
            bd.AddTodestinatariosregent(New destinatariosregent With {.CorreoElectronico = "p@example.org", .personas = persona,
                .registroentrada = New registroentrada With {.NumeroRegistro = "RE_2", .idOrgano = organo.idOrgano}})
            Dim otra As New personas With {.DocumentoIdentidad = Unico("P"), .organos = organo}
            bd.AddTopersonas(otra)
            bd.SaveChanges()
            conRegistros = persona.idPersona : sinRegistros = otra.idPersona
        End Using
        Using bd = Utilidades.NuevaConexion()
            Dim p = bd.personas.First(Function(x) x.idPersona = conRegistros)
            Assert.Equal({"RE_2"}, p.RegistroEntrada.Select(Function(x) x.NumeroRegistro))
            Assert.Equal({"RS_2"}, p.RegistroSalida.Select(Function(x) x.NumeroRegistro))
            p = bd.personas.First(Function(x) x.idPersona = sinRegistros)
            Assert.Null(p.RegistroEntrada)
            Assert.Null(p.RegistroSalida)
            ' Turning AccesoAlPrograma on attaches a user. Turning it on again keeps that same
            ' user, and turning it off removes it.
            p.AccesoAlPrograma = True
            Dim usuario = p.usuarios
            p.AccesoAlPrograma = True
            Assert.Same(usuario, p.usuarios)
            p.AccesoAlPrograma = False
            Assert.Null(p.usuarios)
        End Using
    End Sub

    ''' <summary>
    ''' NumOidRegistroCorregido is "" with no linked record. A linked record without a number gives
    ''' a placeholder with its id, e.g. 41. Once the number is set, the number is shown.
    ''' </summary>
    <Fact>
    Public Sub RegistroCorregidoYCorreoTemporal()
        Dim corregido As New registrosalida With {.idRegistroSalida = 41}
        Dim r As New registrosalida With {.idRegistroCorregido = 41}
        Assert.Equal("", r.NumOidRegistroCorregido)
        r.registrosalida4 = corregido
        Assert.Equal("« Nº Reg. Pendiente  » (41)", r.NumOidRegistroCorregido)
        corregido.NumeroRegistro = "RS_COAL-0001"
        Assert.Equal("RS_COAL-0001", r.NumOidRegistroCorregido)

        ' AsuntoCorreoTmp keeps its own text while there is no mail. Once correos is set, it reads
        ' and writes the mail's Asunto.
        Assert.Equal("", r.AsuntoCorreoTmp)
        r.AsuntoCorreoTmp = "Borrador"
        Assert.Equal("Borrador", r.AsuntoCorreoTmp)
        r.correos = New correos With {.Asunto = "Enviado"}
        Assert.Equal("Enviado", r.AsuntoCorreoTmp)
        r.AsuntoCorreoTmp = "Nuevo"
        Assert.Equal("Nuevo", r.correos.Asunto)
    End Sub

    ''' <summary>
    ''' CostesProduccion is read from the simulation file's XML only when idTipo is 1. A simulation
    ''' of another type gives Nothing, even with the same file.
    ''' </summary>
    <Fact>
    Public Sub CostesProduccionSeLeeDelXmlSoloParaElTipo1()
        Dim costes As New CostesProduccionClass With {.DescripcionSimulacion = "Vivienda", .CEHTotalCosteBruto = 1234.5}
        Dim xml As New IO.MemoryStream()
        Dim serializador As New Xml.Serialization.XmlSerializer(GetType(CostesProduccionClass))
        ' XmlSerializer writes the object in the same form that CostesProduccion reads back.
        serializador.Serialize(xml, costes)
        Dim conEstudio, sinEstudio As Integer
        Using bd = Utilidades.NuevaConexion()
            ' INSERT IGNORE makes sure enumeration row 1 exists without failing when it is already
            ' there, because idTipo = 1 refers to it.
            bd.ExecuteStoreCommand("INSERT IGNORE INTO enumeraciones (idEnumeracion, Codigo, Descripcion, Oculto) VALUES (1, {0}, {1}, 0)", "SIM.COSTES", "Costes de producción")
            Dim acceso As New accesoherramienta With {.Contrasena = "x", .FechaCreacion = Now, .FechaUltimoAcceso = Now}
            Dim fichero As New ficheros With {.Fichero = xml.ToArray()}
            Dim a As New simulaciones With {.Descripcion = "a", .idTipo = 1, .FechaCreacion = Now, .ficheros = fichero, .accesoherramienta = acceso}
            Dim b As New simulaciones With {.Descripcion = "b", .FechaCreacion = Now, .ficheros = fichero, .accesoherramienta = acceso,
                .enumeraciones = New enumeraciones With {.Codigo = Unico("SIM."), .Descripcion = "Otro estudio"}}
            bd.AddTosimulaciones(a)
            bd.AddTosimulaciones(b)
            bd.SaveChanges()
            conEstudio = a.idSimulaciones : sinEstudio = b.idSimulaciones
        End Using
        Using bd = Utilidades.NuevaConexion()
            Dim leido = bd.simulaciones.First(Function(x) x.idSimulaciones = conEstudio).CostesProduccion
            Assert.Equal("Vivienda", leido.DescripcionSimulacion)
            Assert.Equal(1234.5, leido.CEHTotalCosteBruto)
            Assert.Null(bd.simulaciones.First(Function(x) x.idSimulaciones = sinEstudio).CostesProduccion)
        End Using
    End Sub
End Class
