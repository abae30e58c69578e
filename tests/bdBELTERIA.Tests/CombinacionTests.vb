Imports System.IO
Imports System.Text.RegularExpressions
Imports bdBELTERIA.CombinacionCorrespondencia
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The merge records built from MariaDB data, and the template merge into PDF.</summary>
Public Class CombinacionTests
    ''' <summary>A self-signed certificate for "CN=Estudio Uno, SERIALNUMBER=B11111111" (DER).</summary>
    Private Const Certificado As String = "MIICMjCCAZugAwIBAgIUYADfP2jVjUudv4IIYXgyYCEmrKgwDQYJKoZIhvcNAQELBQAwKjEUMBIGA1UEAwwLRXN0dWRpbyBVbm8xEjAQBgNVBAUTCUIxMTExMTExMTAgFw0yNjEyMTUwNTQ4MzFaGA8yMTI2MTEyMTA1NDgzMVowKjEUMBIGA1UEAwwLRXN0dWRpbyBVbm8xEjAQBgNVBAUTCUIxMTExMTExMTCBnzANBgkqhkiG9w0BAQEFAAOBjQAwgYkCgYEAxD0MsKhONOX6rRKoGchHEi1xAJLJPGGnC0cqqkELZC0AHsmO7VKcnI8P6//7Ap3OgMa/nyN+eWACrX0z0uTQ/f3gT3BgmEXKzJ49+f/Ox7IfjxguAofAydppmt2efF+xy26EaE4UFECU8cZrOu5JMxanoOHNERsrdJj32TH4aOECAwEAAaNTMFEwHQYDVR0OBBYEFGvM2wJIy/EX3RXhONTgQ3QxvLIWMB8GA1UdIwQYMBaAFGvM2wJIy/EX3RXhONTgQ3QxvLIWMA8GA1UdEwEB/wQFMAMBAf8wDQYJKoZIhvcNAQELBQADgYEASycnpXHuC6KOeBKEUQG7MHHqpQ/xKHGvawm9J4HINRxLwg1e8DzGZSkrYNrLPUIOWEWKrHlBIpleWQLKm1JX/+vdDoorO9iYYMsWSeUrlTpgcYMBg2ysnagwzIVGEITli6od7zSOHXbXF7VxAaIoZjLWQiscf/ZQm4nK/p41eJs="

    ''' <summary>
    ''' Saves an entry record with one sender, writes bytes to the data folder under
    ''' REGISTRO/ENTRADA using the new id and a .PDF extension, and checks that ObtieneCCAcuseRecibo
    ''' builds exactly one receipt. The receipt must carry the sender's fields, the SHA256 of those
    ''' file bytes and the server's current date in long Spanish form.
    ''' </summary>
    <Fact>
    Public Sub AcuseReciboLeeRemitenteYHuellaDelPdf()
        Dim id As Integer
        Dim pdf As Byte() = {37, 80, 68, 70}
        Using bd = Utilidades.NuevaConexion()
            ' NuevoOrgano has already saved the organo, so its key can be set directly here
            ' instead of through the navigation property.
            Dim r As New registroentrada With {.NumeroRegistro = "RE_9", .Contenido = "Licencia de obra", .idOrgano = NuevoOrgano(bd).idOrgano}
            r.remitentesregistroentrada.Add(New remitentesregistroentrada With {.entidades = NuevaEntidad(bd, "Estudio Uno"), .Telefono = "600111222", .Email = "uno@example.org"})
            bd.AddToregistroentrada(r)
            ' The id is assigned by the database on insert, so SaveChanges must run before
            ' idRegistroEntrada is read and used in the file name.
            bd.SaveChanges()
            id = r.idRegistroEntrada
            ' RutaDatos returns the folder with a trailing separator, so plain concatenation
            ' builds the path. CreateDirectory does nothing if the folder already exists.
            Directory.CreateDirectory(RutaDatos(bd) & "REGISTRO/ENTRADA")
            File.WriteAllBytes(RutaDatos(bd) & "REGISTRO/ENTRADA/" & id & ".PDF", pdf)
            ' The query is filtered to this one id, so Single() also checks that the library
            ' yields one receipt per record.
            Dim acuse = CombinacionCorrespondencia.Utilidades.ObtieneCCAcuseRecibo(bd.registroentrada.Where(Function(x) x.idRegistroEntrada = id).ToList()).Single()
            Assert.Equal(id.ToString(), acuse.IdAcuseRecibo)
            Assert.Equal("Estudio Uno", acuse.RazonSocial)
            ' CIFs come from Unico and differ on every run, so the expected value is read from the
            ' saved entity.
            Assert.Equal(r.remitentesregistroentrada.First().entidades.CIF, acuse.DNI)
            Assert.Equal("Licencia de obra", acuse.Asunto)
            Assert.Equal("600111222", acuse.Telefono)
            Assert.Equal("uno@example.org", acuse.Email)
            Assert.Equal(tsl5.crypt.SHA256(pdf), acuse.Hash)
            ' The date comes from AhoraMysql, the database server's clock, and is formatted by the
            ' same tsl5 helper with the long format.
            Assert.Equal(tsl5.Utilidades.FechaEnCastellano(bdBELTERIA.Utilidades.AhoraMysql(bd), tsl5.FormatoFechasEnum.FechasLargas), acuse.Fecha)
            ' Pins the long format: a one- or two-digit day, a lowercase month name and a
            ' four-digit year, joined by "de".
            Assert.Matches("^\d{1,2} de [a-z]+ de \d{4}$", acuse.Fecha)
        End Using
    End Sub

    ''' <summary>
    ''' With no PDF on disk for the record, the call must throw a plain Exception that wraps an
    ''' IOException. The progress splash screen requested by MostrarProgreso must be closed again
    ''' afterwards.
    ''' </summary>
    <Fact>
    Public Sub AcuseReciboSinPdfFalla()
        Using bd = Utilidades.NuevaConexion()
            Dim r As New registroentrada With {.idOrgano = NuevoOrgano(bd).idOrgano}
            r.remitentesregistroentrada.Add(New remitentesregistroentrada With {.entidades = NuevaEntidad(bd, "Sin fichero")})
            bd.AddToregistroentrada(r)
            bd.SaveChanges()
            Dim pdf = RutaDatos(bd) & "REGISTRO/ENTRADA/" & r.idRegistroEntrada & ".PDF"
            ' Any file left by an earlier run with the same id is removed, so the missing-file
            ' branch is always the one taken.
            If File.Exists(pdf) Then File.Delete(pdf)
            ' Assert.Throws(Of Exception) only passes when the exact type is Exception, not a
            ' subclass, so the IOException has to arrive wrapped.
            Dim ex = Assert.Throws(Of Exception)(Sub() CombinacionCorrespondencia.Utilidades.ObtieneCCAcuseRecibo(New List(Of registroentrada) From {r}, MostrarProgreso:=True))
            Assert.IsAssignableFrom(Of IOException)(ex.InnerException)
            ' The splash screen must be closed even when the call fails.
            Assert.False(DevExpress.Xpf.Core.DXSplashScreen.IsActive)
        End Using
    End Sub

    ''' <summary>
    ''' A download receipt for an exit record with two recipients and a web access that holds a
    ''' certificate. The phone and email come from the recipient whose CIF equals the access's
    ''' DocumentoIdentidad. The thumbprint and subject are read from the certificate bytes.
    ''' </summary>
    <Fact>
    Public Sub AcuseReciboDescargaUsaElCertificadoYElDestinatarioDelDocumento()
        Using bd = Utilidades.NuevaConexion()
            Dim rutaDatosConfigurada = RutaDatos(bd)
            Dim descargado = NuevaEntidad(bd, "Estudio Uno")
            Dim r As New registrosalida With {.NumeroRegistro = "RS_COAL-0001", .Contenido = "Resolución", .FechaDocumento = Today, .FechaCreacion = Now,
                .FechaDescarga = #12/1/2026 9:05:00 AM#, .organos = NuevoOrgano(bd),
                .accesosweb = New accesosweb With {.Certificado = Convert.FromBase64String(Certificado), .DocumentoIdentidad = descargado.CIF, .RazonSocial = "Estudio Uno"}}
            ' The unrelated recipient is added first, so the test shows that the match is made by
            ' CIF and not by position.
            r.destinatariosregistrosalida.Add(New destinatariosregistrosalida With {.entidades = NuevaEntidad(bd, "Otro")})
            r.destinatariosregistrosalida.Add(New destinatariosregistrosalida With {.entidades = descargado})
            bd.AddToregistrosalida(r)
            bd.SaveChanges()
            ' These bytes differ from the ones in the first test, so a matching hash can only come
            ' from this file.
            Dim pdf As Byte() = {37, 80, 68, 70, 49}
            ' The subfolder is the segment of NumeroRegistro between "RS_" and the dash. The file
            ' name is the full number plus "_R.pdf", under a lowercase registro/salida path.
            Directory.CreateDirectory(rutaDatosConfigurada & "registro/salida/COAL")
            File.WriteAllBytes(rutaDatosConfigurada & "registro/salida/COAL/RS_COAL-0001_R.pdf", pdf)
            Dim acuse = CombinacionCorrespondencia.Utilidades.ObtieneCCAcuseReciboDescarga(New List(Of registrosalida) From {r}).Single()
            Assert.Equal("RS_COAL-0001", acuse.NumeroRegistro)
            Assert.Equal("01/12/2026 09:05", acuse.Fecha)
            Assert.Equal(descargado.CIF, acuse.DNI)
            ' This is the Telefono1 value that NuevaEntidad gives every entity, here read from the
            ' matched recipient.
            Assert.Equal("954 123 456", acuse.Telefono)
            Assert.Equal(r.organos.Nombre, acuse.Organo)
            Assert.Equal(tsl5.crypt.SHA256(pdf), acuse.Hash)
            ' The expected thumbprint is the SHA1 of the DER bytes. BitConverter.ToString gives
            ' uppercase hex pairs joined by dashes, and those dashes are removed.
            Assert.Equal(BitConverter.ToString(Security.Cryptography.SHA1.Create().ComputeHash(Convert.FromBase64String(Certificado))).Replace("-", ""), acuse.HuellaDigital)
            Assert.Contains("CN=Estudio Uno", acuse.Sujeto)

            ' The change is only in memory. Once no recipient matches, the phone and email become
            ' empty strings, not Nothing.
            r.accesosweb.DocumentoIdentidad = "Z0000000"
            acuse = CombinacionCorrespondencia.Utilidades.ObtieneCCAcuseReciboDescarga(New List(Of registrosalida) From {r}).Single()
            Assert.Equal("", acuse.Telefono)
            Assert.Equal("", acuse.Email)
        End Using
    End Sub

    ''' <summary>
    ''' A no-download receipt joins the CIFs and names of all recipients with " - ". The phone and
    ''' email keep only well-formed values: the short number and the address without "@" are
    ''' dropped, so each field shows the good recipient's value alone.
    ''' </summary>
    <Fact>
    Public Sub JustificanteNoDescargaFiltraTelefonosYCorreos()
        Using bd = Utilidades.NuevaConexion()
            ' correos is the first mail, which has a send time. correos1 is the no-download
            ' notice. The ids of both are copied into the receipt.
            Dim r As New registrosalida With {.NumeroRegistro = "RS_3", .FechaDocumento = Today, .FechaCreacion = Now, .organos = NuevoOrgano(bd),
                .correos = New correos With {.Asunto = "Notificación", .FechaCreacion = Now, .FechaEnvio = #11/30/2026 18:00:00#},
                .correos1 = New correos With {.Asunto = "Aviso de no descarga", .FechaCreacion = Now}}
            Dim buena = NuevaEntidad(bd, "Buena")
            buena.Telefono1 = "+34 612 345 678"
            Dim mala = NuevaEntidad(bd, "Mala")
            mala.Telefono1 = "12345"
            mala.Email = "sin-arroba"
            r.destinatariosregistrosalida.Add(New destinatariosregistrosalida With {.entidades = buena})
            r.destinatariosregistrosalida.Add(New destinatariosregistrosalida With {.entidades = mala})
            bd.AddToregistrosalida(r)
            bd.SaveChanges()
            Dim j = CombinacionCorrespondencia.Utilidades.ObtieneCCJustificanteNoDescarga(New List(Of registrosalida) From {r}).Single()
            Assert.Equal(buena.CIF & " - " & mala.CIF, j.DNI)
            Assert.Equal("Buena - Mala", j.RazonSocial)
            Assert.Equal("+34 612 345 678", j.Telefono)
            Assert.Equal("estudio@example.org", j.Email)
            ' The ids were set by SaveChanges through the navigation properties and are compared
            ' as text.
            Assert.Equal(r.idCorreo.ToString(), j.idPrimerEmail)
            Assert.Equal(r.idCorreoAvisoNoDescarga.ToString(), j.idEmailNoDescarga)
            ' The send time is formatted day-first with a 24-hour clock.
            Assert.Equal("30/11/2026 18:00", j.FechaEnvioPrimerEmail)
            ' With the send time cleared in memory, the field becomes an empty string.
            r.correos.FechaEnvio = Nothing
            Assert.Equal("", CombinacionCorrespondencia.Utilidades.ObtieneCCJustificanteNoDescarga(New List(Of registrosalida) From {r}).Single().FechaEnvioPrimerEmail)
        End Using
    End Sub

    ''' <summary>
    ''' Each number is turned into its plain text form, e.g. 30 becomes "30". Assert.Equal compares
    ''' the arrays item by item, so the order of fields matters.
    ''' </summary>
    <Fact>
    Public Sub CalculoCostesLlevaLasFasesDelEstudio()
        Dim completo = CombinacionCorrespondencia.Utilidades.ObtieneCCCalculoCostes(New List(Of CostesProduccionClass) From {
            New CostesProduccionClass With {.DescripcionSimulacion = "Vivienda", .CHHTrabajadorProduccion = 30, .CEHBrutoAcumuladoLiquidacion = 900, .CEHCosteNetoEncargo = 1200}}).Single()
        Assert.Equal({"Vivienda", "30", "900", "1200"}, {completo.Descripcion, completo.CosteHPProduccion, completo.rcfBrutoAcLiquidacion, completo.PrecioTotalEncargo})
    End Sub

    ''' <summary>
    ''' Proyecyo is the library's property name as it stands. CEProyecto 700 and CETotalEncargo 1500
    ''' come out as "700" and "1500".
    ''' </summary>
    <Fact>
    Public Sub CalculoCostesSimplificadoLlevaElEncargo()
        Dim simplificado = CombinacionCorrespondencia.Utilidades.ObtieneCCCalculoCostesSimplificado(New List(Of CostesProduccionSimplificados) From {
            New CostesProduccionSimplificados With {.DescripcionSimulacion = "Nave", .CEProyecto = 700, .CETotalEncargo = 1500}}).Single()
        Assert.Equal({"Nave", "700", "1500"}, {simplificado.Descripcion, simplificado.Proyecyo, simplificado.TotalEncargo})
    End Sub

    ''' <summary>
    ''' CHHTotalHoras becomes HorasProyecto and CEHGastosGenerales becomes GastosGenerales, both as
    ''' text.
    ''' </summary>
    <Fact>
    Public Sub URBANDSimpLlevaHorasYGastos()
        Dim simp = CombinacionCorrespondencia.Utilidades.ObtieneCCURBANDSimp(New List(Of HerramientaUrbandSimplificados) From {
            New HerramientaUrbandSimplificados With {.DescripcionSimulacion = "Plan", .CHHTotalHoras = 80, .CEHGastosGenerales = 13}}).Single()
        Assert.Equal({"Plan", "80", "13"}, {simp.Descripcion, simp.HorasProyecto, simp.GastosGenerales})
    End Sub

    ''' <summary>
    ''' TotalTrabajadores is the sum of NumTrabajadores over listaTrabajadores, so 3 + 2 gives "5".
    ''' A record with no list and a record with an empty list both give "0". The splash screen must
    ''' also be closed afterwards.
    ''' </summary>
    <Fact>
    Public Sub URBANDSumaLosTrabajadores()
        Dim lista As New List(Of CosteTrabajadores) From {New CosteTrabajadores With {.NumTrabajadores = 3}, New CosteTrabajadores With {.NumTrabajadores = 2}}
        Dim registros = CombinacionCorrespondencia.Utilidades.ObtieneCCURBAND(New List(Of HerramientaUrband) From {
            New HerramientaUrband With {.DescripcionSimulacion = "Con equipo", .listaTrabajadores = lista, .TRTDias = "10", .ValorTotHomoHP = 40},
            New HerramientaUrband With {.DescripcionSimulacion = "Sin lista"},
            New HerramientaUrband With {.listaTrabajadores = New List(Of CosteTrabajadores)}}, MostrarProgreso:=True)
        Assert.Equal({"5", "0", "0"}, registros.Select(Function(x) x.TotalTrabajadores))
        ' The record must hold the very same list instance it was given.
        Assert.Same(lista, registros(0).listaTrabajadores)
        ' TRTDias passes through unchanged as "10", and ValorTotHomoHP 40 becomes HorasProyecto
        ' "40".
        Assert.Equal({"10", "40"}, {registros(0).TRTDIAS, registros(0).HorasProyecto})
        Assert.False(DevExpress.Xpf.Core.DXSplashScreen.IsActive)
    End Sub

    ''' <summary>
    ''' Two receipts. The second has an ñ and parentheses, which test non-ASCII text and PDF string
    ''' escaping, both undone by TextoPdf.
    ''' </summary>
    Private Shared Function DosAcuses() As List(Of CombinacionCorrespondenciaAcuseRecibo)
        Return New List(Of CombinacionCorrespondenciaAcuseRecibo) From {
            New CombinacionCorrespondenciaAcuseRecibo With {.IdAcuseRecibo = "101", .RazonSocial = "Estudio Uno", .DNI = "B11111111", .Hash = "aa11"},
            New CombinacionCorrespondenciaAcuseRecibo With {.IdAcuseRecibo = "102", .RazonSocial = "Peña (Arquitectos)", .DNI = "B22222222", .Hash = "bb22"}}
    End Function

    ''' <summary>
    ''' Merges the AcuseRecibo.docx template once per record into a single PDF and checks that each
    ''' record's fields appear in its text.
    ''' </summary>
    <Fact>
    Public Sub FusionaPlantillaENPDFUnaPaginaPorRegistro()
        Dim pdf = CombinacionCorrespondencia.Utilidades.FusionaPlantillaENPDF(File.ReadAllBytes("AcuseRecibo.docx"), DosAcuses(), MostrarProgreso:=True)
        Dim texto = TextoPdf(pdf)
        Assert.Contains("ACUSE DE RECIBO nº 101", texto)
        Assert.Contains("Remitente: Estudio Uno (B11111111)", texto)
        Assert.Contains("ACUSE DE RECIBO nº 102", texto)
        Assert.Contains("Remitente: Peña (Arquitectos) (B22222222)", texto)
        Assert.Contains("bb22", texto)
        ' If no « is left, every merge field in the template was replaced.
        Assert.DoesNotContain("«", texto)
        ' "/Count 2" in the raw bytes is the page-tree count, one page for each of the two
        ' records.
        Assert.Contains("/Count 2", Text.Encoding.ASCII.GetString(pdf))
        Assert.False(DevExpress.Xpf.Core.DXSplashScreen.IsActive)
    End Sub

    ''' <summary>
    ''' Bytes that are not a docx must raise exactly Exception.
    ''' </summary>
    <Fact>
    Public Sub FusionaPlantillaENPDFRechazaLoQueNoEsDocx()
        Assert.Throws(Of Exception)(Function() CombinacionCorrespondencia.Utilidades.FusionaPlantillaENPDF(New Byte() {1, 2, 3}, DosAcuses()))
    End Sub

    ''' <summary>
    ''' Prints a merged template, looked up either by code in the plantillas table or given as
    ''' bytes. Each print appears as a PDF file in the CarpetaImpresion folder from app settings.
    ''' </summary>
    <Fact>
    Public Sub ImprimePlantillaFusionadaLaBuscaPorCodigo()
        Dim carpeta = Configuration.ConfigurationManager.AppSettings("CarpetaImpresion")
        Directory.CreateDirectory(carpeta)
        ' Files already in the folder are noted first, so only the ones this test produces are
        ' counted.
        Dim antes = Directory.GetFiles(carpeta)
        Using bd = Utilidades.NuevaConexion()
            ' A unique code keeps the lookup from matching templates left by earlier runs.
            Dim codigo = Unico("ACUSE.")
            bd.AddToplantillas(New plantillas With {.Codigo = codigo, .ficheros = New ficheros With {.Fichero = File.ReadAllBytes("AcuseRecibo.docx")}})
            bd.SaveChanges()
            CombinacionCorrespondencia.Utilidades.ImprimePlantillaFusionada(bd, codigo, DosAcuses(), True)
            CombinacionCorrespondencia.Utilidades.ImprimePlantillaFusionada(File.ReadAllBytes("AcuseRecibo.docx"), DosAcuses().Take(1).ToList(), False)
            ' An unknown code raises InvalidOperationException and produces no file, which is why
            ' exactly two new files are expected.
            Assert.Throws(Of InvalidOperationException)(Sub() CombinacionCorrespondencia.Utilidades.ImprimePlantillaFusionada(bd, "NO.EXISTE", DosAcuses(), True))
        End Using
        ' Sorting by text length puts the one-record print first and the two-record print second.
        Dim nuevos = Directory.GetFiles(carpeta).Except(antes).Select(Function(f) TextoPdf(File.ReadAllBytes(f))).OrderBy(Function(t) t.Length).ToList()
        Assert.Equal(2, nuevos.Count)
        Assert.DoesNotContain("102", nuevos(0))
        Assert.Contains("Peña (Arquitectos)", nuevos(1))
        Assert.False(DevExpress.Xpf.Core.DXSplashScreen.IsActive)
    End Sub
End Class
