' Replaces one registered filter's definition with the current state of the form's controls.
' Filter_Data holds every filter as consecutive "Key=Value" strings, and each block starts with a
' "Filter_Name=<flag>,<name>" line. The update first validates the selection and the name. It then
' moves the old array aside into Filter_DataTemp and copies it back line by line, writing a
' freshly built block where the selected filter's first line was and dropping that filter's other
' old lines. Shared state written or read here includes Filter_Data, Filter_DataTemp,
' Filter_TargetSKubun and the EditJyoken arrays read after EditJyokenBackup.
Partial Public Class Form_SettingFilter
    Inherits System.Windows.Forms.Form

#Region " フィルタを更新登録するボタン処理 "
    ''' <summary>
    ''' Guards run in this order: exactly one list row selected, a non-empty name, no other row
    ''' using that name, FilterCheck passing, then a Yes/No confirmation. Any failure exits before
    ''' Filter_Data is touched. The confirmation text differs for an unchanged name and for a
    ''' rename.
    ''' </summary>
    Private Sub btnRegistUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistUpdate.Click
        '*******************************
        'フィルタを更新登録するボタン処理
        '*******************************
        If lsvFilterList.SelectedItems.Count <> 1 Then
            MsgBox("フィルタの更新登録は、登録フィルタリストから１つ選択した状態で実行します。", , "フィルタ更新登録")
            Exit Sub
        End If

        If txtFilterName.Text = "" Then
            MsgBox("フィルタ名が入力されていません。", , "フィルタ更新登録")
            Exit Sub
        End If

        Dim KakikaeMotoName As String
        Dim i As Integer
        ' KakikaeMotoName is the name before editing and is matched against the Filter_Name lines
        ' in Filter_Data, while txtFilterName holds the name to be written.
        KakikaeMotoName = lsvFilterList.SelectedItems(0).SubItems(0).Text

        ' With a single row, that row is the selected one, so there is nothing to clash with. A
        ' match on the selected row's own index is allowed, so keeping the same name passes; e.g.
        ' with rows A, B, C, B selected and "C" typed, the check fails at i = 2.
        If lsvFilterList.Items.Count >= 2 Then
            For i = 0 To lsvFilterList.Items.Count - 1
                If lsvFilterList.Items(i).SubItems(0).Text = txtFilterName.Text Then
                    If i <> lsvFilterList.SelectedItems(0).Index Then
                        MsgBox("更新登録するフィルタ名「" & txtFilterName.Text & "」は既に使われているため登録できません。" & vbCrLf & _
                               "フィルタ名を変えて登録してください。", , "フィルタ更新登録")
                        Exit Sub
                    End If
                End If
            Next
        End If

        ' A False result from FilterCheck aborts the update with Filter_Data and the list
        ' unchanged.
        If FilterCheck() = False Then Exit Sub


        If KakikaeMotoName = txtFilterName.Text Then
            If MsgBox("選択されているフィルタ「" & KakikaeMotoName & "」を更新してもよろしいですか？", vbYesNo, "フィルタ更新登録") = vbNo Then
                Exit Sub
            End If
        Else
            If MsgBox("選択されているフィルタ「" & KakikaeMotoName & "」を新しいフィルタ名「" & txtFilterName.Text & "」に変えて更新してもよろしいですか？" & vbCrLf & _
                      "フィルタ名を変えて登録してください。", vbYesNo, "フィルタ更新登録") = vbNo Then
                Exit Sub
            End If
        End If

        ReDim Filter_DataTemp(UBound(Filter_Data))
        ' The assignment makes Filter_DataTemp refer to the existing array rather than copying its
        ' elements. The ReDim that follows gives Filter_Data a new one-element array, so the old
        ' lines survive only through Filter_DataTemp.
        Filter_DataTemp = Filter_Data

        ReDim Filter_Data(0)
        ' A single empty string marks the rebuilt array as still empty; the appends below test for
        ' "" to decide whether to fill that slot or grow the array.
        Filter_Data(0) = ""

        Me.Cursor = Cursors.WaitCursor
        Dim flgMotoFiltering, flgCopiedJyoken As Boolean
        Dim j As Integer
        Dim sArray() As String

        ' flgMotoFiltering is True while the loop is inside the block of the filter being
        ' replaced. flgCopiedJyoken becomes True once the replacement block has been written, so
        ' the later old lines of that block are skipped instead of copied.
        flgMotoFiltering = False
        flgCopiedJyoken = False
        j = 0
        For i = 0 To UBound(Filter_DataTemp)
            ' sArray(0) is the key. A Filter_Name value is split again at ",": index 0 is the
            ' reference flag and index 1 is the name compared with KakikaeMotoName.
            sArray = Split(Filter_DataTemp(i), "=")

            ' Only Filter_Name lines change the flag, so every other line follows the nearest
            ' Filter_Name line above it. Example: with blocks A, B, C and B selected, A's lines
            ' are copied, B's name line triggers the new block, B's other lines are skipped, and
            ' C's name line clears the flag so C is copied.
            If sArray(0) = "Filter_Name" Then
                Dim sArray2() As String = Split(sArray(1), ",")
                If sArray2(1) = KakikaeMotoName Then
                    flgMotoFiltering = True
                Else
                    flgMotoFiltering = False
                End If
            End If

            If flgMotoFiltering = False Then
                ' The first copied line fills the empty slot 0 instead of growing the array, so no
                ' leading blank entry remains.
                If Filter_Data(0) <> "" Then ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                Filter_Data(UBound(Filter_Data)) = Filter_DataTemp(i)
                Continue For
            Else
                ' The new block is written once, at the first line of a matching block. Any later
                ' block carrying the same old name has all its lines skipped, because
                ' flgCopiedJyoken is already True.
                If flgCopiedJyoken = False Then
                    ' When the selected filter is the first block, Filter_Data is still the single
                    ' empty slot, and the name line goes into it.
                    If Filter_Data(UBound(Filter_Data)) <> "" Then ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' The digit before the comma records the reference checkbox and the name
                    ' follows the comma, the same layout the split above relies on to find blocks.
                    If chkFilterReference.Checked = True Then
                        Filter_Data(UBound(Filter_Data)) = "Filter_Name=1," & txtFilterName.Text
                    Else
                        Filter_Data(UBound(Filter_Data)) = "Filter_Name=0," & txtFilterName.Text
                    End If

                    ' Every key is appended by growing the array by one and filling the new last
                    ' slot, so the order of these steps is the key order of the stored block.
                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' The first three radio buttons map to 1, 2 and 3; 4 is written when none of
                    ' them is checked.
                    If rdiTargetNenGetuSeikyuNow.Checked = True Then
                        Filter_Data(UBound(Filter_Data)) = "Filter_Target=1"
                    ElseIf rdiTargetNenGetuAll.Checked = True Then
                        Filter_Data(UBound(Filter_Data)) = "Filter_Target=2"
                    ElseIf rdiTargetNenGetuSeikyuHani.Checked = True Then
                        Filter_Data(UBound(Filter_Data)) = "Filter_Target=3"
                    Else
                        Filter_Data(UBound(Filter_Data)) = "Filter_Target=4"
                    End If

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Filter_TargetSKubun is declared outside this method, so its shared value is
                    ' overwritten as well. Digits are appended in checkbox order, e.g. boxes 1 and
                    ' 3 give "13" and no box gives "".
                    Filter_TargetSKubun = ""
                    If chkTargetNenGetu1.Checked = True Then Filter_TargetSKubun = Filter_TargetSKubun & "1"
                    If chkTargetNenGetu2.Checked = True Then Filter_TargetSKubun = Filter_TargetSKubun & "2"
                    If chkTargetNenGetu3.Checked = True Then Filter_TargetSKubun = Filter_TargetSKubun & "3"
                    Filter_Data(UBound(Filter_Data)) = "Filter_TargetSKubun=" & Filter_TargetSKubun

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Commas become full-width commas and CRLF becomes "<BR>", so the memo stays
                    ' inside one Key=Value string and carries no ASCII comma.
                    Filter_Data(UBound(Filter_Data)) = "Filter_Memo=" & Replace(Replace(txtFilterMemo.Text, ",", "，"), vbCrLf, "<BR>")

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Neither box checked stores "12", the same value as both checked. Otherwise 1
                    ' and/or 2 are concatenated, e.g. only Kokuho gives "2".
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
                    ' Digits follow checkbox order, not numeric order: Gairai 1, Nyuin 0, Ika 2,
                    ' DPC 3, SoukatuDPC 4. Gairai plus DPC gives "13", and no box gives an empty
                    ' value.
                    Filter_Data(UBound(Filter_Data)) = "Filter_NyuGai="
                    If chkNyuGaiGairai.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "1"
                    If chkNyuGaiNyuin.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "0"
                    If chkNyuGaiIka.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "2"
                    If chkNyuGaiDPC.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "3"
                    If chkNyuGaiSoukatuDPC.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "4"

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Checked item texts are joined with "･", e.g. items X and Y give
                    ' "Filter_Ka=X･Y". Filter_KaSelectMain is written only when at least one item
                    ' is checked, so the block's line count depends on this selection.
                    If lsvKaSelectKa.CheckedItems.Count >= 1 Then
                        For j = 0 To lsvKaSelectKa.CheckedItems.Count - 1
                            If j = 0 Then
                                Filter_Data(UBound(Filter_Data)) = "Filter_Ka=" & lsvKaSelectKa.CheckedItems(j).SubItems(0).Text
                            Else
                                Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "･" & lsvKaSelectKa.CheckedItems(j).SubItems(0).Text
                            End If
                        Next
                        ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                        If chkKaSelectMain.Checked = True Then
                            Filter_Data(UBound(Filter_Data)) = "Filter_KaSelectMain=1"
                        Else
                            Filter_Data(UBound(Filter_Data)) = "Filter_KaSelectMain=0"
                        End If
                    Else
                        Filter_Data(UBound(Filter_Data)) = "Filter_Ka="
                    End If

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Male contributes 1 and female 2, so both give "12" and neither gives an
                    ' empty value.
                    If chkGenderM.Checked = True Then
                        Filter_Data(UBound(Filter_Data)) = "Filter_Gender=1"
                    Else
                        Filter_Data(UBound(Filter_Data)) = "Filter_Gender="
                    End If
                    If chkGenderF.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "2"

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' The up-down values are stored as they stand; start and end are not compared
                    ' or swapped here.
                    Filter_Data(UBound(Filter_Data)) = "Filter_OldSt=" & nudOldSt.Value

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "Filter_OldEd=" & nudOldEd.Value

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Chart number text is stored untrimmed, unlike the RezeptSyubetu fields
                    ' below, which pass through Trim.
                    Filter_Data(UBound(Filter_Data)) = "Filter_KarteNoSt=" & txtKarteNoSt.Text

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "Filter_KarteNoEd=" & txtKarteNoEd.Text

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "Filter_TensuSt=" & nudTensuSt.Value

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "Filter_TensuEd=" & nudTensuEd.Value

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Exactly one checked box gives 1 or 2; both checked or neither checked give
                    ' an empty value.
                    If chkHoken.Checked = True And chkHokenNone.Checked = False Then
                        Filter_Data(UBound(Filter_Data)) = "Filter_Hoken=1"
                    ElseIf chkHoken.Checked = False And chkHokenNone.Checked = True Then
                        Filter_Data(UBound(Filter_Data)) = "Filter_Hoken=2"
                    Else
                        Filter_Data(UBound(Filter_Data)) = "Filter_Hoken="
                    End If

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "Filter_HokenjyaNo=" & txtHokenjyaNo.Text

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Include maps to 1 and exact match to 2, with 3 written when neither is
                    ' selected.
                    If rdiHokenjyaInclude.Checked = True Then
                        Filter_Data(UBound(Filter_Data)) = "Filter_HokenjyaTarget=1"
                    ElseIf rdiHokenjyaMatch.Checked = True Then
                        Filter_Data(UBound(Filter_Data)) = "Filter_HokenjyaTarget=2"
                    Else
                        Filter_Data(UBound(Filter_Data)) = "Filter_HokenjyaTarget=3"
                    End If

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "Filter_Kigou=" & txtKigouStr.Text

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' This key is written with a lowercase "k" after "Filter_", and any code
                    ' reading the block must match that exact spelling.
                    If rdiKigouInclude.Checked = True Then
                        Filter_Data(UBound(Filter_Data)) = "Filter_kigouTarget=1"
                    Else
                        Filter_Data(UBound(Filter_Data)) = "Filter_kigouTarget=2"
                    End If

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Same one-of-two encoding as Filter_Hoken: 1, 2, or empty when both or
                    ' neither are checked.
                    If chkKouhi.Checked = True And chkKouhiNone.Checked = False Then
                        Filter_Data(UBound(Filter_Data)) = "Filter_Kouhi=1"
                    ElseIf chkKouhi.Checked = False And chkKouhiNone.Checked = True Then
                        Filter_Data(UBound(Filter_Data)) = "Filter_Kouhi=2"
                    Else
                        Filter_Data(UBound(Filter_Data)) = "Filter_Kouhi="
                    End If

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "Filter_Kouhi1=" & txtKouhi1.Text

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "Filter_Kouhi2=" & txtKouhi2.Text

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "Filter_Kouhi3=" & txtKouhi3.Text

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Key spelling again uses a lowercase "k"; 1 for the Anyone radio, 2
                    ' otherwise.
                    If rdiKouhiAnyone.Checked = True Then
                        Filter_Data(UBound(Filter_Data)) = "Filter_kouhiTarget=1"
                    Else
                        Filter_Data(UBound(Filter_Data)) = "Filter_kouhiTarget=2"
                    End If

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "Filter_KyuWari="
                    ' Digits are appended in checkbox order, e.g. 7 and 0 checked give "70".
                    If chkKyuWari7.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "7"
                    If chkKyuWari8.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "8"
                    If chkKyuWari9.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "9"
                    If chkKyuWari0.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "0"

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "Filter_Hutan="
                    ' Boxes 1 to 4 each append their own digit, e.g. 2 and 4 give "24".
                    If chkHutan1.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "1"
                    If chkHutan2.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "2"
                    If chkHutan3.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "3"
                    If chkHutan4.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "4"

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Trim removes leading and trailing spaces from the three RezeptSyubetu text
                    ' fields before they are stored.
                    Filter_Data(UBound(Filter_Data)) = "Filter_RezeptSyubetu2=" & Trim(txtRezeptKubun2.Text)

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "Filter_RezeptSyubetu3=" & Trim(txtRezeptKubun3.Text)

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "Filter_RezeptSyubetu4=" & Trim(txtRezeptKubun4.Text)

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "Filter_RezeptSyubetuSelectB="
                    If chkRezeptKubunB1.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "1"
                    If chkRezeptKubunB2.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "2"
                    If chkRezeptKubunB3.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "3"

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "Filter_RezeptSyubetuSelect="
                    ' Each box adds a two-digit pair, e.g. 12 and 56 checked give "1256", and none
                    ' gives an empty value.
                    If chkRezeptKubun12.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "12"
                    If chkRezeptKubun34.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "34"
                    If chkRezeptKubun56.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "56"
                    If chkRezeptKubun78.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "78"
                    If chkRezeptKubun90.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "90"

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Unlike Filter_Hoken, the neutral case here is stored as 0. Both or neither
                    ' checked give 0, only chkSyoki gives 1, and only chkSyokiNone gives 2.
                    If (chkSyoki.Checked = True And chkSyokiNone.Checked = True) Or (chkSyoki.Checked = False And chkSyokiNone.Checked = False) Then
                        Filter_Data(UBound(Filter_Data)) = "Filter_Syoki=0"
                    ElseIf chkSyoki.Checked = True Then
                        Filter_Data(UBound(Filter_Data)) = "Filter_Syoki=1"
                    Else
                        Filter_Data(UBound(Filter_Data)) = "Filter_Syoki=2"
                    End If

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Same "･" join as Filter_Ka, with an empty value when nothing is checked. No
                    ' companion line is written, unlike Filter_KaSelectMain.
                    If lsvTokki.CheckedItems.Count >= 1 Then
                        For j = 0 To lsvTokki.CheckedItems.Count - 1
                            If j = 0 Then
                                Filter_Data(UBound(Filter_Data)) = "Filter_Tokki=" & lsvTokki.CheckedItems(j).SubItems(0).Text
                            Else
                                Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "･" & lsvTokki.CheckedItems(j).SubItems(0).Text
                            End If
                        Next
                    Else
                        Filter_Data(UBound(Filter_Data)) = "Filter_Tokki="
                    End If

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Same join pattern for the Jiyuu list; an empty selection still writes the
                    ' key with no value.
                    If lsvJiyuu.CheckedItems.Count >= 1 Then
                        For j = 0 To lsvJiyuu.CheckedItems.Count - 1
                            If j = 0 Then
                                Filter_Data(UBound(Filter_Data)) = "Filter_Jiyuu=" & lsvJiyuu.CheckedItems(j).SubItems(0).Text
                            Else
                                Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "･" & lsvJiyuu.CheckedItems(j).SubItems(0).Text
                            End If
                        Next
                    Else
                        Filter_Data(UBound(Filter_Data)) = "Filter_Jiyuu="
                    End If

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Same join pattern for patient status items.
                    If lsvKanjyaStatus.CheckedItems.Count >= 1 Then
                        For j = 0 To lsvKanjyaStatus.CheckedItems.Count - 1
                            If j = 0 Then
                                Filter_Data(UBound(Filter_Data)) = "Filter_KanjyaStatus=" & lsvKanjyaStatus.CheckedItems(j).SubItems(0).Text
                            Else
                                Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "･" & lsvKanjyaStatus.CheckedItems(j).SubItems(0).Text
                            End If
                        Next
                    Else
                        Filter_Data(UBound(Filter_Data)) = "Filter_KanjyaStatus="
                    End If

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Same join pattern for the Genmen list, the last of the checked-list keys.
                    If lsvGenmen.CheckedItems.Count >= 1 Then
                        For j = 0 To lsvGenmen.CheckedItems.Count - 1
                            If j = 0 Then
                                Filter_Data(UBound(Filter_Data)) = "Filter_Genmen=" & lsvGenmen.CheckedItems(j).SubItems(0).Text
                            Else
                                Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "･" & lsvGenmen.CheckedItems(j).SubItems(0).Text
                            End If
                        Next
                    Else
                        Filter_Data(UBound(Filter_Data)) = "Filter_Genmen="
                    End If

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Admission class boxes 1 to 3 append their digits in order.
                    Filter_Data(UBound(Filter_Data)) = "Filter_NyuinKubunDPC="
                    If chkNyuinKubun1.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "1"
                    If chkNyuinKubun2.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "2"
                    If chkNyuinKubun3.Checked = True Then Filter_Data(UBound(Filter_Data)) = Filter_Data(UBound(Filter_Data)) & "3"

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Same 0/1/2 encoding as Filter_Syoki: both or neither give 0.
                    If (chkSateiData.Checked = True And chkSateiDataNone.Checked = True) Or (chkSateiData.Checked = False And chkSateiDataNone.Checked = False) Then
                        Filter_Data(UBound(Filter_Data)) = "Filter_SateiData=0"
                    ElseIf chkSateiData.Checked = True Then
                        Filter_Data(UBound(Filter_Data)) = "Filter_SateiData=1"
                    Else
                        Filter_Data(UBound(Filter_Data)) = "Filter_SateiData=2"
                    End If

                    '全条件をバックアップ
                    Call EditJyokenBackup()
                    ' The Sinryo lines read the EditJyoken arrays only after the EditJyokenBackup
                    ' call above, so that call must stay ahead of them. With no combo item
                    ' selected, the concatenation adds nothing after "=".
                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "SinryoHani=" & cmbSinryoHani.SelectedItem

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    ' Only elements 0 to 2 of each three-element array are used, joined with "･"
                    ' into one line.
                    Filter_Data(UBound(Filter_Data)) = "SinryoJyokenHani=" & EditJyokenHani(0) & "･" & EditJyokenHani(1) & "･" & EditJyokenHani(2)

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "SinryoJyokenA=" & EditJyokenA(0) & "･" & EditJyokenA(1) & "･" & EditJyokenA(2)

                    ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                    Filter_Data(UBound(Filter_Data)) = "SinryoJyokenB=" & EditJyokenB(0) & "･" & EditJyokenB(1) & "･" & EditJyokenB(2)

                    ' An empty first element means the list has no entries, and no line is
                    ' written. Otherwise each element becomes its own SinryoJ1Data line, so the
                    ' key repeats, e.g. two entries give two lines.
                    If EditJ1Data(0) <> "" Then
                        For j = 0 To UBound(EditJ1Data)
                            ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                            Filter_Data(UBound(Filter_Data)) = "SinryoJ1Data=" & EditJ1Data(j)
                        Next
                    End If

                    ' Same repeated-key rule for SinryoJ2Data.
                    If EditJ2Data(0) <> "" Then
                        For j = 0 To UBound(EditJ2Data)
                            ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                            Filter_Data(UBound(Filter_Data)) = "SinryoJ2Data=" & EditJ2Data(j)
                        Next
                    End If

                    ' Same repeated-key rule for SinryoJ3Data.
                    If EditJ3Data(0) <> "" Then
                        For j = 0 To UBound(EditJ3Data)
                            ReDim Preserve Filter_Data(UBound(Filter_Data) + 1)
                            Filter_Data(UBound(Filter_Data)) = "SinryoJ3Data=" & EditJ3Data(j)
                        Next
                    End If
                    ' Setting this flag is what makes the remaining old lines of the selected
                    ' block be skipped.
                    flgCopiedJyoken = True
                End If
            End If
        Next

        ' Only the selected row's text changes; the replaced block keeps its position in
        ' Filter_Data and the row keeps its position in the list.
        lsvFilterList.SelectedItems(0).SubItems(0).Text = txtFilterName.Text

        ' The wait cursor is restored here; every earlier exit returns before it is set.
        Me.Cursor = Me.DefaultCursor
        MsgBox("「 " & txtFilterName.Text & " 」を更新登録しました。", , "フィルタ更新登録")
        lsvFilterList.Focus()
    End Sub
#End Region

End Class
