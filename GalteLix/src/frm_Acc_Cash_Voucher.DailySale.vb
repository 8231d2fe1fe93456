' Builds a one-day voucher summary from the working date's dc and dt tables and from each F&B
' database, writes it as credit and debit lines into the FoFastRu table, and then shows those
' lines in lstVoucher. Daily_Updation runs in a fixed order: clear FoFastRu, sum stay charges per
' code into tmpCashAmount, sum F&B order and bill totals, insert credit lines, insert debit lines,
' replace heads from the mst table, and then display. The display and its totals read FoFastRu
' back, so every insert must finish before that final query. ConName, sQry, RsTemp and CountCol
' are declared outside this method and are shared with it.
Imports ADODB
Partial Public Class frm_Acc_Cash_Voucher
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and works from Global_Working_Date. It rebuilds FoFastRu for that date
    ''' and refills the voucher list and the debit, credit and difference labels.
    ''' </summary>
    Private Sub Daily_Updation()
        Dim RsOpenStru As New Recordset
        Dim DbPubConName, DbConName As Connection
        DbPubConName = New Connection
        DbConName = New Connection
        Dim RsBill, RsBilRef, RsOrdRef As Recordset
        Dim dbConacc As Connection
        RsBill = New Recordset
        RsBilRef = New Recordset
        dbConacc = New Connection
        ' Holds one running amount per two-digit code, indexed by the code itself. A code that
        ' does not convert to 0–99 throws when it is used as an index. Slot 70 later feeds
        ' AdvanceAdjusted1, slot 88 feeds the Cash Adjusted debit, and slots 4–10 feed the ROOM
        ' CREDIT line.
        Dim tmpCashAmount() As Decimal
        tmpCashAmount = New Decimal(99) {}
        ' A new Decimal array already holds zeros. This loop leaves slot 0 untouched.
        For I = 1 To 99
            tmpCashAmount(I) = 0
        Next

        Dim TmpDC, temDate, Billnodaily, mysql, mytable, strFin, ssQuery, CRNARR As String
        Dim SName, DName, StrGuestRef, FinancialYear As String
        Dim DateEntry, VouDate As Date
        Dim LdgDis, GrossDiscount, CashAdjucment, DilFast, SalesTax, RoomCreditAmount, creditcard, CompCr, billamount, Order_Misc, StaffCr, svcgst As Decimal
        Dim Amount1, Amount2, Amount3, Amount4, Amount5, ConferenceAmount15, AdvanceAdjusted1, GrnadTotal As Decimal
        Dim tempdb As Connection
        Dim RsFofast, rsOrder, RsFiny, RsHead As Recordset
        Dim LinePosition As ListViewItem

        sQry = "Select * From DataBasePath "
        ' The single DataBasePath row gives three connection strings (fields 3, 4 and 5). It also
        ' gives a prefix in field 6, which is used later to build each F&B connection string.
        ' RsOpenStru stays open so that field 6 can be read inside both finyear loops.
        RsOpenStru.Open(sQry, ConName, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
        SName = RsOpenStru.Fields("DataBaseString3").Value.ToString
        DName = RsOpenStru.Fields("DataBaseString4").Value.ToString
        StrGuestRef = RsOpenStru.Fields("DataBaseString5").Value.ToString

        DbConName.Open(SName)
        DbPubConName.Open(DName)
        dbConacc.Open(StrGuestRef)

        ' The table is emptied before anything else, so each run rebuilds the voucher. Everything
        ' later, including the mst head update and the list display, reads back only what this run
        ' inserts.
        sQry = "Delete From FoFastRu "
        dbConacc.Execute(sQry)

        DateEntry = Global_Working_Date

        ' The day tables are named "dc" or "dt" followed by the two-digit day, the two-digit month
        ' and the four-digit year of the working date.
        TmpDC = "dc" + Format(DateEntry, "ddMMyyyy")
        temDate = "dt" + Format(DateEntry, "ddMMyyyy")

        'Find the Billno

        RsBill.Open("select distinct billno  from " & TmpDC & " where outflag='O' and billno > 0 order by billno", DbConName)
        ' Handles each distinct bill with outflag 'O' once, in billno order. Duplicate dc rows for
        ' a bill are handled by the inner loop.
        Do While Not RsBill.EOF
            RsBilRef = New Recordset
            RsBilRef.Open("select * from " & TmpDC & " where billno=" & RsBill.Fields!BillNo.Value & " and outflag='O'", DbConName)

            ' A bill can have several dc rows. Each row is walked from its regsdt to its depdate,
            ' so charges for the whole stay are collected, not just the working day's.
            Do While Not RsBilRef.EOF
                VouDate = RsBilRef.Fields!regsdt.Value
                ' Both dates are formatted year first with a fixed width, so comparing the strings
                ' gives date order. The loop includes depdate and ends once VouDate passes it.
                Do While Format(VouDate, "yyyy/MM/dd") <= Format(RsBilRef.Fields!depdate.Value, "yyyy/MM/dd")
                    Billnodaily = "dt" & Format(VouDate, "ddMMyyyy")

                    RsOrdRef = New Recordset
                    ' Rows in each day's dt table are matched on both regsno and discount. A stay
                    ' day that has no matching rows adds nothing.
                    RsOrdRef.Open("select * from " & Billnodaily & " where regsno=" & RsBilRef.Fields!regsno.Value & " and discount=" & RsBilRef.Fields!discount.Value & "", DbConName)
                    Do While Not RsOrdRef.EOF
                        ' Blank codes are skipped. The hCode values "02" and "03" are routed by
                        ' their sCode in the Else branch, and every other code adds to its own
                        ' slot.
                        If Len(Trim(RsOrdRef.Fields!hCode.Value)) > 0 Then
                            If Not (RsOrdRef.Fields!hCode.Value = "02" Or RsOrdRef.Fields!hCode.Value = "03") Then
                                ' This is a string comparison, so codes "00" to "71" and also "77"
                                ' are summed here. Code "88" is not, because it sorts above "72".
                                If (RsOrdRef.Fields!hCode.Value < "72" Or RsOrdRef.Fields!hCode.Value = "77") Then
                                    tmpCashAmount(RsOrdRef.Fields!hcode.Value) = tmpCashAmount(RsOrdRef.Fields!hCode.Value) + RsOrdRef.Fields!amount.Value
                                End If

                                ' Slot 88 is filled only from this branch. It takes rows with
                                ' regsno above zero that come from days before the working date.
                                If Format(VouDate, "yyyy/MM/dd") < Format(DateEntry, "yyyy/MM/dd") Then
                                    If RsOrdRef.Fields!hCode.Value = "88" And RsOrdRef.Fields!regsno.Value > 0 Then
                                        tmpCashAmount(88) = tmpCashAmount(88) + RsOrdRef.Fields!amount.Value
                                    End If
                                End If

                            Else
                                ' For hCode "02", the amount goes into the slot named by sCode.
                                ' For example, amount 500 with sCode "15" adds 500 to slot 15.
                                If RsOrdRef.Fields!hCode.Value = "02" Then
                                    If RsOrdRef.Fields!sCode.Value < "72" Then
                                        tmpCashAmount(RsOrdRef.Fields!sCode.Value) = tmpCashAmount(RsOrdRef.Fields!sCode.Value) + RsOrdRef.Fields!amount.Value
                                    End If
                                Else
                                    If RsOrdRef.Fields!hCode.Value = "03" Then
                                        If RsOrdRef.Fields!sCode.Value < "72" Then
                                            ' For hCode "03", a head starting with the 13
                                            ' characters "Less Discount" is totalled into LdgDis.
                                            ' Any other head is subtracted from its sCode slot. So
                                            ' after a 500 from "02" and a 100 from "03", both with
                                            ' sCode "15", slot 15 holds 400.
                                            If Mid(RsOrdRef.Fields!head.Value, 1, 13) = "Less Discount" Then
                                                LdgDis = LdgDis + RsOrdRef.Fields!amount.Value
                                            Else
                                                tmpCashAmount(RsOrdRef.Fields!sCode.Value) = tmpCashAmount(RsOrdRef.Fields!sCode.Value) - RsOrdRef.Fields!amount.Value
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        RsOrdRef.MoveNext()
                    Loop
                    ' Steps one day forward, so the next pass opens the next day's dt table.
                    VouDate = DateAdd("d", 1, VouDate)
                Loop
                RsBilRef.MoveNext()
            Loop
            RsBill.MoveNext()
        Loop

        ' These totals are cleared here. GrossDiscount, SalesTax and the other bill totals are not
        ' reset, but Decimal locals start at zero, so all of them build up across every F&B
        ' database below.
        Amount2 = 0
        Amount3 = 0
        Amount1 = 0
        Amount5 = 0
        ConferenceAmount15 = 0
        AdvanceAdjusted1 = 0
        Amount4 = 0
        GrnadTotal = 0
        CashAdjucment = 0
        Order_Misc = 0
        FinancialYear = Common_Variable.FinacialYear

        RsBill = New Recordset
        ' Each finyear row with ref 'F&B' names a database. Its trimmed dbName plus the financial
        ' year string is added to the DataBaseString6 prefix to form that database's connection
        ' string.
        RsBill.Open("select * from finyear where ref='F&B'", DbPubConName)
        Do While RsBill.EOF = False
            strFin = RTrim(RsBill.Fields!dbName.Value) & FinancialYear
            tempdb = New Connection
            tempdb.Open(RsOpenStru.Fields!DataBaseString6.Value.ToString & strFin)
            ' The bil and ord tables are monthly. They are named with the working date's two-digit
            ' month and four-digit year, and they are filtered to the working day by the dates
            ' column.
            mysql = "bil" + Format(DateEntry, "MMyyyy")
            mytable = "ord" + Format(DateEntry, "MMyyyy")
            ssQuery = "select * from " & mysql & " where dates ='" & Format(DateEntry, "yyyy/MM/dd") & "' and flag <> 'C'"
            RsFofast = New Recordset
            RsFofast.Open(ssQuery, tempdb)

            ' Keeps order lines with flag 'B' whose billno sorts after the blank string, so only
            ' lines already tied to a bill are counted.
            ssQuery = "select * from " & mytable & " where dates ='" & Format(DateEntry, "yyyy/MM/dd") & "' and flag = 'B' and billno > '      '"
            rsOrder = New Recordset
            rsOrder.Open(ssQuery, tempdb)
            Do While Not rsOrder.EOF

                ' Each line adds Round(rate × Qty, 0). Math.Round rounds halves to even, so 12.5
                ' adds 12 and 13.5 adds 14. For DCODE "05", sCode 01 to 04 go to the liquor, soft
                ' drink, cigarette and beer totals. Any other sCode goes to Amount2.
                If rsOrder.Fields!DCODE.Value = "05" Then
                    If rsOrder.Fields!sCode.Value = "01" Then
                        Amount3 = Amount3 + System.Math.Round(rsOrder.Fields!rate.Value * rsOrder.Fields!Qty.Value, 0)
                    ElseIf rsOrder.Fields!sCode.Value = "02" Then
                        Amount1 = Amount1 + System.Math.Round(rsOrder.Fields!rate.Value * rsOrder.Fields!Qty.Value, 0)
                    ElseIf rsOrder.Fields!sCode.Value = "03" Then
                        Amount5 = Amount5 + System.Math.Round(rsOrder.Fields!Rate.Value * rsOrder.Fields!Qty.Value, 0)
                    ElseIf rsOrder.Fields!sCode.Value = "04" Then
                        Amount4 = Amount4 + System.Math.Round(rsOrder.Fields!Rate.Value * rsOrder.Fields!Qty.Value, 0)
                    Else
                        Amount2 = Amount2 + System.Math.Round(rsOrder.Fields!Rate.Value * rsOrder.Fields!Qty.Value, 0)
                    End If
                Else
                    ' DCODE "08" goes to the conference total. Every other department is added to
                    ' Amount2 and later posted as catering income.
                    If rsOrder.Fields!DCODE.Value = "08" Then
                        ConferenceAmount15 = ConferenceAmount15 + System.Math.Round(rsOrder.Fields!Rate.Value * rsOrder.Fields!Qty.Value, 0)
                    Else
                        Amount2 = Amount2 + System.Math.Round(rsOrder.Fields!Rate.Value * rsOrder.Fields!Qty.Value, 0)
                    End If
                End If
                rsOrder.MoveNext()
            Loop

            ' Adds up the day's bill totals: discount, cash, tax columns, room, card, company and
            ' staff credit, the Misc difference and service charges. Bills with flag 'C' are left
            ' out.
            Do While Not RsFofast.EOF
                If RsFofast.Fields!Flag.Value <> "C" Then
                    GrossDiscount = GrossDiscount + RsFofast.Fields!discount.Value
                    CashAdjucment = CashAdjucment + RsFofast.Fields!Cash.Value
                    DilFast = DilFast + RsFofast.Fields!banqtax.Value
                    SalesTax = SalesTax + RsFofast.Fields!salestax.Value
                    RoomCreditAmount = RoomCreditAmount + RsFofast.Fields!ROOMCR.Value
                    creditcard = creditcard + RsFofast.Fields!creditcard.Value
                    CompCr = CompCr + RsFofast.Fields!CompCr.Value
                    billamount = billamount + RsFofast.Fields!billamount.Value
                    Order_Misc = Order_Misc + RsFofast.Fields!Misc.Value
                    StaffCr = StaffCr + RsFofast.Fields!StaffCr.Value
                    svcgst = svcgst + RsFofast.Fields!sCharges.Value
                End If
                RsFofast.MoveNext()
            Loop


            RsFofast = New Recordset
            ' Totals the adjust column of the advance rows dated on the working day in this
            ' database. This goes into the advance-adjusted debit.
            RsFofast.Open("select * from advance where bdate='" & Format(DateEntry, "yyyy/MM/dd") & "'", tempdb)

            Do While Not RsFofast.EOF
                AdvanceAdjusted1 = AdvanceAdjusted1 + RsFofast.Fields!adjust.Value
                RsFofast.MoveNext()
            Loop

            ' Each F&B connection is closed before the next finyear row opens a new one.
            tempdb.Close()
            RsBill.MoveNext()
        Loop


        RsFiny = New Recordset
        RsFiny.Open("select * from control", dbConacc)
        rsOrder = New Recordset
        ' Walks the heads in mbilref by hcode. Each head whose slot in tmpCashAmount is positive
        ' becomes one credit line.
        rsOrder.Open("select * from mbilref order by hcode", DbConName)
        Do While Not rsOrder.EOF

            ' This is a string range. It skips "02" to "10", because slots 4–10 are posted
            ' together as ROOM CREDIT below. Codes "70" and "88" are also skipped here and handled
            ' as their own debits.
            If (rsOrder.Fields!hCode.Value < "02" Or rsOrder.Fields!hCode.Value > "10") Then
                If tmpCashAmount(rsOrder.Fields!hCode.Value) > 0 Then
                    If rsOrder.Fields!head.Value.ToString = "Room Rate" Then

                        MsgBox("Done")

                    End If
                    If rsOrder.Fields!hCode.Value <> "70" Then
                        If rsOrder.Fields!hCode.Value <> "88" Then
                            RsHead = New Recordset
                            ' If SaleHead has a row for this head code, its ACCode is used as the
                            ' account. Otherwise the acode stored in mbilref is used.
                            sQry = "Select * From SaleHead Where HeadCode='" + rsOrder.Fields!HCode.Value.ToString + "'"
                            RsHead.Open(sQry, ConName, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
                            ' Values go in by position, so their order must match FoFastRu's
                            ' column layout. Every insert in this method follows the same order:
                            ' date, fixed fields, account code, head, amount, Credit or Debit, and
                            ' narration.
                            ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
                            If RsHead.RecordCount > 0 Then
                                ' Single quotes in the head are doubled so the name can sit inside
                                ' the SQL string literal.
                                ssQuery = ssQuery & "' ',1,'','" & RsHead.Fields!ACCode.Value.ToString & "','" & Replace(rsOrder.Fields!head.Value.ToString, "'", "''") & "',' ',"
                                ssQuery = ssQuery & tmpCashAmount(rsOrder.Fields!hCode.Value) & ",'Credit',"
                            Else
                                ssQuery = ssQuery & "' ',1,'','" & Trim(rsOrder.Fields!acode.Value) & "','" & Replace(rsOrder.Fields!head.Value.ToString, "'", "''") & "',' ',"
                                ssQuery = ssQuery & tmpCashAmount(rsOrder.Fields!hCode.Value) & ",'Credit',"
                            End If
                            ssQuery = ssQuery & "'As Summary',' ',' ')"
                            dbConacc.Execute(ssQuery)
                        End If

                    End If

                End If
            End If

            rsOrder.MoveNext()
        Loop

        ' Slots 4 to 10 are added into one amount. For example, 2000 in slot 4 and 300 in slot 6
        ' give a ROOM CREDIT of 2300.
        GrnadTotal = tmpCashAmount(4) + tmpCashAmount(5) + tmpCashAmount(6) + tmpCashAmount(7) + tmpCashAmount(8) + tmpCashAmount(9) + tmpCashAmount(10)

        RsTemp = New Recordset

        RsTemp.Open("Select * From Control", dbConacc, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)

        RsBill = New Recordset
        RsBill.Open("select * from SALEHEAD where SaleHead='ROOM CREDIT'", ConName)
        ' The ROOM CREDIT line is inserted even when its amount is zero. When SaleHead has no
        ' 'ROOM CREDIT' row, the line gets a blank account code and a fixed head.
        ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
        If RsBill.EOF = False Then
            ssQuery = ssQuery & "' ',1,'','" & RsBill.Fields!ACCode.Value.ToString & " ','" & Replace(RsBill.Fields!NewName.Value.ToString, "'", "''") & "',' ',"
            ssQuery = ssQuery & GrnadTotal & ",'Credit',"
        Else
            ssQuery = ssQuery & "' ',1,'',' ','ROOM CREDIT',' '," & GrnadTotal & ",'Credit',"
        End If
        ssQuery = ssQuery & "'As Summary',' ',' ')"
        dbConacc.Execute(ssQuery)

        ' Code 70 amounts from the stay tables are added to the F&B advance adjustments, so both
        ' are posted as one ADVANCE ADJUSTED debit.
        AdvanceAdjusted1 = AdvanceAdjusted1 + tmpCashAmount(70)

        'Credirt the Buffet CateringIncome

        If Amount2 > 0 Then
            RsBill = New Recordset
            RsBill.Open("select * from SALEHEAD where SaleHead='CATERING INCOME'", ConName)
            ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
            If RsBill.EOF = False Then
                ssQuery = ssQuery & "' ',1,'','" & RsBill.Fields!ACCODE.Value.ToString & " ','" & Replace(RsBill.Fields!NewName.Value.ToString, "'", "''") & "',' ',"
                ' The guard checks the gross Amount2, but the credit posted is net of
                ' GrossDiscount. For example, 1000 gross with 150 discount posts 850.
                ssQuery = ssQuery & Amount2 - GrossDiscount & ",'Credit',"
            Else
                ssQuery = ssQuery & "' ',1,'',' ','CATERING INCOME',' '," & Amount2 - GrossDiscount & ",'Credit',"
            End If
            ssQuery = ssQuery & "'As Summary',' ',' ')"
            dbConacc.Execute(ssQuery)
        End If

        'Credirt the Liquor CateringIncome
        If Amount3 > 0 Then
            RsBill = New Recordset
            RsBill.Open("select * from SALEHEAD where SaleHead='LIQUOUR INCOME'", ConName)
            ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
            If RsBill.EOF = False Then
                ssQuery = ssQuery & "' ',1,'','" & RsBill.Fields!ACCODE.Value.ToString & " ','" & Replace(RsBill.Fields!NewName.Value.ToString, "'", "''") & "',' ',"
                ssQuery = ssQuery & Amount3 & ",'Credit',"
            Else
                ssQuery = ssQuery & "' ',1,'',' ','LIQUOUR INCOME',' '," & Amount3 & ",'Credit',"
            End If
            ssQuery = ssQuery & "'As Summary',' ',' ')"
            dbConacc.Execute(ssQuery)
        End If

        If Amount4 > 0 Then
            RsBill = New Recordset
            RsBill.Open("select * from SALEHEAD where SaleHead='BEER INCOME'", ConName)
            ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
            If RsBill.EOF = False Then
                ssQuery = ssQuery & "' ',1,'','" & RsBill.Fields!ACCODE.Value.ToString & " ','" & Replace(RsBill.Fields!NewName.Value.ToString, "'", "''") & "',' ',"
                ssQuery = ssQuery & Amount4 & ",'Credit',"
            Else
                ssQuery = ssQuery & "' ',1,'',' ','BEER INCOME',' '," & Amount4 & ",'Credit',"
            End If
            ssQuery = ssQuery & "'As Summary',' ',' ')"
            dbConacc.Execute(ssQuery)
        End If

        If Amount1 > 0 Then
            RsBill = New Recordset
            RsBill.Open("select * from SALEHEAD where SaleHead='SOFT DRINK INCOME'", ConName)
            ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
            If RsBill.EOF = False Then
                ssQuery = ssQuery & "' ',1,'','" & RsBill.Fields!ACCODE.Value.ToString & " ','" & Replace(RsBill.Fields!NewName.Value.ToString, "'", "''") & "',' ',"
                ssQuery = ssQuery & Amount1 & ",'Credit',"
            Else
                ssQuery = ssQuery & "' ',1,'',' ','SOFT DRINK INCOME',' '," & Amount1 & ",'Credit',"
            End If
            ssQuery = ssQuery & "'As Summary',' ',' ')"
            dbConacc.Execute(ssQuery)
        End If


        If Amount5 > 0 Then
            RsBill = New Recordset
            RsBill.Open("select * from SALEHEAD where SaleHead='CIGARETTE INCOME'", ConName)
            ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
            If RsBill.EOF = False Then
                ssQuery = ssQuery & "' ',1,'','" & RsBill.Fields!ACCode.Value.ToString & " ','" & Replace(RsBill.Fields!NewName.Value.ToString, "'", "''") & "',' ',"
                ssQuery = ssQuery & Amount5 & ",'Credit',"
            Else
                ssQuery = ssQuery & "' ',1,'',' ','CIGARETTE INCOME',' '," & Amount5 & ",'Credit',"
            End If
            ssQuery = ssQuery & "'As Summary',' ',' ')"
            dbConacc.Execute(ssQuery)
        End If

        If ConferenceAmount15 > 0 Then
            RsBill = New Recordset
            RsBill.Open("select * from SALEHEAD where SaleHead='CONEFRENCE INCOME'", ConName)
            ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
            If RsBill.EOF = False Then
                ssQuery = ssQuery & "' ',1,'','" & RsBill.Fields!ACCODE.Value.ToString & "  ','" & Replace(RsBill.Fields!NewName.Value.ToString, "'", "''") & "',' ',"
                ssQuery = ssQuery & ConferenceAmount15 & ",'Credit',"
            Else
                ssQuery = ssQuery & "' ',1,'',' ','CONEFRENCE INCOME',' '," & ConferenceAmount15 & ",'Credit',"
            End If
            ssQuery = ssQuery & "'As Summary',' ',' ')"
            dbConacc.Execute(ssQuery)
        End If

        ' The tax lines look up TaxMaster by name. When a row is found, its TaxCode and NewName
        ' are used. Otherwise the line gets a blank code and the fixed name.
        If SalesTax > 0 Then
            RsBill = New Recordset
            RsBill.Open("select * from TaxMaster where TaxName='VALUE ADDED TAX'", ConName)
            ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
            If RsBill.EOF = False Then
                ssQuery = ssQuery & "' ',1,'','" & RsBill.Fields!TaxCode.Value.ToString & "','" & Replace(RsBill.Fields!NewName.Value.ToString, "'", "''") & "',' ',"
                ssQuery = ssQuery & SalesTax & ",'Credit',"
            Else
                ssQuery = ssQuery & "' ',1,'','','VALUE ADDED TAX',' '," & SalesTax & ",'Credit',"
            End If
            ssQuery = ssQuery & "'As Summary',' ',' ')"
            dbConacc.Execute(ssQuery)
        End If

        If DilFast > 0 Then
            RsBill = New Recordset
            RsBill.Open("select * from TaxMaster where TaxName='SERVICE TAX'", ConName)
            ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
            If RsBill.EOF = False Then
                ssQuery = ssQuery & "' ',1,'','" & RsBill.Fields!TaxCode.Value.ToString & " ','" & Replace(RsBill.Fields!NewName.Value.ToString, "'", "''") & " ',' ',"
                ssQuery = ssQuery & DilFast & ",'Credit',"
            Else
                ssQuery = ssQuery & "' ',1,'',' ','SERVICE TAX',' '," & DilFast & ",'Credit',"
            End If
            ssQuery = ssQuery & "'As Summary',' ',' ')"
            dbConacc.Execute(ssQuery)
        End If


        If svcgst > 0 Then
            RsBill = New Recordset
            RsBill.Open("select * from TaxMaster where TaxName='SERVICE CHARGES'", ConName)
            ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
            If RsBill.EOF = False Then
                ssQuery = ssQuery & "' ',1,'','" & RsBill.Fields!TaxCode.Value.ToString & " ','" & Replace(RsBill.Fields!NewName.Value.ToString, "'", "''") & " ',' ',"
                ssQuery = ssQuery & svcgst & ",'Credit',"
            Else
                ssQuery = ssQuery & "' ',1,'',' ','SERVICE CHARGES',' '," & svcgst & ",'Credit',"
            End If
            ssQuery = ssQuery & "'As Summary',' ',' ')"
            dbConacc.Execute(ssQuery)
        End If

        ' The sign of Order_Misc picks the side. A positive total is credited as EXCESS RECIEVED,
        ' and a negative total is debited as SHORT RECIEVED with the sign flipped, so -40 posts
        ' 40.
        If Order_Misc > 0 Then
            RsBill = New Recordset
            RsBill.Open("select * from TaxMaster where TaxName='EXCESS RECIEVED'", ConName)
            ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
            If RsBill.EOF = False Then
                ssQuery = ssQuery & "' ',1,'','" & RsBill.Fields!TaxCode.Value.ToString & "  ','" & Replace(RsBill.Fields!NewName.Value.ToString, "'", "''") & "  ',' ',"
                ssQuery = ssQuery & Order_Misc & ",'Credit',"
            Else
                ssQuery = ssQuery & "' ',1,'',' ','EXCESS RECIEVED',' '," & Order_Misc & ",'Credit',"
            End If
            ssQuery = ssQuery & "'As Summary',' ',' ')"
            dbConacc.Execute(ssQuery)
        End If

        ' The stay-table discount is inserted as a debit. In the list display it is not shown as
        ' its own line; it is taken off the Room Rate credit instead.
        If LdgDis > 0 Then
            RsBill = New Recordset
            RsBill.Open("select * from TaxMaster where TaxName='LODGING DISCOUNT'", ConName)
            ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
            If RsBill.EOF = False Then
                ssQuery = ssQuery & "' ',1,'','" & RsBill.Fields!TaxCode.Value.ToString & "  ','" & Replace(RsBill.Fields!NewName.Value.ToString, "'", "''") & "',' ',"
                ssQuery = ssQuery & LdgDis & ",'Debit',"
            Else
                ssQuery = ssQuery & "' ',1,'',' ','LODGING DISCOUNT',' '," & LdgDis & ",'Debit',"
            End If
            ssQuery = ssQuery & "'As Summary',' ',' ')"
            dbConacc.Execute(ssQuery)
        End If


        If Order_Misc < 0 Then
            RsBill = New Recordset
            RsBill.Open("select * from TaxMaster where TaxName='SHORT RECIEVED'", ConName)
            ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
            If RsBill.EOF = False Then
                ssQuery = ssQuery & "' ',1,'','" & RsBill.Fields!TaxCode.Value.ToString & "  ','" & Replace(RsBill.Fields!NewName.Value.ToString, "'", "''") & "',' ',"
                ssQuery = ssQuery & -Order_Misc & ",'Debit',"
            Else
                ssQuery = ssQuery & "' ',1,'',' ','SHORT RECIEVED',' '," & -Order_Misc & ",'Debit',"
            End If
            ssQuery = ssQuery & "'As Summary',' ',' ')"
            dbConacc.Execute(ssQuery)
        End If

        If AdvanceAdjusted1 > 0 Then
            RsBill = New Recordset
            RsBill.Open("select * from TaxMaster where TaxName='ADVANCE ADJUSTED'", ConName)
            ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
            If RsBill.EOF = False Then
                ssQuery = ssQuery & "' ',1,'','" & RsBill.Fields!TaxCode.Value.ToString & "','" & Replace(RsBill.Fields!NewName.Value.ToString, "'", "''") & "',' ',"
                ssQuery = ssQuery & AdvanceAdjusted1 & ",'Debit',"
            Else
                ssQuery = ssQuery & "' ',1,'',' ','ADVANCE ADJUSTED',' '," & AdvanceAdjusted1 & ",'Debit',"
            End If
            ssQuery = ssQuery & "'As Summary',' ',' ')"
            dbConacc.Execute(ssQuery)
        End If


        RsBill = New Recordset
        temDate = "dt" + Format(DateEntry, "ddMMyyyy")
        TmpDC = "dc" + Format(DateEntry, "ddMMyyyy")

        ''Find the Debit Line Details for the Bill Payment

        RsBill = New Recordset
        ' Every dt row for the working day whose refrence starts with "Co" gets a debit line. The
        ' line is posted to that row's ccode with the guest name and the bill number found in the
        ' dc table.
        RsBill.Open("select * from " & temDate & "", DbConName)
        Do While Not RsBill.EOF
            If Mid(RsBill.Fields!refrence.Value, 1, 2) = "Co" Then
                RsBilRef = New Recordset
                RsBilRef.Open("select * from " & TmpDC & " where regsno=" & RsBill.Fields!regsno.Value & " and discount=" & RsBill.Fields!discount.Value, DbConName)
                If RsBilRef.EOF = False Then
                    CRNARR = "BIll No. " & RsBilRef.Fields!BillNo.Value
                    ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
                    ssQuery = ssQuery & "' ',1,'','" & RsBill.Fields!ccode.Value & "','" & Replace(Trim(RsBill.Fields!gName.Value), "'", "''") & "',' ',"
                    ssQuery = ssQuery & RsBill.Fields!amount.Value & ",'Debit',"
                    ssQuery = ssQuery & "'" & CRNARR & "',' ',' ')"
                    dbConacc.Execute(ssQuery)
                End If
            End If
            RsBill.MoveNext()
        Loop

        'for room

        RsBill = New Recordset
        RsBill.Open("select * from " & temDate, DbConName)
        Do While Not RsBill.EOF
            ' Handles code "88" rows of the working day that belong to a stay with outflag 'O'.
            ' Cash rows are only added into CashAdjucment. All other rows are posted as debit
            ' lines by guest name.
            If RsBill.Fields!regsno.Value > 0 Then
                If RsBill.Fields!hCode.Value = "88" Then

                    RsBilRef = New Recordset
                    RsBilRef.Open("select * from " & TmpDC & " where regsno=" & RsBill.Fields!regsno.Value & " and discount=" & RsBill.Fields!discount.Value & " and outflag='O'", DbConName)
                    If RsBilRef.EOF = False Then
                        ' Mid with only a start position returns the whole trimmed string. So this
                        ' branch is taken only when pytmode is exactly "C" after trimming.
                        If Mid(Trim(RsBill.Fields!pytmode.Value), 1) = "C" Then
                            CashAdjucment = CashAdjucment + RsBill.Fields!amount.Value

                        Else
                            CRNARR = "BIll No. " & RsBill.Fields!BillNo.Value
                            ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
                            ssQuery = ssQuery & "' ',1,'',' ','" & Replace(Trim(RsBill.Fields!gName.Value), "'", "''") & "',' ',"
                            ssQuery = ssQuery & RsBill.Fields!amount.Value & ",'Debit',"
                            ssQuery = ssQuery & "'" & CRNARR & "',' ',' ')"
                            dbConacc.Execute(ssQuery)
                        End If
                    End If
                End If
            End If
            RsBill.MoveNext()
        Loop

        ' A second pass over the same F&B databases. It posts a separate debit for each bill's
        ' company credit, card and staff credit, named after the company, card or staff member and
        ' narrated with the bill number.
        RsBill = New Recordset
        RsBill.Open("select * from finyear where ref='F&B'", DbPubConName)
        Do While RsBill.EOF = False
            strFin = RTrim(RsBill.Fields!dbName.Value) & FinancialYear
            tempdb = New Connection
            tempdb.Open(RsOpenStru.Fields!DataBaseString6.Value.ToString & strFin)
            mysql = "bil" + Format(DateEntry, "MMyyyy")
            RsFofast = New Recordset
            RsFofast.Open("select * from " & mysql & " where dates='" & Format(DateEntry, "yyyy/MM/dd") & "'", tempdb)

            Do While Not RsFofast.EOF
                ' Here the flag filter is applied in code, because this query selects every bill
                ' of the day, including those with flag 'C'.
                If RsFofast.Fields!Flag.Value <> "C" Then
                    If RsFofast.Fields!CompCr.Value > 0 Then
                        CRNARR = "BIll No. " & RsFofast.Fields!BillNo.Value
                        ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
                        ssQuery = ssQuery & "' ',1,'',' ','" & Replace(Trim(RsFofast.Fields!compname.Value), "'", "''") & "',' ',"
                        ssQuery = ssQuery & RsFofast.Fields!CompCr.Value & ",'Debit',"
                        ssQuery = ssQuery & "'" & CRNARR & "',' ',' ')"
                        dbConacc.Execute(ssQuery)
                    End If
                    If RsFofast.Fields!creditcard.Value > 0 Then
                        CRNARR = "BIll No. " & RsFofast.Fields!BillNo.Value
                        ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
                        ssQuery = ssQuery & "' ',1,'',' ','" & Replace(Trim(RsFofast.Fields!cardname.Value), "'", "''") & "',' ',"
                        ssQuery = ssQuery & RsFofast.Fields!creditcard.Value & ",'Debit',"
                        ssQuery = ssQuery & "'" & CRNARR & "',' ',' ')"
                        dbConacc.Execute(ssQuery)
                    End If


                    If RsFofast.Fields!Staffcr.Value > 0 Then
                        CRNARR = "BIll No. " & RsFofast.Fields!BillNo.Value
                        ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
                        ssQuery = ssQuery & "' ',1,'',' ','" & Replace(Trim(RsFofast.Fields!staffname.Value), "'", "''") & "',' ',"
                        ssQuery = ssQuery & RsFofast.Fields!StaffCr.Value & ",'Debit',"
                        ssQuery = ssQuery & "'" & CRNARR & "',' ',' ')"
                        dbConacc.Execute(ssQuery)

                    End If
                End If
                RsFofast.MoveNext()
            Loop

            tempdb.Close()
            RsBill.MoveNext()
        Loop

        ' The room-credit total from the F&B bills becomes a single Room Service debit.
        If RoomCreditAmount > 0 Then
            RsBill = New Recordset
            RsBill.Open("select * from TaxMaster where TaxName='Room Service'", ConName)
            ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
            If RsBill.EOF = False Then
                ssQuery = ssQuery & "' ',1,'','" & RsBill.Fields!TaxCode.Value.ToString & "  ','" & Replace(RsBill.Fields!NewName.Value.ToString, "'", "''") & "',' ',"
                ssQuery = ssQuery & RoomCreditAmount & ",'Debit',"
            Else
                ssQuery = ssQuery & "' ',1,'',' ','Room Service',' '," & RoomCreditAmount & ",'Debit',"
            End If
            ssQuery = ssQuery & "'As per Summary',' ',' ')"
            dbConacc.Execute(ssQuery)
        End If


        ' Slot 88 was filled only from earlier stay days. It is posted as the Cash Adjusted debit.
        If tmpCashAmount(88) > 0 Then
            RsBill = New Recordset
            RsBill.Open("select * from TaxMaster where TaxName='Cash Adjusted'", ConName)
            ssQuery = "Insert into fofastru values('" & Format(DateEntry, "yyyy/MM/dd") & "',"
            If RsBill.EOF = False Then
                ssQuery = ssQuery & "' ',1,'','" & RsBill.Fields!TaxCode.Value.ToString & " ','" & Replace(RsBill.Fields!NewName.Value.ToString, "'", "''") & "',' ',"
                ssQuery = ssQuery & tmpCashAmount(88) & ",'Debit',"

            Else
                ssQuery = ssQuery & "' ',1,'',' ','Cash Adjusted',' '," & tmpCashAmount(88) & ",'Debit',"
            End If
            ssQuery = ssQuery & "'As per Summary',' ',' ')"
            dbConacc.Execute(ssQuery)
        End If


        Dim AccNo As Object = New Recordset
        Dim AcCodeRS1 As Recordset
        Dim Trace_No As String
        AcCodeRS1 = New Recordset

        ' The master table name is "mst" followed by FinacialYear. It is used to replace each
        ' line's head with the account's own name.
        Trace_No = "mst" + FinacialYear



        AccNo.Open("select * from fofastru", dbConacc)

        ' For each FoFastRu row, the mst account matching its vacode is looked up, and its aHead
        ' is written to every row with that vacode. Rows with no match keep the head they were
        ' inserted with.
        Do While AccNo.EOF = False
            AcCodeRS1 = New Recordset
            AcCodeRS1.Open("select * from " & Trace_No & " where acode='" & AccNo.fields("vacode").value & "'", dbConacc)
            If AcCodeRS1.EOF = False Then
                dbConacc.Execute("update fofastru set head='" & Replace(AcCodeRS1.Fields!aHead.Value.ToString, "'", "''") & "' where vacode='" & AccNo.Fields("vacode").value & "'")
            End If
            AccNo.MoveNext()
        Loop


        txtDate.Text = Format(DateEntry, "dd/mm/yyyy")

        RsBill = New ADODB.Recordset
        ' The CASE expressions split vamt into a debit or a credit column according to vamtcode,
        ' and leave the other column NULL.
        sQry = "SELECT     VACODE, HEAD, CASE vamtcode WHEN 'debit' THEN vamt END AS debit, CASE vamtcode WHEN 'Credit' THEN vamt END AS credit, VDESC,vamtcode"
        sQry += " FROM fofastru"
        RsBill.Open(sQry, dbConacc, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
        Dim DebitTotal, CreditTotal As Decimal
        CountCol = 0
        MsgBox("Processing Completed......")
        lstVoucher.Items.Clear()
        Do While Not RsBill.EOF
            ' The comparison is case-insensitive on the head, which may already be replaced from
            ' the mst table. Every other row becomes a list line. Lodging Discount rows are folded
            ' into the Room Rate line instead.
            If RsBill.Fields("Head").Value.ToString.ToUpper <> "Lodging Discount".ToUpper Then

                ' The item text is the one-based serial number. CountCol doubles as the zero-based
                ' index of the item just added.
                LinePosition = lstVoucher.Items.Add(CountCol + 1)

                ' The subitem positions are fixed: 1 account code, 2 head, 3 debit, 4 credit, 5
                ' narration, 6 blank, 7 HeadID and 8–10 blank. Index 2 and index 4 are reused
                ' below, so their order must not change.
                lstVoucher.Items(CountCol).SubItems.Add(RsBill.Fields("vacode").Value.ToString)
                lstVoucher.Items(CountCol).SubItems.Add(RsBill.Fields("Head").Value.ToString)
                lstVoucher.Items(CountCol).SubItems.Add(RsBill.Fields("Debit").Value.ToString)
                lstVoucher.Items(CountCol).SubItems.Add(RsBill.Fields("Credit").Value.ToString)
                lstVoucher.Items(CountCol).SubItems.Add(RsBill.Fields("vdesc").Value.ToString)
                lstVoucher.Items(CountCol).SubItems.Add("")
                ' The HeadID of HeadMaster is found by matching its CombinedCode to the line's
                ' account code. If none is found, the column is left blank.
                sQry = "Select * From HeadMaster where (CombinedCode='" & RsBill.Fields("VACode").Value.ToString & "')"
                RsTemp = New Recordset
                RsTemp.Open(sQry, ConName, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
                If RsTemp.EOF = False Then
                    lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("HeadID").Value.ToString)
                Else
                    lstVoucher.Items(CountCol).SubItems.Add("")
                End If

                lstVoucher.Items(CountCol).SubItems.Add("")
                lstVoucher.Items(CountCol).SubItems.Add("")
                lstVoucher.Items(CountCol).SubItems.Add("")
                ' The first letter of vamtcode decides which total the line goes into. The totals
                ' count only displayed lines, so Lodging Discount is never part of them.
                If Mid(RsBill.Fields("vamtcode").Value, 1, 1) = "D" Then
                    DebitTotal = DebitTotal + RsBill.Fields("Debit").Value
                Else
                    CreditTotal = CreditTotal + RsBill.Fields("Credit").Value
                End If
                CountCol = CountCol + 1
            Else
                ' Only lines already in the list are searched. The first one headed Room Rate has
                ' the discount's debit (NULL counts as 0) taken off its credit, so 5000 less 300
                ' shows 4700. If no Room Rate line comes before the discount, the discount is not
                ' shown.
                For I = 0 To lstVoucher.Items.Count - 1
                    If lstVoucher.Items(I).SubItems(2).Text.ToUpper = "Room Rate".ToUpper Then
                        lstVoucher.Items(I).SubItems(4).Text = Val(lstVoucher.Items(I).SubItems(4).Text) - Val(IIf(IsDBNull((RsBill.Fields("Debit").Value)), 0, RsBill.Fields("Debit").Value))
                        Exit For
                    End If
                Next
            End If
            RsBill.MoveNext()
        Loop

        ' Only the three connections opened here are closed. ConName stays open for the rest of
        ' the form.
        dbConacc.Close()
        DbPubConName.Close()
        DbConName.Close()

        txtDate.Text = DateEntry
        lblDebitAmount.Text = DebitTotal
        lblCreditAmount.Text = CreditTotal
        ' The difference is debit minus credit. It is 0 when the voucher balances.
        lblDiffence.Text = DebitTotal - CreditTotal

        ' These run only after the list and labels are filled.
        Calculate_Total_Amount()
        Fill_Account_Code()

        lstVoucher.Focus()
    End Sub

End Class
