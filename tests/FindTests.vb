''' <summary>
''' Exercises the search tab. FindNow lists stored invoices filtered by its fields and type boxes,
''' either one row per invoice (SUMMARY) or one row per line (DETAIL). Double-clicking a row loads
''' that invoice on the entry tab.
''' </summary>
Public Class FindTests
    Private Function Cells(ByVal f As OEUpdtSLS, ByVal col As String) As String()
        Return (From r As DataGridViewRow In f.FindGrid.Rows Select CStr(r.Cells(col).Value)).ToArray
    End Function

    <Fact>
    Sub FindListsFilteredInvoicesAndOpensOne()
        Reset()
        AddInvoice(1) : AddInvoice(2, "SALESTAX") : AddInvoice(3, "SRB")
        ' Invoice 2 moves to customer C002 and invoice 3 loses its I02 line, so the filters can
        ' tell them apart.
        Exec("UPDATE slsinvoice SET corrcode = 'C002' WHERE vochno = 2; DELETE FROM slsinvdetail WHERE tranno = 3 AND srno = 2")
        Dim f = OpenForm()
        f.cmdFind.PerformClick()
        Assert.Same(f.TabPage2, f.TabControl1.SelectedTab)
        Assert.Equal("SUMMARY", f.detail_summary.Text)
        f.FindNow.PerformClick()
        Assert.Equal({"1", "2", "3"}, Cells(f, "vochno"))
        ' A summary row totals its invoice: 222.30 + 50 = 272.30.
        Assert.Equal("272.30", Cells(f, "netamnt")(0))
        f.FindItem.Text = "gadg"
        f.FindNow.PerformClick()
        ' "gadg" matches part of Gadget regardless of case, and invoice 3 no longer has that line.
        Assert.Equal({"1", "2"}, Cells(f, "vochno"))
        f.FindAcct.Text = "BETA"
        f.FindNow.PerformClick()
        Assert.Equal({"2"}, Cells(f, "vochno"))
        f.FindAcct.Text = "" : f.FindItem.Text = "" : f.finditemcode.Text = "i0"
        f.detail_summary.SelectedItem = "DETAIL"
        f.FindNow.PerformClick()
        ' DETAIL gives one row per line. "i0" matches both item codes, and invoice 3 has one line
        ' left.
        Assert.Equal({"1", "1", "2", "2", "3"}, Cells(f, "vochno"))
        Assert.Equal("Gadget", Cells(f, "itemdesc")(1))
        f.findvochno.Text = "2" : f.Findacctcode.Text = "c00"
        f.FindNow.PerformClick()
        Assert.Equal({"I01", "I02"}, Cells(f, "itemcode"))
        ' Double-clicking the first result through the grid's protected handler opens invoice 2
        ' read-only.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.FindGrid, {New DataGridViewCellEventArgs(0, 0)})
        Assert.Same(f.TabPage1, f.TabControl1.SelectedTab)
        Assert.Equal({"2", "C002", "272.30"}, {f.vochno.Text, f.corrcode.Text, f.tnetamnt.Text})
        Assert.False(f.cmdSav.Enabled)
        f.Close()
    End Sub

    <Fact>
    Sub TypeCheckBoxesKeepCheckedTypes()
        Reset()
        AddInvoice(1) : AddInvoice(2, "SALESTAX") : AddInvoice(3, "SRB")
        Dim f = OpenForm()
        f.cmdFind.PerformClick()
        f.CheckBox1.Checked = True : f.CheckBox3.Checked = True
        f.FindNow.PerformClick()
        Assert.Equal({"1", "3"}, Cells(f, "vochno"))
        f.CheckBox1.Checked = False : f.CheckBox3.Checked = False : f.CheckBox2.Checked = True
        f.FindNow.PerformClick()
        Assert.Equal({"2"}, Cells(f, "vochno"))
        f.findvochno.Text = "9"
        f.FindNow.PerformClick()
        Assert.Equal(0, f.FindGrid.Rows.Count)
        Assert.Equal("0 row(s) found", f.txtMessage.Text)
        ' A number too large for a 32-bit integer still yields an empty list.
        f.findvochno.Text = "99999999999"
        f.FindNow.PerformClick()
        Assert.Equal(0, f.FindGrid.Rows.Count)
        f.Close()
    End Sub
End Class
