''' <summary>
''' Lets the user pick a year-month of .uke files, plus up to 12 earlier months, then passes the
''' chosen paths and options to shared globals before closing. The Rezept_Tenken and Rezept_Seikyu
''' listings are read when the form is built. Load restores the saved options, and the radio handler
''' fills the year-month list from the listing the mode uses. btnOK takes, for each month, the files
''' with the greatest name prefix and its numbered branches. It fills RezeptUkePath and the parallel
''' .inf, .con and .sta arrays, then saves the options for the next Load.
''' </summary>
Public Class Form_OpenRezept
    ''' <summary>
    ''' Both listings are read once, when the instance is created, so later files are not seen; an
    ''' empty folder gives a zero-length array and a missing folder makes GetFiles throw.
    ''' </summary>
    Dim UKE_T_Files() As String = IO.Directory.GetFiles(MainFolder & "Rezept_Tenken", "*.uke", IO.SearchOption.TopDirectoryOnly)
    Dim UKE_S_Files() As String = IO.Directory.GetFiles(MainFolder & "Rezept_Seikyu", "*.uke", IO.SearchOption.TopDirectoryOnly)
    Dim Satei_Files() As String




    Private Sub Form_OpenRezept_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' When the button was not already checked, this raises rdiTenken_CheckedChanged, which
        ' rebuilds both combo boxes; it must run before the saved back-month index is restored,
        ' because the handler clears cmbBackMonth and selects index 0.
        rdiTenken.Checked = True

        ' === 20080802 ===
        rdiOther.Text = ReadOther_Name
        If rdiOther.Text <> "" Then
            rdiOther.Visible = True
        Else
            rdiOther.Visible = False
        End If
        ' =================


        If Not IO.Directory.Exists(ProcFolder & "Rezept_Satei\") Then
            IO.Directory.CreateDirectory(ProcFolder & "Rezept_Satei\")
        End If
        ' The MainFolder copy is created only when MultiUser is "1"; otherwise the folder must
        ' already exist or the GetFiles call below throws.
        If MultiUser = "1" Then
            If Not IO.Directory.Exists(MainFolder & "Rezept_Satei\") Then
                IO.Directory.CreateDirectory(MainFolder & "Rezept_Satei\")
            End If
        End If

        Dim DD() As String = IO.Directory.GetFiles(MainFolder & "Rezept_Satei", "*.csv", IO.SearchOption.TopDirectoryOnly)
        ReDim Satei_Files(UBound(DD))
        Satei_Files = DD
        ' Restores what the last btnOK click saved; the index must lie within 0..12, the range the
        ' handler fills.
        cmbBackMonth.SelectedIndex = RezeptRead_BackMonth_Idx


        If RezeptRead_SateiReadFlag = 1 Then
            chkSateiRead.Checked = True
        Else
            chkSateiRead.Checked = False
        End If
        If RezeptRead_TenkenReadFlag = 1 Then
            chkTenkenRead.Checked = True
        Else
            chkTenkenRead.Checked = False
        End If
        Dim p As Process = Process.GetCurrentProcess()
        p.Refresh()

        ' Sorting comes after the combo boxes are filled, so it only sets the order in which btnOK
        ' scans files, for example which file RezeptCSDPath is taken from.
        Array.Sort(UKE_T_Files)
        Array.Sort(UKE_S_Files)

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles only rdiTenken and rdiSeikyu changes; rdiOther is tested inside and uses the Tenken
    ''' listing.
    ''' </summary>
    Private Sub rdiTenken_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdiTenken.CheckedChanged, rdiSeikyu.CheckedChanged
        Dim i As Integer
        Dim j As Integer
        Dim myFiles() As String = {""}
        cmbNengetu.Items.Clear()
        cmbBackMonth.Items.Clear()

        ' === 20080802 ===
        If rdiTenken.Checked = True Or rdiOther.Checked = True Then
            ' ==============

            lblNengetuName.Text = "請求年月"
            lblBackName.Text = "縦覧点検用"
            lblTotalMonth.Text = ""

            ReDim myFiles(UBound(UKE_T_Files))
            myFiles = UKE_T_Files

            cmbBackMonth.Items.Add("なし")
            ' Index n stands for n earlier months and index 0 for none; PadLeft(2) gives " 1ヶ月分"
            ' through "12ヶ月分".
            For i = 1 To 12
                cmbBackMonth.Items.Add(i.ToString.PadLeft(2) & "ヶ月分")
            Next i
            cmbBackMonth.SelectedIndex = 0
        Else

            lblNengetuName.Text = "請求年月"
            lblBackName.Text = "過去請求分"
            lblTotalMonth.Text = ""

            ReDim myFiles(UBound(UKE_S_Files))
            myFiles = UKE_S_Files

            cmbBackMonth.Items.Add("なし")
            For i = 1 To 12
                cmbBackMonth.Items.Add(i.ToString.PadLeft(2) & "ヶ月分")
            Next i
            cmbBackMonth.SelectedIndex = 0
        End If

        Try
            ' With an empty listing, myFiles(0) is out of range, so the Catch shows the
            ' administrator message and the list stays empty.
            If IO.File.Exists(myFiles(0)) = True Then

                For i = 0 To UBound(myFiles)
                    Dim FN As String = IO.Path.GetFileName(myFiles(i))
                    ' The first six characters of the file name are read as YYYYMM, so 200808…
                    ' becomes "2008/08"; a year-month already in the list is skipped.
                    Dim nStr As String = Mid(FN, 1, 4) & "/" & Mid(FN, 5, 2)

                    If cmbNengetu.FindStringExact(nStr) = -1 Then
                        If cmbNengetu.Items.Count = 0 Then
                            cmbNengetu.Items.Add(nStr)
                        Else
                            Dim inserted As Boolean = False
                            For j = 0 To cmbNengetu.Items.Count - 1
                                ' Inserts before the first smaller entry, keeping the newest
                                ' first: with "2008/07","2008/05" present, "2008/06" goes in at
                                ' index 1; a value older than all is appended.
                                If cmbNengetu.Items(j) < nStr Then
                                    cmbNengetu.Items.Insert(j, nStr)
                                    inserted = True
                                    Exit For
                                End If

                            Next j
                            If Not inserted Then
                                cmbNengetu.Items.Add(nStr)
                            End If
                        End If
                    End If
                Next i
                cmbNengetu.SelectedIndex = 0
            End If
            ' The count is the selected month plus the back months, so index 3 shows 4.
            If Me.cmbNengetu.SelectedItem <> "" Then
                Me.lblTotalMonth.Text = "→ " & 1 + Me.cmbBackMonth.SelectedIndex & "ヵ月分のレセプトファイルを読み込みます。"
            Else
                Me.lblTotalMonth.Text = ""
            End If

        Catch
            ' === 20080812 ===
            MsgBox("レセプトファイルが正しく設定されていない可能性があります。" & ControlChars.CrLf & _
                   "管理者（" & AdminName & "さん）へお問い合わせください。", MsgBoxStyle.OkOnly, "ファイルを開く")
            ' ================
        End Try


    End Sub
    Private Sub cmbBackMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBackMonth.SelectedIndexChanged
        If Me.cmbNengetu.SelectedItem <> "" Then
            Me.lblTotalMonth.Text = "→ " & 1 + Me.cmbBackMonth.SelectedIndex & "ヵ月分のレセプトファイルを読み込みます。"
        Else
            Me.lblTotalMonth.Text = ""
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim ReadSt As String
        Dim ReadYY As Integer
        Dim ReadMM As Integer
        Dim SeikyuYY As Integer
        Dim SeikyuMM As Integer
        Dim BackSt As String = ""
        Dim BackSt1 As String = ""
        Dim BackSt2 As String = ""
        Dim strArray() As String = {""}


        ' Text is empty when no year-month could be listed.
        If cmbNengetu.Text = "" Then
            MsgBox("レセプトファイルが正しく設定されていない可能性があります。" & ControlChars.CrLf & _
                   "管理者（" & AdminName & "さん）へお問い合わせください。", MsgBoxStyle.OkOnly, "ファイルを開く")
            Exit Sub
        End If

        ' "2008/08" becomes "200808", read as year 2008 and month 8; the Seikyu pair starts from
        ' the same values.
        ReadSt = Replace(cmbNengetu.Text, "/", "")
        ReadYY = CInt(Mid(ReadSt, 1, 4))
        ReadMM = CInt(Mid(ReadSt, 5, 2))
        SeikyuYY = CInt(Mid(ReadSt, 1, 4))
        SeikyuMM = CInt(Mid(ReadSt, 5, 2))
        RezeptCSDPath = ""
        '  === 20080819 ===
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim mm As Integer = 0
        Dim st As String = ""
        Dim cc As Integer = 0
        Dim SvNo As Integer = 0
        ' And binds tighter than Or, so this is rdiTenken, or rdiOther with ReadOther_Seikyu =
        ' "0"; every other case, rdiSeikyu included, reads the Seikyu listing.
        If rdiTenken.Checked = True Or rdiOther.Checked = True And ReadOther_Seikyu = "0" Then
            ' === 20080802 ===
            '枝番確認
            st = ""
            ' Among files of the selected month, keeps the greatest 20-character name prefix
            ' (underscores removed) in st, and that prefix's greatest branch number, characters
            ' 22-23, in SvNo; a larger prefix resets SvNo to its own branch.
            For i = 0 To UBound(UKE_T_Files)
                If ReadSt = Mid(IO.Path.GetFileName(UKE_T_Files(i)), 1, 6) Then
                    If Replace(Mid(IO.Path.GetFileName(UKE_T_Files(i)), 1, 20), "_", "") > st Then

                        st = Replace(Mid(IO.Path.GetFileName(UKE_T_Files(i)), 1, 20), "_", "")
                        SvNo = Mid(IO.Path.GetFileName(UKE_T_Files(i)), 22, 2)
                    ElseIf Replace(Mid(IO.Path.GetFileName(UKE_T_Files(i)), 1, 20), "_", "") = st Then
                        If CInt(Mid(IO.Path.GetFileName(UKE_T_Files(i)), 22, 2)) > SvNo Then
                            SvNo = Mid(IO.Path.GetFileName(UKE_T_Files(i)), 22, 2)
                        End If
                    End If
                End If
            Next i

            ' One slot per branch; when nothing matched, SvNo is 0 and the array is empty, which
            ' the check after the back-month block reports unless earlier months add files.
            ReDim strArray(SvNo - 1)
            BackSt = ""
            For i = 0 To UBound(UKE_T_Files)
                ' Each file whose underscore-free path contains st goes to slot branch-1, so
                ' branch 01 lands in slot 0.
                If InStr(Replace(UKE_T_Files(i), "_", ""), st) >= 1 Then
                    strArray(CInt(Mid(IO.Path.GetFileName(UKE_T_Files(i)), 22, 2)) - 1) = UKE_T_Files(i)
                    ' RezeptCSDPath comes from the last matching file visited: its path minus the
                    ' final 13 characters, plus ".csd".
                    RezeptCSDPath = Mid(UKE_T_Files(i), 1, Len(UKE_T_Files(i)) - 13) & ".csd"
                End If
            Next i
        Else
            ' Same selection over a 15-character prefix, kept in BackSt, which is reused below for
            ' the previous month.
            BackSt = ""
            For i = 0 To UBound(UKE_S_Files)
                If ReadSt = Mid(IO.Path.GetFileName(UKE_S_Files(i)), 1, 6) Then
                    If Replace(Mid(IO.Path.GetFileName(UKE_S_Files(i)), 1, 15), "_", "") > BackSt Then
                        BackSt = Replace(Mid(IO.Path.GetFileName(UKE_S_Files(i)), 1, 15), "_", "")
                        SvNo = Mid(IO.Path.GetFileName(UKE_S_Files(i)), 22, 2)
                    ElseIf Replace(Mid(IO.Path.GetFileName(UKE_S_Files(i)), 1, 15), "_", "") = BackSt Then
                        If CInt(Mid(IO.Path.GetFileName(UKE_S_Files(i)), 22, 2)) > SvNo Then
                            SvNo = Mid(IO.Path.GetFileName(UKE_S_Files(i)), 22, 2)
                        End If
                    End If
                End If
            Next i
            ReDim strArray(SvNo - 1)

            For i = 0 To UBound(UKE_S_Files)
                If BackSt <> "" AndAlso InStr(Replace(UKE_S_Files(i), "_", ""), BackSt) >= 1 Then
                    strArray(CInt(Mid(IO.Path.GetFileName(UKE_S_Files(i)), 22, 2)) - 1) = UKE_S_Files(i)
                End If
            Next i

        End If

        ' Last index of the selected month's files; back-month files are appended after it.
        RezeptUkePathNo = UBound(strArray)

        ' Back months are read newest first, starting one month before the selection; 2008/01
        ' gives BackSt "200712".
        If Me.cmbBackMonth.SelectedIndex <> 0 Then

            If ReadMM - 1 > 0 Then
                BackSt = ReadYY & ZeroStr(ReadMM - 1, 2, 0)
            Else
                BackSt = ReadYY - 1 & "12"
            End If

            BackSt1 = BackSt
            BackSt2 = BackSt

            ' The oldest month is BackSt's month minus the index, plus one in Tenken mode. For
            ' 2008/08 with index 3, BackSt is 200807; Tenken stops at 200805 (3 months), the other
            ' modes at 200804 (4 months).
            ReadYY = CInt(Mid(BackSt, 1, 4))
            ReadMM = CInt(Mid(BackSt, 5, 2)) - Me.cmbBackMonth.SelectedIndex

            SeikyuYY = ReadYY
            SeikyuMM = CInt(Mid(BackSt, 5, 2)) - Me.cmbBackMonth.SelectedIndex

            Dim RezeptDispMaxMonth As Integer = 0
            If rdiTenken.Checked = True Then
                ReadMM = ReadMM + 1
                SeikyuMM = SeikyuMM + 1
            End If

            ' With the index at most 12 and the month at least 1, one wrap of 12 brings the value
            ' back into 1..12; for example 1 - 12 = -11 becomes month 1 of the year before.
            If ReadMM < 1 Then
                ReadYY = ReadYY - 1
                ReadMM = ReadMM + 12
            End If
            BackSt1 = ReadYY & ZeroStr(ReadMM, 2, 0)

            If SeikyuMM < 1 Then
                SeikyuYY = SeikyuYY - 1
                SeikyuMM = SeikyuMM + 12

                If SeikyuMM < 1 Then
                    SeikyuYY = SeikyuYY - 1
                    SeikyuMM = SeikyuMM + 12
                    If SeikyuMM < 1 Then
                        SeikyuYY = SeikyuYY - 1
                        SeikyuMM = SeikyuMM + 12
                    End If
                End If
            End If
            BackSt2 = SeikyuYY & ZeroStr(SeikyuMM, 2, 0)

            Dim ZeroBack As String = "00"

            Dim tmpStr As String = ""
            Dim ZeroSt() As String = {""}
            ' For back months: the Tenken listing with a 20-character prefix when the mode's
            ' Jyuran setting is "0", otherwise the Seikyu listing with a 6-character prefix, which
            ' is just the year-month.
            If rdiTenken.Checked = True Then
                '点検　縦覧点検フラグ
                If ReadTenken_Jyuran = "0" Then
                    ReDim ZeroSt(UBound(UKE_T_Files))
                    ZeroSt = UKE_T_Files
                    RezeptDispMaxMonth = 20
                Else
                    ReDim ZeroSt(UBound(UKE_S_Files))
                    ZeroSt = UKE_S_Files
                    RezeptDispMaxMonth = 6
                End If
            ElseIf rdiSeikyu.Checked = True Then
                ReDim ZeroSt(UBound(UKE_S_Files))
                ZeroSt = UKE_S_Files
                RezeptDispMaxMonth = 6
            Else
                ' === 20080802 ===
                If ReadOther_Jyuran = "0" Then
                    ReDim ZeroSt(UBound(UKE_T_Files))
                    ZeroSt = UKE_T_Files
                    RezeptDispMaxMonth = 20
                Else
                    ReDim ZeroSt(UBound(UKE_S_Files))
                    ZeroSt = UKE_S_Files
                    RezeptDispMaxMonth = 6
                End If
            End If

            'バックマンス１以下にならなかった場合の重複処理対応

            Dim nng As Integer = BackSt1
            Dim nngb As Integer = BackSt2
            ReadYY = CInt(Mid(BackSt, 1, 4))
            ReadMM = CInt(Mid(BackSt, 5, 2))
            ' Walks from BackSt down to BackSt2 inclusive, one month per pass, using YYYYMM
            ' integers such as 200807.
            Do Until nngb > (ReadYY * 100 + ReadMM)
                ReadSt = CStr(ReadYY * 100 + ReadMM)
                tmpStr = ""
                ZeroBack = "00"


                ' For each month, keeps the greatest prefix of the chosen length and that prefix's
                ' greatest two-character branch number.
                For i = 0 To UBound(ZeroSt)

                    Dim fn As String = IO.Path.GetFileName(ZeroSt(i))
                    If Mid(fn, 1, 6) = ReadSt Then
                        If tmpStr < Mid(fn, 1, RezeptDispMaxMonth) Then
                            tmpStr = Mid(fn, 1, RezeptDispMaxMonth)
                            ZeroBack = Mid(fn, 22, 2)
                        ElseIf tmpStr = Mid(fn, 1, RezeptDispMaxMonth) Then
                            If ZeroBack < Mid(fn, 22, 2) Then
                                ZeroBack = Mid(fn, 22, 2)
                            End If
                        End If
                    End If
                Next i

                ' A month without files adds nothing and sets RezeptReadSkipFlag, which this form
                ' only ever sets to True.
                If ZeroBack = "00" Or tmpStr = "" Then
                    RezeptReadSkipFlag = True
                Else
                    ' Slot k-1 takes the file whose name starts with the prefix and "_" and whose
                    ' path contains "_kk_"; a missing branch leaves its slot Nothing. mm ends
                    ' equal to the branch count.
                    Dim strArray2(CInt(ZeroBack) - 1)
                    mm = 0

                    For k = 1 To CInt(ZeroBack)
                        For i = 0 To UBound(ZeroSt)
                            If InStr(IO.Path.GetFileName(ZeroSt(i)), tmpStr & "_") = 1 And _
                                           InStr(ZeroSt(i), "_" & ZeroStr(k, 2, 0) & "_") >= 1 Then
                                strArray2(k - 1) = ZeroSt(i)
                            End If
                        Next i
                        mm = mm + 1
                    Next k

                    ' ReDim Preserve grows strArray by mm at the end, so the order is the selected
                    ' month first, then each older month.
                    j = UBound(strArray)
                    ReDim Preserve strArray(0 To j + mm)


                    For i = 0 To mm - 1
                        strArray(j + i + 1) = strArray2(i)
                    Next i
                    ' RezeptUkePathNo moves to the end of this month's files while the month is
                    ' not older than nng.
                    If nng > (ReadYY * 100 + ReadMM) = False Then
                        RezeptUkePathNo = UBound(strArray)
                    End If
                End If

                ReadMM = ReadMM - 1
                If ReadMM = 0 Then
                    ReadYY = ReadYY - 1
                    ReadMM = 12
                End If
            Loop


        End If

        '読み込むファイルが無い場合
        If UBound(strArray) < 0 Then
            ' No file in any month: the shared path arrays are left as they were.
            MsgBox("レセプトファイルが正しく設定されていない可能性があります。" & ControlChars.CrLf & _
                   "管理者（" & AdminName & "さん）へお問い合わせください。", MsgBoxStyle.OkOnly, "ファイルを開く")
            Exit Sub
        End If

        ReDim RezeptUkePath(UBound(strArray))
        ReDim RezeptInfPath(UBound(RezeptUkePath))
        ReDim RezeptConPath(UBound(RezeptUkePath))
        ' === 20080802 === 
        If SvNo <> 0 Then
            ' RezeptStaPath covers only the selected month's branches; with SvNo 0 it holds one
            ' empty string.
            ReDim RezeptStaPath(SvNo - 1)
        Else
            ReDim RezeptStaPath(0)
            RezeptStaPath(0) = ""
        End If
        ' =============


        For i = 0 To UBound(strArray)
            RezeptUkePath(i) = strArray(i)
            ' Replace changes every ".uke" in the full path, not only the extension.
            RezeptInfPath(i) = Replace(strArray(i), ".uke", ".inf")
            RezeptConPath(i) = Replace(strArray(i), ".uke", ".con")
            ' === 20080802 === 
            If SvNo <> 0 And rdiTenken.Checked = True Then
                ' Only in Tenken mode do the first SvNo entries, which are the selected month's
                ' files, get .sta paths.
                If i <= SvNo - 1 Then
                    RezeptStaPath(i) = Replace(strArray(i), ".uke", ".sta")
                End If
            End If
            ' =============
        Next i

        RezeptDispMode = 0

        If Me.cmbBackMonth.SelectedItem <> "" Then
            RezeptReadJyuranMonth = cmbBackMonth.SelectedIndex
        Else
            RezeptReadJyuranMonth = 0
        End If


        ' ===20081006===
        ' VVC0000927 とりあえず読み込んでるレセプトは対象にする
        RezeptReadActFlag = True


        ' Form_OpenRezept_Load reads these back to preset the controls.
        RezeptRead_BackMonth_Idx = cmbBackMonth.SelectedIndex
        If chkSateiRead.Checked = True Then
            RezeptRead_SateiReadFlag = 1
        Else
            RezeptRead_SateiReadFlag = 0
        End If
        If chkTenkenRead.Checked = True Then
            RezeptRead_TenkenReadFlag = 1
        Else
            RezeptRead_TenkenReadFlag = 0
        End If

        ' Cancel also closes, but it skips all of this, so the globals keep their earlier values.
        Me.Close()
    End Sub

End Class
