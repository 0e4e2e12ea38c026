''' <summary>
''' Maps an integer rule type to a short design key string, so several rule types can share one key:
''' the four table kinds all give "table", and eDsDef and eWidget both give "ds".
''' </summary>
Public Class DesignKey
    Friend Shared Function ForType(ByVal ruleType As Integer) As String
        Select Case ruleType
            Case ESRule.eTYPE.eTmp : Return "tmp"
            Case ESRule.eTYPE.eDbDef : Return "db"
            Case ESRule.eTYPE.eTableDef, ESRule.eTYPE.eTableUnion, ESRule.eTYPE.eTableJoin, ESRule.eTYPE.eTableChart : Return "table"
            Case ESRule.eTYPE.eView : Return "view"
            Case ESRule.eTYPE.eDsDef, ESRule.eTYPE.eWidget : Return "ds"
            Case ESRule.eTYPE.eNav : Return "nav"
            Case ESRule.eTYPE.eCaxWriter : Return "caxwriter"
            Case ESRule.eTYPE.eBanner : Return "banner"
            Case ESRule.eTYPE.eProgram : Return "std"
            Case ESRule.eTYPE.eApi : Return "api"
            ' Any code not matched above, including values outside ESRule.eTYPE, falls back to
            ' "folder" instead of raising an error.
            Case Else : Return "folder"
        End Select
    End Function
End Class
