Imports System.Runtime.Serialization

Namespace BrameTraWsServiceReferenceLocal
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRAResult", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(BRAMETRAFamilia)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(BRAMETRADocumentoComercial)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(BRAMETRADocNextKeys)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(BRAMETRAFamilias))>  _
    Partial Public Class BRAMETRAResult
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds members the service sends that this contract does not know, so they survive a
        ''' read-modify-send round trip. It is excluded from binary serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept streams that lack this field.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private resMessageField As String
        
        ''' <summary>
        ''' Like every member here it has no IsRequired, and the enum's default is success = 0, so a
        ''' reply that omits resType is read as a success.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private resTypeField As BRAMETRAResult.EnumResultType
        
        ''' <summary>
        ''' The serializer fills this on read and writes it back on send; setting it to Nothing
        ''' drops the unknown members from the next message.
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
        ''' Without Order, base members are written before a subclass's own members and in
        ''' alphabetical order within each class, so resMessage precedes resType, and both precede
        ''' for example Cab and Lns. A missing element leaves Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property resMessage() As String
            Get
                Return Me.resMessageField
            End Get
            Set
                ' Compares references, not text, so assigning an equal string held in another
                ' instance still raises PropertyChanged.
                If (Object.ReferenceEquals(Me.resMessageField, value) <> true) Then
                    ' The field is updated before the event is raised, so handlers that read
                    ' resMessage see the new text.
                    Me.resMessageField = value
                    Me.RaisePropertyChanged("resMessage")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' EnumMember without Value puts the member name on the wire, so a value the service sends
        ''' that matches none of the three names makes deserialization fail.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property resType() As BRAMETRAResult.EnumResultType
            Get
                Return Me.resTypeField
            End Get
            Set
                ' Enum values compare by value, so assigning the current type raises nothing.
                If (Me.resTypeField.Equals(value) <> true) Then
                    Me.resTypeField = value
                    Me.RaisePropertyChanged("resType")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' VB backs this event with the hidden field PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so the setters of every subclass (Codigo, Cab, Docs, Familias and the rest)
        ''' raise through this one method, and the sender is the derived instance.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate first means a handler removed after the check cannot cause a
            ' call on Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no handler attached the event is skipped and nothing else happens.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
        
        ''' <summary>
        ''' Members go on the wire by name, so renaming one breaks the contract. BL_DocComercial
        ''' assigns resType to Result.EnumResultType by value, so the values must stay equal.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
         System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRAResult.EnumResultType", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS")>  _
        Public Enum EnumResultType
            
            ''' <summary>
            ''' Being 0, this is also the value of any BRAMETRAResult whose resType was never set or
            ''' received.
            ''' </summary>
            <System.Runtime.Serialization.EnumMemberAttribute()>  _
            success = 0
            
            ''' <summary>
            ''' Brackets are needed because Error is a VB keyword; the name on the wire is still
            ''' "error".
            ''' </summary>
            <System.Runtime.Serialization.EnumMemberAttribute()>  _
            [error] = 1
            
            ''' <summary>
            ''' A warning is neither success nor error, so code that tests only for success treats
            ''' it like a failure.
            ''' </summary>
            <System.Runtime.Serialization.EnumMemberAttribute()>  _
            warning = 2
        End Enum
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRAFamilia", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS"),  _
     System.SerializableAttribute()>  _
    Partial Public Class BRAMETRAFamilia
        Inherits BRAMETRAResult
        
        ''' <summary>
        ''' Inherits BRAMETRAResult, so every reply type carries resType and resMessage beside its data.
        ''' BRAMETRAResult lists its subclasses as known types, so a member declared as BRAMETRAResult can
        ''' hold any of them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodigoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GrupoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NomeField As String
        
        ''' <summary>
        ''' Codigo, Grupo and Nome are written after the inherited resMessage and resType, in that
        ''' alphabetical order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Codigo() As String
            Get
                Return Me.CodigoField
            End Get
            Set
                ' Reference check, as in resMessage, so an equal string held in a different
                ' instance still raises the event.
                If (Object.ReferenceEquals(Me.CodigoField, value) <> true) Then
                    Me.CodigoField = value
                    ' The string must equal the property name, or listeners that bind by name miss
                    ' the change.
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRADocumentoComercial", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS"),  _
     System.SerializableAttribute()>  _
    Partial Public Class BRAMETRADocumentoComercial
        Inherits BRAMETRAResult
        
        ''' <summary>
        ''' Nothing when the reply omits Cab; reading a member of Cab from such a reply throws
        ''' NullReferenceException.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CabField As BRAMETRADocumentoComercialCab
        
        ''' <summary>
        ''' Nothing when the reply omits the member. Reading lines from a Nothing array ends in an
        ''' error result in BL_DocComercial.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LnsField() As BRAMETRADocumentoComercialLin
        
        ''' <summary>
        ''' Only replacing the whole header raises PropertyChanged on the document; changing a
        ''' member of the existing Cab object raises nothing here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Cab() As BRAMETRADocumentoComercialCab
            Get
                Return Me.CabField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CabField, value) <> true) Then
                    Me.CabField = value
                    Me.RaisePropertyChanged("Cab")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Arrives as an array, and BL_DocComercial copies each element into its own line type.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Lns() As BRAMETRADocumentoComercialLin()
            Get
                ' Returns the stored array itself, not a copy, so writing to an element changes
                ' the document without any event.
                Return Me.LnsField
            End Get
            Set
                ' Assigning the same array instance after changing its elements raises nothing;
                ' only a different array counts as a change.
                If (Object.ReferenceEquals(Me.LnsField, value) <> true) Then
                    Me.LnsField = value
                    Me.RaisePropertyChanged("Lns")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRADocNextKeys", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS"),  _
     System.SerializableAttribute()>  _
    Partial Public Class BRAMETRADocNextKeys
        Inherits BRAMETRAResult
        
        ''' <summary>
        ''' Nothing when the reply omits the member. DocumentoDoProcessoGet then reports an error
        ''' and no keys.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocsField() As BRAMETRADocNextKey
        
        ''' <summary>
        ''' Each key carries Tipo, Numero, Serie and Ano as in BRAMETRADocNextKey; an empty array
        ''' and Nothing are distinct values here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Docs() As BRAMETRADocNextKey()
            Get
                ' Returns the stored array, not a copy, as in Lns.
                Return Me.DocsField
            End Get
            Set
                ' Same reference rule as Lns: only a different array instance raises the event.
                If (Object.ReferenceEquals(Me.DocsField, value) <> true) Then
                    Me.DocsField = value
                    Me.RaisePropertyChanged("Docs")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BRAMETRAFamilias", [Namespace]:="http://schemas.datacontract.org/2004/07/selteTia_RenvaRia_WS"),  _
     System.SerializableAttribute()>  _
    Partial Public Class BRAMETRAFamilias
        Inherits BRAMETRAResult
        
        ''' <summary>
        ''' Nothing when the reply omits Familias, so callers must test for Nothing before looping
        ''' over it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FamiliasField() As BRAMETRAFamilia
        
        ''' <summary>
        ''' Each element is itself a BRAMETRAResult, so every family carries its own resType and
        ''' resMessage, which default to success and Nothing when absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Familias() As BRAMETRAFamilia()
            Get
                Return Me.FamiliasField
            End Get
            Set
                ' Reference check on the array, so the same instance with changed contents raises
                ' no event.
                If (Object.ReferenceEquals(Me.FamiliasField, value) <> true) Then
                    Me.FamiliasField = value
                    Me.RaisePropertyChanged("Familias")
                End If
            End Set
        End Property
    End Class
End Namespace
