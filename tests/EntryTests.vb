''' <summary>
''' Drives the sales invoice entry screen as a user would, clicking buttons and typing into fields,
''' against a database each test first rebuilds with Reset and AddInvoice. The form opens on the
''' latest invoice. New or Edit makes it editable, and the tests then check the values, totals,
''' messages and button states that follow. Lookups run as focus leaves an edited field, so the
''' tests move focus and set Modified before asserting.
''' </summary>
Public Class EntryTests
    <Fact>
    Sub NewGivesBlankInvoiceWithNextNumber()
        Reset()
        AddInvoice(4)
        Dim f = OpenForm()
        f.cmdNew.PerformClick()
        ' With invoice 4 stored, New proposes 5 and defaults the type to COMMERCIAL, and only Save
        ' and Undo stay usable.
        Assert.Equal({"SLS", "5", "", "COMMERCIAL"}, {f.vochtype.Text, f.vochno.Text, f.corrcode.Text, f.invctype.Text})
        Assert.Equal(Date.Today, f.vochdate.Value.Date)
        Assert.Equal(1, f.DataGridView1.Rows.Count)
        Assert.Equal("0.00", f.tnetamnt.Text)
        Assert.False(f.corrcode.ReadOnly)
        Assert.True(f.cmdSav.Enabled And f.cmdRev.Enabled)
        Assert.False(f.cmdNew.Enabled Or f.cmdEdt.Enabled Or f.cmdNext.Enabled Or f.cmdExt.Enabled)
        f.Close()
    End Sub

    <Fact>
    Sub NewIsRefusedWithoutAddRight()
        ' Reset(False) stores every right as false, so New is refused and invoice 4 stays shown.
        Reset(False)
        AddInvoice(4)
        Dim f = OpenForm()
        f.cmdNew.PerformClick()
        Assert.Equal("4", f.vochno.Text)
        Assert.Contains("not allowed", f.txtMessage.Text)
        Assert.False(f.cmdSav.Enabled)
        f.Close()
    End Sub

    <Fact>
    Sub CustomerIdFillsNamesAndPickListPicks()
        Reset()
        Dim f = OpenForm()
        f.cmdNew.PerformClick()
        ' The customer lookup runs when focus leaves corrcode with Modified set. Without that
        ' flag, as further down, a party name typed over the looked-up one survives.
        f.corrcode.Focus()
        f.corrcode.Text = "C002" : f.corrcode.Modified = True
        f.refno.Focus()
        Assert.Equal("Beta Stores", f.corrdesc.Text)
        Assert.Equal("Beta Stores", f.prtyname.Text)
        f.prtyname.Text = "Beta Party"
        f.corrcode.Focus()
        f.refno.Focus()
        Assert.Equal("Beta Party", f.prtyname.Text)
        f.corrcode.Focus()
        f.corrcode.Text = "C001" : f.corrcode.Modified = True
        f.cmdSav.PerformClick()
        Assert.Equal({"Alpha Traders", "Alpha Traders"}, {f.corrdesc.Text, f.prtyname.Text})
        f.corrcode.Focus()
        f.corrcode.Text = "XX" : f.corrcode.Modified = True
        f.refno.Focus()
        Assert.Equal("", f.corrdesc.Text)
        Assert.Contains("not found", f.txtMessage.Text)
        ' The pick list is driven from a timer started before the click, so its tick runs while
        ' the list is showing. It takes the last open form's first control as the grid, selects
        ' the second row (C002) and sends Enter through the grid's protected OnKeyDown to pick it.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               Dim grd = CType(Application.OpenForms(Application.OpenForms.Count - 1).Controls(0), DataGridView)
                               grd.CurrentCell = grd.Rows(1).Cells(0)
                               GetType(DataGridView).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grd, {New KeyEventArgs(Keys.Enter)})
                           End Sub
        t.Start()
        f.h_corrcode.PerformClick()
        Assert.Equal({"C002", "Beta Stores"}, {f.corrcode.Text, f.corrdesc.Text})
        f.Close()
    End Sub

    ' Fills line n of the form's grid as a user types it.
    Private Sub SetLine(ByVal f As OEUpdtSLS, ByVal n As Integer, ByVal ParamArray cells() As Object)
        ' Values map to these columns by position, and passing fewer leaves the later cells as
        ' they were.
        Dim names = {"itemcode", "qty", "rate", "discamnt", "staxrate"}
        For i = 0 To cells.Length - 1
            f.DataGridView1.Rows(n).Cells(names(i)).Value = cells(i)
        Next
    End Sub

    <Fact>
    Sub LinesComputeAmountsAndTotals()
        Reset()
        Dim f = OpenForm()
        f.cmdNew.PerformClick()
        SetLine(f, 0, "I01", "2", "100", "10", "17")
        Assert.Equal("Widget", f.DataGridView1.Rows(0).Cells("itemdesc").Value)
        ' The amount is 2 × 100 = 200. Tax is 17% of 200 less the 10 discount: 190 × 0.17 = 32.3.
        ' The net is 200 − 10 + 32.3 = 222.3.
        Assert.Equal({200D, 32.3D, 222.3D}, {f.DataGridView1.Rows(0).Cells("amount").Value, f.DataGridView1.Rows(0).Cells("staxamnt").Value, f.DataGridView1.Rows(0).Cells("netamnt").Value})
        f.BAdd.PerformClick()
        SetLine(f, 1, "ZZ", "3", "10")
        ' An unknown item is reported, yet its 3 × 10 = 30 still counts, giving amount 230 and net
        ' 252.30 with no tax added.
        Assert.Contains("Item Id ZZ not found", f.txtMessage.Text)
        Assert.Equal({"230.00", "10.00", "32.30", "252.30"}, {f.tamount.Text, f.tdiscamnt.Text, f.tstaxamnt.Text, f.tnetamnt.Text})
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells(0)
        f.BDel.PerformClick()
        Assert.Equal(1, f.DataGridView1.Rows.Count)
        Assert.Equal({"30.00", "30.00"}, {f.tamount.Text, f.tnetamnt.Text})
        SetLine(f, 0, "I01", "1", "100.50", "0", "17")
        ' The tax 100.50 × 0.17 = 17.085 shows as 17.09, and the net 117.585 shows as 117.59.
        Assert.Equal({"17.09", "117.59"}, {f.tstaxamnt.Text, f.tnetamnt.Text})
        f.Close()
    End Sub

    <Fact>
    Sub ShowAdvanceGivesBalanceAfterAdvance()
        Reset()
        Dim f = OpenForm()
        f.cmdNew.PerformClick()
        f.ShowAdvance.Checked = True
        f.corrcode.Focus()
        f.corrcode.Text = "C001" : f.corrcode.Modified = True
        f.refno.Focus()
        ' Balance is net less advance: 0 − 500 = −500. After a 2 × 300 line it becomes 600 − 500 =
        ' 100.
        Assert.Equal({"500.00", "-500.00"}, {f.custadv.Text, f.netbalance.Text})
        SetLine(f, 0, "I01", "2", "300")
        Assert.Equal("100.00", f.netbalance.Text)
        f.ShowAdvance.Checked = False
        Assert.Equal({"", ""}, {f.custadv.Text, f.netbalance.Text})
        f.Close()
    End Sub

    <Fact>
    Sub SaveStoresNewInvoiceAndRefusesIncomplete()
        Reset()
        AddInvoice(1)
        Dim f = OpenForm()
        f.cmdNew.PerformClick()
        ' Save reports one failure at a time, in this order: no customer, unknown customer, no
        ' item line, unknown item, amount without item.
        f.cmdSav.PerformClick()
        Assert.Equal("Customer Id is required", f.txtMessage.Text)
        f.corrcode.Text = "NONE"
        f.cmdSav.PerformClick()
        Assert.Equal("Customer Id NONE not found", f.txtMessage.Text)
        f.corrcode.Text = "C002"
        f.cmdSav.PerformClick()
        Assert.Equal("Enter at least one line with an item", f.txtMessage.Text)
        SetLine(f, 0, "ZZ", "1", "5")
        f.cmdSav.PerformClick()
        Assert.Equal("Item Id ZZ not found", f.txtMessage.Text)
        Assert.True(f.cmdSav.Enabled)
        SetLine(f, 0, "I02", "3", "5")
        f.BAdd.PerformClick()
        SetLine(f, 1, "", "2", "5")
        f.cmdSav.PerformClick()
        Assert.Equal("Enter the Item Id on each line with an amount", f.txtMessage.Text)
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells(0)
        f.BDel.PerformClick()
        f.prtyname.Text = "Beta Party" : f.refno.Text = "PO-9" : f.projdesc.Text = "Main" : f.invctype.SelectedItem = "SRB"
        f.cmdSav.PerformClick()
        ' The invoice takes number 2, one above invoice 1. Reopening the form shows it with net 3
        ' × 5 = 15.
        Assert.Equal("Invoice 2 saved", f.txtMessage.Text)
        Assert.False(f.cmdSav.Enabled)
        f.Close()
        f = OpenForm()
        Assert.Equal({"2", "C002", "Beta Stores", "Beta Party", "PO-9", "Main", "SRB", "15.00"}, {f.vochno.Text, f.corrcode.Text, f.corrdesc.Text, f.prtyname.Text, f.refno.Text, f.projdesc.Text, f.invctype.Text, f.tnetamnt.Text})
        f.Close()
    End Sub
End Class
