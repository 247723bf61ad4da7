' Looks up rows in the module-level master arrays MstTD, MstBD, MstCD and MstZD by a numeric code
' plus a month value, and turns packed code strings into display text. The three RecNo functions
' share one binary search over arrays sorted by code. From the hit they walk neighbouring rows
' with the same code to find the one whose start–end period contains the month, and return
' "index,mode". The label functions cut fixed-width codes out of a string and map each one through
' a module-level table; most of them fall back to full-width digits when a code lies past the
' table's end. Several functions read shared module state (RInfo, RezeptDispNo, the Sinku flags),
' so their output depends on what was loaded before the call.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module Module_Code

    ''' <summary>
    ''' 点数マスタＲＥＣ№読込み
    ''' </summary>
    ''' <param name="RezeCode">レセ電コード</param>
    ''' <param name="NenGetu">検査実施月</param>
    ''' <returns>RecNo,Mode</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 2014/04/08点数マスタ改正対応 #1
    ''' </history>
    Public Function GetMstTRecNo(ByVal RezeCode As String, ByVal NenGetu As String) As String
        ' Returns "index,mode". Mode 1 means the row at index has TensuCode and its
        ' TDateSt..TDateEd period contains the month. Mode 0 with a real index means the code
        ' exists but no adjacent row with that code covers the month; the index is then the last
        ' row checked. "999999999,0" means the code was not found. Callers must split the result
        ' on the comma.
        Dim TensuCode As Integer
        Dim ConvNen As Integer
        Dim Order As Integer
        Dim NewOrd As Integer
        Dim i As Integer

        ' CInt throws on a non-numeric code or month; unlike GetMstCRecNo, nothing is checked
        ' first.
        TensuCode = CInt(RezeCode)
        ConvNen = CInt(NenGetu)

        Order = 0
        ' An empty MstTD has UBound -1, so the loop never runs and the not-found value is
        ' returned.
        NewOrd = UBound(MstTD)

        Do While Order <= NewOrd
            ' CInt rounds halves to even, so the midpoint of 0 and 3 is 2 and the midpoint of 0
            ' and 5 is 2. Either way i stays within Order..NewOrd, which is all the halving needs.
            i = CInt((Order + NewOrd) / 2)


            ' Several rows can share a code with different periods. The search lands on any one of
            ' them, so the branches below scan outward from that row.
            If MstTD(i).TCode = TensuCode Then
                '検診実施月が適用期間に含まれていたら、結果を返す
                If (MstTD(i).TDateSt <= ConvNen) And (ConvNen <= MstTD(i).TDateEd) Then
                    Return CStr(i) & ",1"
                Else
                    '検診実施月が適用期間より前ならば
                    If ConvNen < MstTD(i).TDateSt Then
                        If i = 0 Then
                            Return CStr(i) & ",0"
                        Else
                            ' Example: rows 1 and 2 both have code 200, row 1 covers 10–19 and row
                            ' 2 covers 20–29. With month 15 the search hits row 2, 15 is before
                            ' 20, the loop steps to row 1 and returns "1,1". Stopping when the
                            ' code changes keeps the scan from crossing into another code's rows.
                            Do While 1 <= i
                                If MstTD(i - 1).TCode = TensuCode Then
                                    i = i - 1
                                    '検診実施月が適用期間に含まれていたら、結果を返す
                                    If (MstTD(i).TDateSt <= ConvNen) And (ConvNen <= MstTD(i).TDateEd) Then
                                        Return CStr(i) & ",1"
                                    End If
                                Else
                                    Return CStr(i) & ",0"
                                End If
                            Loop
                            ' Reached only when the downward scan reaches row 0 without a covering
                            ' period; index 0 is returned with mode 0.
                            Return CStr(i) & ",0"
                        End If

                    Else
                        '検診実施月が適用期間より後ならば
                        If ConvNen > MstTD(i).TDateSt Then
                            If i = UBound(MstTD) Then
                                Return CStr(i) & ",0"
                            Else
                                ' The bound UBound - 1 keeps the i + 1 lookahead inside the array.
                                Do While i <= (UBound(MstTD) - 1)
                                    If MstTD(i + 1).TCode = TensuCode Then
                                        i = i + 1
                                        '検診実施月が適用期間に含まれていたら、結果を返す
                                        If (MstTD(i).TDateSt <= ConvNen) And (ConvNen <= MstTD(i).TDateEd) Then
                                            Return CStr(i) & ",1"
                                        End If
                                    Else
                                        Return CStr(i) & ",0"
                                    End If
                                Loop
                                Return CStr(i) & ",0"
                            End If
                        End If

                    End If
                End If

            Else
                ' A smaller code moves the lower bound past i, and a larger one moves the upper
                ' bound below i. MstTD must be sorted ascending by TCode, or matching rows can be
                ' skipped.
                If MstTD(i).TCode < TensuCode Then
                    Order = i + 1
                Else
                    NewOrd = i - 1
                End If
            End If
        Loop
        Return "999999999,0"

    End Function

    ''' <summary>
    ''' 保険者マスタＲＥＣ№読込み
    ''' </summary>
    ''' <param name="RezeCode">レセ電コード</param>
    ''' <param name="NenGetu">検査実施月</param>
    ''' <returns>RecNo,Mode</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 2014/04/08点数マスタ改正対応 #1
    ''' </history>
    Public Function GetMstBRecNo(ByVal RezeCode As String, ByVal NenGetu As String) As String
        ' Same search and "index,mode" result as GetMstTRecNo, applied to MstBD keyed by BCode
        ' with the period BDateSt..BDateEd.
        Dim HokenCode As Integer
        Dim ConvNen As Integer
        Dim Order As Integer
        Dim NewOrd As Integer
        Dim i As Integer

        HokenCode = CInt(RezeCode)
        ConvNen = CInt(NenGetu)

        Order = 0
        NewOrd = UBound(MstBD)

        Do While Order <= NewOrd
            i = CInt((Order + NewOrd) / 2)
            If MstBD(i).BCode = HokenCode Then
                '検診実施月が適用期間に含まれていたら、結果を返す
                If (MstBD(i).BDateSt <= ConvNen) And (ConvNen <= MstBD(i).BDateEd) Then
                    Return CStr(i) & ",1"
                Else
                    '検診実施月が適用期間より前ならば
                    If ConvNen < MstBD(i).BDateSt Then
                        If i = 0 Then
                            Return CStr(i) & ",0"
                        Else
                            Do While 1 <= i
                                If MstBD(i - 1).BCode = HokenCode Then
                                    i = i - 1
                                    '検診実施月が適用期間に含まれていたら、結果を返す
                                    If (MstBD(i).BDateSt <= ConvNen) And (ConvNen <= MstBD(i).BDateEd) Then
                                        Return CStr(i) & ",1"
                                    End If
                                Else
                                    Return CStr(i) & ",0"
                                End If
                            Loop
                            Return CStr(i) & ",0"
                        End If

                    Else
                        '検診実施月が適用期間より後ならば
                        If ConvNen > MstBD(i).BDateSt Then
                            ' The last row has no successor, so a later month on it ends with mode
                            ' 0 at once.
                            If i = UBound(MstBD) Then
                                Return CStr(i) & ",0"
                            Else
                                Do While i <= (UBound(MstBD) - 1)
                                    If MstBD(i + 1).BCode = HokenCode Then
                                        i = i + 1
                                        '検診実施月が適用期間に含まれていたら、結果を返す
                                        If (MstBD(i).BDateSt <= ConvNen) And (ConvNen <= MstBD(i).BDateEd) Then
                                            Return CStr(i) & ",1"
                                        End If
                                    Else
                                        Return CStr(i) & ",0"
                                    End If
                                Loop
                                Return CStr(i) & ",0"
                            End If
                        End If

                    End If
                End If
            Else
                If MstBD(i).BCode < HokenCode Then
                    Order = i + 1
                Else
                    NewOrd = i - 1
                End If
            End If
        Loop

        ' This not-found marker has seven nines, while the other RecNo functions use nine. A
        ' caller testing for a fixed marker must use this one for MstBD.
        Return "9999999,0"

    End Function

    ''' <summary>
    ''' 診療識別マスタＲＥＣ№読込み
    ''' </summary>
    ''' <param name="RezeCode">レセ電コード</param>
    ''' <param name="NenGetu">検査実施月</param>
    ''' <returns>診療名称,情報提供料名称</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 2014/04/08点数マスタ改正対応 #1
    ''' </history>
    Public Function GetMstZName(ByVal RezeCode As String, ByVal NenGetu As String) As String

        ' Takes a string of concatenated four-digit identification codes and returns two names
        ' joined by a comma. Names of codes up to 7999 are concatenated before the comma and names
        ' of higher codes after it. Each code is found by a linear scan of MstZD, so this table
        ' need not be sorted.
        Dim Order As Integer
        Dim i As Integer
        Dim HokenCode As Integer
        Dim ConvNen As Integer
        Dim ShinryoName As String = ""
        Dim JyohouName As String = ""
        Dim FirstCode As Integer


        ' 識別コードは繰り返し
        ConvNen = CInt(NenGetu)

        ' Order is reused as the inner For counter, so this value is replaced as soon as that loop
        ' starts.
        Order = 0

        ' Example: "00118001" gives two passes, one for code 11 and one for code 8001. If both
        ' have rows covering the month, the result is name(11) & "," & name(8001). Codes are read
        ' four characters at a time, so the string is expected to be a multiple of four long.
        For i = 0 To VB.Len(RezeCode) / 4 - 1
            ' CInt drops leading zeros, so "0011" matches a ZCode of 11.
            HokenCode = CInt(VB.Mid(RezeCode, i * 4 + 1, 4))

            For Order = 0 To UBound(MstZD)
                FirstCode = MstZD(Order).ZCode
                If FirstCode = HokenCode Then
                    ' Only a row whose period contains the month counts. A code with no such row
                    ' adds nothing, and when no code matches, the result is just ",".
                    If (MstZD(Order).ZDateSt <= ConvNen) And (ConvNen <= MstZD(Order).ZDateEd) Then
                        ' The integer is compared with the string "7999"; with Option Strict Off
                        ' the string is converted, so the test is numeric.
                        If FirstCode <= "7999" Then
                            ShinryoName = ShinryoName & MstZD(Order).ZName
                        Else
                            JyohouName = JyohouName & MstZD(Order).ZName
                        End If
                        ' Exit For leaves only the inner scan: the first covering row wins and the
                        ' outer loop moves on to the next code.
                        Exit For
                    End If
                End If
            Next
        Next

        Return ShinryoName & "," & JyohouName

    End Function

    ''' <summary>
    ''' 病床区分マスタＲＥＣ№読込み
    ''' </summary>
    ''' <param name="RezeCode">レセ電コード</param>
    ''' <param name="NenGetu">検査実施月</param>
    ''' <returns>RecNo,Mode</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 2014/04/08点数マスタ改正対応 #1
    ''' </history>
    Public Function GetMstCRecNo(ByVal RezeCode As String, ByVal NenGetu As String) As String
        ' Same "index,mode" search as GetMstTRecNo, over MstCD keyed by CCode with the period
        ' CDateSt..CDateEd.
        Dim BedCode As Integer
        Dim ConvNen As Integer
        Dim Order As Integer
        Dim NewOrd As Integer
        Dim i As Integer

        ' A non-numeric code returns the not-found marker instead of letting CInt throw. The month
        ' is not checked and must still convert.
        If IsNumeric(RezeCode) = False Then
            Return "999999999,0"
        End If
        BedCode = CInt(RezeCode)
        ConvNen = CInt(NenGetu)

        Order = 0
        NewOrd = UBound(MstCD)

        Do While Order <= NewOrd
            i = CInt((Order + NewOrd) / 2)
            If MstCD(i).CCode = BedCode Then
                '検診実施月が適用期間に含まれていたら、結果を返す
                If (MstCD(i).CDateSt <= ConvNen) And (ConvNen <= MstCD(i).CDateEd) Then
                    Return CStr(i) & ",1"
                Else
                    '検診実施月が適用期間より前ならば
                    If ConvNen < MstCD(i).CDateSt Then
                        If i = 0 Then
                            Return CStr(i) & ",0"
                        Else
                            Do While 1 <= i
                                If MstCD(i - 1).CCode = BedCode Then
                                    i = i - 1
                                    '検診実施月が適用期間に含まれていたら、結果を返す
                                    If (MstCD(i).CDateSt <= ConvNen) And (ConvNen <= MstCD(i).CDateEd) Then
                                        Return CStr(i) & ",1"
                                    End If
                                Else
                                    Return CStr(i) & ",0"
                                End If
                            Loop
                            Return CStr(i) & ",0"
                        End If


                    Else
                        '検診実施月が適用期間より後ならば
                        If ConvNen > MstCD(i).CDateSt Then
                            ' A later month on the last row cannot look ahead, so it returns that
                            ' row with mode 0.
                            If i = UBound(MstCD) Then
                                Return CStr(i) & ",0"
                            Else

                                Do While i <= (UBound(MstCD) - 1)
                                    If MstCD(i + 1).CCode = BedCode Then
                                        i = i + 1
                                        '検診実施月が適用期間に含まれていたら、結果を返す
                                        If (MstCD(i).CDateSt <= ConvNen) And (ConvNen <= MstCD(i).CDateEd) Then
                                            Return CStr(i) & ",1"
                                        End If
                                    Else
                                        Return CStr(i) & ",0"
                                    End If
                                Loop
                                Return CStr(i) & ",0"
                            End If
                        End If
                    End If
                End If
            Else
                If MstCD(i).CCode < BedCode Then
                    Order = i + 1
                Else
                    NewOrd = i - 1
                End If
            End If
        Loop

        Return "999999999,0"

    End Function

    ''' <summary>
    ''' Builds a label from characters 2, 3 and 4 of KubunStr, each mapped by its own Select Case;
    ''' the first character is never read. A digit with no matching Case adds nothing, so the result
    ''' always keeps the fixed prefix. Example: "1111" with RISeikyuKikan = 1 gives "１医科 １社 １単独
    ''' １本入".
    ''' </summary>
    Public Function GetKubun(ByVal KubunStr As String) As String


        Dim SinryoKubun As String
        Dim Kubun As String

        SinryoKubun = "１医科 "

        Kubun = VB.Mid(KubunStr, 2, 1)

        Select Case Kubun
            Case "1"
                ' The choice between the two labels for "1" comes from the RInfo entry at
                ' RezeptDispNo - 1. RezeptDispNo must therefore be at least 1 and within RInfo
                ' whenever the second character is "1".
                If RInfo(RezeptDispNo - 1).RISeikyuKikan = 1 Then
                    SinryoKubun = SinryoKubun & "１社 "
                Else
                    SinryoKubun = SinryoKubun & "１国 "
                End If
            Case "2"
                SinryoKubun = SinryoKubun & "２公費 "
            Case "3"
                SinryoKubun = SinryoKubun & "３後期 "
            Case "4"
                SinryoKubun = SinryoKubun & "４退職 "
        End Select

        Kubun = VB.Mid(KubunStr, 3, 1)

        Select Case Kubun
            Case "1"
                SinryoKubun = SinryoKubun & "１単独 "
            Case "2"
                SinryoKubun = SinryoKubun & "２２併 "
            Case "3"
                SinryoKubun = SinryoKubun & "３３併 "
            Case "4"
                SinryoKubun = SinryoKubun & "４４併 "
            Case "5"
                SinryoKubun = SinryoKubun & "５５併 "
        End Select


        ' The labels in this last segment carry no trailing space, so the result does not end in
        ' one.
        Kubun = VB.Mid(KubunStr, 4, 1)

        Select Case Kubun
            Case "1"
                SinryoKubun = SinryoKubun & "１本入"
            Case "2"
                SinryoKubun = SinryoKubun & "２本外"
            Case "3"
                SinryoKubun = SinryoKubun & "３六入"
            Case "4"
                SinryoKubun = SinryoKubun & "４六外"
            Case "5"
                SinryoKubun = SinryoKubun & "５家入"
            Case "6"
                SinryoKubun = SinryoKubun & "６家外"
            Case "7"
                SinryoKubun = SinryoKubun & "７高入一"
            Case "8"
                SinryoKubun = SinryoKubun & "８高外一"
            Case "9"
                SinryoKubun = SinryoKubun & "９高入７"
            Case "0"
                SinryoKubun = SinryoKubun & "０高外７"
        End Select


        Return SinryoKubun

    End Function


    ''' <summary>
    ''' Reads the string as two-digit codes, maps each through the eleven-entry table below and
    ''' joins the names with single spaces. Example: "0107" gives "精神病棟 療養病棟". A code above 10
    ''' indexes past the table and throws; an empty string returns "".
    ''' </summary>
    Public Function GetByotou(ByVal ByotouStr As String) As String

        Dim ByotouName As String
        Dim Byoutou As Integer
        Dim i As Integer
        Dim ByoutouEtc() As String = {"（未）", "精神病棟", "結核病棟", "（未）", "（未）", "（未）", "（未）", "療養病棟", "（未）", "（未）", "（未）"}

        ByotouName = ""

        For i = 0 To VB.Len(ByotouStr) / 2 - 1
            If i <> 0 Then
                ByotouName = ByotouName & " "
            End If
            Byoutou = CInt(VB.Mid(ByotouStr, i * 2 + 1, 2))
            ByotouName = ByotouName & ByoutouEtc(Byoutou)
        Next i


        Return ByotouName

    End Function

    ''' <summary>
    ''' Maps two-digit codes through the module array Tokki. With NoPlus = 1, each entry goes on its
    ''' own line, prefixed with its code in full-width digits; any other value joins bare names with
    ''' spaces. Codes beyond Tokki's upper bound show only their full-width digits in both modes.
    ''' Example: "0105" with NoPlus = 1 gives "０１" &amp; Tokki(1), a new line, then "０５" &amp;
    ''' Tokki(5), provided Tokki has at least six entries.
    ''' </summary>
    Public Function GetTokki(ByVal TokkiStr As String, ByVal NoPlus As Integer) As String

        Dim TokkiName As String
        Dim Keisenji2 As String
        Dim i As Integer


        TokkiName = ""

        If NoPlus = 1 Then
            For i = 0 To VB.Len(TokkiStr) / 2 - 1
                Keisenji2 = VB.Mid(TokkiStr, i * 2 + 1, 2)
                If i <> 0 Then TokkiName = TokkiName & vbNewLine
                ' The test "less than UBound + 1" is the same as "at most UBound", so any index
                ' used here exists in Tokki.
                If CInt(Keisenji2) < UBound(Tokki) + 1 Then
                    TokkiName = TokkiName & StrConv(Keisenji2, VbStrConv.Wide) & Tokki(CInt(Keisenji2))
                Else
                    TokkiName = TokkiName & StrConv(Keisenji2, VbStrConv.Wide)
                End If
            Next i
        Else
            For i = 0 To VB.Len(TokkiStr) / 2 - 1
                Keisenji2 = VB.Mid(TokkiStr, i * 2 + 1, 2)
                If i <> 0 Then TokkiName = TokkiName & " "
                If CInt(Keisenji2) < UBound(Tokki) + 1 Then
                    TokkiName = TokkiName & Tokki(CInt(Keisenji2))
                Else
                    TokkiName = TokkiName & StrConv(Keisenji2, VbStrConv.Wide)
                End If
            Next i
        End If

        Return TokkiName

    End Function

    ''' <summary>
    ''' Works like GetTokki but with three-digit codes and the KanjyaJyotai table. Entries are
    ''' separated by new lines whatever NoPlus is; NoPlus only decides whether the full-width code
    ''' is put before each known name.
    ''' </summary>
    Public Function GetKanjyaJyotai(ByVal KanjyaJyotaiStr As String, ByVal NoPlus As Integer) As String

        Dim KanjyaJyotaiName As String
        Dim KanjyaJyotaiCode As String
        Dim i As Integer

        KanjyaJyotaiName = ""

        For i = 0 To VB.Len(KanjyaJyotaiStr) / 3 - 1

            KanjyaJyotaiCode = VB.Mid(KanjyaJyotaiStr, i * 3 + 1, 3)

            If i <> 0 Then KanjyaJyotaiName = KanjyaJyotaiName & vbNewLine

            ' A code past the table's end is shown as its full-width digits whatever NoPlus is.
            If CInt(KanjyaJyotaiCode) < UBound(KanjyaJyotai) + 1 Then
                If NoPlus = 1 Then
                    KanjyaJyotaiName = KanjyaJyotaiName & StrConv(KanjyaJyotaiCode, VbStrConv.Wide) & KanjyaJyotai(CInt(KanjyaJyotaiCode))
                Else
                    KanjyaJyotaiName = KanjyaJyotaiName & KanjyaJyotai(CInt(KanjyaJyotaiCode))
                End If
            Else
                KanjyaJyotaiName = KanjyaJyotaiName & StrConv(KanjyaJyotaiCode, VbStrConv.Wide)
            End If

        Next i

        Return KanjyaJyotaiName

    End Function


    ''' <summary>
    ''' Decides from module-level switches whether a Sinku code should be shown. When ViewSinkuLimit
    ''' is False every code passes. Otherwise a code passes only if it belongs to a listed group
    ''' whose flag is set; for example, 25 passes when Sinku20 is True. Codes in no group, such as
    ''' 15 or 99, return False while the limit is on.
    ''' </summary>
    Public Function HoubetuDispCheck(ByVal Sinku As Integer) As Boolean

        If ViewSinkuLimit = False Then Return True

        Select Case Sinku

            Case 11, 12
                If Sinku1112 = True Then
                    Return True
                End If
            Case 13
                If Sinku13 = True Then
                    Return True
                End If
            Case 14
                If Sinku14 = True Then
                    Return True
                End If
            Case 20 To 28
                If Sinku20 Then
                    Return True
                End If
            Case 31, 32, 33
                If Sinku30 Then
                    Return True
                End If
            Case 40
                If Sinku40 Then
                    Return True
                End If
            Case 50, 54
                If Sinku50 Then
                    Return True
                End If
            Case 60
                If Sinku60 Then
                    Return True
                End If
            Case 70
                If Sinku70 Then
                    Return True
                End If
            Case 80
                If Sinku80 Then
                    Return True
                End If
            Case 90, 92
                If Sinku90 Then
                    Return True
                End If
            Case 97
                If Sinku97 Then
                    Return True
                End If
        End Select

        Return False

    End Function

    '2013/01/11 ADD
    ''' <summary>診療科名から簡名へ変換</summary>
    ''' <param name="KaCode">診療科コード</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function MakeKamei(ByVal KaCode As String)
        ' KaCode is split on "･" and needs at least five parts; with fewer, the index lookups
        ' below fail. Parts 1 to 4 are looked up in BuiCode, SeiCode, SyochiCode and SippeiCode
        ' and appended in that order, and part 0, looked up in Kamei, is appended last. An empty
        ' part is skipped, a number past its table's end appears as full-width digits, and a
        ' non-numeric non-empty part makes CInt throw.
        Dim arrayKa() As String
        Dim tmpKa As String


        arrayKa = Split(KaCode, "･")
        tmpKa = ""
        If arrayKa(1) <> "" Then
            If UBound(BuiCode) < CInt(arrayKa(1)) Then
                tmpKa &= StrConv(arrayKa(1), VbStrConv.Wide)
            Else
                tmpKa &= BuiCode(CInt(arrayKa(1)))
            End If
        End If
        If arrayKa(2) <> "" Then
            If UBound(SeiCode) < CInt(arrayKa(2)) Then
                tmpKa &= StrConv(arrayKa(2), VbStrConv.Wide)
            Else
                tmpKa &= SeiCode(CInt(arrayKa(2)))
            End If
        End If
        If arrayKa(3) <> "" Then
            If UBound(SyochiCode) < CInt(arrayKa(3)) Then
                tmpKa &= StrConv(arrayKa(3), VbStrConv.Wide)
            Else
                tmpKa &= SyochiCode(CInt(arrayKa(3)))
            End If
        End If
        If arrayKa(4) <> "" Then
            If UBound(SippeiCode) < CInt(arrayKa(4)) Then
                tmpKa &= StrConv(arrayKa(4), VbStrConv.Wide)
            Else
                tmpKa &= SippeiCode(CInt(arrayKa(4)))
            End If
        End If
        If arrayKa(0) <> "" Then
            If UBound(Kamei) < CInt(arrayKa(0)) Then
                tmpKa &= StrConv(arrayKa(0), VbStrConv.Wide)
            Else
                tmpKa &= Kamei(CInt(arrayKa(0)))
            End If
        End If

        ' Table entries reading "(なし)" are removed after joining, so they add nothing to the name.
        tmpKa = Replace(tmpKa, "(なし)", "")

        Return tmpKa

    End Function
    ''' <summary>
    ''' 出力用診療科
    ''' </summary>
    ''' <param name="KaCode1">診療科1</param>
    ''' <param name="KaCode2">診療科2</param>
    ''' <param name="KaCode3">診療科3</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function MakeOutKamei(ByVal KaCode1 As String, ByVal KaCode2 As String, ByVal KaCode3 As String)
        ' Converts up to three codes with MakeKamei and joins them with "::"; an empty string or
        ' exactly "::::" is skipped. The second and third codes are prefixed with "::" even when
        ' the first was skipped, so such a result starts with "::".
        Dim tmpKamei As String
        tmpKamei = ""

        If KaCode1 <> "::::" And KaCode1 <> "" Then
            tmpKamei &= MakeKamei(KaCode1)
        End If

        If KaCode2 <> "::::" And KaCode2 <> "" Then
            tmpKamei &= "::" & MakeKamei(KaCode2)
        End If

        If KaCode3 <> "::::" And KaCode3 <> "" Then
            tmpKamei &= "::" & MakeKamei(KaCode3)
        End If
        Return tmpKamei
    End Function
    '2013/01/11 ADD END

    '2013/04/26
    ''' <summary>
    ''' 外泊名称
    ''' </summary>
    ''' <param name="GaihakuCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GaihakuName(ByVal GaihakuCode As String)
        ' Codes "1" and "2", like any other unlisted code, return "未対応". The function has no
        ' declared return type, so with Option Strict Off it returns Object.
        Select Case GaihakuCode
            Case "0"
                Return "外泊、７日以内の再入院及び再転棟までの日等以外"

                '2014/04/08点数マスタ改正 #1
                '2014/09/26
            Case "3"
                Return "地域包括ケア病棟入院料の病棟への転棟期間"
            Case "4"
                Return "地域包括ケア入院医療管理料の病室への転室期間"
            Case "5"
                Return "地域包括ケア病棟入院料の病棟の転棟日かつ外泊"
            Case "6"
                Return "地域包括ケア入院医療管理料の病室の転室日かつ外泊"

            Case "7"
                Return "７日以内の再転棟までの日"
            Case "8"
                Return "７日以内の再入院までの日"
            Case "9"
                Return "外泊"

            Case Else
                Return "未対応"
        End Select

    End Function
    '2013/07/01
    ''' <summary>
    ''' 傷病区分名称
    ''' </summary>
    ''' <param name="Kubun">傷病区分</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SyobyoKubunName(ByVal Kubun As String) As String
        ' Matching is exact on the string: "1" or " 01" does not match "01" and yields "コードエラー".
        Select Case Kubun
            Case "01"
                Return "傷病名（医療資源を最も投入した傷病名）"
            Case "02"
                Return "副傷病名" '2014/09/24
            Case "11"
                Return "主傷病名"
            Case "21"
                Return "入院の契機となった傷病名"
            Case "31"
                Return "医療資源を２番目に投入した傷病名"
            Case "41"
                Return "入院時併存傷病名（１）"
            Case "42"
                Return "入院時併存傷病名（２）"
            Case "43"
                Return "入院時併存傷病名（３）"
            Case "44"
                Return "入院時併存傷病名（４）"
            Case "51"
                Return "入院後発症傷病名（１）"
            Case "52"
                Return "入院後発症傷病名（２）"
            Case "53"
                Return "入院後発症傷病名（３）"
            Case "54"
                Return "入院後発症傷病名（４）"
            Case Else
                Return "コードエラー"
        End Select

    End Function


End Module
