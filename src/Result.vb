''' <summary>
''' Outcome of a call, as the COM client reads it. The enum values equal those of
''' BRAMETRAResult.EnumResultType, which BL_DocComercial assigns across.
''' </summary>
Public Class Result

    Public Enum EnumResultType
        success = 0
        [error] = 1
        warning = 2
    End Enum

    Public resType As EnumResultType
    Public resMessage As String

End Class
