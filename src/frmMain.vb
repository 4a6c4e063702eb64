' Holds the order form's public setting fields and wires its events. The constructor builds the
' controls, then attaches the key-down and load handlers. Each button, grid and text box event
' passes straight to one form method, so these handlers keep no logic or state of their own. The
' update button and a grid double-click share funUpdateSL, and leaving either the amount or the
' price box runs GetProduct_Money.

Partial Public Class frmMain
    ''客户ID
    Public g_strShopGrade_ID As String
    ''是否使用工厂虚拟库存
    Public g_strFactory_Price_Used As String
    ''工厂类别
    Public g_nFactory_Type As Short
    ''工厂对应门店出入库类别
    Public g_nFactoryIO_Flag As Short
    ''工厂虚拟(默认向虚拟工厂领货)
    Public g_strDept_IDF As String
    Public g_strDept_NameF As String
    Public g_strDept_CodeF As String
    Public g_nFactoryIO_FlagF As Short
    ''打印模版
    Public g_strPrintTemplate As String
    Public m_nCRow As Short
    ''部门
    Public g_strDept_ID As String
    Public g_strDept_Name As String
    Public g_strDept_Code As String
    ''价格类别
    Public g_strPrice_Type_ID As String
    ''日期
    Public g_dDate As DateTime
    Public g_strProd_Round_Type As String
    Public g_strProd_Round_TypeName As String
    ''上新
    Public g_YHMB As Integer
    Public g_strFlag As Integer
    Public g_strUpLoad As Integer
    Public g_nLoad_Flag As Short
    Public g_nUpdate_Flag As Short
    Public g_nUploadFlag As Short
    Public g_strID As String

    Public g_strRequest_No As String
    Public g_nProductUpdate_Flag As Short
    Public g_strImport_ID As String
    ''连接字符串
    Public g_strVBConn As String
    Public g_strTemplateName As String
    Public g_strFactoryStockClassFlag As String
    Public g_strRequest_NoB As String
    Public g_strRequest_Type As String
    Public g_strDept_Type_Code As String
    Public g_strSelect_Flag As String
    Public g_strSaveKH_ID_Flag As String
    ''明细收销发
    Public g_strNo_Flag As String
    Public g_strRequest_Bill_Type As String
    Public g_strDept_ID_CP As String
    Public g_strShowSale_Price As String
    ''修改权限
    Public g_strUpdate_QX_Flag As String
    ''新增商品
    Public g_strXgShopOrder_AddProduct As String
    Public g_strXgShopOrder_ShowZKL As String

    ''' <summary>
    ''' InitializeComponent must run first, since the Handles clauses below depend on the WithEvents
    ''' controls it creates, and the two AddHandler calls then attach the form's own key and load
    ''' events.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.KeyDown, AddressOf frmMain_KeyDown
        AddHandler MyBase.Load, AddressOf frmMain_Load
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        funSave()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
        funAddProduct()
    End Sub

    ''' <summary>
    ''' A double-click on any cell, header cells included, goes to the same method as the update
    ''' button; nothing here checks which row was hit.
    ''' </summary>
    Private Sub dvMain_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dvMain.CellDoubleClick
        funUpdateSL()
    End Sub

    ''' <summary>
    ''' LostFocus fires whenever focus leaves the box, by Tab or mouse, so the money is recomputed
    ''' even when the value did not change.
    ''' </summary>
    Private Sub txtAmount_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtAmount.LostFocus
        GetProduct_Money()
    End Sub

    Private Sub txtProductPrice_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtProductPrice.LostFocus
        GetProduct_Money()
    End Sub

    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDel.Click
        funDelProduct()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUpdate.Click
        funUpdateSL()
    End Sub

    ''' <summary>
    ''' Left empty, so choosing a customer here triggers no work.
    ''' </summary>
    Private Sub cmbKH_ID_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbKH_ID.SelectedIndexChanged
    End Sub

    'A command whose values go in, in order, for its ? marks.
    Private Function NewCmd(ByVal conn As MySqlConnection, ByVal tran As MySqlTransaction, ByVal sql As String, ByVal ParamArray vals() As Object) As MySqlCommand
        Dim cmd As New MySqlCommand(sql, conn, tran)
        For Each v As Object In vals
            cmd.Parameters.Add(New MySqlParameter With {.Value = v})
        Next
        Return cmd
    End Function

    Private Function GetTable(ByVal sql As String, ByVal ParamArray vals() As Object) As DataTable
        Try
            Using conn As New MySqlConnection(g_strVBConn)
                Dim dt As New DataTable
                Call New MySqlDataAdapter(NewCmd(conn, Nothing, sql, vals)).Fill(dt)
                Return dt
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)
            Return Nothing
        End Try
    End Function

    Private Sub FillList(ByVal cmb As ComboBox, ByVal sql As String, ByVal value As String)
        Dim dt As DataTable = GetTable(sql)
        If dt Is Nothing Then Return
        cmb.DisplayMember = dt.Columns(1).ColumnName
        cmb.ValueMember = dt.Columns(0).ColumnName
        cmb.DataSource = dt
        cmb.SelectedValue = value & ""
    End Sub

    'The flags are on when "1".
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs)
        FillList(cmbRequest_Dept, "select dept_id, dept_name from dept", g_strDept_ID)
        FillList(cmbKH_ID, "select kh_id, kh_name from customer", g_strShopGrade_ID)
        FillList(cmbDD_Man, "select man_id, man_name from salesman", Nothing)
        FillList(cmbArea_ID, "select area_id, area_name from area", Nothing)
        txtRequest_Date.Value = g_dDate
        txtDelivery_Date.Value = g_dDate
        txtSK_Date.Value = g_dDate
        txtZKL.Visible = g_strXgShopOrder_ShowZKL = "1"
        lblzkl.Visible = txtZKL.Visible
        txtSale_Price.Visible = g_strShowSale_Price = "1"
        Label17.Visible = txtSale_Price.Visible
        btnAdd.Enabled = g_strXgShopOrder_AddProduct = "1"
        btnUpdate.Enabled = g_strUpdate_QX_Flag = "1"
        btnDel.Enabled = btnUpdate.Enabled
    End Sub

    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SelectNextControl(ActiveControl, True, True, True, True)
    End Sub

    'Money = quantity × price; the discount rate = price / sale price.
    Private Sub GetProduct_Money()
        txtProduct_Money.Text = ""
        If Not IsNumeric(txtAmount.Text) OrElse Not IsNumeric(txtProductPrice.Text) Then Return
        txtProduct_Money.Text = Format(CDec(txtAmount.Text) * CDec(txtProductPrice.Text), "0.00")
        If Val(txtSale_Price.Text) > 0 Then txtZKL.Text = Format(CDec(txtProductPrice.Text) / Val(txtSale_Price.Text), "0.00")
    End Sub

    Private Sub GetTotal()
        Dim nAmount, nMoney As Decimal
        For Each r As DataGridViewRow In dvMain.Rows
            nAmount += CDec(r.Cells(5).Value)
            nMoney += CDec(r.Cells(7).Value)
        Next
        txtTotalAmount.Text = nAmount
        txtTotalMoney.Text = Format(nMoney, "0.00")
    End Sub

    Private Sub funAddProduct()
        Dim dt As DataTable = GetTable("select product_name, product_model, product_unit, sale_price from product where product_code = ?", txtProduct_Code.Text.Trim())
        If dt Is Nothing Then Return
        If dt.Rows.Count = 0 Then
            MessageBox.Show("商品编码不存在", Text)
            Return
        End If
        Dim boxes() As TextBox = {txtProduct_Code, txtProduct_Name, txtProduct_Model, txtProduct_Unit, txtSale_Price, txtAmount, txtProductPrice, txtProduct_Money, txtZKL}
        For i As Integer = 0 To 3
            boxes(i + 1).Text = dt.Rows(0)(i) & ""
        Next
        If txtProductPrice.Text = "" Then txtProductPrice.Text = txtSale_Price.Text
        GetProduct_Money()
        If txtProduct_Money.Text = "" OrElse Val(txtAmount.Text) <= 0 Then
            MessageBox.Show("数量或单价不对", Text)
            Return
        End If
        dvMain.Rows.Add(Array.ConvertAll(boxes, Function(t) t.Text.Trim()))
        GetTotal()
        For Each t As TextBox In boxes
            t.Text = ""
        Next
    End Sub

    'SL = 数量: asks for the current line's new quantity.
    Private Sub funUpdateSL()
        Dim r As DataGridViewRow = dvMain.CurrentRow
        If r Is Nothing OrElse Not btnUpdate.Enabled Then Return
        Dim s As String = InputBox("数量", Text, r.Cells(5).Value)
        If Not IsNumeric(s) OrElse Val(s) <= 0 Then Return
        r.Cells(5).Value = s
        r.Cells(7).Value = Format(CDec(s) * CDec(r.Cells(6).Value), "0.00")
        GetTotal()
    End Sub

    Private Sub funDelProduct()
        If dvMain.CurrentRow Is Nothing OrElse MessageBox.Show("删除？", Text, MessageBoxButtons.YesNo) <> DialogResult.Yes Then Return
        dvMain.Rows.Remove(dvMain.CurrentRow)
        GetTotal()
    End Sub

    Private Sub funSave()
        If cmbKH_ID.SelectedValue Is Nothing OrElse dvMain.Rows.Count = 0 Then
            MessageBox.Show("请选择客户并录入商品", Text)
            Return
        End If
        Using conn As New MySqlConnection(g_strVBConn)
            Dim tran As MySqlTransaction = Nothing
            Try
                conn.Open()
                tran = conn.BeginTransaction()
                Dim cmd As MySqlCommand = NewCmd(conn, tran, "insert into request values (null, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, nullif(?, ''), nullif(?, ''))",
                    cmbRequest_Dept.SelectedValue, cmbKH_ID.SelectedValue, txtRequest_Date.Value.Date, txtDelivery_Date.Value.Date, txtSK_Date.Value.Date, cmbDD_Man.SelectedValue, txtDD_Man_Tel.Text, cmbSK_Type.Text, cmbArea_ID.SelectedValue, cmbBill_Type.Text, cmbSK_PJ.Text, cmbRequest_Flag.Text,
                    txtOrder_No.Text, txtAddress.Text, txtContactPerson.Text, txtTel.Text, txtMEMO.Text, txtTotalAmount.Text, txtTotalMoney.Text, txtZDZK.Text, txtKP_Money.Text)
                cmd.ExecuteNonQuery()
                For Each r As DataGridViewRow In dvMain.Rows
                    NewCmd(conn, tran, "insert into request_detail values (?, ?, ?, ?, ?, nullif(?, ''))", cmd.LastInsertedId, r.Cells(0).Value, r.Cells(5).Value, r.Cells(6).Value, r.Cells(7).Value, r.Cells(8).Value).ExecuteNonQuery()
                Next
                tran.Commit()
                g_strRequest_No = cmd.LastInsertedId
                txtNo.Text = g_strRequest_No
                MessageBox.Show("保存成功，单号：" & g_strRequest_No, Text)
            Catch ex As Exception
                If tran IsNot Nothing Then tran.Rollback()
                MessageBox.Show(ex.Message, Text)
            End Try
        End Using
    End Sub
End Class
