''' <summary>
''' Each print button renders the shown invoice with its own report. The report writes its name and
''' every data row as text to &lt;name&gt;.txt in the temp folder, which the tests read back.
''' </summary>
Public Class PrintTests
    ''' <summary>
    ''' Report names in the same order as buttons cmdPrvw11 to cmdPrvw17.
    ''' </summary>
    Private ReadOnly Reports As String() = {"SLSCommLtrHd", "SLSStaxLtrHd", "SLSSRBLtrHd", "SLSQualera", "SLSZenmeVia", "SLSSalesTax", "SLSSRB"}

    ''' <summary>
    ''' Removes earlier output so a file left from a previous run cannot satisfy a check.
    ''' </summary>
    Private Sub DeleteOutput()
        For Each r In Reports
            File.Delete(Path.Combine(Path.GetTempPath(), r & ".txt"))
        Next
    End Sub

    <Fact>
    Sub EachButtonPrintsTheInvoiceWithItsReport()
        Reset()
        AddInvoice(1)
        DeleteOutput()
        Dim f = OpenForm()
        Dim buttons = {f.cmdPrvw11, f.cmdPrvw12, f.cmdPrvw13, f.cmdPrvw14, f.cmdPrvw15, f.cmdPrvw16, f.cmdPrvw17}
        For i = 0 To 6
            buttons(i).PerformClick()
            Dim text = File.ReadAllText(Path.Combine(Path.GetTempPath(), Reports(i) & ".txt"))
            Assert.StartsWith("Report: " & Reports(i), text)
            ' Both line nets appear, so every detail row reaches the report.
            For Each s In {"vochno: 1", "corrdesc: Alpha Traders", "itemcode: I01", "itemdesc: Gadget", "netamnt: 222.30", "netamnt: 50.00"}
                Assert.Contains(s, text)
            Next
        Next
        Assert.Equal("Invoice 1 printed", f.txtMessage.Text)
        f.Close()
    End Sub

    <Fact>
    Sub PrintIsRefusedWithoutPrintRight()
        Reset(False)
        AddInvoice(1)
        DeleteOutput()
        Dim f = OpenForm()
        f.cmdPrvw11.PerformClick()
        Assert.Contains("not allowed", f.txtMessage.Text)
        ' Without the print right, no report file is written.
        Assert.False(File.Exists(Path.Combine(Path.GetTempPath(), "SLSCommLtrHd.txt")))
        f.Close()
    End Sub
End Class
