' Stand-in for the internal WCF service behind bdBELTERIA.ServicioWCFCACOAInterno.IWCFCACOAInterno,
' which can't be had here: a console program that hosts the contract with BasicHttpBinding at the
' address that appSettings "Direccion" names. The receipt acknowledgement is made through the
' library, with the template whose code appSettings "PlantillaAcuseRecibo" names.
Imports System.Configuration
Imports System.IO
Imports System.ServiceModel
Imports bdBELTERIA.ServicioWCFCACOAInterno

Public Class ServicioInterno
    Implements IWCFCACOAInterno

    Public Function ObtieneHora() As Date Implements IWCFCACOAInterno.ObtieneHora
        Return Now
    End Function

    Public Sub ArrayBytesAFich(ByVal a() As Byte, ByVal Fichero As String, ByVal Contenido() As Byte, ByVal Sobreescribir As Boolean) Implements IWCFCACOAInterno.ArrayBytesAFich
        If File.Exists(Fichero) AndAlso Not Sobreescribir Then Throw New FaultException("El fichero ya existe: " & Fichero)
        File.WriteAllBytes(Fichero, Contenido)
    End Sub

    Public Function FichAArrayBytes(ByVal a() As Byte, ByVal Fichero As String) As Byte() Implements IWCFCACOAInterno.FichAArrayBytes
        Return File.ReadAllBytes(Fichero)
    End Function

    Public Function SHA256Fichero(ByVal a() As Byte, ByVal Fichero As String) As String Implements IWCFCACOAInterno.SHA256Fichero
        Return tsl5.crypt.SHA256(File.ReadAllBytes(Fichero))
    End Function

    Public Function GeneraAcuseRecibo(ByVal a() As Byte, ByVal idRegistroEntrada As Integer) As Byte() Implements IWCFCACOAInterno.GeneraAcuseRecibo
        Using bd = bdBELTERIA.Utilidades.NuevaConexion()
            Dim codigo As String = ConfigurationManager.AppSettings("PlantillaAcuseRecibo")
            Dim acuses = bdBELTERIA.CombinacionCorrespondencia.Utilidades.ObtieneCCAcuseRecibo(bd.registroentrada.Where(Function(x) x.idRegistroEntrada = idRegistroEntrada).ToList())
            Return bdBELTERIA.CombinacionCorrespondencia.Utilidades.FusionaPlantillaENPDF(bd.plantillas.First(Function(x) x.Codigo = codigo).ficheros.Fichero, acuses)
        End Using
    End Function

    Public Function ObtieneHoraAsync() As Task(Of Date) Implements IWCFCACOAInterno.ObtieneHoraAsync
        Return Task.Run(Function() ObtieneHora())
    End Function

    Public Function ArrayBytesAFichAsync(ByVal a() As Byte, ByVal Fichero As String, ByVal Contenido() As Byte, ByVal Sobreescribir As Boolean) As Task Implements IWCFCACOAInterno.ArrayBytesAFichAsync
        Return Task.Run(Sub() ArrayBytesAFich(a, Fichero, Contenido, Sobreescribir))
    End Function

    Public Function FichAArrayBytesAsync(ByVal a() As Byte, ByVal Fichero As String) As Task(Of Byte()) Implements IWCFCACOAInterno.FichAArrayBytesAsync
        Return Task.Run(Function() FichAArrayBytes(a, Fichero))
    End Function

    Public Function SHA256FicheroAsync(ByVal a() As Byte, ByVal Fichero As String) As Task(Of String) Implements IWCFCACOAInterno.SHA256FicheroAsync
        Return Task.Run(Function() SHA256Fichero(a, Fichero))
    End Function

    Public Function GeneraAcuseReciboAsync(ByVal a() As Byte, ByVal idRegistroEntrada As Integer) As Task(Of Byte()) Implements IWCFCACOAInterno.GeneraAcuseReciboAsync
        Return Task.Run(Function() GeneraAcuseRecibo(a, idRegistroEntrada))
    End Function
End Class

Public Module Servidor
    ''' <summary>Opens the service at the configured address; the caller closes it.</summary>
    Public Function Abre() As ServiceHost
        Dim host As New ServiceHost(GetType(ServicioInterno))
        host.AddServiceEndpoint(GetType(IWCFCACOAInterno), New BasicHttpBinding(), ConfigurationManager.AppSettings("Direccion"))
        host.Open()
        Return host
    End Function

    Sub Main()
        Dim host = Abre()
        Console.WriteLine("Servicio interno en " & ConfigurationManager.AppSettings("Direccion"))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
