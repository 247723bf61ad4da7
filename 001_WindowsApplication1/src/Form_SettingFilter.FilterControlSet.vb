' Loads a saved filter's settings into the filter-editing form, resets the form to its defaults,
' rebuilds the list of saved filters and highlights basic-condition labels that differ from their
' defaults. FilterControlSet reads the form's Filter_* string fields, where a setting is usually a
' flag code, a string whose digits each switch on one checkbox, or a "･"-separated list matched
' against list-view rows. FormInit puts every control back to its default, and the clear buttons
' follow it with FilterListCreate, which reparses the Filter_Data "key=value" lines. The
' CheckedChanged, ValueChanged and TextChanged handlers test against the same defaults FormInit
' sets (0/999, 0/99999999, empty text), so a default changed in one place must be changed in the
' other.
Partial Public Class Form_SettingFilter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the current Filter_* values into the controls. List rows are only ever set to Checked
    ''' = True here and never unchecked, and Select Case blocks with no matching code leave their
    ''' controls as they were, so a caller that needs an exact load must clear the controls first.
    ''' </summary>
    Private Sub FilterControlSet()

        Dim i As Integer

        '' フィルタ名称と参照用ON/OFFの設定
        Dim Work() As String
        ' Filter_Name holds "flag,name"; a flag of "1" marks a reference filter. For "1,Sample"
        ' the box is checked and the name box gets "Sample"; a value with no comma has no Work(1),
        ' and the later index raises an exception.
        Work = Split(Filter_Name, ",")
        '' 参照用であれば ON
        If Work(0) = "1" Then
            chkFilterReference.Checked = True
        Else
            '' 編集用である場合 OFF
            chkFilterReference.Checked = False
        End If

        '' フィルタ名称の設定
        txtFilterName.Text = Work(1)

        '' フィルタ対象の設定
        Select Case Filter_Target
            ' Each of the four codes selects one radio button; any other value selects none of
            ' them, so the previous selection stays.
            Case "1"
                '請求年月(診療のみ）
                rdiTargetNenGetuSeikyuNow.Checked = True
            Case "2"
                '診療年月
                rdiTargetNenGetuAll.Checked = True
            Case "3"
                '請求年月
                rdiTargetNenGetuSeikyuHani.Checked = True
            Case "4"
                '診療年月
                rdiTargetNenGetuSinryoHani.Checked = True
        End Select

        '' フィルタ対象内　審査年月区分(１次・２次・３次）
        If InStr(Filter_TargetSKubun, "1") Then
            ' InStr returns the 1-based position, or 0 when the digit is absent, and If treats any
            ' nonzero value as True. For "13" boxes 1 and 3 are checked and box 2 is cleared.
            chkTargetNenGetu1.Checked = True
        Else
            chkTargetNenGetu1.Checked = False
        End If

        If InStr(Filter_TargetSKubun, "2") Then
            chkTargetNenGetu2.Checked = True
        Else
            chkTargetNenGetu2.Checked = False
        End If

        If InStr(Filter_TargetSKubun, "3") Then
            chkTargetNenGetu3.Checked = True
        Else
            chkTargetNenGetu3.Checked = False
        End If

        '' フィルタメモの設定(<BR>を改行に変換）
        txtFilterMemo.Text = Replace(Filter_Memo, "<BR>", vbCrLf)

        '' 基本情報 機関別の設定
        If Filter_Kikan = "12" Then
            ' "12" (both kinds stored) is shown the same as no restriction, with both boxes
            ' cleared. Otherwise only an exact "1" or "2" checks one box, and "" leaves both off.
            chkKikanSyaho.Checked = False
            chkKikanKokuho.Checked = False
        Else
            If Filter_Kikan = "1" Then chkKikanSyaho.Checked = True Else chkKikanSyaho.Checked = False
            If Filter_Kikan = "2" Then chkKikanKokuho.Checked = True Else chkKikanKokuho.Checked = False
        End If

        '' 基本情報 入外別の設定
        If InStr(Filter_NyuGai, "1") >= 1 Then chkNyuGaiGairai.Checked = True Else chkNyuGaiGairai.Checked = False
        ' Each digit is tested on its own, so order does not matter: "03" checks the inpatient and
        ' DPC boxes and clears the other three.
        If InStr(Filter_NyuGai, "0") >= 1 Then chkNyuGaiNyuin.Checked = True Else chkNyuGaiNyuin.Checked = False
        If InStr(Filter_NyuGai, "2") >= 1 Then chkNyuGaiIka.Checked = True Else chkNyuGaiIka.Checked = False
        If InStr(Filter_NyuGai, "3") >= 1 Then chkNyuGaiDPC.Checked = True Else chkNyuGaiDPC.Checked = False
        If InStr(Filter_NyuGai, "4") >= 1 Then chkNyuGaiSoukatuDPC.Checked = True Else chkNyuGaiSoukatuDPC.Checked = False

        '' 基本情報　科（診療科）の設定
        If Filter_Ka <> "" Then
            Dim KaWork() As String
            Dim KaItem As String
            ' The department list is split on "･". Each part is searched as a substring of column
            ' 1 in every row, so one part can check several rows when its text occurs inside
            ' longer names.
            KaWork = Split(Filter_Ka, "･")

            '' KaWork から リストを順検索
            For Each KaItem In KaWork
                For i = 0 To LsvKaSelectKa.Items.Count - 1
                    ' The nested loop costs parts × rows comparisons, and a row that is already
                    ' checked stays checked.
                    If InStr(LsvKaSelectKa.Items(i).SubItems(1).Text, KaItem) >= 1 Then LsvKaSelectKa.Items(i).Checked = True
                Next
            Next
        End If
        '' 主科での検索
        If Filter_KaSelectMain = "1" Then chkKaSelectMain.Checked = True Else chkKaSelectMain.Checked = False

        '' 基本情報 性別の設定
        If Filter_Gender = "12" Then
            chkGenderM.Checked = False
            chkGenderF.Checked = False
        Else
            ' Here InStr is used rather than an exact match, so without the "12" branch above both
            ' boxes would be checked; with it, "1" checks male only, "2" checks female only.
            If InStr(Filter_Gender, "1") >= 1 Then chkGenderM.Checked = True Else chkGenderM.Checked = False
            If InStr(Filter_Gender, "2") >= 1 Then chkGenderF.Checked = True Else chkGenderF.Checked = False
        End If

        '' 基本情報 年齢開始の設定
        nudOldSt.Value = CInt(Filter_OldSt)

        '' 基本情報 年齢終了の設定
        nudOldEd.Value = CInt(Filter_OldEd)

        '' 基本情報 カルテ番号開始の設定
        txtKarteNoSt.Text = Filter_KarteNoSt

        '' 基本情報 カルテ番号終了の設定 
        txtKarteNoEd.Text = Filter_KarteNoEd

        '' 基本情報 点数開始の設定
        nudTensuSt.Value = CInt(Filter_TensuSt)

        '' 基本情報 点数終了の設定
        nudTensuEd.Value = CInt(Filter_TensuEd)

        '' 基本情報 保険者 ON/OFF の設定
        Select Case Filter_Hokenjya
            ' "" means neither, "1" checks the insurer box, and "2" checks the "none" box. The two
            ' boxes are never both set from stored data.
            Case ""
                chkHoken.Checked = False
                chkHokenNone.Checked = False
            Case "1"
                chkHoken.Checked = True
                chkHokenNone.Checked = False
            Case "2"
                chkHoken.Checked = False
                chkHokenNone.Checked = True
        End Select

        '' 基本情報 保険者番号の設定
        txtHokenjyaNo.Text = Filter_HokenjyaNo

        '' 基本情報 保険者 部分一致/前方一致の設定
        Select Case Filter_HokenjyaTarget
            ' Codes 1 to 3 choose include, exact-match or starts-with matching for the insurer
            ' number; any other code leaves the current choice.
            Case "1"
                rdiHokenjyaInclude.Checked = True
            Case "2"
                rdiHokenjyaMatch.Checked = True
            Case "3"
                rdiHokenjyaStart.Checked = True
        End Select

        '' 基本情報 記号の設定
        txtKigouStr.Text = Filter_Kigou

        '' 基本情報 記号 部分一致/前方一致の設定
        If Filter_kigouTarget = "1" Then rdiKigouInclude.Checked = True Else rdiKigouMatch.Checked = True

        '' 基本情報 公費負担 ON/OFF の設定
        Select Case Filter_Kouhi
            ' Same three-state encoding as the insurer setting: "" neither, "1" public-expense on,
            ' "2" its "none" box on.
            Case ""
                chkKouhi.Checked = False
                chkKouhiNone.Checked = False
            Case "1"
                chkKouhi.Checked = True
                chkKouhiNone.Checked = False
            Case "2"
                chkKouhi.Checked = False
                chkKouhiNone.Checked = True
        End Select

        '' 基本情報 公費１ の設定
        txtKouhi1.Text = Filter_Kouhi1
        '' 基本情報 公費２ の設定
        txtKouhi2.Text = Filter_Kouhi2
        '' 基本情報 公費３ の設定
        txtKouhi3.Text = Filter_Kouhi3

        '' 基本情報 公費 Anyone/MatchAll の設定
        If Filter_kouhiTarget = "1" Then rdiKouhiAnyone.Checked = True Else rdiKouhiMatchAll.Checked = True

        '' 基本情報 給付割合の設定 7
        If InStr(Filter_KyuWari, "7") >= 1 Then chkKyuWari7.Checked = True Else chkKyuWari7.Checked = False

        '' 基本情報 給付割合の設定 8
        If InStr(Filter_KyuWari, "8") >= 1 Then chkKyuWari8.Checked = True Else chkKyuWari8.Checked = False

        '' 基本情報 給付割合の設定 9
        If InStr(Filter_KyuWari, "9") >= 1 Then chkKyuWari9.Checked = True Else chkKyuWari9.Checked = False

        '' 基本情報 給付割合の設定 0
        If InStr(Filter_KyuWari, "0") >= 1 Then chkKyuWari0.Checked = True Else chkKyuWari0.Checked = False

        '' 基本情報 負担区分の設定 1
        If InStr(Filter_Hutan, "1") >= 1 Then chkHutan1.Checked = True Else chkHutan1.Checked = False

        '' 基本情報 負担区分の設定 2
        If InStr(Filter_Hutan, "2") >= 1 Then chkHutan2.Checked = True Else chkHutan2.Checked = False

        '' 基本情報 負担区分の設定 3
        If InStr(Filter_Hutan, "3") >= 1 Then chkHutan3.Checked = True Else chkHutan3.Checked = False

        '' 基本情報 負担区分の設定 4
        If InStr(Filter_Hutan, "4") >= 1 Then chkHutan4.Checked = True Else chkHutan4.Checked = False

        '' 基本情報 総給Ｆ2時 入院種別名称2の設定
        txtRezeptKubun2.Text = Filter_RezeptSyubetu2

        '' 基本情報 総給Ｆ2時 入院種別名称3の設定
        txtRezeptKubun3.Text = Filter_RezeptSyubetu3

        '' 基本情報 総給Ｆ2時 入院種別名称4の設定
        txtRezeptKubun4.Text = Filter_RezeptSyubetu4

        '' 基本情報 総給Ｆ2時 レセプト種別（○付）の設定 1
        If InStr(Filter_RezeptSyubetuSelectB, "1") >= 1 Then chkRezeptKubunB1.Checked = True Else chkRezeptKubunB1.Checked = False

        '' 基本情報 総給Ｆ2時 レセプト種別（○付）の設定 2
        If InStr(Filter_RezeptSyubetuSelectB, "2") >= 1 Then chkRezeptKubunB2.Checked = True Else chkRezeptKubunB2.Checked = False

        '' 基本情報 総給Ｆ2時 レセプト種別（○付）の設定 3
        If InStr(Filter_RezeptSyubetuSelectB, "3") >= 1 Then chkRezeptKubunB3.Checked = True Else chkRezeptKubunB3.Checked = False

        '' 基本情報 総給Ｆ2時 レセプト種別の設定 12
        If InStr(Filter_RezeptSyubetuSelect, "12") >= 1 Then chkRezeptKubun12.Checked = True Else chkRezeptKubun12.Checked = False

        '' 基本情報 総給Ｆ2時 レセプト種別の設定 34
        If InStr(Filter_RezeptSyubetuSelect, "34") >= 1 Then chkRezeptKubun34.Checked = True Else chkRezeptKubun34.Checked = False

        '' 基本情報 総給Ｆ2時 レセプト種別の設定 56
        If InStr(Filter_RezeptSyubetuSelect, "56") >= 1 Then chkRezeptKubun56.Checked = True Else chkRezeptKubun56.Checked = False

        '' 基本情報 総給Ｆ2時 レセプト種別の設定 78
        If InStr(Filter_RezeptSyubetuSelect, "78") >= 1 Then chkRezeptKubun78.Checked = True Else chkRezeptKubun78.Checked = False

        '' 基本情報 総給Ｆ2時 レセプト種別の設定 90
        If InStr(Filter_RezeptSyubetuSelect, "90") >= 1 Then chkRezeptKubun90.Checked = True Else chkRezeptKubun90.Checked = False

        '' 基本情報 初期導入情報 ON/OFF の設定
        Select Case Filter_Syoki
            ' Unlike the insurer and public-expense settings, the "neither" state is stored as
            ' "0", not "".
            Case "0"
                chkSyoki.Checked = False
                chkSyokiNone.Checked = False
            Case "1"
                chkSyoki.Checked = True
                chkSyokiNone.Checked = False
            Case "2"
                chkSyoki.Checked = False
                chkSyokiNone.Checked = True
        End Select

        '' 審査結果 特記事項の設定
        If Filter_Tokki <> "" Then
            ' Same split-and-substring matching as the department list, applied to the
            ' special-notes list.
            Dim KaWork() As String
            Dim KaItem As String
            KaWork = Split(Filter_Tokki, "･")

            '' KaWork から リストを順検索
            For Each KaItem In KaWork
                For i = 0 To LsvTokki.Items.Count - 1
                    If InStr(LsvTokki.Items(i).SubItems(1).Text, KaItem) >= 1 Then LsvTokki.Items(i).Checked = True
                Next
            Next
        End If

        '' 審査結果 事由の設定
        If Filter_Jiyuu <> "" Then
            ' Same matching pattern for the reason list; rows not matched keep their current check
            ' state.
            Dim KaWork() As String
            Dim KaItem As String
            KaWork = Split(Filter_Jiyuu, "･")

            '' KaWork から リストを順検索
            For Each KaItem In KaWork
                For i = 0 To LsvJiyuu.Items.Count - 1
                    If InStr(LsvJiyuu.Items(i).SubItems(1).Text, KaItem) >= 1 Then LsvJiyuu.Items(i).Checked = True
                Next
            Next
        End If

        '' 審査結果 減免の設定
        If Filter_Genmen <> "" Then
            ' Same matching pattern for the reduction list.
            Dim KaWork() As String
            Dim KaItem As String
            KaWork = Split(Filter_Genmen, "･")

            '' KaWork から リストを順検索
            For Each KaItem In KaWork
                For i = 0 To LsvGenmen.Items.Count - 1
                    If InStr(LsvGenmen.Items(i).SubItems(1).Text, KaItem) >= 1 Then LsvGenmen.Items(i).Checked = True
                Next
            Next
        End If

        '' 審査結果 患者状況（２次以降）の設定
        If Filter_KanjyaStatus <> "" Then
            ' Same matching pattern for the patient-status list.
            Dim KaWork() As String
            Dim KaItem As String
            KaWork = Split(Filter_KanjyaStatus, "･")

            '' KaWork から リストを順検索
            For Each KaItem In KaWork
                For i = 0 To LsvKanjyaStatus.Items.Count - 1
                    If InStr(LsvKanjyaStatus.Items(i).SubItems(1).Text, KaItem) >= 1 Then LsvKanjyaStatus.Items(i).Checked = True
                Next
            Next
        End If

        '' 審査結果 入院区分１ON/OFF の設定
        If InStr(Filter_NyuinKubunDPC, "1") >= 1 Then chkNyuinKubun1.Checked = True Else chkNyuinKubun1.Checked = False

        '' 審査結果 入院区分２ON/OFF の設定
        If InStr(Filter_NyuinKubunDPC, "2") >= 1 Then chkNyuinKubun2.Checked = True Else chkNyuinKubun2.Checked = False

        '' 審査結果 入院区分３ON/OFF の設定
        If InStr(Filter_NyuinKubunDPC, "3") >= 1 Then chkNyuinKubun3.Checked = True Else chkNyuinKubun3.Checked = False

        '' 審査結果 差異データON/OFF の設定
        Select Case Filter_SateiData
            ' Three-state flag with "0" for neither, as in the initial-introduction setting.
            Case "0"
                chkSateiData.Checked = False
                chkSateiDataNone.Checked = False
            Case "1"
                chkSateiData.Checked = True
                chkSateiDataNone.Checked = False
            Case "2"
                chkSateiData.Checked = False
                chkSateiDataNone.Checked = True
        End Select

        '' 施術情報の設定 --------------------------------------------------------------------------------------------------------------------------

        cmbSinryoHani.SelectedItem = SinryoHani

        '' 施術情報 抽出条件の設定
        cmbSinryoJyokenHani.SelectedItem = EditJyokenHani(0)
        ' Groups A and B get element 0 of their stored arrays, which fits the condition-① labels
        ' set just below.
        cmbSinryoJyokenA.SelectedItem = EditJyokenA(0)
        cmbSinryoJyokenB.SelectedItem = EditJyokenB(0)

        '' 施術情報 抽出条件一覧の設定
        lsvJyokenList.Items.Clear()

        '' 施術情報 抽出条件の初期化（ラベル項目）
        lblJyokenLabelA.Text = "条件①の抽出は、リストの"
        lblJyokenLabelB.Text = "診療内容条件①の範囲"

        ' Editing restarts at condition ①, matching the label texts set just above.
        EditJNo = 1

        ' Only the condition-① data is listed. An empty element 0 means no conditions. Each
        ' element must be a comma string of at least 12 fields: field 0 becomes the row text and
        ' fields 1 to 11 its sub-items, and fewer fields raise an exception.
        If EditJ1Data(0) <> "" Then
            For i = 0 To UBound(EditJ1Data)
                Dim Work1() As String
                Work1 = Split(EditJ1Data(i), ",")
                ' The row is added to the list first and its sub-items are appended afterwards, so
                ' every column is filled before the next row is built.
                Dim AddWork As ListViewItem = New ListViewItem(Work1(0))
                With lsvJyokenList
                    .Items.Add(AddWork)
                    AddWork.SubItems.Add(Work1(1))
                    AddWork.SubItems.Add(Work1(2))
                    AddWork.SubItems.Add(Work1(3))
                    AddWork.SubItems.Add(Work1(4))
                    AddWork.SubItems.Add(Work1(5))
                    AddWork.SubItems.Add(Work1(6))
                    AddWork.SubItems.Add(Work1(7))
                    AddWork.SubItems.Add(Work1(8))
                    AddWork.SubItems.Add(Work1(9))
                    AddWork.SubItems.Add(Work1(10))
                    AddWork.SubItems.Add(Work1(11))

                End With
            Next
        End If

    End Sub

    '' -----------------------------------------------------------------------------------------------------------------------------------------
    '' フィルタ編集画面のクリアボタンクリックプロシージャ
    '' -----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnClear.Click, btnClear2.Click, btnClear3.Click

        ' Answering No returns with every control and stored value left as it was.
        If MsgBox("すべての項目をクリアしてもよろしいですか？", MsgBoxStyle.YesNo, "フィルタ設定編集") = MsgBoxResult.No Then Exit Sub
        ' Resets the controls and clears element 0 of the condition arrays. The saved-filter list
        ' is then rebuilt from Filter_Data, so the Filter_* fields themselves are not changed by
        ' clearing.
        FormInit()
        FilterListCreate()

    End Sub

    '' -----------------------------------------------------------------------------------------------------------------------------------------
    '' フィルタ編集画面のフォーム初期化プロシージャ
    '' -----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub FormInit()

        '' 参照用にＯＦＦする
        chkFilterReference.Checked = False

        '' フィルタ名称の初期化
        txtFilterName.Text = ""
        '' フィルタメモの初期化
        txtFilterMemo.Text = ""

        '' 対象年月の初期化
        rdiTargetNenGetuSeikyuNow.Checked = True

        '' 審査年月区分１次
        chkTargetNenGetu1.Checked = True
        '' 審査年月区分２次
        chkTargetNenGetu2.Checked = True
        '' 審査年月区分３次
        chkTargetNenGetu3.Checked = True

        '' 基本情報 機関別の初期化
        chkKikanSyaho.Checked = False
        ' Both institution boxes off is the "no restriction" state, the same state
        ' FilterControlSet shows for a stored "12".
        chkKikanKokuho.Checked = False

        '' 基本情報 入外別の初期化
        chkNyuGaiGairai.Checked = True
        ' All five inpatient/outpatient kinds start checked, so the default includes every kind.
        chkNyuGaiNyuin.Checked = True
        chkNyuGaiIka.Checked = True
        chkNyuGaiDPC.Checked = True
        chkNyuGaiSoukatuDPC.Checked = True

        '' 基本情報 科（診療科）の初期化
        Do Until LsvKaSelectKa.CheckedItems.Count < 1
            ' Unchecking a row removes it from CheckedItems, so index 0 always points at the next
            ' checked row. The loop ends when the collection is empty, which avoids changing a
            ' collection while a For Each walks over it.
            LsvKaSelectKa.CheckedItems(0).Checked = False
        Loop
        ' The main-department option is disabled here but its checked state is not reset.
        chkKaSelectMain.Enabled = False


        '' 基本情報 性別の初期化
        chkGenderM.Checked = False
        ' Both boxes off is the "no restriction" state for gender, which the gender label handler
        ' shows with the default colour.
        chkGenderF.Checked = False

        '' 基本情報 年齢開始の初期化
        nudOldSt.Value = 0
        '' 基本情報 年齢終了の初期化
        nudOldEd.Value = 999

        '' 基本情報 カルテ番号開始の初期化
        txtKarteNoSt.Text = ""
        '' 基本情報 カルテ番号終了の初期化
        txtKarteNoEd.Text = ""

        '' 基本情報 点数開始の初期化
        nudTensuSt.Value = 0
        '' 基本情報 点数終了の初期化
        nudTensuEd.Value = 99999999

        '' 基本情報　保険者 ON/OFF の初期設定(OFF）
        chkHoken.Checked = False
        ' Both the insurer box and its "none" box off matches the stored "" state that
        ' FilterControlSet reads.
        chkHokenNone.Checked = False

        '' 基本情報　保険者番号の初期化
        txtHokenjyaNo.Text = ""

        '' 基本情報　保険者 部分一致/前方一致の初期化
        rdiHokenjyaInclude.Checked = True

        '' 基本情報 記号の初期化
        txtKigouStr.Text = ""

        '' 基本情報 記号 部分一致/前方一致の初期設定（部分一致)
        rdiKigouInclude.Checked = True

        '' 基本情報 公費負担 ON/OFF の初期設定(OFF）
        chkKouhi.Checked = False
        ' Both off matches the stored "" state for public expense.
        chkKouhiNone.Checked = False

        '' 基本情報　公費１ の初期化
        txtKouhi1.Text = ""
        '' 基本情報　公費２ の初期化
        txtKouhi2.Text = ""
        '' 基本情報　公費３ の初期化
        txtKouhi3.Text = ""

        '' 基本情報 公費チェック Anyone/MatchAll の初期設定（Anyone)
        rdiKouhiAnyone.Checked = True

        '' 基本情報 給付割合の初期設定 すべてOFF
        chkKyuWari7.Checked = False
        ' All benefit-ratio boxes off; FilterControlSet turns on only those whose digit (7, 8, 9
        ' or 0) is present.
        chkKyuWari8.Checked = False
        chkKyuWari9.Checked = False
        chkKyuWari0.Checked = False

        '' 基本情報 負担区分の初期設定 すべてOFF
        chkHutan1.Checked = False
        ' All burden-category boxes off; FilterControlSet turns on only those whose digit is
        ' present.
        chkHutan2.Checked = False
        chkHutan3.Checked = False
        chkHutan4.Checked = False

        '' 基本情報 総給Ｆ2時 入院種別名称2の初期化
        txtRezeptKubun2.Text = ""

        '' 基本情報 総給Ｆ2時 入院種別名称3の初期化
        txtRezeptKubun3.Text = ""

        '' 基本情報 総給Ｆ2時 入院種別名称4の初期化
        txtRezeptKubun4.Text = ""

        '' 基本情報 総給Ｆ2時 レセプト種別（○付)の初期設定 すべてOFF
        chkRezeptKubunB1.Checked = False
        ' All circled receipt-kind boxes off, matching an empty selection string.
        chkRezeptKubunB2.Checked = False
        chkRezeptKubunB3.Checked = False

        '' 基本情報 総給Ｆ2時 レセプト種別の初期設定 すべてOFF
        chkRezeptKubun12.Checked = False
        ' All paired receipt-kind boxes off; FilterControlSet looks for the two-digit pairs 12,
        ' 34, 56, 78 and 90.
        chkRezeptKubun34.Checked = False
        chkRezeptKubun56.Checked = False
        chkRezeptKubun78.Checked = False
        chkRezeptKubun90.Checked = False

        '' 基本情報　初期導入情報 ON/OFF の初期設定(OFF）
        chkSyoki.Checked = False
        ' Both off matches the stored "0" state for the initial-introduction flag.
        chkSyokiNone.Checked = False


        '' 審査結果　特記事項の初期化
        Do Until LsvTokki.CheckedItems.Count < 1
            ' Same uncheck-until-empty loop as the department list, for the special-notes list.
            LsvTokki.CheckedItems(0).Checked = False
        Loop

        '' 審査結果 事由の初期化
        Do Until LsvJiyuu.CheckedItems.Count < 1
            ' Same loop for the reason list.
            LsvJiyuu.CheckedItems(0).Checked = False
        Loop

        '' 審査結果 減免の初期化
        Do Until LsvGenmen.CheckedItems.Count < 1
            ' Same loop for the reduction list.
            LsvGenmen.CheckedItems(0).Checked = False
        Loop

        '' 審査結果 患者状況（２次以降）の初期化
        Do Until LsvKanjyaStatus.CheckedItems.Count < 1
            ' Same loop for the patient-status list.
            LsvKanjyaStatus.CheckedItems(0).Checked = False
        Loop

        '' 審査結果 入院区分１の初期設定（OFF）
        chkNyuinKubun1.Checked = False

        '' 審査結果 入院区分２の初期設定（OFF）
        chkNyuinKubun2.Checked = False

        '' 審査結果 入院区分３の初期設定（OFF）
        chkNyuinKubun3.Checked = False

        '' 続き...
        chkCheckClark0.Checked = False
        ' These check boxes are reset here, but FilterControlSet never sets them, so loading a
        ' filter leaves whatever state they already had.
        chkCheckClark1.Checked = False
        chkCheckClark2.Checked = False
        chkCheckClark3.Checked = False

        ' The doctor check boxes are handled the same way: reset here but not loaded by
        ' FilterControlSet.
        chkCheckDr0.Checked = False
        chkCheckDr1.Checked = False
        chkCheckDr2.Checked = False

        ' The comment and system check boxes are also reset here only.
        chkCommentClerk.Checked = False
        chkCommentDr.Checked = False
        chkCheckSystem.Checked = False


        '' 審査結果 差異データの初期設定（OFF) 
        chkSateiData.Checked = False
        ' Both off matches the stored "0" state for the difference-data flag.
        chkSateiDataNone.Checked = False

        '' 施術情報　検索項目リストの初期化項目
        lsvSearchList.Items.Clear()

        '' 施術情報 検索種類（変更時："")
        cmbSinryoStrSyubetu.SelectedIndex = 0
        '' 施術情報 検索範囲（診療内容単位に設定）
        cmbSinryoHani.SelectedIndex = 0
        '' 施術情報 抽出条件範囲（全て含む)
        cmbSinryoJyokenHani.SelectedIndex = 0
        '' 施術情報 抽出条件グループA 条件(指定なし）
        cmbSinryoJyokenA.SelectedIndex = 0
        '' 施術情報 抽出条件グループB 条件(指定なし）
        cmbSinryoJyokenB.SelectedIndex = 0
        '' 施術情報 項目検索アイテム名
        lblItemName.Text = ""
        '' 施術情報 マッチングタイプ（完全一致）
        rdiItemMatch.Checked = True
        '' 施術情報 項目検索キー（数量）
        txtItemSuu.Text = ""
        '' 施術情報 項目検索キー（回数）
        txtItemKai.Text = ""
        '' 施術情報 項目検索キー（合計数量）
        txtItemTotalSuu.Text = ""
        '' 施術情報 項目検索キー（数量条件）
        cmbItemSuuJyoken.SelectedIndex = 0
        '' 施術情報 項目検索キー（診療識別）
        cmbItemSinku.SelectedIndex = 0

        '' 施術情報 抽出条件の初期化（一時保存用)
        EditJ1Data(0) = ""
        ' Only element 0 of each condition array is cleared; FilterControlSet treats an empty
        ' element 0 of EditJ1Data as having no conditions to list.
        EditJ2Data(0) = ""
        EditJ3Data(0) = ""

        '' 施術情報 抽出条件の一覧の初期化
        lsvJyokenList.Items.Clear()

    End Sub

    ''' <summary>
    ''' Rebuilds the saved-filter list from Filter_Data lines in "key=value" form. Only lines whose
    ''' key is Filter_Name add a row, named by the text after the first comma of the value.
    ''' </summary>
    Private Sub FilterListCreate()

        Dim i As Integer
        ' The list is cleared first, so calling this again gives the current set and adds no
        ' duplicate rows.
        lsvFilterList.Items.Clear()

        ' A line with no "=" keeps the whole line in Work(0), does not match the key and is
        ' skipped. For a value that itself contains "=", Work(1) holds only the text before that
        ' second "=".
        For i = 0 To UBound(Filter_Data)
            Dim Work() As String
            Work = Split(Filter_Data(i), "=")
            If Work(0) = "Filter_Name" Then
                Dim Work2() As String
                Work2 = Split(Work(1), ",")
                lsvFilterList.Items.Add(Work2(1))
                ' For "Filter_Name=1,Sample" a row "Sample" is added and checked; a flag of "0"
                ' adds it unchecked.
                If (Work2(0) = "1") Then
                    ' The row just added is always the last one, at index Count - 1.
                    lsvFilterList.Items(lsvFilterList.Items.Count - 1).Checked = True
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then writes the filter data and closes the form; answering No keeps
    ''' the form open and writes nothing.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        If MsgBox("フィルタ設定を終了してもよろしいですか？" & vbCrLf & _
               "（編集中の条件は登録していない場合、消えてしまいます。）" _
              , MsgBoxStyle.YesNo, "フィルタ設定編集") = MsgBoxResult.No Then Exit Sub
        ' The write runs before Me.Close, while the form and its fields are still in place.
        FilterData_Write()
        Me.Close()

    End Sub

    ''' <summary>
    ''' One handler serves both institution boxes, so the label is recoloured whichever box changes.
    ''' </summary>
    Private Sub chkKikanSyaho_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles chkKikanSyaho.CheckedChanged, chkKikanKokuho.CheckedChanged

        '機関　ラベル色の変更
        If chkKikanSyaho.Checked = True Or chkKikanKokuho.Checked = True Then
            ' Either box checked shows the select colour; both off shows the default colour, which
            ' is the state FormInit sets.
            lblKikan.BackColor = KihonSelectColor
        Else
            lblKikan.BackColor = KihonDefaultColor
        End If

    End Sub

    ''' <summary>
    ''' The five inpatient/outpatient boxes share this handler.
    ''' </summary>
    Private Sub chkNyuGai_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles chkNyuGaiGairai.CheckedChanged, chkNyuGaiNyuin.CheckedChanged, chkNyuGaiIka.CheckedChanged, _
      chkNyuGaiDPC.CheckedChanged, chkNyuGaiSoukatuDPC.CheckedChanged

        '入外　ラベル色の変更
        If chkNyuGaiGairai.Checked = True Or chkNyuGaiNyuin.Checked = True Then
            ' Only the outpatient and inpatient boxes decide the colour, and FormInit checks both,
            ' so after a reset this label shows the select colour.
            lblNyuGai.BackColor = KihonSelectColor
        Else
            lblNyuGai.BackColor = KihonDefaultColor
        End If
    End Sub

    ''' <summary>
    ''' Both gender boxes share this handler; either checked marks the label.
    ''' </summary>
    Private Sub chkSexM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles chkGenderM.CheckedChanged, chkGenderF.CheckedChanged

        '性別　ラベル色の変更
        If chkGenderM.Checked = True Or chkGenderF.Checked = True Then
            ' For example, checking only female still gives the select colour; clearing both
            ' returns the default colour.
            lblGender.BackColor = KihonSelectColor
        Else
            lblGender.BackColor = KihonDefaultColor
        End If

    End Sub

    ''' <summary>
    ''' Both age bounds share this handler, so changing either bound recolours the label.
    ''' </summary>
    Private Sub nudOldSt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles nudOldSt.ValueChanged, nudOldEd.ValueChanged

        '年齢　ラベル色の変更
        If nudOldSt.Value <> 0 Or nudOldEd.Value <> 999 Then
            ' 0 and 999 are the defaults FormInit sets. A start age of 20 with an end age of 999
            ' shows the select colour.
            lblOld.BackColor = KihonSelectColor
        Else
            lblOld.BackColor = KihonDefaultColor
        End If

    End Sub

    ''' <summary>
    ''' Both chart-number boxes share this handler.
    ''' </summary>
    Private Sub txtKarteNoSt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles txtKarteNoSt.TextChanged, txtKarteNoEd.TextChanged

        'カルテ番号　ラベル色の変更
        If txtKarteNoSt.Text <> "" Or txtKarteNoEd.Text <> "" Then
            ' Any text in either box, even one space, counts as a condition and shows the select
            ' colour.
            lblKarteNo.BackColor = KihonSelectColor
        Else
            lblKarteNo.BackColor = KihonDefaultColor
        End If

    End Sub

    ''' <summary>
    ''' Both score bounds share this handler.
    ''' </summary>
    Private Sub nudTensuSt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles nudTensuSt.ValueChanged, nudTensuEd.ValueChanged

        '点数　ラベル色の変更
        If nudTensuSt.Value <> 0 Or nudTensuEd.Value <> 99999999 Then
            ' 0 and 99999999 are the FormInit defaults. An end score of 500 differs from 99999999,
            ' so the label shows the select colour.
            lblTensu.BackColor = KihonSelectColor
        Else
            lblTensu.BackColor = KihonDefaultColor
        End If

    End Sub

End Class
