Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtHeadWiseRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Income3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtHeadWise.Income3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Income3' in table 'DtHeadWise' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtHeadWise.Income3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Income4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtHeadWise.Income4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Income4' in table 'DtHeadWise' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtHeadWise.Income4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Income5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtHeadWise.Income5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Income5' in table 'DtHeadWise' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtHeadWise.Income5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Income6() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtHeadWise.Income6Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Income6' in table 'DtHeadWise' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtHeadWise.Income6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Income7() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtHeadWise.Income7Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Income7' in table 'DtHeadWise' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtHeadWise.Income7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Income8() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtHeadWise.Income8Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Income8' in table 'DtHeadWise' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtHeadWise.Income8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Misc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtHeadWise.MiscColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Misc' in table 'DtHeadWise' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtHeadWise.MiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtHeadWise.TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total' in table 'DtHeadWise' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtHeadWise.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_RegionNull() As Boolean
            Return Me.IsNull(Me.tableDtHeadWise.RegionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_RegionNull()
            Me(Me.tableDtHeadWise.RegionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableDtHeadWise.UnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitNull()
            Me(Me.tableDtHeadWise.UnitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncome1Null() As Boolean
            Return Me.IsNull(Me.tableDtHeadWise.Income1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncome1Null()
            Me(Me.tableDtHeadWise.Income1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncome2Null() As Boolean
            Return Me.IsNull(Me.tableDtHeadWise.Income2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncome2Null()
            Me(Me.tableDtHeadWise.Income2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncome3Null() As Boolean
            Return Me.IsNull(Me.tableDtHeadWise.Income3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncome3Null()
            Me(Me.tableDtHeadWise.Income3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncome4Null() As Boolean
            Return Me.IsNull(Me.tableDtHeadWise.Income4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncome4Null()
            Me(Me.tableDtHeadWise.Income4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncome5Null() As Boolean
            Return Me.IsNull(Me.tableDtHeadWise.Income5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncome5Null()
            Me(Me.tableDtHeadWise.Income5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncome6Null() As Boolean
            Return Me.IsNull(Me.tableDtHeadWise.Income6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncome6Null()
            Me(Me.tableDtHeadWise.Income6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncome7Null() As Boolean
            Return Me.IsNull(Me.tableDtHeadWise.Income7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncome7Null()
            Me(Me.tableDtHeadWise.Income7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncome8Null() As Boolean
            Return Me.IsNull(Me.tableDtHeadWise.Income8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncome8Null()
            Me(Me.tableDtHeadWise.Income8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMiscNull() As Boolean
            Return Me.IsNull(Me.tableDtHeadWise.MiscColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMiscNull()
            Me(Me.tableDtHeadWise.MiscColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableDtHeadWise.TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNull()
            Me(Me.tableDtHeadWise.TotalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class dtWorkStatusRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtWorkStatus As dtWorkStatusDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtWorkStatus = CType(Me.Table,dtWorkStatusDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitName() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtWorkStatus.UnitNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitName' in table 'dtWorkStatus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtWorkStatus.UnitNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkingDAte() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtWorkStatus.WorkingDAteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkingDAte' in table 'dtWorkStatus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtWorkStatus.WorkingDAteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tabledtWorkStatus.UnitNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitNameNull()
            Me(Me.tabledtWorkStatus.UnitNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkingDAteNull() As Boolean
            Return Me.IsNull(Me.tabledtWorkStatus.WorkingDAteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkingDAteNull()
            Me(Me.tabledtWorkStatus.WorkingDAteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class dtIncomeExpRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtIncomeExp As dtIncomeExpDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtIncomeExp = CType(Me.Table,dtIncomeExpDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Unit() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtIncomeExp.UnitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Unit' in table 'dtIncomeExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtIncomeExp.UnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lodgin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtIncomeExp.LodginColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lodgin' in table 'dtIncomeExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtIncomeExp.LodginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Catering() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtIncomeExp.CateringColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Catering' in table 'dtIncomeExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtIncomeExp.CateringColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bar() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtIncomeExp.BarColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bar' in table 'dtIncomeExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtIncomeExp.BarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Boating() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtIncomeExp.BoatingColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Boating' in table 'dtIncomeExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtIncomeExp.BoatingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TPT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtIncomeExp.TPTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPT' in table 'dtIncomeExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtIncomeExp.TPTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MISC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtIncomeExp.MISCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MISC' in table 'dtIncomeExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtIncomeExp.MISCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtIncomeExp.TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total' in table 'dtIncomeExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtIncomeExp.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OpExp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtIncomeExp.OpExpColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OpExp' in table 'dtIncomeExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtIncomeExp.OpExpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdminExp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtIncomeExp.AdminExpColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdminExp' in table 'dtIncomeExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtIncomeExp.AdminExpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MiscExp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtIncomeExp.MiscExpColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MiscExp' in table 'dtIncomeExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtIncomeExp.MiscExpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalExp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtIncomeExp.TotalExpColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalExp' in table 'dtIncomeExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtIncomeExp.TotalExpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProftLoss() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtIncomeExp.ProftLossColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProftLoss' in table 'dtIncomeExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtIncomeExp.ProftLossColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PayEmp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtIncomeExp.PayEmpColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PayEmp' in table 'dtIncomeExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtIncomeExp.PayEmpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Region() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtIncomeExp.RegionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Region' in table 'dtIncomeExp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtIncomeExp.RegionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tabledtIncomeExp.UnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitNull()
            Me(Me.tabledtIncomeExp.UnitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLodginNull() As Boolean
            Return Me.IsNull(Me.tabledtIncomeExp.LodginColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLodginNull()
            Me(Me.tabledtIncomeExp.LodginColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCateringNull() As Boolean
            Return Me.IsNull(Me.tabledtIncomeExp.CateringColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCateringNull()
            Me(Me.tabledtIncomeExp.CateringColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBarNull() As Boolean
            Return Me.IsNull(Me.tabledtIncomeExp.BarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBarNull()
            Me(Me.tabledtIncomeExp.BarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBoatingNull() As Boolean
            Return Me.IsNull(Me.tabledtIncomeExp.BoatingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBoatingNull()
            Me(Me.tabledtIncomeExp.BoatingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTPTNull() As Boolean
            Return Me.IsNull(Me.tabledtIncomeExp.TPTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTPTNull()
            Me(Me.tabledtIncomeExp.TPTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMISCNull() As Boolean
            Return Me.IsNull(Me.tabledtIncomeExp.MISCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMISCNull()
            Me(Me.tabledtIncomeExp.MISCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tabledtIncomeExp.TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNull()
            Me(Me.tabledtIncomeExp.TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOpExpNull() As Boolean
            Return Me.IsNull(Me.tabledtIncomeExp.OpExpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOpExpNull()
            Me(Me.tabledtIncomeExp.OpExpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdminExpNull() As Boolean
            Return Me.IsNull(Me.tabledtIncomeExp.AdminExpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdminExpNull()
            Me(Me.tabledtIncomeExp.AdminExpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMiscExpNull() As Boolean
            Return Me.IsNull(Me.tabledtIncomeExp.MiscExpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMiscExpNull()
            Me(Me.tabledtIncomeExp.MiscExpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalExpNull() As Boolean
            Return Me.IsNull(Me.tabledtIncomeExp.TotalExpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalExpNull()
            Me(Me.tabledtIncomeExp.TotalExpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProftLossNull() As Boolean
            Return Me.IsNull(Me.tabledtIncomeExp.ProftLossColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProftLossNull()
            Me(Me.tabledtIncomeExp.ProftLossColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPayEmpNull() As Boolean
            Return Me.IsNull(Me.tabledtIncomeExp.PayEmpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPayEmpNull()
            Me(Me.tabledtIncomeExp.PayEmpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_RegionNull() As Boolean
            Return Me.IsNull(Me.tabledtIncomeExp.RegionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_RegionNull()
            Me(Me.tabledtIncomeExp.RegionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class dtSearchVoucherListRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtSearchVoucherList As dtSearchVoucherListDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtSearchVoucherList = CType(Me.Table,dtSearchVoucherListDataTable)
        End Sub
        
    End Class
    
End Class
