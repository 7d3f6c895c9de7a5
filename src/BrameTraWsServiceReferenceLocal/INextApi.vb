Option Strict On
Option Explicit On

Namespace BrameTraWsServiceReferenceLocal
    
    ''' <summary>
    ''' Second view of the same service. Its Action URIs equal those of
    ''' BrameTraWsServiceReference.INextApi, but configuration must name this ConfigurationName.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="BrameTraWsServiceReferenceLocal.INextApi")>  _
    Public Interface INextApi
        
        ''' <summary>
        ''' Empresa is sent as a parameter named after the argument, so renaming it here changes the
        ''' request element the service reads. The client passes it through unchanged and returns
        ''' the BRAMETRAFamilias as the service sends it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/FamiliasGet", ReplyAction:="http://tempuri.org/INextApi/FamiliasGetResponse")>  _
        Function FamiliasGet(ByVal Empresa As String) As BRAMETRAFamilias
        
        ''' <summary>
        ''' Shares its Action with FamiliasGet, so both methods map to one service operation. Their
        ''' Action and ReplyAction values must stay identical, and the same holds for every Async
        ''' pair below.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/FamiliasGet", ReplyAction:="http://tempuri.org/INextApi/FamiliasGetResponse")>  _
        Function FamiliasGetAsync(ByVal Empresa As String) As System.Threading.Tasks.Task(Of BRAMETRAFamilias)
        
        ''' <summary>
        ''' The five key parts are sent in declaration order. Serie and Ano are both Short, so
        ''' swapping them at a call still compiles but asks for a different document. Tipo, Numero,
        ''' Serie and Ano have the same types as the fields of DocNextKey.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoGet", ReplyAction:="http://tempuri.org/INextApi/DocumentoGetResponse")>  _
        Function DocumentoGet(ByVal Empresa As String, ByVal Tipo As String, ByVal Numero As Long, ByVal Serie As Short, ByVal Ano As Short) As BRAMETRADocumentoComercial
        
        ''' <summary>
        ''' Takes the same five arguments in the same order as DocumentoGet, and the document is the
        ''' Task's result once it completes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoGet", ReplyAction:="http://tempuri.org/INextApi/DocumentoGetResponse")>  _
        Function DocumentoGetAsync(ByVal Empresa As String, ByVal Tipo As String, ByVal Numero As Long, ByVal Serie As Short, ByVal Ano As Short) As System.Threading.Tasks.Task(Of BRAMETRADocumentoComercial)
        
        ''' <summary>
        ''' There is no ByRef parameter here. The request wraps the arguments and the response wraps
        ''' the results, so a document returned by the service is read from the response object and
        ''' never written into a caller variable. A Task-returning call completes after the method
        ''' returns, so a ByRef argument could not carry a value back.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoIns", ReplyAction:="http://tempuri.org/INextApi/DocumentoInsResponse")>  _
        Function DocumentoIns(ByVal request As DocumentoInsRequest) As DocumentoInsResponse
        
        ''' <summary>
        ''' The client has no unpacking overload for this form. Callers fill Empresa and Doc on a
        ''' DocumentoInsRequest, then read the status from DocumentoInsResult and the returned
        ''' document from Doc once the Task completes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoIns", ReplyAction:="http://tempuri.org/INextApi/DocumentoInsResponse")>  _
        Function DocumentoInsAsync(ByVal request As DocumentoInsRequest) As System.Threading.Tasks.Task(Of DocumentoInsResponse)
        
        ''' <summary>
        ''' Request and response follow DocumentoIns, with one more request part: linhas, a single
        ''' String next to Empresa and Doc. The response holds DocumentoInsExResult and Doc.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoInsEx", ReplyAction:="http://tempuri.org/INextApi/DocumentoInsExResponse")>  _
        Function DocumentoInsEx(ByVal request As DocumentoInsExRequest) As DocumentoInsExResponse
        
        ''' <summary>
        ''' As with DocumentoInsAsync, the updated document is read from the Doc field of the
        ''' completed response.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoInsEx", ReplyAction:="http://tempuri.org/INextApi/DocumentoInsExResponse")>  _
        Function DocumentoInsExAsync(ByVal request As DocumentoInsExRequest) As System.Threading.Tasks.Task(Of DocumentoInsExResponse)
        
        ''' <summary>
        ''' The request carries Empresa and the whole document. The response returns
        ''' DocumentoUpdResult and Doc, which the client's unpacking overload writes back over the
        ''' caller's variable.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoUpd", ReplyAction:="http://tempuri.org/INextApi/DocumentoUpdResponse")>  _
        Function DocumentoUpd(ByVal request As DocumentoUpdRequest) As DocumentoUpdResponse
        
        ''' <summary>
        ''' Only the request-object form exists, so read DocumentoUpdResult and Doc from the
        ''' response after the Task completes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoUpd", ReplyAction:="http://tempuri.org/INextApi/DocumentoUpdResponse")>  _
        Function DocumentoUpdAsync(ByVal request As DocumentoUpdRequest) As System.Threading.Tasks.Task(Of DocumentoUpdResponse)
        
        ''' <summary>
        ''' Takes no arguments, so nothing from the caller goes into the request. The reply is the
        ''' document itself rather than a response wrapper, so there is no separate result object as
        ''' with DocumentoIns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoAlocar", ReplyAction:="http://tempuri.org/INextApi/DocumentoAlocarResponse")>  _
        Function DocumentoAlocar() As BRAMETRADocumentoComercial
        
        ''' <summary>
        ''' Nothing is passed in, and the document is the Task's result.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoAlocar", ReplyAction:="http://tempuri.org/INextApi/DocumentoAlocarResponse")>  _
        Function DocumentoAlocarAsync() As System.Threading.Tasks.Task(Of BRAMETRADocumentoComercial)
        
        ''' <summary>
        ''' Returns a BRAMETRADocumentoComercialLin, the same type as the ln part of
        ''' DocumentoAdicionarLinhaRequest, so a line obtained here can be passed as the line
        ''' argument of DocumentoAdicionarLinha.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoAlocarLinha", ReplyAction:="http://tempuri.org/INextApi/DocumentoAlocarLinhaResponse")>  _
        Function DocumentoAlocarLinha() As BRAMETRADocumentoComercialLin
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoAlocarLinha", ReplyAction:="http://tempuri.org/INextApi/DocumentoAlocarLinhaResponse")>  _
        Function DocumentoAlocarLinhaAsync() As System.Threading.Tasks.Task(Of BRAMETRADocumentoComercialLin)
        
        ''' <summary>
        ''' Like DocumentoIns, the document comes back inside the response object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoAdicionarLinha", ReplyAction:="http://tempuri.org/INextApi/DocumentoAdicionarLinhaResponse")>  _
        Function DocumentoAdicionarLinha(ByVal request As DocumentoAdicionarLinhaRequest) As DocumentoAdicionarLinhaResponse
        
        ''' <summary>
        ''' The request holds Doc and ln. After the Task completes, DocumentoAdicionarLinhaResult
        ''' gives the status and Doc gives the returned document.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoAdicionarLinha", ReplyAction:="http://tempuri.org/INextApi/DocumentoAdicionarLinhaResponse")>  _
        Function DocumentoAdicionarLinhaAsync(ByVal request As DocumentoAdicionarLinhaRequest) As System.Threading.Tasks.Task(Of DocumentoAdicionarLinhaResponse)
        
        ''' <summary>
        ''' Empresa and Processo are both String and are sent in this order, so passing them the
        ''' wrong way round still compiles.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentosDoProcessoGet", ReplyAction:="http://tempuri.org/INextApi/DocumentosDoProcessoGetResponse")>  _
        Function DocumentosDoProcessoGet(ByVal Empresa As String, ByVal Processo As String) As BRAMETRADocNextKeys
        
        ''' <summary>
        ''' Takes the same two arguments in the same order, and the BRAMETRADocNextKeys is the
        ''' Task's result.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentosDoProcessoGet", ReplyAction:="http://tempuri.org/INextApi/DocumentosDoProcessoGetResponse")>  _
        Function DocumentosDoProcessoGetAsync(ByVal Empresa As String, ByVal Processo As String) As System.Threading.Tasks.Task(Of BRAMETRADocNextKeys)
    End Interface
End Namespace
