Imports Xunit

Public Class ModeloTests
    <Fact>
    Public Sub TodosLosConjuntosSeConsultan()
        Using bd = Utilidades.NuevaConexion()
            Assert.Equal(0, bd.registroentrada.Count())
            Dim ahora = Utilidades.AhoraMysql(bd)
            Assert.Equal("127.0.0.1", bd.ip)
        End Using
    End Sub
End Class
