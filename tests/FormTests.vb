''' <summary>
''' Checks that the form opens on the highest-numbered invoice in view mode, and that Close disposes
''' it.
''' </summary>
Public Class FormTests
    <Fact>
    Sub OpensOnTheLastInvoice()
        Reset()
        AddInvoice(1) : AddInvoice(2)
        Dim f = OpenForm()
        Assert.Equal("2", f.vochno.Text)
        Assert.Equal("C001", f.corrcode.Text)
        Assert.Equal("Alpha Traders", f.corrdesc.Text)
        Assert.Equal(2, f.DataGridView1.Rows.Count)
        Assert.Equal("Gadget", f.DataGridView1.Rows(1).Cells("itemdesc").Value)
        ' Totals cover both seeded lines: amount 200 + 50 = 250, net 222.30 + 50 = 272.30.
        Assert.Equal({"250.00", "10.00", "32.30", "272.30"}, {f.tamount.Text, f.tdiscamnt.Text, f.tstaxamnt.Text, f.tnetamnt.Text})
        Assert.False(f.isCancel.Visible)
        Assert.False(f.cmdSav.Enabled)
        Assert.True(f.corrcode.ReadOnly)
        f.Close()
    End Sub

    <Fact>
    Sub CloseClosesTheScreen()
        Reset()
        Dim f = OpenForm()
        ' With no invoices stored, the form opens blank.
        Assert.Equal("", f.vochno.Text)
        f.cmdExt.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
