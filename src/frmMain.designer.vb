<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents txtTotalMoney As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents txtTotalAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pro As System.Windows.Forms.ProgressBar
    Friend WithEvents lblDate1 As System.Windows.Forms.Label
    Friend WithEvents txtRequest_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbRequest_Dept As System.Windows.Forms.ComboBox
    Friend WithEvents txtNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxP As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtOrder_No As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtMEMO As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents txtProduct_Unit As System.Windows.Forms.TextBox
    Friend WithEvents txtSale_Price As System.Windows.Forms.TextBox
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtProduct_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents dvMain As System.Windows.Forms.DataGridView
    Friend WithEvents txtProduct_Code As System.Windows.Forms.TextBox
    Friend WithEvents txtProduct_Model As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtContactPerson As System.Windows.Forms.TextBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtProductPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtProduct_Money As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtDelivery_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDate2 As System.Windows.Forms.Label
    Friend WithEvents cmbRequest_Flag As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents bgZDZK As System.Windows.Forms.GroupBox
    Friend WithEvents txtZDZK As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents btnZDZK As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbKH_ID As System.Windows.Forms.ComboBox
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents txtSK_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbDD_Man As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSK_Type As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmbArea_ID As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents PType As System.Windows.Forms.Panel
    Friend WithEvents cmbBill_Type As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtDD_Man_Tel As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cmbSK_PJ As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtZKL As System.Windows.Forms.TextBox
    Friend WithEvents lblzkl As System.Windows.Forms.Label
    Friend WithEvents txtKP_Money As System.Windows.Forms.TextBox
    Friend WithEvents lblKP_Money As System.Windows.Forms.Label

    'Creates each control with its caption, place and size inside its parent.
    Private Function NewCtl(Of T As {Control, New})(ByVal parent As Control, ByVal text As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, Optional ByVal h As Integer = 21) As T
        Dim c As New T With {.Text = text, .Location = New Point(x, y), .Size = New Size(w, h)}
        parent.Controls.Add(c)
        Return c
    End Function

    'Creates a control with its caption label in the 60 pixels to its left.
    Private Function NewField(Of T As {Control, New})(ByVal parent As Control, ByRef label As Label, ByVal caption As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer) As T
        label = NewCtl(Of Label)(parent, caption, x - 60, y + 3, 60)
        Return NewCtl(Of T)(parent, "", x, y, w)
    End Function

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ClientSize = New Size(820, 650)
        Me.KeyPreview = True
        Me.Text = "订货单"
        Label18 = NewCtl(Of Label)(Me, "订货单", 10, 5, 200, 20)
        GroupBox1 = NewCtl(Of GroupBox)(Me, "单据信息", 5, 28, 810, 175)
        txtNo = NewField(Of TextBox)(GroupBox1, Label2, "单号", 70, 20, 125)
        txtNo.ReadOnly = True
        cmbRequest_Dept = NewField(Of ComboBox)(GroupBox1, Label8, "部门", 270, 20, 125)
        cmbKH_ID = NewField(Of ComboBox)(GroupBox1, Label23, "客户", 470, 20, 125)
        cmbRequest_Flag = NewField(Of ComboBox)(GroupBox1, Label21, "状态", 670, 20, 125)
        txtRequest_Date = NewField(Of DateTimePicker)(GroupBox1, lblDate1, "订货日期", 70, 50, 125)
        txtDelivery_Date = NewField(Of DateTimePicker)(GroupBox1, lblDate2, "交货日期", 270, 50, 125)
        txtSK_Date = NewField(Of DateTimePicker)(GroupBox1, Label3, "收款日期", 470, 50, 125)
        For Each d As DateTimePicker In New DateTimePicker() {txtRequest_Date, txtDelivery_Date, txtSK_Date}
            d.Format = DateTimePickerFormat.Short
        Next
        cmbSK_Type = NewField(Of ComboBox)(GroupBox1, Label24, "收款方式", 670, 50, 125)
        cmbDD_Man = NewField(Of ComboBox)(GroupBox1, Label20, "业务员", 70, 80, 125)
        txtDD_Man_Tel = NewField(Of TextBox)(GroupBox1, Label27, "业务员电话", 270, 80, 125)
        cmbArea_ID = NewField(Of ComboBox)(GroupBox1, Label26, "区域", 470, 80, 125)
        txtOrder_No = NewField(Of TextBox)(GroupBox1, Label11, "订单号", 670, 80, 125)
        txtContactPerson = NewField(Of TextBox)(GroupBox1, Label10, "联系人", 70, 110, 125)
        txtTel = NewField(Of TextBox)(GroupBox1, Label9, "电话", 270, 110, 125)
        txtAddress = NewField(Of TextBox)(GroupBox1, Label13, "地址", 470, 110, 325)
        txtMEMO = NewField(Of TextBox)(GroupBox1, Label12, "备注", 70, 140, 325)
        PType = NewCtl(Of Panel)(GroupBox1, "", 405, 137, 400, 28)
        cmbBill_Type = NewField(Of ComboBox)(PType, Label25, "开票类型", 60, 3, 65)
        cmbSK_PJ = NewField(Of ComboBox)(PType, Label28, "收款票据", 190, 3, 65)
        txtKP_Money = NewField(Of TextBox)(PType, lblKP_Money, "开票金额", 320, 3, 70)
        cmbSK_Type.Items.AddRange(New Object() {"现金", "转账", "支票"})
        cmbBill_Type.Items.AddRange(New Object() {"不开票", "普通发票", "增值税发票"})
        cmbSK_PJ.Items.AddRange(New Object() {"收据", "发票"})
        cmbRequest_Flag.Items.AddRange(New Object() {"未审核", "已审核"})
        GroupBoxP = NewCtl(Of GroupBox)(Me, "商品", 5, 205, 810, 80)
        txtProduct_Code = NewField(Of TextBox)(GroupBoxP, Label5, "商品编码", 70, 20, 125)
        txtProduct_Name = NewField(Of TextBox)(GroupBoxP, Label14, "名称", 270, 20, 125)
        txtProduct_Model = NewField(Of TextBox)(GroupBoxP, Label15, "型号", 470, 20, 125)
        txtProduct_Unit = NewField(Of TextBox)(GroupBoxP, Label16, "单位", 670, 20, 125)
        txtSale_Price = NewField(Of TextBox)(GroupBoxP, Label17, "零售价", 70, 50, 50)
        txtAmount = NewField(Of TextBox)(GroupBoxP, Label19, "数量", 180, 50, 50)
        txtProductPrice = NewField(Of TextBox)(GroupBoxP, Label4, "单价", 290, 50, 50)
        txtProduct_Money = NewField(Of TextBox)(GroupBoxP, Label6, "金额", 400, 50, 50)
        txtZKL = NewField(Of TextBox)(GroupBoxP, lblzkl, "折扣率", 510, 50, 50)
        btnAdd = NewCtl(Of Button)(GroupBoxP, "新增", 580, 48, 65, 25)
        btnUpdate = NewCtl(Of Button)(GroupBoxP, "修改", 655, 48, 65, 25)
        btnDel = NewCtl(Of Button)(GroupBoxP, "删除", 730, 48, 65, 25)
        GroupBox2 = NewCtl(Of GroupBox)(Me, "明细", 5, 290, 810, 230)
        dvMain = NewCtl(Of DataGridView)(GroupBox2, "", 5, 15, 800, 210)
        dvMain.AllowUserToAddRows = False
        dvMain.ReadOnly = True
        dvMain.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        For Each s As String In "商品编码,名称,型号,单位,零售价,数量,单价,金额,折扣率".Split(","c)
            dvMain.Columns.Add(s, s)
        Next
        GroupBox3 = NewCtl(Of GroupBox)(Me, "合计", 5, 525, 400, 60)
        txtTotalAmount = NewField(Of TextBox)(GroupBox3, Label7, "合计数量", 70, 25, 115)
        txtTotalMoney = NewField(Of TextBox)(GroupBox3, Label1, "合计金额", 260, 25, 125)
        bgZDZK = NewCtl(Of GroupBox)(Me, "整单折扣", 410, 525, 405, 60)
        txtZDZK = NewField(Of TextBox)(bgZDZK, Label22, "整单折扣", 70, 25, 125)
        btnZDZK = NewCtl(Of Button)(bgZDZK, "折扣", 210, 23, 75, 25)
        GroupBox4 = NewCtl(Of GroupBox)(Me, "", 5, 588, 400, 55)
        btnSave = NewCtl(Of Button)(GroupBox4, "保存", 10, 18, 85, 27)
        btnClear = NewCtl(Of Button)(GroupBox4, "清空", 105, 18, 85, 27)
        btnSearch = NewCtl(Of Button)(GroupBox4, "查询", 200, 18, 85, 27)
        btnPrint = NewCtl(Of Button)(GroupBox4, "打印", 295, 18, 85, 27)
        GroupBox6 = NewCtl(Of GroupBox)(Me, "", 410, 588, 405, 55)
        ProgressBar1 = NewCtl(Of ProgressBar)(GroupBox6, "", 10, 22, 120, 20)
        ProgressBar2 = NewCtl(Of ProgressBar)(GroupBox6, "", 140, 22, 120, 20)
        pro = NewCtl(Of ProgressBar)(GroupBox6, "", 270, 22, 125, 20)
    End Sub

End Class
