Imports Xunit

''' <summary>
''' The jobs that need no service: a new document, a new line, and queuing a line.
''' </summary>
Public Class LocalJobsTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own ComRenvaRiaWs and no
    ''' queued lines carry over.
    ''' </summary>
    Private Ws As New ComRenvaRiaWs

    <Fact>
    Public Sub DocumentoAlocar_GivesEmptyTextHeaderAndNoLines()

        Dim Doc As DocumentoComercial = Ws.DocumentoAlocar

        Assert.Equal(Result.EnumResultType.success, Doc.resType)
        With Doc.Cab
            ' These text fields are expected as empty strings, not Nothing, which a String field
            ' holds by default.
            For Each Campo As String In { .DescargaCodPostal, .DescargaData, .DescargaLocalidade, .DescargaMorada, .DescargaPais,
                                          .Matricula, .Observacoes, .Processo, .RegimeIva, .Sector, .Terceiro, .Tipo}
                Assert.Equal("", Campo)
            Next
        End With
        Assert.Empty(Doc.Lns.List)

    End Sub

    <Fact>
    Public Sub DocumentoAlocarLinha_GivesEmptyArtigo()

        Assert.Equal("", Ws.DocumentoAlocarLinha.Artigo)

    End Sub

    <Fact>
    Public Sub DocumentoAdicionarLinha_QueuesTheLine_AndANothingDocIsAnError()

        Dim Doc As DocumentoComercial = Ws.DocumentoAlocar
        Dim Lin As DocumentoComercialLin = Ws.DocumentoAlocarLinha

        Assert.Equal(Result.EnumResultType.success, Ws.DocumentoAdicionarLinha(Doc, Lin).resType)
        ' Same, not Equal: the queued entry must be the very object passed in, not a copy.
        Assert.Same(Lin, Assert.Single(Doc.Lns.List))

        ' A Nothing document must come back as an error Result with a message, not as an
        ' exception.
        Dim Res As Result = Ws.DocumentoAdicionarLinha(Nothing, Lin)
        Assert.Equal(Result.EnumResultType.error, Res.resType)
        Assert.NotEmpty(Res.resMessage)

    End Sub

End Class
