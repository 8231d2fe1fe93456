'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DS_Cash_Book_Table"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DS_Cash_Book_Table
    Inherits Global.System.Data.DataSet
    
    Private tableCash_Book As Cash_BookDataTable
    
    Private tableTrialBalance As TrialBalanceDataTable
    
    Private tableLedgerBook As LedgerBookDataTable
    
    Private tableBalanceSheet As BalanceSheetDataTable
    
    Private tableProfitLossAccount As ProfitLossAccountDataTable
    
    Private tableAccountList As AccountListDataTable
    
    Private tableVoucher_Print As Voucher_PrintDataTable
    
    Private tableSubLedger As SubLedgerDataTable
    
    Private tableAdvanceReport As AdvanceReportDataTable
    
    Private tableBalanceSheetHor As BalanceSheetHorDataTable
    
    Private tableVoucher_Print1 As Voucher_Print1DataTable
    
    Private tableCash_Book1 As Cash_Book1DataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Cash_Book")) Is Nothing) Then
                MyBase.Tables.Add(New Cash_BookDataTable(ds.Tables("Cash_Book")))
            End If
            If (Not (ds.Tables("TrialBalance")) Is Nothing) Then
                MyBase.Tables.Add(New TrialBalanceDataTable(ds.Tables("TrialBalance")))
            End If
            If (Not (ds.Tables("LedgerBook")) Is Nothing) Then
                MyBase.Tables.Add(New LedgerBookDataTable(ds.Tables("LedgerBook")))
            End If
            If (Not (ds.Tables("BalanceSheet")) Is Nothing) Then
                MyBase.Tables.Add(New BalanceSheetDataTable(ds.Tables("BalanceSheet")))
            End If
            If (Not (ds.Tables("ProfitLossAccount")) Is Nothing) Then
                MyBase.Tables.Add(New ProfitLossAccountDataTable(ds.Tables("ProfitLossAccount")))
            End If
            If (Not (ds.Tables("AccountList")) Is Nothing) Then
                MyBase.Tables.Add(New AccountListDataTable(ds.Tables("AccountList")))
            End If
            If (Not (ds.Tables("Voucher_Print")) Is Nothing) Then
                MyBase.Tables.Add(New Voucher_PrintDataTable(ds.Tables("Voucher_Print")))
            End If
            If (Not (ds.Tables("SubLedger")) Is Nothing) Then
                MyBase.Tables.Add(New SubLedgerDataTable(ds.Tables("SubLedger")))
            End If
            If (Not (ds.Tables("AdvanceReport")) Is Nothing) Then
                MyBase.Tables.Add(New AdvanceReportDataTable(ds.Tables("AdvanceReport")))
            End If
            If (Not (ds.Tables("BalanceSheetHor")) Is Nothing) Then
                MyBase.Tables.Add(New BalanceSheetHorDataTable(ds.Tables("BalanceSheetHor")))
            End If
            If (Not (ds.Tables("Voucher_Print1")) Is Nothing) Then
                MyBase.Tables.Add(New Voucher_Print1DataTable(ds.Tables("Voucher_Print1")))
            End If
            If (Not (ds.Tables("Cash_Book1")) Is Nothing) Then
                MyBase.Tables.Add(New Cash_Book1DataTable(ds.Tables("Cash_Book1")))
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
    Public ReadOnly Property Cash_Book() As Cash_BookDataTable
        Get
            Return Me.tableCash_Book
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TrialBalance() As TrialBalanceDataTable
        Get
            Return Me.tableTrialBalance
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LedgerBook() As LedgerBookDataTable
        Get
            Return Me.tableLedgerBook
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BalanceSheet() As BalanceSheetDataTable
        Get
            Return Me.tableBalanceSheet
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ProfitLossAccount() As ProfitLossAccountDataTable
        Get
            Return Me.tableProfitLossAccount
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccountList() As AccountListDataTable
        Get
            Return Me.tableAccountList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Voucher_Print() As Voucher_PrintDataTable
        Get
            Return Me.tableVoucher_Print
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SubLedger() As SubLedgerDataTable
        Get
            Return Me.tableSubLedger
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AdvanceReport() As AdvanceReportDataTable
        Get
            Return Me.tableAdvanceReport
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BalanceSheetHor() As BalanceSheetHorDataTable
        Get
            Return Me.tableBalanceSheetHor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Voucher_Print1() As Voucher_Print1DataTable
        Get
            Return Me.tableVoucher_Print1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Cash_Book1() As Cash_Book1DataTable
        Get
            Return Me.tableCash_Book1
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
        Dim cln As DS_Cash_Book_Table = CType(MyBase.Clone,DS_Cash_Book_Table)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("Cash_Book")) Is Nothing) Then
                MyBase.Tables.Add(New Cash_BookDataTable(ds.Tables("Cash_Book")))
            End If
            If (Not (ds.Tables("TrialBalance")) Is Nothing) Then
                MyBase.Tables.Add(New TrialBalanceDataTable(ds.Tables("TrialBalance")))
            End If
            If (Not (ds.Tables("LedgerBook")) Is Nothing) Then
                MyBase.Tables.Add(New LedgerBookDataTable(ds.Tables("LedgerBook")))
            End If
            If (Not (ds.Tables("BalanceSheet")) Is Nothing) Then
                MyBase.Tables.Add(New BalanceSheetDataTable(ds.Tables("BalanceSheet")))
            End If
            If (Not (ds.Tables("ProfitLossAccount")) Is Nothing) Then
                MyBase.Tables.Add(New ProfitLossAccountDataTable(ds.Tables("ProfitLossAccount")))
            End If
            If (Not (ds.Tables("AccountList")) Is Nothing) Then
                MyBase.Tables.Add(New AccountListDataTable(ds.Tables("AccountList")))
            End If
            If (Not (ds.Tables("Voucher_Print")) Is Nothing) Then
                MyBase.Tables.Add(New Voucher_PrintDataTable(ds.Tables("Voucher_Print")))
            End If
            If (Not (ds.Tables("SubLedger")) Is Nothing) Then
                MyBase.Tables.Add(New SubLedgerDataTable(ds.Tables("SubLedger")))
            End If
            If (Not (ds.Tables("AdvanceReport")) Is Nothing) Then
                MyBase.Tables.Add(New AdvanceReportDataTable(ds.Tables("AdvanceReport")))
            End If
            If (Not (ds.Tables("BalanceSheetHor")) Is Nothing) Then
                MyBase.Tables.Add(New BalanceSheetHorDataTable(ds.Tables("BalanceSheetHor")))
            End If
            If (Not (ds.Tables("Voucher_Print1")) Is Nothing) Then
                MyBase.Tables.Add(New Voucher_Print1DataTable(ds.Tables("Voucher_Print1")))
            End If
            If (Not (ds.Tables("Cash_Book1")) Is Nothing) Then
                MyBase.Tables.Add(New Cash_Book1DataTable(ds.Tables("Cash_Book1")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tableCash_Book = CType(MyBase.Tables("Cash_Book"),Cash_BookDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCash_Book) Is Nothing) Then
                Me.tableCash_Book.InitVars
            End If
        End If
        Me.tableTrialBalance = CType(MyBase.Tables("TrialBalance"),TrialBalanceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTrialBalance) Is Nothing) Then
                Me.tableTrialBalance.InitVars
            End If
        End If
        Me.tableLedgerBook = CType(MyBase.Tables("LedgerBook"),LedgerBookDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLedgerBook) Is Nothing) Then
                Me.tableLedgerBook.InitVars
            End If
        End If
        Me.tableBalanceSheet = CType(MyBase.Tables("BalanceSheet"),BalanceSheetDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBalanceSheet) Is Nothing) Then
                Me.tableBalanceSheet.InitVars
            End If
        End If
        Me.tableProfitLossAccount = CType(MyBase.Tables("ProfitLossAccount"),ProfitLossAccountDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProfitLossAccount) Is Nothing) Then
                Me.tableProfitLossAccount.InitVars
            End If
        End If
        Me.tableAccountList = CType(MyBase.Tables("AccountList"),AccountListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccountList) Is Nothing) Then
                Me.tableAccountList.InitVars
            End If
        End If
        Me.tableVoucher_Print = CType(MyBase.Tables("Voucher_Print"),Voucher_PrintDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVoucher_Print) Is Nothing) Then
                Me.tableVoucher_Print.InitVars
            End If
        End If
        Me.tableSubLedger = CType(MyBase.Tables("SubLedger"),SubLedgerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSubLedger) Is Nothing) Then
                Me.tableSubLedger.InitVars
            End If
        End If
        Me.tableAdvanceReport = CType(MyBase.Tables("AdvanceReport"),AdvanceReportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAdvanceReport) Is Nothing) Then
                Me.tableAdvanceReport.InitVars
            End If
        End If
        Me.tableBalanceSheetHor = CType(MyBase.Tables("BalanceSheetHor"),BalanceSheetHorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBalanceSheetHor) Is Nothing) Then
                Me.tableBalanceSheetHor.InitVars
            End If
        End If
        Me.tableVoucher_Print1 = CType(MyBase.Tables("Voucher_Print1"),Voucher_Print1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableVoucher_Print1) Is Nothing) Then
                Me.tableVoucher_Print1.InitVars
            End If
        End If
        Me.tableCash_Book1 = CType(MyBase.Tables("Cash_Book1"),Cash_Book1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableCash_Book1) Is Nothing) Then
                Me.tableCash_Book1.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DS_Cash_Book_Table"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DS_Cash_Book_Table.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableCash_Book = New Cash_BookDataTable
        MyBase.Tables.Add(Me.tableCash_Book)
        Me.tableTrialBalance = New TrialBalanceDataTable
        MyBase.Tables.Add(Me.tableTrialBalance)
        Me.tableLedgerBook = New LedgerBookDataTable
        MyBase.Tables.Add(Me.tableLedgerBook)
        Me.tableBalanceSheet = New BalanceSheetDataTable
        MyBase.Tables.Add(Me.tableBalanceSheet)
        Me.tableProfitLossAccount = New ProfitLossAccountDataTable
        MyBase.Tables.Add(Me.tableProfitLossAccount)
        Me.tableAccountList = New AccountListDataTable
        MyBase.Tables.Add(Me.tableAccountList)
        Me.tableVoucher_Print = New Voucher_PrintDataTable
        MyBase.Tables.Add(Me.tableVoucher_Print)
        Me.tableSubLedger = New SubLedgerDataTable
        MyBase.Tables.Add(Me.tableSubLedger)
        Me.tableAdvanceReport = New AdvanceReportDataTable
        MyBase.Tables.Add(Me.tableAdvanceReport)
        Me.tableBalanceSheetHor = New BalanceSheetHorDataTable
        MyBase.Tables.Add(Me.tableBalanceSheetHor)
        Me.tableVoucher_Print1 = New Voucher_Print1DataTable
        MyBase.Tables.Add(Me.tableVoucher_Print1)
        Me.tableCash_Book1 = New Cash_Book1DataTable
        MyBase.Tables.Add(Me.tableCash_Book1)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCash_Book() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTrialBalance() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLedgerBook() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBalanceSheet() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProfitLossAccount() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAccountList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVoucher_Print() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSubLedger() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAdvanceReport() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBalanceSheetHor() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVoucher_Print1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCash_Book1() As Boolean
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
        Dim ds As DS_Cash_Book_Table = New DS_Cash_Book_Table
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Cash_BookDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnDrVoucherNo As Global.System.Data.DataColumn
        
        Private columnDrAccountName As Global.System.Data.DataColumn
        
        Private columnReceipts As Global.System.Data.DataColumn
        
        Private columnCrVoucherNo As Global.System.Data.DataColumn
        
        Private columnCrAccountName As Global.System.Data.DataColumn
        
        Private columnPayments As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnVoucherDate As Global.System.Data.DataColumn
        
        Private columnAccountCode1 As Global.System.Data.DataColumn
        
        Private columnAccountCode2 As Global.System.Data.DataColumn
        
        Private columnNarration As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Cash_Book"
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
        Public ReadOnly Property DrVoucherNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDrVoucherNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DrAccountNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDrAccountName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReceiptsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReceipts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CrVoucherNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCrVoucherNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CrAccountNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCrAccountName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaymentsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayments
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VoucherDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVoucherDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountCode1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountCode1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountCode2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountCode2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NarrationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNarration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Event Cash_BookRowChanging As Cash_BookRowChangeEventHandler
        
        Public Event Cash_BookRowChanged As Cash_BookRowChangeEventHandler
        
        Public Event Cash_BookRowDeleting As Cash_BookRowChangeEventHandler
        
        Public Event Cash_BookRowDeleted As Cash_BookRowChangeEventHandler
        
    End Class
    
End Class
