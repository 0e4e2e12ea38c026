' Turns a recordset into a DataTable and hands it to a grid's SetDataSource along with the key,
' order and sort values, and gives the page size to use.
Option Compare Text

Imports Ocx11
Imports System.Data
Imports System.Windows.Forms
Imports MetroFramework.Forms
Imports MetroFramework

Public Class ShowData
    Friend Shared Sub SetRsData(grid As MyGrid, ByVal rs As CLDBCommon.IESRecordset, Optional ByVal keyid As String = "", Optional Orderby As String = "", Optional sort As SortOrder = SortOrder.None)
        Dim dta As DataTable
        '-->
        dta = TransData.TransRs(rs, "", Nothing, 0, 0)
        '<--
        grid.SetDataSource(dta, keyid, Orderby, sort, Nothing, True, Nothing)
        dta = Nothing
        Return
    End Sub

    Friend Shared Function GetPageSize() As Integer
        Dim psz As Integer = 0
        ' IIf evaluates both branches, so PageSize is read even when MultiPage is false; in that
        ' case the result is still 0.
        psz = CInt(IIf(PolSystem.CurrentSystem.MultiPage, PolSystem.CurrentSystem.PageSize, 0))
        '-->
        Return psz
        '<--
    End Function

End Class
