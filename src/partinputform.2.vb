' Shows one part record, held in the shared partrec0, for adding or changing. On load the group
' combo box is filled once from the group file. Each time the form is shown, partrec0's fields are
' copied into the boxes and check boxes, and the markup and tax figures are worked out through
' GetMarkupF and GetTaxF. partnew chooses between blank stock fields and the record's stored stock
' and order values, and setToQut above 1 turns on quantity entry. While displaying, a few partrec0
' fields are also normalised in place: the link record number, the add-value flag, the supplier
' account and the category.
Partial Public Class partInputForm
    Inherits System.Windows.Forms.Form

    Private Sub partinputform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rwmod.LOADFile("partgroup.fil", 0, 5, pgroupln)
        groupComboBox.Items.Clear()
        ' Entries 1 to 99 are added, so combo index 0 holds group 1. Each name is padded and then
        ' cut to exactly 20 characters, so "Bolts" becomes "Bolts" followed by 15 spaces.
        For I = 1 To 99
            groupComboBox.Items.Add(Mid(Trim(pgroup0(I).groupname0) & Space(20), 1, 20))
        Next
        Me.Text = CurDir() & "\ Invoices - " & bizname
        mainpanel.Dock = DockStyle.Fill
        mainpanel.Enabled = True
        savenote.Top = 139
        savenote.Left = 191
        ' Starts with no group selected; the VisibleChanged handler later sets the text from the
        ' record.
        groupComboBox.SelectedIndex = -1

    End Sub

    Private Sub partinputform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires when the form is hidden; leaving here keeps the fields from
        ' being refilled then.
        If Me.Visible = False Then
            Exit Sub
        End If
        Me.Width = 768
        Me.Height = 700
        If Val(partrec0.Documents0) <> 0 Then
            Docbut.BackColor = Color.DeepSkyBlue
        Else
            Docbut.BackColor = Color.Transparent
        End If
        If partnew = 1 Then '----------------------------------------------------- part new
            topLabel.Text = "New Part"
            Stockbox.Text = " "
            OnOrderBox.Text = "0"
            bOrdBox.Text = "0"
            OrdernoBox.Text = " "
        Else
            topLabel.Text = "Change Part"
            Stockbox.Text = Val(partrec0.Stock0).ToString
            OnOrderBox.Text = Trim(partrec0.OnOrder0)
            bOrdBox.Text = Trim(partrec0.backord0)
            OrdernoBox.Text = Trim(partrec0.order0)
        End If
        ' A value of 2 means the entered quantity is added to stock, and any other value above 1
        ' means it replaces stock. Only in this mode are the quantity box enabled and Timer1
        ' started.
        If setToQut > 1 Then
            addQutBox.BackColor = Color.White
            addQutBox.Enabled = True
            addQutBox.Text = " "
            addQutBox.Focus()
            instocklabel.Enabled = True
            If setToQut = 2 Then
                instocklabel.Text = "Increase Stock By"
            Else
                instocklabel.Text = "Change Stock To"
            End If
            ' The sound plays unless Isoundoff0 is exactly "1".
            If CompSetup0.Isoundoff0 <> "1" Then
                Dim Player As New System.Media.SoundPlayer
                Player.SoundLocation = CurDir() & "\posQut.wav"
                Player.Play()
            End If
            Timer1.Interval = 200
            Timer1.Enabled = True
        Else
            addQutBox.BackColor = RGB(220, 240, 190)
            addQutBox.Enabled = False
            instocklabel.Enabled = False
        End If
        PartBox.Text = Trim(partrec0.partnum0)
        Catologbox.Text = Trim(partrec0.catalogNum0)
        groupComboBox.Text = Trim((partrec0.groupNam0))
        Desbox.Text = Trim(partrec0.partname0)
        ' When there is no link part number, the record number is blanked to spaces, so Val gives
        ' 0 and the link name label is cleared.
        If Trim(partrec0.LinkPartNum0) = "" Then partrec0.LinkPartrecnum0 = "     "
        If Val(partrec0.LinkPartrecnum0) > 0 Then
            linknameLabel.Text = Trim(part0(Val(partrec0.LinkPartrecnum0)).partname0)
        Else
            linknameLabel.Text = ""
        End If
        LinkPartnumBox.Text = Trim(partrec0.LinkPartNum0)
        LinkQtyBox.Text = Trim(partrec0.LinkPartQut0)
        LinkrecnumBox.Text = Trim(partrec0.LinkPartrecnum0)
        ' The "0.00##" format shows two to four decimals: 12.5 shows as "12.50" and 1.23456 as
        ' "1.2346".
        buyBox.Text = Format(Val(partrec0.buy0), "0.00##")
        Pricebox.Text = Format(Val(partrec0.cost0), "0.00##")
        Taxbox.Text = Trim(partrec0.tax0)
        Buy2 = Val(partrec0.buy20)
        Price2 = Val(partrec0.cost20)
        Points2 = Val(partrec0.RBPoints0)
        wSale2 = Val(partrec0.wholeSale20)
        bulk2 = Val(partrec0.bulk20)
        Trade2 = Val(partrec0.Trade20)
        Retail2 = Val(partrec0.Retail20)
        pointsBox.Text = Trim(partrec0.Points0)
        WSalebox.Text = Format(Val(partrec0.wholeSale0), "0.00##")
        bulkBox.Text = Format(Val(partrec0.bulk0), "0.00##")
        Tradebox.Text = Format(Val(partrec0.Trade0), "0.00##")
        Retailbox.Text = Format(Val(partrec0.Retail0), "0.00##")
        ' Percent and tax figures are worked out only when cost0 is nonzero; otherwise every
        ' percent box and tax box shows "0".
        If Val(partrec0.cost0) <> 0 Then
            WSalePerBox.Text = Format(GetMarkupF(Val(partrec0.cost0), Val(partrec0.wholeSale0), Val(partrec0.tax0), Val(partrec0.TaxBeforMarkup0)), "0.00####")
            BulkPerBox.Text = Format(GetMarkupF(Val(partrec0.cost0), Val(partrec0.bulk0), Val(partrec0.tax0), Val(partrec0.TaxBeforMarkup0)), "0.00####")
            TradePerBox.Text = Format(GetMarkupF(Val(partrec0.cost0), Val(partrec0.Trade0), Val(partrec0.tax0), Val(partrec0.TaxBeforMarkup0)), "0.00####")
            RetailPerBox.Text = Format(GetMarkupF(Val(partrec0.cost0), Val(partrec0.Retail0), Val(partrec0.tax0), Val(partrec0.TaxBeforMarkup0)), "0.00####")
            Taxwbox.Text = Format(GetTaxF(Val(partrec0.cost0), Val(partrec0.wholeSale0), Val(partrec0.tax0), Val(partrec0.TaxBeforMarkup0)), "0.00")
            TaxBBox.Text = Format(GetTaxF(Val(partrec0.cost0), Val(partrec0.bulk0), Val(partrec0.tax0), Val(partrec0.TaxBeforMarkup0)), "0.00")
            TaxTBox.Text = Format(GetTaxF(Val(partrec0.cost0), Val(partrec0.Trade0), Val(partrec0.tax0), Val(partrec0.TaxBeforMarkup0)), "0.00")
            TaxRBox.Text = Format(GetTaxF(Val(partrec0.cost0), Val(partrec0.Retail0), Val(partrec0.tax0), Val(partrec0.TaxBeforMarkup0)), "0.00")
        Else
            WSalePerBox.Text = "0"
            BulkPerBox.Text = "0"
            TradePerBox.Text = "0"
            RetailPerBox.Text = "0"
            Taxwbox.Text = "0"
            TaxBBox.Text = "0"
            TaxTBox.Text = "0"
            TaxRBox.Text = "0"
        End If
        stopCk = 1
        ' The check box is ticked when TaxBeforMarkup0 is 0, which is the reverse of the stored
        ' flag.
        GSTCk.Checked = (Val(partrec0.TaxBeforMarkup0) = 0)
        RBackNum.Text = Trim(partrec0.RollBackCode0)
        If Val(RBackNum.Text) = 0 Then RollbackCk.CheckState = CheckState.Unchecked
        dateBox.Text = Trim(partrec0.PartDate0)
        ' With no stored date, the default is the two-digit month, a hyphen and the last two
        ' digits of the year. Str puts a leading space before the year, and Trim removes it before
        ' Mid takes characters 3 and 4.
        If dateBox.Text = "" Then dateBox.Text = Format(Month(Now), "00") & "-" & Mid(Trim(Str(Year(Now))), 3, 2)
        minStkCk.Checked = (Val(partrec0.minstk0) = 1)
        MustHaveCk.Checked = (Val(partrec0.Musthave0) = 1)
        AskQutCk.Checked = (Val(partrec0.AskQut0) = 1)
        AskPriceCk.Checked = (Val(partrec0.AskPrice0) = 1)
        AskDisCk.Checked = (Val(partrec0.AskDiscount0) = 1)
        AskCostCk.Checked = (Val(partrec0.AskCostAt0) = 1)
        Normbox.Text = Trim(partrec0.NormHeld0)
        ReOrderBox.Text = Trim(partrec0.ReOrderAt0)
        PackBox.Text = Trim(partrec0.PerPack0)
        BinBox.Text = Trim(partrec0.bin0)
        ' Any value other than "N", blank included, is stored back as "Y".
        If Trim(partrec0.AddValInStock0) <> "N" Then partrec0.AddValInStock0 = "Y"
        addvaluebox.Text = Trim(partrec0.AddValInStock0)
        HeightBox.Text = Trim(partrec0.Height0)
        WidthBox.Text = Trim(partrec0.Width0)
        DepthBox.Text = Trim(partrec0.Thick0)
        WeightBox.Text = Trim(partrec0.Weight0)
        BuildCk.Checked = (Val(partrec0.Build0) = 1)
        DontPrnRetailCk.Checked = (Val(partrec0.NoPrint0) = 1)
        ' A Hire0 of 1 ticks only Hire, while 2 or more ticks both Hire and On Hire.
        HireCk.Checked = (Val(partrec0.Hire0) > 0)
        OnHireCk.Checked = (Val(partrec0.Hire0) > 1)
        TempTagCk.Checked = (Val(partrec0.TempTag0) = 1)

        stopCk = 0
        ' An account of 0 becomes 1, which is shown as "Cash Supplier"; only a negative account
        ' reaches the blank label below.
        If Val(partrec0.SuppAct0) = 0 Then partrec0.SuppAct0 = "1"
        supplierbox.Text = Trim(partrec0.SuppAct0)
        suppnum = Val(supplierbox.Text)
        ' Reads supplier record suppnum from Snamedata.bw3; the name for accounts above 1 comes
        ' from suppRec0.
        rwmod.loadone("Snamedata.bw3", 0, suppnum, 30, custln)
        If Val(partrec0.SuppAct0) > 0 Then
            If Val(partrec0.SuppAct0) = 1 Then
                supLabel.Text = "Cash Supplier"
            Else
                supLabel.Text = suppRec0.name0
            End If
        Else
            supLabel.Text = " "
        End If
        ' Category is forced into 101..150, with 101 as the default, before it is used to index
        ' cat0.
        If Val(partrec0.categoryNum0) < 101 Or Val(partrec0.categoryNum0) > 150 Then partrec0.categoryNum0 = "101"
        Catbox.Text = Trim(partrec0.categoryNum0)
        catLabel.Text = cat0(Val(partrec0.categoryNum0)).catnam0
        ' A leading "*" ticks noteCk and a leading "-" leaves it clear; in both cases the marker
        ' character is stripped from the shown note.
        If partrec0.partnote0.Substring(0, 1) = "*" Then
            noteCk.Checked = True
            NoteBox.Text = Trim(partrec0.partnote0.Substring(1))
        Else
            noteCk.Checked = False
            If partrec0.partnote0.Substring(0, 1) = "-" Then
                NoteBox.Text = Trim(partrec0.partnote0.Substring(1))
            Else
                NoteBox.Text = Trim(partrec0.partnote0)
            End If
        End If

        '********************       pictures   *******************
        On Error Resume Next
        PictureBox.Text = Trim(partrec0.partpict0)
        ' A blank picture name, or a file missing from NetPath\Pictures, falls back to
        ' NetPath\white.JPG.
        If Trim(PictureBox.Text) = "" Then
            Pictureview.ImageLocation = NetPath & "white.JPG"
        Else
            Dim FilePic As New IO.FileInfo(NetPath & "Pictures\" & Trim(partrec0.partpict0))
            If FilePic.Exists Then
                Pictureview.ImageLocation = NetPath & "Pictures\" & Trim(partrec0.partpict0)
            Else
                Pictureview.ImageLocation = NetPath & "white.JPG"
            End If
            FilePic = Nothing
        End If
        ' Load reads the image from ImageLocation straight away, before the method returns.
        Pictureview.Load()
    End Sub

End Class
