Imports System.Configuration
Imports System.ServiceModel
Imports System.ServiceModel.Configuration
Imports Xunit

''' <summary>
''' Opens the NextApi stand-in in this process, at the address of the client endpoint in App.config.
''' </summary>
Public Class NextApiHostFixture
    Implements IDisposable

    Private Host As ServiceHost

    Public Sub New()
        Dim Client As ClientSection = CType(ConfigurationManager.GetSection("system.serviceModel/client"), ClientSection)
        Host = NextApi.OpenHost(Client.Endpoints(0).Address.ToString)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Host.Close()
    End Sub

End Class

''' <summary>
''' The jobs that reach the service, through ComRenvaRiaWs as a COM client calls it. Each test
''' works under an Empresa of its own, since the stand-in keeps its documents for the whole class.
''' </summary>
Public Class ServiceJobsTests
    Implements IClassFixture(Of NextApiHostFixture)

    Private Ws As New ComRenvaRiaWs

    Public Sub New(ByVal Fixture As NextApiHostFixture)
        ' Runs before every test, since xUnit builds the class anew each time; a failing ConfigSet
        ' stops the test here.
        Assert.Equal(Result.EnumResultType.success, Ws.ConfigSet(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile).resType)
    End Sub

    ''' <summary>
    ''' Inserts a document of Tipo FT, Serie 1 with one line for each (Artigo, Quantidade,
    ''' PrecoUnitario) given.
    ''' </summary>
    Private Function Inserir(ByVal Empresa As String, ByVal Processo As String, ByVal ParamArray Linhas()() As Object) As DocumentoComercial

        ' The result of DocumentoAdicionarLinha goes unchecked, but the Assert on DocumentoIns
        ' ends the calling test on any failed insert.
        Dim Doc As DocumentoComercial = Ws.DocumentoAlocar
        Doc.Cab.Tipo = "FT"
        Doc.Cab.Serie = 1
        Doc.Cab.Terceiro = "C001"
        Doc.Cab.Processo = Processo
        For Each Campos() As Object In Linhas
            Dim Lin As DocumentoComercialLin = Ws.DocumentoAlocarLinha
            ' Campos hold Object, so Quantidade and PrecoUnitario take them by implicit
            ' conversion, e.g. the integer 2 becomes 2.0.
            Lin.Artigo = Campos(0)
            Lin.Quantidade = Campos(1)
            Lin.PrecoUnitario = Campos(2)
            Ws.DocumentoAdicionarLinha(Doc, Lin)
        Next
        Assert.Equal(Result.EnumResultType.success, Ws.DocumentoIns(Empresa, Doc).resType)
        Return Doc

    End Function

    <Fact>
    Public Sub ConfigSet_Succeeds()

        Dim Res As Result = New ComRenvaRiaWs().ConfigSet(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)

        Assert.Equal(Result.EnumResultType.success, Res.resType)
        Assert.Equal("", Res.resMessage)

    End Sub

    <Fact>
    Public Sub DocumentoIns_SendsTheLines_AndTakesTheHeaderFromTheService()

        Dim Doc As DocumentoComercial = Inserir("INS", "P1", {"A1", 2, 5}, {"A2", 2, 5})

        Assert.Equal(Result.EnumResultType.success, Doc.resType)
        Assert.Equal(1, Doc.Cab.Numero)
        Assert.Equal(CShort(Date.Today.Year), Doc.Cab.Ano)
        Assert.Equal(20.0, Doc.Cab.TotalDocumento)
        ' A successful insert is expected to leave no queued lines; the last test shows a failed
        ' one keeps them.
        Assert.Empty(Doc.Lns.List)

    End Sub

    <Fact>
    Public Sub DocumentoGet_ReadsHeaderAndLines_AndAMissingNumberIsTheServicesError()

        Dim Ins As DocumentoComercial = Inserir("GET", "P1", {"A1", 2, 10}, {"A2", 3, 1.5})

        ' Serie goes in as text and must match the Serie 1 that Inserir set.
        Dim Doc As DocumentoComercial = Ws.DocumentoGet("GET", "FT", Ins.Cab.Numero, "1", Ins.Cab.Ano)

        Assert.Equal(Result.EnumResultType.success, Doc.resType)
        Assert.Equal("C001", Doc.Cab.Terceiro)
        Assert.Equal("P1", Doc.Cab.Processo)
        Assert.Equal(24.5, Doc.Cab.TotalDocumento)
        Assert.Equal(2, Doc.Lns.List.Count)
        Dim Lin As DocumentoComercialLin = Doc.Lns.List(1)
        Assert.Equal(2, Lin.Linha)
        Assert.Equal("A2", Lin.Artigo)
        Assert.Equal(3.0, Lin.Quantidade)
        Assert.Equal(1.5, Lin.PrecoUnitario)
        Assert.Equal(4.5, Lin.TotalComDesconto)

        Dim Missing As DocumentoComercial = Ws.DocumentoGet("GET", "FT", Ins.Cab.Numero + 1, "1", Ins.Cab.Ano)

        Assert.Equal(Result.EnumResultType.error, Missing.resType)
        Assert.Contains("não existe", Missing.resMessage)
        Assert.Empty(Missing.Lns.List)

    End Sub

    <Fact>
    Public Sub DocumentoIns_SendsEachLineFieldInPlace_AndNothingAsNothing()

        Dim Doc As DocumentoComercial = Ws.DocumentoAlocar
        Dim Lin As DocumentoComercialLin = Ws.DocumentoAlocarLinha
        ' Serie is not set here, and the read below asks for Serie "0".
        Doc.Cab.Tipo = "FT"
        Lin.ArtigoDescricao = "Caixa"
        Lin.Artigo = "A1"
        Lin.ComposicaoDesconto = "10"
        Lin.TaxaDesconto = 10
        Lin.PrecoUnitario = 2
        Lin.Quantidade = 3
        Ws.DocumentoAdicionarLinha(Doc, Lin)
        Ws.DocumentoIns("LIN", Doc)

        Dim Lido As DocumentoComercialLin = Ws.DocumentoGet("LIN", "FT", Doc.Cab.Numero, "0", Doc.Cab.Ano).Lns.List(0)

        Assert.Equal("Caixa", Lido.ArtigoDescricao)
        Assert.Null(Lido.Armazem)
        Assert.Equal("A1", Lido.Artigo)
        Assert.Equal("10", Lido.ComposicaoDesconto)
        Assert.Equal(10.0, Lido.TaxaDesconto)
        Assert.Equal(6.0, Lido.TotalSemDesconto)
        ' 3 × 2 = 6, less 10 % (0.6) gives 5.4, compared to 10 decimal places since the Double may
        ' not be exactly 5.4.
        Assert.Equal(5.4, Lido.TotalComDesconto, 10)

    End Sub

    <Fact>
    Public Sub DocumentoDoProcessoGet_GivesTheKeysOfTheProcessOnly()

        ' PRC's documents share one series, numbered 1, 2 and 3; OUTRA starts its own and is left
        ' out by its Empresa, not its Processo.
        Dim Doc1 As DocumentoComercial = Inserir("PRC", "P1", {"A1", 1, 1})
        Inserir("PRC", "P2", {"A1", 1, 1})
        Dim Doc3 As DocumentoComercial = Inserir("PRC", "P1", {"A1", 1, 1})
        Inserir("OUTRA", "P1", {"A1", 1, 1})

        Dim Keys As DocNextKeys = Ws.DocumentoDoProcessoGet("PRC", "P1")

        Assert.Equal(Result.EnumResultType.success, Keys.resType)
        ' Keys come in insertion order, so P1 gives 1 and 3; CInt brings each key's Numero to
        ' Integer to match the header's.
        Assert.Equal({Doc1.Cab.Numero, Doc3.Cab.Numero}, Keys.Docs.List.Cast(Of DocNextKey).Select(Function(K) CInt(K.Numero)))
        For Each Key As DocNextKey In Keys.Docs.List
            Assert.Equal("FT", Key.Tipo)
            Assert.Equal(1S, Key.Serie)
            Assert.Equal(Doc1.Cab.Ano, Key.Ano)
        Next
        Assert.Empty(Ws.DocumentoDoProcessoGet("PRC", "P3").Docs.List)

    End Sub

    <Fact>
    Public Sub ServiceJobs_BeforeConfigSet_GiveErrorResults_AndKeepTheLines()

        ' No ConfigSet on this instance, so each service call below must give an error Result
        ' instead of throwing.
        Dim NoConfig As New ComRenvaRiaWs
        Dim Doc As DocumentoComercial = NoConfig.DocumentoAlocar
        NoConfig.DocumentoAdicionarLinha(Doc, NoConfig.DocumentoAlocarLinha)

        Dim Res As Result = NoConfig.DocumentoIns("NOCFG", Doc)

        Assert.Equal(Result.EnumResultType.error, Res.resType)
        Assert.StartsWith("Erro ao Inserir Documento", Res.resMessage)
        ' The error is set on the document too, and its queued line is kept.
        Assert.Equal(Result.EnumResultType.error, Doc.resType)
        Assert.Single(Doc.Lns.List)

        Dim Lido As DocumentoComercial = NoConfig.DocumentoGet("NOCFG", "FT", 1, "1", 2026)
        Assert.Equal(Result.EnumResultType.error, Lido.resType)
        Assert.NotNull(Lido.Cab)
        Assert.Empty(Lido.Lns.List)

        Dim Keys As DocNextKeys = NoConfig.DocumentoDoProcessoGet("NOCFG", "P1")
        Assert.Equal(Result.EnumResultType.error, Keys.resType)
        Assert.Empty(Keys.Docs.List)

    End Sub

End Class
