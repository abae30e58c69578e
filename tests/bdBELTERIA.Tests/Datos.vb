Imports System.Text.RegularExpressions

''' <summary>Rows that several tests need, written through the library's own context.</summary>
Friend Module Datos
    ''' <summary>A text no other test uses.</summary>
    Function Unico(ByVal prefijo As String) As String
        Return prefijo & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function

    ''' <summary>
    ''' A new organo with the mail account and signatory (and the signatory's person) that its
    ''' non-null keys name. Person and organo point at each other, so this one step runs with
    ''' foreign key checks off on the context's session.
    ''' </summary>
    Function NuevoOrgano(ByVal bd As gestioncacoaEntities) As organos
        bd.Connection.Open()
        bd.ExecuteStoreCommand("SET FOREIGN_KEY_CHECKS = 0")
        Dim organo As New organos With {.Nombre = Unico("Órgano "), .Codigo = Unico("O"), .cuentascorreo = New cuentascorreo()}
        bd.AddToorganos(organo)
        bd.SaveChanges()
        Dim persona As New personas With {.DocumentoIdentidad = Unico("P"), .organos = organo}
        Dim firmante As New firmantesregistro With {.Cargo = "Secretario", .LocalizacionFirma = "Sevilla", .ContactoFirma = "-", .personas = persona}
        bd.AddTofirmantesregistro(firmante)
        bd.SaveChanges()
        organo.idFirmanteRegistroEntrada = firmante.idFirmante
        bd.SaveChanges()
        bd.ExecuteStoreCommand("SET FOREIGN_KEY_CHECKS = 1")
        Return organo
    End Function

    ''' <summary>The text lines of a PDF that the PDF stand-in wrote.</summary>
    Function TextoPdf(ByVal pdf As Byte()) As String
        Dim texto = Text.Encoding.GetEncoding("iso-8859-1").GetString(pdf)
        Xunit.Assert.StartsWith("%PDF-", texto)
        Return String.Join(vbLf, Regex.Matches(texto, "\((.*)\) Tj").Cast(Of Match)().Select(Function(m) Regex.Replace(m.Groups(1).Value, "\\(.)", "$1")))
    End Function

    Function NuevaEntidad(ByVal bd As gestioncacoaEntities, ByVal razonSocial As String) As entidades
        Dim entidad As New entidades With {.RazonSocial = razonSocial, .CIF = Unico("B"), .Telefono1 = "954 123 456", .Email = "estudio@example.org"}
        bd.AddToentidades(entidad)
        Return entidad
    End Function

    ''' <summary>
    ''' The data folder that CONF.RUTADATOS names, with the trailing separator the library's paths
    ''' expect; the row is added when the database has none.
    ''' </summary>
    Function RutaDatos(ByVal bd As gestioncacoaEntities) As String
        Dim fila = bd.enumeraciones.FirstOrDefault(Function(x) x.Codigo = "CONF.RUTADATOS")
        If fila Is Nothing Then
            fila = New enumeraciones With {.Codigo = "CONF.RUTADATOS", .Descripcion = "Carpeta de datos", .ValorAlfabeticoLargo = IO.Path.Combine(IO.Path.GetTempPath(), "bdbelteria-datos") & "/"}
            bd.AddToenumeraciones(fila)
            bd.SaveChanges()
        End If
        Return fila.ValorAlfabeticoLargo
    End Function
End Module
