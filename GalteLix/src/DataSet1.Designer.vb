Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Private tableDtPerformace As DtPerformaceDataTable
    
    Private tableDtHeadWise As DtHeadWiseDataTable
    
    Private tabledtWorkStatus As dtWorkStatusDataTable
    
    Private tabledtIncomeExp As dtIncomeExpDataTable
    
    Private tabledtSearchVoucherList As dtSearchVoucherListDataTable
    
    Private tabledtVoucherHistory As dtVoucherHistoryDataTable
    
    Private tabledtRefRpt As dtRefRptDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("DtPerformace")) Is Nothing) Then
                MyBase.Tables.Add(New DtPerformaceDataTable(ds.Tables("DtPerformace")))
            End If
            If (Not (ds.Tables("DtHeadWise")) Is Nothing) Then
                MyBase.Tables.Add(New DtHeadWiseDataTable(ds.Tables("DtHeadWise")))
            End If
            If (Not (ds.Tables("dtWorkStatus")) Is Nothing) Then
                MyBase.Tables.Add(New dtWorkStatusDataTable(ds.Tables("dtWorkStatus")))
            End If
            If (Not (ds.Tables("dtIncomeExp")) Is Nothing) Then
                MyBase.Tables.Add(New dtIncomeExpDataTable(ds.Tables("dtIncomeExp")))
            End If
            If (Not (ds.Tables("dtSearchVoucherList")) Is Nothing) Then
                MyBase.Tables.Add(New dtSearchVoucherListDataTable(ds.Tables("dtSearchVoucherList")))
            End If
            If (Not (ds.Tables("dtVoucherHistory")) Is Nothing) Then
                MyBase.Tables.Add(New dtVoucherHistoryDataTable(ds.Tables("dtVoucherHistory")))
            End If
            If (Not (ds.Tables("dtRefRpt")) Is Nothing) Then
                MyBase.Tables.Add(New dtRefRptDataTable(ds.Tables("dtRefRpt")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtPerformace() As DtPerformaceDataTable
        Get
            Return Me.tableDtPerformace
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtHeadWise() As DtHeadWiseDataTable
        Get
            Return Me.tableDtHeadWise
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtWorkStatus() As dtWorkStatusDataTable
        Get
            Return Me.tabledtWorkStatus
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtIncomeExp() As dtIncomeExpDataTable
        Get
            Return Me.tabledtIncomeExp
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtSearchVoucherList() As dtSearchVoucherListDataTable
        Get
            Return Me.tabledtSearchVoucherList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtVoucherHistory() As dtVoucherHistoryDataTable
        Get
            Return Me.tabledtVoucherHistory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtRefRpt() As dtRefRptDataTable
        Get
            Return Me.tabledtRefRpt
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet1 = CType(MyBase.Clone,DataSet1)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("DtPerformace")) Is Nothing) Then
                MyBase.Tables.Add(New DtPerformaceDataTable(ds.Tables("DtPerformace")))
            End If
            If (Not (ds.Tables("DtHeadWise")) Is Nothing) Then
                MyBase.Tables.Add(New DtHeadWiseDataTable(ds.Tables("DtHeadWise")))
            End If
            If (Not (ds.Tables("dtWorkStatus")) Is Nothing) Then
                MyBase.Tables.Add(New dtWorkStatusDataTable(ds.Tables("dtWorkStatus")))
            End If
            If (Not (ds.Tables("dtIncomeExp")) Is Nothing) Then
                MyBase.Tables.Add(New dtIncomeExpDataTable(ds.Tables("dtIncomeExp")))
            End If
            If (Not (ds.Tables("dtSearchVoucherList")) Is Nothing) Then
                MyBase.Tables.Add(New dtSearchVoucherListDataTable(ds.Tables("dtSearchVoucherList")))
            End If
            If (Not (ds.Tables("dtVoucherHistory")) Is Nothing) Then
                MyBase.Tables.Add(New dtVoucherHistoryDataTable(ds.Tables("dtVoucherHistory")))
            End If
            If (Not (ds.Tables("dtRefRpt")) Is Nothing) Then
                MyBase.Tables.Add(New dtRefRptDataTable(ds.Tables("dtRefRpt")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDtPerformace = CType(MyBase.Tables("DtPerformace"),DtPerformaceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtPerformace) Is Nothing) Then
                Me.tableDtPerformace.InitVars
            End If
        End If
        Me.tableDtHeadWise = CType(MyBase.Tables("DtHeadWise"),DtHeadWiseDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtHeadWise) Is Nothing) Then
                Me.tableDtHeadWise.InitVars
            End If
        End If
        Me.tabledtWorkStatus = CType(MyBase.Tables("dtWorkStatus"),dtWorkStatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtWorkStatus) Is Nothing) Then
                Me.tabledtWorkStatus.InitVars
            End If
        End If
        Me.tabledtIncomeExp = CType(MyBase.Tables("dtIncomeExp"),dtIncomeExpDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtIncomeExp) Is Nothing) Then
                Me.tabledtIncomeExp.InitVars
            End If
        End If
        Me.tabledtSearchVoucherList = CType(MyBase.Tables("dtSearchVoucherList"),dtSearchVoucherListDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtSearchVoucherList) Is Nothing) Then
                Me.tabledtSearchVoucherList.InitVars
            End If
        End If
        Me.tabledtVoucherHistory = CType(MyBase.Tables("dtVoucherHistory"),dtVoucherHistoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtVoucherHistory) Is Nothing) Then
                Me.tabledtVoucherHistory.InitVars
            End If
        End If
        Me.tabledtRefRpt = CType(MyBase.Tables("dtRefRpt"),dtRefRptDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtRefRpt) Is Nothing) Then
                Me.tabledtRefRpt.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet1.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDtPerformace = New DtPerformaceDataTable()
        MyBase.Tables.Add(Me.tableDtPerformace)
        Me.tableDtHeadWise = New DtHeadWiseDataTable()
        MyBase.Tables.Add(Me.tableDtHeadWise)
        Me.tabledtWorkStatus = New dtWorkStatusDataTable()
        MyBase.Tables.Add(Me.tabledtWorkStatus)
        Me.tabledtIncomeExp = New dtIncomeExpDataTable()
        MyBase.Tables.Add(Me.tabledtIncomeExp)
        Me.tabledtSearchVoucherList = New dtSearchVoucherListDataTable()
        MyBase.Tables.Add(Me.tabledtSearchVoucherList)
        Me.tabledtVoucherHistory = New dtVoucherHistoryDataTable()
        MyBase.Tables.Add(Me.tabledtVoucherHistory)
        Me.tabledtRefRpt = New dtRefRptDataTable()
        MyBase.Tables.Add(Me.tabledtRefRpt)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDtPerformace() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDtHeadWise() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializedtWorkStatus() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializedtIncomeExp() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializedtSearchVoucherList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializedtVoucherHistory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializedtRefRpt() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet1 = New DataSet1()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DtPerformaceDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnUnit As Global.System.Data.DataColumn
        
        Private columnIncome1 As Global.System.Data.DataColumn
        
        Private columnIncome2 As Global.System.Data.DataColumn
        
        Private columnIncome3 As Global.System.Data.DataColumn
        
        Private columnIncome4 As Global.System.Data.DataColumn
        
        Private columnMisc As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        Private columnExps As Global.System.Data.DataColumn
        
        Private columnBalance As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtPerformace"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Income1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncome1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Income2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncome2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Income3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncome3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Income4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncome4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MiscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMisc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExpsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExps
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BalanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBalance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtPerformaceRow
            Get
                Return CType(Me.Rows(index),DtPerformaceRow)
            End Get
        End Property
        
        Public Event DtPerformaceRowChanging As DtPerformaceRowChangeEventHandler
        
        Public Event DtPerformaceRowChanged As DtPerformaceRowChangeEventHandler
        
        Public Event DtPerformaceRowDeleting As DtPerformaceRowChangeEventHandler
        
        Public Event DtPerformaceRowDeleted As DtPerformaceRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDtPerformaceRow(ByVal row As DtPerformaceRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDtPerformaceRow(ByVal Unit As String, ByVal Income1 As Decimal, ByVal Income2 As Decimal, ByVal Income3 As Decimal, ByVal Income4 As Decimal, ByVal Misc As Decimal, ByVal Total As Decimal, ByVal Exps As Decimal, ByVal Balance As Decimal) As DtPerformaceRow
            Dim rowDtPerformaceRow As DtPerformaceRow = CType(Me.NewRow,DtPerformaceRow)
            Dim columnValuesArray() As Object = New Object() {Unit, Income1, Income2, Income3, Income4, Misc, Total, Exps, Balance}
            rowDtPerformaceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtPerformaceRow)
            Return rowDtPerformaceRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtPerformaceDataTable = CType(MyBase.Clone,DtPerformaceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtPerformaceDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnIncome1 = MyBase.Columns("Income1")
            Me.columnIncome2 = MyBase.Columns("Income2")
            Me.columnIncome3 = MyBase.Columns("Income3")
            Me.columnIncome4 = MyBase.Columns("Income4")
            Me.columnMisc = MyBase.Columns("Misc")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnExps = MyBase.Columns("Exps")
            Me.columnBalance = MyBase.Columns("Balance")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnUnit = New Global.System.Data.DataColumn("Unit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit)
            Me.columnIncome1 = New Global.System.Data.DataColumn("Income1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncome1)
            Me.columnIncome2 = New Global.System.Data.DataColumn("Income2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncome2)
            Me.columnIncome3 = New Global.System.Data.DataColumn("Income3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncome3)
            Me.columnIncome4 = New Global.System.Data.DataColumn("Income4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncome4)
            Me.columnMisc = New Global.System.Data.DataColumn("Misc", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMisc)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnExps = New Global.System.Data.DataColumn("Exps", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExps)
            Me.columnBalance = New Global.System.Data.DataColumn("Balance", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBalance)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDtPerformaceRow() As DtPerformaceRow
            Return CType(Me.NewRow,DtPerformaceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtPerformaceRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtPerformaceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DtPerformaceRowChangedEvent) Is Nothing) Then
                RaiseEvent DtPerformaceRowChanged(Me, New DtPerformaceRowChangeEvent(CType(e.Row,DtPerformaceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DtPerformaceRowChangingEvent) Is Nothing) Then
                RaiseEvent DtPerformaceRowChanging(Me, New DtPerformaceRowChangeEvent(CType(e.Row,DtPerformaceRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
