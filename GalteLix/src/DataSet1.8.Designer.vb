Option Strict Off
Option Explicit On

Partial Public Class DataSet1
	Inherits Global.System.Data.DataSet
	
	Public Delegate Sub dtWorkStatusRowChangeEventHandler(ByVal sender As Object, ByVal e As dtWorkStatusRowChangeEvent)
	
	Public Delegate Sub dtVoucherHistoryRowChangeEventHandler(ByVal sender As Object, ByVal e As dtVoucherHistoryRowChangeEvent)
	
	Public Delegate Sub dtSearchVoucherListRowChangeEventHandler(ByVal sender As Object, ByVal e As dtSearchVoucherListRowChangeEvent)
	
	Public Delegate Sub dtRefRptRowChangeEventHandler(ByVal sender As Object, ByVal e As dtRefRptRowChangeEvent)
	
	Public Delegate Sub dtIncomeExpRowChangeEventHandler(ByVal sender As Object, ByVal e As dtIncomeExpRowChangeEvent)
	
	Public Delegate Sub DtPerformaceRowChangeEventHandler(ByVal sender As Object, ByVal e As DtPerformaceRowChangeEvent)
	
	Public Delegate Sub DtHeadWiseRowChangeEventHandler(ByVal sender As Object, ByVal e As DtHeadWiseRowChangeEvent)
	
	Partial Public Class dtWorkStatusRowChangeEvent
		Inherits Global.System.EventArgs
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
		 Public ReadOnly Property Action() As Global.System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
	 Public Class dtIncomeExpRowChangeEvent
		Inherits Global.System.EventArgs
		
		Private eventRow As dtIncomeExpRow
		
		Private eventAction As Global.System.Data.DataRowAction
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
		 Public Sub New(ByVal row As dtIncomeExpRow, ByVal action As Global.System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
		 Public ReadOnly Property Row() As dtIncomeExpRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
		 Public ReadOnly Property Action() As Global.System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
	 Public Class dtSearchVoucherListRowChangeEvent
		Inherits Global.System.EventArgs
		
		Private eventRow As dtSearchVoucherListRow
		
		Private eventAction As Global.System.Data.DataRowAction
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
		 Public Sub New(ByVal row As dtSearchVoucherListRow, ByVal action As Global.System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
		 Public ReadOnly Property Row() As dtSearchVoucherListRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
		 Public ReadOnly Property Action() As Global.System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
	 Public Class dtVoucherHistoryRowChangeEvent
		Inherits Global.System.EventArgs
		
		Private eventRow As dtVoucherHistoryRow
		
		Private eventAction As Global.System.Data.DataRowAction
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
		 Public Sub New(ByVal row As dtVoucherHistoryRow, ByVal action As Global.System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
		 Public ReadOnly Property Row() As dtVoucherHistoryRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
		 Public ReadOnly Property Action() As Global.System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
	 Public Class dtRefRptRowChangeEvent
		Inherits Global.System.EventArgs
		
		Private eventRow As dtRefRptRow
		
		Private eventAction As Global.System.Data.DataRowAction
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
		 Public Sub New(ByVal row As dtRefRptRow, ByVal action As Global.System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
		 Public ReadOnly Property Row() As dtRefRptRow
			Get
				Return Me.eventRow
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
		 Public ReadOnly Property Action() As Global.System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
End Class
