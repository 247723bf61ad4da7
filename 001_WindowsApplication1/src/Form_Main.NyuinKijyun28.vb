' Turns one integer billing code into a short standard-name label and records that label once in
' the lsvNSKijyun list view. A single large Select Case maps each known code to its label, and
' many codes can share one label. Codes with no Case leave the list untouched. Otherwise the
' method scans the rows already in the list and adds a new row only when none of them already
' holds the same label in its second column. Calling it for every code on a record therefore
' builds a deduplicated list of labels, whatever order the codes arrive in.
Imports WindowsApplication1.CL_RefpreceptionQuery
Imports System.Xml.Serialization

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region " 入院基準取得 "

    '----------------------------------------------------------------------------------------
    '   入院基準取得
    '----------------------------------------------------------------------------------------
    Private Sub NyuinKijyun28(ByVal RezeCode As Integer)

        ' The label starts empty, and only a matching Case gives it a value. It is the single
        ' piece of state carried from the lookup to the list update below.
        Dim kijyunName As String = ""

        ' Visual Basic tests the Case lines from top to bottom and runs only the first one that
        ' matches. If a code were listed under two Cases, only the earlier label would ever be
        ' used. The order of values inside one Case list does not matter.
        Select Case RezeCode
            '一般入院－７対１
            Case 190117710, 190117810, 190131310
                ' Several codes collapse into one label. For example, 190117710, 190117810 and
                ' 190131310 each yield "一般７", so a record carrying all three still ends up with
                ' only one "一般７" row.
                kijyunName = "一般７"
                '一般入院－１０対１
            Case 190077410, 190111810, 190131410
                kijyunName = "一般１０"
                '一般入院－１３対１
            Case 190077510, 190111910, 190165810
                kijyunName = "一般１３"
                '一般入院－１５対１
            Case 190077610, 190112010, 190165910
                kijyunName = "一般１５"
                '特別入院
            Case 190079010, 190113410
                kijyunName = "一般特別"
            ' This group has no heading comment of its own, and all four codes in it map to
            ' "一般夜特".
            Case 190183310, 190183410, 190183510, 190183610
                kijyunName = "一般夜特"
                '療養A(1)-Ⅰ a)
            Case 190121310, 190123710
                kijyunName = "療１Ａ"
                '療養A(1)-Ⅰ b)
            Case 190121410, 190123810
                kijyunName = "療１Ｂ"
                '療養A(1)-Ⅰ c)
            Case 190121510, 190123910
                kijyunName = "療１Ｃ"
                '療養A(1)-Ⅰ d)
            Case 190121610, 190124010
                kijyunName = "療１Ｄ"
                '療養A(1)-Ⅱをいずれかを満たすもの　
            Case 190121710, 190124110
                kijyunName = "療１Ｅ"
                '療養B(1) -イ
            Case 190131610, 190131710
                kijyunName = "療１Ｆ"
                '療養B(1) -ロ
            Case 190131810, 190131910
                kijyunName = "療１Ｇ"
                '療養B(1) -ハ
            Case 190132010, 190132110
                kijyunName = "療１Ｈ"
                '療養B(1) -ニ
            Case 190132210, 190132310
                kijyunName = "療１Ｉ"
                '療養A(2)-Ⅰ a)
            Case 190132410, 190132510, 190166110, 190166210, 190183710, 190183810
                kijyunName = "療２Ａ"
                '療養A(2)-Ⅰ b)
            Case 190132610, 190132710, 190166310, 190166410, 190183910, 190184010
                kijyunName = "療２Ｂ"
                '療養A(2)-Ⅰ c)
            Case 190132810, 190132910, 190166510, 190166610, 190184110, 190184210
                kijyunName = "療２Ｃ"
                '療養A(2)-Ⅰ d)
            Case 190133010, 190133110, 190166710, 190166810, 190184310, 190184410
                kijyunName = "療２Ｄ"
                '療養A(2)-Ⅱイ
            Case 190133210, 190133310, 190166910, 190167010, 190184510, 190184610
                kijyunName = "療２Ｅ"
                '療養A(2)-Ⅱロ
            Case 190133410, 190133510, 190167110, 190167210, 190184710, 190184810
                kijyunName = "療２Ｆ"
                '療養A(2)-Ⅱハ
            Case 190133610, 190133710, 190167310, 190167410, 190184910, 190185010
                kijyunName = "療２Ｇ"
                '療養A(2)-Ⅱニ
            Case 190133810, 190133910, 190167510, 190167610, 190185110, 190185210
                kijyunName = "療２Ｈ"
                '療養A(2)-Ⅱホ
            Case 190134010, 190134110, 190167710, 190167810, 190185310, 190185410
                kijyunName = "療２Ｉ"
                '療養A(1)-Ⅱをいずれかを満たすもの+I'
            Case 190121810, 190124210
                kijyunName = "療特"
                '療養A（2） for 無床診
            Case 190185510, 190185610, 190185710, 190185810
                ' This Case and the next three all produce "療夜特". Eighteen codes across four Case
                ' lines share one label, and the duplicate check below keeps the list at one row
                ' for them.
                kijyunName = "療夜特"
            Case 190185910, 190186010, 190186110, 190186210
                kijyunName = "療夜特"
            Case 190186310, 190186410, 190186510, 190186610
                kijyunName = "療夜特"
            Case 190186710, 190186810, 190186910, 190187010, 190187110, 190187210
                kijyunName = "療夜特"

                '結核入院－７対１
            Case 190117910, 190134310
                kijyunName = "結７"
                '結核入院－１０対１
            Case 190081710, 190134410
                kijyunName = "結１０"
                '結核入院－１３対１
            Case 190081810, 190168110
                kijyunName = "結１３"
                '結核入院－１５対１
            Case 190081910, 190168210
                kijyunName = "結１５"
                '結核入院－１８対１
            Case 190082010, 190168310
                kijyunName = "結１８"
                '結核入院－２０対１
            Case 190082110, 190168410
                kijyunName = "結２０"
                '特別入院
            Case 190083110
                kijyunName = "結特"
            ' Six codes share the "結夜特" label. The "精" entries that follow have no heading
            ' comments, and each of those labels comes from a small set of codes.
            Case 190187710, 190187810, 190187910, 190188010, 190188110, 190188210
                kijyunName = "結夜特"
            ' The "精" labels up to "精夜特" follow the same shape as the "結" block. There are one or
            ' two codes per ratio-style label, a single code for "精特", and five codes for "精夜特".
            Case 190083610, 190134610
                kijyunName = "精１０"
            Case 190134510, 190168510
                kijyunName = "精１３"
            Case 190083810, 190168610
                kijyunName = "精１５"
            Case 190083910, 190168710
                kijyunName = "精１８"
            Case 190084010, 190168810
                kijyunName = "精２０"
            Case 190085010
                kijyunName = "精特"
            Case 190188310, 190188410, 190188510, 190188610, 190188710
                kijyunName = "精夜特"

                '特定機能病院入院－７対１
            Case 190118610, 190118710
                kijyunName = "特－７"
                '特定機能病院入院－１０対１
            Case 190085910, 190114710
                kijyunName = "特－１０"
            ' From here to "特精１５", each label belongs to exactly one code, so each of these labels
            ' can only come from that one value.
            Case 190118810
                kijyunName = "特結７"
            Case 190086410
                kijyunName = "特結１０"
            Case 190086510
                kijyunName = "特結１３"
            Case 190118910
                kijyunName = "特結１５"
            Case 190119010
                kijyunName = "特精７"
            Case 190086910
                kijyunName = "特精１０"
            Case 190134710
                kijyunName = "特精１３"
            Case 190119110
                kijyunName = "特精１５"

                '専門病院入院－７対１
            Case 190119310, 190119410
                kijyunName = "専７"
                '専門病院入院－１０対１
            Case 190090210, 190115710
                kijyunName = "専１０"
                '専門病院入院－１３対１
            Case 190090310, 190115810
                kijyunName = "専１３"

                '障害者施設等入院－７対１
            Case 190126310, 190169210
                ' The "障" labels here and the "２障"/"１障" labels below are different strings. A
                ' record can therefore show both "障７" and "２障７" as separate rows.
                kijyunName = "障７"
                '障害者施設等入院－１０対１
            Case 190093710, 190169310
                kijyunName = "障１０"
                '障害者施設等入院－１３対１
            Case 190093810, 190169410
                kijyunName = "障１３"
                '障害者施設等入院－１５対１
            Case 190093910, 190169510
                kijyunName = "障１５"

                '2016改定
            Case 190189410
                ' In this block each code maps one-to-one to its own label, and the "２" and "１"
                ' prefixes are part of the label text.
                kijyunName = "２障７"
            Case 190189610
                kijyunName = "２障１０"
            Case 190189810
                kijyunName = "２障１３"
            Case 190190010
                kijyunName = "２障１５"
            Case 190189510
                kijyunName = "１障７"
            Case 190189710
                kijyunName = "１障１０"
            Case 190189910
                kijyunName = "１障１３"
            Case 190190110
                kijyunName = "１障１５"

            ' The labels "診１" to "診６" are produced here and again further down from different code
            ' sets. For example, 190169610 and 190170810 both yield "診１", and the duplicate check
            ' merges them into one row.
            Case 190169610, 190169710, 190169810

                kijyunName = "診１"
            Case 190169910, 190170010, 190170110

                kijyunName = "診２"
            Case 190170210, 190170310, 190170410

                kijyunName = "診３"
            Case 190097010, 190119510, 190119610

                kijyunName = "診４"
            Case 190097210, 190119710, 190119810

                kijyunName = "診５"
            Case 190135110, 190135210, 190135310

                kijyunName = "診６"

            ' This is the second code set for "診１" to "診６". It carries the same labels as the
            ' block above, so either set adds the same row.
            Case 190170810, 190170910, 190171010
                kijyunName = "診１"
            Case 190171110, 190171210, 190171310
                kijyunName = "診２"
            Case 190171410, 190171510, 190171610
                kijyunName = "診３"
            Case 190153410, 190153610, 190153810
                kijyunName = "診４"
            Case 190154010, 190154210, 190154410
                kijyunName = "診５"
            Case 190154610, 190154810, 190155010
                kijyunName = "診６"

            ' Each "診療" label accepts two codes.
            Case 190122010, 190124310
                kijyunName = "診療Ａ"
            Case 190122110, 190124410
                kijyunName = "診療Ｂ"
            Case 190122210, 190124510
                kijyunName = "診療Ｃ"
            Case 190122310, 190124610
                kijyunName = "診療Ｄ"
            Case 190122410, 190124710
                kijyunName = "診療Ｅ"
            Case 190122510, 190124810
                kijyunName = "診療特"

            ' The labels "療１例Ａ" to "療１例Ｉ" are produced here and again by the block under the
            ' second 2016 heading. A record with both 190162210 and 190157210 gets a single "療１例Ａ"
            ' row.
            Case 190162210
                kijyunName = "療１例Ａ"
            Case 190162410
                kijyunName = "療１例Ｂ"
            Case 190162610
                kijyunName = "療１例Ｃ"
            Case 190162810
                kijyunName = "療１例Ｄ"
            Case 190163010
                kijyunName = "療１例Ｅ"
            Case 190163210
                kijyunName = "療１例Ｆ"
            Case 190163410
                kijyunName = "療１例Ｇ"
            Case 190163610
                kijyunName = "療１例Ｈ"
            Case 190163810
                kijyunName = "療１例Ｉ"

            Case 190190410
                kijyunName = "総入体１"
            Case 190190510
                kijyunName = "総入体２"
            Case 190190610
                kijyunName = "総入体３"
            ' Two codes share "臨修". The next few labels each come from one code.
            Case 190117170, 190119910
                kijyunName = "臨修"
            Case 190126810
                kijyunName = "超急"
            Case 190126910
                kijyunName = "妊搬"
            Case 190172170
                kijyunName = "録管１"
            Case 190100370
                kijyunName = "録管２"

            ' Each code in the "医１の" series maps to its own label, so these labels never merge
            ' with one another.
            Case 190172210
                kijyunName = "医１の15"
            Case 190172310
                kijyunName = "医１の20"
            Case 190172410
                kijyunName = "医１の25"
            Case 190172510
                kijyunName = "医１の30"
            Case 190172610
                kijyunName = "医１の40"
            Case 190172710
                kijyunName = "医１の50"
            Case 190172810
                kijyunName = "医１の75"
            Case 190172910
                kijyunName = "医１の100"

            ' The "医２の" labels use the same suffixes as the "医１の" series but a different prefix,
            ' so the two series never merge with each other.
            Case 190135710
                kijyunName = "医２の15"
            Case 190135810
                kijyunName = "医２の20"
            Case 190127110
                kijyunName = "医２の25"
            Case 190145510
                kijyunName = "医２の30"
            Case 190145610
                kijyunName = "医２の40"
            Case 190127210
                kijyunName = "医２の50"
            Case 190127310
                kijyunName = "医２の75"
            Case 190127410
                kijyunName = "医２の100"

            ' From here through the nursing and environment entries, most labels come from a
            ' single code. Where a Case lists two codes, as for "重境" or "緩和", either code adds the
            ' same row.
            Case 190145710
                kijyunName = "急25上"
            Case 190145810
                kijyunName = "急25"
            Case 190135910
                kijyunName = "急50"
            Case 190136010
                kijyunName = "急75"
            Case 190173010
                kijyunName = "夜30"
            Case 190145970
                kijyunName = "夜50"
            Case 190146070
                kijyunName = "夜100"

            Case 190190770
                kijyunName = "急夜看"
            Case 190190810
                kijyunName = "看職12夜１"
            Case 190190910
                kijyunName = "看職12夜２"
            Case 190191010
                kijyunName = "看職16夜"

            ' The label "特疾" here is a different string from "特疾１", "特疾２" and their prefixed forms
            ' further down. All of them can appear together in the list.
            Case 190101970
                kijyunName = "特疾"
            Case 190102070
                kijyunName = "看配"
            Case 190103770
                kijyunName = "補１"
            Case 190103970
                kijyunName = "補２"
            Case 190104070
                kijyunName = "補３"
            Case 190191170
                kijyunName = "夜75補"
            Case 190191270
                kijyunName = "夜看補"
            Case 190105570
                kijyunName = "環境"
            ' Both 190105870 and 190105970 map to "重境".
            Case 190105870, 190105970
                kijyunName = "重境"
            Case 190120210
                kijyunName = "療環１"
            Case 190106070
                kijyunName = "療環２"

            Case 190146210
                kijyunName = "療改１"
            Case 190146310
                kijyunName = "療改２"

            Case 190106370
                kijyunName = "診環"
            Case 190146410
                kijyunName = "診環改"

            Case 190106770
                kijyunName = "重皮潰"
            ' "緩和" is also produced by the Case under the re-listing heading further down. A code
            ' from either place adds the row, and a later code from the other place is dropped by
            ' the duplicate check.
            Case 190110070, 190146710
                kijyunName = "緩和"
            Case 190146870
                kijyunName = "小緩和"
            Case 190146910
                kijyunName = "診緩和"
            Case 190106970
                kijyunName = "精応"
            Case 190107170
                kijyunName = "精医管"
            Case 190127810
                kijyunName = "精移"
            Case 190127910, 190173110
                kijyunName = "精身"
            Case 190147010
                kijyunName = "精リエ"
            Case 190136310
                kijyunName = "強行"
            Case 190136410, 190136510
                kijyunName = "重アル"
            Case 190136610, 190136710
                kijyunName = "摂障"
            Case 190191410, 190191510
                kijyunName = "がん診"
            Case 190191610
                kijyunName = "小児がん"
            Case 190170770, 190171770
                kijyunName = "栄管"
            Case 190136810, 190147110
                kijyunName = "栄サ"
            Case 190191770
                kijyunName = "歯連"

            ' Each of the safety and infection-control labels here comes from a single code.
            Case 190120510
                kijyunName = "安全１"
            Case 190136910
                kijyunName = "安全２"
            Case 190147210
                kijyunName = "感防１"
            Case 190147310
                kijyunName = "感防２"
            Case 190147470
                kijyunName = "感防連"

            Case 190147510
                kijyunName = "患サポ"

            ' Two codes map to "褥ハイ". The next two labels each come from one code.
            Case 190120610, 190173210
                kijyunName = "褥ハイ"
            Case 190128110
                kijyunName = "ハイ妊娠"
            Case 190120710
                kijyunName = "ハイ分娩"

            ' 113023370 is the only code in the whole table whose leading digits are not 19. It is
            ' matched exactly like the others and gives the same label as 190148370.
            Case 113023370, 190148370
                kijyunName = "退連計"
            Case 190148610
                kijyunName = "精救紹"
            Case 190148710
                kijyunName = "精救受"

            Case 190814010
                kijyunName = "総評"
            Case 190137910
                kijyunName = "呼ケア"
            Case 190191810
                kijyunName = "後使１"
            Case 190191910
                kijyunName = "後使２"
            Case 190192010
                kijyunName = "後使３"
            Case 190192110
                kijyunName = "病薬実１"
            Case 190192210
                kijyunName = "病薬実２"
            ' From here to "精急医配", the paired codes on each Case line share one label, and the
            ' single-code Cases each have their own label.
            Case 190149210, 190149310
                kijyunName = "デ提１"
            Case 190149410, 190149510
                kijyunName = "デ提２"
            Case 190192310, 190192410
                kijyunName = "退支１"
            Case 190192510, 190192610
                kijyunName = "退支２"
            Case 190192710
                kijyunName = "退支３"
            Case 190192870
                kijyunName = "地連診計"
            Case 190193110, 190193210
                kijyunName = "認ケア１"
            Case 190193310, 190193410
                kijyunName = "認ケア２"
            Case 190193510, 190193610
                kijyunName = "認ケア１減"
            Case 190193710, 190193810
                kijyunName = "認ケア２減"
            Case 190193910
                kijyunName = "精疾診１"
            Case 190194010
                kijyunName = "精疾診２"
            Case 190194110
                kijyunName = "精急医配"
            Case 190194210
                kijyunName = "薬総評加"
            ' "救命１" is spread over four Case lines. Any of the twelve codes yields the same label,
            ' and the same four-line pattern repeats for "救命２" to "救命４熱" below.
            Case 190024510, 190074510, 190128610
                kijyunName = "救命１"
            ' This is the second code line for "救命１". Splitting a label's codes over several Case
            ' lines does not change the result.
            Case 193000310, 193000910, 193003310
                kijyunName = "救命１"
            Case 193500310, 193500910, 193504610
                kijyunName = "救命１"
            Case 193300110, 193300710, 193304310
                kijyunName = "救命１"
            Case 190024310, 190024410, 190128710
                kijyunName = "救命２"
            Case 193000610, 193001210, 193003410
                kijyunName = "救命２"
            Case 193500610, 193501210, 193504710
                kijyunName = "救命２"
            Case 193300410, 193301010, 193304410
                kijyunName = "救命２"
            Case 190138110, 190138210, 190138310
                kijyunName = "救命３"
            Case 193003910, 193004010, 193004110
                kijyunName = "救命３"
            Case 193505510, 193505610, 193505710
                kijyunName = "救命３"
            Case 193305210, 193305310, 193305410
                kijyunName = "救命３"
            Case 190138710, 190138810, 190138910
                kijyunName = "救命４"
            Case 193004710, 193004810, 193004910
                kijyunName = "救命４"
            Case 193506310, 193506410, 193506510
                kijyunName = "救命４"
            Case 193306010, 193306110, 193306210
                kijyunName = "救命４"
            ' "救命３熱" is a different string from "救命３", so a record can show both rows.
            Case 190138410, 190138510, 190138610
                kijyunName = "救命３熱"
            Case 193004210, 193004310, 193004410, 193004510, 193004610
                kijyunName = "救命３熱"
            Case 193505810, 193505910, 193506010, 193506110, 193506210
                kijyunName = "救命３熱"
            Case 193305510, 193305610, 193305710, 193305810, 193305910
                kijyunName = "救命３熱"
            Case 190139010, 190139110, 190139210, 190139310
                kijyunName = "救命４熱"
            Case 193005010, 193005110, 193005210, 193005310, 193005410
                kijyunName = "救命４熱"
            Case 193506610, 193506710, 193506810, 193506910, 193507010
                kijyunName = "救命４熱"
            Case 193306310, 193306410, 193306510, 193306610, 193306710
                kijyunName = "救命４熱"
            ' Each "特集" label mixes codes beginning 1901 with codes beginning 1933 and 1935. The
            ' label is the same whichever family the code comes from.
            Case 190174410, 190174510, 193010010, 193010110
                kijyunName = "特集１"
            Case 193310210, 193310310, 193511710, 193511810
                kijyunName = "特集１"
            Case 190174610, 190174710, 193010210, 193010310
                kijyunName = "特集２"
            Case 193310410, 193310510, 193511910, 193512010
                kijyunName = "特集２"
            Case 190116310, 190116410, 193001610, 193001710
                kijyunName = "特集３"
            Case 193301410, 193301510, 193501610, 193501710
                kijyunName = "特集３"
            Case 190139810, 190139910, 193005910, 193006010
                kijyunName = "特集４"
            Case 193307210, 193307310, 193507510, 193507610
                kijyunName = "特集４"
            ' "特集２熱" takes fourteen codes across four Case lines.
            Case 190174810, 190174910
                kijyunName = "特集２熱"
            Case 193010410, 193010510, 193010610, 193010710
                kijyunName = "特集２熱"
            Case 193512110, 193512210, 193512310, 193512410
                kijyunName = "特集２熱"
            Case 193310610, 193310710, 193310810, 193310910
                kijyunName = "特集２熱"
            Case 190140010, 190140110
                kijyunName = "特集４熱"
            Case 193006110, 193006210, 193006310, 193006410
                kijyunName = "特集４熱"
            Case 193507710, 193507810, 193507910, 193508010
                kijyunName = "特集４熱"
            Case 193307410, 193307510, 193307610, 193307710
                kijyunName = "特集４熱"
            ' Each "ハイ" label takes all seven of its codes on a single Case line.
            Case 190175010, 193010810, 193010910, 193311010, 193311110, 193512510, 193512610
                kijyunName = "ハイ１"
            Case 190175110, 193011010, 193011110, 193311210, 193311310, 193512710, 193512810
                kijyunName = "ハイ２"
            ' "脳ケア" mixes one code beginning 1901 with three beginning 193.
            Case 190120810, 193003210, 193302010, 193504510
                kijyunName = "脳ケア"
            ' "小特集" spreads fourteen codes over three Case lines.
            Case 190149910, 190150010, 193009210, 193009310, 193011310, 193011410
                kijyunName = "小特集"
            Case 193509510, 193509610, 193514010, 193514110
                kijyunName = "小特集"
            Case 193309210, 193309310, 193313110, 193313210
                kijyunName = "小特集"
            ' "新集１" takes ten codes over two Case lines, and "新集２" below follows the same pattern.
            Case 190024710, 193001810, 193001910, 193002010, 193302110
                kijyunName = "新集１"
            Case 193302210, 193302310, 193502010, 193502110, 193502210
                kijyunName = "新集１"
            Case 190140410, 193006710, 193006810, 193006910, 193308010
                kijyunName = "新集２"
            Case 193308110, 193308210, 193508310, 193508410, 193508510
                kijyunName = "新集２"
            ' "産集母" takes four codes on one line, while "産集新" spreads ten codes over two lines.
            Case 190066710, 193002110, 193302410, 193502310
                kijyunName = "産集母"
            Case 190066810, 193002210, 193002310, 193002410, 193302510
                kijyunName = "産集新"
            Case 193302610, 193302710, 193502410, 193502510, 193502610
                kijyunName = "産集新"
            Case 190140510, 193007010, 193007110, 193007210, 193308310
                kijyunName = "新治回"
            Case 193308410, 193308510, 193508610, 193508710, 193508810
                kijyunName = "新治回"
            ' "感入管" takes eleven codes over two Case lines.
            Case 190194310, 190194410, 193011510, 193011610, 193011710, 193514210
                kijyunName = "感入管"
            Case 193313910, 193314010, 193314110, 193514310, 193514410
                kijyunName = "感入管"
            ' "特入管", "２特入管" and "１特入管" are three separate labels, each from one code. They never
            ' merge with one another.
            Case 190075710
                kijyunName = "特入管"
                '2016改定
            Case 190194510
                kijyunName = "２特入管"
            Case 190194610
                kijyunName = "１特入管"

            ' Each "小入管" level from 1 to 5 takes ten codes split over two Case lines.
            Case 190129310, 193007310, 193007410, 193007510, 193304910
                kijyunName = "小入管１"
            Case 193305010, 193305110, 193505210, 193505310, 193505410
                kijyunName = "小入管１"
            Case 190140710, 193007610, 193007710, 193007810, 193308610
                kijyunName = "小入管２"
            Case 193308710, 193308810, 193508910, 193509010, 193509110
                kijyunName = "小入管２"
            Case 190111110, 193007910, 193008010, 193008110, 193303310
                kijyunName = "小入管３"
            Case 193303410, 193303510, 193503210, 193503310, 193503410
                kijyunName = "小入管３"
            Case 190111210, 193008210, 193008310, 193008410, 193303610
                kijyunName = "小入管４"
            Case 193303710, 193303810, 193503610, 193503710, 193503810
                kijyunName = "小入管４"
            Case 190075810, 193008510, 193008610, 193008710, 193303910
                kijyunName = "小入管５"
            Case 193304010, 193304110, 193504010, 193504110, 193504210
                kijyunName = "小入管５"


            Case 190150110, 190150210
                ' The code is still mapped here, so any record that carries it still produces this
                ' row.
                kijyunName = "復リ入１" 'これは3月で廃止
            Case 190141610, 190141710
                kijyunName = "復リ入２"
            Case 190141810, 190141910
                kijyunName = "復リ入３"
                'テスト項目
            Case 190176210, 190176110, 190175410, 190175310
                kijyunName = "地包１"
            Case 190176510, 190176610, 190175810, 190175710
                kijyunName = "地包２"
            Case 190176410, 190176310, 190175610, 190175510
                kijyunName = "地包管１"
            Case 190176810, 190176710, 190176010, 190175910
                kijyunName = "地包管２"

                'データ作成関連追記
                '特定疾患療養率
            Case 190055210
                ' The "特疾１" and "特疾２" labels, with and without the "２" or "１" prefix, form six
                ' distinct strings. Each comes from exactly one code.
                kijyunName = "特疾１"
            Case 190055310
                kijyunName = "特疾２"
            Case 190195010
                kijyunName = "２特疾１"
            Case 190195110
                kijyunName = "１特疾１"
            '2020改定対応
            Case 190195210
                kijyunName = "２特疾２"
            Case 190195310
                kijyunName = "１特疾２"

                '再掲は後ろにおく
            Case 190150510, 190150610, 190028910
                ' The label is the same "緩和" string produced earlier from 190110070 and 190146710.
                ' These three extra codes therefore can never add a second "緩和" row.
                kijyunName = "緩和" 'これは３月で廃止
            Case 190111410, 190121010
                ' Each "精救" and "精急" label takes two codes. "精救" and "精急" are different strings
                ' and stay separate.
                kijyunName = "精救１"
            Case 190130010, 190130110
                kijyunName = "精救２"
            Case 190066910, 190121110
                kijyunName = "精急１"
            Case 190067010, 190121210
                kijyunName = "精急２"
            Case 190130210, 190130310
                kijyunName = "精合"

            Case 190151110
                kijyunName = "児春"
            Case 190055010
                kijyunName = "精療"
            ' Three codes each map to "認知１", and three other codes each map to "認知２".
            Case 190151610, 190739910, 190740010
                kijyunName = "認知１"
            Case 190151710, 190813410, 190813510
                kijyunName = "認知２"
            Case 190151910
                kijyunName = "特搬１"
            Case 190152010
                kijyunName = "特搬２"
            ' "特搬１包１" and "特搬２包２" are separate labels from "特搬１" and "特搬２", so all four can be
            ' listed together.
            Case 190182310
                kijyunName = "特搬１包１"
            Case 190182410
                kijyunName = "特搬２包２"
                '2016改定
            Case 190157210
                ' This Case and the eight after it reuse the "療１例" labels from the earlier block,
                ' each with a different single code.
                kijyunName = "療１例Ａ"
            Case 190157610
                kijyunName = "療１例Ｂ"
            Case 190158010
                kijyunName = "療１例Ｃ"
            Case 190158410
                kijyunName = "療１例Ｄ"
            Case 190158810
                kijyunName = "療１例Ｅ"
            Case 190159210
                kijyunName = "療１例Ｆ"
            Case 190159610
                kijyunName = "療１例Ｇ"
            Case 190160010
                kijyunName = "療１例Ｈ"
            Case 190160410
                kijyunName = "療１例Ｉ"

            ' "地移" is the last mapped code. Anything after this point falls through to Case Else.
            Case 190195510
                kijyunName = "地移"

            ' When no Case matches, the method exits before touching the list view.
            Case Else

                ' This early exit leaves the list view exactly as it was, so unknown codes can be
                ' passed in freely.
                Exit Sub

        End Select

        '基準名が空白ならば
        If kijyunName = "" Then
            ' This guard covers any branch that leaves the label empty. The method then returns
            ' without searching or adding a row.
            Exit Sub
        End If

        Dim i As Integer
        Dim itm As ListViewItem

        '既に同じ名前が無ければ
        If Not lsvNSKijyun.Items.Count < 1 Then
            ' The search is a linear pass over every existing row, so each call costs time
            ' proportional to the number of rows already listed.
            For i = 0 To lsvNSKijyun.Items.Count - 1
                ' Matching reads the second column, which is the SubItems entry at index 1. Every
                ' row it checks must therefore have at least two subitems, as the rows built below
                ' do. The comparison is on the whole label string.
                If lsvNSKijyun.Items(i).SubItems(1).Text = kijyunName Then
                    ' Finding the label already listed ends the method, so repeated or merged
                    ' codes never add a second row.
                    Exit Sub
                End If
            Next
        End If
        ' A ListViewItem built from a string uses that string as its first column, the SubItems
        ' entry at index 0.
        itm = New ListViewItem(kijyunName)
        With lsvNSKijyun
            ' The item is added to the list before its second column is filled in. It is the same
            ' object, so the column added next is still shown in the list.
            .Items.Add(itm)
            ' The label is repeated in the second column because the duplicate check above reads
            ' index 1. Without this line, later calls would throw an error when they index
            ' SubItems(1) on this row.
            itm.SubItems.Add(kijyunName)
        End With

    End Sub

#End Region

End Class
