' Stand-in for the NextApi web service, which can't be had here. It holds only the four
' operations MeldeTix calls, keeps its documents in memory and loses them when it stops.

Imports System.ServiceModel
Imports MeldeTix.BrameTraWsServiceReferenceLocal

<ServiceContract([Namespace]:="http://tempuri.org/")>
Public Interface INextApi

    <OperationContract(Action:="http://tempuri.org/INextApi/DocumentoAlocar", ReplyAction:="http://tempuri.org/INextApi/DocumentoAlocarResponse")>
    Function DocumentoAlocar() As BRAMETRADocumentoComercial

    <OperationContract(Action:="http://tempuri.org/INextApi/DocumentoInsEx", ReplyAction:="http://tempuri.org/INextApi/DocumentoInsExResponse")>
    Function DocumentoInsEx(ByVal Empresa As String, ByRef Doc As BRAMETRADocumentoComercial, ByVal linhas As String) As BRAMETRAResult

    <OperationContract(Action:="http://tempuri.org/INextApi/DocumentoGet", ReplyAction:="http://tempuri.org/INextApi/DocumentoGetResponse")>
    Function DocumentoGet(ByVal Empresa As String, ByVal Tipo As String, ByVal Numero As Long, ByVal Serie As Short, ByVal Ano As Short) As BRAMETRADocumentoComercial

    <OperationContract(Action:="http://tempuri.org/INextApi/DocumentosDoProcessoGet", ReplyAction:="http://tempuri.org/INextApi/DocumentosDoProcessoGetResponse")>
    Function DocumentosDoProcessoGet(ByVal Empresa As String, ByVal Processo As String) As BRAMETRADocNextKeys

End Interface

''' <summary>
''' One instance a host, so its documents last as long as the host. Calls come one at a time.
''' </summary>
<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single)>
Public Class NextApiService
    Implements INextApi

    ' Each stored document with the Empresa it was inserted under.
    Private mDocs As New List(Of KeyValuePair(Of String, BRAMETRADocumentoComercial))

    Public Function DocumentoAlocar() As BRAMETRADocumentoComercial Implements INextApi.DocumentoAlocar

        Return New BRAMETRADocumentoComercial With {.Cab = New BRAMETRADocumentoComercialCab, .Lns = New BRAMETRADocumentoComercialLin() {}}

    End Function

    ''' <summary>
    ''' linhas holds records ended by Chr(254), each of seven fields ended by Chr(255):
    ''' ArtigoDescricao, Armazem, Artigo, ComposicaoDesconto, TaxaDesconto, PrecoUnitario,
    ''' Quantidade. Chr(0) stands for Nothing, and numbers are in the current culture.
    ''' </summary>
    Public Function DocumentoInsEx(ByVal Empresa As String, ByRef Doc As BRAMETRADocumentoComercial, ByVal linhas As String) As BRAMETRAResult Implements INextApi.DocumentoInsEx

        Dim Cab As BRAMETRADocumentoComercialCab = Doc.Cab
        Dim Lns As New List(Of BRAMETRADocumentoComercialLin)

        If Cab.Ano = 0 Then Cab.Ano = CShort(Date.Today.Year)
        Cab.Numero = 1
        For Each Stored As KeyValuePair(Of String, BRAMETRADocumentoComercial) In mDocs
            If IsSameSeries(Stored, Empresa, Cab.Tipo, Cab.Serie, Cab.Ano) Then
                Cab.Numero = Math.Max(Cab.Numero, Stored.Value.Cab.Numero + 1)
            End If
        Next

        Cab.TotalMercadoria = 0
        For Each Rec As String In (If(linhas, "")).Split(Chr(254))
            If Rec = "" Then Continue For
            Dim F() As String = Rec.Split(Chr(255))
            Dim Lin As New BRAMETRADocumentoComercialLin
            With Lin
                .Linha = Lns.Count + 1
                .ArtigoDescricao = TextField(F(0))
                .Armazem = TextField(F(1))
                .Artigo = F(2)
                .ComposicaoDesconto = TextField(F(3))
                .TaxaDesconto = Double.Parse(F(4))
                .PrecoUnitario = Double.Parse(F(5))
                .Quantidade = Double.Parse(F(6))
                .TotalSemDesconto = .Quantidade * .PrecoUnitario
                .ValorDesconto = .TotalSemDesconto * .TaxaDesconto / 100
                .TotalComDesconto = .TotalSemDesconto - .ValorDesconto
            End With
            Cab.TotalMercadoria += Lin.TotalComDesconto
            Lns.Add(Lin)
        Next
        Cab.TotalDocumento = Cab.TotalMercadoria

        Doc.Lns = Lns.ToArray
        mDocs.Add(New KeyValuePair(Of String, BRAMETRADocumentoComercial)(Empresa, Doc))

        Return New BRAMETRAResult With {.resType = BRAMETRAResult.EnumResultType.success, .resMessage = ""}

    End Function

    Public Function DocumentoGet(ByVal Empresa As String, ByVal Tipo As String, ByVal Numero As Long, ByVal Serie As Short, ByVal Ano As Short) As BRAMETRADocumentoComercial Implements INextApi.DocumentoGet

        For Each Stored As KeyValuePair(Of String, BRAMETRADocumentoComercial) In mDocs
            If IsSameSeries(Stored, Empresa, Tipo, Serie, Ano) AndAlso Stored.Value.Cab.Numero = Numero Then
                Return Stored.Value
            End If
        Next

        Return New BRAMETRADocumentoComercial With {.resType = BRAMETRAResult.EnumResultType.error,
            .resMessage = String.Format("Documento {0} {1}/{2}/{3} não existe na empresa {4}", Tipo, Numero, Serie, Ano, Empresa)}

    End Function

    Public Function DocumentosDoProcessoGet(ByVal Empresa As String, ByVal Processo As String) As BRAMETRADocNextKeys Implements INextApi.DocumentosDoProcessoGet

        Dim Keys As New List(Of BRAMETRADocNextKey)

        For Each Stored As KeyValuePair(Of String, BRAMETRADocumentoComercial) In mDocs
            Dim Cab As BRAMETRADocumentoComercialCab = Stored.Value.Cab
            If Stored.Key = Empresa AndAlso Cab.Processo = Processo Then
                Keys.Add(New BRAMETRADocNextKey With {.Tipo = Cab.Tipo, .Numero = Cab.Numero, .Serie = Cab.Serie, .Ano = Cab.Ano})
            End If
        Next

        Return New BRAMETRADocNextKeys With {.resType = BRAMETRAResult.EnumResultType.success, .resMessage = "", .Docs = Keys.ToArray}

    End Function

    Private Function IsSameSeries(ByVal Stored As KeyValuePair(Of String, BRAMETRADocumentoComercial), ByVal Empresa As String, ByVal Tipo As String, ByVal Serie As Short, ByVal Ano As Short) As Boolean

        With Stored.Value.Cab
            Return Stored.Key = Empresa AndAlso .Tipo = Tipo AndAlso .Serie = Serie AndAlso .Ano = Ano
        End With

    End Function

    Private Function TextField(ByVal Field As String) As String

        Return If(Field = vbNullChar, Nothing, Field)

    End Function

End Class
