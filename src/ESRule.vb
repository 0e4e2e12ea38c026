''' <summary>
''' Enumerates rule kinds, numbered from zero in declared order, so eTmp is 0 and eApi is 13.
''' </summary>
Public Class ESRule
    Public Enum eTYPE
        eTmp
        eDbDef
        eTableDef
        eTableUnion
        eTableJoin
        eTableChart
        eView
        eDsDef
        eWidget
        eNav
        eCaxWriter
        eBanner
        eProgram
        eApi
    End Enum
End Class
