''' <summary>
''' Shared helpers of the data layer: a new context, the database clock and the current user.
''' </summary>
Public Class Utilidades
    ''' <summary>
    ''' Name of the user working with the application. The calling application sets it; the audit
    ''' rows that logs.GeneraLog writes are stamped with it.
    ''' </summary>
    Public Shared Property Usuario As String

    ''' <summary>
    ''' A new context on the configured connection string. The caller owns it and disposes it.
    ''' </summary>
    Public Shared Function NuevaConexion() As gestioncacoaEntities
        Return New gestioncacoaEntities()
    End Function

    ''' <summary>
    ''' The database server's now(), read on the context's own connection.
    ''' </summary>
    Public Shared Function AhoraMysql(ByVal bd As gestioncacoaEntities) As Date
        Return tsl5.bbdd.AhoraMysql(bd)
    End Function
End Class
