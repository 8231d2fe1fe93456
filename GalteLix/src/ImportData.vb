' Imports voucher rows from a local Access file into the SQL Server ledger for one unit.
' cmdView_Click reads the Access Data table into GridVoucher and records its earliest and latest
' voucher dates. cmdSave_Click then deletes that unit's Voucher_Entry rows in that date span and
' inserts one voucher per grid row whose head it can match. Rows without a matching head are
' listed in GridCode instead. GENERATE_REFERENCE_ACCOUNT_CODE is called mid-insert to create a
' missing reference head, and it passes the new HeadID back through the ReferenceID field.
Imports ADODB
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class ImportData
    ''' <summary>
    ''' Reused for the unit lookup and for each per-row head lookup, and replaced by a new DataSet
    ''' every time.
    ''' </summary>
    Dim DSExport As DataSet
    Dim RsImport As Recordset
    Dim ConAccess As Connection
    ''' <summary>
    ''' Jet OLE DB connection string for ExportImport.mdb in the application's startup folder.
    ''' </summary>
    Dim ConStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\ExportImport.mdb"
    Dim Voucher_ID As Integer
    Dim Generated_ID As Integer
    Dim Generated_Code As String
    ''' <summary>
    ''' UnitID and RegionID are set in cmdSave_Click from Master_Region_Unit.
    ''' GENERATE_REFERENCE_ACCOUNT_CODE reads UnitID as well.
    ''' </summary>
    Dim UnitID As Integer
    Dim RegionID As Integer
    ''' <summary>
    ''' Written by GENERATE_REFERENCE_ACCOUNT_CODE and read by cmdSave_Click straight after that
    ''' call returns.
    ''' </summary>
    Dim ReferenceID As Integer
    Dim CMDMAIN As SqlCommand
    ''' <summary>
    ''' Set by cmdView_Click and parsed with DateValue in cmdSave_Click, so View must run before
    ''' Save.
    ''' </summary>
    Dim maxDate As String
    Dim minDate As String

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        ResetForm()
    End Sub
    ''' <summary>
    ''' Clears only GridVoucher; GridCode and Label2 keep their contents.
    ''' </summary>
    Private Sub ResetForm()
        GridVoucher.Rows.Clear()
    End Sub

    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        Dim I As Integer = 0
        ConAccess = New ConnectionClass
        ConAccess.ConnectionString = ConStr
        ConAccess.Open()
        ' Ordering by date makes the grid, and therefore the insert order and Voucher_ID sequence,
        ' follow voucher date.
        sQry = "Select * From Data Order By Voucher_Date "
        RsImport = New Recordset
        RsImport.Open(sQry, ConAccess)

        ' The min and max dates are kept for the delete range in cmdSave_Click.
        Dim RsDates As New Recordset
        RsDates.Open("select max(Voucher_Date),min(Voucher_Date) from data", ConAccess)
        ' The field indexes follow the select list: 0 is the max date and 1 is the min date.
        maxDate = RsDates.Fields(0).Value
        minDate = RsDates.Fields(1).Value
        GridVoucher.Rows.Clear()
        ' Label2 shows the unit of the first record only.
        If RsImport.EOF = False Then
            sQry = "Select * From Master_Region_Unit Where Unit_Code=@UnitCode"
            DSExport = New DataSet
            Dim UnitCmd As New SqlCommand(sQry, ConnectionName)
            UnitCmd.Parameters.AddWithValue("@UnitCode", RsImport.Fields("Unit_Code").Value.ToString)
            ADP = New SqlClient.SqlDataAdapter(UnitCmd)
            ADP.Fill(DSExport)
            If DSExport.Tables(0).Rows.Count > 0 Then
                Label2.Text = DSExport.Tables(0).Rows(0)("Unit_Name").ToString
            End If
        Else
            ' With an empty Data table the grid stays cleared, so cmdSave_Click will refuse to
            ' import.
            MsgBox("No Unit Exists", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The grid was cleared above, so each Rows.Add appends row I. cmdSave_Click reads these
        ' columns back by index: 0 head name, 9 combined code, 10 reference code, 13 unit code, 14
        ' reference name.
        Do While RsImport.EOF = False
            GridVoucher.Rows.Add()
            GridVoucher.Item(0, I).Value = RsImport.Fields("HeadName").Value
            GridVoucher.Item(1, I).Value = RsImport.Fields("Voucher_NO").Value
            GridVoucher.Item(2, I).Value = RsImport.Fields("Voucher_Sr_NO").Value
            GridVoucher.Item(3, I).Value = RsImport.Fields("Voucher_Type").Value
            ' Stored as dd/MM/yyyy text; cmdSave_Click parses exactly that format, so changing it
            ' here breaks the insert.
            GridVoucher.Item(4, I).Value = Format(RsImport.Fields("Voucher_Date").Value, "dd/MM/yyyy")
            GridVoucher.Item(5, I).Value = RsImport.Fields("Voucher_Amount").Value
            GridVoucher.Item(6, I).Value = RsImport.Fields("Voucher_Amount_Type").Value
            GridVoucher.Item(7, I).Value = RsImport.Fields("Narration").Value
            GridVoucher.Item(8, I).Value = RsImport.Fields("Voucher_Type1").Value
            GridVoucher.Item(9, I).Value = RsImport.Fields("CombinedCode").Value
            GridVoucher.Item(10, I).Value = RsImport.Fields("ReferenceCode").Value
            GridVoucher.Item(11, I).Value = RsImport.Fields("CostCenterCode").Value
            GridVoucher.Item(12, I).Value = RsImport.Fields("CostCenterName").Value
            GridVoucher.Item(13, I).Value = RsImport.Fields("Unit_Code").Value
            GridVoucher.Item(14, I).Value = RsImport.Fields("RName").Value
            GridVoucher.Item(15, I).Value = RsImport.Fields("VNo1").Value
            I = I + 1
            RsImport.MoveNext()
        Loop
    End Sub

    ''' <summary>
    ''' Replaces the unit's vouchers in the viewed date span with the grid rows, one insert per row,
    ''' and collects unmatched heads in GridCode.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim ii As Integer
        Dim DSReference As DataSet
        If GridVoucher.Rows.Count = 0 Then MsgBox("No Data To Import", MsgBoxStyle.Information) : Exit Sub
        ' Assigns a newly opened connection to ConnectionName, replacing the one opened in
        ' ExportData_Load.
        ConnectionName = New SqlConnection(Global_DataSet_Connection)
        ConnectionName.Open()
        ProgressBar1.Minimum = 0
        ' The loop sets Value from 0 to count-1, so the bar stops one step short of Maximum before
        ' being reset to 0.
        ProgressBar1.Maximum = GridVoucher.Rows.Count
        Dim sSql As String = ""
        sSql = "Select * From Master_Region_Unit Where Unit_Code=@UnitCode"
        DSExport = New DataSet
        Dim UnitCmd As New SqlCommand(sSql, ConnectionName)
        ' The unit for the whole import comes from column 13 of the first grid row.
        UnitCmd.Parameters.AddWithValue("@UnitCode", Convert.ToString(GridVoucher.Item(13, 0).Value))
        ADP = New SqlClient.SqlDataAdapter(UnitCmd)
        ADP.Fill(DSExport)
        GridCode.Rows.Clear()
        ' If the unit is unknown, nothing is deleted or inserted, yet the completion message still
        ' shows and the grid is cleared.
        If DSExport.Tables(0).Rows.Count > 0 Then
            UnitID = Val(DSExport.Tables(0).Rows(0)("Unit_ID").ToString)
            RegionID = Val(DSExport.Tables(0).Rows(0)("Unit_Region_ID").ToString)
            ' Removes every voucher of this unit dated from minDate to maxDate inclusive, written
            ' as yyyy/MM/dd literals. This runs before any insert, so re-importing the same file
            ' replaces rather than duplicates.
            sSql = "Delete From Voucher_Entry Where Voucher_Unit_Id=" & UnitID & _
                    " And (Voucher_Date BETWEEN '" & Format(DateValue(minDate), "yyyy/MM/dd") & "' AND '" & Format(DateValue(maxDate), "yyyy/MM/dd") & "')"
            CMDMAIN = New SqlCommand(sSql, ConnectionName)
            CMDMAIN.ExecuteNonQuery()
            Dim ssql1 As String

            For I = 0 To GridVoucher.Rows.Count - 1
                Application.DoEvents()
                ProgressBar1.Value = I
                ProgressBar1.Refresh()
                ' A head matches only when both CombinedCode and HeadName agree with the grid row.
                sSql = "Select HeadID,CombinedCode From HeadMaster Where CombinedCode=@CombinedCode"
                sSql = sSql & " And HeadName=@HeadName"
                DSExport = New DataSet
                Dim HeadCmd As New SqlCommand(sSql, ConnectionName)
                HeadCmd.Parameters.AddWithValue("@CombinedCode", Convert.ToString(GridVoucher.Item(9, I).Value))
                HeadCmd.Parameters.AddWithValue("@HeadName", Convert.ToString(GridVoucher.Item(0, I).Value))
                ADP = New SqlClient.SqlDataAdapter(HeadCmd)
                ADP.Fill(DSExport)
                If DSExport.Tables(0).Rows.Count > 0 Then
                    Object_Common_Function = New Common_Function
                    CMDMAIN = New SqlCommand("sELECT MAX(VOUCHER_ID) FROM VOUCHER_ENTRY", ConnectionName)
                    ' The next id is read from the table before each insert (1 in an empty table), so
                    ' each row takes the id one above the previous insert.
                    Voucher_ID = Val(CMDMAIN.ExecuteScalar.ToString) + 1
                    Dim InsertParams As New List(Of SqlParameter)
                    sSql = "Insert Into Voucher_Entry (Voucher_Id,Voucher_No,Voucher_Sr_No,Voucher_Type,Voucher_Date,Voucher_Account_ID,Voucher_Amount,Voucher_Amount_Type,"
                    sSql = sSql & " Narration,Voucher_Unit_ID,Voucher_Account_Code,Region_ID,ReferenceID,Voucher_Type1,CostCenterCode,CostCenterName,Vno1) Values ("
                    ' Voucher_ID and the numeric values below are concatenated into the text; the
                    ' string values are passed as parameters.
                    sSql = sSql & " " & Voucher_ID
                    sSql = sSql & ",@VoucherNo"
                    InsertParams.Add(New SqlParameter("@VoucherNo", GridVoucher.Item(1, I).Value))
                    sSql = sSql & ",@VoucherSrNo"
                    InsertParams.Add(New SqlParameter("@VoucherSrNo", GridVoucher.Item(2, I).Value))
                    sSql = sSql & ",@VoucherType"
                    InsertParams.Add(New SqlParameter("@VoucherType", Convert.ToString(GridVoucher.Item(3, I).Value)))
                    ' Column 4 holds text written as dd/MM/yyyy by cmdView_Click. It is read back
                    ' with that format and rewritten as MM/dd/yyyy inside the SQL literal.
                    sSql = sSql & ",'" & Format(Date.ParseExact(CStr(GridVoucher.Item(4, I).Value), "dd/MM/yyyy", System.Globalization.CultureInfo.CurrentCulture), "MM/dd/yyyy") & "'"
                    ' Uses the first matching head's HeadID as the account.
                    sSql = sSql & ", " & DSExport.Tables(0).Rows(0)("HeadID")
                    ' Val reads leading numeric text only; "12.5abc" gives 12.5 and text without
                    ' digits gives 0.
                    sSql = sSql & ", " & Val(GridVoucher.Item(5, I).Value)
                    sSql = sSql & ",@AmountType"
                    InsertParams.Add(New SqlParameter("@AmountType", Convert.ToString(GridVoucher.Item(6, I).Value)))
                    sSql = sSql & ",@Narration"
                    InsertParams.Add(New SqlParameter("@Narration", Convert.ToString(GridVoucher.Item(7, I).Value)))
                    sSql = sSql & ", " & UnitID
                    sSql = sSql & ", @AccountCode"
                    InsertParams.Add(New SqlParameter("@AccountCode", Convert.ToString(GridVoucher.Item(9, I).Value)))
                    sSql = sSql & ", " & RegionID
                    ' A blank reference name stores ReferenceID 0. Otherwise the reference head is
                    ' looked up and created if missing.
                    If GridVoucher.Item(14, I).Value.ToString.Trim <> "" Then
                        ssql1 = "Select HeadID,CombinedCode From HeadMaster Where "
                        ssql1 = ssql1 & " HeadName=@HeadName"
                        ' Reference heads are those with LedgerType 'R' in this unit, which is how
                        ' GENERATE_REFERENCE_ACCOUNT_CODE marks the heads it inserts. A name
                        ' created once is therefore found for later rows.
                        ssql1 = ssql1 & "  And LedgerType='R' And UnitID=" & UnitID
                        DSReference = New DataSet
                        Dim RefCmd As New SqlCommand(ssql1, ConnectionName)
                        RefCmd.Parameters.AddWithValue("@HeadName", GridVoucher.Item(14, I).Value.ToString.Trim)
                        ADP = New SqlClient.SqlDataAdapter(RefCmd)
                        ADP.Fill(DSReference)
                        If DSReference.Tables(0).Rows.Count > 0 Then
                            sSql = sSql & "," & Val(DSReference.Tables(0).Rows(0)("HeadID").ToString)
                        Else
                            ' Passes the first character of the reference code as the code prefix.
                            ' The new head's ID comes back through ReferenceID.
                            GENERATE_REFERENCE_ACCOUNT_CODE(Mid(GridVoucher.Item(10, I).Value.ToString.Trim, 1, 1), GridVoucher.Item(14, I).Value.ToString.Trim)
                            sSql = sSql & "," & ReferenceID
                        End If
                    Else
                        sSql = sSql & ",0"
                    End If
                    sSql = sSql & ",@VoucherType1"
                    InsertParams.Add(New SqlParameter("@VoucherType1", Convert.ToString(GridVoucher.Item(8, I).Value)))
                    ' The placeholders follow the column list order of the insert, ending with
                    ' CostCenterCode, CostCenterName and Vno1.
                    sSql = sSql & ",@CostCenterCode,@CostCenterName,@VNo1)"
                    InsertParams.Add(New SqlParameter("@CostCenterCode", Convert.ToString(GridVoucher.Item(11, I).Value)))
                    InsertParams.Add(New SqlParameter("@CostCenterName", Convert.ToString(GridVoucher.Item(12, I).Value)))
                    InsertParams.Add(New SqlParameter("@VNo1", Convert.ToString(GridVoucher.Item(15, I).Value)))
                    CMDMAIN = New SqlCommand(sSql, ConnectionName)
                    CMDMAIN.Parameters.AddRange(InsertParams.ToArray)
                    CMDMAIN.ExecuteNonQuery()
                Else

                    ' ii counts unmatched rows, starting at Integer's default 0, and indexes the
                    ' new GridCode row.
                    GridCode.Rows.Add()
                    GridCode.Item(0, ii).Value = GridVoucher.Item(0, I).Value
                    GridCode.Item(1, ii).Value = GridVoucher.Item(9, I).Value
                    ii = ii + 1
                End If
            Next
        End If
        MsgBox("Data Imported Completed", MsgBoxStyle.Information)
        ProgressBar1.Value = 0
        ResetForm()
    End Sub
    ''' <summary>
    ''' Inserts a reference head named ReferenceName under the given code prefix and leaves its
    ''' HeadID in ReferenceID.
    ''' </summary>
    Private Sub GENERATE_REFERENCE_ACCOUNT_CODE(ByVal REFERENCECODE As String, ByVal ReferenceName As String)

        Dim LinkId As Integer = 0
        Dim sSql As String
        If ReferenceName.ToString.ToUpper = "RAJYA SHIKSHA KENDER" Then
            MsgBox("Done")
        End If
        ' Quotes in the prefix are doubled. The filter restricts AutoID generation to heads whose
        ' CombinedCode starts with the prefix.
        sSql = " Where COMBINEDCODE LIKE '" & REFERENCECODE.Replace("'", "''") & "%'"
        Object_Common_Function = New Common_Function
        Generated_ID = Object_Common_Function.Generate_Unique_No("AutoID", "HeadMaster", sSql)
        Generated_Code = Generated_ID
        ' Pads the number to five digits after the prefix: prefix A with ID 7 gives A00007 and ID
        ' 123 gives A00123. Five or more digits still get one zero, so ID 12345 gives A012345.
        If Len(Generated_Code) = 1 Then
            Generated_Code = REFERENCECODE & "0000" & Generated_Code
        ElseIf Len(Generated_Code) = 2 Then
            Generated_Code = REFERENCECODE & "000" & Generated_Code
        ElseIf Len(Generated_Code) = 3 Then
            Generated_Code = REFERENCECODE & "00" & Generated_Code
        ElseIf Len(Generated_Code) = 4 Then
            Generated_Code = REFERENCECODE & "0" & Generated_Code
        Else
            Generated_Code = REFERENCECODE & "0" & Generated_Code
        End If
        ' The parent is the LinkID of a LinkMaster row whose name starts with the prefix.
        sSql = "Select LinkID From LinkMaster Where LinkName Like @LinkName + '%'"
        Dim LinkCmd As New SqlCommand(sSql, ConnectionName)
        LinkCmd.Parameters.AddWithValue("@LinkName", REFERENCECODE)
        Cmd = LinkCmd
        LinkId = Val(Cmd.ExecuteScalar)

        ' HeadID is generated over all of HeadMaster with no filter, unlike AutoID above.
        ReferenceID = Object_Common_Function.Generate_Unique_No("HeadID", "HeadMaster", "")
        ' Generated_Code fills both CombinedCode and AccountMainCode. LedgerType 'R' and UnitID
        ' match the lookup in cmdSave_Click.
        sSql = "Insert Into HeadMaster (HeadID,HeadName,HeadType,ParentID,GroupType,CombinedCode,AccountType,AutoID,AccountMainCode,UnitID,LedgerType) Values ("
        sSql = sSql & " " & ReferenceID
        sSql = sSql & ",@HeadName"
        sSql = sSql & ",'Reference'"
        sSql = sSql & ", " & LinkId
        sSql = sSql & ",'S' "
        sSql = sSql & ",@GeneratedCode"
        sSql = sSql & ",'R'"
        sSql = sSql & "," & Generated_ID
        sSql = sSql & ",@GeneratedCode"
        sSql = sSql & "," & UnitID
        sSql = sSql & ",'R')"
        CMDMAIN = New SqlCommand(sSql, ConnectionName)
        CMDMAIN.Parameters.AddWithValue("@HeadName", ReferenceName)
        CMDMAIN.Parameters.AddWithValue("@GeneratedCode", Generated_Code)
        CMDMAIN.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Opens the SQL connection that cmdView_Click relies on.
    ''' </summary>
    Private Sub ExportData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opens ConnectionName on load so that the unit lookup in cmdView_Click has an open
        ' connection.
        ConnectionName = New SqlClient.SqlConnection
        ConnectionName.ConnectionString = Global_DataSet_Connection
        ConnectionName.Open()
        ResetForm()
    End Sub
End Class
