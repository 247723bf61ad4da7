''' <summary>
''' Borderless, topmost progress window with no control box, so the user cannot close it. Load must
''' always reach its end (which closes it), including when a loader fails or returns early.
''' </summary>
Public Class Form_ReadRezeptAndMaster

    ''' <summary>
    ''' Runs the whole load synchronously inside the Load event, choosing one loader by
    ''' ReadMasterRezeptFlag. Any flag value other than 0, 1 or 2 runs no loader and falls straight
    ''' through to the line that ends the dialog.
    ''' </summary>
    Private Sub Form_MasterRead_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Shows the form before the long synchronous read starts, so the caption and the lblInfo
        ' labels set by the loaders are painted by their explicit Refresh calls instead of staying
        ' invisible until Load returns.
        Me.Show()

        If ReadMasterRezeptFlag = 0 Then
            Me.Text = "マスター読込中..."
            ReadMaster()
        ElseIf ReadMasterRezeptFlag = 1 Then
            Me.Text = "ＤＰＣマスター読込中..."
            ReadDPCMaster()
        ElseIf ReadMasterRezeptFlag = 2 Then
            Me.Text = "レセプト読込中..."
            ReadRezept()
        End If

        ' Reached on success, early exit and caught failure alike. Each loader handles its own
        ' errors and messages. Every caller shows this form with ShowDialog: setting DialogResult
        ' ends that modal loop (Mono ignores Close while another modal form is the active one).
        Me.DialogResult = DialogResult.OK

    End Sub

    ''' <summary>
    ''' Loads seven comma-separated master files from MainFolder into paired global arrays: the raw
    ''' lines go into each Mst?DataA array and parsed records into the matching Mst?D array.
    ''' MstStatus is set to 1 only after all seven parse; an exception leaves it at 0.
    ''' </summary>
    Private Sub ReadMaster()

        Dim Cnt As Integer
        Dim I As Integer
        Dim MstPath As String = ""

        ' Counts the seven required files first so that a missing set is reported before any
        ' global array is replaced. Cnt = 0 means none were found; 1 to 6 means a partial set.
        ' Both cases abort with a message, and only a full count of 7 proceeds.
        Cnt = 0
        If My.Computer.FileSystem.FileExists(MainFolder & "ER3MST_S.mst") = True Then Cnt = Cnt + 1
        If My.Computer.FileSystem.FileExists(MainFolder & "ER3MST_Y.mst") = True Then Cnt = Cnt + 1
        If My.Computer.FileSystem.FileExists(MainFolder & "ER3MST_T.mst") = True Then Cnt = Cnt + 1
        If My.Computer.FileSystem.FileExists(MainFolder & "ER3MST_B.mst") = True Then Cnt = Cnt + 1
        If My.Computer.FileSystem.FileExists(MainFolder & "ER3MST_Z.mst") = True Then Cnt = Cnt + 1
        If My.Computer.FileSystem.FileExists(MainFolder & "ER3MST_C.mst") = True Then Cnt = Cnt + 1
        If My.Computer.FileSystem.FileExists(MainFolder & "ER3MST_K.mst") = True Then Cnt = Cnt + 1

        If Cnt = 0 Then
            MsgBox("マスターファイルが見つかりません。" & ControlChars.CrLf & _
                   "読み込みを中止します。", MsgBoxStyle.Information, "マスターファイル読み込み")
            Exit Sub
        ElseIf Cnt <> 7 Then
            MsgBox("作成されていないマスターファイルがあります。" & ControlChars.CrLf & _
                   "読み込みを中止します。", MsgBoxStyle.Information, "マスターファイル読み込み")
            Exit Sub
        End If

        Me.lblInfo.Text = "以下のマスターファイルを読み込んでいます。"
        Me.lblInfo2.Text = ""

        Cursor.Current = Cursors.WaitCursor

        Try
            ' Code page 0 asks for the system's default ANSI encoding, so the files are decoded
            ' with the machine's locale code page rather than UTF-8.
            Dim enc As System.Text.Encoding = _
                System.Text.Encoding.GetEncoding(0)

            ' The load order (B, Z, S, Y, T, C, K) differs from the existence check above. If a
            ' later file fails, the arrays of the files already processed in this loop have
            ' already been replaced, while the rest keep their previous contents.
            For I = 1 To 7

                Select Case I
                    Case 1
                        MstPath = MainFolder & "ER3MST_B.mst"
                        Me.lblInfo2.Text = "傷病名マスターを読み込み中..."
                    Case 2
                        MstPath = MainFolder & "ER3MST_Z.mst"
                        Me.lblInfo2.Text = "修飾語マスターを読み込み中..."
                    Case 3
                        MstPath = MainFolder & "ER3MST_S.mst"
                        Me.lblInfo2.Text = "診療行為マスターを読み込み中..."
                    Case 4
                        MstPath = MainFolder & "ER3MST_Y.mst"
                        Me.lblInfo2.Text = "医薬品マスターを読み込み中..."
                    Case 5
                        MstPath = MainFolder & "ER3MST_T.mst"
                        Me.lblInfo2.Text = "材料マスターを読み込み中..."
                    Case 6
                        MstPath = MainFolder & "ER3MST_C.mst"
                        Me.lblInfo2.Text = "コメントマスターを読み込み中..."
                    Case 7
                        MstPath = MainFolder & "ER3MST_K.mst"
                        Me.lblInfo2.Text = "病棟コードマスターを読み込み中..."
                End Select

                Dim TmpMstData() As String
                Dim J As Integer

                ' Repaints the form and the label on each pass, because no message loop runs
                ' during this loop to paint the new lblInfo2 text.
                Me.Refresh()
                Me.lblInfo2.Refresh()

                ' ReadAllLines returns one element per line. An empty file gives UBound -1, so the
                ' ReDim calls below create zero-length arrays and the parse loop does not run.
                TmpMstData = System.IO.File.ReadAllLines(MstPath, enc)
                ' Passes only the file name, not the full path. For example, MainFolder &
                ' "ER3MST_B.mst" gives Mid from position Len(MainFolder)+1, which is
                ' "ER3MST_B.mst".
                FileLastUpdateGet(Mid(MstPath, Len(MainFolder) + 1))

                Select Case I
                    Case 1
                        ReDim MstBDataA(UBound(TmpMstData))
                        ReDim MstBD(UBound(TmpMstData))
                        MstBDataA = TmpMstData
                        For J = 0 To UBound(TmpMstData)
                            ' Every quote character is removed before splitting on commas, so a
                            ' comma inside a quoted field would split it and shift every later
                            ' column index. A row with too few fields, or a non-numeric value
                            ' passed to CInt or CDbl, throws and ends the whole load in the Catch
                            ' block.
                            Dim TempS() As String = Split(Replace(TmpMstData(J), ControlChars.Quote, ""), ",")
                            MstBD(J).BCode = CInt(TempS(2))
                            MstBD(J).BDateSt = CInt(TempS(0))
                            MstBD(J).BDateEd = CInt(TempS(1))
                            MstBD(J).BName = TempS(5)
                            MstBD(J).BNameKana = StrConv(TempS(9), VbStrConv.Narrow Or VbStrConv.Uppercase)
                            MstBD(J).BNameRyaku = TempS(7)
                            MstBD(J).BICD10A = TempS(13)
                            ' Joins two optional code columns with a half-width "･" only when the
                            ' second one is non-empty. For example, columns 13 = "X1" and 14 =
                            ' "Y2" give "X1･Y2", while an empty column 14 leaves just "X1".
                            If TempS(14) <> "" Then MstBD(J).BICD10A = MstBD(J).BICD10A & "･" & TempS(14)
                            MstBD(J).BICD10B = TempS(15)
                            If TempS(16) <> "" Then MstBD(J).BICD10B = MstBD(J).BICD10B & "･" & TempS(16)
                        Next
                    Case 2
                        ReDim MstZDataA(UBound(TmpMstData))
                        ReDim MstZD(UBound(TmpMstData))
                        MstZDataA = TmpMstData
                        For J = 0 To UBound(TmpMstData)
                            Dim TempS() As String = Split(Replace(TmpMstData(J), ControlChars.Quote, ""), ",")
                            MstZD(J).ZCode = CInt(TempS(2))
                            MstZD(J).ZDateSt = CInt(TempS(0))
                            MstZD(J).ZDateEd = CInt(TempS(1))
                            MstZD(J).ZName = TempS(6)
                            MstZD(J).ZNameKana = StrConv(TempS(9), VbStrConv.Narrow Or VbStrConv.Uppercase)
                        Next
                    Case 3
                        ReDim MstSDataA(UBound(TmpMstData))
                        ReDim MstSD(UBound(TmpMstData))
                        MstSDataA = TmpMstData
                        For J = 0 To UBound(TmpMstData)
                            Dim TempS() As String = Split(Replace(TmpMstData(J), ControlChars.Quote, ""), ",")
                            MstSD(J).SCode = CInt(TempS(2))
                            MstSD(J).SDateSt = CInt(TempS(0))
                            MstSD(J).SDateEd = CInt(TempS(1))
                            MstSD(J).SName = TempS(4)
                            MstSD(J).SNameKana = StrConv(TempS(6), VbStrConv.Narrow Or VbStrConv.Uppercase)
                            MstSD(J).SKikakuName = TempS(9)
                            MstSD(J).SSyukeiG = CInt(TempS(14))
                            MstSD(J).SSyukeiN = CInt(TempS(65))
                            MstSD(J).STen = CDbl(TempS(11))
                            MstSD(J).STenSikibetu = CInt(TempS(10))
                            ' Builds a display code from columns 84 and 91, then adds column 92
                            ' after "-" and column 93 in parentheses, each only when it is not
                            ' "00". CInt drops leading zeros, so 84 = "K", 91 = "123", 92 = "01",
                            ' 93 = "02" gives "K123-1(2)".
                            MstSD(J).SCodeNo = TempS(84) & TempS(91)
                            If TempS(92) <> "00" Then MstSD(J).SCodeNo = MstSD(J).SCodeNo & "-" & CInt(TempS(92))
                            If TempS(93) <> "00" Then MstSD(J).SCodeNo = MstSD(J).SCodeNo & "(" & CInt(TempS(93)) & ")"

                            ' Uses the same columns as SCodeNo but appends 93 before 92, with no
                            ' separators. The example above gives "K12321"; with both at "00" it
                            ' is just "K123".
                            MstSD(J).SKubunNo = TempS(84) & TempS(91)
                            If TempS(93) <> "00" Then MstSD(J).SKubunNo = MstSD(J).SKubunNo & CInt(TempS(93))
                            If TempS(92) <> "00" Then MstSD(J).SKubunNo = MstSD(J).SKubunNo & CInt(TempS(92))
                            MstSD(J).SKizamiSikibetu = CInt(TempS(29))
                            MstSD(J).SNyuinKihonKasanKubun = TempS(23)
                            MstSD(J).SHoukatuKensa = CInt(TempS(15))
                        Next
                    Case 4
                        ReDim MstYDataA(UBound(TmpMstData))
                        ReDim MstYD(UBound(TmpMstData))
                        MstYDataA = TmpMstData

                        For J = 0 To UBound(TmpMstData)
                            Dim TempS() As String = Split(Replace(TmpMstData(J), ControlChars.Quote, ""), ",")
                            MstYD(J).YCode = CInt(TempS(2))
                            MstYD(J).YDateSt = CInt(TempS(0))
                            MstYD(J).YDateEd = CInt(TempS(1))
                            MstYD(J).YName = TempS(4)
                            MstYD(J).YNameKana = StrConv(TempS(6), VbStrConv.Narrow Or VbStrConv.Uppercase)
                            MstYD(J).YTanni = TempS(9)
                            MstYD(J).YKin = CDbl(TempS(11))
                            MstYD(J).YKinSyu = CInt(TempS(10))
                            ' Columns 37 and 38 are read only when the row has at least 39 fields.
                            ' In shorter rows YIppanName is set to empty and YIppanKubun is not
                            ' assigned on this pass.
                            If UBound(TempS) >= 38 Then
                                MstYD(J).YIppanName = TempS(37)
                                MstYD(J).YIppanKubun = CInt(TempS(38))
                            Else
                                MstYD(J).YIppanName = ""
                            End If
                        Next
                    Case 5
                        ReDim MstTDataA(UBound(TmpMstData))
                        ReDim MstTD(UBound(TmpMstData))
                        MstTDataA = TmpMstData
                        For J = 0 To UBound(TmpMstData)
                            Dim TempS() As String = Split(Replace(TmpMstData(J), ControlChars.Quote, ""), ",")
                            MstTD(J).TCode = CInt(TempS(2))
                            MstTD(J).TDateSt = CInt(TempS(0))
                            MstTD(J).TDateEd = CInt(TempS(1))
                            MstTD(J).TName = TempS(4)
                            MstTD(J).TNameKana = StrConv(TempS(6), VbStrConv.Narrow Or VbStrConv.Uppercase)
                            MstTD(J).TTanni = TempS(9)
                            MstTD(J).TKin = CDbl(TempS(11))
                            MstTD(J).TKinSyu = CInt(TempS(10))
                            MstTD(J).TKokujiNo = TempS(31)
                        Next
                    Case 6
                        ReDim MstCDataA(UBound(TmpMstData))
                        ReDim MstCD(UBound(TmpMstData))

                        MstCDataA = TmpMstData
                        For J = 0 To UBound(TmpMstData)
                            Dim TempS() As String = Split(Replace(TmpMstData(J), ControlChars.Quote, ""), ",")
                            MstCD(J).CCode = CInt(TempS(2))
                            MstCD(J).CDateSt = CInt(TempS(0))
                            MstCD(J).CDateEd = CInt(TempS(1))
                            MstCD(J).CName = TempS(4)
                            MstCD(J).CNameKana = StrConv(TempS(6), VbStrConv.Narrow Or VbStrConv.Uppercase)
                            ' Reads four pairs of integer columns, 7 through 14, in
                            ' column-then-digit order into the fields numbered 1 to 4.
                            MstCD(J).CEdiInfCol1 = CInt(TempS(7))
                            MstCD(J).CEdiInfKet1 = CInt(TempS(8))
                            MstCD(J).CEdiInfCol2 = CInt(TempS(9))
                            MstCD(J).CEdiInfKet2 = CInt(TempS(10))
                            MstCD(J).CEdiInfCol3 = CInt(TempS(11))
                            MstCD(J).CEdiInfKet3 = CInt(TempS(12))
                            MstCD(J).CEdiInfCol4 = CInt(TempS(13))
                            MstCD(J).CEdiInfKet4 = CInt(TempS(14))
                        Next
                    Case 7
                        ReDim MstKDataA(UBound(TmpMstData))
                        ReDim MstKD(UBound(TmpMstData))

                        MstKDataA = TmpMstData
                        For J = 0 To UBound(TmpMstData)
                            ' Reads the same column positions as the case 3 parse, including the
                            ' composite code and division numbers, so both loops must change
                            ' together if the layout changes.
                            Dim TempS() As String = Split(Replace(TmpMstData(J), ControlChars.Quote, ""), ",")
                            MstKD(J).KCode = CInt(TempS(2))
                            MstKD(J).KDateSt = CInt(TempS(0))
                            MstKD(J).KDateEd = CInt(TempS(1))
                            MstKD(J).KName = TempS(4)
                            MstKD(J).KNameKana = StrConv(TempS(6), VbStrConv.Narrow Or VbStrConv.Uppercase)
                            MstKD(J).KKikakuName = TempS(9)
                            MstKD(J).KSyukeiG = CInt(TempS(14))
                            MstKD(J).KSyukeiN = CInt(TempS(65))
                            MstKD(J).KTen = CDbl(TempS(11))
                            MstKD(J).KTenSikibetu = CInt(TempS(10))
                            MstKD(J).KCodeNo = TempS(84) & TempS(91)
                            If TempS(92) <> "00" Then MstKD(J).KCodeNo = MstKD(J).KCodeNo & "-" & CInt(TempS(92))
                            If TempS(93) <> "00" Then MstKD(J).KCodeNo = MstKD(J).KCodeNo & "(" & CInt(TempS(93)) & ")"

                            MstKD(J).KKubunNo = TempS(84) & TempS(91)
                            If TempS(93) <> "00" Then MstKD(J).KKubunNo = MstKD(J).KKubunNo & CInt(TempS(93))
                            If TempS(92) <> "00" Then MstKD(J).KKubunNo = MstKD(J).KKubunNo & CInt(TempS(92))
                            MstKD(J).KKizamiSikibetu = CInt(TempS(29))
                            MstKD(J).KNyuinKihonKasanKubun = TempS(23)
                            MstKD(J).KHoukatuKensa = CInt(TempS(15))
                        Next
                End Select
            Next

            Me.lblInfo2.Text = ""
            Cursor.Current = Cursors.Default

            ' Set only after all seven files parsed without an exception, so MstStatus = 1 means
            ' every master array was filled in this pass.
            MstStatus = 1

        Catch ex As Exception
            Me.lblInfo2.Text = ""

            Cursor.Current = Cursors.Default

            ' Marks the masters as not loaded even though some arrays may already hold new data
            ' from the files read before the failure.
            MstStatus = 0
            MsgBox(ex.Message & ControlChars.CrLf & _
                   "マスターファイルの読み込みに失敗しました。", MsgBoxStyle.Information, "マスターファイルの読み込み")
        End Try

    End Sub

    ''' <summary>
    ''' Reads the DPC A and B CSV files chosen by UseDPCMaster into two-dimensional string arrays
    ''' indexed (field, row). Unlike ReadMaster, it does not strip quotes and sets MstStatus only on
    ''' failure.
    ''' </summary>
    Public Sub ReadDPCMaster()

        Dim enc As System.Text.Encoding = _
        System.Text.Encoding.GetEncoding(0)

        Me.lblInfo.Text = "ＤＰＣマスターファイル読み込み"
        Me.lblInfo2.Text = ""

        Cursor.Current = Cursors.WaitCursor

        Try
            Me.lblInfo2.Text = "ＤＰＣマスターを読み込み中..."
            Me.Refresh()
            Me.lblInfo2.Refresh()

            'ファイルを指定して、すべて読み込む
            Dim MstPath As String = MainFolder & "DPC" & UseDPCMaster & "A.CSV"
            Dim TmpMstData() As String = System.IO.File.ReadAllLines(MstPath, enc)
            Dim TmpDt() As String
            Dim TmpData As String
            Dim I As Integer
            Dim CNT As Integer

            ' Allows 18 fields per row (index 0 to 17). A row with more fields throws an index
            ' exception, which the Catch block reports. A row with fewer fields leaves its
            ' remaining slots at Nothing.
            ReDim MstDPCDataA(17, UBound(TmpMstData))
            For CNT = 0 To UBound(TmpMstData)
                TmpDt = Split(TmpMstData(CNT), ",")
                I = 0
                For Each TmpData In TmpDt
                    MstDPCDataA(I, CNT) = TmpData
                    I = I + 1
                Next
            Next

            MstPath = MainFolder & "DPC" & UseDPCMaster & "B.CSV"
            Dim TmpMstData2() As String = System.IO.File.ReadAllLines(MstPath, enc)
            ' Records the update time of both files only after the A file has been parsed and the
            ' B file read. The names here use lowercase ".csv", while the read paths use ".CSV".
            FileLastUpdateGet("DPC" & UseDPCMaster & "A.csv") : FileLastUpdateGet("DPC" & UseDPCMaster & "B.csv")
            ' The B file holds two fields per row, so any row with a third comma-separated field
            ' throws.
            ReDim MstDPCDataB(1, UBound(TmpMstData2))
            For CNT = 0 To UBound(TmpMstData2)
                TmpDt = Split(TmpMstData2(CNT), ",")
                I = 0
                For Each TmpData In TmpDt
                    MstDPCDataB(I, CNT) = TmpData
                    I = I + 1
                Next
            Next

            Cursor.Current = Cursors.Default

        Catch ex As Exception
            Me.lblInfo2.Text = ""
            Cursor.Current = Cursors.Default
            MstStatus = 0
            MsgBox(ex.Message & ControlChars.CrLf & _
                         "ＤＰＣマスターファイルの読み込みに失敗しました。", MsgBoxStyle.Information, "ＤＰＣマスターファイルの読み込み")
        End Try

    End Sub

    ''' <summary>
    ''' Checks that the selected receipt files exist before reading. It requires RezeptInfPath to
    ''' have at least as many entries as RezeptUkePath, because the existence loop indexes both
    ''' arrays with the same counter.
    ''' </summary>
    Private Sub ReadRezept()

        Dim Cnt As Integer
        Dim FileF As Boolean = True
        Dim InfF As Boolean = True

        ' A missing first file is handled without a message: the current receipt data is cleared
        ' and the method returns, so Load still closes the dialog.
        If My.Computer.FileSystem.FileExists(RezeptUkePath(0)) = False Then
            Call RezeptDataClear()
            Exit Sub
        End If

        ' FileF becomes False if any listed file is missing. InfF becomes False only when a file
        ' exists but its paired RezeptInfPath entry does not.
        For Cnt = 0 To UBound(RezeptUkePath)
            If My.Computer.FileSystem.FileExists(RezeptUkePath(Cnt)) = True Then
                If My.Computer.FileSystem.FileExists(RezeptInfPath(Cnt)) = False Then InfF = False
            Else
                FileF = False
            End If
        Next

        If FileF = False Then
            MsgBox("指定されたファイルが見つからないか、レセプトファイルではありません。" & ControlChars.CrLf & _
                   "処理を中止します。", MsgBoxStyle.Information, "レセプトファイル読み込み")
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        If InfF = True Then

            Me.lblInfo.Text = "レセプトファイルを読み込みます。"

            For Cnt = 0 To UBound(RezeptUkePath)

                Me.lblInfo2.Text = RezeptUkePath(Cnt) & " を読込中..."
                Me.Refresh()
                Me.lblInfo2.Refresh()

            Next

            ' Updates RezeptMax only when RInfo has at least two elements. For example, UBound 4
            ' gives 5; with UBound 0, RezeptMax keeps its previous value.
            If UBound(RInfo) > 0 Then
                RezeptMax = UBound(RInfo) + 1
            End If

        Else

        End If

        ' Clears the progress label and restores the cursor on every path that gets past the
        ' existence checks, including when InfF is False.
        Me.lblInfo2.Text = ""

        Cursor.Current = Cursors.Default

    End Sub

End Class
