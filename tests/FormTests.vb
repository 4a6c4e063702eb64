' Drives frmMain end to end against the sample database. Each test opens a form with Open, types
' lines in with AddLine or clicks buttons, then checks totals, grid cells or stored rows. Answer
' wraps any action that raises a modal dialog and returns how many dialogs it closed. Query checks
' what Save wrote over a separate connection.
Imports Xunit

' Drives frmMain through its controls against the sample data of src/schema.sql.
Public Class FormTests
    Const Conn As String = "Server=127.0.0.1;Database=xgshop;User ID=xg;Password=xg"

    ''' <summary>
    ''' Show raises Load, so the lists and defaults are already filled by the time Open returns.
    ''' </summary>
    Function Open(Optional ByVal strConn As String = Conn) As frmMain
        Dim f As New frmMain With {.g_strVBConn = strConn, .g_strDept_ID = "02", .g_strShopGrade_ID = "K02", .g_dDate = #12/1/2026#, .g_strXgShopOrder_AddProduct = "1", .g_strUpdate_QX_Flag = "1"}
        f.Show()
        Return f
    End Function

    'Runs act while a timer answers each dialog: text into its text box, then result. Counts them.
    Function Answer(ByVal act As Action, Optional ByVal result As DialogResult = DialogResult.OK, Optional ByVal text As String = "") As Integer
        Dim n As Integer, t As New Timer With {.Interval = 200}
        ' A Windows Forms timer still ticks inside a modal dialog's message loop, so it fires
        ' while act is blocked on that dialog.
        AddHandler t.Tick, Sub()
                               Dim d As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                               ' When no dialog is up yet, the last open form is frmMain, and that
                               ' tick does nothing.
                               If TypeOf d Is frmMain Then Return
                               For Each c As Control In d.Controls
                                   If TypeOf c Is TextBox Then c.Text = text
                               Next
                               ' Setting DialogResult closes the modal form, and each tick closes
                               ' at most one, so a chain of dialogs is counted one by one.
                               d.DialogResult = result
                               n += 1
                           End Sub
        t.Start()
        act()
        t.Stop()
        Return n
    End Function

    ''' <summary>
    ''' With an empty price the form picks the price itself. The totals below imply 50 per unit for
    ''' P001.
    ''' </summary>
    Sub AddLine(ByVal f As frmMain, ByVal code As String, ByVal amount As String, Optional ByVal price As String = "")
        f.txtProduct_Code.Text = code
        f.txtAmount.Text = amount
        f.txtProductPrice.Text = price
        f.btnAdd.PerformClick()
    End Sub

    Function Query(ByVal sql As String) As Object
        Using c As New MySqlConnection(Conn)
            c.Open()
            Return New MySqlCommand(sql, c).ExecuteScalar()
        End Using
    End Function

    <Fact> Sub OpenFillsListsAndDefaults()
        Dim f = Open()
        Assert.Equal(2, f.cmbDD_Man.Items.Count)
        Assert.Equal("联合超市", f.cmbKH_ID.Text)
        Assert.Equal(#12/1/2026#, f.txtSK_Date.Value)
        Assert.False(f.txtZKL.Visible)
        ' An unreachable port makes the form report its failure through four dialogs.
        Assert.Equal(4, Answer(Sub() Open("Server=127.0.0.1;Port=1")))
    End Sub

    <Fact> Sub AddRefusesBadLinesAndSumsTotals()
        Dim f = Open()
        Assert.Equal(1, Answer(Sub() AddLine(f, "NONE", "1")))
        Assert.Equal(1, Answer(Sub() AddLine(f, "P001", "x")))
        Assert.Equal(1, Answer(Sub() AddLine(f, "P001", "0")))
        AddLine(f, "P001", "2")
        AddLine(f, "P002", "1", "100")
        Assert.Equal("0.83", f.dvMain.Rows(1).Cells(8).Value)
        ' P001 at 2 × 50 = 100 plus P002 at 1 × 100 = 100 gives 3 units and 200.00.
        Assert.Equal("3 200.00", f.txtTotalAmount.Text & " " & f.txtTotalMoney.Text)
    End Sub

    <Fact> Sub UpdateAndDeleteChangeTotals()
        Dim f = Open()
        AddLine(f, "P001", "2")
        ' Cancel must leave the amount at 2. Only the OK answer applies 5, giving 5 × 50 = 250.00.
        Answer(Sub() f.btnUpdate.PerformClick(), DialogResult.Cancel, "9")
        Answer(Sub() f.btnUpdate.PerformClick(), DialogResult.OK, "5")
        Assert.Equal("5 250.00", f.txtTotalAmount.Text & " " & f.txtTotalMoney.Text)
        Answer(Sub() f.btnDel.PerformClick(), DialogResult.Yes)
        Assert.Equal("0.00", f.txtTotalMoney.Text)
    End Sub

    <Fact> Sub EnterMovesToNextBox()
        Dim f = Open()
        f.ActiveControl = f.txtAmount
        ' OnKeyDown is protected, so it is called through reflection to simulate Enter while
        ' txtAmount has focus.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New KeyEventArgs(Keys.Enter)})
        Assert.Same(f.txtProductPrice, f.ActiveControl)
    End Sub

    <Fact> Sub SaveRefusesThenStoresHeaderAndLines()
        Dim f = Open()
        Dim before = Query("select count(*) from request")
        Answer(Sub() f.btnSave.PerformClick())
        Assert.Equal(before, Query("select count(*) from request"))
        AddLine(f, "P001", "2")
        AddLine(f, "P002", "3", "70")
        Answer(Sub() f.btnSave.PerformClick())
        ' The header and both lines share the request_no shown in txtNo. The total is 100 + 3 × 70
        ' = 310.00, over 2 + 3 = 5 units in two detail rows.
        Assert.Equal("K02 310.00 5.00 2", Query("select concat(kh_id, ' ', total_money, ' ', sum(amount), ' ', count(*)) from request join request_detail using (request_no) where request_no = " & f.txtNo.Text))
    End Sub
End Class
