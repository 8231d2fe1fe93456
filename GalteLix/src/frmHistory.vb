''' <summary>
''' Lists the HISTORY rows of the current unit and financial year: vouchers changed (flag M) or deleted (flag D),
''' with the user, date and time of the change.
''' </summary>
Public Class frmHistory
    Private Sub frmHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sSql As String
        sSql = "Select H.Voucher_No, H.Voucher_Date, H.Voucher_Type1, H.Voucher_Amount, H.Voucher_Amount_Type, H.VNo1, H.Narration,"
        sSql &= " H.Voucher_Account_Code, HM.HeadName, H.Staff, H.HDate, H.hTime, H.Flag"
        ' The left join keeps a history row whose account has no HeadMaster match, and that row's
        ' head name then shows blank.
        sSql &= " From HISTORY As H Left Join HeadMaster As HM On HM.HeadID = H.Voucher_Account_Id"
        ' Rows are picked by the voucher's own date, not the date of the change, and BETWEEN
        ' includes both ends of the year.
        sSql &= " Where H.Voucher_Unit_ID = @UnitID And H.Voucher_Date Between @FromDate And @ToDate"
        sSql &= " Order By H.HDate, H.hTime, H.Voucher_Type1, H.Voucher_No"
        Dim ds As New DataSet
        ADP = New SqlClient.SqlDataAdapter(sSql, ConnectionName)
        ADP.SelectCommand.Parameters.AddWithValue("@UnitID", Global_Unit_ID)
        ADP.SelectCommand.Parameters.AddWithValue("@FromDate", FYearDateFrom)
        ADP.SelectCommand.Parameters.AddWithValue("@ToDate", FYearDateTo)
        ADP.Fill(ds)
        Grid.Rows.Clear()
        For Each dr As DataRow In ds.Tables(0).Rows
            ' Type codes other than R, P, J and S are shown as stored.
            Dim Vtype As String = dr("Voucher_Type1").ToString
            If Vtype = "R" Then Vtype = "Receipt"
            If Vtype = "P" Then Vtype = "Payment"
            If Vtype = "J" Then Vtype = "Journal"
            If Vtype = "S" Then Vtype = "Daily Sale"
            ' Type C fills only the first amount column and D only the second, so any other type
            ' leaves both blank. Every flag but D reads as Modified, and a null HDate shows an
            ' empty date.
            Grid.Rows.Add(dr("Voucher_No").ToString, Format(dr("Voucher_Date"), "dd/MM/yyyy"), Vtype,
                          If(dr("Voucher_Amount_Type").ToString = "C", dr("Voucher_Amount").ToString, ""),
                          If(dr("Voucher_Amount_Type").ToString = "D", dr("Voucher_Amount").ToString, ""),
                          dr("VNo1").ToString, dr("Narration").ToString, dr("Voucher_Account_Code").ToString, dr("HeadName").ToString,
                          dr("Staff").ToString, If(IsDBNull(dr("HDate")), "", Format(dr("HDate"), "dd/MM/yyyy")), dr("hTime").ToString,
                          If(dr("Flag").ToString = "D", "Deleted", "Modified"))
        Next
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
