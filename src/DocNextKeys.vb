''' <summary>
''' The keys of the documents of a process.
''' </summary>
Public Class DocNextKeys
    Inherits Result

    Public Docs As ListKey

End Class

''' <summary>
''' A list of DocNextKey, non-generic like Linhas.
''' </summary>
Public Class ListKey

    Public List As New ArrayList

End Class

Public Class DocNextKey

    Public Ano As Short
    Public Numero As Long
    Public Serie As Short
    Public Tipo As String

End Class
