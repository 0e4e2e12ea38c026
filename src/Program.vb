Imports System.Windows.Forms

''' <summary>
''' Loads the XML recordset named by the first argument into a grid filling the form, keyed and
''' sorted by the columns named in the next two arguments.
''' </summary>
Module Program
    Sub Main(args As String())
        Dim rs As New CLDBCommon.ESRecordset
        rs.ReadXml(args(0))
        Dim grid As New Ocx11.MyGrid With {.Dock = DockStyle.Fill}
        Dim form As New Form
        form.Controls.Add(grid)
        ShowData.SetRsData(grid, rs, args(1), args(2), SortOrder.Ascending)
        Application.Run(form)
    End Sub
End Module
