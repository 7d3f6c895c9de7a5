' Defines the data and message shapes that a System.ServiceModel client exchanges with a service
' for commercial documents. There is a header type, an item-line type and a key type holding Ano,
' Serie, Tipo and Numero, plus request and response wrappers for the DocumentoIns, DocumentoInsEx
' and DocumentoUpd operations. DataContractSerializer writes and reads the three data types under
' fixed contract names and namespaces. Each keeps its values in private fields, and each setter
' stores a value and raises PropertyChanged only when it differs from the stored one. Every
' request carries an Empresa string and a BRAMETRADocumentoComercial (DocumentoInsEx adds a linhas
' string), and every response returns a BRAMETRAResult together with the document as the reply
' holds it.
Option Strict On
Option Explicit On


Namespace BrameTraWsServiceReferenceLocal
    
    ''' <summary>
    ''' Header of a commercial document in the shape of the service's data contract. The serializer
    ''' matches on the Name and Namespace given to DataContractAttribute. Changing either, or
    ''' renaming a data member, means values no longer line up with what the service sends and
    ''' reads. SerializableAttribute together with OptionalFieldAttribute on the backing fields also
    ''' lets a binary formatter read a stream that lacks some field, leaving that field at its
    ''' default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRADocumentoComercialCab", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS"),  _
     System.SerializableAttribute()>  _
    Public Class BRAMETRADocumentoComercialCab
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' DataContractSerializer fills this through IExtensibleDataObject with any incoming
        ''' elements that match no member here, and writes them out again when the same object is
        ''' serialized. Unknown elements therefore survive a read, change and send cycle.
        ''' NonSerializedAttribute keeps it out of binary serialization, so only the data contract
        ''' path carries it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalFieldAttribute matters only to binary serialization: a stream without this field
        ''' still loads, and the field keeps its default (0 for numbers, False for Boolean, Nothing
        ''' for String). Short holds -32,768 to 32,767. Under Option Strict a wider value needs
        ''' CShort, which throws OverflowException outside that range.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AnoField As Short
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AnuladoField As Boolean
        
        ''' <summary>
        ''' Kept as text that the class neither parses nor checks, so any format rules for this
        ''' value live outside this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DataField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescargaCodPostalField As String
        
        ''' <summary>
        ''' Also plain unparsed text, like Data, so comparing two values compares characters, not
        ''' any meaning they carry.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescargaDataField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescargaLocalidadeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescargaMoradaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescargaPaisField As String
        
        ''' <summary>
        ''' Amounts here are binary Double, not Decimal, so many decimal fractions have no exact
        ''' form. For example, 0.1 + 0.2 gives 0.30000000000000004, and sums built on the client can
        ''' differ in the last digits from the decimal result a reader expects.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescontoCabField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescontosLinhaField As Double
        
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
        
        ''' <summary>
        ''' Short, the same type as Serie in BRAMETRADocNextKey, so the value copies between the two
        ''' without conversion.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SerieField As Short
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TerceiroField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoField As String
        
        ''' <summary>
        ''' Stored independently of TotalMercadoria, TotalIVA, TotalOutros and the discount fields.
        ''' Nothing here recomputes or checks one against the others, so a caller that changes one
        ''' must set the rest itself.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalDocumentoField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalIVAField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalMercadoriaField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalOutrosField As Double
        
        ''' <summary>
        ''' Not marked DataMemberAttribute, so it never becomes an element of its own; the
        ''' serializer reaches it only through IExtensibleDataObject. Its setter stores the value
        ''' without an equality test and without raising PropertyChanged, unlike the data members
        ''' below. BrowsableAttribute(false) hides it from property grids.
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
        ''' DataMemberAttribute without a Name makes the property name the element name. Renaming
        ''' Ano changes the XML, and the service would no longer find the value.
        ''' OptionalFieldAttribute marks the backing field, not this property.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Ano() As Short
            Get
                Return Me.AnoField
            End Get
            Set
                ' Short.Equals compares values, so assigning the stored value again does nothing.
                ' Starting from the default 0, setting 7, then 7, then 8 raises PropertyChanged
                ' twice, not three times.
                If (Me.AnoField.Equals(value) <> true) Then
                    Me.AnoField = value
                    ' Raised after the field is updated, so a handler that reads Ano back sees the
                    ' new value.
                    Me.RaisePropertyChanged("Ano")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Anulado() As Boolean
            Get
                Return Me.AnuladoField
            End Get
            Set
                ' On a new object the field already holds False, so assigning False stores nothing
                ' and raises no event; only True is a change.
                If (Me.AnuladoField.Equals(value) <> true) Then
                    Me.AnuladoField = value
                    Me.RaisePropertyChanged("Anulado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Data() As String
            Get
                Return Me.DataField
            End Get
            Set
                ' Strings are compared by reference, not by text. Nothing over Nothing, or the
                ' very same instance, is a no-op. "AB" and a separately built "A" & x with x = "B"
                ' are different instances with equal text, so the field is replaced and
                ' PropertyChanged fires although nothing visible changed. Nothing and an empty
                ' string also count as different.
                If (Object.ReferenceEquals(Me.DataField, value) <> true) Then
                    Me.DataField = value
                    Me.RaisePropertyChanged("Data")
                End If
            End Set
        End Property
        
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DescargaMorada() As String
            Get
                Return Me.DescargaMoradaField
            End Get
            Set
                ' Assigning an empty string over Nothing is a change and raises PropertyChanged;
                ' the two are sent differently by the serializer as well.
                If (Object.ReferenceEquals(Me.DescargaMoradaField, value) <> true) Then
                    Me.DescargaMoradaField = value
                    Me.RaisePropertyChanged("DescargaMorada")
                End If
            End Set
        End Property
        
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DescontoCab() As Double
            Get
                Return Me.DescontoCabField
            End Get
            Set
                ' Double.Equals has two edge cases. NaN.Equals(NaN) is True, so a second NaN is
                ' ignored. 0.0.Equals(-0.0) is also True, so writing -0.0 over 0.0 keeps 0.0
                ' stored and raises no event.
                If (Me.DescontoCabField.Equals(value) <> true) Then
                    Me.DescontoCabField = value
                    Me.RaisePropertyChanged("DescontoCab")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DescontosLinha() As Double
            Get
                Return Me.DescontosLinhaField
            End Get
            Set
                ' Header and line discounts are separate stored values; this setter touches
                ' neither DescontoCab nor any total.
                If (Me.DescontosLinhaField.Equals(value) <> true) Then
                    Me.DescontosLinhaField = value
                    Me.RaisePropertyChanged("DescontosLinha")
                End If
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Integer here, while BRAMETRADocNextKey.Numero is Long. Under Option Strict, moving a number
        ''' from there into here needs an explicit conversion. For example, CInt on 3,000,000,000
        ''' throws OverflowException, because Integer stops at 2,147,483,647.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Numero() As Integer
            Get
                Return Me.NumeroField
            End Get
            Set
                ' A stored 0 can mean that 0 was sent or that the element was absent, since a
                ' missing element leaves the default. The class cannot tell the two apart.
                If (Me.NumeroField.Equals(value) <> true) Then
                    Me.NumeroField = value
                    Me.RaisePropertyChanged("Numero")
                End If
            End Set
        End Property
        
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RegimeIva() As String
            Get
                Return Me.RegimeIvaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RegimeIvaField, value) <> true) Then
                    Me.RegimeIvaField = value
                    Me.RaisePropertyChanged("RegimeIva")
                End If
            End Set
        End Property
        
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Tipo() As String
            Get
                Return Me.TipoField
            End Get
            Set
                ' Tipo in BRAMETRADocNextKey is also String. Copying it across assigns the same
                ' instance, which this setter treats as no change if the header already holds that
                ' instance.
                If (Object.ReferenceEquals(Me.TipoField, value) <> true) Then
                    Me.TipoField = value
                    Me.RaisePropertyChanged("Tipo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TotalDocumento() As Double
            Get
                Return Me.TotalDocumentoField
            End Get
            Set
                ' Equality is exact: 10.0 and 10.000000000000002 differ. A total recomputed with
                ' floating arithmetic can therefore raise PropertyChanged even when it prints the
                ' same.
                If (Me.TotalDocumentoField.Equals(value) <> true) Then
                    Me.TotalDocumentoField = value
                    Me.RaisePropertyChanged("TotalDocumento")
                End If
            End Set
        End Property
        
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
        ''' Visual Basic backs this event with a hidden field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly instead of using RaiseEvent.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived classes can raise the event too. The name passed must match the
        ''' property name exactly, or bindings listening for that property do not refresh.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local first means a handler removed on another thread
            ' between the test and the call cannot leave a null delegate to invoke. Delegates are
            ' immutable, so the local keeps the list as it stood.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers nothing happens, and no event arguments are created.
            If (Not (propertyChanged) Is Nothing) Then
                ' Each raise builds a new PropertyChangedEventArgs with Me as sender. Handlers run
                ' synchronously inside the setter that called this.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' One item line of a commercial document. The serialization rules match
    ''' BRAMETRADocumentoComercialCab: the name and namespace must match the service, members go
    ''' alphabetically by name, and missing elements arrive as defaults. The class itself does not
    ''' enforce how price, quantity, discount and tax amounts relate to each other. Each amount
    ''' travels exactly as it was set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRADocumentoComercialLin", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS"),  _
     System.SerializableAttribute()>  _
    Public Class BRAMETRADocumentoComercialLin
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each line object keeps its own unknown elements, separate from the header's, and writes
        ''' them back when it is serialized again.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ArmazemField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ArtigoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ArtigoDescricaoField As String
        
        ''' <summary>
        ''' Kept as one text value, not split into rates. TaxaDesconto and ValorDesconto are not
        ''' derived from it here, and its layout is set outside this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ComposicaoDescontoField As String
        
        ''' <summary>
        ''' Nothing here keeps Linha values unique or in sequence across the lines of one document.
        ''' Duplicates and gaps pass through unchanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LinhaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrecoUnitarioField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrecoUnitarioComDescontoField As Double
        
        ''' <summary>
        ''' No range check: zero or negative quantities are stored and sent as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private QuantidadeField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TaxaDescontoField As Double
        
        ''' <summary>
        ''' A plain Double with no assumed scale. Nothing here converts between a fraction and a
        ''' percentage, so the value travels in whatever form the caller set.
        ''' </summary>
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
        ''' The element name is the property name Armazem, so the name must stay as the service
        ''' knows it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Armazem() As String
            Get
                Return Me.ArmazemField
            End Get
            Set
                ' Same reference test as the header's strings: equal text in a different instance
                ' counts as a change and raises PropertyChanged.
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
                ' Integer.Equals on values. Assigning 0 to a new line raises nothing, because 0 is
                ' already the default.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Quantidade() As Double
            Get
                Return Me.QuantidadeField
            End Get
            Set
                ' Double.Equals again: NaN assigned twice raises once, and -0.0 over 0.0 is
                ' ignored.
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
        ''' This event and its hidden backing field belong to this class alone, so header and line
        ''' handlers are subscribed separately.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same snapshot-then-invoke pattern as the header's RaisePropertyChanged, with this line
        ''' object as sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract with Ano, Serie, Tipo and Numero, the same member names the header uses. Ano,
    ''' Serie and Tipo have the same types there, so they copy across directly; only Numero needs
    ''' attention. Its contract name and namespace match the other data types'.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRADocNextKey", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS"),  _
     System.SerializableAttribute()>  _
    Public Class BRAMETRADocNextKey
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same round-trip store for unknown elements as in the other data types, likewise kept out
        ''' of binary serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Short like the header's Ano, so key.Ano = header.Ano needs no conversion.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AnoField As Short
        
        ''' <summary>
        ''' Long, unlike the Integer Numero on the header. Values above 2,147,483,647 fit here but
        ''' cannot be assigned to BRAMETRADocumentoComercialCab.Numero without overflow.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumeroField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SerieField As Short
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Ano() As Short
            Get
                Return Me.AnoField
            End Get
            Set
                If (Me.AnoField.Equals(value) <> true) Then
                    Me.AnoField = value
                    Me.RaisePropertyChanged("Ano")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning the header's Integer Numero to this property widens to Long implicitly, which
        ''' Option Strict allows. For example, key.Numero = header.Numero with 42 stores 42L without
        ''' CLng.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Numero() As Long
            Get
                Return Me.NumeroField
            End Get
            Set
                ' Long.Equals compares values, so the same number assigned twice raises
                ' PropertyChanged once.
                If (Me.NumeroField.Equals(value) <> true) Then
                    Me.NumeroField = value
                    Me.RaisePropertyChanged("Numero")
                End If
            End Set
        End Property
        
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Tipo() As String
            Get
                Return Me.TipoField
            End Get
            Set
                ' Reference test as elsewhere. A Tipo string copied from the header is the same
                ' instance, so assigning it twice raises the event once.
                If (Object.ReferenceEquals(Me.TipoField, value) <> true) Then
                    Me.TipoField = value
                    Me.RaisePropertyChanged("Tipo")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same snapshot-then-invoke pattern as in the other two data types, raised with this key
        ''' object as sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Message contract, not a data contract. IsWrapped:=true puts the whole body in one wrapper
    ''' element named DocumentoIns, with the members inside in their Order. The members are public
    ''' fields with no change notification.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="DocumentoIns", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class DocumentoInsRequest
        
        ''' <summary>
        ''' Order 0 makes Empresa the first child of the wrapper. Changing an Order value reorders
        ''' the XML the service receives.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Empresa As String
        
        ''' <summary>
        ''' Order 1. The document inside is serialized under its own data contract rules, not by
        ''' this message contract.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=1)>  _
        Public Doc As BRAMETRADocumentoComercial
        
        ''' <summary>
        ''' Leaves Empresa and Doc as Nothing, to be set field by field before the request is sent.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fills both body members in one step. The parameters share the fields' names, so Me. is
        ''' what tells field from parameter.
        ''' </summary>
        Public Sub New(ByVal Empresa As String, ByVal Doc As BRAMETRADocumentoComercial)
            MyBase.New
            Me.Empresa = Empresa
            Me.Doc = Doc
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to DocumentoIns, unwrapped from the element named DocumentoInsResponse. The result
    ''' comes first and the document second, per Order.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="DocumentoInsResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class DocumentoInsResponse
        
        ''' <summary>
        ''' Order 0: the operation's outcome object, read before the document.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public DocumentoInsResult As BRAMETRAResult
        
        ''' <summary>
        ''' Filled from the reply, so it is a different object from the one placed in
        ''' DocumentoInsRequest.Doc. Values the service set in its copy appear only here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=1)>  _
        Public Doc As BRAMETRADocumentoComercial
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal DocumentoInsResult As BRAMETRAResult, ByVal Doc As BRAMETRADocumentoComercial)
            MyBase.New
            Me.DocumentoInsResult = DocumentoInsResult
            Me.Doc = Doc
        End Sub
    End Class
    
    ''' <summary>
    ''' Same wrapping as DocumentoInsRequest, under the wrapper name DocumentoInsEx, with a third
    ''' body member after the document.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="DocumentoInsEx", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class DocumentoInsExRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Empresa As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=1)>  _
        Public Doc As BRAMETRADocumentoComercial
        
        ''' <summary>
        ''' The lines travel as a single string here, not as BRAMETRADocumentoComercialLin objects. Its
        ''' layout is set by the service, not by this class.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=2)>  _
        Public linhas As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets all three body members. Passing Nothing for linhas stores Nothing; nothing here
        ''' checks it.
        ''' </summary>
        Public Sub New(ByVal Empresa As String, ByVal Doc As BRAMETRADocumentoComercial, ByVal linhas As String)
            MyBase.New
            Me.Empresa = Empresa
            Me.Doc = Doc
            Me.linhas = linhas
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to DocumentoInsEx: the result at Order 0 and the returned document at Order 1, as for
    ''' DocumentoIns.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="DocumentoInsExResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class DocumentoInsExResponse
        
        ''' <summary>
        ''' Named DocumentoInsExResult, so the element name differs from DocumentoInsResponse's even
        ''' though both hold a BRAMETRAResult.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public DocumentoInsExResult As BRAMETRAResult
        
        ''' <summary>
        ''' The document as the reply returns it, built from the XML rather than taken from the
        ''' request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=1)>  _
        Public Doc As BRAMETRADocumentoComercial
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal DocumentoInsExResult As BRAMETRAResult, ByVal Doc As BRAMETRADocumentoComercial)
            MyBase.New
            Me.DocumentoInsExResult = DocumentoInsExResult
            Me.Doc = Doc
        End Sub
    End Class
    
    ''' <summary>
    ''' Same two members and order as DocumentoInsRequest; only the wrapper name DocumentoUpd
    ''' differs, and that name selects the operation the body belongs to.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="DocumentoUpd", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class DocumentoUpdRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Empresa As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=1)>  _
        Public Doc As BRAMETRADocumentoComercial
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fills Empresa and Doc; neither is checked for Nothing here.
        ''' </summary>
        Public Sub New(ByVal Empresa As String, ByVal Doc As BRAMETRADocumentoComercial)
            MyBase.New
            Me.Empresa = Empresa
            Me.Doc = Doc
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to DocumentoUpd, with its result at Order 0 and the document at Order 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="DocumentoUpdResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class DocumentoUpdResponse
        
        ''' <summary>
        ''' Element name DocumentoUpdResult, distinct from the insert replies' result names.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public DocumentoUpdResult As BRAMETRAResult
        
        ''' <summary>
        ''' The updated document as the reply returns it, separate from the request's Doc object.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=1)>  _
        Public Doc As BRAMETRADocumentoComercial
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal DocumentoUpdResult As BRAMETRAResult, ByVal Doc As BRAMETRADocumentoComercial)
            MyBase.New
            Me.DocumentoUpdResult = DocumentoUpdResult
            Me.Doc = Doc
        End Sub
    End Class
    
End Namespace
