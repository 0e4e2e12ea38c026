''' <summary>
''' Fills the given table, or a new one called name, from the recordset's reader, and returns it.
''' </summary>
Public Class TransData
    Friend Shared Function TransRs(rs As CLDBCommon.IESRecordset, name As String, dta As DataTable, start As Integer, max As Integer) As DataTable
        If dta Is Nothing Then dta = New DataTable(name)
        dta.Load(rs.GetReader())
        Return dta
    End Function
End Class
