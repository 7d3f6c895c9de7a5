' The COM client's part, which no COM here can play: makes a ComRenvaRiaWs, runs ConfigSet, and
' then one job by its first argument. ConfigSet is given the path of Project1.exe.config, which
' holds the endpoint.

Imports MeldeTix

Module Program

    Function Main(ByVal args() As String) As Integer

        Dim Ws As New ComRenvaRiaWs
        ' ConfigSet must report success before any job runs; on failure only its message is
        ' printed and the process exits with 1, so no command is checked and no usage text is
        ' shown.
        Dim Res As Result = Ws.ConfigSet(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)

        If Res.resType <> Result.EnumResultType.success Then
            Console.WriteLine(Res.resMessage)
            Return 1
        End If

        ' With no arguments the selector is the empty string, which matches no Case and falls
        ' through to the usage text.
        Select Case If(args.Length > 0, args(0), "")

            ' Expects at least six arguments, with Empresa in args(1), which is used only by
            ' DocumentoIns; fewer arguments throw IndexOutOfRangeException before anything is
            ' sent.
            Case "ins"
                Dim Doc As DocumentoComercial = Ws.DocumentoAlocar
                Doc.Cab.Tipo = args(2)
                Doc.Cab.Serie = args(3)
                Doc.Cab.Terceiro = args(4)
                Doc.Cab.Processo = args(5)
                For Each Arg As String In args.Skip(6)
                    ' Each remaining argument holds one line, for example "A1:2:9.5" gives Artigo
                    ' "A1", Quantidade "2" and PrecoUnitario "9.5"; an argument with fewer than
                    ' three colon-separated parts throws when Campos(2) is read.
                    Dim Campos() As String = Arg.Split(":"c)
                    Dim Lin As DocumentoComercialLin = Ws.DocumentoAlocarLinha
                    Lin.Artigo = Campos(0)
                    Lin.Quantidade = Campos(1)
                    Lin.PrecoUnitario = Campos(2)
                    Ws.DocumentoAdicionarLinha(Doc, Lin)
                Next
                Res = Ws.DocumentoIns(args(1), Doc)
                PrintResult(Res)
                ' Printed whatever Res says, so after a failed insert the header fields show what
                ' Doc held when DocumentoIns returned.
                Console.WriteLine(Join({Doc.Cab.Tipo, Doc.Cab.Numero, Doc.Cab.Serie, Doc.Cab.Ano, Doc.Cab.TotalDocumento}, vbTab))

            Case "get"
                Dim Doc As DocumentoComercial = Ws.DocumentoGet(args(1), args(2), args(3), args(4), args(5))
                ' The document itself is the result, so its resType decides the exit code at the
                ' end.
                Res = Doc
                PrintResult(Res)
                Console.WriteLine(Join({Doc.Cab.Tipo, Doc.Cab.Numero, Doc.Cab.Serie, Doc.Cab.Ano, Doc.Cab.Terceiro, Doc.Cab.Processo, Doc.Cab.TotalDocumento}, vbTab))
                For Each Lin As DocumentoComercialLin In Doc.Lns.List
                    Console.WriteLine(Join({Lin.Linha, Lin.Artigo, Lin.Quantidade, Lin.PrecoUnitario, Lin.TotalComDesconto}, vbTab))
                Next

            Case "processo"
                Dim Keys As DocNextKeys = Ws.DocumentoDoProcessoGet(args(1), args(2))
                Res = Keys
                PrintResult(Res)
                For Each Key As DocNextKey In Keys.Docs.List
                    Console.WriteLine(Join({Key.Tipo, Key.Numero, Key.Serie, Key.Ano}, vbTab))
                Next

            Case Else
                Console.WriteLine("Project1 ins Empresa Tipo Serie Terceiro Processo Artigo:Quantidade:PrecoUnitario ...")
                Console.WriteLine("Project1 get Empresa Tipo Numero Serie Ano")
                Console.WriteLine("Project1 processo Empresa Processo")
                Return 2

        End Select

        Return If(Res.resType = Result.EnumResultType.success, 0, 1)

    End Function

    ''' <summary>
    ''' The &amp; operator turns resType into its numeric value, not its name.
    ''' </summary>
    Sub PrintResult(ByVal Res As Result)

        Console.WriteLine("resType " & Res.resType & vbTab & "resMessage " & Res.resMessage)

    End Sub

End Module
