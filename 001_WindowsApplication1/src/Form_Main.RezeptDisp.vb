Option Strict Off
Option Explicit On

Partial Public Class Form_Main
    Inherits Form

#Region "レセプト表示処理"
    '================================================================================================================================
    '   レセプトの明細を選択して表示する
    '================================================================================================================================
    Private Sub GetMeisai(ByVal RezeptNo As Integer, ByVal MeisaiNo As Integer)

        'レセプトファイルがまだ読み込まれていない場合
        If RezeptMax_All = 0 Or RezeptNo < 1 Then Exit Sub

        '明細（RE単位）の数だけ明細選択を作り直す
        cmbDispMeisai.Items.Clear()
        ' RezeptNo is 1-based, so RezeptNo - 1 indexes RInfo. The loop runs RIDPCMeisai + 1 times,
        ' so a value of 0 still gives one entry. StrConv widens the digits: the first entry is
        ' "明細１" and the twelfth is "明細１２".
        For i As Integer = 0 To RInfo(RezeptNo - 1).RIDPCMeisai
            cmbDispMeisai.Items.Add("明細" & StrConv(CStr(i + 1), VbStrConv.Wide))
        Next

        '明細を選択すると DispMeisai_SelectedIndexChanged からレセプトが表示される
        RezeptDispMeisaiNo = MeisaiNo
        ' Clearing the items also cleared the selection, so setting any valid index raises the
        ' change event, even when it repeats the last choice. RezeptDispMeisaiNo is set first so
        ' that RezeptDisp, reached through the handler, reads the new value. An index above
        ' RIDPCMeisai is outside the list and throws.
        cmbDispMeisai.SelectedIndex = MeisaiNo

    End Sub

    '================================================================================================================================
    '   現在のレセプトを表示する
    '================================================================================================================================
    Public Sub RezeptDisp()

        'レセプトが読み込まれていない場合は何もしない
        If RezeptMax_All = 0 Or RezeptDispNo < 1 Or RezeptDispMeisaiNo < 0 Then Exit Sub

        ' n is the 0-based claim index used for RInfo, RezeptRecStEd and every Disp call below.
        Dim n As Integer = RezeptDispNo - 1
        Dim i As Integer

        ' The claim type and treatment year-month go into shared fields because later steps read
        ' them. The type picks the screen here and the totals routine after the loop, and
        ' DispSinryoCO converts the year-month for comment lookups.
        RezeptDispType = RInfo(n).RINyuGai
        RezeptDispSinryoNengetu = RInfo(n).RISinryoDate

        '画面の切替と初期化
        Select Case RezeptDispType
            ' Types 1, 2 and 3 each switch and reset their own screen. Any other value leaves the
            ' current screen in place, but the records are still walked.
            Case 1
                FormChangeIkaG()
                FormInitIkaG()
            Case 2
                FormChangeIkaN()
                FormInitIkaN()
            Case 3
                FormChangeDPC()
                FormInitDPC()
        End Select

        'レセプト単位の状態を初期化
        K1Hutanjya = "" : K2Hutanjya = "" : K3Hutanjya = "" : K4Hutanjya = ""
        K1Jyukyusya = "" : K2Jyukyusya = "" : K3Jyukyusya = "" : K4Jyukyusya = ""
        K1Taisyo = "" : K2Taisyo = "" : K3Taisyo = "" : K4Taisyo = ""
        K1day = "" : K2day = "" : K3day = "" : K4day = ""
        Hokenjya = ""
        HODay = ""
        SyukeiCode = ""
        SyukeiCodeNo = 0
        SyuByomeiFlag = ""
        TekiyoBackColorFlag = False
        SBState = ""
        DPCDate = 0
        DPCAdjustKubun = 0
        DPCKeisu = ""
        GTCheckFlag = False
        For i = 0 To UBound(DPCTyosei)
            DPCTyosei(i) = ""
        Next
        ' CheckTensu and Hutan are reset at indexes 0 to 4, so both arrays need at least five
        ' elements.
        For i = 0 To 4
            CheckTensu(i) = 0
            Hutan(i) = False
        Next

        '明細のレコード範囲（開始,終了）
        Dim RecStEd() As String = Split(RezeptRecStEd(n, RezeptDispMeisaiNo, 1), ",")
        Dim RecType As String
        ' Starting empty makes the first GA, HH or GT record of the detail count as the start of a
        ' run.
        Dim RecTypeBefore As String = ""

        ' The second element of the range is exclusive. Example: the range "10,25" walks records
        ' 10 to 24.
        For RecNo As Integer = CInt(RecStEd(0)) To CInt(RecStEd(1)) - 1

            'コンテンツ（マスタ情報）を読み込む
            Dim ConData() As String = Split(RezeptContents(RecNo), ",")
            ' RezeptExtra keeps its size. Content fields past its last index are dropped, and
            ' missing ones become empty. Example: three fields and five slots leave slots 3 and 4
            ' empty.
            For i = 0 To UBound(RezeptExtra)
                If i <= UBound(ConData) Then
                    RezeptExtra(i) = ConData(i)
                Else
                    RezeptExtra(i) = ""
                End If
            Next

            ' The first two characters select the handler. A type with no Case is skipped but
            ' still becomes RecTypeBefore.
            RecType = Mid(RezeptData(RecNo), 1, 2)
            Select Case RecType
                Case "RE"
                    DispRE(n, RecNo)
                Case "HO"
                    DispHO(n, RecNo)
                Case "KO"
                    DispKO(n, RecNo)
                Case "SN"
                    DispSN(n, RecNo)
                Case "GR"
                    DispGR(RecNo)
                Case "SY"
                    DispSY(n, RecNo)
                Case "SI", "IY"
                    DispSIIY(n, RecNo)
                Case "TO"
                    DispTO(n, RecNo)
                Case "CO"
                    DispCO(n, RecNo)
                Case "BU"
                    DispBU(n, RecNo)
                Case "SB"
                    DispSB(n, RecNo)
                Case "KK"
                    DispKK(n, RecNo)
                Case "SK"
                    DispSK(n, RecNo)
                Case "CD"
                    DispCD(n, RecNo)
                Case "GA", "HH", "GT"
                    '包括評価部分の先頭で調整区分を確認する
                    If RecTypeBefore <> "GA" And RecTypeBefore <> "HH" And RecTypeBefore <> "GT" Then
                        ' This gets the record just before the run. Example: SI, GA, HH, SI, GT
                        ' calls it before the GA and again before the GT, but not before the HH.
                        DPCAdjustCheck(RecNo - 1)
                    End If
                    Select Case RecType
                        Case "GA"
                            DispGA(n, RecNo)
                        Case "HH"
                            DispHH(n, RecNo)
                        Case "GT"
                            DispGT(n, RecNo)
                    End Select
            End Select
            RecTypeBefore = RecType
        Next

        ' Type 1 uses the outpatient totals display; every other value uses the inpatient one.
        If RezeptDispType = 1 Then
            TGairaiDisp()
        Else
            TNyuinDisp()
        End If

        GetSinryoDays(n)

        ' The findings list is emptied because the checks append to it and colour the newest item.
        ' They run last, after all records and GetSinryoDays.
        lsvSateiHenreiList.Items.Clear()
        SateiHenreiCheckProcess()

    End Sub

    '================================================================================================================================
    '   診療識別の確認（摘要欄の識別と連番）
    '================================================================================================================================
    Private Sub SikibetuCheck(ByVal Sikibetu As String)

        '空欄は前の行の続き
        If Trim(Sikibetu) = "" Then Exit Sub

        ' A new code restarts the count at 1, and a repeated code adds one. Example: "11", "",
        ' "11", "12" gives 1, unchanged, 2, 1.
        If Sikibetu <> SyukeiCode Then
            SyukeiCode = Sikibetu
            SyukeiCodeNo = 1
        Else
            SyukeiCodeNo = SyukeiCodeNo + 1
        End If

    End Sub

    '================================================================================================================================
    '   点数集計の前処理
    '================================================================================================================================
    Private Sub BeforeCalc(ByVal SType As String, ByVal RecNo As Integer, ByVal Sinku As Integer, ByVal HutanKubun As String, ByVal SuuRyo As String, ByVal Tensu As Integer, ByVal Kaisu As Integer)

        '負担区分から集計先を決める
        HutanCheck(HutanKubun)

        ' HutanCheck runs first. Then type 1 goes to TGCalc and any other type to TNCalc, with the
        ' same arguments.
        If RezeptDispType = 1 Then
            TGCalc(SType, RecNo, Sinku, HutanKubun, SuuRyo, Tensu, Kaisu)
        Else
            TNCalc(SType, RecNo, Sinku, HutanKubun, SuuRyo, Tensu, Kaisu)
        End If

    End Sub

    '================================================================================================================================
    '   診療行為等に記録されたコメントの表示
    '================================================================================================================================
    Private Sub DispSinryoCO(ByVal CommentCode As String, ByVal CommentStr As String, ByVal RecNo As Integer)

        ' Returns "text,,valid"; the text is the not-found marker when the code is unknown.
        Dim C() As String = Split(GetCommentName(CommentCode, CommentStr, Replace(WarekiToSeireki(CStr(RezeptDispSinryoNengetu)), "/", "")), ",")
        ' Only elements 0 and 2 are read, so the returned string needs at least two commas.
        Dim CommentName As String = C(0)
        ' The marker code is replaced with a fixed message, so the comment line is still shown.
        If CommentName = "999999999" Then
            CommentName = "【コード不明のため表示できません】"
        End If

        '識別と連番は行の続きなので表示しない
        Call TekiyoCOAdd("", CommentCode, CommentName, C(2), RecNo, SyukeiCode, SyukeiCodeNo, 0)

    End Sub
#End Region

End Class
