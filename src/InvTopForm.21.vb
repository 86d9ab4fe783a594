' Reprices the ordinary part rows of the invoice list from their stock records, using the rate
' code passed in to choose which price column becomes the sell price. Each eligible row's file
' name and record number are passed to loadone, and the shared partrec0 and sell/tax fields then
' carry the values that are written back into ivlist0. The invoice is retotalled once at the end.
Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form

    Private Sub recalcRateBotLine(ByVal rub As String)
        Dim a As Integer
        For a = 1 To 80
            If UCase(Mid(ivlist0(a).partnum0, 1, 9)) <> "- TOTAL -" Then
                If UCase(Mid(ivlist0(a).partnum0, 1, 13)) <> "- SUB-TOTAL -" Then
                    If UCase(Mid(ivlist0(a).partnum0, 1, 14)) <> "-SUB DISCOUNT-" Then
                        If Not (UCase(Mid(ivlist0(a).partnum0, 1, 6)) = "|-BOX-" Or UCase(Mid(ivlist0(a).partnum0, 1, 5)) = "-BOX-") Then
                            If UCase(Mid(ivlist0(a).partnum0, 1, 12)) <> "- DISCOUNT -" Then
                                If Not ((Mid(ivlist0(a).partnum0, 1, 11) = "- Surcharge") Or (Mid(ivlist0(a).partnum0, 1, 10) = "- Discount") Or (Mid(ivlist0(a).partnum0, 1, 11) = "-Sub Charge") Or (Mid(ivlist0(a).partnum0, 1, 11) = "-Sub Adjust")) Then
                                    ' Rows with no stored file name have no stock record to read,
                                    ' so they keep their current prices.
                                    If Trim(ivlist0(a).FileName0) <> "" Then
                                        Dim fnam As String
                                        fnam = Trim(ivlist0(a).FileName0) & ".Pbr"
                                        Dim rn As Integer
                                        ' Val yields 0 for text that isn't numeric, so a bad
                                        ' record number becomes 0.
                                        rn = CInt(Val(ivlist0(a).recordNum0))
                                        loadone(fnam, 0, rn, 1, 448)
                                        ' When the part links to another record, that linked
                                        ' record is loaded from the same .Pbr file after the first
                                        ' one.
                                        If Val(partrec0.LinkPartrecnum0) > 0 Then
                                            Dim fnam2 As String
                                            fnam2 = Trim(ivlist0(a).FileName0) & ".Pbr"
                                            rn = 0
                                            loadone(fnam2, rn, CInt(Val(partrec0.LinkPartrecnum0)), 1, 448)
                                        End If
                                        ' Repricing happens only when the part numbers match,
                                        ' ignoring case and outer spaces, and the quantity text
                                        ' isn't "0". Otherwise the user is warned with the row
                                        ' index.
                                        If UCase(Trim(partrec0.partnum0)) = UCase(Trim(ivlist0(a).partnum0)) And Trim(ivlist0(a).Qty0) <> "0" Then
                                            ' Retail is the default, and rub "W", "T" or "B" picks
                                            ' wholesale, trade or bulk instead. Any other code
                                            ' keeps retail.
                                            sell = CDec(Val(partrec0.Retail0))
                                            If rub = "W" Then sell = CDec(Val(partrec0.wholeSale0))
                                            If rub = "T" Then sell = CDec(Val(partrec0.Trade0))
                                            If rub = "B" Then sell = CDec(Val(partrec0.Bulk0))
                                            ivlist0(a).cost0 = Trim(partrec0.cost0).PadRight(10)
                                            ivlist0(a).tax0 = Trim(partrec0.tax0).PadRight(4)
                                            ' When tax applies, the GetTaxF amount is taken out of
                                            ' sell and retail, and tax0 becomes "0". For example,
                                            ' sell 110 with a result of 10 stores "100", padded to
                                            ' 10.
                                            If notaxCk.Checked = False And Val(ivlist0(a).tax0) <> 0 Then
                                                tax = GetTaxF(CDec(Val(ivlist0(a).cost0)), sell, CDec(Val(ivlist0(a).tax0)), CDec(Val(partrec0.TaxBeforMarkup0)))
                                                ivlist0(a).Sell0 = (sell - tax).ToString.PadRight(10)
                                                ivlist0(a).Retail0 = (Val(partrec0.Retail0) - tax).ToString.PadRight(10)
                                                ivlist0(a).tax0 = "0"
                                            Else
                                                ivlist0(a).Sell0 = sell.ToString.PadRight(10)
                                                ivlist0(a).Retail0 = Trim(partrec0.Retail0).PadRight(10)
                                            End If
                                        Else
                                            MsgBox("Price may not be right as a " & "stock item was not found! --" & Chr(13) & " SEE LINE " + Str(a) & " !", MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground, " PART NOT FOUND ")
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next
        ' Totals are recomputed once, after all 80 rows.
        InvReTotal()
    End Sub

End Class
