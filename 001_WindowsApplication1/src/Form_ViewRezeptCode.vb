''' <summary>
''' Shows the raw comma-separated receipt records for the currently displayed receipt in a rich text
''' box, optionally masking personal fields, and lets the user save that text to a file.
''' DispRezeptCode walks the shared RezeptData lines starting at the receipt's record number, gates
''' each line on the RE record it belongs to, and stops at the next receipt or an IR/GO record. The
''' four Code_ fields cache the shared display selection, and a timer compares them against the
''' globals on each tick so the text is rebuilt when another window changes the receipt, detail
''' number, type or treatment month. Radio clicks rebuild the text only after Load has set
''' ReMakeFlag.
''' </summary>
Public Class Form_ViewRezeptCode
    Dim Code_RezeptDispSinryoNengetu As Integer = RezeptDispSinryoNengetu
    Dim Code_RezeptDispNo As Integer = RezeptDispNo
    Dim Code_RezeptDispType As Integer = RezeptDispType
    Dim Code_RezeptDispMeisaiNo As Integer = RezeptDispMeisaiNo

    Dim ReMakeFlag As Boolean = False

    Private Sub Form_ViewRezeptCode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'ラジオボタン初期設定
        '個人情報を表示しない
        rdiRezeptCodeUnDisp.Checked = True
        'レセプト単位
        rdiRezeptCodeRezept.Checked = True

        'ウィンドウを最前面に表示
        chkMostTop.Checked = False
        Me.TopMost = False

        ' Set before the first build so radio clicks are ignored until the defaults above are in
        ' place.
        ReMakeFlag = True
        'レセプト電算コード作成
        DispRezeptCode()
        ' Starts polling the shared display selection, so the text follows receipt changes made
        ' elsewhere.
        Timer_DispRezeptCheck.Enabled = True
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub DispRezeptCode()
        '表示処理プロシージャ
        Dim Strbuff As String
        Dim RezeptCodeTemp As Boolean

        Me.Text = "レセプト電算コード"
        ' With no receipts loaded, only the bare title is shown and the text box keeps its
        ' previous contents.
        If RezeptMax_All = 0 Then
            Exit Sub
        End If
        ' RezeptDispNo is one-based, so receipt 1 reads RInfo(0).
        Me.Text = Me.Text & "　カルテ番号：" & RInfo(RezeptDispNo - 1).RSKarteNo & "　患者氏名：" & RInfo(RezeptDispNo - 1).RSName

        '表示エリアクリア
        rtbRezeptCode.Text = ""

        Dim RIndex As Integer = RInfo(RezeptDispNo - 1).RIRezeptDataRecNo
        ' A display number beyond the receipt count starts the scan just past RezeptDataMaxRec
        ' instead of at the receipt's own record.
        If RezeptDispNo > RezeptMax_All Then
            RIndex = RezeptDataMaxRec + 1
        End If
        Dim RECnt As Integer = 0
        Dim MeisaiBefSRYNO As Integer = 0

        Dim strCodeTemp As String
        Dim strCode As String = ""

        ' RezeptCodeTemp starts False, so lines before the first RE are skipped; each RE then
        ' decides whether it and the lines after it are output.
        Do
            strCodeTemp = ""
            Dim TmpRezeptDataLine() As String = Split(RezeptData(RIndex), ",")
            Select Case TmpRezeptDataLine(0)
                Case "RE"
                    RECnt = RECnt + 1
                    RezeptCodeTemp = True
                    ' In detail mode only the RE at the selected zero-based position is kept. For
                    ' example, with RezeptDispMeisaiNo 1, the second RE (RECnt 2) is output and
                    ' the others are dropped.
                    If rdiRezeptCodeMeisai.Checked = True Then
                        If RezeptDispMeisaiNo <> (RECnt - 1) Then
                            '選択された明細位置が異なる場合
                            RezeptCodeTemp = False
                        End If
                    End If
                    ' The first RE fixes field 1. A later RE with a different field 1 ends the
                    ' scan and shows what has been collected so far.
                    If MeisaiBefSRYNO = 0 Then
                        MeisaiBefSRYNO = TmpRezeptDataLine(1)
                    Else
                        If MeisaiBefSRYNO <> CInt(TmpRezeptDataLine(1)) Then
                            '明細No不一致の場合は終了
                            rtbRezeptCode.Text = strCode
                            Exit Sub
                        End If
                    End If
                    If rdiRezeptCodeUnDisp.Checked = True Then
                        If TmpRezeptDataLine(5) = "1" Then
                            TmpRezeptDataLine(4) = "レセ電　太郎"
                            ' Besides the name in field 4, the name in field 36 is replaced when
                            ' the line has at least 38 fields, or the one in field 28 when it has
                            ' at least 30. This happens only when the converted field 3 is 43004
                            ' or more.
                            If CInt(SEItoWA(TmpRezeptDataLine(3))) >= 43004 Then
                                If UBound(TmpRezeptDataLine) >= 37 Then
                                    TmpRezeptDataLine(36) = "レセデンタロウ"
                                ElseIf UBound(TmpRezeptDataLine) >= 29 Then
                                    TmpRezeptDataLine(28) = "レセデンタロウ"
                                End If
                            End If
                        Else
                            TmpRezeptDataLine(4) = "レセ電　花子"
                            If CInt(SEItoWA(TmpRezeptDataLine(3))) >= 43004 Then
                                If UBound(TmpRezeptDataLine) >= 37 Then
                                    TmpRezeptDataLine(36) = "レセデンハナコ"
                                ElseIf UBound(TmpRezeptDataLine) >= 29 Then
                                    TmpRezeptDataLine(28) = "レセデンハナコ"
                                End If
                            End If
                        End If
                    End If
                Case "HO"
                    If RezeptCodeTemp = True Then
                        If rdiRezeptCodeUnDisp.Checked = True Then
                            '保険者番号
                            TmpRezeptDataLine(1) = Mid("00000000", 1, Len(Trim(TmpRezeptDataLine(1))))
                            If Len(TmpRezeptDataLine(1)) < 8 Then
                                For i As Integer = Len(TmpRezeptDataLine(1)) + 1 To 8
                                    TmpRezeptDataLine(1) = " " & TmpRezeptDataLine(1)
                                Next
                            End If
                            '記号
                            TmpRezeptDataLine(2) = "ＡＢＣＤ"
                            '番号
                            TmpRezeptDataLine(3) = "0123-4567"

                            '負担者番号
                            If TmpRezeptDataLine(10) <> "" Then
                                '負担者番号
                                TmpRezeptDataLine(10) = "012"
                            End If

                        End If
                    End If
                Case "RO"
                    If RezeptCodeTemp = True Then
                        If rdiRezeptCodeUnDisp.Checked = True Then

                            '保険者番号
                            TmpRezeptDataLine(1) = Mid("00000000", 1, Len(Trim(TmpRezeptDataLine(1))))

                            '記号
                            TmpRezeptDataLine(2) = "ＡＢＣＤ"

                            '番号
                            TmpRezeptDataLine(3) = "０１２３"

                            '負担者番号
                            TmpRezeptDataLine(9) = "27000000"


                            '加入者番号
                            TmpRezeptDataLine(10) = "0123456"

                        End If
                    End If
                Case "KO"
                    If RezeptCodeTemp = True Then
                        If rdiRezeptCodeUnDisp.Checked = True Then
                            '　保険者番号（窓口設置コード）
                            TmpRezeptDataLine(1) = Mid(TmpRezeptDataLine(1), 1, 2) & "000000"
                            '　加入者番号
                            TmpRezeptDataLine(2) = "0123456"
                        End If
                    End If
                ' The scan ends at an IR or GO record, showing only what was collected before it.
                Case "IR", "GO"
                    RezeptCodeTemp = False
                    rtbRezeptCode.Text = strCode
                    Exit Sub
                Case Else
            End Select
            ' The line is rebuilt from the possibly masked fields. Mid drops the leading comma, so
            ' "a,b" is written back as "a,b".
            If RezeptCodeTemp = True Then
                For Each Strbuff In TmpRezeptDataLine
                    strCodeTemp = strCodeTemp & "," & Strbuff
                Next
                strCodeTemp = Mid(strCodeTemp, 2)
                strCode = strCode & strCodeTemp & vbCrLf
            End If

            RIndex = RIndex + 1
            ' The scan also ends at the end of RezeptData.
            If RIndex > UBound(RezeptData) Then
                Exit Do
            End If

        Loop
        rtbRezeptCode.Text = strCode

    End Sub

    Private Sub chkMostTop_CheckedChanged(sender As Object, e As EventArgs) Handles chkMostTop.CheckedChanged
        If chkMostTop.Checked = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub

    ''' <summary>
    ''' Both radio pairs handle Click rather than CheckedChanged, so only user clicks rebuild the
    ''' text.
    ''' </summary>
    Private Sub rdiRezeptCodeDisp_CheckedChanged(sender As Object, e As EventArgs) Handles rdiRezeptCodeDisp.Click, rdiRezeptCodeUnDisp.Click
        If ReMakeFlag = False Then
            Exit Sub
        End If
        DispRezeptCode()
    End Sub

    Private Sub rdiRezeptCodeRezept_CheckedChanged(sender As Object, e As EventArgs) Handles rdiRezeptCodeRezept.Click, rdiRezeptCodeMeisai.Click
        If ReMakeFlag = False Then
            Exit Sub
        End If
        DispRezeptCode()
    End Sub

    Private Sub btnRezeptCodeSave_Click(sender As Object, e As EventArgs) Handles btnRezeptCodeSave.Click
        ' An empty text box means nothing was built, so there is nothing to save.
        If (rtbRezeptCode.Text = "") Then
            MsgBox("保存するデータがありません", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "レセプト電算コード")
            Exit Sub
        End If
        Dim strFname As String = GetOutFilePath("レセプト電算コードの保存先", "") '保存先フォルダ取得
        If strFname = "" Then
            Exit Sub
        End If
        Try
            ' Mono の SaveFile（PlainText）は ASCII で書き、日本語が「?」になるため、Windows と同じくシステムのコードページ・CRLF で書く
            IO.File.WriteAllBytes(strFname, System.Text.Encoding.GetEncoding(0).GetBytes(String.Join(vbCrLf, rtbRezeptCode.Lines)))
            ' In masked mode the message warns that free text such as comments may still contain
            ' personal details.
            If rdiRezeptCodeUnDisp.Checked = True Then
                MsgBox("レセプト電算コードを保存しました。" & vbCrLf & vbCrLf & "個人情報を表示しない設定になっていますが、個人情報がコメントや症状詳記等のテキストで含まれる場合があります。" & vbCrLf & "出力した内容をご確認ください。", MsgBoxStyle.Information, "レセプト電算コード")
            Else
                MsgBox("レセプト電算コードを保存しました。" & vbCrLf & vbCrLf & "個人情報が含まれていますので、ファイルの取り扱いには十分注意してください。", MsgBoxStyle.Information, "レセプト電算コード")

            End If
        Catch ex As Exception
            MsgBox("Error:" & ex.Message & vbCrLf & "レセプト電算コード保存中にエラーが発生しました。" & vbCrLf & "処理を中断します。", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "レセプト電算コード保存")
        End Try
    End Sub

    Private Function GetOutFilePath(TitleStr As String, FolderPath As String)
        '保存ファイル指定（SAVEファイルダイアログ）
        With SaveFileDialog1
            .Title = TitleStr
            ' Clearing FileName first makes a cancelled dialog return "", which the caller treats
            ' as cancel.
            .FileName = ""
            If FolderPath <> "" Then .InitialDirectory = FolderPath
            .Filter = "テキスト形式ファイル|*.txt"
            .FilterIndex = 1
            .ShowDialog()
            ' Returns the path chosen in the dialog. The caller does not check the dialog result.
            Return .FileName
        End With

    End Function

    Private Sub Timer_CodeCheck_Tick(sender As Object, e As EventArgs) Handles Timer_DispRezeptCheck.Tick
        ' The timer stays off while the check runs, so a slow rebuild cannot overlap the next
        ' tick.
        Timer_DispRezeptCheck.Enabled = False
        '表示中のレセプト番号が変わったことを確認する
        If RezeptDispNo <> Code_RezeptDispNo Then
            DispRezeptCode()
        ElseIf RezeptDispMeisaiNo <> Code_RezeptDispMeisaiNo Then
            DispRezeptCode()
        ElseIf RezeptDispType <> Code_RezeptDispType Then
            DispRezeptCode()
        ElseIf RezeptDispSinryoNengetu <> Code_RezeptDispSinryoNengetu Then
            DispRezeptCode()
        End If

        '表示中のレセプト番号に設定する
        Code_RezeptDispNo = RezeptDispNo
        Code_RezeptDispMeisaiNo = RezeptDispMeisaiNo
        Code_RezeptDispType = RezeptDispType
        Code_RezeptDispSinryoNengetu = RezeptDispSinryoNengetu

        Timer_DispRezeptCheck.Enabled = True
    End Sub
End Class
