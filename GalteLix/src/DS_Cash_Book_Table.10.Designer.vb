Partial Public Class DS_Cash_Book_Table
    Inherits Global.System.Data.DataSet
    
    Partial Public Class BalanceSheetRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableBalanceSheet.SubTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubTotal' in table 'BalanceSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBalanceSheet.SubTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GrandTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableBalanceSheet.GrandTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GrandTotal' in table 'BalanceSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBalanceSheet.GrandTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParticularNull() As Boolean
            Return Me.IsNull(Me.tableBalanceSheet.ParticularColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParticularNull()
            Me(Me.tableBalanceSheet.ParticularColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScheduleNull() As Boolean
            Return Me.IsNull(Me.tableBalanceSheet.ScheduleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScheduleNull()
            Me(Me.tableBalanceSheet.ScheduleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSubTotalNull() As Boolean
            Return Me.IsNull(Me.tableBalanceSheet.SubTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSubTotalNull()
            Me(Me.tableBalanceSheet.SubTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGrandTotalNull() As Boolean
            Return Me.IsNull(Me.tableBalanceSheet.GrandTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGrandTotalNull()
            Me(Me.tableBalanceSheet.GrandTotalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProfitLossAccountRow
        Inherits Global.System.Data.DataRow
        
        Private tableProfitLossAccount As ProfitLossAccountDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProfitLossAccount = CType(Me.Table,ProfitLossAccountDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CrParticular() As String
            Get
                Try 
                    Return CType(Me(Me.tableProfitLossAccount.CrParticularColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CrParticular' in table 'ProfitLossAccount' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProfitLossAccount.CrParticularColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Schedule() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProfitLossAccount.ScheduleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Schedule' in table 'ProfitLossAccount' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProfitLossAccount.ScheduleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProfitLossAccount.SubTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubTotal' in table 'ProfitLossAccount' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProfitLossAccount.SubTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GrandTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProfitLossAccount.GrandTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GrandTotal' in table 'ProfitLossAccount' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProfitLossAccount.GrandTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCrParticularNull() As Boolean
            Return Me.IsNull(Me.tableProfitLossAccount.CrParticularColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCrParticularNull()
            Me(Me.tableProfitLossAccount.CrParticularColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScheduleNull() As Boolean
            Return Me.IsNull(Me.tableProfitLossAccount.ScheduleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScheduleNull()
            Me(Me.tableProfitLossAccount.ScheduleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSubTotalNull() As Boolean
            Return Me.IsNull(Me.tableProfitLossAccount.SubTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSubTotalNull()
            Me(Me.tableProfitLossAccount.SubTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGrandTotalNull() As Boolean
            Return Me.IsNull(Me.tableProfitLossAccount.GrandTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGrandTotalNull()
            Me(Me.tableProfitLossAccount.GrandTotalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AccountListRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccountList As AccountListDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccountList = CType(Me.Table,AccountListDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SrNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountList.SrNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SrNo' in table 'AccountList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountList.SrNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountCode1() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountList.AccountCode1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountCode1' in table 'AccountList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountList.AccountCode1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountName1() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountList.AccountName1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountName1' in table 'AccountList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountList.AccountName1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountCode2() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountList.AccountCode2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountCode2' in table 'AccountList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountList.AccountCode2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountName2() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountList.AccountName2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountName2' in table 'AccountList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountList.AccountName2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountCode3() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountList.AccountCode3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountCode3' in table 'AccountList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountList.AccountCode3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountName3() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountList.AccountName3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountName3' in table 'AccountList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountList.AccountName3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountCode4() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountList.AccountCode4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountCode4' in table 'AccountList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountList.AccountCode4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountName4() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountList.AccountName4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountName4' in table 'AccountList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountList.AccountName4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountCode5() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountList.AccountCode5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountCode5' in table 'AccountList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountList.AccountCode5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountName5() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountList.AccountName5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountName5' in table 'AccountList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountList.AccountName5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSrNoNull() As Boolean
            Return Me.IsNull(Me.tableAccountList.SrNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSrNoNull()
            Me(Me.tableAccountList.SrNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountCode1Null() As Boolean
            Return Me.IsNull(Me.tableAccountList.AccountCode1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountCode1Null()
            Me(Me.tableAccountList.AccountCode1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountName1Null() As Boolean
            Return Me.IsNull(Me.tableAccountList.AccountName1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountName1Null()
            Me(Me.tableAccountList.AccountName1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountCode2Null() As Boolean
            Return Me.IsNull(Me.tableAccountList.AccountCode2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountCode2Null()
            Me(Me.tableAccountList.AccountCode2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountName2Null() As Boolean
            Return Me.IsNull(Me.tableAccountList.AccountName2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountName2Null()
            Me(Me.tableAccountList.AccountName2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountCode3Null() As Boolean
            Return Me.IsNull(Me.tableAccountList.AccountCode3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountCode3Null()
            Me(Me.tableAccountList.AccountCode3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountName3Null() As Boolean
            Return Me.IsNull(Me.tableAccountList.AccountName3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountName3Null()
            Me(Me.tableAccountList.AccountName3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountCode4Null() As Boolean
            Return Me.IsNull(Me.tableAccountList.AccountCode4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountCode4Null()
            Me(Me.tableAccountList.AccountCode4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountName4Null() As Boolean
            Return Me.IsNull(Me.tableAccountList.AccountName4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountName4Null()
            Me(Me.tableAccountList.AccountName4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountCode5Null() As Boolean
            Return Me.IsNull(Me.tableAccountList.AccountCode5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountCode5Null()
            Me(Me.tableAccountList.AccountCode5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountName5Null() As Boolean
            Return Me.IsNull(Me.tableAccountList.AccountName5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountName5Null()
            Me(Me.tableAccountList.AccountName5Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Voucher_PrintRow
        Inherits Global.System.Data.DataRow
        
        Private tableVoucher_Print As Voucher_PrintDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVoucher_Print = CType(Me.Table,Voucher_PrintDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Account_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableVoucher_Print.Account_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Account_Name' in table 'Voucher_Print' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVoucher_Print.Account_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Account_Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableVoucher_Print.Account_CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Account_Code' in table 'Voucher_Print' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVoucher_Print.Account_CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Debit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVoucher_Print.DebitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Debit' in table 'Voucher_Print' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVoucher_Print.DebitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Credit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVoucher_Print.CreditColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Credit' in table 'Voucher_Print' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVoucher_Print.CreditColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Narration() As String
            Get
                Try 
                    Return CType(Me(Me.tableVoucher_Print.NarrationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Narration' in table 'Voucher_Print' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVoucher_Print.NarrationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property centercost() As String
            Get
                Try 
                    Return CType(Me(Me.tableVoucher_Print.centercostColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Centercost' in table 'Voucher_Print' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVoucher_Print.centercostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RefrenceHead() As String
            Get
                Try 
                    Return CType(Me(Me.tableVoucher_Print.RefrenceHeadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RefrenceHead' in table 'Voucher_Print' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVoucher_Print.RefrenceHeadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccount_NameNull() As Boolean
            Return Me.IsNull(Me.tableVoucher_Print.Account_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccount_NameNull()
            Me(Me.tableVoucher_Print.Account_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccount_CodeNull() As Boolean
            Return Me.IsNull(Me.tableVoucher_Print.Account_CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccount_CodeNull()
            Me(Me.tableVoucher_Print.Account_CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableVoucher_Print.DebitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDebitNull()
            Me(Me.tableVoucher_Print.DebitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreditNull() As Boolean
            Return Me.IsNull(Me.tableVoucher_Print.CreditColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreditNull()
            Me(Me.tableVoucher_Print.CreditColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNarrationNull() As Boolean
            Return Me.IsNull(Me.tableVoucher_Print.NarrationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNarrationNull()
            Me(Me.tableVoucher_Print.NarrationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscentercostNull() As Boolean
            Return Me.IsNull(Me.tableVoucher_Print.centercostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcentercostNull()
            Me(Me.tableVoucher_Print.centercostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRefrenceHeadNull() As Boolean
            Return Me.IsNull(Me.tableVoucher_Print.RefrenceHeadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRefrenceHeadNull()
            Me(Me.tableVoucher_Print.RefrenceHeadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SubLedgerRow
        Inherits Global.System.Data.DataRow
        
        Private tableSubLedger As SubLedgerDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSubLedger = CType(Me.Table,SubLedgerDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubLedger.Name1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name1' in table 'SubLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubLedger.Name1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubLedger.Code1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code1' in table 'SubLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubLedger.Code1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
