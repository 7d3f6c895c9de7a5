' Starts the stand-in for the NextApi web service (see NextApiService.vb) on basicHttpBinding.

Imports System.ServiceModel

Public Module Program

    Public Const DefaultAddress As String = "http://127.0.0.1:8733/NextApi"

    ''' <summary>
    ''' Opens a host for a new, empty service at Address. The caller closes it.
    ''' </summary>
    Public Function OpenHost(ByVal Address As String) As ServiceHost

        Dim Host As New ServiceHost(New NextApiService)
        Host.AddServiceEndpoint(GetType(INextApi), New BasicHttpBinding, Address)
        Host.Open()
        Return Host

    End Function

    Sub Main(ByVal args() As String)

        Dim Address As String = If(args.Length > 0, args(0), DefaultAddress)
        Dim Host As ServiceHost = OpenHost(Address)

        Console.WriteLine("NextApi stand-in listening on " & Address & "; Ctrl+C stops it.")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)

    End Sub

End Module
