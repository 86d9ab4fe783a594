''' <summary>
''' The data layer. Every file is a fixed-length random-access record file in the data folder
''' NetPath: records are numbered from 1 and each routine opens the file, reads or writes, and
''' closes it again. The routines take a bare file name and put NetPath before it; the ...NoPath
''' ones take the path as given.
''' </summary>
Partial Module rwmod

    ''' <summary>
    ''' The sort key that the structures' ToString reads; ArraySort sets it.
    ''' </summary>
    Public SortIndex As Integer

    ''' <summary>
    ''' The invoice's second page (lines 21 to 80) lives in this file beside the book's
    ''' invbot.iv4, one record of Ivbot2Ln per page, at the record that IvTopRec0.Page2recnum0
    ''' names. The book prefix goes before it, as for invtop.iv3 and invbot.iv4.
    ''' </summary>
    Public Const Page2File As String = "invbot2.iv4"

#Region " open and count "

    ''' <summary>
    ''' Opens a record file for random access and returns its file number, or 0 when it cannot be
    ''' opened. A file held by another user (errors 70 and 75) is tried again after a second; after
    ''' six tries the user is asked to retry or cancel.
    ''' </summary>
    Public Function OpenRecFile(ByVal path As String, ByVal ln As Integer) As Integer
        Dim fn As Integer
        Dim errNum As Integer = 0
        On Error GoTo openerror
        fn = FreeFile()
        FileOpen(fn, path, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        Return fn
openerror:
        If Err.Number = 70 Or Err.Number = 75 Then
            timedelay(1)
            errNum += 1
            If errNum = 6 Then
                If MsgBox(path & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    errNum = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        MsgBox(path & " could not be opened. " & Err.Description)
        Return 0
    End Function

    ''' <summary>
    ''' The number of records in an open file. FilePut writes only the structure's own width, so
    ''' the last record can be shorter than ln (a customer is 575 of custln's 576) and still counts.
    ''' </summary>
    Public Function RecCount(ByVal fn As Integer, ByVal ln As Integer) As Integer
        Return CInt((LOF(fn) + ln - 1) \ ln)
    End Function

#End Region

#Region " one record "

    ''' <summary>
    ''' Reads record recnum of NetPath &amp; filename into the global that typ names; endi
    ''' receives the record count (type 0 only counts).
    ''' </summary>
    Public Sub loadone(ByVal filename As String, Optional ByRef endi As Integer = 0, Optional ByVal recnum As Integer = 0, Optional ByVal typ As Integer = 0, Optional ByVal ln As Integer = 0)
        GetRec(NetPath & filename, endi, recnum, typ, ln, False)
    End Sub

    ''' <summary>
    ''' Writes the global that typ names to record recnum of NetPath &amp; filename; endi receives
    ''' the record count.
    ''' </summary>
    Public Sub saveone(ByVal filename As String, Optional ByRef endi As Integer = 0, Optional ByVal recnum As Integer = 0, Optional ByVal typ As Integer = 0, Optional ByVal ln As Integer = 0)
        PutRec(NetPath & filename, endi, recnum, typ, ln, False)
    End Sub

    ''' <summary>
    ''' loadone on a path taken as given: 2 Util.fil, 4 a user record, 30 the licence record.
    ''' </summary>
    Public Sub loadNoPath(ByVal filename As String, Optional ByRef endi As Integer = 0, Optional ByVal recnum As Integer = 0, Optional ByVal typ As Integer = 0, Optional ByVal ln As Integer = 0)
        GetRec(filename, endi, recnum, typ, ln, True)
    End Sub

    ''' <summary>
    ''' saveone on a path taken as given: 2 Util.fil, 4 a user record, 30 the licence record, 33
    ''' memorec0 (a memo, memoLn, in the memo company's folder memoPath).
    ''' </summary>
    Public Sub saveNoPath(ByVal filename As String, Optional ByRef endi As Integer = 0, Optional ByVal recnum As Integer = 0, Optional ByVal typ As Integer = 0, Optional ByVal ln As Integer = 0)
        PutRec(filename, endi, recnum, typ, ln, True)
    End Sub

    ''' <summary>
    ''' Type 30 is the supplier record in the data folder and the licence record on a path given
    ''' as is (nopath).
    ''' </summary>
    Private Sub GetRec(ByVal path As String, ByRef endi As Integer, ByVal recnum As Integer, ByVal typ As Integer, ByVal ln As Integer, ByVal nopath As Boolean)
        Dim fn As Integer = OpenRecFile(path, ln)
        If fn = 0 Then endi = 0 : Exit Sub
        On Error GoTo geterror
        endi = RecCount(fn, ln)
        Select Case typ
            Case 1 : FileGet(fn, partrec0, recnum)
            Case 2 : FileGet(fn, Utilfile0, recnum)
            Case 4 : FileGet(fn, User0(recnum), recnum)
            Case 6 : FileGet(fn, AllSetup0, recnum)
            Case 7 : FileGet(fn, CompSetup0, recnum)
            Case 8 : FileGet(fn, CHECKPart0, recnum)
            Case 9 : FileGet(fn, CHECKcust0, recnum)
            Case 10 : FileGet(fn, custrec0, recnum)
            Case 11 : FileGet(fn, memo0, recnum)
            Case 12 : FileGet(fn, notes0, recnum)
            Case 13 : FileGet(fn, contactaray0, recnum)
            Case 14 : FileGet(fn, custbank0, recnum)
            Case 20 : FileGet(fn, IvTopRec0, recnum)
            Case 23 : FileGet(fn, linkpartrec0, recnum)
            Case 25 : FileGet(fn, Buildrec0, recnum)
            Case 26 : FileGet(fn, pinSetup0, recnum)
            Case 27 : FileGet(fn, PhSetup0, recnum)
            Case 30
                If nopath Then FileGet(fn, pupfile0, recnum) Else FileGet(fn, suppRec0, recnum)
            Case 31 : FileGet(fn, strivbot10, recnum)
            Case 32 : FileGet(fn, rcb0, recnum)
        End Select
        FileClose(fn)
        Exit Sub
geterror:
        FileClose(fn)
        MsgBox(path & Str(recnum) & " Record could not be read. " & Err.Description)
    End Sub

    Private Sub PutRec(ByVal path As String, ByRef endi As Integer, ByVal recnum As Integer, ByVal typ As Integer, ByVal ln As Integer, ByVal nopath As Boolean)
        Dim fn As Integer = OpenRecFile(path, ln)
        If fn = 0 Then endi = 0 : Exit Sub
        On Error GoTo puterror
        Select Case typ
            Case 1 : FilePut(fn, partrec0, recnum)
            Case 2 : FilePut(fn, Utilfile0, recnum)
            Case 4 : FilePut(fn, User0(recnum), recnum)
            Case 6 : FilePut(fn, AllSetup0, recnum)
            Case 7 : FilePut(fn, CompSetup0, recnum)
            Case 10 : FilePut(fn, custrec0, recnum)
            Case 11 : FilePut(fn, memo0, recnum)
            Case 12 : FilePut(fn, notes0, recnum)
            Case 13 : FilePut(fn, contactaray0, recnum)
            Case 14 : FilePut(fn, custbank0, recnum)
            Case 17 : FilePut(fn, pgroup0(recnum), recnum)
            Case 18 : FilePut(fn, jClass0(recnum - 1), recnum)
            Case 20 : FilePut(fn, IvTopRec0, recnum)
            Case 24 : FilePut(fn, salefileRec0, recnum)
            Case 25 : FilePut(fn, hotkey0(recnum), recnum)
            Case 26 : FilePut(fn, pinSetup0, recnum)
            Case 27 : FilePut(fn, PhSetup0, recnum)
            Case 30 : If nopath Then FilePut(fn, pupfile0, recnum)
            Case 32 : FilePut(fn, rcb0, recnum)
            Case 33 : FilePut(fn, memorec0, recnum)
        End Select
        endi = RecCount(fn, ln)
        FileClose(fn)
        Exit Sub
puterror:
        FileClose(fn)
        MsgBox(path & Str(recnum) & " Record could not be saved. " & Err.Description)
    End Sub

#End Region

#Region " data folder "

    ''' <summary>
    ''' Sets the data folder that the record routines put before a bare file name. A folder
    ''' without a closing "\" gets one.
    ''' </summary>
    Public Sub LoadNetPath(ByVal path As String)
        If path <> "" And Strings.Right(path, 1) <> "\" Then path = path & "\"
        NetPath = path
    End Sub

#End Region

#Region " whole tables "

    ''' <summary>
    ''' Reads a whole table into its global array, record r into entry r (jobClass.fil record r
    ''' into jClass0(r - 1)): 2 cat0, 4 User0 (path as given), 5 pgroup0, 6 jClass0, 7 deposit0,
    ''' 8 bank0. endi receives the record count. Every entry the file does not hold reads as a
    ''' blank record.
    ''' </summary>
    Public Sub LOADFile(ByVal filename As String, ByRef endi As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim path As String = NetPath & filename
        If typ = 4 Then path = filename
        Dim fn As Integer = OpenRecFile(path, ln)
        If fn = 0 Then endi = 0 : Exit Sub
        Dim r As Integer
        On Error GoTo geterror
        endi = RecCount(fn, ln)
        Dim aray As Array = Choose(typ - 1, cat0, Nothing, User0, pgroup0, jClass0, deposit0, bank0)
        For r = 0 To UBound(aray) : aray.SetValue(BlankRec(aray.GetValue(r)), r) : Next
        For r = 1 To endi
            Select Case typ
                Case 2 : If r > UBound(cat0) Then Exit For Else FileGet(fn, cat0(r), r)
                Case 4 : If r > UBound(User0) Then Exit For Else FileGet(fn, User0(r), r)
                Case 5 : If r > UBound(pgroup0) Then Exit For Else FileGet(fn, pgroup0(r), r)
                Case 6 : If r - 1 > UBound(jClass0) Then Exit For Else FileGet(fn, jClass0(r - 1), r)
                Case 7 : If r > UBound(deposit0) Then Exit For Else FileGet(fn, deposit0(r), r)
                Case 8 : If r > UBound(bank0) Then Exit For Else FileGet(fn, bank0(r), r)
            End Select
        Next
        FileClose(fn)
        Exit Sub
geterror:
        FileClose(fn)
        MsgBox(path & Str(r) & " Record could not be read. " & Err.Description)
    End Sub

    ''' <summary>
    ''' The record with every fixed-length field filled with spaces, as a blank record reads.
    ''' </summary>
    Public Function BlankRec(ByVal rec As ValueType) As ValueType
        For Each f As Reflection.FieldInfo In rec.GetType().GetFields()
            Dim a As VBFixedStringAttribute = Attribute.GetCustomAttribute(f, GetType(VBFixedStringAttribute))
            If a IsNot Nothing Then f.SetValue(rec, Space(a.Length))
        Next
        Return rec
    End Function

    ''' <summary>
    ''' Reads every customer into custaray0(1..endi), with room above to append new customers.
    ''' </summary>
    Public Sub Loadcust(ByVal filename As String, ByRef endi As Integer, ByVal ln As Integer)
        LoadTable(NetPath & filename, endi, ln, custaray0, 0, 100)
        ' custForm builds its list in custtemparay0, which must hold every customer; the list
        ' it holds now is kept.
        If custaray0 IsNot Nothing AndAlso (custtemparay0 Is Nothing OrElse UBound(custtemparay0) < UBound(custaray0)) Then ReDim Preserve custtemparay0(UBound(custaray0))
    End Sub

    ''' <summary>
    ''' Reads every supplier into supparay0(1..endi).
    ''' </summary>
    Public Sub Loadsupplier(ByVal filename As String, ByRef endi As Integer, ByVal ln As Integer)
        LoadTable(NetPath & filename, endi, ln, supparay0, 0, 100)
    End Sub

    ''' <summary>
    ''' Reads every part of a .Pbr file into part0(1..endi), with room above to append new parts.
    ''' </summary>
    Public Sub LOADpartFile(ByVal filename As String, ByRef endi As Integer, ByVal ln As Integer)
        LoadTable(NetPath & filename, endi, ln, part0, 0, 500)
    End Sub

    ''' <summary>
    ''' Reads the hot keys into hotkey0(1..), always at least up to hotkey0(165) (the four menu
    ''' pages and their part files).
    ''' </summary>
    Public Sub Loadhotkeys(ByVal filename As String, ByRef endi As Integer, ByVal ln As Integer)
        LoadTable(NetPath & filename, endi, ln, hotkey0, 165, 0)
    End Sub

    ''' <summary>
    ''' Reads a build list (the parts a built part is made of) into PartBuild0(1..endi).
    ''' </summary>
    Public Sub Loadbuild(ByVal filename As String, ByRef endi As Integer, ByVal ln As Integer)
        LoadTable(NetPath & filename, endi, ln, PartBuild0, 0, 0)
    End Sub

    ''' <summary>
    ''' Reads every record of a file into aray(1..endi), sized to at least least and with room
    ''' records to spare above endi.
    ''' </summary>
    Private Sub LoadTable(Of T As Structure)(ByVal path As String, ByRef endi As Integer, ByVal ln As Integer, ByRef aray() As T, ByVal least As Integer, ByVal room As Integer)
        Dim fn As Integer = OpenRecFile(path, ln)
        If fn = 0 Then endi = 0 : Exit Sub
        Dim r As Integer
        On Error GoTo geterror
        endi = RecCount(fn, ln)
        ReDim aray(Math.Max(least, endi + room))
        For r = 1 To endi
            Dim rec As ValueType = aray(r)
            FileGet(fn, rec, r)
            aray(r) = CType(rec, T)
        Next
        FileClose(fn)
        Exit Sub
geterror:
        FileClose(fn)
        MsgBox(path & Str(r) & " Record could not be read. " & Err.Description)
    End Sub

    ''' <summary>
    ''' Reads the letterhead lines into HEAD0(1..18) from letterhead.fil (one 192-character head
    ''' record per line).
    ''' </summary>
    Public Sub LOADHEAD()
        Dim path As String = NetPath & "letterhead.fil"
        Dim fn As Integer = OpenRecFile(path, 192)
        If fn = 0 Then Exit Sub
        Dim r As Integer
        Dim endi As Integer
        On Error GoTo geterror
        endi = RecCount(fn, 192)
        For r = 1 To Math.Min(endi, UBound(HEAD0))
            FileGet(fn, HEAD0(r), r)
        Next
        FileClose(fn)
        Exit Sub
geterror:
        FileClose(fn)
        MsgBox(path & Str(r) & " Record could not be read. " & Err.Description)
    End Sub

    ''' <summary>
    ''' Fills a list with the names of the files in folder that match pattern (e.g. "*.PBR", in
    ''' any case).
    ''' </summary>
    Public Sub fileFillList(ByVal list As ListBox, ByVal folder As String, ByVal pattern As String, ByVal typ As Integer)
        list.Items.Clear()
        If folder = "" Then folder = CurDir()
        Dim names As New List(Of String)
        For Each f As String In IO.Directory.GetFiles(folder)
            If UCase(IO.Path.GetFileName(f)) Like UCase(pattern) Then names.Add(IO.Path.GetFileName(f))
        Next
        names.Sort(StringComparer.OrdinalIgnoreCase)
        For Each f As String In names
            list.Items.Add(f)
        Next
    End Sub

    ''' <summary>
    ''' Reads (typ 0) or writes (typ 1) a whole text file in the data folder; a missing file reads
    ''' as "".
    ''' </summary>
    Public Sub loadfiletext(ByVal filename As String, ByRef text As String, ByVal typ As Integer)
        Dim path As String = NetPath & filename
        If typ = 0 Then
            If IO.File.Exists(path) Then text = IO.File.ReadAllText(path, System.Text.Encoding.Default) Else text = ""
        Else
            IO.File.WriteAllText(path, text, System.Text.Encoding.Default)
        End If
    End Sub

#End Region

#Region " records that are added or found "

    ''' <summary>
    ''' Appends partrec0 as a new record; recnum receives its number and endi the new count (0
    ''' when it could not be saved).
    ''' </summary>
    Public Sub SaveNewRec(ByVal filename As String, ByRef endi As Integer, ByRef recnum As Integer, ByVal ln As Integer)
        Dim path As String = NetPath & filename
        Dim fn As Integer = OpenRecFile(path, ln)
        If fn = 0 Then endi = 0 : Exit Sub
        On Error GoTo puterror
        recnum = RecCount(fn, ln) + 1
        partrec0.recordNum0 = Format(recnum, "####0")
        FilePut(fn, partrec0, recnum)
        endi = recnum
        FileClose(fn)
        Exit Sub
puterror:
        FileClose(fn)
        endi = 0
        MsgBox(path & Str(recnum) & " Record could not be saved. " & Err.Description)
    End Sub

    ''' <summary>
    ''' Appends a new blank customer (custrec0 cleared, numbered) and puts it in custaray0;
    ''' custrecnum receives its number and H the new count, or 0 when the file is full (30000) or
    ''' cannot be written.
    ''' </summary>
    Public Sub Savenewcust(ByVal filename As String, ByRef H As Integer, ByRef custrecnum As Integer, ByVal ln As Integer)
        Dim path As String = NetPath & filename
        Dim fn As Integer = OpenRecFile(path, ln)
        If fn = 0 Then H = 0 : Exit Sub
        On Error GoTo puterror
        Dim newnum As Integer = RecCount(fn, ln) + 1
        If newnum > 30000 Then
            FileClose(fn)
            H = 0
            Exit Sub
        End If
        ClearcustRecord()
        custrec0.custnum0 = Format(newnum, "00000")
        FilePut(fn, custrec0, newnum)
        FileClose(fn)
        If custaray0 Is Nothing OrElse UBound(custaray0) < newnum Then ReDim Preserve custaray0(newnum + 100)
        custaray0(newnum) = custrec0
        custrecnum = newnum
        H = newnum
        Exit Sub
puterror:
        FileClose(fn)
        H = 0
        MsgBox(path & " New record could not be saved. " & Err.Description)
    End Sub

    ''' <summary>
    ''' Gives in InvNumber the next free invoice number of the book and takes it with a blank
    ''' record, so no other user gets the same number; 0 when the book already holds
    ''' AllSetup0.InvPerBook0 invoices or cannot be opened. IvTopRec0 is left as it is.
    ''' </summary>
    Public Sub FindEmptyInvoice(ByVal filename As String, ByVal endi As Integer, ByRef InvNumber As Integer, ByVal ln As Integer)
        Dim path As String = NetPath & filename
        Dim fn As Integer = OpenRecFile(path, ln)
        InvNumber = 0
        If fn = 0 Then Exit Sub
        On Error GoTo puterror
        Dim newnum As Integer = RecCount(fn, ln) + 1
        If newnum > Val(AllSetup0.InvPerBook0) Then
            FileClose(fn)
            Exit Sub
        End If
        Dim blank As InvTop
        cleanInvTop(blank)
        blank.recordnum0 = Format(newnum, "00000")
        FilePut(fn, blank, newnum)
        FileClose(fn)
        InvNumber = newnum
        Exit Sub
puterror:
        FileClose(fn)
        InvNumber = 0
        MsgBox(path & " New invoice could not be saved. " & Err.Description)
    End Sub

    ''' <summary>
    ''' Writes LEDrec0 to a free record of the ledger file: the first record left blank, else a
    ''' new one at the end. ledrecnum receives its number and H the record count, or 0 when it
    ''' could not be saved.
    ''' </summary>
    Public Sub FindEmptyLedRec(ByVal filename As String, ByRef H As Integer, ByRef ledrecnum As Integer, ByVal ln As Integer)
        Dim path As String = NetPath & filename
        Dim fn As Integer = OpenRecFile(path, ln)
        If fn = 0 Then H = 0 : Exit Sub
        On Error GoTo puterror
        Dim endi As Integer = RecCount(fn, ln)
        Dim look As LedReccord
        Dim r As Integer
        ledrecnum = endi + 1
        For r = 1 To endi
            FileGet(fn, look, r)
            If Trim(Replace(look.recnum0 & "", vbNullChar, "")) = "" Then ledrecnum = r : Exit For
        Next
        If ledrecnum > 99999 Then
            FileClose(fn)
            H = 0
            Exit Sub
        End If
        LEDrec0.recnum0 = Format(ledrecnum, "00000")
        FilePut(fn, LEDrec0, ledrecnum)
        H = RecCount(fn, ln)
        FileClose(fn)
        Exit Sub
puterror:
        FileClose(fn)
        H = 0
        MsgBox(path & " Ledger record could not be saved. " & Err.Description)
    End Sub

#End Region

#Region " invoices "

    ''' <summary>
    ''' Reads invoice num of book pre: IvTopRec0 from invtop.iv3, lines 1 to 20 from invbot.iv4
    ''' and, when the invoice has a second page, lines 21 to 80 from its page-2 record (else they
    ''' are blank). The lines go to ivlist0(1..80) and are copied to IvListOrig0.
    ''' </summary>
    Public Sub loadInvoice(ByVal pre As String, ByVal num As Integer)
        Dim n As Integer = 0
        Dim i As Integer
        GetRec(NetPath & pre & "invtop.iv3", n, num, 20, IvTopLn, False)
        BotFile(NetPath & pre & "invbot.iv4", num, 1, False)
        For i = 1 To 20
            ivlist0(i) = IvBot10.line0(i - 1)
        Next
        If Val(IvTopRec0.Page2recnum0) > 0 AndAlso BotFile(NetPath & pre & Page2File, CInt(Val(IvTopRec0.Page2recnum0)), 2, False) Then
            For i = 21 To 80
                ivlist0(i) = IvBot20.line0(i - 21)
            Next
        Else
            For i = 21 To 80
                cleanInvline(ivlist0(i))
            Next
        End If
        For i = 1 To 80
            IvListOrig0(i) = ivlist0(i)
        Next
    End Sub

    ''' <summary>
    ''' Writes ivlist0(1..80) and IvTopRec0 as invoice num of book pre. Lines 21 to 80 go to the
    ''' invoice's page-2 record; an invoice of more than 20 lines without one gets a new record at
    ''' the end of the page-2 file. The record's number and page link are set here.
    ''' </summary>
    Public Sub saveInvoice(ByVal pre As String, ByVal num As Integer)
        Dim n As Integer = 0
        Dim i As Integer
        ReDim IvBot10.line0(19)
        ReDim IvBot20.line0(59)
        For i = 1 To 20
            IvBot10.line0(i - 1) = ivlist0(i)
        Next
        For i = 21 To 80
            IvBot20.line0(i - 21) = ivlist0(i)
        Next
        If Val(IvTopRec0.Page2recnum0) > 0 Or Val(IvTopRec0.PageLen0) > 20 Then
            BotFile(NetPath & pre & Page2File, CInt(Val(IvTopRec0.Page2recnum0)), 2, True)
        End If
        IvTopRec0.recordnum0 = Format(num, "00000")
        PutRec(NetPath & pre & "invtop.iv3", n, num, 20, IvTopLn, False)
        BotFile(NetPath & pre & "invbot.iv4", num, 1, True)
    End Sub

    ''' <summary>
    ''' Reads or writes (save) an invoice's lines: page 1 is IvBot10 (20 lines), page 2 IvBot20
    ''' (60 lines). Writing page 2 with no record yet appends one and sets
    ''' IvTopRec0.Page2recnum0. False when the file could not be read or written.
    ''' </summary>
    Private Function BotFile(ByVal path As String, ByVal recnum As Integer, ByVal page As Integer, ByVal save As Boolean) As Boolean
        Dim ln As Integer = IvbotLn
        If page = 2 Then ln = Ivbot2Ln
        Dim fn As Integer = OpenRecFile(path, ln)
        If fn = 0 Then Return False
        On Error GoTo boterror
        If save Then
            If page = 2 And recnum < 1 Then
                recnum = RecCount(fn, ln) + 1
                IvTopRec0.Page2recnum0 = Format(recnum, "00000")
            End If
            If page = 1 Then FilePut(fn, IvBot10, recnum) Else FilePut(fn, IvBot20, recnum)
        Else
            If page = 1 Then FileGet(fn, IvBot10, recnum) Else FileGet(fn, IvBot20, recnum)
        End If
        FileClose(fn)
        Return True
boterror:
        FileClose(fn)
        MsgBox(path & Str(recnum) & " Invoice lines could not be " & If(save, "saved. ", "read. ") & Err.Description)
        Return False
    End Function

#End Region

#Region " helpers "

    ''' <summary>
    ''' Sorts entries first to last of an array of the program's structures by the key that
    ''' their ToString gives for SortIndex = key (first = 2 keeps entry 1, the cash account, on
    ''' top).
    ''' </summary>
    Public Sub ArraySort(ByVal aray As Array, ByVal key As Integer, ByVal first As Integer, ByVal last As Integer)
        SortIndex = key
        If last <= first Then Exit Sub
        Dim keys(aray.Length - 1) As String
        Dim i As Integer
        For i = first To last
            keys(i) = aray.GetValue(i).ToString()
        Next
        Array.Sort(keys, aray, first, last - first + 1, StringComparer.Ordinal)
    End Sub

    ''' <summary>
    ''' Waits the given number of seconds while the screen keeps painting.
    ''' </summary>
    Public Sub timedelay(ByVal seconds As Double)
        Dim till As Date = Now.AddSeconds(seconds)
        Do While Now < till
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Asks for a line of text on utilform's input panel: caption above the box, note below it,
    ''' default in the box. Returns the text typed ("" when cancelled).
    ''' </summary>
    Public Function inputboxf(ByVal owner As IWin32Window, ByVal caption As String, ByVal note As String, ByVal defaultText As String) As String
        utilform.inputPanel.Visible = True
        utilform.InputLabel.Text = caption
        utilform.InputLabel.BackColor = Color.LightGray
        utilform.NoteLabel.Visible = True
        utilform.NoteLabel.Text = note
        utilform.TextBox.Text = defaultText
        utilform.Width = 239
        utilform.ShowDialog(owner)
        utilform.NoteLabel.Visible = False
        Return Rub
    End Function

#End Region

End Module
