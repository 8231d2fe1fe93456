' Declares a Windows Forms form as a partial class: the controls it hosts, a set of private state
' fields, a constructor and a Dispose override. The controls are Friend WithEvents fields, so
' Handles clauses in the class can bind to their events. The constructor builds the control tree
' through InitializeComponent. Dispose releases the components container before passing control to
' the base Form.
Imports ADODB
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class frm_Acc_Cash_Voucher
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the non-visual components registered with the form, and is disposed together with it;
    ''' Dispose checks it for Nothing because a form may have none.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declaring each control WithEvents lets handlers bind with Handles; assigning a new control
    ''' to the field moves those bindings to the new instance.
    ''' </summary>
    Friend WithEvents lblVoucherType As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdSaveUpdate As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtVoucherNo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtNarration As System.Windows.Forms.TextBox
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents cmdAddEntry As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAccount_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAccountCode As System.Windows.Forms.TextBox
    Friend WithEvents lstVoucher As System.Windows.Forms.ListView
    Friend WithEvents cmbAmounttype As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAccountMaster As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Unlike the other inputs, this one is a NumbarTextBox.NumbarTextBox rather than a standard
    ''' TextBox.
    ''' </summary>
    Friend WithEvents txtAmount As NumbarTextBox.NumbarTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbReferenceHead As System.Windows.Forms.ComboBox
    Friend WithEvents lblDiffence As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSearchAccountName As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GridAccountList As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbCostCenter As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblCreditAmount As System.Windows.Forms.Label
    Friend WithEvents lblDebitAmount As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtVNo1 As System.Windows.Forms.TextBox
    Friend WithEvents chkBoxLaser As System.Windows.Forms.CheckBox
    Friend WithEvents chkBOxDos As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' None of these fields is initialized here, so Integer and Double fields start at 0, Boolean
    ''' fields at False, and String, Recordset, DataTable, DataSet and connection fields at Nothing
    ''' until code assigns them.
    ''' </summary>
    Private tbCol As DataGridViewTextBoxColumn
    Private RS_Account_Detail As ADODB.Recordset
    Private Local_Account_ID As Integer
    Private RS_Unit_Information As ADODB.Recordset
    Private RS_Unit_Voucher_Information As ADODB.Recordset
    Private Unit_ID As Integer
    Private Region_Id As Integer
    Private Voucher_ID As Integer
    Private Local_Voucher_No As Integer
    Private CurrentRowCount As Integer
    Private ActionType As Boolean
    Private Local_Voucher_Type As String
    Private Total_Debit_Amount As Double
    Private Total_Credit_Amount As Double
    Private Flag_Count_Entry As Boolean
    Private CountCol As Integer
    Private RS_Temp As ADODB.Recordset
    Private ActionRowType As Boolean
    Private FO As Microsoft.VisualBasic.FileIO.FileSystem
    Private Account_Data_Table As DataTable
    Private RsTemp As ADODB.Recordset
    Private List_Of_Voucher_ID As String
    Private rsAccountName As ADODB.Recordset
    Private Account_Count_Row As Integer
    Private Selected_Account_Id As Integer
    Private ReferenceID As Integer
    Private DataBaseString1 As String
    Private DataBaseString2 As String
    Private DataBaseString3 As String
    Private LinkedId As Integer
    Private dsAccountList As System.Data.DataSet
    Private Con As System.Data.SqlClient.SqlConnection
    Private LastAccountID As Integer

    ''' <summary>
    ''' Dim at class level declares private fields like those above. rptName is the only one with an
    ''' explicit start value, an empty string rather than Nothing; gDate starts at Date.MinValue.
    ''' </summary>
    Dim rptName As String = ""
    Dim Local_Vno1 As String
    Dim gDate As Date

    ''' <summary>
    ''' InitializeComponent must run before any code touches the controls, because the Friend fields
    ''' stay Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True when called through Dispose() and False from the finalizer; managed
        ' components are released only in the first case, since they may already be finalized in
        ' the second.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases so the base Form always releases its window handle and its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
