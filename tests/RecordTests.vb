''' <summary>
''' Covers Edit, Save, Undo, Cancel and Previous/Next on stored invoices, reopening the form where
''' needed to confirm what was written. Cancel marks an invoice rather than removing it, and
''' navigation skips absent numbers.
''' </summary>
Public Class RecordTests
    <Fact>
    Sub EditSavesTheSameInvoice()
        Reset()
        AddInvoice(1) : AddInvoice(2)
        Dim f = OpenForm()
        f.DataGridView1.Rows(0).Selected = True
        ' While an invoice is only being viewed, the grid's Delete key handling, called through
        ' reflection, removes no line.
        GetType(DataGridView).GetMethod("ProcessDeleteKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.DataGridView1, {Keys.Delete})
        Assert.Equal(2, f.DataGridView1.Rows.Count)
        f.cmdEdt.PerformClick()
        Assert.False(f.corrcode.ReadOnly)
        f.refno.Text = "PO-7"
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells(0)
        f.BDel.PerformClick()
        f.cmdSav.PerformClick()
        Assert.Equal("Invoice 2 saved", f.txtMessage.Text)
        f.Close()
        f = OpenForm()
        Assert.Equal({"2", "PO-7", "222.30"}, {f.vochno.Text, f.refno.Text, f.tnetamnt.Text})
        Assert.Equal(1, f.DataGridView1.Rows.Count)
        ' Previous from 2 reaches invoice 1, so the edit kept the number instead of adding an
        ' invoice.
        f.cmdPrev.PerformClick()
        Assert.Equal("1", f.vochno.Text)
        f.Close()
    End Sub

    <Fact>
    Sub UndoDropsUnsavedChanges()
        Reset()
        AddInvoice(1)
        Dim f = OpenForm()
        f.cmdEdt.PerformClick()
        f.refno.Text = "PO-7"
        f.BAdd.PerformClick()
        ' Undo restores the stored header and both lines, dropping the typed reference and the
        ' added row.
        f.cmdRev.PerformClick()
        Assert.Equal({"", "1"}, {f.refno.Text, f.vochno.Text})
        Assert.Equal(2, f.DataGridView1.Rows.Count)
        f.cmdNew.PerformClick()
        ' Undo after New returns to invoice 1 in view mode.
        f.cmdRev.PerformClick()
        Assert.Equal({"1", "272.30"}, {f.vochno.Text, f.tnetamnt.Text})
        Assert.False(f.cmdSav.Enabled)
        Assert.True(f.corrcode.ReadOnly)
        f.Close()
    End Sub

    <Fact>
    Sub CancelMarksInvoiceCancelled()
        Reset()
        AddInvoice(1)
        Dim f = OpenForm()
        f.cmdDel.PerformClick()
        Assert.True(f.isCancel.Visible)
        ' A second cancel is refused, and so is editing a cancelled invoice.
        f.cmdDel.PerformClick()
        Assert.Equal("Invoice 1 is already cancelled", f.txtMessage.Text)
        f.cmdEdt.PerformClick()
        Assert.Equal("A cancelled invoice cannot be edited", f.txtMessage.Text)
        f.Close()
        f = OpenForm()
        Assert.True(f.isCancel.Visible)
        Assert.Equal("1", f.vochno.Text)
        f.Close()
    End Sub

    <Fact>
    Sub CancelIsRefusedWithoutDeleteRight()
        Reset(False)
        AddInvoice(1)
        Dim f = OpenForm()
        f.cmdDel.PerformClick()
        Assert.Contains("not allowed", f.txtMessage.Text)
        f.Close()
        ' The refused cancel left the flag unset.
        Assert.False(OpenForm().isCancel.Visible)
    End Sub

    <Fact>
    Sub PreviousAndNextMoveBetweenInvoices()
        Reset()
        AddInvoice(1) : AddInvoice(3) : AddInvoice(7)
        Dim f = OpenForm()
        ' Invoice 7 is cancelled, and numbers 4 to 6 do not exist.
        f.cmdDel.PerformClick()
        f.cmdNext.PerformClick()
        Assert.Equal("This is the last invoice", f.txtMessage.Text)
        ' Previous from 7 goes straight to 3, skipping the missing numbers.
        f.cmdPrev.PerformClick()
        Assert.Equal("3", f.vochno.Text)
        Assert.False(f.isCancel.Visible)
        f.cmdPrev.PerformClick()
        f.cmdPrev.PerformClick()
        Assert.Equal({"1", "This is the first invoice"}, {f.vochno.Text, f.txtMessage.Text})
        f.cmdNext.PerformClick() : f.cmdNext.PerformClick()
        Assert.Equal("7", f.vochno.Text)
        Assert.True(f.isCancel.Visible)
        Assert.Equal(2, f.DataGridView1.Rows.Count)
        f.Close()
    End Sub
End Class
