Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtSearchVoucherListRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VNo() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtSearchVoucherList.VNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VNo' in table 'dtSearchVoucherList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtSearchVoucherList.VNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vdate() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtSearchVoucherList.VdateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vdate' in table 'dtSearchVoucherList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtSearchVoucherList.VdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vtype() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtSearchVoucherList.VtypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vtype' in table 'dtSearchVoucherList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtSearchVoucherList.VtypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Receipts() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtSearchVoucherList.ReceiptsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Receipts' in table 'dtSearchVoucherList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtSearchVoucherList.ReceiptsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Payments() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtSearchVoucherList.PaymentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Payments' in table 'dtSearchVoucherList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtSearchVoucherList.PaymentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vno1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtSearchVoucherList.Vno1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vno1' in table 'dtSearchVoucherList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtSearchVoucherList.Vno1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Narration() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtSearchVoucherList.NarrationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Narration' in table 'dtSearchVoucherList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtSearchVoucherList.NarrationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ACode() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtSearchVoucherList.ACodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ACode' in table 'dtSearchVoucherList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtSearchVoucherList.ACodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ahead() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtSearchVoucherList.AheadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ahead' in table 'dtSearchVoucherList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtSearchVoucherList.AheadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVNoNull() As Boolean
            Return Me.IsNull(Me.tabledtSearchVoucherList.VNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVNoNull()
            Me(Me.tabledtSearchVoucherList.VNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVdateNull() As Boolean
            Return Me.IsNull(Me.tabledtSearchVoucherList.VdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVdateNull()
            Me(Me.tabledtSearchVoucherList.VdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVtypeNull() As Boolean
            Return Me.IsNull(Me.tabledtSearchVoucherList.VtypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVtypeNull()
            Me(Me.tabledtSearchVoucherList.VtypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReceiptsNull() As Boolean
            Return Me.IsNull(Me.tabledtSearchVoucherList.ReceiptsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReceiptsNull()
            Me(Me.tabledtSearchVoucherList.ReceiptsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaymentsNull() As Boolean
            Return Me.IsNull(Me.tabledtSearchVoucherList.PaymentsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaymentsNull()
            Me(Me.tabledtSearchVoucherList.PaymentsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVno1Null() As Boolean
            Return Me.IsNull(Me.tabledtSearchVoucherList.Vno1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVno1Null()
            Me(Me.tabledtSearchVoucherList.Vno1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNarrationNull() As Boolean
            Return Me.IsNull(Me.tabledtSearchVoucherList.NarrationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNarrationNull()
            Me(Me.tabledtSearchVoucherList.NarrationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsACodeNull() As Boolean
            Return Me.IsNull(Me.tabledtSearchVoucherList.ACodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetACodeNull()
            Me(Me.tabledtSearchVoucherList.ACodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAheadNull() As Boolean
            Return Me.IsNull(Me.tabledtSearchVoucherList.AheadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAheadNull()
            Me(Me.tabledtSearchVoucherList.AheadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class dtVoucherHistoryRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtVoucherHistory As dtVoucherHistoryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtVoucherHistory = CType(Me.Table,dtVoucherHistoryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VNo() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVoucherHistory.VNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VNo' in table 'dtVoucherHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVoucherHistory.VNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vdate() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVoucherHistory.VdateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vdate' in table 'dtVoucherHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVoucherHistory.VdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vtype() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVoucherHistory.VtypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vtype' in table 'dtVoucherHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVoucherHistory.VtypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Receipts() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVoucherHistory.ReceiptsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Receipts' in table 'dtVoucherHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVoucherHistory.ReceiptsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Payments() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVoucherHistory.PaymentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Payments' in table 'dtVoucherHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVoucherHistory.PaymentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vno1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVoucherHistory.Vno1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vno1' in table 'dtVoucherHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVoucherHistory.Vno1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Narration() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVoucherHistory.NarrationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Narration' in table 'dtVoucherHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVoucherHistory.NarrationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ACode() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVoucherHistory.ACodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ACode' in table 'dtVoucherHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVoucherHistory.ACodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ahead() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVoucherHistory.AheadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ahead' in table 'dtVoucherHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVoucherHistory.AheadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Staff() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVoucherHistory.StaffColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Staff' in table 'dtVoucherHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVoucherHistory.StaffColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _date() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVoucherHistory.dateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'date' in table 'dtVoucherHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVoucherHistory.dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property time() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVoucherHistory.timeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'time' in table 'dtVoucherHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVoucherHistory.timeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property status() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVoucherHistory.statusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'status' in table 'dtVoucherHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVoucherHistory.statusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVNoNull() As Boolean
            Return Me.IsNull(Me.tabledtVoucherHistory.VNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVNoNull()
            Me(Me.tabledtVoucherHistory.VNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVdateNull() As Boolean
            Return Me.IsNull(Me.tabledtVoucherHistory.VdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVdateNull()
            Me(Me.tabledtVoucherHistory.VdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVtypeNull() As Boolean
            Return Me.IsNull(Me.tabledtVoucherHistory.VtypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVtypeNull()
            Me(Me.tabledtVoucherHistory.VtypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReceiptsNull() As Boolean
            Return Me.IsNull(Me.tabledtVoucherHistory.ReceiptsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReceiptsNull()
            Me(Me.tabledtVoucherHistory.ReceiptsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaymentsNull() As Boolean
            Return Me.IsNull(Me.tabledtVoucherHistory.PaymentsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaymentsNull()
            Me(Me.tabledtVoucherHistory.PaymentsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVno1Null() As Boolean
            Return Me.IsNull(Me.tabledtVoucherHistory.Vno1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVno1Null()
            Me(Me.tabledtVoucherHistory.Vno1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNarrationNull() As Boolean
            Return Me.IsNull(Me.tabledtVoucherHistory.NarrationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNarrationNull()
            Me(Me.tabledtVoucherHistory.NarrationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsACodeNull() As Boolean
            Return Me.IsNull(Me.tabledtVoucherHistory.ACodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetACodeNull()
            Me(Me.tabledtVoucherHistory.ACodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAheadNull() As Boolean
            Return Me.IsNull(Me.tabledtVoucherHistory.AheadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAheadNull()
            Me(Me.tabledtVoucherHistory.AheadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStaffNull() As Boolean
            Return Me.IsNull(Me.tabledtVoucherHistory.StaffColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStaffNull()
            Me(Me.tabledtVoucherHistory.StaffColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_dateNull() As Boolean
            Return Me.IsNull(Me.tabledtVoucherHistory.dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_dateNull()
            Me(Me.tabledtVoucherHistory.dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstimeNull() As Boolean
            Return Me.IsNull(Me.tabledtVoucherHistory.timeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettimeNull()
            Me(Me.tabledtVoucherHistory.timeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsstatusNull() As Boolean
            Return Me.IsNull(Me.tabledtVoucherHistory.statusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetstatusNull()
            Me(Me.tabledtVoucherHistory.statusColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class dtRefRptRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtRefRpt As dtRefRptDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtRefRpt = CType(Me.Table,dtRefRptDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SNo() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtRefRpt.SNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SNo' in table 'dtRefRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtRefRpt.SNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtRefRpt.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'dtRefRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtRefRpt.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Head() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtRefRpt.HeadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Head' in table 'dtRefRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtRefRpt.HeadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSNoNull() As Boolean
            Return Me.IsNull(Me.tabledtRefRpt.SNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSNoNull()
            Me(Me.tabledtRefRpt.SNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tabledtRefRpt.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tabledtRefRpt.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHeadNull() As Boolean
            Return Me.IsNull(Me.tabledtRefRpt.HeadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHeadNull()
            Me(Me.tabledtRefRpt.HeadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DtPerformaceRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DtPerformaceRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtPerformaceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtPerformaceRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DtHeadWiseRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DtHeadWiseRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtHeadWiseRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtHeadWiseRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class dtWorkStatusRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As dtWorkStatusRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As dtWorkStatusRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As dtWorkStatusRow
            Get
                Return Me.eventRow
            End Get
        End Property
    End Class
    
End Class
