' Registers a new named filter from the settings form. The click handler first rejects a blank
' name, a name already shown in lsvFilterList, or a failing FilterCheck. It then appends one
' "key=value" string per condition to the shared Filter_Data array, so each registration adds a
' run of entries that begins with its Filter_Name entry. Check-box groups are stored as strings of
' digit codes, and checked list-view items are joined with "･". The Edit* condition arrays are
' read only after EditJyokenBackup runs. Last, the name is added to the list and selected.
Option Strict Off
Option Explicit On

Partial Public Class Form_SettingFilter
    Inherits System.Windows.Forms.Form

#Region "新規にフィルタを設定するときの処理"
	''' <summary>
	''' Every exit before the cursor change leaves Filter_Data and the list untouched. Past
	''' FilterCheck, the method always appends entries and adds the list item.
	''' </summary>
	Private Sub btnRegistNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistNew.Click

        '＜＜変数定義＞＞
        Dim i As Integer = 0


        'フィルタ名が空であれば登録しない
        If txtFilterName.Text = "" Then
            ' The check tests for an exactly empty string, so a name made only of spaces passes
            ' here.
            MsgBox("フィルタ名が入力されていません。", MsgBoxStyle.OkOnly, "フィルタ新規登録")
            Exit Sub
        End If

        ' Compares the entered name with the first column of every existing row. The first exact
        ' match shows the message and stops before anything is written.
        If lsvFilterList.Items.Count >= 1 Then
            'フィルタ名が重複していれば登録しない
            For i = 0 To lsvFilterList.Items.Count - 1
                If lsvFilterList.Items(i).SubItems(0).Text = txtFilterName.Text Then
                    MsgBox("フィルタ名「" & txtFilterName.Text & "」は既に使われているため登録できません。" & vbCrLf & "フィルタ名を変えて登録してください。", MsgBoxStyle.OkOnly, "フィルタ新規登録")
                    Exit Sub
                End If
            Next i
        End If

        'フィルタ条件にエラーが検知されたら
        If FilterCheck() = False Then Exit Sub

        'カーソルを変更する
        Me.Cursor = Cursors.WaitCursor

        '＜＜フィルタ「条件」項目を登録する＞＞
        '条件設定を1つ増やす
        If UBound(Filter_Data) <> 0 Then
            ' When UBound is 0, slot 0 is reused rather than grown. Example: if UBound is 0, the
            ' name entry goes into index 0; if UBound is 57, the array grows to 58 and the name
            ' goes into index 58.
            ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        End If

        'フィルタの設定（１つ目）「フィルタ条件　名前」の書き込み
        If chkFilterReference.Checked = True Then
            ' Writes the flag and the name separated by a comma. For example, with the box checked
            ' and name "A", the entry is "Filter_Name=1,A".
            Filter_Data(UBound(Filter_Data)) = "Filter_Name=1" & "," & txtFilterName.Text
        Else
            Filter_Data(UBound(Filter_Data)) = "Filter_Name=0" & "," & txtFilterName.Text
        End If

        '「対象年月」の書き込み
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' The radio buttons are tested in this order. If none of the first three is checked, code
        ' 4 is stored.
        If rdiTargetNenGetuSeikyuNow.Checked = True Then
            Filter_Data(UBound(Filter_Data)) = "Filter_Target=1"
        ElseIf rdiTargetNenGetuAll.Checked = True Then
            Filter_Data(UBound(Filter_Data)) = "Filter_Target=2"
        ElseIf rdiTargetNenGetuSeikyuHani.Checked = True Then
            Filter_Data(UBound(Filter_Data)) = "Filter_Target=3"
        Else
            Filter_Data(UBound(Filter_Data)) = "Filter_Target=4"
        End If

        '対象レセプト歴
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' The shared field is cleared first so codes from an earlier registration are not carried
        ' over. For example, boxes 1 and 3 give "Filter_TargetSKubun=13".
        Filter_TargetSKubun = ""
        If chkTargetNenGetu1.Checked = True Then Filter_TargetSKubun = Filter_TargetSKubun & "1"
        If chkTargetNenGetu2.Checked = True Then Filter_TargetSKubun = Filter_TargetSKubun & "2"
        If chkTargetNenGetu3.Checked = True Then Filter_TargetSKubun = Filter_TargetSKubun & "3"
        Filter_Data(UBound(Filter_Data)) = "Filter_TargetSKubun=" & Filter_TargetSKubun

        'メモの書き込み
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' Commas become full-width commas and CR-LF pairs become "<BR>". The stored value
        ' therefore holds no ASCII comma or CR-LF, and the comma is the separator used in the
        ' Filter_Name entry.
        Filter_Data(UBound(Filter_Data)) = "Filter_Memo=" & Replace(Replace(txtFilterMemo.Text, ",", "，"), vbCrLf, "<BR>")

        '「保険種別　社保・国保」
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        If chkKikanSyaho.Checked = False And chkKikanKokuho.Checked = False Then
            Filter_Data(UBound(Filter_Data)) = "Filter_Kikan=12"
        Else
            If chkKikanSyaho.Checked = True Then
                Filter_Data(UBound(Filter_Data)) = "Filter_Kikan=1"
            Else
                Filter_Data(UBound(Filter_Data)) = "Filter_Kikan="
            End If
            If chkKikanKokuho.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "2"
        End If

        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' The value starts empty and digits are appended in the fixed order 1, 0, 2, 3, 4. For
        ' example, outpatient plus inpatient gives "Filter_NyuGai=10". With no box checked, the
        ' value stays empty.
        Filter_Data(UBound(Filter_Data)) = "Filter_NyuGai="
        '入外の書き込み　”外来”
        If chkNyuGaiGairai.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "1"
        '入外の書き込み　”入院”
        If chkNyuGaiNyuin.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "0"
        '入外の書き込み　”医科入院外”
        If chkNyuGaiIka.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "2"
        '入外の書き込み　”入院(DPC)”
        If chkNyuGaiDPC.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "3"
        '入外の書き込み　”総括(DPC)”
        If chkNyuGaiSoukatuDPC.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "4"

        '科の書き込み
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' Checked departments are joined in CheckedItems order with "･". For example, two checked
        ' rows "X" and "Y" give "Filter_Ka=X･Y".
        If lsvKaSelectKa.CheckedItems.Count >= 1 Then
            For i = 0 To lsvKaSelectKa.CheckedItems.Count - 1
                If i = 0 Then
                    Filter_Data(UBound(Filter_Data)) = "Filter_Ka=" & lsvKaSelectKa.CheckedItems(i).SubItems(0).Text
                Else
                    Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "･" & lsvKaSelectKa.CheckedItems(i).SubItems(0).Text
                End If
            Next
            ' The Filter_KaSelectMain entry is written only when at least one department is
            ' checked. The number of entries per filter therefore varies, and a reader cannot rely
            ' on fixed positions.
            ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
            If chkKaSelectMain.Checked = True Then
                Filter_Data(UBound(Filter_Data)) = "Filter_KaSelectMain=1"
            Else
                Filter_Data(UBound(Filter_Data)) = "Filter_KaSelectMain=0"
            End If
        Else
            Filter_Data(UBound(Filter_Data)) = "Filter_Ka="
        End If

        '性別の書き込み
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' Both boxes give "12", only the second gives "2", and neither gives an empty value.
        If chkGenderM.Checked = True Then
            Filter_Data(UBound(Filter_Data)) = "Filter_Gender=1"
        Else
            Filter_Data(UBound(Filter_Data)) = "Filter_Gender="
        End If
        If chkGenderF.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "2"

        '継続状況
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' The NumericUpDown Decimal values are concatenated as text. Start and end are written as
        ' separate entries, and their order is not compared here.
        Filter_Data(UBound(Filter_Data)) = "Filter_OldSt=" & nudOldSt.Value
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        Filter_Data(UBound(Filter_Data)) = "Filter_OldEd=" & nudOldEd.Value

        '診察券番号
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' The card-number range is stored as raw text, untrimmed, unlike the Trim applied to the
        ' receipt-type fields below.
        Filter_Data(UBound(Filter_Data)) = "Filter_KarteNoSt=" & txtKarteNoSt.Text
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        Filter_Data(UBound(Filter_Data)) = "Filter_KarteNoEd=" & txtKarteNoEd.Text

        '点数範囲
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        Filter_Data(UBound(Filter_Data)) = "Filter_TensuSt=" & nudTensuSt.Value
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        Filter_Data(UBound(Filter_Data)) = "Filter_TensuEd=" & nudTensuEd.Value

        '保険フィルタ
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' Only a one-sided choice is recorded: 1 for the first box alone, 2 for the "none" box
        ' alone. Both or neither store an empty value.
        If chkHoken.Checked = True And chkHokenNone.Checked = False Then
            Filter_Data(UBound(Filter_Data)) = "Filter_Hoken=1"
        ElseIf chkHoken.Checked = False And chkHokenNone.Checked = True Then
            Filter_Data(UBound(Filter_Data)) = "Filter_Hoken=2"
        Else
            Filter_Data(UBound(Filter_Data)) = "Filter_Hoken="
        End If
        '保険者番号（条件）保存
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' The insurer number is stored as typed. The radio buttons that follow map include to 1,
        ' exact match to 2, and anything else to 3.
        Filter_Data(UBound(Filter_Data)) = "Filter_HokenjyaNo=" & txtHokenjyaNo.Text
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        '保険者番号（条件）保存　含む
        If rdiHokenjyaInclude.Checked = True Then
            Filter_Data(UBound(Filter_Data)) = "Filter_HokenjyaTarget=1"
            '保険者番号（条件）保存　一致
        ElseIf rdiHokenjyaMatch.Checked = True Then
            Filter_Data(UBound(Filter_Data)) = "Filter_HokenjyaTarget=2"
        Else
            '保険者番号（条件）保存　含まない
            Filter_Data(UBound(Filter_Data)) = "Filter_HokenjyaTarget=3"
        End If

        '記号フィルタリング（ここではフィルタ条件設定情報としてのみ保存）
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' This entry only records the setting. Its key and the target key below use a lowercase
        ' "k" in "kigouTarget", so a reader matching keys must use that exact spelling.
        Filter_Data(UBound(Filter_Data)) = "Filter_Kigou=" & txtKigouStr.Text
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        '記号フィルタリング 含む
        If rdiKigouInclude.Checked = True Then
            Filter_Data(UBound(Filter_Data)) = "Filter_kigouTarget=1"
        Else
            '記号フィルタリング 含まない
            Filter_Data(UBound(Filter_Data)) = "Filter_kigouTarget=2"
        End If

        '公費
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' This follows the same one-sided rule as Filter_Hoken: 1, 2, or empty when both or
        ' neither are checked.
        If chkKouhi.Checked = True And chkKouhiNone.Checked = False Then
            Filter_Data(UBound(Filter_Data)) = "Filter_Kouhi=1"
        ElseIf chkKouhi.Checked = False And chkKouhiNone.Checked = True Then
            Filter_Data(UBound(Filter_Data)) = "Filter_Kouhi=2"
        Else
            Filter_Data(UBound(Filter_Data)) = "Filter_Kouhi="
        End If
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' Three public-expense numbers are stored as raw text, one entry each. Empty boxes still
        ' produce an entry with an empty value.
        Filter_Data(UBound(Filter_Data)) = "Filter_Kouhi1=" & txtKouhi1.Text
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        Filter_Data(UBound(Filter_Data)) = "Filter_Kouhi2=" & txtKouhi2.Text
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        Filter_Data(UBound(Filter_Data)) = "Filter_Kouhi3=" & txtKouhi3.Text
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        '公費　いずれか１つ
        If rdiKouhiAnyone.Checked = True Then
            ' Any-one maps to 1. Any other radio state, including none checked, maps to 2. This
            ' key also uses a lowercase "k".
            Filter_Data(UBound(Filter_Data)) = "Filter_kouhiTarget=1"
        Else
            '公費　全部
            Filter_Data(UBound(Filter_Data)) = "Filter_kouhiTarget=2"

        End If
        '窓口負担の書き込み
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' The digits are 7, 8, 9, and 0 for the ten-tenths box, appended in that order. For
        ' example, 7 and ten-tenths give "Filter_KyuWari=70".
        Filter_Data(UBound(Filter_Data)) = "Filter_KyuWari="
        '７割の書き込み
        If chkKyuWari7.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "7"
        '８割の書き込み
        If chkKyuWari8.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "8"
        '９割の書き込み
        If chkKyuWari9.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "9"
        '１０割の書き込み
        If chkKyuWari0.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "0"

        '負担金額の書き込み
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' Band codes 1 to 4 are appended in order. For example, the first and fourth bands give
        ' "Filter_Hutan=14".
        Filter_Data(UBound(Filter_Data)) = "Filter_Hutan="
        '500円以下の書き込み
        If chkHutan1.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "1"
        '501～900円の書き込み
        If chkHutan2.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "2"
        '901～1500円の書き込み
        If chkHutan3.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "3"
        '1501円以上の書き込み
        If chkHutan4.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "4"

        'レセプト種別
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' Each receipt-type text is trimmed before storing, so an all-space entry is stored as
        ' empty.
        Filter_Data(UBound(Filter_Data)) = "Filter_RezeptSyubetu2=" & Trim(txtRezeptKubun2.Text)
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        Filter_Data(UBound(Filter_Data)) = "Filter_RezeptSyubetu3=" & Trim(txtRezeptKubun3.Text)
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        Filter_Data(UBound(Filter_Data)) = "Filter_RezeptSyubetu4=" & Trim(txtRezeptKubun4.Text)

        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' Single-digit codes 1 to 3 are appended for the checked B boxes.
        Filter_Data(UBound(Filter_Data)) = "Filter_RezeptSyubetuSelectB="
        If chkRezeptKubunB1.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "1"
        If chkRezeptKubunB2.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "2"
        If chkRezeptKubunB3.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "3"

        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' Each box adds a two-digit pair, so a reader must split the value in pairs. For example,
        ' the first and third boxes give "Filter_RezeptSyubetuSelect=1256".
        Filter_Data(UBound(Filter_Data)) = "Filter_RezeptSyubetuSelect="
        If chkRezeptKubun12.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "12"
        If chkRezeptKubun34.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "34"
        If chkRezeptKubun56.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "56"
        If chkRezeptKubun78.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "78"
        If chkRezeptKubun90.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "90"

        '初期の書き込み
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' This is a three-state encoding. Both or neither checked gives 0, only the first box
        ' gives 1, and only the "none" box gives 2.
        If (chkSyoki.Checked = True And chkSyokiNone.Checked = True) Or (chkSyoki.Checked = False And chkSyokiNone.Checked = False) Then
            Filter_Data(UBound(Filter_Data)) = "Filter_Syoki=0"
        ElseIf chkSyoki.Checked = True Then
            Filter_Data(UBound(Filter_Data)) = "Filter_Syoki=1"
        Else
            Filter_Data(UBound(Filter_Data)) = "Filter_Syoki=2"
        End If

        '特記事項にチェックが入っていれば
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' This uses the same join rule as departments, but with no companion entry. No checked
        ' items store an empty value.
        If lsvTokki.CheckedItems.Count >= 1 Then
            For i = 0 To lsvTokki.CheckedItems.Count - 1
                If i = 0 Then
                    Filter_Data(UBound(Filter_Data)) = "Filter_Tokki=" & lsvTokki.CheckedItems(i).SubItems(0).Text
                Else
                    Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "･" & lsvTokki.CheckedItems(i).SubItems(0).Text
                End If
            Next
        Else
            Filter_Data(UBound(Filter_Data)) = "Filter_Tokki="
        End If

        '事由にチェックが入っていれば
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' Checked reason rows are joined with "･". With none checked, the value is empty.
        If lsvJiyuu.CheckedItems.Count >= 1 Then
            For i = 0 To lsvJiyuu.CheckedItems.Count - 1
                If i = 0 Then
                    Filter_Data(UBound(Filter_Data)) = "Filter_Jiyuu=" & lsvJiyuu.CheckedItems(i).SubItems(0).Text
                Else
                    Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "･" & lsvJiyuu.CheckedItems(i).SubItems(0).Text
                End If
            Next
        Else
            Filter_Data(UBound(Filter_Data)) = "Filter_Jiyuu="
        End If

        '患者属性にチェックが入っていれば
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' Checked patient-attribute rows are joined with "･" in CheckedItems order.
        If lsvKanjyaStatus.CheckedItems.Count >= 1 Then
            For i = 0 To lsvKanjyaStatus.CheckedItems.Count - 1
                If i = 0 Then
                    Filter_Data(UBound(Filter_Data)) = "Filter_KanjyaStatus=" & lsvKanjyaStatus.CheckedItems(i).SubItems(0).Text
                Else
                    Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "･" & lsvKanjyaStatus.CheckedItems(i).SubItems(0).Text
                End If
            Next
        Else
            Filter_Data(UBound(Filter_Data)) = "Filter_KanjyaStatus="
        End If

        '限度額認定区分にチェックが入っていれば
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' Checked limit-certificate rows are joined with "･". With none checked, an empty-valued
        ' entry is still written.
        If lsvGenmen.CheckedItems.Count >= 1 Then
            For i = 0 To lsvGenmen.CheckedItems.Count - 1
                If i = 0 Then
                    Filter_Data(UBound(Filter_Data)) = "Filter_Genmen=" & lsvGenmen.CheckedItems(i).SubItems(0).Text
                Else
                    Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "･" & lsvGenmen.CheckedItems(i).SubItems(0).Text
                End If
            Next
        Else
            Filter_Data(UBound(Filter_Data)) = "Filter_Genmen="
        End If

        '入院区分の書き込み
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' Codes 1 to 3 are appended in order. None checked leaves the value empty.
        Filter_Data(UBound(Filter_Data)) = "Filter_NyuinKubunDPC="
        '指定なしの書き込み
        If chkNyuinKubun1.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "1"
        '一般コードの書き込み
        If chkNyuinKubun2.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "2"
        '特別コードの書き込み
        If chkNyuinKubun3.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "3"

        '査定データ有無
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' This uses the same three-state rule as Filter_Syoki: 0 for both or neither, 1 for the
        ' first box alone, 2 for the "none" box alone.
        If (chkSateiData.Checked = True And chkSateiDataNone.Checked = True) Or (chkSateiData.Checked = False And chkSateiDataNone.Checked = False) Then
            Filter_Data(UBound(Filter_Data)) = "Filter_SateiData=0"
        ElseIf chkSateiData.Checked = True Then
            Filter_Data(UBound(Filter_Data)) = "Filter_SateiData=1"
        Else
            Filter_Data(UBound(Filter_Data)) = "Filter_SateiData=2"
        End If

        'バックアップを作成
        EditJyokenBackup()


        ' The Sinryo* entries are read after EditJyokenBackup returns, so these reads must stay
        ' below that call.
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' SelectedItem is concatenated through late binding. With no selection, VB concatenation
        ' treats Nothing as an empty string, giving "SinryoHani=".
        Filter_Data(UBound(Filter_Data)) = "SinryoHani=" & cmbSinryoHani.SelectedItem

        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        ' Only indices 0 to 2 of each condition array are stored, joined with "･" into one entry
        ' per array.
        Filter_Data(UBound(Filter_Data)) = "SinryoJyokenHani=" & EditJyokenHani(0) & "･" & EditJyokenHani(1) & "･" & EditJyokenHani(2)
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        Filter_Data(UBound(Filter_Data)) = "SinryoJyokenA=" & EditJyokenA(0) & "･" & EditJyokenA(1) & "･" & EditJyokenA(2)
        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
        Filter_Data(UBound(Filter_Data)) = "SinryoJyokenB=" & EditJyokenB(0) & "･" & EditJyokenB(1) & "･" & EditJyokenB(2)

        ' The whole group is skipped when element 0 is empty. Otherwise one "SinryoJ1Data=" entry
        ' is appended per element from 0 to UBound. Later empty elements are still written, so a
        ' 3-element array adds 3 entries.
        If EditJ1Data(0) <> "" Then
            For i = 0 To UBound(EditJ1Data)
                ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                Filter_Data(UBound(Filter_Data)) = "SinryoJ1Data=" & EditJ1Data(i)
            Next i
        End If

        ' This uses the same rule for the second detail array: skipped only when its first element
        ' is empty.
        If EditJ2Data(0) <> "" Then
            For i = 0 To UBound(EditJ2Data)
                ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                Filter_Data(UBound(Filter_Data)) = "SinryoJ2Data=" & EditJ2Data(i)
            Next i
        End If

        ' This uses the same rule for the third detail array. These are the last entries written
        ' for this filter.
        If EditJ3Data(0) <> "" Then
            For i = 0 To UBound(EditJ3Data)
                ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                Filter_Data(UBound(Filter_Data)) = "SinryoJ3Data=" & EditJ3Data(i)
            Next i
        End If

        ' The list item is added only after every entry is written, and the new last row is
        ' selected.
        lsvFilterList.Items.Add(txtFilterName.Text)
        lsvFilterList.Items(lsvFilterList.Items.Count - 1).Selected = True

        'カーソルを元に戻す
        Me.Cursor = Me.DefaultCursor
        ' The cursor is restored before the confirmation box, so the user does not see the wait
        ' cursor while the message is open.
        MsgBox("「 " & txtFilterName.Text & " 」を新規登録しました。", MsgBoxStyle.OkOnly, "フィルタ新規登録")
    End Sub
#End Region
End Class
