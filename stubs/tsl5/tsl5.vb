' Stand-in for tsl5, the maker's utility library, which is not available here. It holds only
' the members this project calls, each doing the work its name and callers describe.
Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions

Namespace Extensiones
    Public Module StringExtensions
        ''' <summary>Nothing gives "", any other string is returned as it is.</summary>
        <Extension()>
        Public Function NothingAVacio(ByVal texto As String) As String
            Return If(texto, "")
        End Function

        ''' <summary>
        ''' Nine digits starting with 6, 7, 8 or 9, optionally after +34 or 0034; spaces are ignored.
        ''' </summary>
        <Extension()>
        Public Function EsNumeroTelefonoEspañolValido(ByVal texto As String) As Boolean
            Return Regex.IsMatch(NothingAVacio(texto).Replace(" ", ""), "^(\+34|0034)?[6789]\d{8}$")
        End Function

        <Extension()>
        Public Function EsEmailValido(ByVal texto As String) As Boolean
            Return Regex.IsMatch(NothingAVacio(texto), "^[^@\s]+@[^@\s]+\.[^@\s]+$")
        End Function
    End Module
End Namespace

Public Class crypt
    ''' <summary>SHA-256 of the bytes as lower-case hexadecimal.</summary>
    Public Shared Function SHA256(ByVal datos As Byte()) As String
        Using sha As System.Security.Cryptography.SHA256 = System.Security.Cryptography.SHA256.Create()
            Return BitConverter.ToString(sha.ComputeHash(datos)).Replace("-", "").ToLowerInvariant()
        End Using
    End Function
End Class

Public Enum FormatoFechasEnum
    FechasLargas
End Enum

Public Class Utilidades
    ''' <summary>FechasLargas gives the long Spanish date, e.g. "15 de diciembre de 2026".</summary>
    Public Shared Function FechaEnCastellano(ByVal fecha As Date, ByVal formato As FormatoFechasEnum) As String
        Return fecha.ToString("d 'de' MMMM 'de' yyyy", New System.Globalization.CultureInfo("es-ES"))
    End Function

    ''' <summary>
    ''' Reads an object of the given type from its XML form. The third argument is taken as the
    ''' callers pass it; this stand-in does not use it.
    ''' </summary>
    Public Shared Function Deserializa(ByVal datos As Byte(), ByVal tipo As Type, ByVal opcion As Boolean) As Object
        Using flujo As New System.IO.MemoryStream(datos)
            Return New System.Xml.Serialization.XmlSerializer(tipo).Deserialize(flujo)
        End Using
    End Function
End Class

Public Class bbdd
    ''' <summary>The database server's clock: now() run on the context's store connection.</summary>
    Public Shared Function AhoraMysql(ByVal contexto As System.Data.Entity.Core.Objects.ObjectContext) As Date
        Return contexto.ExecuteStoreQuery(Of Date)("select now()").First()
    End Function
End Class
