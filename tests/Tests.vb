Imports System.IO
Imports System.Windows.Forms
Imports EsXlUI
Imports Xunit

''' <summary>
''' Uses xUnit facts to check rule-type design keys, page size from the shared system settings, and
''' a keyed, sorted grid fill.
''' </summary>
Public Class Tests
    <Fact>
    Sub DesignKeyOfRuleType()
        Assert.Equal("table", DesignKey.ForType(ESRule.eTYPE.eTableJoin))
        ' 99 lies outside every eTYPE value (0 to 13), so this checks the fallback to "folder".
        Assert.Equal("folder", DesignKey.ForType(99))
    End Sub

    <Fact>
    Sub PageSizeOfCurrentSystem()
        ' CurrentSystem is one shared instance, so these settings persist after the test ends.
        PolSystem.CurrentSystem.PageSize = 20
        PolSystem.CurrentSystem.MultiPage = False
        Assert.Equal(0, ShowData.GetPageSize())
        PolSystem.CurrentSystem.MultiPage = True
        Assert.Equal(20, ShowData.GetPageSize())
    End Sub

    <Fact>
    Sub RsDataShownKeyedAndSorted()
        Dim rs As New CLDBCommon.ESRecordset
        rs.ReadXml(New StringReader("<rows><row><ID>1</ID><Name>Bob</Name></row><row><ID>2</ID><Name>Ann</Name></row></rows>"))
        Dim grid As New Ocx11.MyGrid
        ShowData.SetRsData(grid, rs, "ID", "Name", SortOrder.Ascending)
        Dim view As DataView = grid.DataSource
        ' Bob was read first, so Ann heading the view shows that the ascending sort on Name took
        ' effect.
        Assert.Equal("Ann", view(0)("Name"))
        Assert.Equal("ID", view.Table.PrimaryKey(0).ColumnName)
    End Sub
End Class
