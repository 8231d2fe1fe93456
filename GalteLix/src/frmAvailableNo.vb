' Lists the codes not yet used in HeadMaster for the level chosen in
' frm_Acc_Group_Master_Group_Wise, and copies a picked code back into that form. On load,
' AvailableNo takes a numeric range, a level and a zero-padding width from that form's
' cmbGroupType. It queries each candidate code in turn and adds a grid row for every code that has
' no matching record. Double-clicking a row writes it into the code box for the same group type,
' then disposes this form. That form's combo boxes must already be set, since every step reads
' them.
Imports System.Data.OleDb

Public Class frmAvailableNo

    Inherits System.Windows.Forms.Form
    Dim rsTemp As New ADODB.Recordset

    Private Sub AvailableNo()

        GridAvailableNo.Rows.Clear()
        Dim strLen As Integer
        Dim lblCode As String
        Dim j, k As Integer
        Dim strCode As String
        Dim MaxCode As Integer
        Dim arrValue() As String
        ' The group type sets the start (j), the end (MaxCode) and the level k. The level picks
        ' the HeadCode column, the SrNo filter (k - 1) and the padding width. Type 1 starts at 11,
        ' so codes 01 to 10 are never offered for it.
        If frm_Acc_Group_Master_Group_Wise.cmbGroupType.SelectedValue = 1 Then
            j = 11
            MaxCode = 99
            k = 1
        ElseIf frm_Acc_Group_Master_Group_Wise.cmbGroupType.SelectedValue = 2 Then
            j = 1
            MaxCode = 9
            k = 2
        ElseIf frm_Acc_Group_Master_Group_Wise.cmbGroupType.SelectedValue = 3 Then
            j = 1
            MaxCode = 999
            k = 3
        ElseIf frm_Acc_Group_Master_Group_Wise.cmbGroupType.SelectedValue = 4 Then
            j = 1
            MaxCode = 9
            k = 4
        Else
            j = 1
            MaxCode = 99
            k = 5
        End If

        For I = j To MaxCode

            lblCode = I
            If k = 2 Or k = 4 Then
                strCode = I
            ElseIf k = 3 Then

                ' Level 3 pads to three digits, so 7 becomes "007" and 42 becomes "042".
                If Len(lblCode) = 1 Then
                    strCode = "00" & I
                ElseIf Len(lblCode) = 2 Then
                    strCode = "0" & I
                Else
                    strCode = I
                End If
            Else
                ' Levels 1 and 5 pad to two digits, so 5 becomes "05".
                If Len(lblCode) = 1 Then
                    strCode = "0" & I
                Else
                    strCode = I
                End If
            End If

            ' For example, level 3, code 7 under parent 12 gives HeadCode3='007' And SrNo=2 And
            ' ParentID=12.
            sQry = "Select * From HeadMaster Where HeadCode" & k & "='" & strCode & "'"
            If frm_Acc_Group_Master_Group_Wise.cmbGroupType.SelectedValue = 1 Then
                sQry = sQry & " And GroupType='M' "
            End If
            sQry = sQry & " And SrNo=" & k - 1
            ' Only types above 1 limit the search to the selected under-group.
            If frm_Acc_Group_Master_Group_Wise.cmbGroupType.SelectedValue > 1 Then
                sQry = sQry & " And ParentID=" & frm_Acc_Group_Master_Group_Wise.cmbUnderGroup.SelectedValue
            End If
            ' Each candidate runs its own query, so level 3 opens up to 999 recordsets.
            rsTemp = New ADODB.Recordset

            rsTemp.Open(sQry, ConName)

            ' An empty result means no row uses this code. The grid value repeats the padding used
            ' for strCode.
            If rsTemp.EOF Then
                GridAvailableNo.Rows.Add()
                If k = 2 Or k = 4 Then
                    GridAvailableNo.Item(0, GridAvailableNo.Rows.Count - 1).Value = I
                ElseIf k = 3 Then
                    If Len(lblCode) = 1 Then
                        GridAvailableNo.Item(0, GridAvailableNo.Rows.Count - 1).Value = "00" & I
                    ElseIf Len(lblCode) = 2 Then
                        GridAvailableNo.Item(0, GridAvailableNo.Rows.Count - 1).Value = "0" & I
                    Else
                        GridAvailableNo.Item(0, GridAvailableNo.Rows.Count - 1).Value = I
                    End If
                Else
                    If Len(lblCode) = 1 Then
                        GridAvailableNo.Item(0, GridAvailableNo.Rows.Count - 1).Value = "0" & I
                    Else
                        GridAvailableNo.Item(0, GridAvailableNo.Rows.Count - 1).Value = I
                    End If
                End If
            End If
            rsTemp.Close()

        Next

    End Sub

    Private Sub frmAvailableNo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Handles pending messages before the long lookup loop ties up the UI thread.
        Application.DoEvents()
        AvailableNo()
    End Sub

    Private Sub GridAvailableNo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAvailableNo.DoubleClick
        If GridAvailableNo.Rows.Count = 0 OrElse GridAvailableNo.CurrentRow Is Nothing Then
            Exit Sub
        End If
        ' A group type outside 1 to 5 writes nothing, but the form still closes.
        If frm_Acc_Group_Master_Group_Wise.cmbGroupType.SelectedValue = 1 Then
            frm_Acc_Group_Master_Group_Wise.txtCode.Text = GridAvailableNo.Item(0, GridAvailableNo.CurrentRow.Index).Value
        ElseIf frm_Acc_Group_Master_Group_Wise.cmbGroupType.SelectedValue = 2 Then
            frm_Acc_Group_Master_Group_Wise.txtCode1.Text = GridAvailableNo.Item(0, GridAvailableNo.CurrentRow.Index).Value
        ElseIf frm_Acc_Group_Master_Group_Wise.cmbGroupType.SelectedValue = 3 Then
            frm_Acc_Group_Master_Group_Wise.txtCode2.Text = GridAvailableNo.Item(0, GridAvailableNo.CurrentRow.Index).Value
        ElseIf frm_Acc_Group_Master_Group_Wise.cmbGroupType.SelectedValue = 4 Then
            frm_Acc_Group_Master_Group_Wise.txtCode3.Text = GridAvailableNo.Item(0, GridAvailableNo.CurrentRow.Index).Value
        ElseIf frm_Acc_Group_Master_Group_Wise.cmbGroupType.SelectedValue = 5 Then
            frm_Acc_Group_Master_Group_Wise.txtGroupCode.Text = GridAvailableNo.Item(0, GridAvailableNo.CurrentRow.Index).Value
        End If
        Me.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Dispose()
    End Sub

End Class
