' Defines the WCF client side of a SOAP service: two data-contract classes for a document line and
' a document key, the NextApiClient proxy, and the INextApi contract it implements. Each proxy
' call passes through ClientBase's Channel, which builds the request from INextApi's operation
' attributes and the data contracts, then deserializes the reply into the same types. Both data
' classes follow one pattern. Each property has a private backing field, and its setter stores the
' value and raises PropertyChanged only when the value differs. An ExtensionData slot keeps
' incoming members that have no matching property, so sending the object back returns them.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization


Namespace BrameTraWsServiceReference
    
    ''' <summary>
    ''' DataContractSerializer reads and writes this class under the contract name and XML namespace
    ''' given here, and they must match what the service uses or its members will not reach these
    ''' properties. SerializableAttribute also lets the fields go through the binary formatters,
    ''' which is where OptionalField and NonSerialized on the fields below apply.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRADocumentoComercialLin", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Class BRAMETRADocumentoComercialLin
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps the extension data out of binary-formatter streams. It only travels
        ''' in DataContractSerializer round trips, through the IExtensibleDataObject property below.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a binary-formatter stream that lacks this field still deserialize,
        ''' leaving Nothing here or zero in the numeric fields below. The data contract is separate:
        ''' no DataMember in this class sets IsRequired, so a missing XML element also just leaves
        ''' the default.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ArmazemField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ArtigoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ArtigoDescricaoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ComposicaoDescontoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LinhaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrecoUnitarioField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrecoUnitarioComDescontoField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private QuantidadeField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TaxaDescontoField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TaxaIvaField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalComDescontoField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalSemDescontoField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValorDescontoField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValorIvaField As Double
        
        ''' <summary>
        ''' Leaves every field at its default: Nothing for the four strings and 0 for each number.
        ''' DataMember keeps EmitDefaultValue at true, so an untouched instance still sends those
        ''' zeros rather than omitting them.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Browsable(False) hides this from property grids. The setter neither compares nor raises
        ''' PropertyChanged, so replacing the extension data is invisible to bindings.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' With no Name or Order on DataMember, the element name is the property name and members
        ''' are written in alphabetical order, Armazem first and ValorIva last. Renaming a property
        ''' therefore changes both its wire name and its position.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Armazem() As String
            Get
                Return Me.ArmazemField
            End Get
            Set
                ' ReferenceEquals compares instances, not text. Assigning a different String
                ' object with the same characters stores it and raises PropertyChanged, while
                ' assigning Nothing over Nothing does neither.
                If (Object.ReferenceEquals(Me.ArmazemField, value) <> true) Then
                    Me.ArmazemField = value
                    Me.RaisePropertyChanged("Armazem")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Artigo() As String
            Get
                Return Me.ArtigoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ArtigoField, value) <> true) Then
                    Me.ArtigoField = value
                    Me.RaisePropertyChanged("Artigo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ArtigoDescricao() As String
            Get
                Return Me.ArtigoDescricaoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ArtigoDescricaoField, value) <> true) Then
                    Me.ArtigoDescricaoField = value
                    Me.RaisePropertyChanged("ArtigoDescricao")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ComposicaoDesconto() As String
            Get
                Return Me.ComposicaoDescontoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ComposicaoDescontoField, value) <> true) Then
                    Me.ComposicaoDescontoField = value
                    Me.RaisePropertyChanged("ComposicaoDesconto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Linha() As Integer
            Get
                Return Me.LinhaField
            End Get
            Set
                ' Integer.Equals compares values, so assigning the current line number again
                ' changes nothing and raises no event.
                If (Me.LinhaField.Equals(value) <> true) Then
                    Me.LinhaField = value
                    Me.RaisePropertyChanged("Linha")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PrecoUnitario() As Double
            Get
                Return Me.PrecoUnitarioField
            End Get
            Set
                ' Double.Equals treats NaN as equal to NaN and 0.0 as equal to -0.0. Setting NaN
                ' over NaN, or -0.0 over 0.0, therefore neither stores nor notifies: with the
                ' field at 0.0, assigning -0.0 leaves the stored zero positive. Every Double
                ' property in this class behaves the same way.
                If (Me.PrecoUnitarioField.Equals(value) <> true) Then
                    Me.PrecoUnitarioField = value
                    Me.RaisePropertyChanged("PrecoUnitario")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PrecoUnitarioComDesconto() As Double
            Get
                Return Me.PrecoUnitarioComDescontoField
            End Get
            Set
                If (Me.PrecoUnitarioComDescontoField.Equals(value) <> true) Then
                    Me.PrecoUnitarioComDescontoField = value
                    Me.RaisePropertyChanged("PrecoUnitarioComDesconto")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' No setter here recomputes another member. Changing Quantidade, a price or a rate leaves
        ''' TotalSemDesconto, TotalComDesconto, ValorDesconto and ValorIva exactly as they were last
        ''' set.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Quantidade() As Double
            Get
                Return Me.QuantidadeField
            End Get
            Set
                If (Me.QuantidadeField.Equals(value) <> true) Then
                    Me.QuantidadeField = value
                    Me.RaisePropertyChanged("Quantidade")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TaxaDesconto() As Double
            Get
                Return Me.TaxaDescontoField
            End Get
            Set
                If (Me.TaxaDescontoField.Equals(value) <> true) Then
                    Me.TaxaDescontoField = value
                    Me.RaisePropertyChanged("TaxaDesconto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TaxaIva() As Double
            Get
                Return Me.TaxaIvaField
            End Get
            Set
                If (Me.TaxaIvaField.Equals(value) <> true) Then
                    Me.TaxaIvaField = value
                    Me.RaisePropertyChanged("TaxaIva")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This holds whatever value was received or assigned. Nothing in this class checks it
        ''' against PrecoUnitarioComDesconto times Quantidade.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TotalComDesconto() As Double
            Get
                Return Me.TotalComDescontoField
            End Get
            Set
                If (Me.TotalComDescontoField.Equals(value) <> true) Then
                    Me.TotalComDescontoField = value
                    Me.RaisePropertyChanged("TotalComDesconto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TotalSemDesconto() As Double
            Get
                Return Me.TotalSemDescontoField
            End Get
            Set
                If (Me.TotalSemDescontoField.Equals(value) <> true) Then
                    Me.TotalSemDescontoField = value
                    Me.RaisePropertyChanged("TotalSemDesconto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorDesconto() As Double
            Get
                Return Me.ValorDescontoField
            End Get
            Set
                If (Me.ValorDescontoField.Equals(value) <> true) Then
                    Me.ValorDescontoField = value
                    Me.RaisePropertyChanged("ValorDesconto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorIva() As Double
            Get
                Return Me.ValorIvaField
            End Get
            Set
                If (Me.ValorIvaField.Equals(value) <> true) Then
                    Me.ValorIvaField = value
                    Me.RaisePropertyChanged("ValorIva")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers receive the sender and the property name as a literal string taken from each
        ''' setter. Renaming a property without updating its string leaves listeners watching the
        ''' old name.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived classes can notify with the same event. In Visual Basic,
        ''' RaiseEvent with no subscribers does nothing, so no null check is needed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Uses the same serialization and notification pattern as BRAMETRADocumentoComercialLin under
    ''' its own contract name. Its members can be handed to DocumentoGet as Tipo, Numero, Serie and
    ''' Ano without any conversion.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRADocNextKey", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Class BRAMETRADocNextKey
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Short caps Ano and Serie at 32767. Under Option Strict On an Integer must be narrowed
        ''' explicitly, for example CShort(n), which throws OverflowException when n exceeds 32767.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AnoField As Short
        
        ''' <summary>
        ''' Long matches DocumentoGet's Numero parameter, so a number read here passes through
        ''' without narrowing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumeroField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SerieField As Short
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoField As String
        
        Public Sub New()
            MyBase.New
        End Sub

        <Global.System.ComponentModel.BrowsableAttribute(false)>
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Ano() As Short
            Get
                Return Me.AnoField
            End Get
            Set
                ' Short.Equals compares values, so assigning the same year again raises no event.
                If (Me.AnoField.Equals(value) <> true) Then
                    Me.AnoField = value
                    Me.RaisePropertyChanged("Ano")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Numero() As Long
            Get
                Return Me.NumeroField
            End Get
            Set
                If (Me.NumeroField.Equals(value) <> true) Then
                    Me.NumeroField = value
                    Me.RaisePropertyChanged("Numero")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Serie() As Short
            Get
                Return Me.SerieField
            End Get
            Set
                If (Me.SerieField.Equals(value) <> true) Then
                    Me.SerieField = value
                    Me.RaisePropertyChanged("Serie")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property Tipo() As String
            Get
                Return Me.TipoField
            End Get
            Set
                ' Reference comparison, as with the string members of BRAMETRADocumentoComercialLin.
                If (Object.ReferenceEquals(Me.TipoField, value) <> true) Then
                    Me.TipoField = value
                    Me.RaisePropertyChanged("Tipo")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Each operation forwards its arguments unchanged to ClientBase.Channel and returns the reply.
    ''' ClientBase opens the channel on the first call, and service faults or transport failures
    ''' reach the caller as exceptions from these methods. The client holds a channel until it is
    ''' closed or aborted.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class NextApiClient
        Inherits System.ServiceModel.ClientBase(Of MeldeTix.BrameTraWsServiceReference.INextApi)
        Implements MeldeTix.BrameTraWsServiceReference.INextApi
        
        ''' <summary>
        ''' Reads the endpoint for contract BrameTraWsServiceReference.INextApi from configuration. It
        ''' throws if there is no such endpoint or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The name selects one client endpoint in configuration. This avoids the ambiguity the
        ''' parameterless constructor hits when several endpoints exist for this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the named endpoint's binding and behaviors but replaces its address. The string is
        ''' turned into an EndpointAddress, so a malformed URI throws here rather than at the first
        ''' call.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file at all. The binding and address must agree; for example, an
        ''' https address needs a binding with transport security.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Empresa goes to the service as given. It is also the first argument of most operations
        ''' below, every one except DocumentoAlocar, DocumentoAlocarLinha and
        ''' DocumentoAdicionarLinha.
        ''' </summary>
        Public Function FamiliasGet(ByVal Empresa As String) As MeldeTix.BrameTraWsServiceReference.BRAMETRAFamilias Implements MeldeTix.BrameTraWsServiceReference.INextApi.FamiliasGet
            Return MyBase.Channel.FamiliasGet(Empresa)
        End Function
        
        ''' <summary>
        ''' Tipo, Numero, Serie and Ano identify the document within Empresa, using the same types
        ''' as BRAMETRADocNextKey.
        ''' </summary>
        Public Function DocumentoGet(ByVal Empresa As String, ByVal Tipo As String, ByVal Numero As Long, ByVal Serie As Short, ByVal Ano As Short) As MeldeTix.BrameTraWsServiceReference.BRAMETRADocumentoComercial Implements MeldeTix.BrameTraWsServiceReference.INextApi.DocumentoGet
            Return MyBase.Channel.DocumentoGet(Empresa, Tipo, Numero, Serie, Ano)
        End Function
        
        ''' <summary>
        ''' Doc is ByRef, so WCF sends it and then replaces the caller's variable with the document
        ''' carried in the reply. Other references to the original instance keep their old values.
        ''' </summary>
        Public Function DocumentoIns(ByVal Empresa As String, ByRef Doc As MeldeTix.BrameTraWsServiceReference.BRAMETRADocumentoComercial) As MeldeTix.BrameTraWsServiceReference.BRAMETRAResult Implements MeldeTix.BrameTraWsServiceReference.INextApi.DocumentoIns
            Return MyBase.Channel.DocumentoIns(Empresa, Doc)
        End Function
        
        ''' <summary>
        ''' Handles Doc in and out exactly as DocumentoIns does. linhas travels as a plain String
        ''' that this code neither builds nor checks.
        ''' </summary>
        Public Function DocumentoInsEx(ByVal Empresa As String, ByRef Doc As MeldeTix.BrameTraWsServiceReference.BRAMETRADocumentoComercial, ByVal linhas As String) As MeldeTix.BrameTraWsServiceReference.BRAMETRAResult Implements MeldeTix.BrameTraWsServiceReference.INextApi.DocumentoInsEx
            Return MyBase.Channel.DocumentoInsEx(Empresa, Doc, linhas)
        End Function
        
        ''' <summary>
        ''' Doc again comes back replaced by the reply's copy, so the caller should read results
        ''' from the variable after the call, not from a reference saved before it.
        ''' </summary>
        Public Function DocumentoUpd(ByVal Empresa As String, ByRef Doc As MeldeTix.BrameTraWsServiceReference.BRAMETRADocumentoComercial) As MeldeTix.BrameTraWsServiceReference.BRAMETRAResult Implements MeldeTix.BrameTraWsServiceReference.INextApi.DocumentoUpd
            Return MyBase.Channel.DocumentoUpd(Empresa, Doc)
        End Function
        
        ''' <summary>
        ''' Takes no arguments. The returned BRAMETRADocumentoComercial comes entirely from the
        ''' service reply, so even this call is a network round trip.
        ''' </summary>
        Public Function DocumentoAlocar() As MeldeTix.BrameTraWsServiceReference.BRAMETRADocumentoComercial Implements MeldeTix.BrameTraWsServiceReference.INextApi.DocumentoAlocar
            Return MyBase.Channel.DocumentoAlocar
        End Function
        
        ''' <summary>
        ''' Its result has the type DocumentoAdicionarLinha takes as ln.
        ''' </summary>
        Public Function DocumentoAlocarLinha() As MeldeTix.BrameTraWsServiceReference.BRAMETRADocumentoComercialLin Implements MeldeTix.BrameTraWsServiceReference.INextApi.DocumentoAlocarLinha
            Return MyBase.Channel.DocumentoAlocarLinha
        End Function
        
        ''' <summary>
        ''' Only Doc is ByRef. The caller's Doc is replaced by the reply's document, while ln is
        ''' sent one way and the caller's line object is never updated.
        ''' </summary>
        Public Function DocumentoAdicionarLinha(ByRef Doc As MeldeTix.BrameTraWsServiceReference.BRAMETRADocumentoComercial, ByVal ln As MeldeTix.BrameTraWsServiceReference.BRAMETRADocumentoComercialLin) As MeldeTix.BrameTraWsServiceReference.BRAMETRAResult Implements MeldeTix.BrameTraWsServiceReference.INextApi.DocumentoAdicionarLinha
            Return MyBase.Channel.DocumentoAdicionarLinha(Doc, ln)
        End Function
        
        ''' <summary>
        ''' Empresa and Processo are sent as given. The reply type is BRAMETRADocNextKeys, whose
        ''' contents this proxy passes on unchanged.
        ''' </summary>
        Public Function DocumentosDoProcessoGet(ByVal Empresa As String, ByVal Processo As String) As MeldeTix.BrameTraWsServiceReference.BRAMETRADocNextKeys Implements MeldeTix.BrameTraWsServiceReference.INextApi.DocumentosDoProcessoGet
            Return MyBase.Channel.DocumentosDoProcessoGet(Empresa, Processo)
        End Function
    End Class
    
    ''' <summary>
    ''' ConfigurationName must equal the contract attribute of a client endpoint in configuration.
    ''' The constructors that look up endpoints search on this string, not on the Visual Basic type
    ''' name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="BrameTraWsServiceReference.INextApi")>  _
    Public Interface INextApi
        
        ''' <summary>
        ''' Action is the SOAP action the service dispatches on, and ReplyAction is the one expected
        ''' on the response. Changing either here without the same change on the service breaks that
        ''' operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/FamiliasGet", ReplyAction:="http://tempuri.org/INextApi/FamiliasGetResponse")>  _
        Function FamiliasGet(ByVal Empresa As String) As BRAMETRAFamilias
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoGet", ReplyAction:="http://tempuri.org/INextApi/DocumentoGetResponse")>  _
        Function DocumentoGet(ByVal Empresa As String, ByVal Tipo As String, ByVal Numero As Long, ByVal Serie As Short, ByVal Ano As Short) As BRAMETRADocumentoComercial
        
        ''' <summary>
        ''' ByRef in the contract makes Doc an in/out parameter: it appears in both the request and
        ''' the response message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoIns", ReplyAction:="http://tempuri.org/INextApi/DocumentoInsResponse")>  _
        Function DocumentoIns(ByVal Empresa As String, ByRef Doc As BRAMETRADocumentoComercial) As BRAMETRAResult
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoInsEx", ReplyAction:="http://tempuri.org/INextApi/DocumentoInsExResponse")>  _
        Function DocumentoInsEx(ByVal Empresa As String, ByRef Doc As BRAMETRADocumentoComercial, ByVal linhas As String) As BRAMETRAResult
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoUpd", ReplyAction:="http://tempuri.org/INextApi/DocumentoUpdResponse")>  _
        Function DocumentoUpd(ByVal Empresa As String, ByRef Doc As BRAMETRADocumentoComercial) As BRAMETRAResult
        
        ''' <summary>
        ''' With no parameters, the request body is empty and the whole result comes from the reply
        ''' message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoAlocar", ReplyAction:="http://tempuri.org/INextApi/DocumentoAlocarResponse")>  _
        Function DocumentoAlocar() As BRAMETRADocumentoComercial
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoAlocarLinha", ReplyAction:="http://tempuri.org/INextApi/DocumentoAlocarLinhaResponse")>  _
        Function DocumentoAlocarLinha() As BRAMETRADocumentoComercialLin
        
        ''' <summary>
        ''' Doc is the only ByRef parameter here, so the response carries the document back along
        ''' with the BRAMETRAResult, and no line.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentoAdicionarLinha", ReplyAction:="http://tempuri.org/INextApi/DocumentoAdicionarLinhaResponse")>  _
        Function DocumentoAdicionarLinha(ByRef Doc As BRAMETRADocumentoComercial, ByVal ln As BRAMETRADocumentoComercialLin) As BRAMETRAResult
        
        ''' <summary>
        ''' Both arguments are strings sent as request elements named Empresa and Processo.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INextApi/DocumentosDoProcessoGet", ReplyAction:="http://tempuri.org/INextApi/DocumentosDoProcessoGetResponse")>  _
        Function DocumentosDoProcessoGet(ByVal Empresa As String, ByVal Processo As String) As BRAMETRADocNextKeys
    End Interface
End Namespace
