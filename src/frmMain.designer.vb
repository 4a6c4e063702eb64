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

    'Adds a control to its parent.
    Private Sub NewCtl(Of T As {Control, New})(ByVal parent As Control, ByRef ctl As T, ByVal text As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, Optional ByVal h As Integer = 21)
        ctl = New T With {.Text = text, .Location = New Point(x, y), .Size = New Size(w, h)}
        parent.Controls.Add(ctl)
    End Sub

    'Adds a control with its label to its left.
    Private Sub NewField(Of T As {Control, New})(ByVal parent As Control, ByRef ctl As T, ByRef label As Label, ByVal caption As String, ByVal x As Integer, ByVal y As Integer, Optional ByVal w As Integer = 125)
        NewCtl(parent, label, caption, x - 60, y + 3, 60)
        NewCtl(parent, ctl, "", x, y, w)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ClientSize = New Size(820, 650)
        Me.KeyPreview = True
        Me.Text = "订货单"
        NewCtl(Me, Label18, "订货单", 10, 5, 200, 20)
        NewCtl(Me, GroupBox1, "单据信息", 5, 28, 810, 175)
        NewField(GroupBox1, txtNo, Label2, "单号", 70, 20)
        txtNo.ReadOnly = True
        NewField(GroupBox1, cmbRequest_Dept, Label8, "部门", 270, 20)
        NewField(GroupBox1, cmbKH_ID, Label23, "客户", 470, 20)
        NewField(GroupBox1, cmbRequest_Flag, Label21, "状态", 670, 20)
        NewField(GroupBox1, txtRequest_Date, lblDate1, "订货日期", 70, 50)
        NewField(GroupBox1, txtDelivery_Date, lblDate2, "交货日期", 270, 50)
        NewField(GroupBox1, txtSK_Date, Label3, "收款日期", 470, 50)
        For Each d As DateTimePicker In New DateTimePicker() {txtRequest_Date, txtDelivery_Date, txtSK_Date}
            d.Format = DateTimePickerFormat.Short
        Next
        NewField(GroupBox1, cmbSK_Type, Label24, "收款方式", 670, 50)
        NewField(GroupBox1, cmbDD_Man, Label20, "业务员", 70, 80)
        NewField(GroupBox1, txtDD_Man_Tel, Label27, "业务员电话", 270, 80)
        NewField(GroupBox1, cmbArea_ID, Label26, "区域", 470, 80)
        NewField(GroupBox1, txtOrder_No, Label11, "订单号", 670, 80)
        NewField(GroupBox1, txtContactPerson, Label10, "联系人", 70, 110)
        NewField(GroupBox1, txtTel, Label9, "电话", 270, 110)
        NewField(GroupBox1, txtAddress, Label13, "地址", 470, 110, 325)
        NewField(GroupBox1, txtMEMO, Label12, "备注", 70, 140, 325)
        NewCtl(GroupBox1, PType, "", 405, 137, 400, 28)
        NewField(PType, cmbBill_Type, Label25, "开票类型", 60, 3, 65)
        NewField(PType, cmbSK_PJ, Label28, "收款票据", 190, 3, 65)
        NewField(PType, txtKP_Money, lblKP_Money, "开票金额", 320, 3, 70)
        cmbSK_Type.Items.AddRange("现金,转账,支票".Split(","c))
        cmbBill_Type.Items.AddRange("不开票,普通发票,增值税发票".Split(","c))
        cmbSK_PJ.Items.AddRange("收据,发票".Split(","c))
        cmbRequest_Flag.Items.AddRange("未审核,已审核".Split(","c))
        NewCtl(Me, GroupBoxP, "商品", 5, 205, 810, 80)
        NewField(GroupBoxP, txtProduct_Code, Label5, "商品编码", 70, 20)
        NewField(GroupBoxP, txtProduct_Name, Label14, "名称", 270, 20)
        NewField(GroupBoxP, txtProduct_Model, Label15, "型号", 470, 20)
        NewField(GroupBoxP, txtProduct_Unit, Label16, "单位", 670, 20)
        NewField(GroupBoxP, txtSale_Price, Label17, "零售价", 70, 50, 50)
        NewField(GroupBoxP, txtAmount, Label19, "数量", 180, 50, 50)
        NewField(GroupBoxP, txtProductPrice, Label4, "单价", 290, 50, 50)
        NewField(GroupBoxP, txtProduct_Money, Label6, "金额", 400, 50, 50)
        NewField(GroupBoxP, txtZKL, lblzkl, "折扣率", 510, 50, 50)
        NewCtl(GroupBoxP, btnAdd, "新增", 580, 48, 65, 25)
        NewCtl(GroupBoxP, btnUpdate, "修改", 655, 48, 65, 25)
        NewCtl(GroupBoxP, btnDel, "删除", 730, 48, 65, 25)
        NewCtl(Me, GroupBox2, "明细", 5, 290, 810, 230)
        NewCtl(GroupBox2, dvMain, "", 5, 15, 800, 210)
        dvMain.AllowUserToAddRows = False
        dvMain.ReadOnly = True
        dvMain.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        For Each s As String In "商品编码,名称,型号,单位,零售价,数量,单价,金额,折扣率".Split(","c)
            dvMain.Columns.Add(s, s)
        Next
        NewCtl(Me, GroupBox3, "合计", 5, 525, 400, 60)
        NewField(GroupBox3, txtTotalAmount, Label7, "合计数量", 70, 25, 115)
        NewField(GroupBox3, txtTotalMoney, Label1, "合计金额", 260, 25)
        NewCtl(Me, bgZDZK, "整单折扣", 410, 525, 405, 60)
        NewField(bgZDZK, txtZDZK, Label22, "整单折扣", 70, 25)
        NewCtl(bgZDZK, btnZDZK, "折扣", 210, 23, 75, 25)
        NewCtl(Me, GroupBox4, "", 5, 588, 400, 55)
        NewCtl(GroupBox4, btnSave, "保存", 10, 18, 85, 27)
        NewCtl(GroupBox4, btnClear, "清空", 105, 18, 85, 27)
        NewCtl(GroupBox4, btnSearch, "查询", 200, 18, 85, 27)
        NewCtl(GroupBox4, btnPrint, "打印", 295, 18, 85, 27)
        NewCtl(Me, GroupBox6, "", 410, 588, 405, 55)
        NewCtl(GroupBox6, ProgressBar1, "", 10, 22, 120, 20)
        NewCtl(GroupBox6, ProgressBar2, "", 140, 22, 120, 20)
        NewCtl(GroupBox6, pro, "", 270, 22, 125, 20)
    End Sub

End Class
