Partial Public Class Form_Main
    Inherits Form

#Region "入院基準画面"
#Region "入院基準共通関数"
    ''' <summary>
    ''' Takes one fee code, looks up its short facility-standard label and appends that label to
    ''' lsvNSKijyun if the list does not already show it. A code that is not listed, including zero
    ''' or a negative value, leaves the list unchanged. Because it updates a Windows Forms control,
    ''' it must run on the thread that owns the form.
    ''' </summary>
    Private Sub NyuinKijyunR2(RezeCode As Integer)
        ' NSKijyun is assigned only inside a matching Case. When no Case fits, it keeps this
        ' starting value, and the test after the Select uses that to skip the list entirely.
        Dim NSKijyun As String = ""
        '令和２年度
        Select Case RezeCode
            ' Select Case uses only the first Case that lists a code. If a code were entered under
            ' two labels, the later one could never be reached, and reordering blocks could
            ' quietly change which label a code gets.
            Case 190117710, 190117810
                ' Worked example: calling with 190117710 and then 190117810 leaves one 急一般１ row,
                ' because the second call finds that text already in column 1. A later call with
                ' 190131310 adds 急一般１夜減 as a second row, since the check compares whole label text
                ' and the two texts differ.
                NSKijyun = "急一般１"
            Case 190131310
                NSKijyun = "急一般１夜減"
            Case 190199710, 190214510
                NSKijyun = "急一般２"
            Case 190200310
                NSKijyun = "急一般２夜減"
            Case 190199810, 190214610
                NSKijyun = "急一般３"
            Case 190200410
                NSKijyun = "急一般３夜減"
            Case 190199910, 190214710
                NSKijyun = "急一般４"
            Case 190200510
                NSKijyun = "急一般４夜減"
            Case 190200010, 190214810
                NSKijyun = "急一般５"
            Case 190200610
                NSKijyun = "急一般５夜減"
            Case 190200110, 190214910
                NSKijyun = "急一般６"
            Case 190200710
                NSKijyun = "急一般６夜減"
            Case 190077410, 190111810
                NSKijyun = "急一般７"
            Case 190131410
                NSKijyun = "急一般７夜減"
            ' Any of these three codes yields 地一般１. Only the first of them to arrive adds a row.
            ' The others end their call at the duplicate check without touching the list.
            Case 190200210, 190201510, 190215010
                NSKijyun = "地一般１"
            Case 190200810
                NSKijyun = "地一般１夜減"
            Case 190077510, 190111910, 190183510
                NSKijyun = "地一般２"
            Case 190165810
                NSKijyun = "地一般２夜減"
            Case 190077610, 190112010, 190183610
                NSKijyun = "地一般３"
            Case 190165910
                NSKijyun = "地一般３夜減"
            Case 190079010, 190113410
                NSKijyun = "一般特別"
            ' Seven codes map to 一般夜特. However many of them are passed in, in any order, the list
            ' holds one 一般夜特 row, placed where the first of them was added.
            Case 190183310, 190183410, 190201010, 190201110, 190201210, 190201310, 190201410
                NSKijyun = "一般夜特"
            ' 一般夜看特定減 is spread over eleven Case lines. They act as one list, and a new code for
            ' this label can go on any of them.
            Case 190200970, 193521370
                NSKijyun = "一般夜看特定減"
            Case 193518370, 193518470, 193518570
                NSKijyun = "一般夜看特定減"
            Case 193518670, 193518770, 193518870
                NSKijyun = "一般夜看特定減"
            Case 193518970, 193519070, 193519170
                NSKijyun = "一般夜看特定減"
            Case 193519270, 193519370, 193519470
                NSKijyun = "一般夜看特定減"
            Case 193519570, 193519670, 193519770
                NSKijyun = "一般夜看特定減"
            Case 193519870, 193519970, 193520070
                NSKijyun = "一般夜看特定減"
            Case 193520170, 193520270, 193520370
                NSKijyun = "一般夜看特定減"
            Case 193520470, 193520570, 193520670
                NSKijyun = "一般夜看特定減"
            Case 193520770, 193520870, 193520970
                NSKijyun = "一般夜看特定減"
            Case 193521070, 193521170, 193521270
                NSKijyun = "一般夜看特定減"
            ' 土日減 is also set at 270 and 292 for other codes. All of them share one row, because
            ' duplicates are found by label.
            Case 193510470, 193510570, 193513370, 193516570, 193516670, 193516770
                NSKijyun = "土日減"
            Case 193516870, 193516970, 193517070, 193517170, 193517270, 193517370
                NSKijyun = "土日減"
            Case 193510670, 193510770, 193513470, 193517470, 193517570, 193517670, 193517770, 193517870, 193517970
                NSKijyun = "土日減"
            ' 午前減 is also set at 272 and 294, so all of these codes share one row.
            Case 193509770, 193509870, 193512970, 193514770, 193514870, 193514970
                NSKijyun = "午前減"
            Case 193515070, 193515170, 193515270, 193515370, 193515470, 193515570
                NSKijyun = "午前減"
            Case 193509970, 193510070, 193513070, 193515670, 193515770, 193515870, 193515970, 193516070, 193516170
                NSKijyun = "午前減"
            ' ＡＤＬ is also set at 274 and 296, so these three codes show as a single row.
            Case 190166070
                NSKijyun = "ＡＤＬ"
            ' 重受連 is also set at 157, 357, 399, 892, 991 and 1067. However many of these codes
            ' arrive, the list shows one 重受連 row.
            Case 190142870
                NSKijyun = "重受連"
            ' 病初 is assigned again further down for another code. Both codes share the one 病初 row.
            Case 190142970
                NSKijyun = "病初"
            ' 療１例Ａ to 療１例Ｉ are set again at 1049 to 1066 with other codes. Each letter yields one
            ' row whichever of its codes comes first.
            Case 190162210
                NSKijyun = "療１例Ａ"
            Case 190162410
                NSKijyun = "療１例Ｂ"
            Case 190162610
                NSKijyun = "療１例Ｃ"
            Case 190162810
                NSKijyun = "療１例Ｄ"
            Case 190163010
                NSKijyun = "療１例Ｅ"
            Case 190163210
                NSKijyun = "療１例Ｆ"
            Case 190163410
                NSKijyun = "療１例Ｇ"
            Case 190163610
                NSKijyun = "療１例Ｈ"
            Case 190163810
                NSKijyun = "療１例Ｉ"
            ' 療１Ａ and 療１例Ａ are different texts. A code from this block and one from the 療１例 blocks
            ' give two separate rows even for the same letter.
            Case 190121310, 190123710
                NSKijyun = "療１Ａ"
            Case 190121410, 190123810
                NSKijyun = "療１Ｂ"
            Case 190121510, 190123910
                NSKijyun = "療１Ｃ"
            Case 190121610, 190124010
                NSKijyun = "療１Ｄ"
            Case 190121710, 190124110
                NSKijyun = "療１Ｅ"
            Case 190131610, 190131710
                NSKijyun = "療１Ｆ"
            Case 190131810, 190131910
                NSKijyun = "療１Ｇ"
            Case 190132010, 190132110
                NSKijyun = "療１Ｈ"
            Case 190132210, 190132310
                NSKijyun = "療１Ｉ"
            ' Each 療２ letter lists four codes, against two for the 療１ letters. The count per Case
            ' makes no difference to the result; only the label text does.
            Case 190132410, 190132510, 190215110, 190215210
                NSKijyun = "療２Ａ"
            Case 190132610, 190132710, 190215310, 190215410
                NSKijyun = "療２Ｂ"
            Case 190132810, 190132910, 190215510, 190215610
                NSKijyun = "療２Ｃ"
            Case 190133010, 190133110, 190215710, 190215810
                NSKijyun = "療２Ｄ"
            Case 190133210, 190133310, 190215910, 190216010
                NSKijyun = "療２Ｅ"
            Case 190133410, 190133510, 190216110, 190216210
                NSKijyun = "療２Ｆ"
            Case 190133610, 190133710, 190216310, 190216410
                NSKijyun = "療２Ｇ"
            Case 190133810, 190133910, 190216510, 190216610
                NSKijyun = "療２Ｈ"
            Case 190134010, 190134110, 190216710, 190216810
                NSKijyun = "療２Ｉ"
            Case 190121810, 190124210
                NSKijyun = "療特"
            Case 190204570
                NSKijyun = "療減"
            Case 190143270
                NSKijyun = "重受連"
            ' 褥対１ and 褥対２ are also set at 401 and 403. Codes from either block land on the same
            ' two rows.
            Case 190121970
                NSKijyun = "褥対１"
            Case 190201670
                NSKijyun = "褥対２"
            ' 急支援療初 and 在支援療初 differ from 包急支援療初 and 包在支援療初 further down by the leading 包, so
            ' those pairs never merge into one row.
            Case 190201770
                NSKijyun = "急支援療初"
            Case 190201870
                NSKijyun = "在支援療初"
            ' Each 結 number has three labels: the plain one, 夜減 and 結夜特. All three texts differ,
            ' so calls covering all three codes of one number add three rows.
            Case 190117910
                NSKijyun = "結７"
            Case 190134310
                NSKijyun = "結７夜減"
            Case 190187710
                NSKijyun = "結７結夜特"
            Case 190081710
                NSKijyun = "結１０"
            Case 190134410
                NSKijyun = "結１０夜減"
            Case 190187810
                NSKijyun = "結１０結夜特"
            Case 190081810
                NSKijyun = "結１３"
            Case 190168110
                NSKijyun = "結１３夜減"
            Case 190187910
                NSKijyun = "結１３結夜特"
            Case 190081910
                NSKijyun = "結１５"
            Case 190168210
                NSKijyun = "結１５夜減"
            Case 190188110
                NSKijyun = "結１５結夜特"
            Case 190082010
                NSKijyun = "結１８"
            Case 190168310
                NSKijyun = "結１８夜減"
            Case 190188210
                NSKijyun = "結１８結夜特"
            Case 190082110
                NSKijyun = "結２０"
            Case 190168410
                NSKijyun = "結２０夜減"
            Case 190188010
                NSKijyun = "結２０結夜特"
            Case 190083110
                NSKijyun = "結特"
            Case 190204610
                NSKijyun = "重割特"
            ' 結夜看特定減 differs from 一般夜看特定減, 精夜看特定減, 専夜看特定減, 障夜看特定減 and 包夜看特定減 in its prefix. Each
            ' of these gets its own row, even though they share the ending.
            Case 190205270
                NSKijyun = "結夜看特定減"

            ' The 精 labels follow the same three-way pattern as the 結 ones, ending in 精夜特 instead
            ' of 結夜特. Because of the differing first character, a 結 row and a 精 row never merge.
            Case 190083610
                NSKijyun = "精１０"
            Case 190134610
                NSKijyun = "精１０夜減"
            Case 190188310
                NSKijyun = "精１０精夜特"
            Case 190134510
                NSKijyun = "精１３"
            Case 190168510
                NSKijyun = "精１３夜減"
            Case 190188410
                NSKijyun = "精１３精夜特"
            Case 190083810
                NSKijyun = "精１５"
            Case 190168610
                NSKijyun = "精１５夜減"
            Case 190188510
                NSKijyun = "精１５精夜特"
            Case 190083910
                NSKijyun = "精１８"
            Case 190168710
                NSKijyun = "精１８夜減"
            Case 190188610
                NSKijyun = "精１８精夜特"
            Case 190084010
                NSKijyun = "精２０"
            Case 190168810
                NSKijyun = "精２０夜減"
            Case 190188710
                NSKijyun = "精２０精夜特"
            Case 190085010
                NSKijyun = "精特"
            Case 190205370
                NSKijyun = "精夜看特定減"
            ' 重認 is also set at 282. Both codes share one row.
            Case 190118570
                NSKijyun = "重認"
            Case 190143470
                NSKijyun = "精初"
            ' 精福 is also set at 1027. Both codes share one row.
            Case 190168970
                NSKijyun = "精福"
            ' The dash in 特－７ and 特－１０ is part of the compared text. Another code meant for one of
            ' these labels must repeat the same character, or it will add a separate row.
            Case 190118610, 190118710
                NSKijyun = "特－７"
            Case 190085910, 190114710
                NSKijyun = "特－１０"
            Case 190118810
                NSKijyun = "特結７"
            Case 190086410
                NSKijyun = "特結１０"
            Case 190086510
                NSKijyun = "特結１３"
            Case 190118910
                NSKijyun = "特結１５"
            Case 190119010
                NSKijyun = "特精７"
            Case 190086910
                NSKijyun = "特精１０"
            Case 190134710
                NSKijyun = "特精１３"
            Case 190119110
                NSKijyun = "特精１５"
            ' This 土日減 Case, and the 午前減 and ＡＤＬ Cases after it, reuse texts assigned earlier in
            ' the table. When those rows already exist, their codes add nothing. Which Case comes
            ' first in the table has no effect on the list; only which code arrives first does.
            Case 190161970, 193009670, 193009770
                NSKijyun = "土日減"
            Case 190161870, 193009470, 193009570
                NSKijyun = "午前減"
            Case 190169070
                NSKijyun = "ＡＤＬ"
            ' 看必１ to 看必３ are also set at 298 to 303 for other codes. Each number gives one row in
            ' total.
            Case 190188870
                NSKijyun = "看必１"
            Case 190188970
                NSKijyun = "看必２"
            Case 190189070
                NSKijyun = "看必３"
            Case 190119210
                NSKijyun = "重認"
            ' The 専 labels use bare numbers (専７, 専１０, 専１３). They stay apart from the 結, 精 and 特
            ' labels with the same numbers because the first character differs.
            Case 190119310, 190119410
                NSKijyun = "専７"
            Case 190090210, 190115710
                NSKijyun = "専１０"
            Case 190090310, 190115810
                NSKijyun = "専１３"
            Case 193314870, 193314970, 193315070
                NSKijyun = "専夜看特定減"
            Case 193309770, 193309870, 193309970
                NSKijyun = "土日減"
            Case 193309470, 193309570, 193309670
                NSKijyun = "午前減"
            Case 190169170
                NSKijyun = "ＡＤＬ"
            Case 190189170
                NSKijyun = "看必１"
            Case 190189270
                NSKijyun = "看必２"
            Case 190189370
                NSKijyun = "看必３"
            Case 190134970
                NSKijyun = "専看評"
            Case 190126310
                NSKijyun = "障７"
            Case 190169210
                NSKijyun = "障７夜減"
            Case 190093710
                NSKijyun = "障１０"
            Case 190169310
                NSKijyun = "障１０夜減"
            Case 190093810
                NSKijyun = "障１３"
            Case 190169410
                NSKijyun = "障１３夜減"
            Case 190093910
                NSKijyun = "障１５"
            Case 190169510
                NSKijyun = "障１５夜減"
            ' ２障 and １障 labels differ from the plain 障 ones by a leading digit. For example, 障７,
            ' ２障７ and １障７ are three separate rows, and each has its own 夜減 row as well.
            Case 190189410
                NSKijyun = "２障７"
            Case 190198910
                NSKijyun = "２障７夜減"
            Case 190189610
                NSKijyun = "２障１０"
            Case 190199110
                NSKijyun = "２障１０夜減"
            Case 190189810
                NSKijyun = "２障１３"
            Case 190199310
                NSKijyun = "２障１３夜減"
            Case 190190010
                NSKijyun = "２障１５"
            Case 190199510
                NSKijyun = "２障１５夜減"
            Case 190189510
                NSKijyun = "１障７"
            Case 190199010
                NSKijyun = "１障７夜減"
            Case 190189710
                NSKijyun = "１障１０"
            Case 190199210
                NSKijyun = "１障１０夜減"
            Case 190189910
                NSKijyun = "１障１３"
            Case 190199410
                NSKijyun = "１障１３夜減"
            Case 190190110
                NSKijyun = "１障１５"
            Case 190199610
                NSKijyun = "１障１５夜減"

            Case 190205870
                NSKijyun = "障夜看特定減"
            Case 190135070
                NSKijyun = "重受連"
            ' 看補 is a different text from 包看補 and from the 補 labels further down, so each of them
            ' gets its own row.
            Case 190205570, 190205670
                NSKijyun = "看補"
            Case 190205770
                NSKijyun = "障夜看"
            ' 診１ to 診６ are set again at 387 to 398 with other codes. Each number shows once even
            ' when codes from both blocks arrive.
            Case 190169610, 190169710, 190169810
                NSKijyun = "診１"
            Case 190169910, 190170010, 190170110
                NSKijyun = "診２"
            Case 190170210, 190170310, 190170410
                NSKijyun = "診３"
            Case 190097010, 190119510, 190119610
                NSKijyun = "診４"
            Case 190097210, 190119710, 190119810
                NSKijyun = "診５"
            Case 190135110, 190135210, 190135310
                NSKijyun = "診６"
            ' The 診療 labels are separate texts from 診１ to 診６. A 診療Ａ code never joins a 診 row.
            Case 190122010, 190124310
                NSKijyun = "診療Ａ"
            Case 190122110, 190124410
                NSKijyun = "診療Ｂ"
            Case 190122210, 190124510
                NSKijyun = "診療Ｃ"
            Case 190122310, 190124610
                NSKijyun = "診療Ｄ"
            Case 190122410, 190124710
                NSKijyun = "診療Ｅ"
            Case 190122510, 190124810
                NSKijyun = "診療特"
            Case 190170810, 190170910, 190171010
                NSKijyun = "診１"
            Case 190171110, 190171210, 190171310
                NSKijyun = "診２"
            Case 190171410, 190171510, 190171610
                NSKijyun = "診３"
            Case 190153410, 190153610, 190153810
                NSKijyun = "診４"
            Case 190154010, 190154210, 190154410
                NSKijyun = "診５"
            Case 190154610, 190154810, 190155010
                NSKijyun = "診６"
            Case 190144770, 190145070
                NSKijyun = "重受連"
            Case 190122670
                NSKijyun = "褥対１"
            Case 190206170
                NSKijyun = "褥対２"
            Case 190135470
                NSKijyun = "有一初"
            Case 190126470
                NSKijyun = "有緊"
            Case 190135570
                NSKijyun = "有医１"
            Case 190117070
                NSKijyun = "有医２"
            Case 190109670
                NSKijyun = "有看１"
            Case 190126570
                NSKijyun = "有看２"
            Case 190126770
                NSKijyun = "有夜看１"
            Case 190126670
                NSKijyun = "有夜看２"
            Case 190170570
                NSKijyun = "有補１"
            Case 190170670
                NSKijyun = "有補２"
            ' 看取 and 看取在支 are distinct texts with two codes each, so they give at most two rows
            ' between them.
            Case 190144870, 190145170
                NSKijyun = "看取"
            Case 190144970, 190145270
                NSKijyun = "看取在支"
            Case 190205970
                NSKijyun = "介連１"
            Case 190206070
                NSKijyun = "介連２"
            Case 190135670
                NSKijyun = "有療初"
            Case 190171770
                NSKijyun = "栄管"
            Case 190190410
                NSKijyun = "総入体１"
            Case 190190510
                NSKijyun = "総入体２"
            Case 190190610
                NSKijyun = "総入体３"
            Case 190099870
                NSKijyun = "地入診"
            Case 190117170, 190119910
                NSKijyun = "臨修"
            Case 190171910
                NSKijyun = "救医１"
            Case 190172010
                NSKijyun = "救医２"
            Case 190100170
                NSKijyun = "乳救医"
            Case 190145370
                NSKijyun = "小救医"
            Case 190126810
                NSKijyun = "超急"
            Case 190126910
                NSKijyun = "妊搬"
            ' Any of these three codes gives the one 在緊 row.
            Case 190100270, 190127010, 190145410
                NSKijyun = "在緊"
            Case 190172170
                NSKijyun = "録管１"
            Case 190100370
                NSKijyun = "録管２"
            ' These labels mix half-width digits (医１の15, 急25, 夜30) with full-width ones elsewhere.
            ' The duplicate check compares label text, so a new code for an existing label should
            ' copy it character for character to be sure it merges into the same row.
            Case 190172210
                NSKijyun = "医１の15"
            Case 190172310
                NSKijyun = "医１の20"
            Case 190172410
                NSKijyun = "医１の25"
            Case 190172510
                NSKijyun = "医１の30"
            Case 190172610
                NSKijyun = "医１の40"
            Case 190172710
                NSKijyun = "医１の50"
            Case 190172810
                NSKijyun = "医１の75"
            Case 190172910
                NSKijyun = "医１の100"
            Case 190135710
                NSKijyun = "医２の15"
            Case 190135810
                NSKijyun = "医２の20"
            Case 190127110
                NSKijyun = "医２の25"
            Case 190145510
                NSKijyun = "医２の30"
            Case 190145610
                NSKijyun = "医２の40"
            Case 190127210
                NSKijyun = "医２の50"
            Case 190127310
                NSKijyun = "医２の75"
            Case 190127410
                NSKijyun = "医２の100"
            Case 190145710
                NSKijyun = "急25上"
            Case 190145810
                NSKijyun = "急25"
            Case 190135910
                NSKijyun = "急50"
            Case 190136010
                NSKijyun = "急75"
            Case 190173010
                NSKijyun = "夜30"
            ' The 夜 labels carry their digits in the text. 夜30, 夜50 and 夜100 are therefore three
            ' separate rows, and none of them merges with 夜75補 or 夜看補.
            Case 190145970
                NSKijyun = "夜50"
            Case 190146070
                NSKijyun = "夜100"
            Case 190190770
                NSKijyun = "急夜看"
            Case 190190810
                NSKijyun = "看職12夜１"
            Case 190190910
                NSKijyun = "看職12夜２"
            Case 190191010
                NSKijyun = "看職16夜１"
            Case 190206210
                NSKijyun = "看職16夜２"
            ' 乳 and 幼 are one-character labels with three codes each. The comparison is on the
            ' whole text, so they never match longer labels that start with the same character.
            Case 190100470, 190100570, 190100670
                NSKijyun = "乳"
            Case 190100770, 190100870, 190100970
                NSKijyun = "幼"
            Case 190101770
                NSKijyun = "難入"
            Case 190101870
                NSKijyun = "二感入"
            Case 190101970
                NSKijyun = "特疾"
            ' 超重症 and 準超重症 differ only by the leading 準, and the comparison is exact, so both can
            ' appear as separate rows.
            Case 190076570, 190127510
                NSKijyun = "超重症"
            Case 190076670, 190127610
                NSKijyun = "準超重症"
            Case 190136170
                NSKijyun = "救在重受"
            ' 看配 is also set at 774, 823, 829, 835, 846, 861 and 873. All of these codes merge
            ' into one 看配 row.
            Case 190102070
                NSKijyun = "看配"
            Case 190103770
                NSKijyun = "補１"
            Case 190103970
                NSKijyun = "補２"
            Case 190104070
                NSKijyun = "補３"
            Case 190191170
                NSKijyun = "夜75補"
            Case 190191270
                NSKijyun = "夜看補"
            Case 190105570
                NSKijyun = "環境"
            Case 190105670, 190105770
                NSKijyun = "感染特"
            Case 190127710
                NSKijyun = "個室"
            Case 190136210
                NSKijyun = "陰圧"
            Case 190105870, 190105970
                NSKijyun = "重境"
            Case 190109970
                NSKijyun = "小環特"
            Case 190120210
                NSKijyun = "療環１"
            Case 190106070
                NSKijyun = "療環２"
            Case 190146210
                NSKijyun = "療改１"
            Case 190146310
                NSKijyun = "療改２"
            Case 190106370
                NSKijyun = "診環"
            Case 190146410
                NSKijyun = "診環改"
            Case 190106570
                NSKijyun = "無菌１"
            Case 190146510
                NSKijyun = "無菌２"
            Case 190106670
                NSKijyun = "放室"
            Case 190106770
                NSKijyun = "重皮潰"
            ' 緩和 is distinct from 小緩和, 栄養緩和, 緩和地域, 診緩和 and from 緩和１ and 緩和２ further down. Each
            ' exact text gets its own row.
            Case 190110070
                NSKijyun = "緩和"
            Case 190146870
                NSKijyun = "小緩和"
            Case 190206370
                NSKijyun = "栄養緩和"
            Case 190146710
                NSKijyun = "緩和地域"
            Case 190146910
                NSKijyun = "診緩和"
            Case 190106870
                NSKijyun = "精措"
            Case 190206410
                NSKijyun = "精退"
            Case 190106970
                NSKijyun = "精応"
            Case 190107070
                NSKijyun = "精隔"
            Case 190107170
                NSKijyun = "精医管"
            Case 190127810
                NSKijyun = "精移"
            Case 190127910, 190173110
                NSKijyun = "精身"
            Case 190147010
                NSKijyun = "精リエ"
            Case 190136310
                NSKijyun = "強行"
            Case 190136410, 190136510
                NSKijyun = "重アル"
            Case 190136610, 190136710
                NSKijyun = "摂障"
            ' The two codes here are listed out of ascending order. Order inside one Case list
            ' does not affect which codes match.
            Case 190191510, 190191410
                NSKijyun = "がん診"
            Case 190191610
                NSKijyun = "小児がん"
            Case 190136810
                NSKijyun = "栄サ"
            Case 190147110
                NSKijyun = "栄サ地域"
            Case 190191770
                NSKijyun = "歯連"
            Case 190120510
                NSKijyun = "安全１"
            Case 190136910
                NSKijyun = "安全２"
            Case 190206670
                NSKijyun = "安全地連１"
            Case 190206770
                NSKijyun = "安全地連２"
            Case 190147210
                NSKijyun = "感防１"
            Case 190147310
                NSKijyun = "感防２"
            Case 190147470
                NSKijyun = "感防連"
            Case 190206870
                NSKijyun = "抗菌支援"
            Case 190147510
                NSKijyun = "患サポ"
            Case 190120610
                NSKijyun = "褥ハイ"
            Case 190173210
                NSKijyun = "褥ハ地域"
            Case 190128110
                NSKijyun = "ハイ妊娠"
            Case 190120710
                NSKijyun = "ハイ分娩"
            Case 190148610
                NSKijyun = "精救紹"
            Case 190148710
                NSKijyun = "精救受"
            Case 190137910
                NSKijyun = "呼ケア"
            Case 190206910
                NSKijyun = "後使１"
            Case 190216910
                NSKijyun = "後使２"
            Case 190217010
                NSKijyun = "後使３"
            Case 190192110
                NSKijyun = "病薬実１"
            Case 190192210
                NSKijyun = "病薬実２"
            Case 190149210, 190207010
                NSKijyun = "デ提１"
            Case 190149410, 190207110
                NSKijyun = "デ提２"
            Case 190217510, 190217610
                NSKijyun = "デ提３"
            Case 190217710, 190217810
                NSKijyun = "デ提４"
            Case 190207270
                NSKijyun = "デ評"
            Case 190192310, 190192410
                NSKijyun = "入退支１"
            Case 190192510, 190192610
                NSKijyun = "入退支２"
            Case 190192710
                NSKijyun = "入退支３"
            Case 190192870
                NSKijyun = "地連診計"
            Case 190192910, 190193010
                NSKijyun = "入退支地域"
            Case 190207370
                NSKijyun = "入退支小"
            Case 190217970
                NSKijyun = "入退入１"
            Case 190207470
                NSKijyun = "入退入２"
            Case 190193110, 190193210
                NSKijyun = "認ケア１"
            Case 190218110, 190218210
                NSKijyun = "認ケア２"
            Case 190193310, 190193410
                NSKijyun = "認ケア３"
            Case 190193510, 190193610
                NSKijyun = "認ケア１減"
            Case 190218310, 190218410
                NSKijyun = "認ケア２減"
            Case 190193710, 190193810
                NSKijyun = "認ケア３減"
            Case 190218510
                NSKijyun = "せハイ"
            Case 190193910
                NSKijyun = "精疾診１"
            Case 190194010
                NSKijyun = "精疾診２"
            ' Four codes share 精急医配, so at most one such row appears.
            Case 190194110, 190218610, 190218710, 190218810
                NSKijyun = "精急医配"
            Case 190194210
                NSKijyun = "薬総評加"
            Case 190219010
                NSKijyun = "排自"
            Case 190219110
                NSKijyun = "地医体"
            ' Each of 救命１ to 救命４ spans four Case lines, and the 熱 variants below do the same. The
            ' split into lines does not affect the result, since any listed code gives the same
            ' label.
            Case 190024510, 190074510, 190128610
                NSKijyun = "救命１"
            Case 193000310, 193000910, 193003310
                NSKijyun = "救命１"
            Case 193500310, 193500910, 193504610
                NSKijyun = "救命１"
            Case 193300110, 193300710, 193304310
                NSKijyun = "救命１"
            Case 190024310, 190024410, 190128710
                NSKijyun = "救命２"
            Case 193000610, 193001210, 193003410
                NSKijyun = "救命２"
            Case 193500610, 193501210, 193504710
                NSKijyun = "救命２"
            Case 193300410, 193301010, 193304410
                NSKijyun = "救命２"
            Case 190138110, 190138210, 190138310
                NSKijyun = "救命３"
            Case 193003910, 193004010, 193004110
                NSKijyun = "救命３"
            Case 193505510, 193505610, 193505710
                NSKijyun = "救命３"
            Case 193305210, 193305310, 193305410
                NSKijyun = "救命３"
            Case 190138710, 190138810, 190138910
                NSKijyun = "救命４"
            Case 193004710, 193004810, 193004910
                NSKijyun = "救命４"
            Case 193506310, 193506410, 193506510
                NSKijyun = "救命４"
            Case 193306010, 193306110, 193306210
                NSKijyun = "救命４"

            ' 救命３熱 differs from 救命３ by its last character. Codes from these blocks add a row apart
            ' from any 救命３ row.
            Case 190138410, 190138510, 190138610
                NSKijyun = "救命３熱"
            Case 193004210, 193004310, 193004410, 193004510, 193004610
                NSKijyun = "救命３熱"
            Case 193505810, 193505910, 193506010, 193506110, 193506210
                NSKijyun = "救命３熱"
            Case 193305510, 193305610, 193305710, 193305810, 193305910
                NSKijyun = "救命３熱"

            Case 190139010, 190139110, 190139210, 190139310
                NSKijyun = "救命４熱"
            Case 193005010, 193005110, 193005210, 193005310, 193005410
                NSKijyun = "救命４熱"
            Case 193506610, 193506710, 193506810, 193506910, 193507010
                NSKijyun = "救命４熱"
            Case 193306310, 193306410, 193306510, 193306610, 193306710
                NSKijyun = "救命４熱"

            ' Each of these four-code Cases gives one label, and the four codes in a Case are
            ' interchangeable.
            Case 190128870, 193005170, 193306370, 193507070
                NSKijyun = "精診初"
            Case 190139470, 193005570, 193306870, 193507170
                NSKijyun = "Ａ救"
            Case 190139570, 193005670, 193306970, 193507270
                NSKijyun = "Ｂ救"
            ' Several 看配 Cases sit between unrelated blocks below. Their position in the table has
            ' no effect, because only the label text decides which row a code merges into.
            Case 190222610, 190222710, 190222810, 190222910
                NSKijyun = "看配"
            Case 190139670, 193005770, 193307070, 193507370
                NSKijyun = "高救"
            ' 薬救 is split over two Case lines that behave as one list.
            Case 190174270, 193009870, 193310070, 193511570
                NSKijyun = "薬救"
            Case 190174370, 193009970, 193310170, 193511670
                NSKijyun = "薬救"
            ' 小児 is also set at 817 and 819, so all of these codes share one row.
            Case 190139770, 193005870, 193307170, 193507470
                NSKijyun = "小児"
            Case 190174410, 190174510, 193010010, 193010110
                NSKijyun = "特集１"
            Case 193310210, 193310310, 193511710, 193511810
                NSKijyun = "特集１"
            Case 190174610, 190174710, 193010210, 193010310
                NSKijyun = "特集２"
            Case 193310410, 193310510, 193511910, 193512010
                NSKijyun = "特集２"
            Case 190116310, 190116410, 193001610, 193001710
                NSKijyun = "特集３"
            Case 193301410, 193301510, 193501610, 193501710
                NSKijyun = "特集３"
            Case 190139810, 190139910, 193005910, 193006010
                NSKijyun = "特集４"
            Case 193307210, 193307310, 193507510, 193507610
                NSKijyun = "特集４"
            Case 190174810, 190174910
                NSKijyun = "特集２熱"
            Case 193010410, 193010510, 193010610, 193010710
                NSKijyun = "特集２熱"
            Case 193512110, 193512210, 193512310, 193512410
                NSKijyun = "特集２熱"
            Case 193310610, 193310710, 193310810, 193310910
                NSKijyun = "特集２熱"

            Case 190140010, 190140110
                NSKijyun = "特集４熱"
            Case 193006110, 193006210, 193006310, 193006410
                NSKijyun = "特集４熱"
            Case 193507710, 193507810, 193507910, 193508010
                NSKijyun = "特集４熱"
            Case 193307410, 193307510, 193307610, 193307710
                NSKijyun = "特集４熱"
            Case 190140270, 190140370, 193006570, 193006670
                NSKijyun = "小児"
            Case 193307870, 193307970, 193508170, 193508270
                NSKijyun = "小児"
            Case 190207870
                NSKijyun = "早離床リ"
            Case 190223810, 190223910, 190224010, 190224110
                NSKijyun = "看配"
            ' ハイ１ and ハイ２ each list seven codes. These texts differ from 褥ハイ, ハイ妊娠 and ハイ分娩, so
            ' they never merge with those rows.
            Case 190175010, 193010810, 193010910, 193311010, 193311110, 193512510, 193512610
                NSKijyun = "ハイ１"
            Case 190175110, 193011010, 193011110, 193311210, 193311310, 193512710, 193512810
                NSKijyun = "ハイ２"
            Case 190224410, 190224510
                NSKijyun = "看配"
            Case 190120810, 193003210, 193302010, 193504510
                NSKijyun = "脳ケア"
            ' This second 脳ケア Case adds one more code to the same label, so it merges with any 脳ケア
            ' row already shown.
            Case 190224650
                NSKijyun = "脳ケア"
            Case 190224710
                NSKijyun = "看配"

            ' 小特集 is spread over four Case lines and merges into one row. It differs from the 特集
            ' labels because of the leading 小.
            Case 190149910, 190150010, 193009210, 193009310, 193011310, 193011410
                NSKijyun = "小特集"
            Case 193509510, 193509610, 193514010, 193514110
                NSKijyun = "小特集"
            Case 193309210, 193309310, 193313110, 193313210
                NSKijyun = "小特集"
            Case 190224850, 190224950
                NSKijyun = "小特集"
            Case 190225010
                NSKijyun = "看配"

            ' 新集１ and 新集２ each span three Case lines, the last with a single code. Any code from
            ' those lines yields the same label.
            Case 190024710, 193001810, 193001910, 193002010, 193302110
                NSKijyun = "新集１"
            Case 193302210, 193302310, 193502010, 193502110, 193502210
                NSKijyun = "新集１"
            Case 190225150
                NSKijyun = "新集１"
            Case 190140410, 193006710, 193006810, 193006910, 193308010
                NSKijyun = "新集２"
            Case 193308110, 193308210, 193508310, 193508410, 193508510
                NSKijyun = "新集２"
            Case 190225250
                NSKijyun = "新集２"
            Case 190225310
                NSKijyun = "看配"
            ' 産集母 and 産集新 differ in their last character, so mother-side and newborn-side codes
            ' give separate rows.
            Case 190066710, 193002110, 193302410, 193502310
                NSKijyun = "産集母"
            Case 190225450
                NSKijyun = "産集母"
            Case 190066810, 193002210, 193002310, 193002410, 193302510
                NSKijyun = "産集新"
            Case 193302610, 193302710, 193502410, 193502510, 193502610
                NSKijyun = "産集新"
            Case 190225550
                NSKijyun = "産集新"
            Case 190225610
                NSKijyun = "看配"
            Case 190140510, 193007010, 193007110, 193007210, 193308310
                NSKijyun = "新治回"
            Case 193308410, 193308510, 193508610, 193508710, 193508810
                NSKijyun = "新治回"
            Case 190225750
                NSKijyun = "新治回"

            ' Eleven codes over two Case lines all map to 感入管, so at most one such row appears.
            Case 190194310, 190194410, 193011510, 193011610, 193011710, 193514210
                NSKijyun = "感入管"
            Case 193313910, 193314010, 193314110, 193514310, 193514410
                NSKijyun = "感入管"
            ' 特入管, ２特入管 and １特入管 are three distinct texts. Each can add its own row.
            Case 190075710
                NSKijyun = "特入管"
            Case 190194510
                NSKijyun = "２特入管"
            Case 190194610
                NSKijyun = "１特入管"
            Case 190140670
                NSKijyun = "重受連"
            ' Each 小入管 number spans two Case lines of five codes that act as one list. The five
            ' numbers stay separate rows.
            Case 190129310, 193007310, 193007410, 193007510, 193304910
                NSKijyun = "小入管１"
            Case 193305010, 193305110, 193505210, 193505310, 193505410
                NSKijyun = "小入管１"
            Case 190140710, 193007610, 193007710, 193007810, 193308610
                NSKijyun = "小入管２"
            Case 193308710, 193308810, 193508910, 193509010, 193509110
                NSKijyun = "小入管２"
            Case 190111110, 193007910, 193008010, 193008110, 193303310
                NSKijyun = "小入管３"
            Case 193303410, 193303510, 193503210, 193503310, 193503410
                NSKijyun = "小入管３"
            Case 190111210, 193008210, 193008310, 193008410, 193303610
                NSKijyun = "小入管４"
            Case 193303710, 193303810, 193503610, 193503710, 193503810
                NSKijyun = "小入管４"
            Case 190075810, 193008510, 193008610, 193008710, 193303910
                NSKijyun = "小入管５"
            Case 193304010, 193304110, 193504010, 193504110, 193504210
                NSKijyun = "小入管５"
            ' 重受体 and 重受連 differ only in their last character, so they never merge.
            Case 190194770, 193011970, 193314770, 193514670
                NSKijyun = "重受体"
            Case 190207910, 190208010
                NSKijyun = "復リ入１"
            Case 190208110, 190208210
                NSKijyun = "復リ入２"
            Case 190208310, 190208410
                NSKijyun = "復リ入３"
            Case 190208510, 190208610
                NSKijyun = "復リ入４"
            Case 190208710, 190208810
                NSKijyun = "復リ入５"
            Case 190208910, 190209010
                NSKijyun = "復リ入６"
            Case 190140870
                NSKijyun = "休リハ"
            Case 190194870
                NSKijyun = "強リハ１"
            Case 190194970
                NSKijyun = "強リハ２"
            ' 地包１, 包病１地域, 地包管１, 包入１地域 and 包１ are five distinct texts. Codes for each of them can
            ' add five separate rows for the same number.
            Case 190209110, 190209210
                NSKijyun = "地包１"
            Case 190210710, 190210810
                NSKijyun = "包病１地域"
            Case 190209510, 190209610
                NSKijyun = "地包２"
            Case 190211110, 190211210
                NSKijyun = "包病２地域"
            Case 190209910, 190210010
                NSKijyun = "地包３"
            Case 190211510, 190211610
                NSKijyun = "包病３地域"
            Case 190210310, 190210410
                NSKijyun = "地包４"
            Case 190211910, 190212010
                NSKijyun = "包病４地域"
            Case 190209310, 190209410
                NSKijyun = "地包管１"
            Case 190210910, 190211010
                NSKijyun = "包入１地域"
            Case 190209710, 190209810
                NSKijyun = "地包管２"
            Case 190211310, 190211410
                NSKijyun = "包入２地域"
            Case 190210110, 190210210
                NSKijyun = "地包管３"
            Case 190211710, 190211810
                NSKijyun = "包入３地域"
            Case 190210510, 190210610
                NSKijyun = "地包管４"
            Case 190212110, 190212210
                NSKijyun = "包入４地域"
            Case 190176970
                NSKijyun = "包看職"
            Case 190177070
                NSKijyun = "包看補"
            Case 190212370
                NSKijyun = "包急支援療初"
            Case 190212470
                NSKijyun = "包在支援療初"
            Case 190212570
                NSKijyun = "包看職夜配"
            Case 190212670
                NSKijyun = "包夜看特定減"

            ' 特疾１ differs from 特疾 higher up and from ２特疾１ and １特疾１ just below, so none of them
            ' merges with another.
            Case 190055210
                NSKijyun = "特疾１"
            Case 190055310
                NSKijyun = "特疾２"
            Case 190195010
                NSKijyun = "２特疾１"
            Case 190195110
                NSKijyun = "１特疾１"
            Case 190195210
                NSKijyun = "２特疾２"
            Case 190195310
                NSKijyun = "１特疾２"
            Case 190141170
                NSKijyun = "重受連"
            ' 緩和１ and 緩和２ are separate from the plain 緩和 label higher up.
            Case 190028910, 190150510, 190150610
                NSKijyun = "緩和１"
            Case 190212710, 190212810, 190212910
                NSKijyun = "緩和２"
            Case 190195470
                NSKijyun = "緩和緊入"
            Case 190111410, 190121010
                NSKijyun = "精救１"
            Case 190130010, 190130110
                NSKijyun = "精救２"
            Case 190177270, 190177370, 190177470
                NSKijyun = "精院計"
            ' 非精 is also set at 1025 and 1075. 重症１ and 重症２ are set at 1021 and 1023 and again at
            ' 1077 and 1079. Each label still gives one row.
            Case 190141270, 190150770, 190150970
                NSKijyun = "非精"
            Case 190213070, 190213170
                NSKijyun = "精看職夜配"
            Case 190066910, 190121110
                NSKijyun = "精急１"
            Case 190067010, 190121210
                NSKijyun = "精急２"
            Case 190130210, 190130310
                NSKijyun = "精合"
            Case 190151110
                NSKijyun = "児春"
            Case 190055010
                NSKijyun = "精療"
            Case 190151570
                NSKijyun = "精療退支"
            Case 190151470
                NSKijyun = "重症１"
            Case 190141370
                NSKijyun = "重症２"
            Case 190151270
                NSKijyun = "非精"
            Case 190177570
                NSKijyun = "精福"
            ' Any of these three codes gives 認知１, and any of the next three gives 認知２.
            Case 190151610, 190739910, 190740010
                NSKijyun = "認知１"
            Case 190151710, 190813410, 190813510
                NSKijyun = "認知２"
            Case 190141470
                NSKijyun = "認退支"
            Case 190151870, 190213270
                NSKijyun = "認夜"
            Case 190151910
                NSKijyun = "特搬１"
            Case 190152010
                NSKijyun = "特搬２"
            Case 190213310
                NSKijyun = "包１"
            Case 190213410
                NSKijyun = "包２"
            Case 190213510
                NSKijyun = "包３"
            Case 190213610
                NSKijyun = "包４"
            Case 190157210
                NSKijyun = "療１例Ａ"
            Case 190157610
                NSKijyun = "療１例Ｂ"
            Case 190158010
                NSKijyun = "療１例Ｃ"
            Case 190158410
                NSKijyun = "療１例Ｄ"
            Case 190158810
                NSKijyun = "療１例Ｅ"
            Case 190159210
                NSKijyun = "療１例Ｆ"
            Case 190159610
                NSKijyun = "療１例Ｇ"
            Case 190160010
                NSKijyun = "療１例Ｈ"
            Case 190160410
                NSKijyun = "療１例Ｉ"
            Case 190152370
                NSKijyun = "重受連"
            Case 190152470
                NSKijyun = "病初"
            Case 190152570
                NSKijyun = "一看評"
            Case 190195510
                NSKijyun = "地移"
            Case 190195670
                NSKijyun = "非精"
            Case 190195770
                NSKijyun = "重症１"
            Case 190195870
                NSKijyun = "重症２"
            ' 短手１ has one code and 短手２ has two, while 短手３ below has many. Each of the three labels
            ' still yields a single row.
            Case 190076710
                NSKijyun = "短手１"
            Case 190076810, 190125310
                NSKijyun = "短手２"
            ' 短手３ is spread over nine Case lines. They act as one list, so a new code can be added
            ' to any of them.
            Case 190178010, 190178110, 190178210, 190178310, 190178410, 190178510
                NSKijyun = "短手３"
            Case 190178810, 190178910, 190179010, 190179110, 190179210, 190179310
                NSKijyun = "短手３"
            Case 190179610, 190179710, 190179810, 190179910, 190180010, 190180110
                NSKijyun = "短手３"
            Case 190180210, 190180310, 190180610, 190180710, 190181010, 190181110
                NSKijyun = "短手３"
            Case 190181210, 190181310, 190181410, 190181510, 190181610, 190181710
                NSKijyun = "短手３"
            Case 190181810, 190181910, 190182010, 190182110, 190195910, 190196010
                NSKijyun = "短手３"
            Case 190196310, 190196410, 190196510, 190196610, 190196710, 190196810
                NSKijyun = "短手３"
            Case 190196910, 190197010, 190197110, 190197210, 190197310, 190197410
                NSKijyun = "短手３"
            Case 190197510, 190197610, 190197710, 190197810, 190197910, 190198010
                NSKijyun = "短手３"
        End Select

        ' An unmatched code skips all list handling, so unknown codes never add blank rows.
        If NSKijyun <> "" Then
            ' LI is created only when a label was found and no matching row exists.
            Dim LI As ListViewItem
            Dim Cnt As Integer
            ' With an empty list nothing can match, so the first label found is always added. For
            ' 0 To -1 would also run zero times here.
            If lsvNSKijyun.Items.Count >= 1 Then
                ' The scan reads column 1 of every row, so its cost grows with the row count.
                ' Finding a match leaves the whole method through the Exit Sub inside it.
                For Cnt = 0 To lsvNSKijyun.Items.Count - 1
                    If lsvNSKijyun.Items(Cnt).SubItems(1).Text = NSKijyun Then
                        ' Leaving at the first match means a label already shown is never added
                        ' again and never moves. Its row keeps the position from the first call
                        ' that produced it.
                        Exit Sub
                    End If
                Next
            End If
            ' New rows go at the end, so the list shows labels in the order their first code
            ' arrived across calls, not in the order of this Select Case.
            LI = New ListViewItem(NSKijyun)
            ' Both the item and its second column hold the same label. A change of label text must
            ' be made in the Case above, not here, so the check and the display stay equal.
            With lsvNSKijyun
                ' The subitem is attached after Add on the same LI object now held by the list, so
                ' the row shows both columns once this block ends.
                .Items.Add(LI)
                ' SubItems(0) is the item text itself, so this Add fills index 1, the column the
                ' duplicate check compares. Moving or dropping this line would make that check
                ' read the wrong column or fail on rows added here.
                LI.SubItems.Add(NSKijyun)
            End With
        End If
    End Sub
#End Region
#End Region
End Class
