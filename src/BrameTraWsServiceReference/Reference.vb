' Defines the data contracts exchanged with a remote commercial-document service. A common result
' carries a status and a message, and four result types add payloads: one family, a family list, a
' commercial document with header and lines, and a list of document keys. The document header
' stands alone. Every property setter stores a value only when it differs from the current one and
' then raises PropertyChanged, so bound views refresh only on real changes. The result types share
' the base class's field, event and RaisePropertyChanged, while the header keeps its own.
Namespace BrameTraWsServiceReference
    
    ''' <summary>
    ''' Base of every result the service returns. The KnownType list lets the serializer accept
    ''' these four subtypes wherever BRAMETRAResult is declared, such as
    ''' DocumentoAdicionarLinhaResult. A subtype missing from the list fails to deserialize when the
    ''' service sends it. Name and Namespace must match the service contract exactly, or the members
    ''' are not read.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRAResult", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(BRAMETRAFamilia)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(BRAMETRADocumentoComercial)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(BRAMETRADocNextKeys)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(BRAMETRAFamilias))>  _
    Public Class BRAMETRAResult
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps the extension data out of formatter-based serialization, which the
        ''' Serializable attribute enables. The data contract serializer fills it through
        ''' IExtensibleDataObject instead, with any incoming elements that no DataMember matches.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatter-based deserialization accept a stream that lacks this
        ''' field, leaving it Nothing. Under the data contract serializer a missing resMessage
        ''' element likewise leaves Nothing, because the DataMember is not marked required.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private resMessageField As String
        
        ''' <summary>
        ''' Deserialization leaves a missing member at its default. A reply that omits resType
        ''' therefore reads as success, so this field alone cannot tell an explicit success from an
        ''' absent status.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private resTypeField As BRAMETRAResult.EnumResultType
        
        ''' <summary>
        ''' Browsable false hides ExtensionData from property grids and designers. Unlike the data
        ''' members, its setter raises no PropertyChanged, so replacing the extension data is never
        ''' announced.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Data members without an Order are written base class first, then alphabetically. So
        ''' resMessage precedes resType, and a subtype's members, such as Codigo or Familias, follow
        ''' both.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property resMessage() As String
            Get
                Return Me.resMessageField
            End Get
            Set
                ' The test is reference identity, not text equality. Storing a separate String
                ' instance with the same text, for example one built at run time equal to a stored
                ' literal, still stores it and raises resMessage. Setting Nothing over Nothing, or
                ' the very same instance again, raises nothing.
                If (Object.ReferenceEquals(Me.resMessageField, value) <> true) Then
                    ' The field is stored before the event is raised, so handlers read the new
                    ' value through the getter. If a handler throws, the caller sees the
                    ' exception, but the value stays changed.
                    Me.resMessageField = value
                    Me.RaisePropertyChanged("resMessage")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property resType() As BRAMETRAResult.EnumResultType
            Get
                Return Me.resTypeField
            End Get
            Set
                ' Enum values compare by value. Assigning warning to a resType that already holds
                ' warning raises nothing, while moving from error to warning raises once.
                If (Me.resTypeField.Equals(value) <> true) Then
                    Me.resTypeField = value
                    Me.RaisePropertyChanged("resType")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that each result subtype raises the single PropertyChanged event declared
        ''' here, using its own member names such as Codigo or Familias. RaiseEvent with no
        ''' subscribed handler does nothing, so no Nothing check is needed before it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
        
        ''' <summary>
        ''' The contract name includes the enclosing class name. Each EnumMember without a Value
        ''' travels as its member name (success, error or warning), not as its number. Renaming a
        ''' member therefore changes what is sent and what can be read.
        ''' </summary>
        <System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRAResult.EnumResultType", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS"),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
        Public Enum EnumResultType
            
            ''' <summary>
            ''' success is 0, which is also the value of resType on a new BRAMETRAResult or subtype
            ''' before anything is set.
            ''' </summary>
            <System.Runtime.Serialization.EnumMemberAttribute()>  _
            success = 0
            
            ''' <summary>
            ''' The brackets let the keyword Error serve as a member name. The text on the wire is
            ''' still error.
            ''' </summary>
            <System.Runtime.Serialization.EnumMemberAttribute()>  _
            [error] = 1
            
            ''' <summary>
            ''' Values travel by name, so the numbers 0, 1 and 2 matter only inside this program,
            ''' for example when a resType is cast to Integer or stored.
            ''' </summary>
            <System.Runtime.Serialization.EnumMemberAttribute()>  _
            warning = 2
        End Enum
    End Class
    
    '''<summary>
    '''Resposta de tipo BRAMETRAFamilia. Função com resposta de Array utiliza esta classe
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRAFamilia", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS"),  _
     System.SerializableAttribute()>  _
    Public Class BRAMETRAFamilia
        Inherits BRAMETRAResult
        
        ''' <summary>
        ''' Each family is itself a BRAMETRAResult, so it carries its own resType and resMessage
        ''' beside those on the enclosing BRAMETRAFamilias.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodigoField As String
        
        ''' <summary>
        ''' Grupo and Nome follow the same pattern as Codigo. When the reply lacks the element, the
        ''' property is Nothing, not an empty string.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GrupoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NomeField As String
        
        ''' <summary>
        ''' A DataMember without a Name uses the property name on the wire. Renaming Codigo would
        ''' change the element name expected from the service.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Codigo() As String
            Get
                Return Me.CodigoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CodigoField, value) <> true) Then
                    Me.CodigoField = value
                    Me.RaisePropertyChanged("Codigo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Grupo() As String
            Get
                Return Me.GrupoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.GrupoField, value) <> true) Then
                    Me.GrupoField = value
                    Me.RaisePropertyChanged("Grupo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Nome() As String
            Get
                Return Me.NomeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NomeField, value) <> true) Then
                    Me.NomeField = value
                    Me.RaisePropertyChanged("Nome")
                End If
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Resposta de tipo BRAMETRADocumentoComercial
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRADocumentoComercial", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS"),  _
     System.SerializableAttribute()>  _
    Public Class BRAMETRADocumentoComercial
        Inherits BRAMETRAResult
        
        ''' <summary>
        ''' Cab is Nothing when the reply carries no header. Code that reads values such as
        ''' Cab.Numero must check for that first.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CabField As BRAMETRADocumentoComercialCab
        
        ''' <summary>
        ''' Lns stays Nothing when the reply has no lines element, which is not the same as an empty
        ''' array of length zero. Code that loops over the lines must handle both.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LnsField() As BRAMETRADocumentoComercialLin
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Cab() As BRAMETRADocumentoComercialCab
            Get
                Return Me.CabField
            End Get
            Set
                ' Comparison is by object reference. Assigning a new header object with identical
                ' field values still raises Cab, while assigning the header already held raises
                ' nothing.
                If (Object.ReferenceEquals(Me.CabField, value) <> true) Then
                    Me.CabField = value
                    Me.RaisePropertyChanged("Cab")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Lns() As BRAMETRADocumentoComercialLin()
            Get
                Return Me.LnsField
            End Get
            Set
                ' Only replacing the whole array raises Lns. Storing a line into an element, as in
                ' Lns(0) = ln, keeps the same array reference and so raises nothing.
                If (Object.ReferenceEquals(Me.LnsField, value) <> true) Then
                    Me.LnsField = value
                    Me.RaisePropertyChanged("Lns")
                End If
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Resposta de tipo BRAMETRADocNextKeys
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRADocNextKeys", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS"),  _
     System.SerializableAttribute()>  _
    Public Class BRAMETRADocNextKeys
        Inherits BRAMETRAResult
        
        ''' <summary>
        ''' Holds the keys that DocumentosDoProcessoGet returns. As with Lns, the array is Nothing
        ''' when absent, and edits to its elements go unannounced.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocsField() As BRAMETRADocNextKey
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Docs() As BRAMETRADocNextKey()
            Get
                Return Me.DocsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DocsField, value) <> true) Then
                    Me.DocsField = value
                    Me.RaisePropertyChanged("Docs")
                End If
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Resposta de tipo BRAMETRAFamilias
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRAFamilias", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS"),  _
     System.SerializableAttribute()>  _
    Public Class BRAMETRAFamilias
        Inherits BRAMETRAResult
        
        ''' <summary>
        ''' The array is Nothing when the reply has no Familias element. Element edits raise no
        ''' event here; only assigning a different array does.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FamiliasField() As BRAMETRAFamilia
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Familias() As BRAMETRAFamilia()
            Get
                Return Me.FamiliasField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FamiliasField, value) <> true) Then
                    Me.FamiliasField = value
                    Me.RaisePropertyChanged("Familias")
                End If
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Estrutura de BRAMETRADocumentoComercialCab
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRADocumentoComercialCab", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS"),  _
     System.SerializableAttribute()>  _
    Public Class BRAMETRADocumentoComercialCab
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' BRAMETRADocumentoComercialCab does not derive from BRAMETRAResult, so a header has no
        ''' resType or resMessage of its own. Its extension data keeps unknown header elements when
        ''' a header read from the service is sent back, for example through DocumentoUpd.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Ano and Serie are Short, so they hold values from -32768 to 32767. A four-digit year
        ''' fits, but no wider number can be set or sent through these members.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AnoField As Short
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AnuladoField As Boolean
        
        ''' <summary>
        ''' The date travels as plain text in the form shown in the Data summary. Nothing here
        ''' parses or checks it, so a malformed value reaches the service unchanged. The same holds
        ''' for DescargaData.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DataField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescargaCodPostalField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescargaDataField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescargaLocalidadeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescargaMoradaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescargaPaisField As String
        
        ''' <summary>
        ''' DescontoCab is documented as a percentage, while DescontosLinha is documented as a
        ''' total. The two are therefore in different units, and nothing in this class combines
        ''' them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescontoCabField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescontosLinhaField As Double
        
        ''' <summary>
        ''' Booleans default to False when the reply omits them. An absent Anulado, IvaIncluido or
        ''' Liquidado therefore reads as False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IvaIncluidoField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LiquidadoField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MatriculaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumeroField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ObservacoesField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ProcessoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RegimeIvaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SectorField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SerieField As Short
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TerceiroField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoField As String
        
        ''' <summary>
        ''' TotalDocumento, TotalIVA, TotalMercadoria and TotalOutros are independent fields.
        ''' Nothing here computes one from the others or checks that they agree, so whatever values
        ''' are set are sent as they are.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalDocumentoField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalIVAField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalMercadoriaField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalOutrosField As Double
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        '''<summary>
        '''Ano do documento (aaaa)
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Ano() As Short
            Get
                Return Me.AnoField
            End Get
            Set
                ' Short.Equals compares values, so setting Ano to the number it already holds
                ' raises nothing.
                If (Me.AnoField.Equals(value) <> true) Then
                    Me.AnoField = value
                    Me.RaisePropertyChanged("Ano")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Se o documento se encontra anulado
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Anulado() As Boolean
            Get
                Return Me.AnuladoField
            End Get
            Set
                If (Me.AnuladoField.Equals(value) <> true) Then
                    Me.AnuladoField = value
                    Me.RaisePropertyChanged("Anulado")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Data do documento (aaaa/mm/dd)
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Data() As String
            Get
                Return Me.DataField
            End Get
            Set
                ' Data, like every text member of the header, compares by reference. An equal
                ' string held in a separate instance still counts as a change.
                If (Object.ReferenceEquals(Me.DataField, value) <> true) Then
                    Me.DataField = value
                    Me.RaisePropertyChanged("Data")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Código Postal de descarga da merdadoria
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DescargaCodPostal() As String
            Get
                Return Me.DescargaCodPostalField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescargaCodPostalField, value) <> true) Then
                    Me.DescargaCodPostalField = value
                    Me.RaisePropertyChanged("DescargaCodPostal")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Data de descarga da merdadoria
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DescargaData() As String
            Get
                Return Me.DescargaDataField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescargaDataField, value) <> true) Then
                    Me.DescargaDataField = value
                    Me.RaisePropertyChanged("DescargaData")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Localidade de descarga da merdadoria
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DescargaLocalidade() As String
            Get
                Return Me.DescargaLocalidadeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescargaLocalidadeField, value) <> true) Then
                    Me.DescargaLocalidadeField = value
                    Me.RaisePropertyChanged("DescargaLocalidade")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Morada de descarga da merdadoria
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DescargaMorada() As String
            Get
                Return Me.DescargaMoradaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescargaMoradaField, value) <> true) Then
                    Me.DescargaMoradaField = value
                    Me.RaisePropertyChanged("DescargaMorada")
                End If
            End Set
        End Property
        
        '''<summary>
        '''País de descarga da merdadoria
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DescargaPais() As String
            Get
                Return Me.DescargaPaisField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescargaPaisField, value) <> true) Then
                    Me.DescargaPaisField = value
                    Me.RaisePropertyChanged("DescargaPais")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Desconto percentual no Cabeçalho
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DescontoCab() As Double
            Get
                Return Me.DescontoCabField
            End Get
            Set
                ' Double.Equals is exact, so a discount computed as 0.1 + 0.2 differs from 0.3 and
                ' raises a change. NaN equals NaN under Equals, so setting NaN twice raises only
                ' once.
                If (Me.DescontoCabField.Equals(value) <> true) Then
                    Me.DescontoCabField = value
                    Me.RaisePropertyChanged("DescontoCab")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Total de desconto nas linhas
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DescontosLinha() As Double
            Get
                Return Me.DescontosLinhaField
            End Get
            Set
                If (Me.DescontosLinhaField.Equals(value) <> true) Then
                    Me.DescontosLinhaField = value
                    Me.RaisePropertyChanged("DescontosLinha")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Se o total de mercadoria já inclui IVA nos preços
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IvaIncluido() As Boolean
            Get
                Return Me.IvaIncluidoField
            End Get
            Set
                If (Me.IvaIncluidoField.Equals(value) <> true) Then
                    Me.IvaIncluidoField = value
                    Me.RaisePropertyChanged("IvaIncluido")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Liquidado() As Boolean
            Get
                Return Me.LiquidadoField
            End Get
            Set
                If (Me.LiquidadoField.Equals(value) <> true) Then
                    Me.LiquidadoField = value
                    Me.RaisePropertyChanged("Liquidado")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Matrícula associada nos documenos
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Matricula() As String
            Get
                Return Me.MatriculaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MatriculaField, value) <> true) Then
                    Me.MatriculaField = value
                    Me.RaisePropertyChanged("Matricula")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Número do documento
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Numero() As Integer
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
        
        '''<summary>
        '''Observação livre presente no documento
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Observacoes() As String
            Get
                Return Me.ObservacoesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ObservacoesField, value) <> true) Then
                    Me.ObservacoesField = value
                    Me.RaisePropertyChanged("Observacoes")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Número de processo associado aos documentos
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Processo() As String
            Get
                Return Me.ProcessoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ProcessoField, value) <> true) Then
                    Me.ProcessoField = value
                    Me.RaisePropertyChanged("Processo")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Regime de iva (I-Isenção | C-Custo |?)
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RegimeIva() As String
            Get
                ' Any string is accepted. The letters listed in the summary are not enforced here.
                Return Me.RegimeIvaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RegimeIvaField, value) <> true) Then
                    Me.RegimeIvaField = value
                    Me.RaisePropertyChanged("RegimeIva")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Sector associado aos documentos
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Sector() As String
            Get
                Return Me.SectorField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SectorField, value) <> true) Then
                    Me.SectorField = value
                    Me.RaisePropertyChanged("Sector")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Número de série associado ao documento
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        '''<summary>
        '''Código de terceiro associado ao documento
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Terceiro() As String
            Get
                Return Me.TerceiroField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TerceiroField, value) <> true) Then
                    Me.TerceiroField = value
                    Me.RaisePropertyChanged("Terceiro")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Tipo de documento
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Tipo() As String
            Get
                Return Me.TipoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TipoField, value) <> true) Then
                    Me.TipoField = value
                    Me.RaisePropertyChanged("Tipo")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Total de valor do Documento
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TotalDocumento() As Double
            Get
                Return Me.TotalDocumentoField
            End Get
            Set
                If (Me.TotalDocumentoField.Equals(value) <> true) Then
                    Me.TotalDocumentoField = value
                    Me.RaisePropertyChanged("TotalDocumento")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Total de IVA no Documento
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TotalIVA() As Double
            Get
                Return Me.TotalIVAField
            End Get
            Set
                If (Me.TotalIVAField.Equals(value) <> true) Then
                    Me.TotalIVAField = value
                    Me.RaisePropertyChanged("TotalIVA")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Total de mercadoria no Documento
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TotalMercadoria() As Double
            Get
                Return Me.TotalMercadoriaField
            End Get
            Set
                If (Me.TotalMercadoriaField.Equals(value) <> true) Then
                    Me.TotalMercadoriaField = value
                    Me.RaisePropertyChanged("TotalMercadoria")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Total de outros valores presentes no documento
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TotalOutros() As Double
            Get
                Return Me.TotalOutrosField
            End Get
            Set
                If (Me.TotalOutrosField.Equals(value) <> true) Then
                    Me.TotalOutrosField = value
                    Me.RaisePropertyChanged("TotalOutros")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This event is separate from the one on BRAMETRAResult. Handlers on a
        ''' BRAMETRADocumentoComercial are not told about changes made inside its Cab.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This class does not inherit BRAMETRAResult, so it needs its own RaisePropertyChanged
        ''' beside its own event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
