' Manages the receipt file list on the settings form: buttons reorder its items, give a batch of
' files one new date and time, write the list order into the file names, and remove or back up
' files. Each item's text is a .uke file name, and its companion .inf, .con and .sta names are
' made by swapping that extension, so each file operation is repeated for the companions a branch
' handles, and only for those that exist. The rename and delete handlers work in Rezept_Tenken or
' Rezept_Seikyu under ProcFolder, chosen by rdiTenken and rdiSeikyu; the date handler always works
' in Rezept_Tenken. Moving items up or down changes only the ListView, so the rename button must
' follow for the order to reach the disk. Handlers that change files call SynchroFiles when
' MultiUser is "1" and rebuild the list with RezeptListCreate.
Imports System.IO
Partial Public Class Form_SettingRezept
    Inherits System.Windows.Forms.Form

#Region " btnRezeptMatchTime_Click クリックイベント "

    '********************************************************************************
    '　機能　: ファイルの時刻を修正する。
    '　備考　: 
    '********************************************************************************
    Private Sub btnRezeptMatchTime_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
            Handles btnRezeptMatchTime.Click
        ' Gives all selected items one date and time typed by the user by renaming their files in
        ' Rezept_Tenken in two passes, keeping them apart with a sequence taken from each item's
        ' position in the selection.
        Dim ctr1 As Integer
        Dim str_timefull As String
        Dim str_time As String
        Dim Sflg As Boolean
        Dim str_nyuryoku As String
        Dim str_y As String
        Dim str_hm As String

        '<レセプト>
        If lsvRezeptList.SelectedItems.Count = 0 Then
            MsgBox("日時修正する点検用のレセプトファイルが選択されていません。" & vbCrLf & _
                   "まとめて読み込む点検用レセプトファイルをすべて選択して日時修正してください。", _
                   MsgBoxStyle.OkOnly, "レセプトファイル設定")
            Exit Sub
        End If

        ' A single selection is refused as well, since the retiming is meant for a batch of files
        ' read together, as the message tells the user.
        If lsvRezeptList.SelectedItems.Count = 1 Then
            MsgBox("ファイルが１つしか選択されていません。" & vbCrLf & _
               "まとめて読み込む点検用レセプトファイルをすべて選択して日時修正してください。", _
               MsgBoxStyle.OkOnly, "レセプトファイル設定")
            Exit Sub
        End If


        'レセプトファイル数分　繰り返し　***************************************************
        Me.Cursor = Cursors.WaitCursor


        '選択されているレセプトの最大値を求める(それ以降の時間設定する為)
        str_timefull = "200001010000"
        ' Keeps the greatest 12-digit date-time string among the selected items, compared as text;
        ' equal-length digit strings sort the same as numbers. Starting at 200001010000 means a
        ' selection older than that still defaults to it.
        For ctr1 = 0 To lsvRezeptList.SelectedItems.Count - 1

            ' Example: columns 4 and 5 holding 2017/04/01 and 08:30 give 20170401 joined with
            ' 0830, that is 201704010830; spaces are stripped after joining.
            str_time = Replace(Replace(lsvRezeptList.SelectedItems(ctr1).SubItems(4).Text, "/", "") & _
                               Replace(lsvRezeptList.SelectedItems(ctr1).SubItems(5).Text, ":", ""), " ", "")


            If Not (str_time < str_timefull) Then
                str_timefull = str_time
            End If
        Next

        '入力
        Sflg = False
        ' Repeats until a valid entry is renamed; a malformed entry shows an error and asks again,
        ' while Cancel or an empty entry leaves with nothing renamed.
        While Sflg = False
            ' The default splits the latest selected time after position 8, so 201704010830 is
            ' offered as 20170401,0830.
            str_nyuryoku = InputBox("年月日と時刻を入力してください。" & vbCrLf & _
                                    "西暦年(4桁)月(2桁)日(2桁) 時(2桁)分(2桁)で入力し、年月日と時刻の間はカンマ(,)文字で区切ります。" & vbCrLf & vbCrLf & _
                                    "（入力例）2017年4月1日 8時30分 → 20170401,0830 または 2017/04/01,08:30", _
                                    "レセプトファイル設定", Mid(str_timefull, 1, 8) & "," & Mid(str_timefull, 9, 4))
            ' InputBox returns an empty string both on Cancel and on an empty entry, so either
            ' ends the handler here with the cursor restored.
            If str_nyuryoku = "" Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            '入力文字を全角→半角変換（ただしカナは除く）する
            '入力文字に「年月日」「時分」間のカンマがない？ありの場合は削除する
            str_nyuryoku = Replace(Replace(Replace(Replace(StrConv(str_nyuryoku, vbNarrow), ",", ""), " ", ""), "/", ""), ":", "")
            '年月日
            str_y = Mid(str_nyuryoku, 1, 8)
            '時分
            str_hm = Mid(str_nyuryoku, 9, 4)

            '入力文字が12桁(yyyymmdd00:00)　＆　"年月日"部が数値　＆　"時分"部が数値かチェックする
            If Len(str_nyuryoku) = 12 And IsNumeric(str_y) And IsNumeric(str_hm) Then

                '重複チェック
                For ctr1 = 0 To lsvRezeptList.Items.Count - 1
                    ' An unselected item whose date and time, in the same digit form, equal the
                    ' entry stops the whole handler here instead of asking again, and nothing has
                    ' been renamed yet.
                    If lsvRezeptList.Items(ctr1).Selected = False And _
                        str_y = Replace(lsvRezeptList.Items(ctr1).SubItems(4).Text, "/", "") And _
                        str_hm = Replace(lsvRezeptList.Items(ctr1).SubItems(5).Text, ":", "") Then
                        MsgBox("指定された日時は、選択されていないファイルと同一となるため、修正することはできません。" & vbCrLf & _
                            "選択されていないファイルも一緒に読み込みたい場合は、まとめて日時修正してください。", _
                            MsgBoxStyle.OkOnly, "レセプトファイル設定")
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                Next

                ' strUke receives the .inf name, strInf the .con name and strCon the .sta name,
                ' each derived from the item's .uke text; the renames below pair them with those
                ' extensions.
                Dim strUke As String
                Dim strInf As String
                Dim strCon As String

                ' First pass: each selected file moves to a temporary name made of its first 7
                ' characters, ZeroStr(ctr1, 13, 0) and characters 21 to 29 of the old name.
                ' Vacating every selected name first keeps the second pass from renaming onto a
                ' name another selected file still holds.
                For ctr1 = 0 To lsvRezeptList.SelectedItems.Count - 1
                    strUke = Replace(lsvRezeptList.SelectedItems(ctr1).Text, ".uke", ".inf")
                    strInf = Replace(lsvRezeptList.SelectedItems(ctr1).Text, ".uke", ".con")
                    strCon = Replace(lsvRezeptList.SelectedItems(ctr1).Text, ".uke", ".sta")

                    ' Each of the four renames runs only if its file exists, so a .uke without
                    ' companions is still handled.
                    If File.Exists(ProcFolder & "Rezept_Tenken\" & lsvRezeptList.SelectedItems(ctr1).Text) Then
                        FileSystem.Rename(ProcFolder & "Rezept_Tenken\" & lsvRezeptList.SelectedItems(ctr1).Text, _
                                  ProcFolder & "Rezept_Tenken\" & Mid(lsvRezeptList.SelectedItems(ctr1).Text, 1, 7) & _
                                    ZeroStr(ctr1, 13, 0) & Mid(lsvRezeptList.SelectedItems(ctr1).Text, 21, 9) & _
                                    ".uke")
                    End If

                    If File.Exists(ProcFolder & "Rezept_Tenken\" & strUke) Then
                        FileSystem.Rename(ProcFolder & "Rezept_Tenken\" & strUke, _
                                    ProcFolder & "Rezept_Tenken\" & Mid(strUke, 1, 7) & _
                                    ZeroStr(ctr1, 13, 0) & Mid(strUke, 21, 9) & _
                                    ".inf")
                    End If
                    If File.Exists(ProcFolder & "Rezept_Tenken\" & strInf) Then
                        FileSystem.Rename(ProcFolder & "Rezept_Tenken\" & strInf, _
                                    ProcFolder & "Rezept_Tenken\" & Mid(strInf, 1, 7) & _
                                    ZeroStr(ctr1, 13, 0) & Mid(strInf, 21, 9) & _
                                    ".con")
                    End If
                    If File.Exists(ProcFolder & "Rezept_Tenken\" & strCon) Then
                        FileSystem.Rename(ProcFolder & "Rezept_Tenken\" & strCon, _
                                    ProcFolder & "Rezept_Tenken\" & Mid(strCon, 1, 7) & _
                                    ZeroStr(ctr1, 13, 0) & Mid(strCon, 21, 9) & _
                                    ".sta")
                    End If
                Next

                ' Second pass: the temporary names are rebuilt from the unchanged item text and
                ' become the first 7 characters, the new date, an underscore, the new time, an
                ' underscore, ZeroStr(ctr1 + 1, 2, 0) and characters 24 to 29 of the old name.
                ' Example: with 20170401,0830 the second selected item gets 20170401_0830_ and
                ' ZeroStr(2, 2, 0) after its first 7 characters.
                For ctr1 = 0 To lsvRezeptList.SelectedItems.Count - 1
                    strUke = Replace(lsvRezeptList.SelectedItems(ctr1).Text, ".uke", ".inf")
                    strInf = Replace(lsvRezeptList.SelectedItems(ctr1).Text, ".uke", ".con")
                    strCon = Replace(lsvRezeptList.SelectedItems(ctr1).Text, ".uke", ".sta")

                    If File.Exists(ProcFolder & "Rezept_Tenken\" & Mid(lsvRezeptList.SelectedItems(ctr1).Text, 1, 7) & _
                                    ZeroStr(ctr1, 13, 0) & Mid(lsvRezeptList.SelectedItems(ctr1).Text, 21, 9) & _
                                    ".uke") Then
                        FileSystem.Rename(ProcFolder & "Rezept_Tenken\" & Mid(lsvRezeptList.SelectedItems(ctr1).Text, 1, 7) & _
                                        ZeroStr(ctr1, 13, 0) & Mid(lsvRezeptList.SelectedItems(ctr1).Text, 21, 9) & _
                                        ".uke", _
                                    ProcFolder & "Rezept_Tenken\" & Mid(lsvRezeptList.SelectedItems(ctr1).Text, 1, 7) & _
                                        str_y & "_" & str_hm & "_" & ZeroStr(ctr1 + 1, 2, 0) & Mid(lsvRezeptList.SelectedItems(ctr1).Text, 24, 6) & _
                                    ".uke")
                    End If

                    ' Same two-step rename for the .inf companion, reached through strUke, which
                    ' holds the .inf name.
                    If File.Exists(ProcFolder & "Rezept_Tenken\" & Mid(strUke, 1, 7) & _
                                    ZeroStr(ctr1, 13, 0) & Mid(strUke, 21, 9) & _
                                    ".inf") Then
                        FileSystem.Rename(ProcFolder & "Rezept_Tenken\" & Mid(strUke, 1, 7) & _
                                        ZeroStr(ctr1, 13, 0) & Mid(strUke, 21, 9) & _
                                        ".inf", _
                                    ProcFolder & "Rezept_Tenken\" & Mid(strUke, 1, 7) & _
                                        str_y & "_" & str_hm & "_" & ZeroStr(ctr1 + 1, 2, 0) & Mid(strUke, 24, 6) & _
                                    ".inf")
                    End If
                    If File.Exists(ProcFolder & "Rezept_Tenken\" & Mid(strInf, 1, 7) & _
                                    ZeroStr(ctr1, 13, 0) & Mid(strInf, 21, 9) & _
                                    ".con") Then
                        FileSystem.Rename(ProcFolder & "Rezept_Tenken\" & Mid(strInf, 1, 7) & _
                                        ZeroStr(ctr1, 13, 0) & Mid(strInf, 21, 9) & _
                                        ".con", _
                                    ProcFolder & "Rezept_Tenken\" & Mid(strInf, 1, 7) & _
                                        str_y & "_" & str_hm & "_" & ZeroStr(ctr1 + 1, 2, 0) & Mid(strInf, 24, 6) & _
                                    ".con")
                    End If
                    If File.Exists(ProcFolder & "Rezept_Tenken\" & Mid(strCon, 1, 7) & _
                                    ZeroStr(ctr1, 13, 0) & Mid(strCon, 21, 9) & _
                                    ".sta") Then
                        FileSystem.Rename(ProcFolder & "Rezept_Tenken\" & Mid(strCon, 1, 7) & _
                                        ZeroStr(ctr1, 13, 0) & Mid(strCon, 21, 9) & _
                                        ".sta", _
                                    ProcFolder & "Rezept_Tenken\" & Mid(strCon, 1, 7) & _
                                        str_y & "_" & str_hm & "_" & ZeroStr(ctr1 + 1, 2, 0) & Mid(strCon, 24, 6) & _
                                    ".sta")
                    End If

                Next

                ' The loop ends only after both passes ran for every selected item.
                Sflg = True
            Else
                ' Sflg stays False, so the input box opens again with the same default.
                MsgBox("入力された年月日または時刻の入力に誤りがあります。", _
                       MsgBoxStyle.OkOnly, "レセプトファイル設定")
            End If
        End While

        'リスト再表示
        RezeptListCreate()


        '動作指定確認　多人数
        If MultiUser = "1" Then
            ' SynchroFiles runs only with MultiUser "1", receiving the subfolder of ProcFolder
            ' first and the same subfolder of MainFolder second, picked by whichever radio button
            ' is checked.
            If rdiTenken.Checked = True Then
                '選択点検ファイル同期
                SynchroFiles(ProcFolder & "Rezept_Tenken\", MainFolder & "Rezept_Tenken\", "*.*")
            ElseIf rdiSeikyu.Checked = True Then
                '選択点検ファイル同期
                SynchroFiles(ProcFolder & "Rezept_Seikyu\", MainFolder & "Rezept_Seikyu\", "*.*")
            End If
        End If
        Me.Cursor = Cursors.Default
        MsgBox("レセプトファイルの日時を修正しました。", _
               MsgBoxStyle.OkOnly, "レセプトファイル設定")

    End Sub

#End Region
#Region " btnRezeptListUp_Click クリックイベント "

    '********************************************************************************
    '　機能　: レセプトをリスト上に移動する。
    '　備考　: 
    '********************************************************************************
    Private Sub btnRezeptListUp_Click(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
            Handles btnRezeptListUp.Click
        ' Moves each selected item up one place by removing the unselected item just above it and
        ' inserting that item just below, so the selected items keep their selection. Only the
        ' ListView changes; no file is touched.
        Dim ctr1 As Integer
        Dim str_temp As ListViewItem

        '選択されていないのならリターン
        If lsvRezeptList.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        'すべての選択レセプト分繰り返し
        For ctr1 = 0 To lsvRezeptList.SelectedItems.Count - 1
            'レセプト番号が１番目のレセプトならば、スキップ
            If lsvRezeptList.SelectedItems(ctr1).Index = 0 Then
                ' The top item cannot move up; the jump to the label before Next continues with
                ' the next selected item.
                GoTo loop_continue
            End If
            '上のレセプトが選択されていないならば、移動
            If lsvRezeptList.Items(lsvRezeptList.SelectedItems(ctr1).Index - 1).Selected = False Then
                ' レセプトを移動
                str_temp = lsvRezeptList.Items(lsvRezeptList.SelectedItems(ctr1).Index - 1)
                ' Removing the item above lowers the selected item's Index by one, so Index + 1
                ' below is the slot right under it. Example: A, B, C with C selected gives A, C
                ' after the removal and A, C, B after the insert.
                lsvRezeptList.Items(lsvRezeptList.SelectedItems(ctr1).Index - 1).Remove()
                ' With B and C selected in A, B, C, D and visited top down, A first goes below B,
                ' then below C, giving B, C, A, D, so a selected block moves up as one.
                lsvRezeptList.Items.Insert(lsvRezeptList.SelectedItems(ctr1).Index + 1, str_temp)

            End If
loop_continue:
        Next

        lsvRezeptList.Focus()

    End Sub

#End Region
#Region " btnRezeptListDown_Click クリックイベント "

    '********************************************************************************
    '　機能　: レセプトをリスト下へ移動する。
    '　備考　: 
    '********************************************************************************
    Private Sub btnRezeptListDown_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) _
            Handles btnRezeptListDown.Click
        ' Mirror of the up handler: each selected item moves down by removing the unselected item
        ' below it and inserting that item just above.
        Dim ctr1 As Integer
        Dim str_temp As ListViewItem

        '選択されていないのならリターン
        If lsvRezeptList.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        '選択レセプトの数分繰り返し
        For ctr1 = lsvRezeptList.SelectedItems.Count - 1 To 0 Step -1
            'レセプト番号が最終レセプトならスキップ
            If lsvRezeptList.SelectedItems(ctr1).Index = lsvRezeptList.Items.Count - 1 Then
                ' The last item cannot move down; the jump to the label before Next continues the
                ' loop.
                GoTo loop_continue
            End If

            '下のレセプトが選択されていないなら、移動
            If lsvRezeptList.Items(lsvRezeptList.SelectedItems(ctr1).Index + 1).Selected = False Then
                ' レセプトを移動
                str_temp = lsvRezeptList.Items(lsvRezeptList.SelectedItems(ctr1).Index + 1)
                ' Removing the item below leaves the selected item's Index unchanged, so inserting
                ' at that Index puts the removed item directly above. Example: A, B, C with A
                ' selected gives B, A, C.
                lsvRezeptList.Items(lsvRezeptList.SelectedItems(ctr1).Index + 1).Remove()
                lsvRezeptList.Items.Insert(lsvRezeptList.SelectedItems(ctr1).Index, str_temp)
            End If
loop_continue:
        Next

        lsvRezeptList.Focus()
    End Sub

#End Region
#Region " btnRezeptRename_Click クリックイベント "

    '********************************************************************************
    '　機能　: ファイル名を変更する。
    '　備考　: 
    '********************************************************************************
    Private Sub btnRezeptRename_Click(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
            Handles btnRezeptRename.Click
        ' Writes the list order into the file names in two passes: each listed file and its
        ' companions first get a sequence appended after the extension, then every file matching
        ' the first item's six-character prefix has that appended sequence moved back inside its
        ' name. An empty list does nothing.
        Dim ctr1 As Integer
        Dim ctr2 As Integer
        Dim str_uke As String
        Dim str_inf As String
        Dim str_con As String
        Dim str_sta As String
        Dim str_wkdate As String
        Dim int_cnt As Integer
        Dim strFolder As String = ""
        Dim strFilePWk() As String
        Dim strFilePWkRen As String
        ' One mark per list item: 0 means not yet renamed and 1 means renamed; earlier items
        ' carrying -1 would raise a group's starting count.
        Dim int_tgtbl() As Integer
        Dim i As Integer

        'レセプトの名称が変更されていない　＆レセプトが変更されたならば
        If lsvRezeptList.Items.Count = 0 Then
            Exit Sub
        End If

        'マウス矢印タイプを砂時計にする

        str_wkdate = ""

        Me.Cursor = Cursors.WaitCursor

        ' Tenken mode numbers files separately for each group of items sharing their first 20
        ' characters, following list order within each group.
        If rdiTenken.Checked = True Then

            '作業フォルダ設定
            strFolder = ProcFolder & "Rezept_Tenken\"
            '対象窓データバッファ 1:データOK 0:データ済み -1:データ不要
            ReDim int_tgtbl(lsvRezeptList.Items.Count - 1)
            For i = 0 To lsvRezeptList.Items.Count - 1
                int_tgtbl(i) = 0
            Next
            '全リストデータ分繰り返し
            For ctr1 = 0 To lsvRezeptList.Items.Count - 1
                '窓月が前データと異なれば窓月セット
                If str_wkdate <> Mid(lsvRezeptList.Items(ctr1).Text, 1, 20) Then
                    ' Example: order X1, Y, X2 where X1 and X2 share their first 20 characters: at
                    ' X1 both X1 and X2 are renamed with ZeroStr of 1 and 2, at Y it gets ZeroStr
                    ' of 1, and at X2 nothing remains because its mark is already 1.
                    str_wkdate = Mid(lsvRezeptList.Items(ctr1).Text, 1, 20)
                End If
                'レセプトの連番カウントセット
                int_cnt = 0

                '対象レセプトより以前でデータ済みレセプト全数分繰り返し（レセプト連番カウントアップ）
                For ctr2 = 0 To ctr1 - 1
                    ' Counts earlier items of the same group marked -1; without any, the group's
                    ' numbering starts from the ZeroStr value of 1.
                    If int_tgtbl(ctr2) = -1 And str_wkdate = Mid(lsvRezeptList.Items(ctr2).Text, 1, 20) Then
                        int_cnt += 1
                    End If
                Next

                '対象レセプトから最終レセプトまで未データ＆窓月合致レセプト全数分繰り返し
                For ctr2 = ctr1 To lsvRezeptList.Items.Count - 1
                    If int_tgtbl(ctr2) = 0 And str_wkdate = Mid(lsvRezeptList.Items(ctr2).Text, 1, 20) Then
                        ''レセプトのレセプト名称再セット
                        str_uke = lsvRezeptList.Items(ctr2).Text
                        str_inf = Replace(str_uke, ".uke", ".inf")
                        str_con = Replace(str_uke, ".uke", ".con")
                        str_sta = Replace(str_uke, ".uke", ".sta")

                        'レセプトデータの名称変更
                        If File.Exists(strFolder & str_uke) Then
                            ' The sequence is appended after the extension, so name.uke becomes
                            ' name.uke followed by ZeroStr(int_cnt + 1, 2, 0); the companions get
                            ' the same value and stay paired with their .uke.
                            FileSystem.Rename(strFolder & str_uke, _
                                        strFolder & str_uke & ZeroStr(int_cnt + 1, 2, 0))
                        End If

                        '付加情報データがあれば、その名称変更
                        If File.Exists(strFolder & str_inf) Then
                            FileSystem.Rename(strFolder & str_inf, _
                                        strFolder & str_inf & ZeroStr(int_cnt + 1, 2, 0))
                        End If

                        '付加情報データ２があれば、その名称変更
                        If File.Exists(strFolder & str_con) Then
                            FileSystem.Rename(strFolder & str_con, _
                                        strFolder & str_con & ZeroStr(int_cnt + 1, 2, 0))
                        End If

                        '付加情報データ３があれば、その名称変更
                        If File.Exists(strFolder & str_sta) Then
                            FileSystem.Rename(strFolder & str_sta, _
                                        strFolder & str_sta & ZeroStr(int_cnt + 1, 2, 0))
                        End If

                        'レセプト連番カウントアップ
                        int_cnt += 1

                        ' The mark keeps later outer iterations from renaming this item a second
                        ' time.
                        int_tgtbl(ctr2) = 1
                    End If

                Next
            Next
        Else
            ' Seikyu mode numbers the whole list with one sequence, ZeroStr(ctr1 + 1, 2, 0),
            ' without grouping, and renames only the .uke, .inf and .con files.
            strFolder = ProcFolder & "Rezept_Seikyu\"
            '全リストデータ分繰り返し
            For ctr1 = 0 To lsvRezeptList.Items.Count - 1
                'レセプトのレセプト名称再セット
                str_uke = lsvRezeptList.Items(ctr1).Text
                str_inf = Replace(str_uke, ".uke", ".inf")
                str_con = Replace(str_uke, ".uke", ".con")

                'レセプトデータの名称変更
                If File.Exists(strFolder & str_uke) Then
                    FileSystem.Rename(strFolder & str_uke, _
                              strFolder & str_uke & ZeroStr(ctr1 + 1, 2, 0))
                End If

                '付加情報データがあれば、その名称変更
                If File.Exists(strFolder & str_inf) Then
                    FileSystem.Rename(strFolder & str_inf, _
                              strFolder & str_inf & ZeroStr(ctr1 + 1, 2, 0))
                End If

                If File.Exists(strFolder & str_con) Then
                    FileSystem.Rename(strFolder & str_con, _
                              strFolder & str_con & ZeroStr(ctr1 + 1, 2, 0))
                End If
            Next
        End If

        ' The pattern uses the first six characters of the first listed name.
        ' SearchOption.TopDirectoryOnly leaves the subfolders of strFolder out.
        strFilePWk = Directory.GetFiles(strFolder, Mid(lsvRezeptList.Items(0).Text, 1, 6) & "*", SearchOption.TopDirectoryOnly)
        ' For each match, the last two characters replace the two characters 13 and 12 places from
        ' the end, and the 10 characters before them are kept. Example: a name ending
        ' _05abcdef.uke01 ends in _01abcdef.uke afterwards. Because the first pass moved every
        ' listed file off its original name, a new name cannot be one that another listed file
        ' still holds.
        For Each strFilePWkRen In strFilePWk
            FileSystem.Rename(strFilePWkRen, Mid(strFilePWkRen, 1, Len(strFilePWkRen) - 14) & Mid(strFilePWkRen, Len(strFilePWkRen) - 1, 2) & Mid(strFilePWkRen, Len(strFilePWkRen) - 11, 10))
        Next

        '動作指定確認　多人数
        If MultiUser = "1" Then
            ' Synchronization of the mode's working folder runs only after all renames, with the
            ' ProcFolder subfolder passed first and the MainFolder subfolder second.
            If rdiTenken.Checked = True Then
                '選択点検ファイル同期
                SynchroFiles(ProcFolder & "Rezept_Tenken\", MainFolder & "Rezept_Tenken\", "*.*")
            ElseIf rdiSeikyu.Checked = True Then
                '選択点検ファイル同期
                SynchroFiles(ProcFolder & "Rezept_Seikyu\", MainFolder & "Rezept_Seikyu\", "*.*")
            End If
        End If

        Me.Cursor = Cursors.Default
        'リスト再表示
        RezeptListCreate()


        MsgBox("レセプトファイルの読み込み順を変更しました。", _
               MsgBoxStyle.OkOnly, "レセプトファイル設定")

    End Sub

#End Region
#Region " btnRezeptDelete_Click クリックイベント "

    '********************************************************************************
    '　機能　: 指定されたレセプトを削除する。
    '　備考　: 
    '********************************************************************************
    Private Sub btnRezeptDelete_Click(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
            Handles btnRezeptDelete.Click

        '選択されていないのならリターン
        If lsvRezeptList.SelectedItems.Count = 0 Then
            MsgBox("削除するレセプトファイルが選択されていません。", _
                   MsgBoxStyle.OkOnly, "レセプトファイル設定")
            Exit Sub
        End If

        ' Both modes ask first with No as the default button, so pressing Enter cancels; Tenken
        ' files are then moved to a Backup subfolder and Seikyu files deleted.
        If rdiTenken.Checked = True Then
            '選択されていて、点検レセにチェックされていたならば実行確認する
            If MsgBox("選択されたレセプトファイルを管理者ＰＣの点検用レセプトバックアップフォルダーに移動してもよろしいですか？" & vbCrLf & _
                      "（Step.5で作成された付加情報ファイル含む）", _
                      MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, _
                      "レセプトファイル設定") = MsgBoxResult.No Then
                Exit Sub
            End If
        Else
            '選択されていて、請求レセにチェックされていたならば実行確認する
            If MsgBox("選択されたレセプトファイルを完全に削除してもよろしいですか？" & vbCrLf & _
                      "（Step.5で作成された付加情報ファイル含む）", _
                      MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, _
                      "レセプトファイル設定") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If


        Dim str_uke As String
        Dim str_inf As String
        Dim str_con As String
        Dim str_sta As String
        Dim int_cnt As Integer
        Dim strSource As String = ""
        ' strDest is set only in Tenken mode and stays empty otherwise; only the Tenken move and
        ' its closing message use it.
        Dim strDest As String = ""

        '点検レセフォルダー
        If rdiTenken.Checked = True Then
            strSource = ProcFolder & "Rezept_Tenken\"
            strDest = ProcFolder & "Rezept_Tenken\Backup\"
        Else
            strSource = ProcFolder & "Rezept_Seikyu\"
        End If

        'レセプトファイルの数分繰り返し
        Me.Cursor = Cursors.WaitCursor
        ' Companion names come from replacing .uke in each selected item's text, and each file is
        ' handled only if it exists, so missing companions are skipped.
        For int_cnt = 0 To lsvRezeptList.SelectedItems.Count - 1
            '削除するレセプトファイルから、付加情報のファイル名を作成する
            str_uke = lsvRezeptList.SelectedItems(int_cnt).Text
            str_inf = Replace(str_uke, ".uke", ".inf")
            str_con = Replace(str_uke, ".uke", ".con")
            str_sta = Replace(str_uke, ".uke", ".sta")


            '点検レセの場合は、バックアップフォルダーに待避する
            If rdiTenken.Checked = True Then

                ' レセプト
                If File.Exists(strSource & str_uke) Then
                    ' Overwrite True lets the move replace a file of the same name already in
                    ' Backup instead of failing.
                    My.Computer.FileSystem.MoveFile(strSource & str_uke, strDest & str_uke, True)
                End If
                ' 付加情報１
                If File.Exists(strSource & str_inf) Then
                    My.Computer.FileSystem.MoveFile(strSource & str_inf, strDest & str_inf, True)
                End If
                ' 付加情報２
                If File.Exists(strSource & str_con) Then
                    My.Computer.FileSystem.MoveFile(strSource & str_con, strDest & str_con, True)
                End If
                ' 付加情報３
                If File.Exists(strSource & str_sta) Then
                    My.Computer.FileSystem.MoveFile(strSource & str_sta, strDest & str_sta, True)
                End If

            Else
                'レセプトデータが存在するときに削除実行
                If File.Exists(strSource & str_uke) Then
                    ' Seikyu mode deletes only the .uke, .inf and .con files, the same set the
                    ' Seikyu branch of the rename handler renames.
                    My.Computer.FileSystem.DeleteFile(strSource & str_uke)
                End If

                '付加情報データ１があれば、その削除実行する
                If File.Exists(strSource & str_inf) Then
                    My.Computer.FileSystem.DeleteFile(strSource & str_inf)
                End If

                '付加情報データ２があれば、その削除実行する
                If File.Exists(strSource & str_con) Then
                    My.Computer.FileSystem.DeleteFile(strSource & str_con)
                End If
            End If
        Next

        '動作指定確認　多人数
        If MultiUser = "1" Then
            ' The folder passed to SynchroFiles follows the radio buttons, the same choice that
            ' picked strSource above.
            If rdiTenken.Checked = True Then
                '選択点検ファイル同期
                SynchroFiles(ProcFolder & "Rezept_Tenken\", MainFolder & "Rezept_Tenken\", "*.*")
            ElseIf rdiSeikyu.Checked = True Then
                '選択点検ファイル同期
                SynchroFiles(ProcFolder & "Rezept_Seikyu\", MainFolder & "Rezept_Seikyu\", "*.*")
            End If
        End If

        Me.Cursor = Cursors.Default
        'リスト再表示
        RezeptListCreate()
        ' The message shows strDest, which holds the Backup path only in Tenken mode.
        If rdiTenken.Checked = True Then
            MsgBox("選択された点検用レセプトファイルおよび付加情報ファイルを" & vbCrLf & _
                   "管理者ＰＣの以下のフォルダーに移動しました。" & vbCrLf & vbCrLf & _
                   strDest, _
                   MsgBoxStyle.OkOnly, "レセプトファイル設定")
        Else
            MsgBox("選択されたレセプトファイルおよび付加情報ファイルを削除しました。", _
                   MsgBoxStyle.OkOnly, "レセプトファイル設定")

        End If
    End Sub

#End Region

End Class
