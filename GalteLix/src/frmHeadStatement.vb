''' <summary>
''' The head-wise statement that frmHeadSelect opens after setting code1 to code8, gHeadType and the column
''' headers: one row per unit with each chosen head's balance for the financial year (opening balance plus
''' the year's vouchers). Income and liability heads count credits up, asset and expenditure heads count
''' debits up.
''' </summary>
Public Class frmHeadStatement
    Private Sub frmHeadStatement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Codes() As String = {code1, code2, code3, code4, code5, code6, code7, code8}
        Dim Sign As Integer = If(gHeadType = "INCOME" Or gHeadType = "LIABILITIES", -1, 1)
        For Column As Integer = 0 To 7
            If Codes(Column) = "" Then Grid.Columns("colINcome" & Column + 1).Visible = False
        Next
        Dim sSql As String = "Select Unit_ID, Unit_Name, Region_Name From Master_Region_Unit Inner Join Master_Region On Master_Region.Region_ID = Unit_Region_ID Order By Region_Name, Unit_Name"
        Dim dsUnit As New DataSet
        ADP = New SqlClient.SqlDataAdapter(sSql, ConnectionName)
        ADP.Fill(dsUnit)
        Grid.Rows.Clear()
        For Each Unit As DataRow In dsUnit.Tables(0).Rows
            Dim Row As DataGridViewRow = Grid.Rows(Grid.Rows.Add())
            Row.Cells("colRegion").Value = Unit("Region_Name").ToString
            Row.Cells("colUnit").Value = CapitalLetter(Unit("Unit_Name").ToString)
            Dim Total As Double = 0
            For Column As Integer = 0 To 7
                If Codes(Column) <> "" Then
                    Dim Amount As Double = Sign * Head_Balance(Codes(Column), Unit("Unit_ID"))
                    Row.Cells("colINcome" & Column + 1).Value = Math.Round(Amount)
                    Total += Math.Round(Amount)
                End If
            Next
            Row.Cells("colTotal").Value = Total
        Next
    End Sub

    ''' <summary>Debits less credits of the head in the unit: its opening balance and the financial year's vouchers. Receipts
    ''' and payments carry no line on the cash head, so its vouchers are the other side of the unit's cash vouchers, as
    ''' Cash_Balance works it out.</summary>
    Private Function Head_Balance(ByVal Code As String, ByVal UnitID As Object) As Double
        Cmd = New SqlClient.SqlCommand("Select HeadID From HeadMaster Where CombinedCode=@Code", ConnectionName)
        Cmd.Parameters.AddWithValue("@Code", Code)
        Dim AccountID As Integer = Val(Convert.ToString(Cmd.ExecuteScalar))
        Cmd = New SqlClient.SqlCommand("Select Sum(OBalance) From UnitOpeningBalance Where UnitID=@UnitID And AccountID=@AccountID And FYear=@FYear", ConnectionName)
        Cmd.Parameters.AddWithValue("@UnitID", UnitID)
        Cmd.Parameters.AddWithValue("@AccountID", AccountID)
        Cmd.Parameters.AddWithValue("@FYear", DateValue(FDateFrom).Year & DateValue(FDateTo).Year)
        Dim Balance As Double = Val(Cmd.ExecuteScalar.ToString)
        Dim Side As Integer = If(Code = "41.1.000.0.00", 1, -1)
        Dim Lines As String = If(Side = 1, "Voucher_Type='C'", "Voucher_Account_ID=@AccountID")
        Cmd = New SqlClient.SqlCommand("Select Voucher_Amount_Type, Sum(Voucher_Amount) From Voucher_Entry Where Voucher_Unit_ID=@UnitID And " & Lines & " And Voucher_Date Between @FromDate And @ToDate Group By Voucher_Amount_Type", ConnectionName)
        Cmd.Parameters.AddWithValue("@UnitID", UnitID)
        Cmd.Parameters.AddWithValue("@AccountID", AccountID)
        Cmd.Parameters.AddWithValue("@FromDate", DateValue(FDateFrom))
        Cmd.Parameters.AddWithValue("@ToDate", DateValue(FDateTo))
        Dim ds As New DataSet
        ADP = New SqlClient.SqlDataAdapter(Cmd)
        ADP.Fill(ds)
        For Each dr As DataRow In ds.Tables(0).Rows
            If dr(0).ToString = "C" Then Balance += Side * Val(dr(1).ToString)
            If dr(0).ToString = "D" Then Balance -= Side * Val(dr(1).ToString)
        Next
        Return Balance
    End Function

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
