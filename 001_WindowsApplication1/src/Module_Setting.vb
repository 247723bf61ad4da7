' Holds the application's shared state in one module: program identity and folders, the files kept
' in the network folder, login and staff data, patient-ID processing settings, window layouts,
' filter criteria, master-table records, claim-record structures with their running totals,
' display colours and a public-holiday table. As a Module, every member is Shared, so all forms
' and routines read and write the same single copy by bare name. Fields are initialized in
' declaration order when the module is first touched, which is why fields derived from ProcFolder
' or ER3_NetFiles sit below them. Most arrays start with one slot or a single empty string, so
' they are never Nothing before first use.
Option Strict Off
Option Explicit On

''' <summary>
''' A Module cannot be instantiated. Its fields live for the whole process and are reached without
''' qualification, so renaming or retyping one affects every file that names it.
''' </summary>
Module Module_Setting
    Public ProcName As String = "E-Rezept 3"
    ''' <summary>
    ''' Read from the assembly's version information through My.Application.Info during module
    ''' initialization, so its starting value comes from the built executable.
    ''' </summary>
    Public ProcVer As System.Version = My.Application.Info.Version
    ''' <summary>
    ''' Built from the executable's startup folder passed through PathYenCheck. NetworkFolder and
    ''' MainFolder copy this value, so it must stay declared above them. An exception thrown by
    ''' PathYenCheck here would surface as a TypeInitializationException on the first use of any
    ''' member of this module.
    ''' </summary>
    Public ProcFolder As String = PathYenCheck(Application.StartupPath)

    ''' <summary>
    ''' Twenty-six names in a fixed order: two executables, two ini files, a schedule file, seven
    ''' ER3MST_ files, and fourteen DPC csv files in A/B pairs. The ER3MST_ letters B, Z, S, Y, T, C
    ''' and K are the same letters used by the Mst?DataA and Mst?D arrays below.
    ''' ER3_NetFilesLastUpate is sized from UBound of this array (25, giving 26 slots), so appending
    ''' a name grows both, while inserting one in the middle shifts the position of every later
    ''' entry in both arrays.
    ''' </summary>
    Public ER3_NetFiles() As String = {
                                        "E-Rezept3.exe",
                                        "ER3_Update.exe",
                                        "User.ini",
                                        "Setup.ini",
                                        "Schedule.dat",
                                        "ER3MST_B.mst",
                                        "ER3MST_Z.mst",
                                        "ER3MST_S.mst",
                                        "ER3MST_Y.mst",
                                        "ER3MST_T.mst",
                                        "ER3MST_C.mst",
                                        "ER3MST_K.mst",
                                        "DPC2012A.csv",
                                        "DPC2012B.csv",
                                        "DPC2014A.csv",
                                        "DPC2014B.csv",
                                        "DPC2016A.csv",
                                        "DPC2016B.csv",
                                        "DPC2018A.csv",
                                        "DPC2018B.csv",
                                        "DPC2020A.csv",
                                        "DPC2020B.csv",
                                        "DPC2022A.csv",
                                        "DPC2022B.csv",
                                        "DPC2024A.csv",
                                        "DPC2024B.csv"
                                       }
    '共有ファイルの最終更新日時（ER3_NetFilesと同じ並び）
    Public ER3_NetFilesLastUpate(UBound(ER3_NetFiles)) As String

    Public Win_Update_Stop As Boolean = False
    Public inf_Update_Stop As Boolean = False

    Public IventSkipFlag As Boolean = False

    ''' <summary>
    ''' Stored as the text "0" rather than a number or Boolean, so a comparison against it must use
    ''' the same string form.
    ''' </summary>
    Public AdminPC As String = "0"          'マスタ更新PC 0：使用する　1：使用しない
    Public MultiUser As String = ""
    ''' <summary>
    ''' Starts as the program folder. NetworkFolder and MainFolder each take ProcFolder's string
    ''' once at initialization, so later reassigning ProcFolder does not change them.
    ''' </summary>
    Public NetworkFolder As String = ProcFolder  'ネットワークフォルダ
    Public MainFolder As String = ProcFolder        'メインフォルダ

    Public ER3_UnlockPass As String = ""
    Public ER3_UnlockFlag As Boolean = True

    '統計　患者ID処理設定
    Public IDProcessing As String = "0"
    ''' <summary>
    ''' The splitting defaults are an empty separator, split number 0 and both split items switched
    ''' off through IDSplitUse1 and IDSplitUse2.
    ''' </summary>
    Public IDSplitStr As String = ""
    Public IDSplitNo As Integer = 0
    Public IDSplitUse1 As Boolean = False
    Public IDSplitItem1 As String = ""
    Public IDSplitUse2 As Boolean = False
    Public IDSplitItem2 As String = ""

    ''' <summary>
    ''' Each range is a start/end pair defaulting to 1 and 1. Ranges 2 and 3 each have a Use flag,
    ''' both False by default, plus an item string; range 1 has neither.
    ''' </summary>
    Public IDRange1St As Integer = 1
    Public IDRange1Ed As Integer = 1
    Public IDRange2Use As Boolean = False
    Public IDRange2St As Integer = 1
    Public IDRange2Ed As Integer = 1
    Public IDRange2Item As String = ""
    Public IDRange3Use As Boolean = False
    Public IDRange3St As Integer = 1
    Public IDRange3Ed As Integer = 1
    Public IDRange3Item As String = ""

    ''' <summary>
    ''' IDDeleteZero defaults to True, while the similarly commented IDOtherDeleteZero below
    ''' defaults to False, so the two switches start in opposite states.
    ''' </summary>
    Public IDDeleteZero As Boolean = True            '数字の先頭にある０を削除する

    Public IDOtherDeleteZero As Boolean = False            '数字の先頭にある０を削除する

    'スケジュール期間指定
    Public SchedulePeriodCommon As Integer = 24          '共有作業日数
    Public SchedulePeriodPrivate As Integer = 24         '個人作業日数

    'メッセージ取得範囲
    Public MsgGetRangeSt As Integer = 15     '開始
    ''' <summary>
    ''' The range start of 15 and MsgGetSecond's default of 15 are separate fields; changing one
    ''' does not move the other.
    ''' </summary>
    Public MsgGetRangeEd As Integer = 900    '終了
    Public MsgGetSecondLock As Boolean = False         'ロック
    Public MsgGetSecond As Integer = 15      '秒数
    Public MsgDeleteAfterPass As Boolean = True         '指定日数経過したメッセージを自動削除する
    ''' <summary>
    ''' MsgDeleteAfterDay is paired with the MsgDeleteAfterPass switch above, and MsgDeleteAfterRead
    ''' starts True as well.
    ''' </summary>
    Public MsgDeleteAfterDay As Integer = 30          '指定日数経過
    Public MsgDeleteAfterRead As Boolean = True
    Public CSDisplayItem As String = ""      '点検システム　表示フィルター
    Public CSIDItem As String = ""           '点検システム　患者ID項目
    Public CSIDProcessing As Boolean = False           '点検システム　患者ID処理あり
    Public CSOutPatientItem As String = ""   '点検システム　外来フィルター項目
    Public CSOutPatientItemStr As String = "" '点検システム　外来フィルター文字列
    Public CSInPatientItem As String = ""    '点検システム　入院フィルター項目
    Public CSInPatientItemStr As String = ""  '点検システム　入院フィルター文字列
    Public CSDPCPatientItem As String = ""    '点検システム　DPCフィルター項目
    Public CSDPCPatientItemStr As String = ""  '点検システム　DPCフィルター文字列
    Public CSSinryoNengetuItem As String = ""    '点検システム　診療年月項目
    Public CSName As String = "他の点検システム"      '表示名

    'ユーザデータ (0:ID, 1:管理者〇, 2:Name, 3: 権限, 4:サーバ名, 5:共有フォルダ, 6:パスワード)
    Public UserData(6, 0) As String     'スタッフリスト
    ''' <summary>
    ''' UserData above is sized (6, 0): seven field rows by one staff column. The staff index is the
    ''' last dimension, the only one ReDim Preserve can grow, so the list can be extended without
    ''' losing earlier entries.
    ''' </summary>
    Public AdminName As String = "管理者名"  'マスタ更新PC使用　管理者名

    'ログインユーザ
    Public UserID As String = ""
    Public UserAdminFlag As Boolean = False
    Public UserName As String = ""
    Public UserPosition As String = ""
    Public UserJobCategoly As String = ""       '点検システム　職種
    Public UserPassword As String = ""
    ''' <summary>
    ''' Held as text rather than a number. Its default is made up only of '0' characters.
    ''' </summary>
    Public UserLimit As String = "000000000000000000000000000000000000000000000000000000000000"    '権限
    Public UserChangePassword As String = ""

    ''' <summary>
    ''' All eleven Folder_ fields, here and below, start as empty strings rather than Nothing.
    ''' </summary>
    Public Folder_MasterImport As String = "" 'フォルダ記憶
    Public Folder_RezeptImport As String = "" 'フォルダ記憶
    Public Folder_SateiImport As String = "" 'フォルダ記憶
    Public Folder_CheckSystemListImport As String = "" 'フォルダ記憶

    Public Folder_RezeptListFolder As String = "" 'フォルダ記憶
    Public Folder_SearchListFolder As String = "" 'フォルダ記憶
    Public Folder_SateiHenreiListFolder As String = "" 'フォルダ記憶
    Public Folder_RezeMemoFileImputFolder As String = "" 'フォルダ記憶
    Public Folder_SateiListFolder As String = "" 'フォルダ記憶
    Public Folder_MasterSearchListFolder As String = "" 'フォルダ記憶
    Public Folder_MasterSelectListFolder As String = "" 'フォルダ記憶

    Public Win_MainViewInfoAreaRight As String = "0"     'メインウィンドウの表示 0：作業・検索画面　1:情報表示画面

    ''' <summary>
    ''' Each of these nine flags has a matching Win_*Size string below. Win_MainSize and
    ''' Win_RezeMemoSize have sizes but no flag.
    ''' </summary>
    Public Win_SyokiFlag As Boolean = False              '保存・復元
    Public Win_NikkeiFlag As Boolean = False             '保存・復元
    Public Win_JyuranFlag As Boolean = False             '保存・復元
    Public Win_SateiFlag As Boolean = False         '保存・復元
    Public Win_SikakuFlag As Boolean = False             '保存・復元
    Public Win_JyusinbiFlag As Boolean = False           '保存・復元
    Public Win_HutangakuFlag As Boolean = False          '保存・復元
    Public Win_CSDataFlag As Boolean = False          '保存・復元
    Public Win_SateiViewFlag As Boolean = False          '保存・復元

    'ウインドウ位置・大きさ記憶・復元
    Public Win_MainSize As String = "0,0,1024,750"          '保存・復元
    ''' <summary>
    ''' Each size string holds four comma-separated integers. Following the position/size heading
    ''' above, the first pair is the position and the second the size. For example, 0,0,816,600 puts
    ''' the window at 0,0 with width 816 and height 600. Splitting on commas must yield four parts
    ''' that each parse as integers.
    ''' </summary>
    Public Win_SyokiSize As String = "0,0,816,600"               '保存・復元
    Public Win_NikkeiSize As String = "0,0,816,600"               '保存・復元
    Public Win_JyuranSize As String = "0,0,816,600"               '保存・復元
    Public Win_SateiSize As String = "0,0,1024,240"              '保存・復元
    Public Win_SikakuSize As String = "0,0,1024,180"              '保存・復元
    Public Win_JyusinbiSize As String = "0,0,972,188"           '保存・復元
    Public Win_HutangakuSize As String = "0,0,1024,180"         '保存・復元
    Public Win_CSDataSize As String = "0,0,816,600"              '保存・復元
    Public Win_SateiViewSize As String = "0,0,1024,750"          '保存・復元
    ''' <summary>
    ''' The memo window's size has no matching Win_*Flag, unlike the nine windows above it.
    ''' </summary>
    Public Win_RezeMemoSize As String = "0,0,816,600"          '保存・復元

    ''' <summary>
    ''' These display modes are Integers defaulting to 0, except where the comment beside a field
    ''' lists other values.
    ''' </summary>
    Public Win_SyokiDPCType As Integer = 0               'DPC表示モード
    Public Win_JyuranSyakoku As Integer = 0              '日数　社国
    Public Win_JyuranNyugai As Integer = 0               '日数　入外
    Public Win_JyuranTanni As Integer = 0                '日数　単位
    Public Win_NikkeiSyoryaku As Integer = 0             '日数　省略
    Public Win_NikkeiNyugai As Integer = 0               '日数　入外
    Public Win_NikkeiCDFlag As Integer = 0
    Public Win_NikkeiDTanni As Integer = 0               '日数　単位
    Public Win_NikkeiTanni As Integer = 0                '日数　単位

    Public KarteSearchDefault As Integer = 0
    Public TekiyoKukuri As Integer = 2                            '摘要欄カーソル区切り　0　2種の空行  1 次行 2 同行   点検：0カーソル以降 1カーソル位置以降 2 次行以降
    Public TekiyoDispAll As Integer = 2                             '摘要欄既定表示　0 非表示  1編集する時 　2 表示する　点検：4 同行表示追加
    Public FunctionKeyGuide As Integer = 1                      'ファンクションキー説明　1 表示 0 非表示
    Public RyoyoKyuhuHyoji As Integer = 1                   '療養給付表示　1 相対 2　用紙上  点検：3 給付 4 給付等
    Public TekiyoSanteiDays As Integer = 0          '摘要欄計算日数何日まで表示するか
    ''' <summary>
    ''' The history count is the text "20", not a number. SearchHistory starts as a one-element
    ''' array whose element is Nothing. A numeric use of the count needs a conversion, which Option
    ''' Strict Off lets happen implicitly.
    ''' </summary>
    Public SearchHistoryCount As String = "20"            '履歴保存数
    Public SearchHistory(0) As String
    Public DispSateiFlag As Boolean = False             'メイン画面点検表示
    Public SateiChangeFlag As Boolean = False           '点検　変更フラグ
    Public SateiSikibetu As String = ""                 '点検　識別
    Public SateiTenKai As String = ""                   '点検　点数回数
    Public SateiSeikyuItem(0) As String      '点検　請求情報
    Public SateiTekiyoSikibetuSt As Integer = 9999999 '点検　識別　紐付け優先列
    ''' <summary>
    ''' Each Bak field has the same type as its counterpart above. Assigning SateiSeikyuItem to
    ''' SateiSeikyuItemBak copies only the array reference, so both names then point at one array;
    ''' keeping a separate copy needs Clone or element-by-element copying.
    ''' </summary>
    Public SateiSikibetuBak As String = ""
    Public SateiTenKaiBak As String = ""
    Public SateiSeikyuItemBak(0) As String      '点検　請求情報

    Public ScheduleAllUser(0) As String     '全員の予定
    Public ScheduleUser(0) As String        'スケジュール　ログインユーザの予定　補正あり
    Public TaskUser(0) As String              '全員のタスク
    Public TaskMonthly(0) As String          '月毎のタスク(1行目が月　2行目月のタスク全体件数　3行目１件目　4行目２件目)

    Public ScheduleDispFlag As Integer = 0           'スケジュール　表示フラグ
    ''' <summary>
    ''' Starts as a one-element array holding an empty string rather than Nothing, so Length is 1
    ''' and UBound is 0 before any data arrives. Every {""} array in this module follows the same
    ''' pattern.
    ''' </summary>
    Public ScheduleDispData() As String = {""}      '表示データ
    Public TaskDispData() As String = {""}      '表示データ
    ''' <summary>
    ''' ScheduleEditMode has no initializer and starts at 0. LastUpdate_Schedule starts at
    ''' Date.MinValue, so any real timestamp compares greater than it.
    ''' </summary>
    Public ScheduleEditMode As Integer
    Public LastUpdate_Schedule As Date

    Public RezeMemo_FileSelect As Integer = 0 'インポートファイル選択記憶
    Public RezeMemo_FileImportFolder As String = ""
    '更新チェック　間隔
    Public TimerMSec_UpdateCheck As Integer = 300000    '5分

    ''' <summary>
    ''' These raw string arrays share the letters of the ER3MST_ names in ER3_NetFiles and of the
    ''' Mst?D record arrays below. Each starts with one element set to Nothing.
    ''' </summary>
    Public MstSDataA(0) As String '生表示
    Public MstYDataA(0) As String '生表示
    Public MstTDataA(0) As String '生表示
    Public MstBDataA(0) As String '生表示
    Public MstZDataA(0) As String '生表示
    Public MstCDataA(0) As String '生表示
    Public MstKDataA(0) As String '生表示

    'マスタ読込データ
    Public MstBD(0) As MstBDataS
    ''' <summary>
    ''' Fields declared with Dim inside a Structure are Public, so these members are as visible as
    ''' the explicitly Public ones in MstYDataS. The code and both dates are Integers, so date-range
    ''' checks compare numbers; the names and the two ICD10 fields are text.
    ''' </summary>
    Public Structure MstBDataS
        Dim BCode As Integer
        Dim BDateSt As Integer
        Dim BDateEd As Integer
        Dim BName As String
        Dim BNameKana As String
        Dim BNameRyaku As String
        Dim BICD10A As String
        Dim BICD10B As String
    End Structure

    Public MstZD(0) As MstZDataS    '修飾語
    ''' <summary>
    ''' The smallest master record: a code, an integer start and end date, and two names.
    ''' </summary>
    Public Structure MstZDataS
        Dim ZCode As Integer
        Dim ZDateSt As Integer
        Dim ZDateEd As Integer
        Dim ZName As String
        Dim ZNameKana As String
    End Structure

    Public MstSD(0) As MstSDataS
    ''' <summary>
    ''' STen is a Double, so fractional point values are kept. Every other numeric field here is an
    ''' Integer.
    ''' </summary>
    Public Structure MstSDataS
        Dim SCode As Integer
        Dim SDateSt As Integer
        Dim SDateEd As Integer
        Dim SName As String
        Dim SNameKana As String
        Dim SKikakuName As String
        Dim SSyukeiG As Integer
        Dim SSyukeiN As Integer
        Dim STen As Double
        Dim STenSikibetu As Integer
        Dim SCodeNo As String
        Dim SKubunNo As String
        Dim SKizamiSikibetu As Integer
        Dim SNyuinKihonKasanKubun As String
        Dim SHoukatuKensa As Integer
    End Structure

    Public MstYD(0) As MstYDataS
    ''' <summary>
    ''' Its members are declared Public instead of Dim; inside a Structure both give the same
    ''' access.
    ''' </summary>
    Public Structure MstYDataS
        Public YCode As Integer
        Public YDateSt As Integer
        Public YDateEd As Integer
        Public YName As String
        Public YNameKana As String
        Public YTanni As String
        Public YKin As Double
        Public YKinSyu As Integer
        Public YIppanName As String
        Public YIppanKubun As Integer
    End Structure

    Public MstTD(0) As MstTDataS
    ''' <summary>
    ''' Shares its first eight fields, in the same order and types, with MstYDataS under a T prefix,
    ''' then ends with one text field instead of Y's general-name pair. The two remain distinct
    ''' types, so data moves between them field by field, not by assignment.
    ''' </summary>
    Public Structure MstTDataS
        Dim TCode As Integer
        Dim TDateSt As Integer
        Dim TDateEd As Integer
        Dim TName As String
        Dim TNameKana As String
        Dim TTanni As String
        Dim TKin As Double
        Dim TKinSyu As Integer
        Dim TKokujiNo As String
    End Structure

    Public MstCD(0) As MstCDataS '医療機関
    ''' <summary>
    ''' The four Col/Ket integer pairs are separate numbered fields, not an array, so code that
    ''' handles all four has to name each pair.
    ''' </summary>
    Public Structure MstCDataS
        Dim CCode As Integer
        Dim CDateSt As Integer
        Dim CDateEd As Integer
        Dim CName As String
        Dim CNameKana As String
        Dim CEdiInfCol1 As Integer
        Dim CEdiInfKet1 As Integer
        Dim CEdiInfCol2 As Integer
        Dim CEdiInfKet2 As Integer
        Dim CEdiInfCol3 As Integer
        Dim CEdiInfKet3 As Integer
        Dim CEdiInfCol4 As Integer
        Dim CEdiInfKet4 As Integer
    End Structure

    Public MstKD(0) As MstKDataS  '過去の略
    ''' <summary>
    ''' Mirrors MstSDataS field for field, in the same order and with the same types, under a K
    ''' prefix. Because they are different structure types, a record cannot be assigned from MstSD
    ''' to MstKD directly; each of the fifteen fields must be copied.
    ''' </summary>
    Public Structure MstKDataS
        Dim KCode As Integer
        Dim KDateSt As Integer
        Dim KDateEd As Integer
        Dim KName As String
        Dim KNameKana As String
        Dim KKikakuName As String
        Dim KSyukeiG As Integer
        Dim KSyukeiN As Integer
        Dim KTen As Double
        Dim KTenSikibetu As Integer
        Dim KCodeNo As String
        Dim KKubunNo As String
        Dim KKizamiSikibetu As Integer
        Dim KNyuinKihonKasanKubun As String
        Dim KHoukatuKensa As Integer
    End Structure

    Public MstStatus As Integer = 0      'マスタ読込成否　0 なし 1 読込済 2 一部エラー

    Public UseDPCMaster As String = ""      'DPCマスタ使用
    Public MstDPCStatus As Integer = 0        'DPCマスタ読込成否　0 なし 1 読込済 2 一部エラー
    ''' <summary>
    ''' Eighteen field rows by one record column, with the record index last so that ReDim Preserve
    ''' can grow it. MstDPCDataB below follows the same layout with two rows.
    ''' </summary>
    Public MstDPCDataA(17, 0) As String '生表示
    Public MstDPCDataB(1, 0) As String '生表示

    'キット　レセプト
    Public RezeptUkePath(0) As String      '請求データパス
    Public RezeptInfPath(0) As String      '請求データパス
    Public RezeptConPath(0) As String       '摘要併記パス
    Public RezeptStaPath(0) As String       '点検パス
    ''' <summary>
    ''' RezeptUkePathNo and the other fields here without initializers start at their type defaults:
    ''' 0 for Integer, False for Boolean and Nothing for String.
    ''' </summary>
    Public RezeptUkePathNo As Integer
    Public RezeptCSDPath As String
    Public RezeptDispMode As Integer
    Public RezeptReadJyuranMonth As Integer
    Public RezeptCheckTimeNo As String
    Public RezeptReadActFlag As Boolean
    Public RezeptReadSkipFlag As Boolean
    Public RezeptDataMaxRec As Integer

    Public ReadTenken_Jyuran As String = "0"      '日数　　　文字列
    Public ReadOther_Seikyu As String = "0"       'その他　請求
    Public ReadOther_Jyuran As String = "0"       'その他　日数
    Public ReadOther_Name As String = "その他"
    Public RezeptRead_BackMonth_Idx As Integer = 0
    Public RezeptRead_InfoMonth_Idx As Integer = 0

    ''' <summary>
    ''' Both read flags default to 1, the first of the two values listed beside them. 0 is not among
    ''' those values.
    ''' </summary>
    Public RezeptRead_SateiReadFlag As Integer = 1 '点検システム読み込む場合　1 ファイル選択後　2 最初から
    Public RezeptRead_TenkenReadFlag As Integer = 1 '点検データ読み込む場合　1 ファイル選択後　2 最初から

    'Readのキットデータ全て　入院・外来
    Public RezeptData(0) As String '生表示　

    ''' <summary>
    ''' RInfoBackup holds raw strings, while RInfoBak holds one parsed RezeInf. The two are
    ''' independent fields.
    ''' </summary>
    Public RInfoBackup(0) As String '修正前
    'レセプト情報構造体
    Public RInfoBak As RezeInf
    ''' <summary>
    ''' Each element is a RezeInf structure stored inline. Reading RInfo(i) into a variable such as
    ''' RInfoBak copies every field, so edits to the copy do not reach the array until it is
    ''' assigned back. To change a stored record in place, set RInfo(i).Field directly.
    ''' </summary>
    Public RInfo(0) As RezeInf
    ''' <summary>
    ''' Name prefixes mostly follow type, RI for Integer and RS for String, but RINyuinDate and
    ''' RITaiinDate are Strings. Dates in this record therefore come in two forms: RIBirthday,
    ''' RISeikyuDate and RISinryoDate are Integers, while admission and discharge dates are text.
    ''' </summary>
    Public Structure RezeInf

        Dim RIDispNo As Integer  '表示No
        Dim RIRezeptDataRecNo As Integer '元ファイル生データ行番号
        Dim RIRezeptFileNo As Integer '元ファイルNo
        Dim RIFileTanniRezeptNo As Integer 'ファイル単位レセプト番号
        Dim RISeikyuNo As Integer '請求No

        Dim RSKarteNoTrue As String '患者ID　本当の前半
        Dim RSKarteNo As String '患者ID
        Dim RSKarteNoSub As String '患者ID　後半
        Dim RSName As String '氏名漢字
        Dim RISex As Integer '性別 男:1 女:2
        Dim RIBirthday As Integer '生年月日
        Dim RIAge As Integer '年齢

        Dim RINyuGai As Integer '入外 0:非表示 1:入院 2:外来
        Dim RIDPCMeisai As Integer 'DPCおよび明細
        Dim RISeikyuDate As Integer '請求年月
        Dim RISinryoDate As Integer '診療年月

        Dim RISeikyuKikan As Integer '請求期間
        Dim RSSinryoKa1 As String '診療科1
        Dim RSSinryoKa2 As String '診療科2
        Dim RSSinryoKa3 As String '診療科3
        Dim RSSyubetu As String '種別
        Dim RSHokenjya As String '保険者
        Dim RSHKigou As String '被保険者記号
        Dim RSHBango As String '被保険者番号
        Dim RSKHutanjya As String '公費負担者番号

        Dim RIHDay As Integer '保険　日数
        Dim RIHTen As Integer '保険　点数
        Dim RSJiyuu As String '自由記載欄
        Dim RSTokki As String '特記事項
        Dim RISyoki As Integer '初期チェック
        Dim RINikkei As Integer '日計チェック

        Dim RSSindangun As String '傷病名
        Dim RSGenmen As String '減免コード
        Dim RSHyojyunHutan As String '標準負担額控除
        Dim RSDPCNyuinKubun As String 'DPC入院時調整区分
        Dim RSKyuWari As String '給付割合
        Dim RSSateiInfoNo As String '点検紐付
        Dim RSHenreiSeikyuSearchNo As String '返戻請求番号検索用

        Dim RIZoukiTeikyoKubun As Integer '増期提供区分
        Dim RIByosyoSuu As Integer '病床数

        Dim RSNameKana As String '　氏名カナ
        Dim RSKanjyaStatus As String '患者状態

        Dim RSEdaNo As String '枝番
        Dim RSKJyukyuNo As String '公費受給者番号

        Dim RINyuinDate As String '　入院年月日
        Dim RITaiinDate As String '　退院年月日

        Dim RIRezeNo As Integer '　レセプト番号

        Dim RSSpare1 As String '予備
        Dim RSSpare2 As String '予備
        Dim RSSpare3 As String '予備

    End Structure

    Public RezeptDispSinryoNengetu As Integer
    Public FilterRunFlag As Boolean
    Public DADStr As String
    Public TekiyoBackColorFlag As Boolean

    Public RezeptExtra(15) As String    '一覧　ソート用
    Public RezeptContents(0) As String             '内容表示　折り返し表示
    ''' <summary>
    ''' Seven check rows by one column, with the receipt index last, the same shape as MstDPCDataA.
    ''' </summary>
    Public RezeptCheck(6, 0) As String 'レセプト単位点検項目　0:科不一致 1:診科追加欄記入 2: 警告診療　3:食事　4: 加算名称 5: 加算コメントNo 6: 加算コメント

    '点検
    Public CSData(0) As String         '点検システムデータ 生
    Public CSIDData(0) As String         '点検システムID 生
    ''' <summary>
    ''' An Integer array, unlike the two String arrays above it.
    ''' </summary>
    Public CSItemNo(0) As Integer       '点検システム項目
    Public CSReViewFlag As Boolean = False          '点検システム更新フラグ

    Public SateiRezeptNo As Integer = 0         '現在選択されているレセプトNo
    Public SateiData(0) As String      '点検査定情報 生
    ''' <summary>
    ''' Because 0 marks "no match", a match pointing at data number 0 could not be told apart from
    ''' no match.
    ''' </summary>
    Public SateiInfoMatch(0) As Integer   '一致するDatanoをセット対応なし場合　0
    Public SateiAnalyzedFlag As Boolean = False          '点検解析済
    Public SateiReViewFlag As Boolean = False          '点検更新フラグ
    Public SateiInfoReViewFlag As Boolean = False          '点検更新フラグ

    Public SateiDataStrMatch(0) As Integer   '一致する文字列開始位置   レセプト区切り　文字列開始
    Public SatInfo(0) As SateiInf
    ''' <summary>
    ''' The row range, the two dates and SatRezeNo are Integers, but every amount field, from
    ''' SatZogenTen through SatSikibetuZogenTen, is a String, so totals need numeric conversion
    ''' first.
    ''' </summary>
    Public Structure SateiInf
        Dim SatDispNo As Integer  '表示No
        Dim SatRecSt As Integer '選択開始行
        Dim SatRecEd As Integer '選択終了行

        Dim SatRezeNo As Integer '上記レセNoがある場合0 ない場合はその 10ごとに1の位で何番

        Dim SatSeikyuKikan As Integer '請求期間
        Dim SatKarteNo As String '患者ID
        Dim SatName As String '氏名漢字

        Dim SatSeikyuDate As Integer '請求年月
        Dim SatSinryoDate As Integer '診療年月

        Dim SatKamei As String '診療科
        Dim SatIkaDPC As String '医科・DPC

        Dim SatKubun As String '点検種別
        Dim SatHokenKouhi As String '保険公費
        Dim SatZogenTen As String '不適切点数
        Dim SatZogenKin As String '不適切金額
        Dim SatZogenSyoku As String '不適切食事Ｈ
        Dim SatZogenHyojyun As String '標準負担額控除額
        Dim SatSikibetuZogenTen As String '識別有り点数
        Dim SatSateiJiyuu As String '査定理由コード
    End Structure

    Public RezeptMax As Integer = 0 '読込件数
    Public RezeptMax_All As Integer = 0 '読込件数
    Public RezeptMax_Filter As Integer = 0 'フィルタ読込件数
    Public RezeptDispNo As Integer = 0    'オリジナル行番号
    ''' <summary>
    ''' RezeptDispType defaults to 1, while every other count and number in this group starts at 0.
    ''' </summary>
    Public RezeptDispType As Integer = 1    'レセプトディスプレイタイプ
    Public RezeptDispMeisaiNo As Integer = 0         '明細画面表示中 レセプト番号

    Public RezeptFilterDispNo As Integer = 0  'オリジナル行番号　フィルタ画面

    ''' <summary>
    ''' Five fixed phrases in a Public array, so any code can read them by index 0 to 4 or replace
    ''' them.
    ''' </summary>
    Public RisekiTeikei() As String = {"会議中", "打ち合わせ中", "休憩中", "外出中", "すぐに戻ります"}
    Public RisekiMessage As String = "" '画面右下表示
    Public RisekiMessageAlign As String = "2"  '0 左寄せ 1 中央 2 右寄せ

    Public JyuranRezeptNo As String = ""
    ''' <summary>
    ''' Three Object rows by one column. Elements start as Nothing and, being Object, can hold
    ''' values of any type.
    ''' </summary>
    Public ReferenceMasterData(2, 0) As Object '現在参照しているマスタ

    ''' <summary>
    ''' ViewSinkuLimit starts False, while each of the twelve Sinku flags below starts True.
    ''' </summary>
    Public ViewSinkuLimit As Boolean = False       '様式第１の１　１項～３項
    Public Sinku1112 As Boolean = True       '様式第１の１　１項～３項
    Public Sinku13 As Boolean = True       '様式第１の１　１項～３項
    Public Sinku14 As Boolean = True       '様式第１の１　１項～３項
    Public Sinku20 As Boolean = True       '様式第１の１　１項～３項
    Public Sinku30 As Boolean = True       '様式第１の１　１項～３項
    Public Sinku40 As Boolean = True       '様式第１の１　１項～３項
    Public Sinku50 As Boolean = True       '様式第１の１　１項～３項
    Public Sinku60 As Boolean = True       '様式第１の１　１項～３項
    Public Sinku70 As Boolean = True       '様式第１の１　１項～３項
    Public Sinku80 As Boolean = True       '様式第１の１　１項～３項
    Public Sinku90 As Boolean = True       '様式第１の１　１項～３項
    Public Sinku97 As Boolean = True       '様式第１の１　１項～３項

    '検索一覧画面　参照元要素
    Public FilterRezeptNo(0) As Integer     'フィルタ一覧　参照元番号
    ''' <summary>
    ''' Filter_Data and Filter_DataTemp are separate arrays. Assigning one to the other shares a
    ''' single array object instead of copying it.
    ''' </summary>
    Public Filter_Data() As String = {""}                     '何かフィルタがかかってる場合ここに値が入ります　カンマ区切り
    Public Filter_DataTemp() As String = {""}                     '何かフィルタがかかってる場合ここに値が入ります　カンマ区切り
    ''' <summary>
    ''' The default is the text "0," with a trailing comma, matching the comma-separated form noted
    ''' for Filter_Data.
    ''' </summary>
    Public Filter_Name As String = "0,"                             'フィルター名称
    Public Filter_Memo As String = ""
    Public Filter_Creator As String = ""

    Public RezeMemo_Data() As String = {""}      'レセメモ　フィルター保存記録

    Public Filter_Target As String = "1"                           '対象期
    Public Filter_TargetSt As String = ""                           '対象期
    Public Filter_TargetEd As String = ""                           '対象期
    Public Filter_TargetSKubun As String = "123"                  '対象期  審査区分(1:社保 2:国保 30:後期 1234:国保　後期　併用)
    Public Filter_Kikan As String = "12"                          '請求期間
    Public Filter_NyuGai As String = "10234"

    Public Filter_Ka As String = ""
    Public Filter_KaSelectMain As String = "0"                                'フィルター診療科参照元
    Public Filter_Gender As String = ""                        '性別
    ''' <summary>
    ''' Age bounds are strings from "0" to "999" and must be converted before comparing. Compared as
    ''' text, "1000" sorts before "999", since '1' comes before '9'.
    ''' </summary>
    Public Filter_OldSt As String = "0"                        '年齢開始
    Public Filter_OldEd As String = "999"                        '年齢終了
    Public Filter_KarteNoSt As String = ""
    Public Filter_KarteNoEd As String = ""
    ''' <summary>
    ''' The point bounds "0" to "99999999" follow the same rule as the age bounds: convert to
    ''' numbers before any range test.
    ''' </summary>
    Public Filter_TensuSt As String = "0"
    Public Filter_TensuEd As String = "99999999"

    Public Filter_Hokenjya As String = ""                       '保険者名称
    Public Filter_HokenjyaNo As String = ""                       '保険者番号
    Public Filter_HokenjyaTarget As String = "1"
    Public Filter_KyuWari As String = ""
    Public Filter_Hutan As String = ""

    Public Filter_RezeptSyubetu2 As String = ""                   'レセプト種別2
    Public Filter_RezeptSyubetu3 As String = ""                   'レセプト種別3
    Public Filter_RezeptSyubetu4 As String = ""                   'レセプト種別4
    Public Filter_RezeptSyubetuSelectB As String = ""                   '請求対象期　種別　枠選択

    Public Filter_RezeptSyubetuSelect As String = ""                    'レセプト種別　枠選択

    Public Filter_Kigou As String = ""                       '記号
    Public Filter_kigouTarget As String = "1"
    Public Filter_Kouhi As String = ""
    Public Filter_Kouhi1 As String = ""
    Public Filter_Kouhi2 As String = ""
    Public Filter_Kouhi3 As String = ""
    Public Filter_kouhiTarget As String = "1"

    Public Filter_Syoki As String = ""                       '初・再・選定・980療養患者指導管理料・栄養サポートチーム加算
    Public Filter_Tokki As String = ""                       '特記事項
    Public Filter_Jiyuu As String = ""                       '自由記載欄
    Public Filter_KanjyaStatus As String = ""
    Public Filter_Genmen As String = ""                       '減免
    Public Filter_NyuinKubunDPC As String = ""            'DPC入院時調整コード区分

    Public Filter_SateiData As String = ""                         '点検データ記録

    Public SinryoHani As String = "同一レセプト"
    ''' <summary>
    ''' SinryoJyokenHani, SinryoJyokenA and SinryoJyokenB each hold three entries, the same count as
    ''' the SinryoJ1Data to SinryoJ3Data arrays. All three positions start with identical defaults,
    ''' and the first equals SinryoHani.
    ''' </summary>
    Public SinryoJyokenHani() As String = {"同一レセプト", "同一レセプト", "同一レセプト"}                    '適用　診療条件　範囲  0 かかり 1 同一診療年月内 2 同一レセプト (同一診療年月でグループ化してからの改行)
    Public SinryoJyokenA() As String = {"いずれか", "いずれか", "いずれか"}                    '適用　同一範囲内　診療列いずれか(1)かすべて(0)・最多(2) 　同一診療年月　診療列いずれか(1)かすべて(0)　用語変える  1424
    Public SinryoJyokenB() As String = {"一致", "一致", "一致"}                    '適用　該当内容　一致3　2以上～　1個以上2　個数 0　個数4 削除

    Public SinryoJ1Data() As String = {""}                        '適用　診療データ内容
    Public SinryoJ2Data() As String = {""}                        '適用　診療データ内容
    Public SinryoJ3Data() As String = {""}                        '適用　診療データ内容

    ''' <summary>
    ''' Each array here starts with a single row in its first dimension. FilterJNData has 11 columns
    ''' (0 to 10), and the three *Data Double arrays have 31 (0 to 30).
    ''' </summary>
    Public FilterJMatchRec(0) As Boolean                   '適用診療　合致行数
    Public FilterJNData(0, 10) As String                   '適用診療　一致行記録データ
    Public FilterJSuu(0) As Double                         '適用診療　合致行数
    Public FilterJKai(0) As Double                         '適用診療　合致行数
    Public FilterJSou(0) As Double                         '適用診療　合致行数
    Public FilterJSuuData(0, 30) As Double                   '適用診療　一致行記録データ
    Public FilterJKaiData(0, 30) As Double                   '適用診療　一致行記録データ
    Public FilterJSouData(0, 30) As Double                   '適用診療　一致行記録データ

    ''' <summary>
    ''' All ten SpecialMemo switches in this group default to 1.
    ''' </summary>
    Public SpecialMemoSyobyoCode As Integer = 1
    Public SpecialMemoSyobyoKaisi As Integer = 1      　'　1　傷病開始日
    Public SpecialMemoSyobyoTenki As Integer = 1      　'　1　傷病転帰
    Public SpecialMemoSyobyoNoDelete As Integer = 1      　'　1　　傷病名称　保険適用月日が削除　継続は表示

    Public SpecialMemoTekiyoHutan As Integer = 1             '　1　　保険負担区分名称(5)　公費法別番号(6)　公費受給番号(7)
    Public SpecialMemoTekiyoSinku As Integer = 1             '　1　　請求情報　診療年月(5)　療養担当機関(6)　種別(8)
    Public SpecialMemoTekiyoJyun As Integer = 1             '　1　　診療情報か請求情報　全データか　順(5)
    Public SpecialMemoTekiyoSyubetu As Integer = 1             '　1　　種別はここ
    Public SpecialMemoTekiyoCode As Integer = 1             '　1　　10行目　回数
    Public SpecialMemoTekiyoTenKai As Integer = 1             '　1　　診療情報　同一行　異なる10行目データ
    Public TekiyoSimaStyle As Integer = 1                 '縞色有効化・無効化
    ''' <summary>
    ''' Colours are System.Drawing.Color values taken from the named colour set.
    ''' TekiyoBackChangeColor and TekiyoBackChangeColor2 are the two stripe colours, with
    ''' TekiyoSimaStyle as their switch.
    ''' </summary>
    Public TekiyoBackChangeColor As Color = Color.Beige    '同一行同一枠　縞色１
    Public TekiyoBackChangeColor2 As Color = Color.Khaki   '同一行同一枠　縞色２
    Public TekiyoSelectColor As Color = Color.Pink         '選択色
    Public TekiyoFilterColor As Color = Color.LightGreen         'フィルター色
    Public TekiyoFilterStrColor As Color = Color.DarkGreen         'フィルター文字列色
    Public TekiyoErrorColor As Color = Color.OrangeRed        'エラー表現色
    Public TekiyoOffColor As Color = Color.DarkGray

    Public TekiyoSateiColor1 As Color = Color.LavenderBlush                     '対象期間以降の点検色
    Public TekiyoSateiColor2 As Color = Color.MistyRose                        '対象期間以降の点検色

    Public TSS_DefaultColor As Color = Color.LightGray           '通常色
    Public Str_SearchColor As Color = Color.Red             '検索結果色
    Public Bak_FilterColor As Color = Color.LightGreen             'フィルター色
    Public Str_TaskPriorityColor As Color = Color.Blue
    Public Str_TaskTopPriorityColor As Color = Color.Firebrick
    Public Bak_TDSDL_PeriodDateColor As Color = Color.Pink
    Public Bak_TDSDL_ExpiredColor As Color = Color.DarkGray
    Public ToolBarButtonNotifyColor As Color = Color.LightCoral           '表示　実行中　ボタン色
    Public ToolBarButtonSelectColor As Color = Color.PeachPuff        'システム選択　ボタン色
    ''' <summary>
    ''' Taken from SystemColors.Control rather than a fixed named colour, so it follows the current
    ''' Windows colour scheme.
    ''' </summary>
    Public ToolBarButtonDefaultColor As Color = SystemColors.Control        'デフォルトボタン色

    ' レセプト上記
    Public KenNo As String = ""
    Public KikanCode As String = ""
    Public KikanName As String = ""
    Public KikanPhoneNo As String = ""
    Public KikanByosyo As String = ""
    Public SeikyuKensu As Integer = 0
    Public SeikyuTensu As Integer = 0
    ''' <summary>
    ''' JyuranMonth starts at 6 and SyukeiMonth at 11.
    ''' </summary>
    Public JyuranMonth As Integer = 6 '6 月数
    Public SyukeiMonth As Integer = 11 '月数

    Public NyuinDate As String
    Public HyojyunHutanKubun As String
    Public SeikyuNengetu As Integer
    Public MarumeFlag As Boolean
    Public SBState As String
    Public DPCDate As Integer
    Public DPCAdjustKubun As Integer
    Public GTCheckFlag As Boolean
    Public DPCKeisu As String
    Public SyokiFlag As Boolean
    Public NikkeiFlag As Boolean
    Public JyuranFlag As Boolean

    Public SyuByomeiFlag As String = ""
    ''' <summary>
    ''' Twenty-one counters, indexes 0 to 20, all starting at 0.
    ''' </summary>
    Public MarumeCnt(20) As Integer

    ''' <summary>
    ''' Fifty-one slots, indexes 0 to 50. Each starts as Nothing until a condition string is stored.
    ''' </summary>
    Public DPCTyosei(50) As String '条件|点数|コメント 0:条件 1:加算点数 2:コメント

    Public DPCSinku As String = ""
    Public DPCJyunjyo As String = ""
    Public DPCDispDate As String = ""

    '参照マスタデータ
    Public ReadMasterRezeptFlag As Integer = 0  '生データソート状態　0 最初からあるデータ 1 IDソート済み 2 レセプト番号ソート済み

    ''' <summary>
    ''' SanteiDaysG and SanteiDaysN each hold 31 integer counts, indexes 0 to 30.
    ''' </summary>
    Public SanteiDaysG(30) As Integer   '現在の点検設定日数（件数が入ります）
    Public SanteiDaysN(30) As Integer   '現在の点検設定日数（件数が入ります）
    Public ReferenceFlag As Boolean = False             '参照マスターデータがあるか否か、あればSTATUS変更ができない。

    ''' <summary>
    ''' These search-source fields have no initializers: Integers start at 0 and Strings at Nothing
    ''' rather than an empty string, so a string test should allow for both.
    ''' </summary>
    Public SrcMode As Integer
    Public SrcKarteNo As String
    Public SrcName As String
    Public SrcBirth As String
    Public SrcRezeptNo As Integer
    Public SrcRezeptNoFil As Integer
    Public SrcPatientStr As String
    Public StrGetMode As Integer
    Public RetGetStr As String
    Public BackupRezeptNo As Integer
    Public BackupMeisaiNo As Integer
    Public BackupIDNo As String

    Public SearchStyle As Integer = 0      '0 連想検索　1 選択検索
    Public SearchDirectStr As String = ""
    Public SearchSelectStr(0) As String         '選択種類検索文字列
    Public SearchSelectList(0) As String         '選択検索リスト（）
    Public SearchMode As Integer = 0
    Public SearchStrFlag As Boolean = False       '検索文字列がある場合
    Public SearchStrHitFlag(0) As Boolean
    ''' <summary>
    ''' Eight category switches, all starting True.
    ''' </summary>
    Public SearchSI As Boolean = True
    Public SearchIY As Boolean = True
    Public SearchTO As Boolean = True
    Public SearchCO As Boolean = True
    Public SearchSY As Boolean = True
    Public SearchBU As Boolean = True
    Public SearchSB As Boolean = True
    Public SearchCD As Boolean = True

    Public StatusChangeLock As Boolean = False        'モード変更許可フラグ

    Public JyuranReDispFlag As Boolean = False        '日数画面更新フラグ　再表示した後　レセ移動で更新したら再表示
    Public NikkeiReDispFlag As Boolean = False        '日数画面更新フラグ　再表示した後　レセ移動で更新したら再表示

    Public MasterSearchCode As String = ""      'レセプト画面　マスタ選択状態　再選択時再表示用
    Public MasterGetData(0) As String      'レセプト画面　マスタ選択状態　再選択時再表示用　tTan,tRyaku,name

    Public DPC_SBCode1 As String = ""
    Public DPC_SBCode2 As String = ""      'DPC 副傷病　傷病番号選択　再選択

    ''' <summary>
    ''' Hokenjya, the K1 to K4 fields, HODay, KyuWari and SyukeiCode are Strings with no
    ''' initializer, so they start as Nothing. SyukeiCodeNo is the only Integer in the group.
    ''' </summary>
    Public Hokenjya As String
    Public K1Hutanjya As String
    Public K2Hutanjya As String
    Public K3Hutanjya As String
    Public K4Hutanjya As String
    Public K1Jyukyusya As String
    Public K2Jyukyusya As String
    Public K3Jyukyusya As String
    Public K4Jyukyusya As String
    Public K1Taisyo As String
    Public K2Taisyo As String
    Public K3Taisyo As String
    Public K4Taisyo As String
    Public HODay As String
    Public K1day As String
    Public K2day As String
    Public K3day As String
    Public K4day As String
    Public KyuWari As String
    Public SyukeiCode As String
    Public SyukeiCodeNo As Integer

    ''' <summary>
    ''' Twelve display switches, all starting False.
    ''' </summary>
    Public DispG120Ten As Boolean
    Public DispG122Ten As Boolean
    Public DispG123Ten As Boolean
    Public DispG124Ten As Boolean
    Public DispG125Ten As Boolean
    Public DispG140Ten As Boolean
    Public DispG142Ten As Boolean
    Public DispG143Ten As Boolean
    Public DispG144Ten As Boolean
    Public DispG210CTen As Boolean
    Public DispG230CTen As Boolean
    Public DispG250Ten As Boolean

    ''' <summary>
    ''' G110Kai is an Integer, while every other G counter below is an Object.
    ''' </summary>
    Public G110Kai As Integer
    ''' <summary>
    ''' In VB.NET an As clause applies to every name listed before it, so each of these is an Object
    ''' starting as Nothing. Arithmetic on them relies on Option Strict Off at the top of the
    ''' module, which permits late-bound operators on Object values.
    ''' </summary>
    Public G120Ten, G120Kai, G122Ten, G122Kai, G123Ten, G123Kai, G124Ten, G124Kai, G125Ten, G125Kai, G140Ten, G140Kai, G142Ten, G142Kai, G143Ten, G143Kai, G144Ten, G144Kai As Object
    Public G210Tan, G210CTen, G210CKai, G220Tan, G230Tan, G230CTen, G230CKai, G250Ten, G250Kai, G260Kai As Object
    Public G311Kai, G321Kai, G331Kai As Object
    Public G400Kai, G500Kai, G600Kai, G700Kai, G800SKai As Object

    ''' <summary>
    ''' The N counters follow the same pattern as the G counters: Object fields that start as
    ''' Nothing.
    ''' </summary>
    Public N110Kai As Object
    Public N210Tan, N220Tan, N230Tan, N240Day, N260Day As Object
    Public N311Kai, N321Kai, N331Kai As Object
    Public N400Kai, N500Kai, N600Kai, N700Kai As Object

    Public NNyuinDay As String

    Public N9031Ten, N9031Day, N9032Ten, N9032Day, N9033Ten, N9033Day,
        N9034Ten, N9034Day, N9035Ten, N9035Day As Object

    Public N970SKijyun As Integer

    ''' <summary>
    ''' The N970 fields pair an amount (Yen) with either a count (Kai) or a Day value. All are
    ''' Integers starting at 0.
    ''' </summary>
    Public N970A1Yen As Integer
    Public N970A1Kai As Integer
    Public N970A2Yen As Integer
    Public N970A2Kai As Integer
    Public N970A3Yen As Integer
    Public N970A3Day As Integer
    Public N970A4Yen As Integer
    Public N970A4Day As Integer
    Public N970B1Yen As Integer
    Public N970B1Kai As Integer
    Public N970B2Yen As Integer
    Public N970B2Kai As Integer
    Public NGenmenFlag As Integer
    Public NHyojyunHutanFlag As Integer
    Public SateiHenreiCheck As Integer = 0   '0 意味なし　1 請求番号選択状態　2 保険者に返戻

    Public SateiHenreiCheckCode As String = ""

    Public SateiHenreiHiOptSIH00001 As String = ""
    Public SateiHenreiHiOptSIH00002 As String = ""

    ''' <summary>
    ''' Each of these seven option arrays starts as a single empty string, so its UBound is 0 before
    ''' use.
    ''' </summary>
    Public SateiHenreiHiOptSIHKA001() As String = {""}
    Public SateiHenreiHiOptSIHKA002() As String = {""}
    Public SateiHenreiHiOptSIHKA003() As String = {""}
    Public SateiHenreiHiOptSIHKA004() As String = {""}
    Public SateiHenreiHiOptSIHKA005() As String = {""}

    Public SateiHenreiHiOptSIH60001() As String = {""}
    Public SateiHenreiHiOptSIH60002() As String = {""}

    '保険者、後期等
    Public Hutan(4) As Boolean      '1 保険者　2 後期　3 国保　4 労災

    '識別　集計
    Public CheckTensuFlag(4) As Boolean      '1 保険者　2 後期　3 国保　4 労災
    ''' <summary>
    ''' Hutan above, CheckTensuFlag and CheckTensu each have five slots, 0 to 4. The labels name
    ''' slots 1 to 4, leaving slot 0 without a listed meaning.
    ''' </summary>
    Public CheckTensu(4) As Integer      '1 保険者　2 後期　3 国保　4 労災

    ''' <summary>
    ''' G110TenKei is the only Integer array in this G block. The rest are six-slot Object arrays (0
    ''' to 5) whose elements start as Nothing instead of 0.
    ''' </summary>
    Public G110TenKei(5) As Integer
    Public G120TenKei(5) As Object
    Public G122TenKei(5) As Object
    Public G123TenKei(5) As Object
    Public G124TenKei(5) As Object
    Public G125TenKei(5) As Object
    Public G130TenKei(5) As Object
    Public G140TenKei(5) As Object
    Public G142TenKei(5) As Object
    Public G143TenKei(5) As Object
    Public G144TenKei(5) As Object

    Public G145TenKei(5) As Object '難病
    Public G146TenKei(5) As Object '小児科療養

    Public G210TenKei(5) As Object 'かかり
    Public G210CTenKei(5) As Object 'かかり再診
    Public G220TenKei(5) As Object
    Public G230TenKei(5) As Object 'かかり
    Public G230CTenKei(5) As Object 'かかり再診
    Public G250TenKei(5) As Object
    Public G260TenKei(5) As Object
    Public G270TenKei(5) As Object

    Public G311TenKei(5) As Object
    Public G321TenKei(5) As Object
    Public G331TenKei(5) As Object

    Public G400TenKei(5) As Object
    ''' <summary>
    ''' G400 to G800 each have a Y twin, per the comments beside them, and G800 also has an S array,
    ''' giving it three arrays.
    ''' </summary>
    Public G400YTenKei(5) As Object '11月診療　暫定加算
    Public G500TenKei(5) As Object
    Public G500YTenKei(5) As Object '11月診療　暫定加算
    Public G600TenKei(5) As Object
    Public G600YTenKei(5) As Object '11月診療　暫定加算
    Public G700TenKei(5) As Object
    Public G700YTenKei(5) As Object '11月診療　暫定加算
    Public G800STenKei(5) As Object
    Public G800TenKei(5) As Object
    Public G800YTenKei(5) As Object '11月診療　暫定加算

    ''' <summary>
    ''' The N totals are all six-slot Object arrays, indexes 0 to 5, starting as Nothing.
    ''' </summary>
    Public N110TenKei(5) As Object
    Public N130TenKei(5) As Object
    Public N140TenKei(5) As Object
    Public N210TenKei(5) As Object
    Public N220TenKei(5) As Object
    Public N230TenKei(5) As Object
    Public N240TenKei(5) As Object '計算単位　ダミーデータ
    Public N260TenKei(5) As Object
    Public N270TenKei(5) As Object 'ダミーデータ
    Public N280TenKei(5) As Object 'ダミーデータ

    Public N311TenKei(5) As Object
    Public N321TenKei(5) As Object
    Public N331TenKei(5) As Object

    Public N400TenKei(5) As Object
    Public N400YTenKei(5) As Object '11月診療　暫定加算

    Public N500TenKei(5) As Object
    Public N500YTenKei(5) As Object '11月診療　暫定加算

    Public N600TenKei(5) As Object
    Public N600YTenKei(5) As Object '11月診療　暫定加算

    Public N700TenKei(5) As Object
    Public N700YTenKei(5) As Object '11月診療　暫定加算

    Public N800TenKei(5) As Object
    Public N800YTenKei(5) As Object '11月診療　暫定加算

    ''' <summary>
    ''' Twelve strings, indexes 0 to 11.
    ''' </summary>
    Public NKijyun(11) As String
    Public N9031TenKei(5) As Object
    Public N9032TenKei(5) As Object
    Public N9033TenKei(5) As Object
    Public N9034TenKei(5) As Object
    Public N9035TenKei(5) As Object
    Public N9039TenKei(5) As Object '他項目の加算額 識別読み取り用　項目作成なし

    ''' <summary>
    ''' KasanNow and KasanTotal, like HyojyunHutan below, are six-slot Integer arrays starting at 0,
    ''' unlike the Object arrays around them.
    ''' </summary>
    Public KasanNow(5) As Integer
    Public KasanTotal(5) As Integer
    Public N920TenKei(5) As Object 'レセプト回数

    Public HyojyunHutan(5) As Integer '標準負担

    ''' <summary>
    ''' Each entry is the text "yyyy/MM/dd,name". No name contains a comma, so splitting on the
    ''' comma gives the date at index 0 and the holiday name at index 1. Years run newest first
    ''' while dates ascend within each year, so a lookup must scan every entry rather than stop at
    ''' the first date past its target. Only the thirteen listed years are covered. The array is
    ''' typed Object(), so string members on an element bind late under Option Strict Off.
    ''' </summary>
    Public NationalHoliday As Object() = {
        "2024/01/01,元日",
        "2024/01/02,（年始休日）",
        "2024/01/03,（年始休日）",
        "2024/01/08,成人の日",
        "2024/02/11,建国記念の日",
        "2024/02/12,振替休日",
        "2024/02/23,天皇誕生日",
        "2024/03/20,春分の日",
        "2024/04/29,昭和の日",
        "2024/05/03,憲法記念日",
        "2024/05/04,みどりの日",
        "2024/05/05,こどもの日",
        "2024/05/06,振替休日",
        "2024/07/15,海の日",
        "2024/08/11,山の日",
        "2024/08/12,振替休日",
        "2024/09/16,敬老の日",
        "2024/09/22,秋分の日",
        "2024/09/23,振替休日",
        "2024/10/14,スポーツの日",
        "2024/11/03,文化の日",
        "2024/11/04,振替休日",
        "2024/11/23,勤労感謝の日",
        "2024/12/29,（年末休日）",
        "2024/12/30,（年末休日）",
        "2024/12/31,（年末休日）",
        "2023/01/01,元日",
        "2023/01/02,（年始休日）",
        "2023/01/03,（年始休日）",
        "2023/01/09,成人の日",
        "2023/02/11,建国記念の日",
        "2023/02/23,天皇誕生日",
        "2023/03/21,春分の日",
        "2023/04/29,昭和の日",
        "2023/05/03,憲法記念日",
        "2023/05/04,みどりの日",
        "2023/05/05,こどもの日",
        "2023/07/17,海の日",
        "2023/08/11,山の日",
        "2023/09/18,敬老の日",
        "2023/09/23,秋分の日",
        "2023/10/09,スポーツの日",
        "2023/11/03,文化の日",
        "2023/11/23,勤労感謝の日",
        "2023/12/29,（年末休日）",
        "2023/12/30,（年末休日）",
        "2023/12/31,（年末休日）",
        "2022/01/01,元日",
        "2022/01/02,（年始休日）",
        "2022/01/03,（年始休日）",
        "2022/01/10,成人の日",
        "2022/02/11,建国記念の日",
        "2022/02/23,天皇誕生日",
        "2022/03/21,春分の日",
        "2022/04/29,昭和の日",
        "2022/05/03,憲法記念日",
        "2022/05/04,みどりの日",
        "2022/05/05,こどもの日",
        "2022/07/18,海の日",
        "2022/08/11,山の日",
        "2022/09/19,敬老の日",
        "2022/09/23,秋分の日",
        "2022/10/10,スポーツの日",
        "2022/11/03,文化の日",
        "2022/11/23,勤労感謝の日",
        "2022/12/29,（年末休日）",
        "2022/12/30,（年末休日）",
        "2022/12/31,（年末休日）",
        "2021/01/01,元日",
        "2021/01/02,（年始休日）",
        "2021/01/03,（年始休日）",
        "2021/01/11,成人の日",
        "2021/02/11,建国記念の日",
        "2021/02/23,天皇誕生日",
        "2021/03/20,春分の日",
        "2021/04/29,昭和の日",
        "2021/05/03,憲法記念日",
        "2021/05/04,みどりの日",
        "2021/05/05,こどもの日",
        "2021/07/22,海の日",
        "2021/07/23,スポーツの日",
        "2021/08/08,山の日",
        "2021/08/09,振替休日",
        "2021/09/20,敬老の日",
        "2021/09/23,秋分の日",
        "2021/11/03,文化の日",
        "2021/11/23,勤労感謝の日",
        "2021/12/29,（年末休日）",
        "2021/12/30,（年末休日）",
        "2021/12/31,（年末休日）",
        "2020/01/01,元日",
        "2020/01/02,（年始休日）",
        "2020/01/03,（年始休日）",
        "2020/01/13,成人の日",
        "2020/02/11,建国記念の日",
        "2020/02/23,天皇誕生日",
        "2020/02/24,振替休日",
        "2020/03/20,春分の日",
        "2020/04/29,昭和の日",
        "2020/05/03,憲法記念日",
        "2020/05/04,みどりの日",
        "2020/05/05,こどもの日",
        "2020/05/06,振替休日",
        "2020/07/23,海の日",
        "2020/07/24,スポーツの日",
        "2020/08/10,山の日",
        "2020/09/21,敬老の日",
        "2020/09/22,秋分の日",
        "2020/11/03,文化の日",
        "2020/11/23,勤労感謝の日",
        "2020/12/29,（年末休日）",
        "2020/12/30,（年末休日）",
        "2020/12/31,（年末休日）",
        "2019/01/01,元日",
        "2019/01/02,（年始休日）",
        "2019/01/03,（年始休日）",
        "2019/01/14,成人の日",
        "2019/02/11,建国記念の日",
        "2019/03/21,春分の日",
        "2019/04/29,昭和の日",
        "2019/04/30,国民の休日",
        "2019/05/01,新天皇即位",
        "2019/05/02,国民の休日",
        "2019/05/03,憲法記念日",
        "2019/05/04,みどりの日",
        "2019/05/05,こどもの日",
        "2019/05/06,振替休日",
        "2019/07/15,海の日",
        "2019/08/11,山の日",
        "2019/08/12,振替休日",
        "2019/09/16,敬老の日",
        "2019/09/23,秋分の日",
        "2019/10/14,体育の日",
        "2019/10/22,即位礼正殿の儀",
        "2019/11/03,文化の日",
        "2019/11/04,振替休日",
        "2019/11/23,勤労感謝の日",
        "2019/12/29,（年末休日）",
        "2019/12/30,（年末休日）",
        "2019/12/31,（年末休日）",
        "2018/01/01,元日",
        "2018/01/02,（年始休日）",
        "2018/01/03,（年始休日）",
        "2018/01/08,成人の日",
        "2018/02/11,建国記念の日",
        "2018/02/12,振替休日",
        "2018/03/21,春分の日",
        "2018/04/29,昭和の日",
        "2018/04/30,振替休日",
        "2018/05/03,憲法記念日",
        "2018/05/04,みどりの日",
        "2018/05/05,こどもの日",
        "2018/07/16,海の日",
        "2018/08/11,山の日",
        "2018/09/17,敬老の日",
        "2018/09/23,秋分の日",
        "2018/09/24,振替休日",
        "2018/10/08,体育の日",
        "2018/11/03,文化の日",
        "2018/11/23,勤労感謝の日",
        "2018/12/23,天皇誕生日",
        "2018/12/24,振替休日",
        "2018/12/29,（年末休日）",
        "2018/12/30,（年末休日）",
        "2018/12/31,（年末休日）",
        "2017/01/01,元日",
        "2017/01/02,振替休日",
        "2017/01/03,（年始休日）",
        "2017/01/09,成人の日",
        "2017/02/11,建国記念の日",
        "2017/03/20,春分の日",
        "2017/04/29,昭和の日",
        "2017/05/03,憲法記念日",
        "2017/05/04,みどりの日",
        "2017/05/05,こどもの日",
        "2017/07/17,海の日",
        "2017/08/11,山の日",
        "2017/09/18,敬老の日",
        "2017/09/23,秋分の日",
        "2017/10/09,体育の日",
        "2017/11/03,文化の日",
        "2017/11/23,勤労感謝の日",
        "2017/12/23,天皇誕生日",
        "2017/12/29,（年末休日）",
        "2017/12/30,（年末休日）",
        "2017/12/31,（年末休日）",
        "2016/01/01,元日",
        "2016/01/02,（年始休日）",
        "2016/01/03,（年始休日）",
        "2016/01/11,成人の日",
        "2016/02/11,建国記念の日",
        "2016/03/20,春分の日",
        "2016/03/21,振替休日",
        "2016/04/29,昭和の日",
        "2016/05/03,憲法記念日",
        "2016/05/04,みどりの日",
        "2016/05/05,こどもの日",
        "2016/07/18,海の日",
        "2016/08/11,山の日",
        "2016/09/19,敬老の日",
        "2016/09/22,秋分の日",
        "2016/10/10,体育の日",
        "2016/11/03,文化の日",
        "2016/11/23,勤労感謝の日",
        "2016/12/23,天皇誕生日",
        "2016/12/29,（年末休日）",
        "2016/12/30,（年末休日）",
        "2016/12/31,（年末休日）",
        "2015/01/01,元日",
        "2015/01/02,（年始休日）",
        "2015/01/03,（年始休日）",
        "2015/01/12,成人の日",
        "2015/02/11,建国記念の日",
        "2015/03/21,春分の日",
        "2015/04/29,昭和の日",
        "2015/05/03,憲法記念日",
        "2015/05/04,みどりの日",
        "2015/05/05,こどもの日",
        "2015/05/06,振替休日",
        "2015/07/20,海の日",
        "2015/09/21,敬老の日",
        "2015/09/22,国民の休日",
        "2015/09/23,秋分の日",
        "2015/10/12,体育の日",
        "2015/11/03,文化の日",
        "2015/11/23,勤労感謝の日",
        "2015/12/23,天皇誕生日",
        "2015/12/29,（年末休日）",
        "2015/12/30,（年末休日）",
        "2015/12/31,（年末休日）",
        "2014/01/01,元日",
        "2014/01/02,（年始休日）",
        "2014/01/03,（年始休日）",
        "2014/01/13,成人の日",
        "2014/02/11,建国記念の日",
        "2014/03/21,春分の日",
        "2014/04/29,昭和の日",
        "2014/05/03,憲法記念日",
        "2014/05/04,みどりの日",
        "2014/05/05,こどもの日",
        "2014/05/06,振替休日",
        "2014/07/21,海の日",
        "2014/09/15,敬老の日",
        "2014/09/23,秋分の日",
        "2014/10/13,体育の日",
        "2014/11/03,文化の日",
        "2014/11/23,勤労感謝の日",
        "2014/11/24,振替休日",
        "2014/12/23,天皇誕生日",
        "2014/12/29,（年末休日）",
        "2014/12/30,（年末休日）",
        "2014/12/31,（年末休日）",
        "2013/01/01,元日",
        "2013/01/02,（年始休日）",
        "2013/01/03,（年始休日）",
        "2013/01/14,成人の日",
        "2013/02/11,建国記念の日",
        "2013/03/20,春分の日",
        "2013/04/29,昭和の日",
        "2013/05/03,憲法記念日",
        "2013/05/04,みどりの日",
        "2013/05/05,こどもの日",
        "2013/05/06,振替休日",
        "2013/07/15,海の日",
        "2013/09/16,敬老の日",
        "2013/09/23,秋分の日",
        "2013/10/14,体育の日",
        "2013/11/03,文化の日",
        "2013/11/04,振替休日",
        "2013/11/23,勤労感謝の日",
        "2013/12/23,天皇誕生日",
        "2013/12/29,（年末休日）",
        "2013/12/30,（年末休日）",
        "2013/12/31,（年末休日）",
        "2012/01/01,元日",
        "2012/01/02,振替休日",
        "2012/01/03,（年始休日）",
        "2012/01/09,成人の日",
        "2012/02/11,建国記念の日",
        "2012/03/20,春分の日",
        "2012/04/29,昭和の日",
        "2012/04/30,振替休日",
        "2012/05/03,憲法記念日",
        "2012/05/04,みどりの日",
        "2012/05/05,こどもの日",
        "2012/07/16,海の日",
        "2012/09/17,敬老の日",
        "2012/09/22,秋分の日",
        "2012/10/08,体育の日",
        "2012/11/03,文化の日",
        "2012/11/23,勤労感謝の日",
        "2012/12/23,天皇誕生日",
        "2012/12/24,振替休日",
        "2012/12/29,（年末休日）",
        "2012/12/30,（年末休日）",
        "2012/12/31,（年末休日）"
        }

End Module
