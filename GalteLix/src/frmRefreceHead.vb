' Lists account heads for a chosen reference type in a grid and prints them as a report. On load
' the combo is filled from LinkMaster. Show queries HeadMaster by the first letter of the selected
' type. Print copies whatever rows the grid currently holds into a report table, so Show must run
' first for a non-empty report.
Imports System.Data.SqlClient
Public Class frmRefreceHead
    Private Sub frmRefreceHead_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Fill_Reference_Type()
    End Sub
#Region " Functions are used in  frmRefreceHeadlayout"
    Private Sub Fill_Reference_Type()
        ' This filter is passed to Fill_Combo so the entry with LinkId 1 is left out of the
        ' choices.
        sQry = " Where linkId<>1"
        Object_Common_Function = New Common_Function
        Call Object_Common_Function.Fill_Combo("LinkMaster", "LinkName", "LinkID", cmbReferenceType, sQry)
    End Sub
    Private Sub Fill_Grid()
        DS_Common = New DataSet
        ' Only the first character of the selected text picks the query: a type starting with E
        ' lists heads from all units, and any other letter also filters by the current unit.
        If Mid(cmbReferenceType.Text, 1, 1) = "E" Then
            sQry = "select * from Headmaster Where CombinedCode Like @Prefix + '%' order by headname"
        Else
            sQry = "select * from HeadMaster Where CombinedCode Like @Prefix + '%' And UnitId=@UnitId order by headname"
        End If
        ADP = New SqlDataAdapter(sQry, ConnectionName)
        ' The prefix matches codes beginning with that letter, so 'A' matches a code such as
        ' 'A001'.
        ADP.SelectCommand.Parameters.AddWithValue("@Prefix", Mid(cmbReferenceType.Text, 1, 1))
        If Mid(cmbReferenceType.Text, 1, 1) <> "E" Then
            ADP.SelectCommand.Parameters.AddWithValue("@UnitId", Current_Unit_ID)
        End If
        ADP.Fill(DS_Common)

        ' Clearing first keeps repeated Show clicks from appending duplicate rows.
        Me.GridReferenceReport.Rows.Clear()

        For I = 0 To DS_Common.Tables(0).Rows.Count - 1
            With DS_Common.Tables(0).Rows(I)
                Me.GridReferenceReport.Rows.Add()
                ' Column 0 holds a 1-based serial number, so the first record shows 1.
                GridReferenceReport.Rows(GridReferenceReport.Rows.Count - 1).Cells(0).Value = I + 1
                GridReferenceReport.Rows(GridReferenceReport.Rows.Count - 1).Cells(1).Value = .Item("combinedcode")
                GridReferenceReport.Rows(GridReferenceReport.Rows.Count - 1).Cells(2).Value = .Item("HeadName")
            End With
        Next
    End Sub
#End Region
    Private Sub cmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click
        Fill_Grid()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim dtrprint As DataSet1.dtRefRptDataTable = New DataSet1.dtRefRptDataTable
        Dim dr As DataRow
        ' The copy is an empty table with the report's SNo, code and Head columns, which the loop
        ' fills from the grid.
        Dim dt As DataTable = dtrprint.Copy()
        Dim R As New rptRefHead
        For i = 0 To (GridReferenceReport.Rows.Count - 1)
            With Me.GridReferenceReport.Rows(i)
                dr = dt.NewRow
                dr("SNo") = .Cells(0).Value
                dr("code") = .Cells(1).Value
                dr("Head") = .Cells(2).Value
                dt.Rows.Add(dr)
            End With
        Next
        R.SetDataSource(dt)
        R.SetParameterValue("Heading1", Heading1)
        R.SetParameterValue("UnitName", Global_Unit_Name)
        ' The report goes to the shared viewer form, which Show opens without blocking this form.
        frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = R
        frm_Crystal_Report_Viewer.Show()
    End Sub
End Class
