Imports System.Data.SqlClient

''' <summary>
''' Shared data-access helpers: the recordset methods read through the ADODB connection ConName,
''' while Generate_Unique_No and Fill_Combo go through ConnectionName with SqlClient, and every
''' method reuses the same class-level fields, so each call replaces the previous command, table or
''' row held there.
''' </summary>
Public Class Common_Function
    Dim DataBaseString As String
    Dim RsTemp As ADODB.Recordset
    Dim RsCommon As ADODB.Recordset
    Dim DR As DataRow
    Dim cmbTable As DataTable
    Dim cmdmain As SqlClient.SqlCommand
    Dim DsMain As DataSet

    ''' <summary>
    ''' Returns one more than the largest FldName value in TblName, optionally narrowed by Cond; for
    ''' example, a current maximum of 41 yields 42.
    ''' </summary>
    Public Function Generate_Unique_No(ByVal FldName As String, ByVal TblName As String, Optional ByVal Cond As String = "") As Integer
        Dim UniqueNo As Integer
        sQry = "Select Max(" & FldName & ") From " & TblName
        ' Cond is appended after a single space with no keyword added, so the caller must pass the
        ' whole clause, such as its own Where.
        If Cond <> "" Then sQry = sQry & " " & Cond
        cmdmain = New SqlClient.SqlCommand(sQry, ConnectionName)

        ' Val reads the scalar's text as a number before the increment.
        UniqueNo = Val(cmdmain.ExecuteScalar.ToString) + 1
        Return UniqueNo
    End Function
    ''' <summary>
    ''' Closes ConName if it is already open, then reopens it with Global_RecordSet_Connection; the
    ''' ADODB methods below assume ConName is open.
    ''' </summary>
    Sub Open_Connection()
        If ConName.State = ADODB.ObjectStateEnum.adStateOpen Then ConName.Close()
        ConName.ConnectionString = Global_RecordSet_Connection
        ConName.Open()
    End Sub
    ''' <summary>
    ''' Copies an ADODB recordset into a new DataTable, column by column in field order, and returns
    ''' it as the only table of a new DataSet.
    ''' </summary>
    Function Return_DataSet(ByVal Qry As String) As DataSet
        RsCommon = Nothing : RsCommon = New ADODB.Recordset
        RsCommon.Open(Qry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        cmbTable = New DataTable
        For I = 0 To RsCommon.Fields.Count - 1
            ' Columns are added by name only, so each takes DataTable's default String type.
            cmbTable.Columns.Add(RsCommon.Fields(I).Name)
        Next
        ' A query with no rows skips the loop and leaves a table with columns but no rows.
        Do While RsCommon.EOF = False
            DR = cmbTable.NewRow
            For I = 0 To cmbTable.Columns.Count - 1
                DR(I) = RsCommon.Fields(I).Value
            Next
            cmbTable.Rows.Add(DR)
            RsCommon.MoveNext()
        Loop
        RsCommon.Close()
        Dim Ds As New DataSet
        Ds.Tables.Add(cmbTable)
        Return Ds
    End Function
    ''' <summary>
    ''' Same copy as Return_DataSet, but it opens a keyset cursor with pessimistic locking, reads
    ''' UnderlyingValue and returns the table itself.
    ''' </summary>
    Function Return_DataTable(ByVal Qry As String) As DataTable
        RsCommon = Nothing : RsCommon = New ADODB.Recordset
        RsCommon.Open(Qry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        cmbTable = New DataTable
        I = 0
        For I = 0 To RsCommon.Fields.Count - 1
            cmbTable.Columns.Add(RsCommon.Fields(I).Name)
        Next
        ' Closes the recordset and returns early when there are no rows, because MoveFirst on an
        ' empty recordset raises an error.
        If RsCommon.EOF = True Then RsCommon.Close() : Return cmbTable
        RsCommon.MoveFirst()
        Do While RsCommon.EOF = False
            DR = cmbTable.NewRow
            For I = 0 To cmbTable.Columns.Count - 1
                DR(I) = RsCommon.Fields(I).UnderlyingValue
            Next
            cmbTable.Rows.Add(DR)
            RsCommon.MoveNext()
        Loop
        RsCommon.Close()
        Return cmbTable
    End Function
    ''' <summary>
    ''' Binds cmb to a two-column table of IDMem values and upper-cased DisplayMem text built from
    ''' TblName, with the optional Cond appended as in Generate_Unique_No.
    ''' </summary>
    Public Sub Fill_Combo(ByVal TblName As String, ByVal DisplayMem As String, ByVal IDMem As String, ByVal cmb As ComboBox, Optional ByVal Cond As String = "")
        Dim i As Short
        sQry = "Select " & IDMem & "," & DisplayMem & " From " & TblName
        If Cond <> "" Then sQry = sQry & " " & Cond
        DsMain = New DataSet

        ADP = New SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DsMain, TblName)
        cmbTable = New DataTable
        cmbTable.Columns.Add("IDMem")
        cmbTable.Columns.Add("DisplayMem")

        For i = 0 To DsMain.Tables(0).Rows.Count - 1
            With DsMain.Tables(0).Rows.Item(i)
                DR = cmbTable.NewRow

                ' Reads by position, which relies on the Select listing IDMem before DisplayMem.
                DR(0) = .Item(0).ToString
                DR(1) = .Item(1).ToString.ToUpper
                cmbTable.Rows.Add(DR)
            End With
        Next
        cmb.DataSource = cmbTable
        cmb.DisplayMember = "DisplayMem"
        cmb.ValueMember = "IDMem"

    End Sub

End Class
