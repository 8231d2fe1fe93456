' Lists ledger accounts for the cash voucher form in a grid, and handles the narration box's focus
' colours and a Ctrl shortcut that refills it. Fill_Account_List builds one SQL string from two
' unioned branches, fills a new dataset through a SqlDataAdapter, binds its first table to
' GridAccountList and shows GroupBox5.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports ADODB

Partial Public Class frm_Acc_Cash_Voucher
    Inherits System.Windows.Forms.Form

    Private Sub Fill_Account_List(Optional ByVal Qry As String = "")
        Object_Common_Function = New Common_Function
        ' The outer select joins code, name and parent name into one display column. HeadID and
        ' the parent id, aliased Account_ID, come along for later lookup.
        sQry = " Select combinedCode + ' ----->   ' + HeadName1 + '   ----->     ' + ParentName  as Account_Name,hEADid,aCCOUNT_ID from"
        sQry = sQry & " ("
        sQry = sQry & " select A.CombinedCode as CombinedCode,A.HeadName as HeadName1,"
        sQry = sQry & " B.HeadName as ParentName,A.HeadID,A.Parentid as Account_ID "
        ' In this branch the inner self-join drops any non-M ledger head whose ParentID matches no
        ' HeadID.
        sQry = sQry & " From HeadMaster as A Inner join HeadMaster as B On A.ParentID=B.HeadID Where A.HeadType<>'Reference' And A.LedgerType='L' aND "
        sQry = sQry & " A.GroupType<>'M' "
        ' Qry is pasted raw into both branches, so it must begin with a connector such as " And "
        ' and use alias A. The empty default adds nothing.
        sQry = sQry & "" & Qry & ""
        sQry = sQry & " Union All "
        sQry = sQry & " select A.combinedCode as CombinedCode,A.HeadName as HeadName1,"
        sQry = sQry & " ISNULL(B.HeaderName,'') as ParentName ,A.HeadID,A.Parentid as Account_ID From HeadMaster as A "
        ' M group heads take their parent name from HeaderMaster. The left join with ISNULL gives
        ' an empty name when no header matches.
        sQry = sQry & " Left join HeaderMaster as B On a.ParentID=b.HeaderCode Where A.HeadType<>'Reference' And A.LedgerType='L' And A.GroupType='M'  "
        sQry = sQry & "" & Qry & ""
        sQry = sQry & " ) as C"
        sQry = sQry & " Order By CombinedCode,HeadName1 "
        dsAccountList = New DataSet


        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(dsAccountList)
        GridAccountList.DataSource = dsAccountList.Tables(0)
        ' Columns 1 and 2 are HeadID and Account_ID, by the outer select's order.
        GridAccountList.Columns(1).Visible = False
        GridAccountList.Columns(0).Width = 700
        GridAccountList.Columns(2).Visible = False
        GroupBox5.Visible = True
    End Sub

    Private Sub txtNarration_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNarration.GotFocus
        txtNarration.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub txtNarration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNarration.KeyDown
        ' Pressing Ctrl replaces the whole narration with LastComment, prefixed by the reference
        ' head text when that is not blank.
        If e.KeyCode = Keys.ControlKey Then
            If cmbReferenceHead.Text.Trim <> "" Then
                txtNarration.Text = cmbReferenceHead.Text + " " + LastComment
            Else
                txtNarration.Text = LastComment
            End If
        End If
    End Sub
    Private Sub txtNarration_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNarration.LostFocus
        txtNarration.BackColor = Color.White

    End Sub
    Private Sub lstAccountName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        KeyPreview = True

    End Sub

End Class
