Option Explicit On

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region "入院基準R4年"
    ''' <summary>
    ''' Works out one short label for record RecNo and adds it to lsvNSKijyun unless the same text
    ''' is already there. RezeCode holds a nine-digit code; the largest listed, 193521370, is well
    ''' under Integer's limit of 2,147,483,647.
    ''' </summary>
    Private Sub NyuinKijyunR4(ByVal RezeCode As Integer, RecNo As Integer)
        ' An empty value means no label. It stays empty for any line no branch recognises, and the
        ' list is then left unchanged.
        Dim Kijyun As String = ""
        ' Split ignores quotes, so a comma inside any field shifts every later index. The record
        ' needs at least 11 fields, or dataAry(10) raises IndexOutOfRangeException. Index 10 holds
        ' a code such as "A301-2" and index 4 the item description.
        Dim dataAry() As String = Split(RezeptContents(RecNo), ",")
        ' This test alone picks the path. For A1 and A2 lines only RezeCode counts and the
        ' description is never read. All other lines are matched on field 10 and the description,
        ' and RezeCode is read only under A308-3.
        If Mid(dataAry(10), 1, 2) = "A1" Or Mid(dataAry(10), 1, 2) = "A2" Then  'A100 ～ A216-2
            ' Select Case stops at the first matching Case, so a code listed twice only ever gets
            ' the first label. A code listed nowhere leaves Kijyun empty, and nothing is added.
            Select Case RezeCode
                ' Each Case tests RezeCode for equality against every value it lists. For example,
                ' a record whose field 10 is "A100" and whose RezeCode is 190117810 matches the
                ' second value here, so Kijyun becomes 急一般１. Control then goes straight to the
                ' list update at the end of the method, and field 4 is never consulted.
                Case 190117710, 190117810
                    Kijyun = "急一般１"
                Case 190199710, 190214510
                    Kijyun = "急一般２"
                Case 190199810, 190214610
                    Kijyun = "急一般３"
                Case 190199910, 190214710
                    Kijyun = "急一般４"
                Case 190200010, 190214810
                    Kijyun = "急一般５"
                ' Codes with the same label can sit on separate Case lines. Moving a code between
                ' them changes nothing, as long as it is listed only once.
                Case 190077410, 190111810
                    ' 急一般６ is assigned on this Case line and the next one, from five codes in all.
                    ' Whichever of them matches, the string is the same, so the duplicate check at
                    ' the end keeps a single 急一般６ entry in lsvNSKijyun.
                    Kijyun = "急一般６"
                Case 190200110, 190214910, 190237610
                    Kijyun = "急一般６"
                Case 190200210, 190215010
                    Kijyun = "地一般１"
                Case 190077510, 190111910
                    Kijyun = "地一般２"
                ' 地一般３ comes from this Case and the single-code Case below it, three codes in all.
                ' All three give identical text and so share one list entry.
                Case 190077610, 190112010
                    Kijyun = "地一般３"
                Case 190237710
                    Kijyun = "地一般３"
                ' 一般特別 is reached from this pair and from the lone code on the next Case line. The
                ' list cannot tell which of the three codes produced the entry.
                Case 190079010, 190113410
                    Kijyun = "一般特別"
                Case 190232710
                    Kijyun = "一般特別"
                ' The trailing comments on this line and the next differ, but the assigned strings
                ' are identical. Codes from both lines therefore end up in one 一般夜特 entry, and the
                ' distinction in the comments does not reach the list.
                Case 190183310, 190183410, 190201010, 190201110, 190201210, 190201310, 190201410
                    Kijyun = "一般夜特"      '一般夜特
                Case 190183510, 190183610, 190201510
                    Kijyun = "一般夜特"  '一般夜特（地域あり）
                ' Each Case line from here to the end of this run assigns 一般夜看特定減. For example,
                ' RezeCode 193520170 matches a later line of the run and gives exactly the same
                ' text as 190200970 does here, so all of these codes collapse into one list entry.
                Case 190200970, 193521370
                    Kijyun = "一般夜看特定減"
                Case 193518370, 193518470, 193518570
                    Kijyun = "一般夜看特定減"
                Case 193518670, 193518770, 193518870
                    Kijyun = "一般夜看特定減"
                Case 193518970, 193519070, 193519170
                    Kijyun = "一般夜看特定減"
                Case 193519270, 193519370, 193519470
                    Kijyun = "一般夜看特定減"
                Case 193519570, 193519670, 193519770
                    Kijyun = "一般夜看特定減"
                Case 193519870, 193519970, 193520070
                    Kijyun = "一般夜看特定減"
                Case 193520170, 193520270, 193520370
                    Kijyun = "一般夜看特定減"
                Case 193520470, 193520570, 193520670
                    Kijyun = "一般夜看特定減"
                Case 193520770, 193520870, 193520970
                    Kijyun = "一般夜看特定減"
                Case 193521070, 193521170, 193521270
                    Kijyun = "一般夜看特定減"
                ' The 療１例 labels use the full-width capitals Ａ to Ｉ. The A317 branch further down
                ' assigns these same strings from description text, so a code matched here and a
                ' description matched there share one entry. Writing the letters half-width in
                ' either place would split them into two entries.
                Case 190162210
                    Kijyun = "療１例Ａ"
                Case 190162410
                    Kijyun = "療１例Ｂ"
                Case 190162610
                    Kijyun = "療１例Ｃ"
                Case 190162810
                    Kijyun = "療１例Ｄ"
                Case 190163010
                    Kijyun = "療１例Ｅ"
                Case 190163210
                    Kijyun = "療１例Ｆ"
                Case 190163410
                    Kijyun = "療１例Ｇ"
                Case 190163610
                    Kijyun = "療１例Ｈ"
                Case 190163810
                    Kijyun = "療１例Ｉ"
                ' 午前減 is assigned by this run of Case lines and again by two later Case lines,
                ' each with other codes. Every one of them yields the same text, so all of them
                ' feed a single list entry.
                Case 193509770, 193509870, 193512970, 193514770, 193514870, 193514970
                    Kijyun = "午前減"
                Case 193515070, 193515170, 193515270, 193515370, 193515470, 193515570
                    Kijyun = "午前減"
                Case 193509970, 193510070, 193513070, 193515670, 193515770, 193515870
                    Kijyun = "午前減"
                Case 193515970, 193516070, 193516170
                    Kijyun = "午前減"
                Case 193510170, 193511170, 193513170, 193516270, 193516370, 193516470
                    Kijyun = "午前減"
                Case 193510270, 193511270, 193513270
                    Kijyun = "午前減"
                Case 190161470, 190161570, 193510370
                    Kijyun = "午前減"
                ' 土日減 follows the same pattern as 午前減 just above: several runs of codes here and
                ' two more Case lines later in this Select, all producing one shared label.
                Case 193510470, 193510570, 193513370, 193516570, 193516670, 193516770
                    Kijyun = "土日減"
                Case 193516870, 193516970, 193517070, 193517170, 193517270, 193517370
                    Kijyun = "土日減"
                Case 193510670, 193510770, 193513470, 193517470, 193517570, 193517670
                    Kijyun = "土日減"
                Case 193517770, 193517870, 193517970
                    Kijyun = "土日減"
                Case 193510870, 193511370, 193513570, 193518070, 193518170, 193518270
                    Kijyun = "土日減"
                Case 193510970, 193511470, 193513670
                    Kijyun = "土日減"
                Case 190161670, 190161770, 193511070
                    Kijyun = "土日減"

                ' The 夜減 labels are complete strings of their own, not endings appended to the
                ' base labels above. So 急一般１ from one record and 急一般１夜減 from another appear as two
                ' separate entries in the list.
                Case 190131310
                    Kijyun = "急一般１夜減"
                Case 190200310
                    Kijyun = "急一般２夜減"
                Case 190200410
                    Kijyun = "急一般３夜減"
                Case 190200510
                    Kijyun = "急一般４夜減"
                Case 190200610
                    Kijyun = "急一般５夜減"
                Case 190131410
                    Kijyun = "急一般６夜減"
                Case 190200710
                    Kijyun = "急一般６夜減"
                Case 190200810
                    Kijyun = "地一般１夜減"
                Case 190165810
                    Kijyun = "地一般２夜減"
                Case 190165910
                    Kijyun = "地一般３夜減"
                ' ＡＤＬ is assigned by three separate single-code Case lines in this Select, each
                ' with a different code. All three merge into one entry.
                Case 190166070
                    Kijyun = "ＡＤＬ"
                ' This is the first of several Case lines in this Select that assign 重受連. The text
                ' tests in the A306, A309 and A317 branches produce the same string, so all of
                ' these sources feed one list entry.
                Case 190142870
                    Kijyun = "重受連"
                Case 190142970
                    Kijyun = "病初"
                ' From here the 療１ and 療２ labels each come from a pair of codes. Either code of a
                ' pair gives the same label, so listing a new code for an existing label only
                ' needs one more value in the matching pair.
                Case 190121310, 190123710
                    Kijyun = "療１Ａ"
                Case 190121410, 190123810
                    Kijyun = "療１Ｂ"
                Case 190121510, 190123910
                    Kijyun = "療１Ｃ"
                Case 190121610, 190124010
                    Kijyun = "療１Ｄ"
                Case 190121710, 190124110
                    Kijyun = "療１Ｅ"
                Case 190131610, 190131710
                    Kijyun = "療１Ｆ"
                Case 190131810, 190131910
                    Kijyun = "療１Ｇ"
                Case 190132010, 190132110
                    Kijyun = "療１Ｈ"
                Case 190132210, 190132310
                    Kijyun = "療１Ｉ"
                Case 190132410, 190132510
                    Kijyun = "療２Ａ"
                Case 190132610, 190132710
                    Kijyun = "療２Ｂ"
                Case 190132810, 190132910
                    Kijyun = "療２Ｃ"
                Case 190133010, 190133110
                    Kijyun = "療２Ｄ"
                Case 190133210, 190133310
                    Kijyun = "療２Ｅ"
                Case 190133410, 190133510
                    Kijyun = "療２Ｆ"
                Case 190133610, 190133710
                    Kijyun = "療２Ｇ"
                Case 190133810, 190133910
                    Kijyun = "療２Ｈ"
                Case 190134010, 190134110
                    Kijyun = "療２Ｉ"
                ' The 療減 labels are distinct strings from the plain 療２ labels above. The same
                ' letter can therefore appear twice in the list, once with the 療減 ending and once
                ' without.
                Case 190215110, 190215210
                    Kijyun = "療２Ａ療減"
                Case 190215310, 190215410
                    Kijyun = "療２Ｂ療減"
                Case 190215510, 190215610
                    Kijyun = "療２Ｃ療減"
                Case 190215710, 190215810
                    Kijyun = "療２Ｄ療減"
                Case 190215910, 190216010
                    Kijyun = "療２Ｅ療減"
                Case 190216110, 190216210
                    Kijyun = "療２Ｆ療減"
                Case 190216310, 190216410
                    Kijyun = "療２Ｇ療減"
                Case 190216510, 190216610
                    Kijyun = "療２Ｈ療減"
                Case 190216710, 190216810
                    Kijyun = "療２Ｉ療減"
                Case 190121810, 190124210
                    Kijyun = "療特"
                Case 190143270
                    Kijyun = "重受連"
                ' 褥対１ and 褥対２ are assigned here and again by two later Case lines with other
                ' codes. Identical text from both places merges into one entry each.
                Case 190121970
                    Kijyun = "褥対１"
                Case 190201670
                    Kijyun = "褥対２"
                Case 190201770
                    Kijyun = "療急初"
                Case 190201870
                    Kijyun = "療支初"
                Case 190204570
                    Kijyun = "療夜看"
                Case 190240110
                    Kijyun = "療看充"
                ' For each 結 number there are three codes here, one giving the plain label, one
                ' the 夜減 variant and one the 結夜特 variant. Each variant is its own string and so
                ' its own list entry.
                Case 190117910
                    Kijyun = "結７"
                Case 190134310
                    Kijyun = "結７夜減"
                Case 190187710
                    Kijyun = "結７結夜特"
                Case 190081710
                    Kijyun = "結１０"
                Case 190134410
                    Kijyun = "結１０夜減"
                Case 190187810
                    Kijyun = "結１０結夜特"
                Case 190081810
                    Kijyun = "結１３"
                Case 190168110
                    Kijyun = "結１３夜減"
                Case 190187910
                    Kijyun = "結１３結夜特"
                Case 190081910
                    Kijyun = "結１５"
                Case 190168210
                    Kijyun = "結１５夜減"
                Case 190188110
                    Kijyun = "結１５結夜特"
                Case 190082010
                    Kijyun = "結１８"
                Case 190168310
                    Kijyun = "結１８夜減"
                Case 190188210
                    Kijyun = "結１８結夜特"
                Case 190082110
                    Kijyun = "結２０"
                Case 190168410
                    Kijyun = "結２０夜減"
                Case 190188010
                    Kijyun = "結２０結夜特"
                Case 190083110
                    Kijyun = "結特"
                Case 190204610
                    Kijyun = "重割特"
                Case 190205270
                    Kijyun = "結夜看特定減"
                ' The 精 labels follow the same three-way pattern as the 結 labels above: plain, 夜減
                ' and 精夜特, one code each, every variant its own entry.
                Case 190083610
                    Kijyun = "精１０"
                Case 190134610
                    Kijyun = "精１０夜減"
                Case 190188310
                    Kijyun = "精１０精夜特"
                Case 190134510
                    Kijyun = "精１３"
                Case 190168510
                    Kijyun = "精１３夜減"
                Case 190188410
                    Kijyun = "精１３精夜特"
                Case 190083810
                    Kijyun = "精１５"
                Case 190168610
                    Kijyun = "精１５夜減"
                Case 190188510
                    Kijyun = "精１５精夜特"
                Case 190083910
                    Kijyun = "精１８"
                Case 190168710
                    Kijyun = "精１８夜減"
                Case 190188610
                    Kijyun = "精１８精夜特"
                Case 190084010
                    Kijyun = "精２０"
                Case 190168810
                    Kijyun = "精２０夜減"
                Case 190188710
                    Kijyun = "精２０精夜特"
                Case 190085010
                    Kijyun = "精特"
                Case 190205370
                    Kijyun = "精夜看特定減"
                Case 190118570
                    Kijyun = "重認"
                Case 190143470
                    Kijyun = "精初"
                Case 190168970
                    Kijyun = "精福"
                ' The dash in the 特－ labels is the full-width character. The duplicate check
                ' compares text exactly, so a half-width dash written anywhere else would not
                ' merge with these entries.
                Case 190118610, 190118710
                    Kijyun = "特－７"
                Case 190085910, 190114710
                    Kijyun = "特－１０"
                Case 190118810
                    Kijyun = "特結７"
                Case 190086410
                    Kijyun = "特結１０"
                Case 190086510
                    Kijyun = "特結１３"
                Case 190118910
                    Kijyun = "特結１５"
                Case 190119010
                    Kijyun = "特精７"
                Case 190086910
                    Kijyun = "特精１０"
                Case 190134710
                    Kijyun = "特精１３"
                Case 190119110
                    Kijyun = "特精１５"
                ' These two Case lines reuse 午前減 and 土日減 with further codes, so records matched
                ' here join the entries made by the earlier runs of the same labels.
                Case 190161870, 193009470, 193009570
                    Kijyun = "午前減"
                Case 190161970, 193009670, 193009770
                    Kijyun = "土日減"
                Case 190169070
                    Kijyun = "ＡＤＬ"
                Case 190188870
                    Kijyun = "看必１"
                Case 190188970
                    Kijyun = "看必２"
                Case 190189070
                    Kijyun = "看必３"
                Case 190119210
                    Kijyun = "重認"
                Case 190240210
                    Kijyun = "特栄"
                Case 190119310, 190119410
                    Kijyun = "専７"
                Case 190090210, 190115710
                    Kijyun = "専１０"
                Case 190090310, 190115810
                    Kijyun = "専１３"
                ' 専夜看特定減 is a different string from 一般夜看特定減, 結夜看特定減 and 精夜看特定減. Each ward type's
                ' reduction therefore shows as its own list entry.
                Case 190205470, 193314870, 193314970, 193315070
                    Kijyun = "専夜看特定減"
                Case 190162070, 193309470, 193309570, 193309670
                    Kijyun = "午前減"
                Case 190162170, 193309770, 193309870, 193309970
                    Kijyun = "土日減"
                Case 190169170
                    Kijyun = "ＡＤＬ"
                Case 190189170
                    Kijyun = "看必１"
                Case 190189270
                    Kijyun = "看必２"
                Case 190189370
                    Kijyun = "看必３"
                Case 190134970
                    Kijyun = "専看評"
                Case 190126310
                    Kijyun = "障７"
                Case 190093710
                    Kijyun = "障１０"
                Case 190093810
                    Kijyun = "障１３"
                Case 190093910
                    Kijyun = "障１５"
                Case 190169210
                    Kijyun = "障７夜減"
                Case 190169310
                    Kijyun = "障１０夜減"
                Case 190169410
                    Kijyun = "障１３夜減"
                Case 190169510
                    Kijyun = "障１５夜減"
                ' The leading full-width digit, ２ or １, is part of each label. So 2障7意 and 1障7意
                ' are separate entries, and each has its own 夜減 variant further down.
                Case 190189410
                    Kijyun = "２障７意"
                Case 190189510
                    Kijyun = "１障７意"
                Case 190189610
                    Kijyun = "２障１０意"
                Case 190189710
                    Kijyun = "１障１０意"
                Case 190189810
                    Kijyun = "２障１３意"
                Case 190189910
                    Kijyun = "１障１３意"
                Case 190190010
                    Kijyun = "２障１５意"
                Case 190190110
                    Kijyun = "１障１５意"
                Case 190198910
                    Kijyun = "２障７意夜減"
                Case 190199010
                    Kijyun = "１障７意夜減"
                Case 190199110
                    Kijyun = "２障１０意夜減"
                Case 190199210
                    Kijyun = "１障１０意夜減"
                Case 190199310
                    Kijyun = "２障１３意夜減"
                Case 190199410
                    Kijyun = "１障１３意夜減"
                Case 190199510
                    Kijyun = "２障１５意夜減"
                Case 190199610
                    Kijyun = "１障１５意夜減"
                ' The 脳 labels mirror the 意 labels above, with the same ２ and １ prefixes and 夜減
                ' variants. Each is one code and one distinct string.
                Case 190240610
                    Kijyun = "２障７脳"
                Case 190240710
                    Kijyun = "１障７脳"
                Case 190240810
                    Kijyun = "２障１０脳"
                Case 190240910
                    Kijyun = "１障１０脳"
                Case 190241010
                    Kijyun = "２障１３脳"
                Case 190241110
                    Kijyun = "１障１３脳"
                Case 190241210
                    Kijyun = "２障１５脳"
                Case 190241310
                    Kijyun = "１障１５脳"
                Case 190241410
                    Kijyun = "２障７脳夜減"
                Case 190241510
                    Kijyun = "１障７脳夜減"
                Case 190241610
                    Kijyun = "２障１０脳夜減"
                Case 190241710
                    Kijyun = "１障１０脳夜減"
                Case 190241810
                    Kijyun = "２障１３脳夜減"
                Case 190241910
                    Kijyun = "１障１３脳夜減"
                Case 190242010
                    Kijyun = "２障１５脳夜減"
                Case 190242110
                    Kijyun = "１障１５脳夜減"

                Case 190205870
                    Kijyun = "障夜看特定減"
                Case 190135070
                    Kijyun = "重受連"
                Case 190205570, 190205670
                    Kijyun = "障看補"
                Case 190240470, 190240570
                    Kijyun = "障看充"
                ' 診１ to 診６ are assigned here with three codes each, and again further down with
                ' other codes. Both sets give identical text, so they merge in the list.
                Case 190169610, 190169710, 190169810
                    Kijyun = "診１"
                Case 190169910, 190170010, 190170110
                    Kijyun = "診２"
                Case 190170210, 190170310, 190170410
                    Kijyun = "診３"
                Case 190097010, 190119510, 190119610
                    Kijyun = "診４"
                Case 190097210, 190119710, 190119810
                    Kijyun = "診５"
                Case 190135110, 190135210, 190135310
                    Kijyun = "診６"
                Case 190122010, 190124310
                    Kijyun = "診療Ａ"
                Case 190122110, 190124410
                    Kijyun = "診療Ｂ"
                Case 190122210, 190124510
                    Kijyun = "診療Ｃ"
                Case 190122310, 190124610
                    Kijyun = "診療Ｄ"
                Case 190122410, 190124710
                    Kijyun = "診療Ｅ"
                Case 190122510, 190124810
                    Kijyun = "診療特"
                Case 190170810, 190170910, 190171010
                    Kijyun = "診１"
                Case 190171110, 190171210, 190171310
                    Kijyun = "診２"
                Case 190171410, 190171510, 190171610
                    Kijyun = "診３"
                Case 190153410, 190153610, 190153810
                    Kijyun = "診４"
                Case 190154010, 190154210, 190154410
                    Kijyun = "診５"
                Case 190154610, 190154810, 190155010
                    Kijyun = "診６"

                ' 重受連 again, from two more codes. Like its other sources, it adds nothing new once
                ' an entry with this text exists.
                Case 190144770, 190145070
                    Kijyun = "重受連"
                Case 190122670
                    Kijyun = "褥対１"
                Case 190206170
                    Kijyun = "褥対２"
                Case 190242210
                    Kijyun = "有急支"
                Case 190242310
                    Kijyun = "有在支"
                Case 190126470
                    Kijyun = "有緊"
                Case 190135570
                    Kijyun = "有医１"
                Case 190117070
                    Kijyun = "有医２"
                Case 190109670
                    Kijyun = "有看１"
                Case 190126570
                    Kijyun = "有看２"
                Case 190126770
                    Kijyun = "有夜看１"
                Case 190126670
                    Kijyun = "有夜看２"
                Case 190170570
                    Kijyun = "有補１"
                Case 190170670
                    Kijyun = "有補２"
                Case 190144870, 190145170
                    Kijyun = "看取"
                Case 190144970, 190145270
                    Kijyun = "看取在支"
                Case 190205970
                    Kijyun = "介連１"
                Case 190206070
                    Kijyun = "介連２"
                Case 190242410
                    Kijyun = "有療急支"
                Case 190242510
                    Kijyun = "有療在支"
                Case 190171770
                    Kijyun = "栄管"
                Case 190242610
                    Kijyun = "有慢"

                Case 190190410
                    Kijyun = "総入体１"
                Case 190190510
                    Kijyun = "総入体２"
                Case 190190610
                    Kijyun = "総入体３"

                ' 急充 is reached from any of three codes. 精充 on the next Case line is a different
                ' string and gets its own entry.
                Case 190242710, 190242810, 190242910
                    Kijyun = "急充"
                Case 190243010
                    Kijyun = "精充"
                Case 190099870
                    Kijyun = "地入診"
                Case 190117170, 190119910
                    Kijyun = "臨修"
                Case 190243110
                    Kijyun = "紹入診"

                ' 救医１ is assigned here and by the single code two blocks below. 救医, assigned by
                ' the Case after that, is a different string, so it is not merged with 救医１ and
                ' appears separately.
                Case 190171910
                    Kijyun = "救医１"

                Case 190232810
                    Kijyun = "救医１"

                Case 190237950, 190238050
                    Kijyun = "救医"

                Case 190172010
                    Kijyun = "救医２"
                Case 190100170
                    Kijyun = "乳救医"
                Case 190145370
                    Kijyun = "小救医"
                Case 190126810
                    Kijyun = "超急"
                Case 190126910
                    Kijyun = "妊搬"
                Case 190100270, 190127010, 190145410
                    Kijyun = "在緊"
                Case 190172170
                    Kijyun = "録管１"
                Case 190100370
                    Kijyun = "録管２"
                ' These labels mix a full-width １ or ２ with half-width numerals such as 15 and
                ' 100. The duplicate check compares the exact characters, so retyping them in
                ' another width would create new entries.
                Case 190172210
                    Kijyun = "医１の15"
                Case 190172310
                    Kijyun = "医１の20"
                Case 190172410
                    Kijyun = "医１の25"
                Case 190172510
                    Kijyun = "医１の30"
                Case 190172610
                    Kijyun = "医１の40"
                Case 190172710
                    Kijyun = "医１の50"
                Case 190172810
                    Kijyun = "医１の75"
                Case 190172910
                    Kijyun = "医１の100"
                Case 190135710
                    Kijyun = "医２の15"
                Case 190135810
                    Kijyun = "医２の20"
                Case 190127110
                    Kijyun = "医２の25"
                Case 190145510
                    Kijyun = "医２の30"
                Case 190145610
                    Kijyun = "医２の40"
                Case 190127210
                    Kijyun = "医２の50"
                Case 190127310
                    Kijyun = "医２の75"
                Case 190127410
                    Kijyun = "医２の100"
                ' 急25上 and 急25 are distinct strings. A record with the code for one never adds to
                ' the entry of the other.
                Case 190145710
                    Kijyun = "急25上"
                Case 190145810
                    Kijyun = "急25"
                Case 190135910
                    Kijyun = "急50"
                Case 190136010
                    Kijyun = "急75"
                Case 190173010
                    Kijyun = "夜30"
                Case 190145970
                    Kijyun = "夜50"
                Case 190146070
                    Kijyun = "夜100"
                Case 190190770
                    Kijyun = "急夜看"
                Case 190190810
                    Kijyun = "看職12夜１"
                Case 190190910
                    Kijyun = "看職12夜２"
                Case 190191010
                    Kijyun = "看職16夜１"
                Case 190206210
                    Kijyun = "看職16夜２"
                Case 190100470, 190100570, 190100670
                    Kijyun = "乳"
                Case 190100770, 190100870, 190100970
                    Kijyun = "幼"
                Case 190101770
                    Kijyun = "難入"
                Case 190101870
                    Kijyun = "二感入"
                ' This Case mixes two codes that start 111 or 112 with two that start 190. Select
                ' Case compares the whole Integer, so the leading digits play no part. All four,
                ' plus the code on the Case above, give 二感入.
                Case 111014170, 112024170, 190232670, 190237850
                    Kijyun = "二感入"
                Case 190101970
                    Kijyun = "特疾"
                Case 190076570, 190127510
                    Kijyun = "超重症"
                Case 190076670, 190127610
                    Kijyun = "準超重症"
                Case 190136170
                    Kijyun = "救在重受"
                Case 190102070
                    Kijyun = "看配"
                Case 190103770
                    Kijyun = "補１"
                Case 190103970
                    Kijyun = "補２"
                Case 190104070
                    Kijyun = "補３"
                Case 190191170
                    Kijyun = "夜75補"
                Case 190191270
                    Kijyun = "夜看補"
                Case 190243370
                    Kijyun = "夜看充"
                Case 190105570
                    Kijyun = "環境"
                Case 190105670, 190105770
                    Kijyun = "感染特"
                ' 個室 is assigned here and by another single code after the blank line below. Both
                ' share one entry.
                Case 190127710
                    Kijyun = "個室"

                Case 190237550
                    Kijyun = "個室"

                Case 190136210
                    Kijyun = "陰圧"
                Case 190105870, 190105970
                    Kijyun = "重境"
                Case 190109970
                    Kijyun = "小環特"
                Case 190120210
                    Kijyun = "療環１"
                Case 190106070
                    Kijyun = "療環２"
                Case 190146210
                    Kijyun = "療改１"
                Case 190146310
                    Kijyun = "療改２"
                Case 190106370
                    Kijyun = "診環"
                Case 190146410
                    Kijyun = "診環改"
                Case 190106570
                    Kijyun = "無菌１"
                Case 190146510
                    Kijyun = "無菌２"
                ' 放室, 放室１ and 放室２ are three different strings. A record matching one of them never
                ' adds to the others' entries.
                Case 190106670
                    Kijyun = "放室"
                Case 190243410
                    Kijyun = "放室１"
                Case 190243510
                    Kijyun = "放室２"
                Case 190106770
                    Kijyun = "重皮潰"
                Case 190110070
                    Kijyun = "緩和"
                Case 190146870
                    Kijyun = "小緩和"
                Case 190206370
                    Kijyun = "栄養緩和"
                Case 190146710
                    Kijyun = "緩和地域"
                Case 190146910
                    Kijyun = "診緩和"
                Case 190106870
                    Kijyun = "精措"
                Case 190206410
                    Kijyun = "精退"
                Case 190106970
                    Kijyun = "精応"
                Case 190107070
                    Kijyun = "精隔"
                Case 190107170
                    Kijyun = "精医管"
                Case 190127810
                    Kijyun = "精移"
                Case 190127910, 190173110
                    Kijyun = "精身"
                Case 190147010
                    Kijyun = "精リエ"
                Case 190136310
                    Kijyun = "強行"
                Case 190136410, 190136510
                    Kijyun = "依存"
                Case 190136610, 190136710
                    Kijyun = "摂障"
                ' The two codes on this line appear in descending order. Select Case tests every
                ' value in the list, so order within one Case line has no effect.
                Case 190191510, 190191410
                    Kijyun = "がん診"
                Case 190191610
                    Kijyun = "小児がん"
                Case 190136810
                    Kijyun = "栄サ"
                Case 190147110
                    Kijyun = "栄サ地域"
                Case 190191770
                    Kijyun = "歯連"
                Case 190120510
                    Kijyun = "安全１"
                Case 190136910
                    Kijyun = "安全２"
                Case 190206670
                    Kijyun = "安全地連１"
                Case 190206770
                    Kijyun = "安全地連２"
                Case 190147210
                    Kijyun = "感向１"
                Case 190147310
                    Kijyun = "感向２"
                Case 190243810
                    Kijyun = "感向３"
                Case 190243770
                    Kijyun = "感指"
                Case 190243970
                    Kijyun = "感連"
                Case 190244070
                    Kijyun = "感サ"
                Case 190147510
                    Kijyun = "患サポ"
                Case 190244110
                    Kijyun = "重支"
                Case 190244210
                    Kijyun = "報管"
                Case 190120610
                    Kijyun = "褥ハイ"
                Case 190173210
                    Kijyun = "褥ハ地域"
                ' ハイ妊娠 and ハイ分娩 each come from two Case lines with different codes. Each pair
                ' merges into one entry.
                Case 190128110
                    Kijyun = "ハイ妊娠"
                Case 190238150
                    Kijyun = "ハイ妊娠"
                Case 190120710
                    Kijyun = "ハイ分娩"
                Case 190238250
                    Kijyun = "ハイ分娩"
                Case 190244310
                    Kijyun = "地分娩"
                Case 190148610
                    Kijyun = "精救紹"
                Case 190148710
                    Kijyun = "精救受"
                Case 190137910
                    Kijyun = "呼ケア"
                Case 190244410
                    Kijyun = "術疼管"
                Case 190206910
                    Kijyun = "後使１"
                Case 190216910
                    Kijyun = "後使２"
                Case 190217010
                    Kijyun = "後使３"
                Case 190192110
                    Kijyun = "病薬実１"
                Case 190192210
                    Kijyun = "病薬実２"
                ' Each デ提 level comes from a pair of codes. デ評 on a later line is a separate
                ' string.
                Case 190149210, 190207010
                    Kijyun = "デ提１"
                Case 190149410, 190207110
                    Kijyun = "デ提２"
                Case 190217510, 190217610
                    Kijyun = "デ提３"
                Case 190217710, 190217810
                    Kijyun = "デ提４"
                Case 190207270
                    Kijyun = "デ評"
                Case 190192310, 190192410
                    Kijyun = "入退支１"
                Case 190192510, 190192610
                    Kijyun = "入退支２"
                Case 190192710
                    Kijyun = "入退支３"
                Case 190192870
                    Kijyun = "地連診計"
                Case 190192910, 190193010
                    Kijyun = "入退支地域"
                Case 190207370
                    Kijyun = "入退支小"
                Case 190217970
                    Kijyun = "入退入１"
                Case 190207470
                    Kijyun = "入退入２"
                ' The 認ケア labels come in pairs of codes. The 減 forms are separate strings, so a
                ' plain level and its 減 form list separately.
                Case 190193110, 190193210
                    Kijyun = "認ケア１"
                Case 190218110, 190218210
                    Kijyun = "認ケア２"
                Case 190193310, 190193410
                    Kijyun = "認ケア３"
                Case 190193510, 190193610
                    Kijyun = "認ケア１減"
                Case 190218310, 190218410
                    Kijyun = "認ケア２減"
                Case 190193710, 190193810
                    Kijyun = "認ケア３減"
                Case 190218510
                    Kijyun = "せハイ"
                Case 190193910
                    Kijyun = "精疾診１"
                Case 190194010
                    Kijyun = "精疾診２"
                ' 精急医配 is reached from any of four codes.
                Case 190194110, 190218610, 190218710, 190218810
                    Kijyun = "精急医配"
                Case 190194210
                    Kijyun = "薬総評加"
                Case 190219010
                    Kijyun = "排自"
                ' After this last Case, control skips the whole Else branch and goes straight to
                ' the list update. No description test or A3 or A4 rule can replace a label chosen
                ' in this Select.
                Case 190219110
                    Kijyun = "地医体"
            End Select

        Else
            ' Mid takes the first four characters, so "A301-2" and "A301(" both land in Case
            ' "A301", and the branch tells them apart by searching the whole field. A field
            ' shorter than four characters matches no Case and gives no label.
            Select Case Mid(dataAry(10), 1, 4)
                ' Every test in this chain reads only field 4, and the first match wins. For
                ' example, a description holding both 救命救急入院料１（ and 小児加算 gets 救命１ and never 小児.
                ' Putting an add-on test above the fee tests would change results for such lines.
                Case "A300"  '救命
                    ' InStr returns 0 when the text is absent and a 1-based position otherwise, so
                    ' >= 1 means "found anywhere". The full-width "（" is part of the search text,
                    ' so a bare fee name without it falls through to the later checks.
                    If InStr(dataAry(4), "救命救急入院料１（") >= 1 Then
                        Kijyun = "救命１"
                    ElseIf InStr(dataAry(4), "救命救急入院料２（") >= 1 Then
                        Kijyun = "救命２"
                    ElseIf InStr(dataAry(4), "救命救急入院料３（") >= 1 Then
                        ' The same fee splits into two labels depending on whether 熱傷 appears
                        ' anywhere in the description.
                        If InStr(dataAry(4), "熱傷") = 0 Then
                            Kijyun = "救命３"
                        Else
                            Kijyun = "救命３熱"
                        End If
                    ElseIf InStr(dataAry(4), "救命救急入院料４（") >= 1 Then
                        If InStr(dataAry(4), "熱傷") = 0 Then
                            Kijyun = "救命４"
                        Else
                            Kijyun = "救命４熱"
                        End If
                    ElseIf InStr(dataAry(4), "精神疾患診断治療初回加算（施設基準適合）") >= 1 Then
                        Kijyun = "精初イ"
                    ElseIf InStr(dataAry(4), "精神疾患診断治療初回加算（イ以外）") >= 1 Then
                        Kijyun = "精初ロ"
                    ElseIf InStr(dataAry(4), "救急体制充実加算１") >= 1 Then
                        Kijyun = "救充１"
                    ElseIf InStr(dataAry(4), "救急体制充実加算２") >= 1 Then
                        Kijyun = "救充２"
                    ElseIf InStr(dataAry(4), "救急体制充実加算３") >= 1 Then
                        Kijyun = "救充３"
                    ElseIf InStr(dataAry(4), "高度医療体制加算") >= 1 Then
                        Kijyun = "高救"
                    ElseIf InStr(dataAry(4), "急性薬毒物中毒加算１") >= 1 Then
                        Kijyun = "薬救１"
                    ElseIf InStr(dataAry(4), "急性薬毒物中毒加算２") >= 1 Then
                        Kijyun = "薬救２"
                    ElseIf InStr(dataAry(4), "小児加算") >= 1 Then
                        Kijyun = "小児"
                    ElseIf InStr(dataAry(4), "早期離床・リハビリテーション加算") >= 1 Then
                        Kijyun = "救早リ"
                    ElseIf InStr(dataAry(4), "早期栄養介入管理加算（救命救急入院料）") >= 1 Then
                        Kijyun = "救早栄"
                    ElseIf InStr(dataAry(4), "早期栄養介入管理加算（経腸栄養）") >= 1 Then
                        Kijyun = "救早経"
                    ElseIf InStr(dataAry(4), "精神疾患診断治療初回加算（退院時）") >= 1 Then
                        Kijyun = "救精助"
                    ElseIf InStr(dataAry(4), "重症患者対応体制強化加算（３") >= 1 Then
                        Kijyun = "救重イ"
                    ElseIf InStr(dataAry(4), "重症患者対応体制強化加算（４") >= 1 Then
                        Kijyun = "救重ロ"
                    ElseIf InStr(dataAry(4), "重症患者対応体制強化加算（８）") >= 1 Then
                        Kijyun = "救重ハ"
                    End If

                Case "A301"  '特定集中治療
                    ' A field of exactly "A301", with no suffix, matches none of these four tests
                    ' and gives no label. "A301(" and each "A301-n" cannot match the same field,
                    ' so the order of these tests does not matter.
                    If InStr(dataAry(10), "A301(") >= 1 Then
                        ' Only lines whose field 10 contains A301( reach this chain. The fee tests
                        ' come before the add-on tests, so a description naming a fee wins over
                        ' any add-on it also mentions.
                        If InStr(dataAry(4), "特定集中治療室管理料１（") >= 1 Then
                            Kijyun = "特集１"
                        ElseIf InStr(dataAry(4), "特定集中治療室管理料２（") >= 1 Then
                            ' This is the same 熱傷 split as under A300. A 特定集中治療室管理料２（ description
                            ' containing 熱傷 anywhere becomes 特集２熱, and one without it becomes 特集２.
                            If InStr(dataAry(4), "熱傷") = 0 Then
                                Kijyun = "特集２"
                            Else
                                Kijyun = "特集２熱"
                            End If
                        ElseIf InStr(dataAry(4), "特定集中治療室管理料３（") >= 1 Then
                            Kijyun = "特集３"
                        ElseIf InStr(dataAry(4), "特定集中治療室管理料４（") >= 1 Then
                            If InStr(dataAry(4), "熱傷") = 0 Then
                                Kijyun = "特集４"
                            Else
                                Kijyun = "特集４熱"
                            End If
                        ElseIf InStr(dataAry(4), "小児加算") >= 1 Then
                            Kijyun = "小児"
                        ElseIf InStr(dataAry(4), "早期離床・リハビリテーション加算") >= 1 Then
                            Kijyun = "特集早リ"
                        ElseIf InStr(dataAry(4), "早期栄養介入管理加算（特定集中治療室管理料）") >= 1 Then
                            Kijyun = "特集早栄"
                        ElseIf InStr(dataAry(4), "早期栄養介入管理加算（経腸栄養）") >= 1 Then
                            Kijyun = "特集早経"
                        ElseIf InStr(dataAry(4), "重症患者対応体制強化加算（３") >= 1 Then
                            Kijyun = "特集重イ"
                        ElseIf InStr(dataAry(4), "重症患者対応体制強化加算（４") >= 1 Then
                            Kijyun = "特集重ロ"
                        ElseIf InStr(dataAry(4), "重症患者対応体制強化加算（８") >= 1 Then
                            Kijyun = "特集重ハ"
                        End If

                    ElseIf InStr(dataAry(10), "A301-2") >= 1 Then
                        ' Each of these four sub-unit chains tests its own fee name first, then
                        ' the shared add-on wordings, and uses the unit's own label prefix. A
                        ' description that matches nothing in its chain gives no label.
                        If InStr(dataAry(4), "ハイケアユニット入院医療管理料１（") >= 1 Then
                            Kijyun = "ハイ１"
                        ElseIf InStr(dataAry(4), "ハイケアユニット入院医療管理料２（") >= 1 Then
                            Kijyun = "ハイ２"
                        ElseIf InStr(dataAry(4), "早期離床・リハビリテーション加算") >= 1 Then
                            Kijyun = "ハイ早リ"
                        ElseIf InStr(dataAry(4), "早期栄養介入管理加算（ハイケア）") >= 1 Then
                            Kijyun = "ハイ早栄"
                        ElseIf InStr(dataAry(4), "早期栄養介入管理加算（経腸栄養）") >= 1 Then
                            Kijyun = "ハイ早経"
                        End If

                    ElseIf InStr(dataAry(10), "A301-3") >= 1 Then
                        If InStr(dataAry(4), "脳卒中ケアユニット入院医療管理料") >= 1 Then
                            Kijyun = "脳ケア"
                        ElseIf InStr(dataAry(4), "早期離床・リハビリテーション加算") >= 1 Then
                            Kijyun = "脳ケア早リ"
                        ElseIf InStr(dataAry(4), "早期栄養介入管理加算（脳卒中ケア）") >= 1 Then
                            Kijyun = "脳ケア早栄"
                        ElseIf InStr(dataAry(4), "早期栄養介入管理加算（経腸栄養）") >= 1 Then
                            Kijyun = "脳ケア早経"
                        End If

                    ElseIf InStr(dataAry(10), "A301-4") >= 1 Then
                        If InStr(dataAry(4), "小児特定集中治療室管理料（") >= 1 Then
                            Kijyun = "小特集"
                        ElseIf InStr(dataAry(4), "早期離床・リハビリテーション加算") >= 1 Then
                            Kijyun = "小特集早リ"
                        ElseIf InStr(dataAry(4), "早期栄養介入管理加算（小児特定集中治療室管理料）") >= 1 Then
                            Kijyun = "小特集早栄"
                        ElseIf InStr(dataAry(4), "早期栄養介入管理加算（経腸栄養）") >= 1 Then
                            Kijyun = "小特集早経"
                        End If
                    End If

                Case "A302"
                    ' Any field-10 value whose first four characters are A302 reaches these tests,
                    ' whatever follows. Only field 4 decides the label, and a description naming
                    ' neither fee gives none.
                    If InStr(dataAry(4), "新生児特定集中治療室管理料１") >= 1 Then
                        Kijyun = "新集１"
                    ElseIf InStr(dataAry(4), "新生児特定集中治療室管理料２") >= 1 Then
                        Kijyun = "新集２"
                    End If

                Case "A303"  '総合周産期特定
                    ' Same split as A301. An "A303-2" line always gets 新治回, whatever its
                    ' description.
                    If InStr(dataAry(10), "A303(") >= 1 Then
                        ' Two wordings of each fee name are accepted and give the same label.
                        If InStr(dataAry(4), "総合周産期特定集中治療室管理料（母体") >= 1 Or InStr(dataAry(4), "総周産集中治療室管理料１（母体") >= 1 Then
                            Kijyun = "産集母"
                        ElseIf InStr(dataAry(4), "総合周産期特定集中治療室管理料（新生") >= 1 Or InStr(dataAry(4), "総周産集中治療室管理料２（新生") >= 1 Then
                            Kijyun = "産集新"
                        ElseIf InStr(dataAry(4), "成育連携支援加算") >= 1 Then
                            Kijyun = "産集成"
                        End If

                    ElseIf InStr(dataAry(10), "A303-2") >= 1 Then
                        Kijyun = "新治回"
                    End If

                ' Every A305 line gets this label, whatever its description.
                Case "A305"
                    Kijyun = "感入管"

                Case "A306"  '特殊疾患入院医療管理料
                    ' The value is trimmed, so trailing spaces do not matter. Only a bare A306
                    ' code gets 特入管; codes with a suffix go on to the description checks.
                    If Trim(dataAry(10)) = "A306" Then
                        Kijyun = "特入管"
                    ElseIf InStr(dataAry(4), "特殊疾患入院医療管理料（医療区分２の患者に相当するもの）") >= 1 Then
                        Kijyun = "２特入管意"
                    ElseIf InStr(dataAry(4), "特殊疾患入院医療管理料（医療区分１の患者に相当するもの）") >= 1 Then
                        Kijyun = "１特入管意"
                    ElseIf InStr(dataAry(4), "重症児（者）受入連携加算（特殊疾患入院医療管理料）") >= 1 Then
                        ' 重受連 comes from several branches and from the code lookup too, but the
                        ' duplicate check keeps a single entry.
                        Kijyun = "重受連"
                    ElseIf InStr(dataAry(4), "特殊疾患入院医療管理料（医療区分２）（重度意識障害等除く）") >= 1 Then '２特入管脳
                        Kijyun = "２特入管脳"
                    ElseIf InStr(dataAry(4), "特殊疾患入院医療管理料（医療区分１）（重度意識障害等除く）") >= 1 Then '１特入管脳
                        Kijyun = "１特入管脳"
                    End If

                Case "A307"  '小児入院医療管理料
                    ' This accepts the exact trimmed name, or the name followed by "（". The name
                    ' followed by any other text falls through to the add-on checks.
                    If Trim(dataAry(4)) = "小児入院医療管理料１" Or InStr(dataAry(4), "小児入院医療管理料１（") >= 1 Then
                        Kijyun = "小入管１"
                    ElseIf Trim(dataAry(4)) = "小児入院医療管理料２" Or InStr(dataAry(4), "小児入院医療管理料２（") >= 1 Then
                        Kijyun = "小入管２"
                    ElseIf Trim(dataAry(4)) = "小児入院医療管理料３" Or InStr(dataAry(4), "小児入院医療管理料３（") >= 1 Then
                        Kijyun = "小入管３"
                    ElseIf Trim(dataAry(4)) = "小児入院医療管理料４" Or InStr(dataAry(4), "小児入院医療管理料４（") >= 1 Then
                        Kijyun = "小入管４"
                    ElseIf Trim(dataAry(4)) = "小児入院医療管理料５" Or InStr(dataAry(4), "小児入院医療管理料５（") >= 1 Then
                        Kijyun = "小入管５"
                    ElseIf InStr(dataAry(4), "重症児受入体制加算") >= 1 Then
                        Kijyun = "重受体"
                    ElseIf InStr(dataAry(4), "無菌治療管理加算１") >= 1 Then
                        Kijyun = "小無１"
                    ElseIf InStr(dataAry(4), "無菌治療管理加算２") >= 1 Then
                        Kijyun = "小無２"
                    ElseIf InStr(dataAry(4), "退院時薬剤情報管理指導連携加算") >= 1 Then
                        Kijyun = "小退連"
                    ElseIf InStr(dataAry(4), "養育支援体制加算") >= 1 Then
                        Kijyun = "小養"
                    ElseIf InStr(dataAry(4), "時間外受入体制強化加算１") >= 1 Then
                        Kijyun = "小時受体１"
                    ElseIf InStr(dataAry(4), "時間外受入体制強化加算２") >= 1 Then
                        Kijyun = "小時受体２"
                    End If

                Case "A308"  '回復期等
                    ' A308( and A308-3 are the only field-10 forms this branch handles. Any other
                    ' value starting A308, such as a bare "A308", leaves Kijyun empty.
                    If InStr(dataAry(10), "A308(") >= 1 Then
                        ' Unlike A306, the code is compared without Trim. A code with trailing
                        ' spaces therefore falls to Case Else and is judged by description, as are
                        ' codes above A308(6).
                        Select Case dataAry(10)
                            Case "A308(1)"
                                Kijyun = "復リ入１"
                            Case "A308(2)"
                                Kijyun = "復リ入２"
                            Case "A308(3)"
                                Kijyun = "復リ入３"
                            Case "A308(4)"
                                Kijyun = "復リ入４"
                            Case "A308(5)"
                                Kijyun = "復リ入５"
                            Case "A308(6)"
                                Kijyun = "復リ入６"
                            Case Else
                                ' Only lines whose code is outside the six exact values reach
                                ' these tests, and the first match wins. A description with none
                                ' of the four texts gives no label.
                                If InStr(dataAry(4), "休日リハビリテーション提供体制加算") >= 1 Then
                                    Kijyun = "休リハ"
                                ElseIf InStr(dataAry(4), "リハビリテーション充実加算") >= 1 Then
                                    Kijyun = "充リハ"
                                ElseIf InStr(dataAry(4), "体制強化加算１") >= 1 Then
                                    Kijyun = "強リハ１"
                                ElseIf InStr(dataAry(4), "体制強化加算２") >= 1 Then
                                    Kijyun = "強リハ２"
                                End If
                        End Select

                    ElseIf InStr(dataAry(10), "A308-3") >= 1 Then
                        ' Listed codes are matched first. The description is read only for codes
                        ' not listed here.
                        Select Case RezeCode
                            ' For example, RezeCode 190209210 on an A308-3 line gives 地包１, with no
                            ' trailing space and no suffix. The 注 suffix tests sit only inside
                            ' Case Else, so codes listed here never get them.
                            Case 190209110, 190209210
                                Kijyun = "地包１"
                            Case 190209510, 190209610
                                Kijyun = "地包２"
                            Case 190209910, 190210010
                                Kijyun = "地包３"
                            Case 190210310, 190210410
                                Kijyun = "地包４"

                            ' No code for 地包管１ is listed in this Select. That label can only come
                            ' from the description fallback, and there it carries a trailing
                            ' space.
                            Case 190209710, 190209810
                                Kijyun = "地包管２"
                            Case 190210110, 190210210
                                Kijyun = "地包管３"
                            Case 190210510, 190210610
                                Kijyun = "地包管４"

                            Case 190249710, 190249810
                                Kijyun = "地包療１"
                            Case 190250510, 190250610
                                Kijyun = "地包療２"
                            Case 190252910, 190253010
                                Kijyun = "地包療３"
                            Case 190253710, 190253810
                                Kijyun = "地包療４"

                            Case 190250110, 190250210
                                Kijyun = "地包管療１"
                            Case 190252110, 190252210
                                Kijyun = "地包管療２"
                            Case 190253310, 190253410
                                Kijyun = "地包管療３"
                            Case 190255310, 190255410
                                Kijyun = "地包管療４"
                            Case 190210710, 190210810
                                Kijyun = "包病１地域"
                            Case 190211110, 190211210
                                Kijyun = "包病２地域"
                            Case 190211510
                                Kijyun = "包病３地域"
                            Case 190211910, 190212010
                                Kijyun = "包病４地域"

                            Case 190210910, 190211010
                                Kijyun = "包入１地域"
                            Case 190211310
                                Kijyun = "包入２地域"
                            Case 190211710, 190211810
                                Kijyun = "包入３地域"
                            Case 190212110, 190212210
                                Kijyun = "包入４地域"

                            Case 190177070
                                Kijyun = "包看補"
                            Case 190262870
                                Kijyun = "包看充"
                            ' The circled digits and the half-width 400 are part of these labels.
                            ' Two codes lead to 包急支転400以①; every other label here has one code.
                            Case 190212370, 190262970
                                Kijyun = "包急支転400以①"
                            Case 190263070
                                Kijyun = "包急支転400以②"
                            Case 190263170
                                Kijyun = "包急支転400未①"
                            Case 190263270
                                Kijyun = "包急支転400未②"
                            Case 190263370
                                Kijyun = "包在支転介老"
                            Case 190263470
                                Kijyun = "包在支転自"
                            Case 190212570
                                Kijyun = "包看職夜配"
                            Case 190212670
                                Kijyun = "包夜看特定減"
                            Case Else
                                ' Only the presence of 療養病床 decides between the ward labels and
                                ' the 療 labels. Both halves search for the same names.
                                If InStr(dataAry(4), "療養病床") = 0 Then
                                    '地域包括ケア病棟
                                    If InStr(dataAry(4), "地域包括ケア病棟入院料１") >= 1 Then
                                        ' The trailing space is part of the label, so this
                                        ' fallback never merges with "地包１" from the code lookup
                                        ' above, and the list can show both. These Ifs are
                                        ' independent, so the last matching name wins. For
                                        ' example, a description with both 病棟入院料１ and 入院医療管理料２
                                        ' ends as "地包管２ ".
                                        Kijyun = "地包１ "
                                    End If
                                    If InStr(dataAry(4), "地域包括ケア病棟入院料２") >= 1 Then
                                        Kijyun = "地包２ "
                                    End If
                                    If InStr(dataAry(4), "地域包括ケア病棟入院料３") >= 1 Then
                                        Kijyun = "地包３ "
                                    End If
                                    If InStr(dataAry(4), "地域包括ケア病棟入院料４") >= 1 Then
                                        Kijyun = "地包４ "
                                    End If

                                    ' The four 入院医療管理料 tests run after all four 病棟入院料 tests.
                                    ' Whenever a description holds one name of each kind, the 地包管
                                    ' label is the one kept.
                                    If InStr(dataAry(4), "地域包括ケア入院医療管理料１") >= 1 Then
                                        Kijyun = "地包管１ "
                                    End If
                                    If InStr(dataAry(4), "地域包括ケア入院医療管理料２") >= 1 Then
                                        Kijyun = "地包管２ "
                                    End If
                                    If InStr(dataAry(4), "地域包括ケア入院医療管理料３") >= 1 Then
                                        Kijyun = "地包管３ "
                                    End If
                                    If InStr(dataAry(4), "地域包括ケア入院医療管理料４") >= 1 Then
                                        Kijyun = "地包管４ "
                                    End If

                                Else
                                    '地域包括ケア療養病棟
                                    If InStr(dataAry(4), "地域包括ケア病棟入院料１") >= 1 Then
                                        ' These are the same eight searches in the same order as
                                        ' the ward half above, so the same last-match rule
                                        ' applies. Only the labels differ, each carrying 療 and a
                                        ' trailing space.
                                        Kijyun = "地包療１ "
                                    End If
                                    If InStr(dataAry(4), "地域包括ケア病棟入院料２") >= 1 Then
                                        Kijyun = "地包療２ "
                                    End If
                                    If InStr(dataAry(4), "地域包括ケア病棟入院料３") >= 1 Then
                                        Kijyun = "地包療３ "
                                    End If
                                    If InStr(dataAry(4), "地域包括ケア病棟入院料４") >= 1 Then
                                        Kijyun = "地包療４ "
                                    End If

                                    If InStr(dataAry(4), "地域包括ケア入院医療管理料１") >= 1 Then
                                        Kijyun = "地包管療１ "
                                    End If
                                    If InStr(dataAry(4), "地域包括ケア入院医療管理料２") >= 1 Then
                                        Kijyun = "地包管療２ "
                                    End If
                                    If InStr(dataAry(4), "地域包括ケア入院医療管理料３") >= 1 Then
                                        Kijyun = "地包管療３ "
                                    End If
                                    If InStr(dataAry(4), "地域包括ケア入院医療管理料４") >= 1 Then
                                        Kijyun = "地包管療４ "
                                    End If

                                End If

                                ' The note suffixes are appended, not assigned, and each ends in a
                                ' space so they stay apart. For example, "地包３ " plus 注９ gives "地包３
                                ' 包注９適 ". If no base name matched, the label is the suffix alone.
                                ' Every distinct combination becomes its own list entry.
                                If InStr(dataAry(4), "注９") >= 1 Then
                                    Kijyun += "包注９適 "
                                End If

                                ' "注１０" does not occur inside "注１１" or "注１２", so these tests do
                                ' not overlap, and several can add to the same label.
                                If InStr(dataAry(4), "注１０") >= 1 Then
                                    Kijyun += "包注10適 "
                                End If

                                ' For example, a description with 注１０ and 注１２ but no base name
                                ' ends as "包注10適 包注12適 ". It becomes one list entry distinct from
                                ' either suffix alone.
                                If InStr(dataAry(4), "注１１") >= 1 Then
                                    Kijyun += "包注11適 "
                                End If

                                If InStr(dataAry(4), "注１２") >= 1 Then
                                    Kijyun += "包注12適 "
                                End If

                        End Select

                    End If

                Case "A309"  '障がい
                    ' This is an exact match on field 10. A309(3) gives 重受連, which is shared with
                    ' other branches.
                    Select Case dataAry(10)
                        ' The comparison uses the untrimmed field, so "A309(1) " with a trailing
                        ' space falls to Case Else and is judged by its description.
                        Case "A309(1)"
                            Kijyun = "特疾１"
                        Case "A309(2)"
                            Kijyun = "特疾２"
                        Case "A309(3)"
                            Kijyun = "重受連"
                        Case Else
                            ' The closing bracket right after 重度意識障害 stops these four from
                            ' matching the 等除く wording below, so neither group can catch the
                            ' other's lines.
                            If InStr(dataAry(4), "特殊疾患病棟入院料１（医療区分２）（重度意識障害）") >= 1 Then
                                ' The first match in this chain wins. The 医療区分２ test comes before
                                ' the 医療区分１ test for each fee number, and their bracket texts
                                ' differ, so neither can catch the other's lines.
                                Kijyun = "２特疾１意"
                            ElseIf InStr(dataAry(4), "特殊疾患病棟入院料１（医療区分１）（重度意識障害）") >= 1 Then
                                Kijyun = "１特疾１意"
                            ElseIf InStr(dataAry(4), "特殊疾患病棟入院料２（医療区分２）（重度意識障害）") >= 1 Then
                                Kijyun = "２特疾２意"
                            ElseIf InStr(dataAry(4), "特殊疾患病棟入院料２（医療区分１）（重度意識障害）") >= 1 Then
                                Kijyun = "１特疾２意"

                            ElseIf InStr(dataAry(4), "特殊疾患病棟入院料１（医療区分２）（重度意識障害等除く）") >= 1 Then
                                Kijyun = "２特疾１脳"
                            ElseIf InStr(dataAry(4), "特殊疾患病棟入院料１（医療区分１）（重度意識障害等除く）") >= 1 Then
                                Kijyun = "１特疾１脳"
                            ElseIf InStr(dataAry(4), "特殊疾患病棟入院料２（医療区分２）（重度意識障害等除く）") >= 1 Then
                                Kijyun = "２特疾２脳"
                            ElseIf InStr(dataAry(4), "特殊疾患病棟入院料２（医療区分１）（重度意識障害等除く）") >= 1 Then
                                Kijyun = "１特疾２脳"
                            End If
                    End Select

                Case "A310"  '緩和
                    ' 緩和１ and 緩和２ are different strings from 緩和, which the code lookup assigns.
                    ' Records from the two paths show as separate entries.
                    If InStr(dataAry(4), "緩和ケア病棟入院料１") >= 1 Then
                        Kijyun = "緩和１"
                    ElseIf InStr(dataAry(4), "緩和ケア病棟入院料２") >= 1 Then
                        Kijyun = "緩和２"
                    ElseIf InStr(dataAry(4), "緩和ケア病棟緊急入院初期加算") >= 1 Then
                        Kijyun = "緩和緊入"
                    ElseIf InStr(dataAry(4), "緩和ケア疼痛評価加算") >= 1 Then
                        Kijyun = "緩和疼"
                    End If

                Case "A311"
                    ' As with A301, A311 uses field 10 to choose among four chains. A value with
                    ' none of the four forms gives no label.
                    If InStr(dataAry(10), "A311(") >= 1 Then
                        ' The day-range wordings and the 精神科救急入院料１/２ wordings map to the same
                        ' labels, so either form shows as one entry.
                        If InStr(dataAry(4), "精神科救急急性期医療入院料（３０日以内）") >= 1 Then
                            Kijyun = "精救１"
                        ElseIf InStr(dataAry(4), "精神科救急急性期医療入院料（３１日以上６０日以内）") >= 1 Then
                            Kijyun = "精救２"
                        ElseIf InStr(dataAry(4), "精神科救急急性期医療入院料（６１日以上９０日以内）") >= 1 Then
                            Kijyun = "精救３"
                        ElseIf InStr(dataAry(4), "精神科救急入院料１") >= 1 Then
                            Kijyun = "精救１"
                        ElseIf InStr(dataAry(4), "精神科救急入院料２") >= 1 Then
                            Kijyun = "精救２"
                        ElseIf InStr(dataAry(4), "院内標準診療計画加算") >= 1 Then
                            Kijyun = "精院計"
                        ElseIf InStr(dataAry(4), "非定型抗精神病薬加算") >= 1 Then
                            Kijyun = "非精"
                        ElseIf InStr(dataAry(4), "看護職員夜間配置加算") >= 1 Then
                            Kijyun = "精看職夜配"
                        ElseIf InStr(dataAry(4), "精神科救急医療体制加算１") >= 1 Then
                            Kijyun = "精救体１"
                        ElseIf InStr(dataAry(4), "精神科救急医療体制加算２") >= 1 Then
                            Kijyun = "精救体２"
                        ElseIf InStr(dataAry(4), "精神科救急医療体制加算３") >= 1 Then
                            Kijyun = "精救体３"
                        End If

                    ElseIf InStr(dataAry(10), "A311-2") >= 1 Then
                        ' Under A311-2 only two fees and two add-ons are recognised. The
                        ' 看護職員夜間配置加算 wording gives nothing here, though it does under A311( and
                        ' A311-3.
                        If InStr(dataAry(4), "精神科急性期治療病棟入院料１") >= 1 Then
                            Kijyun = "精急１"
                        ElseIf InStr(dataAry(4), "精神科急性期治療病棟入院料２") >= 1 Then
                            Kijyun = "精急２"
                        ElseIf InStr(dataAry(4), "院内標準診療計画加算") >= 1 Then
                            Kijyun = "精院計"
                        ElseIf InStr(dataAry(4), "非定型抗精神病薬加算") >= 1 Then
                            Kijyun = "非精"
                        End If

                    ElseIf InStr(dataAry(10), "A311-3") >= 1 Then
                        ' 精院計 and 非精 come out of three A311 chains and the A312 and A318 branches
                        ' too. Each merges into a single entry.
                        If InStr(dataAry(4), "精神科救急・合併症入院料") >= 1 Then
                            Kijyun = "精合"
                        ElseIf InStr(dataAry(4), "院内標準診療計画加算") >= 1 Then
                            Kijyun = "精院計"
                        ElseIf InStr(dataAry(4), "非定型抗精神病薬加算") >= 1 Then
                            Kijyun = "非精"
                        ElseIf InStr(dataAry(4), "看護職員夜間配置加算") >= 1 Then
                            Kijyun = "精看職夜配"
                        End If

                    ElseIf InStr(dataAry(10), "A311-4") >= 1 Then
                        ' For A311-4 only the base fee is recognised; other descriptions give no
                        ' label.
                        If InStr(dataAry(4), "児童・思春期精神科入院医療管理料") >= 1 Then
                            Kijyun = "児春"
                        End If
                    End If

                Case "A312"  '精神療養
                    ' Only the exact trimmed name gets 精療. A description with more text goes on to
                    ' the add-on checks.
                    If Trim(dataAry(4)) = "精神療養病棟入院料" Then
                        Kijyun = "精療"
                    ElseIf InStr(dataAry(4), "退院調整加算") >= 1 Then
                        ' The same 退院調整加算 text gives 精療退支 here and 認退支 under A314. The label
                        ' depends on the branch chosen by field 10, not on the description alone.
                        Kijyun = "精療退支"
                    ElseIf InStr(dataAry(4), "重症者加算１") >= 1 Then
                        Kijyun = "重症１"
                    ElseIf InStr(dataAry(4), "重症者加算２") >= 1 Then
                        Kijyun = "重症２"
                    ElseIf InStr(dataAry(4), "非定型抗精神病薬加算") >= 1 Then
                        ' This 非精 is the same string as in the A311 chains and A318, so it adds no
                        ' entry if one already exists.
                        Kijyun = "非精"
                    ElseIf InStr(dataAry(4), "精神保健福祉士配置加算") >= 1 Then
                        Kijyun = "精福"

                    End If

                Case "A314"  '認知症
                    ' The fee tests come first, so a description naming a fee and an add-on gets
                    ' the fee label.
                    If InStr(dataAry(4), "認知症治療病棟入院料１") >= 1 Then
                        Kijyun = "認知１"
                    ElseIf InStr(dataAry(4), "認知症治療病棟入院料２") >= 1 Then
                        Kijyun = "認知２"
                    ElseIf InStr(dataAry(4), "退院調整加算") >= 1 Then
                        Kijyun = "認退支"
                    ElseIf InStr(dataAry(4), "認知症夜間対応加算") >= 1 Then
                        Kijyun = "認夜"
                    End If

                Case "A317"  '一般（障害者等除く）
                    ' 特定一般病棟入院料１ does not occur inside the 地域包括ケア wordings tested below, because
                    ' those put a bracket straight after 入院料. So these first two tests cannot
                    ' capture those lines.
                    If InStr(dataAry(4), "特定一般病棟入院料１") >= 1 Then
                        Kijyun = "特般１"
                    ElseIf InStr(dataAry(4), "特定一般病棟入院料２") >= 1 Then
                        Kijyun = "特般２"
                    ElseIf InStr(dataAry(4), "特定一般病棟入院料（地域包括ケア１）") >= 1 Then
                        ' 包１ to 包４ are different strings from the 地包 labels of the A308-3 branch,
                        ' so they list separately.
                        Kijyun = "包１"
                    ElseIf InStr(dataAry(4), "特定一般病棟入院料（地域包括ケア２）") >= 1 Then
                        Kijyun = "包２"
                    ElseIf InStr(dataAry(4), "特定一般病棟入院料（地域包括ケア３）") >= 1 Then
                        Kijyun = "包３"
                    ElseIf InStr(dataAry(4), "特定一般病棟入院料（地域包括ケア４）") >= 1 Then
                        Kijyun = "包４"

                    ElseIf InStr(dataAry(4), "特定一般病棟・療養病棟入院料１（Ａ）") >= 1 Then
                        ' These labels repeat ones from the code lookup. The text is identical,
                        ' full-width letters included, so the duplicate check keeps one entry.
                        Kijyun = "療１例Ａ"
                    ElseIf InStr(dataAry(4), "特定一般病棟・療養病棟入院料１（Ｂ）") >= 1 Then
                        Kijyun = "療１例Ｂ"
                    ElseIf InStr(dataAry(4), "特定一般病棟・療養病棟入院料１（Ｃ）") >= 1 Then
                        Kijyun = "療１例Ｃ"
                    ElseIf InStr(dataAry(4), "特定一般病棟・療養病棟入院料１（Ｄ）") >= 1 Then
                        Kijyun = "療１例Ｄ"
                    ElseIf InStr(dataAry(4), "特定一般病棟・療養病棟入院料１（Ｅ）") >= 1 Then
                        Kijyun = "療１例Ｅ"
                    ElseIf InStr(dataAry(4), "特定一般病棟・療養病棟入院料１（Ｆ）") >= 1 Then
                        Kijyun = "療１例Ｆ"
                    ElseIf InStr(dataAry(4), "特定一般病棟・療養病棟入院料１（Ｇ）") >= 1 Then
                        Kijyun = "療１例Ｇ"
                    ElseIf InStr(dataAry(4), "特定一般病棟・療養病棟入院料１（Ｈ）") >= 1 Then
                        Kijyun = "療１例Ｈ"
                    ElseIf InStr(dataAry(4), "特定一般病棟・療養病棟入院料１（Ｉ）") >= 1 Then
                        Kijyun = "療１例Ｉ"

                    ElseIf InStr(dataAry(4), "救急・在宅等支援病床初期加算") >= 1 Then
                        ' 病初 is the same string the code lookup assigns, so the two sources share
                        ' one entry.
                        Kijyun = "病初"
                    ElseIf InStr(dataAry(4), "一般病棟看護必要度評価加算") >= 1 Then
                        Kijyun = "一看評"
                    ElseIf InStr(dataAry(4), "重症児（者）受入連携加算") >= 1 Then
                        ' The search text here has no ward name in brackets, unlike the A306 test,
                        ' so any 重受連 wording reaching this point matches.
                        Kijyun = "重受連"
                    End If

                Case "A318"  '地域移行
                    ' Same rule as A312: only the exact trimmed name gets the base label.
                    If Trim(dataAry(4)) = "地域移行機能強化病棟入院料" Then
                        ' The add-on tests below run only when the trimmed description is not
                        ' exactly the fee name.
                        Kijyun = "地移"
                    ElseIf InStr(dataAry(4), "非定型抗精神病薬加算") >= 1 Then
                        Kijyun = "非精"
                    ElseIf InStr(dataAry(4), "重症者加算１") >= 1 Then
                        Kijyun = "重症１"
                    ElseIf InStr(dataAry(4), "重症者加算２") >= 1 Then
                        Kijyun = "重症２"

                    End If

                Case "A319"  '特定機能
                    ' Only the one fee name is recognised under A319. Any other A319 description
                    ' leaves Kijyun empty.
                    If InStr(dataAry(4), "特定機能病院リハビリテーション病棟入院料") >= 1 Then
                        Kijyun = "特リハ"
                    End If

                Case "A400"  '短手
                    ' The first two tests search full fee names. The third searches the short form
                    ' 短手３ in the description itself, so only a description containing that exact
                    ' text gets this label.
                    If InStr(dataAry(4), "短期滞在手術等基本料１") >= 1 Then
                        Kijyun = "短手１"
                    ElseIf InStr(dataAry(4), "短期滞在手術等基本料２") >= 1 Then
                        Kijyun = "短手２"
                    ElseIf InStr(dataAry(4), "短手３") >= 1 Then
                        Kijyun = "短手３"
                    End If


            End Select

        End If

        ' Only a non-empty label reaches the list.
        If Kijyun <> "" Then
            ' Both variables are declared inside this block because they are used only when there
            ' is a label to add.
            Dim i As Integer
            Dim lvi As ListViewItem

            ' The scan compares the label against every existing entry on each call.
            If lsvNSKijyun.Items.Count >= 1 Then
                ' The loop stops early through Exit Sub at the first match. Otherwise it runs
                ' through every row, so the check costs one comparison per existing entry on each
                ' call.
                For i = 0 To lsvNSKijyun.Items.Count - 1
                    ' The check reads SubItems(1), so every item in lsvNSKijyun must have a second
                    ' sub-item, or this line throws ArgumentOutOfRangeException. The match is on
                    ' exact text, so "地包１" and "地包１ " count as different labels.
                    If lsvNSKijyun.Items(i).SubItems(1).Text = Kijyun Then
                        ' Leaves the whole method, so the list is unchanged when the label is
                        ' already present.
                        Exit Sub
                    End If
                Next
            End If

            ' The item text and its second sub-item both hold Kijyun.
            lvi = New ListViewItem(Kijyun)
            ' The With block shortens only the Items.Add call. The sub-item is added through lvi
            ' directly.
            With lsvNSKijyun
                ' The item is added before its sub-item. lvi is the same object the list now
                ' holds, so the later SubItems.Add gives the stored row the column that the
                ' duplicate check reads on the next call.
                .Items.Add(lvi)
                ' Adds SubItems(1), the column the duplicate check compares.
                lvi.SubItems.Add(Kijyun)
            End With

        End If


    End Sub
#End Region


End Class
