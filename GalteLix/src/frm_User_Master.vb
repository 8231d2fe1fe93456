''' <summary>
''' Maintains user accounts by creating or editing a Master_User row and recording in
''' UserUnitInformation which units that user may work with. A reset reopens the shared connection,
''' fills the user combo and the current unit and region boxes, and builds a tree of units not yet
''' held by another user. The tree is either a flat unit list (unit-wise) or regions with their
''' units as children (region-wise), where ticking a region ticks its units. Choosing a user from
''' the combo loads its fields, switches ActionType and User_Id to edit mode and re-ticks its units.
''' Saving validates, checks the name is unique, inserts or updates, rewrites the unit rows, then
''' resets.
''' </summary>
Public Class frm_User_Master
    ''' <summary>
    ''' False makes the next save insert a new user; cmbUser_Click sets it True so the save updates
    ''' User_Id instead, and Fill_Unit_Name uses it to choose which units to list.
    ''' </summary>
    Dim ActionType As Boolean
    ''' <summary>
    ''' Zero after a reset; holds the loaded or newly generated id and is shared by the save,
    ''' Fill_Unit_Name and Fill_User_Rights.
    ''' </summary>
    Dim User_Id As Integer
    ''' <summary>
    ''' DS_Unit_Name is reused by several unrelated queries, and each one replaces the previous
    ''' contents.
    ''' </summary>
    Dim DS_Unit_Name, DS_Region_Name As DataSet
    Dim CMD As SqlClient.SqlCommand
    ''' <summary>
    ''' Key generated separately for every UserUnitInformation row written during a save.
    ''' </summary>
    Dim UserUnitId As Long
    Dim Region_Id As Integer
    ''' <summary>
    ''' Index of the top-level node whose check changed, handed from TreeUnit_AfterCheck to
    ''' Check_All_Node.
    ''' </summary>
    Dim NodeIndex As Integer
    Dim K As Integer

    ''' <summary>
    ''' Only users whose global rights are "A" get an enabled save button.
    ''' </summary>
    Private Sub frm_Log_In_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReSetform()

        ' Index 1 is the same entry cmbUser_Click picks for any stored rights letter other than
        ' "A" or "D".
        cmbRights.SelectedIndex = 1
        If gUserRights = "A" Then cmbLogIn.Enabled = True Else cmbLogIn.Enabled = False


    End Sub

    ''' <summary>
    ''' ActionType and User_Id must be cleared before Fill_Unit_Name runs, so that the rebuilt tree
    ''' leaves out every unit already held by any user.
    ''' </summary>
    Private Sub ReSetform()

        ' Any existing connection is closed before the shared variable is replaced with a new open
        ' one.
        If ConnectionName IsNot Nothing Then ConnectionName.Close()
        ConnectionName = New SqlClient.SqlConnection(Global_DataSet_Connection)
        ConnectionName.Open()

        Fill_User_List()
        Fill_Unit_Information()
        txtUserName.Text = ""
        txtUserPwd.Text = ""
        ActionType = False
        User_Id = 0
        Fill_Unit_Name()
    End Sub

    ''' <summary>
    ''' Looks up the name of unit Global_Unit_ID and its region through a join; if no row comes
    ''' back, both boxes keep their old text, and empty boxes block saving.
    ''' </summary>
    Private Sub Fill_Unit_Information()
        sQry = "Select Unit_Name,Region_Name From Master_Region Inner Join Master_Region_Unit On Master_Region.Region_Id=Master_Region_Unit.Unit_Region_Id "
        sQry = sQry & " Where Unit_Id=" & Global_Unit_ID
        DS_Unit_Name = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DS_Unit_Name)
        If DS_Unit_Name.Tables(0).Rows.Count > 0 Then
            txtUnitName.Text = DS_Unit_Name.Tables(0).Rows(0)("Unit_Name").ToString
            txtRegionName.Text = DS_Unit_Name.Tables(0).Rows(0)("Region_Name").ToString
        End If
    End Sub

    ''' <summary>
    ''' cmbUser is filled from Master_User with User_Name shown and User_ID as the value;
    ''' cmbUser_Click reads SelectedValue as the user id.
    ''' </summary>
    Private Sub Fill_User_List()

        Object_Common_Function = New Common_Function
        Object_Common_Function.Fill_Combo("Master_User", "User_Name", "User_ID", cmbUser, "")
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        Me.Close()

    End Sub

    Private Sub cmbLogIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLogIn.Click
        Dim UnitSelected As Boolean

        ' Both boxes come from Fill_Unit_Information, so an empty one means no row was found for
        ' Global_Unit_ID.
        If txtRegionName.Text = "" Then
            MsgBox("Please Select Region Name", MsgBoxStyle.Information)
            Exit Sub
        End If

        If txtUnitName.Text = "" Then
            MsgBox("Please Select Unit Name", MsgBoxStyle.Information)
            Exit Sub
        End If

        If Trim(txtUserName.Text) = "" Then
            MsgBox("Please Enter User Name", MsgBoxStyle.Information)
            txtUserName.Focus()
            Exit Sub
        End If

        If Trim(txtUserPwd.Text) = "" Then
            MsgBox("Please Enter Password", MsgBoxStyle.Information)
            txtUserPwd.Focus()
            Exit Sub
        End If
        ' In the unit-wise layout the units are top-level nodes; in the region-wise layout only
        ' child units count, so a ticked region with no units does not pass.
        If optUnitWise.Checked = True Then

            For I = 0 To TreeUnit.Nodes.Count - 1
                If TreeUnit.Nodes(I).Checked = True Then
                    UnitSelected = True
                    Exit For
                End If
            Next
        Else

            For I = 0 To TreeUnit.Nodes.Count - 1
                For J = 0 To TreeUnit.Nodes(I).Nodes.Count - 1
                    If TreeUnit.Nodes(I).Nodes(J).Checked = True Then
                        UnitSelected = True
                        Exit For
                    End If
                Next
            Next
        End If
        If UnitSelected = False Then
            MsgBox("No Unit Selected", MsgBoxStyle.Information)
            Exit Sub
        End If


        ' Insert mode: any existing row with this name blocks the save.
        If ActionType = False Then
            If Check_Duplicate_User("") = True Then
                MsgBox("User Already Exists", MsgBoxStyle.Information)
                Exit Sub
            End If


            Object_Common_Function = New Common_Function
            User_Id = Object_Common_Function.Generate_Unique_No("User_ID", "Master_User", "")

            ' The insert is positional, so Master_User columns must be in the order id, name,
            ' password, unit id, rights letter.
            sQry = "Insert Into Master_User Values (" & User_Id & ","
            sQry = sQry & "@UserName,"
            sQry = sQry & "@UserPwd,"
            sQry = sQry & " " & Val(Global_Unit_ID) & " , "

            ' Only the first character of the rights entry is stored; cmbUser_Click maps "A" and
            ' "D" back to indexes 0 and 2.
            sQry = sQry & " '" & cmbRights.Text.Substring(0, 1) & "'   )"

        Else

            ' The extra condition excludes the user's own row, so saving an edit with an unchanged
            ' name is not reported as a duplicate.
            If Check_Duplicate_User(" And User_ID <>" & User_Id) = True Then
                MsgBox("User Already Exists", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' Existing unit links are deleted first so the ticked set replaces them; the delete
            ' and the later statements are separate commands.
            sQry = "Delete From UserUnitInformation Where UserID=" & User_Id

            CMD = New SqlClient.SqlCommand
            CMD.CommandText = sQry
            CMD.Connection = ConnectionName
            CMD.ExecuteNonQuery()

            sQry = "Update Master_User Set User_Name=@UserName,"
            sQry = sQry & " User_Pwd=@UserPwd,"
            sQry = sQry & " User_Unit_Id=" & Val(Global_Unit_ID) & ", "
            sQry = sQry & " Rights = '" & cmbRights.Text.Substring(0, 1) & "' "
            sQry = sQry & "  Where User_Id=" & User_Id
        End If
        ' One command serves both the insert and the update, because both texts use @UserName and
        ' @UserPwd, trimmed the same way as in validation.
        CMD = New SqlClient.SqlCommand
        CMD.CommandText = sQry
        CMD.Connection = ConnectionName
        CMD.Parameters.AddWithValue("@UserName", Trim(txtUserName.Text))
        CMD.Parameters.AddWithValue("@UserPwd", Trim(txtUserPwd.Text))
        CMD.ExecuteNonQuery()

        ' Each ticked unit becomes one positional row: key, user id, unit id, region id.
        If optUnitWise.Checked = True Then
            For I = 0 To TreeUnit.Nodes.Count - 1

                If TreeUnit.Nodes(I).Checked = True Then
                    UserUnitId = Object_Common_Function.Generate_Unique_No("SID", "UserUnitInformation", "")
                    ' In the unit-wise layout a node has no parent region, so the region id is
                    ' looked up; the node Name holds the Unit_ID set in Fill_Unit_Name.
                    sQry = "Select Unit_Region_ID From Master_Region_Unit Where Unit_ID=" & TreeUnit.Nodes(I).Name
                    CMD = New SqlClient.SqlCommand
                    CMD.CommandText = sQry
                    CMD.Connection = ConnectionName

                    sQry = "Insert Into UserUnitInformation Values (" & UserUnitId
                    ' ExecuteScalar runs the region lookup while the insert text is being built,
                    ' before CMD is replaced by the insert command.
                    sQry = sQry & "," & User_Id & "," & TreeUnit.Nodes(I).Name & "," & CMD.ExecuteScalar & ")"

                    CMD = New SqlClient.SqlCommand
                    CMD.CommandText = sQry
                    CMD.Connection = ConnectionName
                    CMD.ExecuteNonQuery()

                End If
            Next
        Else
            For I = 0 To TreeUnit.Nodes.Count - 1
                For J = 0 To TreeUnit.Nodes(I).Nodes.Count - 1
                    If TreeUnit.Nodes(I).Nodes(J).Checked = True Then
                        UserUnitId = Object_Common_Function.Generate_Unique_No("SID", "UserUnitInformation", "")
                        sQry = "Insert Into UserUnitInformation Values (" & UserUnitId
                        ' In the region-wise layout the child Name is the unit id and the parent
                        ' Name is the Region_ID, so no lookup is needed.
                        sQry = sQry & "," & User_Id & "," & TreeUnit.Nodes(I).Nodes(J).Name & "," & TreeUnit.Nodes(I).Name & ")"

                        CMD = New SqlClient.SqlCommand
                        CMD.CommandText = sQry
                        CMD.Connection = ConnectionName
                        CMD.ExecuteNonQuery()
                    End If
                Next
            Next
        End If

        MsgBox("User Saved Successfully", MsgBoxStyle.Information)
        ' The reset returns to insert mode and rebuilds the tree, so the units just assigned drop
        ' out of the list.
        ReSetform()
    End Sub

    ''' <summary>
    ''' Returns True when a Master_User row has the trimmed name; Cond is added after the WHERE
    ''' clause as given, so it must be empty or start with " And".
    ''' </summary>
    Private Function Check_Duplicate_User(Optional ByVal Cond As String = "") As Boolean

        sQry = "Select * From Master_USer Where User_Name=@UserName"
        sQry = sQry & " " & Cond
        DS_Common = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.SelectCommand.Parameters.AddWithValue("@UserName", Trim(txtUserName.Text))
        ADP.Fill(DS_Common)

        If DS_Common.Tables(0).Rows.Count > 0 Then Return True Else Return False

    End Function

    ''' <summary>
    ''' Because of the inner joins, a user whose unit or region row is missing returns no row, and
    ''' the form keeps its previous mode and fields.
    ''' </summary>
    Private Sub cmbUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUser.Click
        sQry = "Select User_Name,User_Pwd,User_ID,User_Unit_ID,Region_ID,RIGHTS From Master_User Inner Join Master_Region_Unit On Master_User.User_Unit_ID=Master_Region_Unit.Unit_ID "
        sQry = sQry & " Inner Join Master_Region ON Master_Region.Region_Id=Master_Region_Unit.Unit_Region_ID "
        sQry = sQry & " Where User_id=" & Val(cmbUser.SelectedValue)


        DS_Unit_Name = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DS_Unit_Name)
        If DS_Unit_Name.Tables(0).Rows.Count > 0 Then
            txtUserName.Text = DS_Unit_Name.Tables(0).Rows(0)("User_Name").ToString
            txtUserPwd.Text = DS_Unit_Name.Tables(0).Rows(0)("User_Pwd").ToString
            ' The text value is converted implicitly to Integer when it is assigned.
            User_Id = DS_Unit_Name.Tables(0).Rows(0)("User_ID").ToString
            If DS_Unit_Name.Tables(0).Rows(0)("RIGHTS").ToString = "A" Then
                cmbRights.SelectedIndex = 0
            ElseIf DS_Unit_Name.Tables(0).Rows(0)("RIGHTS").ToString = "D" Then
                cmbRights.SelectedIndex = 2
            Else
                cmbRights.SelectedIndex = 1
            End If
            ActionType = True
        End If
        ' The tree is rebuilt after edit mode is set, so units held by this user are listed again
        ' alongside the unassigned ones, and then ticked.
        Fill_Unit_Name()
        Fill_User_Rights()
    End Sub

    ''' <summary>
    ''' Ticks each tree node whose Name equals a UnitID in the user's UserUnitInformation rows,
    ''' after clearing the top-level checks.
    ''' </summary>
    Private Sub Fill_User_Rights()
        sQry = "Select * From UserUnitInformation Where UserID=" & User_Id

        DS_Unit_Name = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DS_Unit_Name)

        ' In the region-wise layout, unchecking a region raises AfterCheck, which also clears its
        ' units through Check_All_Node.
        For I = 0 To TreeUnit.Nodes.Count - 1
            TreeUnit.Nodes(I).Checked = False
        Next

        If optUnitWise.Checked = True Then

            For I = 0 To DS_Unit_Name.Tables(0).Rows.Count - 1
                For J = 0 To TreeUnit.Nodes.Count - 1
                    ' The node Name is a string and the database value is compared under VB's
                    ' loose conversion, so a Name of "12" matches a UnitID of 12.
                    If TreeUnit.Nodes(J).Name = DS_Unit_Name.Tables(0).Rows(I)("UnitID") Then TreeUnit.Nodes(J).Checked = True

                Next
            Next
        Else
            For I = 0 To DS_Unit_Name.Tables(0).Rows.Count - 1
                For J = 0 To TreeUnit.Nodes.Count - 1
                    For K = 0 To TreeUnit.Nodes(J).Nodes.Count - 1
                        If TreeUnit.Nodes(J).Nodes(K).Name = DS_Unit_Name.Tables(0).Rows(I)("UnitID") Then TreeUnit.Nodes(J).Nodes(K).Checked = True
                    Next
                Next
            Next
        End If

    End Sub

    Private Sub cmbReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbReset.Click
        ReSetform()
    End Sub
    ''' <summary>
    ''' Lists only units free for this user: insert mode excludes every unit in UserUnitInformation,
    ''' and edit mode excludes only units held by other users.
    ''' </summary>
    Private Sub Fill_Unit_Name()
        TreeUnit.Nodes.Clear()
        If optRegionWise.Checked = True Then

            sQry = "Select * From Master_Region Order By Region_Name"
            DS_Region_Name = New DataSet
            ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
            ADP.Fill(DS_Region_Name)
            TreeUnit.Nodes.Clear()
            For I = 0 To DS_Region_Name.Tables(0).Rows.Count - 1
                ' The region node's key, and so its Name, is the Region_ID, which the save writes
                ' as the region column.
                TreeUnit.Nodes.Add(DS_Region_Name.Tables(0).Rows(I)("Region_ID"), DS_Region_Name.Tables(0).Rows(I)("Region_Name"))
                If ActionType = True Then
                    ' One unit query runs for each region row.
                    sQry = "Select * From Master_Region_Unit Where Unit_ID Not In (Select Distinct UnitID From UserUnitInformation Where UserID<>" & User_Id & " ) And unit_Region_ID=" & DS_Region_Name.Tables(0).Rows(I)("Region_ID") & " Order By Unit_Name"
                Else
                    sQry = "Select * From Master_Region_Unit Where Unit_ID Not In (Select Distinct UnitID From UserUnitInformation ) And unit_Region_ID=" & DS_Region_Name.Tables(0).Rows(I)("Region_ID") & " Order By Unit_Name"
                End If
                DS_Unit_Name = New DataSet
                ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
                ADP.Fill(DS_Unit_Name)

                For J = 0 To DS_Unit_Name.Tables(0).Rows.Count - 1
                    TreeUnit.Nodes(I).Nodes.Add(DS_Unit_Name.Tables(0).Rows(J)("Unit_ID"), DS_Unit_Name.Tables(0).Rows(J)("Unit_Name"))
                Next
            Next
        Else

            If ActionType = True Then
                sQry = "Select * From Master_Region_Unit Where Unit_ID Not In (Select Distinct UnitID From UserUnitInformation Where UserID<>" & User_Id & ")"
                sQry = sQry & " Order By Unit_Name"
            Else
                sQry = "Select * From Master_Region_Unit Where Unit_ID  Not In (Select Distinct UnitID From UserUnitInformation)"
                sQry = sQry & " Order By Unit_Name"
            End If
            DS_Unit_Name = New DataSet
            ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
            ADP.Fill(DS_Unit_Name)


            For j = 0 To DS_Unit_Name.Tables(0).Rows.Count - 1
                TreeUnit.Nodes.Add(DS_Unit_Name.Tables(0).Rows(j)("Unit_ID"), DS_Unit_Name.Tables(0).Rows(j)("Unit_Name"))
            Next

        End If
    End Sub


    ''' <summary>
    ''' Only top-level nodes in the region-wise layout cascade; the child changes made by
    ''' Check_All_Node raise AfterCheck at level 1, which is ignored, so there is no recursion.
    ''' </summary>
    Private Sub TreeUnit_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeUnit.AfterCheck
        If e.Node.Level = 0 And optRegionWise.Checked = True Then
            NodeIndex = e.Node.Index
            Check_All_Node()
        End If

    End Sub

    ''' <summary>
    ''' Copies the checked state of region NodeIndex to each of its unit nodes.
    ''' </summary>
    Private Sub Check_All_Node()
        If TreeUnit.Nodes(NodeIndex).Checked = True Then
            For j = 0 To TreeUnit.Nodes(NodeIndex).Nodes.Count - 1
                TreeUnit.Nodes(NodeIndex).Nodes(j).Checked = True
            Next
        Else
            For j = 0 To TreeUnit.Nodes(NodeIndex).Nodes.Count - 1
                TreeUnit.Nodes(NodeIndex).Nodes(j).Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' The rebuild must come first, because Fill_User_Rights ticks the nodes that Fill_Unit_Name
    ''' has just created.
    ''' </summary>
    Private Sub optRegionWise_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optRegionWise.Click
        Fill_Unit_Name()
        Fill_User_Rights()
    End Sub

    Private Sub optUnitWise_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optUnitWise.Click
        Fill_Unit_Name()
        Fill_User_Rights()
    End Sub

    ''' <summary>
    ''' Toggles on the button caption; in the region-wise layout, ticking the region nodes also
    ''' ticks their units through AfterCheck. ReSetform does not change the caption.
    ''' </summary>
    Private Sub cmdSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelectAll.Click
        If cmdSelectAll.Text = "Select All" Then

            For I = 0 To TreeUnit.Nodes.Count - 1
                TreeUnit.Nodes(I).Checked = True
            Next

            cmdSelectAll.Text = "UnSelect All"
        Else

            For I = 0 To TreeUnit.Nodes.Count - 1
                TreeUnit.Nodes(I).Checked = False
            Next

            cmdSelectAll.Text = "Select All"
        End If
    End Sub

    Private Sub optRegionWise_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRegionWise.CheckedChanged

    End Sub
End Class
