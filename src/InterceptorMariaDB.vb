' MySql.Data 6.9, the provider that Entity Framework 6 has for MySQL, cannot open a connection to
' MariaDB 10.10 or later: SHOW COLLATION there lists uca1400 collations with no Id and names
' utf8 utf8mb3. This command interceptor, switched on with
' "commandinterceptors=bdBELTERIA.InterceptorMariaDB, bdBELTERIA" in the provider connection
' string, answers that one query from information_schema.COLLATIONS in the form the driver reads.
Imports MySql.Data.MySqlClient

Public Class InterceptorMariaDB
    Inherits BaseCommandInterceptor

    Public Overrides Function ExecuteReader(ByVal sql As String, ByVal behavior As CommandBehavior, ByRef returnValue As MySqlDataReader) As Boolean
        If sql <> "SHOW COLLATION" Then Return False
        Dim consulta As New MySqlCommand("SELECT COLLATION_NAME AS `Collation`, IF(CHARACTER_SET_NAME = 'utf8mb3', 'utf8', CHARACTER_SET_NAME) AS `Charset`, ID AS `Id`, IS_DEFAULT AS `Default`, IS_COMPILED AS `Compiled`, SORTLEN AS `Sortlen` FROM information_schema.COLLATIONS WHERE ID IS NOT NULL", ActiveConnection)
        returnValue = consulta.ExecuteReader(behavior)
        Return True
    End Function
End Class
