' The document manager: the picture picked for a part through partInputForm, and a
' document added to a customer's folder.
Public Class DocmanTests

    ''' <summary>
    ''' Timer that answers the file dialog; PickFile sets it up and answerer_Tick uses it, and
    ''' WithEvents lets the Handles clause wire the Tick.
    ''' </summary>
    Private WithEvents answerer As Timer
    Private answerPath As String

    ''' <summary>The next file dialog of docmanform is answered with path, as a person would pick it.</summary>
    Private Sub PickFile(path As String)
        ' PickFile must run before the click that opens the dialog, because the click does not
        ' return while the dialog is open; the timer fires inside the dialog's own message loop
        ' and closes it.
        answerPath = path
        answerer = New Timer With {.Interval = 100}
        answerer.Start()
    End Sub

    ''' <summary>
    ''' Every 100 ms the open forms are scanned for one whose type name is DialogForm; until one is
    ''' open, the tick does nothing.
    ''' </summary>
    Private Sub answerer_Tick(sender As Object, e As EventArgs) Handles answerer.Tick
        For Each f As Form In Application.OpenForms
            If f.GetType().Name = "DialogForm" Then
                ' Whichever button opened the dialog, only docmanform's OpenFileDialog1 is filled
                ' and pressed.
                Dim d As FileDialog = Global.Invoice.My.MyProject.Forms.docmanform.OpenFileDialog1
                Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                ' Stopped before anything is typed or clicked, so a tick raised while the dialog
                ' closes cannot answer it a second time.
                answerer.Stop()
                ' The dialog's private name box and Open button are reached by reflection, so the
                ' path is entered and confirmed the way a person would.
                CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(d), ComboBox).Text = answerPath
                CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(d), Button).PerformClick()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>A file outside the data folder, where a person would pick it from, named with the
    ''' backslashes a Windows file dialog gives (Mono maps them).</summary>
    Private Shared Function OutsideFile(name As String) As String
        ' A new folder under the temp path for each call, so no two runs share a file; the three
        ' bytes only make the file non-empty.
        Dim dir = Path.Combine(Path.GetTempPath(), "pick-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        File.WriteAllBytes(Path.Combine(dir, name), New Byte() {1, 2, 3})
        ' Joined with a literal backslash instead of Path.Combine, so the result has the form a
        ' Windows dialog returns.
        Return dir & "\" & name
    End Function

    <Fact>
    Public Sub PicturePickedForAPartIsTheOneItsRecordHolds()
        TestEnv.Fresh()
        Dim pic = OutsideFile("front.jpg")
        ' State the part screen reads: FILENAME selects Stock.Pbr, partnew = 1 opens a new part,
        ' and the part arrays and their end counters start empty.
        FILENAME = "Stock"
        partnew = 1
        setToQut = 0
        partrec0 = New Partrec
        ReDim part0(10)
        ReDim parttemp0(10)
        partarayENDI = 0
        temparayENDI = 0
        Dim f As New partInputForm()
        f.Show()
        Application.DoEvents()
        f.PartBox.Text = "P1"
        PickFile(pic)
        f.PictBut.PerformClick()
        Assert.Equal("front.jpg", Trim(f.PictureBox.Text))
        f.okbut.PerformClick()
        f.Close()

        partrec0 = New Partrec
        ' okbut wrote the part as record 1 of Stock.Pbr with record length 448, so it is read back
        ' from there.
        loadone("Stock.Pbr", 0, 1, 1, 448)
        Assert.Equal("P1", Trim(partrec0.partnum0))
        Assert.Equal("front.jpg", Trim(partrec0.partpict0))
    End Sub

    <Fact>
    Public Sub DocumentAddedForACustomerFlagsItsRecord()
        TestEnv.Fresh()
        Dim doc = OutsideFile("letter.pdf")
        custrec0 = New cust
        custrec0.name0 = "Smith"
        custrec0.doc0 = "0"
        ' Customer record 2 is written with doc0 "0", and custrecnum points the document screen at
        ' it; after the add, doc0 is expected to read "1".
        saveone("Anamedata.bw3", 0, 2, 10, custln)
        custrecnum = 2
        DocManType = 0
        Dim d As docmanform = Global.Invoice.My.MyProject.Forms.docmanform
        d.returnform = 0
        d.Show()
        Application.DoEvents()
        PickFile(doc)
        d.addbut.PerformClick()
        Assert.Contains("letter.pdf", d.doclist.Items.Cast(Of String)())
        d.exitbut.PerformClick()

        custrec0 = New cust
        loadone("Anamedata.bw3", 0, 2, 10, custln)
        Assert.Equal("1", custrec0.doc0)
        Assert.Equal("Smith", Trim(custrec0.name0))
    End Sub

    <Fact>
    Public Sub PictureFromAnotherFolderIsCopiedIntoPictures()
        TestEnv.Fresh()
        ' Mono's file dialog gives the path with "/".
        Dim pic = OutsideFile("back.jpg").Replace("\", "/")
        FILENAME = "Stock"
        partnew = 1
        partrec0 = New Partrec
        Dim f As New partInputForm()
        f.Show()
        Application.DoEvents()
        PickFile(pic)
        f.PictBut.PerformClick()
        f.Close()

        Assert.Equal("back.jpg", Trim(f.PictureBox.Text))
        ' The picture was outside the data folder, so it is expected to be copied under NetPath's
        ' Pictures folder by its bare name.
        Assert.True(File.Exists(NetPath & "Pictures\back.jpg"))
    End Sub

End Class
