Imports CrystalDecisions.CrystalReports.Engine
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class OEUpdtSLS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps sales invoices of voucher type SLS in a PostgreSQL database, with a header row in
    ''' slsinvoice and numbered lines in slsinvdetail, looking customers and items up by code. On
    ''' load it reads this user's add, edit, cancel and print rights for the form and shows the
    ''' invoice with the highest voucher number. ShowRecord is the one path that fills the screen
    ''' from the database and sets mtranno and CurRec, which Edit, Cancel, Undo, Previous, Next and
    ''' printing then work from. SetMode switches between viewing and editing, and the enabled state
    ''' of the Save button doubles as the editing flag that the grid, list and print handlers test.
    ''' Line edits recompute the line and the totals at once; Save validates, rewrites the header
    ''' and lines in one transaction and reloads the invoice. A second tab lists invoices by
    ''' customer, number, type and item, in summary or detail, and a double-click there opens one.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The Finally makes the base Form release its own resources even if disposing the
            ' component container throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblLine As System.Windows.Forms.Label
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdSav As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdRev As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdExt As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents txtMessage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmdNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdEdt As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdPrev As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tnetamnt As System.Windows.Forms.TextBox
    Friend WithEvents tamount As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tstaxamnt As System.Windows.Forms.TextBox
    Friend WithEvents tdiscamnt As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BAdd As System.Windows.Forms.Button
    Friend WithEvents BDel As System.Windows.Forms.Button
    Friend WithEvents isCancel As System.Windows.Forms.Label
    Friend WithEvents vochdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents vochtype As System.Windows.Forms.TextBox
    Friend WithEvents vochno As System.Windows.Forms.TextBox
    Friend WithEvents h_corrcode As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text boxes whose Name equals a slsinvoice column are filled by ShowRecord through r(t.Name),
    ''' so renaming one of them breaks loading the invoice.
    ''' </summary>
    Friend WithEvents corrcode As System.Windows.Forms.TextBox
    Friend WithEvents corrdesc As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents findvochno As System.Windows.Forms.TextBox
    Friend WithEvents finditemcode As System.Windows.Forms.TextBox
    Friend WithEvents Findacctcode As System.Windows.Forms.TextBox
    Friend WithEvents FindItem As System.Windows.Forms.TextBox
    Friend WithEvents FindNow As System.Windows.Forms.Button
    Friend WithEvents FindAcct As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents FindGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtrefno As System.Windows.Forms.Label
    Friend WithEvents refno As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents remarks As System.Windows.Forms.TextBox
    Friend WithEvents linkvochno As System.Windows.Forms.TextBox
    Friend WithEvents ShowAdvance As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents prtyname As System.Windows.Forms.TextBox
    Friend WithEvents cmdPrvw15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdPrvw14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdPrvw11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents netbalance As System.Windows.Forms.TextBox
    Friend WithEvents custadv As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents projdesc As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents sordno As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents invctype As System.Windows.Forms.ComboBox
    Friend WithEvents cmdPrvw16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents staxinvno As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents srbinvno As System.Windows.Forms.TextBox
    Friend WithEvents cmdPrvw17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents detail_summary As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdPrvw13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdPrvw12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' These are declared with the enum VariantType, so they hold whole numbers: AddMode = True
    ''' stores -1, and tests such as If AddMode or If misErrors are true for any non-zero value.
    ''' CurRec holds the voucher number shown, or 0 when the form is blank.
    ''' </summary>
    Dim ActiInit, CurRec, AddMode, misErrors As VariantType
    Dim mQuery As String   ' SQL Query for Retrieving Records
    Dim MaxCode, CurrCode As VariantType    ' Next Unique Code
    ''' <summary>
    ''' Key of the invoice on screen, set only by ShowRecord; 0 means none, which Edit, Cancel and
    ''' printing refuse.
    ''' </summary>
    Dim mtranno As Integer
    ''' <summary>
    ''' Filled just before PickList is called, which binds its grid to whatever table this holds.
    ''' </summary>
    Dim dtFindHelpData As DataTable
    Dim mFindQuery As String
    Dim mFindCond As String
    Dim mErrMessage As String
    ''' <summary>
    ''' Taken once at load and used as the default date for new and cleared invoices, so it does not
    ''' move on if the screen stays open past midnight.
    ''' </summary>
    Dim mCurrDate As Date
    ''' <summary>
    ''' These stay False when the user has no row in userrights for this form, so every guarded
    ''' action is then refused.
    ''' </summary>
    Dim AlowAdd, AlowEdt, AlowDel, AlowPrnt As Boolean     ' For Assuring Permission for ADD/EDIT/DELETE/PRINT

    ' ---- Database ----
    Private Function OpenConn() As NpgsqlConnection
        ' The caller owns the open connection; every caller here wraps it in Using so it is closed
        ' again.
        Dim cn As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("OEUpdtSLS").ConnectionString)
        cn.Open()
        Return cn
    End Function

    ' A command whose values go in as the parameters @p0, @p1, ...
    Private Function MakeCmd(ByVal sql As String, ByVal cn As NpgsqlConnection, ByVal tr As NpgsqlTransaction, ByVal prms() As Object) As NpgsqlCommand
        Dim cmd As New NpgsqlCommand(sql, cn, tr)
        For i As Integer = 0 To prms.Length - 1
            ' The name "p" & i pairs the i-th value with the placeholder @p{i} in the SQL, so the
            ' order of prms must match the numbering; a Nothing value is sent as DBNull, which the
            ' database reads as NULL.
            cmd.Parameters.AddWithValue("p" & i, If(prms(i), DBNull.Value))
        Next
        Return cmd
    End Function

    Private Function GetData(ByVal sql As String, ByVal ParamArray prms() As Object) As DataTable
        Dim dt As New DataTable
        ' Each call opens and closes its own connection, so separate GetData calls never share a
        ' transaction.
        Using cn = OpenConn(), da As New NpgsqlDataAdapter(MakeCmd(sql, cn, Nothing, prms))
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ' ---- Opening and closing the screen ----
    Private Sub OEUpdtSLS_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        mCurrDate = Date.Today
        ' Environment.UserName is the Windows login name and Me.Name is the form's name, so the
        ' rights are looked up per login and per screen; coalesce turns NULL columns into False.
        Dim dt = GetData("SELECT coalesce(alowadd,false), coalesce(alowedt,false), coalesce(alowdel,false), coalesce(alowprnt,false) FROM userrights WHERE username=@p0 AND formname=@p1", Environment.UserName, Me.Name)
        If dt.Rows.Count > 0 Then
            AlowAdd = dt.Rows(0)(0) : AlowEdt = dt.Rows(0)(1) : AlowDel = dt.Rows(0)(2) : AlowPrnt = dt.Rows(0)(3)
        End If
        For Each r As DataRow In GetData("SELECT projdesc FROM projects ORDER BY projdesc").Rows
            projdesc.Items.Add(r(0))
        Next
        DataGridView1.AllowUserToAddRows = False : DataGridView1.AllowUserToDeleteRows = False
        ' Each entry is "column name|header text"; the order fixes the cell indexes that Save
        ' reads by position and that ShowRecord fills from ItemArray.
        For Each c In {"itemcode|Item Id", "itemdesc|Item Name", "qty|Qty", "rate|Rate", "amount|Amount", "discamnt|Discount", "staxrate|S.Tax %", "staxamnt|S.Tax", "netamnt|Net Amount"}
            DataGridView1.Columns.Add(c.Split("|")(0), c.Split("|")(1))
        Next
        ' These columns are always computed or looked up, never typed, so SetMode leaves them
        ' read-only in both modes.
        For Each c In {"itemdesc", "amount", "staxamnt", "netamnt"}
            DataGridView1.Columns(c).ReadOnly = True
        Next
        FindGrid.ReadOnly = True : FindGrid.AllowUserToAddRows = False
        detail_summary.SelectedItem = "SUMMARY"
        ' The header query that ShowRecord extends with a tranno condition; the LEFT JOIN still
        ' shows an invoice whose customer code is no longer in customers, with a blank name.
        mQuery = "SELECT h.*, c.corrdesc FROM slsinvoice h LEFT JOIN customers c ON c.corrcode = h.corrcode WHERE h.vochtype = 'SLS'"
        ' Opens on the highest voucher number, or on a blank form when there are no SLS invoices
        ' yet.
        ShowRecord(FindTranno("ORDER BY vochno DESC"))
        SetMode(False)
    End Sub

    Private Sub cmdExt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExt.Click
        Me.Close()
    End Sub

    ' ---- Showing an invoice ----
    ' The tranno of the first SLS invoice that the condition and order give; 0 when there is none.
    Private Function FindTranno(ByVal cond As String, ByVal ParamArray prms() As Object) As Integer
        ' cond is pasted after the fixed SLS filter, so it must begin with AND or ORDER BY, and
        ' any values in it go in as @p0 and on through prms.
        Dim dt = GetData("SELECT tranno FROM slsinvoice WHERE vochtype = 'SLS' " & cond & " LIMIT 1", prms)
        Return If(dt.Rows.Count = 0, 0, dt.Rows(0)(0))
    End Function

    Private Sub ClearFields()
        For Each t In {vochtype, vochno, corrcode, corrdesc, prtyname, refno, remarks, staxinvno, srbinvno, sordno}
            t.Text = ""
        Next
        ' Resetting Modified stops corrcode_Validated from looking up the code that was just
        ' cleared.
        corrcode.Modified = False
        invctype.SelectedIndex = -1
        projdesc.Text = ""
        vochdate.Value = mCurrDate
        isCancel.Visible = False
        DataGridView1.Rows.Clear()
        ' Run on the empty grid so the four totals read 0.00 and the advance fields are refreshed.
        CalcTotals()
    End Sub

    ' Shows the invoice with this tranno, its lines and totals; a blank form when there is none.
    Private Sub ShowRecord(ByVal tranno As Integer)
        ClearFields()
        Dim dt = GetData(mQuery & " AND h.tranno = @p0", tranno)
        ' Reset before the lookup so that a tranno with no invoice, such as 0, leaves the form
        ' blank with nothing marked as current.
        mtranno = 0 : CurRec = 0
        If dt.Rows.Count = 0 Then Exit Sub
        Dim r = dt.Rows(0)
        mtranno = r("tranno") : CurRec = r("vochno")
        vochtype.Text = r("vochtype") : vochno.Text = r("vochno")
        If Not IsDBNull(r("vochdate")) Then vochdate.Value = r("vochdate")
        invctype.SelectedItem = r("invctype").ToString
        ' Each box is read from the column with the same name, sordno and corrdesc included;
        ' ToString turns NULL into an empty string.
        For Each t In {corrcode, corrdesc, prtyname, refno, remarks, staxinvno, srbinvno, sordno}
            t.Text = r(t.Name).ToString
        Next
        projdesc.Text = r("projdesc").ToString
        ' Equals(True) is False for both false and NULL, so only an explicit true shows the
        ' cancelled label.
        isCancel.Visible = r("iscancel").Equals(True)
        ' The selected columns follow the grid's column order, so ItemArray fills the cells by
        ' position; lines come back in their srno order.
        For Each d As DataRow In GetData("SELECT d.itemcode, i.itemdesc, d.qty, d.rate, d.amount, d.discamnt, d.staxrate, d.staxamnt, d.netamnt FROM slsinvdetail d LEFT JOIN items i ON i.itemcode = d.itemcode WHERE d.tranno = @p0 ORDER BY d.srno", tranno).Rows
            DataGridView1.Rows.Add(d.ItemArray)
        Next
        CalcTotals()
    End Sub

    ' The four totals over the lines.
    Private Sub CalcTotals()
        Dim t(3) As Decimal, cols = {"amount", "discamnt", "staxamnt", "netamnt"}
        For Each r As DataGridViewRow In DataGridView1.Rows
            For i = 0 To 3
                ' Val reads a blank cell as 0 and a cell holding text as its leading number, so
                ' incomplete lines add nothing instead of failing.
                t(i) += Val(r.Cells(cols(i)).Value)
            Next
        Next
        tamount.Text = Format(t(0), "0.00") : tdiscamnt.Text = Format(t(1), "0.00")
        tstaxamnt.Text = Format(t(2), "0.00") : tnetamnt.Text = Format(t(3), "0.00")
        ' Called last because ShowAdv reads the net total just written to tnetamnt.
        ShowAdv()
    End Sub

    ' View mode locks the inputs; while adding or editing only Save and Undo are on the toolbar.
    Private Sub SetMode(ByVal editing As Boolean)
        For Each t In {corrcode, prtyname, refno, remarks, staxinvno, srbinvno}
            t.ReadOnly = Not editing
        Next
        For Each c As Control In {vochdate, invctype, projdesc, h_corrcode, BAdd, BDel}
            c.Enabled = editing
        Next
        For Each c In {"itemcode", "qty", "rate", "discamnt", "staxrate"}
            DataGridView1.Columns(c).ReadOnly = Not editing
        Next
        For Each it As ToolStripItem In ToolStrip.Items
            ' A toolbar item is enabled when being Save or Undo matches the mode: in editing only
            ' those two are on, in viewing every other item, separators included, is on and those
            ' two are off.
            it.Enabled = (it Is cmdSav OrElse it Is cmdRev) = editing
        Next
    End Sub

    ' ---- New invoice ----
    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNew.Click
        If Not AlowAdd Then txtMessage.Text = "You are not allowed to add invoices" : Exit Sub
        ClearFields()
        ' This number is only shown; Save computes the stored voucher number again inside its
        ' INSERT, so it can come out higher if another SLS invoice is saved first.
        MaxCode = GetData("SELECT coalesce(max(vochno), 0) + 1 FROM slsinvoice WHERE vochtype = 'SLS'").Rows(0)(0)
        vochtype.Text = "SLS" : vochno.Text = CInt(MaxCode)
        vochdate.Value = mCurrDate
        invctype.SelectedItem = "COMMERCIAL"
        ' Starts the invoice with one empty line ready for an item code; mtranno is left as it
        ' was, so Undo returns to the invoice shown before New.
        DataGridView1.Rows.Add()
        AddMode = True
        SetMode(True)
        txtMessage.Text = "New invoice"
    End Sub

    ' ---- Customer ----
    Private Sub corrcode_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles corrcode.Validated
        ' Acts only while the box is editable and its text was changed by the user; Modified is
        ' cleared first so a later Validated does not repeat the lookup.
        If Not corrcode.ReadOnly AndAlso corrcode.Modified Then corrcode.Modified = False : FillCustomer()
    End Sub

    Private Sub FillCustomer()
        corrdesc.Text = ""
        If Trim(corrcode.Text) <> "" Then
            Dim dt = GetData("SELECT corrdesc FROM customers WHERE corrcode = @p0", Trim(corrcode.Text))
            If dt.Rows.Count = 0 Then
                txtMessage.Text = "Customer Id " & corrcode.Text & " not found"
            Else
                ' Picking or typing a customer overwrites the party name with the customer's name;
                ' when the code is not found the party name is kept and only the name field is
                ' blanked.
                corrdesc.Text = dt.Rows(0)(0).ToString : prtyname.Text = corrdesc.Text
            End If
        End If
        ShowAdv()
    End Sub

    Private Sub h_corrcode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles h_corrcode.Click
        ' The quoted aliases become the picker's column headers; the code stays first because
        ' PickList returns column 0.
        dtFindHelpData = GetData("SELECT corrcode AS ""Customer Id"", corrdesc AS ""Customer Name"" FROM customers ORDER BY corrcode")
        Dim code = PickList("Customers")
        If code <> "" Then corrcode.Text = code : FillCustomer()
    End Sub

    ' A small list of dtFindHelpData; double-click or Enter picks the row's first column, closing picks nothing.
    Private Function PickList(ByVal title As String) As String
        Dim picked = ""
        Using frm As New Form, grd As New DataGridView
            frm.Text = title : frm.Size = New Size(450, 350) : frm.StartPosition = FormStartPosition.CenterParent
            grd.Dock = DockStyle.Fill : grd.ReadOnly = True : grd.AllowUserToAddRows = False
            grd.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            grd.DataSource = dtFindHelpData
            ' The lambda writes to the outer picked variable, which is what PickList returns after
            ' ShowDialog ends; closing the window any other way leaves it empty.
            Dim pick = Sub()
                           If grd.CurrentRow Is Nothing Then Exit Sub
                           picked = grd.CurrentRow.Cells(0).Value.ToString
                           frm.Close()
                       End Sub
            ' RowIndex is -1 for the header row, so double-clicking a column header picks nothing.
            AddHandler grd.CellDoubleClick, Sub(s, ev) If ev.RowIndex >= 0 Then pick()
            AddHandler grd.KeyDown, Sub(s, ev)
                                        If ev.KeyCode <> Keys.Enter Then Exit Sub
                                        ' Handled is set so that Enter picks the current row
                                        ' without its usual processing by the grid.
                                        ev.Handled = True
                                        pick()
                                    End Sub
            frm.Controls.Add(grd)
            frm.ShowDialog(Me)
        End Using
        Return picked
    End Function

    ' ---- Lines ----
    Private Sub BAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BAdd.Click
        DataGridView1.Rows.Add()
    End Sub

    Private Sub BDel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BDel.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' The row is removed from the grid only; the database changes only when Save rewrites all
        ' lines.
        DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
        CalcTotals()
    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Outside editing the form fills cells itself, so the guard keeps those changes from
        ' running lookups or recalculations; the header row is skipped too.
        If Not cmdSav.Enabled OrElse e.RowIndex < 0 Then Exit Sub
        Dim r = DataGridView1.Rows(e.RowIndex), col = DataGridView1.Columns(e.ColumnIndex).Name
        If col = "itemcode" Then
            Dim code = Trim(r.Cells(col).Value & "")
            Dim dt = GetData("SELECT itemdesc FROM items WHERE itemcode = @p0", code)
            ' Setting itemdesc raises this event again, but for a column not handled here, so it
            ' stops there; an unknown or blank code leaves the name blank.
            r.Cells("itemdesc").Value = If(dt.Rows.Count = 0, "", dt.Rows(0)(0).ToString)
            If dt.Rows.Count = 0 AndAlso code <> "" Then txtMessage.Text = "Item Id " & code & " not found"
        ElseIf {"qty", "rate", "discamnt", "staxrate"}.Contains(col) Then
            Dim Num = Function(c As String) CDec(Val(r.Cells(c).Value))
            Dim Round2 = Function(x As Decimal) Math.Round(x, 2, MidpointRounding.AwayFromZero)
            ' Example: qty 3 and rate 12.345 give 37.035, rounded half away from zero to 37.04;
            ' with discount 2.00 and tax rate 17, the tax is 35.04 × 17 / 100 = 5.9568, so 5.96,
            ' and net is 37.04 − 2.00 + 5.96 = 41.00.
            Dim amount = Round2(Num("qty") * Num("rate")), disc = Num("discamnt")
            Dim stax = Round2((amount - disc) * Num("staxrate") / 100)
            ' Writing amount, staxamnt and netamnt raises this event for those columns, which fall
            ' through both branches, so the calculation does not repeat itself.
            r.Cells("amount").Value = amount : r.Cells("staxamnt").Value = stax
            r.Cells("netamnt").Value = Round2(amount - disc + stax)
            CalcTotals()
        End If
    End Sub

    ' ---- Advance ----
    Private Sub ShowAdvance_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ShowAdvance.CheckedChanged
        ShowAdv()
    End Sub

    Private Sub ShowAdv()
        custadv.Text = "" : netbalance.Text = ""
        If Not ShowAdvance.Checked Then Exit Sub
        ' A blank or unknown customer code finds no row, and the advance is then taken as 0.
        Dim dt = GetData("SELECT coalesce(custadv, 0) FROM customers WHERE corrcode = @p0", Trim(corrcode.Text))
        Dim adv As Decimal = If(dt.Rows.Count = 0, 0, dt.Rows(0)(0))
        custadv.Text = Format(adv, "0.00")
        ' Example: a net total of 1000.00 and an advance of 250.00 show a balance of 750.00; CDec
        ' relies on tnetamnt always holding a number formatted by CalcTotals.
        netbalance.Text = Format(CDec(tnetamnt.Text) - adv, "0.00")
    End Sub

    ' ---- Save ----
    Private Sub CheckData()
        mErrMessage = ""
        ' The item codes of all non-blank lines, trimmed, with duplicates kept; a line with no
        ' code is otherwise ignored by Save.
        Dim codes = (From r As DataGridViewRow In DataGridView1.Rows Let c = Trim(r.Cells("itemcode").Value & "") Where c <> "" Select c).ToList
        If Trim(corrcode.Text) = "" Then
            mErrMessage = "Customer Id is required"
        ElseIf GetData("SELECT 1 FROM customers WHERE corrcode = @p0", Trim(corrcode.Text)).Rows.Count = 0 Then
            mErrMessage = "Customer Id " & corrcode.Text & " not found"
        ElseIf codes.Count = 0 Then
            mErrMessage = "Enter at least one line with an item"
        ElseIf (From r As DataGridViewRow In DataGridView1.Rows Where Trim(r.Cells("itemcode").Value & "") = "" AndAlso (Val(r.Cells("amount").Value) <> 0 OrElse Val(r.Cells("netamnt").Value) <> 0)).Any Then
            mErrMessage = "Enter the Item Id on each line with an amount"
        Else
            For Each c In codes
                ' One query per code, and the first code not found sets the message and ends the
                ' check.
                If GetData("SELECT 1 FROM items WHERE itemcode = @p0", c).Rows.Count = 0 Then mErrMessage = "Item Id " & c & " not found" : Exit For
            Next
        End If
        ' The first failing check in this order sets the message; misErrors is non-zero exactly
        ' when a message was set.
        misErrors = mErrMessage <> ""
    End Sub

    Private Sub cmdSav_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSav.Click
        corrcode_Validated(corrcode, EventArgs.Empty)   ' a toolbar click does not take the focus from Customer Id
        ' Commits a cell still being typed in, so its CellValueChanged recalculation runs before
        ' the data is checked and saved.
        DataGridView1.EndEdit()
        CheckData()
        If misErrors Then txtMessage.Text = mErrMessage : Exit Sub
        Dim tranno = mtranno
        ' Header and lines are written in one transaction, and leaving the Using block without
        ' Commit rolls it back, so an error leaves the invoice as it was.
        Using cn = OpenConn(), tr = cn.BeginTransaction()
            ' Parameters @p0 to @p8 are the header fields in column order and @p9 is the key; the
            ' INSERT takes only the first nine.
            Dim hdr() As Object = {vochdate.Value.Date, invctype.Text, Trim(corrcode.Text), prtyname.Text, projdesc.Text, refno.Text, remarks.Text, staxinvno.Text, srbinvno.Text, tranno}
            If AddMode Then
                ' The voucher number is max + 1 worked out inside the INSERT itself, and RETURNING
                ' gives back the new tranno that the lines then use.
                tranno = MakeCmd("INSERT INTO slsinvoice (vochtype, vochno, vochdate, invctype, corrcode, prtyname, projdesc, refno, remarks, staxinvno, srbinvno) " &
                    "SELECT 'SLS', coalesce(max(vochno), 0) + 1, @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8 FROM slsinvoice WHERE vochtype = 'SLS' RETURNING tranno", cn, tr, hdr.Take(9).ToArray).ExecuteScalar()
            Else
                MakeCmd("UPDATE slsinvoice SET vochdate = @p0, invctype = @p1, corrcode = @p2, prtyname = @p3, projdesc = @p4, refno = @p5, remarks = @p6, staxinvno = @p7, srbinvno = @p8 WHERE tranno = @p9", cn, tr, hdr).ExecuteNonQuery()
                ' Existing lines are deleted and then written again from the grid, so line numbers
                ' are renumbered 1, 2, 3 and so on on every save.
                MakeCmd("DELETE FROM slsinvdetail WHERE tranno = @p0", cn, tr, {tranno}).ExecuteNonQuery()
            End If
            Dim srno = 0
            For Each r As DataGridViewRow In DataGridView1.Rows
                ' Lines without an item code are not saved and take no line number.
                If Trim(r.Cells("itemcode").Value & "") = "" Then Continue For
                srno += 1
                Dim v() As Object = {tranno, srno, Trim(r.Cells("itemcode").Value), 0, 0, 0, 0, 0, 0, 0}
                For i = 3 To 9
                    ' Parameters 3 to 9 come from grid cells 2 to 8, that is qty, rate, amount,
                    ' discamnt, staxrate, staxamnt and netamnt, skipping item code at 0 and item
                    ' name at 1.
                    v(i) = Val(r.Cells(i - 1).Value)
                Next
                MakeCmd("INSERT INTO slsinvdetail (tranno, srno, itemcode, qty, rate, amount, discamnt, staxrate, staxamnt, netamnt) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)", cn, tr, v).ExecuteNonQuery()
            Next
            tr.Commit()
        End Using
        AddMode = False
        ' Reloading from the database shows the stored voucher number, which after an add can
        ' differ from the one shown at New.
        ShowRecord(tranno)
        SetMode(False)
        txtMessage.Text = "Invoice " & vochno.Text & " saved"
    End Sub

    ' ---- Edit, Undo, Cancel ----
    Private Sub cmdEdt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdEdt.Click
        ' Checked in this order, so a user without edit rights sees that message even when no
        ' invoice is shown.
        If Not AlowEdt Then
            txtMessage.Text = "You are not allowed to edit invoices"
        ElseIf mtranno = 0 Then
            txtMessage.Text = "No invoice to edit"
        ElseIf isCancel.Visible Then
            txtMessage.Text = "A cancelled invoice cannot be edited"
        Else
            AddMode = False
            SetMode(True)
            txtMessage.Text = "Editing invoice " & vochno.Text
        End If
    End Sub

    Private Sub cmdRev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdRev.Click
        AddMode = False
        ' After New, mtranno still holds the invoice shown before, so Undo brings that invoice
        ' back; if none was shown, the form becomes blank.
        ShowRecord(mtranno)
        SetMode(False)
        txtMessage.Text = "Changes undone"
    End Sub

    Private Sub cmdDel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDel.Click
        If Not AlowDel Then
            txtMessage.Text = "You are not allowed to cancel invoices"
        ElseIf mtranno = 0 Then
            txtMessage.Text = "No invoice to cancel"
        ElseIf isCancel.Visible Then
            txtMessage.Text = "Invoice " & vochno.Text & " is already cancelled"
        Else
            Using cn = OpenConn()
                ' Cancelling only sets the iscancel flag; the header and its lines stay in the
                ' tables and keep their voucher number.
                MakeCmd("UPDATE slsinvoice SET iscancel = true WHERE tranno = @p0", cn, Nothing, {mtranno}).ExecuteNonQuery()
            End Using
            ShowRecord(mtranno)
            txtMessage.Text = "Invoice " & vochno.Text & " cancelled"
        End If
    End Sub

    ' ---- Previous and Next ----
    Private Sub cmdPrev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrev.Click
        ' Steps by voucher number, not by key; with a blank form CurRec is 0, so Previous finds
        ' nothing and Next opens the lowest number.
        MoveTo(FindTranno("AND vochno < @p0 ORDER BY vochno DESC", CInt(CurRec)), "This is the first invoice")
    End Sub

    Private Sub cmdNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNext.Click
        MoveTo(FindTranno("AND vochno > @p0 ORDER BY vochno", CInt(CurRec)), "This is the last invoice")
    End Sub

    Private Sub MoveTo(ByVal tranno As Integer, ByVal atEnd As String)
        ' At either end the current invoice stays on screen and only the message changes.
        If tranno = 0 Then txtMessage.Text = atEnd : Exit Sub
        ShowRecord(tranno)
        txtMessage.Text = ""
    End Sub

    ' ---- List-View ----
    Private Sub cmdFind_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdFind.Click
        ' Only switches to the list tab; the search runs when FindNow is pressed.
        TabControl1.SelectedTab = TabPage2
    End Sub

    Private Sub FindNow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FindNow.Click
        Dim prms As New List(Of Object)
        Dim P = Function(value As Object) As String
                    prms.Add(value)
                    Return "@p" & (prms.Count - 1)
                End Function
        ' P appends a value to prms and returns its placeholder, so numbering follows call order;
        ' for example customer Id "ab" and voucher 12 give "strpos(lower(h.corrcode), lower(@p0))
        ' > 0 AND h.vochno = @p1" with prms {"ab", 12}. Part matches case-insensitively anywhere
        ' in the column and adds nothing for an empty box.
        Dim Part = Function(col As String, box As TextBox) If(Trim(box.Text) = "", "", " AND strpos(lower(" & col & "), lower(" & P(Trim(box.Text)) & ")) > 0")
        ' Assigned rather than appended, so conditions from an earlier search do not carry over.
        mFindCond = Part("h.corrcode", Findacctcode) & Part("c.corrdesc", FindAcct)
        If Trim(findvochno.Text) <> "" Then mFindCond &= " AND h.vochno = " & P(Val(findvochno.Text))
        Dim types As New List(Of String)
        If CheckBox1.Checked Then types.Add("COMMERCIAL")
        If CheckBox2.Checked Then types.Add("SALESTAX")
        If CheckBox3.Checked Then types.Add("SRB")
        ' The checked types go in as one array parameter tested with ANY; with no box checked,
        ' every type is listed.
        If types.Count > 0 Then mFindCond &= " AND h.invctype = ANY(" & P(types.ToArray) & ")"
        Dim itemCond = Part("d.itemcode", finditemcode) & Part("i.itemdesc", FindItem)
        ' DETAIL gives one row per matching line; any other choice gives one row per invoice with
        ' its net total from the lines and its cancelled flag.
        If detail_summary.Text = "DETAIL" Then
            mFindQuery = "SELECT h.vochno, h.vochdate, h.corrcode, c.corrdesc, d.itemcode, i.itemdesc, d.qty, d.rate, d.netamnt FROM slsinvoice h JOIN slsinvdetail d ON d.tranno = h.tranno " &
                "LEFT JOIN customers c ON c.corrcode = h.corrcode LEFT JOIN items i ON i.itemcode = d.itemcode WHERE h.vochtype = 'SLS'" & mFindCond & itemCond & " ORDER BY h.vochno, d.srno"
        Else
            ' In the summary, item conditions go into EXISTS so an invoice is listed once however
            ' many of its lines match.
            If itemCond <> "" Then mFindCond &= " AND EXISTS (SELECT 1 FROM slsinvdetail d LEFT JOIN items i ON i.itemcode = d.itemcode WHERE d.tranno = h.tranno" & itemCond & ")"
            mFindQuery = "SELECT h.vochno, h.vochdate, h.invctype, h.corrcode, c.corrdesc, (SELECT sum(d.netamnt) FROM slsinvdetail d WHERE d.tranno = h.tranno) AS netamnt, h.iscancel " &
                "FROM slsinvoice h LEFT JOIN customers c ON c.corrcode = h.corrcode WHERE h.vochtype = 'SLS'" & mFindCond & " ORDER BY h.vochno"
        End If
        FindGrid.DataSource = GetData(mFindQuery, prms.ToArray)
        txtMessage.Text = FindGrid.Rows.Count & " row(s) found"
    End Sub

    Private Sub FindGrid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles FindGrid.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' Opening another invoice while editing would discard the unsaved changes, so it is
        ' refused until Save or Undo.
        If cmdSav.Enabled Then txtMessage.Text = "Save or undo the invoice first" : Exit Sub
        ' Both list shapes have a vochno column; a number no longer present gives tranno 0 and
        ' thus a blank form.
        ShowRecord(FindTranno("AND vochno = @p0", FindGrid.Rows(e.RowIndex).Cells("vochno").Value))
        TabControl1.SelectedTab = TabPage1
    End Sub

    ' ---- Printing ----
    Private Sub cmdPrvw_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrvw11.Click, cmdPrvw12.Click, cmdPrvw13.Click, cmdPrvw14.Click, cmdPrvw15.Click, cmdPrvw16.Click, cmdPrvw17.Click
        ' Each print button is tied to its report by the button's Name, so renaming a button
        ' silently stops it printing.
        Select Case CType(sender, ToolStripItem).Name
            Case "cmdPrvw11" : PrintInvoice("SLSCommLtrHd")
            Case "cmdPrvw12" : PrintInvoice("SLSStaxLtrHd")
            Case "cmdPrvw13" : PrintInvoice("SLSSRBLtrHd")
            Case "cmdPrvw14" : PrintInvoice("SLSQualera")
            Case "cmdPrvw15" : PrintInvoice("SLSZenmeVia")
            Case "cmdPrvw16" : PrintInvoice("SLSSalesTax")
            Case "cmdPrvw17" : PrintInvoice("SLSSRB")
        End Select
    End Sub

    ' Prints the invoice shown, its header with each of its lines, with the report Reports\<rptName>.rpt.
    Private Sub PrintInvoice(ByVal rptName As String)
        If Not AlowPrnt Then txtMessage.Text = "You are not allowed to print invoices" : Exit Sub
        ' Refused while adding or editing, since the report is read from the database and would
        ' not show unsaved changes.
        If mtranno = 0 OrElse cmdSav.Enabled Then txtMessage.Text = "Show a saved invoice to print" : Exit Sub
        ' Each row carries the header fields with one line; the inner join on lines means an
        ' invoice with no lines gives an empty table.
        Dim dt = GetData("SELECT h.vochtype, h.vochno, h.vochdate, h.invctype, h.corrcode, c.corrdesc, h.prtyname, h.projdesc, h.refno, h.staxinvno, h.srbinvno, h.remarks, " &
            "d.itemcode, i.itemdesc, d.qty, d.rate, d.amount, d.discamnt, d.staxrate, d.staxamnt, d.netamnt FROM slsinvoice h JOIN slsinvdetail d ON d.tranno = h.tranno " &
            "LEFT JOIN customers c ON c.corrcode = h.corrcode LEFT JOIN items i ON i.itemcode = d.itemcode WHERE h.tranno = @p0 ORDER BY d.srno", mtranno)
        Dim rpt As New ReportDocument
        rpt.Load(Path.Combine(Application.StartupPath, "Reports", rptName & ".rpt"))
        rpt.SetDataSource(dt)
        ' Sends one copy straight to the default printer, without a preview, uncollated, with 0
        ' and 0 as the page range so every page is printed.
        rpt.PrintToPrinter(1, False, 0, 0)
        txtMessage.Text = "Invoice " & vochno.Text & " printed"
    End Sub
End Class
