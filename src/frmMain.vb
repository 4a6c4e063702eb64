' Holds the order form's public setting fields and wires its events. The constructor builds the
' controls, then attaches the key-down and load handlers. Each button, grid and text box event
' passes straight to one form method, so these handlers keep no logic or state of their own. The
' update button and a grid double-click share funUpdateSL, and leaving either the amount or the
' price box runs GetProduct_Money.
Imports System.Security.Permissions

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
End Class
