' STAND-IN for the Crystal Reports engine's ReportDocument: no package registry serves the engine
' and a report renderer is not rebuilt here. It does no layout: printing writes the report's name
' and every row of its data source (column names and values) as plain text to <report name>.txt in
' the system's temp folder.
Public Class ReportDocument
    Private mName As String = ""
    Private mData As DataTable

    ' Takes the report file's name; the .rpt file itself is not read.
    Public Sub Load(ByVal filename As String)
        mName = Path.GetFileNameWithoutExtension(filename)
    End Sub

    Public Sub SetDataSource(ByVal dataSource As DataTable)
        mData = dataSource
    End Sub

    Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
        Using w As New StreamWriter(Path.Combine(Path.GetTempPath(), mName & ".txt"))
            w.WriteLine("Report: " & mName)
            If mData Is Nothing Then Return
            For Each r As DataRow In mData.Rows
                For Each c As DataColumn In mData.Columns
                    w.WriteLine(c.ColumnName & ": " & r(c).ToString)
                Next
                w.WriteLine()
            Next
        End Using
    End Sub
End Class
