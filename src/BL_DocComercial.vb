' Wraps a generated WCF client to read, create and list commercial documents, translating between
' the service's BRAMETRA types and the local DocumentoComercial, DocNextKeys and Result objects.
' ConfigSet must run first because it creates the client in oSrv; a service call made while oSrv
' is Nothing throws, and the Catch turns that into an error result. A read copies the header and
' then the lines, each step running only while the one before succeeded. An insert sends the
' header object together with all lines packed into one delimited string. Service failures come
' back in resType and resMessage rather than as exceptions.
Imports System.ServiceModel
Imports System.Text
Imports System.Xml.Serialization
Imports System.IO
Imports MeldeTix.BrameTraWsServiceReferenceLocal

Friend Class BL_DocComercial

#Region " Propriedades "

    ''' <summary>
    ''' Nothing until ConfigSet succeeds, and replaced by a new client on every ConfigSet call;
    ''' DocumentoGet, DocumentoDoProcessoGet and DocumentoIns all go through it.
    ''' </summary>
    Private oSrv As BrameTraWsServiceReferenceLocal.NextApiClient = Nothing

#End Region

#Region " Metodos "

    ''' <summary>
    ''' Points the AppDomain at the config file NomePercurso names, builds the client and sets
    ''' ten-minute timeouts.
    ''' A failure is both returned and shown in a message box, so the call blocks until the box is
    ''' closed.
    ''' </summary>
    Public Function ConfigSet(ByVal NomePercurso As String) As Result

        Dim Res As New Result

        Res.resType = Result.EnumResultType.success
        Res.resMessage = ""

        Try

            ' This must come before the client is constructed, so that the client's endpoint
            ' settings can be read from that file.
            System.AppDomain.CurrentDomain.SetData("APP_CONFIG_FILE", NomePercurso)

            oSrv = New NextApiClient
            oSrv.Endpoint.Binding.CloseTimeout = New System.TimeSpan(0, 10, 0)
            oSrv.Endpoint.Binding.OpenTimeout = New System.TimeSpan(0, 10, 0)
            oSrv.Endpoint.Binding.ReceiveTimeout = New System.TimeSpan(0, 10, 0)
            oSrv.Endpoint.Binding.SendTimeout = New System.TimeSpan(0, 10, 0)

        Catch ex As Exception
            Res.resType = Result.EnumResultType.error
            ' The message starts with the config file path the AppDomain reports, so a wrong path
            ' shows up beside the exception text.
            Res.resMessage = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile _
                             & vbNewLine & ex.Message
            MsgBox("ERRO: " & Res.resMessage)
        End Try

        Return Res

    End Function

    ''' <summary>
    ''' Always returns a document whose Cab and Lns already exist, so callers can read them even on
    ''' error; the outcome is in Doc.resType and Doc.resMessage. If copying fails partway, Doc keeps
    ''' whatever header fields or lines were copied before the failure.
    ''' </summary>
    Function DocumentoGet(ByVal Empresa As String, ByVal Tipo As String, ByVal Numero As Integer, ByVal Serie As String, ByVal Ano As Int16) As DocumentoComercial

        Dim Doc As DocumentoComercial = Nothing
        Dim Cab As New DocumentoComercialCab
        Dim Lns As New Linhas
        Dim resCls As New Result

        Doc = New DocumentoComercial
        Doc.resType = Result.EnumResultType.success
        Doc.resMessage = ""
        Doc.Cab = Cab
        Doc.Lns = Lns


        Try

            ' resCls holds the result of the latest step; each later step runs only while it is
            ' success.
            resCls.resType = Result.EnumResultType.success
            resCls.resMessage = ""

            ' A Serie that is not a 16-bit number, or a Nothing reply, throws on the next line and
            ' ends in the Catch as a read error.
            Dim oDoc As BRAMETRADocumentoComercial = oSrv.DocumentoGet(Empresa, Tipo, Numero, CShort(Serie), Ano)

            ' Only success leaves resCls as success. A warning is passed on like an error, and
            ' nothing is copied.
            If Not oDoc.resType = BRAMETRAResult.EnumResultType.success Then
                ' The service enum is stored in the local enum by its numeric value, so the
                ' members of the two enums must keep matching numbers.
                resCls.resType = oDoc.resType
                resCls.resMessage = oDoc.resMessage
            End If

            If resCls.resType = Result.EnumResultType.success Then
                resCls = CopyFromCabWSToCabCOM(oDoc, Doc)
            End If

            If resCls.resType = Result.EnumResultType.success Then
                resCls = CopyFromLinhasWSToLinhasCOM(oDoc, Doc)
            End If

            Doc.resType = resCls.resType
            Doc.resMessage = resCls.resMessage

        Catch ex As Exception

            Doc.resType = Result.EnumResultType.error
            Doc.resMessage = "Erro ao Ler Documento : " & ex.Message

            If Not IsNothing(ex.InnerException) Then
                Doc.resMessage &= vbNewLine & "Inner : " & ex.InnerException.Message
            End If

        End Try

        Return Doc

    End Function

    ''' <summary>
    ''' Always returns a DocNextKeys with an existing, possibly empty, Docs list. Keys are copied in
    ''' the order the service returns them. A Nothing reply, or a Nothing Docs collection, throws
    ''' inside the loop and is reported through the Catch.
    ''' </summary>
    Function DocumentoDoProcessoGet(ByVal Empresa As String, ByVal Processo As String) As DocNextKeys

        Dim Keys As DocNextKeys = Nothing
        Dim Lns As New ListKey
        Dim resCls As New Result

        Keys = New DocNextKeys
        Keys.resType = Result.EnumResultType.success
        Keys.resMessage = ""
        Keys.Docs = Lns

        Try

            Dim KeysWS As BRAMETRADocNextKeys = Nothing
            Dim Key As DocNextKey = Nothing

            KeysWS = oSrv.DocumentosDoProcessoGet(Empresa, Processo)

            If KeysWS.resType = BrameTraWsServiceReferenceLocal.BRAMETRAResult.EnumResultType.success Then
                For Each docKeyws As BRAMETRADocNextKey In KeysWS.Docs
                    Key = New DocNextKey
                    With Key
                        .Ano = docKeyws.Ano
                        .Numero = docKeyws.Numero
                        .Serie = docKeyws.Serie
                        .Tipo = docKeyws.Tipo
                    End With
                    Keys.Docs.List.Add(Key)
                Next
            Else
                ' Any non-success type, including a warning, becomes error here, whereas
                ' DocumentoGet passes the service's own type through.
                Keys.resType = Result.EnumResultType.error
                Keys.resMessage = KeysWS.resMessage
            End If


        Catch ex As Exception
            Keys.resType = Result.EnumResultType.error
            Keys.resMessage = "DocumentoDoProcessoGet Erro : " & ex.Message

            If Not IsNothing(ex.InnerException) Then
                Keys.resMessage &= vbNewLine & "Inner : " & ex.InnerException.Message
            End If

        End Try

        Return Keys

    End Function

    ''' <summary>
    ''' Builds an empty document locally, without calling the service. The listed text header fields
    ''' start as empty strings instead of Nothing; other header fields keep whatever
    ''' DocumentoComercialCab's constructor gives them.
    ''' </summary>
    Public Function DocumentoAlocar() As DocumentoComercial

        Dim Doc As DocumentoComercial = Nothing
        Dim Cab As New DocumentoComercialCab
        Dim Lns As New Linhas

        Doc = New DocumentoComercial
        Doc.resType = Result.EnumResultType.success
        Doc.resMessage = ""
        Doc.Cab = Cab
        Doc.Cab.DescargaCodPostal = String.Empty
        Doc.Cab.DescargaData = String.Empty
        Doc.Cab.DescargaLocalidade = String.Empty
        Doc.Cab.DescargaMorada = String.Empty
        Doc.Cab.DescargaPais = String.Empty
        Doc.Cab.Matricula = String.Empty
        Doc.Cab.Observacoes = String.Empty
        Doc.Cab.Processo = String.Empty
        Doc.Cab.RegimeIva = String.Empty
        Doc.Cab.Sector = String.Empty
        Doc.Cab.Terceiro = String.Empty
        Doc.Cab.Tipo = String.Empty
        Doc.Lns = Lns

        Return Doc

    End Function

    ''' <summary>
    ''' Only Artigo is preset. The three text fields that DocumentoIns checks for Nothing are left
    ''' unset here.
    ''' </summary>
    Function DocumentoAlocarLinha() As DocumentoComercialLin

        Dim Lin As DocumentoComercialLin = Nothing

        Lin = New DocumentoComercialLin
        Lin.Artigo = String.Empty

        Return Lin

    End Function

    ''' <summary>
    ''' Adds the caller's line object as given, with no copy and no validation. A Nothing doc or Lns
    ''' throws, and the result then carries only the bare exception message.
    ''' </summary>
    Function DocumentoAdicionarLinha(ByVal doc As DocumentoComercial, ByVal lin As DocumentoComercialLin) As Result

        Dim resCls As New Result

        resCls.resType = Result.EnumResultType.success
        resCls.resMessage = ""

        Try

            doc.Lns.List.Add(lin)

        Catch ex As Exception
            resCls.resType = Result.EnumResultType.error
            resCls.resMessage = ex.Message
        End Try

        Return resCls

    End Function

    ''' <summary>
    ''' doc is updated in place. On success its header is refreshed from DocWS after the call and
    ''' its lines are cleared; in every outcome, doc.resType and doc.resMessage mirror the returned
    ''' Result.
    ''' </summary>
    Function DocumentoIns(ByVal Empresa As String, ByRef doc As DocumentoComercial) As Result

        Dim DocWS As BrameTraWsServiceReferenceLocal.BRAMETRADocumentoComercial
        Dim Res As BrameTraWsServiceReferenceLocal.BRAMETRAResult = Nothing
        Dim resCls As New Result
        Dim Linhas As String = String.Empty

        resCls.resType = Result.EnumResultType.success
        resCls.resMessage = ""

        Try

            ' The header comes from the service; any fields of DocWS.Cab not assigned below keep
            ' the values the service set.
            DocWS = oSrv.DocumentoAlocar
            'Cabeçalho
            With doc.Cab
                DocWS.Cab.Data = .Data
                DocWS.Cab.DescargaCodPostal = .DescargaCodPostal
                DocWS.Cab.DescargaData = .DescargaData
                DocWS.Cab.DescargaLocalidade = .DescargaLocalidade
                DocWS.Cab.DescargaMorada = .DescargaMorada
                DocWS.Cab.DescargaPais = .DescargaPais
                DocWS.Cab.DescontoCab = .DescontoCab
                DocWS.Cab.IvaIncluido = .IvaIncluido
                DocWS.Cab.Matricula = .Matricula
                DocWS.Cab.Observacoes = .Observacoes
                DocWS.Cab.Processo = .Processo
                DocWS.Cab.RegimeIva = .RegimeIva
                DocWS.Cab.Sector = .Sector
                DocWS.Cab.Serie = .Serie
                DocWS.Cab.Terceiro = .Terceiro
                DocWS.Cab.Tipo = .Tipo
            End With

            'Linhas
            For Each Lin As DocumentoComercialLin In doc.Lns.List

                ' A Nothing text is sent as a single vbNullChar rather than as empty text, so the
                ' field slot stays in place.
                If Not IsNothing(Lin.ArtigoDescricao) Then
                    Linhas &= Lin.ArtigoDescricao & Chr(255)
                Else
                    Linhas &= (vbNullChar + Chr(255))
                End If

                If Not IsNothing(Lin.Armazem) Then
                    Linhas &= Lin.Armazem & Chr(255)
                Else
                    Linhas &= (vbNullChar + Chr(255))
                End If

                ' There is no Nothing check here: the & operator turns a Nothing Artigo into empty
                ' text.
                Linhas &= Lin.Artigo & Chr(255)

                If Not IsNothing(Lin.ComposicaoDesconto) Then
                    Linhas &= Lin.ComposicaoDesconto & Chr(255)
                Else
                    Linhas &= (vbNullChar + Chr(255))
                End If

                ' Numbers are formatted with the current culture's ToString, so 2.5 becomes "2,5"
                ' under a culture that uses a decimal comma.
                Linhas &= Lin.TaxaDesconto.ToString & Chr(255)
                Linhas &= Lin.PrecoUnitario.ToString & Chr(255)
                Linhas &= Lin.Quantidade.ToString & Chr(255)

                Linhas &= Chr(254)

            Next

            ' A Nothing reply makes the next line throw, which ends in the Catch.
            Res = oSrv.DocumentoInsEx(Empresa, DocWS, Linhas)
            resCls.resType = Res.resType
            resCls.resMessage = Res.resMessage

            If resCls.resType = Result.EnumResultType.success Then
                resCls = CopyFromCabWSToCabCOM(DocWS, doc)
            End If

            If resCls.resType = Result.EnumResultType.success Then
                ' Lines are cleared only on success, so after a failed insert the caller still
                ' holds them. Lines are not read back from the service.
                doc.Lns.List.Clear()
            End If

            doc.resType = resCls.resType
            doc.resMessage = resCls.resMessage

        Catch ex As Exception

            ' The error is written to both the returned Result and doc, so either one can be
            ' checked.
            resCls.resType = Result.EnumResultType.error
            resCls.resMessage = "Erro ao Inserir Documento : " & ex.Message

            If Not IsNothing(ex.InnerException) Then
                resCls.resMessage &= vbNewLine & "Inner : " & ex.InnerException.Message
            End If

            doc.resType = resCls.resType
            doc.resMessage = resCls.resMessage

        End Try

        Return resCls

    End Function

#End Region

#Region " Fucoes Privadas "

    ''' <summary>
    ''' Copies the header fields one by one. If one assignment throws, the fields already copied
    ''' stay in DocCom, which can leave a mixed header. A Nothing DocWs.Cab is reported as an error
    ''' result.
    ''' </summary>
    Private Function CopyFromCabWSToCabCOM(DocWs As BRAMETRADocumentoComercial, ByRef DocCom As DocumentoComercial) As Result

        Dim resCls As New Result

        resCls.resType = Result.EnumResultType.success
        resCls.resMessage = ""

        Try

            With DocWs.Cab

                DocCom.Cab.Ano = .Ano
                DocCom.Cab.Anulado = .Anulado
                DocCom.Cab.Data = .Data
                DocCom.Cab.DescargaCodPostal = .DescargaCodPostal
                DocCom.Cab.DescargaData = .DescargaData
                DocCom.Cab.DescargaLocalidade = .DescargaLocalidade
                DocCom.Cab.DescargaMorada = .DescargaMorada
                DocCom.Cab.DescargaPais = .DescargaPais
                DocCom.Cab.DescontoCab = .DescontoCab
                DocCom.Cab.DescontosLinha = .DescontosLinha
                DocCom.Cab.IvaIncluido = .IvaIncluido
                DocCom.Cab.Liquidado = .Liquidado
                DocCom.Cab.Matricula = .Matricula
                DocCom.Cab.Numero = .Numero
                DocCom.Cab.Observacoes = .Observacoes
                DocCom.Cab.Processo = .Processo
                DocCom.Cab.RegimeIva = .RegimeIva
                DocCom.Cab.Sector = .Sector
                DocCom.Cab.Serie = .Serie
                DocCom.Cab.Terceiro = .Terceiro
                DocCom.Cab.Tipo = .Tipo
                DocCom.Cab.TotalDocumento = .TotalDocumento
                DocCom.Cab.TotalIVA = .TotalIVA
                DocCom.Cab.TotalMercadoria = .TotalMercadoria
                DocCom.Cab.TotalOutros = .TotalOutros

            End With

        Catch ex As Exception

            resCls.resType = Result.EnumResultType.error
            resCls.resMessage = "Erro ao processar Cabeçalho : " & ex.Message

            If Not IsNothing(ex.InnerException) Then
                resCls.resMessage &= vbNewLine & "Inner : " & ex.InnerException.Message
            End If

        End Try

        Return resCls

    End Function

    ''' <summary>
    ''' Appends lines to DocCom.Lns without clearing it first, so calling this on a document that
    ''' already has lines adds to them. DocumentoGet avoids that by starting from an empty Linhas. A
    ''' Nothing DocWs.Lns throws and is reported as an error; lines copied before a failure remain.
    ''' </summary>
    Private Function CopyFromLinhasWSToLinhasCOM(DocWs As BRAMETRADocumentoComercial, ByRef DocCom As DocumentoComercial) As Result

        Dim resCls As New Result

        resCls.resType = Result.EnumResultType.success
        resCls.resMessage = ""

        Try

            For Each lin As BRAMETRADocumentoComercialLin In DocWs.Lns

                Dim Line As DocumentoComercialLin
                Line = New DocumentoComercialLin

                With Line
                    .Armazem = lin.Armazem
                    .Artigo = lin.Artigo
                    .ArtigoDescricao = lin.ArtigoDescricao
                    .ComposicaoDesconto = lin.ComposicaoDesconto
                    .Linha = lin.Linha
                    .PrecoUnitario = lin.PrecoUnitario
                    .PrecoUnitarioComDesconto = lin.PrecoUnitarioComDesconto
                    .Quantidade = lin.Quantidade
                    .TaxaDesconto = lin.TaxaDesconto
                    .TaxaIva = lin.TaxaIva
                    .TotalComDesconto = lin.TotalComDesconto
                    .TotalSemDesconto = lin.TotalSemDesconto
                    .ValorDesconto = lin.ValorDesconto
                    .ValorIva = lin.ValorIva
                End With

                DocCom.Lns.List.Add(Line)

            Next

        Catch ex As Exception

            resCls.resType = Result.EnumResultType.error
            resCls.resMessage = "Erro ao processar Linhas : " & ex.Message

            If Not IsNothing(ex.InnerException) Then
                resCls.resMessage &= vbNewLine & "Inner : " & ex.InnerException.Message
            End If

        End Try

        Return resCls

    End Function

#End Region

#Region " Metodos privados "

    ''' <summary>
    ''' Encodes the text as UTF-16 little-endian bytes and then as Base64; for example, "A" gives
    ''' the bytes 41 00, which encode as "QQA=". Returns an empty string when encoding throws, for
    ''' example on Nothing input.
    ''' </summary>
    Private Function EncodeToCode64Linhas(ByVal srcString As String) As String

        Dim buf() As Byte
        Dim codec As String = ""

        Try

            buf = System.Text.Encoding.Unicode.GetBytes(srcString)
            codec = System.Convert.ToBase64String(buf)

        Catch ex As Exception
            'Skip error

        End Try

        Return codec

    End Function

    ''' <summary>
    ''' Decodes the Base64 text and writes the bytes to destFile, replacing any existing file. Every
    ''' failure is swallowed, so the caller gets no signal. Invalid Base64 throws before the delete,
    ''' so an existing file survives in that case.
    ''' </summary>
    Private Sub DecodeProductImage(ByVal img As String, ByVal destFile As String)

        Try

            Dim buf() As Byte = Convert.FromBase64String(img)
            If IO.File.Exists(destFile) Then IO.File.Delete(destFile)
            Dim fs As New IO.FileStream(destFile, IO.FileMode.Create)
            fs.Write(buf, 0, buf.Length)
            fs.Close()

        Catch ex As Exception
            ' SKIP ERROR!!!
        End Try

    End Sub

#End Region

End Class
