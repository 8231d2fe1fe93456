' Lets the user choose the scope of reports (all regions, one region or one unit) and publishes
' that choice into shared Common_Variable members for other code to read. Load opens the shared
' connection that every query here uses. The region and unit option buttons refill the single
' combo cmbRegionName with regions or with units, and LinkOK reads the checked option and the
' combo value. A region scope gathers the matching unit IDs into a comma-separated Report_Unit_ID
' and into gUnitId, while a unit scope stores that one ID and looks up the unit's region name for
' the caption. Common_Variable.sQry is shared scratch text that each step overwrites.
Imports System.Data.SqlClient

Public Class frm_Report_Type

    Dim DSTemp As DataSet
    Dim DSTemp1 As DataSet
    Dim Adp As SqlDataAdapter

    Private Sub frm_Report_Type_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The connection stays open in Common_Variable.ConnectionName for the handlers' later
        ' queries, so Global_DataSet_Connection must already hold a usable connection string when
        ' the form loads.
        Common_Variable.ConnectionName = New SqlConnection
        Common_Variable.ConnectionName.ConnectionString = Common_Variable.Global_DataSet_Connection
        Common_Variable.ConnectionName.Open()
        cmbRegionName.Enabled = True

    End Sub

    Private Sub Fill_Region_Name()
        Dim DField As String = "Region_Name"
        Common_Variable.sQry = ""
        Class_Objects.Object_Common_Function = New Common_Function
        ' Region_Name is displayed and Region_ID is the value, so SelectedValue later yields the
        ' Region_ID that LinkOK puts in its Unit_Region_ID filter.
        Call Class_Objects.Object_Common_Function.Fill_Combo("Master_Region", DField, "Region_ID", cmbRegionName, Common_Variable.sQry)


    End Sub

    Private Sub Fill_Unit_List()
        Dim DField As String = "Unit_Name"

        Common_Variable.sQry = ""

        Class_Objects.Object_Common_Function = New Common_Function
        Call Class_Objects.Object_Common_Function.Fill_Combo("Master_Region_Unit", DField, "Unit_ID", cmbRegionName, Common_Variable.sQry)


    End Sub

    Private Sub optSelectedUnit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSelectedUnit.CheckedChanged

        ' CheckedChanged fires both when the option gains its check and when it loses it, so the
        ' combo is rebuilt only when it gains it.
        If optSelectedUnit.Checked = True Then
            Dim DsUnit As DataSet = New DataSet
            Common_Variable.sQry = "Select Unit_ID,Unit_Name From Master_Region_Unit order by unit_Name"
            ' This local Adp hides the form-level field of the same name.
            Dim Adp As SqlDataAdapter = New SqlDataAdapter(Common_Variable.sQry, Common_Variable.ConnectionName)

            Adp.Fill(DsUnit, "Table1")
            cmbRegionName.DataSource = DsUnit
            Dim DTable As DataTable
            DTable = New DataTable
            Dim DRow As DataRow
            ' The column names are crossed: column Unit_Name receives Item(0), which is the
            ' queried Unit_ID, and column Unit_ID receives Item(1), the upper-cased unit name.
            ' DisplayMember and ValueMember below cross them back, so the combo shows the name and
            ' SelectedValue is the ID. For example, the row (7, "North Mill") becomes
            ' Unit_Name="7", Unit_ID="NORTH MILL". Keep both pairs in step when editing.
            DTable.Columns.Add("Unit_Name")
            DTable.Columns.Add("Unit_ID")

            For Common_Variable.I = 0 To DsUnit.Tables(0).Rows.Count - 1
                With DsUnit.Tables(0).Rows(Common_Variable.I)
                    DRow = DTable.NewRow
                    DRow(0) = .Item(0).ToString
                    DRow(1) = .Item(1).ToString.ToUpper
                    DTable.Rows.Add(DRow)
                End With
            Next Common_Variable.I
            cmbRegionName.DataSource = DTable
            cmbRegionName.DisplayMember = "Unit_ID"
            cmbRegionName.ValueMember = "Unit_Name"

        End If
    End Sub

    Private Sub optSelectedRegion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSelectedRegion.CheckedChanged
        Call Fill_Region_Name()
    End Sub

    Private Sub cmbRegionName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRegionName.SelectedIndexChanged

    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Me.Dispose()
    End Sub

    Private Sub LinkOK_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkOK.LinkClicked
        ' Cleared first so that neither path carries IDs over from a previous selection.
        Common_Variable.Report_Unit_ID = ""
        If optAllRegion.Checked = True Then
            Common_Variable.sQry = "Select * From Master_Region_Unit order by unit_id"
            Common_Variable.GlobalReportType = "All Region"
            Common_Variable.RegionSelected = True
            GalteLix.Text = Common_Variable.GlobalReportType & "  Working Date:- " & Common_Variable.Global_Working_Date
        ElseIf optSelectedRegion.Checked = True Then
            ' SelectedValue is a Region_ID here because optSelectedRegion loaded regions into the
            ' combo. It is pasted into the SQL text, so it has to be numeric.
            Common_Variable.sQry = "Select * From Master_Region_Unit Where Unit_Region_ID=" & cmbRegionName.SelectedValue & " order by unit_id"
            Common_Variable.GlobalReportType = cmbRegionName.Text
            Common_Variable.RegionSelected = True
            GalteLix.Text = Common_Variable.GlobalReportType & "  Working Date:- " & Common_Variable.Global_Working_Date
        Else
            Common_Variable.RegionSelected = False
            ' Any state other than the two region options counts as a single-unit selection, and
            ' the combo's value is then a Unit_ID. The subquery finds the region that owns this
            ' unit: a hit gives a label such as "NORTH MILL ( East )", and no row gives just
            ' "NORTH MILL".
            Common_Variable.sQry = "Select Region_Name From Master_Region Where Region_ID In ( " & "Select Unit_Region_ID From Master_Region_Unit Where Unit_ID=" & cmbRegionName.SelectedValue & ")"
            Adp = New SqlDataAdapter(Common_Variable.sQry, Common_Variable.ConnectionName)
            DSTemp = New DataSet
            Adp.Fill(DSTemp)
            If DSTemp.Tables(0).Rows.Count > 0 Then
                Common_Variable.GlobalReportType = cmbRegionName.Text & " ( " & DSTemp.Tables(0).Rows(0).Item(0) & " )"
            Else
                Common_Variable.GlobalReportType = cmbRegionName.Text
            End If
            Common_Variable.Report_Unit_ID = cmbRegionName.SelectedValue
            If cmbRegionName.Text <> "" Then

                Common_Variable.Global_Unit_Name = cmbRegionName.Text
                Common_Variable.Current_Unit_ID = cmbRegionName.SelectedValue

                Common_Variable.sQry = "SELECT dbo.Master_Region.Region_Name FROM  dbo.Master_Region_Unit INNER JOIN dbo.Master_Region ON dbo.Master_Region_Unit.Unit_Region_ID = dbo.Master_Region.Region_ID"
                Common_Variable.sQry = Common_Variable.sQry & " WHERE  dbo.Master_Region_Unit.Unit_ID =" & Common_Variable.Current_Unit_ID

                Common_Variable.Cmd = New SqlCommand(Common_Variable.sQry, Common_Variable.ConnectionName)

                ' Convert.ToString turns a missing scalar (Nothing or DBNull) into an empty
                ' string, so the caption then shows empty parentheses.
                GalteLix.Text = Common_Variable.Global_Unit_Name & " ( " & Convert.ToString(Common_Variable.Cmd.ExecuteScalar()) & " )" & "   Working Date:- " & Common_Variable.Global_Working_Date

            Else
                Common_Variable.Global_Unit_Name = ""
            End If
            Common_Variable.Global_Zone_Name = Common_Variable.GlobalReportType
            If optAllRegion.Checked = True Then
                MessageBox.Show("All Region Selected", "Report Type...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(cmbRegionName.Text & " Selected", "Report Type...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            For Common_Variable.I = 0 To Common_Variable.gUnitId.Length - 1
                Common_Variable.gUnitId(Common_Variable.I) = ""
            Next

            ' For a unit selection, gUnitId holds that one ID at index 0 and every other slot
            ' stays empty.
            Common_Variable.gUnitId(0) = Common_Variable.Current_Unit_ID

            ' Exit Sub is required here because sQry now holds a region-name query. Falling
            ' through would run it in the loop below and read a Unit_ID column that it does not
            ' return.
            Exit Sub
        End If


        ' Every slot is emptied so that units from an earlier, longer selection do not linger past
        ' the new list.
        For Common_Variable.I = 0 To Common_Variable.gUnitId.Length - 1
            Common_Variable.gUnitId(Common_Variable.I) = ""
        Next



        Adp = New SqlDataAdapter(Common_Variable.sQry, Common_Variable.ConnectionName)
        DSTemp = New DataSet
        Adp.Fill(DSTemp)
        If DSTemp.Tables(0).Rows.Count > 0 Then
            Common_Variable.Report_Unit_ID = ""
            ' Rows with Unit_ID 3, 5 and 9 give Report_Unit_ID "3,5,9" and gUnitId(0..2) = 3, 5,
            ' 9. gUnitId needs at least as many slots as there are rows.
            For Common_Variable.I = 0 To DSTemp.Tables(0).Rows.Count - 1
                If Common_Variable.Report_Unit_ID = "" Then

                    Common_Variable.Report_Unit_ID = DSTemp.Tables(0).Rows(Common_Variable.I)("Unit_ID")
                    Common_Variable.gUnitId(Common_Variable.I) = DSTemp.Tables(0).Rows(Common_Variable.I)("Unit_ID")
                Else
                    Common_Variable.Report_Unit_ID = Common_Variable.Report_Unit_ID & "," & DSTemp.Tables(0).Rows(Common_Variable.I)("Unit_ID")
                    Common_Variable.gUnitId(Common_Variable.I) = DSTemp.Tables(0).Rows(Common_Variable.I)("Unit_ID")
                End If
            Next
        Else
            ' On the region paths Report_Unit_ID is never left empty: when no unit matches it
            ' becomes "0".
            Common_Variable.Report_Unit_ID = "0"
        End If
        If cmbRegionName.Text <> "" Then
            Common_Variable.Current_Unit_ID = cmbRegionName.SelectedValue
            Common_Variable.Global_Unit_Name = cmbRegionName.Text
        Else
            Common_Variable.Global_Unit_Name = ""
        End If
        ' Global_Zone_Name copies the report-type label, which is either "All Region" or the
        ' chosen region's combo text.
        Common_Variable.Global_Zone_Name = Common_Variable.GlobalReportType
        If optAllRegion.Checked = True Then
            MessageBox.Show("All Region Selected", "Report Type...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show(cmbRegionName.Text & " Selected", "Report Type...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without touching any of the shared selection values that LinkOK set.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Close()
        Me.Dispose()
    End Sub

End Class
