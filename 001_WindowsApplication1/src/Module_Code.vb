' Holds shared lookup tables of Japanese display text for departments, receipt codes, units,
' outcomes and patient fields. Each table is read by using a numeric code directly as the array
' index, so an entry's position is its meaning, and inserting or removing an element shifts every
' later code. Most tables keep index 0 as an empty or "(なし)" entry for an absent code.
' RezeptDataClear resets the shared receipt arrays to one empty element each.
Imports System.Data.SqlClient
Imports System.Math

Partial Module Module_Code


#Region "医科コード１・２"
    ''' <summary>
    ''' Department names by code, 40 entries covering indices 0 to 39. Codes 0, 29 and 32 hold empty
    ''' strings, so looking them up prints a blank rather than failing. For example, code 27 yields
    ''' 耳鼻いんこう科.
    ''' </summary>
    Public Kamei() As String = {"", "内科", "精神科", "神経科", "神経内科", "呼吸器科", "消化器科",
                                                "胃腸科", "循環器科", "小児科", "外科",
                                                "整形外科", "形成外科", "美容外科", "脳神経外科",
                                                "呼吸器外科", "心臓血管外科", "小児外科", "皮膚ひ尿器科",
                                                "皮膚科", "ひ尿器科", "性病科", "こう門科", "産婦人科",
                                                "産科", "婦人科", "眼科", "耳鼻いんこう科",
                                                "気管食道科", "", "放射線科", "麻酔科", "", "心療内科",
                                                "アレルギー科", "リウマチ科", "リハビリテーション科",
                                                "病理診断科", "臨床検査科", "救急科"}
    ''' <summary>
    ''' Same positions as Kamei, with ★ added in front of some names. Any change to one of the three
    ''' department tables must be made at the same index in the other two, or the same code will
    ''' show different departments.
    ''' </summary>
    Public Kamei2() As String = {"", "内科", "精神科", "★神経科", "★神経内科", "★呼吸器科", "★消化器科",
                                                "★胃腸科", "★循環器科", "小児科", "外科",
                                                "★整形外科", "★形成外科", "★美容外科", "★脳神経外科",
                                                "★呼吸器外科", "★心臓血管外科", "★小児外科", "★皮膚ひ尿器科",
                                                "皮膚科", "ひ尿器科", "★性病科", "★こう門科", "産婦人科",
                                                "★産科", "★婦人科", "眼科", "耳鼻いんこう科",
                                                "★気管食道科", "", "放射線科", "麻酔科", "", "★心療内科",
                                                "アレルギー科", "リウマチ科", "リハビリテーション科",
                                                "病理診断科", "臨床検査科", "救急科"}

    ''' <summary>
    ''' Same layout as Kamei except two shortened names: code 16 gives 心血外科 and code 27 gives 耳鼻科.
    ''' </summary>
    Public KameiRyaku() As String = {"", "内科", "精神科", "神経科", "神経内科", "呼吸器科", "消化器科",
                                                "胃腸科", "循環器科", "小児科", "外科",
                                                "整形外科", "形成外科", "美容外科", "脳神経外科",
                                                "呼吸器外科", "心血外科", "小児外科", "皮膚ひ尿器科",
                                                "皮膚科", "ひ尿器科", "性病科", "こう門科", "産婦人科",
                                                "産科", "婦人科", "眼科", "耳鼻科",
                                                "気管食道科", "", "放射線科", "麻酔科", "", "心療内科",
                                                "アレルギー科", "リウマチ科", "リハビリテーション科",
                                                "病理診断科", "臨床検査科", "救急科"}

    ''' <summary>
    ''' Index 0 is "(なし)", so code 0 selects nothing; SeiCode, SyochiCode and SippeiCode follow the
    ''' same rule.
    ''' </summary>
    Public BuiCode() As String = {"(なし)", "頭頸部", "胸部", "腹部", "呼吸器", "消化器", "循環器",
                                                "気管食道", "肛門", "血管", "心臓血管", "腎臓", "脳神経",
                                                "神経", "血液", "乳腺", "内分泌", "代謝", "頭部", "頸部",
                                                "気管", "気管支", "肺", "食道", "胃腸", "十二指腸", "小腸",
                                                "大腸", "肝臓", "胆のう", "膵臓", "心臓", "脳", "脂質代謝"}

    Public SeiCode() As String = {"(なし)", "男性", "女性", "小児", "老人", "周産期", "新生児",
                                                "児童", "思春期", "老年", "高齢者"}

    ''' <summary>
    ''' 20 entries, 0 to 19. Similar-looking names such as 透析 (6) and 人工透析 (13) are separate codes
    ''' and must not be merged.
    ''' </summary>
    Public SyochiCode() As String = {"(なし)", "整形", "形成", "美容", "心療", "薬物療法", "透析",
                                                "移植", "光学医療", "生殖医療", "疼痛緩和", "漢方", "化学療法",
                                                "人工透析", "臓器移植", "骨髄移植", "内視鏡", "不妊治療",
                                                "緩和ケア", "ペインクリニック"}

    Public SippeiCode() As String = {"(なし)", "感染症", "腫瘍", "糖尿病", "アレルギー疾患", "性感染症", "がん"}

    '厚生は１３〜、社保１０〜
    Public KOJNo() As String = {"13", "14", "18", "29", "30", "10", "11", "20", "21", "15", "16",
                                 "24", "22", "28", "17", "79", "19", "23", "52", "54", "51", "38",
                                 "53", "66", "62", "25", "12"}

#End Region


#Region "患者用コードとか"
    ''' <summary>
    ''' Index 0 is blank for an unknown sex, 1 is 男 and 2 is 女.
    ''' </summary>
    Public Seibetu() As String = {"", "男", "女"}
    ''' <summary>
    ''' Start year of each era. Seireki(i-1) pairs with Gengou(i), because Gengou has an extra blank
    ''' at index 0. With era year 1 being that start year, 平成10 is 1989 + 10 - 1 = 1998.
    ''' </summary>
    Public Seireki() As Integer = {1868, 1912, 1926, 1989}
    Public Gengou() As String = {"", "明治", "大正", "昭和", "平成"}

    ''' <summary>
    ''' Index 0 blank; codes 1 to 3 give the text for each reason.
    ''' </summary>
    Public Jiyuu() As String = {"", "職務上", "下船後３月以内", "通勤災害"}

    ''' <summary>
    ''' Index 0 blank; codes 1 to 3 give 減額, 免除 and 支払猶予.
    ''' </summary>
    Public Genmen() As String = {"", "減 額", "免 除", "支払猶予"}

#End Region


#Region "特記事項コード　レセプトデータ２８〜３４桁目"

    ''' <summary>
    ''' 106 entries, indexed by the two-digit special-note code read from the receipt record. For
    ''' example, "01" gives 公 and 96 gives 災１. Codes without their own text return 未対応, so any value
    ''' from 0 to 105 resolves to a string, but 106 or more throws IndexOutOfRangeException.
    ''' </summary>
    Public Tokki() As String = {"未対応", "公", "長", "長処", "後保", "高度", "未対応", "老併", "老健", "施", "第三", "薬治",
                                             "器治", "先進", "制超", "経過", "長２", "上位", "一般", "低所", "二割", "高半", "多上", "多一",
                                             "多低", "出産", "区ア", "区イ", "区ウ", "区エ", "区オ", "多ア", "多イ", "多ウ", "多エ", "多オ",
                                             "加治", "申出", "医併", "医療", "未対応", "区カ", "区キ", "多カ", "多キ", "未対応", "未対応", "未対応",
                                             "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応",
                                             "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応",
                                             "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応",
                                             "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応",
                                             "災１", "災２", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応", "未対応"}

#End Region


#Region "病名マスタ　レセプト尾用"
    ''' <summary>
    ''' 11 entries; indices 0, 3 to 6 and 10 give empty text.
    ''' </summary>
    Public ByotouName() As String = {"", "精神", "結核", "", "", "", "", "療養", "複合", "複療", ""}
#End Region


#Region "レセプト摘要欄内容　転帰　（入院中）"
    ''' <summary>
    ''' Both 0 and 1 are blank, so only codes 2 to 4 print an outcome.
    ''' </summary>
    Public TenkiNameIka() As String = {"", "", "治　癒", "死　亡", "中　止"}
#End Region

#Region "ＤＰＣ　print用転帰"
    ''' <summary>
    ''' DPC outcome codes 0 to 9, with 0 blank.
    ''' </summary>
    Public TenkiNameDPC() As String = {"", "治　癒", "軽　快", "寛　解", "不　変", "増　悪", "死　亡", "外死亡", "（欠）", "その他"}
#End Region

#Region "患者状態"
    Public KanjyaJyotai() As String = {"", "妊婦"}
#End Region


#Region "単位コード（算定用）"
    ''' <summary>
    ''' Unit names indexed by unit code. A long run of empty strings separates the first group,
    ''' ending at カセット, from a second group starting at 分画. Keeping every blank preserves the codes
    ''' of the later entries.
    ''' </summary>
    Public TanniName() As String = {"", "分", "回", "種", "箱", "巻", "枚", "本", "組", "セット",
                                                    "個", "裂", "方向", "トローチ", "アンプル", "カプセル",
                                                    "錠", "丸", "包", "瓶", "袋", "瓶（袋）", "管", "シリンジ", "回分",
                                                    "テスト分", "ガラス筒", "桿錠", "単位", "万単位", "フィート",
                                                    "滴", "ｍｇ", "ｇ", "Ｋｇ", "ｃｃ", "ｍＬ", "Ｌ", "ｍＬＶ",
                                                    "バイアル", "ｃｍ", "ｃｍ２", "ｍ", "μＣｉ", "ｍＣｉ",
                                                    "μｇ", "管（瓶）", "筒", "ＧＢｑ", "ＭＢｑ", "ＫＢｑ",
                                                    "キット", "国際単位", "患者当り", "気圧", "缶", "手術当り",
                                                    "容器", "ｍＬ（ｇ）", "ブリスター", "シート", "カセット", "", "",
                                                    "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                                                    "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                                                    "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                                                    "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                                                    "分画", "染色", "種類", "株", "菌株", "照射", "臓器", "件", "部位", "肢",
                                                    "局所", "種目", "スキャン", "コマ", "処理", "指", "歯", "面", "側", "個所",
                                                    "日", "椎間", "筋", "菌種", "項目", "箇所", "椎弓", "食", "根管", "３分の１顎",
                                                    "月", "入院初日", "入院中", "退院時", "初回", "口腔", "顎", "週", "窩洞", "神経",
                                                    "一連", "２週", "２月", "３月", "４月", "６月", "１２月", "５年", "妊娠中", "検査当り",
                                                    "１疾患当り", "", "装置", "１歯１回", "１口腔１回", "床", "１顎１回", "椎体", "初診時", "１分娩当り",
                                                    "２年", "年度", "", "", ""}
#End Region

#Region "医科点数表　歯科用"
#End Region

#Region "医科算定除外コード"
    ''' <summary>
    ''' Index 0 "(なし)" means no exclusion applies; 1 to 11 give the full reason text for display.
    ''' </summary>
    Public IkaSanteiCode() As String = {"(なし)", "入院後２４時間以内に死亡したため", "生後１週間以内に死亡したため", "評価療養又は患者申出療養を受ける患者であるため",
                                                        "臓器移植を受ける患者であるため", "包括評価の対象とならない入院料を算定する患者であるため", "厚生労働大臣が別に定める者（特定の手術等）の患者であるため",
                                                        "厚生労働大臣が別に定める者（短期滞在手術等基本料３）の患者であるため", "厚生労働大臣が別に定める者（告示別表一に掲げる薬剤）の患者であるため",
                                                        "医科点数表算定コードに該当するため", "入院期間３を超えて入院しているため", "地域包括ケア病棟入院料を届け出る病棟に転棟したため"}
#End Region


    '大分類アルファベット１〜Ｎ
    Public SinKubunAlpha() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N"}
    ''' <summary>
    ''' Parallel to SinKubunAlpha: the same index gives the section letter and its name. For
    ''' example, index 5 gives "F" and 投薬. Unlike most tables here, index 0 is a real entry.
    ''' </summary>
    Public SinKubunName() As String = {"基本診療料", "医学管理等", "在宅医療", "検査", "画像診断", "投薬", "注射",
                                                "リハビリテーション", "精神科専門療法", "処置", "手術", "麻酔",
                                                "放射線治療", "病理診断"}

    Public Tenka() As String = {"", "転科なし", "転科あり"}

#Region "入外区分"
    ''' <summary>
    ''' Index 0 blank; 1 to 3 are the admission types.
    ''' </summary>
    Public NyuinKubun() As String = {"", "予定入院", "緊急入院", "緊急入院（２以外の場合）"}
#End Region

#Region "入院区分"
    ''' <summary>
    ''' Index 0 blank; 1 to 3 give 入１ to 入３.
    ''' </summary>
    Public NyuinKikanKubun() As String = {"", "入１", "入２", "入３"}
#End Region

#Region "RezeptData　初期化"
    ''' <summary>
    ''' ReDim without Preserve drops all existing contents and leaves each array with exactly one
    ''' element.
    ''' </summary>
    Public Sub RezeptDataClear()
        ReDim RezeptData(0)
        ReDim RInfo(0)
        ReDim RezeptContents(0)
        ' ReDim leaves string elements as Nothing, so element 0 of both string arrays is set to ""
        ' to let later code concatenate or compare it without a null check; RInfo(0) keeps its
        ' default value.
        RezeptData(0) = ""
        RezeptContents(0) = ""
    End Sub
#End Region

End Module
