' Holds the program's shared state and its fixed-width record layouts. Module-level fields carry
' the current document, account, part, running totals, date strings and settings between forms.
' Most Structures fix each field's width through VBFixedString or VBFixedArray, and length fields
' such as IvTopLn, partln, memoLn and SUln equal the summed widths of their layouts. Several
' layouts override ToString to build a key string chosen by the shared rwmod.SortIndex, padding
' numbers with zeros so that string order follows numeric and date order. Reset routines fill
' records with blanks and defaults, loaddate refreshes the date strings and then TaxYearSet, and
' the pricing functions convert between cost, markup, tax and sell price.
Imports System.IO.Ports

Module invModule

    Public bizName As String
    Public tagCompany As Int32

    Public caseShowMsg As Int32
    Public invformloaded As Int32
    Public conpos As Int32
    Public clip As Int32 '=0
    Public A As String
    Public B As String
    Public C As String
    Public F As String
    Public D As String
    Public Rub As String
    Public sel As String
    Public loadEcontacts As Int32
    Public tagpay1 As Int32
    Public I As Int32
    Public H As Int32
    Public J As Int32
    Public K As Int32
    Public P As Int32
    Public p2 As Int32
    Public Q As Int32
    Public N As Int32
    Public CNT As Int32
    Public copys As Int32
    ''' <summary>
    ''' Currency symbol prefix for the current culture, cut from the culture's formatted zero up to
    ''' its first "0". For "$0.00" the first "0" is at index 1, which gives "$". When a culture
    ''' writes the symbol after the number, the first "0" is at index 0 and no characters are taken.
    ''' </summary>
    Public CY As String = Left(Format(0, "c"), Format(0, "c").IndexOf("0"))
    ''' <summary>
    ''' Two-decimal number pattern: used as a Format pattern, 3.5 becomes "3.50" and 12 becomes
    ''' "12.00".
    ''' </summary>
    Public CF As String = "0.00"
    Public cat As Int32
    Public nogst As Int32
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
    Public keysfind As String
    Public ivemailto As String
    Public keyrept As Int32
    Public resync As Int32 = 0
    Public mailSent As Boolean = False
    Public taxL As String = "GST"
    Public Row As Int32
    Public lastrow As Int32
    Public taxchk As Int32
    Public partpay As Int32
    Public invoicenums As String
    Public lastrecin As String
    Public catnum As Int32
    Public catexit As Int32
    Public NetPath As String
    Public computer As String
    Public pin As String
    Public memoPath As String
    Public custlisttype As Int32
    Public password As Int32
    Public loadtest As Int32
    ''' <summary>
    ''' current() starts unallocated, while Due and overDue start with one element at index 0, so
    ''' any index beyond those bounds needs a ReDim first.
    ''' </summary>
    Public current() As Decimal
    Public Due(0) As Decimal
    Public overDue(0) As Decimal
    Public Ovduecnt As Decimal
    Public Duecnt As Decimal

    Public FILENAME As String
    Public partnew As Int32
    Public partrecnum As Int32
    Public plistnum As Int32
    Public setToQut As Int32
    Public DocManType As Int32
    Public pinUnlocked As Int32
    Public dialogkeytag As Int32
    Public redone As Int32
    Public eSentOkTag As Int32
    Public sec As Int32
    Public emlcnt As Int32
    Public payoptPrn As Int32
    Public printToT As Int32
    Public emailType As Int32
    Public TaxTotal As Decimal
    Public PointsTotal As Decimal
    Public ivlin As Int32
    Public emailCleantag As Int32
    Public defPrinter As String
    Public exportboxs As Int32
    Public xmlCleantag As Int32
    Public catlistType As Int32
    Public custnum As Int32
    Public catlistnum As Int32
    Public suppnum As Int32
    Public formname As Form
    Public toppos As Int32
    Public prtlines As Int32
    Public sYear As Int32
    Public sMon As Int32
    Public sDay As Int32
    Public pMon As Int32
    Public sTodaynumber As Double
    Public banknum As Integer
    Public banklistindex As Integer
    Public firstmonth As Int32
    Public lastmonth As Int32
    Public taxyear As String
    ''' <summary>
    ''' loaddate sets this to a day count on a 360-day year, so later values are always larger than
    ''' earlier ones and can be subtracted for a rough gap in days.
    ''' </summary>
    Public todaynumber As Double
    ''' <summary>
    ''' Declared without a type, so it is an Object. loaddate stores the month and year here as
    ''' "mm-yyyy", which is seven characters, the same width declared for filedate0 below.
    ''' </summary>
    Public todayDate0
    Public datemonth0 As String
    Public datedash0 As String
    Public dateyear0 As String
    Public dateday0 As String
    Public paydatemonth0 As String
    Public paydateyear0 As String
    Public paydateday0 As String
    ''' <summary>
    ''' On a plain field, VBFixedString sets only the width used by the VB file functions. Assigning
    ''' to the field in memory neither pads nor cuts the string.
    ''' </summary>
    <VBFixedString(7)> Public filedate0 As String
    Public listtype As Decimal
    Public listreturn As Int32
    Public invreturn As Int32
    Public finddata As String
    Public toptext As String
    Public listtot As Decimal
    Public sublisttot As Decimal
    Public listpaid As Decimal
    Public sublistpaid As Decimal
    Public listNPaid As Decimal
    Public sublistNPaid As Decimal
    Public listallnum As Int32
    Public listallindex As Int32
    Public listJobNum As Int32
    Public listJobIndex As Int32
    Public viewtype As Int32
    Public doctype As Int32
    Public nopt As Int32
    Public SlistTot As Decimal
    Public subSlistTot As Decimal
    Public SlistProf As Decimal
    Public subSlistProf As Decimal
    Public SlistGP As Decimal
    Public subSlistGP As Decimal
    Public Slistnum As Int32
    Public Slistindex As Int32


    'utility file

    Public Structure Utilfil
        ''' <summary>
        ''' First field of the Utilfil layout. Five short fields are followed by five name/path
        ''' pairs of 25 and 100 characters, then the two company-number fields, then five more pairs
        ''' of the same widths.
        ''' </summary>
        <VBFixedString(1)> Dim EmgNum0 As String
        <VBFixedString(15)> Dim serialNum0 As String
        <VBFixedString(2)> Dim ComputerNum0 As String
        <VBFixedString(1)> Dim OLDCompanyNum0 As String
        <VBFixedString(1)> Dim windowsXP0 As String
        <VBFixedString(25)> Dim Bname10 As String
        <VBFixedString(100)> Dim Bpath10 As String
        <VBFixedString(25)> Dim Bname20 As String
        <VBFixedString(100)> Dim Bpath20 As String
        <VBFixedString(25)> Dim Bname30 As String
        <VBFixedString(100)> Dim Bpath30 As String
        <VBFixedString(25)> Dim Bname40 As String
        <VBFixedString(100)> Dim Bpath40 As String
        <VBFixedString(25)> Dim Bname50 As String
        <VBFixedString(100)> Dim Bpath50 As String
        <VBFixedString(2)> Dim memoCompanyNum0 As String
        <VBFixedString(2)> Dim CompanyNum0 As String
        <VBFixedString(25)> Dim Bname60 As String
        <VBFixedString(100)> Dim Bpath60 As String
        <VBFixedString(25)> Dim Bname70 As String
        <VBFixedString(100)> Dim Bpath70 As String
        <VBFixedString(25)> Dim Bname80 As String
        <VBFixedString(100)> Dim Bpath80 As String
        <VBFixedString(25)> Dim Bname90 As String
        <VBFixedString(100)> Dim Bpath90 As String
        <VBFixedString(25)> Dim Bname100 As String
        <VBFixedString(100)> Dim Bpath100 As String
    End Structure
    Public Utilfile0 As Utilfil

    ''' <summary>
    ''' General settings layout. Its field widths add up to 1536 characters, which is the value held
    ''' in SUln, so any field added here must take its width from one of the spare fields to keep
    ''' that total.
    ''' </summary>
    Public Structure AllSetup
        <VBFixedString(6)> Dim notUSED0 As String             'entry (1) entry done OK
        <VBFixedString(12)> Dim spare10 As String
        ''' <summary>
        ''' clearpart copies this four-character value unchanged into tax0 of every part it resets,
        ''' so this field sets the starting tax rate of new stock items.
        ''' </summary>
        <VBFixedString(4)> Dim taxdefault0 As String              'entry(3) default tax % in file 0.10
        ''' <summary>
        ''' cleanInvline passes this through Val and then ToString, so a blank or non-numeric
        ''' setting reaches new document lines as "0".
        ''' </summary>
        <VBFixedString(1)> Dim TaxBeforMarkup0 As String         'entry (4) If Tax added before Markup
        <VBFixedString(1)> Dim gstaccrual0 As String             'entry (5)
        ''' <summary>
        ''' TaxYearSet reads this through Val. Any value outside 1 to 12, blank included, falls back
        ''' to month 7.
        ''' </summary>
        <VBFixedString(2)> Dim startmonth0 As String              'entry (6) start of tax acrual
        <VBFixedString(1)> Dim DeposCashCk0 As String               'checked for deposit enabled (7)
        <VBFixedString(1)> Dim DeposChqCk0 As String              'checked for deposit enabled (8)
        <VBFixedString(1)> Dim DeposOtherCk0 As String              'checked for deposit enabled (9)
        <VBFixedString(3)> Dim remitNumber0 As String            'don't allow any remits less than this number (10)
        <VBFixedString(15)> Dim noNum0 As String
        <VBFixedString(15)> Dim InvCodeName0 As String          'Change Invoice code spare tagname
        <VBFixedString(15)> Dim InvSpareName0 As String          'Change Invoice'Spare spare tagname
        <VBFixedString(15)> Dim InvOrderName0 As String         'Change Invoice Order tagname
        <VBFixedString(15)> Dim InvjobName0 As String            'Change job tag name
        <VBFixedString(4)> Dim InvPerBook0 As String              'Invoice Number per book (default 0005)
        ''' <summary>
        ''' cleanInvline copies the trimmed value into Points0 of each new line.
        ''' </summary>
        <VBFixedString(1)> Dim PointsPerDoll0 As String           'never used ''Points per $ (0 - no points)
        <VBFixedString(15)> Dim OrdCodeName0 As String           'Order Form code spare tagname
        <VBFixedString(15)> Dim OrdSpareName0 As String           'Order form Spare spare tagname
        <VBFixedString(4)> Dim OrdPerBook0 As String              'Order form Number per book (default 0005)
        <VBFixedString(14)> Dim MySTaxNum0 As String            'if 0 no tax number
        <VBFixedString(3)> Dim deletedays0 As String             'days to keep paid invoice after last log
        <VBFixedString(2)> Dim interval0 As String               'mins between back-up
        <VBFixedString(1)> Dim soundAlarm0 As String            'in credits
        <VBFixedString(8)> Dim card1name0 As String
        <VBFixedString(8)> Dim card2name0 As String
        <VBFixedString(8)> Dim card3name0 As String
        <VBFixedString(8)> Dim card4name0 As String
        <VBFixedString(8)> Dim card5name0 As String
        <VBFixedString(3)> Dim card1cat0 As String
        <VBFixedString(3)> Dim card2cat0 As String
        <VBFixedString(3)> Dim card3cat0 As String
        <VBFixedString(3)> Dim card4cat0 As String
        <VBFixedString(3)> Dim card5cat0 As String
        <VBFixedString(3)> Dim chequecat0 As String
        <VBFixedString(3)> Dim eftposcat0 As String
        <VBFixedString(3)> Dim cashcat0 As String
        <VBFixedString(2)> Dim card1bank0 As String
        <VBFixedString(2)> Dim card2bank0 As String
        <VBFixedString(2)> Dim card3bank0 As String
        <VBFixedString(2)> Dim card4bank0 As String
        <VBFixedString(2)> Dim card5bank0 As String
        <VBFixedString(2)> Dim chequebank0 As String
        <VBFixedString(2)> Dim eftposbank0 As String
        <VBFixedString(2)> Dim cashbank0 As String
        <VBFixedString(5)> Dim custCardPre0 As String           '2 letteser and the spare 3 numbers eg 63001
        <VBFixedString(1)> Dim notheldList0 As String
        <VBFixedString(1)> Dim nonStockList0 As String
        <VBFixedString(1)> Dim checkA4Page0 As String
        <VBFixedString(1)> Dim payday0 As String
        <VBFixedString(10)> Dim PayRunDate0 As String           'eg 18/02/2009 19/09
        <VBFixedString(5)> Dim SuperCon0 As String
        <VBFixedString(5)> Dim TaxCredAct0 As String
        <VBFixedString(3)> Dim TaxCatNum0 As String
        <VBFixedString(2)> Dim TaxBankNum0 As String
        <VBFixedString(18)> Dim TaxPayRef0 As String
        <VBFixedString(12)> Dim leaveAccrual0 As String
        <VBFixedString(76)> Dim BizName0 As String
        <VBFixedString(76)> Dim BizAdd0 As String
        <VBFixedString(26)> Dim Bizcity0 As String
        <VBFixedString(3)> Dim BizState0 As String
        <VBFixedString(4)> Dim BizPcode0 As String
        <VBFixedString(23)> Dim Bizcontact0 As String
        <VBFixedString(12)> Dim BizPh0 As String
        <VBFixedString(11)> Dim abnWage0 As String
        <VBFixedString(3)> Dim abnWageBranch0 As String
        <VBFixedString(6)> Dim FBTGrossup0 As String
        <VBFixedString(6)> Dim FBTfreeMin0 As String
        <VBFixedString(1)> Dim recchk0 As String
        <VBFixedString(2)> Dim BKimpDays0 As String
        <VBFixedString(10)> Dim takdate0 As String
        <VBFixedString(10)> Dim clientid0 As String
        <VBFixedString(10)> Dim PaidonDate0 As String '1 Take date then setting to 365 days + next  ,2 PayRun last day
        <VBFixedString(167)> Dim notused20 As String
        <VBFixedString(5)> Dim LeaveLoadingThreshold0 As String
        <VBFixedString(1)> Dim chDatePrice0 As String
        <VBFixedString(1)> Dim chDateQTY0 As String
        <VBFixedString(1)> Dim NoStock0 As String
        <VBFixedString(1)> Dim SendWageTax0 As String
        <VBFixedString(1)> Dim SendWageNet0 As String
        <VBFixedString(1)> Dim SendWageSuper0 As String
        <VBFixedString(1)> Dim SendWageAdj0 As String          '68 chars
        <VBFixedString(4)> Dim sparew0 As String
        <VBFixedString(1)> Dim backupFold0 As String
        <VBFixedString(1)> Dim AllDaytake0 As String           'day for payrun
        <VBFixedString(400)> Dim bankdate0 As String
        <VBFixedString(50)> Dim superuser0 As String
        <VBFixedString(20)> Dim superPass0 As String
        <VBFixedString(292)> Dim spare0 As String
        '1000
    End Structure
    Public AllSetup0 As AllSetup '1000

    'invoice top
    Public Structure InvToptotals
        ''' <summary>
        ''' Summary layout built from a subset of InvTop's fields, each with the same width: number,
        ''' prefix, status, name, the money totals and the account number, 117 characters in all.
        ''' </summary>
        <VBFixedString(5)> Dim recordnum0 As String
        <VBFixedString(1)> Dim IPre0 As String
        <VBFixedString(1)> Dim Stat0 As String
        <VBFixedString(40)> Dim name0 As String
        <VBFixedString(11)> Dim invTotal0 As String
        <VBFixedString(10)> Dim PartPaid0 As String
        <VBFixedString(10)> Dim LabourTot0 As String
        <VBFixedString(10)> Dim invtaxtot0 As String
        <VBFixedString(10)> Dim ProfitXTaxTot0 As String
        <VBFixedString(14)> Dim pointBAL0 As String
        <VBFixedString(5)> Dim actnum0 As String
        ''' <summary>
        ''' Key chosen by rwmod.SortIndex. The value 1 gives account number, prefix and record
        ''' number, so entries group by account before number. Zero, negative values and values of 2
        ''' and above give the prefix followed by the record number.
        ''' </summary>
        Public Overrides Function ToString() As String
            If rwmod.SortIndex > 0 And rwmod.SortIndex < 2 Then
                If rwmod.SortIndex = 1 Then Return Me.actnum0 & Me.IPre0 & Me.recordnum0
            Else
                Return Me.IPre0 & Me.recordnum0
            End If
        End Function
    End Structure
    Public invtotaray0() As InvToptotals
    Public invTotArayEndi As Int32 = 0

    ''' <summary>
    ''' Document header layout. Its field widths add up to 640, which is the value of IvTopLn.
    ''' cleanInvTop gives every field except recordnum0 a full-width blank or a default.
    ''' </summary>
    Public Structure InvTop
        <VBFixedString(5)> Dim recordnum0 As String
        <VBFixedString(1)> Dim IPre0 As String
        ''' <summary>
        ''' One-letter document status. getInvoiceContactF pairs N, H, L and P with contact type
        ''' "1", J with "2", Q and E with "3", B with "4" and S with "5".
        ''' </summary>
        <VBFixedString(1)> Dim Stat0 As String
        <VBFixedString(1)> Dim printStat0 As String
        <VBFixedString(2)> Dim PageLen0 As String
        <VBFixedString(5)> Dim Page2recnum0 As String
        <VBFixedString(5)> Dim Actnum0 As String
        <VBFixedString(5)> Dim LinkedActnum0 As String
        <VBFixedString(40)> Dim name0 As String
        <VBFixedString(15)> Dim first0 As String
        <VBFixedString(30)> Dim contact0 As String
        <VBFixedString(50)> Dim add0 As String
        <VBFixedString(40)> Dim city0 As String
        <VBFixedString(8)> Dim post0 As String
        <VBFixedString(50)> Dim Dadd0 As String
        <VBFixedString(40)> Dim Dcity0 As String
        <VBFixedString(8)> Dim Dpost0 As String
        <VBFixedString(1)> Dim add2tag0 As String
        <VBFixedString(1)> Dim sentEmail0 As String
        <VBFixedString(14)> Dim ph0 As String
        <VBFixedString(14)> Dim fax0 As String
        <VBFixedString(14)> Dim MOB0 As String
        <VBFixedString(2)> Dim term0 As String
        <VBFixedString(1)> Dim rate0 As String
        <VBFixedString(1)> Dim md0 As String
        <VBFixedString(2)> Dim IDay0 As String
        <VBFixedString(2)> Dim IMonth0 As String
        <VBFixedString(4)> Dim IYear0 As String
        <VBFixedString(16)> Dim order0 As String
        <VBFixedString(16)> Dim spare10 As String
        <VBFixedString(16)> Dim code0 As String
        <VBFixedString(16)> Dim job0 As String
        <VBFixedString(14)> Dim taxnum0 As String
        <VBFixedString(8)> Dim crdate0 As String
        <VBFixedString(11)> Dim invTotal0 As String
        <VBFixedString(10)> Dim PartPaid0 As String
        <VBFixedString(10)> Dim LabourTot0 As String
        <VBFixedString(10)> Dim invtaxtot0 As String
        <VBFixedString(10)> Dim ProfitXTaxTot0 As String
        <VBFixedString(14)> Dim pointBAL0 As String
        <VBFixedString(2)> Dim Staff0 As String '20
        <VBFixedString(1)> Dim contactnum0 As String
        <VBFixedString(10)> Dim PaymentType0 As String
        <VBFixedString(1)> Dim locktag0 As String
        <VBFixedString(1)> Dim doctag0 As String
        <VBFixedString(1)> Dim hiretag0 As String
        ''' <summary>
        ''' Most InvTop keys end with this field so that records with equal leading fields still
        ''' sort by array record number. It is also the whole key for any SortIndex outside 1 to 37.
        ''' </summary>
        <VBFixedString(5)> Dim ArayRecNum0 As String
        <VBFixedString(5)> Dim time0 As String
        <VBFixedString(5)> Dim pda0 As String
        <VBFixedString(2)> Dim ServiceMan0 As String
        <VBFixedString(1)> Dim JobStat0 As String
        <VBFixedString(1)> Dim Jobclass0 As String
        <VBFixedString(4)> Dim JobHours0 As String
        <VBFixedString(48)> Dim emailIv0 As String
        <VBFixedString(10)> Dim spare20 As String
        <VBFixedString(30)> Dim spare0 As String

        ''' <summary>
        ''' Builds a sort key chosen by rwmod.SortIndex. The values 1 to 17 and 20 to 37 each join
        ''' fields in a fixed order. Date keys put IYear0, IMonth0 and IDay0 first, or crdate0,
        ''' which is already yyyymmdd, so string order is date order. Numbers pass through Format
        ''' with zero padding before they are joined.
        ''' </summary>
        Public Overrides Function ToString() As String
            If rwmod.SortIndex > 0 And rwmod.SortIndex < 38 Then
                If rwmod.SortIndex = 1 Then Return Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 2 Then Return Me.Actnum0 & Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 3 Then Return Me.name0 & Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 4 Then Return Me.Stat0 & Me.IPre0 & Me.ArayRecNum0
                ' md0 and term0 follow the yyyymmdd date, so documents dated the same day are then
                ' ordered by those two fields. This key has no record number at the end.
                If rwmod.SortIndex = 5 Then Return Me.IYear0 & Me.IMonth0 & Me.IDay0 & Me.md0 & Me.term0
                If rwmod.SortIndex = 6 Then Return Me.crdate0 & Me.time0 & Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 7 Then Return Me.IYear0 & Me.IMonth0 & Me.IDay0 & Me.ArayRecNum0
                ' Adds the printed and emailed flags as numbers, so "1" and "1" give "2". Keys
                ' therefore begin with 0, 1 or 2, followed by ArayRecNum0.
                If rwmod.SortIndex = 8 Then Return (Val(Me.printStat0) + Val(Me.sentEmail0)).ToString & Me.ArayRecNum0
                ' Pads the total to seven whole digits and two decimals. For example, "125.5"
                ' becomes "0000125.50", which compares correctly as text against "0001000.00". Val
                ' reads only the leading numeric part of the field.
                If rwmod.SortIndex = 9 Then Return Format((Val(Me.invTotal0)), "0000000.00")
                If rwmod.SortIndex = 10 Then Return Me.job0 & Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 11 Then Return Me.order0 & Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 12 Then Return Me.contact0 & Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 13 Then Return Me.PaymentType0 & Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 14 Then Return Format(Val(Me.Staff0), "00") & Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 15 Then Return Format(Val(Me.ServiceMan0), "00") & Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 16 Then Return Me.pda0 & Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 17 Then Return Me.code0 & Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 20 Then Return Me.ArayRecNum0
                If rwmod.SortIndex = 21 Then Return Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 22 Then Return Me.Actnum0 & Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 23 Then Return Me.name0 & Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 24 Then Return Me.crdate0 & Me.time0 & Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 25 Then Return Me.crdate0 & Me.time0 & Me.ServiceMan0 & Me.ArayRecNum0
                If rwmod.SortIndex = 26 Then Return Me.time0 & Me.crdate0
                If rwmod.SortIndex = 27 Then Return Me.IYear0 & Me.IMonth0 & Me.IDay0 & Me.ArayRecNum0
                ' Adds job hours and the emailed flag and pads the result to "00000.00". JobHours0
                ' "2.5" with sentEmail0 "1" gives "00003.50".
                If rwmod.SortIndex = 28 Then Return Format((Val(Me.JobHours0) + Val(Me.sentEmail0)), "00000.00") & Me.ArayRecNum0
                If rwmod.SortIndex = 29 Then Return Me.ServiceMan0 & Me.crdate0 & Me.time0
                If rwmod.SortIndex = 30 Then Return Me.Stat0 & Me.ArayRecNum0
                If rwmod.SortIndex = 31 Then Return Me.JobStat0 & Me.crdate0 & Me.time0
                If rwmod.SortIndex = 32 Then Return Me.Jobclass0 & Me.ArayRecNum0
                If rwmod.SortIndex = 33 Then Return Me.order0 & Me.Actnum0 & Me.ArayRecNum0
                ' Five spaces are added before the first five characters are taken. A city shorter
                ' than five characters therefore still gives exactly five, and crdate0 always
                ' starts at the same position in the key.
                If rwmod.SortIndex = 34 Then Return Mid(Me.city0 & "     ", 1, 5) & Me.crdate0 & Me.time0 & Me.ServiceMan0
                If rwmod.SortIndex = 35 Then Return Me.pda0 & Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 36 Then Return Me.code0 & Me.IPre0 & Me.ArayRecNum0
                If rwmod.SortIndex = 37 Then Return Me.job0 & Me.IPre0 & Me.ArayRecNum0
            Else
                Return Me.ArayRecNum0
            End If
        End Function

    End Structure

    ''' <summary>
    ''' One document line. Its widths add up to 128 characters, so the 20 lines of ivbot1 make 2560
    ''' (IvbotLn) and the 60 lines of ivbot2 make 7680 (Ivbot2Ln).
    ''' </summary>
    Public Structure InvLine

        <VBFixedString(5)> Dim recordNum0 As String 'remove
        <VBFixedString(8)> Dim FileName0 As String
        <VBFixedString(6)> Dim Qty0 As String
        <VBFixedString(15)> Dim partnum0 As String
        <VBFixedString(45)> Dim partname0 As String
        <VBFixedString(1)> Dim Points0 As String
        <VBFixedString(10)> Dim cost0 As String
        <VBFixedString(4)> Dim tax0 As String      'change on record
        <VBFixedString(10)> Dim Sell0 As String
        <VBFixedString(10)> Dim Retail0 As String  'ammount for totals,used for hire by '1':
        <VBFixedString(1)> Dim TaxBeforMarkup0 As String
        <VBFixedString(6)> Dim bin0 As String
        <VBFixedString(6)> Dim linkQty0 As String     'remove
        <VBFixedString(1)> Dim spare0 As String
        ''' <summary>
        ''' The values 1 and 2 return the part number or name as stored. The values 3, 4 and 5 pad
        ''' the sell price, the quantity and their product. The value 7 joins the trimmed Retail0
        ''' with bin0. The value 6 and every value outside 1 to 7 join spare0, linkQty0 and bin0.
        ''' </summary>
        Public Overrides Function ToString() As String
            If rwmod.SortIndex > 0 And rwmod.SortIndex < 8 Then
                If rwmod.SortIndex = 1 Then Return Me.partnum0
                If rwmod.SortIndex = 2 Then Return Me.partname0
                If rwmod.SortIndex = 3 Then Return Format((Val(Me.Sell0)), "0000000.00")
                If rwmod.SortIndex = 4 Then Return Format((Val(Me.Qty0)), "00000.00")
                ' Line value padded like a price. Sell0 "12.50" with Qty0 "3" gives 37.5, which
                ' becomes "0000037.50".
                If rwmod.SortIndex = 5 Then Return Format((Val(Me.Sell0) * Val(Me.Qty0)), "0000000.00")
                If rwmod.SortIndex = 6 Then Return Me.spare0 & Me.linkQty0 & Me.bin0
                If rwmod.SortIndex = 7 Then Return Trim(Me.Retail0) & Me.bin0
            Else
                Return Me.spare0 & Me.linkQty0 & Me.bin0
            End If
        End Function

    End Structure


    ''' <summary>
    ''' Account layout used for both customers and suppliers. ClearcustRecord and ClearSuppRecord
    ''' reset it with different defaults, among them ActType0 "0" for the customer record and "1"
    ''' for the supplier record.
    ''' </summary>
    Public Structure cust
        <VBFixedString(5)> Dim custnum0 As String
        <VBFixedString(40)> Dim name0 As String
        <VBFixedString(15)> Dim first0 As String
        <VBFixedString(30)> Dim contact0 As String
        <VBFixedString(50)> Dim add0 As String
        <VBFixedString(40)> Dim city0 As String
        <VBFixedString(8)> Dim post0 As String
        <VBFixedString(14)> Dim ph0 As String
        <VBFixedString(14)> Dim fax0 As String
        <VBFixedString(14)> Dim MOB0 As String
        <VBFixedString(2)> Dim term0 As String
        <VBFixedString(16)> Dim spare10 As String
        <VBFixedString(16)> Dim code0 As String
        <VBFixedString(1)> Dim pointYN0 As String
        <VBFixedString(14)> Dim pointBAL0 As String
        <VBFixedString(6)> Dim lastinv0 As String    'not used
        <VBFixedString(10)> Dim lastdate0 As String 'not used
        <VBFixedString(1)> Dim rate0 As String
        <VBFixedString(1)> Dim md0 As String
        <VBFixedString(15)> Dim credact0 As String
        <VBFixedString(14)> Dim taxnum0 As String
        <VBFixedString(3)> Dim serday0 As String
        <VBFixedString(48)> Dim email0 As String
        <VBFixedString(5)> Dim LINK0 As String 'remove later
        <VBFixedString(1)> Dim add2Tag0 As String
        <VBFixedString(50)> Dim Dadd0 As String
        <VBFixedString(40)> Dim Dcity0 As String
        <VBFixedString(8)> Dim Dpost0 As String
        <VBFixedString(1)> Dim locktag0 As String
        <VBFixedString(1)> Dim doc0 As String
        <VBFixedString(3)> Dim ccat0 As String
        <VBFixedString(1)> Dim ActToPay0 As String
        <VBFixedString(1)> Dim ActType0 As String
        <VBFixedString(13)> Dim spare0 As String
        <VBFixedString(1)> Dim employtag0 As String
        <VBFixedString(1)> Dim contactNum0 As String
        <VBFixedString(1)> Dim chTag0 As String
        <VBFixedString(1)> Dim nogstTag0 As String 'not USED
        <VBFixedString(1)> Dim deActive0 As String
        <VBFixedString(6)> Dim CredLimit0 As String
        <VBFixedString(16)> Dim spare20 As String
        <VBFixedString(1)> Dim SMSF0 As String
        <VBFixedString(45)> Dim SupWAdd0 As String
        <VBFixedString(1)> Dim free0 As String

        ''' <summary>
        ''' Unlike the other overrides, this one has no range guard and tests each value in turn.
        ''' The value 9 and any value not listed fall through to custnum0, which is the same result
        ''' as 0 and 12.
        ''' </summary>
        Public Overrides Function ToString() As String
            If rwmod.SortIndex = 0 Then Return Me.custnum0
            If rwmod.SortIndex = 1 Then Return Me.name0 & Me.first0
            If rwmod.SortIndex = 2 Then Return Me.contact0 & Me.name0
            If rwmod.SortIndex = 3 Then Return Me.add0 & Me.name0
            If rwmod.SortIndex = 4 Then Return Me.Dadd0 & Me.name0
            If rwmod.SortIndex = 5 Then Return Me.email0
            If rwmod.SortIndex = 6 Then Return Format((Val(Me.pointBAL0)), "0000000000000")
            If rwmod.SortIndex = 7 Then Return Me.rate0 & Me.name0
            If rwmod.SortIndex = 8 Then Return Format((Val(Me.term0)), "00") & Me.md0 & Me.name0
            ' Subtracts spare0 from 20000, so a larger spare0 gives a smaller key and sorts first.
            ' "150" gives "19850" and "2000" gives "18000".
            If rwmod.SortIndex = 10 Then Return Format((20000.0# - Val(Me.spare0)), "00000")
            If rwmod.SortIndex = 11 Then Return Me.serday0
            If rwmod.SortIndex = 12 Then Return Me.custnum0
            If rwmod.SortIndex = 13 Then Return Me.name0 & Me.first0
            If rwmod.SortIndex = 14 Then Return Me.ph0
            If rwmod.SortIndex = 15 Then Return Me.MOB0
            ' Takes characters 7 to 10, then 4 to 5, then 1 to 2, which turns a dd/mm/yyyy text
            ' into yyyymmdd so that string order becomes date order. The next key does the same to
            ' credact0.
            If rwmod.SortIndex = 16 Then Return Mid(Me.lastdate0, 7, 4) & Mid(Me.lastdate0, 4, 2) & Mid(Me.lastdate0, 1, 2)
            If rwmod.SortIndex = 17 Then Return Mid(Me.credact0, 7, 4) & Mid(Me.credact0, 4, 2) & Mid(Me.credact0, 1, 2)
            If rwmod.SortIndex = 18 Then Return Me.contact0
            If rwmod.SortIndex = 19 Then Return Me.add0
            If rwmod.SortIndex = 20 Then Return Me.post0
            If rwmod.SortIndex = 21 Then Return Trim(Me.spare10) & Me.spare20
            If rwmod.SortIndex = 22 Then Return Me.code0
            Return Me.custnum0
        End Function

    End Structure

    Public CUSTNEW As Int32
    Public CUSTfindList As Int32
    Public custlistnum As Int32
    Public custlistindex As Int32
    Public FindText As String
    Public FindLett As String
    Public subfind As Int32
    Public findaray0() As cust
    Public suppRec0 As cust
    Public custrec0 As cust
    Public CHECKcust0 As cust
    Public custDEL0 As cust
    Public custdelnum As Int32
    Public supparay0() As cust
    Public custaray0() As cust
    Public suppendi As Int32
    Public custendi As Int32
    Public custrecnum As Int32
    Public custtemparay0() As cust
    Public custtempendi As Int32
    Public CustServAray0() As cust
    Public custservendi As Int32
    Public servListnum As Int32
    Public servListindex As Int32
    Public custln As Int32 = 576
    Public csort As Int32 = 1


    ''' <summary>
    ''' Stock item layout. Its field widths add up to 448, which is the value of partln. It holds
    ''' four price tiers, a second set of buy, cost and tier prices whose names end in 20, and link
    ''' fields that name another part and a quantity.
    ''' </summary>
    Public Structure Partrec
        <VBFixedString(5)> Dim recordNum0 As String
        <VBFixedString(15)> Dim groupNam0 As String
        <VBFixedString(15)> Dim partnum0 As String
        <VBFixedString(45)> Dim partname0 As String
        <VBFixedString(20)> Dim catalogNum0 As String 'remove latter
        <VBFixedString(15)> Dim LinkPartNum0 As String
        <VBFixedString(6)> Dim LinkPartQut0 As String
        <VBFixedString(5)> Dim LinkPartrecnum0 As String
        <VBFixedString(1)> Dim minstk0 As String     ''remove later
        <VBFixedString(1)> Dim Points0 As String
        <VBFixedString(1)> Dim Musthave0 As String
        <VBFixedString(1)> Dim Build0 As String
        <VBFixedString(1)> Dim AskQut0 As String
        <VBFixedString(1)> Dim AskPrice0 As String
        <VBFixedString(1)> Dim AskDiscount0 As String
        <VBFixedString(1)> Dim AskCostAt0 As String
        <VBFixedString(10)> Dim buy0 As String
        <VBFixedString(10)> Dim cost0 As String  '5
        <VBFixedString(4)> Dim tax0 As String
        <VBFixedString(10)> Dim wholeSale0 As String
        <VBFixedString(10)> Dim Bulk0 As String
        <VBFixedString(10)> Dim Trade0 As String
        <VBFixedString(10)> Dim Retail0 As String   '10
        <VBFixedString(3)> Dim RollBackCode0 As String 'remove later
        <VBFixedString(1)> Dim RBPoints0 As String 'remove later
        <VBFixedString(10)> Dim buy20 As String
        <VBFixedString(10)> Dim cost20 As String
        <VBFixedString(10)> Dim wholeSale20 As String  '15
        <VBFixedString(10)> Dim bulk20 As String
        <VBFixedString(10)> Dim Trade20 As String
        <VBFixedString(10)> Dim Retail20 As String
        <VBFixedString(6)> Dim PerPack0 As String
        <VBFixedString(6)> Dim NormHeld0 As String
        <VBFixedString(6)> Dim ReOrderAt0 As String       '20
        <VBFixedString(8)> Dim Stock0 As String
        <VBFixedString(6)> Dim OnOrder0 As String
        <VBFixedString(5)> Dim PartDate0 As String
        <VBFixedString(5)> Dim SuppAct0 As String
        <VBFixedString(1)> Dim AddValInStock0 As String
        <VBFixedString(1)> Dim TaxBeforMarkup0 As String  '25
        <VBFixedString(3)> Dim categoryNum0 As String
        <VBFixedString(1)> Dim TempTag0 As String
        <VBFixedString(1)> Dim NoPrint0 As String
        <VBFixedString(1)> Dim Documents0 As String
        <VBFixedString(35)> Dim partpict0 As String
        <VBFixedString(6)> Dim bin0 As String '30
        <VBFixedString(1)> Dim Hire0 As String
        <VBFixedString(6)> Dim backord0 As String
        <VBFixedString(6)> Dim oldStock0 As String
        <VBFixedString(50)> Dim partnote0 As String
        <VBFixedString(4)> Dim Height0 As String
        <VBFixedString(4)> Dim Width0 As String
        <VBFixedString(4)> Dim Thick0 As String
        <VBFixedString(8)> Dim Weight0 As String
        <VBFixedString(1)> Dim tagopen0 As String
        <VBFixedString(5)> Dim order0 As String
        <VBFixedString(6)> Dim Spare0 As String
        ''' <summary>
        ''' The value 0 pads the record number to five digits. The values 1 to 3 join part number,
        ''' catalog number and name in different orders. The value 4 pads the price of the tier that
        ''' is ticked on InvTopForm. Negative values and values of 11 and above give the part number
        ''' followed by the catalog number.
        ''' </summary>
        Public Overrides Function ToString() As String
            If rwmod.SortIndex >= 0 And rwmod.SortIndex < 11 Then
                If rwmod.SortIndex = 0 Then Return Format((Val(Me.recordNum0)), "00000")
                If rwmod.SortIndex = 1 Then Return Me.partnum0 & Me.catalogNum0
                If rwmod.SortIndex = 2 Then Return Me.partname0 & Me.partnum0
                If rwmod.SortIndex = 3 Then Return Me.catalogNum0 & Me.partnum0
                If rwmod.SortIndex = 4 Then
                    ' My.Forms.InvTopForm is that form's default instance, which My.Forms creates
                    ' if none exists. The tier boxes are tested in the order Whole, Bulk, Trade,
                    ' Retail, and the first ticked box decides which price goes into the key at
                    ' the moment it is built.
                    If My.Forms.InvTopForm.WholeCk.Checked = True Then Return Format((Val(Me.wholeSale0)), "00000000.00") & Me.partnum0
                    If My.Forms.InvTopForm.BulkCk.Checked = True Then Return Format((Val(Me.Bulk0)), "00000000.00") & Me.partnum0
                    If My.Forms.InvTopForm.TradeCk.Checked = True Then Return Format((Val(Me.Trade0)), "00000000.00") & Me.partnum0
                    If My.Forms.InvTopForm.RetailCk.Checked = True Then Return Format((Val(Me.Retail0)), "00000000.00") & Me.partnum0
                End If
            Else
                Return Me.partnum0 & Me.catalogNum0
            End If
        End Function
    End Structure
    Public partrec0 As Partrec
    Public linkpartrec0 As Partrec
    Public part0() As Partrec
    Public CHECKPart0 As Partrec
    Public parttemp0() As Partrec
    Public Buildrec0 As Partrec
    Public Const partln As Int32 = 448
    Public Weighttot As Decimal
    Public Heighttot As Decimal
    Public Widthtot0 As Decimal
    Public Thicktot As Decimal
    Public cubicTot As Decimal
    Public unitcubic As Decimal

    ''' <summary>
    ''' Aging row for one account. The text fields carry fixed widths, while currAge through terms
    ''' are Decimal fields with no width attribute.
    ''' </summary>
    Public Structure agearray
        <VBFixedString(40)> Dim actnam0 As String
        <VBFixedString(5)> Dim actrecnum0 As String '40
        <VBFixedString(14)> Dim phone0 As String
        <VBFixedString(14)> Dim mob0 As String
        <VBFixedString(1)> Dim md0 As String
        <VBFixedString(1)> Dim email0 As String
        <VBFixedString(1)> Dim showtag0 As String
        Dim currAge As Decimal
        Dim dueAge As Decimal
        Dim OdueAge As Decimal
        Dim totAge As Decimal
        Dim credlimit As Decimal
        Dim daysAge As Decimal
        Dim terms As Decimal

        ''' <summary>
        ''' The values 1 to 10 return the padded day count, one of the amounts, the terms, or a
        ''' contact field. Zero and every other value return actnam0. Amounts use thirteen-character
        ''' zero padding so that they order as text.
        ''' </summary>
        Public Overrides Function ToString() As String
            If rwmod.SortIndex > 0 And rwmod.SortIndex < 11 Then
                If rwmod.SortIndex = 0 Then Return Me.actnam0
                If rwmod.SortIndex = 1 Then Return Format((Me.daysAge), "00000")
                If rwmod.SortIndex = 2 Then Return Format((Me.currAge), "0000000000.00")
                If rwmod.SortIndex = 3 Then Return Format((Me.dueAge), "0000000000.00")
                If rwmod.SortIndex = 4 Then Return Format((Me.OdueAge), "0000000000.00")
                If rwmod.SortIndex = 5 Then Return Format((Me.totAge), "0000000000.00")
                ' Terms padded to five digits and then md0, so 7 with "D" gives "00007D".
                If rwmod.SortIndex = 6 Then Return Format((Me.terms), "00000") & Me.md0
                If rwmod.SortIndex = 7 Then Return (Me.phone0)
                If rwmod.SortIndex = 8 Then Return (Me.mob0)
                If rwmod.SortIndex = 9 Then Return (Me.email0)
                If rwmod.SortIndex = 10 Then Return Format((Val(Me.actrecnum0)), "00000")
            Else
                Return Me.actnam0
            End If
        End Function

    End Structure
    Public age0() As agearray
    Public agetemp0() As agearray
    Public ageEndi As Int32
    Public agelistnum As Int32
    Public agelistindex As Int32
    Public asort As Int32
    Public agebooks As String
    Public agelisttotalshow As Int32 = 0


    ''' <summary>
    ''' Category layout. Its widths add up to 64, which is the value of catln.
    ''' </summary>
    Public Structure catarray
        <VBFixedString(3)> Dim catrec0 As String
        <VBFixedString(25)> Dim catnam0 As String
        <VBFixedString(3)> Dim catper0 As String
        <VBFixedString(1)> Dim catgroup0 As String
        <VBFixedString(4)> Dim Field10 As String
        <VBFixedString(4)> Dim Field20 As String
        <VBFixedString(4)> Dim Field30 As String
        <VBFixedString(4)> Dim Field40 As String
        <VBFixedString(1)> Dim tag0 As String
        <VBFixedString(2)> Dim defBank0 As String
        <VBFixedString(1)> Dim asktax0 As String
        <VBFixedString(1)> Dim askPersonal0 As String
        <VBFixedString(11)> Dim sparecat0 As String
        ''' <summary>
        ''' For SortIndex 0 the category number is trimmed and left-padded with zeros to three
        ''' characters, so "7" gives "007" and sorts before "012". Every other value returns the
        ''' name.
        ''' </summary>
        Public Overrides Function ToString() As String
            If rwmod.SortIndex = 0 Then Return Microsoft.VisualBasic.Right("000" & Trim(Me.catrec0), 3)
            Return Me.catnam0
        End Function
    End Structure
    Public CATREC0 As catarray
    ''' <summary>
    ''' cat0 holds 156 categories (indexes 0 to 155) and inccat0 holds 51. Both are allocated when
    ''' the module initialises, with blank fields.
    ''' </summary>
    Public cat0(155) As catarray
    Public catln As Int32 = 64
    Public inccat0(50) As catarray

    ''' <summary>
    ''' Per-company options stored mostly as one-character flags and short codes. It includes ten
    ''' 60-character note fields, docket port and baud text, and eleven find flags that repeat the
    ''' names of those in phSetup.
    ''' </summary>
    Public Structure CompSetup
        <VBFixedString(3)> Dim TOPaline0 As String
        <VBFixedString(3)> Dim LEFTaline0 As String
        <VBFixedString(1)> Dim findName0 As String
        <VBFixedString(1)> Dim findFirstName0 As String
        <VBFixedString(1)> Dim findAddress0 As String
        <VBFixedString(1)> Dim findCity0 As String
        <VBFixedString(1)> Dim findPostCode0 As String
        <VBFixedString(1)> Dim findPhone0 As String
        <VBFixedString(1)> Dim findContact0 As String
        <VBFixedString(1)> Dim findSpare0 As String
        <VBFixedString(1)> Dim findCode0 As String
        <VBFixedString(1)> Dim findmob0 As String
        <VBFixedString(1)> Dim findemail0 As String
        <VBFixedString(1)> Dim ivprefix0 As String
        <VBFixedString(26)> Dim ivprelist0 As String
        <VBFixedString(1)> Dim lastcontact0 As String
        <VBFixedString(1)> Dim lastservice0 As String
        <VBFixedString(1)> Dim ShowDueTotals0 As String
        <VBFixedString(1)> Dim GST0 As String
        <VBFixedString(1)> Dim autotax0 As String
        <VBFixedString(1)> Dim round0 As String
        <VBFixedString(1)> Dim Calc4Dec0 As String
        <VBFixedString(1)> Dim ShowPrintedOnly0 As String
        <VBFixedString(1)> Dim showpaid0 As String
        <VBFixedString(2)> Dim PaidOnStateDays0 As String
        <VBFixedString(1)> Dim PrintSpare0 As String
        <VBFixedString(1)> Dim PrintCode0 As String
        <VBFixedString(60)> Dim invnote10 As String
        <VBFixedString(60)> Dim invnote20 As String
        <VBFixedString(60)> Dim notPaidNote0 As String
        <VBFixedString(60)> Dim LaybuyNote0 As String
        <VBFixedString(60)> Dim HireNote0 As String
        <VBFixedString(60)> Dim paidNote0 As String
        <VBFixedString(60)> Dim overDueNote0 As String
        <VBFixedString(60)> Dim StateNote0 As String
        <VBFixedString(60)> Dim QuoteNote0 As String
        <VBFixedString(60)> Dim EstNote0 As String
        <VBFixedString(3)> Dim incat0 As String
        <VBFixedString(2)> Dim inbank0 As String
        <VBFixedString(1)> Dim printLhead0 As String
        <VBFixedString(1)> Dim printBox0 As String
        <VBFixedString(1)> Dim blueBox0 As String
        <VBFixedString(1)> Dim ItemizeState0 As String
        <VBFixedString(1)> Dim Printretail0 As String
        <VBFixedString(1)> Dim printExTax0 As String
        <VBFixedString(1)> Dim printNoPart0 As String
        <VBFixedString(1)> Dim ColumnPart0 As String
        <VBFixedString(1)> Dim AskAmounts0 As String
        <VBFixedString(1)> Dim InvStatement0 As String
        <VBFixedString(1)> Dim HideLines0 As String
        <VBFixedString(1)> Dim InvLayout0 As String
        <VBFixedString(1)> Dim JobLayout0 As String
        <VBFixedString(1)> Dim QutLayout0 As String
        <VBFixedString(1)> Dim stateLayout0 As String
        <VBFixedString(1)> Dim DelLayout0 As String
        <VBFixedString(1)> Dim IxTwo0 As String
        <VBFixedString(1)> Dim JxTwo0 As String
        <VBFixedString(1)> Dim QxTwo0 As String
        <VBFixedString(1)> Dim SxTwo0 As String
        <VBFixedString(1)> Dim DxTwo0 As String
        <VBFixedString(8)> Dim PartFileName0 As String
        <VBFixedString(1)> Dim Isoundoff0 As String
        <VBFixedString(1)> Dim IAskQut0 As String
        <VBFixedString(1)> Dim IAskPrice0 As String
        <VBFixedString(1)> Dim IAskDis0 As String
        <VBFixedString(1)> Dim findpartnum0 As String
        <VBFixedString(1)> Dim findpartdes0 As String
        <VBFixedString(1)> Dim findpartcatalog0 As String
        <VBFixedString(1)> Dim findpartgroup0 As String
        <VBFixedString(1)> Dim findpartnote0 As String
        <VBFixedString(1)> Dim printSlip0 As String
        <VBFixedString(1)> Dim ServContDate0 As String
        <VBFixedString(1)> Dim wordRAP0 As String
        <VBFixedString(1)> Dim depositYN0 As String
        <VBFixedString(6)> Dim LastEditIvNum0 As String
        <VBFixedString(30)> Dim condition0 As String 'remove and replace with spare
        <VBFixedString(1)> Dim condPrn0 As String
        <VBFixedString(1)> Dim PrintTaxPrice0 As String
        <VBFixedString(1)> Dim labouramt0 As String
        <VBFixedString(1)> Dim IstockListFull0 As String
        <VBFixedString(1)> Dim Ihotkeyshow0 As String
        <VBFixedString(1)> Dim ReselectScan0 As String
        <VBFixedString(1)> Dim AskPdaSend0 As String
        <VBFixedString(1)> Dim IDockPrint0 As String
        <VBFixedString(1)> Dim IDocketBrand0 As String
        <VBFixedString(4)> Dim IDocketPort0 As String
        <VBFixedString(6)> Dim IDocketBaud0 As String
        <VBFixedString(1)> Dim IDCuter0 As String
        <VBFixedString(1)> Dim IDrawPrint0 As String
        <VBFixedString(4)> Dim IDrawPort0 As String
        <VBFixedString(6)> Dim IDrawBaud0 As String
        <VBFixedString(1)> Dim IusePrinterOpt0 As String
        <VBFixedString(2)> Dim docLines0 As String
        <VBFixedString(40)> Dim docketName0 As String
        <VBFixedString(4)> Dim IDPictSize0 As String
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

        <VBFixedString(1135)> Public spare0 As String '2048
    End Structure
    Public CompSetup0 As CompSetup 'compsetupln 2048
    Public compsetupln As Int32 = 2048

    'Stickers.....
    Public Structure Sticker
        ''' <summary>
        ''' Label layout for one account. It takes its names from the cust fields but uses narrower
        ''' address (40) and city (30) widths and adds a 100-character note.
        ''' </summary>
        <VBFixedString(5)> Dim custnum0 As String
        <VBFixedString(40)> Dim name0 As String
        <VBFixedString(15)> Dim first0 As String
        <VBFixedString(30)> Dim contact0 As String
        <VBFixedString(40)> Dim add0 As String
        <VBFixedString(30)> Dim city0 As String
        <VBFixedString(8)> Dim post0 As String
        <VBFixedString(16)> Dim spare10 As String
        <VBFixedString(100)> Dim Note0 As String
    End Structure
    Public stickercount As Int32
    Public Sticker0() As Sticker
    Public stkHeight As Int32
    Public stkWidth As Int32
    Public stkPageTop As Int32
    Public stkPageLeft As Int32
    Public NumColumns As Int32
    Public BusNameTop As Int32
    Public AddressTop As Int32
    Public PriceLeft As Int32
    Public PcodeTop As Int32
    Public NoteTop As Int32
    Public settingsLoaded As Int32
    Public startrow As Int32
    Public LeftMargin As Int32
    Public rightMargin As Int32
    Public StkPrint As Int32

    Public Structure phSetup
        <VBFixedString(1)> Dim findName0 As String
        <VBFixedString(1)> Dim findFirstName0 As String
        <VBFixedString(1)> Dim findAddress0 As String
        <VBFixedString(1)> Dim findCity0 As String
        <VBFixedString(1)> Dim findPostCode0 As String
        <VBFixedString(1)> Dim findPhone0 As String
        <VBFixedString(1)> Dim findContact0 As String
        <VBFixedString(1)> Dim findSpare0 As String
        <VBFixedString(1)> Dim findCode0 As String
        <VBFixedString(1)> Dim findmob0 As String
        <VBFixedString(1)> Dim findemail0 As String

        <VBFixedString(3)> Dim TOPaline0 As String
        <VBFixedString(3)> Dim LEFTaline0 As String
        <VBFixedString(3)> Dim pagetop0 As String
        <VBFixedString(3)> Dim pageleft0 As String
        <VBFixedString(5)> Dim Vgap0 As String 'vertical gap between
        <VBFixedString(5)> Dim stkWidth0 As String 'pixels widt
        <VBFixedString(1)> Dim colAcross0 As String
        <VBFixedString(3)> Dim LeftMargin0 As String
        <VBFixedString(3)> Dim RightMargin0 As String
        <VBFixedString(100)> Dim stickNote0 As String

        <VBFixedString(1)> Dim ShowName0 As String
        <VBFixedString(1)> Dim ShowAddress0 As String
        <VBFixedString(1)> Dim showPrice0 As String
        <VBFixedString(1)> Dim shownote0 As String
        <VBFixedString(1)> Dim PcodeRightJust0 As String
        <VBFixedString(4)> Dim TopName0 As String
        <VBFixedString(4)> Dim Topaddress0 As String
        <VBFixedString(4)> Dim topPcode0 As String
        <VBFixedString(4)> Dim TopNote0 As String
        <VBFixedString(2)> Dim fontName0 As String
        <VBFixedString(2)> Dim fontaddress0 As String
        <VBFixedString(2)> Dim fontPcode0 As String
        <VBFixedString(2)> Dim fontnote0 As String
        <VBFixedString(50)> Dim fontStickerName0 As String
        <VBFixedString(1)> Dim fontBold0 As String
        <VBFixedString(1)> Dim fontItalic0 As String
        <VBFixedString(1)> Dim LettLandscape0 As String 'next letter settings
        <VBFixedString(3)> Dim letTOPaline0 As String
        <VBFixedString(3)> Dim letLEFTaline0 As String
        <VBFixedString(1)> Dim showGreet0 As String
        <VBFixedString(15)> Dim greetWord0 As String
        <VBFixedString(20)> Dim greetName0 As String
        <VBFixedString(1)> Dim showPoints0 As String
        <VBFixedString(8)> Dim StartPoints0 As String
        <VBFixedString(8)> Dim PointsPerDoll0 As String
        <VBFixedString(100)> Dim Pointsmessage0 As String '300

        <VBFixedString(50)> Dim fontLettName0 As String
        <VBFixedString(1)> Dim lettfontBold0 As String
        <VBFixedString(1)> Dim lettfontItalic0 As String
        <VBFixedString(2)> Dim lettfontsize0 As String 'sitcker setups

        <VBFixedString(40)> Dim docketName0 As String
        <VBFixedString(485)> Dim spare0 As String '2048

    End Structure
    Public PhSetup0 As phSetup

    Public Structure memo
        <VBFixedString(256)> Dim TextMemo0 As String '1/4k  1000
    End Structure
    Public memo0 As memo 'memo text

    ''' <summary>
    ''' Memo layout. Its widths add up to 1120, which is the value of memoLn, and most of that width
    ''' is the 1000-character description.
    ''' </summary>
    Public Structure MemoRec
        <VBFixedString(1)> Dim memotag0 As String '1   memodisplay direction
        <VBFixedString(4)> Dim Recnum0 As String '7  
        <VBFixedString(2)> Dim read0 As String '
        <VBFixedString(2)> Dim day0 As String '7  
        <VBFixedString(2)> Dim Month0 As String '9  
        <VBFixedString(4)> Dim year0 As String '13
        <VBFixedString(5)> Dim time0 As String '14
        <VBFixedString(2)> Dim From0 As String '16  sender
        <VBFixedString(1)> Dim memotype0 As String '17
        <VBFixedString(1)> Dim urgent0 As String '22
        <VBFixedString(5)> Dim Account0 As String '
        <VBFixedString(1000)> Dim description0 As String '2000
        <VBFixedString(48)> Dim email0 As String '74
        <VBFixedString(43)> Dim spare0 As String '64
    End Structure
    Public memorec0 As MemoRec 'current memo record
    Public memoLn As Int32 = 1120
    Public mtemprec0 As MemoRec 'current memo record
    Public memoaray0() As MemoRec
    Public memoendi As Int32
    Public InvEndi As Int32
    Public InvNumber As Int32
    Public Pre As String
    Public newinvtag As Int32
    Public statName As String
    ''' <summary>
    ''' ivlist0 and IvListOrig0 each have 81 slots (0 to 80), which is room for the 20 lines of
    ''' ivbot1 plus the 60 lines of ivbot2.
    ''' </summary>
    Public ivlist0(80) As InvLine
    Public IvListOrig0(80) As InvLine
    Public plist0() As Invline
    Public saleslistendi As Int32
    Public temp0() As InvLine
    Public tempENDI As Int32

    ''' <summary>
    ''' The structured line blocks IvBot10 and IvBot20 have string twins, strivbot10 and strivbot20,
    ''' with exactly the same widths of 2560 and 7680. The same sized area can therefore be held
    ''' either as separate lines or as one text block.
    ''' </summary>
    Public IvBot10 As ivbot1
    Public strivbot10 As strivbot1
    Public IvBot20 As ivbot2
    Public strivbot20 As strivbot2
    Public invStatementAray0() As invStatementAray

    Public stateEndi As Int32
    Public Paycount As Int32

    Public ivpayaray0() As InvTop
    Public IvAray0() As InvTop
    Public jobAray0() As InvTop
    Public IvArayEndi As Int32

    Public IvArayRecNum As Int32

    Public jobArayEndi As Int32

    Public jobArayRecNum As Int32
    Public IvTopRec0 As InvTop
    ''' <summary>
    ''' IvTopLn equals the summed widths of InvTop. IvbotLn and Ivbot2Ln equal 20 and 60 InvLine
    ''' records of 128 characters each.
    ''' </summary>
    Public IvTopLn As Int32 = 640
    Public IvbotLn As Int32 = 2560
    Public Ivbot2Ln As Int32 = 7680

    Public Structure pgroup
        <VBFixedString(20)> Dim groupname0 As String
    End Structure
    ''' <summary>
    ''' pgroup0 holds 101 group names of 20 characters, which matches pgroupln.
    ''' </summary>
    Public pgroup0(100) As pgroup
    Public pgroupln As Int32 = 20
    Public group0(5) As String

    Public Structure invStatementAray
        <VBFixedString(1)> Dim SPre0 As String
        <VBFixedString(5)> Dim SIvNum0 As String
        <VBFixedString(1)> Dim SIvAge0 As String
    End Structure

    ''' <summary>
    ''' VBFixedArray(19) declares bounds 0 to 19, which is 20 lines, for the VB file functions. It
    ''' does not allocate the array, so line0 must be ReDim'd or filled by a read before any element
    ''' is used. The same applies to ivbot2, salefile and caray.
    ''' </summary>
    Public Structure ivbot1
        <VBFixedArray(19)> Dim line0() As InvLine
    End Structure

    Public Structure ivbot2
        <VBFixedArray(59)> Dim line0() As InvLine
    End Structure

    Public Structure strivbot1
        <VBFixedString(2560)> Dim str0 As String
    End Structure

    Public Structure strivbot2
        <VBFixedString(7680)> Dim str20 As String
    End Structure

    Public Structure jobClass
        <VBFixedString(10)> Dim jobClass0 As String
    End Structure
    ''' <summary>
    ''' jClass0 holds 11 class names of 10 characters, which matches classln.
    ''' </summary>
    Public jClass0(10) As jobClass
    Public classln As Int32 = 10

    'file for all deposits

    Public Structure depositnumfile
        ''' <summary>
        ''' Deposit layout. Its widths add up to 32, which is the value of depln, and deposit0 has
        ''' 501 slots.
        ''' </summary>
        <VBFixedString(8)> Dim deposnum0 As String '8
        <VBFixedString(10)> Dim deposdate0 As String '8
        <VBFixedString(12)> Dim totaldep0 As String '12
        <VBFixedString(2)> Dim sparedep0 As String '12
    End Structure
    Public deposENDI As Int32
    Public deposrec As Int32
    Public contact As Int32
    Public remitNum As String
    Public depln As Int32 = 32
    Public deposit0(500) As depositnumfile

    ''' <summary>
    ''' A single block of RCln characters. LedReccord's fields also add up to 320, so both layouts
    ''' span the same width.
    ''' </summary>
    Public Structure SAVESTRUCT
        <VBFixedString(RCln)> Dim lrec0 As String
    End Structure
    Public savestruct0 As SAVESTRUCT
    ''' <summary>
    ''' Declared as a Const, so it can size the VBFixedString above even though that attribute
    ''' appears earlier in the module.
    ''' </summary>
    Public Const RCln As Int32 = 320

    ''' <summary>
    ''' Four twelve-character amounts, 48 characters per month entry.
    ''' </summary>
    Public Structure salerec
        <VBFixedString(12)> Dim partcost0 As String
        <VBFixedString(12)> Dim partSoldEx0 As String
        <VBFixedString(12)> Dim partsold0 As String
        <VBFixedString(12)> Dim partsoldQut0 As String
    End Structure


    ''' <summary>
    ''' VBFixedArray(12) gives 13 entries of 48 characters, 624 in all, which matches saleLn.
    ''' </summary>
    Public Structure salefile
        <VBFixedArray(12)> Dim salesmonth0() As salerec
    End Structure
    Public salefileRec0 As salefile
    Public saleLn As Int32 = 624

    ''' <summary>
    ''' VBFixedArray(4) gives five contact lines, indexes 0 to 4, which are the five that
    ''' getInvoiceContactF scans. Each contactline is 150 characters.
    ''' </summary>
    Public Structure caray
        <VBFixedArray(4)> Dim cLine0() As contactline
    End Structure
    Public contactaray0 As caray

    Public Structure contactline
        <VBFixedString(30)> Dim contactname0 As String
        <VBFixedString(25)> Dim cposition0 As String
        <VBFixedString(14)> Dim cph0 As String
        <VBFixedString(14)> Dim cfax0 As String
        <VBFixedString(14)> Dim cMOB0 As String
        <VBFixedString(48)> Dim cemail0 As String
        ''' <summary>
        ''' getInvoiceContactF treats ctype0 as the document type a contact serves, and treats a
        ''' ctag0 of "1" as the line to use when no type matches.
        ''' </summary>
        <VBFixedString(1)> Dim ctag0 As String
        <VBFixedString(1)> Dim ctype0 As String
        <VBFixedString(3)> Dim cemaillink0 As String
    End Structure

    'cust bank details
    Public Structure bank
        ''' <summary>
        ''' Bank layout. Its widths add up to 96, which is the value of bkln, and bank0 has 41
        ''' slots.
        ''' </summary>
        <VBFixedString(20)> Dim bankname0 As String
        <VBFixedString(10)> Dim banklastchq0 As String
        <VBFixedString(16)> Dim bankactnum0 As String
        <VBFixedString(3)> Dim bankcode0 As String
        <VBFixedString(1)> Dim reconlock0 As String
        <VBFixedString(5)> Dim Expiry0 As String
        <VBFixedString(26)> Dim cardname0 As String
        <VBFixedString(6)> Dim bankuserNo0 As String
        <VBFixedString(2)> Dim bankreelNo0 As String
        <VBFixedString(7)> Dim bankBSB0 As String
    End Structure
    Public bkln As Int32 = 96
    Public bank0(40) As bank

    Public Structure cbank
        <VBFixedString(25)> Dim CustBankName0 As String
        <VBFixedString(28)> Dim CustBankBranch0 As String
        <VBFixedString(28)> Dim CustBankActName0 As String
        <VBFixedString(30)> Dim description0 As String
        <VBFixedString(17)> Dim BsbCard0 As String
    End Structure

    Public Structure recentcust
        <VBFixedString(35)> Dim recentcust0 As String
    End Structure

    Public Structure notes
        <VBFixedString(2000)> Dim TextNotes0 As String
    End Structure

    Public custbank0 As cbank
    Public rcb0 As recentcust
    Public notes0 As notes

    ''' <summary>
    ''' Ledger layout. Its widths add up to 320, the same as RCln and SAVESTRUCT.
    ''' </summary>
    Public Structure LedReccord
        <VBFixedString(5)> Dim recnum0 As String
        <VBFixedString(3)> Dim cat0 As String
        <VBFixedString(2)> Dim mon0 As String
        <VBFixedString(4)> Dim year0 As String
        <VBFixedString(2)> Dim day0 As String '16
        <VBFixedString(30)> Dim nam0 As String
        <VBFixedString(30)> Dim dis0 As String
        <VBFixedString(12)> Dim inv0 As String
        <VBFixedString(10)> Dim chk0 As String
        <VBFixedString(2)> Dim BANK0 As String
        <VBFixedString(1)> Dim bkrec0 As String
        <VBFixedString(12)> Dim RecTot0 As String
        <VBFixedString(12)> Dim RecPer0 As String '128
        <VBFixedString(12)> Dim order0 As String
        <VBFixedString(8)> Dim remit0 As String
        <VBFixedString(8)> Dim deposit0 As String
        <VBFixedString(10)> Dim tax0 As String
        <VBFixedString(6)> Dim crdate0 As String

        <VBFixedString(25)> Dim bankname0 As String
        <VBFixedString(28)> Dim branchdep0 As String
        <VBFixedString(28)> Dim accountdep0 As String

        <VBFixedString(1)> Dim locktag0 As String
        <VBFixedString(5)> Dim araynum0 As String
        <VBFixedString(10)> Dim reconDate0 As String
        <VBFixedString(5)> Dim AcctSuppNum0 As String
        <VBFixedString(2)> Dim ivDaydate0 As String
        <VBFixedString(12)> Dim bulkdep0 As String
        <VBFixedString(1)> Dim pay1tag0 As String
        <VBFixedString(5)> Dim colltotrecnum0 As String
        <VBFixedString(29)> Dim spare10 As String
    End Structure
    Public LEDrec0 As LedReccord
    Public ledrecnum As Int32

    Public fileNote0 As fileNote

    Public Structure fileNote
        <VBFixedString(40)> Dim Note0 As String
    End Structure

    ''' <summary>
    ''' Hot key layout. Its widths add up to 80, which is the value of hotln.
    ''' </summary>
    Public Structure hotkey
        <VBFixedString(1)> Dim AskQut0 As String
        <VBFixedString(1)> Dim AskPrice0 As String
        <VBFixedString(1)> Dim AskDis0 As String

        <VBFixedString(1)> Dim findpartnum0 As String
        <VBFixedString(1)> Dim findpartdes0 As String
        <VBFixedString(1)> Dim findpartcatalog0 As String
        <VBFixedString(1)> Dim findpartgroup0 As String
        <VBFixedString(1)> Dim findpartnote0 As String
        <VBFixedString(30)> Dim finddata0 As String
        <VBFixedString(30)> Dim caption0 As String
        <VBFixedString(1)> Dim color0 As String
        <VBFixedString(1)> Dim hotmode0 As String
        <VBFixedString(1)> Dim fullList0 As String
        <VBFixedString(1)> Dim exstend0 As String
        <VBFixedString(1)> Dim Precode0 As String
        <VBFixedString(1)> Dim discount0 As String
        <VBFixedString(6)> Dim hSpare0 As String
    End Structure
    'totview
    Public hotmenu As Int32

    Public partarayENDI As Int32
    Public checkstop As Int32 = 0
    Public temparayENDI As Int32

    Public LogoImage As Bitmap
    Public payImage1 As Bitmap
    Public payImage2 As Bitmap
    Public payImage3 As Bitmap
    Public payImage4 As Bitmap
    Public colorbut(9) As Color
    Public pageNum As Int32 = 1
    Public newpage As Int32 = 0
    Public proformaTag As Int32 = 0
    Public Jstatus(10) As String
    Public utln As Int32 = 1275
    Public SUln As Int32 = 1536


#Region " Sub Procedures And Functions"

    '*****************************************************************************************
    '''''''   Table of Contents  ''''''''''
    '   loaddate
    '   TaxYearSet
    '   getTaxF
    '   BCaseF 
    '   getInvoiceContactF
    '  keyRepeat
    '  DialComPort
    '****************************************************************************************

    Sub cleanInvTop(ByRef invtopclean0 As invTop)
        ' Resets every field except recordnum0 to a full-width blank or a default. loaddate runs
        ' first so that IDay0, IMonth0, IYear0 and crdate0 carry today's date. recordnum0 keeps
        ' whatever value the record already held.
        loaddate()
        invtopclean0.IPre0 = Space(1)
        invtopclean0.Stat0 = Space(1)
        invtopclean0.printStat0 = "0"
        ' Two characters with the zero on the right, filling the two-character width.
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
        ' Year, month and day give exactly the eight characters of crdate0, so string order is
        ' date order in the InvTop keys that start with crdate0.
        invtopclean0.crdate0 = dateyear0 & datemonth0 & dateday0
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
    ''' Blanks every field of a line to its full width and takes the points flag and the
    ''' tax-before-markup flag from AllSetup0, so new lines follow the current settings.
    ''' </summary>
    Sub cleanInvline(ByRef invLineClean0 As InvLine)
        invLineClean0.recordNum0 = Space(5)
        invLineClean0.FileName0 = Space(8)
        invLineClean0.Qty0 = Space(6)
        invLineClean0.partnum0 = Space(15)
        invLineClean0.partname0 = Space(45)
        invLineClean0.Points0 = Trim(AllSetup0.PointsPerDoll0)
        invLineClean0.cost0 = Space(10)
        invLineClean0.tax0 = Space(4)
        invLineClean0.Sell0 = Space(10)
        ' A "0" followed by nine spaces fills the ten-character width and still reads as zero
        ' through Val. Sort key 7 trims this field before using it.
        invLineClean0.Retail0 = "0" & Space(9)
        ' Val followed by ToString turns the setting into a clean number string. "1" stays "1",
        ' and blank or non-numeric text becomes "0".
        invLineClean0.TaxBeforMarkup0 = Val(AllSetup0.TaxBeforMarkup0).ToString()
        invLineClean0.bin0 = Space(6)
        invLineClean0.linkQty0 = Space(6)
        invLineClean0.spare0 = " "
    End Sub

#Region " supplier "
    ''' <summary>
    ''' Resets the shared suppRec0 in place and leaves custnum0 unchanged. Most fields get a single
    ''' space rather than a full-width blank, because VBFixedString widths are applied by the VB
    ''' file functions, not by assignment. The supplier defaults differ from ClearcustRecord: rate
    ''' "C" against "R", term "7" against "5", and ActType0 "1" against "0".
    ''' </summary>
    Sub ClearSuppRecord()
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
        suppRec0.deActive0 = " "
        suppRec0.CredLimit0 = " "
        suppRec0.spare20 = " "
        suppRec0.SMSF0 = " "
        suppRec0.SupWAdd0 = " "
        suppRec0.free0 = " "

    End Sub
#End Region

#Region " customer "
    ''' <summary>
    ''' Resets the shared custrec0 in place and leaves custnum0 unchanged. Apart from the defaults
    ''' noted for ClearSuppRecord, it also sets nogstTag0 and gives name0 a single space.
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

#End Region

#Region "nvntorylist"
    ''' <summary>
    ''' Resets a part passed by reference and leaves recordNum0 unchanged. Stock0 and backord0 get a
    ''' left-aligned "0" padded to their width so they read as zero through Val. tax0 takes the
    ''' company default rate, and AddValInStock0 starts as "Y".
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
        partclear0.Stock0 = "0" & Space(7)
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
        partclear0.backord0 = "0" & Space(5)
        partclear0.oldStock0 = Space(6)
        partclear0.partnote0 = Space(50)
        partclear0.Height0 = Space(4)
        partclear0.Width0 = Space(4)
        partclear0.Thick0 = Space(4)
        partclear0.Weight0 = Space(8)
        partclear0.tagopen0 = "0"
        partclear0.order0 = Space(5)
        partclear0.Spare0 = Space(6)

    End Sub
#End Region

#Region "Date transformations"
    '   loaddate
    '   TaxYearSet
    '****************************************************************************************
    Sub loaddate()
        ' Refreshes the shared date strings from the clock and then calls TaxYearSet, so taxyear
        ' always follows the date just read. Each two-digit part is built as Right("0" &
        ' LTrim(Str(n)), 2). For 7, Str gives " 7", LTrim gives "7", and padding gives "07". For
        ' 12 the result is "12".
        todayDate0 = Microsoft.VisualBasic.Right("0" & LTrim(Str(Microsoft.VisualBasic.Month(Now))), 2) _
        & "-" & Mid(Str(Microsoft.VisualBasic.Year(Now)), 2, 4)
        dateday0 = Microsoft.VisualBasic.Right("0" & LTrim(Str(Microsoft.VisualBasic.DateAndTime.Day(Now))), 2)
        datemonth0 = Microsoft.VisualBasic.Right("0" & LTrim(Str(Microsoft.VisualBasic.Month(Now))), 2)
        datedash0 = "-"
        ' Str puts a space before a positive number, so taking four characters from position 2
        ' gives the four year digits.
        dateyear0 = Mid(Str(Microsoft.VisualBasic.Year(Now)), 2, 4)

        Dim dayt As Int32 = Val(dateday0)
        ' Counts days on a 360-day year of 30-day months. Month 3 day 15 gives year*360 + 105 and
        ' month 4 day 1 gives year*360 + 121, a gap of 16 days.
        todaynumber = (Val(dateyear0) * 360) + (Val(datemonth0) * 30) + dayt
        TaxYearSet()
    End Sub

    '   TaxYearSet
    '****************************************************************************************

    Sub TaxYearSet()
        ' Sets firstmonth, lastmonth and taxyear from AllSetup0.startmonth0 and the current date
        ' strings, so the date strings must already be set. loaddate calls this routine itself
        ' after setting them.
        firstmonth = Val(AllSetup0.startmonth0)
        If firstmonth < 1 Or firstmonth > 12 Then firstmonth = 7
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then lastmonth = 12
        ' With firstmonth 7, lastmonth is 6, so month 8 of year Y gives taxyear Y+1 and month 6
        ' gives Y. With firstmonth 1, lastmonth is 12, no month exceeds it, and taxyear always
        ' equals the calendar year.
        If Val(datemonth0) > lastmonth Then
            taxyear = Trim(Str((Val(dateyear0) + 1)))
        Else : taxyear = Trim(dateyear0)
        End If
    End Sub
#End Region

#Region "Tax Function"
    ''' <summary>
    ''' Returns the tax share of subPrice, using the price-to-tax ratio of a full price. FullPrice
    ''' 110 with fullTaxamt 10 gives a ratio of 11, and subPrice 55 then gives 5. Both results pass
    ''' through Format to four decimals and back through Val. The ratio is stored in the module
    ''' field tax, so each call overwrites that field.
    ''' </summary>
    Function GettaxonsubF(ByVal subPrice As Decimal, ByVal FullPrice As Decimal, ByVal fullTaxamt As Decimal) As Decimal

        ' A zero subPrice or a zero tax total returns 0 before either division is reached.
        If subPrice = 0 Or fullTaxamt = 0 Then Return 0

        tax = Val(Format(FullPrice / fullTaxamt, "0.0000"))
        Dim x = Val(Format(subPrice / tax, "0.0000"))
        Return x
    End Function
    ''' <summary>
    ''' Tax on one price, with nogst choosing the method. When nogst is 0, FullPrice already
    ''' includes tax at TaxPer percent and the tax is taken out of it. Any other value means tax is
    ''' added on costPrice. Inside this function, the TaxPer and nogst parameters hide the module
    ''' fields with the same names.
    ''' </summary>
    Function GetTaxF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal TaxPer As Decimal, ByVal nogst As Decimal) As Decimal
        Dim taxtake As Decimal

        ' A zero cost with nogst 1 leaves by Exit Function, which returns the Decimal default of
        ' 0.
        If costPrice = 0 And nogst = 1 Then Exit Function
        ' Tax-inclusive case: FullPrice 110 at 10 percent gives 110 / 110 * 10 = 10.
        If nogst = 0 Then
            'add back GST
            taxtake = (FullPrice / (100 + TaxPer)) * TaxPer
            Return taxtake
        End If
        ' Tax-added case: costPrice 50 at 10 percent gives 5, and FullPrice is ignored.
        taxtake = costPrice * (TaxPer / 100)
        Return taxtake
    End Function
    ''' <summary>
    ''' Markup as a percentage of cost, after the tax is removed from FullPrice. The tax is found as
    ''' in GetTaxF. For FullPrice 110 at 10 percent with cost 50, the tax is 10 and the result is
    ''' (110 - 10 - 50) / 50 * 100 = 100. A zero cost returns 0 before any division.
    ''' </summary>
    Function GetMarkupF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal Taxper As Decimal, ByVal nogst As Decimal) As Decimal
        Dim taxamt As Decimal
        'calculate the markup
        If costPrice = 0 Then Exit Function
        If nogst = 0 Then
            taxamt = ((FullPrice / (100 + Taxper)) * Taxper)
            Return ((FullPrice - taxamt) - costPrice) / costPrice * 100
        End If
        ' When nogst is not 0 the tax is taken on cost instead. Cost 50 at 10 percent gives tax 5,
        ' and FullPrice 105 then gives (105 - 5 - 50) / 50 * 100 = 100.
        taxamt = costPrice * (Taxper / 100)
        Return ((FullPrice - taxamt) - costPrice) / costPrice * 100

    End Function
    ''' <summary>
    ''' Same arithmetic as GetMarkupF but returns a fraction instead of a percentage. The case of
    ''' 110 at 10 percent with cost 50 gives 1 instead of 100, and a zero cost still returns 0.
    ''' </summary>
    Function TGetMarkupF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal Taxper As Decimal, ByVal nogst As Decimal) As Decimal
        Dim taxamt As Decimal
        'calculate the markup
        If costPrice = 0 Then Exit Function
        If nogst = 0 Then
            taxamt = ((FullPrice / (100 + Taxper)) * Taxper)
            Return ((FullPrice - taxamt) - costPrice) / costPrice
        End If
        taxamt = costPrice * (Taxper / 100)
        Return ((FullPrice - taxamt) - costPrice) / costPrice
    End Function
    ''' <summary>
    ''' Reverses GetMarkupF by building the sell price from cost, markup percent and tax percent.
    ''' When nogst is 0, tax is charged on cost plus markup: cost 50 at markup 100 gives 100, and
    ''' adding 10 percent gives 110, which GetMarkupF turns back into 100.
    ''' </summary>
    Function GetSellF(ByVal costPrice As Decimal, ByVal markup As Decimal, ByVal Taxper As Decimal, ByVal nogst As Decimal) As Decimal

        If nogst = 0 Then
            Dim costplusmargin As Decimal = costPrice + (costPrice * (markup / 100))
            Return costplusmargin + ((costplusmargin * Taxper) / 100)
        End If

        ' Otherwise both tax and markup are taken on cost alone, so 50 + 5 + 50 = 105, which the
        ' second branch of GetMarkupF also turns back into 100.
        Return costPrice + (costPrice * (Taxper / 100)) + (costPrice * (markup / 100))

    End Function
#End Region

#Region "Tax year function"
    '                                               '   taxYearF
    '                                               '   YearF
    '*****************************************************************************************
    Function taxYearF(ByVal monthin As Int32, ByVal yearin As Int32) As Int32 'can use current month and year
        'gets the for the year from the month and year 
        lastmonth = firstmonth - 1
        ' Tax year for a given month and calendar year, based on the module field firstmonth,
        ' which TaxYearSet must already have set. lastmonth is rewritten as a side effect. With
        ' firstmonth 7, month 9 of year Y gives Y+1 and month 3 gives Y.
        If lastmonth = 0 Then lastmonth = 12
        If monthin > lastmonth Then
            Return yearin + 1
        Else : Return yearin
        End If
    End Function
    ''' <summary>
    ''' Reverses taxYearF by giving the calendar year of a month within a tax year. A taxyearin of 0
    ''' uses the current taxyear string. With firstmonth 7, month 9 of tax year Y gives Y-1 and
    ''' month 3 gives Y.
    ''' </summary>
    Function YearF(ByVal monthin As Int32, ByVal taxyearin As Int32) As Int32
        'gets the for the year from the month and year 
        lastmonth = firstmonth - 1
        If lastmonth = 0 Then lastmonth = 12
        If taxyearin = 0 Then taxyearin = Val(taxyear) 'ifnot past tax year pass in as year or 0 if is tax year

        If monthin > lastmonth Then
            Return taxyearin - 1
        Else : Return taxyearin
        End If
    End Function
#End Region

#Region "Others"
    ''' <summary>
    ''' Returns a Color rather than an Integer, and within this module it is found ahead of the VB
    ''' runtime's own RGB. CByte throws OverflowException for any component outside 0 to 255.
    ''' </summary>
    Public Function RGB(ByVal redn As Int32, ByVal greenn As Int32, ByVal bluen As Int32) As Color
        Return Color.FromArgb(CByte(redn), CByte(greenn), CByte(bluen))
    End Function

    Public Function CapsLock() As Boolean
        Return My.Computer.Keyboard.CapsLock
    End Function

    ''' <summary>
    ''' Capitalises text. The first character is always uppercased, and lcaseAll 1 lowercases
    ''' everything beforehand. When notAllwords is 0, every later character outside letters, digits
    ''' and . , &amp; / \ - _ * ( ) # becomes a space, and any character that follows a space, full
    ''' stop or comma is uppercased. For example, "john o'neil" becomes "John O Neil".
    ''' </summary>
    Public Function BCaseF(ByVal textdata As String, Optional ByVal lcaseAll As Int32 = 0, Optional ByVal notAllwords As Int32 = 0) As String
        'checks the last letter pressed to convert text to upper case
        If lcaseAll = 1 Then
            textdata = LCase(textdata)
        End If
        ' Text whose trimmed length is under 2 is returned as it stands, after the optional
        ' lowercasing.
        If Trim(textdata).Length < 2 Then
            UCase(textdata & " ")
            Return textdata
        End If

        Mid(textdata, 1, 1) = UCase(Mid(textdata, 1, 1))
        If notAllwords = 0 Then
            For i As Int32 = 2 To Len(textdata)
                ' The test is made on the uppercased character, so lowercase letters pass. A space
                ' is not in the list, but it is replaced by a space, so it survives unchanged. A
                ' character such as "@" turns into a space.
                If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ.,1234567890&/\-_*()#", UCase(Mid(textdata, i, 1))) = 0 Then
                    Mid(textdata, i, 1) = " "
                End If
                ' The cleaning at each position runs before this test, so the previous character
                ' has already been cleaned. In "o'neil" the apostrophe is already a space when the
                ' "n" is examined, which is why that "n" is uppercased.
                If Mid(textdata, (i - 1), 1) = " " Or Mid(textdata, (i - 1), 1) = "." Or Mid(textdata, (i - 1), 1) = "," Then
                    Mid(textdata, i, 1) = UCase(Mid(textdata, i, 1))
                End If
            Next
        End If
        Return textdata
    End Function

    '*****************************************************************************************
    '   getInvoiceContactF
    '*****************************************************************************************
    'take current contact if not good then take first set as 1 if stat right
    Function getInvoiceContactF(ByVal def As Int32) As Boolean
        ' Chooses one of the five lines in contactaray0 and copies its name, phones and email into
        ' IvTopRec0. A stored contact number of 0 or blank is first set to "1". The starting index
        ' is the stored number when def is 0, or def otherwise, so either must lie between 1 and
        ' 5.
        If CInt(Val(custrec0.contactNum0)) = 0 Then
            custrec0.contactNum0 = "1"
        End If
        Dim x As Int32
        If def = 0 Then
            x = Val(custrec0.contactNum0) - 1
        Else
            x = def - 1
        End If
        For i As Int32 = 0 To 4
            'contactarray type 1 for new 
            If contactaray0.cLine0(i).ctype0 = "1" And IvTopRec0.Stat0 = "N" Then x = i : Exit For
            If contactaray0.cLine0(i).ctype0 = "1" And IvTopRec0.Stat0 = "H" Then x = i : Exit For
            If contactaray0.cLine0(i).ctype0 = "1" And IvTopRec0.Stat0 = "L" Then x = i : Exit For
            If contactaray0.cLine0(i).ctype0 = "1" And IvTopRec0.Stat0 = "P" Then x = i : Exit For
            If contactaray0.cLine0(i).ctype0 = "2" And IvTopRec0.Stat0 = "J" Then x = i : Exit For
            If contactaray0.cLine0(i).ctype0 = "3" And IvTopRec0.Stat0 = "Q" Then x = i : Exit For
            If contactaray0.cLine0(i).ctype0 = "3" And IvTopRec0.Stat0 = "E" Then x = i : Exit For
            If contactaray0.cLine0(i).ctype0 = "4" And IvTopRec0.Stat0 = "B" Then x = i : Exit For
            If contactaray0.cLine0(i).ctype0 = "5" And IvTopRec0.Stat0 = "S" Then x = i : Exit For
            If contactaray0.cLine0(i).ctag0 = "1" Then x = i
        Next
        ' Stores the chosen index counting from 1 and puts the trimmed email in the shared
        ' ivemailto.
        IvTopRec0.contactnum0 = (x + 1).ToString
        IvTopRec0.contact0 = contactaray0.cLine0(x).contactname0
        IvTopRec0.ph0 = contactaray0.cLine0(x).cph0
        IvTopRec0.fax0 = contactaray0.cLine0(x).cfax0
        IvTopRec0.MOB0 = contactaray0.cLine0(x).cMOB0
        IvTopRec0.emailIv0 = contactaray0.cLine0(x).cemail0
        ivemailto = Trim(contactaray0.cLine0(x).cemail0)
    End Function

    '*****************************************************************************************
    '  keyRepeat
    '*****************************************************************************************
    'sends keys to list with two speeds
    Sub keyRepeat(ByVal keystr As String, ByRef list As ListView, ByRef timer1 As Timer)
        ' The timer is stopped while keys repeat and is turned back on when the repeating ends.
        If Not timer1 Is Nothing Then timer1.Enabled = False
        ' Sends keystr once to the list, then pumps events for up to half a second. If keyrept is
        ' set back to 0 during that time, by code reached through those events, the routine stops
        ' after the single key. Otherwise it keeps sending keystr until keyrept is 0. timer1 may
        ' be Nothing; when it is given, it stays disabled for the whole run and is re-enabled on
        ' both exits.
        keyrept = 1
        list.Focus()
        My.Computer.Keyboard.SendKeys(keystr, True)
        Dim sw As New Stopwatch
        sw.Start()
        ' Elapsed.Milliseconds is the millisecond part of the elapsed time, 0 to 999. Starting
        ' from 0, it reaches 500 after half a second.
        Do While sw.Elapsed.Milliseconds < 500
            Application.DoEvents()
            If keyrept = 0 Then
                If Not timer1 Is Nothing Then timer1.Enabled = True
                Exit Sub
            End If
        Loop
        sw.Reset()
        Application.DoEvents()

        Do While keyrept <> 0
            My.Computer.Keyboard.SendKeys(keystr, True)
            ' The pause between repeats comes from CPU work, so its length depends on the speed of
            ' the machine.
            For i As Int32 = 1 To 20000000
                'slow down key speed
            Next
            Application.DoEvents()
            ' Focus is restored on every pass because SendKeys delivers keys to whichever control
            ' has focus.
            list.Focus()
        Loop
        If Not timer1 Is Nothing Then timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Paint helper that draws a one-pixel frame in the given colour around sender's
    ''' DisplayRectangle. DrawRectangle covers width + 1 by height + 1 pixels, so both sizes are
    ''' reduced by 1 to keep the right and bottom edges inside. sender is used late-bound, so it
    ''' must be an object that exposes DisplayRectangle.
    ''' </summary>
    Sub panborder(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs, ByVal redn As Int32, ByVal Greenn As Int32, ByVal Bluen As Int32)
        Dim pen1 As New Pen(Invoice.invModule.RGB(redn, Greenn, Bluen))
        Dim re As Rectangle = sender.DisplayRectangle
        re.Height = re.Height - 1
        re.Width = re.Width - 1
        e.Graphics.DrawRectangle(pen1, re)
        pen1.Dispose()
    End Sub

    '  DialComPort
    '****************************************************************************************

    Sub DialComPort(Portnum As String, BaudRate As String, number As String)
        ' Dials through a modem on a serial port and hangs up when the message box closes. The
        ' number must read as non-zero through Val, and the port text must begin with "COM" with a
        ' baud above 0; otherwise a message is shown and nothing is opened. Errors jump to L0,
        ' which reports Err.Description. The normal path also falls through to L0, where
        ' Err.Number is 0, so the port is closed on both paths.
        On Error GoTo L0
        If Val(number) = 0 Then MsgBox("No Phone Number was found", MsgBoxStyle.Critical) : Exit Sub
        If Mid(Portnum, 1, 3) <> "COM" Or Not Val(BaudRate) > 0 Then MsgBox("No Phone Dialling  Setups found" & Chr(13) & "Check Setups in Phone Book", MsgBoxStyle.Critical) : Exit Sub
        ' 8 data bits, no parity, one stop bit, with XOn/XOff flow control.
        Dim comport As New SerialPort(Portnum, Val(BaudRate), Parity.None, 8, StopBits.One)
        comport.NewLine = System.Environment.NewLine
        comport.DiscardNull = False
        comport.Handshake = IO.Ports.Handshake.XOnXOff
        comport.Open()
        ' Hayes command string. &C1 and &D2 set carrier-detect and DTR handling, D with T dials in
        ' tone mode, and the closing semicolon returns the modem to command mode so that the later
        ' ATH is accepted. WriteLine adds NewLine after the explicit vbCrLf.
        comport.WriteLine("AT&C1&D2Dt " & number & ";" + vbCrLf) 'sends the dialing string followed by the return key to "dial"
        ' The message box blocks until OK is pressed, which keeps the line open while the handset
        ' is picked up.
        MsgBox("Dialling " & number & " Please Pick Up Hand set and click Ok" & Chr(13) & "OR Press OK to Hang Up", MsgBoxStyle.Information) 'a break.  Push "ok" on the message box is you want to hang/escape.
        comport.WriteLine("ATH" + vbCrLf)  ' sends the string "ATH" followed by "return".  This should `hang up' the phone Change to ATH1 for USR modem.
L0:
        If Err.Number <> 0 Then MsgBox("Could not dial on " & Portnum & Chr(13) & Err.Description, MsgBoxStyle.Critical)
        If Not comport Is Nothing Then comport.Close() 'closes the comport
    End Sub

    ''' <summary>
    ''' Opens a file in the help folder under the current directory. Because that is CurDir at the
    ''' time of the call, not the executable's folder, the result depends on where the current
    ''' directory points. The full path is kept in the module field Rub, which the error message
    ''' also shows. Disposing p releases only the Process object; the started program keeps running.
    ''' </summary>
    Public Sub loadhelp(helpfile As String)
        Rub = CurDir() & "\help\" & helpfile
        On Error GoTo L0
        Dim p As New Process
        p.StartInfo.FileName = Rub
        p.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
        p.Start()
        p.Dispose()
        Exit Sub
' On Error Resume Next inside the handler stops a failure in the message box from raising the
' error again.
L0:     On Error Resume Next
        MsgBox("HELP FILES COULD NOT LOAD " & Rub)
    End Sub

    ''' <summary>
    ''' Same launch as loadhelp, but with the file directly under the current directory and opened
    ''' in a normal window.
    ''' </summary>
    Public Sub loadprogram(program As String)
        Rub = CurDir() & "\" & program 'variable all drives
        On Error GoTo L0
        Dim p As New Process
        p.StartInfo.FileName = Rub
        p.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        p.Start()
        p.Dispose()
        Exit Sub
L0:     On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)
    End Sub

    ''' <summary>
    ''' Same launch, with program used exactly as given and no directory prefix added.
    ''' </summary>
    Public Sub loadprogramNoDir(program As String)
        Rub = program
        On Error GoTo L0
        Dim p As New Process
        p.StartInfo.FileName = Rub
        p.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        p.Start()
        p.Dispose()
        Exit Sub
L0:     On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)
    End Sub

#End Region

#End Region

    Public buildendi As Int32
    Public buildFileNum As Int32
    Public buildtag As Int32
    Public buildpart As String
    Public BUILDamt As Decimal
    Public bldfile As String

    ''' <summary>
    ''' Build-component layout. Its widths add up to 96, which is the value of buildln.
    ''' </summary>
    Public Structure PartBuild
        <VBFixedString(5)> Dim recBnum0 As String
        <VBFixedString(15)> Dim partnum0 As String
        <VBFixedString(20)> Dim catalogNum0 As String
        <VBFixedString(45)> Dim partname0 As String
        <VBFixedString(6)> Dim PartQty0 As String
        <VBFixedString(5)> Dim Partfilenum0 As String
    End Structure
    Public PartBuild0() As PartBuild
    Public buildln As Int32 = 96

    Public hotkey0() As hotkey
    Public hotln As Int32 = 80

    ''' <summary>
    ''' Letterhead text item layout, 192 characters wide. HEAD0 holds 19 of these items.
    ''' </summary>
    Public Structure head
        <VBFixedString(100)> Dim textdata0 As String
        <VBFixedString(40)> Dim fontname0 As String
        <VBFixedString(20)> Dim colorname0 As String
        <VBFixedString(2)> Dim sizenum0 As String
        <VBFixedString(1)> Dim boldtype0 As String
        <VBFixedString(1)> Dim ittype0 As String
        <VBFixedString(1)> Dim underline0 As String
        <VBFixedString(6)> Dim toppos0 As String
        <VBFixedString(6)> Dim leftpos0 As String
        <VBFixedString(3)> Dim width0 As String
        <VBFixedString(3)> Dim height0 As String
        <VBFixedString(9)> Dim spare0 As String
    End Structure
    Public HEAD0(18) As head
    Public pinSetup0 As PinSetup
    Public pinsetupln As Int32 = 500

    ''' <summary>
    ''' Settings layout. Its widths add up to 500, which is the value of pinsetupln.
    ''' </summary>
    Public Structure pinSetup
        <VBFixedString(4)> Dim pinMaster0 As String '4  '20
        <VBFixedString(4)> Dim pinBackup0 As String '8
        <VBFixedString(4)> Dim pinUNins0 As String '12
        <VBFixedString(4)> Dim pinPhone0 As String '16
        <VBFixedString(4)> Dim pinDiary0 As String '20
        <VBFixedString(4)> Dim pinPrice0 As String '24
        <VBFixedString(4)> Dim pinOrder0 As String '28
        <VBFixedString(4)> Dim pinCredit0 As String '32
        <VBFixedString(4)> Dim pinPoint0 As String '36
        <VBFixedString(4)> Dim pinLedger0 As String '40
        <VBFixedString(4)> Dim pinInvoice0 As String '44
        <VBFixedString(4)> Dim pinChangeIv0 As String '48
        <VBFixedString(4)> Dim pincredlimit0 As String '52
        <VBFixedString(4)> Dim pinChangeOrd0 As String '56
        <VBFixedString(4)> Dim pinChangePos0 As String '60
        <VBFixedString(4)> Dim pinChangeSk0 As String '62
        <VBFixedString(4)> Dim pinArchive0 As String '66
        <VBFixedString(4)> Dim pinPosSetup0 As String '60
        <VBFixedString(4)> Dim pinwages0 As String '60
        <VBFixedString(1)> Dim SSL0 As String '61
        <VBFixedString(3)> Dim port0 As String '64
        <VBFixedString(12)> Dim notused0 As String '76
        <VBFixedString(40)> Dim EmailAdd0 As String '116
        <VBFixedString(1)> Dim useOutlook0 As String  '117
        <VBFixedString(2)> Dim user0 As String
        <VBFixedString(1)> Dim catsort0 As String
        <VBFixedString(4)> Dim PhComPort0 As String '122
        <VBFixedString(6)> Dim PhBaudRate0 As String '128 baud rate
        <VBFixedString(40)> Dim smtpUser0 As String '' 168
        <VBFixedString(1)> Dim GetContacts0 As String '169 add from contact tp invoice

        <VBFixedString(50)> Dim EmailSMTP0 As String '219 smtp mail>
        <VBFixedString(1)> Dim AcctCk0 As String 'remove later
        <VBFixedString(1)> Dim NameCk0 As String
        <VBFixedString(1)> Dim InvoiceCk0 As String
        <VBFixedString(1)> Dim chekCk0 As String
        <VBFixedString(1)> Dim DesCk0 As String
        <VBFixedString(1)> Dim OrderCk0 As String
        <VBFixedString(1)> Dim RemitCk0 As String
        <VBFixedString(1)> Dim DepositCk0 As String
        <VBFixedString(1)> Dim bknamCk0 As String
        <VBFixedString(1)> Dim AccNamCk0 As String 'next default setups
        <VBFixedString(1)> Dim BranchCk0 As String
        <VBFixedString(1)> Dim MaxList0 As String
        <VBFixedString(1)> Dim Maxheight0 As String
        <VBFixedString(1)> Dim scrollbut0 As String
        <VBFixedString(1)> Dim autoKeys0 As String
        <VBFixedString(1)> Dim keysOn0 As String
        <VBFixedString(1)> Dim letterheadnum0 As String '
        <VBFixedString(1)> Dim autohideoff0 As String '
        <VBFixedString(100)> Dim cloudDrive0 As String '
        <VBFixedString(1)> Dim bulkdepCk0 As String
        <VBFixedString(20)> Dim smtpPassword0 As String
        <VBFixedString(124)> Dim spare0 As String

    End Structure 'make some room next time lots of spare

    ''' <summary>
    ''' User layout. Its widths add up to 70, which is the value of Userln, and User0 has 51 slots.
    ''' </summary>
    Public Structure User
        <VBFixedString(2)> Dim userNum0 As String  '2
        <VBFixedString(14)> Dim username0 As String   '16
        <VBFixedString(50)> Dim userEmail0 As String  '66
        <VBFixedString(4)> Dim userpin0 As String '30
    End Structure

    Public User0(50) As User
    Public Userln As Int32 = 70

End Module
