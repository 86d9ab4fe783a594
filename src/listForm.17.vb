' Writes the current invoice as an EAN.UCC StandardBusinessDocument XML file under NetPath\xml,
' building every tag by string concatenation into a StreamWriter. The one method reads shared form
' state: company header lines in HEAD0, the invoice header in IvTopRec0, its lines in ivlist0, the
' customer record custrec0 read after a loadone call, and part records in partrec0. The invoice
' must therefore already be loaded into those structures. Header text is split into a sender
' identifier, address parts and registration numbers, each line item is priced through GetTaxF,
' and the totals come from the invoice header. File errors go to one handler that offers a retry
' when the file is in use, and options on utilform can then open the folder or the file.
Imports System.IO
Partial Public Class listForm
    Inherits Form

    Public Sub xml2()
        ' Under Resume Next, a statement that throws while the company lines are parsed is
        ' skipped, so a HEAD0 line without the expected spaces leaves that value unset or at its
        ' default instead of stopping the export.
        On Error Resume Next
        Dim ST, ST2, ssn, ABN1, ABN2 As String
        ''''GET COMPANY DETAILS '''''''''''''''''''''''''''''''''
        Dim coname As String = Trim(xmlclean(HEAD0(1).textdata0))
        Dim add1 As String = Trim(xmlclean(HEAD0(2).textdata0))
        Dim add2 As String = Trim(xmlclean(HEAD0(3).textdata0))
        ' The last word of HEAD0(3) is taken as the postcode. For "NORTH TOWN WA 6000" this gives
        ' POSTC "6000", and the remainder "NORTH TOWN WA" is split again below into city "NORTH
        ' TOWN" and state "WA".
        Dim POSTC As String = Trim(add2.Substring(add2.LastIndexOf(" ")))
        Dim city As String = " "
        Dim state As String = " "
        ABN2 = " "

        add2 = Trim(add2.Substring(0, add2.LastIndexOf(" ")))
        ' If only one word is left after the postcode, city and state keep their single-space
        ' defaults.
        If add2.LastIndexOf(" ") > 0 Then
            city = add2.Substring(0, add2.LastIndexOf(" "))
            city = Trim(city)
        End If
        If add2.LastIndexOf(" ") > 0 Then
            state = UCase(Trim(add2.Substring(add2.LastIndexOf(" "))))
        End If
        ABN1 = UCase(Trim(xmlclean(HEAD0(4).textdata0)))

        If ABN1.LastIndexOf(" ") > 0 Then
            ' This takes the text before the last F, less one more character (normally the space
            ' before it). For "AB 12 F 34 M 56" the last F is at index 6, so Substring(0, 5)
            ' passes "AB 12" to xmlnumber.
            ABN2 = xmlnumber(ABN1.Substring(0, ABN1.LastIndexOf("F") - 1))
        End If
        Dim ABN3 As String = " "
        ' InStr is 1-based, so any M in the text selects the bounded form. For the example above,
        ' the start is 6 and the length 11 - 6, which passes "F 34 " to xmlnumber.
        If InStr(ABN1, "M") > 0 Then
            ' The text from the last "F" up to the last "M".
            ABN3 = xmlnumber(ABN1.Substring(ABN1.LastIndexOf("F"), ABN1.LastIndexOf("M") - ABN1.LastIndexOf("F")))
        Else
            ' Without an M, everything from the last F to the end is used, for example "F 34".
            If ABN1.LastIndexOf(" ") > 0 Then
                ABN3 = xmlnumber(ABN1.Substring(ABN1.LastIndexOf("F")))
            End If
        End If
        ' From here on a runtime error jumps to L0, which reports it; XML is still empty at this
        ' point, so the message names no file.
        On Error GoTo L0
        Dim fax As String = xmlnumber(Trim(HEAD0(5).textdata0))

        ABN1 = UCase(Trim(xmlclean(HEAD0(8).textdata0)))
        ' Padding with 13 spaces lets both Substring calls work on short text. "1234567890123
        ' EXTRA" gives ST from the first 13 characters, used as the sender GLN, and ST2 "EXTRA".
        ST2 = Trim((ABN1 & Space(13)).Substring(13))
        ST = xmlnumber((ABN1 & Space(13)).Substring(0, 13))
        ' A fixed 13-character identifier, written as both the document receiver and the buyer
        ' GLN.
        ssn = "9300000000017"
        Dim TYRE As String = Trim(xmlclean(IvTopRec0.MOB0))
        Dim TOTAL As Decimal

        ' Amount still owed. An invTotal0 of 100 with PartPaid0 of 40 gives 60, later written as
        ' totalInvoiceAmountPayable "60.00".
        TOTAL = Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0)
        Dim det As String = "Anamedata.bw3"
        Dim place As Integer = 0 : Dim rec As Integer
        rec = Val(IvTopRec0.Actnum0)
        ' custrec0 is read after this call for the email and bill-to fields, so the call must come
        ' first. The record is chosen by the account number in the invoice header.
        Call loadone(det, place, rec, 10, custln)
        ''''CREATE NEW XML FILE ''''''''''''''''''''''''''''''''''''''
        On Error Resume Next
        Clipboard.Clear()

        Clipboard.SetText(custrec0.email0)

        Dim dname As String = NetPath & "xml"
        ' Directory.CreateDirectory does nothing when the folder already exists.
        Call System.IO.Directory.CreateDirectory(dname)
        xmlCleantag = 1

        ' Errors opening or writing the file now go to L0, where an in-use file can be retried.
        On Error GoTo L0
        Dim XML As String = NetPath & "xml\INV-" & IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0) & ".XML"
        ' The StreamWriter(path) constructor creates or overwrites the file and writes UTF-8,
        ' matching the declaration written first. The name joins the invoice prefix and record
        ' number, so prefix "A" and record "123" give INV-A123.XML.
        Dim MyFile As New System.IO.StreamWriter(XML)
        Dim QU As Char = Chr(34)
        Dim senderid As String = ST
        ' Mid takes characters 3 and 4 of IYear0, so a four-digit year contributes its last two
        ' digits, followed by the month and the record number.
        Dim invnum As String = Mid(IvTopRec0.IYear0, 3, 2) & IvTopRec0.IMonth0 & IvTopRec0.recordnum0
        ' Local time from TimeString (HH:mm:ss) with fixed milliseconds and a fixed +08:00 offset
        ' appended.
        Dim CREATE As String = dateyear0 & "-" & datemonth0 & "-" & dateday0 & "T" & TimeString & ".000+08:00"

        ' Line breaks are a bare vbCr, except in the additional item identifiers, which use
        ' vbCrLf. Each value sits on one line with its tags.
        MyFile.Write("<?xml version=" & QU & "1.0" & QU & " encoding=" & QU & "UTF-8" & QU & "?>")
        MyFile.Write("<sh:StandardBusinessDocument xmlns:sh=" & QU & "http://www.unece.org/cefact/namespaces/StandardBusinessDocumentHeader" & QU & " xmlns:eanucc=" & QU & _
        "urn:ean.ucc:2" & QU & " xmlns:pay=" & QU & "urn:ean.ucc:pay:2" & QU & " xmlns:xsi=" & QU & "http://www.w3.org/2001/XMLSchema-instance" & QU & " xsi:schemaLocation=" & QU & _
        "http://www.unece.org/cefact/namespaces/StandardBusinessDocumentHeader ../Schemas/sbdh/StandardBusinessDocumentHeader.xsd urn:ean.ucc:2 ../Schemas/InvoiceProxy.xsd" & QU & ">")
        MyFile.Write("<sh:StandardBusinessDocumentHeader>" & vbCr)
        MyFile.Write(vbTab & "<sh:HeaderVersion>1.0</sh:HeaderVersion>" & vbCr)
        MyFile.Write(vbTab & "<sh:Sender>" & vbCr)
        MyFile.Write(vbTab & vbTab & "<sh:Identifier Authority=" & QU & "EAN.UCC" & QU & ">" & senderid & "</sh:Identifier>" & vbCr)
        MyFile.Write(vbTab & "</sh:Sender>" & vbCr)
        MyFile.Write(vbTab & "<sh:Receiver>" & vbCr)
        MyFile.Write(vbTab & vbTab & "<sh:Identifier Authority=" & QU & "EAN.UCC" & QU & ">" & ssn & "</sh:Identifier>" & vbCr)
        MyFile.Write(vbTab & "</sh:Receiver>" & vbCr)
        MyFile.Write(vbTab & "<sh:DocumentIdentification>" & vbCr)
        MyFile.Write(vbTab & vbTab & "<sh:Standard>EAN.UCC</sh:Standard>" & vbCr)
        MyFile.Write(vbTab & vbTab & "<sh:TypeVersion>2.4</sh:TypeVersion>" & vbCr)
        MyFile.Write(vbTab & vbTab & "<sh:InstanceIdentifier>" & invnum & "</sh:InstanceIdentifier>" & vbCr)
        MyFile.Write(vbTab & vbTab & "<sh:Type>Invoice</sh:Type>" & vbCr)
        MyFile.Write(vbTab & vbTab & "<sh:CreationDateAndTime>" & CREATE & "</sh:CreationDateAndTime>" & vbCr)
        MyFile.Write(vbTab & "</sh:DocumentIdentification>" & vbCr)
        MyFile.Write("</sh:StandardBusinessDocumentHeader>" & vbCr)
        ' The same timestamp without milliseconds or offset, used for the invoice creationDateTime
        ' attribute.
        Dim created As String = dateyear0 & "-" & datemonth0 & "-" & dateday0 & "T" & TimeString
        ' The prefix plus the trimmed record number. It is written with MSG-, TRA- and CMD-
        ' prefixes for the message, transaction and command, and bare for the invoice and delivery
        ' note.
        Dim uniqueval As String = IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0)
        Dim OBNAME As String = Trim(xmlclean(IvTopRec0.MOB0))
        Dim invnumd As String = Trim(Val(IvTopRec0.code0).ToString)
        Dim Custname As Object = Trim(xmlclean(IvTopRec0.name0))
        Dim Custadd As Object = Trim(xmlclean(IvTopRec0.add0))
        Dim Custphone As String = Trim(xmlclean(IvTopRec0.ph0))
        Dim Custfax As String = Trim(xmlclean(IvTopRec0.fax0))


        MyFile.Write("<eanucc:message>" & vbCr)
        MyFile.Write("  <entityIdentification>" & vbCr)
        MyFile.Write("    <uniqueCreatorIdentification>" & "MSG-" & uniqueval & "</uniqueCreatorIdentification>" & vbCr)
        MyFile.Write("    <contentOwner>" & vbCr)
        MyFile.Write("      <gln>" & senderid & "</gln>" & vbCr)
        MyFile.Write("  </contentOwner>" & vbCr)
        MyFile.Write("</entityIdentification>" & vbCr)
        MyFile.Write("<eanucc:transaction>" & vbCr)
        MyFile.Write("  <entityIdentification>" & vbCr)
        MyFile.Write("    <uniqueCreatorIdentification>" & "TRA-" & uniqueval & "</uniqueCreatorIdentification>" & vbCr)
        MyFile.Write("    <contentOwner>" & vbCr)
        MyFile.Write("      <gln>" & senderid & "</gln>" & vbCr)
        MyFile.Write("    </contentOwner>" & vbCr)
        MyFile.Write("  </entityIdentification>" & vbCr)
        MyFile.Write("  <command>" & vbCr)
        MyFile.Write("    <eanucc:documentCommand>" & vbCr)
        MyFile.Write("      <documentCommandHeader type=" & QU & "ADD" & QU & ">" & vbCr)
        MyFile.Write("        <entityIdentification>" & vbCr)
        MyFile.Write("      <uniqueCreatorIdentification>" & "CMD-" & uniqueval & "</uniqueCreatorIdentification>" & vbCr)
        MyFile.Write("      <contentOwner>" & vbCr)
        MyFile.Write("       <gln>" & senderid & "</gln>" & vbCr)
        MyFile.Write("     </contentOwner>" & vbCr)
        MyFile.Write("    </entityIdentification>" & vbCr)
        MyFile.Write("  </documentCommandHeader>" & vbCr)
        MyFile.Write("  <documentCommandOperand>" & vbCr)
        MyFile.Write("   <pay:invoice creationDateTime=" & QU & created & QU & " documentStatus=" & QU & "ORIGINAL" & QU & ">" & vbCr)
        MyFile.Write("     <contentVersion>" & vbCr)
        MyFile.Write("       <versionIdentification>2.4</versionIdentification>" & vbCr)
        MyFile.Write("     </contentVersion>" & vbCr)
        MyFile.Write("     <documentStructureVersion>" & vbCr)
        MyFile.Write("       <versionIdentification>2.4</versionIdentification>" & vbCr)
        MyFile.Write("     </documentStructureVersion>" & vbCr)
        MyFile.Write("     <invoiceIdentification>" & vbCr)
        MyFile.Write(vbTab & vbTab & "<uniqueCreatorIdentification>" & uniqueval & "</uniqueCreatorIdentification>" & vbCr)
        MyFile.Write("      <contentOwner>" & vbCr)
        MyFile.Write("           <gln>" & senderid & "</gln>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & "</contentOwner>" & vbCr)
        MyFile.Write(vbTab & vbTab & "</invoiceIdentification>" & vbCr)
        MyFile.Write(vbTab & vbTab & "<invoiceCurrency>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & "<currencyISOCode>AUD</currencyISOCode>" & vbCr)
        MyFile.Write(vbTab & vbTab & "</invoiceCurrency>" & vbCr)
        MyFile.Write(vbTab & vbTab & "<invoiceType>TAX_INVOICE</invoiceType>" & vbCr)
        MyFile.Write("      <countryOfSupplyOfGoods>" & vbCr)
        MyFile.Write("       <countryISOCode>AU</countryISOCode>" & vbCr)
        MyFile.Write("      </countryOfSupplyOfGoods>" & vbCr)
        ' This outer shipTo wraps either a GLN or the customer's address, plus the shipFrom
        ' element below, and is closed only after shipFrom.
        MyFile.Write(vbTab & vbTab & "<shipTo>" & vbCr)
        ' A MOB0 of exactly 13 characters after trimming is written as a GLN. Any other length
        ' falls back to the invoice's name and address.
        If Len(Trim(IvTopRec0.MOB0)) = 13 Then
            MyFile.Write(vbTab & vbTab & vbTab & "<shipTo>" & vbCr)
            MyFile.Write(vbTab & vbTab & vbTab & vbTab & "<gln>" & OBNAME & "</gln>" & vbCr)
            MyFile.Write(vbTab & vbTab & vbTab & "</shipTo>" & vbCr)
        Else
            MyFile.Write("           <shipToNonCommercial>" & vbCr)
            MyFile.Write("            <nameAndAddress>" & vbCr)
            MyFile.Write("                        <city>" & Trim(IvTopRec0.city0) & "</city>" & vbCr)
            MyFile.Write("                        <countryCode>" & vbCr)
            MyFile.Write("                                    <countryISOCode>AU</countryISOCode>" & vbCr)
            MyFile.Write("                        </countryCode>" & vbCr)
            MyFile.Write("                        <languageOfTheParty>" & vbCr)
            MyFile.Write("                                  <languageISOCode>EN</languageISOCode>" & vbCr)
            MyFile.Write("                        </languageOfTheParty>" & vbCr)
            MyFile.Write("                        <name>" & Custname & "</name>" & vbCr)
            MyFile.Write("                        <postalCode>" & Trim(IvTopRec0.post0) & "</postalCode>" & vbCr)
            MyFile.Write("                        <streetAddressOne>" & Custadd & "</streetAddressOne>" & vbCr)
            MyFile.Write("            </nameAndAddress>" & vbCr)
            MyFile.Write("</shipToNonCommercial>" & vbCr)
        End If
        ' The shipFrom GLN is the same sender identifier ST that was taken from HEAD0(8).
        Dim FROMTYRE As String = ST
        Dim creditadd As String = Trim(xmlclean(ST2))
        Dim BRANCH As String = Trim(xmlclean(coname))
        Dim STREET As String = Trim(xmlclean(add1 & " " & city))
        Dim BANK As String = Trim(xmlclean(ABN2))
        Dim ABN As String = Trim(xmlclean(ABN3))

        MyFile.Write(vbTab & vbTab & vbTab & "<shipFrom>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & vbTab & "<gln>" & FROMTYRE & "</gln>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & "</shipFrom>" & vbCr)
        MyFile.Write(vbTab & vbTab & "</shipTo>" & vbCr)
        'billto not used
        Dim BILLTO As String = Trim(xmlclean(IvTopRec0.code0))
        Dim BILLTONAME As String = Trim(xmlclean(custrec0.name0))
        Dim BILLTOADD As String = Trim(xmlclean(custrec0.add0))
        Dim BILLTOSUB As String = Trim(xmlclean(custrec0.city0))
        Dim BILLTOPOST As String = Trim(xmlclean(custrec0.post0))
        MyFile.Write("<payer>" & vbCr)
        MyFile.Write(" <partyIdentification>" & vbCr)
        ' The payer GLN is the cleaned MOB0 whatever its length, including when shipTo used the
        ' address form instead.
        MyFile.Write(vbTab & "<gln>" & TYRE & "</gln>" & vbCr)
        MyFile.Write(" </partyIdentification>" & vbCr)
        MyFile.Write(vbTab & vbTab & "</payer>" & vbCr)

        Dim TOTRE As String = ssn
        MyFile.Write("<buyer>" & vbCr)
        MyFile.Write(" <partyIdentification>" & vbCr)
        MyFile.Write(vbTab & "<gln>" & TOTRE & "</gln>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & "</partyIdentification>" & vbCr)
        MyFile.Write(vbTab & vbTab & "</buyer>" & vbCr)

        Dim SUPPLIER As String = ST
        Dim TELEPHONE As String = Trim(xmlclean(coname))
        Dim EMAIL As String = Trim(xmlclean(city))
        Dim MOBILE As String = Trim(xmlclean(coname))
        Dim ADDLINE As String = Trim(xmlclean(add1))
        Dim ABNNAME As String = Trim(xmlclean(fax))
        ' companyRegistrationNumber carries the xmlnumber result of HEAD0(5), held in fax.
        MyFile.Write(vbTab & vbTab & "<seller>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & "<partyIdentification>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & vbTab & "<gln>" & SUPPLIER & "</gln>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & "</partyIdentification>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & "<companyRegistrationNumber>" & ABNNAME & "</companyRegistrationNumber>" & vbCr)
        MyFile.Write(vbTab & vbTab & "</seller>" & vbCr)
        Dim GSTINX As String

        ''''work out how many lines have a part number or part name
        J = Val(IvTopRec0.PageLen0)
        H = 0
        ' This count tests part number, part name or sell, while the write loop below tests
        ' FileName0 or sell. H can therefore differ from the number of lines written.
        For I = 1 To J
            If Trim(ivlist0(I).partnum0) <> "" Or Trim(ivlist0(I).partname0) <> "" Or Val(ivlist0(I).Sell0) <> 0 Then
                H += 1
            End If
        Next
        For I = 1 To J
            ' A line is written only if it names a file or has a nonzero sell. Its number
            ' attribute is I, so skipped rows leave gaps: rows 1 and 3 give numbers "1" and "3".
            If Trim(ivlist0(I).FileName0) <> "" Or Val(ivlist0(I).Sell0) <> 0 Then
                sell = Val(ivlist0(I).Sell0)
                TaxPer = Val(ivlist0(I).tax0)
                cost = Val(ivlist0(I).cost0)
                nogst = Val(ivlist0(I).TaxBeforMarkup0)
                qty = Val(ivlist0(I).Qty0)
                ' A quantity that reads as zero becomes 1 unless its text is exactly "0". A blank
                ' field gives 1, "0" gives 0, and "0.0" gives 1.
                If qty = 0 And Trim(ivlist0(I).Qty0) <> "0" Then qty = 1
                ' GetTaxF's result is treated as the tax in one unit's sell. With sell 11.00, tax
                ' 1.00 and qty 3, GSTINX is "10.00", B "30.00", C "3.00" and D "33.00".
                tax = GetTaxF(cost, sell, TaxPer, nogst)
                GSTINX = Format(sell - tax, "0.00")
                B = Format((sell - tax) * qty, "0.00")
                C = Format((tax * qty), "0.00")
                D = Format(sell * qty, "0.00")
                Rub = Trim(ivlist0(I).partname0)
                ' Lines not linked to a file get the part number in front of the name. A part
                ' number ending in a space is trimmed and joined with a space ("AB12 " and
                ' "WIDGET" give "AB12 WIDGET"). Otherwise the two are joined directly ("AB12" and
                ' "X" give "AB12X").
                If Trim(ivlist0(I).FileName0) = "" Then
                    If Microsoft.VisualBasic.Right(ivlist0(I).partnum0, 1) = " " Then
                        Rub = Trim(ivlist0(I).partnum0) & " " & Rub
                    Else
                        Rub = LTrim(ivlist0(I).partnum0) & Rub
                    End If
                End If
                Dim CODE As Object = xmlclean(Trim(ivlist0(I).partnum0))
                ' A zero or non-numeric quantity is written as the qty used for B, C and D.
                Dim ORDVALUE As Object = If(Val(ivlist0(I).Qty0) = 0, Trim(Str(qty)), Trim(ivlist0(I).Qty0))
                Dim BACKVALUE As Object = "EA"
                Dim TRANDATE As Object = dateyear0 & "-" & datemonth0 & "-" & dateday0
                Dim PRICE As Object = B
                Dim DESC As Object = xmlclean(Rub)
                ' An empty description is written as "None " so the text element is never empty.
                If Rub = "" Then
                    Rub = "None "
                    DESC = "None "
                End If


                ' Appending a space guarantees IndexOf finds one, so ITEMDEX is the first word:
                ' "AB12 WIDGET" gives "AB12" and "None " gives "None".
                Dim ITEMDEX As String = xmlclean(Mid(Rub & " ", 1, (Rub & " ").IndexOf(" ")))
                Dim price2 As Object = "1"
                Dim UNIT As Object = GSTINX
                Dim TAX2 As Object = C
                Dim tax3 As Object = Format(Val(ivlist0(I).tax0), "0.00")
                ' Written as the buyer-assigned identifier when no matching catalogue number is
                ' found.
                Dim itemnum As String = "0000000"
                ' A part number starting with ">" also triggers a part lookup, even with a blank
                ' FileName0, in which case the file name is just ".Pbr".
                If Trim(ivlist0(I).FileName0) <> "" Or Mid(ivlist0(I).partnum0, 1, 1) = ">" Then
                    'gettem
                    Call loadone(Trim(ivlist0(I).FileName0) & ".Pbr", partarayENDI, Val((ivlist0(I).recordNum0)), 1, 448)
                    'check
                    If UCase(Trim(partrec0.partnum0)) = UCase(Trim(ivlist0(I).partnum0)) And Trim(partrec0.catalogNum0) <> "" Then
                        ' The catalogue number is used only when the loaded record's part number
                        ' matches the line's, ignoring case. This keeps a record loaded for an
                        ' earlier line, or a wrong record number, from supplying it.
                        itemnum = xmlclean(Trim(partrec0.catalogNum0))
                    End If
                End If

                MyFile.Write(vbTab & vbTab & "<invoiceLineItem number=" & QU & Trim(Str(I)) & QU & ">" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & "<tradeItemIdentification>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & vbTab & "<gtin>" & CODE & "</gtin>" & vbCr)
                MyFile.Write("              <additionalTradeItemIdentification>" & vbCrLf)
                MyFile.Write("                  <additionalTradeItemIdentificationValue>" & ITEMDEX & "</additionalTradeItemIdentificationValue>" & vbCrLf)
                MyFile.Write("                  <additionalTradeItemIdentificationType>SUPPLIER_ASSIGNED</additionalTradeItemIdentificationType>" & vbCrLf)
                MyFile.Write("              </additionalTradeItemIdentification>" & vbCrLf)
                MyFile.Write("              <additionalTradeItemIdentification>" & vbCrLf)
                MyFile.Write("                  <additionalTradeItemIdentificationValue>" & itemnum & "</additionalTradeItemIdentificationValue>" & vbCrLf)
                MyFile.Write("                  <additionalTradeItemIdentificationType>BUYER_ASSIGNED</additionalTradeItemIdentificationType>" & vbCrLf)
                MyFile.Write("              </additionalTradeItemIdentification>" & vbCrLf)
                MyFile.Write(vbTab & vbTab & vbTab & "</tradeItemIdentification>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & "<invoicedQuantity>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & vbTab & "<value>" & ORDVALUE & "</value>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & vbTab & "<unitOfMeasure>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & vbTab & vbTab & "<measurementUnitCodeValue>" & BACKVALUE & "</measurementUnitCodeValue>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & vbTab & "</unitOfMeasure>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & "</invoicedQuantity>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & "<transferOfOwnershipDate>" & TRANDATE & "</transferOfOwnershipDate>" & vbCr)
                ' The line amount is B, the total before tax, and the unit price written further
                ' down is GSTINX, the unit before tax. The tax amount is the line tax C.
                MyFile.Write(vbTab & vbTab & vbTab & "<amountInclusiveAllowancesCharges>" & PRICE & "</amountInclusiveAllowancesCharges>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & "<itemDescription>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & vbTab & "<language>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & vbTab & vbTab & "<languageISOCode>EN</languageISOCode>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & vbTab & "</language>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & vbTab & "<text>" & DESC & "</text>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & "</itemDescription>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & "<itemPriceBaseQuantity>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & vbTab & "<value>" & price2 & "</value>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & "</itemPriceBaseQuantity>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & "<itemPriceInclusiveAllowancesCharges>" & UNIT & "</itemPriceInclusiveAllowancesCharges>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & "<invoiceLineTaxInformation>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & vbTab & "<taxAmount>" & TAX2 & "</taxAmount>" & vbCr)
                ' The rate is the line's own tax0 field formatted to two places, not a value
                ' derived from GetTaxF.
                MyFile.Write(vbTab & vbTab & vbTab & vbTab & "<taxPercentage>" & tax3 & "</taxPercentage>" & vbCr)
                MyFile.Write(vbTab & vbTab & vbTab & "</invoiceLineTaxInformation>" & vbCr)
                MyFile.Write(vbTab & vbTab & "</invoiceLineItem>" & vbCr)
            End If
        Next
        ' Totals come from the invoice header, not from the lines written above. With invTotal0
        ' 100.00 and invtaxtot0 9.09, the totalInvoiceAmount is 90.91 whatever was part paid.
        Dim tot As String = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "0.00")
        Dim taxtot As String = Format(Val(IvTopRec0.invtaxtot0), "0.00")
        ' Payable is the header total less part payment, worked out before the file was opened.
        Dim ntotal As String = Format(TOTAL, "0.00")
        Dim ntot As Object = tot
        Dim ntaxtot As Object = taxtot
        Dim ntotal2 As Object = ntotal

        ' Fixed identifiers written as the owner GLN of the delivery note and the order. The
        ' order's own identifier is the invoice's order0 text.
        Dim creditaccnum As String = "9300000000024"
        Dim creditac As String = Trim(xmlclean(IvTopRec0.order0))
        Dim chequeac As Object = "9300000000024"
        MyFile.Write(vbTab & vbTab & "<invoiceTotals>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & "<totalInvoiceAmount>" & ntot & "</totalInvoiceAmount>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & "<totalTaxAmount>" & ntaxtot & "</totalTaxAmount>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & "<totalInvoiceAmountPayable>" & ntotal2 & "</totalInvoiceAmountPayable>" & vbCr)
        MyFile.Write(vbTab & vbTab & "</invoiceTotals>" & vbCr)
        MyFile.Write(vbTab & vbTab & "<deliveryNote>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & "<uniqueCreatorIdentification>" & uniqueval & "</uniqueCreatorIdentification>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & "<contentOwner>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & vbTab & "<gln>" & creditaccnum & "</gln>" & vbCr) 'credit account num
        MyFile.Write(vbTab & vbTab & vbTab & "</contentOwner>" & vbCr)
        MyFile.Write(vbTab & vbTab & "</deliveryNote>" & vbCr)
        MyFile.Write(vbTab & vbTab & "<orderIdentification>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & "<uniqueCreatorIdentification>" & creditac & "</uniqueCreatorIdentification>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & "<contentOwner>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & vbTab & "<gln>" & chequeac & "</gln>" & vbCr)
        MyFile.Write(vbTab & vbTab & vbTab & "</contentOwner>" & vbCr)
        MyFile.Write(vbTab & vbTab & "</orderIdentification>" & vbCr)
        MyFile.Write(vbTab & "</pay:invoice>" & vbCr)
        MyFile.Write("</documentCommandOperand>" & vbCr)
        MyFile.Write("</eanucc:documentCommand>" & vbCr)
        MyFile.Write("</command>" & vbCr)
        MyFile.Write("</eanucc:transaction>" & vbCr)
        MyFile.Write("</eanucc:message>" & vbCr)
        MyFile.Write("</sh:StandardBusinessDocument>" & vbCr)
        ' Closing flushes the writer, so the file is complete only after this call.
        MyFile.Close()

        ' Opening the folder happens once: the checkbox is cleared after Explorer is started.
        If utilform.folderCk.Checked = True Then
            Call Shell("explorer.exe " & NetPath & "XML\", vbNormalFocus)
            utilform.folderCk.Checked = False
        End If
        If utilform.ShowCk.Checked = True Then
            ' this will Turn off error checking.
            On Error Resume Next
            ' Starting the process with the file name as FileName opens it in whatever program the
            ' system uses for that file. Dispose releases only the Process object, not the program
            ' it started.
            Dim form2 As New Process
            form2.StartInfo.FileName = XML
            form2.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            form2.Start()
            form2.Dispose()
        End If

        ' Keeps the normal path from running into the error handler.
        Exit Sub
L0:
        ' Error 70 is the runtime's "Permission denied", for example a file still held open
        ' elsewhere. After a busy-wait, Resume retries the failing statement for as long as
        ' Retry is chosen.
        If Err.Number = 70 AndAlso MsgBox(XML & " is read-only or in use.", MsgBoxStyle.RetryCancel) = MsgBoxResult.Retry Then
            ' A short busy-wait gives the other holder of the file time to release it before the
            ' retry.
            For y As Integer = 1 To 1000000
            Next y
            Resume
        End If
        ' The writer exists only if the error came after it was opened. Closing it releases the
        ' partly written file.
        If MyFile IsNot Nothing Then MyFile.Close()
        ' Reset closes any files opened through the Visual Basic FileOpen functions.
        Reset()
        ' Any error other than a retried 70 ends here, showing the runtime's error number and
        ' description.
        MsgBox(XML & " could not be Saved " & Str(Err.Number) & " - " & Err.Description)
    End Sub

End Class
