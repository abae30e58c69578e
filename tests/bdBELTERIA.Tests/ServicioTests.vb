Imports System.Configuration
Imports System.IO
Imports System.ServiceModel
Imports bdBELTERIA.ServicioWCFCACOAInterno
Imports Xunit

''' <summary>The internal service stand-in, reached as a caller reaches it.</summary>
Public Class ServicioTests
    <Fact>
    Public Sub UnClienteAlcanzaElServicioInterno()
        Dim id As Integer
        ' Seeds one entry record with a sender, plus the ACUSE.RECIBO template if absent, so that
        ' a receipt can be built.
        Using bd = Utilidades.NuevaConexion()
            Dim r As New registroentrada With {.idOrgano = NuevoOrgano(bd).idOrgano}
            r.remitentesregistroentrada.Add(New remitentesregistroentrada With {.entidades = NuevaEntidad(bd, "Estudio Tres")})
            bd.AddToregistroentrada(r)
            ' The check stops reruns from adding a second template with this code.
            If Not bd.plantillas.Any(Function(x) x.Codigo = "ACUSE.RECIBO") Then
                bd.AddToplantillas(New plantillas With {.Codigo = "ACUSE.RECIBO", .ficheros = New ficheros With {.Fichero = File.ReadAllBytes("AcuseRecibo.docx")}})
            End If
            bd.SaveChanges()
            ' The key exists only after SaveChanges assigns it.
            id = r.idRegistroEntrada
            Directory.CreateDirectory(RutaDatos(bd) & "REGISTRO/ENTRADA")
            ' The SHA-256 of this one-byte PDF must later appear in the receipt.
            File.WriteAllBytes(RutaDatos(bd) & "REGISTRO/ENTRADA/" & id & ".PDF", {1})
        End Using
        ' The host is opened only after the seeding is committed, and Finally closes it even when
        ' an assertion fails.
        Dim host = Global.ServicioWCFCACOAInterno.Servidor.Abre()
        Try
            Dim cliente = New ChannelFactory(Of IWCFCACOAInterno)(New BasicHttpBinding(), ConfigurationManager.AppSettings("Direccion")).CreateChannel()
            ' A unique name means the first write meets no existing file.
            Dim fichero = Path.Combine(Path.GetTempPath(), Unico("wcf") & ".bin")
            cliente.ArrayBytesAFich(Nothing, fichero, {1, 2, 3}, False)
            Assert.Equal(New Byte() {1, 2, 3}, cliente.FichAArrayBytes(Nothing, fichero))
            Assert.Equal(tsl5.crypt.SHA256(New Byte() {1, 2, 3}), cliente.SHA256Fichero(Nothing, fichero))
            ' Rewriting an existing file with False must fault, and True then replaces its
            ' content.
            Assert.Throws(Of FaultException)(Sub() cliente.ArrayBytesAFich(Nothing, fichero, {4}, False))
            cliente.ArrayBytesAFich(Nothing, fichero, {4}, True)
            Assert.Equal(New Byte() {4}, File.ReadAllBytes(fichero))
            ' Allows one minute of clock drift either way.
            Assert.InRange(cliente.ObtieneHora(), Now.AddMinutes(-1), Now.AddMinutes(1))
            ' The receipt's text must show the record number, the sender and the hash of the
            ' stored PDF.
            Dim texto = TextoPdf(cliente.GeneraAcuseRecibo(Nothing, id))
            Assert.Contains("ACUSE DE RECIBO nº " & id, texto)
            Assert.Contains("Remitente: Estudio Tres", texto)
            Assert.Contains(tsl5.crypt.SHA256(New Byte() {1}), texto)
        Finally
            host.Close()
        End Try
    End Sub
End Class
