''' <summary>
''' Keeps the program's shared state in one module: fixed-width record layouts for setup, invoices
''' and jobs, customers, parts, ledger and other files, length values that match them, and working
''' fields that forms read and write directly. FileGet and FilePut use the VBFixedString and
''' VBFixedArray sizes, but plain assignment in memory does not enforce them, so the clear routines
''' fill fields with the right widths and defaults themselves. Several structures override ToString
''' to build a text sort key chosen by the shared SortIndex, using zero-padded numbers and
''' year-month-day order. loaddate must run before the date fields are used; it calls TaxYearSet,
''' which sets the firstmonth that taxYearF and YearF rely on.
''' </summary>
Module invModule

#Region "variabels"
    Public bizName As String
    Public tagCompany As Integer
    Public caseShowMsg As Integer
    Public invformloaded As Integer
    Public loadEcontacts As Integer
    Public tagpay1 As Integer
    Public I As Integer
    Public H As Integer
    Public J As Integer
    Public K As Integer
    Public P As Integer
    Public Q As Integer
    Public N As Integer
    Public CNT As Integer
    Public copys As Integer
    Public cat As Integer
    Public nogst As Integer
    Public redone As Integer
    Public TaxTotal As Decimal
    Public PointsTotal As Decimal
    Public emailCleantag As Integer
    Public exportboxs As Integer
    Public xmlCleantag As Integer
    Public catlistType As Integer
    Public catlistnum As Integer
    Public formname As Form
    Public toppos As Integer
    Public prtlines As Integer
    Public banknum As Integer
    Public SlistTot As Decimal
    Public subSlistTot As Decimal
    Public SlistProf As Decimal
    Public subSlistProf As Decimal
    Public SlistGP As Decimal
    Public subSlistGP As Decimal
    Public Slistnum As Integer
    Public Slistindex As Integer
    Public LogoImage As Bitmap
    Public payImage1 As Bitmap
    Public payImage2 As Bitmap
    Public payImage3 As Bitmap
    Public payImage4 As Bitmap
    Public mailSent As Boolean = False
    Public taxL As String = "GST"
    Public proformaTag As Integer = 0
    ''' <summary>
    ''' Upper bound 10, so eleven strings indexed 0 to 10.
    ''' </summary>
    Public Jstatus(10) As String
    Public utln As Integer = 1275
    ''' <summary>
    ''' 1536 is exactly the sum of the AllSetup field widths, so it is the length of one setup
    ''' record; a width change in AllSetup changes that total.
    ''' </summary>
    Public SUln As Integer = 1536
#Region "Utility file"
    ''' <summary>
    ''' Shared utility record; its Bname and Bpath fields come in ten pairs, a 25-character name
    ''' beside a 100-character path.
    ''' </summary>
    Public Utilfile0 As Utilfil
    ''' <summary>
    ''' FileGet and FilePut read these widths when the record is stored or loaded; each field's
    ''' position is the sum of the widths above it, so resizing one moves every field that follows.
    ''' </summary>
    Public Structure Utilfil
        <VBFixedString(1)> Public EmgNum0 As String
        <VBFixedString(15)> Public serialNum0 As String
        <VBFixedString(2)> Public ComputerNum0 As String
        <VBFixedString(1)> Public OLDCompanyNum0 As String
        <VBFixedString(1)> Public windowsXP0 As String
        <VBFixedString(25)> Public Bname10 As String
        <VBFixedString(100)> Public Bpath10 As String
        <VBFixedString(25)> Public Bname20 As String
        <VBFixedString(100)> Public Bpath20 As String
        <VBFixedString(25)> Public Bname30 As String
        <VBFixedString(100)> Public Bpath30 As String
        <VBFixedString(25)> Public Bname40 As String
        <VBFixedString(100)> Public Bpath40 As String
        <VBFixedString(25)> Public Bname50 As String
        <VBFixedString(100)> Public Bpath50 As String
        <VBFixedString(2)> Public memoCompanyNum0 As String
        <VBFixedString(2)> Public CompanyNum0 As String
        <VBFixedString(25)> Public Bname60 As String
        <VBFixedString(100)> Public Bpath60 As String
        <VBFixedString(25)> Public Bname70 As String
        <VBFixedString(100)> Public Bpath70 As String
        <VBFixedString(25)> Public Bname80 As String
        <VBFixedString(100)> Public Bpath80 As String
        <VBFixedString(25)> Public Bname90 As String
        <VBFixedString(100)> Public Bpath90 As String
        <VBFixedString(25)> Public Bname100 As String
        <VBFixedString(100)> Public Bpath100 As String
    End Structure
#End Region
    Public checkstop As Integer = 0
#Region "Setup File"
    ''' <summary>
    ''' Setup record read by several helpers below: TaxYearSet uses startmonth0, clearpart uses
    ''' taxdefault0, and cleanInvline uses PointsPerDoll0 and TaxBeforMarkup0, so it must be loaded
    ''' before they run.
    ''' </summary>
    Public AllSetup0 As AllSetup
    ''' <summary>
    ''' Field widths sum to 1536, the SUln value (6 + 12 + 4 + ... + 20 + 292).
    ''' </summary>
    Public Structure AllSetup
        <VBFixedString(6)> Public notUSED0 As String
        <VBFixedString(12)> Public spare10 As String
        ''' <summary>
        ''' Four characters, the width of Partrec.tax0 and InvLine.tax0, so clearpart copies it
        ''' straight into a new part.
        ''' </summary>
        <VBFixedString(4)> Public taxdefault0 As String
        ''' <summary>
        ''' cleanInvline passes this through Val, so blank or non-numeric text yields "0" on a new
        ''' line.
        ''' </summary>
        <VBFixedString(1)> Public TaxBeforMarkup0 As String
        <VBFixedString(1)> Public gstaccrual0 As String
        ''' <summary>
        ''' Tax-year start month as text; TaxYearSet treats any value outside 1 to 12, blank
        ''' included, as 7.
        ''' </summary>
        <VBFixedString(2)> Public startmonth0 As String
        <VBFixedString(1)> Public DeposCashCk0 As String
        <VBFixedString(1)> Public DeposChqCk0 As String
        <VBFixedString(1)> Public DeposOtherCk0 As String
        <VBFixedString(3)> Public remitNumber0 As String
        <VBFixedString(15)> Public noNum0 As String
        <VBFixedString(15)> Public InvCodeName0 As String
        <VBFixedString(15)> Public InvSpareName0 As String
        <VBFixedString(15)> Public InvOrderName0 As String
        <VBFixedString(15)> Public InvjobName0 As String
        <VBFixedString(4)> Public InvPerBook0 As String
        ''' <summary>
        ''' One character; cleanInvline copies it, trimmed, into each new line's Points0.
        ''' </summary>
        <VBFixedString(1)> Public PointsPerDoll0 As String
        <VBFixedString(15)> Public OrdCodeName0 As String
        <VBFixedString(15)> Public OrdSpareName0 As String
        <VBFixedString(4)> Public OrdPerBook0 As String
        <VBFixedString(14)> Public MySTaxNum0 As String
        <VBFixedString(3)> Public deletedays0 As String
        <VBFixedString(2)> Public interval0 As String
        <VBFixedString(1)> Public soundAlarm0 As String
        <VBFixedString(8)> Public card1name0 As String
        <VBFixedString(8)> Public card2name0 As String
        <VBFixedString(8)> Public card3name0 As String
        <VBFixedString(8)> Public card4name0 As String
        <VBFixedString(8)> Public card5name0 As String
        <VBFixedString(3)> Public card1cat0 As String
        <VBFixedString(3)> Public card2cat0 As String
        <VBFixedString(3)> Public card3cat0 As String
        <VBFixedString(3)> Public card4cat0 As String
        <VBFixedString(3)> Public card5cat0 As String
        <VBFixedString(3)> Public chequecat0 As String
        <VBFixedString(3)> Public eftposcat0 As String
        <VBFixedString(3)> Public cashcat0 As String
        <VBFixedString(2)> Public card1bank0 As String
        <VBFixedString(2)> Public card2bank0 As String
        <VBFixedString(2)> Public card3bank0 As String
        <VBFixedString(2)> Public card4bank0 As String
        <VBFixedString(2)> Public card5bank0 As String
        <VBFixedString(2)> Public chequebank0 As String
        <VBFixedString(2)> Public eftposbank0 As String
        <VBFixedString(2)> Public cashbank0 As String
        <VBFixedString(5)> Public custCardPre0 As String
        <VBFixedString(1)> Public notheldList0 As String
        <VBFixedString(1)> Public nonStockList0 As String
        <VBFixedString(1)> Public checkA4Page0 As String
        <VBFixedString(1)> Public payday0 As String
        <VBFixedString(10)> Public PayRunDate0 As String
        <VBFixedString(5)> Public SuperCon0 As String
        <VBFixedString(5)> Public TaxCredAct0 As String
        <VBFixedString(3)> Public TaxCatNum0 As String
        <VBFixedString(2)> Public TaxBankNum0 As String
        <VBFixedString(18)> Public TaxPayRef0 As String
        <VBFixedString(12)> Public leaveAccrual0 As String
        <VBFixedString(76)> Public BizName0 As String
        <VBFixedString(76)> Public BizAdd0 As String
        <VBFixedString(26)> Public Bizcity0 As String
        <VBFixedString(3)> Public BizState0 As String
        <VBFixedString(4)> Public BizPcode0 As String
        <VBFixedString(23)> Public Bizcontact0 As String
        <VBFixedString(12)> Public BizPh0 As String
        <VBFixedString(11)> Public abnWage0 As String
        <VBFixedString(3)> Public abnWageBranch0 As String
        <VBFixedString(6)> Public FBTGrossup0 As String
        <VBFixedString(6)> Public FBTfreeMin0 As String
        <VBFixedString(1)> Public recchk0 As String
        <VBFixedString(2)> Public BKimpDays0 As String
        <VBFixedString(10)> Public takdate0 As String
        <VBFixedString(10)> Public clientid0 As String
        <VBFixedString(10)> Public PaidonDate0 As String
        <VBFixedString(167)> Public notused20 As String
        <VBFixedString(5)> Public LeaveLoadingThreshold0 As String
        <VBFixedString(1)> Public chDatePrice0 As String
        <VBFixedString(1)> Public chDateQTY0 As String
        <VBFixedString(1)> Public NoStock0 As String
        <VBFixedString(1)> Public SendWageTax0 As String
        <VBFixedString(1)> Public SendWageNet0 As String
        <VBFixedString(1)> Public SendWageSuper0 As String
        <VBFixedString(1)> Public SendWageAdj0 As String
        <VBFixedString(4)> Public sparew0 As String
        <VBFixedString(1)> Public backupFold0 As String
        <VBFixedString(1)> Public AllDaytake0 As String
        <VBFixedString(400)> Public bankdate0 As String
        <VBFixedString(50)> Public superuser0 As String
        <VBFixedString(20)> Public superPass0 As String
        <VBFixedString(292)> Public spare0 As String
    End Structure
#End Region
#Region " Invoice/variales"
    ''' <summary>
    ''' 640 is the total of the InvTop field widths (5 + 1 + 1 + 1 + 2 + ... + 10 + 30), so it is
    ''' the size of one header record.
    ''' </summary>
    Public IvTopLn As Integer = 640
    Public IvTopRec0 As InvTop
    Public IvAray0() As InvTop
    Public ivpayaray0() As InvTop
    ''' <summary>
    ''' 2560 is twenty times the 128-character width of one InvLine.
    ''' </summary>
    Public IvbotLn As Integer = 2560
    Public IvBot10 As ivbot1
    Public strivbot10 As strivbot1
    ''' <summary>
    ''' VBFixedArray takes an upper bound, so line0 has indexes 0 to 2560.
    ''' </summary>
    Public Structure ivbot1
        <VBFixedArray(2560)> Public line0() As InvLine
    End Structure
    Public Structure strivbot1
        ''' <summary>
        ''' One string with the same 2560 width as IvbotLn.
        ''' </summary>
        <VBFixedString(2560)> Public str0 As String
    End Structure
    ''' <summary>
    ''' 7680 is sixty InvLine widths of 128, three times IvbotLn.
    ''' </summary>
    Public Ivbot2Ln As Integer = 7680
    Public IvBot20 As ivbot2
    Public strivbot20 As strivbot2
    Public Structure ivbot2
        ''' <summary>
        ''' Upper bound 7680, so indexes 0 to 7680.
        ''' </summary>
        <VBFixedArray(7680)> Public line0() As InvLine
    End Structure
    Public Structure strivbot2
        <VBFixedString(7680)> Public str20 As String
    End Structure
    Public IvArayEndi As Integer
    Public IvArayRecNum As Integer
    Public jobArayEndi As Integer
    Public jobArayRecNum As Integer
    Public Paycount As Integer
    Public InvEndi As Integer
    Public InvNumber As Integer
    Public Pre As String
    Public statName As String
    Public plist0() As InvLine
    Public saleslistendi As Integer
    Public temp0() As InvLine
    Public tempENDI As Integer

    ''' <summary>
    ''' Document header used for invoices and, through jobAray0, for jobs as well. Stat0 holds the
    ''' one-letter document kind that getInvoiceContactF tests, and cleanInvTop resets every field
    ''' except recordnum0.
    ''' </summary>
    Public Structure InvTop
        <VBFixedString(5)> Public recordnum0 As String
        <VBFixedString(1)> Public IPre0 As String
        <VBFixedString(1)> Public Stat0 As String
        <VBFixedString(1)> Public printStat0 As String
        <VBFixedString(2)> Public PageLen0 As String
        <VBFixedString(5)> Public Page2recnum0 As String
        <VBFixedString(5)> Public Actnum0 As String
        <VBFixedString(5)> Public LinkedActnum0 As String
        <VBFixedString(40)> Public name0 As String
        <VBFixedString(15)> Public first0 As String
        <VBFixedString(30)> Public contact0 As String
        <VBFixedString(50)> Public add0 As String
        <VBFixedString(40)> Public city0 As String
        <VBFixedString(8)> Public post0 As String
        <VBFixedString(50)> Public Dadd0 As String
        <VBFixedString(40)> Public Dcity0 As String
        <VBFixedString(8)> Public Dpost0 As String
        <VBFixedString(1)> Public add2tag0 As String
        <VBFixedString(1)> Public sentEmail0 As String
        <VBFixedString(14)> Public ph0 As String
        <VBFixedString(14)> Public fax0 As String
        <VBFixedString(14)> Public MOB0 As String
        <VBFixedString(2)> Public term0 As String
        <VBFixedString(1)> Public rate0 As String
        <VBFixedString(1)> Public md0 As String
        <VBFixedString(2)> Public IDay0 As String
        <VBFixedString(2)> Public IMonth0 As String
        <VBFixedString(4)> Public IYear0 As String
        <VBFixedString(16)> Public order0 As String
        <VBFixedString(16)> Public spare10 As String
        <VBFixedString(16)> Public code0 As String
        <VBFixedString(16)> Public job0 As String
        <VBFixedString(14)> Public taxnum0 As String
        ''' <summary>
        ''' cleanInvTop fills these eight characters with a four-digit year followed by a two-digit
        ''' month and day, so plain text comparison gives date order.
        ''' </summary>
        <VBFixedString(8)> Public crdate0 As String
        <VBFixedString(11)> Public invTotal0 As String
        <VBFixedString(10)> Public PartPaid0 As String
        <VBFixedString(10)> Public LabourTot0 As String
        <VBFixedString(10)> Public invtaxtot0 As String
        <VBFixedString(10)> Public ProfitXTaxTot0 As String
        <VBFixedString(14)> Public pointBAL0 As String
        <VBFixedString(2)> Public Staff0 As String
        <VBFixedString(1)> Public contactnum0 As String
        <VBFixedString(10)> Public PaymentType0 As String
        <VBFixedString(1)> Public locktag0 As String
        <VBFixedString(1)> Public doctag0 As String
        <VBFixedString(1)> Public hiretag0 As String
        ''' <summary>
        ''' Ends most sort keys as a tie-breaker and forms the whole key when SortIndex is out of
        ''' range.
        ''' </summary>
        <VBFixedString(5)> Public ArayRecNum0 As String
        <VBFixedString(5)> Public time0 As String
        <VBFixedString(5)> Public pda0 As String
        <VBFixedString(2)> Public ServiceMan0 As String
        <VBFixedString(1)> Public JobStat0 As String
        <VBFixedString(1)> Public Jobclass0 As String
        <VBFixedString(4)> Public JobHours0 As String
        <VBFixedString(48)> Public emailIv0 As String
        <VBFixedString(10)> Public spare20 As String
        <VBFixedString(30)> Public spare0 As String

        ''' <summary>
        ''' Returns a text key for sorting, chosen by the shared SortIndex. Fixed-width fields are
        ''' joined as they are, so each field keeps the same span in every key and text order
        ''' follows the first field, then the next. Most keys end with IPre0 and ArayRecNum0, so
        ''' records that are equal on the main field still fall in prefix and record order.
        ''' </summary>
        Public Overrides Function ToString() As String

            ' Keys up to 20 sit above the 'job marker and keys 21 to 37 below it; zero, negatives
            ' and anything over 37 go to the Else.
            If SortIndex > 0 And SortIndex < 38 Then


                If SortIndex = 1 Then Return IPre0 + ArayRecNum0
                If SortIndex = 2 Then Return Actnum0 + IPre0 + ArayRecNum0
                If SortIndex = 3 Then Return name0 + IPre0 + ArayRecNum0
                If SortIndex = 4 Then Return Stat0 + IPre0 + ArayRecNum0
                ' Year, month and day, then md0 and term0; unlike most keys, this one has no
                ' record-number tie-breaker.
                If SortIndex = 5 Then Return IYear0 + IMonth0 + IDay0 + md0 + term0
                If SortIndex = 6 Then Return crdate0 + time0 + IPre0 + ArayRecNum0
                If SortIndex = 7 Then Return IYear0 + IMonth0 + IDay0 + ArayRecNum0
                ' Adds the numbers in printStat0 and sentEmail0: "1" and "1" give "2", while "1"
                ' and "0" give "1", so headers group by how many of the two flags are set before
                ' the record number.
                If SortIndex = 8 Then Return (Val(printStat0) + Val(sentEmail0)).ToString + ArayRecNum0
                ' Zero-pads the total to ten characters so text order matches numeric order: 12.5
                ' becomes "0000012.50", which sorts before "0000100.00". There is no tie-breaker
                ' after it.
                If SortIndex = 9 Then Return Format(Val(invTotal0), "0000000.00")
                If SortIndex = 10 Then Return job0 + IPre0 + ArayRecNum0
                If SortIndex = 11 Then Return order0 + IPre0 + ArayRecNum0
                If SortIndex = 12 Then Return contact0 + IPre0 + ArayRecNum0
                If SortIndex = 13 Then Return PaymentType0 + IPre0 + ArayRecNum0
                ' Val followed by a two-digit format turns both "7 " and " 7" into "07", so staff
                ' numbers sort by value whatever their padding.
                If SortIndex = 14 Then Return Format(Val(Staff0), "00") + IPre0 + ArayRecNum0
                If SortIndex = 15 Then Return Format(Val(ServiceMan0), "00") + IPre0 + ArayRecNum0
                If SortIndex = 16 Then Return pda0 + IPre0 + ArayRecNum0
                If SortIndex = 17 Then Return code0 + IPre0 + ArayRecNum0
                ' Record-number order only.
                If SortIndex = 20 Then Return ArayRecNum0
                'job
                If SortIndex = 21 Then Return IPre0 + ArayRecNum0
                If SortIndex = 22 Then Return Actnum0 + IPre0 + ArayRecNum0
                If SortIndex = 23 Then Return name0 + IPre0 + ArayRecNum0
                If SortIndex = 24 Then Return crdate0 + time0 + IPre0 + ArayRecNum0
                ' Creation date and time, then service person, then record number.
                If SortIndex = 25 Then Return crdate0 + time0 + ServiceMan0 + ArayRecNum0
                ' Time first and date second, so jobs order by time of day before date.
                If SortIndex = 26 Then Return time0 + crdate0
                If SortIndex = 27 Then Return IYear0 + IMonth0 + IDay0 + ArayRecNum0
                ' Adds JobHours0 and sentEmail0 and pads the sum to eight characters: "2.5" and
                ' "0" give "00002.50".
                If SortIndex = 28 Then Return Format(Val(JobHours0) + Val(sentEmail0), "00000.00") + ArayRecNum0
                ' Service person first, then creation date and time.
                If SortIndex = 29 Then Return ServiceMan0 + crdate0 + time0
                If SortIndex = 30 Then Return Stat0 + ArayRecNum0
                If SortIndex = 31 Then Return JobStat0 + crdate0 + time0
                If SortIndex = 32 Then Return Jobclass0 + ArayRecNum0
                If SortIndex = 33 Then Return order0 + Actnum0 + ArayRecNum0
                ' Takes five characters of the city; the appended spaces keep the prefix five
                ' characters long when city0 holds a shorter string, so crdate0 and the fields
                ' after it stay aligned.
                If SortIndex = 34 Then Return Mid(city0 + "     ", 1, 5) + crdate0 + time0 + ServiceMan0
                If SortIndex = 35 Then Return pda0 + IPre0 + ArayRecNum0
                If SortIndex = 36 Then Return code0 + IPre0 + ArayRecNum0
                If SortIndex = 37 Then Return job0 + IPre0 + ArayRecNum0

            Else 'no sort
                Return ArayRecNum0

            End If

        End Function
    End Structure
    '
    '
    '
    Public Structure InvToptotals
        ''' <summary>
        ''' Cut-down header holding identity and money fields; the widths total 117 characters.
        ''' </summary>
        <VBFixedString(5)> Public recordnum0 As String
        <VBFixedString(1)> Public IPre0 As String
        <VBFixedString(1)> Public Stat0 As String
        <VBFixedString(40)> Public name0 As String
        <VBFixedString(11)> Public invTotal0 As String
        <VBFixedString(10)> Public PartPaid0 As String
        <VBFixedString(10)> Public LabourTot0 As String
        <VBFixedString(10)> Public invtaxtot0 As String
        <VBFixedString(10)> Public ProfitXTaxTot0 As String
        <VBFixedString(14)> Public pointBAL0 As String
        <VBFixedString(5)> Public actnum0 As String

        ''' <summary>
        ''' SortIndex 1 gives account order, followed by prefix and record number; the range test
        ''' admits no other key value, so every other value orders by prefix and record number.
        ''' </summary>
        Public Overrides Function ToString() As String

            If SortIndex > 0 And SortIndex < 2 Then

                If SortIndex = 1 Then Return actnum0 + IPre0 + recordnum0
            Else
                Return IPre0 + recordnum0
            End If

        End Function

    End Structure
#End Region
#Region "Lines In Invoice"
    Public Row As Integer
    Public lastrow As Integer
    Public taxchk As Integer
    Public partpay As Integer
    Public ivlin As Integer
    ''' <summary>
    ''' Upper bound 80, so each of these two line lists holds 81 lines, indexes 0 to 80.
    ''' </summary>
    Public IvListOrig0(80) As InvLine
    Public ivlist0(80) As InvLine
    Public newinvtag As Integer
    Public invoicenums As String
    Public lastrecin As String
    Public catnum As Integer
    Public catexit As Integer

    ''' <summary>
    ''' One document line; the widths total 128 characters (5 + 8 + 6 + 15 + 45 + 1 + 10 + 4 + 10 +
    ''' 10 + 1 + 6 + 6 + 1), the unit behind IvbotLn and Ivbot2Ln.
    ''' </summary>
    Public Structure InvLine
        <VBFixedString(5)> Public recordNum0 As String
        <VBFixedString(8)> Public FileName0 As String
        <VBFixedString(6)> Public Qty0 As String
        <VBFixedString(15)> Public partnum0 As String
        <VBFixedString(45)> Public partname0 As String
        <VBFixedString(1)> Public Points0 As String
        <VBFixedString(10)> Public cost0 As String
        <VBFixedString(4)> Public tax0 As String
        <VBFixedString(10)> Public Sell0 As String
        <VBFixedString(10)> Public Retail0 As String
        <VBFixedString(1)> Public TaxBeforMarkup0 As String
        <VBFixedString(6)> Public bin0 As String
        <VBFixedString(6)> Public linkQty0 As String
        <VBFixedString(1)> Public spare0 As String

        ''' <summary>
        ''' Builds the sort key for SortIndex 1 to 7; keys 3 to 5 are zero-padded numbers so text
        ''' order equals numeric order. Every other SortIndex, 0 included, gives the same key as 6.
        ''' </summary>
        Public Overrides Function ToString() As String
            If SortIndex > 0 And SortIndex < 8 Then
                If SortIndex = 1 Then Return partnum0
                If SortIndex = 2 Then Return partname0
                If SortIndex = 3 Then Return Format(Val(Sell0), "0000000.00")
                If SortIndex = 4 Then Return Format(Val(Qty0), "00000.00")
                ' Line value Sell0 × Qty0: 12.50 × 3 = 37.5, formatted as "0000037.50".
                If SortIndex = 5 Then Return Format(Val(Sell0) * Val(Qty0), "0000000.00")
                If SortIndex = 6 Then Return spare0 + linkQty0 + bin0
                ' Trim drops the padding around Retail0 so bin0 follows the price text directly.
                If SortIndex = 7 Then Return Trim(Retail0) + bin0
            Else
                Return spare0 + linkQty0 + bin0
            End If
        End Function
    End Structure
#End Region
#Region "Invoice totals"

    Public temprub As Decimal
    Public taxtot As Decimal
    Public taxxper As Decimal
    Public temptot As Decimal
    Public subtot As Decimal
    Public tot1 As Decimal
    Public tot2 As Decimal
    Public tot As Decimal
    Public Gtot As Decimal
    Public cost As Decimal
    Public TaxPer As Decimal
    ''' <summary>
    ''' GettaxonsubF stores its price-to-tax ratio here, so this value changes whenever that
    ''' function runs.
    ''' </summary>
    Public tax As Decimal
    Public sell As Decimal
    Public qty As Decimal
    Public totsell As Decimal
    Public subtax As Decimal
    Public totcost As Decimal
    Public totTax As Decimal
    Public totlabour As Decimal
    Public labourcost As Decimal
    Public totparts As Decimal
    Public Partscost As Decimal
    Public PointsTot As Decimal
    Public PartPaid As Decimal
    Public ProfitXTaxTot As Decimal
    Public taxyear As String
    Public keysfind As String
    Public ivemailto As String
    ''' <summary>
    ''' Repeat flag for keyRepeat. keyRepeat sets it to 1 on entry, and its loops run until other
    ''' code, reached through Application.DoEvents, sets it back to 0.
    ''' </summary>
    Public keyrept As Integer

#End Region
#End Region
#Region "History file"
    Public setToQut As Integer
#End Region


    Public invStatementAray0() As invStatementAray
    Public stateEndi As Integer
    ''' <summary>
    ''' Statement entry: a one-character prefix, a five-character invoice number and a one-character
    ''' age, seven characters in all.
    ''' </summary>
    Public Structure invStatementAray
        <VBFixedString(1)> Public SPre0 As String
        <VBFixedString(5)> Public SIvNum0 As String
        <VBFixedString(1)> Public SIvAge0 As String
    End Structure
#Region "Invoice Top total Array"
    Public invtotaray0 As InvToptotals()
    Public invTotArayEndi As Integer = 0
#End Region
#Region "CompSetup"
    Public CompSetup0 As CompSetup
    Public compsetupln As Integer = 2048
    ''' <summary>
    ''' Company settings record; most options are single-character flags, and the ten note fields
    ''' are 60 characters each.
    ''' </summary>
    Public Structure CompSetup

        <VBFixedString(3)> Public TOPaline0 As String                   'INVOICE
        <VBFixedString(3)> Public LEFTaline0 As String
        <VBFixedString(1)> Public findName0 As String    'TO FINDS ON CUSTOMER LIST
        <VBFixedString(1)> Public findFirstName0 As String
        <VBFixedString(1)> Public findAddress0 As String
        <VBFixedString(1)> Public findCity0 As String
        <VBFixedString(1)> Public findPostCode0 As String
        <VBFixedString(1)> Public findPhone0 As String
        <VBFixedString(1)> Public findContact0 As String
        <VBFixedString(1)> Public findSpare0 As String
        <VBFixedString(1)> Public findCode0 As String
        <VBFixedString(1)> Public findmob0 As String
        <VBFixedString(1)> Public findemail0 As String
        <VBFixedString(1)> Public ivprefix0 As String
        <VBFixedString(26)> Public ivprelist0 As String
        <VBFixedString(1)> Public lastcontact0 As String
        <VBFixedString(1)> Public lastservice0 As String
        <VBFixedString(1)> Public ShowDueTotals0 As String
        <VBFixedString(1)> Public GST0 As String                  'add or include gst in prices for parts and costs
        <VBFixedString(1)> Public autotax0 As String
        <VBFixedString(1)> Public round0 As String
        <VBFixedString(1)> Public Calc4Dec0 As String
        <VBFixedString(1)> Public ShowPrintedOnly0 As String
        <VBFixedString(1)> Public showpaid0 As String 'show PAID  on invoice statment screen
        <VBFixedString(2)> Public PaidOnStateDays0 As String
        <VBFixedString(1)> Public PrintSpare0 As String
        <VBFixedString(1)> Public PrintCode0 As String
        <VBFixedString(60)> Public invnote10 As String
        <VBFixedString(60)> Public invnote20 As String
        <VBFixedString(60)> Public notPaidNote0 As String
        <VBFixedString(60)> Public LaybuyNote0 As String
        <VBFixedString(60)> Public HireNote0 As String
        <VBFixedString(60)> Public paidNote0 As String
        <VBFixedString(60)> Public overDueNote0 As String
        <VBFixedString(60)> Public StateNote0 As String
        <VBFixedString(60)> Public QuoteNote0 As String
        <VBFixedString(60)> Public EstNote0 As String
        <VBFixedString(3)> Public incat0 As String
        <VBFixedString(2)> Public inbank0 As String
        <VBFixedString(1)> Public printLhead0 As String
        <VBFixedString(1)> Public printBox0 As String
        <VBFixedString(1)> Public blueBox0 As String
        <VBFixedString(1)> Public ItemizeState0 As String
        <VBFixedString(1)> Public Printretail0 As String
        <VBFixedString(1)> Public printExTax0 As String
        <VBFixedString(1)> Public printNoPart0 As String
        <VBFixedString(1)> Public ColumnPart0 As String
        <VBFixedString(1)> Public AskAmounts0 As String
        <VBFixedString(1)> Public InvStatement0 As String
        <VBFixedString(1)> Public HideLines0 As String
        <VBFixedString(1)> Public InvLayout0 As String
        <VBFixedString(1)> Public JobLayout0 As String
        <VBFixedString(1)> Public QutLayout0 As String
        <VBFixedString(1)> Public stateLayout0 As String
        <VBFixedString(1)> Public DelLayout0 As String ' Del Screen size 
        <VBFixedString(1)> Public IxTwo0 As String
        <VBFixedString(1)> Public JxTwo0 As String
        <VBFixedString(1)> Public QxTwo0 As String
        <VBFixedString(1)> Public SxTwo0 As String
        <VBFixedString(1)> Public DxTwo0 As String
        <VBFixedString(8)> Public PartFileName0 As String
        <VBFixedString(1)> Public Isoundoff0 As String
        <VBFixedString(1)> Public IAskQut0 As String
        <VBFixedString(1)> Public IAskPrice0 As String
        <VBFixedString(1)> Public IAskDis0 As String
        <VBFixedString(1)> Public findpartnum0 As String
        <VBFixedString(1)> Public findpartdes0 As String
        <VBFixedString(1)> Public findpartcatalog0 As String
        <VBFixedString(1)> Public findpartgroup0 As String
        <VBFixedString(1)> Public findpartnote0 As String
        <VBFixedString(1)> Public printSlip0 As String
        <VBFixedString(1)> Public ServContDate0 As String
        <VBFixedString(1)> Public wordRAP0 As String
        <VBFixedString(1)> Public depositYN0 As String
        <VBFixedString(6)> Public LastEditIvNum0 As String
        <VBFixedString(30)> Public condition0 As String
        <VBFixedString(1)> Public condPrn0 As String
        <VBFixedString(1)> Public PrintTaxPrice0 As String
        <VBFixedString(1)> Public labouramt0 As String
        <VBFixedString(1)> Public IstockListFull0 As String
        <VBFixedString(1)> Public Ihotkeyshow0 As String
        <VBFixedString(1)> Public ReselectScan0 As String
        <VBFixedString(1)> Public AskPdaSend0 As String
        <VBFixedString(1)> Public IDockPrint0 As String
        <VBFixedString(1)> Public IDocketBrand0 As String
        <VBFixedString(4)> Public IDocketPort0 As String
        <VBFixedString(6)> Public IDocketBaud0 As String
        <VBFixedString(1)> Public IDCuter0 As String
        <VBFixedString(1)> Public IDrawPrint0 As String
        <VBFixedString(4)> Public IDrawPort0 As String
        <VBFixedString(6)> Public IDrawBaud0 As String
        <VBFixedString(1)> Public IusePrinterOpt0 As String
        <VBFixedString(2)> Public docLines0 As String
        <VBFixedString(40)> Public docketName0 As String
        <VBFixedString(4)> Public IDPictSize0 As String
        <VBFixedString(1)> Public ExportShow0 As String
        <VBFixedString(1)> Public ExportView0 As String
        <VBFixedString(1)> Public DontCollate0 As String
        <VBFixedString(2)> Public DocketWD0 As String
        <VBFixedString(1)> Public listbooktype0 As String
        <VBFixedString(1)> Public PayOptOnQuote0 As String
        <VBFixedString(1)> Public noPrintQty0 As String
        <VBFixedString(1)> Public StatementTaxInv0 As String
        <VBFixedString(1)> Public printunitwithTax0 As String
        <VBFixedString(1)> Public mailReadReceipt0 As String
        <VBFixedString(1)> Public useXML20 As String
        <VBFixedString(1)> Public buildAskQty0 As String
        <VBFixedString(26)> Public Jobprefixlist0 As String
        <VBFixedString(2)> Public JobDays10 As String
        <VBFixedString(2)> Public JobDays20 As String
        <VBFixedString(2)> Public JobDays30 As String
        <VBFixedString(2)> Public JobDays40 As String
        <VBFixedString(1)> Public listQuotes0 As String
        <VBFixedString(1)> Public TaxxQut0 As String
        <VBFixedString(1)> Public RepNoPrt0 As String
        <VBFixedString(1)> Public vlineJobPrint0 As String
        <VBFixedString(1)> Public PrintBin0 As String
        <VBFixedString(1)> Public AutoPicShow0 As String
        <VBFixedString(1)> Public TwoAddress0 As String
        <VBFixedString(1)> Public copyemail0 As String
        <VBFixedString(1)> Public allacttotals0 As String
        <VBFixedString(1)> Public Sign40 As String
        <VBFixedString(1)> Public ScrNo0 As String
        <VBFixedString(1)> Public LStkXtax0 As String
        <VBFixedString(1)> Public servPrt0 As String
        <VBFixedString(1)> Public PrtCatNum0 As String
        <VBFixedString(1)> Public Prtdiscount0 As String
        <VBFixedString(1)> Public condPaid0 As String
        <VBFixedString(1)> Public conditionsF20 As String
        <VBFixedString(1)> Public WeightCalc0 As String
        <VBFixedString(1)> Public Proforma0 As String
        <VBFixedString(20)> Public PrintFont0 As String
        <VBFixedString(1)> Public noEmailPr0 As String
        <VBFixedString(1)> Public QtyAdjust0 As String
        <VBFixedString(1)> Public findother0 As String
        <VBFixedString(1)> Public findnote0 As String
        <VBFixedString(1135)> Public spare0 As String
    End Structure

    Public defPrinter As String
#End Region
#Region "Invoice Lay out setup"
    Public pageNum As Integer = 1  'set for page print and address codes
    Public newpage As Integer = 0
#End Region
#Region "Cat file List"
    ''' <summary>
    ''' Upper bound 155 gives 156 category slots, indexes 0 to 155; inccat0 below has 51.
    ''' </summary>
    Public cat0(155) As catarray
    Public inccat0(50) As catarray
    ''' <summary>
    ''' 64 is the sum of the catarray widths: 3 + 25 + 3 + 1 + 4 × 4 + 1 + 2 + 1 + 1 + 11.
    ''' </summary>
    Public catln As Integer = 64
    Public CATREC0 As catarray
    Public Structure catarray
        <VBFixedString(3)> Public catrec0 As String
        <VBFixedString(25)> Public catnam0 As String
        <VBFixedString(3)> Public catper0 As String '' blank if not GST
        <VBFixedString(1)> Public catgroup0 As String
        <VBFixedString(4)> Public Field10 As String
        <VBFixedString(4)> Public Field20 As String
        <VBFixedString(4)> Public Field30 As String
        <VBFixedString(4)> Public Field40 As String
        <VBFixedString(1)> Public tag0 As String
        <VBFixedString(2)> Public defBank0 As String
        <VBFixedString(1)> Public asktax0 As String
        <VBFixedString(1)> Public askPersonal0 As String
        <VBFixedString(11)> Public sparecat0 As String
        ''' <summary>
        ''' SortIndex 0 orders by category number right-aligned to three digits: catrec0 "7  " trims
        ''' to "7", becomes "0007" and is cut to "007", so it sorts before "012". Any other
        ''' SortIndex orders by name.
        ''' </summary>
        Public Overrides Function ToString() As String
            If SortIndex = 0 Then
                Return Microsoft.VisualBasic.Right("000" & Trim(catrec0), 3)
            Else
                Return catnam0
            End If
        End Function
    End Structure
#End Region
#Region "Deposit number file"
    ''' <summary>
    ''' Upper bound 500, so 501 deposit entries.
    ''' </summary>
    Public deposit0(500) As depositnumfile
    ''' <summary>
    ''' 32 is the total width of depositnumfile: 8 + 10 + 12 + 2.
    ''' </summary>
    Public depln As Integer = 32
    Public Structure depositnumfile
        <VBFixedString(8)> Public deposnum0 As String
        <VBFixedString(10)> Public deposdate0 As String
        <VBFixedString(12)> Public totaldep0 As String
        <VBFixedString(2)> Public sparedep0 As String
    End Structure
#End Region
#Region "Bank list file"
    ''' <summary>
    ''' Upper bound 40, so 41 bank entries.
    ''' </summary>
    Public bank0(40) As bank
    ''' <summary>
    ''' 96 is the sum of the bank field widths: 20 + 10 + 16 + 3 + 1 + 5 + 26 + 6 + 2 + 7.
    ''' </summary>
    Public bkln As Integer = 96 'bank file
    Public Structure bank
        <VBFixedString(20)> Public bankname0 As String 'BankAccount
        <VBFixedString(10)> Public banklastchq0 As String 'last usedcq
        <VBFixedString(16)> Public bankactnum0 As String 'bank actnum
        <VBFixedString(3)> Public bankcode0 As String 'bank act code #
        <VBFixedString(1)> Public reconlock0 As String ' loocked Y = may not be changed. D = do not reconcile
        <VBFixedString(5)> Public Expiry0 As String
        <VBFixedString(26)> Public cardname0 As String 'card name
        <VBFixedString(6)> Public bankuserNo0 As String
        <VBFixedString(2)> Public bankreelNo0 As String
        <VBFixedString(7)> Public bankBSB0 As String
    End Structure
#End Region
#Region "User file access"
    ''' <summary>
    ''' Upper bound 50, so 51 user entries.
    ''' </summary>
    Public User0(50) As User
    ''' <summary>
    ''' 70 is the sum 2 + 14 + 50 + 4 of the User field widths.
    ''' </summary>
    Public Userln As Integer = 70
    Public Structure User
        <VBFixedString(2)> Public userNum0 As String 'User Number
        <VBFixedString(14)> Public username0 As String
        <VBFixedString(50)> Public userEmail0 As String
        <VBFixedString(4)> Public userpin0 As String
    End Structure
#End Region
#Region "Company Name file"
    ''' <summary>
    ''' Upper bound 18, so 19 heading lines; each head entry is 192 characters wide.
    ''' </summary>
    Public HEAD0(18) As head
    Public Structure head

        <VBFixedString(100)> Public textdata0 As String 'printing line
        <VBFixedString(40)> Public fontname0 As String
        <VBFixedString(20)> Public colorname0 As String
        <VBFixedString(2)> Public sizenum0 As String
        <VBFixedString(1)> Public boldtype0 As String
        <VBFixedString(1)> Public ittype0 As String
        <VBFixedString(1)> Public underline0 As String
        <VBFixedString(6)> Public toppos0 As String
        <VBFixedString(6)> Public leftpos0 As String
        <VBFixedString(3)> Public width0 As String
        <VBFixedString(3)> Public height0 As String
        <VBFixedString(9)> Public spare0 As String
    End Structure

#End Region
    ''' <summary>
    ''' 624 is also the upper bound declared for salefile.salesmonth0.
    ''' </summary>
    Public saleLn As Integer = 624
    ''' <summary>
    ''' 448 is the sum of the Partrec field widths.
    ''' </summary>
    Public Const partln = 448 'parts file
    ''' <summary>
    ''' 500 is the sum of the pinSetup field widths.
    ''' </summary>
    Public pinsetupln As Integer = 500 'pin setup
    ''' <summary>
    ''' 320 is the sum of the LedReccord field widths and also the width of SAVESTRUCT.lrec0.
    ''' </summary>
    Public Const RCln = 320 'reconsile

#Region "Jobs file"
    ''' <summary>
    ''' Job headers reuse the InvTop layout, so the job sort keys 21 to 37 live in InvTop.ToString.
    ''' </summary>
    Public jobAray0() As InvTop
    ''' <summary>
    ''' Upper bound 10, so 11 job classes.
    ''' </summary>
    Public jClass0(10) As jobClass
    ''' <summary>
    ''' 10 is the width of jobClass.jobClass0, the structure's only field.
    ''' </summary>
    Public classln As Integer = 10
    Public Structure jobClass
        <VBFixedString(10)> Public jobClass0 As String
    End Structure
#End Region
#Region " Connect Port"
    Public conpos As Integer
    Public A As String
    Public B As String
    Public C As String
    Public F As String
    Public D As String
    Public Rub As String
    Public sel As String
    ''' <summary>
    ''' Currency-symbol text that comes before the number in the current culture: Format(0, "c")
    ''' renders zero as currency, and Left keeps the characters before the first "0", so a culture
    ''' that shows "$0.00" gives "$". It is computed once, when the module's shared fields are
    ''' initialised.
    ''' </summary>
    Public CY As String = Left(Format(0, "c"), Format(0, "c").IndexOf("0"))
    ''' <summary>
    ''' Format pattern for two decimal places.
    ''' </summary>
    Public CF As String = "0.00"
    Public resync As Integer = 0
#End Region
#Region "HotKeys"
    Public hotkey0() As hotkey
    Public hotmenu As Integer
    ''' <summary>
    ''' 80 is the sum of the hotkey field widths: eight flags, two 30-character texts, six more
    ''' flags and a 6-character spare.
    ''' </summary>
    Public hotln As Integer = 80
    Public Structure hotkey
        <VBFixedString(1)> Public AskQut0 As String
        <VBFixedString(1)> Public AskPrice0 As String
        <VBFixedString(1)> Public AskDis0 As String
        <VBFixedString(1)> Public findpartnum0 As String
        <VBFixedString(1)> Public findpartdes0 As String
        <VBFixedString(1)> Public findpartcatalog0 As String
        <VBFixedString(1)> Public findpartgroup0 As String
        <VBFixedString(1)> Public findpartnote0 As String
        <VBFixedString(30)> Public finddata0 As String
        <VBFixedString(30)> Public caption0 As String
        <VBFixedString(1)> Public color0 As String
        <VBFixedString(1)> Public hotmode0 As String
        <VBFixedString(1)> Public fullList0 As String
        <VBFixedString(1)> Public exstend0 As String
        <VBFixedString(1)> Public Precode0 As String
        <VBFixedString(1)> Public discount0 As String
        <VBFixedString(6)> Public hSpare0 As String
    End Structure
#End Region



    Public Structure fileNote
        <VBFixedString(40)> Public Note0 As String
    End Structure
    Public fileNote0 As fileNote
    '=============================================================================================================================
    Public salefileRec0 As salefile
    ''' <summary>
    ''' salesmonth0 is declared with upper bound 624; each salerec holds four 12-character amounts,
    ''' 48 characters in all.
    ''' </summary>
    Public Structure salefile
        <VBFixedArray(624)> Public salesmonth0() As salerec
    End Structure
    Public Structure salerec
        <VBFixedString(12)> Public partcost0 As String
        <VBFixedString(12)> Public partSoldEx0 As String
        <VBFixedString(12)> Public partsold0 As String
        <VBFixedString(12)> Public partsoldQut0 As String
    End Structure

    Public LEDrec0 As LedReccord
    Public ledrecnum As Integer
    ''' <summary>
    ''' Ledger record; the widths total 320, matching RCln and SAVESTRUCT.lrec0.
    ''' </summary>
    Public Structure LedReccord
        <VBFixedString(5)> Public recnum0 As String 'record number
        <VBFixedString(3)> Public cat0 As String 'category
        <VBFixedString(2)> Public mon0 As String 'month
        <VBFixedString(4)> Public year0 As String 'year
        <VBFixedString(2)> Public day0 As String 'day for paid cheq etc
        <VBFixedString(30)> Public nam0 As String 'name for chques
        <VBFixedString(30)> Public dis0 As String 'description
        <VBFixedString(12)> Public inv0 As String 'invoice
        <VBFixedString(10)> Public chk0 As String 'cheque
        <VBFixedString(2)> Public BANK0 As String 'bank account
        <VBFixedString(1)> Public bkrec0 As String 'accountrecorded
        <VBFixedString(12)> Public RecTot0 As String 'totalremitance
        <VBFixedString(12)> Public RecPer0 As String 'number of ramitance
        <VBFixedString(12)> Public order0 As String
        <VBFixedString(8)> Public remit0 As String
        <VBFixedString(8)> Public deposit0 As String
        <VBFixedString(10)> Public tax0 As String
        <VBFixedString(6)> Public crdate0 As String
        <VBFixedString(25)> Public bankname0 As String
        <VBFixedString(28)> Public branchdep0 As String
        <VBFixedString(28)> Public accountdep0 As String
        <VBFixedString(1)> Public locktag0 As String
        <VBFixedString(5)> Public araynum0 As String
        <VBFixedString(10)> Public reconDate0 As String
        <VBFixedString(5)> Public AcctSuppNum0 As String
        <VBFixedString(2)> Public ivDaydate0 As String
        <VBFixedString(12)> Public bulkdep0 As String
        <VBFixedString(1)> Public pay1tag0 As String
        <VBFixedString(5)> Public colltotrecnum0 As String
        <VBFixedString(29)> Public spare10 As String
    End Structure

    Public remitNum As String

#Region "Reconsile Stuff"
    Public deposENDI As Integer
    Public savestruct0 As SAVESTRUCT
    ''' <summary>
    ''' One 320-character string, the full width of a LedReccord.
    ''' </summary>
    Public Structure SAVESTRUCT
        <VBFixedString(320)> Public lrec0 As String
    End Structure
    Public deposrec As Integer
#End Region
#Region "Memo"
    Public memorec0 As MemoRec
    Public mtemprec0 As MemoRec
    Public memoaray0() As MemoRec
    Public memoendi As Integer
    ''' <summary>
    ''' 1120 is the sum of the MemoRec field widths, most of it the 1000-character description0.
    ''' </summary>
    Public memoLn As Integer = 1120
    Public Structure MemoRec
        <VBFixedString(1)> Public memotag0 As String 'used as a delete(Y)  reedit toggle for top
        <VBFixedString(4)> Public Recnum0 As String 'total 5
        <VBFixedString(2)> Public read0 As String 'used as a marker of new read,not read, replyed to
        <VBFixedString(2)> Public day0 As String
        <VBFixedString(2)> Public Month0 As String
        <VBFixedString(4)> Public year0 As String
        <VBFixedString(5)> Public time0 As String
        <VBFixedString(2)> Public From0 As String 'name the 
        <VBFixedString(1)> Public memotype0 As String 'memo type S staff, A account, N none,(Staff YN)
        <VBFixedString(1)> Public urgent0 As String
        <VBFixedString(5)> Public Account0 As String
        <VBFixedString(1000)> Public description0 As String
        <VBFixedString(48)> Public email0 As String
        <VBFixedString(43)> Public spare0 As String
    End Structure
    Public memo0 As memo
    Public Structure memo
        <VBFixedString(256)> Public TextMemo0 As String

    End Structure
#End Region
#Region "Customer and suppleir List"
    Public supparay0() As cust
    Public findaray0() As cust
    Public CUSTNEW As Integer
    Public CUSTfindList As Integer
    Public custrecnum As Integer
    Public custaray0() As cust
    Public suppRec0 As cust
    Public custrec0 As cust
    Public CHECKcust0 As cust
    Public custDEL0 As cust
    Public custtemparay0() As cust
    Public CustServAray0() As cust
    Public custdelnum As Integer
    Public custendi As Integer
    Public suppendi As Integer
    Public custln As Integer = 576
    Public custlistnum As Integer
    Public custlistindex As Integer
    Public custtempendi As Integer
    Public custservendi As Integer
    Public servListnum As Integer
    Public servListindex As Integer
    Public custlisttype As Integer
    Public csort As Integer = 1
    Public custnum As Integer
    Public suppnum As Integer
    Public contact As Integer
    Public FindText As String
    Public FindLett As String

    Public subfind As Integer

    ''' <summary>
    ''' Customer and supplier record; custrec0 and suppRec0 both use it, and the two clear routines
    ''' reset every field except custnum0.
    ''' </summary>
    Public Structure cust
        <VBFixedString(5)> Public custnum0 As String
        <VBFixedString(40)> Public name0 As String
        <VBFixedString(15)> Public first0 As String
        <VBFixedString(30)> Public contact0 As String
        <VBFixedString(50)> Public add0 As String
        <VBFixedString(40)> Public city0 As String
        <VBFixedString(8)> Public post0 As String
        <VBFixedString(14)> Public ph0 As String
        <VBFixedString(14)> Public fax0 As String
        <VBFixedString(14)> Public MOB0 As String
        <VBFixedString(2)> Public term0 As String
        <VBFixedString(16)> Public spare10 As String
        <VBFixedString(16)> Public code0 As String
        <VBFixedString(1)> Public pointYN0 As String
        <VBFixedString(14)> Public pointBAL0 As String
        <VBFixedString(6)> Public lastinv0 As String
        <VBFixedString(10)> Public lastdate0 As String
        <VBFixedString(1)> Public rate0 As String
        <VBFixedString(1)> Public md0 As String
        <VBFixedString(15)> Public credact0 As String
        <VBFixedString(14)> Public taxnum0 As String
        <VBFixedString(3)> Public serday0 As String
        <VBFixedString(48)> Public email0 As String
        <VBFixedString(5)> Public LINK0 As String
        <VBFixedString(1)> Public add2Tag0 As String
        <VBFixedString(50)> Public Dadd0 As String
        <VBFixedString(40)> Public Dcity0 As String
        <VBFixedString(8)> Public Dpost0 As String
        <VBFixedString(1)> Public locktag0 As String
        <VBFixedString(1)> Public doc0 As String
        <VBFixedString(3)> Public ccat0 As String
        <VBFixedString(1)> Public ActToPay0 As String
        <VBFixedString(1)> Public ActType0 As String
        <VBFixedString(13)> Public spare0 As String
        <VBFixedString(1)> Public employtag0 As String
        <VBFixedString(1)> Public contactNum0 As String
        <VBFixedString(1)> Public chTag0 As String
        <VBFixedString(1)> Public nogstTag0 As String
        <VBFixedString(1)> Public deActive0 As String
        <VBFixedString(6)> Public CredLimit0 As String
        <VBFixedString(16)> Public spare20 As String
        <VBFixedString(1)> Public SMSF0 As String
        <VBFixedString(45)> Public SupWAdd0 As String
        <VBFixedString(1)> Public free0 As String

        ''' <summary>
        ''' Builds the sort key from SortIndex; 12 repeats 0 and 13 repeats 1. Any value with no
        ''' branch (9, negatives, anything over 22) reaches the final line and orders by customer
        ''' number.
        ''' </summary>
        Public Overrides Function ToString() As String
            If SortIndex = 0 Then Return custnum0
            If SortIndex = 1 Then Return name0 + first0
            If SortIndex = 2 Then Return contact0 + name0
            If SortIndex = 3 Then Return add0 + name0
            If SortIndex = 4 Then Return Dadd0 + name0
            If SortIndex = 5 Then Return email0
            ' Pads the points balance to thirteen digits so text order matches numeric order.
            If SortIndex = 6 Then Return Format(Val(pointBAL0), "0000000000000")
            If SortIndex = 7 Then Return rate0 + name0
            ' Terms as two digits, then md0 and name0: term0 "7" gives "07", so 7 sorts before 14.
            If SortIndex = 8 Then Return Format(Val(term0), "00") + md0 + name0
            ' Subtracting from 20000 reverses the order: spare0 300 gives "19700" and 150 gives
            ' "19850", so larger values come first.
            If SortIndex = 10 Then Return Format(20000 - Val(spare0), "00000")
            If SortIndex = 11 Then Return serday0
            If SortIndex = 12 Then Return custnum0
            If SortIndex = 13 Then Return name0 + first0
            If SortIndex = 14 Then Return ph0
            If SortIndex = 15 Then Return MOB0
            ' Rearranges characters 7 to 10, 4 to 5 and 1 to 2 of lastdate0 into year, month and
            ' day order so text comparison gives date order.
            If SortIndex = 16 Then Return Mid(lastdate0, 7, 4) + Mid(lastdate0, 4, 2) + Mid(lastdate0, 1, 2)
            ' Applies the same rearrangement to credact0.
            If SortIndex = 17 Then Return Mid(credact0, 7, 4) + Mid(credact0, 4, 2) + Mid(credact0, 1, 2)
            If SortIndex = 18 Then Return contact0
            If SortIndex = 19 Then Return add0
            If SortIndex = 20 Then Return post0
            ' Trim removes spare10's padding so spare20 follows its text directly.
            If SortIndex = 21 Then Return Trim(spare10) + spare20
            If SortIndex = 22 Then Return code0
            Return custnum0
        End Function
    End Structure
#End Region
#Region "Notes and recent customer"
    Public rcb0 As recentcust
    Public Structure recentcust
        <VBFixedString(35)> Public recentcust0 As String 'memo
    End Structure
    Public notes0 As notes
    Public Structure notes
        <VBFixedString(2000)> Public TextNotes0 As String 'Note pad
    End Structure
#End Region
#Region "custBank detail checking"
    Public custbank0 As cbank
    Public Structure cbank
        <VBFixedString(25)> Public CustBankName0 As String
        <VBFixedString(28)> Public CustBankBranch0 As String
        <VBFixedString(28)> Public CustBankActName0 As String
        <VBFixedString(30)> Public description0 As String
        <VBFixedString(17)> Public BsbCard0 As String 'EftPos
    End Structure
#End Region
#Region "contact details"
    Public contactaray0 As caray
    Public Structure caray
        ''' <summary>
        ''' Upper bound 750; getInvoiceContactF reads only indexes 0 to 4 when choosing a contact.
        ''' </summary>
        <VBFixedArray(750)> Public cLine0() As contactline
    End Structure


    ''' <summary>
    ''' Contact line of 150 characters; ctype0 and ctag0 are the flags getInvoiceContactF tests.
    ''' </summary>
    Public Structure contactline
        <VBFixedString(30)> Public contactname0 As String
        <VBFixedString(25)> Public cposition0 As String
        <VBFixedString(14)> Public cph0 As String
        <VBFixedString(14)> Public cfax0 As String
        <VBFixedString(14)> Public cMOB0 As String
        <VBFixedString(48)> Public cemail0 As String
        <VBFixedString(1)> Public ctag0 As String
        <VBFixedString(1)> Public ctype0 As String
        <VBFixedString(3)> Public cemaillink0 As String
    End Structure
#End Region
#Region "Aged file"
    Public age0() As agearray
    Public agetemp0() As agearray
    Public ageEndi As Integer
    Public agelistnum As Integer
    Public agelistindex As Integer
    Public asort As Integer
    Public agebooks As String

    ''' <summary>
    ''' Aged-balance entry: seven fixed-width text fields followed by Decimal amounts held in
    ''' memory, which carry no width attribute.
    ''' </summary>
    Structure agearray
        <VBFixedString(40)> Public actnam0 As String 'act name
        <VBFixedString(5)> Public actrecnum0 As String 'acc recnum
        <VBFixedString(14)> Public phone0 As String 'phone and post
        <VBFixedString(14)> Public mob0 As String
        <VBFixedString(1)> Public md0 As String
        <VBFixedString(1)> Public email0 As String
        <VBFixedString(1)> Public showtag0 As String


        Public currAge As Decimal
        Public dueAge As Decimal
        Public OdueAge As Decimal
        Public totAge As Decimal
        Public credlimit As Decimal
        Public daysAge As Decimal
        Public terms As Decimal
        ''' <summary>
        ''' Builds sort keys for SortIndex 1 to 10; amounts are zero-padded to thirteen characters
        ''' with two decimals so text order follows numeric order. Zero and out-of-range values
        ''' order by account name through the Else.
        ''' </summary>
        Public Overrides Function ToString() As String
            If SortIndex > 0 And SortIndex < 11 Then
                If SortIndex = 0 Then Return actnam0
                If SortIndex = 1 Then Return Format(daysAge, "00000")
                If SortIndex = 2 Then Return Format(currAge, "0000000000.00")
                If SortIndex = 3 Then Return Format(dueAge, "0000000000.00")
                If SortIndex = 4 Then Return Format(OdueAge, "0000000000.00")
                If SortIndex = 5 Then Return Format(totAge, "0000000000.00")
                ' Terms padded to five digits, then md0: terms 30 gives "00030".
                If SortIndex = 6 Then Return Format(terms, "00000") + md0
                If SortIndex = 7 Then Return (phone0)
                If SortIndex = 8 Then Return (mob0)
                If SortIndex = 9 Then Return (email0)
                If SortIndex = 10 Then Return Format(Val(actrecnum0), "00000")
            Else
                Return actnam0
            End If
        End Function
    End Structure
#End Region
    ''' <summary>
    ''' 20 is the width of pgroup.groupname0.
    ''' </summary>
    Public pgroupln As Integer = 20
#Region "parts variable And file"
    Public partrec0 As Partrec
    Public linkpartrec0 As Partrec
    Public part0() As Partrec
    Public parttemp0() As Partrec
    Public partarayENDI As Integer
    Public temparayENDI As Integer
    ''' <summary>
    ''' Upper bound 100, so 101 group names; group0 below holds six strings.
    ''' </summary>
    Public pgroup0(100) As pgroup
    Public group0(5) As String
    Public plistnum As Integer

    Public partnew As Integer
    Public partrecnum As Integer
    Public buildFileNum As Integer
    Public CHECKPart0 As Partrec
    Public Buildrec0 As Partrec
    Public Structure pgroup
        <VBFixedString(20)> Public groupname0 As String
    End Structure

    ''' <summary>
    ''' Part record; the widths total 448, the partln value.
    ''' </summary>
    Public Structure Partrec
        <VBFixedString(5)> Public recordNum0 As String
        <VBFixedString(15)> Public groupNam0 As String
        <VBFixedString(15)> Public partnum0 As String
        <VBFixedString(45)> Public partname0 As String
        <VBFixedString(20)> Public catalogNum0 As String
        <VBFixedString(15)> Public LinkPartNum0 As String
        <VBFixedString(6)> Public LinkPartQut0 As String
        <VBFixedString(5)> Public LinkPartrecnum0 As String
        <VBFixedString(1)> Public minstk0 As String
        <VBFixedString(1)> Public Points0 As String 'true false
        <VBFixedString(1)> Public Musthave0 As String
        <VBFixedString(1)> Public Build0 As String
        <VBFixedString(1)> Public AskQut0 As String
        <VBFixedString(1)> Public AskPrice0 As String
        <VBFixedString(1)> Public AskDiscount0 As String
        <VBFixedString(1)> Public AskCostAt0 As String 'ask cost on bought part ask to change bought and cost = gst
        <VBFixedString(10)> Public buy0 As String
        <VBFixedString(10)> Public cost0 As String
        <VBFixedString(4)> Public tax0 As String
        <VBFixedString(10)> Public wholeSale0 As String 'wholesale
        <VBFixedString(10)> Public Bulk0 As String
        <VBFixedString(10)> Public Trade0 As String
        <VBFixedString(10)> Public Retail0 As String
        <VBFixedString(3)> Public RollBackCode0 As String
        <VBFixedString(1)> Public RBPoints0 As String
        <VBFixedString(10)> Public buy20 As String
        <VBFixedString(10)> Public cost20 As String

        <VBFixedString(10)> Public wholeSale20 As String 'wholesale
        <VBFixedString(10)> Public bulk20 As String
        <VBFixedString(10)> Public Trade20 As String
        <VBFixedString(10)> Public Retail20 As String

        <VBFixedString(6)> Public PerPack0 As String 'quatity of parts included or packed in one price 'requires a page to show the dic full parts and price
        <VBFixedString(6)> Public NormHeld0 As String
        <VBFixedString(6)> Public ReOrderAt0 As String
        <VBFixedString(8)> Public Stock0 As String
        <VBFixedString(6)> Public OnOrder0 As String
        <VBFixedString(5)> Public PartDate0 As String
        <VBFixedString(5)> Public SuppAct0 As String
        <VBFixedString(1)> Public AddValInStock0 As String

        <VBFixedString(1)> Public TaxBeforMarkup0 As String
        <VBFixedString(3)> Public categoryNum0 As String
        <VBFixedString(1)> Public TempTag0 As String
        <VBFixedString(1)> Public NoPrint0 As String
        <VBFixedString(1)> Public Documents0 As String

        <VBFixedString(35)> Public partpict0 As String
        <VBFixedString(6)> Public bin0 As String
        <VBFixedString(1)> Public Hire0 As String
        <VBFixedString(6)> Public backord0 As String
        <VBFixedString(6)> Public oldStock0 As String
        <VBFixedString(50)> Public partnote0 As String
        <VBFixedString(4)> Public Height0 As String
        <VBFixedString(4)> Public Width0 As String
        <VBFixedString(4)> Public Thick0 As String
        <VBFixedString(8)> Public Weight0 As String
        <VBFixedString(1)> Public tagopen0 As String

        <VBFixedString(11)> Public Spare0 As String
        ''' <summary>
        ''' Builds the sort key for SortIndex 0 to 10; any other value orders by part number, then
        ''' catalogue number.
        ''' </summary>
        Public Overrides Function ToString() As String
            If SortIndex >= 0 And SortIndex < 11 Then
                ' Record number padded to five digits, so "42" gives "00042", which sorts before
                ' "00100".
                If SortIndex = 0 Then Return Format(Val(recordNum0), "00000")
                If SortIndex = 1 Then Return partnum0 & catalogNum0
                If SortIndex = 2 Then Return partname0 & partnum0
                If SortIndex = 3 Then Return catalogNum0 & partnum0
                ' Price order uses the tier whose check box on InvTopForm is ticked, testing
                ' wholesale, bulk, trade and retail in that order, so the first ticked box wins.
                ' The price is padded to 00000000.00 and the part number breaks ties.
                If SortIndex = 4 Then
                    If InvTopForm.WholeCk.Checked = True Then Return Format(Val(wholeSale0), "00000000.00") + partnum0
                    If InvTopForm.BulkCk.Checked = True Then Return Format(Val(Bulk0), "00000000.00") + partnum0
                    If InvTopForm.TradeCk.Checked = True Then Return Format(Val(Trade0), "00000000.00") + partnum0
                    If InvTopForm.RetailCk.Checked = True Then Return Format(Val(Retail0), "00000000.00") + partnum0
                End If

            Else
                Return partnum0 + catalogNum0
            End If
        End Function
    End Structure

    Public BUILDamt As Decimal

    Public buildpart As String
#End Region

#Region "scale convert"
    Public Weighttot As Decimal
    Public Heighttot As Decimal
    Public Widthtot0 As Decimal
    Public Thicktot As Decimal
    Public cubicTot As Decimal
    Public unitcubic As Decimal
#End Region
#Region "password checks"

    Public password As Integer
#End Region

#Region "password Setup"
    Public pinSetup0 As pinSetup
    Public pinUnlocked As Integer
    ''' <summary>
    ''' PIN and mail settings record; the widths total 500, the pinsetupln value.
    ''' </summary>
    Public Structure pinSetup
        <VBFixedString(4)> Public pinMaster0 As String 'Master pin = 1
        <VBFixedString(4)> Public pinBackup0 As String '
        <VBFixedString(4)> Public pinUNins0 As String ' Uninstal
        <VBFixedString(4)> Public pinPhone0 As String ' Phone
        <VBFixedString(4)> Public pinDiary0 As String ' Diary
        <VBFixedString(4)> Public pinPrice0 As String ' Change part prices in file
        <VBFixedString(4)> Public pinOrder0 As String ' Create expense Order 
        <VBFixedString(4)> Public pinCredit0 As String ' Credit and adjustments
        <VBFixedString(4)> Public pinPoint0 As String ' 
        <VBFixedString(4)> Public pinLedger0 As String ' Lodger
        <VBFixedString(4)> Public pinInvoice0 As String ' Invoice, Quotes ect
        <VBFixedString(4)> Public pinChangeIv0 As String ' Adjust Invoice 
        <VBFixedString(4)> Public pincredlimit0 As String ' Credit limit
        <VBFixedString(4)> Public pinChangeOrd0 As String 'change order
        <VBFixedString(4)> Public pinChangePos0 As String
        <VBFixedString(4)> Public pinChangeSk0 As String
        <VBFixedString(4)> Public pinArchive0 As String ' Archive
        <VBFixedString(4)> Public pinPosSetup0 As String ' Set up Posistions
        <VBFixedString(4)> Public pinwages0 As String
        <VBFixedString(1)> Public SSL0 As String
        <VBFixedString(3)> Public port0 As String
        <VBFixedString(12)> Public notused0 As String
        <VBFixedString(40)> Public EmailAdd0 As String
        <VBFixedString(1)> Public useOutlook0 As String
        <VBFixedString(2)> Public user0 As String
        <VBFixedString(1)> Public catsort0 As String
        <VBFixedString(4)> Public PhComPort0 As String
        <VBFixedString(6)> Public PhBaudRate0 As String
        <VBFixedString(40)> Public smtpUser0 As String
        <VBFixedString(1)> Public GetContacts0 As String
        <VBFixedString(50)> Public EmailSMTP0 As String
        <VBFixedString(1)> Public AcctCk0 As String
        <VBFixedString(1)> Public NameCk0 As String
        <VBFixedString(1)> Public InvoiceCk0 As String
        <VBFixedString(1)> Public chekCk0 As String
        <VBFixedString(1)> Public DesCk0 As String
        <VBFixedString(1)> Public OrderCk0 As String
        <VBFixedString(1)> Public RemitCk0 As String
        <VBFixedString(1)> Public DepositCk0 As String
        <VBFixedString(1)> Public bknamCk0 As String
        <VBFixedString(1)> Public AccNamCk0 As String
        <VBFixedString(1)> Public BranchCk0 As String
        <VBFixedString(1)> Public MaxList0 As String
        <VBFixedString(1)> Public Maxheight0 As String
        <VBFixedString(1)> Public scrollbut0 As String
        <VBFixedString(1)> Public autoKeys0 As String
        <VBFixedString(1)> Public keysOn0 As String
        <VBFixedString(1)> Public letterheadnum0 As String
        <VBFixedString(1)> Public autohideoff0 As String
        <VBFixedString(100)> Public cloudDrive0 As String
        <VBFixedString(1)> Public bulkdepCk0 As String
        <VBFixedString(20)> Public smtpPassword0 As String
        <VBFixedString(124)> Public spare0 As String
    End Structure
#End Region
#Region "Stickers"
    Public stickercount As Integer
    Public Sticker0() As Sticker
    Public stkHeight As Integer
    Public stkWidth As Integer
    Public stkPageTop As Integer
    Public stkPageLeft As Integer
    Public NumColumns As Integer
    Public BusNameTop As Integer
    Public AddressTop As Integer
    Public PriceLeft As Integer
    Public PcodeTop As Integer
    Public NoteTop As Integer
    Public settingsLoaded As Integer
    Public startrow As Integer
    Public LeftMargin As Integer

    Public rightMargin As Integer
    Public StkPrint As Integer
    Public PhSetup0 As phSetup

    ''' <summary>
    ''' Sticker entry of 284 characters.
    ''' </summary>
    Public Structure Sticker
        <VBFixedString(5)> Public custnum0 As String
        <VBFixedString(40)> Public name0 As String
        <VBFixedString(15)> Public first0 As String
        <VBFixedString(30)> Public contact0 As String
        <VBFixedString(40)> Public add0 As String
        <VBFixedString(30)> Public city0 As String
        <VBFixedString(8)> Public post0 As String
        <VBFixedString(16)> Public spare10 As String
        <VBFixedString(100)> Public Note0 As String
    End Structure
    Public Structure phSetup
        <VBFixedString(1)> Public findName0 As String 'to find in cust list
        <VBFixedString(1)> Public findFirstName0 As String
        <VBFixedString(1)> Public findAddress0 As String
        <VBFixedString(1)> Public findCity0 As String
        <VBFixedString(1)> Public findPostCode0 As String
        <VBFixedString(1)> Public findPhone0 As String
        <VBFixedString(1)> Public findContact0 As String
        <VBFixedString(1)> Public findSpare0 As String
        <VBFixedString(1)> Public findCode0 As String
        <VBFixedString(1)> Public findmob0 As String
        <VBFixedString(1)> Public findemail0 As String
        <VBFixedString(3)> Public TOPaline0 As String
        <VBFixedString(3)> Public LEFTaline0 As String
        <VBFixedString(3)> Public pagetop0 As String
        <VBFixedString(3)> Public pageleft0 As String
        <VBFixedString(5)> Public Vgap0 As String
        <VBFixedString(5)> Public stkWidth0 As String
        <VBFixedString(1)> Public colAcross0 As String
        <VBFixedString(3)> Public LeftMargin0 As String
        <VBFixedString(3)> Public RightMargin0 As String
        <VBFixedString(100)> Public stickNote0 As String
        <VBFixedString(1)> Public ShowName0 As String
        <VBFixedString(1)> Public ShowAddress0 As String
        <VBFixedString(1)> Public showPrice0 As String
        <VBFixedString(1)> Public shownote0 As String
        <VBFixedString(1)> Public PcodeRightJust0 As String
        <VBFixedString(4)> Public TopName0 As String
        <VBFixedString(4)> Public Topaddress0 As String
        <VBFixedString(4)> Public topPcode0 As String
        <VBFixedString(4)> Public TopNote0 As String
        <VBFixedString(2)> Public fontName0 As String
        <VBFixedString(2)> Public fontaddress0 As String
        <VBFixedString(2)> Public fontPcode0 As String
        <VBFixedString(2)> Public fontnote0 As String
        <VBFixedString(50)> Public fontStickerName0 As String 'final font
        <VBFixedString(1)> Public fontBold0 As String
        <VBFixedString(1)> Public fontItalic0 As String
        <VBFixedString(1)> Public LettLandscape0 As String
        <VBFixedString(3)> Public letTOPaline0 As String
        <VBFixedString(3)> Public letLEFTaline0 As String
        <VBFixedString(1)> Public showGreet0 As String
        <VBFixedString(15)> Public greetWord0 As String
        <VBFixedString(20)> Public greetName0 As String
        <VBFixedString(1)> Public showPoints0 As String
        <VBFixedString(8)> Public StartPoints0 As String
        <VBFixedString(8)> Public PointsPerDoll0 As String
        <VBFixedString(100)> Public Pointsmessage0 As String
        <VBFixedString(50)> Public fontLettName0 As String 'final font
        <VBFixedString(1)> Public lettfontBold0 As String
        <VBFixedString(1)> Public lettfontItalic0 As String
        <VBFixedString(2)> Public lettfontsize0 As String
        <VBFixedString(40)> Public docketName0 As String 'name of docket file to be used
        <VBFixedString(485)> Public spare0 As String
    End Structure
#End Region
#Region "Build Part Variable"
    Public PartBuild0() As PartBuild
    Public buildendi As Integer
    Public buildtag As Integer
    Public bldfile As String
    ''' <summary>
    ''' 96 is the sum of the PartBuild field widths: 5 + 15 + 20 + 45 + 6 + 5.
    ''' </summary>
    Public buildln As Integer = 96
    Public Structure PartBuild
        <VBFixedString(5)> Public recBnum0 As String
        <VBFixedString(15)> Public partnum0 As String
        <VBFixedString(20)> Public catalogNum0 As String
        <VBFixedString(45)> Public partname0 As String
        <VBFixedString(6)> Public PartQty0 As String
        <VBFixedString(5)> Public Partfilenum0 As String
    End Structure
#End Region

    Public eSentOkTag As Integer
    Public sec As Integer
    Public emlcnt As Integer
    Public payoptPrn As Integer
    Public printToT As Integer
#Region "variable set for scan and print date"
    Public loadtest As Integer
#End Region


#Region "todays Date set and tax year"
    ''' <summary>
    ''' Declared with no type, so it is an Object; loaddate stores a seven-character month-dash-year
    ''' string in it.
    ''' </summary>
    Public todayDate0
    Public datemonth0 As String
    Public datedash0 As String
    Public dateyear0 As String
    Public dateday0 As String
    Public paydatemonth0 As String
    Public paydateyear0 As String
    Public paydateday0 As String
    Public firstmonth As Integer
    Public lastmonth As Integer
    ''' <summary>
    ''' Seven characters, the length of a two-digit month, a dash and a four-digit year.
    ''' </summary>
    <VBFixedString(7)> Public filedate0 As String
    ''' <summary>
    ''' loaddate sets this to year × 360 + month × 30 + day.
    ''' </summary>
    Public todaynumber As Double
    Public emailType As Integer
    Public sYear As Integer
    Public sMon As Integer
    Public sDay As Integer
    Public pMon As Integer
    Public sTodaynumber As Double
#End Region
#Region "General set up and file selected"
    Public NetPath As String
    Public computer As String
    Public pin As String ' pin for diary, ledger, control , update Printer Name
    Public memoPath As String
    Public listtype As Decimal
    Public listreturn As Integer
    Public invreturn As Integer
    Public finddata As String
    Public toptext As String
    Public listtot As Decimal
    Public sublisttot As Decimal
    Public listpaid As Decimal
    Public sublistpaid As Decimal
    Public listNPaid As Decimal
    Public sublistNPaid As Decimal
    Public listallnum As Integer
    Public listallindex As Integer
    Public listJobNum As Integer
    Public listJobIndex As Integer
    Public viewtype As Integer
    Public doctype As Integer
    Public nopt As Integer


#End Region

    Public banklistindex As Integer
#Region "// time date file"

    Public current() As Decimal
    Public Due() As Decimal
    Public overDue() As Decimal
    Public Ovduecnt As Decimal
    Public Duecnt As Decimal
#End Region


    Public DocManType As Integer
    Public FILENAME As String

    ''' <summary>
    ''' Upper bound 9, so ten colours.
    ''' </summary>
    Public colorbut(9) As Color

    Public dialogkeytag As Integer

    ''' <summary>
    ''' Builds an opaque Color from three components; CByte raises an OverflowException for any
    ''' value outside 0 to 255.
    ''' </summary>
    Public Function RGB(ByVal redn As Integer, ByVal greenn As Integer, ByVal bluen As Integer) As Color
        Return Color.FromArgb(CByte(redn), CByte(greenn), CByte(bluen))
    End Function

    Public Function CapsLock() As Boolean
        Return My.Computer.Keyboard.CapsLock
    End Function
    ''' <summary>
    ''' Capitalises text. lcaseAll = 1 lowercases everything first. When the trimmed text has two or
    ''' more characters, the first character is upper-cased. With notAllwords = 0, every character
    ''' after a space, period or comma is upper-cased too, and characters outside letters, digits
    ''' and .,&amp;/\-_*()# become spaces. Example with lcaseAll = 1: "o'NEIL" becomes "o'neil" and
    ''' then "O Neil", because the apostrophe turns into a space. The length never changes, since
    ''' Mid assignment replaces characters in place.
    ''' </summary>
    Public Function BCaseF(ByVal textdata As String, Optional ByVal lcaseAll As Integer = 0, Optional ByVal notAllwords As Integer = 0) As String
        If lcaseAll = 1 Then textdata = LCase(textdata)
        ' Text with fewer than two non-blank characters is returned as it stands, lowercased if
        ' lcaseAll = 1.
        If Trim(textdata).Length < 2 Then

            UCase(textdata & " ")
            Return textdata

        Else
            Mid(textdata, 1, 1) = UCase(Mid(textdata, 1, 1))
            If notAllwords = 0 Then
                For X = 2 To Len(textdata)
                    ' Characters are tested in upper case, so lowercase letters pass; a space is
                    ' not in the list, so it is simply replaced by a space.
                    If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ.,1234567890&/\-_*()#", UCase(Mid(textdata, X, 1))) = 0 Then Mid(textdata, X, 1) = " "
                    ' Looks at the previous character after its own replacement, so a character
                    ' turned into a space also capitalises the one after it.
                    If Mid(textdata, X - 1, 1) = " " Or Mid(textdata, X - 1, 1) = "." Or Mid(textdata, X - 1, 1) = "," Then _
              Mid(textdata, X, 1) = UCase(Mid(textdata, X, 1))

                Next
            End If
            Return textdata
        End If
    End Function

    ''' <summary>
    ''' Repeats a key into a ListView while a key or button is held. It sends keystr once and waits
    ''' while the stopwatch reading stays under 500 ms. If keyrept is still 1 after that, it keeps
    ''' resending until keyrept becomes 0. The optional timer is disabled throughout and re-enabled
    ''' on both exits.
    ''' </summary>
    Public Sub keyRepeat(ByVal keystr As String, ByRef list As ListView, ByRef timer1 As Timer)
        If timer1 IsNot Nothing Then
            timer1.Enabled = False
        End If


        ' Other code must set keyrept back to 0 from an event handled during DoEvents; otherwise
        ' the second loop never ends.
        keyrept = 1
        Dim utime As Integer
        list.Focus()
        ' Passing True makes SendKeys wait until the keystroke is processed.
        My.Computer.Keyboard.SendKeys(keystr, True)
        Dim CTime As System.Diagnostics.Stopwatch = New System.Diagnostics.Stopwatch()

        CTime.Start()

        ' Pumps messages so release handlers can clear keyrept; clearing it inside this window
        ' counts as a single press.
        While CTime.Elapsed.Milliseconds < 500
            Application.DoEvents()
            If keyrept = 0 Then
                If timer1 IsNot Nothing Then
                    timer1.Enabled = True
                End If
                Exit Sub
            End If
        End While
        CTime.Reset()
        Application.DoEvents()
        While keyrept <> 0
            My.Computer.Keyboard.SendKeys(keystr, True)
            ' An empty counting loop serves as the delay between repeats, so its length depends on
            ' processor speed.
            For utime = 1 To 20000000
            Next
            Application.DoEvents()
            ' Focus is reclaimed on each pass because DoEvents may let it move, and SendKeys goes
            ' to the focused control.
            list.Focus()
        End While
        If timer1 IsNot Nothing Then
            timer1.Enabled = True
        End If
    End Sub

#Region "functions"
    ''' <summary>
    ''' Resets a header to blank fields and defaults for a new document: term "07", rate "R", md
    ''' "D", contact 1, service person "00" and flags "0", with today's date in IDay0, IMonth0,
    ''' IYear0 and crdate0. recordnum0 keeps its value.
    ''' </summary>
    Sub cleanInvTop(ByRef invtopclean0 As InvTop)
        ' Refreshes dateday0, datemonth0 and dateyear0 so the dates below are today's.
        loaddate()
        invtopclean0.IPre0 = Space(1)
        invtopclean0.Stat0 = Space(1)
        invtopclean0.printStat0 = "0"
        ' Two characters, a space and then "0", so Val reads zero and the value fills the width of
        ' PageLen0.
        invtopclean0.PageLen0 = " 0"
        invtopclean0.Page2recnum0 = Space(5)
        invtopclean0.Actnum0 = Space(5)
        invtopclean0.LinkedActnum0 = Space(5)
        invtopclean0.name0 = Space(40)
        invtopclean0.first0 = Space(15)
        invtopclean0.contact0 = Space(30)
        invtopclean0.add0 = Space(50)
        invtopclean0.city0 = Space(40)
        invtopclean0.post0 = Space(8)
        invtopclean0.Dadd0 = Space(50)
        invtopclean0.Dcity0 = Space(40)
        invtopclean0.Dpost0 = Space(8)
        invtopclean0.add2tag0 = "0"
        invtopclean0.sentEmail0 = "0"
        invtopclean0.ph0 = Space(14)
        invtopclean0.fax0 = Space(14)
        invtopclean0.MOB0 = Space(14)
        invtopclean0.term0 = "07"
        invtopclean0.rate0 = "R"
        invtopclean0.md0 = "D"
        invtopclean0.IDay0 = dateday0
        invtopclean0.IMonth0 = datemonth0
        invtopclean0.IYear0 = dateyear0
        invtopclean0.order0 = Space(16)
        invtopclean0.spare10 = Space(16)
        invtopclean0.code0 = Space(16)
        invtopclean0.job0 = Space(16)
        invtopclean0.taxnum0 = Space(14)
        ' Joining year, month and day gives crdate0's eight characters in sortable order.
        invtopclean0.crdate0 = dateyear0 + datemonth0 + dateday0
        invtopclean0.invTotal0 = Space(11)
        invtopclean0.PartPaid0 = Space(10)
        invtopclean0.LabourTot0 = Space(10)
        invtopclean0.invtaxtot0 = Space(10)
        invtopclean0.ProfitXTaxTot0 = Space(10)
        invtopclean0.pointBAL0 = Space(14)
        invtopclean0.Staff0 = Space(2)
        invtopclean0.contactnum0 = "1"
        invtopclean0.PaymentType0 = Space(10)
        invtopclean0.locktag0 = "0"
        invtopclean0.doctag0 = "0"
        invtopclean0.hiretag0 = "0"
        invtopclean0.ArayRecNum0 = Space(5)
        invtopclean0.time0 = Space(5)
        invtopclean0.pda0 = Space(5)
        invtopclean0.ServiceMan0 = "00"
        invtopclean0.JobStat0 = "0"
        invtopclean0.Jobclass0 = Space(1)
        invtopclean0.JobHours0 = Space(4)
        invtopclean0.emailIv0 = Space(48)
        invtopclean0.spare20 = Space(10)
        invtopclean0.spare0 = Space(30)
    End Sub
    ''' <summary>
    ''' Resets a line to blanks, with defaults drawn from the setup record; unlike cleanInvTop, it
    ''' blanks recordNum0 too.
    ''' </summary>
    Sub cleanInvline(ByRef invLineClean0 As InvLine)
        invLineClean0.recordNum0 = Space(5)
        invLineClean0.FileName0 = Space(8)
        invLineClean0.Qty0 = Space(6)
        invLineClean0.partnum0 = Space(15)
        invLineClean0.partname0 = Space(45)
        invLineClean0.Points0 = Trim(AllSetup0.PointsPerDoll0) 'this is the default pointyn for parts but will not come across into invoice
        invLineClean0.cost0 = Space(10)
        invLineClean0.tax0 = Space(4)
        invLineClean0.Sell0 = Space(10)
        ' "0" plus nine spaces fills the ten characters while Val still reads zero.
        invLineClean0.Retail0 = "0" + Space(9)
        ' Val followed by ToString turns blank setup text into "0", while "1" stays "1".
        invLineClean0.TaxBeforMarkup0 = (Val(AllSetup0.TaxBeforMarkup0).ToString())
        invLineClean0.bin0 = Space(6)
        invLineClean0.linkQty0 = Space(6)
        invLineClean0.spare0 = " "

    End Sub
    ''' <summary>
    ''' Resets the shared suppRec0 for a new supplier: rate "C", terms "7" with md "D", account type
    ''' "1" and contact 1. custnum0 is left untouched, and most fields get a single space rather
    ''' than their full width.
    ''' </summary>
    Sub ClearSuppRecord()
        ' name0 is set to an empty string here, while ClearcustRecord sets it to a space.
        suppRec0.name0 = ""
        suppRec0.rate0 = "C"
        suppRec0.term0 = "7"
        suppRec0.md0 = "D"
        suppRec0.pointYN0 = "0"
        suppRec0.first0 = " "
        suppRec0.contact0 = " "
        suppRec0.add0 = "  "
        suppRec0.city0 = " "
        suppRec0.post0 = " "
        suppRec0.ph0 = " "
        suppRec0.fax0 = " "
        suppRec0.MOB0 = " "
        suppRec0.spare10 = " "
        suppRec0.code0 = " "
        suppRec0.pointBAL0 = "0"
        suppRec0.lastinv0 = " "
        suppRec0.lastdate0 = " "
        suppRec0.md0 = "D"
        suppRec0.credact0 = " "
        suppRec0.taxnum0 = " "
        suppRec0.serday0 = " "
        suppRec0.email0 = " "
        suppRec0.LINK0 = " "
        suppRec0.add2Tag0 = "0"
        suppRec0.Dadd0 = " "
        suppRec0.Dcity0 = " "
        suppRec0.Dpost0 = " "
        suppRec0.locktag0 = "0"
        suppRec0.doc0 = "0"
        suppRec0.ccat0 = "0"
        suppRec0.ActToPay0 = "0"
        suppRec0.ActType0 = "1"
        suppRec0.spare0 = Space(13)
        suppRec0.employtag0 = " "
        suppRec0.contactNum0 = "1"
        suppRec0.chTag0 = " "
        suppRec0.nogstTag0 = " "
        suppRec0.deActive0 = " "
        suppRec0.CredLimit0 = " "
        suppRec0.spare20 = " "
        suppRec0.SMSF0 = " "
        suppRec0.SupWAdd0 = " "
        suppRec0.free0 = " "
    End Sub
    ''' <summary>
    ''' Resets custrec0 for a new customer; it differs from ClearSuppRecord in rate "R", terms "5"
    ''' and account type "0", and it also leaves custnum0 alone.
    ''' </summary>
    Sub ClearcustRecord()
        custrec0.name0 = " "
        custrec0.first0 = " "
        custrec0.contact0 = " "
        custrec0.add0 = "  "
        custrec0.city0 = " "
        custrec0.post0 = " "
        custrec0.ph0 = " "
        custrec0.fax0 = " "
        custrec0.MOB0 = " "
        custrec0.term0 = "5"
        custrec0.spare10 = " "
        custrec0.code0 = " "
        custrec0.pointYN0 = "0"
        custrec0.pointBAL0 = "0"
        custrec0.lastinv0 = " "
        custrec0.lastdate0 = " "
        custrec0.rate0 = "R"
        custrec0.md0 = "D"
        custrec0.credact0 = " "
        custrec0.taxnum0 = " "
        custrec0.serday0 = " "
        custrec0.email0 = " "
        custrec0.LINK0 = " "
        custrec0.add2Tag0 = "0"
        custrec0.Dadd0 = " "
        custrec0.Dcity0 = " "
        custrec0.Dpost0 = " "
        custrec0.locktag0 = "0"
        custrec0.doc0 = "0"
        custrec0.ccat0 = "0"
        custrec0.ActToPay0 = "0"
        custrec0.ActType0 = "0"
        custrec0.spare0 = Space(13)
        custrec0.employtag0 = " "
        custrec0.contactNum0 = "1"
        custrec0.chTag0 = " "
        custrec0.nogstTag0 = " "
        custrec0.deActive0 = " "
        custrec0.CredLimit0 = " "
        custrec0.spare20 = " "
        custrec0.SMSF0 = " "
        custrec0.SupWAdd0 = " "
        custrec0.free0 = " "
    End Sub

    ''' <summary>
    ''' Resets a part to blanks and defaults: stock "0", points flags "1", AddValInStock "Y", the
    ''' default tax from AllSetup0 and "0" for the other flags. recordNum0 keeps its value.
    ''' </summary>
    Sub clearpart(ByRef partclear0 As Partrec)

        partclear0.groupNam0 = Space(15)
        partclear0.partnum0 = Space(15)
        partclear0.partname0 = Space(45)
        partclear0.catalogNum0 = Space(20)
        partclear0.LinkPartNum0 = Space(15)
        partclear0.LinkPartQut0 = Space(6)
        partclear0.LinkPartrecnum0 = Space(5)
        partclear0.minstk0 = "0"
        partclear0.Points0 = "1"
        partclear0.Musthave0 = "0"
        partclear0.Build0 = "0"
        partclear0.AskQut0 = "0"
        partclear0.AskPrice0 = "0"
        partclear0.AskDiscount0 = "0"
        partclear0.AskCostAt0 = "0"
        partclear0.buy0 = Space(10)
        partclear0.cost0 = Space(10)
        partclear0.tax0 = AllSetup0.taxdefault0
        partclear0.wholeSale0 = Space(10)
        partclear0.Bulk0 = Space(10)
        partclear0.Trade0 = Space(10)
        partclear0.Retail0 = Space(10)
        partclear0.RollBackCode0 = Space(3)
        partclear0.RBPoints0 = "1"
        partclear0.buy20 = Space(10)
        partclear0.cost20 = Space(10)
        partclear0.wholeSale20 = Space(10)
        partclear0.bulk20 = Space(10)
        partclear0.Trade20 = Space(10)
        partclear0.Retail20 = Space(10)
        partclear0.PerPack0 = Space(6)
        partclear0.NormHeld0 = Space(6)
        partclear0.ReOrderAt0 = Space(6)
        ' "0" plus spaces fills the eight characters with text that Val reads as zero; backord0
        ' gets the same treatment at six characters.
        partclear0.Stock0 = "0" + Space(7)
        partclear0.OnOrder0 = Space(6)
        partclear0.PartDate0 = Space(5)
        partclear0.SuppAct0 = Space(5)
        partclear0.AddValInStock0 = "Y"
        partclear0.TaxBeforMarkup0 = "0"
        partclear0.categoryNum0 = Space(3)
        partclear0.TempTag0 = "0"
        partclear0.NoPrint0 = "0"
        partclear0.Documents0 = Space(1)
        partclear0.partpict0 = Space(35)
        partclear0.bin0 = Space(6)
        partclear0.Hire0 = "0"
        partclear0.backord0 = "0" + Space(5)
        partclear0.oldStock0 = Space(6)
        partclear0.partnote0 = Space(50)
        partclear0.Height0 = Space(4)
        partclear0.Width0 = Space(4)
        partclear0.Thick0 = Space(4)
        partclear0.Weight0 = Space(8)
        partclear0.tagopen0 = "0"

        partclear0.Spare0 = Space(11)
    End Sub

    ''' <summary>
    ''' Sets the shared date fields from the system clock: day and month as two digits, the year as
    ''' four, todayDate0 as month-dash-year and todaynumber as a day count. It then recomputes the
    ''' tax year.
    ''' </summary>
    Public Sub loaddate()
        ' Str gives a positive number a leading space, so Mid from position 2 takes the four year
        ' digits; the month is padded the same way as on the lines below.
        todayDate0 = Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.LTrim(Str(Month(Now))), 2) & "-" & Mid(Str(Year(Now)), 2, 4)
        ' Prefixing "0" and keeping the right two characters pads the day: 7 becomes "07", while
        ' 17 stays "17".
        dateday0 = Right("0" & LTrim(Str(Microsoft.VisualBasic.DateAndTime.Day(Now))), 2)
        datemonth0 = Right("0" & LTrim(Str(Microsoft.VisualBasic.DateAndTime.Month(Now))), 2) : datedash0 = "-"
        dateyear0 = Mid(Str(Microsoft.VisualBasic.DateAndTime.Year(Now)), 2, 4)
        Dim dateDay As Integer = Val(dateday0)
        ' Uses 360-day years and 30-day months, so two dates one calendar month apart on the same
        ' day always differ by exactly 30, whatever the real length of the month.
        todaynumber = (Val(dateyear0) * 360) + (Val(datemonth0) * 30) + (dateDay)
        ' Runs last because TaxYearSet reads the datemonth0 and dateyear0 values set above.
        TaxYearSet()
    End Sub
    ''' <summary>
    ''' Derives firstmonth and lastmonth from the setup start month and sets taxyear to the year in
    ''' which the current tax year ends.
    ''' </summary>
    Sub TaxYearSet()
        firstmonth = Val(AllSetup0.startmonth0)
        ' Blank or out-of-range setup text gives firstmonth 7.
        If firstmonth < 1 Or firstmonth > 12 Then firstmonth = 7
        ' The tax year ends the month before it starts; firstmonth 1 wraps lastmonth round to 12.
        lastmonth = firstmonth - 1 : If lastmonth = 0 Then lastmonth = 12
        ' With firstmonth 7, lastmonth is 6: month 8 counts toward next year's number and month 6
        ' toward this year's. With firstmonth 1, no month exceeds 12, so taxyear is the calendar
        ' year.
        If Val(datemonth0) > lastmonth Then
            taxyear = Trim(Str(Val(dateyear0) + 1))
        Else
            taxyear = Trim(dateyear0)
        End If
    End Sub
    ''' <summary>
    ''' Returns the tax share of a part price, scaled from a full price and its tax: a full price of
    ''' 110 with tax 10 gives a ratio of 11, so subPrice 55 returns 5. Both steps round to four
    ''' decimals through Format and Val.
    ''' </summary>
    Function GettaxonsubF(ByVal subPrice As Decimal, ByVal FullPrice As Decimal, ByVal fullTaxamt As Decimal) As Decimal
        ' A zero part price or a zero full tax returns 0, which avoids dividing by a zero tax
        ' amount.
        If subPrice = 0 Or fullTaxamt = 0 Then Return 0
        ' The ratio goes into the shared module field tax, not a local, so code that reads tax
        ' afterwards sees it.
        tax = Val(Format(FullPrice / fullTaxamt, "0.0000"))
        Return Val(Format((subPrice / tax), "0.0000"))
    End Function
    ''' <summary>
    ''' Returns the tax amount of a price. With nogst 0 the price already includes tax and the tax
    ''' is extracted from it; otherwise tax is added on the cost. A zero cost with nogst 1 leaves
    ''' through Exit Function, which returns the Decimal default of 0.
    ''' </summary>
    Function GetTaxF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal TaxPer As Decimal, ByVal nogst As Decimal) As Decimal
        If costPrice = 0 And nogst = 1 Then
            Exit Function
        ElseIf nogst = 0 Then
            ' Tax inside a tax-inclusive price: 110 at 10% gives 110 / 110 × 10 = 10.
            Return ((FullPrice / (100 + TaxPer)) * TaxPer)
        Else
            ' Tax on top of cost: cost 50 at 10% gives 5; FullPrice is not used on this path.
            Return (costPrice * (TaxPer / 100))
        End If
    End Function

    ''' <summary>
    ''' Percentage markup of a price over cost after removing tax; a zero cost exits early and
    ''' returns 0 rather than dividing by zero.
    ''' </summary>
    Function GetMarkupF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal Taxper As Decimal, ByVal nogst As Decimal) As Decimal
        If costPrice = 0 Then Exit Function
        Dim Taxamt As Decimal
        If nogst = 0 Then
            Taxamt = ((FullPrice / (100 + Taxper)) * Taxper)
            ' Full price 110 at 10% with cost 50: the tax is 10, so the markup is (110 − 10 − 50)
            ' / 50 × 100 = 100.
            Return (((FullPrice - Taxamt - costPrice) / costPrice) * 100)
        Else
            ' Here tax is taken on cost: full price 110 and cost 50 at 10% give tax 5 and markup
            ' (110 − 5 − 50) / 50 × 100 = 110.
            Taxamt = (costPrice * (Taxper / 100))
            Return (((FullPrice - Taxamt - costPrice) / costPrice) * 100)
        End If
    End Function
    ''' <summary>
    ''' Same as GetMarkupF, but returns the markup as a fraction rather than a percentage: the first
    ''' example there gives 1 instead of 100.
    ''' </summary>
    Function TGetMarkupF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal Taxper As Decimal, ByVal nogst As Decimal) As Decimal
        If costPrice = 0 Then Exit Function
        Dim Taxamt As Decimal
        If nogst = 0 Then
            Taxamt = ((FullPrice / (100 + Taxper)) * Taxper)
            Return (((FullPrice - Taxamt - costPrice) / costPrice))
        Else
            Taxamt = (costPrice * (Taxper / 100))
            Return (((FullPrice - Taxamt - costPrice) / costPrice))
        End If
    End Function


    ''' <summary>
    ''' Inverse of GetMarkupF: builds a selling price from cost, percentage markup and tax rate.
    ''' </summary>
    Function GetSellF(ByVal costPrice As Decimal, ByVal markup As Decimal, ByVal Taxper As Decimal, ByVal nogst As Decimal) As Decimal
        Dim price As Decimal
        If nogst = 0 Then
            ' With nogst 0, tax is applied to the marked-up price: cost 50 with markup 100 gives
            ' 100, then 10% tax gives 110, and GetMarkupF(50, 110, 10, 0) returns 100 again.
            price = (costPrice + (costPrice * (markup / 100)))
            price = price + ((price * Taxper) / 100)
            Return price
        Else
            ' Otherwise tax and markup are both taken on cost: 50 + 5 + 50 = 105, and
            ' GetMarkupF(50, 105, 10, 1) returns 100.
            price = (costPrice + (costPrice * (Taxper / 100)))
            price = price + (costPrice * (markup / 100))
            Return price
        End If
    End Function

    ''' <summary>
    ''' Converts a month and calendar year to the tax-year number: with firstmonth 7, month 9 of
    ''' year Y returns Y + 1 and month 3 returns Y. It depends on the firstmonth set by TaxYearSet;
    ''' while firstmonth is still 0, lastmonth becomes -1 and every month returns Y + 1.
    ''' </summary>
    Public Function taxYearF(ByVal monthin As Integer, ByVal yearin As Integer) As Integer
        ' Also rewrites the shared lastmonth.
        lastmonth = firstmonth - 1 : If lastmonth = 0 Then lastmonth = 12
        If monthin > lastmonth Then Return yearin + 1 Else Return yearin
    End Function

    ''' <summary>
    ''' Reverse of taxYearF: gives the calendar year a month falls in within a tax year. With
    ''' firstmonth 7, month 9 of tax year Y falls in Y − 1 and month 3 falls in Y.
    ''' </summary>
    Public Function YearF(ByVal monthin As Integer, ByVal taxyearin As Integer) As Integer
        lastmonth = firstmonth - 1 : If lastmonth = 0 Then lastmonth = 12
        ' Zero means the current tax year, read from the taxyear text that TaxYearSet sets.
        If taxyearin = 0 Then taxyearin = Val(taxyear)
        If monthin > lastmonth Then Return taxyearin - 1 Else Return taxyearin
    End Function

    ''' <summary>
    ''' Picks which of the first five contact lines fills the header IvTopRec0, then copies that
    ''' line's name, phones and email into the header and into ivemailto. custrec0, contactaray0 and
    ''' IvTopRec0.Stat0 must be set beforehand.
    ''' </summary>
    Public Function getInvoiceContactF(ByVal def As Integer) As Boolean
        ' A zero or blank contact number is stored back as "1", so the default is the first line.
        If CInt(Val(custrec0.contactNum0)) = 0 Then custrec0.contactNum0 = "1"
        Dim getInvoiceContact As Integer
        ' Both the stored number and def are 1-based; subtracting 1 gives the array index, so def
        ' 3 starts at index 2.
        If def = 0 Then getInvoiceContact = Val(custrec0.contactNum0) - 1 Else getInvoiceContact = def - 1
        ' The first line whose ctype0 matches the document letter wins at once. Until one does,
        ' each line with ctag0 "1" replaces the choice, so the last tagged line scanned stands if
        ' none matches. Example: with Stat0 "Q", index 1 tagged and index 3 of type "3", the
        ' result is index 3, stored as contact number 4.
        For ix = 0 To 4
            If contactaray0.cLine0(ix).ctype0 = "1" And IvTopRec0.Stat0 = "N" Then getInvoiceContact = ix : GoTo oline
            If contactaray0.cLine0(ix).ctype0 = "1" And IvTopRec0.Stat0 = "H" Then getInvoiceContact = ix : GoTo oline 'Hire
            If contactaray0.cLine0(ix).ctype0 = "1" And IvTopRec0.Stat0 = "L" Then getInvoiceContact = ix : GoTo oline
            If contactaray0.cLine0(ix).ctype0 = "1" And IvTopRec0.Stat0 = "P" Then getInvoiceContact = ix : GoTo oline 'Posistion
            If contactaray0.cLine0(ix).ctype0 = "2" And IvTopRec0.Stat0 = "J" Then getInvoiceContact = ix : GoTo oline 'SAT
            If contactaray0.cLine0(ix).ctype0 = "3" And IvTopRec0.Stat0 = "Q" Then getInvoiceContact = ix : GoTo oline  'Quotes
            If contactaray0.cLine0(ix).ctype0 = "3" And IvTopRec0.Stat0 = "E" Then getInvoiceContact = ix : GoTo oline ' purchase orders
            If contactaray0.cLine0(ix).ctype0 = "4" And IvTopRec0.Stat0 = "B" Then getInvoiceContact = ix : GoTo oline  ' Orders 
            If contactaray0.cLine0(ix).ctype0 = "5" And IvTopRec0.Stat0 = "S" Then getInvoiceContact = ix : GoTo oline 'Statement
            If contactaray0.cLine0(ix).ctag0 = "1" Then getInvoiceContact = ix
        Next
oline:
        ' Stores the choice back as a 1-based number.
        IvTopRec0.contactnum0 = (getInvoiceContact + 1).ToString
        IvTopRec0.contact0 = contactaray0.cLine0(getInvoiceContact).contactname0
        IvTopRec0.ph0 = contactaray0.cLine0(getInvoiceContact).cph0
        IvTopRec0.fax0 = contactaray0.cLine0(getInvoiceContact).cfax0
        IvTopRec0.MOB0 = contactaray0.cLine0(getInvoiceContact).cMOB0
        IvTopRec0.emailIv0 = contactaray0.cLine0(getInvoiceContact).cemail0
        ivemailto = Trim(contactaray0.cLine0(getInvoiceContact).cemail0)
    End Function

    ''' <summary>
    ''' Paints a one-pixel border in the given colour inside a control's display area, from its
    ''' Paint handler; sender is late-bound and must have a DisplayRectangle.
    ''' </summary>
    Public Sub panborder(ByVal sender As Object, ByVal e As PaintEventArgs, ByVal redn As Integer, ByVal Greenn As Integer, ByVal Bluen As Integer)
        Dim p As New Pen(RGB(redn, Greenn, Bluen))
        Dim rect As Rectangle = sender.DisplayRectangle
        ' DrawRectangle covers width + 1 by height + 1 pixels, so one is taken off each to keep
        ' the right and bottom edges inside the area.
        rect.Height -= 1
        rect.Width -= 1
        e.Graphics.DrawRectangle(p, rect)
        ' A new Pen is created on every call, so it is disposed after each paint.
        p.Dispose()
    End Sub
    ''' <summary>
    ''' Dials a phone number through a modem on a serial port, holds the line while a message box is
    ''' open, then hangs up. Any runtime error goes to the err label, which reports it.
    ''' </summary>
    Public Sub DialComPort(ByVal Portnum As String, ByVal BaudRate As String, ByVal number As String)
        On Error GoTo err
        Dim Port As IO.Ports.SerialPort

        ' Val reads only leading digits, so a number that starts with a non-digit such as "("
        ' gives 0 and is rejected.
        If Val(number) = 0 Then MsgBox("No Phone Number was found", MsgBoxStyle.Critical) : Exit Sub
        ' Requires a port name beginning with "COM" and a nonzero baud rate.
        If Mid(Portnum, 1, 3) <> "COM" Or Val(BaudRate) = 0 Then MsgBox("No Phone Dialling  Setups found" + Chr(13) + "Check Setups in Phone Book", MsgBoxStyle.Critical) : Exit Sub
        ' Opens at the given baud rate with no parity, eight data bits and one stop bit.
        Port = New IO.Ports.SerialPort(Portnum, Val(BaudRate), IO.Ports.Parity.None, 8, IO.Ports.StopBits.One)
        ' WriteLine appends this NewLine after the carriage return and line feed already included
        ' in each command.
        Port.NewLine = System.Environment.NewLine
        Port.DiscardNull = False
        ' Uses XOn/XOff software flow control.
        Port.Handshake = IO.Ports.Handshake.XOnXOff
        ' Opening a busy or absent port raises an error that the err handler reports. The dial
        ' command that follows ends in a semicolon, which in the Hayes command set returns the
        ' modem to command mode after dialling. The message box then blocks until the user clicks
        ' OK.
        Port.Open()

        ' Send commands to the phone
        Port.WriteLine("AT&C1&D2" + "Dt " + number + ";" + Chr(13) + Chr(10))

        'disconnects when message btn is pressed

        MsgBox("Dialling " + number + " Please Pick Up Hand set and click Ok" + Chr(13) + "OR Press OK to Hang Up", MsgBoxStyle.Information)
        ' ATH hangs up once the message box is closed.
        Port.WriteLine("ATH" + Chr(13) + Chr(10))
        Port.Close()
        ' Exit Sub keeps the normal path out of the error handler below.
        Exit Sub

err:     ' Close the port if an error occurs.
        ' Shows the runtime error text from Err.Description.
        MsgBox("Phone dialling could not be completed" + Chr(13) + Err.Description, MsgBoxStyle.Critical)
        Port.Close()
    End Sub
#End Region

End Module
