' Rebuilds the side files (.inf, .con and, when Tenken mode is on and AutoFlag is off, .sta) that
' go with each receipt .uke file listed in lsvRezeptList. The click handler picks every row marked
' "×" in column 7 or selected, swaps the shared Rezept*Path arrays to hold only those files, and
' for each one runs ReadRezept_Analyze and then RezeptInfExt_Write. RezeptInfExt_Write reads the
' shared RInfo and RezeptContents arrays, so it must run right after the analysis of the same
' index. Afterwards the old path arrays are put back, files may be synced to MainFolder, and the
' receipt/master reload dialog and list refresh run.
Partial Public Class Form_SettingRezept
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Starts as False; while it stays False, RezeptInfExt_Write also writes the .sta file in
    ''' Tenken mode, and when True it skips that file.
    ''' </summary>
    Dim AutoFlag As Boolean
    Private Sub btnOtherFileCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOtherFileCreate.Click
        Dim i As Integer
        Dim SuouCount As Integer = 0
        Dim OldUke(), OldInf(), OldCon(), OldSta() As String
        Dim TargetFolder As String
        Dim number As Integer
        '選択チェック
        '全てが作成済みで、ファイルの選択がない場合
        For i = 0 To lsvRezeptList.Items.Count - 1
            ' Counts the rows to rebuild, meaning rows still missing their side files ("×") plus
            ' any the user selected; a row that is both is counted once.
            If lsvRezeptList.Items(i).SubItems(7).Text = "×" Or lsvRezeptList.Items(i).Selected = True Then
                SuouCount = SuouCount + 1
            End If
        Next i
        ' Since selected rows already add to SuouCount, this exits only when no row is marked "×"
        ' and none is selected.
        If lsvRezeptList.SelectedItems.Count = 0 And SuouCount = 0 Then
            MsgBox("付加情報はすべて作成されています。" & vbCrLf & "付加情報の再作成が必要な場合は、レセプトファイルを選択してから実行してください。", , "レセプトファイル設定")
            Exit Sub
        End If
        lblOtherFileCreateStatus.Text = "レセプト付加情報ファイルを作成中..."
        Me.Refresh()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ReDim OldUke(UBound(RezeptUkePath))
        ReDim OldInf(UBound(RezeptInfPath))
        ReDim OldCon(UBound(RezeptConPath))
        ReDim OldSta(UBound(RezeptStaPath))
        '現在の読込レセプト配列を一時的に待避します。
        OldUke = RezeptUkePath
        OldInf = RezeptInfPath
        OldCon = RezeptConPath
        OldSta = RezeptStaPath
        '現在の読込レセプト配列を再作成分にします。
        ReDim RezeptUkePath(SuouCount - 1)
        ReDim RezeptInfPath(SuouCount - 1)
        ReDim RezeptConPath(SuouCount - 1)
        ReDim RezeptStaPath(SuouCount - 1)
        RezeptUkePath(0) = "" : RezeptInfPath(0) = "" : RezeptConPath(0) = "" : RezeptStaPath(0) = ""
        ' Side files are written next to the .uke in the working copy under ProcFolder, in the
        ' Tenken or Seikyu subfolder.
        If rdiTenken.Checked = True Then '処理するフォルダを指定
            TargetFolder = ProcFolder & "Rezept_Tenken\"
        Else
            TargetFolder = ProcFolder & "Rezept_Seikyu\"
        End If
        number = 0
        ' Fills the arrays in list order, so index number n is the n-th qualifying row; for
        ' example, with rows 0 and 3 qualifying, they become indexes 0 and 1.
        For i = 0 To lsvRezeptList.Items.Count - 1
            If lsvRezeptList.Items(i).SubItems(7).Text = "×" Or lsvRezeptList.Items(i).Selected = True Then
                RezeptUkePath(number) = TargetFolder & lsvRezeptList.Items(i).Text
                ' Replace changes every ".uke" in the full path, ignoring case.
                RezeptInfPath(number) = Replace(TargetFolder & lsvRezeptList.Items(i).Text, ".uke", ".inf", , , CompareMethod.Text)
                RezeptConPath(number) = Replace(TargetFolder & lsvRezeptList.Items(i).Text, ".uke", ".con", , , CompareMethod.Text)
                RezeptStaPath(number) = Replace(TargetFolder & lsvRezeptList.Items(i).Text, ".uke", ".sta", , , CompareMethod.Text)
                number = number + 1
            End If
        Next i
        ' For each file, analysis must come before writing, because RezeptInfExt_Write reads the
        ' RInfo and RezeptContents that the analysis step leaves behind.
        For i = 0 To UBound(RezeptUkePath) '対象レセプトを抽出します。
            lblOtherFileCreateStatus.Text = "レセプト（" & i + 1 & "/" & UBound(RezeptUkePath) + 1 & "）を読込・解析中..."
            Me.Refresh() : lblOtherFileCreateStatus.Refresh() : Application.DoEvents()
            ReadRezept_Analyze(i, False)  'レセプトデータ解析
            lblOtherFileCreateStatus.Text = "レセプト（" & i + 1 & "/" & UBound(RezeptUkePath) + 1 & "）付加情報を書込中..."
            Me.Refresh() : lblOtherFileCreateStatus.Refresh() : Application.DoEvents()
            RezeptInfExt_Write(i)
        Next i
        '現在の読込レセプト配列を元に戻します。
        ReDim RezeptUkePath(UBound(OldUke)) : ReDim RezeptInfPath(UBound(OldInf)) : ReDim RezeptConPath(UBound(OldCon)) : ReDim RezeptStaPath(UBound(OldSta))
        ' Puts the saved references back, so the rest of the form sees the full loaded list again.
        RezeptUkePath = OldUke : RezeptInfPath = OldInf : RezeptConPath = OldCon : RezeptStaPath = OldSta
        ' In multi-user mode, pushes the rewritten working folder to the matching MainFolder
        ' subfolder.
        If MultiUser = "1" Then
            lblOtherFileCreateStatus.Text = "ネットワークフォルダと同期中..."
            If rdiTenken.Checked = True Then
                SynchroFiles(ProcFolder & "Rezept_Tenken\", MainFolder & "Rezept_Tenken\", "*.*")
            ElseIf rdiSeikyu.Checked = True Then
                SynchroFiles(ProcFolder & "Rezept_Seikyu\", MainFolder & "Rezept_Seikyu\", "*.*")
            End If
        End If
        ' Sets the mode flag before the modal reload dialog, which runs before RezeptListCreate
        ' rebuilds the list so column 7 can show the new state.
        ReadMasterRezeptFlag = 2
        Application.DoEvents()
        Dim f_ReadMasterRezept As Form_ReadRezeptAndMaster = New Form_ReadRezeptAndMaster()
        f_ReadMasterRezept.ShowDialog()
        f_ReadMasterRezept.Dispose()
        RezeptListCreate()
        lblOtherFileCreateStatus.Text = "レセプト付加情報ファイルを作成しました。"
        Me.Cursor = System.Windows.Forms.Cursors.Default
        MsgBox("レセプト付加情報ファイルを作成しました。", MsgBoxStyle.Information, "レセプトファイル設定")
    End Sub
    ''' <summary>
    ''' Writes the side files for path index OutNo from the current RInfo and RezeptContents
    ''' contents.
    ''' </summary>
    Private Sub RezeptInfExt_Write(ByVal OutNo As Integer)
        Dim Buff As String
        Dim FileNo As Integer
        Dim i As Integer
        FileNo = FreeFile()
        ' Output mode replaces any existing .inf file; each record becomes one comma-joined line
        ' in fixed field order.
        FileOpen(FileNo, RezeptInfPath(OutNo), OpenMode.Output)
        For i = 0 To UBound(RInfo)
            Buff = CStr(RInfo(i).RIDispNo) & "," & CStr(RInfo(i).RIRezeptDataRecNo) & "," & CStr(RInfo(i).RIRezeptFileNo) & "," & CStr(RInfo(i).RIFileTanniRezeptNo) & "," & CStr(RInfo(i).RISeikyuNo) & "," & RInfo(i).RSKarteNoTrue & "," & RInfo(i).RSKarteNo & "," & RInfo(i).RSKarteNoSub & "," & RInfo(i).RSName & "," & CStr(RInfo(i).RISex) & "," & CStr(RInfo(i).RIBirthday) & "," & CStr(RInfo(i).RIAge) & "," & CStr(RInfo(i).RINyuGai) & "," & CStr(RInfo(i).RIDPCMeisai) & "," & CStr(RInfo(i).RISeikyuDate) & "," & CStr(RInfo(i).RISinryoDate) & "," & CStr(RInfo(i).RISeikyuKikan) & "," & RInfo(i).RSSinryoKa1 & "," & RInfo(i).RSSinryoKa2 & "," & RInfo(i).RSSinryoKa3 & "," & RInfo(i).RSSyubetu & "," & RInfo(i).RSHokenjya & "," & RInfo(i).RSHKigou & "," & RInfo(i).RSHBango & "," & RInfo(i).RSKHutanjya & "," & CStr(RInfo(i).RIHDay) & "," & CStr(RInfo(i).RIHTen) & "," & RInfo(i).RSJiyuu & "," & RInfo(i).RSTokki & "," & CStr(RInfo(i).RISyoki) & "," & CStr(RInfo(i).RINikkei) & "," & RInfo(i).RSSindangun & "," & RInfo(i).RSGenmen & "," & RInfo(i).RSHyojyunHutan & "," & RInfo(i).RSDPCNyuinKubun & "," & RInfo(i).RSKyuWari & "," & RInfo(i).RSSateiInfoNo & "," & RInfo(i).RSHenreiSeikyuSearchNo & "," & CStr(RInfo(i).RIZoukiTeikyoKubun) & "," & CStr(RInfo(i).RIByosyoSuu) & "," & RInfo(i).RSNameKana & "," & RInfo(i).RSKanjyaStatus & "," & RInfo(i).RSEdaNo & "," & RInfo(i).RSKJyukyuNo & "," & RInfo(i).RINyuinDate & "," & RInfo(i).RITaiinDate & "," & CStr(RInfo(i).RIRezeNo) & "," & RInfo(i).RSSpare1 & "," & RInfo(i).RSSpare2 & "," & RInfo(i).RSSpare3
            ' Tests only the first character, which comes from RIDispNo; for example, 0 gives
            ' "0,…" and is skipped, while 12 gives "1…" and is written.
            If CDbl(Mid(Buff, 1, 1)) <> 0 Then PrintLine(FileNo, Buff)
        Next i
        FileClose(FileNo)
        FileNo = FreeFile()
        ' Writes every RezeptContents line unchanged, one per line.
        FileOpen(FileNo, RezeptConPath(OutNo), OpenMode.Output)
        For i = 0 To UBound(RezeptContents)
            PrintLine(FileNo, RezeptContents(i))
        Next i
        FileClose(FileNo)
        If AutoFlag = False Then
            If rdiTenken.Checked = True Then
                FileNo = FreeFile()
                FileOpen(FileNo, RezeptStaPath(OutNo), OpenMode.Output)
                For i = 0 To UBound(RInfo)
                    ' Writes one line for each displayed record: its 1-based RInfo index followed
                    ' by six empty fields, so index 0 gives "1,,,,,,".
                    If RInfo(i).RIDispNo <> 0 Then PrintLine(FileNo, CStr(i + 1) & ",,,,,,")
                Next i
                FileClose(FileNo)
            End If
        End If
    End Sub
End Class
