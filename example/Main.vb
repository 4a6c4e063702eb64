' Example host: does the host program's part, frmMain's g_ fields set to the sample data.
Module Main
    Sub Main(ByVal args() As String)
        Application.Run(New XgShopOrder.frmMain With {.g_strVBConn = If(args.Length > 0, args(0), "Server=127.0.0.1;Database=xgshop;User ID=xg;Password=xg"),
            .g_strDept_ID = "01", .g_strDept_Name = "总店", .g_strShopGrade_ID = "K01", .g_dDate = Date.Today,
            .g_strXgShopOrder_ShowZKL = "1", .g_strShowSale_Price = "1", .g_strXgShopOrder_AddProduct = "1", .g_strUpdate_QX_Flag = "1"})
    End Sub
End Module
