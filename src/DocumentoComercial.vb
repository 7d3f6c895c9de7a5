''' <summary>
''' A commercial document as the COM client sees it: the header and its lines.
''' </summary>
Public Class DocumentoComercial
    Inherits Result

    Public Cab As DocumentoComercialCab
    Public Lns As Linhas

End Class

Public Class DocumentoComercialCab

    Public Ano As Short
    Public Anulado As Boolean
    Public Data As String
    Public DescargaCodPostal As String
    Public DescargaData As String
    Public DescargaLocalidade As String
    Public DescargaMorada As String
    Public DescargaPais As String
    Public DescontoCab As Double
    Public DescontosLinha As Double
    Public IvaIncluido As Boolean
    Public Liquidado As Boolean
    Public Matricula As String
    Public Numero As Integer
    Public Observacoes As String
    Public Processo As String
    Public RegimeIva As String
    Public Sector As String
    Public Serie As Short
    Public Terceiro As String
    Public Tipo As String
    Public TotalDocumento As Double
    Public TotalIVA As Double
    Public TotalMercadoria As Double
    Public TotalOutros As Double

End Class

Public Class DocumentoComercialLin

    Public Armazem As String
    Public Artigo As String
    Public ArtigoDescricao As String
    Public ComposicaoDesconto As String
    Public Linha As Integer
    Public PrecoUnitario As Double
    Public PrecoUnitarioComDesconto As Double
    Public Quantidade As Double
    Public TaxaDesconto As Double
    Public TaxaIva As Double
    Public TotalComDesconto As Double
    Public TotalSemDesconto As Double
    Public ValorDesconto As Double
    Public ValorIva As Double

End Class

''' <summary>
''' The lines of a document, of type DocumentoComercialLin. A non-generic list, so a COM client
''' can walk it.
''' </summary>
Public Class Linhas

    Public List As New ArrayList

End Class
