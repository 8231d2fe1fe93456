Option Strict Off
Option Explicit On

Partial Public Class DS_Cash_Book_Table
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub Cash_BookRowChangeEventHandler(ByVal sender As Object, ByVal e As Cash_BookRowChangeEvent)
    
    Public Delegate Sub LedgerBookRowChangeEventHandler(ByVal sender As Object, ByVal e As LedgerBookRowChangeEvent)
    
    Public Delegate Sub ProfitLossAccountRowChangeEventHandler(ByVal sender As Object, ByVal e As ProfitLossAccountRowChangeEvent)
    
    Public Delegate Sub SubLedgerRowChangeEventHandler(ByVal sender As Object, ByVal e As SubLedgerRowChangeEvent)
    
    Public Delegate Sub Cash_Book1RowChangeEventHandler(ByVal sender As Object, ByVal e As Cash_Book1RowChangeEvent)
    
    Public Delegate Sub Voucher_PrintRowChangeEventHandler(ByVal sender As Object, ByVal e As Voucher_PrintRowChangeEvent)
    
    Public Delegate Sub TrialBalanceRowChangeEventHandler(ByVal sender As Object, ByVal e As TrialBalanceRowChangeEvent)
    
    Public Delegate Sub Voucher_Print1RowChangeEventHandler(ByVal sender As Object, ByVal e As Voucher_Print1RowChangeEvent)
End Class
