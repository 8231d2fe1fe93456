' Builds a printable chart of account heads. The print button first flattens the HeadMaster tree
' into the TempHeadName table, then reads that table back into a typed DataTable and hands it to a
' report shown in the shared viewer form. Show_Account_Group_Wise must run before
' Crystal_Report_Printing, because the report sees only what the first step left in TempHeadName.
' Both steps reuse the module-level sQry, ConName and I, and the rsTemp field. On load, the group
' combo is filled so the list can be restricted to one main group.
Imports ADODB
Imports System.Data.OleDb
Imports System.Data.sqlClient
Public Class frm_Account_List

    Dim rsTemp As Recordset
    Dim DR As DataRow

    Dim cmdMain As SqlCommand

    ''' <summary>
    ''' If the single-group option is on but no group is picked, the temp table has already been
    ''' emptied, so the report still opens with no rows.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Show_Account_Group_Wise()
        Crystal_Report_Printing()
    End Sub
    Private Sub Crystal_Report_Printing()

        ' Copy gives an empty table with the AccountList schema, so the report gets the column
        ' layout it expects.
        Dim dtable As New DS_Cash_Book_Table.AccountListDataTable
        Dim dt As DataTable = dtable.Copy
        Fill_Data_Table(dt)
        Dim Obj_Report As New rptAccountList
        Dim dsrp As DataSet
        dsrp = New DataSet
        ' Looks up the current unit's own unit and region names for the headings; the global names
        ' are used only when the lookup returns no row.
        sQry = "Select Unit_Name,Region_Name From Master_Region_Unit Inner Join Master_Region On Unit_Region_ID=Region_ID Where Unit_ID=" & Current_Unit_ID & ""
        ADP = New SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(dsrp)
        Dim strUnitName, strZoneName As String
        If dsrp.Tables(0).Rows.Count > 0 Then
            strUnitName = dsrp.Tables(0).Rows(0)("Unit_Name")
            strZoneName = dsrp.Tables(0).Rows(0)("Region_Name")
        Else
            strUnitName = Global_Unit_Name
            strZoneName = Global_Zone_Name
        End If
        ' For a region-level report, the region heading shows GlobalReportType and the unit
        ' heading is blanked.
        If RegionSelected = True Then
            strZoneName = GlobalReportType
            strUnitName = ""
        End If

        Obj_Report.SetDataSource(dt)
        Obj_Report.SetParameterValue("UnitName", strUnitName)
        Obj_Report.SetParameterValue("RegionName", strZoneName)
        Obj_Report.SetParameterValue("Heading1", Heading1)
        Obj_Report.SetParameterValue("Heading2", Heading2)
        Obj_Report.SetParameterValue("Heading3", Heading3)
        frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = Obj_Report
        frm_Crystal_Report_Viewer.Show()
        frm_Crystal_Report_Viewer.WindowState = FormWindowState.Maximized

    End Sub
    ''' <summary>
    ''' Rows are read in RecordID order, which is the depth-first order the tree walk wrote. Columns
    ''' are filled by position, so indexes 0 to 10 must match the AccountList column order. Null
    ''' fields become empty strings through DBNull.ToString.
    ''' </summary>
    Private Sub Fill_Data_Table(ByVal dtable As DataTable)
        sQry = "Select * From TempHeadName Order By RecordID"
        rsTemp = New Recordset
        rsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        While rsTemp.EOF = False
            DR = dtable.NewRow
            DR(0) = rsTemp("SrNo").Value.ToString
            DR(1) = rsTemp("Code1").Value.ToString
            DR(2) = rsTemp("Name1").Value.ToString
            DR(3) = rsTemp("Code2").Value.ToString
            DR(4) = rsTemp("Name2").Value.ToString
            DR(5) = rsTemp("Code3").Value.ToString
            DR(6) = rsTemp("Name3").Value.ToString
            DR(7) = rsTemp("Code4").Value.ToString
            DR(8) = rsTemp("Name4").Value.ToString
            DR(9) = rsTemp("Code5").Value.ToString
            DR(10) = rsTemp("Name5").Value.ToString
            dtable.Rows.Add(DR)
            rsTemp.MoveNext()
        End While
        rsTemp.Close()
    End Sub
    ''' <summary>
    ''' Dispose after Close releases the form, so the next open starts with fresh control state.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        optAll.Checked = True
        cmbGroupName.SelectedIndex = -1
        Dim objMyControl As Control
        For Each objMyControl In Me.Controls
            If TypeOf objMyControl Is ComboBox Then
                ' Refresh only repaints the combo; the selection was already cleared above.
                objMyControl.Refresh()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Walks up to five levels of heads. Main groups (grouptype M) are the first level, and each
    ''' deeper level holds their S-type children that are not Reference heads. Each head gets its
    ''' own TempHeadName row, with its code and name in the column pair for its depth. For example,
    ''' main group A with child B and grandchild C gives rows with RecordID 1 (SrNo 1, Code1 A), 2
    ''' (Code2 B) and 3 (Code3 C); the next main group gets SrNo 2 and RecordID 4.
    ''' </summary>
    Private Sub Show_Account_Group_Wise()

        Dim rsFirst As Recordset
        Dim rsSecond As Recordset
        Dim rsThird As Recordset
        Dim rsFourth As Recordset
        ' Clears rows from any earlier run, so only this run's rows reach the report.
        sQry = "Delete From TempHeadName"
        ConName.Execute(sQry)

        sQry = "Select * From HeadMaster Where "
        sQry += "  grouptype='M' "
        ' The HeadID filter is appended before the selection check, but the early exit below
        ' discards the query anyway.
        If optAll.Checked = False Then
            sQry = sQry & " And HeadID=" & Val(CStr(cmbGroupName.SelectedValue))
            If cmbGroupName.SelectedIndex = -1 Then
                Exit Sub
            End If
        End If
        sQry += "  Order By HeadCode1"


        rsTemp = New Recordset
        rsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rsTemp.EOF = True Then
            MsgBox("No Record Found", MsgBoxStyle.Information)
        Else
            I = 1
            Dim SrNo As Long = 0
            While rsTemp.EOF = False

                SrNo = SrNo + 1
                ' Doubling single quotes keeps names containing apostrophes valid inside the SQL
                ' string literal.
                sQry = "Insert into TempHeadName (SrNo,Code1,Name1,RecordID) Values (" & I & ",'" & rsTemp("CombinedCode").Value.ToString.Replace("'", "''") & "',"
                sQry = sQry & "'" & rsTemp("HeadName").Value.ToString.Replace("'", "''") & "'," & SrNo & ")"
                ConName.Execute(sQry)

                ' A separate child query is opened for every head at every level, so the number of
                ' queries grows with the size of the tree.
                sQry = "Select * From HeadMaster Where ParentID=" & rsTemp("HeadID").Value & " and HeadType<>'Reference' "
                sQry += " And GroupType='S' order by combinedcode"
                rsFirst = New Recordset
                rsFirst.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                While rsFirst.EOF = False
                    SrNo = SrNo + 1
                    sQry = "Insert into TempHeadName (Code2,Name2,RecordID) Values ('" & rsFirst("CombinedCode").Value.ToString.Replace("'", "''") & "',"
                    sQry = sQry & "'" & rsFirst("HeadName").Value.ToString.Replace("'", "''") & "'," & SrNo & ")"
                    ConName.Execute(sQry)


                    sQry = "Select * From HeadMaster Where ParentID=" & rsFirst("HeadID").Value & " and HeadType<>'Reference' "
                    sQry += " And GroupType='S' order by combinedcode"
                    rsSecond = New Recordset
                    rsSecond.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                    While rsSecond.EOF = False
                        SrNo = SrNo + 1
                        sQry = "Insert into TempHeadName (Code3,Name3,RecordID) Values ('" & rsSecond("CombinedCode").Value.ToString.Replace("'", "''") & "',"
                        sQry = sQry & "'" & rsSecond("HeadName").Value.ToString.Replace("'", "''") & "'," & SrNo & ")"
                        ConName.Execute(sQry)


                        sQry = "Select * From HeadMaster Where ParentID=" & rsSecond("HeadID").Value & " and HeadType<>'Reference' "
                        sQry += " And GroupType='S' order by combinedcode"
                        rsThird = New Recordset
                        rsThird.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        While rsThird.EOF = False
                            SrNo = SrNo + 1
                            sQry = "Insert into TempHeadName (Code4,Name4,RecordID) Values ('" & rsThird("CombinedCode").Value.ToString.Replace("'", "''") & "',"
                            sQry = sQry & "'" & rsThird("HeadName").Value.ToString.Replace("'", "''") & "'," & SrNo & ")"
                            ConName.Execute(sQry)


                            sQry = "Select * From HeadMaster Where ParentID=" & rsThird("HeadID").Value & " and HeadType<>'Reference' "
                            sQry += " And GroupType='S' order by combinedcode"
                            rsFourth = New Recordset
                            rsFourth.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                            While rsFourth.EOF = False
                                SrNo = SrNo + 1
                                sQry = "Insert into TempHeadName (Code5,Name5,RecordID) Values ('" & rsFourth("CombinedCode").Value.ToString.Replace("'", "''") & "',"
                                sQry = sQry & "'" & rsFourth("HeadName").Value.ToString.Replace("'", "''") & "'," & SrNo & ")"
                                ConName.Execute(sQry)
                                rsFourth.MoveNext()
                            End While
                            ' Each child recordset is closed before its parent moves on; a new one
                            ' is opened for the next parent.
                            rsFourth.Close()
                            rsThird.MoveNext()

                        End While
                        rsThird.Close()

                        rsSecond.MoveNext()
                    End While
                    rsSecond.Close()


                    rsFirst.MoveNext()
                End While
                rsFirst.Close()

                I = I + 1
                rsTemp.MoveNext()
            End While
        End If
    End Sub

    Private Sub frm_Account_List_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The clause selects main groups whose Child is null or 0 and orders them by HeadCode1; it
        ' is passed to Fill_Combo together with the table, display and value columns.
        sQry = " Where (Child Is Null OR CHILD = 0) "
        sQry += "  and grouptype='M' "
        sQry += " Order By HeadCode1"
        Object_Common_Function = New Common_Function

        Object_Common_Function.Fill_Combo("HeadMaster", "HeadName", "HeadID", cmbGroupName, sQry)
        ' Leaves nothing selected, so an unchanged single-group choice makes printing stop early.
        cmbGroupName.SelectedIndex = -1
    End Sub
End Class
