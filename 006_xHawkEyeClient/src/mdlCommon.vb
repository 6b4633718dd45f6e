Imports xHawkEyeStructures
Imports ClientServer.GridSettings
Imports PointerStructures.clsLiquiMaster
Imports PointerStructures.clsGroupParent
Imports System.Globalization

Namespace xHawkEyeClient
    Partial Public Module mdlCommon
        ''' <summary>
        ''' Members of a Module are Shared and can be used without qualification anywhere in the
        ''' namespace. A form that declares a member with the same name hides the one here, but only
        ''' inside that form. Every Const below is copied into each caller when the caller is
        ''' compiled, so an assembly built against an older value keeps that value until it is
        ''' rebuilt. myCI is Nothing until it is assigned, and a Nothing format provider makes
        ''' ToString use the current thread culture. The culture, not the pattern, supplies the
        ''' separators and the group sizes. The same "##,##0.00" prints 1234567.5 as "1,234,567.50 "
        ''' with group size 3, and as "12,34,567.50 " with group sizes 3 then 2.
        ''' </summary>
        Public myCI As CultureInfo

        '//Constants used for In/Out Of Band & Color Value
        Public Const cNUMFORMAT As String = "#0 ;(#0)"                              'Format for Integer Values
        ''' <summary>
        ''' The ';' splits the pattern into sections. The first section formats positive values and
        ''' zero. The second formats negatives from their absolute value, so the brackets take the
        ''' place of the minus sign. For example, 1234.5 gives "1,234.50 " and -1234.5 gives
        ''' "(1,234.50)". The space at the end of the first section makes positives as wide as the
        ''' closing bracket, so right-aligned columns line up. There is no third section, so zero
        ''' takes the first section and shows "0.00 ". A negative that rounds to zero at two places
        ''' also falls back to the first section: -0.004 shows "0.00 ", never "(0.00)". The comma
        ''' only switches grouping on, and the number of '#' does not limit the digits shown.
        ''' </summary>
        Public Const cAMTFORMAT As String = "##,##0.00 ;(##,##0.00)"               'Format for Financial Calculations
        ''' <summary>
        ''' Whole numbers only, with grouping. 1234.6 shows "1,235 " with group size 3, and -1234.4
        ''' shows "(1,234)". A negative that rounds to zero, such as -0.4, falls back to the first
        ''' section and shows "0 ", never "(0)". The space at the end of the first section keeps
        ''' positives as wide as bracketed negatives, as in cAMTFORMAT, so a column mixing both
        ''' still lines up on the right.
        ''' </summary>
        Public Const cAMTFORMATNoDec As String = "##,##0 ;(##,##0)"
        ''' <summary>
        ''' '%' multiplies the value by 100 before display, so callers pass a fraction. 0.1234 shows
        ''' "12% ", but a figure already in percent such as 12 shows "1200% ". The two sections
        ''' differ in precision: positives round to a whole percent and negatives keep two decimals,
        ''' so -0.1234 shows "(12.34%)". A tiny negative can round into the first section: -0.00001
        ''' shows "0% ".
        ''' </summary>
        Public Const cPERFORMAT As String = "#0% ;(#0.00%)"                         'Format for % Values 
        ''' <summary>
        ''' Unlike csPERFORMATNew, this is a variable. It is Nothing until assigned, and as a format
        ''' string Nothing means general formatting.
        ''' </summary>
        Public cPERFORMATNew As String
        ''' <summary>
        ''' Whole percent on both sides: 0.1234 shows "12% " and -0.1234 shows "(12%)".
        ''' </summary>
        Public Const cIntPERFORMAT As String = "#0% ;(#0%)"                         'Format for Integer % Values 
        ''' <summary>
        ''' Four decimal places: 1.23456 shows "1.2346 " and -1.23456 shows "(1.2346)".
        ''' </summary>
        Public Const cCurrAMTFORMAT As String = "##,##0.0000 ;(##,##0.0000)"       'Format for Currency Calculations

        ''' <summary>
        ''' One decimal place: 1234.56 shows "1,234.6 " with group size 3, and -1234.56 shows
        ''' "(1,234.6)".
        ''' </summary>
        Public Const cAMTFORMATNew As String = "##,##0.0 ;(##,##0.0)"

        ''' <summary>
        ''' Five decimal places: 12.345678 shows "12.34568 " and -12.345678 shows "(12.34568)".
        ''' </summary>
        Public Const cAMTFORMATdgcx As String = "##,##0.00000 ;(##,##0.00000)"     '//For Commodity Calculations

        ''' <summary>
        ''' A literal '-' is placed before the negative section, and that section formats the
        ''' absolute value, so the output has exactly one minus sign. 12 shows "12 " and -12 shows
        ''' "-12", and both are three characters wide. A negative that rounds to zero still shows "0
        ''' ".
        ''' </summary>
        Public Const csNUMFORMAT As String = "#0 ;-#0"                              'Format for Integer Values
        ''' <summary>
        ''' 1234.5 shows "1,234.50 " and -1234.5 shows "-1,234.50". A negative that rounds to zero
        ''' at two places shows "0.00 ".
        ''' </summary>
        Public Const csAMTFORMAT As String = "##,##0.00 ;-##,##0.00"               'Format for Financial Calculations

        ''' <summary>
        ''' The precision is split the same way as in cPERFORMAT: 0.5 shows "50% " and -0.1234 shows
        ''' "-12.34%".
        ''' </summary>
        Public Const csPERFORMAT As String = "#0% ;-#0.00%"                         'Format for % Values 
        ''' <summary>
        ''' Two decimals on both sides: 0.1234 shows "12.34% " and -0.1234 shows "-12.34%".
        ''' </summary>
        Public Const csPERFORMATNew As String = "#0.00% ;-#0.00%"                 'Format for % Values 
        ''' <summary>
        ''' Whole percent on both sides: -0.1234 shows "-12%".
        ''' </summary>
        Public Const csIntPERFORMAT As String = "#0% ;-#0%"                         'Format for Integer % Values 
        ''' <summary>
        ''' -1.23456 shows "-1.2346", with four decimals as in cCurrAMTFORMAT.
        ''' </summary>
        Public Const csCurrAMTFORMAT As String = "##,##0.0000 ;-##,##0.0000"       'Format for Currency Calculations

        ''' <summary>
        ''' Like the other cs patterns, this one shows negatives with a minus sign, with five
        ''' decimals as in cAMTFORMATdgcx: -12.345678 shows "-12.34568".
        ''' </summary>
        Public Const csAMTFORMATdgcx As String = "##,##0.00000 ;-##,##0.00000"     '//For Commodity Calculations
        ''' <summary>
        ''' There is no comma between placeholders, so output is never grouped: 1234567.8 shows
        ''' "1234567.80 " and -1234567.8 shows "(1234567.80)".
        ''' </summary>
        Public Const cAMTFORMAT2 As String = "####0.00 ;(####0.00)"                 'Format for Financial Calculations

        ''' <summary>
        ''' False until assigned. As a module field it is one value for the whole process, so a
        ''' write from any form or thread is what every later reader sees, and nothing here locks
        ''' it.
        ''' </summary>
        Public g_bReconnect As Boolean
        ''' <summary>
        ''' Nothing until a table is assigned, so reading Rows or Columns through it before then
        ''' throws NullReferenceException. Assigning a new table replaces only this reference; code
        ''' that copied the old reference into a local keeps working with the old table.
        ''' </summary>
        Public g_dtWhtsNew As DataTable            'for whatsnew data table
        '//Global Variables for Color 
        Public g_NUMFORMAT As String
        ''' <summary>
        ''' These g_ format fields, together with g_NUMFORMAT just above, hold format strings chosen
        ''' at run time and are Nothing until assigned. A Nothing or empty format passed to
        ''' Double.ToString means the general "G" format. In that case values print unrounded, with
        ''' a minus sign, and without brackets or grouping.
        ''' </summary>
        Public g_AMTFORMAT As String
        ''' <summary>
        ''' Unlike cPERFORMAT, this can change at run time, so two grids formatted at different
        ''' moments can show the same fraction differently. Left Nothing, 0.1234 prints as "0.1234",
        ''' because the general format does no '%' scaling and adds no sign brackets.
        ''' </summary>
        Public g_PERFORMAT As String
        ''' <summary>
        ''' Separate from g_NUMFORMAT. Setting one leaves the other as it was, including Nothing, so
        ''' a grid that reads the wrong field of the pair gets general formatting rather than an
        ''' error.
        ''' </summary>
        Public g_NUMFORMATNEW As String
        ''' <summary>
        ''' Left Nothing, -0.05 prints as "-0.05", while csPERFORMATNew would show "-5.00%". Nothing
        ''' ties this field to either pattern until code assigns one.
        ''' </summary>
        Public g_PERFORMATNew As String
        ''' <summary>
        ''' Left Nothing, -0.1234 prints as "-0.1234", while cIntPERFORMAT would show "(12%)". The
        ''' difference only shows for values formatted before the field is set.
        ''' </summary>
        Public g_IntPERFORMAT As String
        ''' <summary>
        ''' Left Nothing, 1.23456 prints as "1.23456" and 1.2 as "1.2", so widths vary from row to
        ''' row. With cCurrAMTFORMAT both get four places: "1.2346 " and "1.2000 ".
        ''' </summary>
        Public g_CurrAMTFORMAT As String
        ''' <summary>
        ''' Left Nothing, 1234567.8 prints as "1234567.8". With cAMTFORMAT2 it would show
        ''' "1234567.80 ", still ungrouped but with two fixed places and the trailing space.
        ''' </summary>
        Public g_AMTFORMAT2 As String
        ''' <summary>
        ''' Left Nothing, a value with more than five decimals prints unrounded. With
        ''' cAMTFORMATdgcx, 0.1234567 shows "0.12346 ", rounded at the fifth place.
        ''' </summary>
        Public g_AMTFORMATDgcx As String

        '' Order
        Public Const cReqID As String = "ReqID"
        ''' <summary>
        ''' The same text is held by cTrdBranchID, cM2MNBranchID, cOPBranchID, cMBranchID,
        ''' cCOMBranchID and cCBranchID, so all of them address one column or key. cBRANCHID1
        ''' ("BRANCH ID") and cBBranchID ("BranchCode") are different strings.
        ''' </summary>
        Public Const cBranchID As String = "BranchID"
        ''' <summary>
        ''' A different string from cCustomerCode ("CustomerCode"), cACustCode ("CustCode") and the
        ''' many "ClientCode" constants, so a row or key stored under one is not found through
        ''' another.
        ''' </summary>
        Public Const cCustomerID As String = "CustomerID"
        ''' <summary>
        ''' Distinct from cCLIENTSTATUS ("CLIENT STATUS"), which differs in both case and spacing.
        ''' </summary>
        Public Const cStatus As String = "Status"
        ''' <summary>
        ''' cReqAmt and cAppAmt ("AppAmt") are separate columns; a value written under one is not
        ''' visible through the other.
        ''' </summary>
        Public Const cReqAmt As String = "ReqAmt"
        Public Const cSegment As String = "Segment"
        ''' <summary>
        ''' No spaces, so it does not match CTLastTrdTime ("Last Trade Time").
        ''' </summary>
        Public Const cLastTradeTime As String = "LastTradeTime"
        ''' <summary>
        ''' Differs from cCCapital and cCMCapital, both of which hold "Capital".
        ''' </summary>
        Public Const cBaseCapital As String = "BaseCapital"
        ''' <summary>
        ''' Singular and unspaced; CTTTrades holds "Total Trades", a different name.
        ''' </summary>
        Public Const cTotalTrade As String = "TotalTrade"
        Public Const cLTPStatus As String = "LTPStatus"
        ''' <summary>
        ''' cTradetime and cOPTradeTime share this text. It differs from cTrdTime ("Trd Time ", with
        ''' a trailing space) and from CTrTradeTime ("Terminal Time").
        ''' </summary>
        Public Const cTradetime As String = "TradeTime"
        ''' <summary>
        ''' No spaces. cAProductType holds " Product Type ", with a space at each end and one
        ''' inside, so even after Trim that value is "Product Type" and still does not equal this
        ''' one.
        ''' </summary>
        Public Const cProductType As String = "ProductType"
        ''' <summary>
        ''' A separate name from cMgnDateTime ("DateTime") and cADateWithTime ("Date With Time").
        ''' </summary>
        Public Const cReqDateTime As String = "ReqDateTime"
        Public Const cChqRefNo As String = "ChqRefNo"
        ''' <summary>
        ''' The text ends in a lower-case "no". A lookup written as "MICRNo", the way the constant
        ''' name reads, fails under the default binary comparison and as a default Hashtable key.
        ''' </summary>
        Public Const cMICRNo As String = "MICRno"
        ''' <summary>
        ''' Differs from cABank ("Bank") and cNameofbank ("Name of bank").
        ''' </summary>
        Public Const cBankName As String = "BankName"
        Public Const cAppAmt As String = "AppAmt"
        ''' <summary>
        ''' cRemark and cM2MNRemark use the singular. cRemarks, cSummRemarks and cARemarks hold
        ''' "Remarks", and cCREMARKS holds "REMARKS", so these are three different names.
        ''' </summary>
        Public Const cRemark As String = "Remark"
        Public Const cHORemark As String = "HORemark"
        ''' <summary>
        ''' Not one of the "ClientCode" names such as cCLIENTCODE, and not cM2MNCustCode
        ''' ("CustCode").
        ''' </summary>
        Public Const cCustomerCode As String = "CustomerCode"
        ''' <summary>
        ''' Spelled with a 'u', so it never equals "TerminalID", the text of cCTerminalID,
        ''' cTrdTerminalID, cSummTerminalID, cOPTerminalID, cBTerminalID and ILLTerminalID.
        ''' </summary>
        Public Const cTurminalID As String = "TurminalID"
        ''' <summary>
        ''' Differs from cCLIENTNAME ("ClientName") and from the spaced "Client Name" captions.
        ''' </summary>
        Public Const cCustomerName As String = "CustomerName"


        ''' <summary>
        ''' cDeposit and cADeposit share this text, so one DataTable cannot carry them as two
        ''' columns. cAEqDeposit ("Eq. Deposit") and cANetDeposit ("Net Deposit") are separate
        ''' names.
        ''' </summary>
        Public Const cDeposit As String = "Deposit"
        ''' <summary>
        ''' Differs from cFinancialBalance ("Fin.Balance"), whose '.' needs square brackets in
        ''' expression text.
        ''' </summary>
        Public Const cFinancial As String = "Financial"

        ''' <summary>
        ''' No slash here. cOutStandingSales holds "O/S Sales", and in unbracketed expression text
        ''' that would read as O divided by S.
        ''' </summary>
        Public Const cOSSales As String = "OSSales"
        ''' <summary>
        ''' cNet and cLSNet share this text; cLSNetAmt ("Net Amt") is a different name.
        ''' </summary>
        Public Const cNet As String = "Net"

        ''' <summary>
        ''' "Before HairCut" is the same text as cBeforeHairCut, and its counterpart cAfterHairCut
        ''' holds "After HairCut".
        ''' </summary>
        Public Const cHairCut As String = "Before HairCut"
        Public Const cCollateral As String = "Collateral"
        ''' <summary>
        ''' StartsWith("StockAHC") is also true for cStockAHCut ("StockAHCut"); only exact
        ''' comparison keeps the two apart.
        ''' </summary>
        Public Const cStockAHC As String = "StockAHC"
        ''' <summary>
        ''' cShortage and cMShortage share this text, while cAShortage holds just "Short" and
        ''' cCShortFall holds "ShortFall".
        ''' </summary>
        Public Const cShortage As String = "Shortage"


        Public Const cBillMargin As String = "BillMargin"
        ''' <summary>
        ''' The third character is a lower-case 'o', so text spelled "FNONotional" does not match it
        ''' under binary comparison.
        ''' </summary>
        Public Const cFNoNotional As String = "FNoNotional"

        ''' <summary>
        ''' Differs from cBPOAHold ("POAHold"), cNBPOAHld ("POA Holding") and the plain "POA"
        ''' constants.
        ''' </summary>
        Public Const cPOAStock As String = "POAStock"
        ''' <summary>
        ''' cShortMargin, cCShortMargin and cCOMShortMargin share this text, so they address one
        ''' column.
        ''' </summary>
        Public Const cShortMargin As String = "ShortMargin"

        ''' <summary>
        ''' A single shared String with no owner, so the value read here is only the last one
        ''' written by any code. It is Nothing until first assigned; concatenating it with &amp;
        ''' then yields just the other operand, so it reads as empty text rather than failing.
        ''' </summary>
        Public sStr As String                              'String variable for Status
        ''' <summary>
        ''' The range colors are stored as text and start as Nothing. Turning one into a Color
        ''' happens wherever it is read, so a blank or unrecognised string fails there, not here.
        ''' </summary>
        Public g_Grid_Rng2_Color As String                 'Color when Today's date is  within the range (From & To) of 2
        Public g_Grid_Rng3_Color As String                 'Color when Today's date is  within the range (From & To) of 3
        Public g_Grid_Rng4_Color As String                 'Color when Today's date is  within the range (From & To) of 4
        Public g_Grid_Rng1_Color As String                 'Color when Today's date is  within the range (From & To) of 1
        Public g_Grid_Rng5_Color As String                 'Color when Today's date is  within the range (From & To) of 5 
        Public g_Grid_RngBansec_Color As String            'Color when Script is in Ban Sec List 
        Public g_Grid_Rngnearexpiry_Color As String        'Color when Expiry Date is near of 9 day's 
        ''' <summary>
        ''' Paired by name with g_Grid_Rng6_To_Color; there is no g_Grid_Rng6_From_Color, so range 6
        ''' has a color and only an upper bound.
        ''' </summary>
        Public g_Grid_Rng6_Color As String
        ''' <summary>
        ''' Range 7 has a color but no From or To fields in this module.
        ''' </summary>
        Public g_Grid_Rng7_Color As String                 'Color when Script is in Group Members but not in Crcl Grp


        '//Variables for From & To Date for different Ranges
        Public g_Grid_Rng1_From_Color As Double
        ''' <summary>
        ''' These bounds, and g_Grid_Rng1_From_Color above, are Double and all start at 0. Nothing
        ''' here keeps From no greater than To or stops two ranges from overlapping.
        ''' </summary>
        Public g_Grid_Rng1_To_Color As Double
        ''' <summary>
        ''' For example, with range 1 set to 0 to 3 and range 2 to 3 to 7, a value of 3 lies in
        ''' both, and nothing here decides which color applies. The order in which a reader tests
        ''' the ranges settles it.
        ''' </summary>
        Public g_Grid_Rng2_From_Color As Double
        ''' <summary>
        ''' Bounds compare as Double, so a value stored as 4.999999 is below a To of 5 even though
        ''' cAMTFORMAT displays it as "5.00 ".
        ''' </summary>
        Public g_Grid_Rng2_To_Color As Double
        Public g_Grid_Rng3_From_Color As Double
        Public g_Grid_Rng3_To_Color As Double
        Public g_Grid_Rng4_From_Color As Double
        Public g_Grid_Rng4_To_Color As Double
        ''' <summary>
        ''' Range 5 is the last one with both a From and a To; ranges 6 and 7 have at most one
        ''' bound.
        ''' </summary>
        Public g_Grid_Rng5_From_Color As Double
        Public g_Grid_Rng5_To_Color As Double
        ''' <summary>
        ''' Range 6 has only an upper bound.
        ''' </summary>
        Public g_Grid_Rng6_To_Color As Double                    '//For Security Ban list
        ''' <summary>
        ''' This bound is a String, unlike the Double bounds above, so it must be parsed before any
        ''' numeric comparison.
        ''' </summary>
        Public g_Grid_RngPhyDelv_To_Color As String
        ''' <summary>
        ''' A date held as a String, so comparing two values orders them as text unless they are
        ''' parsed first. As text, "9" sorts after "10".
        ''' </summary>
        Public scriplastdate As String

        ''GLOBAL COLOR  
        Public g_Globe_Color As Short

        ''' <summary>
        ''' This is DateTime.MinValue until the first key press is recorded, so elapsed time
        ''' measured from it before then is very large.
        ''' </summary>
        Public g_LastKeyPressAt As DateTime
        ''' <summary>
        ''' Starts at 0. A test of the form elapsed &gt; g_Idletime is true for any positive elapsed
        ''' time while the field is still 0.
        ''' </summary>
        Public g_Idletime As Integer
        ''' <summary>
        ''' False until assigned, so any branch on it before then takes the False path.
        ''' </summary>
        Public g_bisHO As Boolean
        ''' <summary>
        ''' A shared String with no owner, Nothing until assigned. It is separate from sStr, so a
        ''' value written to one is not seen through the other.
        ''' </summary>
        Public g_stat As String ' Global Variables For The Status Values
        ''' <summary>
        ''' Held as a Long rather than a DateTime, and 0 until assigned. Nothing here fixes how a
        ''' date is encoded into it, so the code that writes it and the code that reads it must
        ''' agree on that encoding.
        ''' </summary>
        Public g_LastLoginDt As Long
        ''' <summary>
        ''' This is DateTime.MinValue until the server time is first stored.
        ''' </summary>
        Public g_dtServerDtTm As DateTime  '//To Get The Server Date & Time
        Public g_dtdorlalixdualreportlowwerdt As DataTable             ''//Global dt cash from bhav copy
        ''' <summary>
        ''' g_dtScripmaster, g_DSScripMaster and g_objScripMaster are three separate holders.
        ''' Filling one does not fill the others, and a table inside the DataSet is a different
        ''' object from this field unless code assigns the same table to both.
        ''' </summary>
        Public g_dtScripmaster As DataTable                           'global scrip master data table for scrip 
        Public g_dtAR4Data As DataTable                               '//Global DataTable For AR4 Data
        ''' <summary>
        ''' Unlike the other object fields, this one is created by its As New initializer during the
        ''' module's type initialization, before the field is first read. If the clsScripMaster
        ''' constructor throws, the failure surfaces as TypeInitializationException, and every later
        ''' use of any member of this module throws it again. Reassigning the field replaces the
        ''' instance; the initializer does not run a second time.
        ''' </summary>
        Public g_objScripMaster As New clsScripMaster                 '//Global Objects For Scrip Details
        ''' <summary>
        ''' These ArrayLists hold Object items with no type check. Concurrent reads and writes on
        ''' one ArrayList are not synchronized. All of them are Nothing until created.
        ''' </summary>
        Public g_ChatScripCode As ArrayList                           'global scrip codes for the chat
        ''' <summary>
        ''' A separate list from g_ChatScripCode; items added to one are not in the other, and both
        ''' are Nothing until created.
        ''' </summary>
        Public g_ChatScripDetail1 As ArrayList                        'global scrip code pastTrades1
        ''' <summary>
        ''' IndexOf and Contains on an ArrayList scan every item and compare with Equals, so a list
        ''' of n items costs up to n comparisons per lookup, and a boxed Integer 5 does not match a
        ''' boxed Long 5.
        ''' </summary>
        Public g_ChartTotScripCode As ArrayList                       'global scrip codes for the chart
        Public g_ChartTotRec As ArrayList                             'global array list for chart
        ''' <summary>
        ''' This field lacks the g_ prefix but is as shared as the others. Sort on an ArrayList
        ''' holding items of different types throws InvalidOperationException, because the items
        ''' cannot be compared with each other.
        ''' </summary>
        Public alBCastScripCodes As ArrayList                         'global arraylist for seq Number
        ''' <summary>
        ''' Nothing until created. Tables inside it are reached by name or index, and asking the
        ''' Tables collection for a name it does not hold returns Nothing rather than throwing.
        ''' </summary>
        Public g_DSScripMaster As DataSet

        ''' <summary>
        ''' A Hashtable returns Nothing for a missing key rather than throwing, and its values are
        ''' Object and need casts. Keys compare case-sensitively unless a comparer is supplied. One
        ''' writer may run alongside readers, but enumerating while another thread writes throws
        ''' InvalidOperationException.
        ''' </summary>
        Public g_htContextMenu As Hashtable                           'Hash Table Using For Context Menu
        ''' <summary>
        ''' Add with a key already present throws ArgumentException, while assigning through the
        ''' indexer replaces the old value silently, so the method used decides what a repeated key
        ''' does.
        ''' </summary>
        Public g_htParentChild As Hashtable                           '//Hash Table Used For Parent Child Tree Implementation
        ''' <summary>
        ''' Nothing until created; reading Count or calling ContainsKey before then throws
        ''' NullReferenceException rather than returning 0 or False.
        ''' </summary>
        Public g_htEntitysDetails As Hashtable                        '//Hashtable for Groupdetails
        ''' <summary>
        ''' Keys and values are Object, so a key stored as a String and looked up as an Integer, or
        ''' the reverse, is not found even when both print the same.
        ''' </summary>
        Public g_htClientMappedEntityDetails As Hashtable             '//Hashtable for Client MAppedEntityDetails
        ''' <summary>
        ''' These DataTables are Nothing until assigned. Writes to a DataTable are not synchronized
        ''' across threads.
        ''' </summary>
        Public m_ClientDt As DataTable                                '///Global Datatable for ClientData
        '//Declaring Hashtable to store autosavetime
        Public m_AutoSaveTimeDt As DataTable
        ''' <summary>
        ''' g_BPDealerDt and g_BPSalesPersonDt are independent tables, and both are Nothing until
        ''' assigned.
        ''' </summary>
        Public g_BPDealerDt As DataTable
        Public g_BPSalesPersonDt As DataTable
        ''' <summary>
        ''' A missing key reads as Nothing, and CInt(Nothing) is 0, so an absent entry converted
        ''' with CInt looks like a zero time rather than failing.
        ''' </summary>
        Public g_AutoSaveTime As Hashtable
        ''' <summary>
        ''' 0 until assigned, which a reader cannot tell apart from a stored value of 0.
        ''' </summary>
        Public g_UserRight As Integer
        ''' <summary>
        ''' Both start at 0, which is also a valid first row and column, so a zero value alone
        ''' cannot show that no earlier position was saved.
        ''' </summary>
        Public m_iPreRefreshRow As Integer
        Public m_iPreRefreshCol As Integer
        Public iNegFormat As Integer                                  '//Declared in Digit-Select Setting Form
        Public iColorFormat As Integer                                '//Declared in Color-Select Setting Form
        ''' <summary>
        ''' Starts at the enum value 0. If OtherWindowPosition has no member equal to 0, the field
        ''' holds a value that matches none of its names until it is assigned.
        ''' </summary>
        Public g_ChartPos As OtherWindowPosition                      'Global Enum Of Full ScreenView, TabbedView And  WindowView
        Public g_sPwd As String                                       '//Global Variable For Storing Password
        ''' <summary>
        ''' Nothing until a form is assigned. A closed and disposed form stays referenced here until
        ''' the field is cleared; its IsDisposed then returns True, and calling Show on it throws
        ''' ObjectDisposedException.
        ''' </summary>
        Public g_FrmPkts As xHawkEyeClient.frmPktRecd                 ''Packet Form
        ''' <summary>
        ''' The default 0 matches neither 1 nor 2, so code that tests for those values treats an
        ''' unset flag as neither.
        ''' </summary>
        Public g_EVNOBEXFlag As Integer                                   ''1 for EVNOBEX 2 for Live Trades
        ''' <summary>
        ''' False until assigned, so anything gated on it stays off until then.
        ''' </summary>
        Public g_bCanCreateMaalFodo As Boolean
        ''' <summary>
        ''' Nothing until assigned. Both Nothing and an empty string are possible values, and
        ''' String.IsNullOrEmpty treats them alike.
        ''' </summary>
        Public g_sEmailID As String
        ''' <summary>
        ''' Stored as a number, so leading zeros, '+' and spaces cannot be kept. Values longer than
        ''' 19 digits do not fit in a Long.
        ''' </summary>
        Public g_sContactNo As Long
        ''' <summary>
        ''' Nothing until created. A lookup must use the same key type and letter case as when the
        ''' entry was stored, since the default comparer is exact.
        ''' </summary>
        Public g_htClDetails As Hashtable                             '/// Hash Table for Branch hence Client Details
        ''' <summary>
        ''' Separate from g_htClDetails; an entry added to one is not in the other.
        ''' </summary>
        Public g_htPhEClDetails As Hashtable
        ''' <summary>
        ''' Enumerating a Hashtable yields DictionaryEntry items in no guaranteed order, so a list
        ''' of expiries built from it has to be sorted if its order matters.
        ''' </summary>
        Public g_htAllExpiries As Hashtable                           ''Global HashTable for ALL Expiries
        ''' <summary>
        ''' The enumeration order of a Hashtable is unspecified and can change after inserts, so two
        ''' passes over it only see the same order if nothing was added in between.
        ''' </summary>
        Public g_htAllScrips As Hashtable                             ''Global HashTable for ALL Scrips
        ''' <summary>
        ''' This module is also named mdlCommon, so an unqualified mdlCommon.GlobalVars here would
        ''' resolve to this module. The full path selects the other one.
        ''' </summary>
        Public gblVar As xCommonStruct.mdlCommon.GlobalVars
        ''' <summary>
        ''' False until assigned. A Boolean cannot tell "not yet determined" apart from "not
        ''' encrypted".
        ''' </summary>
        Public g_bEncrypted As Boolean
        ''' <summary>
        ''' g_dtClientData and m_ClientDt are different fields. Both are Nothing until assigned, and
        ''' assigning a table to one leaves the other unchanged.
        ''' </summary>
        Public g_dtClientData As DataTable
        Public g_oclsMacauth As ClassLibrary.clsMacAuth
        ''' <summary>
        ''' A run-time String, Nothing until assigned. It is unrelated to the Const column names
        ''' such as cBranchCode, which hold the caption text itself rather than any branch's code.
        ''' </summary>
        Public g_BranchCode As String
        ''/RMS
        Public Const cGroupCode As String = "GroupCode"
        ''' <summary>
        ''' "Family Code" has a space. cDALNELIXFamilyCode, cM2MNFamilyCode, cMFamilyCode and
        ''' cBFamilyCode hold "FamilyCode", so the two spellings are different columns.
        ''' </summary>
        Public Const cFamilyCode As String = "Family Code"
        Public Const cDALNELIXFamilyCode As String = "FamilyCode"
        ''' <summary>
        ''' The text is "DALNELIXRealTmCollValAHC". Lookups use that text, not the constant name.
        ''' </summary>
        Public Const cLKPLKPRealTmCollValAHC As String = "DALNELIXRealTmCollValAHC"
        ''' <summary>
        ''' Column names that contain spaces or characters such as '(', '%', '+', '-', '/', '*' or
        ''' '.' must be written in square brackets inside DataColumn.Expression, DataTable.Select
        ''' and RowFilter text, for example "[Bal(T)] &gt; 0". Without brackets, Bal(T) is parsed as
        ''' a function call.
        ''' </summary>
        Public Const cBalT As String = "Bal(T)"
        ''' <summary>
        ''' As with cBalT, an unbracketed Bal(T2) in filter text parses as a function call; written
        ''' as [Bal(T2)] it names this column.
        ''' </summary>
        Public Const cBalT2 As String = "Bal(T2)"
        ''' <summary>
        ''' The constant name says "val", but the text spells "Value", and lookups go by the text.
        ''' StartsWith on cMutualFund ("MutualFund") matches this value and the BHC one after it.
        ''' </summary>
        Public Const cMutualFundvalAHC As String = "MutualFundValueAHC"
        Public Const cMutualFundvalBHC As String = "MutualFundValueBHC"

        ''' <summary>
        ''' Differs from cUnClear ("Unclear"), cAUnClearChq and UnClearChq ("UnClearChq"), and
        ''' cDBUChq ("Uncleared Chq").
        ''' </summary>
        Public Const cUnclearCheques As String = "Unclear Cheques"
        ''' <summary>
        ''' Contains spaces and brackets, so in expression text it has to be written as [BEN HLD(Non
        ''' FO APP)].
        ''' </summary>
        Public Const cBENHLDNONFOAPP As String = "BEN HLD(Non FO APP)"
        ''' <summary>
        ''' Differs from cBENHLDNONFOAPP only by the "Non " inside the brackets, so a Contains("FO
        ''' APP") test matches both.
        ''' </summary>
        Public Const cBENHLDFOAPP As String = "BEN HLD(FO APP)"
        ''' <summary>
        ''' cPOOLHLD and cDPHLD ("DP HLD") are separate names from cCCDPHolding ("DPHolding") and
        ''' cADPHolding ("DP Holding").
        ''' </summary>
        Public Const cPOOLHLD As String = "POOL HLD"
        Public Const cDPHLD As String = "DP HLD"
        Public Const cExpVal As String = "Exp Val"
        ''' <summary>
        ''' Mixed case inside the word: text written as "Undel Val" does not match it under binary
        ''' comparison.
        ''' </summary>
        Public Const cUNDELValue As String = "UnDel Val"
        ''' <summary>
        ''' Neither this nor cOptSellExp equals the premium names such as cOPTBUYPREM ("OptBuyPrem")
        ''' or cOptionBuyPremium ("Option Buy Premium").
        ''' </summary>
        Public Const cOptBuyExp As String = "Opt Buy Exp"
        Public Const cOptSellExp As String = "Opt Sell Exp"
        ''' <summary>
        ''' Differs from cCFNOMargin ("FNO Margin") and cAFNOMargin ("FNOMargin").
        ''' </summary>
        Public Const cFOMargin As String = "FO Mgn"
        Public Const cBlankDebit As String = "Blank Debit"
        ''' <summary>
        ''' Starts with the text of cLedgerBal and the other "Ledger Balance" constants, so
        ''' StartsWith("Ledger Balance") is true for both; only exact comparison keeps them apart.
        ''' </summary>
        Public Const cLedgerBalanceT2 As String = "Ledger Balance(T2)"
        ''' <summary>
        ''' Differs from cSharesColl ("Shares Coll").
        ''' </summary>
        Public Const cSharesCollateral As String = "Shares Collateral"
        ''' <summary>
        ''' The '/' is division in expression text, so the name has to be bracketed there:
        ''' [FNO/Currency Mgn].
        ''' </summary>
        Public Const cFNOCurrencyMgn As String = "FNO/Currency Mgn"
        ''' <summary>
        ''' The '+' inside "EQ+DER Bal(T2)" is read as addition in expression text unless the whole
        ''' name is bracketed.
        ''' </summary>
        Public Const cEQDERBalT2 As String = "EQ+DER Bal(T2)"
        ''' <summary>
        ''' cComBalT2 and cComMgn use "Com"; cCommMgn holds "Comm Margin", a different name.
        ''' </summary>
        Public Const cComBalT2 As String = "Com Bal(T2)"
        Public Const cComMgn As String = "Com Mgn"
        ''' <summary>
        ''' "ScripCodeNse" and cCScripCodeNSE ("ScripCodeNSE") differ only in letter case. String
        ''' equality and Hashtable keys are case-sensitive by default, so they are different keys
        ''' there.
        ''' </summary>
        Public Const cScripCodeNse As String = "ScripCodeNse"

        ''' <summary>
        ''' Begins with a lower-case x and differs from cCToken ("Token") and cATokenNo ("TokenNo").
        ''' </summary>
        Public Const cxToken As String = "xToken"
        Public Const cBuyQty As String = "BuyQty"
        ''' <summary>
        ''' cSellQty, cCSELLQTY, cSellQuantity and IllSellQty share this text, so they name one
        ''' column; cTSellQTY holds "Sell Qty" with a space.
        ''' </summary>
        Public Const cSellQty As String = "SellQty"

        ''' <summary>
        ''' The "Dt" has a capital D; cM2MNDatadt and cBDatadt hold "Datadt", which differs only in
        ''' case.
        ''' </summary>
        Public Const cDataDt As String = "DataDt"
        Public Const cRunAt As String = "RunAt"
        ''

        Public Const cPriority As String = "Priority"
        ''' <summary>
        ''' "Qty" also appears inside many other names such as "BuyQty" and "NetQty", so a
        ''' Contains("Qty") test picks all of them up.
        ''' </summary>
        Public Const cQty As String = "Qty"
        ''''/////
        Public Const cRowno As String = "RowNo"
        ''' <summary>
        ''' Differs from cCRATE, cRate and cTRate ("Rate").
        ''' </summary>
        Public Const cMktRate As String = "MktRate"
        ''' <summary>
        ''' cValue and cCMValue share this text. "Value" also sits inside names such as "TotalValue"
        ''' and "NetValue", so substring matching does not isolate it.
        ''' </summary>
        Public Const cValue As String = "Value"
        Public Const cStockFrom As String = "StockFrom"

        ''' <summary>
        ''' cDebit and cCDebit share this text; cBlankDebit ("Blank Debit") and cNBNetDebit ("Net
        ''' Debit") are separate names.
        ''' </summary>
        Public Const cDebit As String = "Debit"
        ''' <summary>
        ''' The text ends in capitals, so a value written as "DebitBse", as the constant name is
        ''' spelled, does not match.
        ''' </summary>
        Public Const cDebitBse As String = "DebitBSE"
        ''' <summary>
        ''' The text is "RTotValue" while cRtotal holds "RTotal"; the casing of the constant names
        ''' is not the casing of the text.
        ''' </summary>
        Public Const cRTotValue As String = "RTotValue"
        Public Const cYN As String = "YN"
        Public Const cHCN As String = "HCN"
        ''' <summary>
        ''' The text has a capital O, unlike the constant name.
        ''' </summary>
        Public Const cSqroff As String = "SqrOff"
        ''' <summary>
        ''' The text has a capital O, unlike the constant name.
        ''' </summary>
        Public Const cDateofHolding As String = "DateOfHolding"
        '''''''
        Public Const cNse As String = "NSE"
        Public Const cPriviNexNse As String = "PriviNexNSE"
        ''' <summary>
        ''' cBse, cCBSE and cABSE hold the same three-letter text, as cNse, cCNSE and cANSE hold
        ''' theirs, so any one of each group names the same column or key.
        ''' </summary>
        Public Const cBse As String = "BSE"
        Public Const cPriviNexBse As String = "PriviNexBSE"

        ''' <summary>
        ''' These names start with a digit and contain '-'. Without brackets in a filter expression,
        ''' "7-Above" parses as 7 minus a column named Above.
        ''' </summary>
        Public Const c7Above As String = "7-Above"
        ''' <summary>
        ''' This differs from c8DABV ("8D-ABV") by the 'D' and by the case of "ABV"; the n-Above and
        ''' nD-ABV families are different columns.
        ''' </summary>
        Public Const c8Above As String = "8-Above"
        Public Const c9Above As String = "9-Above"
        Public Const c10Above As String = "10-Above"
        Public Const c15Above As String = "15-Above"
        Public Const c30Above As String = "30-Above"
        Public Const c45Above As String = "45-Above"
        Public Const c75Above As String = "75-Above"
        ''''''
        Public Const cRMSRisk As String = "RMS Risk%"
        ''' <summary>
        ''' "Short Fall" is two words here, unlike cCShortFall ("ShortFall").
        ''' </summary>
        Public Const cNetShortFall As String = "Net Short Fall"
        ''' <summary>
        ''' EndsWith("Option Obligation") is true for this and for cFNOObligation; exact comparison
        ''' tells them apart.
        ''' </summary>
        Public Const ccOptionObligation As String = "Option Obligation"
        Public Const cFNOObligation As String = "FNO Option Obligation"

        ''' <summary>
        ''' Ends in '%', the modulus operator in expression text, so it has to be bracketed as
        ''' [Perc%].
        ''' </summary>
        Public Const cPercentage As String = "Perc%"

        'RMS Market risk
        Public Const cOptionBuyPremium As String = "Option Buy Premium"
        ''' <summary>
        ''' cOptionSellPremium and cM2MOptSellPrem share this caption, as cOptionBuyPremium and
        ''' cM2MOptBuyPrem share theirs; each pair names one column.
        ''' </summary>
        Public Const cOptionSellPremium As String = "Option Sell Premium"

        ''' <summary>
        ''' cNSESymbol and cBSESymbol differ only in their first letter, and both contain a space
        ''' that needs brackets in expression text.
        ''' </summary>
        Public Const cNSESymbol As String = "NSE Symbol"
        Public Const cOBNQTY As String = "OBN Qty"
        Public Const cNBFCQTY As String = "NBFC Qty"
        Public Const cMTFQTY As String = "MTF Qty"
        ''' <summary>
        ''' Differs from cCollateralQty ("Collateral Qty") by the leading "Net ", and from cCCollQty
        ''' ("CollateralQty"), which has no space.
        ''' </summary>
        Public Const cNetCollateralQty As String = "Net Collateral Qty"
        Public Const cNetDPQty As String = "Net DP Qty"
        ''' <summary>
        ''' The Net names here put "Net " in front, so "Net OBN Qty" and "OBN Qty" are separate
        ''' columns; cNetQty ("Net_Qty") uses an underscore and is separate again.
        ''' </summary>
        Public Const cNetOBNQty As String = "Net OBN Qty"
        Public Const cNetNBFCQty As String = "Net NBFC Qty"
        ''' <summary>
        ''' Written in expression text as [Liq Value(DP)]. cLiqValEPI uses "Liq Val(EPI)", a shorter
        ''' spelling of the same start.
        ''' </summary>
        Public Const cLiqValueDP As String = "Liq Value(DP)"

        ''' <summary>
        ''' Differs from cM2MDPAHC ("DP"), cADPAHC and cDPAHC ("DPAHC"), and cCDPAHC ("DP Stk AHC").
        ''' </summary>
        Public Const cAHCDP As String = "AHC(DP)"
        Public Const cLiqValueOBN As String = "Liq Value(OBN)"
        Public Const cAHCOBN As String = "AHC(OBN)"
        Public Const cLiqValueNBFC As String = "Liq Value(NBFC)"
        Public Const cAHCNBFC As String = "AHC(NBFC)"

        Public Const cCollateralQty As String = "Collateral Qty"
        ''' <summary>
        ''' cEPIQty and cNetEPIQty have no spaces, unlike the other Qty captions around them.
        ''' </summary>
        Public Const cEPIQty As String = "EPIQty"
        Public Const cNetEPIQty As String = "NetEPIQty"

        ''' <summary>
        ''' Differs from cCHairCut ("HairCut") and from the "Exch AHC(...)" captions that follow.
        ''' </summary>
        Public Const cExchHairCut As String = "ExchHairCut"
        Public Const cExchAHCBEN As String = "Exch AHC(BEN)"
        Public Const cExchAHCDP As String = "Exch AHC(DP)"
        Public Const cExchAHCOBN As String = "Exch AHC(OBN)"
        Public Const cExchAHCNBFC As String = "Exch AHC(NBFC)"
        Public Const cLiqValEPI As String = "Liq Val(EPI)"
        ''' <summary>
        ''' No brackets here, unlike the neighbouring "AHC(DP)" and "Exch AHC(EPI)".
        ''' </summary>
        Public Const cAHCEPI As String = "AHC EPI"
        Public Const cExchAHCEPI As String = "Exch AHC(EPI)"
        Public Const cIntraQTY As String = "Intra Qty"
        ''' <summary>
        ''' There is a space before the bracket, unlike the other Exch AHC names and cCAHCCOLLAT
        ''' ("AHC(Collat)"), so text built by joining "Exch AHC" and "(Collat)" without a space does
        ''' not match it.
        ''' </summary>
        Public Const cExchAHCColl As String = "Exch AHC (Collat)"

        ''' <summary>
        ''' The '-' in this value is subtraction in expression text, so it has to be bracketed
        ''' there; the same holds for the other -SX names below.
        ''' </summary>
        Public Const cMCXSXLedBal As String = "MCX-SX Led Bal"
        Public Const cNSESXLedBal As String = "NSE-SX Led Bal"
        Public Const cMCXSXPrevMgn As String = "MCX-SX Prev Mgn"
        Public Const cMCXSXTodaysMgn As String = "MCX-SX Todays Mgn"

        Public Const cNSESXPrevMgn As String = "NSE-SX Prev Mgn"
        Public Const cNSESXTodaysMgn As String = "NSE-SX Todays Mgn"

        Public Const cPrevTotalMgn As String = "Prev Total Mgn"
        ''' <summary>
        ''' No apostrophe in "Todays", unlike cTodNetTrans ("Today's Net Transaction").
        ''' </summary>
        Public Const cTodaysTotalMgn As String = "Todays Total Mgn"

        ''' <summary>
        ''' cATotalIncDecMgn holds the same text. The '/' is division in expression text, so the
        ''' name must be bracketed.
        ''' </summary>
        Public Const cTotalIncDecMgn As String = "Total Inc/Dec Mgn"

        ''' <summary>
        ''' Upper-case "BKD"; cATotalBkd holds "TotalBkd".
        ''' </summary>
        Public Const cTotalBkd As String = "Total BKD"

        Public Const cTotalBkdM2M As String = "Total BKD M2M"
        ''' <summary>
        ''' Differs from cATotalFinLedBal ("TotalfinLedBal"), which has no spaces and a lower-case
        ''' f.
        ''' </summary>
        Public Const cTotalFINLedBal As String = "TotalFin Led Bal"

        ''' <summary>
        ''' Differs from cATotalCollreq ("TotalCollreq") by the space and by the case of the 'r'.
        ''' </summary>
        Public Const cTotalCollReq As String = "Total CollReq"

        ''' <summary>
        ''' ccAccountCode, cAccountCode and cBAccCode share this text; cCAccCode holds the shorter
        ''' "AccCode".
        ''' </summary>
        Public Const ccAccountCode As String = "AccountCode"
        ''' <summary>
        ''' ccAccountName, cAccountName and cBAccName share this text; cCAccName holds "AccName".
        ''' </summary>
        Public Const ccAccountName As String = "AccountName"
        ''branch.object
        Public Const cCBRANCH As String = "BranchCode"
        ''' <summary>
        ''' cCTerminalID shares its text with cTrdTerminalID, cSummTerminalID, cOPTerminalID,
        ''' cBTerminalID and ILLTerminalID. cTTerminalID and CTrTerminalID hold "Terminal ID" with a
        ''' space, and cBOTerminalID holds "OrgTerminalID".
        ''' </summary>
        Public Const cCTerminalID As String = "TerminalID"
        ''' <summary>
        ''' The space means it has to be bracketed in expression text.
        ''' </summary>
        Public Const cCTerminalAlias As String = "Terminal Alias"
        Public Const cCNewsTT As String = "NewsTT"

        ''' <summary>
        ''' Differs from cSummRegion, cARegion and cRegion ("Region").
        ''' </summary>
        Public Const cCRegionCode As String = "Region Code"

        ''' <summary>
        ''' cISIN and cAISINO share this text; cScripISIN holds "Scrip/ISIN", whose '/' needs
        ''' brackets in expressions.
        ''' </summary>
        Public Const cISIN As String = "ISIN"

        Public Const cBSESymbol As String = "BSE Symbol"
        ''' <summary>
        ''' "Script Code" has a 't' and a space; the many "ScripCode" constants have neither, so
        ''' none of them matches this one.
        ''' </summary>
        Public Const cScriptCode As String = "Script Code"
        ''' <summary>
        ''' These hold "VarMargin NSE" and "VarMargin BSE". Both are distinct from cVARMARGIN and
        ''' cAVarMargin ("VarMargin").
        ''' </summary>
        Public Const cHaircutExch As String = "VarMargin NSE"
        Public Const cHaircutBseExch As String = "VarMargin BSE"
        ''' <summary>
        ''' Differs from cCNetProfitLoss ("NetPL").
        ''' </summary>
        Public Const cCNPL As String = "NPL"
        ''' <summary>
        ''' The trailing space is part of the name. This also differs from cAAllocationBrName
        ''' ("AllocationBrName").
        ''' </summary>
        Public Const cAAllocationBranchName As String = "AllocationBranchName "


        ''''''      Constant added for Add Branch Constant
        Public Const cCBRANCHNAME As String = "BranchName"
        ''''End Add Branch Constant


        ''''''      Constant added for Add Client Constant
        Public Const cCTCLID As String = "UserID"
        ''' <summary>
        ''' cDealerID and cMDealerID share this text; CTrDealerID holds "Dealer ID" with a space.
        ''' </summary>
        Public Const cDealerID As String = "DealerID"
        ''' <summary>
        ''' This text is also held by cUSERID, ccClientCode, cTClientCode, cClient, CTrClientCode,
        ''' cM2MClientID, cM2MNClientCode, cSummClient, cOPClientCode, cBClientCode, cAClientCode,
        ''' IllClientCode, cMClientCode and cCOMClientCode, so all of them address one column;
        ''' adding two of them to one DataTable throws DuplicateNameException.
        ''' </summary>
        Public Const cCLIENTCODE As String = "ClientCode"
        Public Const cCLIENTLocation As String = "ClientLocation"
        ''' <summary>
        ''' Contains '/', division in expression text, and ends in "Id" rather than "ID".
        ''' </summary>
        Public Const cDealerTerminalId As String = "Dealer/Terminal Id"
        ''' <summary>
        ''' A prefix of cCSectorWise ("SectorWise"), so StartsWith("Sector") matches both.
        ''' </summary>
        Public Const cCSector As String = "Sector"
        ''' <summary>
        ''' cUSERID holds "ClientCode", the same text as cCLIENTCODE, while cCTCLID above holds
        ''' "UserID". Lookups go by the text, not by the constant's name.
        ''' </summary>
        Public Const cUSERID As String = "ClientCode"
        ''' <summary>
        ''' cCDEALERNAME and cADEALERNAME share this text.
        ''' </summary>
        Public Const cCDEALERNAME As String = "DealerName"
        Public Const cCSectorWise As String = "SectorWise"
        ''' <summary>
        ''' "DEALER CODE" is upper case with a space, so it differs from cADEALERCODE
        ''' ("DealerCode").
        ''' </summary>
        Public Const cCDEALERCODE As String = "DEALER CODE"
        ''' <summary>
        ''' cCLIENTNAME, ccClientName, CTrClientName, cM2MNClientName, cBClientName and cAClientName
        ''' share this text. cMClientName holds "MClientName" and the spaced "Client Name" captions
        ''' are different again.
        ''' </summary>
        Public Const cCLIENTNAME As String = "ClientName"

        ''''End Add Client Constant

        ''''''      Constant added for Exchange  object

        Public Const cContract As String = "Contract"
        ''' <summary>
        ''' These table names contain spaces; the same words without spaces appear in cCNSECash and
        ''' cCBSECash, so the two families never match.
        ''' </summary>
        Public Const cNCashDT As String = "NSE CASH"
        Public Const cBCashDT As String = "BSE CASH"
        Public Const cNFODT As String = "NSE FNO"
        ''' <summary>
        ''' "MCX" is also the text of cCMCX and cMCX.
        ''' </summary>
        Public Const cMCXDT As String = "MCX"
        ''' <summary>
        ''' Starts with the text of cMCXDT, so a StartsWith test on cMCXDT matches both.
        ''' </summary>
        Public Const cMCXCOMDT As String = "MCX COM"
        ''' <summary>
        ''' The same text is held by cCNCDEX and cNCDEX.
        ''' </summary>
        Public Const cNCDEXDT As String = "NCDEX"
        ''' <summary>
        ''' The same text is held by cCICEX.
        ''' </summary>
        Public Const cICEXDT As String = "ICEX"
        Public Const cNseCurDT As String = "NSE Currency"
        Public Const cBseCurDT As String = "BSE Currency"
        Public Const cBSEFNODT As String = "BSE FNO"

        ''Product ENd


        Public Const cInitialMargin As String = "Initial Margin"
        Public Const cExtremLossMargin As String = "Extrem Loss Margin"
        ''' <summary>
        ''' Differs from cADDMGN ("ADD Mgn"), cCCADDMgn ("ADDMgn") and cAddMgn_perce ("ADD Mgn %").
        ''' </summary>
        Public Const cAddlMgn As String = "Addl Mgn"
        Public Const cRtotal As String = "RTotal"
        ''' <summary>
        ''' "Trd Time " ends in a space that is part of the name.
        ''' </summary>
        Public Const cTrdTime As String = "Trd Time "
        Public Const cCommodity As String = "Commodity"
        Public Const cExpiry As String = "Expiry"
        Public Const cTenderEndDate As String = "Tender End Date"
        Public Const cTenderStartDate As String = "Tender Start Date"
        Public Const cVar_perce As String = "VAR %"
        Public Const cVar As String = "VAR"
        Public Const cELM_perce As String = "ELM %"
        Public Const cELM As String = "ELM"
        ''' <summary>
        ''' Starts with the text of cADDMGN, so StartsWith on cADDMGN matches both. The space before
        ''' '%' stays part of the name.
        ''' </summary>
        Public Const cAddMgn_perce As String = "ADD Mgn %"
        ''' <summary>
        ''' Differs from cANetPosnQty ("NetPosnQty") by its spaces.
        ''' </summary>
        Public Const cNetPosnQty As String = "Net Posn Qty"

        ''' <summary>
        ''' Differs from cAIssdCapBSE and cAIssdCapNSE, which add an exchange suffix and spell
        ''' "Capital" in full.
        ''' </summary>
        Public Const cIssuedCap As String = "Issued Cap"

        Public Const cBrokerValue As String = "BrokerValue"
        ''' <summary>
        ''' cBSECODECash and cTrdBSECODE share this text, as cNSECODECash and cTrdNSECODE share
        ''' theirs.
        ''' </summary>
        Public Const cBSECODECash As String = "BSECode"
        Public Const cNSECODECash As String = "NSECode"
        Public Const cPenalty As String = "Penalty"

        Public Const cAddVar As String = "AddVar"
        Public Const cT1MTM As String = "T1MTM"
        Public Const cT1Mgn As String = "T1Mgn"

        'Funds and Collateral
        Public Const cCNONCASH As String = "NON CASH"
        ''' <summary>
        ''' All capitals; cATotalDeposite holds "T. Dep".
        ''' </summary>
        Public Const cCTOTALDEPOSIT As String = "TOTAL DEPOSIT"
        ''' <summary>
        ''' Differs from cMCash ("Cash") only in case.
        ''' </summary>
        Public Const cCCASH As String = "CASH"

        '''Added for FD 
        Public Const cCFDBGID As String = "FDBGID "
        Public Const cCGrossAmount As String = "GrossAmount"
        ''' <summary>
        ''' cANetAmount holds the same text.
        ''' </summary>
        Public Const cCNetAmount As String = "NetAmount"
        ''' <summary>
        ''' This value, cCAvailable, cCQuantity and cCFDBGID above all end in a space that is part
        ''' of the name.
        ''' </summary>
        Public Const cCBlockAmount As String = "BlockAmount "
        Public Const cCMaturityDate As String = "MaturityDate"
        Public Const cCAvailable As String = "Available "
        Public Const cCQuantity As String = "Quantity "
        ''' <summary>
        ''' Differs from cCT1LedBal ("T-1 Ledger") and from the variable cT1.
        ''' </summary>
        Public Const cT1LedBal As String = "T1LedBal"
        ''' <summary>
        ''' Differs from cGrossMargin ("Gross Margin").
        ''' </summary>
        Public Const cGrossMgn As String = "GrossMgn"

        ''' <summary>
        ''' cT1 to cT7 are variables, not constants. They are Nothing until assigned, and any code
        ''' can change them, so column names built from them can differ from run to run.
        ''' </summary>
        Public cT1 As String
        ''' <summary>
        ''' cT2 is separate from the constant cDBT2 ("T2"); assigning cT2 does not change cDBT2, and
        ''' the two can hold different text.
        ''' </summary>
        Public cT2 As String
        Public cT3 As String
        Public cT4 As String
        ''' <summary>
        ''' cT4 and the constants cBT4 and cNBT4 ("T4") are unrelated; a name built from cT4 matches
        ''' them only if code assigns that exact text.
        ''' </summary>
        Public cT5 As String
        Public cT6 As String
        Public cT7 As String


        Public Const cScripCount As String = "Scrip Count"
        ''' <summary>
        ''' cFamilyName, cTFamilyName, cM2MNFamilyName and cBFamilyName share this text; cNBFName
        ''' holds "Family Name" with a space.
        ''' </summary>
        Public Const cFamilyName As String = "FamilyName"
        ''' <summary>
        ''' cCLedBal and cM2MNLedBal share this unspaced text, a different name from the spaced
        ''' "Ledger Balance" group.
        ''' </summary>
        Public Const cCLedBal As String = "LedgerBalance"
        ''' <summary>
        ''' The '-' is subtraction and the space ends a bare name, so it has to be bracketed in
        ''' expression text.
        ''' </summary>
        Public Const cCT1LedBal As String = "T-1 Ledger"

        ''' <summary>
        ''' Starts with the text of cCLedBal, so StartsWith on cCLedBal matches this too.
        ''' </summary>
        Public Const ccLedBalCurrency As String = "LedgerBalance(Currency)"
        Public Const cTradeDate As String = "TradeDate"

        'MTF
        Public Const cTMCode As String = "TMCode"
        Public Const cTMName As String = "TMName"
        ''' <summary>
        ''' This and cAccBal_T1Day differ by "+1"; the '+' in the second is addition in expression
        ''' text unless the name is bracketed.
        ''' </summary>
        Public Const cAccBal_TDay As String = "Acct Bal_T Day"
        Public Const cAccBal_T1Day As String = "Acct Bal_T+1 Day"
        Public Const cTDayTrxObli As String = "T Day Trx Obligation"
        Public Const cTDayCashTrxObli As String = "T Day Cash Trx Obligation"
        Public Const cTDayFNOTrxObli As String = "T Day FNO Trx Obligation"
        Public Const cShortSalesLTP As String = "140% Reversal of Short Sales @LTP"
        ''' <summary>
        ''' There is a space before the bracket.
        ''' </summary>
        Public Const cFundBlockRec As String = "Fund Blocked (Receipt)"
        Public Const cBOMPush As String = "BOM_Amt_Push"
        Public Const cBOMPull As String = "BOM_Amt_Pull"
        Public Const cScripISIN As String = "Scrip/ISIN"
        Public Const cVBQty As String = "VB_Qty"
        ''' <summary>
        ''' This and cSRQtyT end in "T-" and a digit; outside brackets the '-' is subtraction.
        ''' </summary>
        Public Const cSettlQtyT As String = "Settl Qty T-2"
        Public Const cSRQtyT As String = "SR Qty T-1"
        Public Const cBlockQty As String = "Block_Qty"
        Public Const cTotQty As String = "Total_Qty"
        Public Const cTDayGrossQty As String = "T_Day Gross Sale Qty"
        Public Const cTDayGrossQtyBSE As String = "T_Day Gross Sale Qty BSE"
        Public Const cTDayGrossQtyNSE As String = "T_Day Gross Sale Qty NSE"
        Public Const cTDayNetSaleQty As String = "T_Day Net Sale Qty"
        Public Const cBSENetSellQty As String = "BSE Net Sell Qty"
        Public Const cNSENetSellQty As String = "NSE Net Sell Qty"
        Public Const cNetQty As String = "Net_Qty"
        Public Const cQtyPull As String = "Qty_To Pull"
        Public Const cLoanLim As String = "Loan Limit(In Lacs)"
        ''' <summary>
        ''' The text reads "CFH" although the constant name reads "FCH"; lookups go by the text.
        ''' </summary>
        Public Const cFCHLed As String = "CFH Ledger"
        Public Const cFCSLLed As String = "CFSL Ledger"
        Public Const cCombinedLed As String = "Combined Ledger"
        Public Const cFCHHoldVal As String = "DP-POA FCH Holding Value"
        Public Const cGrossHold As String = "Gross Holding"
        Public Const cAfterHCVal As String = "After HC Value"
        ''' <summary>
        ''' The text spells "Safety" in full although the constant name does not. The trailing '%'
        ''' needs brackets in expressions.
        ''' </summary>
        Public Const cMgnSafty As String = "Margin Safety%"  'Remove on 31 Aug 2016 - show in FO Risk - risk 
        Public Const cFunding As String = "Funding" 'Remove on 31 Aug 2016 - show in FO Risk - risk 
        Public Const cSafetyCoverAHC As String = "Safety Cover AHC"
        ''' <summary>
        ''' '%' sits in the middle followed by a space; in expression text it is written as [Cover%
        ''' AHC].
        ''' </summary>
        Public Const cCoverPercAHC As String = "Cover% AHC"
        Public Const cQtyToPullBOMToLORLELOR As String = "Qty_to Pull BOM To LORLELOR"
        Public Const cBSEPullQty As String = "BSE Pull Qty"
        Public Const cNSEPullQty As String = "NSE Pull Qty"
        ''' <summary>
        ''' Both captions end in a space that is part of the text.
        ''' </summary>
        Public Const cQtytotranfNSEPoolVB As String = "QTY To Trnsfer from NSE Pool to VB "
        Public Const cQtytotranfBSEPoolVB As String = "QTY To Trnsfer from BSE Pool to VB "

        ''''''Added on 6th feb 11 Risk change- move from x trade to rms 
        Public Const cInitMargin As String = "InitialMargin"
        ''' <summary>
        ''' Differs from cMAdHocMgn ("AdHocMargin") by the extra 'd' and the casing.
        ''' </summary>
        Public Const cAddHocMargin As String = "AddHocMargin"
        ''' <summary>
        ''' Differs from cOtherMgn ("Other Margin") and cAOtherMgn ("OtherMgn").
        ''' </summary>
        Public Const cOtherMargin As String = "OtherMargin"
        Public Const cIMUtilization As String = "IMUtilization %"
        Public Const cOtherUtilization As String = "OtherUtilization %"
        ''' <summary>
        ''' cMTotalUtilPrec holds the same text, space before '%' included.
        ''' </summary>
        Public Const cTotalUtilization As String = "TotalUtilization %"
        Public Const cAlert As String = "Alert"
        ''' <summary>
        ''' Differs from cNetPayInPayOut ("NetPayIn/PayOut").
        ''' </summary>
        Public Const cNetPayIO As String = "Net Pay In/Out"
        Public Const cPortfolio As String = "Portfolio"
        ''''''''''
        Public Const cDervExpTot As String = "Derv Exp Tot"
        Public Const cDervExpNCDEX As String = "Derv Exp NCDEX"
        Public Const cDervExpMCX As String = "Derv Exp MCX"
        Public Const cCurrDervExpTot As String = "Curr Derv Exp Tot"
        Public Const cCurrDervExpNCDEX As String = "Curr Derv Exp NCDEX"
        Public Const cCurrDervExpMCX As String = "Curr Derv Exp MCX"
        ''' <summary>
        ''' This and the two after it share the ending " Margin Reversal", so an EndsWith test on
        ''' that ending cannot tell them apart.
        ''' </summary>
        Public Const cInitMgnReversal As String = "Init Margin Reversal"
        Public Const cExpMgnReversal As String = "Exp Margin Reversal"
        Public Const cAddMgnReversal As String = "Addl Margin Reversal"
        Public Const cSpreadMargin As String = "Spread Margin"
        Public Const cCurrTotMargin As String = "Curr Tot Margin"
        Public Const cCurrNCDEXMargin As String = "Curr NCDEX Margin"
        Public Const cCurrMCXMargin As String = "Curr MCX Margin"
        ''' <summary>
        ''' Contains '-' and brackets; unbracketed it parses as a subtraction and a function call.
        ''' </summary>
        Public Const cNetLedgerMTM As String = "Net Ledger-MTM(A)"
        ''' <summary>
        ''' There is a space before the bracket.
        ''' </summary>
        Public Const cSecurityB As String = "Security (B)"
        Public Const cOtherMgn As String = "Other Margin"
        ''' <summary>
        ''' A prefix of the texts of cMutualFundvalAHC and cMutualFundvalBHC.
        ''' </summary>
        Public Const cMutualFund As String = "MutualFund"
        Public Const cPledgeStock As String = "PledgeStock"
        Public Const cNLV As String = "NLV"
        Public Const cCurrMTM As String = "Curr MTM"
        ''' <summary>
        ''' The text reads "CRPS" while the constant name ends in "CPRS"; lookups use the text.
        ''' </summary>
        Public Const cAddMgnCPRS As String = "Addl Margin CRPS"
        Public Const cAddExp As String = "Addl Exposure"
        Public Const cRevisedMgn As String = "Revised Margin"
        Public Const cRevisedExp As String = "Revised Exp"
        Public Const cRevisedMgnPerc As String = "Revised Margin %"
        ''' <summary>
        ''' Names that begin with a digit, such as this one and "2x Clients", "3x Limit", "3x
        ''' Clients" and "10 Times Exp", need brackets in expression text.
        ''' </summary>
        Public Const c2xLimit As String = "2x Limit"
        Public Const c3xLimit As String = "3x Limit"
        Public Const c10Exp As String = "10 Times Exp"
        Public Const c2xClients As String = "2x Clients"
        Public Const c3xClients As String = "3x Clients"
        Public Const cSumExchMgn As String = "Sum of Exch Margin"
        Public Const cAddlNum1 As String = "AddlNum1"
        Public Const cAddlNum2 As String = "AddlNum2"
        Public Const cAddlNum3 As String = "AddlNum3"
        Public Const cAddlChar1 As String = "AddlChar1"
        Public Const cAddlChar2 As String = "AddlChar2"
        Public Const cAddlChar3 As String = "AddlChar3"

        ''' <summary>
        ''' This value and the two after it have a '+' inside brackets; unbracketed, each is read as
        ''' a function call with an addition.
        ''' </summary>
        Public Const cCashNSEBSE As String = "Cash(NSE+BSE)"
        ''' <summary>
        ''' A different text from cCNSEFNO, so the two name separate columns.
        ''' </summary>
        Public Const cNSEFO As String = "NSEFO"
        Public Const cCurrNSEMCX As String = "Currency(NSESX+MCXSX)"
        Public Const cCommMCXNCDEX As String = "Commodity(MCX+NCDEX)"

        'rms itm option increment
        Public Const cSpot As String = "Spot"
        ''' <summary>
        ''' The key values carry a "c" or "p" prefix, so the call and put versions of a field, such
        ''' as "cOI Change" and "pOI Change", are separate columns. cSpot and cstrike have no prefix
        ''' and are shared by both sides.
        ''' </summary>
        Public Const cInterpretation As String = "cInterpretation"
        Public Const cOIChange As String = "cOI Change"
        Public Const cPriceChange As String = "cPrice Change"
        Public Const ccVolume As String = "cVolume"
        Public Const cNetOI As String = "cNet OI"
        Public Const cChangeInOI As String = "cChange In OI"
        Public Const cNetChange As String = "cNet Change"
        ''' <summary>
        ''' cstrike and cstrikecap both hold "STRIKE", so the key and its caption are the same text.
        ''' </summary>
        Public Const cstrike As String = "STRIKE"

        ''' <summary>
        ''' ccLTP1 and cpLTP1 carry the c and p prefixes, so both differ from the plain "LTP" of
        ''' cLTP, cCLTP and cALTP.
        ''' </summary>
        Public Const ccLTP1 As String = "cLTP"
        ''' <summary>
        ''' cPos and cpPos follow the same prefix scheme; their captions ccposcap and ccpposcap read
        ''' "Call No.Of Positions" and "Put No.Of Positions".
        ''' </summary>
        Public Const cPos As String = "cPos"
        Public Const cpInterpretation As String = "pInterpretation"
        Public Const cpOIChange As String = "pOI Change"
        Public Const cpPriceChange As String = "pPrice Change"
        ''' <summary>
        ''' The constant name starts with "ccp" but the text has only the p prefix, while ccVolume's
        ''' text has the c prefix.
        ''' </summary>
        Public Const ccpVolume As String = "pVolume"
        Public Const cpNetOI As String = "pNet OI"
        Public Const cpChangeInOI As String = "pChange In OI"
        Public Const cpNetChange As String = "pNet Change"
        Public Const cpLTP1 As String = "pLTP"
        Public Const cpPos As String = "pPos"

        'rms option caption itm
        Public Const cInterpretationcap As String = "Call Interpretation"
        Public Const cOIChangecap As String = "Call OI Change"
        Public Const cPriceChangecap As String = "Call Price Change"
        Public Const ccVolumecap As String = "Call Volume"
        Public Const cNetOIcap As String = "Call Net OI"
        Public Const cChangeInOIcap As String = "Call Change In OI"
        Public Const cNetChangecap As String = "Call Net Change"
        Public Const cstrikecap As String = "STRIKE"

        Public Const ccLTP1cap As String = "Call LTP"
        ''' <summary>
        ''' Contains '.', so like the other dotted names it needs brackets in expression text.
        ''' </summary>
        Public Const ccposcap As String = "Call No.Of Positions"
        Public Const cpInterpretationcap As String = "Put Interpretation"
        Public Const cpOIChangecap As String = "Put OI Change"
        Public Const cpPriceChangecap As String = "Put Price Change"
        Public Const ccpVolumecap As String = "Put Volume"
        Public Const cpNetOIcap As String = "Put Net OI"
        Public Const cpChangeInOIcap As String = "Put Change In OI"
        Public Const cpNetChangecap As String = "Put Net Change"

        Public Const cpLTP1cap As String = "Put LTP"
        Public Const ccpposcap As String = "Put No.Of Positions"
        'old fund and collateral
        Public Const cFNOBODMGN As String = "FNO BOD Margin"
        Public Const cCashBodMgn As String = "Cash BOD Margin"
        Public Const cCURRBODMgn As String = "Curr BOD Margin"
        ''' <summary>
        ''' The text ends in a lower-case "bal", while cCashLebBal holds "Cash Led Bal"; they differ
        ''' only in that letter.
        ''' </summary>
        Public Const cCashLedbal As String = "Cash Led bal"
        ''' <summary>
        ''' The '-' means it must be bracketed in expression text.
        ''' </summary>
        Public Const cCashNonCash As String = "Cash Non-Cash"
        Public Const cCashMaxLimit As String = "Cash Max Limit"
        Public Const cCashActual As String = "Cash Actual"

        Public Const cFutureLedBal As String = "Future Led Bal"
        Public Const cFutureNonCash As String = "Future Non-Cash"
        ''' <summary>
        ''' "Future Max Limit " ends in a space, unlike the other Future captions.
        ''' </summary>
        Public Const cFutureMaxLimit As String = "Future Max Limit "
        Public Const cFutureActual As String = "Future Actual"

        Public Const cCurrencyLedBal As String = "Currency Led Bal"
        Public Const cCurrencyNonCash As String = "Currency Non-Cash"
        ''' <summary>
        ''' No trailing space here, unlike cFutureMaxLimit.
        ''' </summary>
        Public Const cCurrencyMaxLimit As String = "Currency Max Limit"
        Public Const cCurrencyActual As String = "Currency Actual"

        Public Const cTotalCash As String = "Total Cash"
        Public Const cTotalFuture As String = "Total Future"
        Public Const cTotalCurrency As String = "Total Currency"
        ''' <summary>
        ''' "VaR%", cVar_perce ("VAR %") and cVar ("VAR") are three different names.
        ''' </summary>
        Public Const cvarPerc As String = "VaR%"

        '' end fund and Collateral

        ' other constant 
        Public Const cMessage As String = "Message"
        'fund and collateral

        '3.9.38
        '1.LED BAL TRADE,LED BAL COMMODITY, LED BAL CURRENCY, LED BAL COMBINED  X trade, 
        ' X trade top grid FNOPl, Commodity PL , Currency PL Remove from Display 
        Public Const cLedBalequity As String = "LED BAL EQUITY"
        ''' <summary>
        ''' The constant name says "Trade", but the text does not contain that word.
        ''' </summary>
        Public Const cLedBalComTrade As String = "LED BAL COMMODITY"
        Public Const cLedBalCurrency As String = "LED BAL CURRENCY"
        Public Const cLedBalCombined As String = "LED BAL COMBINED"
        ' FNOPL	COMMPL	CURRPL
        Public Const cFNOPL As String = "FNOPL"
        Public Const cCOMMPL As String = "COMMPL"
        Public Const cCURRPL As String = "CURRPL"
        ' other constant
        Public Const cMARGINFNO As String = "FNO SPANEXPMGN"
        Public Const cMARGINCOMM As String = "COMMODITY SPANEXPMGN"
        Public Const cMARGINCURR As String = "CURRENCY SPANEXPMGN"
        ''' <summary>
        ''' Ends in '.', which needs brackets in expression text. It also differs from cAChequeRecd
        ''' ("ChequeRecd").
        ''' </summary>
        Public Const cChequeRecd As String = "CHEQUE RECD."

        '''Trade Summary 
        Public Const cRealTimeLedBalEquity As String = "REAL TIME LEDBAL EQUITY"
        Public Const cRealTimeLedComm As String = "REAL TIME LEDBAL COMMODITY"
        Public Const cRealTimeCurr As String = "REAL TIME LEDBAL CURRENCY"
        Public Const cRealTimeCombined As String = "REAL TIME LEDBAL COMBINED"
        ''' <summary>
        ''' Differs from cATotalM2M ("TotalM2M") and cBTotalM2M ("T. M2M").
        ''' </summary>
        Public Const cTotalM2M As String = "TOTAL M2M"
        ''' <summary>
        ''' Shortened to "LIQD"; cOPTLIQUIDVALUE holds "OPTLIQUID VALUE".
        ''' </summary>
        Public Const cOptLiqValue As String = "OPT LIQD VALUE"
        Public Const cOptBuySellPrem As String = "OPT BS PREMIUM"
        Public Const cLiquidateValue As String = "LIQD VALUE"
        ''' <summary>
        ''' Upper case; cACoverPerc and cCoverPerc hold "Cover%", which differs only in case.
        ''' </summary>
        Public Const ccCoverPerc As String = "COVER%"
        ''' <summary>
        ''' Differs from cACashM2M ("Cash M2M") only in case.
        ''' </summary>
        Public Const cCashM2M As String = "CASH M2M"
        ''' <summary>
        ''' Differs from cANetBuy ("NetBuy") by the space and the case.
        ''' </summary>
        Public Const cNETBUY As String = "NET BUY"
        Public Const cCashBuySell As String = "Cash BuySell"
        'NEW
        Public Const cCACategory As String = "A CATEGORY"
        ''' <summary>
        ''' Differs from CNPZCAT ("Z Category") only in case, as cCACategory differs from "A
        ''' Category".
        ''' </summary>
        Public Const cZCategory As String = "Z CATEGORY"
        ''' <summary>
        ''' cCashBuyValue and cTODAYCASHBUYVAL share this text, as cCashSellValue and
        ''' cTODAYCASHSELLVAL share theirs; cACashBuyValue holds "CashBuyValue".
        ''' </summary>
        Public Const cCashBuyValue As String = "CASH BUY VALUE"
        Public Const cCashSellValue As String = "CASH SELL VALUE"
        Public Const cOptionBrokerage As String = "OPT BROKERAGE"
        'NEW
        Public Const cNetBal As String = "NET LED BAL"
        ''' <summary>
        ''' Differs only in case from "A Category AHC" held by CNPACATAHC, CRTACATAHC and cACatAHC.
        ''' </summary>
        Public Const cACategoryAHC As String = "A CATEGORY AHC"
        ''' <summary>
        ''' Differs from cACollateralAHC ("CollateralAHC") by the space and the case.
        ''' </summary>
        Public Const cCollateralAHC As String = "COLLATERAL AHC"
        ''' <summary>
        ''' cCCollateral2 and cM2MCOLLATERAL share this upper-case form of "Collateral".
        ''' </summary>
        Public Const cCCollateral2 As String = "COLLATERAL"
        Public Const ccPerc2 As String = "PERC2"
        Public Const ccSBDepo As String = "SB Deposite"
        'constants for combined frmFlash
        Public Const cCCATEGORY As String = "Category"
        ''' <summary>
        ''' cAZCategory and cCAZCat share this text.
        ''' </summary>
        Public Const cAZCategory As String = "AZCat"
        Public Const cCommCode As String = "Commodities Code"
        ''' <summary>
        ''' cCEXCHANGE shares its text with cAExchange, cSummExch, cOPExchange and cBExchange;
        ''' cAExch and IllExch hold the shorter "Exch".
        ''' </summary>
        Public Const cCEXCHANGE As String = "Exchange"
        ''' <summary>
        ''' Differs from cOptionType ("OptionType") by the space.
        ''' </summary>
        Public Const cCOption As String = "Option Type"
        Public Const cCOpenBuy As String = "OpenBuy"
        Public Const cCOpenSell As String = "OpenSell"
        ''' <summary>
        ''' Differs from cTBSESCRIPCODE and CTrScripID by the space they carry and from
        ''' cAScripCodeBSE by word order; all are separate columns.
        ''' </summary>
        Public Const cCBSESCRIPCODE As String = "BSEScripCode"
        Public Const cCNSESCRIPCODE As String = "NSEScripCode"
        ''' <summary>
        ''' cCSYMBOLSERIES shares its text with cTSYMBOLSERIES, cOPSymbolSeries and cMSymbolSeries;
        ''' cM2MSymbol holds "Symbol Series" with a space.
        ''' </summary>
        Public Const cCSYMBOLSERIES As String = "SymbolSeries"
        ''' <summary>
        ''' "CLIENTCODE" is upper case and differs only in case from cCLIENTCODE and the other
        ''' "ClientCode" constants.
        ''' </summary>
        Public Const cCliencode As String = "CLIENTCODE"
        ''' <summary>
        ''' cAScripCodeNSE, cOPScripCodeNSE, cBScripCodeNSE and cMScripCodeNSE hold the same text.
        ''' </summary>
        Public Const cCScripCodeNSE As String = "ScripCodeNSE"
        ''' <summary>
        ''' "AHCValue" has no space, while cAHCValue holds "AHC Value".
        ''' </summary>
        Public Const cCAHCValue As String = "AHCValue"
        Public Const cCBOD As String = "BOD"
        Public Const cCRATE As String = "Rate"
        ''' <summary>
        ''' "BuyQty" is also held by cBuyQty, cBuyQuantity and IllBuyQty, so they are one column.
        ''' </summary>
        Public Const cCBUYQTY As String = "BuyQty"
        ''' <summary>
        ''' Differs from cCBuyAvgRate ("BuyAvgRate") and from cBuyAverageRate ("BuyAvg.Rate"), whose
        ''' dot needs brackets in expressions.
        ''' </summary>
        Public Const cBuyAvgPrice As String = "BuyAvgPrice"
        ''' <summary>
        ''' cCBuyAvgRate and cBuyAvgRate share this text.
        ''' </summary>
        Public Const cCBuyAvgRate As String = "BuyAvgRate"
        Public Const cCSELLQTY As String = "SellQty"
        Public Const cSellAvgPrice As String = "SellAvgPrice"
        Public Const cCDailyCFQty As String = "Daily CF Qty"
        Public Const cCSellAvgRate As String = "SellAvgRate"
        ''' <summary>
        ''' cCNETQTY shares its text with cTNetQTY, IllNetQty, cANETQTY and cNetQuantity; cMNETQty
        ''' holds "NETQty", which differs in case.
        ''' </summary>
        Public Const cCNETQTY As String = "NetQty"
        ''' <summary>
        ''' cProduct and cSummProduct share this text; cAProducts holds "Products", which starts
        ''' with it.
        ''' </summary>
        Public Const cProduct As String = "Product"
        ''' <summary>
        ''' Differs only in case from cNetValue and cANETVALUE1 ("NetValue").
        ''' </summary>
        Public Const cCNETVALUE As String = "NETValue"
        Public Const cCLASTRATE As String = "LastRate"
        ''' <summary>
        ''' cCBUYVALUE and cBuyValue share this text, as cCSELLVALUE and cSellValue share
        ''' "SellValue"; cSummBuyValue and cSummSellValue add a space.
        ''' </summary>
        Public Const cCBUYVALUE As String = "BuyValue"
        Public Const cCSELLVALUE As String = "SellValue"
        Public Const cCSTT As String = "STT"
        Public Const cCSEBIFees As String = "SEBIFees"
        Public Const cCSerTax As String = "SerTax"
        Public Const cCOtherCharges As String = "OtherCharges"
        Public Const cCDematCharges As String = "DematCharges"
        Public Const cCAuctionCharges As String = "AuctionCharges"
        Public Const cCStampDuty As String = "StampDuty"
        Public Const cCTOC As String = "TOC"
        Public Const cCRoundOff As String = "RoundOff"
        Public Const cCBillValue As String = "BillValue"
        ''' <summary>
        ''' This and the five captions after it contain '.' and spaces, so each has to be bracketed
        ''' in expression text.
        ''' </summary>
        Public Const cCOptBuyFNO As String = "Opt. Buy Premium FNO"
        Public Const cCOptSELLFNO As String = "Opt. Sell Premium FNO"
        Public Const cCOptMTMFNO As String = "Opt. MTM Premium FNO"
        Public Const cCOptMTMCurr As String = "Opt. MTM Premium Curr"
        Public Const cCOptBuycurr As String = "Opt. Buy Premium Curr"
        Public Const cCOptSELLcurr As String = "Opt. Sell Premium Curr"
        Public Const cCNetShortValue As String = "NetShortValue"
        ''' <summary>
        ''' Differs from cMgnInitSPANMgn (" InitSPANMgn") and cINITSPANMGN (" InitSPANMgn ") by case
        ''' and by spaces.
        ''' </summary>
        Public Const cCInitSpanMgn As String = "InitSpanMgn"
        ''' <summary>
        ''' cCInitExpMgn and cINITEXPMGN share this text.
        ''' </summary>
        Public Const cCInitExpMgn As String = "InitExpMgn"
        ''' <summary>
        ''' Differs from cAInitTotalMgn ("InitTotalMgn") by word order.
        ''' </summary>
        Public Const cCTotalInitMgn As String = "TotalInitMgn"
        Public Const cCTodaySpanMgn As String = "TodaySpanMgn"
        Public Const cCTodayExpMgn As String = "TodayExpMgn"
        ''' <summary>
        ''' Differs from cM2MNTodaysTotalMgn ("TodaysTotalMgn") by one 's'.
        ''' </summary>
        Public Const cCTodayTotalMgn As String = "TodayTotalMgn"
        Public Const cCInitSpanMgnMCX As String = "InitSpanMgnMCX"
        Public Const cCInitExpMgnMCX As String = "InitExpMgnMCX"
        Public Const cCTotalInitMgnMCX As String = "TotalInitMgnMCX"
        Public Const cCTodaySpanMgnMCX As String = "TodaySpanMgnMCX"
        Public Const cCTodayExpMgnMCX As String = "TodayExpMgnMCX"
        Public Const cCTodayTotalMgnMCX As String = "TodayTotalMgnMCX"
        Public Const cCInitSpanMgnNCDEX As String = "InitSpanMgnNCDEX"
        Public Const cCInitExpMgnNCDEX As String = "InitExpMgnNCDEX"
        Public Const cCTotalInitMgnNCDEX As String = "TotalInitMgnNCDEX"
        Public Const cCTodaySpanMgnNCDEX As String = "TodaySpanMgnNCDEX"
        Public Const cCTodayExpMgnNCDEX As String = "TodayExpMgnNCDEX"
        Public Const cCTodayTotalMgnNCDEX As String = "TodayTotalMgnNCDEX"
        Public Const cCInitSpanMgnMCXCurr As String = "InitSpanMgnMCXCurr"
        Public Const cCInitExpMgnMCXCurr As String = "InitExpMgnMCXCurr"
        Public Const cCTotalInitMgnMCXCurr As String = "TotalInitMgnMCXCurr"
        Public Const cCTodaySpanMgnMCXCurr As String = "TodaySpanMgnMCXCurr"
        Public Const cCTodayExpMgnMCXCurr As String = "TodayExpMgnMCXCurr"
        Public Const cCTodayTotalMgnMCXCurr As String = "TodayTotalMgnMCXCurr"
        Public Const cCInitSpanMgnNSECurr As String = "InitSpanMgnNSECurr"
        Public Const cCInitExpMgnNSECurr As String = "InitExpMgnNSECurr"
        Public Const cCTotalInitMgnNSECurr As String = "TotalInitMgnNSECurr"
        Public Const cCTodaySpanMgnNSECurr As String = "TodaySpanMgnNSECurr"
        Public Const cCTodayExpMgnNSECurr As String = "TodayExpMgnNSECurr"
        Public Const cCTodayTotalMgnNSECurr As String = "TodayTotalMgnNSECurr"
        ''' <summary>
        ''' cCExpenses shares its text with cBExpenses, cMExpenses, cMLExpenses and cExpenses.
        ''' </summary>
        Public Const cCExpenses As String = "Expenses"
        ''' <summary>
        ''' cCBODVALUE and cBODValue share this text.
        ''' </summary>
        Public Const cCBODVALUE As String = "BODValue"
        ''' <summary>
        ''' cSEL holds "Tick".
        ''' </summary>
        Public Const cSEL As String = "Tick"
        Public Const cCExchType As String = "ExchType"
        Public Const cCBSECd As String = "BSECd"
        Public Const cCBODLedger As String = "BODLedger"
        Public Const cCBODHolding As String = "BODHolding"
        ''' <summary>
        ''' cSummNetLedBal holds the same text.
        ''' </summary>
        Public Const cCNetLedgerBalance As String = "Net Ledger Balance"
        Public Const cCNetHoldValExDemat As String = "Net Holding Val Ex Demat"
        Public Const cCDematHolding As String = "Demat Holding"
        Public Const cCFNOMargin As String = "FNO Margin"
        Public Const cNETFUNDShortage As String = "NET FUND Shortage"
        'add on 06/12/2012
        Public Const cCRiskCoverageValue As String = "Risk Coverage Value"
        ''' <summary>
        ''' A prefix of cRiskCoverPerconApprovedStock's text, so StartsWith on it matches both.
        ''' </summary>
        Public Const cCRiskCoverPer As String = "Risk Cover %"
        Public Const cApprovedNetHoldingValue As String = "Approved NetHolding Value"
        Public Const cRiskCoverPerconApprovedStock As String = "Risk Cover % on Approved Stock"
        ''' <summary>
        ''' The '-' is subtraction outside brackets. It differs from cM2MNSubBrokerCode
        ''' ("SubBrokerCode").
        ''' </summary>
        Public Const cCSubbrokerCode As String = "Sub-Broker Code"
        Public Const cADPHolding As String = "DP Holding"
        Public Const cTendMGN As String = "Tender Mgn"
        Public Const cADDMGN As String = "ADD Mgn"
        Public Const cSPECIALMGN As String = "SPECIAL Mgn"
        Public Const cCCTotMGN As String = "Tot Mgn"
        Public Const cSpotPrice As String = "SpotPrice"
        Public Const cTradePrice As String = "TradePrice"
        Public Const cThPrice As String = "Th.Price"
        Public Const cIV As String = "IV"
        Public Const cDelta As String = "Delta"
        Public Const cDelVal As String = "DelVal"
        Public Const cTheta As String = "Theta"
        Public Const cThetaVal As String = "ThetaVal"
        Public Const cVega As String = "Vega"
        Public Const cVegaVal As String = "VegaVal"
        Public Const cGamma As String = "Gamma"
        Public Const cGammaVal As String = "GammaVal"

        'constants for combined frmMasterList
        Public Const ccqtytdpc As String = "Qty*Trdprc"
        Public Const cClientGroup As String = "ClientGroup"
        ''' <summary>
        ''' "Rate" and "LastRate" are also held by cCRATE, cTRate, cCLASTRATE and cCCURRENTPRICE.
        ''' </summary>
        Public Const cRate As String = "Rate"
        Public Const cLastRate As String = "LastRate"

        Public Const cCType As String = "Type"
        ''' <summary>
        ''' "BOD" is also held by cCBOD, cTBOD, cMBOD and IllBOD.
        ''' </summary>
        Public Const cBOD As String = "BOD"
        Public Const cBuyAvgRate As String = "BuyAvgRate"
        Public Const cSellAvgRate As String = "SellAvgRate"
        Public Const cBODValue As String = "BODValue"
        Public Const cCTradeValueOnLTP As String = "TradeValueOnLTP"
        Public Const cImpactCost As String = "ImpactCost"
        Public Const cBODTotal As String = "BODTotal"
        Public Const cTDayOpenBuy As String = "TDayOpenBuy"
        Public Const cGrossStockValue As String = "GrossStockValue"

        Public Const cGrossStockValueAHC As String = "GrossStockValueAHC"
        Public Const cGrossStockValueTR As String = "GrossStockValueTR"
        Public Const cGrossStockValueAHCTR As String = "GrossStockValueAHCTR"
        '''Trade 


        Public Const cCBSECash As String = "BSECash"
        Public Const cCBSEFNO As String = "BSEFNO"
        Public Const cCNSECash As String = "NSECash"
        Public Const cCNSEFNO As String = "NSEFNO"
        Public Const cCMCX As String = "MCX"
        Public Const cCNCDEX As String = "NCDEX"
        Public Const cCICEX As String = "ICEX"
        Public Const cCNSEL As String = "NSEL"
        Public Const cCNSECurr As String = "NSECurr"
        Public Const cCMCXCurr As String = "MCXCurr"
        Public Const cCUSECurr As String = "USECurr"
        Public Const cCShortSell As String = "ShortSell"
        Public Const cCTOTALVALUEAHC As String = "TotalValueAHC"
        Public Const cCTOTALVALUE As String = "TotalValue"
        Public Const cCLIQVALUE As String = "LiqValue"

        Public Const cPriceUnit As String = "PriceUnit"
        Public Const cQuantityUnit As String = "QuantityUnit"
        Public Const cDelvUnit As String = "DelvUnit"
        Public Const cMultiplier As String = "Multiplier"

        Public Const cCOPTBUY As String = "OptBuy Value"
        Public Const cCOPTSELL As String = "OptSell Value"
        Public Const cCOptionM2M As String = "OptionM2M"


        Public Const cCRemeshireCode As String = "RemeshireCode"

        Public Const cCTradedBuyValue As String = "TradedBuyValue"

        Public Const cCTradedBuy As String = "TradedBuy"
        Public Const cCTradedSellValue As String = "TradedSellValue"

        Public Const cCTradedSell As String = "TradedSell"
        ''' <summary>
        ''' cSTT and cCSTT both hold "STT". cCSTT123 is a separate name.
        ''' </summary>
        Public Const cSTT As String = "STT"
        Public Const cCSTT123 As String = "STT123"
        Public Const cCSTRIKEPRICE As String = "StrikePrice"
        Public Const cCCon As String = "Constant"


        Public Const cCSeries As String = "Series"
        Public Const cCNewSeries As String = "New Series"

        Public Const cCEachLot As String = "EachLot"
        Public Const cCInstrumentType As String = "InstrumentType"
        ''' <summary>
        ''' cCEXPIRY holds "ExpiryDate", the same as cExpiryDate, while cExpiry, cTExpiry and
        ''' cNXExpiry hold "Expiry".
        ''' </summary>
        Public Const cCEXPIRY As String = "ExpiryDate"

        'constants for combined frmQuote



        Public Const cIdentifier As String = "Identifier"




        Public Const cFutRate As String = "Future Rate"
        Public Const cReferenceNumber As String = "Reference Number"
        Public Const cBookType As String = "BookType"
        Public Const cBuySell As String = "BuySell"

        Public Const cCMGN As String = "MGN"

        'constants for combined frmOrderBook
        Public Const cCSYMBOL As String = "SYMBOL"

        Public Const cInstructions As String = "Instructions"
        Public Const cGTDate As String = "GTDate"
        Public Const cSpecialTerms As String = "SpecialTerms"
        Public Const cMFQty As String = "MFQty"


        ''' <summary>
        ''' "Price " ends in a space that is part of the name.
        ''' </summary>
        Public Const cCPrice As String = "Price "
        Public Const cTrgPrice As String = "TrgPrice"
        ''' <summary>
        ''' "QTY" differs from cQty ("Qty") only in case.
        ''' </summary>
        Public Const cCQTY As String = "QTY"

        Public Const cDQ As String = "DQ"

        'Constant for combine broadcast
        Public Const cScripCode As String = "ScripCode"
        Public Const cParticipant As String = "Participant"
        Public Const cPRO_CLI_WHS As String = "PRO/CLI/WHS"
        Public Const cACNO As String = "ACNO"
        Public Const cRemarks As String = "Remarks"
        Public Const cOrderNumber As String = "OrderNumber"
        Public Const cREFL As String = "REFL"
        Public Const cInstrument As String = "Instrument"

        Public Const cOrderType As String = "Order Type"
        Public Const cBODRMSLmt As String = "BOD RMS Limit"
        Public Const cAHCValue As String = "AHC Value"
        Public Const cSecurityAmt As String = "Security Amount"
        Public Const cTraded As String = "Traded"

        Public Const cT1LedMCX As String = "T-1 Ledger(MCX)"
        Public Const cT1LedNCDEX As String = "T-1 Ledger(NCDEX)"

        Public Const cCurrLedMCX As String = "Current Ledger(MCX)"
        Public Const cCurrLedNCDEX As String = "Current Ledger(NCDEX)"

        Public Const cInitMgnMCX As String = "Initial Mgn(MCX)"
        Public Const cInitMgnNCDEX As String = "Initial Mgn(NCDEX)"

        Public Const cOthersMgnMCX As String = "Others Mgn(MCX)"
        Public Const cOthersMgnNCDEX As String = "Others Mgn(NCDEX)"

        Public Const cCollMgnMCX As String = "Collateral Mgn(MCX)"
        Public Const cCollMgnNCDEX As String = "Collateral Mgn(NCDEX)"

        Public Const cTotColl As String = "Total Collateral"

        Public Const cMCXMTM As String = "MCX MTM"
        Public Const cNCDEXMTM As String = "NCDEX MTM"

        Public Const cMgnShortFallMCX As String = "Margin ShortFall MCX"
        Public Const cMgnShortFallNCDEX As String = "Margin ShortFall NCDEX"

        Public Const cEmailId As String = "EmailId"

        ''''' Constants For Trader PostFunding Grid
        Public Const cTodNetTrans As String = "Today's Net Transaction"
        Public Const cBODExcRate As String = "BOD Execution Rate"
        Public Const cMTMProLoss As String = "MTMProfitLoss"
        Public Const cLTP As String = "LTP"
        Public Const cBrtFwdOpnPosn As String = "BroughtFwdOpenPosn"
        Public Const cNetCFPosn As String = "NetCFPosn"
        Public Const cMTMValue As String = "MTMValue"

        'Added as suggested by client'...for lighter client apps'
        Public Const cClientCat As String = "ClientCategory"
        Public Const cClientRMSCat As String = "ClientRMSCategory"
        Public Const cprevClsPrice As String = "PreviousClosingPrice"

        'Arbitage  Trade 
        Public Const cCSPOTRATE As String = "SpotRate"
        Public Const cOrderTime As String = "OrderTime"
        Public Const cCObservation As String = "Observation"
        Public Const cCCurrentPerC As String = "CurrentPercentage"
        Public Const cCCircuit As String = "Circuit"
        Public Const cCExchQty As String = "TotalTradeQty"
        Public Const cCOurTradeQty As String = "OurTradeQty"
        Public Const cCTurnOver As String = "TradedAmt"
        ''' <summary>
        ''' cCPERC holds "Chng".
        ''' </summary>
        Public Const cCPERC As String = "Chng"
        Public Const cCOI As String = "OI"
        Public Const cVolume As String = "Volume"
        Public Const cExchQty As String = "ExchQty"
        Public Const cCBCashQTY As String = "BSECashQty"
        Public Const cCBCashAvgPRICE As String = "BSEAvgPrice"
        Public Const cCNCashQTY As String = "NSECashQty"
        Public Const cCNCashAvgPRICE As String = "NSEAvgPrice"
        Public Const cCNFNOQTY As String = "NSEFNOQty"
        Public Const cCNFNOAvgPRICE As String = "FNOAvgPrice"
        Public Const cCGROSSExposure As String = "Gross Exposure"
        Public Const cPremium As String = "Premium"
        Public Const cMARGIN As String = "MARGIN"

        'IMVBand and MTM_VBand constant
        Public Const cIMV_BAND As String = "IMV_BAND %"
        Public Const cMTMV_BAND As String = "MTMV_BAND %"
        'constants for frmDematGross
        Public Const cPrev_Hol_Val As String = "Prev_Hol_Val"
        Public Const cCurr_Hol_Val As String = "Curr_Hol_Val"
        Public Const cHaircut_Val As String = "Haircut_Val"
        Public Const cNetval As String = "Netval"

        '////RMSFO
        Public Const cCFundUtil As String = "Fund Util"
        Public Const cCExposure As String = "Exposure"
        Public Const cCNetProfitLoss As String = "NetPL"

        'For Latency constant
        Public Const cCLatencyTime As String = "Latency Time"
        'constants for activebroker
        Public Const cCPercInDebt As String = "PercInDebt" 'Remove on 31 Aug 2016 - --Click Mismatch Justification=case of mismatch send justification for each mismatch line as given in click sheet
        Public Const cCPortfolioPerc As String = "PortfolioPerc" 'Remove on 31 Aug 2016 - Show as a percentage into the Gross exposure column
        Public Const cCSCRIPNAME As String = "ScripName"

        'constants for frmBlockDeal
        Public Const cCBSE As String = "BSE"
        Public Const cCNSE As String = "NSE"
        Public Const cCBSEQty As String = "BseQty"
        Public Const cCBseRate As String = "BseRate"
        Public Const cCNSEQty As String = "NseQty"
        Public Const cCNseRate As String = "NseRate"
        Public Const cCTotalQty As String = "TotalQty"
        Public Const cCAvgRate As String = "AvgRate"
        Public Const cCFnoCurr As String = "FnoCurrent"
        Public Const cCFnoRate As String = "FnoRate"
        Public Const cCNetPosn As String = "NetPosn"
        Public Const ccFADi As String = "FADi"
        Public Const cCBPS As String = "Bps"

        'constants for frmExpectedPayIn
        Public Const cCFNONext As String = "FnoNext"
        Public Const cCFNONextRate As String = "FnoNextRate"
        Public Const cCRollDif As String = "RollDif"
        Public Const cCRollBps As String = "RollBps"
        Public Const ccNetRoll As String = "NetRoll"
        Public Const cCFnoFar As String = "FnoFar"
        Public Const cCFnoFarRATE As String = "FnoFarRATE"

        'constants for frmCorporateAction
        Public Const cCDividend As String = "Dividend"
        Public Const cCAmountDeposit As String = "AmountDeposit"
        Public Const cCCumm As String = "Cumm"
        Public Const cCBips As String = "Bips"

        'constants for frmGroupExposure
        Public Const cCCorpusPerc As String = "CorpusPerc"

        'FzBanSecurities
        Public Const cCProfitLoss As String = "Profit/Loss"
        Public Const cCBanSecurity As String = "BanSecurities"
        Public Const cCNewScrip As String = "NewScrip"

        'Combine Obligation new cnt  start
        Public Const cCashBODQty As String = "CashBODQty"
        Public Const cBODFutOpenQty As String = "BODFutOpenQty"
        Public Const cCashQty As String = "CashQty"
        Public Const cCashExp As String = "CashExp"
        Public Const cFNOExp As String = "FNOExp"
        Public Const cFutCurrQty As String = "FutCurrQty"
        Public Const cTotFutQty As String = "TotFutQty"
        Public Const cCashPayingShort As String = "CashPayingShort"
        Public Const cFutMktIOOwnQty As String = "FutMktIO v/s OwnQty"
        Public Const cTMPerc As String = "TM%"
        Public Const cMWPLPerc As String = "MWPL%"
        Public Const cProfLoss As String = "Prof&Loss"
        'end

        'CC
        Public Const cCCExpMgn As String = "ExpMgn"
        Public Const cCCTenderMgn As String = "TenderMgn"
        Public Const cCCELMMgn As String = "ELMMgn"
        Public Const cCCADDMgn As String = "ADDMgn"
        Public Const cCCSpclMgn As String = "SpclMgn"
        Public Const cCCCTotMgn As String = "TotMgn"
        Public Const cCTRADEPRICE As String = "TradePrice"
        ''' <summary>
        ''' cCCURRENTPRICE holds "LastRate", the same as cLastRate and cCLASTRATE.
        ''' </summary>
        Public Const cCCURRENTPRICE As String = "LastRate"
        Public Const cCCommodityMgn As String = "Commodity Mgn"
        Public Const cCCommodityM2M As String = "CommodityM2M"

        Public Const cCLIQVALUEBEN As String = "LiqValue(Ben)"
        Public Const cCLIQVALUECOLLAT As String = "LiqValue(Collat)"
        Public Const cCAHCCOLLAT As String = "AHC(Collat)"
        Public Const cCBOOKED As String = "Booked"
        Public Const cCMTOM As String = "MToM"
        Public Const cCLTP As String = "LTP"
        ''' <summary>
        ''' "Booked+M2M" is also held by cBFnoBkdM2M and cBBookedM2M. It needs brackets in
        ''' expressions because of the '+'.
        ''' </summary>
        Public Const CCBookedMTM As String = "Booked+M2M"
        Public Const CCLedger As String = "Ledger"
        '/// End COMMODITY
        'DAILY
        Public Const CCNSEVAR As String = "NSEVAR"
        Public Const CCBSEVAR As String = "BSEVAR"

        Public Const CCNSEcashBkdMTM As String = "NSE CASH(Bkd+M2M)"
        Public Const CCNSEFNOBkdMTM As String = "NSE FNO(Bkd+M2M)"
        Public Const CCNSECURRBkdMTM As String = "NSE CURRENCY(Bkd+M2M)"
        Public Const CCMCXCURRBkdMTM As String = "MCX CURRENCY(Bkd+M2M)"
        Public Const CCMCXBkdMTM As String = "MCX(Bkd+M2M)"
        Public Const CCNCDEXBkdMTM As String = "NCDEX(Bkd+M2M)"
        Public Const CCChequeReceived As String = "ChequeReceived"
        Public Const cCollateralBOD As String = "Collateral BOD"

        Public Const CNetMTM As String = "NetM2M"
        Public Const cDaysNetVal As String = "DaysNetVal"

        'COD
        Public Const cSTOCKVALUE As String = "StockValue"
        Public Const CBookedPL As String = "BookedPL(Cash)"
        Public Const CBkdPL As String = "BkdPL"
        'ENd
        'constants for frmNetPos
        Public Const cCToken As String = "Token"
        Public Const cCSPANMgn As String = "SPAN Mgn"
        Public Const cCExpMgn As String = "Exp Mgn"
        Public Const cCTotMgn As String = "Total Mgn"

        'constants for frmSymMapping
        Public Const cDayNetQty As String = "Day Net Qty"


        'constant for Combine Grid
        Public Const cscripgroup As String = "ScripGroup"
        Public Const cPriceDe As String = "PriceDe"
        ''' <summary>
        ''' "MKTLOT" is a different name from cCMktlot ("Market Lot") and cSMktLot ("Mkt Lot").
        ''' </summary>
        Public Const cMktlot As String = "MKTLOT"
        Public Const cCMktlot As String = "Market Lot"
        Public Const cGeneralDe As String = "GeneralDe"
        Public Const cCIntraDay As String = "IntraDay Qty"
        Public Const cCBENQty As String = "BENQty"
        Public Const cCTOTALMARGIN As String = "TotalMargin"

        Public Const cCNetBENQty As String = "NetBENQty"
        Public Const cCAHCBEN As String = "AHC(Ben)"
        Public Const cCBENBHC As String = "BEN Stk BHC"
        Public Const cCBENAHC As String = "BEN Stk AHC"
        Public Const cCDPQty As String = "DPQty"
        Public Const cCDPBHC As String = "DP Stk BHC"
        Public Const cCDPAHC As String = "DP Stk AHC"
        Public Const cCCollQty As String = "CollateralQty"
        Public Const cCCOLLTERALBHC As String = "COLLATERAL Stk BHC"
        Public Const cCCOLLATERALAHC As String = "COLLATERAL Stk AHC"
        ''' <summary>
        ''' "Collateral" is also held by cCollateral, cM2MNCollateral, cSummCollateral,
        ''' cACollateral, cDBColl, cCMCollateral and cCollateralPhy. All of them address one column.
        ''' </summary>
        Public Const cCCOLLATERAL As String = "Collateral"
        Public Const cCTOTALBHC As String = "TOTAL Stk BHC"
        Public Const cCTOTALAHC As String = "TOTAL Stk AHC"
        Public Const cCHairCut As String = "HairCut"
        Public Const cCTotValAHC As String = "TotValAHC"
        ''' <summary>
        ''' cCAfterHC holds "AHC", while cCLIQAHC and cCTotValAHC hold longer names.
        ''' </summary>
        Public Const cCAfterHC As String = "AHC"
        Public Const cApproved As String = "Approved"
        Public Const cVARMARGIN As String = "VarMargin"
        Public Const cCLIQAHC As String = "LiqValueAHC"

        'constants for collateral
        Public Const cCHoldingPerc As String = "HoldingPerc"
        ''' <summary>
        ''' "Collateral Qty" is the same text as cCollateralQty.
        ''' </summary>
        Public Const ccCollateralQuantity As String = "Collateral Qty"

        '/Branch RMS
        Public Const cRisk As String = "Risk"
        Public Const cUtilization As String = "Utilization"
        Public Const cTotalFunds As String = "TotalFunds"
        ''' <summary>
        ''' "Utilization %" is the same text as cMUtilizationPerc.
        ''' </summary>
        Public Const cCUtilization As String = "Utilization %"

        'constants for frmConvert
        Public Const cCPriceUnit As String = "PriceUnit"
        Public Const cCQtyUnit As String = "QtyUnit"
        Public Const cCDelvUnit As String = "DelvUnit"

        'constants for frmNpExposure
        Public Const CNPCLIENTCODE As String = "Client Code"
        Public Const CNPCLIENTNAME As String = "Client Name"
        Public Const CNPBRANCHNAME As String = "Branch Name"
        Public Const CNPPRODUCTCODE As String = "Product Code"
        Public Const CNPMACODE As String = "MA Code"
        Public Const CNPMANAME As String = "MA NAME"
        Public Const CNPRMNAME As String = "RM NAME"
        Public Const CNPLEDGERBAL As String = "Ledger Balance"
        Public Const CNPFNOPOSITION As String = "FNO Position"
        Public Const CNPFNOMTM As String = "FNO M2M"
        Public Const CNPCURRPOSITION As String = "CURR Position"
        Public Const CNPCURRMTM As String = "CURR M2M"
        Public Const CNPSHORTSELL As String = "Short Sell"
        Public Const CNPSHORTMTM As String = "Short M2M"
        Public Const CNPGROSSMARGIN As String = "Gross Margin"
        Public Const CNPGROSSMARGINCHQ As String = "Gross Margin Chq"
        Public Const CNPACAT As String = "A Category"
        Public Const CNPACATAHC As String = "A Category AHC"
        Public Const CNPNETMARGIN As String = "Net Margin"
        Public Const CNPZCAT As String = "Z Category"
        Public Const CNPVCAT As String = "V Category"
        Public Const CNPCHEQUES As String = "Cheques Recd"
        Public Const CNPRELEASED As String = "Released"
        ''' <summary>
        ''' "%AGE+CHQ" begins with '%', which is the modulus operator in DataColumn expressions, and
        ''' it also contains '+'. Both this value and "%AGE" have to be bracketed in filter text.
        ''' </summary>
        Public Const CNPPER As String = "%AGE+CHQ"
        Public Const CNPPERWITHOUTCHQ As String = "%AGE"
        Public Const CNPLIQ As String = "Liquidate Value"
        Public Const CNPDPUA As String = "DP Calleren A"
        Public Const CNPDPUZ As String = "DP Calleren Z"
        Public Const CNPDPGA As String = "DP Globe A"
        Public Const CNPDPGZ As String = "DP Globe Z"

        'constants for frmPOSelectClient
        Public Const CRTChecked As String = "Select Client"
        ''' <summary>
        ''' Most CRT captions hold the same text as the CNP captions above. CRTPERWITHOUTCHQ ("RISK
        ''' %") differs from CNPPERWITHOUTCHQ ("%AGE"), CRTSHORTMTM ("Short MTM") differs from
        ''' CNPSHORTMTM ("Short M2M"), and CRTChecked and CRTPLIQ have no CNP counterpart.
        ''' </summary>
        Public Const CRTBRANCHCODE As String = "Branch Code"
        Public Const CRTCLIENTCODE As String = "Client Code"
        Public Const CRTCLIENTNAME As String = "Client Name"
        Public Const CRTMACODE As String = "MA Code"
        Public Const CRTMANAME As String = "MA Name"
        Public Const CRTLEDGERBAL As String = "Ledger Balance"
        Public Const CRTFNOPOSITION As String = "FNO Position"
        Public Const CRTFNOMTM As String = "FNO M2M"
        Public Const CRTSHORTMTM As String = "Short MTM"
        Public Const CRTSHORTSELL As String = "Short Sell"
        Public Const CRTGROSSMARGIN As String = "Gross Margin"
        Public Const CRTACAT As String = "A Category"
        Public Const CRTPER As String = "%AGE+CHQ"
        Public Const CRTACATAHC As String = "A Category AHC"
        Public Const CRTNETMARGIN As String = "Net Margin"
        Public Const CRTZCAT As String = "Z Category"
        Public Const CRTVCAT As String = "V Category"
        Public Const CRTLIQ As String = "Liquidate Value"
        Public Const CRTPLIQ As String = "Prev Liqudity"
        Public Const CRTCHEQUES As String = "Cheques Recd"
        Public Const CRTRELEASED As String = "Released"
        Public Const CRTPERWITHOUTCHQ As String = "RISK %"


        'constants for brnoff
        Public Const ccBranchCode As String = "BranchCode"
        Public Const ccBOCash As String = "BOCash"
        Public Const ccBOFNO As String = "BOFNO"
        Public Const ccBOCurrrency As String = "BOCurrrency"
        Public Const ccBOMCX As String = "BOMCX"
        Public Const ccBOMCXCurr As String = "BOMCXCurrency"
        Public Const ccBOCashCollteral As String = "BOCashCollteral"
        Public Const ccBONCDEX As String = "BONCDEX"
        Public Const ccClientCode As String = "ClientCode"


        'cosnt for Entity 
        Public Const cNetLedger As String = "NetLedger"
        Public Const cScripname As String = "Scripname"
        Public Const cScripvalue As String = "Scripvalue"
        Public Const cperNetledgerScripvalue As String = "%NetledgerScripvalue"
        Public Const ccEntityid As String = "Entityid"

        'constants for Cpcap rms
        Public Const cCSegment As String = "Segment"
        Public Const cCCapital As String = "Capital"
        Public Const cCMargin As String = "Margin"
        Public Const cGrossExposure As String = "Gross Exposure%" 'Remove on 31 Aug 2016 - Show as a percentage into the Gross exposure column
        Public Const cCBuySell As String = "Buy Sell" 'Remove on 31 Aug 2016 - Show as a percentage into the Gross exposure column
        Public Const cCMarginIncrement As String = "Margin Increment" 'Remove on 31 Aug 2016 - Show as a percentage into the Gross exposure column
        Public Const cClossIncrement As String = "loss Increment" 'Remove on 31 Aug 2016 - Show as a percentage into the Gross exposure column 
        'RMS Old
        Public Const ccClientName As String = "ClientName"
        Public Const ccMACode As String = "MA Code"
        Public Const ccMAName As String = "MA Name"
        ''' <summary>
        ''' "Ledger Balance" is shared with CNPLEDGERBAL, CRTLEDGERBAL, cM2MLedBal, cM2MNSPANRecd
        ''' and cSummLedBal.
        ''' </summary>
        Public Const cLedgerBal As String = "Ledger Balance"
        Public Const cFNOPosition As String = "FNO Position"
        Public Const cFNOMTM As String = "FNO M2M"
        Public Const cCashHoldingMTM As String = "Cash Holding M2M"
        Public Const cCashIntradayMTM As String = "Cash Intraday M2M"
        Public Const cShortSell As String = "Short Sell"
        Public Const cGrossMargin As String = "Gross Margin"
        Public Const cACat As String = "A Category"
        Public Const cACatAHC As String = "A Category AHC"
        Public Const cNetMargin As String = "Net Margin"
        Public Const cZCat As String = "Z Category"
        Public Const cVCat As String = "V Category"
        Public Const cChequesRecd As String = "Cheques Recd"
        Public Const cReleased As String = "Released"
        Public Const cAmount As String = "Amount"
        Public Const cLiquidatedValue As String = "Liquidated Value"
        Public Const cPPer As String = "%AGE+CHQ"
        Public Const cPerWithOutChq As String = "%AGE"
        Public Const cPerC As String = "PerC"
        Public Const cCollRMSHaircut As String = "CollRMSHaircut"


        'constant for cltrade 

        Public Const cTrdBranchType As String = "BranchType"
        Public Const cTrdBranchID As String = "BranchID"
        Public Const cTrdBSECODE As String = "BSECode"
        Public Const cTrdNSECODE As String = "NSECode"
        Public Const cTrdBUYSELL As String = "BUYSELL"
        Public Const cTrdTRADEQTY As String = "TradeQty"
        Public Const cTrdTRADEPRICE As String = "TradePrice"
        Public Const cTrdORDERNO As String = "OrderNo"
        Public Const cTrdORDERTIME As String = "OrderTime"
        Public Const cTrdTradeNO As String = "TradeNo"
        Public Const cTrdTerminalID As String = "TerminalID"

        'Frm Collateral
        Public Const cFutureMTM As String = "FutureMTM"
        Public Const cMgnBlocked As String = "MarginBlocked"


        Public Const cOptLiqVal As String = "OptLiqVal"
        Public Const cHoldingValAHC As String = "HoldingValAHC"
        Public Const cFundSTRF As String = "Funds Trf"
        Public Const cNetCoverBHC As String = "NetCoverBHC"
        Public Const cNetLossBHC As String = "NetLossBHC"
        Public Const cOptMTMBHC As String = "OptMTM BHC%"
        Public Const cNetCoverAHC As String = "NetCoverAHC"
        Public Const cNetLossAHC As String = "NetLossAHC"
        Public Const cOptMTMAHC As String = "OptMTM AHC%"
        Public Const cOptBrokerage As String = "OptionBrokerage"

        'For FndExposure
        Public Const ccUserID As String = "UserID"
        Public Const cBuyLimit As String = "BuyLimit"
        Public Const cBuyUsedLimit As String = "BuyUsedLimit"
        Public Const cBuyAgedPerc As String = "%Age(Buy)"
        Public Const cSellLimit As String = "SellLimit"
        Public Const cSellUsedLimit As String = "SellUsedLimit"
        Public Const cSellAgedPerc As String = "%Age(Sell)"

        'constants for frmMarginHighLow
        Public Const cMemberCode As String = "MemberCode"
        Public Const cLimit As String = "Limit"
        Public Const cSpanPerc As String = "Span%"
        Public Const cTimeStamp As String = "TimeStamp"
        Public Const cTotSpanExpHigh As String = "TotSpanExpHigh"

        'for Trade
        Public Const cTBRANCHCode As String = "BranchCode"
        Public Const cTClientCode As String = "ClientCode"
        Public Const cTBSESCRIPCODE As String = "BSE ScripCode"
        Public Const cTNSESCRIPCODE As String = "NSE ScripCode"
        Public Const cTSYMBOLSERIES As String = "SymbolSeries"
        Public Const cTSERIES As String = "Series"
        Public Const cTBUYSELL As String = "BUY SELL"
        Public Const cTTRADEQTY As String = "Trade Qty"
        Public Const cTTRADEPRICE As String = "Trade Price"
        ''' <summary>
        ''' The spaced captions ("Order Number", "Trade Number", "Total TurnOver") and the unspaced
        ''' keys ("OrderNumber", "TradeNumber", "TotalTO") are different strings.
        ''' </summary>
        Public Const cTORDERNO As String = "Order Number"
        Public Const ccTORDERNO As String = "OrderNumber"
        Public Const cTORDERTIME As String = "Order Time"
        Public Const cTTradeNO As String = "Trade Number"
        Public Const ccTTradeNO As String = "TradeNumber"
        Public Const cTBuyQTY As String = "Buy Qty"
        Public Const cTSellQTY As String = "Sell Qty"
        Public Const cTBuyTO As String = "BuyTurnOver"
        Public Const cTSellTO As String = "SellTurnOver"
        Public Const cTTotalTO As String = "Total TurnOver"
        Public Const ccTTotalTO As String = "TotalTO"
        Public Const cTTerminalID As String = "Terminal ID"
        Public Const cTNetTO As String = "NetTurnOver"
        Public Const ccTNetTO As String = "NetTO"
        Public Const ccOpenIntrest As String = "Open Intrest"
        Public Const cTNetQTY As String = "NetQty"

        'Held Trades
        Public Const cTBOD As String = "BOD"
        Public Const cTRate As String = "Rate"
        Public Const cTIntraDayQty As String = "IntraDayQty"
        Public Const cTLimitQty As String = "LimitQty"
        Public Const cTLimitValue As String = "LimitValue"
        Public Const cTActualQty As String = "ActualQty"
        Public Const cTFOLimitQty As String = "FOLimitQty"
        Public Const cTFOActualQty As String = "FOActualQty"
        Public Const cTLimitPercent As String = "LimitPercent"
        Public Const cTLNPH As String = "NPH"
        Public Const cTLNPHPercent As String = "NPHPercent"
        Public Const cTLimitFOPercent As String = "FOLimitPercent"

        Public Const cTTradeValue As String = "TradeValue"

        'Constants for user selection in FwdClientSearch
        Public Const cClientData As String = "ClientData"

        Public Const cMsgData As String = "MsgData"

        'Open Interest
        Public Const cTCurrecntOI As String = "CurrentOI"
        Public Const cTPreviousOI As String = "PreviousOI"
        Public Const cTIncDecOI As String = "IncDecOI"
        Public Const cTDiffPerecnt As String = "DiffPercent"

        Public Const cUpto5 As String = "Upto 5 PM"
        Public Const cTillEOD As String = "TillEOD"
        Public Const cUpto9 As String = "Upto 9 PM"
        Public Const cTotSession As String = "Total Session"

        Public Const cTBranchName As String = "BranchName"
        Public Const cTFamilyName As String = "FamilyName"
        Public Const cTBCashQty As String = "BCashQty"
        Public Const cTNCashQty As String = "NCashQty"
        Public Const cTNFNOQty As String = "NFNOQty"
        Public Const cTTotalQty As String = "TotalQty"
        Public Const cTBCashTurnOver As String = "BSECashTurnOver"
        Public Const cTNCashTurnOver As String = "NSECashTurnOver"
        Public Const cTNFNOTurnOver As String = "NFNOTurnOver"
        Public Const cTTotalTurnOver As String = "TotalTurnOver"

        Public Const cChkBox As String = "Select"

        'for xMon
        Public Const cEqActualRisk As String = "EqActualRisk"
        Public Const cEqProjectedRisk As String = "EqProjectedRisk"
        Public Const cEqCollection As String = "EqCollection"
        Public Const cEqMargin As String = "EqMargin"
        Public Const cEqPayinout As String = "EqPayin/Payout"
        Public Const cAdjst As String = "Adjst"
        Public Const cCommActualRisk As String = "CommActualRisk"
        Public Const cCommProjectedRisk As String = "CommProjectedRisk"
        Public Const cCommCollection As String = "CommCollection"
        Public Const cCommMargin As String = "CommMargin"
        Public Const cCommPayinout As String = "CommPayin/Payout"

        Public Const cCurrActualRisk As String = "CurrActualRisk"
        Public Const cCurrProjectedRisk As String = "CurrProjectedRisk"
        Public Const cCurrCollection As String = "CurrCollection"
        Public Const cCurrMargin As String = "CurrMargin"
        Public Const cCurrPayinout As String = "CurrPayin/Payout"

        Public Const cTotActualRisk As String = "TotActualRisk"
        Public Const cTotProjectedRisk As String = "TotProjectedRisk"
        Public Const cTotCollection As String = "TotCollection"
        Public Const cTotMargin As String = "TotMargin"
        Public Const cTotPayinout As String = "TotPayin/Payout"

        'Fund Utilization
        Public Const cTClientName As String = "Client Name"
        Public Const cTStrikePrice As String = "Strike Price"
        Public Const cTExpiry As String = "Expiry"

        Public Const cTClientValue As String = "Clientvalue"
        Public Const cTPROValue As String = "PROValue"
        Public Const cTClientPerc As String = "Client%"
        Public Const cTPROPerc As String = "PRO%"
        Public Const cCallPut As String = "C/P"
        'Constants for user selection in TopClients
        Public Const cTLastRate As String = "Last Rate"
        Public Const cTDifference As String = "Difference"

        'CCC
        Public Const CTTSegment As String = "Segment"
        Public Const CTTTrades As String = "Total Trades"
        Public Const CTTTurnover As String = "Total TurnOver"
        Public Const CTLastTrdTime As String = "Last Trade Time"

        'constants for frmtopTranrsCli

        Public Const cClient As String = "ClientCode"
        Public Const cNoofTrades As String = "No Of Trades"
        Public Const cTurnover As String = "TurnOver"
        Public Const cTOPer As String = "TurnOver%"
        ''' <summary>
        ''' cDay holds "Dayno".
        ''' </summary>
        Public Const cDay As String = "Dayno"
        Public Const cBranch As String = "BranchCode"
        Public Const cBranchName As String = "BranchName"

        'constants for Entity
        Public Const cEntityName As String = "EntityName"
        Public Const cNoofClients As String = "NoOfClients"

        'constants for frmTrBrReport
        Public Const CTrBranchCode As String = "BranchCode"
        Public Const CTrBranchName As String = "BranchName"
        Public Const CTrClientCode As String = "ClientCode"
        Public Const CTrClientName As String = "ClientName"
        Public Const CTrNSEScripCode As String = "NSE ScripCode"
        Public Const CTrSymbol As String = "Symbol"
        Public Const CTrScripID As String = "BSE ScripCode"
        Public Const CTrSeries As String = "Series"
        Public Const CTrBuySell As String = "Buy/Sell"
        Public Const CTrTrdQty As String = "Trade Qty"
        Public Const CTrTrdPrice As String = "Trade Price"
        Public Const CTrOrderNo As String = "Order No"
        Public Const CTrOrderTime As String = "Order Time"
        Public Const CTrTradeNo As String = "Trade No"
        Public Const CTrOrClCd As String = "Org Client Code"
        Public Const CTrOrClName As String = "Org Client Name"
        Public Const CTrOrBrCd As String = "Org Branch Code"
        Public Const CTrOrBrName As String = "Org Branch Name"
        Public Const CTrTerminalID As String = "Terminal ID"
        ''' <summary>
        ''' The caption this constant carries is "Terminal Time".
        ''' </summary>
        Public Const CTrTradeTime As String = "Terminal Time"
        Public Const CTrDealerID As String = "Dealer ID"
        Public Const CTrCTCLID As String = "CTCL ID"
        Public Const CTrCPCode As String = "CP Code"

        'Project Zumba
        Public Const CTScripID As String = "ScripCode"
        Public Const cNoofBranches As String = "No of Branches"

        'Constant for Etrade
        Public Const cNNFCode As String = "NNFCode"
        'M2MPosition
        Public Const cM2MClientID As String = "ClientCode"
        Public Const cM2MClientName As String = "Client Name"
        Public Const cM2MLedBal As String = "Ledger Balance"
        Public Const cM2MSymbol As String = "Symbol Series"
        Public Const cM2MFNOPosn As String = "FNO Posn"
        Public Const cM2MFNOM2M As String = "FNO M2M"
        Public Const cM2MOptBuyPrem As String = "Option Buy Premium"
        Public Const cM2MOptSellPrem As String = "Option Sell Premium"
        Public Const cM2MOptM2M As String = "Option M2M"
        Public Const cM2MOptPosn As String = "Option Posn"


        Public Const cM2MIDMargin As String = "Inc Dec Margin"
        Public Const cM2MPDExposure As String = "P.D Exposure"
        Public Const cM2MPDReq As String = "P.D Tot Req"

        'M2MNetPosition
        Public Const cM2MNBranchID As String = "BranchID"
        Public Const cM2MNBranchCode As String = "BranchCode"
        Public Const cM2MNBranchName As String = "BranchName"
        Public Const cM2MNClientCode As String = "ClientCode"
        Public Const cM2MNSubBranchCode As String = "SubBranchCode"
        Public Const cM2MNSubBrokerCode As String = "SubBrokerCode"
        Public Const cM2MNFamilyCode As String = "FamilyCode"
        Public Const cM2MNClientName As String = "ClientName"
        Public Const cM2MNClientCD As String = "CustCd"
        Public Const cM2MNLedBal As String = "LedgerBalance"
        Public Const cM2MNInitSPANMgn As String = "InitialSpanMgn"
        Public Const cM2MNInitExposureMgn As String = "InitialExpMgn"
        Public Const cM2MNInitTolMgn As String = "InitialTotalMgn"
        Public Const cM2MNFNOM2M As String = "FNOM2M"
        Public Const cM2MNOptBuyPrem As String = "OptionBuyPremium"
        Public Const cM2MNOptSellPrem As String = "OptionSellPremium"
        Public Const cM2MNOptBSTotalPrem As String = "TotalBSPremium"
        Public Const cM2MNOptM2M As String = "OptM2M"
        Public Const cFNOOptM2M As String = "FNOOptM2M"
        Public Const cM2MNOptBuyVal As String = "OptBuyValue"
        Public Const cM2MNOptSellVal As String = "OptSellValue"
        Public Const cM2MNDayObligation As String = "DailyObligation"
        Public Const cM2MNTodaysSPANMgn As String = "TodaysSPANMgn"
        Public Const cM2MNTodaysExposureMgn As String = "TodaysExpMgn"
        Public Const cM2MNTodaysTotalMgn As String = "TodaysTotalMgn"
        Public Const cM2MNIncDecSPANMgn As String = "IncDecSPANMgn"
        Public Const cM2MNIncDecExposureMgn As String = "IncDecExpMgn"
        Public Const cM2MNIncDecTotalMgn As String = "IncDecTotalMgn"
        Public Const cM2MNNetObligation As String = "NetObligation"
        Public Const cM2MNNAMBOD As String = "NAM(BOD)"
        Public Const cM2MNNAMCurrent As String = "NAM(Current)"
        Public Const cM2MNNAMSpanSf As String = "SpanSf"
        Public Const cM2MNNAMOverallShortFall As String = "OverAllShortFall"
        Public Const cM2MNNAMShortFallPer As String = "ShortFall%"
        Public Const cM2MNFlag As String = "Flag"
        Public Const cM2MNFOShortage As String = "FOShortage"

        Public Const cM2MNRisk As String = "Risk"
        Public Const cM2MNNETFUND As String = "NETFUND"
        'M2MColumnUnion
        Public Const cM2MPer As String = "M2M% "

        Public Const cM2MNRemark As String = "Remark"
        Public Const cM2MNChequesRecds As String = "ChequesRecds"
        Public Const cM2MNOptLiqVal As String = "OptLiqVal"
        Public Const cM2MNCashCr As String = "CashCr"
        Public Const cM2MNCustCode As String = "CustCode"
        ''' <summary>
        ''' cM2MNSPANRecd holds "Ledger Balance". That is the same text as cM2MLedBal, cLedgerBal,
        ''' CNPLEDGERBAL and cSummLedBal, so all of them address one column.
        ''' </summary>
        Public Const cM2MNSPANRecd As String = "Ledger Balance"
        Public Const cM2MNCollateral As String = "Collateral"
        Public Const cUnrealizedAmt As String = "UnrealizedAmt"
        Public Const cM2MNOptLiqValue As String = "OptLiqValue"
        Public Const cM2MDPBHC As String = "DPBHC"
        Public Const cM2MPenaltyAmt As String = "PenaltyAmt"
        ''' <summary>
        ''' "Mgn ShortFall% " ends in a space, as does cM2MPer ("M2M% ") above. Neither equals
        ''' cMgnPerc, cM2MPerc or cMgnShortfall.
        ''' </summary>
        Public Const cM2MMgnShortfallPer As String = "Mgn ShortFall% "

        'DP Broker Table Fields and Header Text
        'Added on 17/10/2012
        Public Const cM2MDPAHC As String = "DP"
        Public Const cM2MDPBrok As String = "DP(Broker)"
        Public Const cM2MDPExch As String = "DP(Exch)"
        'Added on 21/01/2013
        Public Const cM2MPOA As String = "POA"

        Public Const cM2MCOLLAHC As String = "COLLAHC"
        Public Const cM2MCOLLATERAL As String = "COLLATERAL"
        'Collateral Broker Table Fields and Header Text
        Public Const cM2MCOLLBrok As String = "Collateral(Broker)"
        Public Const cM2MCOLLExch As String = "Collateral(Exch)"
        'Total Broker Table Fields and Header Text
        Public Const cM2MTotalBrok As String = "Total(Broker)"
        Public Const cM2MTotalExch As String = "Total(Exch)"

        Public Const cM2MCOLLBHC As String = "COLLBHC"

        Public Const cM2MChequeRece As String = "Cheque Received"
        Public Const cM2MMTM As String = "MTM"

        Public Const cM2MNSPANShortFall As String = "SPANShortFall"
        Public Const cM2MNSPANShortFallBrok As String = "SpanShortfall(Broker)"
        Public Const cM2MNSPANShortFallExch As String = "SpanShortFall(Exch)"

        Public Const cM2MNDatadt As String = "Datadt"
        Public Const cM2MNFamilyName As String = "FamilyName"


        Public Const cCurrSpanMgn As String = "Curr Span Mgn"
        Public Const cCurrPrem As String = "Curr Premium"
        Public Const cCCCurrencyMTM As String = "Currency MTM"

        'CCC
        Public Const cCBullBear As String = "Bull/Bear(Ratio)"
        Public Const cCBullBearQty As String = "BullQty/BearQty"
        Public Const cCBullBearV As String = "BullV/BearV(Ratio)"
        Public Const cCBullBearVal As String = "Bull/Bear(Value)"

        'constant for summary
        Public Const cStressPoints As String = "StressPoints"
        'Constant added for Muhurat Session and AddExpMgn
        Public Const cAddExpMgn As String = "AddExpMgn"
        Public Const cDeliveryMgn As String = "DeliveryMgn"
        'constant added for teleoll
        Public Const cPhyDelv As String = "PhyDelv"
        Public Const cDPSellValue As String = "DPSellValue"
        'constants for Margin List
        Public Const cMgnClCode As String = "Client Code"
        Public Const cMgnScripName As String = "Scrip Name"
        ''' <summary>
        ''' This value and the next begin with a space. They also differ from cINITSPANMGN ("
        ''' InitSPANMgn "), which has a trailing space as well, so none of the three match each
        ''' other exactly.
        ''' </summary>
        Public Const cMgnInitSPANMgn As String = " InitSPANMgn"
        Public Const cMgnInitExposureMgn As String = " InitExposureMgn"
        Public Const cMgnSPANMgn As String = "SPAN Margin"
        Public Const cMgnExposureMgn As String = "Exposure Margin"
        Public Const cMgnTotal As String = "Total Margin"
        Public Const cMgnSPANHigh As String = "SPANHigh"
        Public Const cMgnExposureHigh As String = "ExposureHigh"
        Public Const cMgnSPANLow As String = "SPANLow"
        Public Const cMgnExposureLow As String = "ExposureLow"
        Public Const cMgnDateTime As String = "DateTime"

        'constants for Exp/Span
        Public Const cSSymbol As String = "Symbol"
        Public Const cSMktLot As String = "Mkt Lot"
        ''' <summary>
        ''' These Exp/Span captions repeat the frmAllocations values: cASPANMgnPerC,
        ''' cASPANMgnPerShare, cASPANMgnPerLot, cAMktMovement and cAExpiryDt hold the same text.
        ''' </summary>
        Public Const cSSPANMgnP As String = "SPAN Mgn%"
        Public Const cSExpMgnP As String = "Exp Mgn%"
        Public Const cSTotMgnP As String = "Tot Mgn%"
        Public Const cSSPANMgnPS As String = "SPAN Mgn Per Share"
        Public Const cSExpMgnPS As String = "Exp Mgn Per Share"
        Public Const cSTotMgnPS As String = "Tot Mgn Per Share"
        Public Const cSSPANMgnPL As String = "SPAN Mgn Per Lot"
        Public Const cSExpMgnPL As String = "Exp Mgn Per Lot"
        Public Const cSTotMgnPL As String = "Tot Mgn Per Lot"
        Public Const cSMktMovement As String = "MarketMovement%"
        Public Const cSTenderMgn As String = "TenderMgn"
        Public Const cSDeliveryMgn As String = "DeliveryMgn"
        Public Const cSExpiryDt As String = "Expiry"
        Public Const cSPreExpiryMgn As String = "Pre Expiry Mgn"
        Public Const cChange As String = "Change%"
        'constant added for AddExpMgn
        Public Const cSAddExpMgnP As String = "Add Exp Mgn%"
        Public Const cSAddExpMgnPS As String = "Add Exp Mgn Per Share"
        Public Const cSAddExpMgnPL As String = "Add Exp Mgn Per Lot"
        'constants for Summary Sheet
        Public Const cSummGroup As String = "Group"
        Public Const cEntityID As String = "EntityID"
        Public Const cSummClient As String = "ClientCode"
        Public Const cSummName As String = "Client Name"
        Public Const cSymbol As String = "Symbol"
        Public Const cMrktMovmntPerc As String = "MrktMovement%"
        Public Const cTenderMgnPerc As String = "TenderMgn%"
        Public Const cAddLongMgnPerc As String = "AddLongMgn%"
        Public Const cAddShortMgnPerc As String = "AddShortMgn%"
        Public Const cSpecialLongMgnPerc As String = "SpecialLongMgn%"
        Public Const cSpecialShortMgnPerc As String = "SpecialShortMgn%"

        Public Const cAddLongMgnLot As String = "AddLongMgnLot"
        Public Const cAddShortMgnLot As String = "AddShortMgnLot"
        Public Const cSpecialLongMgnLot As String = "SpecialLongMgnLot"
        Public Const cSpecialShortMgnLot As String = "SpecialShortMgnLot"
        Public Const cTotLongMgnPerLot As String = "TotLongMgnPerLot"
        Public Const cTotShortMgnPerLot As String = "TotShortMgnPerLot"

        'constants for frmAllocations
        Public Const cSummBranchName As String = "Branch Name"
        Public Const cAScripCode As String = "ScripCode"
        Public Const cAScripCodeNSE As String = "ScripCodeNSE"
        Public Const cADP1Qty As String = "DP1Qty"
        Public Const cARate1 As String = "Rate1"
        Public Const cAValue1 As String = "Value1"
        Public Const cADP2Qty As String = "DP2Qty"
        Public Const cARate2 As String = "Rate2"
        Public Const cAValue2 As String = "Value2"
        Public Const cADP3Qty As String = "DP3Qty"
        Public Const cARate3 As String = "Rate3"
        Public Const cAValue3 As String = "Value3"
        Public Const cATotalDP As String = "TotalDP"
        Public Const cATotalValue As String = "TotalValue"
        Public Const cAExchange As String = "Exchange"
        Public Const cABuy As String = "Buy"
        Public Const cASell As String = "Sell"
        Public Const cATotal As String = "Total"
        Public Const cAT2TBuy As String = "T2TBuy"
        Public Const cAT2TSell As String = "T2TSell"
        Public Const cATotalT2T As String = "TotalT2T"
        ''' <summary>
        ''' cANetValue holds "NetTotal", not "NetValue".
        ''' </summary>
        Public Const cANetValue As String = "NetTotal"

        Public Const cNSEBUYQTY As String = "NSE_BUYQTY"
        Public Const cNSESELLQTY As String = "NSE_SELLQTY"
        Public Const cBSEBUYQTY As String = "BSE_BUYQTY"
        Public Const cBSESELLQTY As String = "BSE_SELLQTY"
        Public Const cNSEINTQTY As String = "NSE_INT_NETQTY"
        Public Const cBSEINTQTY As String = "BSE_INT_NETQTY"
        Public Const cNSEBSENETQTY As String = "NSE_BSE_NETQTY"
        Public Const cAccountCode As String = "AccountCode"
        Public Const cAccountName As String = "AccountName"

        Public Const cBSEDrCr As String = "BSEDrCr"
        Public Const cNSEDrCr As String = "NSEDrCr"
        Public Const cNSEFDrCr As String = "NSEFDrCr"
        Public Const cNSECDrCr As String = "NSECDrCr"
        Public Const cNCDXDrCr As String = "NCDXDrCr"
        Public Const cMCXDerCr As String = "MCXDerCr"
        Public Const cDGCXDrCr As String = "DGCXDrCr"
        Public Const cOtherDrCr As String = "OtherDrCr"
        Public Const cFinalDrCr As String = "FinalDrCr"
        Public Const cMarginAC As String = "MarginAC"
        Public Const cBenStocks As String = "BenStocks"
        Public Const cPoaStocks As String = "PoaStocks"
        Public Const cSpanReq As String = "SpanReq"

        'Project Loadstar
        Public Const cOverallDrCr As String = "OverallDrCr"
        Public Const cACollaterAHC As String = "CollaterAHC"
        Public Const cAPayReceiv As String = "Payment Received"

        Public Const cADPAHC As String = "DPAHC"
        Public Const cADPBHC As String = "DPBHC"
        Public Const cAPOA As String = "POA"
        Public Const cACollaterBHC As String = "CollaterBHC"
        ''' <summary>
        ''' cAPerc2 and cPerc2 hold "Perc2", while ccPerc2 holds "PERC2", which differs only in
        ''' case.
        ''' </summary>
        Public Const cAPerc2 As String = "Perc2"
        Public Const cSummLedBal As String = "Ledger Balance"
        Public Const cSummBuyValue As String = "Buy Value"
        Public Const cSummSellValue As String = "Sell Value"
        Public Const cSummNetTO As String = "NET Turn-Over"
        Public Const cSummTotalTO As String = "Total Turn-Over"
        Public Const cSummM2M As String = "M2M"
        Public Const cSummM2MIntraday As String = "M2M-Intraday"
        Public Const cSummNetLedBal As String = "Net Ledger Balance"
        Public Const cFNOGrossExpo As String = "FNO Gross Expo"
        Public Const cBuyOptPrem As String = "BuyOptPrem"
        Public Const cSellOptPrem As String = "SellOptPrem"
        Public Const cBSOptPrem As String = "BSOptPrem"
        Public Const cOptValLTP As String = "OptValue@LTP"
        Public Const cSummPL As String = "ProfitLoss"
        Public Const cSummTerminalID As String = "TerminalID"
        Public Const cSummExch As String = "Exchange"
        Public Const cSummTotClients As String = "NoOfClients"
        Public Const cSummPerCent As String = "Percentage"
        Public Const cSummBODValue As String = "HoldingValue"
        Public Const cSummSPANMgn As String = "SPANMgn"
        Public Const cSummExpMgn As String = "ExpMgn"
        Public Const cSummAgriMgn As String = "AgriMgn"
        Public Const cSummNonAgriMgn As String = "Non-AgriMgn"
        Public Const cSummTotalMgn As String = "TotalMgn"
        Public Const cSummTotalMgnPerc As String = "TotalMgn%"
        Public Const cSummAvailBalPerc As String = "AvailableBalance%"
        Public Const cSummNoOfTimes As String = "NoOfTimes"
        Public Const cSummCovUnCov As String = "CovUnCov"
        Public Const cSummRM As String = "RM"
        Public Const cSummRegion As String = "Region"
        Public Const cSummProduct As String = "Product"
        Public Const cSummColLedBal As String = "ColLedBal"
        Public Const csummBenHolding As String = "BenHolding"
        Public Const cSummStockInTransit As String = "StkInTransit"
        Public Const cSummRiscCoverageperc As String = "Risk Coverage %"
        Public Const cSummCollateral As String = "Collateral"
        Public Const cSummPOA As String = "POA"
        Public Const cSummRemarks As String = "Remarks"
        Public Const cLSClCode As String = "Client Code"
        Public Const cLSScCode As String = "ScripCodeNse"
        Public Const cLongFutures As String = "Long Futures"
        Public Const cShortFutures As String = "Short Futures"
        Public Const cLongCall As String = "Long Call"
        Public Const cShortCall As String = "Short Call"
        Public Const cLongPut As String = "Long Put"
        Public Const cShortPut As String = "Short Put"
        Public Const cLSNet As String = "Net"
        Public Const cLongFuturesAmt As String = "Long Future Amt"
        Public Const cShortFuturesAmt As String = "Short Future Amt"
        Public Const cLongCallAmt As String = "Long Call Amt"
        Public Const cShortCallAmt As String = "Short Call Amt"
        Public Const cLongPutAmt As String = "Long Put Amt"
        Public Const cShortPutAmt As String = "Short Put Amt"
        Public Const cLSNetAmt As String = "Net Amt"
        Public Const cOPExchange As String = "Exchange"
        ''' <summary>
        ''' "ScripCode " ends with a space. It is a different column name and key from cScripCode,
        ''' cAScripCode and cBScripCode ("ScripCode"), so text that has been trimmed will not match
        ''' it.
        ''' </summary>
        Public Const cOPScripCode As String = "ScripCode "
        Public Const cOPScripCodeNSE As String = "ScripCodeNSE"
        Public Const cOPSeries As String = "Series"
        Public Const cOPSymbolSeries As String = "SymbolSeries"
        Public Const cOPBought As String = "Bought"
        Public Const cOPSold As String = "Sold"
        Public Const cOPGross As String = "Gross"
        Public Const cOPExposure As String = "Exposure"
        Public Const cOPBooked As String = "Booked"
        Public Const cOPM2MPI As String = "MTMPL"
        Public Const cOPOurQty As String = "OurQty"
        Public Const cOPExchQty As String = "ExchQty"
        Public Const cOPPercent As String = "Percent"
        Public Const cOPAtCheck As String = "AtCheck"
        Public Const cOPClientCode As String = "ClientCode"
        Public Const cOPBranchID As String = "BranchID"
        Public Const cOPBranchName As String = "BranchName"
        Public Const cOPBSEGroup As String = "BSEGroup"
        Public Const cOPTradeQty As String = "TradeQty"
        Public Const cOPTradeTime As String = "TradeTime"
        Public Const cOPTradeNo As String = "TradeNo"
        Public Const cOPOrderNo As String = "OrderNo"
        Public Const cOPTerminalID As String = "TerminalID"
        Public Const cBClientCode As String = "ClientCode"
        Public Const cBBranchID As String = "BranchCode"
        Public Const cBExchange As String = "Exchange"
        Public Const cBDealDate As String = "DealDate"
        Public Const cBDealDate1 As String = "DealDate1"
        Public Const cBDealDate2 As String = "DealDate2"
        Public Const cBuyerOTime As String = "BuyerOrderTime"
        Public Const cSellerOTime As String = "SellerOrderTime"
        Public Const cBScripCode As String = "ScripCode"
        Public Const cBScripName As String = "ScripName"
        Public Const cBBuySell As String = "BuySell"
        Public Const cBDealRate As String = "DealRate"
        Public Const cBTradeQty As String = "TradeQty"
        Public Const cBClientName As String = "ClientName"
        Public Const cBScripCodeNSE As String = "ScripCodeNSE"
        Public Const cBScripCodeMCX As String = "ScripCodeMCX"
        Public Const cBOrderNo As String = "OrderNo"
        Public Const cBTradeNo As String = "TradeNo"
        ''' <summary>
        ''' cBOBranchID holds "OBranchCode" and cBBranchID holds "BranchCode". Lookups follow the
        ''' text, not the ID in the names.
        ''' </summary>
        Public Const cBOBranchID As String = "OBranchCode"
        Public Const cBOClientCode As String = "OClientCode"
        Public Const cBOClientName As String = "OClientName"
        Public Const cBOOrderNo As String = "OOrderNo"
        Public Const cBTerminalID As String = "TerminalID"
        Public Const cBOTerminalID As String = "OrgTerminalID"
        ''' <summary>
        ''' cBBSEGroup holds "Group", the same as cSummGroup and cGroup.
        ''' </summary>
        Public Const cBBSEGroup As String = "Group"
        Public Const cBExchQty As String = "ExchQty"
        Public Const cBPercentage As String = "Percentage"
        Public Const cBNNFCode As String = "NNFCode"
        Public Const cBONNFCode As String = "ONNFCode"
        Public Const cBOrderTime As String = "OrderTime"
        Public Const cALotSize As String = "LotSize"
        Public Const cASPANMgnPerC As String = "SPAN Mgn%"
        Public Const cASPANMgnPerShare As String = "SPAN Mgn Per Share"
        Public Const cASPANMgnPerLot As String = "SPAN Mgn Per Lot"
        Public Const cAMktMovement As String = "MarketMovement%"
        Public Const cAExch As String = "Exch"
        Public Const cAScripName As String = "ScripName"
        Public Const cAExpiryDt As String = "Expiry"
        Public Const cANetPosnQty As String = "NetPosnQty"
        Public Const cAQtyAllowed As String = "QtyAllowed"
        Public Const cAShortQty As String = "ShortQty"
        Public Const cALongQty As String = "LongQty"
        Public Const cAShortQtyPerC As String = "ShortQtyPerC"
        Public Const cALongQtyPerC As String = "LongQtyPerC"
        Public Const cAtype As String = "Type"
        Public Const cAState As String = "State"
        Public Const cADWBW As String = "DW/BW"
        Public Const cABWSW As String = "BW/SW"
        Public Const cASWTot As String = "SW/Total"
        Public Const cADealerTO As String = "DealerTO"
        Public Const cABranchTO As String = "BranchTO"
        Public Const cAStateTO As String = "StateTO"
        Public Const cTotalCollaterals As String = "TotalCollaterals"
        Public Const cCheckUnCheck As String = "CheckUncheck"
        Public Const cOthers As String = "Others"
        Public Const cCollaterAHC As String = "CollaterAHC"
        Public Const cPerc2 As String = "Perc2"
        Public Const cDClientCode As String = "C.Code"
        Public Const cAClientCode As String = "ClientCode"
        Public Const cAEntityID As String = "EntityID"
        ''' <summary>
        ''' These four values carry outer spaces: "Client MobileNo. ", "Branch MobileNo. ", " Client
        ''' Emailid " and " Product Type ".
        ''' </summary>
        Public Const cAClientMb As String = "Client MobileNo. "
        Public Const cABranchMb As String = "Branch MobileNo. "
        Public Const cAEmailid As String = " Client Emailid "
        Public Const cAProductType As String = " Product Type "
        Public Const cAEqDeposit As String = "Eq. Deposit"
        Public Const cABSEBuySell As String = "BSE BuySell"
        Public Const cBNSEBuySell As String = "NSE BuySell"
        Public Const cAEqM2M As String = "Eq. M2M"
        Public Const cACurrencyDeposit As String = "Currency Deposit"
        Public Const cACDSDeposite As String = "CDS Deposite"
        Public Const cAPrevNSEMgnCurrency As String = "Prev. NSE Mgn Currency"
        Public Const cAPreNSECDS As String = "Pre. NSECDS"
        Public Const cACurrNSEMgnCurrency As String = "Curr. NSE Mgn Currency"
        Public Const cACurrNSECDS As String = "Curr. NSECDS"
        Public Const cAPrevMCXCurrencyMgn As String = "Prev MCXCurrencyMgn"
        Public Const cAPrevMCXSX As String = "Prev MCX-SX"
        Public Const cACurrMCXCurrencyMgn As String = "Curr MCXCurrencyMgn"
        Public Const cACurrMCXSX As String = "Curr. MCX-SX"
        Public Const cAMCXCurrencyM2M As String = "MCX Currency M2M"
        Public Const cACDSM2M As String = "CDS M2M"
        Public Const cACommDeposit As String = "Comm. Deposit"
        Public Const cAComDep As String = "Comm. Dep"
        Public Const cAPrevMCXMgn As String = "Prev. MCX Mgn"
        Public Const cAPreMCX As String = "Pre.MCX"
        Public Const cACurrMCXMgn As String = "Curr.MCX Mgn"
        Public Const cACurrMCX As String = "Curr.MCX"
        Public Const cAPrevNCDEXMgn As String = "Prev. NCDEX Mgn"
        Public Const cAPreNCDEX As String = "Pre.NCDEX"
        Public Const cACurrNCDEXMgn As String = "Curr. NCDEX Mgn"
        Public Const cACurrNCDEX As String = "Curr.NCDEX"
        Public Const cAPrevICEXMgn As String = "Prev. ICEX Mgn"
        Public Const cAPreICEX As String = "Pre.ICEX"
        Public Const cACurrICEXMgn As String = "Curr. ICEX Mgn"
        ''' <summary>
        ''' "Curr.ICEX " ends in a space, unlike the other Curr. captions.
        ''' </summary>
        Public Const cACurrICEX As String = "Curr.ICEX "
        Public Const cACombCommodityM2M As String = "Comb. Commodity M2M"
        Public Const cACommM2M As String = "Comm. M2M"
        Public Const cADateWithTime As String = "Date With Time"
        Public Const cALogin As String = "Login"
        Public Const cAIMEI As String = "IMEI"
        Public Const cAClientName As String = "ClientName"
        Public Const cABranchID As String = "BranchCode"
        Public Const cASubCode As String = "SubCode"
        Public Const cABODLiqVal As String = "BODLiqValue"
        Public Const cALTPLiqVal As String = "LTPLiqValue"
        Public Const cALTPLiqValxtrem As String = "LTPLiqValxtrem"
        Public Const cAFamily As String = "Family"
        Public Const cNBFC As String = "NBFC"
        Public Const cALiqValPerc As String = "LiqValPerc"
        Public Const cAPercentage As String = "Percentage"
        Public Const cAOpenInterest As String = "OpenInterest"
        ''' <summary>
        ''' "OI %" is the same text as cOI.
        ''' </summary>
        Public Const cAOIPerc As String = "OI %"
        ''' <summary>
        ''' "OI Allowed " ends in a space. cAOIAllowedQty ("OI Allowed Qty") is a separate name.
        ''' </summary>
        Public Const cAOIAllowed As String = "OI Allowed "
        Public Const cAOIAllowedQty As String = "OI Allowed Qty"
        Public Const cALongOIPerc As String = "Long OI %"
        Public Const cAShortOIPerc As String = "Short OI %"
        Public Const cALongAvailable As String = "Long Available"
        Public Const cAShortAvailable As String = "Short Available"
        Public Const cANetPerc As String = "Net %"
        Public Const cANetAvailable As String = "Net Available"
        Public Const cAChangeInLiqVal As String = "ChangeInLiqVal"
        Public Const cAUnClearChq As String = "UnClearChq"
        Public Const cASPANMgn As String = "SPANMgn"
        Public Const cAExpMgn As String = "ExpMgn"
        Public Const cAOtherMgn As String = "OtherMgn"
        Public Const cAMgnShortFall As String = "MgnShortFall"
        Public Const cAMgnPerc As String = "MgnPerc"
        Public Const cAMgnava As String = "Mgn Avaliable"
        Public Const cAM2M As String = "M2M"
        Public Const cAM2MPremium As String = "M2M Premium"
        Public Const cATO As String = "TO"
        Public Const cAABSM2M As String = "ABS M2M"
        Public Const cAMCXSPANMgn As String = "MCXSPANMgn"
        Public Const cANCDEXSPANMgn As String = "NCDEXSPANMgn"
        Public Const cAMCXAddnlMgn As String = "MCXAddnlMgn"
        Public Const cANCDEXAddnlMgn As String = "NCDEXAddnlMgn"
        Public Const cAScripCodeBSE As String = "ScripCodeBSE"
        Public Const cABSE As String = "BSE"
        Public Const cANSE As String = "NSE"
        Public Const cAPerc As String = "Perc"
        Public Const cACircuitLmt As String = "CircuitLmt"
        Public Const cAFNOAvlb As String = "FNOAvlb"
        Public Const cAPreFO As String = "PreFO"
        Public Const cACurrFO As String = "CurrFO"
        Public Const cABookedM2M As String = "BookedM2M"
        Public Const cABookedPL As String = "Booked Profit/Loss"
        Public Const cARATE As String = "RATE"
        Public Const cATokenNo As String = "TokenNo"
        Public Const cAVoucherType As String = "VoucherType"
        Public Const cABank As String = "Bank"
        Public Const cAChequeNo As String = "ChequeNo"
        Public Const cANarration As String = "Narration"
        Public Const cADrCr As String = "DrCr"
        Public Const cADrAmount As String = "DrAmount"
        Public Const cACrAmount As String = "CrAmount"
        Public Const cANetAmount As String = "NetAmount"
        Public Const cACurrentFNOMgn As String = "CurrentFNOMgn"
        Public Const cAPrevFNOMgn As String = "PrevFNOMgn"
        Public Const cABrokerOI As String = "BrokerOI"
        Public Const cAMarketOI As String = "MarketOI"
        Public Const cFNOm2M As String = "FNOM2M"
        Public Const cACashFNOMgnCvr As String = "CashFNOMarginCover"
        Public Const cAFNOM2MPerc As String = "FNOM2MPerc"
        Public Const cAOptProfitLoss As String = "OptProfitLoss"
        Public Const cCOutOrIn As String = "OutOrIn"
        Public Const cCDiff As String = "Difference"
        Public Const cADelivary As String = "Delivery"
        Public Const cABODOptBuyVal As String = "BODOptBuyVal"
        Public Const cABODOptSellVal As String = "BODOptSellVal"
        Public Const cPreviousOI As String = "Previous OI"
        Public Const cCurrentIO As String = "Current OI"
        Public Const cAPremiumDr As String = "PremiumDr"
        Public Const cAPremiumCr As String = "PremiumCr"
        Public Const cFNOPremiumDr As String = "FNOPremiumDr"
        Public Const cFNOPremiumCr As String = "FNOPremiumCr"
        Public Const cFOREXM2M As String = "FXM2M(MCX+CDS)"
        Public Const cFOREXOptM2M As String = "FOREXOptM2M"
        Public Const cFOREXPremDr As String = "FOREXPremiumDr"
        Public Const cFOREXPremCr As String = "FOREXPremiumCr"
        Public Const cFOREXCurrSpanMgn As String = "FOREXCurrSpanMgn"
        Public Const cFOREXCurrExpMgn As String = "FOREXCurrExpMgn"
        Public Const cFOREXTotMgn As String = "FOREXTotMgn"
        Public Const cMCXM2M As String = "MCXM2M"
        Public Const cNCDEXM2M As String = "NCDEXM2M"
        Public Const cMCXOptMTM As String = "MCXOptMTM"
        Public Const cNCDEXOptMTM As String = "NCDEXOptMTM"
        Public Const cMCXOptBuyPremium As String = "MCXOptBuyPremium"
        Public Const cNCDEXOptBuyPremium As String = "NCDEXOptBuyPremium"
        Public Const cNCDEXOptSellPremium As String = "NCDEXOptSellPremium"
        Public Const cSpanMgnMCX As String = "SpanMgnMCX"
        Public Const cExposureMgnMCX As String = "ExposureMgnMCX"
        Public Const cTotmgnMCX As String = "TotmgnMCX"
        ''' <summary>
        ''' The text is "SpanmgnCDEX". The next two values also differ from their constant names,
        ''' and any key or lookup must use the text.
        ''' </summary>
        Public Const cSpanmgnNCDEX As String = "SpanmgnCDEX"
        Public Const cExposuremgnNCDEX As String = "ExposuremgnCDEX"
        Public Const cTotmgnNCDEX As String = "TotmgnCDEX"
        Public Const cMCXOptSellPremium As String = "MCXOptSellPremium"
        Public Const cTotMgnUtilizedMCX As String = "TotMgnUtilizedMCX"
        Public Const cTotMgnUtilizedNCDEX As String = "TotMgnUtilizedNCDEX"
        Public Const cCombLedBal As String = "CombLedBal"
        Public Const cCombNoOfTime As String = "CombNoOfTime"
        Public Const cCombAlert As String = "CombAlert"
        Public Const cCharges As String = "Charges"
        Public Const cANetWorth As String = "NetWorth"
        Public Const cACoverPercM2M As String = "Cover%OnM2M"
        Public Const cACoverPercFNOMargin As String = "Cover%OnFNOMargin"
        Public Const cAFNOLedBal As String = "FNOLedBal"
        Public Const cACPCode As String = "CPCode"
        Public Const cASubFamily As String = "SubFamily"
        Public Const cAISINO As String = "ISIN"
        Public Const cAShortName As String = "ShortName"
        Public Const cABFQty As String = "BFNetQty"
        Public Const cAHoldValue As String = "HoldValue"
        Public Const cADayNetQty As String = "DayNetQty"
        Public Const cADayNetValue As String = "DayNetValue"
        Public Const cAAllocationBrName As String = "AllocationBrName"
        Public Const cAVarMargin As String = "VarMargin"
        Public Const cALTP As String = "LTP"
        Public Const cAMaxLTP As String = "MaxLTP"
        Public Const cADayM2M As String = "DayM2M"
        Public Const cACustCode As String = "CustCode"
        Public Const cANetExposure As String = "NetExposure"
        Public Const cAFNOColletral As String = "FNOCollateral"
        Public Const cAOP As String = "OP"
        Public Const cASpanShortfall As String = "SpanShortFall"
        Public Const cAShortFall As String = "ShortFall"
        Public Const cACurrShortFall As String = "Nse Currency ShortFall"
        Public Const cAMCXCurrShortFall As String = "MCX Currency ShortFall"
        Public Const cADailyPenalty As String = "DailyPenalty"
        Public Const cACurrDailyPenalty As String = "Nse Currency DailyPenalty"
        Public Const cAMCXCurrDailyPenalty As String = "MCX Currency DailyPenalty"
        Public Const cAPenaltyAmt As String = "Penalty Aomunt"
        Public Const cACurrPenaltyAmt As String = "Nse Currency Penalty Aomunt"
        Public Const cAMCXCurrPenaltyAmt As String = "MCX Currency Penalty Aomunt"
        Public Const cAMore3Day As String = "More Than 3 Days"
        Public Const cALedgerMTM As String = "LedgerM2M"
        Public Const cASpanIncDec As String = "SpanIncDec"
        Public Const cAOptBSPrem As String = "OptBSPrem"
        Public Const cACurrTotalMgn As String = "CurrTotalMgn"
        Public Const cAMCXCurrTotMgn As String = "MCXCurrTotalMgn"
        Public Const cACurrOptBuyPrem As String = "CurrOptBuyPrem"
        Public Const cAIncDecSpanMgn As String = "IncDecSpanMgn"
        Public Const cAIncDecExpMgn As String = "IncDecExpMgn"
        Public Const cAIncDecTotalMgn As String = "IncDecTotalMgn"
        Public Const cACollAHCExch As String = "CollAHCExch"
        Public Const cACollAHCPrev As String = "CollAHC On PreviousClose"
        Public Const cACollGrossVal As String = "CollGrossValue"
        Public Const cANetObligation As String = "NetObligation"
        Public Const cADayBuyQty As String = "DayBuyQty"
        Public Const cADaySellQty As String = "DaySellQty"
        Public Const cADayBuyValue As String = "DayBuyValue"
        Public Const cADaySellValue As String = "DaySellValue"
        Public Const cADate As String = "Date"
        Public Const cASecurityName As String = "Security Name"
        Public Const cAQtyTraded As String = "Quantity Traded"
        Public Const cATradePriceperWghtAvgPrc As String = "Trade Price / Wght. Avg. Price"
        Public Const cAExchQtyBSE As String = "ExchQtyBSE"
        Public Const cAExchQtyNSE As String = "ExchQtyNSE"
        Public Const cAMarginBHC As String = "MarginBHC"
        Public Const cAMarginAHC As String = "MarginAHC"
        Public Const cAMarginAHCPerc As String = "MarginAHC%"
        Public Const cAMarginAHCPercNew As String = "EqMarginAHC%"
        Public Const cAMarginToNetDeposit As String = "Margin To NetDeposit"
        Public Const cAMarginToNetDepositPerc As String = "Margin To NetDeposit %"
        Public Const cAMarginBHCPerc As String = "MarginBHC%"
        Public Const cAMarginBHCPercNew As String = "EqMarginBHC%"
        Public Const cABranchName As String = "BranchName"
        Public Const cAClientType As String = "CustType"
        Public Const cARMName As String = "RMName"
        Public Const cALedBalCash As String = "LedBalCash"
        Public Const cALedBalFNO As String = "LedBalFNO"
        Public Const cAUpdatedLedBal As String = "UpdatedLedBal"
        Public Const cACollateral As String = "Collateral"
        Public Const cABPLM2M As String = "BPLMTM"
        Public Const cAFNOM2M As String = "FNOMTM"
        Public Const cAFNOPL As String = "FNOPL"
        Public Const cACurrM2M As String = "CURRENCYM2M"
        Public Const cAOptBuyPrem As String = "OptBuyPrem"
        Public Const cAOptSellPrem As String = "OptSellPrem"
        Public Const cATotalOptBSPrem As String = "TotalOptBSPrem"
        Public Const cABPLDayObligation As String = "BPLDayObligation"
        Public Const cAMTMDayObligation As String = "MTMDayObligation"
        Public Const cAPrevSpnMgn As String = "PrevSpnMgn"
        Public Const cAPrevExMgn As String = "PrevExMgn"
        Public Const cATotalPrevMgn As String = "PrevTOTMgn"
        Public Const cATotalBkdM2M As String = "TotalBkdM2M"
        Public Const cATotalLedBal As String = "TotalLedBal"
        Public Const cATotalFinLedBal As String = "TotalfinLedBal"
        Public Const cAMcxLedBal As String = "McxLedBal"
        Public Const cANcdexLedBal As String = "NcdexLedBal"
        Public Const cATotalCollreq As String = "TotalCollreq"
        Public Const cACurrSpanMgn As String = "CurrSpanMgn"
        Public Const cACurrencySpanMgn As String = "CurrencySpanMgn"
        Public Const cAMCXCurrSpanMgn As String = "MCXCurrSpanMgn"
        Public Const cACurrExpMgn As String = "CurrExpMgn"
        Public Const cACurrExpMgnCurr As String = "CurrExpMgn(Currency)"
        Public Const cACurrSpanMgnCurr As String = "CurrSpanMgn(Currency)"
        Public Const cAPrevSpnMgnCURR As String = "PrevSpanMgn(Currency)"
        Public Const cAPrevExMgnCURR As String = "PrevExpMgn(Currency)"
        Public Const cATotalPrevMgnCURR As String = "TotalPrevMgn(Currency)"
        Public Const cACurrFNOSpanMgn As String = "CurrFNOSPANMgn"
        Public Const cACurrFNOExpMgn As String = "CurrFNOExpMgn"
        Public Const cACurrCurrencySpanMgn As String = "CurrCurrencySpanMgn"
        Public Const cACurrCurrencyExpMgn As String = "CurrCurrencyExpMgn"
        Public Const cDeliverySellVal As String = "Delivery Sell Value"
        Public Const cADealQty As String = "Deal Qty"
        Public Const cADealPrice As String = "Deal Price"
        Public Const cADealValue As String = "Deal Value"
        Public Const cAIssdCapBSE As String = "Issued Capital BSE"
        Public Const cAIssdCapNSE As String = "Issued Capital NSE"
        Public Const cAChangedLTP As String = "Changed LTP"
        Public Const cCChangedLIQVALUE As String = "Changed LiqValue"
        Public Const cNBFCLedger As String = "NBFCLedger"
        Public Const cNBFCValue As String = "NBFCValue"
        Public Const cNBFCAfterAHC As String = "NBFCAfterAHC"
        Public Const cDPAHC As String = "DPAHC"
        Public Const cBenAHC As String = "BenAHC"
        Public Const cDPBenAHC As String = "(DP+Ben)AHC"
        Public Const cARegion As String = "Region"
        Public Const cASubBroker As String = "SubBroker"
        Public Const cACategory As String = "Category"
        Public Const cAProducts As String = "Products"
        Public Const cANCDEXAddnlMgn1 As String = "NCDEX Additional Margin"
        Public Const cAMCXCurrExpMgn As String = "MCXCurrExpMgn"
        Public Const cATotalCurrMgn As String = "TotalCurrMgn"
        Public Const cATotalMCXCurrMgn As String = "TotalMCXCurrMgn"
        Public Const cATotalSpnMgn As String = "TotalSpnMgn"
        Public Const cATotalEXMgn As String = "TotalEXMgn"
        Public Const cATotalMgn As String = "TotalMgn"
        Public Const cATotalIncDecMgn As String = "Total Inc/Dec Mgn"
        Public Const cATotalObligation As String = "TotalObligation"
        ''' <summary>
        ''' "T. Dep" has no trailing space, but cATotalBuySell on the next line ("T. B/S ") does.
        ''' </summary>
        Public Const cATotalDeposite As String = "T. Dep"
        Public Const cATotalBuySell As String = "T. B/S "
        Public Const cAFNOM2MPerCent1 As String = "FNOM2MPerCent1"
        Public Const cAFNOShort As String = "FNOShortage"
        Public Const cAFNOPosn As String = "FNOPosn"
        Public Const cAFNOM2MPerCent2 As String = "FNOM2MPerCent2"
        Public Const cAOptMTM As String = "OptMTM"
        Public Const cAOptPosn As String = "OptPosn"
        ''' <summary>
        ''' cAIncDecMargin, cANetIncDecMargin and cBIncDecMargin all hold "IncDecMargin", so they
        ''' name one column.
        ''' </summary>
        Public Const cAIncDecMargin As String = "IncDecMargin"
        Public Const cANetIncDecMargin As String = "IncDecMargin"
        Public Const cAFNOShort1 As String = "FNOShortage1"
        Public Const cAFNOShort2 As String = "FNOShortage2"
        Public Const cARemarks As String = "Remarks"
        Public Const cAOptionValue As String = "OptionValue"
        Public Const cAOptLiqValue As String = "OptLiqValue"
        Public Const cANetOptionRisk As String = "NetOptionRisk"
        Public Const cAInitTotalMgn As String = "InitTotalMgn"
        Public Const cCCFundsOnPositionSqrd As String = "FundsOnPositionSqrd"
        Public Const cCCNetFundBOD As String = "NetFundBOD"
        Public Const cAOptionPerCent As String = "OptionPerCent"
        Public Const cATotalFNOShort As String = "TotalFNOShortage"
        Public Const cACashLedBal As String = "CashLedBal"
        Public Const cAStockReceivable As String = "Stock Receivable"
        Public Const cANetCMBal As String = "Net CM Balance"
        Public Const cAVarStockMargin As String = "VarStockMargin"
        Public Const cATotStockVal As String = "TotStockVal"
        Public Const cANetMarginAZCat As String = "NetMarginAZCat"
        Public Const cANetMarginPerAZCat As String = "NetMarginPerAZCat"
        Public Const cAPayoutShortACat As String = "PayoutShortACat"
        Public Const cAPayoutShortACatAHC As String = "PayoutShortACatAHC"
        Public Const cACorpActACat As String = "CorpActACat"
        Public Const cACorpActACatAHC As String = "CorpActACatAHC"
        Public Const cAFundsReqFor50 As String = "FundsReqFor50"
        Public Const cAStockReqFor50ACat As String = "StockReqFor50ACat"
        Public Const cAStockReqFor50ZCat As String = "StockReqFor50ZCat"
        Public Const cAFutureMarginreleased As String = "FutureMarginreleased"
        Public Const cAChequeRecd As String = "ChequeRecd"
        Public Const cACashM2M As String = "Cash M2M"
        Public Const cAGrossLedBal As String = "GrossLedBal"
        Public Const cANetM2M As String = "Net M2M"
        Public Const cATotalMgnFNO As String = "TotMgnFNO"
        Public Const cAshortselling As String = "ShortSelling"
        Public Const cANetFundMgn As String = "NetFundMgn"
        Public Const cAACat As String = "ACat"
        Public Const cHolding As String = "Holding"
        Public Const cANetMgnCatA As String = "NetMgnCatA"
        Public Const cANetMgnPerCatA As String = "NetMgn%CatA"
        Public Const cAZCat As String = "ZCat"
        Public Const cAFundsClearing As String = "FundsUnderClearing"
        Public Const cALedBAl As String = "LedBal"
        Public Const cACurrLedBAl As String = "Nse Currency LedBal"
        Public Const cAMCXCurrLedBAl As String = "MCX Currency LedBal"
        Public Const cACheque As String = "Cheque"
        Public Const cATotalSpan As String = "TotalSpan"
        Public Const cATotalExposure As String = "TotalExposure"
        Public Const cADayLed As String = "DayLedger"
        Public Const cANetBuyingSelling As String = "NetBuyingSelling"
        Public Const cAPreviousShort As String = "PreviousShort"
        Public Const cANetLedBal As String = "NetLedBal"
        Public Const cANetBuy As String = "NetBuy"
        Public Const cANetSell As String = "NetSell"
        Public Const cANetBuySell As String = "NetBuySell"
        Public Const cANetBScash As String = "NetBScash"
        Public Const cATotalM2M As String = "TotalM2M"
        Public Const cAShortage As String = "Short"
        Public Const cAOptionBrok As String = "OptionBrokerage"
        Public Const cAOptionDrCr As String = "OptionDR/CR"
        Public Const cAFNOMargin As String = "FNOMargin"
        Public Const cCDSMargin As String = "CDSMargin"
        Public Const cCCTotalMargin As String = "TotalMargin"
        Public Const cCCcurrTotalMargin As String = "CurrentTotalMargin"
        Public Const cAShortSell As String = "ShortSell"
        Public Const cAGrossBalance As String = "GrossBalance"
        Public Const cAAcatAHC As String = "AcatAHC"
        Public Const cANetMargin As String = "NetMargin"
        Public Const cAMarginPerc As String = "MarginPerc"
        Public Const cFundRecd As String = "FundRecd"
        Public Const cAASubBroker As String = "SubBroker"
        ''' <summary>
        ''' "utilisation%" begins in lower case, unlike cCUtilization and cMUtilizationPerc
        ''' ("Utilization %").
        ''' </summary>
        Public Const cutilisationper As String = "utilisation%"
        Public Const cALiquidateValue As String = "LiquidateValue"
        Public Const cANetFund As String = "NetFund"
        Public Const cEQUITYNETFUNDMARGIN As String = "EquityNetFundMargin"
        Public Const cAComNetFund As String = "ComNetFund"
        Public Const cACurNetFund As String = "CurNetFund"
        Public Const cAEqNetFund As String = "Eq.NetFund"
        Public Const cANetFundAvailable As String = "NetFundAvailable"
        Public Const cARealTimeLedger As String = "RealTimeLedBal"
        Public Const cABODGHVPerc As String = "BODGHV%"
        Public Const cABODTHVPerc As String = "BODTHV%"
        Public Const cACurrGHVPerc As String = "CurrGHV%"
        Public Const cACurrTHVPerc As String = "CurrTHV%"
        Public Const cANetCashPosn As String = "NetCashPosn"
        Public Const cACoverPerc As String = "Cover%"
        Public Const cACashBuyValue As String = "CashBuyValue"
        Public Const cACashSellValue As String = "CashSellValue"
        Public Const cAOptBuySellPrem As String = "OptBuySellPrem"
        Public Const cAStockValue As String = "StockValue"
        Public Const cAOnlineClients As String = "OnlineClients"
        Public Const cACashBuyQty As String = "CashBuyQty"
        Public Const cACashSellQty As String = "CashSellQty"
        Public Const cADPValue As String = "DPValue"
        Public Const cADPValueAHC As String = "DPValueAHC"
        Public Const cACollateralAHC As String = "CollateralAHC"
        Public Const cAMgnPercAppStock As String = "Mgn%ApprovedStock"
        Public Const cAApprovedStock As String = "ApprovedStock"
        Public Const cANonApprovedStock As String = "NonApprovedStock"
        Public Const cAApprovedStockRelease As String = "ApprovedStockRelease"
        Public Const cANonApprovedStockRelease As String = "NonApprovedStockRelease"
        Public Const cAMCXM2M As String = "MCXM2M"
        Public Const cANCDEXM2M As String = "NCDEXM2M"
        Public Const cAACEM2M As String = "ACEM2M"
        Public Const cACurrencyM2M As String = "CurrencyM2M"
        Public Const cACurrencyMgn As String = "CurrencyMgn"
        Public Const cCNcdexMargin As String = "NCDEXMargin"
        Public Const cCACCMargin As String = "ACEMargin"
        Public Const cNSESXMargin As String = "NSE-SX Margin"
        Public Const cNSESXM2M As String = "NSE-SX M2M"
        Public Const cMCXSXMargin As String = "MCX-SX Margin"
        Public Const cMCXSXM2M As String = "MCX-SX M2M"
        Public Const cNCDEXCOMMMGN As String = "NCDEX COMM MGN"
        Public Const cNCDEXCOMMM2M As String = "NCDEX COMM M2M"
        Public Const cMCXCOMMMargin As String = "MCX COMM MGN"
        Public Const cMCXCOMMM2M As String = "MCX COMM M2M"
        Public Const cNSESX As String = "NSE-SX"
        Public Const cMCXSX As String = "MCX-SX"
        Public Const cMCX As String = "MCX"
        Public Const cNCDEX As String = "NCDEX"
        Public Const cCashVolume As String = "CashVolume"
        Public Const cFNOVolume As String = "FNOVolume"
        Public Const cCurrVolume As String = "CurrencyVolume"
        Public Const cTotVolume As String = "TotalVolume"
        Public Const cMobileNo As String = "MobileNo"
        Public Const cMCXTotMgn As String = "MCXTotMgn"
        Public Const cNCDEXTotMgn As String = "NCDEXTotMgn"
        Public Const cAFNONOofTime As String = "FNONOofTime"
        Public Const cANSESXNOofTime As String = "NSESXNOofTime"
        Public Const cAMCXSXNOofTime As String = "MCXSXNOofTime"
        Public Const cAFNOAlert As String = "FNOAlert"
        Public Const cANSESXAlert As String = "NSESXAlert"
        Public Const cAMCXSXAlert As String = "MCXSXAlert"
        Public Const cANSESXLedBal As String = "NSESXLedBal"
        Public Const cAMCXSXLedBal As String = "MCXSXLedBal"
        Public Const cHoldingSold As String = "HoldingSold"
        Public Const cTOTALM2MEXCLLED As String = "TotalM2MExclLed"
        Public Const cMCXCapital As String = "MCXCapital"
        Public Const cNCDEXCapital As String = "NCDEXCapital"
        Public Const cICEXCapital As String = "ICEXCapital"
        Public Const cAMCXMargin As String = "MCXMargin"
        Public Const cAExpMargin As String = "ExposureMargin"
        Public Const cATotalMargin As String = "TotalMargin"
        Public Const cOptionBSPremium As String = "Option BS Premium"
        Public Const cOptionLiquidValue As String = "Option Liq Value"
        Public Const cAMCXPrevMargin As String = "MCXPrevMargin"
        Public Const cANcdexPrevMargin As String = "NcdexPrevMargin"
        Public Const cANcdexMargin As String = "NcdexMargin"
        Public Const cATotalBkd As String = "TotalBkd"
        Public Const cACurrencyMargin As String = "CurrencyMargin"
        Public Const cACreditforSell As String = "Credit for Sell"
        Public Const cASPANMargin As String = "SPAN Margin"
        Public Const cANetOptValue As String = "NetOptValue"
        Public Const cANetOptValueBS As String = "NetOptValue Buy/Sell"
        Public Const cACurrNetOptValue As String = "CurrencyNetOptValue"
        Public Const cAWithoutPendcheque As String = "WithoutPendingcheq"
        Public Const cAWithPendcheque As String = "WithPendingcheq"
        Public Const cAfterHairCut As String = "After HairCut"
        Public Const cBeforeHairCut As String = "Before HairCut"
        Public Const cCurrentSTKAvail As String = "Current STK Avail"
        Public Const cBeforeHCSTKAvail As String = "STK Position(BHC)"
        Public Const cAfterHCSTKAvail As String = "STK Position(AHC)"
        Public Const cAPendingCheque As String = "Pending Cheque"
        Public Const cAPrevCurrencyMgn As String = "PrevCurrencyMgn"
        Public Const cATodaysMCXMgn As String = "TodaysMCXMgn"
        Public Const cATodaysCurrencyMgn As String = "TodaysCurrencyMgn"
        Public Const cATotalFNOMgn As String = "TotalFNOMgn"
        Public Const cATotalMCXMgn As String = "TotalMCXMgn"
        Public Const cATotalCurrencyMgn As String = "TotalCurrencyMgn"
        Public Const cAMarginAvailBOD As String = "MarginAvailableBOD"
        Public Const cAMarginAvailLTP As String = "MarginAvailableLTP"
        Public Const cAObligation As String = "Obligation"
        Public Const cACashMargin As String = "CashMargin"
        Public Const cAOptM2MOnLTP As String = "OptM2MOnLTP"
        Public Const cAHoldingM2M As String = "HoldingM2M"
        Public Const cAOptNetValue As String = "OptNetValue"
        Public Const cASREMCXMgn As String = "SREMCXMargin"
        Public Const cASRENCDEXMgn As String = "SRENCDEXMargin"
        Public Const cASecuredUnSecured As String = "SecuredUnSecured"
        ''' <summary>
        ''' cAExpense and cAExposure both hold "Exp". A DataTable cannot hold them as two columns,
        ''' because DataColumnCollection.Add throws DuplicateNameException for the second, and a
        ''' lookup by either finds the same column.
        ''' </summary>
        Public Const cAExpense As String = "Exp"
        Public Const cAExposure As String = "Exp"
        Public Const ccExpense As String = "Expense"
        Public Const cAMCXDrCr As String = "MCXDrCr"
        Public Const cANCDEXDrCr As String = "NCDEXDrCr"
        Public Const cAACEDrCr As String = "ACEDrCr"
        Public Const cAFinalDrCr As String = "FinalDrCr"
        ''' <summary>
        ''' "OverAllDrCr" differs from cOverallDrCr ("OverallDrCr") only in the case of one letter.
        ''' </summary>
        Public Const cAOverAllDrCr As String = "OverAllDrCr"
        Public Const cAExpNoOfTimes As String = "ExpNoOfTimes"
        Public Const cAMCXsxDrCr As String = "MCX-SXDrCr"
        Public Const cANSESXDrCr As String = "NSE-SXDrCr"
        Public Const cABSEsxDrCr As String = "BSE-SXDrCr"
        Public Const cfOtotalMargin As String = "FOTotalMargin"
        Public Const cNetPremium As String = "NetPremium"
        Public Const cAEPIStock As String = "EPI Stock"
        Public Const cADeposit As String = "Deposit"
        Public Const cAM2MPerc As String = "M2MPerc"
        Public Const cAAddSubDeposit As String = "Add/Sub Deposit"
        Public Const cANetDeposit As String = "Net Deposit"
        Public Const cNetAvailable As String = "NetAvailable"
        Public Const cNoofTimes As String = "NoofTimes"
        Public Const ccOptbuySellPrem As String = "OptionBuy/SellPrem"
        Public Const cAHolding As String = "Holding"
        Public Const cACashBuy As String = "CashBuy"
        Public Const cACashSell As String = "CashSell"
        Public Const cANetCash As String = "NetCash"
        Public Const cANetFNO As String = "NetFNO"
        Public Const cADayObligation As String = "DayObligation"
        Public Const cAPrevMargin As String = "PrevMargin"
        Public Const cAPrevTotalMargin As String = "PrevTotalMargin"
        Public Const cANetPremium As String = "NetPremium"
        Public Const cACurrMargin As String = "CurrMargin"
        Public Const cAFNOObligation As String = "FNOObligation"
        Public Const cAFNOTurnover As String = "FNOTurnover"
        Public Const cAFNOExposure As String = "FNOExposure"
        Public Const cAShortSellM2M As String = "ShortSellM2M"
        Public Const cANackedSell As String = "NackedSell"
        Public Const cAIntradayM2M As String = "IntradayM2M"
        Public Const cACashObligation As String = "CashObligation"
        Public Const cANetCashHolding As String = "NetCashHolding"
        Public Const cACoveredUnCovered As String = "Covered/UnCovered"
        Public Const cANakedSell As String = "NakedSell"
        Public Const cANetHolding As String = "NetHolding"
        Public Const cANetAvailBalance As String = "NetAvailBalance"
        Public Const cACoverDebtAmt As String = "CoverDebtAmt"
        Public Const cACoverDebtPerC As String = "CoverDebtAmtPerc"
        Public Const cACashCoverPerC As String = "CashCoverPerC"
        Public Const cAFNOCoverPerC As String = "FNOCoverPerC"
        Public Const cABkdM2M As String = "BkdM2M"
        Public Const cAEODCum As String = "EODCum"
        Public Const cAEODFNO As String = "EODFNO"
        Public Const cAGroupId As String = "GroupId"
        Public Const cAExcessBalance As String = "ExcessBalance"
        Public Const cAFlag As String = "Flag"
        Public Const cBBranchName As String = "BranchName"
        Public Const cBBranchCode As String = "BranchCode"
        Public Const cBFamilyName As String = "FamilyName"
        Public Const cBGroupCode As String = "GroupCode"
        Public Const cBRMCode As String = "RMCode"
        Public Const cBAccCode As String = "AccountCode"
        Public Const cBAccName As String = "AccountName"
        Public Const cBLedger As String = "Ledger"
        Public Const cBCollValue As String = "CollValue"
        Public Const cBPspan As String = "PSPAN"
        Public Const cBPExposure As String = "PExposure"
        Public Const cBPtotalReq As String = "PTotalReq"
        Public Const cBspanMgn As String = "SPANMgn"
        Public Const cBExposure As String = "Exposure"
        Public Const cBtotalReq As String = "TotalReq"
        Public Const cBFnoBkd As String = "FnoBooked"
        Public Const cBFNOMTM As String = "FnoM2M"
        Public Const cBFnoBkdM2M As String = "Booked+M2M"
        Public Const cBPremiumDrCr As String = "PremiumDr/Cr"
        Public Const cBOptionM2M As String = "OptionM2M"
        Public Const cBIncDecMargin As String = "IncDecMargin"
        Public Const cBReqCash As String = "ReqCash"
        Public Const cBReqColl As String = "ReqColl"
        Public Const cBExpenses As String = "Expenses"
        Public Const cBFinalLedBal As String = "FinalLedBal"
        Public Const cBFinalCashReq As String = "FinalCashReq"
        Public Const cBFinalCollReq As String = "FinalCollReq"
        Public Const cBHolding As String = "Holding"
        Public Const cBPRisk As String = "Projected Risk"
        Public Const cBActRisk As String = "Actual Risk"
        Public Const cBActRiskN As String = "Actual Risk Negative"
        Public Const cBCLCat As String = "Category"
        Public Const cBCashLedger As String = "CashLedger"
        Public Const cBFNOLedger As String = "FNOLedger"
        Public Const cBCashHolding As String = "CashHolding"
        Public Const cBCurrLedger As String = "CurrLedBal"
        Public Const cBMCXCurrLedger As String = "MCXCurrLedBal"
        Public Const cBMCXLedger As String = "MCXLedBal"
        Public Const cBNCDEXLedger As String = "NCDEXLedBal"
        Public Const cBDatadt As String = "Datadt"
        Public Const cBFamilyCode As String = "FamilyCode"
        Public Const cBMainBrCode As String = "MainBranchCode"
        Public Const cBIntroducer As String = "Introducer"
        Public Const cBHandledBy As String = "HandledBy"
        Public Const cBGroupID As String = "GroupID"
        Public Const cBT2T As String = "T2T"
        Public Const cBNetDr As String = "NetDr"
        Public Const cBT4 As String = "T4"
        Public Const cBT5 As String = "T5"
        Public Const cBT7 As String = "T7"
        Public Const cBT15 As String = "T15"
        Public Const cBT30 As String = "T30"
        Public Const cBActHold As String = "ActHold"
        Public Const cBPOAHold As String = "POAHold"
        Public Const cBTotalStock As String = "TotalStock"
        Public Const cBTotalStockAHC As String = "Total Stock AHC"
        Public Const cBTotalM2M As String = "T. M2M"
        Public Const cBStockPerc As String = "StockPerc"
        Public Const cBStockPercAHC As String = "StockPerc AHC"
        Public Const cBTZStockValue As String = "TZStockValue"
        Public Const cBXtoZStock As String = "XtoZStock"
        Public Const cBXtoZPerStock As String = "XtoZPerStock"
        Public Const cBRemarks1 As String = "Remarks1"
        Public Const cBRemarks2 As String = "Remarks2"
        Public Const cBRemarks3 As String = "Remarks3"
        Public Const cBRemarks4 As String = "Remarks4"
        Public Const cBAvaliableMgn As String = "Available Margin"
        Public Const cDBRANCHNAME As String = "BRANCHNAME"
        Public Const cAFNOUtilisationPerc As String = "FNOUtilisation%"
        Public Const cACurrTotalStock As String = "CurrTotalStock"
        Public Const cCCDPHolding As String = "DPHolding"
        Public Const cBenHolding As String = "BenHolding"
        Public Const cBenHoldingAHC As String = "BenHoldingAHC"
        Public Const cDPHoldingAHC As String = "DPHoldingAHC"
        Public Const cOnlyDebitClients As String = "OnlyDebitClients"
        Public Const cNonTradedClients As String = "NonTradedClients"
        Public Const cCAccCode As String = "AccCode"
        Public Const cCAccName As String = "AccName"
        Public Const cCBranchID As String = "BranchID"
        Public Const cCGrossLedger As String = "GrossLedger"
        Public Const cCCashMargin As String = "CashMargin"
        Public Const cCMarginReq As String = "MarginReq"
        Public Const cCNetFunMargin As String = "NetFunMargin"
        Public Const cCAZCat As String = "AZCat"
        Public Const cCAZCatAHC As String = "AZCatAHC"
        Public Const cCShortMargin As String = "ShortMargin"
        Public Const cCShortMarginAHC As String = "ShortMarginAHC"
        Public Const cCAdjOpenPosn As String = "AdjOpenPosn"
        Public Const cCMarginCash As String = "MarginCash"
        Public Const cCMarginFO As String = "MarginFO"
        Public Const cCStockPercent As String = "StockPerCent"
        Public Const cBTotalLedger As String = "TotalLedger"
        ''' <summary>
        ''' "T. Margin " ends in a space that is part of the caption.
        ''' </summary>
        Public Const cBTotalMargin As String = "T. Margin "
        Public Const cBTotalHolding As String = "TotalHolding"
        Public Const cBCurrCashExp As String = "CurrCashExp"
        Public Const cBFNOM2MBkdPL As String = "FNOM2M+BkdPL"
        Public Const cBTotalCurrExp As String = "TotalCurrExp"
        Public Const cBBookedM2M As String = "Booked+M2M"
        Public Const cBTodaysMargin As String = "TodaysMargin"
        Public Const IllClientCode As String = "ClientCode"
        Public Const IllScripCodeBSE As String = "ScripCodeBSE"
        Public Const IllScripCodeNse As String = "ScripCodeNse"
        Public Const IllExch As String = "Exch"
        Public Const IllBOD As String = "BOD"
        Public Const IllBuyQty As String = "BuyQty"
        Public Const IllBuyPrice As String = "BuyPrice"
        Public Const IllSellQty As String = "SellQty"
        Public Const IllSellprice As String = "Sellprice"
        Public Const IllNetQty As String = "NetQty"
        Public Const IllNetAmt As String = "NetAmt"
        Public Const IllPerc As String = "Perc"
        Public Const IllExchQty As String = "ExchQty"
        Public Const ILLTerminalID As String = "TerminalID"
        Public Const IllNetIncDec As String = "NetInc-Dec"
        Public Const ccPOA As String = "POA"
        Public Const ccLAS As String = "LAS"
        Public Const ccPANNo As String = "PAN No"
        Public Const ccEmail As String = "Email"
        Public Const CNPRMCODE As String = "RM CODE"
        Public Const ccDPId As String = "DP-Id"
        Public Const ccXCat As String = "x Cat"
        Public Const ccMobNo As String = "Mob No"
        Public Const cMClientCode As String = "ClientCode"
        Public Const cMClientName As String = "MClientName"
        Public Const cMBranchID As String = "BranchID"
        Public Const cMFamilyCode As String = "FamilyCode"
        Public Const cMVARMgn As String = "VARMgn"
        Public Const cMSPANMgn As String = "SPANMgn"
        Public Const cMExposureMgn As String = "ExposureMgn"
        Public Const cMTotalMgn As String = "TotalMgn"
        Public Const cMPremium As String = "Premium"
        Public Const cMCash As String = "Cash"
        Public Const cMNonCash As String = "NonCash"
        Public Const cMDifference As String = "Difference"
        Public Const cMM2M As String = "M2M"
        Public Const cM2MPremium As String = "M2MPremium"
        Public Const cMUtilizationPerc As String = "Utilization %"
        Public Const cMAdHocMgn As String = "AdHocMargin"
        Public Const cMLedBal As String = "LedBal"
        Public Const cMTotalUtilPrec As String = "TotalUtilization %"
        ''' <summary>
        ''' "TotalVariance " ends in a space, unlike cMTotalUtilPrec and the other cM names around
        ''' it.
        ''' </summary>
        Public Const cMTotalVariance As String = "TotalVariance "
        Public Const cMAlertText As String = "AlertText"
        Public Const cMCrossSPANBen As String = "CrossSPANBenefit"
        Public Const cMCrossExposureBen As String = "CrossExposureBenefit"
        Public Const cMTotalAvailMgn As String = "TotalAvailMgn"
        Public Const cMClientData As String = "ClientData"
        Public Const cMMsgData As String = "MsgData"
        Public Const cMShortage As String = "Shortage"
        Public Const cMarginPerc As String = "Margin%"
        Public Const cMCXMarginPerc As String = "MCXMgn%"
        Public Const cNCDEXMarginPerc As String = "NCDEXMgn%"
        Public Const cTDayBal As String = "T-DayBalance"
        ''' <summary>
        ''' These three values are lower case. "shortmargin" differs only in case from cShortMargin
        ''' and cCShortMargin ("ShortMargin").
        ''' </summary>
        Public Const cBansec As String = "bansec"
        Public Const CNearExpiry As String = "nearexpiry"
        Public Const cclshortmargin As String = "shortmargin"
        Public Const cRiskPerc As String = "Risk%"
        ''' <summary>
        ''' cLedPlusCollateral holds "TotalLedBal", the same as cATotalLedBal.
        ''' </summary>
        Public Const cLedPlusCollateral As String = "TotalLedBal"
        Public Const cFinalObligation As String = "Final Obligation"
        Public Const cCOMClientCode As String = "ClientCode"
        Public Const cCOMBranchID As String = "BranchID"
        Public Const cCOMLedBal As String = "LedBal"
        Public Const cCOMM2M As String = "M2M"
        Public Const cCOMNetLedBal As String = "NetDeposit"
        Public Const cCOMM2MPerc As String = "M2M%"
        Public Const cCOMPending As String = "Pending"
        Public Const cCOMUpdatedLedBal As String = "UpdatedLedBal"
        Public Const cCOMUpdatedM2MPerc As String = "UpdatedM2M%"
        Public Const cCOMSPANMgn As String = "SPANMgn"
        Public Const cCOMMarginPerc As String = "MarginPerc"
        Public Const cCOMShortMargin As String = "ShortMargin"
        Public Const cCOMMgnPercWOPending As String = "MgnPercWOPending"
        Public Const cNXScripCode As String = "ScripCode"
        Public Const cNXScripName As String = "ScripName"
        Public Const cNXtypeOfContract As String = "TypeOfContract"
        Public Const cNXExpiry As String = "Expiry"
        Public Const cNXIntentionStartDt As String = "IntentionStartDt"
        Public Const cNXIntentionEndDt As String = "IntentionEndDt"
        Public Const cContractNo As String = "ContractNo"
        Public Const cMDealerID As String = "DealerID"
        Public Const cMScripCodeNSE As String = "ScripCodeNSE"
        Public Const cMSymbolSeries As String = "SymbolSeries"
        Public Const cMBOD As String = "BOD"
        Public Const cMCMQty As String = "CMQty"
        Public Const cMCurrFNO As String = "CurrFNO"
        Public Const cMFARFNO As String = "FarFNO"
        Public Const cMNEARFNO As String = "NearFNO"
        Public Const cMBSEQty As String = "BSEQty"
        Public Const cMNETQty As String = "NETQty"
        Public Const cMNCashExpenses As String = "NCashExpenses"
        Public Const cMBCashExpenses As String = "BCashExpenses"
        Public Const cMFNOExpenses As String = "FNOExpenses"
        Public Const cMCurrExpenses As String = "CurrExpenses"
        ''' <summary>
        ''' The '&amp;' in "P&amp;L" is shown as is in a grid header. In Label or menu text it marks
        ''' the next letter as a mnemonic and is not shown, unless UseMnemonic is turned off.
        ''' </summary>
        Public Const cMPNL As String = "P&L"
        Public Const cMPNLExpense As String = "P&L+Expense"
        Public Const cMBKDM2MExpense As String = "BKDM2M+Expense"
        Public Const cMTotalExpense As String = "TotalExpense"
        Public Const cMLatency As String = "Latency"
        Public Const cMMCXMgn As String = "MCXMgn"
        Public Const cMNCDEXMgn As String = "NCDEXMgn"
        Public Const cMBooked As String = "Booked"
        Public Const cMBkdM2M As String = "Bkd+M2M"
        Public Const cMOpeningBal As String = "OpeningBal"
        Public Const cMTCCM As String = "TCCM"
        Public Const cMTCFO As String = "TCFO"
        Public Const cMSTTDEL As String = "STTDEL"
        Public Const cMSTTCM As String = "STTCM"
        Public Const cMSTTFO As String = "STTFO"
        Public Const cMStamp As String = "STAMP"
        Public Const cMExpenses As String = "Expenses"
        Public Const cMExposure As String = "Exposure"
        Public Const cMFundUtilize As String = "FundUtilize"
        Public Const cMTurnOver As String = "TurnOver"
        Public Const cMNetProfit As String = "NetProfit"
        Public Const cMFundUtil As String = "FundUtilization"
        Public Const cMLExpenses As String = "Expenses"
        Public Const cMNetPL As String = "NetP&L"
        Public Const cFundsUtilisation As String = "FundsUtilisation"
        Public Const cCashFundUtilised As String = "CashFundUtilised"
        Public Const cFNOMgn As String = "FNOMgn"
        ''' <summary>
        ''' cExpense holds "TotalExpense", the same as cMTotalExpense, and not ccExpense
        ''' ("Expense").
        ''' </summary>
        Public Const cExpense As String = "TotalExpense"
        Public Const cFundUtiExpense As String = "FundUtilised+Expense"
        Public Const cExposureMulti As String = "Exposure Multiples"
        Public Const cDBT1 As String = "T1"
        Public Const cDBT2 As String = "T2"
        Public Const cDBColl As String = "Collateral"
        Public Const cDBOther As String = "Other"
        Public Const cDBM2M As String = "M2M"
        ''' <summary>
        ''' cDBNetBal holds "ALB".
        ''' </summary>
        Public Const cDBNetBal As String = "ALB"
        Public Const cDBUChq As String = "Uncleared Chq"
        Public Const cDBChq As String = "Cleared Chq"
        Public Const cMCXAgriSpanMgn As String = "MCX Agri Span Mgn"
        Public Const cMCXNonAgriSpanMgn As String = "MCX Non-Agri Span Mgn"
        Public Const cNCDEXAgriSpanMgn As String = "NCDEX Agri Span Mgn"
        Public Const cNCDEXNonAgriSpanMgn As String = "NCDEX Non-Agri Span Mgn"
        Public Const cMCXNCDEXAgriSpanMgn As String = "MCX NCDEX Agri Span Mgn"
        Public Const cMCXNCDEXNonAgriSpanMgn As String = "MCX NCDEX Non-Agri Span Mgn"
        Public Const cMCXAddMgn As String = "MCX Additional Mgn"
        Public Const cNCDEXAddMgn As String = "NCDEX Additional Mgn"
        Public Const cMgnShortfall As String = "Mgn Shortfall"
        Public Const cMgnPerc As String = "Mgn %"
        Public Const cM2MPerc As String = "M2M %"
        Public Const cNBCCode As String = "Client Code"
        Public Const cNBCName As String = "Client Name"
        Public Const cNBFCode As String = "Family Code"
        Public Const cNBFName As String = "Family Name"
        Public Const cNBBrCode As String = "Branch Code"
        Public Const cNBCurrBal As String = "Curr Bal"
        Public Const cNBSPAN As String = "SPAN"
        Public Const cNBNetDebit As String = "Net Debit"
        Public Const cNBAchHld As String = "Account Holding"
        Public Const cNBPOAHld As String = "POA Holding"
        Public Const cNBPctStk As String = "Pct Stock"
        Public Const cNBTotalStk As String = "Total Stock"
        Public Const cNBNakedDebit As String = "Naked Debit"
        Public Const cNBCat As String = "Cat"
        Public Const cNBHandle As String = "Handle"
        Public Const cNBRGroup As String = "R Group"
        Public Const cNBTot As String = "Total"
        Public Const cNBT4 As String = "T4"
        Public Const cNBT7 As String = "T7"
        Public Const cNBT15 As String = "T15"
        Public Const cNBT30 As String = "T30"
        Public Const cCAgeing As String = "Ageing"
        Public Const cCExpUnderlying As String = "Exp Underlying"
        Public Const cCZoneRemarks As String = "Zone Remarks"
        Public Const cCRemarksAmt As String = "RemarksAmt"
        Public Const cCHoldApp As String = "HoldApp"
        Public Const cCHoldAppAHC As String = "Hold App_AHC"
        Public Const cCHoldUNApp As String = "HoldUNApp"
        Public Const cCEQBuy As String = "EQ Buy"
        Public Const cCEQSell As String = "EQ Sell"
        Public Const cCEQShortSell As String = "EQ Short Sell"
        Public Const cCM2MFO As String = "M2MFO"
        Public Const cCM2MCash As String = "M2MCash"
        Public Const cCDebit As String = "Debit"
        Public Const cCShortFall As String = "ShortFall"
        Public Const cCMarginShortFall As String = "MarginShortFall"
        Public Const cCFO As String = "FO"
        Public Const cRMSPer As String = "RMS%"
        Public Const cSpanExpForCurr As String = "Span Exp For Curr"
        Public Const cCAppPercentage As String = "AppPercentage"
        Public Const cCunappPercentage As String = "UnAppPercentage"
        Public Const cMACODE As String = "MACODE"
        Public Const cMaName As String = "MAName"
        Public Const cLedCombined As String = "LedCombined"
        Public Const UnClearChq As String = "UnClearChq"
        Public Const cADDITIONAL_NCDEX_MARGIN As String = "ADDITIONAL_NCDEX_MARGIN"
        Public Const cADDITIONAL_MCX_MARGIN As String = "ADDITIONAL_MCX_MARGIN"
        Public Const cMARGIN_NCDEX As String = "MARGIN_NCDEX"
        Public Const cMARGIN_MCX As String = "MARGIN_MCX"
        Public Const cM2M_MCX As String = "M2M_MCX"
        Public Const cM2M_NCDEX As String = "M2M_NCDEX"
        Public Const cTOTALMARGIN As String = "TOTALMARGIN"
        Public Const cStockBHCut As String = "StockBHCut"
        Public Const cStockAHCut As String = "StockAHCut"
        Public Const cNET_AVAILABLE_MARGIN As String = "NET_AVAILABLE_MARGIN"
        Public Const cRMNAME As String = "RMNAME"
        Public Const cCLIENTTYPE As String = "CLIENTTYPE"
        Public Const cONOFFLINE As String = "ON/OFF LINE"
        Public Const cUnClear As String = "Unclear"
        Public Const cSharesColl As String = "Shares Coll"
        Public Const cCommMgn As String = "Comm Margin"
        Public Const cMTMBkd As String = "M2M+Bkd"
        Public Const cDAYLEDGER As String = "DAY LEDGER"
        Public Const cCONFIRMCOLLTRAL As String = "CONFIRM COLLTRAL"
        Public Const cCURRENCYTOTALMARGIN As String = "CURRENCY TOTAL MARGIN"
        Public Const cCURRENCYMTMLOSS As String = "CURRENCY MTM LOSS"
        Public Const cFUTUREMARGIN As String = "FUTURE MARGIN"
        Public Const cPREMIUMRECEIVED As String = "PREMIUM RECEIVED"
        Public Const cPREMIUMPAID As String = "PREMIUM PAID"
        Public Const cFUTUREMTMLOSS As String = "FUTURE MTM LOSS"
        Public Const cOPTIONMTMLOSS As String = "OPTION MTM LOSS"
        Public Const cMARGINSHORTAGE As String = "MARGIN SHORTAGE"
        Public Const cDAYMARGINSHORTAGE As String = "DAY MARGIN SHORTAGE"
        Public Const cSPANPER As String = "SPANPER"
        Public Const cMTMPER As String = "MTMPER"
        ''' <summary>
        ''' These are variables, not constants. They are Nothing until assigned and can be changed
        ''' by any code.
        ''' </summary>
        Public cRealTimeLedgerBalance As String
        Public cStockVal1AHC As String
        Public cBalanceDebit As String
        Public cStockVal2AHC As String
        Public cExposureValue As String
        Public cNSEScripCode As String
        Public cSeries As String
        Public cBSECode As String
        Public cBSEGroup As String
        Public cNetBuyingBSENSEAMT As String
        Public cClientSoft As String
        Public Const cZONECODE As String = "ZONE CODE"
        Public Const cCZoneCode As String = "Zone Code"
        Public Const cBRANCHID1 As String = "BRANCH ID"
        Public Const cCLIENTCODE1 As String = "CLIENT CODE"
        Public Const cCLIENTSTATUS As String = "CLIENT STATUS"
        Public Const cCLIENTNAME1 As String = "CLIENT NAME"
        Public Const cCCLIENTTYPE As String = "CLIENT TYPE"
        Public Const cLEDGERWOSPANMGN As String = "LEDGER WITHOUT SPAN MGN"
        Public Const cCHKRECDDAY As String = "CHEQUE RECEIVED DURING THE DAY"
        Public Const cTODAYCASHBUYVAL As String = "CASH BUY VALUE"
        Public Const cTODAYCASHSELLVAL As String = "CASH SELL VALUE"
        Public Const cCASHSHORTSELLVAL As String = "SHORT SELL VALUE"
        Public Const cOPTBUYPRMDAY As String = "OPTION BUY PREMIUM DURING THE DAY"
        Public Const cOPTSELLPRMDAY As String = "OPTION SELL PREMIUM DURING THE DAY "
        Public Const cMTMFUTBGHTSLD As String = "MTM OF FUTURE BOUGHT / SOLD"
        Public Const cREALTIMELEDGERBAL As String = "REAL TIME LEDGER BALANCE"
        Public Const cREALTIMECOLLVALBHC As String = "REAL TIME COLLATERAL VALUE BHC"
        Public Const cREALTIMEVALOPTBGHT As String = "REAL TIME VALUE OF OPTIONS BOUGHT"
        Public Const cREALTIMEVALOPTSLD As String = "REAL TIME VALUE OF OPTIONS SOLD"
        Public Const cCOVERVALBHC As String = "COVER VALUE BHC"
        Public Const cCOVERBHCPERC As String = "COVER BHC %"
        Public Const cREALTIMECOLLVALBHCCALC As String = "REAL TIME COLLATERAL VALUE AHC CALCULATED"
        Public Const cCOVERVALAHC As String = "COVER VALUE AHC"
        Public Const cCOVERAHCPERC As String = "COVER AHC %"
        Public Const cTCASHMTM As String = "Today's CASH MTM"
        Public Const cTFNOMTM As String = "Today's FNO MTM"
        ''' <summary>
        ''' The text ends in a space after the closing bracket.
        ''' </summary>
        Public Const cTCASHFNOMTM As String = "Today's Total MTM(F&O/Cash/Currency) "
        Public Const cSPANMGN As String = "SPAN Exp Mgn App"
        Public Const cApprovedUncoveredLimit As String = "APPROVED UNCOVERED LIMIT"
        Public Const cApprovedBy As String = "APPROVED BY"
        Public Const cVALIDITYDATE As String = "VALIDITY DATE"
        Public Const cCREMARKS As String = "REMARKS"
        Public Const cCollateralPhy As String = "Collateral"
        Public Const cCshortageexcludingcollat As String = "SHORTAGEEXCLUDINGCOLLATERAL"
        Public Const cContactPerson As String = "CONTACT PERSON"
        Public Const cSBNetBalAmt As String = "SBNetBalAmt"
        Public Const cCoverPerc As String = "Cover%"
        Public Const cExpUnderlying As String = "Exp Underlying"
        Public Const cTCMTM As String = "Today's Currency MTM"
        ''' <summary>
        ''' The text ends in a space that is part of the caption.
        ''' </summary>
        Public Const cSPANEXPCURRMGNAPP As String = "Span Exp Currency Mgn App "
        Public Const cPosition As String = "Position"
        Public Const cOutStandingSales As String = "O/S Sales"
        Public Const cExcessMgnUtilised As String = "Excess Mgn Utilized"
        Public Const cOPTLIQUIDVALUE As String = "OPTLIQUID VALUE"
        Public Const cPrevDayLedWOSpnMgn As String = "Prev Day Led W/O Spn Mgn"
        Public Const cPrevDayCoverValBHC As String = "Prev Day Cover BHCVal"
        Public Const cDiffPrevCurrDayLed As String = "Diff Prev/Curr Day Led"
        Public Const cDiffPrevCurrDayCoverBHC As String = "Diff Prev/Curr Day Cover BHCVal"
        Public Const cDebitAboveT90 As String = "Debit Above T90"
        Public Const cCMBPL As String = "CM BPL"
        Public Const cCMMTM As String = "CM MTM"
        Public Const cFutMTM As String = "Future MTM"
        Public Const cOptMTM As String = "Option MTM"
        Public Const cTotMTM As String = "Total MTM"
        Public Const cCashLebBal As String = "Cash Led Bal"
        Public Const cFNOLebBal As String = "FNO Led Bal"
        Public Const cNBFCLebBal As String = "NBFC Led Bal"
        Public Const cTotalLedBal As String = "Total Led Bal"
        Public Const cTodayBuying As String = "Today Buying"
        Public Const cTodaySelling As String = "Today Selling"
        Public Const cOSStkVal As String = "O/S Stk Val"
        Public Const cDebitStkVal As String = "Debit Stk Val"
        Public Const cPOADebitVal As String = "POA Debit Val"
        Public Const cNBFCStk As String = "NBFC Stk"
        Public Const cFNOCollVal As String = "FNO Coll Val"
        Public Const cTotStkVal As String = "Total Stk Val"
        Public Const cTotStkAHC As String = "Total Stk AHC"
        Public Const cTotStkValExch As String = "Total Stk Val Exch"
        Public Const cSafetyCover As String = "Safety Cover"
        Public Const cBuyCMVar As String = "Buy CM Var"
        Public Const cSellCMVar As String = "Sell CM Var"
        Public Const cFNOSpanMgn As String = "FNO Span Mgn"
        Public Const cFNOExpMgn As String = "FNO Exp Mgn"
        Public Const ccMgnTotal As String = "Mgn Total"
        Public Const cFNOSpanCoverPerc As String = "FNO Span Cover %"
        Public Const cOptPremium As String = "Option Premium"
        Public Const cOptValue As String = "Option Value"
        Public Const cIncDec As String = "Inc/Dec"
        Public Const cOptValueLTP As String = "Option Value @ LTP"
        Public Const cLedAfterM2M As String = "Ledger After M2M"
        Public Const cOI As String = "OI %"
        Public Const cChgPerc As String = "Chg %"
        Public Const ccFNOMgnTotal As String = "FNO Total Mgn"
        Public Const ccFNONetPrem As String = "FNO Net Prem"
        Public Const ccCurrNetPrem As String = "Curr Net Prem"
        Public Const ccCurrOptVal As String = "Curr Opt Val"
        Public Const ccCurrTotMgn As String = "Curr Tot Mgn"
        ''' <summary>
        ''' " Client Code ", " LedBal " and " InitSPANMgn " carry spaces at both ends. Under exact
        ''' comparison they match neither CNPCLIENTCODE ("Client Code") nor cMLedBal ("LedBal").
        ''' </summary>
        Public Const cCLIENTCODE2 As String = " Client Code "
        Public Const cLEDBAL As String = " LedBal "
        Public Const cINITSPANMGN As String = " InitSPANMgn "
        Public Const cINITEXPMGN As String = "InitExpMgn"
        Public Const cINITTOTMGN As String = "InitTotMgn"
        Public Const cCOMMODITYM2M As String = "Commodity M2M"
        Public Const cOPTBUYPREM As String = "OptBuyPrem"
        Public Const cOPTSELLPREM As String = "OptSellPrem"
        Public Const cOPTBSPREM As String = "OptBSPrem"
        Public Const cOptBODVal As String = "OptBODVal"
        ''' <summary>
        ''' "DayObligation " ends in a space, so it does not match cADayObligation
        ''' ("DayObligation").
        ''' </summary>
        Public Const cDAYOBLIGATION As String = "DayObligation "
        Public Const cCURRENTSPANMGN As String = "CurrentSPANMgn"
        Public Const cCURRENTEXPMGN As String = "CurrentExpMgn"
        Public Const cCURRENTTOTMGN As String = "CurrentTotMgn"
        Public Const cINCDECEXPMGN As String = "IncDecExpMgn"
        Public Const cINCDECSPANMGN As String = "IncDecSPANMgn"
        Public Const cINCDECTOTMGN As String = "IncDecTotMgn"
        Public Const cNETOBLIGATION As String = "NetObligation"
        Public Const c7DABV As String = "7D-ABV"
        Public Const c8DABV As String = "8D-ABV"
        Public Const c9DABV As String = "9D-ABV"
        Public Const c10DABV As String = "10D-ABV"
        Public Const c15DABV As String = "15D-ABV"
        Public Const c30DABV As String = "30D-ABV"
        Public Const c45DABV As String = "45D-ABV"
        Public Const c75DABV As String = "75D-ABV"
        Public Const cCTTChrgs As String = "CTT Chrgs"
        Public Const cTrnsctnChrgs As String = "Transaction Chrgs"
        Public Const cGrossCommLedger As String = "Gross Commodity Ledger"
        ''' <summary>
        ''' "clientcategory" differs only in case from cClientCat ("ClientCategory").
        ''' </summary>
        Public Const cClCat As String = "clientcategory"
        Public Const cPledgeAmt As String = "PledgingAmount"
        Public Const cNetDaySell As String = "NetDaySell"
        Public Const cADEALERCODE As String = "DealerCode"
        Public Const cADEALERNAME As String = "DealerName"
        Public Const cANETQTY As String = "NetQty"
        Public Const cAGROSSQTY As String = "GrossQty"
        Public Const cANETVALUE1 As String = "NetValue"
        Public Const cATURNOVER As String = "TurnOver"
        Public Const cAPROFITLOSS As String = "ProfitLoss"
        Public Const cANETQTYALLOWED As String = "NetQtyAllowed"
        Public Const cAAllowQty As String = "AllowQty"
        Public Const cAGROSSQTYALLOWED As String = "GrossQtyAllowed"
        Public Const cANETVALUEALLOWED As String = "NetValueAllowed"
        Public Const cATURNOVERALLOWED As String = "TurnOverAllowed"
        Public Const cAPROFITLOSSALLOWED As String = "ProfitLossAllowed"
        Public Const cSalesPerson As String = "SalesPerson"
        Public Const cCMCapital As String = "Capital"
        Public Const cCMValue As String = "Value"
        Public Const cCMMargin As String = "Margin"
        Public Const cCMEffectiveCapital As String = "Effective Capital"
        Public Const cCMMinimumLiquidNetWorth As String = "Minimum Liquid NetWorth"
        Public Const cCMNetBuyPremium As String = "Net Buy Premium"
        Public Const cCMAmountAvailableforMargin As String = "Amount Available for Margin"
        Public Const cCMCollateral As String = "Collateral"
        Public Const cCMLedger As String = "Ledger"
        Public Const cCMClientValue As String = "Client's Value"
        Public Const cCMTurnOver As String = "Turn Over"
        Public Const cCMSpanLimit As String = "Span Limit"
        Public Const cCMSpan As String = "Span"
        Public Const cCMSpanPercent As String = "Span Percent"
        Public Const cCMExposureLimit As String = "Exposure Limit"
        Public Const cCMExposure As String = "Exposure"
        Public Const cCMExposurePercent As String = "Exposure Percent"
        Public Const cCMTotalMargin As String = "Total Margin"
        Public Const cCMTotalMarginPercent As String = "Total Margin Percent"
        Public Const cCMAvailableMargin As String = "Available Margin"
        Public Const cCMAvailableMarginPercent As String = "Available Margin Percent"

        'Collateral Constants added on 17th Jan 2017 to remove the Aic Value
        Public Const cCollateralValue As String = "CollateralValue"
        Public Const cCollateralValueAHC As String = "CollateralValueAHC"
        Public Const cCollValAHCExch As String = "CollateralValueAHCExch"
        ''' <summary>
        ''' "Branch Code" has a space. cCBRANCH, cBranch, ccBranchCode, cTBRANCHCode, CTrBranchCode,
        ''' cM2MNBranchCode, cBBranchID, cABranchID and cBBranchCode all hold "BranchCode", so this
        ''' one is not interchangeable with them.
        ''' </summary>
        Public Const cBranchCode As String = "Branch Code"
        Public Const cCode As String = "Code"
        Public Const cBuyQuantity As String = "BuyQty"
        Public Const cBuyValue As String = "BuyValue"
        Public Const cFinancialBalance As String = "Fin.Balance"
        Public Const cSellQuantity As String = "SellQty"
        Public Const cSellValue As String = "SellValue"
        Public Const cNetQuantity As String = "NetQty"
        Public Const cNetQuantityAfterDelta As String = "NetQtyAfterDelta"
        Public Const cNetValue As String = "NetValue"
        Public Const cMTM As String = "MTM"
        Public Const cExpenses As String = "Expenses"
        Public Const cGross As String = "Gross"
        Public Const cSpnMGN As String = "SPAN MGN"
        Public Const cExposureMGN As String = "Exposure MGN"
        Public Const cCExposureMGN As String = "ExposureMGN"
        Public Const cTotalMGN As String = "Total MGN"

        ''' <summary>
        ''' cM2M holds "M2M", shared with cSummM2M, cAM2M, cMM2M, cCOMM2M and cDBM2M. cBkdM2M
        ''' ("Bkd+M2M") is shared with cMBkdM2M.
        ''' </summary>
        Public Const cM2M As String = "M2M"
        Public Const cBkdM2M As String = "Bkd+M2M"

        'Project Eagle
        Public Const cOptionPremium As String = "OptionPremium"

        Public Const cPayInPayOut As String = "PayIn/PayOut"
        ''' <summary>
        ''' cSegmentNetPosition holds "Segment", as do cSegment, cCSegment and CTTSegment.
        ''' </summary>
        Public Const cSegmentNetPosition As String = "Segment"
        Public Const cExpiryDate As String = "ExpiryDate"
        Public Const cOptionType As String = "OptionType"
        Public Const cAverageRate As String = "AverageRate"
        Public Const cBuyAverageRate As String = "BuyAvg.Rate"
        Public Const cSellAverageRate As String = "SellAvg.Rate"
        Public Const cBuy As String = "Buy"
        Public Const cSell As String = "Sell"
        Public Const cTotal As String = "Total"
        Public Const cT2TBuy As String = "T2TBuy"
        Public Const cT2TSell As String = "T2TSell"
        Public Const cTotalT2T As String = "TotalT2T"
        '''TMTF 

        Public Const cNetPayInPayOut As String = "NetPayIn/PayOut"
        Public Const cheqrec As String = "ChequeRec"
        Public Const cEarlyPayIn As String = "EarlyPayIn"

        '''''''''''''Muhurat Session
        Public Const cTRADE_DATE = "TRADE_DATE"
        ''' <summary>
        ''' There is no As clause on these Const declarations, so each takes its type from the
        ''' string literal and is String like the rest.
        ''' </summary>
        Public Const cPARTY_CODE = "PARTY_CODE"
        Public Const cLONG_NAME = "LONG_NAME"
        Public Const cTotLongClient = "TotLongClient"
        Public Const cTotShortClient = "TotShortClient"
        Public Const cNFO_INTIAL_MARGIN = "NFO_INTIAL_MARGIN"
        Public Const cNFO_PREMIUM = "NFO_PREMIUM"
        Public Const cNCUR_INTIAL_MARGIN = "NCUR_INTIAL_MARGIN"
        Public Const cNCUR_PREMIUM = "NCUR_PREMIUM"
        Public Const cMCUR_INTIAL_MARGIN = "MCUR_INTIAL_MARGIN"
        Public Const cMCUR_PREMIUM = "MCUR_PREMIUM"
        Public Const cTOTAL_MARGIN = "TOTAL_MARGIN"
        Public Const cLED_NCM = "LED_NCM"
        Public Const cLED_BCM = "LED_BCM"
        Public Const cLED_NFO = "LED_NFO"
        Public Const cLED_NSX = "LED_NSX"
        Public Const cLED_MSX = "LED_MSX"
        Public Const cBENHOLDIN = "BENHOLDIN"
        Public Const cPOAHOLDING = "POAHOLDING"
        'added
        Public Const cBFO_INTIAL_MARGIN = "BFO_INTIAL_MARGIN"
        Public Const cBFO_PREMIUM = "BFO_PREMIUM"
        Public Const cLED_BFO = "LED_BFO"
        Public Const cNCUR_EXPOSURE_MARGIN = "NCUR_EXPOSURE_MARGIN"
        Public Const cMCUR_EXPOSURE_MARGIN = "MCUR_EXPOSURE_MARGIN"
        Public Const cAvailability = "Availability"
        'Performance Summary constant
        Public Const cTOTALBALANCE = "TOTALBALANCE"
        'performance summary
        Public Const cChqAmount = "Chq amount"
        Public Const cChqno = "chq no."
        Public Const cChqdate = "chq date"
        Public Const cNameofbank = "Name of bank"

        Public Const Cposn As String = "Position"
        Public Const CCE As String = "CE"
        Public Const CPE As String = "PE"
        ''' <summary>
        ''' CFutures and CFuturesLim hold different text, so they name different columns and
        ''' captions.
        ''' </summary>
        Public Const CFutures As String = "FUTUTRES"
        Public Const CGrandTotal As String = "Grand total"
        Public Const CCall As String = "Call"
        Public Const Cput As String = "Put"
        Public Const CFuturesLim As String = "futures"
        Public Const CHedge As String = "Hedge"
        Public Const cUnHedge As String = "UnHedge"

        ''' <summary>
        ''' Without brackets, "Abs(CE)" and the other Abs(...) names are parsed as calls in
        ''' expression text.
        ''' </summary>
        Public Const CAbsCE As String = "Abs(CE)"
        Public Const CAbsPE As String = "Abs(PE)"
        Public Const CAbsfutures As String = "Abs(Futures)"
        Public Const CAbsGrandTotal As String = "Abs(GrandTotal)"
        Public Const CCondition1 As String = "Condition1"
        Public Const CCondition2 As String = "Condition2"
        Public Const CCondition3 As String = "Condition3"
        Public Const CMax As String = "MAX"
        Public Const CCondition4 As String = "Condition4"





        Public Const cCMTFBalance As String = "MTF Balance"

        Public Const cCReserved As String = "Reserved"
        Public Const cCReserved1 As String = "Reserved1"

        'RMS
        Public Const cMain As String = "Main"
        Public Const cMaster As String = "Master"
        Public Const cGroup As String = "Group"

        Public Const cICEXMgn As String = "ICEXMgn"
        Public Const cICEXM2M As String = "ICEXM2M"


        Public Const cBrokerMgn As String = "BrokerMgn"
        Public Const cNewcomm_coll As String = "Newcomm_coll"

        Public Const cICEXTotMgn As String = "ICEXTotMgn"
        Public Const cCashExpense As String = "CashExpense"
        Public Const cFnoExpense As String = "FnoExpense"

        Public Const cNPAfterExp As String = "NPAfterExp"
        Public Const cLastBillDate As String = "LastBillDate"
        Public Const cGrossRatio As String = "GrossRatio"
        Public Const cNetRatio As String = "NetRatio"

        Public Const cAvlGroMargin As String = "AvlGroMargin"
        Public Const cAvlNetMargin As String = "AvlNetMargin"
        Public Const cLedger As String = "Ledger"
        Public Const cAdHoc As String = "AdHoc"
        Public Const cPayIn As String = "PayIn"
        Public Const cSettleCheque As String = "SettleCheque"

        Public Const cTDayBuy As String = "TDayBuy"
        Public Const cTDaySell As String = "TDaySell"
        Public Const cNetDayBuySell As String = "NetDayBuySell"
        Public Const cNetProfit As String = "NetProfit"
        Public Const cNetLoss As String = "NetLoss"
        Public Const cTDayShortSell As String = "TDayShortSell"

        Public Const cGrossColl As String = "GrossColl"
        Public Const cNetColl As String = "NetColl"
        Public Const cApprovedStk As String = "ApprovedStk"

        Public Const cMarginTDayShortSell As String = "MarginTDayShortSell"
        Public Const cMarginBlockedCashMIS As String = "MarginBlockedCashMIS"
        Public Const cMarginBlockedCO As String = "MarginBlockedCO"
        Public Const cMarginReleasedCO As String = "MarginReleasedCO"
        Public Const cMISFOMargin As String = "MISFOMargin"
        Public Const cNRMLFOMargin As String = "NRMLFOMargin"

        'RMS BF
        Public Const cNOV As String = "NOV"
        Public Const cRMSCategory As String = "RMSCategory"
        Public Const cRegion As String = "Region"
        Public Const cFranchisee As String = "Franchisee"

        Public Const cTradeToday As String = "TradeToday"

        'added new columns span margin mis and exp margin mis ,span margin CO and exp margin CO nrml
        Public Const cSPAN_NRML As String = "SPAN_NRML"
        Public Const cExp_NRML As String = "Exp_NRML"
        Public Const cSPAN_MIS As String = "SPAN_MIS"
        Public Const cExp_MIS As String = "Exp_MIS"

        ''' <summary>
        ''' Nothing until assigned. The same holds for g_ProductVersion below.
        ''' </summary>
        Public g_ProductName As String                      ''Global Varible For the Product Name

        Public g_ProductVersion As String                   'Global Variable For The Version

        Public Const caNSELStock As String = "NSELStock" ''Remove as Per Client Mail Dated 2-Aug-2016

        Public Const caExposureMargin As String = "Exposure Margin"
        Public Const caExpAllowed As String = "Exp Allowed"

        ''' <summary>
        ''' This is a variable despite the comment. It is Nothing until first set, and any code can
        ''' change the selected exchange.
        ''' </summary>
        Public exchcommon As String                         'Global Constant variable for the selected exchange 
        ''' <summary>
        ''' Nothing until created.
        ''' </summary>
        Public objClsGridSetting As GridSettings.clsGridSettings     'For Seting Saving 

        Public g_AppLog As ClassLibrary.clsWriteLog

        ''Declared Global variables for MsgBox Style
        Public g_mbsOKCancelQues As MsgBoxStyle
        ''' <summary>
        ''' These MsgBoxStyle fields, and g_mbsOKCancelQues above, start at 0, which is OkOnly. A
        ''' MsgBox shown with one of them before assignment offers only an OK button and no icon, so
        ''' it returns MsgBoxResult.OK whatever the question was.
        ''' </summary>
        Public g_mbsYesNoQues As MsgBoxStyle
        Public g_mbsOKExcl As MsgBoxStyle

        ''' <summary>
        ''' This is a compile-time Integer constant. Callers in other assemblies keep the value they
        ''' were built with.
        ''' </summary>
        Public Const g_cPWDEXPDAYS As Integer = 14
        ''/////////

        Public g_ofrmLogin As frmLogin

        '''Add For Change Pwd 1/12/2009
        Public g_ofrmChgPwd As frmPrivinexChgPwd
        '''End For Change Pwd 1/12/2009
        Public g_ofrmClCd As frmClCd
        ''For XReport Session
        Public g_Log As ClassLibrary.clsWriteLog
        ''' <summary>
        ''' UShort holds 0 to 65535. With VB's default integer overflow checks, adding 1 at 65535
        ''' throws OverflowException rather than wrapping to 0. The code that increments it decides
        ''' what happens at the top of the range.
        ''' </summary>
        Public g_TraderReqID As UShort
        '////////////////
        '''' Pointer Change
        Public gblvarPointer As GlobalVar
        ''' <summary>
        ''' This is DateTime.MinValue until login sets it.
        ''' </summary>
        Public g_dLoginDt As DateTime 'Added for XReport Formulae 
        ''' <summary>
        ''' Nothing until a Stopwatch is created and assigned.
        ''' </summary>
        Public g_StopWatch As Stopwatch
        ''' <summary>
        ''' 0 until assigned.
        ''' </summary>
        Public g_Pointer As Integer           '//Get Pointer ID
        Public g_PriviNexClient As String    '//Global Link for Each Client to The Particular Client Privinex Userid

        ''' <summary>
        ''' These are WithEvents fields in a Module, and a Handles clause can only name them from
        ''' inside this module. Forms have to attach with AddHandler instead. Assigning a new object
        ''' moves the module's Handles handlers from the old object to the new one, and assigning
        ''' Nothing detaches them. Handlers added elsewhere with AddHandler stay on the old object.
        ''' Friend limits these three fields to this assembly, unlike the Public fields above.
        ''' </summary>
        Friend WithEvents g_oPriviNex As clsPriviNex              '//Global Object for Retrieving Data from Server
        Friend WithEvents g_oClOrders As clsClientOrders
        Friend WithEvents g_oClTrades As clsClientTrades

    End Module
End Namespace
