' Exposes the document operations to COM clients by forwarding each call unchanged to the
' BL_DocComercial instance the object owns. ConfigSet must be called on the same object before any
' operation that reaches the service.
Imports System.Runtime.InteropServices

<ComClass("813f35b7-557f-4498-b5a7-84a93b5bfba3", "17e8e818-0848-4ac8-add6-1aa289397cbc", "681aa90d-a43a-4768-bfdd-c03f7573ae8a")>
Public Class ComRenvaRiaWs

#Region " Propriedades "

    ''' <summary>
    ''' These repeat the GUIDs given in the ComClass attribute and must stay identical to them.
    ''' </summary>
    Public Const ClassId As String = "813f35b7-557f-4498-b5a7-84a93b5bfba3"
    Public Const InterfaceId As String = "17e8e818-0848-4ac8-add6-1aa289397cbc"
    Public Const EventsId As String = "681aa90d-a43a-4768-bfdd-c03f7573ae8a"

    ' Bll Negocio
    Private mBl As New BL_DocComercial

#End Region

#Region "Metodos"

    Function ConfigSet(ByVal NomePercurso As String) As Result

        Return mBl.ConfigSet(NomePercurso)

    End Function

    Function DocumentoGet(ByVal Empresa As String, ByVal Tipo As String, ByVal Numero As Integer, ByVal Serie As String, _
                          ByVal Ano As Int16) As DocumentoComercial

        Return mBl.DocumentoGet(Empresa, Tipo, Numero, Serie, Ano)

    End Function

    Public Function DocumentoAlocar() As DocumentoComercial

        Return mBl.DocumentoAlocar

    End Function

    Function DocumentoAlocarLinha() As DocumentoComercialLin

        Return mBl.DocumentoAlocarLinha

    End Function

    ''' <summary>
    ''' doc is ByRef here but ByVal in BL_DocComercial. Line additions still show in the caller's
    ''' object, because only the list inside it is changed.
    ''' </summary>
    Function DocumentoAdicionarLinha(ByRef doc As DocumentoComercial, ByVal lin As DocumentoComercialLin) As Result

        Return mBl.DocumentoAdicionarLinha(doc, lin)

    End Function

    Function DocumentoIns(ByVal Empresa As String, ByRef doc As DocumentoComercial) As Result

        Return mBl.DocumentoIns(Empresa, doc)

    End Function

    Function DocumentoDoProcessoGet(ByVal Empresa As String, ByVal Processo As String) As DocNextKeys

        Return mBl.DocumentoDoProcessoGet(Empresa, Processo)

    End Function

#End Region

End Class
