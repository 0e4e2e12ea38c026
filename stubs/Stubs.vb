' Stands in for the outside libraries CLDBCommon and Ocx11, which no registry serves.
Imports System.Windows.Forms

Namespace CLDBCommon
    Public Interface IESRecordset
        Function GetReader() As IDataReader
    End Interface

    Public Class ESRecordset
        Inherits DataSet
        Implements IESRecordset
        Public Function GetReader() As IDataReader Implements IESRecordset.GetReader
            Return CreateDataReader()
        End Function
    End Class
End Namespace

Namespace Global.Ocx11
    Public Class MyGrid
        Inherits DataGridView
        Public Sub SetDataSource(dt As DataTable, keyid As String, orderby As String, sort As SortOrder, filter As String, autoSize As Boolean, tag As Object)
            If keyid <> "" Then dt.PrimaryKey = {dt.Columns(keyid)}
            dt.DefaultView.Sort = orderby & If(sort = SortOrder.Descending, " DESC", "")
            DataSource = dt.DefaultView
        End Sub
    End Class
End Namespace
