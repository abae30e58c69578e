' Declares the WCF contract a client proxy uses to call a remote service, with operations named
' for reading the server time, writing and reading a file as bytes, getting a SHA-256 of a file,
' and getting bytes for an integer registration id. Each operation is declared twice, as a
' blocking method and as a Task-returning method. Both forms carry the same Action and
' ReplyAction, so WCF treats them as one operation on the wire, and callers may use either form.
Option Strict On
Option Explicit On


Namespace ServicioWCFCACOAInterno
    
    ''' <summary>
    ''' ConfigurationName is the contract name that the client endpoint configuration must give.
    ''' Renaming the interface leaves it unchanged, but editing this string means updating that
    ''' configuration to match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServicioWCFCACOAInterno.IWCFCACOAInterno")>  _
    Public Interface IWCFCACOAInterno
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWCFCACOAInterno/ObtieneHora", ReplyAction:="http://tempuri.org/IWCFCACOAInterno/ObtieneHoraResponse")>  _
        Function ObtieneHora() As Date
        
        ''' <summary>
        ''' This method shares ObtieneHora's Action, so it is the Task form of the same call, not a
        ''' separate operation. Changing one Action without the other would split the pair.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWCFCACOAInterno/ObtieneHora", ReplyAction:="http://tempuri.org/IWCFCACOAInterno/ObtieneHoraResponse")>  _
        Function ObtieneHoraAsync() As System.Threading.Tasks.Task(Of Date)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWCFCACOAInterno/ArrayBytesAFich", ReplyAction:="http://tempuri.org/IWCFCACOAInterno/ArrayBytesAFichResponse")>  _
        Sub ArrayBytesAFich(ByVal a() As Byte, ByVal Fichero As String, ByVal Contenido() As Byte, ByVal Sobreescribir As Boolean)
        
        ''' <summary>
        ''' The Task completes without a value because the blocking form is a Sub.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWCFCACOAInterno/ArrayBytesAFich", ReplyAction:="http://tempuri.org/IWCFCACOAInterno/ArrayBytesAFichResponse")>  _
        Function ArrayBytesAFichAsync(ByVal a() As Byte, ByVal Fichero As String, ByVal Contenido() As Byte, ByVal Sobreescribir As Boolean) As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' The file content comes back as the reply's Byte array.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWCFCACOAInterno/FichAArrayBytes", ReplyAction:="http://tempuri.org/IWCFCACOAInterno/FichAArrayBytesResponse")>  _
        Function FichAArrayBytes(ByVal a() As Byte, ByVal Fichero As String) As Byte()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWCFCACOAInterno/FichAArrayBytes", ReplyAction:="http://tempuri.org/IWCFCACOAInterno/FichAArrayBytesResponse")>  _
        Function FichAArrayBytesAsync(ByVal a() As Byte, ByVal Fichero As String) As System.Threading.Tasks.Task(Of Byte())
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWCFCACOAInterno/SHA256Fichero", ReplyAction:="http://tempuri.org/IWCFCACOAInterno/SHA256FicheroResponse")>  _
        Function SHA256Fichero(ByVal a() As Byte, ByVal Fichero As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWCFCACOAInterno/SHA256Fichero", ReplyAction:="http://tempuri.org/IWCFCACOAInterno/SHA256FicheroResponse")>  _
        Function SHA256FicheroAsync(ByVal a() As Byte, ByVal Fichero As String) As System.Threading.Tasks.Task(Of String)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWCFCACOAInterno/GeneraAcuseRecibo", ReplyAction:="http://tempuri.org/IWCFCACOAInterno/GeneraAcuseReciboResponse")>  _
        Function GeneraAcuseRecibo(ByVal a() As Byte, ByVal idRegistroEntrada As Integer) As Byte()
        
        ''' <summary>
        ''' This has the same parameters and Action as GeneraAcuseRecibo, with the Byte array
        ''' delivered through the Task.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWCFCACOAInterno/GeneraAcuseRecibo", ReplyAction:="http://tempuri.org/IWCFCACOAInterno/GeneraAcuseReciboResponse")>  _
        Function GeneraAcuseReciboAsync(ByVal a() As Byte, ByVal idRegistroEntrada As Integer) As System.Threading.Tasks.Task(Of Byte())
    End Interface
    
End Namespace
