' Writes an XML despatch-advice document for the invoice held in IvTopRec0 and ivlist0, and saves
' it as DD-<prefix><record>.XML in the XML folder under NetPath. Shipper details come from the
' HEAD0 text lines, which are split into a sender identifier, phone, codes and numbers before
' anything is written. The user types a consignment number, and the header, parties, carrier,
' dates and totals are written in turn, followed by one line item per used invoice row, with a
' catalogue number looked up in that row's part file. Parsing errors are skipped under Resume
' Next, while errors during file writing go to L0, which can retry. When the file is closed, the
' folder or the file itself is opened, depending on the utilform checkboxes.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Xml

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

#Region "Ecommerce"
    ''' <summary>
    ''' Reads only form-level state (HEAD0, IvTopRec0, ivlist0, custrec0, partrec0, AllSetup0) and
    ''' uses the shared loop variables I, J, qty and Rub. Their earlier values are overwritten.
    ''' </summary>
    Sub xml1()
        'Startrack
        On Error Resume Next
        Dim FN As String

        Dim HCS As String
        Dim ShipToName As String
        Dim ShipAddress As String
        Dim SCITash As String
        Dim SCITYarea As String
        Dim SCODE As String
        Dim SCITY As String
        Dim SPOST As String

        HCS = Trim(xmlclean(HEAD0(1).textdata0))
        ShipToName = Trim(xmlclean(HEAD0(2).textdata0))
        SCITash = Trim(xmlclean(HEAD0(3).textdata0))
        ' SCITY takes the last word of HEAD0(3). With "X1 AREA TOWN", SCITY is "TOWN". The next
        ' step leaves "X1 AREA", so SCODE becomes "X1" and SCITYarea becomes "AREA". If the text
        ' has no space, Substring(-1) fails and the statement is skipped.
        SCITY = Trim(SCITash.Substring(SCITash.LastIndexOf(" ")))
        SCITYarea = " " : SCODE = " " : SPOST = " "

        SCITash = Trim(SCITash.Substring(0, SCITash.LastIndexOf(" ")))

        ' The test is > 0, not >= 0, so a single remaining word (no space) leaves SCODE and
        ' SCITYarea as " ".
        If SCITash.LastIndexOf(" ") > 0 Then
            SCODE = Trim(SCITash.Substring(0, SCITash.LastIndexOf(" ")))
        End If
        If SCITash.LastIndexOf(" ") > 0 Then
            SCITYarea = UCase(Trim(SCITash.Substring(SCITash.LastIndexOf(" "))))
        End If
        ' HEAD0(4) is uppercased so that the "F" and "M" markers are found regardless of case.
        ' SPOST takes the text before the F, minus the one character just before it. With "100 F25
        ' M3", F is at index 4, so Substring(0, 3) gives "100".
        SCITash = UCase(Trim(xmlclean(HEAD0(4).textdata0)))
        If SCITash.LastIndexOf(" ") > 0 Then
            SPOST = xmlnumber(SCITash.Substring(0, SCITash.LastIndexOf("F") - 1))
        End If
        Dim pickup As String = " "

        ' InStr is 1-based, so > 0 means an "M" is present. In that case pickup is the text from
        ' the last F up to the last M: "F25 " in the example above. Otherwise it is everything
        ' from the F to the end. If there is no F, LastIndexOf returns -1, the Substring call
        ' fails and the statement is skipped.
        If InStr(SCITash, "M") > 0 Then
            pickup = xmlnumber(SCITash.Substring(SCITash.LastIndexOf("F"), SCITash.LastIndexOf("M") - SCITash.LastIndexOf("F")))
        ElseIf SCITash.LastIndexOf(" ") > 0 Then
            pickup = xmlnumber(SCITash.Substring(SCITash.LastIndexOf("F")))
        End If
        ' From here on, any error jumps to L0 instead of being skipped.
        On Error GoTo L0

        Dim ship2ph As String = xmlnumber(Trim(HEAD0(5).textdata0)) : ship2ph = ship2ph
        SCITash = UCase(Trim(xmlclean(HEAD0(8).textdata0)))
        ' Padding with 13 spaces keeps Substring(13) and Substring(0, 13) valid on short text.
        ' With "1234567890123 PH55", SCI is built from the first 13 characters and SPHONE is
        ' "PH55".
        Dim SPHONE As String = Trim((SCITash & Space(13)).Substring(13))
        Dim SCI As String = xmlnumber((SCITash & Space(13)).Substring(0, 13))
        Dim SSPID As String = "9377778020419"
        Dim xF As String
        Dim Delnumber As String
        Dim Fillename As String = "Anamedata.bw3"
        Dim x_1 As Integer = Val(IvTopRec0.Actnum0)
        ' The account number from the invoice header picks the record, and custrec0 is read after
        ' this call for the mobile field and the email.
        loadone(Fillename, 0, x_1, 10, custln)
        Dim iph As String
        iph = Trim(xmlclean(custrec0.MOB0))

        If AllSetup0.TaxBeforMarkup0 = "0" Then
        Else
        End If
        Dim pay As Decimal
        pay = Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0)

        ' InputBox returns an empty string on Cancel, so both Cancel and a blank entry fall back
        ' to the literal "CONNOTE".
        Delnumber = Trim(xmlclean(InputBox("Type in the CONNOTE number for this Delivery" & vbCr & IvTopRec0.name0 & vbCr & IvTopRec0.add0 & IvTopRec0.city0, "CONNOTE", "CONNOTE")))
        If Delnumber = "" Then Delnumber = "CONNOTE"

        ' Clipboard and directory failures are skipped, so a locked clipboard does not stop the
        ' export. CreateDirectory does nothing if the folder already exists.
        On Error Resume Next
        Clipboard.Clear()
        Clipboard.SetText(custrec0.email0)
        Directory.CreateDirectory(NetPath & "XML")
        xmlCleantag = 1

        On Error GoTo L0
        ' With IPre0 "INV" and recordnum0 " 42", the file is NetPath & "XML\DD-INV42.XML". The
        ' StreamWriter below overwrites any existing file. If the file is locked, error 70 goes to
        ' L0.
        FN = NetPath & "XML\" & "DD-" & IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0) & ".XML"
        Dim sw As New System.IO.StreamWriter(FN)

        ' Despite its name, this holds the double-quote character. It is written around every
        ' attribute value, since the document is built as plain text.
        Dim myNewLine As Char = ControlChars.Quote
        Dim xordno As String = xmlclean(Trim(IvTopRec0.order0))
        Dim xSenderGLN As String = SCI
        Dim xDocInstID As String = "DFA-" & IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0)
        ' Unlike the file name and the instance identifier, recordnum0 is not trimmed here, so any
        ' padding in it is kept.
        Dim xDocID As String = IvTopRec0.IPre0 & IvTopRec0.recordnum0
        ' TimeString gives HH:mm:ss, and a fixed offset suffix is appended as text.
        Dim xCDT As String = dateyear0 & "-" & datemonth0 & "-" & dateday0 & "T" & TimeString & ".000+08:00"

        sw.Write("<?xml version=")
        sw.Write(myNewLine)
        sw.Write("1.0")
        sw.Write(myNewLine)
        sw.Write(" encoding=")
        sw.Write(myNewLine)
        sw.Write("UTF-8")
        sw.Write(myNewLine)
        sw.Write("?>" & vbCrLf)

        sw.Write("<despatch_advice:despatchAdviceMessage xmlns:despatch_advice=" & myNewLine & "urn:gs1:ecom:despatch_advice:xsd:3" & myNewLine & " xmlns:sh=" & myNewLine & "http://www.unece.org/cefact/namespaces/StandardBusinessDocumentHeader" & myNewLine & " xmlns:xsi=" & myNewLine & "http://www.w3.org/2001/XMLSchema-instance" & myNewLine & " xsi:schemaLocation=" & myNewLine & "urn:gs1:ecom:despatch_advice:xsd:3 ../Schemas/gs1/ecom/DespatchAdvice.xsd" & myNewLine & ">" & vbCrLf)

        sw.Write("<sh:StandardBusinessDocumentHeader>" & vbCrLf)
        sw.Write("<sh:HeaderVersion>1.0</sh:HeaderVersion>" & vbCrLf)

        sw.Write("<sh:Sender>" & vbCrLf)
        sw.Write("<sh:Identifier Authority=" & myNewLine & "GS1" & myNewLine & ">" & xSenderGLN & "</sh:Identifier>" & vbCrLf)
        sw.Write("</sh:Sender>" & vbCrLf)

        sw.Write("<sh:Receiver>" & vbCrLf)
        sw.Write("<sh:Identifier Authority=" & myNewLine & "GS1" & myNewLine & ">" & SSPID & "</sh:Identifier>" & vbCrLf)
        sw.Write("</sh:Receiver>" & vbCrLf)

        sw.Write("<sh:DocumentIdentification>" & vbCrLf)
        sw.Write("<sh:Standard>GS1</sh:Standard>" & vbCrLf)
        sw.Write("<sh:TypeVersion>3.1</sh:TypeVersion>" & vbCrLf)

        sw.Write("<sh:InstanceIdentifier>" & xDocInstID & "</sh:InstanceIdentifier>" & vbCrLf)
        sw.Write("<sh:Type>Despatch Advice Message</sh:Type>" & vbCrLf)
        sw.Write("<sh:MultipleType>false</sh:MultipleType>" & vbCrLf)
        sw.Write("<sh:CreationDateAndTime>" & xCDT & "</sh:CreationDateAndTime>" & vbCrLf)
        sw.Write("</sh:DocumentIdentification>" & vbCrLf)

        sw.Write("</sh:StandardBusinessDocumentHeader>" & vbCrLf)

        ' The later tags use this value for both the actual ship time and the start of the
        ' estimated period.
        Dim CreationDateTime As String = dateyear0 & "-" & datemonth0 & "-" & dateday0 & "T" & TimeString & ".000"
        Dim ActualShipDateTime As String = dateyear0 & "-" & datemonth0 & "-" & dateday0 & "T" & TimeString
        Dim DespatchCode As String = IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0)
        Dim ShipperEan As String = xSenderGLN
        ' The ship-to identifier is whatever the invoice header holds in its MOB0 field.
        Dim ShipToEan As String = Trim(xmlclean(IvTopRec0.MOB0))
        Dim shorter As String = Trim(Val(IvTopRec0.code0).ToString)

        Dim cComp As String = Trim(xmlclean(IvTopRec0.name0))
        Dim CAdd As String = Trim(xmlclean(IvTopRec0.add0))
        Dim CADD3 As String = Trim(xmlclean(IvTopRec0.city0))
        Dim xPHName As String = Trim(xmlclean(IvTopRec0.ph0))
        If xPHName = "" Then xPHName = "0"
        Dim xFXName As String = Trim(xmlclean(IvTopRec0.fax0))
        If xFXName = "" Then xFXName = "0"

        Dim cpost As String = Trim(xmlclean(IvTopRec0.post0))
        Dim cCtry As String
        ' The leading space guarantees that LastIndexOf finds a space, so an empty city gives ""
        ' rather than an error. "north side" becomes "SIDE".
        cCtry = UCase(" " & CADD3)
        cCtry = Trim(cCtry.Substring(cCtry.LastIndexOf(" ")))
        Dim BPhName As String = Trim(xmlclean(SPHONE))
        Dim BFXName As String = Trim(xmlclean(HCS))

        Dim contact As String = Trim(xmlclean(ShipToName & " " & SCODE))
        Dim xABN As String = Trim(xmlclean(SPOST))
        If xABN = "" Then xABN = "0"
        Dim xACN As String = Trim(xmlclean(pickup)) & " "
        If xACN = "" Then xACN = "0"
        Dim xproj As String = Trim(xmlclean(SCODE))
        Dim xdept As String = Trim(xmlclean(SCITYarea))
        Dim xphone As String = Trim(xmlclean(SCITY))
        Dim xvia As String = Trim(xmlclean(ShipToName))

        sw.Write("<despatchAdvice>" & vbCrLf)

        sw.Write("<creationDateTime>" & CreationDateTime & "</creationDateTime>" & vbCrLf)
        sw.Write("<documentStatusCode>ORIGINAL</documentStatusCode>" & vbCrLf)
        sw.Write("<despatchAdviceIdentification>" & vbCrLf)
        sw.Write("<entityIdentification>" & xDocID & "</entityIdentification>" & vbCrLf)
        sw.Write("</despatchAdviceIdentification>" & vbCrLf)

        sw.Write("<receiver>" & vbCrLf)
        sw.Write("<gln>9377778020419</gln>" & vbCrLf)
        sw.Write("</receiver>" & vbCrLf)
        sw.Write("<shipper>" & vbCrLf)
        sw.Write("<gln>" & ShipperEan & "</gln>" & vbCrLf)
        sw.Write("</shipper>" & vbCrLf)
        sw.Write("<shipTo>" & vbCrLf)
        sw.Write("<gln>" & ShipToEan & "</gln>" & vbCrLf)
        sw.Write("</shipTo>" & vbCrLf)
        sw.Write("<shipFrom>" & vbCrLf)
        sw.Write("<gln>" & ShipperEan & "</gln>" & vbCrLf)
        sw.Write("</shipFrom>" & vbCrLf)

        Dim CarrierEan As String = "9377778067278"
        Dim CarrierCode As String = Trim(xmlclean("CARRIER-STARTRACK"))
        Dim CarrierName As String = Trim(xmlclean("Startrack"))

        Dim calcDate As DateTime = DateTime.Now.AddDays(3)
        ' The estimate is now plus three days. Right("0" & n, 2) pads each part to two digits:
        ' month 7 gives "07", and day 12 gives "012", which becomes "12". The result has the form
        ' yyyy-MM-ddTHH:mm:ss.000.
        Dim EstDeliveryDateTime As String = calcDate.Year & "-" _
            & Microsoft.VisualBasic.Right(("0" & calcDate.Month), 2) & "-" _
            & Microsoft.VisualBasic.Right(("0" & Trim(calcDate.Day)), 2) & "T" _
            & Microsoft.VisualBasic.Right(("0" & Trim(calcDate.Hour)), 2) & ":" _
            & Microsoft.VisualBasic.Right(("0" & Trim(calcDate.Minute)), 2) & ":" _
            & Microsoft.VisualBasic.Right(("0" & Trim(calcDate.Second)), 2) & ".000"

        Dim Ginc As String = Trim(xmlclean("000000000"))

        sw.Write("<carrier>" & vbCrLf)
        sw.Write("<gln>" & CarrierEan & "</gln>" & vbCrLf)
        sw.Write("<additionalPartyIdentification additionalPartyIdentificationTypeCode=" & myNewLine & "BUYER_ASSIGNED_IDENTIFIER_FOR_A_PARTY" & myNewLine & ">" & CarrierCode & "</additionalPartyIdentification>" & vbCrLf)
        sw.Write("<organisationDetails>" & vbCrLf)
        sw.Write("<organisationName>" & CarrierName & "</organisationName>" & vbCrLf)
        sw.Write("</organisationDetails>" & vbCrLf)
        sw.Write("</carrier>" & vbCrLf)

        sw.Write("<despatchInformation>" & vbCrLf)
        sw.Write("<actualShipDateTime>" & CreationDateTime & "</actualShipDateTime>" & vbCrLf)
        sw.Write("<estimatedDeliveryDateTime>" & EstDeliveryDateTime & "</estimatedDeliveryDateTime>" & vbCrLf)
        sw.Write("<estimatedDeliveryPeriod>" & vbCrLf)
        ' The split assumes the date part is exactly 10 characters, so that character 11 is the
        ' "T". The begin date is then yyyy-MM-dd, and Substring(11) is the time after the T.
        sw.Write("<beginDate>" & Mid(CreationDateTime, 1, 10) & "</beginDate>" & vbCrLf)
        sw.Write("<beginTime>" & CreationDateTime.Substring(11) & "</beginTime>" & vbCrLf)
        sw.Write("<endDate>" & Mid(EstDeliveryDateTime, 1, 10) & "</endDate>" & vbCrLf)
        sw.Write("<endTime>" & EstDeliveryDateTime.Substring(11) & "</endTime>" & vbCrLf)
        sw.Write("</estimatedDeliveryPeriod>" & vbCrLf)
        sw.Write("</despatchInformation>" & vbCrLf)

        sw.Write("<despatchAdviceTransportInformation>" & vbCrLf)
        sw.Write("<consignmentIdentification>" & vbCrLf)
        sw.Write("<ginc>000000000</ginc>" & vbCrLf)
        sw.Write("<additionalConsignmentIdentification additionalConsignmentIdentificationTypeCode=" & myNewLine & "CARRIER_ASSIGNED" & myNewLine & ">" & Delnumber & "</additionalConsignmentIdentification>" & vbCrLf)
        sw.Write("</consignmentIdentification>" & vbCrLf)
        sw.Write("</despatchAdviceTransportInformation>" & vbCrLf)

        sw.Write("<despatchAdviceTotals>" & vbCrLf)
        sw.Write("<packageTotal>" & vbCrLf)
        sw.Write("<packageTypeCode>CT</packageTypeCode>" & vbCrLf)
        sw.Write("<totalPackageQuantity>1</totalPackageQuantity>" & vbCrLf)
        sw.Write("</packageTotal>" & vbCrLf)
        sw.Write("</despatchAdviceTotals>" & vbCrLf)

        sw.Write("<purchaseOrder>" & vbCrLf)
        sw.Write("<entityIdentification>" & xordno & "</entityIdentification>" & vbCrLf)
        sw.Write("</purchaseOrder>" & vbCrLf)

        sw.Write("<despatchAdviceLogisticUnit>" & vbCrLf)
        sw.Write("<packageTypeCode>CT</packageTypeCode>" & vbCrLf)
        sw.Write("<quantityOfChildren>1</quantityOfChildren>" & vbCrLf)
        sw.Write("<logisticUnitIdentification>" & vbCrLf)
        sw.Write("<sscc>000000000000000000</sscc>" & vbCrLf)
        sw.Write("</logisticUnitIdentification>" & vbCrLf)

        ' Rows 1 to PageLen0 are scanned. A row is exported only if it names a part file or has a
        ' non-zero sell value.
        J = Val(IvTopRec0.PageLen0)
        For I = 1 To J
            If Trim(ivlist0(I).FileName0) <> "" Or Val(ivlist0(I).Sell0) <> 0 Then

                qty = Val(ivlist0(I).Qty0)
                ' qty is 1 for a blank or non-numeric quantity, but stays 0 when the text is
                ' literally "0".
                If qty = 0 And Trim(ivlist0(I).Qty0) <> "0" Then qty = 1
                Rub = Trim(ivlist0(I).partname0)

                ' For a free-text row with no part file, the part number is put in front of the
                ' description. If the part number ends with a space, it is trimmed and joined with
                ' a space ("AB " gives "AB Widget"). Otherwise it is joined directly ("AB" gives
                ' "ABWidget").
                If Trim(ivlist0(I).FileName0) = "" Then
                    If Microsoft.VisualBasic.Right(ivlist0(I).partnum0, 1) = " " Then
                        Rub = Trim(ivlist0(I).partnum0) & " " & Rub
                    Else
                        Rub = LTrim(ivlist0(I).partnum0) & Rub
                    End If
                End If

                ' The placeholder used when no catalogue number is found.
                Dim catNum = "0000000"

                ' The part record is loaded from <FileName0>.Pbr at recordNum0. Its catalogue
                ' number is used only if the loaded part number matches the row's part number
                ' (ignoring case) and is not blank. A record that does not match is ignored.
                If Trim(ivlist0(I).FileName0) <> "" Or Mid(ivlist0(I).partnum0, 1, 1) = ">" Then
                    Fillename = Trim(ivlist0(I).FileName0) & ".Pbr"
                    x_1 = Val(ivlist0(I).recordNum0)
                    loadone(Fillename, partarayENDI, x_1, 1, 448)
                    If UCase(Trim(partrec0.partnum0)) = UCase(Trim(ivlist0(I).partnum0)) And Trim(partrec0.catalogNum0) <> "" Then
                        catNum = xmlclean(Trim(partrec0.catalogNum0))
                    End If

                End If
                ' The row's part number is written as the trade item's gtin.
                Dim ValItem As String = xmlclean(Trim(ivlist0(I).partnum0))
                ' A zero or non-numeric quantity is despatched as qty: 1, or 0 for an explicit "0".
                Dim ValQty As String = If(Val(ivlist0(I).Qty0) = 0, Trim(Str(qty)), Trim(ivlist0(I).Qty0))

                Dim Rubb As String = xmlclean(Rub)
                ' A blank description is written as "None ". The empty check follows the
                ' assignment of Rubb, so it overrides that value.
                If Rub = "" Then Rub = "None " : Rubb = "None "
                ' The appended space guarantees that IndexOf finds a space, so the code is the
                ' first word. With "AB Widget", IndexOf returns 2 and Mid(..., 1, 2) gives "AB".
                Dim BuyerItemCode As String = xmlclean(Mid(Rub & " ", 1, (Rub & " ").IndexOf(" ")))

                sw.Write(vbTab & "<despatchAdviceLineItem>" & vbCrLf)
                ' The line number is the invoice row index I, so skipped rows leave gaps:
                ' exporting rows 1 and 3 writes 1 and 3.
                sw.Write(vbTab & vbTab & "<lineItemNumber>" & Trim(Str(I)) & "</lineItemNumber>" & vbCrLf)
                sw.Write(vbTab & vbTab & "<despatchedQuantity measurementUnitCode=" & myNewLine & "EA" & myNewLine & ">" & ValQty & "</despatchedQuantity>" & vbCrLf)
                sw.Write(vbTab & vbTab & "<transactionalTradeItem>" & vbCrLf)
                sw.Write(vbTab & vbTab & "    <gtin>" & ValItem & "</gtin>" & vbCrLf)
                sw.Write(vbTab & vbTab & vbTab & vbTab & vbTab & "<additionalTradeItemIdentification additionalTradeItemIdentificationTypeCode=" & myNewLine & "BUYER_ASSIGNED" & myNewLine & ">" & catNum & "</additionalTradeItemIdentification>" & vbCrLf)
                sw.Write(vbTab & vbTab & vbTab & vbTab & vbTab & "<additionalTradeItemIdentification additionalTradeItemIdentificationTypeCode=" & myNewLine & "SUPPLIER_ASSIGNED" & myNewLine & ">" & BuyerItemCode & "</additionalTradeItemIdentification>" & vbCrLf)
                sw.Write(vbTab & vbTab & vbTab & vbTab & vbTab & "<additionalTradeItemIdentification additionalTradeItemIdentificationTypeCode=" & myNewLine & "FOR_INTERNAL_USE_2" & myNewLine & ">1</additionalTradeItemIdentification>" & vbCrLf)
                sw.Write(vbTab & vbTab & vbTab & vbTab & vbTab & "<tradeItemDescription languageCode=" & myNewLine & "EN" & myNewLine & ">" & Rubb & "</tradeItemDescription>" & vbCrLf)
                sw.Write(vbTab & vbTab & "</transactionalTradeItem>" & vbCrLf)
                sw.Write(vbTab & "</despatchAdviceLineItem>" & vbCrLf)

            End If
        Next

        ' The end tags close, in reverse order, the logistic unit, despatchAdvice and the root
        ' opened above.
        sw.Write(vbTab & "</despatchAdviceLogisticUnit>" & vbCrLf)

        sw.Write("</despatchAdvice>" & vbCrLf)
        sw.Write("</despatch_advice:despatchAdviceMessage>" & vbCrLf)

        ' Close flushes the buffered text. The file is incomplete until this point.
        sw.Close()

        ' The folder option is cleared after use, so the folder opens only for this export unless
        ' it is ticked again.
        If utilform.folderCk.Checked = True Then
            xF = Shell("explorer.exe " & NetPath & "XML\", AppWinStyle.NormalFocus)
            utilform.folderCk.Checked = False
        End If
        ' Errors while starting the file are skipped. By this point the XML has already been
        ' saved.
        If utilform.ShowCk.Checked = True Then
            On Error Resume Next
            Dim proc As New Process
            proc.StartInfo.FileName = FN
            proc.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            proc.Start()
            proc.Dispose()

        End If
        ' Keeps the normal path out of the error section.
        Exit Sub
L0:     'ERROR SECTION
        ' Error 70 is the VB permission-denied error, such as a locked file. After a short busy
        ' loop, Resume retries the same statement for as long as the user chooses Retry.
        If Err.Number = 70 AndAlso MsgBox(FN & " is in use. Retry?", MsgBoxStyle.RetryCancel) = MsgBoxResult.Retry Then
            For bb As Integer = 1 To 1000000
            Next bb
            Resume
        Else
            ' The writer is closed so the partial file is released. Reset closes any files opened
            ' through the VB file functions.
            If sw IsNot Nothing Then sw.Close()
            Reset()
            ' The message shows the VB error number and its description.
            MsgBox(FN & " could not be Saved " & Str(Err.Number) & " - " & Err.Description)
        End If

    End Sub

#End Region 'ECOMMERCE

End Class
