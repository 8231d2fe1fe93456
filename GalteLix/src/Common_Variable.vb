Imports System.IO
Imports ADODB
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices


''' <summary>
''' Module-level fields hold the application's shared state, and many members here overwrite the
''' same globals (sQry, Cmd, ADP, ConnectionName, I, J). After any call, those fields hold whatever
''' that call last left in them, not what the caller set.
''' </summary>
Module Common_Variable
    Public sQry As String
    Public ADP As SqlDataAdapter
    ''' <summary>
    ''' This is the shared SqlClient connection most queries here run on. ExecuteScalar and
    ''' ExecuteNonQuery need it already open, because nothing here opens it. Head_Wise_Amount swaps
    ''' in a fresh connection for its duration and puts this one back afterwards.
    ''' </summary>
    Public ConnectionName As SqlConnection
    Public Cmd As SqlCommand
    Public CmdADODB As ADODB.Command
    Public DS_Fill_Combo_Box As DataSet
    ''' <summary>
    ''' Global_DataSet_Connection is the connection string that Calculate_Group_Amount and
    ''' Head_Wise_Amount use to open their own connections. Global_Cash_Account_Code is filled by
    ''' Check_Account_Code and passed to the stored procedure.
    ''' </summary>
    Public Global_Query, Global_Return_Code, Global_Cash_Account_Code, Global_RecordSet_Connection, Global_DataSet_Connection As String
    ''' <summary>
    ''' Set_Financial_Date sets FYearDateFrom and FYearDateTo. They bound the voucher date range in
    ''' Calculate_Group_Amount, Cash_Balance and Bank_Balance, and their years form the
    ''' UnitOpeningBalance Fyear key.
    ''' </summary>
    Public Global_Working_Date, FYearDateFrom, FYearDateTo As Date
    ''' <summary>
    ''' Global_Unit_ID drives Check_Account_Code and Calculate_Group_Amount. Current_Unit_ID (below)
    ''' is a separate value, used by voucher printing, Check_User_Right and the balance functions.
    ''' </summary>
    Public UniqueNo, Global_User_Id, Global_Region_ID, Global_Return_Value, Global_Company_ID, Global_Unit_ID As Integer
    ''' <summary>
    ''' Report_Unit_ID is inserted unquoted inside SQL IN (...) by ReturnAmount, so it must hold one
    ''' numeric id or a comma-separated list such as "3,7".
    ''' </summary>
    Public Report_Region_Name, Report_Unit_Name, FinYear, FinYearLast, Report_Unit_ID As String
    Public Global_Voucher_Type, Global_Unit_Name, Global_Zone_Name As String
    Public Global_Voucher_No As Integer, Global_Voucher_Date As Date
    Public Global_Voucher_Id As Integer
    Public Company_Type As Boolean
    Public LastComment, IPAddressCurrentUser, FileName, PrinterName, PrintingType, ParticularHeadType, gHeadType, gUserName As String
    Public TotLines As Integer, I, J, xX, Current_Unit_ID, Current_Region_ID As Integer
    Public sFile, Heading1, Heading2, Heading3, ReportPath, GlobalReportType As String
#Region "New Variable And Type Declaration"
    Dim rsTemp As ADODB.Recordset
    Public nDec As Integer
    Dim rsTemp2 As ADODB.Recordset
    Dim rsTemp1 As ADODB.Recordset
    Public sQry1 As String
    ''' <summary>
    ''' TextLine is pStr's line buffer. Text is placed into it by column until a call with TextWrite
    ''' "Yes" writes it out and empties it.
    ''' </summary>
    Public TextLine As String
    Public RecordCount As Integer
    Public DS_Common As DataSet
    Public gServerName As String = "accountserver"
    Public gPassWord As String = "YOUR_DB_PASSWORD"
    Public ConString As String = "data source=" & gServerName & ";user id=sa;password=" & gPassWord & ";initial catalog=alnotia"
    ''' <summary>
    ''' ConName is the ADODB connection that Print_Voucher's recordset reads through, so it must be
    ''' open before that call.
    ''' </summary>
    Public ConName As New ADODB.Connection
    ''' <summary>
    ''' These accumulators are reset and filled by ReturnAmount. Head_Wise_Amount reads Total_Amount
    ''' right after each ReturnAmount call.
    ''' </summary>
    Dim Running_Opening_Balance, Total_Debit_Amount, Total_Credit_Amount, Total_Amount, Sub_Amount, Total_Opening_Balance As Double
    ''' <summary>
    ''' The upper bound is 150, so the array holds 151 slots, indexed 0 to 150.
    ''' </summary>
    Public gUnitId(150) As String
    Dim DSTemp, DSSubHead As DataSet
    ''' <summary>
    ''' Rpt1 must be assigned a loaded report before Print_Voucher runs, because that method sets
    ''' its data source and parameters without checking it.
    ''' </summary>
    Public Rpt1 As CrystalDecisions.CrystalReports.Engine.ReportClass
    Public Header As String
    ''' <summary>
    ''' Set_Financial_Date's parameters share the names FDateFrom and FDateTo, so inside that sub
    ''' they hide these fields and the fields are not changed.
    ''' </summary>
    Public RegionSelected As Boolean = False, FDateFrom, FDateTo As String, FinacialYear As String
    Public Company_Selected As Boolean
    Declare Function GetSystemDefaultLCID Lib "kernel32.dll" () As Integer
    Private Declare Function SetLocaleInfo Lib "kernel32" (ByVal Locale As Integer, ByVal LCType As Integer, ByVal LCData As String) As Integer


    Public code1, code2, code3, code4, code5, code6, code7, code8 As String
    ' Column positions and widths of the ledger book's dot-matrix printout (under its 133-character rule), and its decimals.
    Public Const C10CPI As Integer = 16, C8CPI As Integer = 8, DecimalPoints As Integer = 2
    Public Fname As String = ""
    Public gunitCode As String = ""
    Public gUserRights As Char = Nothing
    Public gLanPot As Char = Nothing
    ''' <summary>
    ''' This is the Win32 locale-information type for the short date pattern, passed to
    ''' SetLocaleInfo below.
    ''' </summary>
    Private Const LOCALE_SSHORTDATE = 31
    ''' <summary>
    ''' The short date pattern of the locale returned by GetSystemDefaultLCID is changed to
    ''' day/month/year. That is an OS setting, so it affects date display outside this program too.
    ''' </summary>
    Public Sub SetDateFormat()
        SetLocaleInfo(GetSystemDefaultLCID(), LOCALE_SSHORTDATE, "dd/MM/yyyy")
    End Sub

#End Region

    ''' <summary>
    ''' This writes fixed-column text to file number 1. Each call places sMsg at column iCol of
    ''' TextLine, emits blank lines to reach row iRow, and writes TextLine out when TextWrite is
    ''' "Yes". mFileOpen "O" (either case) opens sFile first, and exactly "C" closes it after.
    ''' Several calls with the same iRow build one line. Repeating a row after a write adds no blank
    ''' lines, so it simply prints the next physical line.
    ''' </summary>
    Public Sub pStr(ByVal iRow As Integer, ByVal iCol As Integer, ByVal sMsg As String, Optional ByVal TextWrite As String = "", Optional ByVal mFileOpen As String = "", Optional ByVal mPrnFileName As String = "")

        ' A non-blank file name replaces sFile, which stays set for later calls that pass no name.
        If Len(RTrim(mPrnFileName)) > 0 Then 'Print Destination File-Name 
            sFile = mPrnFileName
        End If
        If UCase(mFileOpen) = "O" Then 'Open File 
            FileOpen(1, sFile, OpenMode.Output, OpenAccess.Write)
        End If
        ' When the buffer is shorter than iCol, it is padded with spaces so sMsg starts exactly at
        ' iCol. For example, an empty buffer with iCol 6 gets 5 spaces, then the text.
        If Len(TextLine) < iCol Then
            TextLine = TextLine & Space(iCol - Len(TextLine) - 1) & sMsg
        Else
            ' Otherwise the text overwrites in place. For example, "Hello World" with iCol 3 and
            ' "XY" keeps "He", adds "XY", and resumes from position 5, giving "HeXYo World".
            TextLine = Mid(TextLine, 1, iCol - 1) & sMsg & Mid(TextLine, Len(Mid(TextLine, 1, iCol - 1)) + Len(sMsg) + 1, Len(TextLine))
        End If

        ' For example, TotLines 3 and iRow 6 print two empty lines (rows 4 and 5), so the next
        ' written line lands on row 6.
        If TotLines < iRow Then
            For xX = 1 To iRow - TotLines - 1
                PrintLine(1, "")
            Next xX
        End If

        If TextWrite = "Yes" Then
            PrintLine(1, TextLine)
            TextLine = ""
        End If
        ' The row is recorded even when nothing was written, so a later call on the same row
        ' inserts no blank lines.
        TotLines = iRow
        If mFileOpen = "C" Then
            FileClose(1)
        End If

    End Sub
    ''' <summary>
    ''' This returns a fixed-width field. The input is first cut to nLen characters. Non-numeric
    ''' text is left-aligned, or right-aligned when nLtRt is "R"/"r". Numbers are right-aligned,
    ''' with nDecimal digits after the point. For example, Pad("12.5", 12, 2, "R") gives a fraction
    ''' ".5" padded to ".50" and an integer part 12.5-0.5=12, so "12.50" right-aligned in 12.
    ''' Pad("-", 12, 2, "R") is not numeric, so it gives 11 spaces and "-".
    ''' </summary>
    Public Function Pad(ByVal nField As String, ByVal nLen As Integer, Optional ByVal nDecimal As String = "", Optional ByVal nLtRt As String = "") As String

        Dim nCurField As Integer
        Dim nValue As Object
        Dim Rt As String

        nField = Mid$(nField, 1, nLen)

        If IsNumeric(nField) Then ' numeric
            Rt = ""
            If nDecimal <> "" Then
                ' nDecimal arrives as a string and is compared numerically with the width. When
                ' there is no room for the decimals (nLen not above nDecimal), no fraction is
                ' added.
                If nLen <= nDecimal Then
                    nCurField = 0
                Else
                    nCurField = CType(nDecimal, Integer)
                End If

                If nCurField > 0 Then
                    ' The digits after the point are taken as they are. Fewer digits than
                    ' nCurField are padded with zeros below; more are kept unchanged.
                    If InStr(1, nField, ".") > 0 Then
                        Rt = Mid$(nField, InStr(1, nField, ".") + 1, Len(Str(nField)))
                    Else
                        Rt = StrDup(nCurField, "0")
                    End If
                    If Len(Rt) < Int(nCurField) Then
                        Rt = "." & Rt & StrDup(nCurField - Len(Rt), "0")
                    Else
                        Rt = "." & Rt
                    End If
                Else
                    Rt = ""
                End If
            Else
                Rt = ""
            End If
            nValue = Val(nField)
            ' For a negative number such as "-7.25", the integer part 7 is taken from the absolute
            ' value, the sign is rebuilt in front, and the ".25" fraction is appended: "-7.25".
            If CDbl(nField) < 0 Then
                nValue = Int(-CDbl(nField))
                nValue = "-" & nValue & Rt
                nField = CStr(nValue)
            Else
                ' The fraction is subtracted so it is not printed twice when Rt is appended. For
                ' example, 12.5 - .50 = 12, then "12" & ".50".
                nValue = nValue - Val(Rt)
                nField = CStr(nValue & Rt)
            End If
            ' Adding decimals can make the text longer than nLen (for example, "12" with nLen 2
            ' becomes "12.00"). The width then grows so the Space count never goes negative.
            nLen = IIf(Len(nField) > nLen, Len(nField), nLen)
            Return Space(nLen - Len(LTrim(RTrim(nField)))) & LTrim(RTrim(nField))
        Else

            If nLtRt = "R" Or nLtRt = "r" Then
                Return Space(nLen - Len(LTrim(RTrim(nField)))) & LTrim(RTrim(nField)) ' numeric space
            Else
                Return LTrim(RTrim(nField)) & Space(nLen - Len(LTrim(RTrim(nField)))) 'character space
            End If
        End If

    End Function

    Public Proc As Process
    ''' <summary>
    ''' This writes a batch file Print.Bat next to the executable that types FName to a printer,
    ''' runs it, and blocks until it exits. It uses file number 1, the same one pStr holds open, so
    ''' pStr's file must be closed first.
    ''' </summary>
    Public Sub Print_Report(ByVal FName As String, ByVal PrinterName1 As String)

        FileOpen(1, Application.StartupPath & "\Print.Bat", OpenMode.Output)

        PrintLine(1, "@Echo Off")
        ' A name starting with "\\" is treated as a shared network printer path and redirected to
        ' directly. Any other name is ignored, and output goes to PRN.
        If Mid(PrinterName1, 1, 2) <> "\\" Then
            PrintLine(1, "Type " & FName & " > PRN ")
        Else
            PrintLine(1, "Type " & FName & " >" & PrinterName1)
        End If

        FileClose(1)
        Proc = System.Diagnostics.Process.Start(Application.StartupPath & "\Print.bat")
        Proc.WaitForExit()

    End Sub
#Region "Common Subroutine"

    ''' <summary>
    ''' This returns the text with the first letter upper case, each letter after a space, "/" or
    ''' "." upper case, and all other letters lower case. For example, "NEW delhi/north" becomes
    ''' "New delhi/north" first, then "New Delhi/north", then "New Delhi/North". Blank text, or text
    ''' that trims to "/", is returned unchanged.
    ''' </summary>
    Public Function CapitalLetter(ByVal str_txt As String) As String

        Dim sLen As Integer
        CapitalLetter = str_txt
        If Trim(CapitalLetter) <> "" And Trim(CapitalLetter) <> "/" Then
            CapitalLetter = UCase(Left(str_txt, 1)) & LCase(Right(str_txt, Len(str_txt) - 1))
            sLen = 1
            Do
                If Mid(CapitalLetter, sLen, 1) = " " Or Mid(CapitalLetter, sLen, 1) = "/" Or Mid(CapitalLetter, sLen, 1) = "." Then
                    ' The separator at sLen is kept, the next character is made upper case, and
                    ' the remainder is made lower case again. The total length is unchanged, so
                    ' the loop end still holds.
                    CapitalLetter = Mid(CapitalLetter, 1, sLen) & UCase(Mid(CapitalLetter, sLen + 1, 1)) & LCase(Mid(CapitalLetter, sLen + 2, Len(CapitalLetter) - sLen))
                End If
                sLen = sLen + 1
            Loop Until sLen - 1 = Len(CapitalLetter)

        End If

    End Function

#End Region

    Public GlobalIPAddress As String
    ''' <summary>
    ''' The host's name is resolved, and the first address in its list goes into GlobalIPAddress,
    ''' because each loop pass reads index 0. With an empty list the loop does not run and the field
    ''' keeps its earlier value. This uses the shared counter I.
    ''' </summary>
    Public Sub IPAddress()
        Dim HName As String, IPInfo As System.Net.IPHostEntry, Strvaddrarray() As System.Net.IPAddress
        HName = Net.Dns.GetHostName()
        IPInfo = System.Net.Dns.GetHostByName(HName)
        Strvaddrarray = IPInfo.AddressList

        For I = 0 To Strvaddrarray.GetUpperBound(0)
            GlobalIPAddress = Strvaddrarray(0).ToString
        Next
    End Sub
    Public Cash_Account_Code As String

    ''' <summary>
    ''' This reads the unit's cash account code from Master_Parameter through the open
    ''' ConnectionName. A missing row or a null gives "" through Convert.ToString, which returns
    ''' False and leaves both cash-code globals as they were. ReturnAmount compares
    ''' Cash_Account_Code against each head's CombinedCode, and Calculate_Group_Amount sends
    ''' Global_Cash_Account_Code, so this should run before either.
    ''' </summary>
    Public Function Check_Account_Code() As Boolean

        sQry = "Select CashAccountCode From Master_Parameter Where Unit_Id=" & Global_Unit_ID
        Cmd = New SqlCommand(sQry, ConnectionName)
        Dim A As String = Convert.ToString(Cmd.ExecuteScalar)

        If A = "" Then
            Return False
        Else
            Cash_Account_Code = A
        End If

        Global_Cash_Account_Code = A

        If Cash_Account_Code = "" Then
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' This stores the financial-year bounds and builds the year captions. A range running from
    ''' year N to year N+1 gives FinYear "( N - N+1 )" and FinYearLast "( N-1 - N )".
    ''' </summary>
    Public Sub Set_Financial_Date(ByVal FDateFrom As Date, ByVal FDateTo As Date)

        FYearDateFrom = FDateFrom
        FYearDateTo = FDateTo

        FinYear = "( " & Year(FYearDateFrom) & " - " & Year(FYearDateTo) & " )"
        FinYearLast = "( " & Year(FYearDateFrom) - 1 & " - " & Year(FYearDateTo) - 1 & " )"

    End Sub

    Public Function Calculate_Group_Amount(ByVal HeadType As String) As Double
        Dim Amount As Double = 0.0

        Dim con As SqlConnection = New SqlConnection
        con.ConnectionString = Global_DataSet_Connection
        con.Open()

        sQry = "Calculate_Group_Amount"


        Cmd = New SqlCommand
        Cmd.CommandText = sQry
        Cmd.Connection = con
        Cmd.CommandType = CommandType.StoredProcedure

        ' The 0.0 seed makes the parameter floating-point, and marking it Output lets the
        ' procedure write the result into it.
        Cmd.Parameters.AddWithValue("@ReturnAmount", 0.0).Direction = ParameterDirection.Output
        Cmd.Parameters.AddWithValue("@HeadType", HeadType)
        Cmd.Parameters.AddWithValue("@Unit_ID", Global_Unit_ID)
        Cmd.Parameters.AddWithValue("@Cash_Account_Code", Global_Cash_Account_Code)
        Cmd.Parameters.AddWithValue("@DateFrom", FYearDateFrom)
        Cmd.Parameters.AddWithValue("@DateTo", FYearDateTo)

        Cmd.ExecuteNonQuery()
        Amount = Val(Cmd.Parameters("@ReturnAmount").Value.ToString)
        con.Close()
        Return Amount

    End Function


    ''' <summary>
    ''' This builds a plain-text voucher in the temp file Voucher.txt through pStr. CurPage counts
    ''' output lines, not pages. Cur_Y counts lines on the current sheet. Each entry takes an amount
    ''' line and a narration line, and the totals and signature lines follow. Voucher_Type picks the
    ''' title, with any letter other than P, C, R or J giving "Daily Sale Updation". When it
    ''' returns, Fname holds the file path, which Print_Report can take as its FName.
    ''' </summary>
    Public Sub Print_voucher_Dos(ByVal Voucher_No As Long, ByVal Voucher_Date As Date, ByVal Voucher_Type As String, ByVal RptName As String, ByVal VNo1 As String)
        Dim ADP As SqlDataAdapter
        Dim DS As DataSet
        sQry = " Select HeadName as Account_Name,CombinedCode as Account_Code,"
        sQry = sQry & " Case Voucher_Amount_Type when 'C' then voucher_amount end as Credit,"
        sQry = sQry & " Case Voucher_Amount_Type when 'D' then voucher_amount end as Debit,Narration "
        sQry = sQry & " From HeadMaster Inner Join Voucher_Entry On HeadMaster.HeadID=Voucher_entry.Voucher_Account_ID "
        ' VNo1 and Voucher_Type have single quotes doubled before they are placed in literals. The
        ' date is formatted month-first for the SQL literal.
        sQry = sQry & " Where Voucher_No=" & Voucher_No & " And VNo1='" & Replace(VNo1, "'", "''") & "'"

        sQry = sQry & " And Voucher_Date='" & Format(Voucher_Date, "MM/dd/yyyy") & "' "
        sQry = sQry & " And Voucher_Type1='" & Replace(Voucher_Type, "'", "''") & "'"
        sQry = sQry & " And Voucher_Unit_ID=" & Current_Unit_ID
        DS = New DataSet
        ADP = New SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DS, "Voucher")
        '
        Dim i, Cur_Y As Integer
        Dim dr As DataRow
        Dim Voucher_Title As String
        If Voucher_Type = "P" Then
            Voucher_Title = "Payment Voucher"
        ElseIf Voucher_Type = "C" Then
            Voucher_Title = "Cash Voucher"
        ElseIf Voucher_Type = "R" Then
            Voucher_Title = "Receipt Voucher"
        ElseIf Voucher_Type = "J" Then
            Voucher_Title = "Journal Voucher"
        Else
            Voucher_Title = "Daily Sale Updation"
        End If

        Dim California As String = ""
        Dim CurPage As Integer = 1
        Dim y1 As Integer

        Fname = IO.Path.Combine(IO.Path.GetTempPath(), "Voucher.txt")
        ' The "O" flag opens file number 1 at Fname, and every later pStr call appends to it until
        ' the final "C" call.
        pStr(CurPage, 1, Chr(27) & "CH", "Yes", "O", Fname)
        CurPage = CurPage + 1
        pStr(CurPage, 1, Heading1, "Yes")
        CurPage = CurPage + 1
        pStr(CurPage, 1, "Office " & Global_Unit_Name, "Yes", "")
        CurPage = CurPage + 1

        y1 = 1
        Dim z1 As Integer = 1
        Dim s As String = ""
        Dim S1 As String = ""

        CurPage = CurPage + 1
        pStr(CurPage, 41, Voucher_Title, "Yes", "")
        CurPage = CurPage + 1
        ' Both calls use the same row, so the date at column 1 and the number at column 61 end up
        ' on one printed line, written by the second call.
        pStr(CurPage, 1, "Voucher Date: " & Voucher_Date, "", "", "")
        pStr(CurPage, 61, "Voucher NO: " & gunitCode & Voucher_No & VNo1, "Yes", "", "")
        CurPage = CurPage + 1
        pStr(CurPage, 1, StrDup(83, "-"), "Yes", "", "")
        CurPage = CurPage + 1
        pStr(CurPage, 1, "SNo", "", "", "")
        pStr(CurPage, 6, "Account Code", "", "", "")
        pStr(CurPage, 26, "Account Name", "", "", "")
        pStr(CurPage, 63, "Credit", "", "", "")
        pStr(CurPage, 78, "Debit", "Yes", "", "")
        CurPage = CurPage + 1
        pStr(CurPage, 1, StrDup(83, "-"), "Yes", "", "")
        CurPage = CurPage + 1

        Cur_Y = 11
        Dim TotalDebitAmount, TotalCreditAmount As Decimal
        TotalDebitAmount = 0
        TotalCreditAmount = 0
        For i = 0 To DS.Tables(0).Rows.Count - 1
            dr = DS.Tables(0).Rows(i)

            ' Each entry advances two lines, leaving a blank line before the amount line. Cur_Y
            ' starts at 11 and gains 2 per entry, so the first sheet break comes after 26 entries
            ' (11+52=63 > 62). After the reset to 8, a break comes every 28 entries (8+56=64).
            CurPage = CurPage + 2
            Cur_Y = Cur_Y + 1

            pStr(CurPage, 1, i + 1, "", "", "")
            pStr(CurPage, 6, dr("Account_Code").ToString, "", "", "")
            pStr(CurPage, 26, Mid(dr("Account_Name").ToString, 1, 30), "", "", "")
            If Val(dr("Credit").ToString) > 0 Then
                ' Credit is at column 57 and Debit at 72, each 12 wide, so they end at columns 68
                ' and 83 under the 83-character rule. Pad gives them two decimals, and "-" marks
                ' an empty side.
                pStr(CurPage, 57, Pad(dr("Credit"), 12, 2, "R"), "", "", "")
            Else
                pStr(CurPage, 57, Pad("-", 12, 2, "R"), "", "", "")
            End If
            If Val(dr("Debit").ToString) > 0 Then
                pStr(CurPage, 72, Pad(dr("Debit"), 12, 2, "R"), "", "", "")
            Else
                pStr(CurPage, 72, Pad("-", 12, 2, "R"), "", "", "")
            End If
            ' Placing an empty string at column 90 only pads the buffer and writes out the
            ' accumulated entry line.
            pStr(CurPage, 90, "", "Yes", "", "")
            CurPage = CurPage + 1
            pStr(CurPage, 1, dr("Narration").ToString, "Yes", "", "")
            Cur_Y = Cur_Y + 1
            ' A null Credit or Debit turns into "" through ToString, and Val makes it 0, so it
            ' adds nothing to the totals.
            TotalCreditAmount = TotalCreditAmount + Val(dr("Credit").ToString)
            TotalDebitAmount = TotalDebitAmount + Val(dr("Debit").ToString)
            z1 = z1 + 1
            If Cur_Y > 62 Then
                CurPage = CurPage + 1

                pStr(CurPage, 1, Chr(18) & StrDup(83, "-"), "Yes", "", "")
                CurPage = CurPage + 1
                pStr(CurPage, 41, Voucher_Title, "Yes", "")
                CurPage = CurPage + 1
                pStr(CurPage, 1, "Voucher Date: " & Voucher_Date, "", "", "")
                pStr(CurPage, 61, "Voucher NO: " & gunitCode & Voucher_No & VNo1, "Yes", "", "")
                CurPage = CurPage + 1
                pStr(CurPage, 1, Chr(18) & StrDup(83, "-"), "Yes", "", "")
                CurPage = CurPage + 1
                pStr(CurPage, 6, "Account Code", "", "", "")
                pStr(CurPage, 26, "Account Name", "", "", "")
                pStr(CurPage, 63, "Credit", "", "", "")
                pStr(CurPage, 78, "Debit", "Yes", "", "")
                CurPage = CurPage + 1
                Cur_Y = 8
            End If
            dr = Nothing
        Next
        ' All of these use the same row, so no blank lines are inserted, and the rule, the totals
        ' line and the second rule print as consecutive lines.
        pStr(CurPage, 1, Chr(18) & StrDup(83, "-"), "Yes", "", "")
        pStr(CurPage, 57, Pad(Format(TotalCreditAmount, "#.00"), 12, 2, "R"), "", "", "")
        pStr(CurPage, 72, Pad(Format(TotalDebitAmount, "#.00"), 12, 2, "R"), "Yes", "", "")
        pStr(CurPage, 1, Chr(18) & StrDup(83, "-"), "Yes", "", "")
        ' Advancing three rows leaves two blank lines before the signature line.
        CurPage = CurPage + 3
        pStr(CurPage, 1, "Concerning Signatory", "", "", "")
        pStr(CurPage, 51, "Authorized Signatory", "Yes", "", "")

        ' Chr(12) is the ASCII form feed, which ends the sheet before the closing call.
        pStr(CurPage, 1, Chr(12), "Yes", "", "")
        CurPage = CurPage + 1
        ' The "C" flag makes pStr close file number 1 after writing this last line.
        pStr(CurPage, 1, " ", "Yes", "C", "")

    End Sub

    ''' <summary>
    ''' This fills a copy of the typed Voucher_Print table from an ADODB recordset on ConName, looks
    ''' up each entry's reference head name through ConnectionName, and shows it in Rpt1 in a modal
    ''' viewer. Both connections must be open, and Rpt1 must be loaded. A voucher number of 0
    ''' returns before any query. Type "D" is queried as "S", which then falls through to the "Daily
    ''' Sale Updation" title.
    ''' </summary>
    Public Sub Print_Voucher(ByVal Voucher_No As Long, ByVal Voucher_Date As Date, ByVal Voucher_Type As String, ByVal RptName As String, ByVal VNo1 As String)
        Dim RS As New ADODB.Recordset
        Dim DS As New DS_Cash_Book_Table.Voucher_PrintDataTable
        Dim DSvoucher As DataTable
        Dim ReferenceCode As String
        ' Copying the empty typed table gives a table with the same columns, addressed below by
        ' index 0 to 6.
        DSvoucher = DS.Copy
        If Val(Voucher_No) = 0 Then Exit Sub
        Dim dr As DataRow
        Dim cmd As SqlCommand
        If Voucher_Type = "D" Then
            Voucher_Type = "S"
        End If
        sQry = " Select HeadName as Account_Name,CombinedCode as Account_Code, dbo.Voucher_Entry.CostCenterName, dbo.Voucher_Entry.CostCenterCode,dbo.Voucher_Entry.ReferenceID,"
        sQry = sQry & " Case Voucher_Amount_Type when 'C' then voucher_amount end as Credit,"
        sQry = sQry & " Case Voucher_Amount_Type when 'D' then voucher_amount end as Debit,Narration "
        sQry = sQry & " From HeadMaster Inner Join Voucher_Entry On HeadMaster.HeadID=Voucher_entry.Voucher_Account_ID "
        sQry = sQry & " Where Voucher_No=" & Voucher_No & " And VNo1='" & Replace(VNo1, "'", "''") & "'"

        sQry = sQry & " And Voucher_Date='" & Format(Voucher_Date, "MM/dd/yyyy") & "' "
        sQry = sQry & " And Voucher_Type1='" & Replace(Voucher_Type, "'", "''") & "'"
        ' Sorting Voucher_Amount_Type descending puts 'D' entries before 'C' entries, and
        ' voucher_sr_no keeps their order within each type.
        sQry = sQry & " And Voucher_Unit_ID=" & Current_Unit_ID & " order by Voucher_Amount_Type desc,voucher_sr_no"

        RS.Open(sQry, ConName, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)

        If Not RS.EOF Then
            While Not RS.EOF
                dr = DSvoucher.NewRow()
                If Not RS.EOF Then
                    ReferenceCode = RS.Fields("ReferenceID").Value.ToString()


                    sQry = "Select HeadName from HeadMaster where HeadId='" & Replace(ReferenceCode, "'", "''") & "'"
                    cmd = New SqlCommand(sQry, ConnectionName)
                    ' When no head matches the ReferenceID, ExecuteScalar gives Nothing, and
                    ' column 6 is left unset for that row.
                    If cmd.ExecuteScalar <> Nothing Then
                        dr.Item(6) = cmd.ExecuteScalar.ToString
                    End If
                    dr.Item(0) = RS.Fields("Account_Name").Value.ToString
                    dr.Item(1) = IIf(IsDBNull(RS.Fields("Account_Code").Value), "", RS.Fields("Account_Code").Value)
                    ' Debit and credit are null on the opposite side of each entry, because of the
                    ' CASE in the query. Those nulls become "0" so the report columns always hold
                    ' a value.
                    dr.Item(2) = IIf(IsDBNull(RS.Fields("Debit").Value), "0", RS.Fields("Debit").Value)
                    dr.Item(3) = IIf(IsDBNull(RS.Fields("Credit").Value), "0", RS.Fields("Credit").Value)
                    dr.Item(4) = RS.Fields("Narration").Value.ToString
                    dr.Item(5) = RS.Fields("CostCenterName").Value.ToString
                    DSvoucher.Rows.Add(dr)
                    RS.MoveNext()
                End If
            End While
            RS.Close()


            ' Consecutive rows with the same narration are collapsed so the text prints once, on
            ' the last row of the run. For example, narrations A, A, B become "", A, B. This uses
            ' the shared counter I.
            For I = 0 To DSvoucher.Rows.Count - 1
                If I < DSvoucher.Rows.Count - 1 Then
                    If DSvoucher.Rows(I).Item(4) = DSvoucher.Rows(I + 1).Item(4) Then
                        DSvoucher.Rows(I).Item(4) = ""
                    End If
                End If

            Next

            Rpt1.SetDataSource(DSvoucher)
            Rpt1.SetParameterValue("Heading1", Heading1)
            Rpt1.SetParameterValue("Heading2", Heading2)
            Rpt1.SetParameterValue("Heading3", Heading3)
            Rpt1.SetParameterValue("UnitName", Global_Unit_Name)
            Rpt1.SetParameterValue("RegionName", Global_Zone_Name)
            Rpt1.SetParameterValue("Voucher_Date", Voucher_Date)
            Rpt1.SetParameterValue("Voucher_No", Voucher_No.ToString + VNo1)
            If Voucher_Type = "P" Then
                Rpt1.SetParameterValue("Voucher_Type", "Payment Voucher")
            ElseIf Voucher_Type = "C" Then
                Rpt1.SetParameterValue("Voucher_Type", "Cash Voucher")
            ElseIf Voucher_Type = "R" Then
                Rpt1.SetParameterValue("Voucher_Type", "Receipt Voucher")
            ElseIf Voucher_Type = "J" Then
                Rpt1.SetParameterValue("Voucher_Type", "Journal Voucher")
            Else
                Rpt1.SetParameterValue("Voucher_Type", "Daily Sale Updation")
            End If
            frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = Rpt1
            frm_Crystal_Report_Viewer.WindowState = FormWindowState.Maximized
            frm_Crystal_Report_Viewer.ShowDialog()
        Else
            RS.Close()
            MsgBox("No Record To Print", MsgBoxStyle.Information)
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' For each main group (GroupType 'M') of the given HeadType, this totals the group over the
    ''' given range and over the same range one year earlier, and inserts a Tran_Trading_Account row
    ''' when either total is nonzero. ReturnAmount queries through the global ConnectionName, so a
    ''' fresh connection from Global_DataSet_Connection is swapped in for the whole run and the
    ''' previous one is restored at the end.
    ''' </summary>
    Public Sub Head_Wise_Amount(ByVal HeadType As String, ByVal DateFrom As Date, ByVal DateTo As Date)
        Dim DS As New DataSet
        Dim ADP As SqlDataAdapter
        Dim Index As Integer = 0

        Dim PrevConnection As SqlConnection = ConnectionName
        ConnectionName = New SqlConnection
        ConnectionName.ConnectionString = Global_DataSet_Connection
        ConnectionName.Open()

        sQry = "Select HeadID as Group_ID,HeadName as Group_Name,HeadCode1 as Group_Code,Opening_Balance as Opening_Balance From HeadMaster "
        sQry = sQry & " Where GroupType='M' And HeadType='" & Replace(HeadType, "'", "''") & "' ORDER BY GROUP_CODE "
        ADP = New SqlDataAdapter(sQry, ConnectionName)
        Dim DT As New DataTable
        ADP.Fill(DT)
        Application.DoEvents()

        For I = 0 To DT.Rows.Count - 1
            Application.DoEvents()
            Dim Amount As Double = 0.0
            Dim LastYeorAmount As Double = 0.0

            ' The first call covers the requested range and stores its total in LastYeorAmount.
            ' The second call shifts the range and the financial year back one year and stores its
            ' total in Amount. The insert below writes LastYeorAmount to Cr_Amount and Amount to
            ' LastYearAmount, so the current range lands in Cr_Amount.
            ReturnAmount(DT.Rows(I)("Group_Code").ToString, DT.Rows(I)("Group_ID"), DateFrom, DateTo, Val(DT.Rows(I)("Opening_Balance").ToString), FYearDateFrom, FYearDateTo)
            LastYeorAmount = Total_Amount
            Total_Amount = 0
            ReturnAmount(DT.Rows(I)("Group_Code").ToString, DT.Rows(I)("Group_ID"), DateFrom.AddYears(-1), DateTo.AddYears(-1), Val(DT.Rows(I)("Opening_Balance").ToString), DateAdd(DateInterval.Year, -1, FYearDateFrom), DateAdd(DateInterval.Year, -1, FYearDateTo))
            Amount = Total_Amount

            Application.DoEvents()

            If Amount <> 0 Or LastYeorAmount <> 0 Then
                Class_Objects.Object_Common_Function = New Common_Function
                ' The value returned here becomes the RecordID of the inserted row.
                RecordCount = Class_Objects.Object_Common_Function.Generate_Unique_No("RecordID", "Tran_Trading_Account", "")
                sQry = "Insert Into Tran_Trading_Account (RecordID,Cr_Group_ID,Cr_Group_Name,Cr_Amount,LastYearAmount,AmountType)"
                ' AmountType stores only the first character of HeadType.
                sQry = sQry & " Values (" & RecordCount & "," & DT.Rows(I)("Group_ID") & ",'" & Replace(DT.Rows(I)("Group_Name").ToString, "'", "''") & "', " & LastYeorAmount & "," & Amount & ",'" & Replace(Mid(HeadType, 1, 1), "'", "''") & "')"
                Cmd = New SqlCommand(sQry, ConnectionName)
                Cmd.ExecuteNonQuery()

            End If

            Application.DoEvents()
            Amount = 0
            LastYeorAmount = 0
        Next

        ConnectionName.Close()
        ConnectionName = PrevConnection
    End Sub
    ''' <summary>
    ''' This totals every head whose CombinedCode starts with the group's code, writing into the
    ''' module accumulators. For each head, the total is voucher debit minus credit in the date
    ''' range, plus its UnitOpeningBalance for the financial year. If every head nets to zero,
    ''' vouchers posted directly to GroupID plus GOB are used instead. Running_Opening_Balance is
    ''' set to 0 per head and never changed, so it adds nothing.
    ''' </summary>
    Private Sub ReturnAmount(ByVal CombinedCode As String, ByVal GroupID As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal GOB As Double, ByVal FYearFrom As Date, ByVal FYearTo As Date)

        If GlobalReportType = "" Then GlobalReportType = "0"

        sQry = "Select HeadName as Account_Name,HeadID as Account_ID,Opening_Balance as Account_Opening_Balance,CombinedCode From  HeadMaster"
        sQry = sQry & " Where CombinedCode Like'" & Replace(CombinedCode, "'", "''") & "%' "
        Dim DT1 As New DataTable
        ADP = New SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DT1)

        Total_Debit_Amount = 0
        Total_Opening_Balance = 0
        Total_Credit_Amount = 0
        Total_Amount = 0
        For J = 0 To DT1.Rows.Count - 1
            Sub_Amount = 0
            Running_Opening_Balance = 0
            ' The row matching the cash account code is totalled over all vouchers of type 'C',
            ' not by account id. Its CASE is mirrored, with 'C' amounts counted as Debit and 'D'
            ' amounts as Credit.
            If Cash_Account_Code = DT1.Rows(J)("CombinedCode").ToString.Trim Then

                sQry = " Select sum(isnull(Debit,0)) as Debit,Sum(isnull(Credit,0)) as Credit From "
                sQry = sQry & " (Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Debit,"
                sQry = sQry & "	Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Credit"
                sQry = sQry & " From Voucher_Entry "
                sQry = sQry & " Where Voucher_Type='C' And Voucher_Unit_Id in (" & Report_Unit_ID & ") And Voucher_Date Between '" & Format(DateFrom, "MM/dd/yyyy") & "'   And  '" & Format(DateTo, "MM/dd/yyyy") & "'"
                sQry = sQry & " Group By Voucher_Amount_Type"
                sQry = sQry & " ) as Temp1"

            Else

                sQry = " Select sum(isnull(Debit,0)) as Debit,Sum(isnull(Credit,0)) as Credit From "
                sQry = sQry & " (Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Credit,"
                sQry = sQry & "	Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Debit"
                sQry = sQry & " From Voucher_Entry "
                sQry = sQry & " Where voucher_Account_id=" & Val(DT1.Rows(J)("Account_ID").ToString) & " And Voucher_Unit_Id in (" & Report_Unit_ID & ") And Voucher_Date Between '" & Format(DateFrom, "MM/dd/yyyy") & "'   And  '" & Format(DateTo, "MM/dd/yyyy") & "'"
                sQry = sQry & " Group By Voucher_Amount_Type"
                sQry = sQry & " ) as Temp1"

            End If

            ' The outer SUM has no GROUP BY, so it always returns exactly one row, with nulls when
            ' no vouchers match. Rows(0) therefore exists, and Val turns the nulls into 0.
            ADP = New SqlDataAdapter(sQry, ConnectionName)
            Dim DT3 As New DataTable
            ADP.Fill(DT3)
            Application.DoEvents()
            If J > DT1.Rows.Count - 1 Then GoTo NextRecord

            'Finding out the opening balance of just selected unit

            'FOR FINDING OPENING BALANCE OF SELECTED UNIT

            Dim OB As Double = 0.0

            sQry = "Select sum(OBalance) From UnitOpeningBalance Where UnitID in (" & Report_Unit_ID & ") And AccountID=" & Val(DT1.Rows(J)("Account_ID").ToString)
            ' The Fyear key is the two four-digit years concatenated into one number.
            ' Head_Wise_Amount passes shifted years for its prior-year call, so that call reads
            ' the earlier year's balances.
            sQry = sQry & " And Fyear=" & FYearFrom.Year & FYearTo.Year
            Cmd = New SqlCommand(sQry, ConnectionName)
            ' SUM over no rows returns null, which becomes "" and then 0, so OB stays 0 for a unit
            ' with no opening balance.
            If Val(Cmd.ExecuteScalar.ToString) <> 0 Then
                OB = Val(Cmd.ExecuteScalar.ToString)
            End If
            'FOR FINDING OPENING BALANCE OF SELECTED UNIT



            'TAKING THE DEBIT AND CREDIT ENTRIES OF THE SELECTED UNIT
            Sub_Amount = Val(DT3.Rows(0)("Debit").ToString) - Val(DT3.Rows(0)("Credit").ToString)
            ' For example, Debit 500, Credit 200 and OB 100 give a Sub_Amount of 300 and add 400
            ' to Total_Amount.
            Total_Opening_Balance = Total_Opening_Balance + Val(OB) + Running_Opening_Balance
            Total_Debit_Amount = Total_Debit_Amount + Val(DT3.Rows(0)("Debit").ToString)
            Total_Credit_Amount = Total_Credit_Amount + Val(DT3.Rows(0)("Credit").ToString)
            Total_Amount = Total_Amount + Val(OB) + Sub_Amount + Running_Opening_Balance
NextRecord:
        Next

        ' When the sub-heads net to zero, or none match the prefix, this falls back to vouchers
        ' posted directly to the group's own id plus the group's opening balance GOB.
        If Total_Amount = 0 Then
            sQry = " Select sum(isnull(Debit,0)) as Debit,Sum(isnull(Credit,0)) as Credit From "
            sQry = sQry & " (Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Credit,"
            sQry = sQry & "	Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Debit"
            sQry = sQry & " From Voucher_Entry "
            sQry = sQry & " Where VOUCHER_ACCOUNT_ID=" & GroupID & " And Voucher_Unit_Id in (" & Report_Unit_ID & ") And Voucher_Date Between '" & Format(DateFrom, "MM/dd/yyyy") & "'   And  '" & Format(DateTo, "MM/dd/yyyy") & "'"
            sQry = sQry & " Group By Voucher_Amount_Type"
            sQry = sQry & " ) as Temp1"

            Dim DT2 As New DataTable
            ADP = New SqlDataAdapter(sQry, ConnectionName)
            ADP.Fill(DT2)

            Sub_Amount = Val(DT2.Rows(0)("Debit").ToString) - Val(DT2.Rows(0)("Credit").ToString)
            Total_Opening_Balance = Total_Opening_Balance + Val(GOB) + Running_Opening_Balance
            Total_Debit_Amount = Total_Debit_Amount + Val(DT2.Rows(0)("Debit").ToString)
            Total_Credit_Amount = Total_Credit_Amount + Val(DT2.Rows(0)("Credit").ToString)
            Total_Amount = Total_Amount + Val(GOB) + Sub_Amount + Running_Opening_Balance

        End If
        ' The balance-sheet progress bar advances by 10 per call, and Head_Wise_Amount calls this
        ' twice per group. The bar's Maximum must allow for that, because a ProgressBar raises an
        ' exception when Value goes above Maximum.
        frm_Acc_Balance_Sheet.PG.Value = frm_Acc_Balance_Sheet.PG.Value + 10

    End Sub

    ''' <summary>
    ''' This returns True when UserUnitInformation has at least one row linking Global_User_Id to
    ''' Current_Unit_ID.
    ''' </summary>
    Public Function Check_User_Right() As Boolean
        sQry = "Select count(*) From UserUnitInformation Where UnitID=" & Current_Unit_ID
        sQry = sQry & " And UserID=" & Global_User_Id
        Cmd = New SqlCommand(sQry, ConnectionName)

        If Cmd.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' This returns the physical address of the first interface the OS lists, as
    ''' PhysicalAddress.ToString formats it: hex digits with no separators.
    ''' </summary>
    Public Function GETMAC() As String

        Dim NetInterface() As System.Net.NetworkInformation.NetworkInterface
        NetInterface = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
        GETMAC = NetInterface(0).GetPhysicalAddress.ToString
    End Function

    ''' <summary>
    ''' This returns the opening balance of the head with the fixed cash combined code, for
    ''' Current_Unit_ID and the financial-year key (here quoted), plus the net of all type 'C'
    ''' vouchers in the year. Null sums become 0 through Val.
    ''' </summary>
    Public Function Cash_Balance() As Double
        Dim OpeningBalance, Amount As Double
        sQry = "Select sum(isnull(OBalance,0)) From UnitOpeningBalance Where UnitID in (" & Current_Unit_ID & ") And AccountID=(Select HeadID From HeadMaster Where CombinedCode='41.1.000.0.00')"
        sQry = sQry & " And Fyear='" & FYearDateFrom.Year & FYearDateTo.Year & "'"
        Cmd = New SqlCommand(sQry, ConnectionName)

        OpeningBalance = Val(Cmd.ExecuteScalar.ToString)

        ' The CASE labels are mirrored, so this yields 'C' amounts minus 'D' amounts. For example,
        ' C 1000 and D 400 give 600.
        sQry = " Select sum(isnull(Debit,0))-Sum(isnull(Credit,0)) as Credit From "
        sQry = sQry & " (Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Debit,"
        sQry = sQry & "	Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Credit"
        sQry = sQry & " From Voucher_Entry "
        sQry = sQry & " Where Voucher_Type='C' And Voucher_Unit_Id IN (" & Current_Unit_ID & ") "
        sQry = sQry & " And Voucher_Date Between '" & Format(FYearDateFrom, "MM/dd/yyyy") & "' And '" & Format(FYearDateTo, "MM/dd/yyyy") & "'"
        sQry = sQry & " Group By Voucher_Amount_Type"
        sQry = sQry & " ) as Temp1"
        Cmd = New SqlCommand(sQry, ConnectionName)
        Amount = Val(Cmd.ExecuteScalar.ToString)
        Return OpeningBalance + Amount

    End Function

    ''' <summary>
    ''' This follows the same pattern as Cash_Balance, for the fixed bank combined code. Vouchers
    ''' are filtered by voucher_account_code instead of voucher type.
    ''' </summary>
    Public Function Bank_Balance() As Double
        Dim OpeningBalance, Amount As Double
        sQry = "Select sum(isnull(OBalance,0)) From UnitOpeningBalance Where UnitID in (" & Current_Unit_ID & ") And AccountID=(Select HeadID From HeadMaster Where CombinedCode='41.3.001.0.00')"
        sQry = sQry & " And Fyear='" & FYearDateFrom.Year & FYearDateTo.Year & "'"
        Cmd = New SqlCommand(sQry, ConnectionName)

        OpeningBalance = Val(Cmd.ExecuteScalar.ToString)

        ' Here the CASE is not mirrored, so the result is 'D' amounts minus 'C' amounts. For
        ' example, D 700 and C 250 give 450, which is added to the opening balance.
        sQry = " Select sum(isnull(Debit,0))-Sum(isnull(Credit,0)) as Credit From "
        sQry = sQry & " (Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Credit,"
        sQry = sQry & "	Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Debit"
        sQry = sQry & " From Voucher_Entry "
        sQry = sQry & " Where voucher_account_code='" & "41.3.001.0.00" & "' And Voucher_Unit_Id IN (" & Current_Unit_ID & ") "
        sQry = sQry & " And Voucher_Date Between '" & Format(FYearDateFrom, "MM/dd/yyyy") & "' And '" & Format(FYearDateTo, "MM/dd/yyyy") & "'"
        sQry = sQry & " Group By Voucher_Amount_Type"
        sQry = sQry & " ) as Temp1"
        Cmd = New SqlCommand(sQry, ConnectionName)
        Amount = Val(Cmd.ExecuteScalar.ToString)
        Return OpeningBalance + Amount

    End Function
End Module
