Option Strict Off
Option Explicit On

Partial Public Class DS_Cash_Book_Table
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SubLedgerRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Debit() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubLedger.DebitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Debit' in table 'SubLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubLedger.DebitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Credit() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubLedger.CreditColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Credit' in table 'SubLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubLedger.CreditColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DebitLastYear() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubLedger.DebitLastYearColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DebitLastYear' in table 'SubLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubLedger.DebitLastYearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditLastYear() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubLedger.CreditLastYearColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditLastYear' in table 'SubLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubLedger.CreditLastYearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SrNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubLedger.SrNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SrNo' in table 'SubLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubLedger.SrNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSubLedger.LNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LNo' in table 'SubLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubLedger.LNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubLedger.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'SubLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubLedger.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubLedger.SNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SNo' in table 'SubLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubLedger.SNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsName1Null() As Boolean
            Return Me.IsNull(Me.tableSubLedger.Name1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetName1Null()
            Me(Me.tableSubLedger.Name1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCode1Null() As Boolean
            Return Me.IsNull(Me.tableSubLedger.Code1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCode1Null()
            Me(Me.tableSubLedger.Code1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableSubLedger.DebitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDebitNull()
            Me(Me.tableSubLedger.DebitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreditNull() As Boolean
            Return Me.IsNull(Me.tableSubLedger.CreditColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreditNull()
            Me(Me.tableSubLedger.CreditColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDebitLastYearNull() As Boolean
            Return Me.IsNull(Me.tableSubLedger.DebitLastYearColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDebitLastYearNull()
            Me(Me.tableSubLedger.DebitLastYearColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreditLastYearNull() As Boolean
            Return Me.IsNull(Me.tableSubLedger.CreditLastYearColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreditLastYearNull()
            Me(Me.tableSubLedger.CreditLastYearColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSrNoNull() As Boolean
            Return Me.IsNull(Me.tableSubLedger.SrNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSrNoNull()
            Me(Me.tableSubLedger.SrNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLNoNull() As Boolean
            Return Me.IsNull(Me.tableSubLedger.LNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLNoNull()
            Me(Me.tableSubLedger.LNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableSubLedger.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableSubLedger.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSNoNull() As Boolean
            Return Me.IsNull(Me.tableSubLedger.SNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSNoNull()
            Me(Me.tableSubLedger.SNoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AdvanceReportRow
        Inherits Global.System.Data.DataRow
        
        Private tableAdvanceReport As AdvanceReportDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAdvanceReport = CType(Me.Table,AdvanceReportDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SrNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableAdvanceReport.SrNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SrNo' in table 'AdvanceReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdvanceReport.SrNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HeadCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableAdvanceReport.HeadCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HeadCode' in table 'AdvanceReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdvanceReport.HeadCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HeadName() As String
            Get
                Try 
                    Return CType(Me(Me.tableAdvanceReport.HeadNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HeadName' in table 'AdvanceReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdvanceReport.HeadNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VrNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableAdvanceReport.VrNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VrNo' in table 'AdvanceReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdvanceReport.VrNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VrDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAdvanceReport.VrDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VrDate' in table 'AdvanceReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdvanceReport.VrDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Debit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAdvanceReport.DebitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Debit' in table 'AdvanceReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdvanceReport.DebitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Credit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAdvanceReport.CreditColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Credit' in table 'AdvanceReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdvanceReport.CreditColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitId() As String
            Get
                Try 
                    Return CType(Me(Me.tableAdvanceReport.UnitIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitId' in table 'AdvanceReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdvanceReport.UnitIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VrType() As String
            Get
                Try 
                    Return CType(Me(Me.tableAdvanceReport.VrTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VrType' in table 'AdvanceReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdvanceReport.VrTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSrNoNull() As Boolean
            Return Me.IsNull(Me.tableAdvanceReport.SrNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSrNoNull()
            Me(Me.tableAdvanceReport.SrNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHeadCodeNull() As Boolean
            Return Me.IsNull(Me.tableAdvanceReport.HeadCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHeadCodeNull()
            Me(Me.tableAdvanceReport.HeadCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHeadNameNull() As Boolean
            Return Me.IsNull(Me.tableAdvanceReport.HeadNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHeadNameNull()
            Me(Me.tableAdvanceReport.HeadNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVrNoNull() As Boolean
            Return Me.IsNull(Me.tableAdvanceReport.VrNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVrNoNull()
            Me(Me.tableAdvanceReport.VrNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVrDateNull() As Boolean
            Return Me.IsNull(Me.tableAdvanceReport.VrDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVrDateNull()
            Me(Me.tableAdvanceReport.VrDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableAdvanceReport.DebitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDebitNull()
            Me(Me.tableAdvanceReport.DebitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreditNull() As Boolean
            Return Me.IsNull(Me.tableAdvanceReport.CreditColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreditNull()
            Me(Me.tableAdvanceReport.CreditColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitIdNull() As Boolean
            Return Me.IsNull(Me.tableAdvanceReport.UnitIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitIdNull()
            Me(Me.tableAdvanceReport.UnitIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVrTypeNull() As Boolean
            Return Me.IsNull(Me.tableAdvanceReport.VrTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVrTypeNull()
            Me(Me.tableAdvanceReport.VrTypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BalanceSheetHorRow
        Inherits Global.System.Data.DataRow
        
        Private tableBalanceSheetHor As BalanceSheetHorDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBalanceSheetHor = CType(Me.Table,BalanceSheetHorDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Particular() As String
            Get
                Try 
                    Return CType(Me(Me.tableBalanceSheetHor.ParticularColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Particular' in table 'BalanceSheetHor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBalanceSheetHor.ParticularColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Schedule() As String
            Get
                Try 
                    Return CType(Me(Me.tableBalanceSheetHor.ScheduleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Schedule' in table 'BalanceSheetHor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBalanceSheetHor.ScheduleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableBalanceSheetHor.AmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Amount' in table 'BalanceSheetHor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBalanceSheetHor.AmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParticularAssets() As String
            Get
                Try 
                    Return CType(Me(Me.tableBalanceSheetHor.ParticularAssetsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParticularAssets' in table 'BalanceSheetHor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBalanceSheetHor.ParticularAssetsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ScheduleAssets() As String
            Get
                Try 
                    Return CType(Me(Me.tableBalanceSheetHor.ScheduleAssetsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ScheduleAssets' in table 'BalanceSheetHor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBalanceSheetHor.ScheduleAssetsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AmountAssets() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableBalanceSheetHor.AmountAssetsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmountAssets' in table 'BalanceSheetHor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBalanceSheetHor.AmountAssetsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AmountAssetsLast() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBalanceSheetHor.AmountAssetsLastColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmountAssetsLast' in table 'BalanceSheetHor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBalanceSheetHor.AmountAssetsLastColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AmountLiabLast() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBalanceSheetHor.AmountLiabLastColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmountLiabLast' in table 'BalanceSheetHor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBalanceSheetHor.AmountLiabLastColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParticularNull() As Boolean
            Return Me.IsNull(Me.tableBalanceSheetHor.ParticularColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParticularNull()
            Me(Me.tableBalanceSheetHor.ParticularColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScheduleNull() As Boolean
            Return Me.IsNull(Me.tableBalanceSheetHor.ScheduleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScheduleNull()
            Me(Me.tableBalanceSheetHor.ScheduleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAmountNull() As Boolean
            Return Me.IsNull(Me.tableBalanceSheetHor.AmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAmountNull()
            Me(Me.tableBalanceSheetHor.AmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParticularAssetsNull() As Boolean
            Return Me.IsNull(Me.tableBalanceSheetHor.ParticularAssetsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParticularAssetsNull()
            Me(Me.tableBalanceSheetHor.ParticularAssetsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScheduleAssetsNull() As Boolean
            Return Me.IsNull(Me.tableBalanceSheetHor.ScheduleAssetsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScheduleAssetsNull()
            Me(Me.tableBalanceSheetHor.ScheduleAssetsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAmountAssetsNull() As Boolean
            Return Me.IsNull(Me.tableBalanceSheetHor.AmountAssetsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAmountAssetsNull()
            Me(Me.tableBalanceSheetHor.AmountAssetsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAmountAssetsLastNull() As Boolean
            Return Me.IsNull(Me.tableBalanceSheetHor.AmountAssetsLastColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAmountAssetsLastNull()
            Me(Me.tableBalanceSheetHor.AmountAssetsLastColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAmountLiabLastNull() As Boolean
            Return Me.IsNull(Me.tableBalanceSheetHor.AmountLiabLastColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAmountLiabLastNull()
            Me(Me.tableBalanceSheetHor.AmountLiabLastColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Voucher_Print1Row
        Inherits Global.System.Data.DataRow
        
        Private tableVoucher_Print1 As Voucher_Print1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVoucher_Print1 = CType(Me.Table,Voucher_Print1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Account_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableVoucher_Print1.Account_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Account_Name' in table 'Voucher_Print1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVoucher_Print1.Account_NameColumn) = value
            End Set
        End Property
    End Class
    
End Class
