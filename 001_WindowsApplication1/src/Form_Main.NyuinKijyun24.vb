Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns one claim code into a short facility-standard label and adds it to lsvNSKijyun, once
    ''' per label. Codes that no Case lists are ignored, so feeding every code from a claim record
    ''' is fine.
    ''' </summary>
    Private Sub NyuinKijyun24(ByVal RezeCode As Integer)

        ' No Case below assigns an empty label, so if this is still empty after the Select, no
        ' code matched.
        Dim StrKijyun As String = ""
        'レセ電共通テーブル_施設基準
        Select Case RezeCode
            ' Each Case tests RezeCode for equality against its listed values, and Select Case
            ' runs only the first Case that matches. If a code were listed in two Cases, the
            ' earlier Case would decide its label and the later listing would have no effect.
            ' Before adding a code, search this Select for it. All listed codes fit well within
            ' the Integer range.
            Case 190117710, 190117810
                StrKijyun = "一般７"
            ' Worked example: 190077410 and 190111810 both land here. The first call adds a 一般１０
            ' row. A later call with the other code gets the same text, finds it in column 1
            ' during the scan, and returns without adding anything.
            Case 190077410, 190111810
                StrKijyun = "一般１０"
            Case 190077510, 190111910
                StrKijyun = "一般１３"
            Case 190077610, 190112010
                StrKijyun = "一般１５"
            Case 190079010, 190113410
                StrKijyun = "一般特別"
            Case 190131310
                StrKijyun = "一特７"
            Case 190131410
                StrKijyun = "一特１０"
            ' 療１Ａ through 療２Ｉ each take two codes. Either code of a pair produces the same row. A
            ' new grade needs codes not already used in any Case above or below, or the earlier
            ' Case takes precedence.
            Case 190121310, 190123710
                StrKijyun = "療１Ａ"
            Case 190121410, 190123810
                StrKijyun = "療１Ｂ"
            Case 190121510, 190123910
                StrKijyun = "療１Ｃ"
            Case 190121610, 190124010
                StrKijyun = "療１Ｄ"
            Case 190121710, 190124110
                StrKijyun = "療１Ｅ"
            Case 190131610, 190131710
                StrKijyun = "療１Ｆ"
            Case 190131810, 190131910
                StrKijyun = "療１Ｇ"
            Case 190132010, 190132110
                StrKijyun = "療１Ｈ"
            Case 190132210, 190132310
                StrKijyun = "療１Ｉ"
            Case 190132410, 190132510
                StrKijyun = "療２Ａ"
            Case 190132610, 190132710
                StrKijyun = "療２Ｂ"
            Case 190132810, 190132910
                StrKijyun = "療２Ｃ"
            Case 190133010, 190133110
                StrKijyun = "療２Ｄ"
            Case 190133210, 190133310
                StrKijyun = "療２Ｅ"
            Case 190133410, 190133510
                StrKijyun = "療２Ｆ"
            Case 190133610, 190133710
                StrKijyun = "療２Ｇ"
            Case 190133810, 190133910
                StrKijyun = "療２Ｈ"
            Case 190134010, 190134110
                StrKijyun = "療２Ｉ"
            Case 190121810, 190124210
                StrKijyun = "療特"
            Case 190117910
                StrKijyun = "結７"
            Case 190081710
                StrKijyun = "結１０"
            Case 190081810
                StrKijyun = "結１３"
            Case 190081910
                StrKijyun = "結１５"
            Case 190082010
                StrKijyun = "結１８"
            Case 190082110
                StrKijyun = "結２０"
            Case 190083110, 190126010
                StrKijyun = "結特"
            Case 190134310
                StrKijyun = "結特７"
            Case 190134410
                StrKijyun = "結特１０"
            Case 190083610
                StrKijyun = "精１０"
            Case 190134510
                StrKijyun = "精１３"
            Case 190083810
                StrKijyun = "精１５"
            Case 190083910
                StrKijyun = "精１８"
            Case 190084010
                StrKijyun = "精２０"
            Case 190085010
                StrKijyun = "精特"
            Case 190134610
                StrKijyun = "精特１０"
            ' Trace: 190118610 yields 特－７. A row is added if no existing row carries that exact
            ' text in column 1. A later 190118710 yields the identical text, is found by the scan
            ' and is dropped, so the list shows one 特－７ row.
            Case 190118610, 190118710
                StrKijyun = "特－７"
            Case 190085910, 190114710
                StrKijyun = "特－１０"
            Case 190118810
                StrKijyun = "特結７"
            Case 190086410
                StrKijyun = "特結１０"
            Case 190086510
                StrKijyun = "特結１３"
            Case 190118910
                StrKijyun = "特結１５"
            Case 190119010
                StrKijyun = "特精７"
            Case 190086910
                StrKijyun = "特精１０"
            Case 190134710
                StrKijyun = "特精１３"
            Case 190119110
                StrKijyun = "特精１５"
            Case 190119310, 190119410
                StrKijyun = "専７"
            Case 190090210, 190115710
                StrKijyun = "専１０"
            Case 190090310, 190115810
                StrKijyun = "専１３"
            Case 190126310
                StrKijyun = "障７"
            Case 190093710
                StrKijyun = "障１０"
            Case 190093810
                StrKijyun = "障１３"
            Case 190093910
                StrKijyun = "障１５"
            ' 診１, 診２ and 診３ each list three codes in a single Case. Any one of the three is enough
            ' to produce the label.
            Case 190097010, 190119510, 190119610
                StrKijyun = "診１"
            Case 190097210, 190119710, 190119810
                StrKijyun = "診２"
            Case 190135110, 190135210, 190135310
                StrKijyun = "診３"
            Case 190122010, 190124310
                StrKijyun = "診療Ａ"
            Case 190122110, 190124410
                StrKijyun = "診療Ｂ"
            Case 190122210, 190124510
                StrKijyun = "診療Ｃ"
            Case 190122310, 190124610
                StrKijyun = "診療Ｄ"
            Case 190122410, 190124710
                StrKijyun = "診療Ｅ"
            Case 190122510, 190124810
                StrKijyun = "診療特"
            Case 190098870
                StrKijyun = "総入体"
            Case 190117170, 190119910
                StrKijyun = "臨修"
            Case 190126810
                StrKijyun = "超急"
            Case 190126910
                StrKijyun = "妊搬"
            Case 190100370
                StrKijyun = "録管"
            Case 190135710
                StrKijyun = "医15"
            Case 190135810
                StrKijyun = "医20"
            Case 190127110
                StrKijyun = "医25"
            Case 190145510
                StrKijyun = "医30"
            Case 190145610
                StrKijyun = "医40"
            Case 190127210
                StrKijyun = "医50"
            Case 190127310
                StrKijyun = "医75"
            Case 190127410
                StrKijyun = "医100"
            Case 190145710
                StrKijyun = "急25上"
            Case 190145810
                StrKijyun = "急25"
            Case 190135910
                StrKijyun = "急50"
            Case 190136010
                StrKijyun = "急75"
            Case 190145970
                StrKijyun = "夜50"
            Case 190146070
                StrKijyun = "夜100"
            Case 190146170
                StrKijyun = "看職夜"
            Case 190101970
                StrKijyun = "特疾"
            Case 190102070
                StrKijyun = "看配"
            Case 190103770, 190103870
                StrKijyun = "補１"
            Case 190103970
                StrKijyun = "補２"
            Case 190104070
                StrKijyun = "補３"
            Case 190105570
                StrKijyun = "環境"
            Case 190105870, 190105970
                StrKijyun = "重境"
            Case 190120210
                StrKijyun = "療環１"
            Case 190106070
                StrKijyun = "療環２"
            Case 190106170
                StrKijyun = "療環３"
            Case 190106270
                StrKijyun = "療環４"
            Case 190146210
                StrKijyun = "療改１"
            Case 190146310
                StrKijyun = "療改２"
            Case 190106370
                StrKijyun = "診環"
            Case 190106470
                StrKijyun = "診環２"
            Case 190146410
                StrKijyun = "診環改"
            Case 190106770
                StrKijyun = "重皮潰"
            ' 緩和 is also produced by a separate Case further down (190028910, 190150510,
            ' 190150610). The duplicate check compares label text, so codes from both Cases still
            ' end in a single 緩和 row, as long as both spellings stay identical.
            Case 190110070, 190146710
                StrKijyun = "緩和"
            Case 190146870
                StrKijyun = "小緩和"
            Case 190146910
                StrKijyun = "診緩和"
            Case 190106970
                StrKijyun = "精応"
            Case 190107170
                StrKijyun = "精医管"
            Case 190127810
                StrKijyun = "精移"
            Case 190127910
                StrKijyun = "精身"
            Case 190136310
                StrKijyun = "強行"
            Case 190136410, 190136510
                StrKijyun = "重アル"
            Case 190136610, 190136710
                StrKijyun = "摂障"
            Case 190120310
                StrKijyun = "がん診"
            Case 190136810, 190147110
                StrKijyun = "栄サ"
            Case 190120510
                StrKijyun = "安全１"
            Case 190136910
                StrKijyun = "安全２"
            Case 190147210
                StrKijyun = "感防１"
            Case 190147310
                StrKijyun = "感防２"
            Case 190147470
                StrKijyun = "感防連"
            Case 190147510
                StrKijyun = "患サポ"
            Case 190120610
                StrKijyun = "褥ハイ"
            Case 190128110
                StrKijyun = "ハイ妊娠"
            Case 190120710
                StrKijyun = "ハイ分娩"
            ' 退調 is spread over this Case and the next one. The two lines act as one list of seven
            ' codes, and any of them yields the same shared row.
            Case 190147610, 190147710, 190147810
                StrKijyun = "退調"
            Case 190147910, 190148010, 190148110, 190148210
                StrKijyun = "退調"
            Case 190148370
                StrKijyun = "退連計"
            Case 190137610
                StrKijyun = "新退"
            Case 190148410
                StrKijyun = "新退計"
            Case 190148510
                StrKijyun = "新退加"
            Case 190137710
                StrKijyun = "救紹"
            Case 190137810
                StrKijyun = "救受"
            Case 190148610
                StrKijyun = "精救紹"
            Case 190148710
                StrKijyun = "精救受"
            Case 190148810
                StrKijyun = "地認支"
            Case 190148910
                StrKijyun = "地認治"
            Case 190814010
                StrKijyun = "総評"
            Case 190137910
                StrKijyun = "呼ケア"
            Case 190138010
                StrKijyun = "後使１"
            Case 190149010
                StrKijyun = "後使２"
            Case 190149110
                StrKijyun = "病薬実"
            Case 190149210, 190149310
                StrKijyun = "デ提１"
            Case 190149410, 190149510
                StrKijyun = "デ提２"
            ' 救命１ through 救命４熱 each spread their codes over four Case lines. A code on any of the
            ' four lines gives the same label, so the line a new code is placed on does not change
            ' the result.
            Case 190024510, 190074510, 190128610
                StrKijyun = "救命１"
            Case 193000310, 193000910, 193003310
                StrKijyun = "救命１"
            Case 193500310, 193500910, 193504610
                StrKijyun = "救命１"
            Case 193300110, 193300710, 193304310
                StrKijyun = "救命１"
            Case 190024310, 190024410, 190128710
                StrKijyun = "救命２"
            Case 193000610, 193001210, 193003410
                StrKijyun = "救命２"
            Case 193500610, 193501210, 193504710
                StrKijyun = "救命２"
            Case 193300410, 193301010, 193304410
                StrKijyun = "救命２"
            Case 190138110, 190138210, 190138310
                StrKijyun = "救命３"
            Case 193003910, 193004010, 193004110
                StrKijyun = "救命３"
            Case 193505510, 193505610, 193505710
                StrKijyun = "救命３"
            Case 193305210, 193305310, 193305410
                StrKijyun = "救命３"
            Case 190138710, 190138810, 190138910
                StrKijyun = "救命４"
            Case 193004710, 193004810, 193004910
                StrKijyun = "救命４"
            Case 193506310, 193506410, 193506510
                StrKijyun = "救命４"
            Case 193306010, 193306110, 193306210
                StrKijyun = "救命４"
            Case 190138410, 190138510, 190138610
                StrKijyun = "救命３熱"
            Case 193004210, 193004310, 193004410, 193004510, 193004610
                StrKijyun = "救命３熱"
            Case 193505810, 193505910, 193506010, 193506110, 193506210
                StrKijyun = "救命３熱"
            Case 193305510, 193305610, 193305710, 193305810, 193305910
                StrKijyun = "救命３熱"
            Case 190139010, 190139110, 190139210, 190139310
                StrKijyun = "救命４熱"
            Case 193005010, 193005110, 193005210, 193005310, 193005410
                StrKijyun = "救命４熱"
            Case 193506610, 193506710, 193506810, 193506910, 193507010
                StrKijyun = "救命４熱"
            Case 193306310, 193306410, 193306510, 193306610, 193306710
                StrKijyun = "救命４熱"
            Case 190116310, 190116410, 193001610, 193001710
                StrKijyun = "特集１"
            Case 193301410, 193301510, 193501610, 193501710
                StrKijyun = "特集１"
            Case 190139810, 190139910, 193005910, 193006010
                StrKijyun = "特集２"
            Case 193307210, 193307310, 193507510, 193507610
                StrKijyun = "特集２"
            Case 190140010, 190140110
                StrKijyun = "特集２熱"
            Case 193006110, 193006210, 193006310, 193006410
                StrKijyun = "特集２熱"
            Case 193507710, 193507810, 193507910, 193508010
                StrKijyun = "特集２熱"
            Case 193307410, 193307510, 193307610, 193307710
                StrKijyun = "特集２熱"
            ' ハイ lists seven codes in one Case. ハイ is also the first part of ハイ妊娠 and ハイ分娩 above.
            ' The duplicate check uses whole-string equality, so a ハイ row never blocks those
            ' labels, and they never block it.
            Case 190117310, 193003010, 193003110, 193301810, 193301910, 193501810, 193501910
                StrKijyun = "ハイ"
            Case 190120810, 193003210, 193302010, 193504510
                StrKijyun = "脳ケア"
            Case 190149910, 190150010, 193009210, 193009310
                StrKijyun = "小特集"
            Case 193309210, 193309310, 193509510, 193509610
                StrKijyun = "小特集"
            Case 190024710, 193001810, 193001910, 193002010, 193302110
                StrKijyun = "新集１"
            Case 193302210, 193302310, 193502010, 193502110, 193502210
                StrKijyun = "新集１"
            Case 190140410, 193006710, 193006810, 193006910, 193308010
                StrKijyun = "新集２"
            Case 193308110, 193308210, 193508310, 193508410, 193508510
                StrKijyun = "新集２"
            Case 190066710, 193002110, 193302410, 193502310
                StrKijyun = "産集母"
            Case 190066810, 193002210, 193002310, 193002410, 193302510
                StrKijyun = "産集新"
            Case 193302610, 193302710, 193502410, 193502510, 193502610
                StrKijyun = "産集新"
            Case 190140510, 193007010, 193007110, 193007210, 193308310
                StrKijyun = "新治回"
            Case 193308410, 193308510, 193508610, 193508710, 193508810
                StrKijyun = "新治回"
            Case 190075510, 190075610, 193002810, 193002910
                StrKijyun = "感入管"
            Case 193303110, 193303210, 193503010, 193503110
                StrKijyun = "感入管"
            Case 190075710
                StrKijyun = "特入管"
            Case 190129310, 193007310, 193007410, 193007510, 193304910
                StrKijyun = "小入管１"
            Case 193305010, 193305110, 193505210, 193505310, 193505410
                StrKijyun = "小入管１"
            Case 190140710, 193007610, 193007710, 193007810, 193308610
                StrKijyun = "小入管２"
            Case 193308710, 193308810, 193508910, 193509010, 193509110
                StrKijyun = "小入管２"
            Case 190111110, 193007910, 193008010, 193008110, 193303310
                StrKijyun = "小入管３"
            Case 193303410, 193303510, 193503210, 193503310, 193503410
                StrKijyun = "小入管３"
            Case 190111210, 193008210, 193008310, 193008410, 193303610
                StrKijyun = "小入管４"
            Case 193303710, 193303810, 193503610, 193503710, 193503810
                StrKijyun = "小入管４"
            Case 190075810, 193008510, 193008610, 193008710, 193303910
                StrKijyun = "小入管５"
            Case 193304010, 193304110, 193504010, 193504110, 193504210
                StrKijyun = "小入管５"
            Case 190150110, 190150210
                StrKijyun = "復リ入１"
            Case 190141610, 190141710
                StrKijyun = "復リ入２"
            Case 190141810, 190141910
                StrKijyun = "復リ入３"
            Case 190117410, 190150310
                StrKijyun = "亜入１"
            Case 190129910, 190150410
                StrKijyun = "亜入２"
            Case 190055210
                StrKijyun = "特疾１"
            Case 190055310
                StrKijyun = "特疾２"
            ' This is the second source of 緩和, next to the Case further up. Both Cases feed the
            ' same row through the text-based duplicate check.
            Case 190028910, 190150510, 190150610
                StrKijyun = "緩和"
            Case 190111410, 190121010
                StrKijyun = "精救１"
            Case 190130010, 190130110
                StrKijyun = "精救２"
            Case 190066910, 190121110
                StrKijyun = "精急１"
            Case 190067010, 190121210
                StrKijyun = "精急２"
            Case 190130210, 190130310
                StrKijyun = "精合"
            Case 190151110
                StrKijyun = "児春"
            Case 190055010
                StrKijyun = "精療"
            ' The Cases are not sorted by code and need not be. Equality matching makes Case order
            ' matter only for a code listed twice, so these out-of-sequence codes work wherever
            ' they are placed.
            Case 190151610, 190739910, 190740010
                StrKijyun = "認知１"
            Case 190151710, 190813410, 190813510
                StrKijyun = "認知２"
            Case 190151910
                StrKijyun = "特搬１"
            Case 190152010
                StrKijyun = "特搬２"
            ' 特搬１亜１ begins with the text 特搬１, but the two stay separate rows because the duplicate
            ' check needs the entire text to match.
            Case 190152610
                StrKijyun = "特搬１亜１"
            Case 190152710
                StrKijyun = "特搬２亜２"
        End Select

        ' An unmatched code leaves the list untouched rather than adding a blank row.
        If StrKijyun = "" Then
            ' Returning here also skips the duplicate scan, so an unknown code costs only the
            ' Select and never touches lsvNSKijyun.
            Exit Sub
        End If

        ' Duplicate check. Different codes with the same label produce one row, because the match
        ' is on the label text, not on the code.
        If lsvNSKijyun.Items.Count >= 1 Then
            ' The scan is linear in the number of rows and stops at the first matching row. If no
            ' row matches, control falls through to the add below.
            For i As Integer = 0 To lsvNSKijyun.Items.Count - 1
                ' Compares column 1 (the second subitem). Every row must therefore have at least
                ' two subitems; a row with only one would throw here. The comparison is exact and
                ' ordinal, so labels must keep their full-width or half-width characters as
                ' written. For example "医15" uses half-width digits, while "一般１０" uses full-width
                ' ones. If one copy of a label is retyped in a different width, the same standard
                ' shows as two rows.
                If lsvNSKijyun.Items(i).SubItems(1).Text = StrKijyun Then
                    ' The existing row is kept exactly as it was. The new code is not recorded
                    ' anywhere, so the list cannot show which codes produced a given label.
                    Exit Sub
                End If
            Next
        End If

        ' The label goes into both column 0 (the item text) and column 1. Column 1 is the one the
        ' duplicate check reads.
        Dim lstItem As New ListViewItem(StrKijyun)
        Dim lstsubitem As System.Windows.Forms.ListViewItem.ListViewSubItem
        With Me.lsvNSKijyun
            ' Both texts go into the same ListViewItem, so each row this method adds has two
            ' identical columns. That meets the scan's need for a second subitem, at least for
            ' rows that come from this method.
            .Items.Add(lstItem)
            ' The subitem is added after the item is already in the list. The next call's
            ' duplicate check still sees it, because it reads the same item object.
            lstsubitem = lstItem.SubItems.Add(StrKijyun)

        End With
    End Sub


    ''' <summary>
    ''' Clears the outpatient totals and counters before a new calculation, so nothing carries over
    ''' from the previous one. It also hides the inpatient info panel.
    ''' </summary>
    Private Sub TGairaiInit()

        ' Turns every display flag back on. A previous calculation may have switched some off, and
        ' they would otherwise stay off.
        DispG120Ten = True
        ' Display flags are reset for twelve groups, from G120 through G250. No other group's flag
        ' is touched here, so any flag outside this set keeps whatever value it already had.
        DispG122Ten = True
        DispG123Ten = True
        DispG124Ten = True
        DispG125Ten = True
        DispG140Ten = True
        DispG142Ten = True
        DispG143Ten = True
        DispG144Ten = True
        DispG210CTen = True
        DispG230CTen = True
        DispG250Ten = True
        ' Resets the counts (Kai), per-item points (Ten) and unit values (Tan) to zero. Not every
        ' group has all three kinds; each line clears only the fields that group has.
        G110Kai = 0
        ' From G120 to G144, each group clears its Ten and Kai as a pair. G110 clears only its
        ' Kai, on the line above.
        G120Ten = 0
        G120Kai = 0
        G122Ten = 0
        G122Kai = 0
        G123Ten = 0
        G123Kai = 0
        G124Ten = 0
        G124Kai = 0
        G125Ten = 0
        G125Kai = 0
        G140Ten = 0
        G140Kai = 0
        G142Ten = 0
        G142Kai = 0
        G143Ten = 0
        G143Kai = 0
        G144Ten = 0
        G144Kai = 0
        ' G210 and G230 each have a unit value plus a separate C subtotal with its own points and
        ' count. G220 clears only its unit value among the scalars.
        G210Tan = 0
        G210CTen = 0
        G210CKai = 0
        G220Tan = 0
        G230Tan = 0
        G230CTen = 0
        G230CKai = 0
        ' G250 is the last group with a scalar Ten reset here. From G260 down, only counts are
        ' cleared, and those groups' point totals are reset only by the TenKei loop below.
        G250Ten = 0
        G250Kai = 0
        G260Kai = 0
        G311Kai = 0
        G321Kai = 0
        G331Kai = 0
        ' G400 through G700 clear one count each here. Their Y variants appear only as arrays in
        ' the loop below.
        G400Kai = 0
        G500Kai = 0
        G600Kai = 0
        G700Kai = 0
        ' G800S is the only G800 scalar cleared. G800 and G800Y are reset only through their
        ' arrays.
        G800SKai = 0

        ' Indexes 0 through 4 are five elements. Every TenKei array must hold at least five, or
        ' this loop throws IndexOutOfRangeException. If an array is made longer, its elements past
        ' index 4 are not cleared here.
        For i As Integer = 0 To 4
            ' One index runs across all arrays in listed order, so a short array stops the loop
            ' partway through. Example: if G130TenKei held four elements, i = 4 would throw after
            ' G110 through G125 were cleared at index 4. Everything from G130 onward at that index
            ' would stay uncleared, and the flag and panel steps after the loop would not run.
            G110TenKei(i) = 0
            G120TenKei(i) = 0
            G122TenKei(i) = 0
            G123TenKei(i) = 0
            G124TenKei(i) = 0
            G125TenKei(i) = 0
            ' G130, G145, G146 and G270 are reset only through these arrays. No scalar Ten or Kai
            ' for them is cleared above, so any such scalar, if one exists, would keep its old
            ' value.
            G130TenKei(i) = 0
            G140TenKei(i) = 0
            G142TenKei(i) = 0
            G143TenKei(i) = 0
            G144TenKei(i) = 0
            G145TenKei(i) = 0
            G146TenKei(i) = 0
            G210TenKei(i) = 0
            ' Each C array is cleared next to its base array, matching the paired C scalars reset
            ' earlier for G210 and G230.
            G210CTenKei(i) = 0
            G220TenKei(i) = 0
            G230TenKei(i) = 0
            G230CTenKei(i) = 0
            G250TenKei(i) = 0
            G260TenKei(i) = 0
            G270TenKei(i) = 0
            G311TenKei(i) = 0
            G321TenKei(i) = 0
            G331TenKei(i) = 0
            G400TenKei(i) = 0
            ' Each Y array sits beside its base array. G400, G500, G600, G700 and G800 each have
            ' one, and all of them are cleared over the same five indexes.
            G400YTenKei(i) = 0
            G500TenKei(i) = 0
            G500YTenKei(i) = 0
            G600TenKei(i) = 0
            G600YTenKei(i) = 0
            G700TenKei(i) = 0
            G700YTenKei(i) = 0
            ' Both the G800S and the G800 arrays are cleared, though G800SKai is the only G800
            ' count among the scalars above.
            G800STenKei(i) = 0
            G800TenKei(i) = 0
            ' G800YTenKei is the last array reset. Any new TenKei array needs a line inside this
            ' loop, or its totals carry over into the next outpatient calculation.
            G800YTenKei(i) = 0
        Next
        ' Reset together with the totals, so the flag from one calculation does not affect the
        ' next.
        NHyojyunHutanFlag = 0


        ' Hidden last, after all values are reset. The inpatient panel is not shown for an
        ' outpatient calculation until something makes it visible again.
        pnlTSNyuinInfo.Visible = False
    End Sub


End Class
