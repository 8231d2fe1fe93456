' Maintains the LinkMaster table through a form with a name box and a grid listing every row
' except LinkID 1. Loading or resetting clears the entry and refills the grid. Clicking a row
' loads its ID and name and sets mAction, so Save updates that row instead of inserting. Each save
' then resets the form to insert mode.
Imports System.Data.SqlClient

Public Class frm_Link_Master
    Dim LinkID As Integer
    Dim DSLinkName As DataSet
    ''' <summary>
    ''' False makes Save insert a new row; True makes it update the row whose ID is in LinkID.
    ''' </summary>
    Dim mAction As Boolean = False

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Dispose()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If txtLinkName.Text.Trim = "" Then
            MsgBox("Please Enter Link Name", MsgBoxStyle.Information)
            txtLinkName.Focus()
            Exit Sub
        End If

        If mAction = False Then
            Object_Common_Function = New Common_Function
            LinkID = Object_Common_Function.Generate_Unique_No("LinkID", "LinkMaster", "")
            sQry = "Insert Into LinkMaster Values (" & LinkID
            ' Doubling single quotes turns O'Neil into O''Neil inside the SQL literal. The insert
            ' lists no columns, so it relies on the table's ID-then-name column order.
            sQry = sQry & ",'" & Replace(txtLinkName.Text.Trim, "'", "''") + "')"
            ConName.Execute(sQry)
        Else
            sQry = "Update LinkMaster set LinkName='" & Replace(txtLinkName.Text.Trim, "'", "''") + "' Where LinkID=" & LinkID
            ConName.Execute(sQry)
        End If
        MsgBox("Link Saved Successfully", MsgBoxStyle.Information)
        ResetForm()
    End Sub

    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        ResetForm()
    End Sub

    Private Sub ResetForm()
        txtLinkName.Text = ""
        ' Assigning Nothing to an Integer sets it to 0.
        LinkID = Nothing
        Fill_Link_Name()
        mAction = False
    End Sub

    Private Sub Fill_Link_Name()
        ' The row with LinkID 1 is left out, so it can never be picked for editing here.
        sQry = "Select * From LinkMaster Where LinkID<>1 "
        DSLinkName = New DataSet
        ADP = New SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DSLinkName)
        LinkGrid.Rows.Clear()
        For I = 0 To DSLinkName.Tables(0).Rows.Count - 1
            LinkGrid.Rows.Add()
            ' Column 0 holds the ID and column 2 the name, which LinkGrid_Click reads back. Column
            ' 1 is a 1-based serial, not the key.
            LinkGrid.Item(0, I).Value = DSLinkName.Tables(0).Rows(I).Item("LinkID")
            LinkGrid.Item(1, I).Value = I + 1
            LinkGrid.Item(2, I).Value = DSLinkName.Tables(0).Rows(I).Item("LinkName")
        Next I
    End Sub

    Private Sub LinkGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkGrid.Click
        If LinkGrid.CurrentRow Is Nothing Then Exit Sub
        LinkID = LinkGrid.Item(0, LinkGrid.CurrentRow.Index).Value
        txtLinkName.Text = LinkGrid.Item(2, LinkGrid.CurrentRow.Index).Value
        mAction = True
    End Sub

    Private Sub frm_Link_Master_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ResetForm()
    End Sub
End Class
