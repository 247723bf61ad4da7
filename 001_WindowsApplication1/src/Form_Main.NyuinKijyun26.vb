Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up one billing code and lists its short label in lsvNSKijyun, at most once per label.
    ''' Calling it with the same code, or with another code that maps to the same label, adds
    ''' nothing new, so the caller can pass every code it meets without tracking duplicates.
    ''' </summary>
    Private Sub NyuinKijyun26(ByVal RezeCode As Integer)
        ' Labels are compared by exact text when checking for duplicates. A new label must be
        ' spelled like an existing one, including full-width or half-width digits and letters
        ' (compare "一般７" with "医１の15"), or the same standard will show up as two rows.
        Dim Amj_Text As String = ""
        ' Each code should appear in only one Case. Select Case runs the first Case that matches,
        ' so if a code were listed twice, the later label would never be produced. Labels, on the
        ' other hand, may repeat freely across Cases, because duplicates are caught below.
        Select Case RezeCode
            ' Trace: 190131310 matches this Case, so the label becomes "一般７". With an empty list
            ' the scan is skipped and one row is added. A later call with 190117710 gives the same
            ' label, finds it at subitem 1 and returns, so the list still has one row.
            Case 190117710, _
                 190117810, _
                 190131310
                ' Setting the label is the only thing a matching Case does. The list is changed in
                ' one place after the Select, so the same duplicate rule covers every label.
                Amj_Text = "一般７"
            Case 190077410, _
                 190111810, _
                190131410
                ' "一般１０" and "一般７" are different strings, so codes from both Cases give two rows.
                ' Each Case's codes only ever give that Case's label.
                Amj_Text = "一般１０"
            Case 190077510, _
                190111910, _
                190165810
                Amj_Text = "一般１３"
            Case 190077610, _
                190112010, _
                190165910
                Amj_Text = "一般１５"
            ' A Case may list two, three or more codes. The number of codes has no effect on the
            ' list, which gets one row for the label however many of those codes are passed.
            Case 190079010, _
                 190113410
                Amj_Text = "一般特別"
            Case 190121310, _
                 190123710
                ' The 療１ labels differ only in their last full-width letter, so each letter is its
                ' own row. For example, 190121310 followed by 190121410 gives two rows, "療１Ａ" and
                ' "療１Ｂ".
                Amj_Text = "療１Ａ"
            Case 190121410, _
                 190123810
                Amj_Text = "療１Ｂ"
            Case 190121510, _
                 190123910
                Amj_Text = "療１Ｃ"
            Case 190121610, _
                 190124010
                Amj_Text = "療１Ｄ"
            Case 190121710, _
                 190124110
                Amj_Text = "療１Ｅ"
            Case 190131610, _
                 190131710
                Amj_Text = "療１Ｆ"
            Case 190131810, _
                 190131910
                Amj_Text = "療１Ｇ"
            Case 190132010, _
                 190132110
                Amj_Text = "療１Ｈ"
            Case 190132210, _
                 190132310
                Amj_Text = "療１Ｉ"
            ' Four codes here all give "療２Ａ". Passing 190132410 and then 190166210 leaves one row,
            ' because the second call finds the label the first call added.
            Case 190132410, _
                 190132510, _
                 190166110, _
                 190166210
                Amj_Text = "療２Ａ"
            Case 190132610, _
                 190132710, _
                 190166310, _
                 190166410
                Amj_Text = "療２Ｂ"
            Case 190132810, _
                 190132910, _
                 190166510, _
                 190166610
                Amj_Text = "療２Ｃ"
            Case 190133010, _
                 190133110, _
                 190166710, _
                 190166810
                Amj_Text = "療２Ｄ"
            Case 190133210, _
                 190133310, _
                 190166910, _
                 190167010
                Amj_Text = "療２Ｅ"
            Case 190133410, _
                 190133510, _
                 190167110, _
                 190167210
                Amj_Text = "療２Ｆ"
            Case 190133610, _
                 190133710, _
                 190167310, _
                 190167410
                Amj_Text = "療２Ｇ"
            Case 190133810, _
                 190133910, _
                 190167510, _
                 190167610
                Amj_Text = "療２Ｈ"
            Case 190134010, _
                 190134110, _
                 190167710, _
                 190167810
                Amj_Text = "療２Ｉ"
            Case 190121810, _
                 190124210
                Amj_Text = "療特"
            Case 190117910, _
                190134310
                Amj_Text = "結７"
            Case 190081710, _
                190134410
                Amj_Text = "結１０"
            Case 190081810, _
                190168110
                Amj_Text = "結１３"
            Case 190081910, _
                190168210
                Amj_Text = "結１５"
            Case 190082010, _
                190168310
                Amj_Text = "結１８"
            Case 190082110, _
                190168410
                Amj_Text = "結２０"
            ' A Case with a single code works the same way as a list. "結特" can only come from
            ' 190083110.
            Case 190083110
                Amj_Text = "結特"
            Case 190083610, _
                190134610
                Amj_Text = "精１０"
            Case 190134510, _
                190168510
                Amj_Text = "精１３"
            Case 190083810, _
                190168610
                Amj_Text = "精１５"
            Case 190083910, _
                190168710
                Amj_Text = "精１８"
            Case 190084010, _
                190168810
                Amj_Text = "精２０"
            Case 190085010
                Amj_Text = "精特"
            Case 190118610, _
                190118710
                ' The dash in "特－７" is a full-width character. A label written with an ASCII
                ' hyphen would not match it in the duplicate check and would form a second row.
                Amj_Text = "特－７"
            Case 190085910, _
                190114710
                Amj_Text = "特－１０"
            ' "特結７" and "結７" are different strings, so a code from each Case gives two rows, not
            ' one.
            Case 190118810
                Amj_Text = "特結７"
            Case 190086410
                Amj_Text = "特結１０"
            Case 190086510
                Amj_Text = "特結１３"
            Case 190118910
                Amj_Text = "特結１５"
            Case 190119010
                Amj_Text = "特精７"
            Case 190086910
                Amj_Text = "特精１０"
            Case 190134710
                Amj_Text = "特精１３"
            Case 190119110
                Amj_Text = "特精１５"
            Case 190119310, _
                190119410
                Amj_Text = "専７"
            Case 190090210, _
                190115710
                Amj_Text = "専１０"
            Case 190090310, _
                190115810
                Amj_Text = "専１３"
            Case 190126310, _
                 190169210
                Amj_Text = "障７"
            Case 190093710, _
                190169310
                Amj_Text = "障１０"
            Case 190093810, _
                190169410
                Amj_Text = "障１３"
            Case 190093910, _
                190169510
                Amj_Text = "障１５"
            ' Each label from "診１" to "診６" has three codes, and any of the three fills the same
            ' row.
            Case 190169610, _
                 190169710, _
                 190169810
                Amj_Text = "診１"
            Case 190169910, _
                 190170010, _
                 190170110
                Amj_Text = "診２"
            Case 190170210, _
                 190170310, _
                 190170410
                Amj_Text = "診３"
            Case 190097010, _
                 190119510, _
                 190119610
                Amj_Text = "診４"
            Case 190097210, _
                190119710, _
                190119810
                Amj_Text = "診５"
            Case 190135110, _
                 190135210, _
                 190135310
                Amj_Text = "診６"
            ' "診療Ａ" begins with "診" like "診１", but labels are compared as whole strings, so the
            ' two never merge into one row.
            Case 190122010, _
                 190124310
                Amj_Text = "診療Ａ"
            Case 190122110, _
                 190124410
                Amj_Text = "診療Ｂ"
            Case 190122210, _
                 190124510
                Amj_Text = "診療Ｃ"
            Case 190122310, _
                 190124610
                Amj_Text = "診療Ｄ"
            Case 190122410, _
                 190124710
                Amj_Text = "診療Ｅ"
            Case 190122510, _
                 190124810
                Amj_Text = "診療特"
            ' A code from this block or its counterpart in the later 療１例 block gives the same row.
            ' Whichever arrives first creates it, and the row looks the same either way, since
            ' only the label text is stored.
            Case 190162210
                Amj_Text = "療１例Ａ"
            Case 190162410
                Amj_Text = "療１例Ｂ"
            Case 190162610
                Amj_Text = "療１例Ｃ"
            Case 190162810
                Amj_Text = "療１例Ｄ"
            Case 190163010
                Amj_Text = "療１例Ｅ"
            Case 190163210
                Amj_Text = "療１例Ｆ"
            Case 190163410
                Amj_Text = "療１例Ｇ"
            Case 190163610
                Amj_Text = "療１例Ｈ"
            Case 190163810
                Amj_Text = "療１例Ｉ"
            ' Codes need not be in numeric order. Select Case tests each listed value for
            ' equality, so 190171810 here and 190098870 below are found by value, not by their
            ' position.
            Case 190171810
                Amj_Text = "総入体１"
            Case 190098870
                Amj_Text = "総入体２"
            Case 190117170, _
                190119910
                Amj_Text = "臨修"
            Case 190126810
                Amj_Text = "超急"
            Case 190126910
                Amj_Text = "妊搬"
            Case 190172170
                Amj_Text = "録管１"
            Case 190100370
                Amj_Text = "録管２"
            Case 190172210
                ' These labels use half-width digits after "医１の", and the number of digits varies
                ' (15 up to 100). That causes no problem because the duplicate check compares
                ' whole strings of any length.
                Amj_Text = "医１の15"
            Case 190172310
                Amj_Text = "医１の20"
            Case 190172410
                Amj_Text = "医１の25"
            Case 190172510
                Amj_Text = "医１の30"
            Case 190172610
                Amj_Text = "医１の40"
            Case 190172710
                Amj_Text = "医１の50"
            Case 190172810
                Amj_Text = "医１の75"
            Case 190172910
                Amj_Text = "医１の100"
            Case 190135710
                Amj_Text = "医２の15"
            Case 190135810
                Amj_Text = "医２の20"
            Case 190127110
                Amj_Text = "医２の25"
            Case 190145510
                Amj_Text = "医２の30"
            Case 190145610
                Amj_Text = "医２の40"
            Case 190127210
                Amj_Text = "医２の50"
            Case 190127310
                Amj_Text = "医２の75"
            Case 190127410
                Amj_Text = "医２の100"
            Case 190145710
                ' "急25上" and "急25" are different strings, so a code from each gives two rows.
                ' Equality never treats one label as matching because it begins with another.
                Amj_Text = "急25上"
            Case 190145810
                Amj_Text = "急25"
            Case 190135910
                Amj_Text = "急50"
            Case 190136010
                Amj_Text = "急75"
            Case 190173010
                Amj_Text = "夜25"
            Case 190145970
                Amj_Text = "夜50"
            Case 190146070
                Amj_Text = "夜100"
            Case 190146170
                Amj_Text = "看職夜"
            Case 190101970
                Amj_Text = "特疾"
            Case 190102070
                Amj_Text = "看配"
            Case 190103770
                Amj_Text = "補１"
            Case 190103970
                Amj_Text = "補２"
            Case 190104070
                Amj_Text = "補３"
            Case 190105570
                Amj_Text = "環境"
            Case 190105870, _
                190105970
                Amj_Text = "重境"
            ' "療環１" and "療環２" come from separate single-code Cases. They are two labels, so both
            ' can be listed at the same time.
            Case 190120210
                Amj_Text = "療環１"
            Case 190106070
                Amj_Text = "療環２"
            Case 190146210
                Amj_Text = "療改１"
            Case 190146310
                Amj_Text = "療改２"
            Case 190106370
                Amj_Text = "診環"
            Case 190146410
                Amj_Text = "診環改"
            Case 190106770
                Amj_Text = "重皮潰"
            ' Together with the later Case that also gives "緩和", five codes in total lead to this
            ' one row.
            Case 190110070, _
                 190146710
                Amj_Text = "緩和"
            Case 190146870
                Amj_Text = "小緩和"
            Case 190146910
                Amj_Text = "診緩和"
            Case 190106970
                Amj_Text = "精応"
            Case 190107170
                Amj_Text = "精医管"
            Case 190127810
                Amj_Text = "精移"
            Case 190127910, _
                190173110
                Amj_Text = "精身"
            Case 190147010
                Amj_Text = "精リエ"
            Case 190136310
                Amj_Text = "強行"
            Case 190136410, _
                190136510
                Amj_Text = "重アル"
            Case 190136610, _
                190136710
                Amj_Text = "摂障"
            Case 190120310
                Amj_Text = "がん診"
            Case 190136810, _
                190147110
                Amj_Text = "栄サ"
            Case 190120510
                Amj_Text = "安全１"
            Case 190136910
                Amj_Text = "安全２"
            Case 190147210
                Amj_Text = "感防１"
            Case 190147310
                Amj_Text = "感防２"
            Case 190147470
                Amj_Text = "感防連"
            Case 190147510
                Amj_Text = "患サポ"
            Case 190120610, _
                190173210
                Amj_Text = "褥ハイ"
            Case 190128110
                Amj_Text = "ハイ妊娠"
            Case 190120710
                Amj_Text = "ハイ分娩"
            ' Four separate Case groups all give "退調". Because the list keeps one row per label,
            ' any mix of these codes shows as a single "退調" row.
            Case 190147610, _
                190147710, _
                190147810
                Amj_Text = "退調"
            Case 190173310, _
                 190173410, _
                 190173510
                Amj_Text = "退調"
            Case 190147910, _
                 190148010, _
                 190148110, _
                 190148210
                Amj_Text = "退調"
            Case 190173610, _
                190173710, _
                190173810, _
                190173910
                Amj_Text = "退調"
            ' "退連計" is a different string from "退調", so it gets its own row even when "退調" is
            ' already listed.
            Case 190148370
                Amj_Text = "退連計"
            Case 190137610
                Amj_Text = "新退"
            Case 190148410
                Amj_Text = "新退２計"
            Case 190148510
                Amj_Text = "新退２加"
            Case 190174010
                Amj_Text = "新退３計"
            Case 190174110
                Amj_Text = "新退３加"
            Case 190137710
                Amj_Text = "救紹"
            Case 190137810
                Amj_Text = "救受"
            Case 190148610
                Amj_Text = "精救紹"
            Case 190148710
                Amj_Text = "精救受"
            Case 190148810
                Amj_Text = "地認支"
            Case 190148910
                Amj_Text = "地認治"
            Case 190814010
                ' This value is far from its neighbours but still fits in an Integer. Every code
                ' here is below 2,147,483,647, so RezeCode needs no wider type.
                Amj_Text = "総評"
            Case 190137910
                Amj_Text = "呼ケア"
            Case 190138010
                Amj_Text = "後使１"
            Case 190149010
                Amj_Text = "後使２"
            Case 190149110
                Amj_Text = "病薬実"
            Case 190149210, _
                 190149310
                Amj_Text = "デ提１"
            Case 190149410, _
                 190149510
                Amj_Text = "デ提２"
            ' The four groups for each "救命" label, and the same pattern for "特集", "ハイ", "新集",
            ' "小入管" and others further down, map several codes to one label. All of them collapse
            ' into one row in the list.
            Case 190024510, _
                 190074510, _
                 190128610
                ' Across its four groups, "救命１" has twelve codes. One Case holding all twelve
                ' would behave exactly the same, since every group gives the same label.
                Amj_Text = "救命１"
            Case 193000310, _
                 193000910, _
                 193003310
                Amj_Text = "救命１"
            Case 193500310, _
                 193500910, _
                 193504610
                Amj_Text = "救命１"
            Case 193300110, _
                 193300710, _
                 193304310
                Amj_Text = "救命１"
            Case 190024310, _
                 190024410, _
                 190128710
                Amj_Text = "救命２"
            Case 193000610, _
                 193001210, _
                 193003410
                Amj_Text = "救命２"
            Case 193500610, _
                 193501210, _
                 193504710
                Amj_Text = "救命２"
            Case 193300410, _
                 193301010, _
                 193304410
                Amj_Text = "救命２"
            Case 190138110, _
                 190138210, _
                 190138310
                Amj_Text = "救命３"
            Case 193003910, _
                 193004010, _
                 193004110
                Amj_Text = "救命３"
            Case 193505510, _
                 193505610, _
                 193505710
                Amj_Text = "救命３"
            Case 193305210, _
                 193305310, _
                 193305410
                Amj_Text = "救命３"
            Case 190138710, _
                 190138810, _
                 190138910
                Amj_Text = "救命４"
            Case 193004710, _
                 193004810, _
                 193004910
                Amj_Text = "救命４"
            Case 193506310, _
                 193506410, _
                 193506510
                Amj_Text = "救命４"
            Case 193306010, _
                 193306110, _
                 193306210
                Amj_Text = "救命４"
            Case 190138410, _
                 190138510, _
                 190138610
                Amj_Text = "救命３熱"
            ' This group lists five codes, while the first "救命３熱" group lists three. The counts
            ' differ, but the label and the single row they produce are the same.
            Case 193004210, _
                 193004310, _
                 193004410, _
                 193004510, _
                 193004610
                Amj_Text = "救命３熱"
            Case 193505810, _
                 193505910, _
                 193506010, _
                 193506110, _
                 193506210
                Amj_Text = "救命３熱"
            Case 193305510, _
                 193305610, _
                 193305710, _
                 193305810, _
                 193305910
                Amj_Text = "救命３熱"
            Case 190139010, _
                 190139110, _
                 190139210, _
                 190139310
                Amj_Text = "救命４熱"
            Case 193005010, _
                 193005110, _
                 193005210, _
                 193005310, _
                 193005410
                Amj_Text = "救命４熱"
            Case 193506610, _
                 193506710, _
                 193506810, _
                 193506910, _
                 193507010
                Amj_Text = "救命４熱"
            Case 193306310, _
                 193306410, _
                 193306510, _
                 193306610, _
                 193306710
                Amj_Text = "救命４熱"
            Case 190174410, _
                 190174510, _
                 193010010, _
                 193010110
                Amj_Text = "特集１"
            Case 193310210, _
                 193310310, _
                 193511710, _
                 193511810
                Amj_Text = "特集１"
            Case 190174610, _
                 190174710, _
                 193010210, _
                 193010310
                Amj_Text = "特集２"
            Case 193310410, _
                 193310510, _
                 193511910, _
                 193512010
                Amj_Text = "特集２"
            Case 190116310, _
                 190116410, _
                 193001610, _
                 193001710
                Amj_Text = "特集３"
            Case 193301410, _
                 193301510, _
                 193501610, _
                 193501710
                Amj_Text = "特集３"
            Case 190139810, _
                 190139910, _
                 193005910, _
                 193006010
                Amj_Text = "特集４"
            Case 193307210, _
                 193307310, _
                 193507510, _
                 193507610
                Amj_Text = "特集４"
            Case 190174810, _
                 190174910
                ' Matching needs the whole string, so "特集２熱" stays apart from "特集２", and both rows
                ' can be listed together.
                Amj_Text = "特集２熱"
            Case 193010410, _
                 193010510, _
                 193010610, _
                 193010710
                Amj_Text = "特集２熱"
            Case 193512110, _
                 193512210, _
                 193512310, _
                 193512410
                Amj_Text = "特集２熱"
            Case 193310610, _
                 193310710, _
                 193310810, _
                 193310910
                Amj_Text = "特集２熱"
            Case 190140010, _
                 190140110
                Amj_Text = "特集４熱"
            Case 193006110, _
                 193006210, _
                 193006310, _
                 193006410
                Amj_Text = "特集４熱"
            Case 193507710, _
                 193507810, _
                 193507910, _
                 193508010
                Amj_Text = "特集４熱"
            Case 193307410, _
                 193307510, _
                 193307610, _
                 193307710
                Amj_Text = "特集４熱"
            ' Seven codes in one Case give "ハイ". "ハイ１", "ハイ２", "ハイ妊娠" and "ハイ分娩" are different
            ' strings and so form their own rows.
            Case 190117310, _
                193003010, _
                193003110, _
                193301810, _
                193301910, _
                193501810, _
                193501910
                Amj_Text = "ハイ"
            Case 190175010, _
                193010810, _
                193010910, _
                193311010, _
                193311110, _
                193512510, _
                193512610
                Amj_Text = "ハイ１"
            Case 190175110, _
                193011010, _
                193011110, _
                193311210, _
                193311310, _
                193512710, _
                193512810
                Amj_Text = "ハイ２"
            Case 190120810, _
                 193003210, _
                193302010, _
                193504510
                Amj_Text = "脳ケア"
            Case 190149910, _
                190150010, _
                193009210, _
                193009310
                Amj_Text = "小特集"
            ' These continued lines are indented differently from the rest, but the underscores
            ' still join them into one list of values, so the layout has no effect on matching.
            Case 193309210, _
            193309310, _
            193509510, _
            193509610
                Amj_Text = "小特集"
            Case 190024710, _
                193001810, _
                193001910, _
                193002010, _
                193302110
                Amj_Text = "新集１"
            Case 193302210, _
                193302310, _
                193502010, _
                193502110, _
                193502210
                Amj_Text = "新集１"
            Case 190140410, _
                193006710, _
                193006810, _
                193006910, _
                193308010
                Amj_Text = "新集２"
            Case 193308110, _
                193308210, _
                193508310, _
                193508410, _
                193508510
                Amj_Text = "新集２"
            Case 190066710, _
                193002110, _
                193302410, _
                193502310
                ' "産集母" has one group while "産集新" below has two. Either way, each label gives at
                ' most one row.
                Amj_Text = "産集母"
            Case 190066810, _
                193002210, _
                193002310, _
                193002410, _
                193302510
                Amj_Text = "産集新"
            Case 193302610, _
                193302710, _
                193502410, _
                193502510, _
                193502610
                Amj_Text = "産集新"
            Case 190140510, _
                193007010, _
                193007110, _
                193007210, _
                193308310
                Amj_Text = "新治回"
            Case 193308410, _
                193308510, _
                193508610, _
                193508710, _
                193508810
                Amj_Text = "新治回"
            Case 190075510, _
                190075610, _
                193002810, _
                193002910
                Amj_Text = "感入管"
            Case 193303110, _
                193303210, _
                193503010, _
                193503110
                Amj_Text = "感入管"
            Case 190075710
                ' One code maps to "特入管", which is a different string from "感入管" above, so the two
                ' can appear together.
                Amj_Text = "特入管"
            Case 190129310, _
                193007310, _
                193007410, _
                193007510, _
                193304910
                Amj_Text = "小入管１"
            Case 193305010, _
                193305110, _
                193505210, _
                193505310, _
            193505410
                Amj_Text = "小入管１"

            ' A blank line between Cases does not end the Select. This Case continues the same
            ' block and is tested like the ones above.
            Case 190140710, _
                193007610, _
                193007710, _
                193007810, _
                193308610
                Amj_Text = "小入管２"
            Case 193308710, _
                193308810, _
                193508910, _
                193509010, _
                193509110
                Amj_Text = "小入管２"
            Case 190111110, _
                193007910, _
                193008010, _
                193008110, _
                193303310
                Amj_Text = "小入管３"
            Case 193303410, _
                193303510, _
                193503210, _
                193503310, _
                193503410
                Amj_Text = "小入管３"
            Case 190111210, _
                193008210, _
                193008310, _
                193008410, _
                193303610
                Amj_Text = "小入管４"
            Case 193303710, _
                193303810, _
                193503610, _
                193503710, _
                193503810
                Amj_Text = "小入管４"
            Case 190075810, _
                193008510, _
                193008610, _
                193008710, _
                193303910
                Amj_Text = "小入管５"
            Case 193304010, _
                193304110, _
                193504010, _
                193504110, _
                193504210
                Amj_Text = "小入管５"
            Case 190150110, _
                190150210
                ' The three "復リ入" labels are separate strings with two codes each, so up to three
                ' rows can come from this group.
                Amj_Text = "復リ入１"
            Case 190141610, _
                190141710
                Amj_Text = "復リ入２"
            Case 190141810, _
                190141910
                Amj_Text = "復リ入３"
            Case 190117410, _
                190150310
                Amj_Text = "亜入１"
            Case 190129910, _
                190150410
                Amj_Text = "亜入２"
            Case 190175310, _
                190175410, _
                190176110, _
                190176210
                ' "地包１" and "地包管１" begin alike but are compared in full, so codes for both give
                ' two rows.
                Amj_Text = "地包１"
            Case 190175710, _
                190175810, _
                190176510, _
                190176610
                Amj_Text = "地包２"
            Case 190175510, _
                190175610, _
                190176310, _
                190176410
                Amj_Text = "地包管１"
            Case 190175910, _
                190176010, _
                190176710, _
                190176810
                Amj_Text = "地包管２"
            ' "特疾１" and "特疾２" differ from "特疾", which has its own code above, so all three can be
            ' listed at once.
            Case 190055210
                Amj_Text = "特疾１"
            Case 190055310
                Amj_Text = "特疾２"
            ' "緩和" is also produced by an earlier Case with other codes, so codes from both Cases
            ' share one row.
            Case 190028910, _
                 190150510, _
                 190150610
                Amj_Text = "緩和"
            Case 190111410, _
                 190121010
                Amj_Text = "精救１"
            Case 190130010, _
                 190130110
                Amj_Text = "精救２"
            Case 190066910, _
                 190121110
                Amj_Text = "精急１"
            Case 190067010, _
                 190121210
                Amj_Text = "精急２"
            Case 190130210, _
                 190130310
                Amj_Text = "精合"
            Case 190151110
                Amj_Text = "児春"
            Case 190055010
                Amj_Text = "精療"
            ' The three codes here are far apart in value. Only equality matters, so each of them
            ' reaches "認知１".
            Case 190151610, _
                 190739910, _
                 190740010
                Amj_Text = "認知１"
            Case 190151710, _
                 190813410, _
                 190813510
                Amj_Text = "認知２"
            Case 190151910
                Amj_Text = "特搬１"
            Case 190152010
                Amj_Text = "特搬２"
            Case 190152610
                ' Combined labels such as "特搬１亜１" are separate strings from "特搬１", so a code for
                ' each gives two rows.
                Amj_Text = "特搬１亜１"
            Case 190152710
                Amj_Text = "特搬２亜２"
            Case 190182310
                Amj_Text = "特搬１包１"
            Case 190182410
                Amj_Text = "特搬２包２"
            ' These codes produce the same labels as the "療１例" block further up, which uses
            ' different codes. A code from either block fills the same row, and the second one
            ' seen adds nothing.
            Case 190157210
                Amj_Text = "療１例Ａ"
            Case 190157610
                Amj_Text = "療１例Ｂ"
            Case 190158010
                Amj_Text = "療１例Ｃ"
            Case 190158410
                Amj_Text = "療１例Ｄ"
            Case 190158810
                Amj_Text = "療１例Ｅ"
            Case 190159210
                Amj_Text = "療１例Ｆ"
            Case 190159610
                Amj_Text = "療１例Ｇ"
            Case 190160010
                Amj_Text = "療１例Ｈ"
            Case 190160410
                Amj_Text = "療１例Ｉ"
        End Select
        ' An empty label is the "no match" marker. A code not listed above leaves it empty, so the
        ' list is not touched and nothing is reported for that code.
        If Amj_Text <> "" Then
            ' This is declared without an instance. An item is built only after the scan finds no
            ' match, so a repeated label creates no new item.
            Dim lsvItemr As System.Windows.Forms.ListViewItem
            ' The loop index is declared outside the For so that Next can name it. Its value is
            ' not read after the loop.
            Dim lsvI As Integer
            ' This holds the last valid index, computed once before the loop from the row count at
            ' that moment.
            Dim nian_max As Integer
            ' With an empty list, the scan is skipped and the label is always added.
            If Me.lsvNSKijyun.Items.Count >= 1 Then
                ' Index of the last row, for example 3 rows give 2, so the loop visits indexes 0
                ' to 2. The scan is linear, so each call costs one comparison per row already
                ' listed.
                nian_max = Me.lsvNSKijyun.Items.Count - 1
                ' Without the Count check above, an empty list would give nian_max = -1, and For 0
                ' To -1 runs no passes, so the result would be the same. The check only makes the
                ' empty case explicit. When a match is found, Exit Sub ends the call right here.
                For lsvI = 0 To nian_max
                    ' The match is on the second subitem, not on the item's own text. Every item
                    ' added below carries the label in both places, so any other code that fills
                    ' this list must also give each item a second subitem, or this lookup has no
                    ' index 1 to read.
                    If Me.lsvNSKijyun.Items(lsvI).SubItems(1).Text = Amj_Text Then
                        ' The label is already listed, so leave the list exactly as it is. No
                        ' second row is added and the existing row is not refreshed.
                        Exit Sub
                    End If
                Next lsvI
            End If
            ' The constructor puts the label into the item text, which is subitem 0. The Add call
            ' below then places it again at index 1, where the duplicate check looks for it.
            lsvItemr = New System.Windows.Forms.ListViewItem(Amj_Text)
            ' lsvItemr refers to the same object that Items.Add places in the list, so adding a
            ' subitem to it after Add changes the row now shown.
            With Me.lsvNSKijyun
                ' The item is added before its second subitem, but both happen inside this one
                ' call, so a later call always finds index 1 filled.
                .Items.Add(lsvItemr)
                ' SubItems.Add appends after whatever subitems already exist. If another subitem
                ' were added before this line, the label would land at index 2, and later scans,
                ' which read index 1, would miss it and add duplicates.
                lsvItemr.SubItems.Add(Amj_Text)
            End With
        End If
    End Sub

End Class
