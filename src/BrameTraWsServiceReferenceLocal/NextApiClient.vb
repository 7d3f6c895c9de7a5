' Holds the wrapped request and reply messages for adding a line to a document, and the client
' through which the program calls the remote service behind INextApi. Each NextApiClient method
' hands its arguments to the channel held by the ClientBase base class and returns the reply
' unchanged. For DocumentoIns, DocumentoInsEx, DocumentoUpd and DocumentoAdicionarLinha, the
' interface takes a request object and returns a response object. A second public overload builds
' that request, calls through the interface, copies the returned document into the caller's ByRef
' Doc and returns only the status. The Async variants of those four return the response object
' instead.
Namespace BrameTraWsServiceReferenceLocal
    
    ''' <summary>
    ''' IsWrapped puts Doc and ln inside one DocumentoAdicionarLinha element in the tempuri
    ''' namespace. The wrapper name and namespace must match the service's operation for the message
    ''' to be understood.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="DocumentoAdicionarLinha", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class DocumentoAdicionarLinhaRequest
        
        ''' <summary>
        ''' Order places Doc before ln in the body. Changing either Order value changes the element
        ''' sequence the service reads.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Doc As BRAMETRADocumentoComercial
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=1)>  _
        Public ln As BRAMETRADocumentoComercialLin
        
        ''' <summary>
        ''' The parameterless constructor lets the fields be filled one at a time, as the
        ''' DocumentoAdicionarLinha overload in NextApiClient does.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Doc As BRAMETRADocumentoComercial, ByVal ln As BRAMETRADocumentoComercialLin)
            MyBase.New
            Me.Doc = Doc
            Me.ln = ln
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="DocumentoAdicionarLinhaResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class DocumentoAdicionarLinhaResponse
        
        ''' <summary>
        ''' The member is declared as the base type. The subtype actually received is resolved
        ''' through the KnownType list on BRAMETRAResult, so callers can test it with TypeOf before
        ''' casting.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public DocumentoAdicionarLinhaResult As BRAMETRAResult
        
        ''' <summary>
        ''' Carries the document returned alongside the status. The ByRef overload in NextApiClient
        ''' copies it into the caller's variable.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=1)>  _
        Public Doc As BRAMETRADocumentoComercial
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal DocumentoAdicionarLinhaResult As BRAMETRAResult, ByVal Doc As BRAMETRADocumentoComercial)
            MyBase.New
            Me.DocumentoAdicionarLinhaResult = DocumentoAdicionarLinhaResult
            Me.Doc = Doc
        End Sub
    End Class
    
    ''' <summary>
    ''' ClientBase creates its channel on first use. Once the client is closed or its channel has
    ''' faulted, further calls fail, and a new NextApiClient is needed.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class NextApiClient
        Inherits System.ServiceModel.ClientBase(Of MeldeTix.BrameTraWsServiceReferenceLocal.INextApi)
        Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi
        
        ''' <summary>
        ''' Reads the endpoint configured for INextApi from the application configuration.
        ''' ClientBase throws InvalidOperationException when no such endpoint, or more than one, is
        ''' found.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' remoteAddress replaces the address of the named endpoint while keeping that endpoint's
        ''' binding and behaviors.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration entry, because both the binding and the address are supplied in
        ''' code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The returned BRAMETRAFamilias carries the overall status in resType and resMessage and
        ''' the families in Familias.
        ''' </summary>
        Public Function FamiliasGet(ByVal Empresa As String) As BRAMETRAFamilias Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.FamiliasGet
            Return MyBase.Channel.FamiliasGet(Empresa)
        End Function
        
        Public Function FamiliasGetAsync(ByVal Empresa As String) As System.Threading.Tasks.Task(Of BRAMETRAFamilias) Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.FamiliasGetAsync
            Return MyBase.Channel.FamiliasGetAsync(Empresa)
        End Function
        
        ''' <summary>
        ''' Numero is Long here but Integer in BRAMETRADocumentoComercialCab. Serie and Ano are
        ''' Short in both.
        ''' </summary>
        Public Function DocumentoGet(ByVal Empresa As String, ByVal Tipo As String, ByVal Numero As Long, ByVal Serie As Short, ByVal Ano As Short) As BRAMETRADocumentoComercial Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.DocumentoGet
            Return MyBase.Channel.DocumentoGet(Empresa, Tipo, Numero, Serie, Ano)
        End Function
        
        ''' <summary>
        ''' A failure of the remote call is reported through the returned task.
        ''' </summary>
        Public Function DocumentoGetAsync(ByVal Empresa As String, ByVal Tipo As String, ByVal Numero As Long, ByVal Serie As Short, ByVal Ano As Short) As System.Threading.Tasks.Task(Of BRAMETRADocumentoComercial) Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.DocumentoGetAsync
            Return MyBase.Channel.DocumentoGetAsync(Empresa, Tipo, Numero, Serie, Ano)
        End Function
        
        ''' <summary>
        ''' EditorBrowsable Advanced hides this message-level overload from default IntelliSense
        ''' lists. That leaves the overload taking Empresa and Doc as the visible one.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DocumentoIns(ByVal request As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoInsRequest) As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoInsResponse Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.DocumentoIns
            Return MyBase.Channel.DocumentoIns(request)
        End Function
        
        ''' <summary>
        ''' Doc is replaced by the document in the response. That may be a different object from the
        ''' one passed in, and it is Nothing if the response carries none. If the call throws, Doc
        ''' keeps its old value because the assignment comes after the call. The returned
        ''' BRAMETRAResult holds the status, and an error status is not raised as an exception.
        ''' </summary>
        Public Function DocumentoIns(ByVal Empresa As String, ByRef Doc As BRAMETRADocumentoComercial) As BRAMETRAResult
            Dim inValue As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoInsRequest = New MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoInsRequest()
            inValue.Empresa = Empresa
            inValue.Doc = Doc
            ' Calling through the interface reaches the message-level overload above, which
            ' forwards to the channel. The reply's Doc and DocumentoInsResult are read only after
            ' that call returns.
            Dim retVal As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoInsResponse = CType(Me,MeldeTix.BrameTraWsServiceReferenceLocal.INextApi).DocumentoIns(inValue)
            Doc = retVal.Doc
            Return retVal.DocumentoInsResult
        End Function
        
        Public Function DocumentoInsAsync(ByVal request As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoInsRequest) As System.Threading.Tasks.Task(Of MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoInsResponse) Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.DocumentoInsAsync
            Return MyBase.Channel.DocumentoInsAsync(request)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DocumentoInsEx(ByVal request As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoInsExRequest) As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoInsExResponse Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.DocumentoInsEx
            Return MyBase.Channel.DocumentoInsEx(request)
        End Function
        
        ''' <summary>
        ''' Doc is replaced in the same way as in DocumentoIns. linhas is passed as a single string,
        ''' and its format is not checked here.
        ''' </summary>
        Public Function DocumentoInsEx(ByVal Empresa As String, ByRef Doc As BRAMETRADocumentoComercial, ByVal linhas As String) As BRAMETRAResult
            Dim inValue As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoInsExRequest = New MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoInsExRequest()
            inValue.Empresa = Empresa
            inValue.Doc = Doc
            inValue.linhas = linhas
            Dim retVal As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoInsExResponse = CType(Me,MeldeTix.BrameTraWsServiceReferenceLocal.INextApi).DocumentoInsEx(inValue)
            Doc = retVal.Doc
            Return retVal.DocumentoInsExResult
        End Function
        
        Public Function DocumentoInsExAsync(ByVal request As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoInsExRequest) As System.Threading.Tasks.Task(Of MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoInsExResponse) Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.DocumentoInsExAsync
            Return MyBase.Channel.DocumentoInsExAsync(request)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DocumentoUpd(ByVal request As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoUpdRequest) As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoUpdResponse Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.DocumentoUpd
            Return MyBase.Channel.DocumentoUpd(request)
        End Function
        
        ''' <summary>
        ''' Follows the same flow as DocumentoIns. The caller's Doc is replaced by the reply's
        ''' document, and the status comes back in the returned result.
        ''' </summary>
        Public Function DocumentoUpd(ByVal Empresa As String, ByRef Doc As BRAMETRADocumentoComercial) As BRAMETRAResult
            Dim inValue As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoUpdRequest = New MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoUpdRequest()
            inValue.Empresa = Empresa
            inValue.Doc = Doc
            Dim retVal As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoUpdResponse = CType(Me,MeldeTix.BrameTraWsServiceReferenceLocal.INextApi).DocumentoUpd(inValue)
            Doc = retVal.Doc
            Return retVal.DocumentoUpdResult
        End Function
        
        Public Function DocumentoUpdAsync(ByVal request As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoUpdRequest) As System.Threading.Tasks.Task(Of MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoUpdResponse) Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.DocumentoUpdAsync
            Return MyBase.Channel.DocumentoUpdAsync(request)
        End Function
        
        ''' <summary>
        ''' Takes no company or key and returns the document object the service sends back.
        ''' </summary>
        Public Function DocumentoAlocar() As BRAMETRADocumentoComercial Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.DocumentoAlocar
            Return MyBase.Channel.DocumentoAlocar()
        End Function
        
        Public Function DocumentoAlocarAsync() As System.Threading.Tasks.Task(Of BRAMETRADocumentoComercial) Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.DocumentoAlocarAsync
            Return MyBase.Channel.DocumentoAlocarAsync()
        End Function
        
        ''' <summary>
        ''' Returns one line object of the type that DocumentoAdicionarLinha takes as ln.
        ''' </summary>
        Public Function DocumentoAlocarLinha() As BRAMETRADocumentoComercialLin Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.DocumentoAlocarLinha
            Return MyBase.Channel.DocumentoAlocarLinha()
        End Function
        
        Public Function DocumentoAlocarLinhaAsync() As System.Threading.Tasks.Task(Of BRAMETRADocumentoComercialLin) Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.DocumentoAlocarLinhaAsync
            Return MyBase.Channel.DocumentoAlocarLinhaAsync()
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DocumentoAdicionarLinha(ByVal request As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoAdicionarLinhaRequest) As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoAdicionarLinhaResponse Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.DocumentoAdicionarLinha
            Return MyBase.Channel.DocumentoAdicionarLinha(request)
        End Function
        
        ''' <summary>
        ''' Unlike the other document operations, this one takes no Empresa. The request carries
        ''' only Doc and ln.
        ''' </summary>
        Public Function DocumentoAdicionarLinha(ByRef Doc As BRAMETRADocumentoComercial, ByVal ln As BRAMETRADocumentoComercialLin) As BRAMETRAResult
            Dim inValue As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoAdicionarLinhaRequest = New MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoAdicionarLinhaRequest()
            inValue.Doc = Doc
            inValue.ln = ln
            Dim retVal As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoAdicionarLinhaResponse = CType(Me,MeldeTix.BrameTraWsServiceReferenceLocal.INextApi).DocumentoAdicionarLinha(inValue)
            ' The returned document arrives as a newly deserialized object. Other references to
            ' the object passed in therefore keep its old state.
            Doc = retVal.Doc
            Return retVal.DocumentoAdicionarLinhaResult
        End Function
        
        ''' <summary>
        ''' Returns the response object, so the caller reads Doc and DocumentoAdicionarLinhaResult
        ''' from it. A task cannot update a ByRef argument.
        ''' </summary>
        Public Function DocumentoAdicionarLinhaAsync(ByVal request As MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoAdicionarLinhaRequest) As System.Threading.Tasks.Task(Of MeldeTix.BrameTraWsServiceReferenceLocal.DocumentoAdicionarLinhaResponse) Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.DocumentoAdicionarLinhaAsync
            Return MyBase.Channel.DocumentoAdicionarLinhaAsync(request)
        End Function
        
        ''' <summary>
        ''' Sends a company and a process code, and returns the matching keys in the Docs array of
        ''' BRAMETRADocNextKeys.
        ''' </summary>
        Public Function DocumentosDoProcessoGet(ByVal Empresa As String, ByVal Processo As String) As BRAMETRADocNextKeys Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.DocumentosDoProcessoGet
            Return MyBase.Channel.DocumentosDoProcessoGet(Empresa, Processo)
        End Function
        
        Public Function DocumentosDoProcessoGetAsync(ByVal Empresa As String, ByVal Processo As String) As System.Threading.Tasks.Task(Of BRAMETRADocNextKeys) Implements MeldeTix.BrameTraWsServiceReferenceLocal.INextApi.DocumentosDoProcessoGetAsync
            Return MyBase.Channel.DocumentosDoProcessoGetAsync(Empresa, Processo)
        End Function
    End Class
End Namespace
