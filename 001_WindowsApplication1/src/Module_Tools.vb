' Shared helpers for padding and formatting strings, converting dates between Western years and a
' five-era Japanese calendar, checking check digits, splitting chart numbers, mirroring folders
' and marking files as locked. Dates pass between methods as compact digit strings: SEItoWA turns
' YYYYMM or YYYYMMDD into an era code digit, a two-digit era year and the rest. WarekiToSeireki
' and Nengappi read that same layout back. Most formatters build on SpaceStr and ZeroStr for
' fixed-width fields. SynchroFiles and the lock helpers join paths by plain concatenation, so
' folder arguments need the trailing backslash that PathYenCheck adds.
Imports System.IO

Module Module_Tools
    ''' <summary>
    ''' Era names, initials and the year before each era's first year, all indexed by the era code
    ''' digit used in the compact date strings (1 = 明治 … 5 = 令和; index 0 is a placeholder).
    ''' </summary>
    Public Wareki() As String = {"なし", "明治", "大正", "昭和", "平成", "令和"}
    Public WarekiA() As String = {"-", "M", "T", "S", "H", "R"}
    ''' <summary>
    ''' Era year n of code k is Western year SeirekiNen(k) + n, e.g. code 4, year 31 gives 1988 + 31
    ''' = 2019.
    ''' </summary>
    Public SeirekiNen() As Integer = {0, 1867, 1911, 1925, 1988, 2018}
    ''' <summary>
    ''' An empty path stays empty, because InStrRev returns 0 and Len is 0, so the two match.
    ''' </summary>
    Public Function PathYenCheck(CheckPath As String)
        If InStrRev(CheckPath, "\") = Len(CheckPath) Then
            Return CheckPath
        Else
            Return CheckPath & "\"
        End If
    End Function

    Public Function SuuKugiri(i As Integer)
        'scsc         数値の桁区切り
        Dim OutiSi As String, ix As String
        OutiSi = ""
        ' The integer becomes its decimal text, and the loop peels three digits at a time from the
        ' right, prefixing a comma each time: 1234567 gives ",567", then ",234,567", then
        ' "1,234,567".
        ix = i
        Do Until ix = ""
            If Len(ix) > 3 Then
                OutiSi = "," & Mid(ix, Len(ix) - 2, 3) & OutiSi
                ix = Mid(ix, 1, Len(ix) - 3)
            Else
                OutiSi = ix & OutiSi
                ix = ""
            End If
        Loop
        Return OutiSi
    End Function

    Public Function SpaceStr(i As String, Keta As Integer, LR As Integer, Optional ZEROSpc As Boolean = False) As String
        'scsc           文字のスペース処理()
        '               左寄せなら後ろにスペースを詰める、右寄せなら前にスペースを詰める
        '               ZEROSpc ＝ Trueなら0Value時はスペースのみで返す
        '               LR：0:前SPACE 1:後ろSPACE
        If ZEROSpc And i = "0" Then
            Return Space(Keta)
        Else
            If Len(i) < Keta Then
                If LR = 0 Then
                    Return Space(Keta - Len(i)) & i
                Else
                    Return i & Space(Keta - Len(i))
                End If
            Else
                Return i
            End If
        End If
    End Function

    Public Function ZeroStr(i As String, Keta As Integer, LR As Integer) As String
        'scsc       ０詰め(i:説明)
        '               左寄せなら後ろに０を詰める、右寄せなら前に０を詰める
        If Len(i) < Keta Then
            If LR = 0 Then
                ' The loop runs Keta - Len(i) times, adding one zero per pass, so ("7", 2, 0)
                ' gives "07"; input already Keta long or longer comes back unchanged.
                For j = Len(i) To Keta - 1
                    i = "0" & i
                Next
            Else
                For j = Len(i) To Keta - 1
                    i = i & "0"
                Next
            End If
        End If
        Return i
    End Function

    Public Function StrFormat(ProStr As String, RepStr As String, SetLen As Integer, LRFlag As Integer) As String
        'scsc 文字列整形(
        'RepStr:繰り返す文字
        'SetLen:短い場合設定文字数になるまでRepstrを、＋収めたときLen＝SetLen
        'LRFlag：0-末尾へフォーマット、1:頭へフォーマット
        ProStr = StrConv(Trim(ProStr), vbNarrow)
        RepStr = StrConv(RepStr, vbNarrow)
        If Len(ProStr) >= SetLen Then
            Return Mid(ProStr, 1, SetLen)
        Else
            For i = 1 To SetLen - Len(ProStr)
                If LRFlag = 0 Then
                    ProStr = ProStr & RepStr
                Else
                    ProStr = RepStr & ProStr
                End If
            Next
            Return ProStr
        End If
    End Function

    Public Function NenGetuCalc(NenGetu As String, PMValue As Integer)
        'scsc  年月計算
        '       年月に+-数値をしたを年月を返す
        Dim sYear As Integer, sMonth As Integer, sNenGetu As String
        ' Expects YYYYMM text; e.g. "202311" with +2 gives month 13, which rolls to year 2024,
        ' month 1, returned as "202401".
        sYear = CInt(Mid(NenGetu, 1, 4))
        sMonth = CInt(Mid(NenGetu, 5, 2))
        sMonth = sMonth + PMValue
        ' Only one 12-month shift is applied, which keeps the month in 1..12 for PMValue from -12
        ' to 12.
        If sMonth > 12 Then
            sYear = sYear + 1
            sMonth = sMonth - 12
        ElseIf sMonth < 1 Then
            sYear = sYear - 1
            sMonth = sMonth + 12
        End If
        sNenGetu = CStr(sYear) & ZeroStr(CStr(sMonth), 2, 0)
        Return sNenGetu
    End Function

    Public Function WarekiToSeireki(WarekiStr As String) As String
        'scsc   年月日文字列(S280415)から(1965/04/15)表記でrだす

        Dim sRet As String, sBase As Integer
        sRet = ""
        ' The first character must be the numeric era code, because it indexes SeirekiNen. E.g.
        ' "3280415" gives 1925 + 28 = 1953, and the result is "1953/04/15".
        sBase = SeirekiNen(CInt(Mid(WarekiStr, 1, 1)))
        Select Case Len(WarekiStr)
            Case 3  '年

                ' The era base and era year are added as integers before concatenation, because +
                ' binds tighter than &. Lengths other than 3, 5 or 7 return "".
                sRet = sBase + CInt(Mid(WarekiStr, 2, 2))

            Case 5  '年月
                sRet = sBase + CInt(Mid(WarekiStr, 2, 2)) & "/" & Mid(WarekiStr, 4, 2)
            Case 7  '年月日
                sRet = sBase + CInt(Mid(WarekiStr, 2, 2)) & "/" & Mid(WarekiStr, 4, 2) & "/" & Mid(WarekiStr, 6, 2)
        End Select
        Return sRet

    End Function

    Public Function Jikoku(JikokuStr As String, DispType As Integer) As String
        'scsc   時刻文字列(0915)から(09時15分)、（0915置き換え)'14(09'３15）桁表記でrだす

        Dim sRet As String, sBase As Integer
        sRet = ""
        Select Case DispType
            Case 0  ''日本語表記(09時15分)
                ' CInt drops leading zeros before SpaceStr pads to width 2, so "0915" gives "
                ' 9時15分". Lengths other than 4 or 6 produce the 時刻誤り text, and a DispType other
                ' than 0 or 1 returns "".
                Select Case Len(JikokuStr)
                    Case 4  '時分
                        sRet = SpaceStr(CInt(Mid(JikokuStr, 1, 2)), 2, 0, False) & "時" & SpaceStr(CInt(Mid(JikokuStr, 3, 2)), 2, 0, False) & "分"
                    Case 6  '時分秒
                        sRet = SpaceStr(CInt(Mid(JikokuStr, 1, 2)), 2, 0, False) & "時" & SpaceStr(CInt(Mid(JikokuStr, 3, 2)), 2, 0, False) & "分" & SpaceStr(CInt(Mid(JikokuStr, 5, 2)), 2, 0, False) & "秒"
                    Case Else
                        sRet = "時刻誤り（" & JikokuStr & "）"
                End Select
            Case 1  ''キーボード入力表記 13：15
                Select Case Len(JikokuStr)
                    Case 4  '時分
                        ' The keyboard form keeps zero padding and uses a full-width colon: "0915"
                        ' gives "09：15".
                        sRet = ZeroStr(CInt(Mid(JikokuStr, 1, 2)), 2, 0) & "：" & ZeroStr(CInt(Mid(JikokuStr, 3, 2)), 2, 0)
                    Case 6  '時分秒
                        sRet = ZeroStr(CInt(Mid(JikokuStr, 1, 2)), 2, 0) & "：" & ZeroStr(CInt(Mid(JikokuStr, 3, 2)), 2, 0) & "：" & ZeroStr(CInt(Mid(JikokuStr, 5, 2)), 2, 0)
                    Case Else
                        sRet = "時刻誤り（" & JikokuStr & "）"
                End Select
        End Select
        Return sRet

    End Function

    Public Function SEItoWA(YMDStr As String)
        '西暦和暦変換  5YYyymmDD    　　            2019.4.30以前は4YYyymmDD    　　　　　1989.1.8以前は3YYyymmDD  　　　　1926、12.25以前は2YYyymmDD 　　　　　　　1912.7.30以前は1YYyymmDD
        If Len(YMDStr) = 5 Or Len(YMDStr) = 7 Then
            Return YMDStr
        End If
        If InStr(YMDStr, "000000") >= 1 Then
            Return YMDStr
        End If
        Dim RTXT As String
        If Len(YMDStr) = 6 Then
            ' Plain string comparison works here because the input is fixed-width digits. Each
            ' era's start month is tested newest first, and its base year is subtracted: "202002"
            ' gives "5" & "02" & "02" = "50202".
            If YMDStr >= "201905" Then
                RTXT = "5" & ZeroStr(CInt(Mid(YMDStr, 1, 4)) - 2018, 2, 0) & Mid(YMDStr, 5, 2)
            ElseIf YMDStr >= "198901" Then
                RTXT = "4" & ZeroStr(CInt(Mid(YMDStr, 1, 4)) - 1988, 2, 0) & Mid(YMDStr, 5, 2)
            ElseIf YMDStr >= "192612" Then
                RTXT = "3" & ZeroStr(CInt(Mid(YMDStr, 1, 4)) - 1925, 2, 0) & Mid(YMDStr, 5, 2)
            ElseIf YMDStr >= "191207" Then
                RTXT = "2" & ZeroStr(CInt(Mid(YMDStr, 1, 4)) - 1911, 2, 0) & Mid(YMDStr, 5, 2)
            Else
                RTXT = "1" & ZeroStr(CInt(Mid(YMDStr, 1, 4)) - 1867, 2, 0) & Mid(YMDStr, 5, 2)
            End If
        ElseIf Len(YMDStr) = 8 Then
            ' Same test with full start dates; "20200218" is at or after "20190501", so the result
            ' is "5" & ZeroStr(2020 - 2018) & "0218" = "5020218".
            If YMDStr >= "20190501" Then
                RTXT = "5" & ZeroStr(CInt(Mid(YMDStr, 1, 4)) - 2018, 2, 0) & Mid(YMDStr, 5, 4)
            ElseIf YMDStr >= "19890108" Then
                RTXT = "4" & ZeroStr(CInt(Mid(YMDStr, 1, 4)) - 1988, 2, 0) & Mid(YMDStr, 5, 4)
            ElseIf YMDStr >= "19261225" Then
                RTXT = "3" & ZeroStr(CInt(Mid(YMDStr, 1, 4)) - 1925, 2, 0) & Mid(YMDStr, 5, 4)
            ElseIf YMDStr >= "19120730" Then
                RTXT = "2" & ZeroStr(CInt(Mid(YMDStr, 1, 4)) - 1911, 2, 0) & Mid(YMDStr, 5, 4)
            Else
                RTXT = "1" & ZeroStr(CInt(Mid(YMDStr, 1, 4)) - 1867, 2, 0) & Mid(YMDStr, 5, 4)
            End If
        Else
            RTXT = ""
        End If
        Return RTXT
    End Function

    Public Function Nengappi(WarekiStr As String, DispType As Integer) As String
        'scsc   年月日文字列(S280415)から1965/4/15の表記で返す
        '       DipsType:0        昭和40年4月15日

        Dim sRet As String, sBase As Integer
        sRet = ""
        ' A blank input returns "" before any Mid or CInt runs. Every branch reads the compact era
        ' layout: code digit, then two digits each for year, month and day.
        If Trim(WarekiStr) = "" Then Return sRet

        Select Case DispType
            Case 0  ''日本語表記(平成31年4月10日)
                ' DispType 0 writes the era name, year and month, and adds the day only when the
                ' input is longer than five characters; e.g. "4310410" gives "平成31年 4月10日".
                Select Case Mid(WarekiStr, 1, 1)
                    Case "5"
                        sRet = "令和" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月"
                    Case "4"
                        sRet = "平成" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月"
                    Case "3"
                        sRet = "昭和" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月"
                    Case "2"
                        sRet = "大正" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月"
                    Case "1"
                        sRet = "明治" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月"
                    Case Else
                        sRet = "不明（" & WarekiStr & "）"
                End Select
                If Len(WarekiStr) > 5 Then
                    sRet = sRet & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False) & "日"
                End If

            ' The birth-date form uses a full-width code digit plus the era's first character and
            ' always reads a day field, e.g. "４平 31年 4月10日 生".
            Case 1  ''日本語表記(４平 31年 4月10日 生)
                Select Case Mid(WarekiStr, 1, 1)
                    Case "5"
                        sRet = "５令 " & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False) & "日 生"
                    Case "4"
                        sRet = "４平 " & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False) & "日 生"
                    Case "3"
                        sRet = "３昭 " & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False) & "日 生"
                    Case "2"
                        sRet = "２大 " & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False) & "日 生"
                    Case "1"
                        sRet = "１明 " & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False) & "日 生"
                    Case Else
                        sRet = "不明（" & WarekiStr & "）"
                End Select
            ' Forms 2 and 3 ignore the era code and print only year, month and day, with 年月日 or
            ' with dots.
            Case 2  ''短略                         31年 4月10日
                sRet = SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False) & "日"
            Case 3  ''文字埋め   31. 4.15
                sRet = SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "." & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "." & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False)
            Case 4  ''日本語全学
                Select Case Mid(WarekiStr, 1, 1)
                    Case "5"
                        sRet = "令和" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False) & "日"
                    Case "4"
                        sRet = "平成" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False) & "日"
                    Case "3"
                        sRet = "昭和" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False) & "日"
                    Case "2"
                        sRet = "大正" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False) & "日"
                    Case "1"
                        sRet = "明治" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False) & "日"
                    Case Else
                        sRet = "不明（" & WarekiStr & "）"
                End Select
                ' Form 4 builds the same text as form 6, then widens every character, including
                ' the padding spaces, to full-width.
                sRet = StrConv(sRet, vbWide)
            ' The initials match WarekiA for the same code; the day is appended after a dot only
            ' for inputs longer than five characters, e.g. "4310410" gives "H31. 4.10".
            Case 5  ''A対応  H31. 4.10
                Select Case Mid(WarekiStr, 1, 1)
                    Case "5"
                        sRet = "R" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "." & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False)
                    Case "4"
                        sRet = "H" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "." & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False)
                    Case "3"
                        sRet = "S" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "." & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False)
                    Case "2"
                        sRet = "T" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "." & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False)
                    Case "1"
                        sRet = "M" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "." & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False)
                    Case Else
                        sRet = "不明（" & WarekiStr & "）"
                End Select
                If Len(WarekiStr) > 5 Then
                    sRet = sRet & "." & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False)
                End If
            Case 6  ''日本語表記    令和2年2月18日
                Select Case Mid(WarekiStr, 1, 1)
                    Case "5"
                        sRet = "令和" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False) & "日"
                    Case "4"
                        sRet = "平成" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False) & "日"
                    Case "3"
                        sRet = "昭和" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False) & "日"
                    Case "2"
                        sRet = "大正" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False) & "日"
                    Case "1"
                        sRet = "明治" & SpaceStr(CInt(Mid(WarekiStr, 2, 2)), 2, 0, False) & "年" & SpaceStr(CInt(Mid(WarekiStr, 4, 2)), 2, 0, False) & "月" & SpaceStr(CInt(Mid(WarekiStr, 6, 2)), 2, 0, False) & "日"
                    Case Else
                        sRet = "不明（" & WarekiStr & "）"
                End Select
        End Select
        Return sRet

    End Function

    Public Function DigitCheck(CheckStr As String)
        'scsc       数桁チェック双桁チェック()
        Dim i As Integer, sumN As Integer, calcN As Integer
        sumN = 0
        ' Luhn-style check. Starting from the digit just left of the last one, every other digit
        ' is doubled and two-digit products add their digits. The last digit must equal (10 - sum
        ' mod 10) mod 10. For "79927398713" the sum is 67, giving check digit 3, so the result is
        ' True.
        For i = 1 To Len(CheckStr) - 1
            If CInt(i) Mod 2 = 1 Then
                calcN = CInt(Mid(CheckStr, Len(CheckStr) - i, 1)) * 2
            Else
                calcN = CInt(Mid(CheckStr, Len(CheckStr) - i, 1)) * 1
            End If
            If calcN >= 10 Then
                sumN = sumN + (calcN \ 10) + (calcN Mod 10)
            Else
                sumN = sumN + calcN
            End If
        Next
        sumN = 10 - (sumN Mod 10)
        If sumN = 10 Then sumN = 0
        If CInt(Mid(CheckStr, Len(CheckStr), 1)) = sumN Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function KarteNoProcess(KarteNo As String)
        'scsc   カルテ番号 処理
        '                       G"EXのカンマ表記をIDProcessig,PKeySplitで分割
        KarteNo = Trim(KarteNo)
        Dim PKey1 As String, PKey2 As String, PKey3 As String, RTXT As String
        PKey1 = ""
        PKey2 = ""
        PKey3 = ""
        ' Module_Setting.IDProcessing chooses the split: "0" keeps the trimmed number whole as
        ' PKey1, "1" splits on a separator, and "2" cuts fixed ranges.
        Select Case Module_Setting.IDProcessing
            Case "0"                             '処理しない
                PKey1 = KarteNo
            Case "1"                             '分割
                If KarteNo <> "" Then
                    Dim ary() As String
                    ary = Split(KarteNo, Module_Setting.IDSplitStr)
                    ' IDSplitNo decides which piece fills which key, and pieces after the third
                    ' are dropped. E.g. with separator "-" and order 1, "001-A" sets PKey2 = "001"
                    ' and PKey1 = "A".
                    Select Case Module_Setting.IDSplitNo
                        Case 0                       'PKey1,2,3
                            If UBound(ary) >= 0 Then PKey1 = ary(0)
                            If UBound(ary) >= 1 Then PKey2 = ary(1)
                            If UBound(ary) >= 2 Then PKey3 = ary(2)
                        Case 1                       'PKey2,1,3
                            If UBound(ary) >= 0 Then PKey2 = ary(0)
                            If UBound(ary) >= 1 Then PKey1 = ary(1)
                            If UBound(ary) >= 2 Then PKey3 = ary(2)
                        Case 2                       'PKey2,3,1
                            If UBound(ary) >= 0 Then PKey2 = ary(0)
                            If UBound(ary) >= 1 Then PKey3 = ary(1)
                            If UBound(ary) >= 2 Then PKey1 = ary(2)
                    End Select
                End If
            Case "2"                             '固定範囲で分割
                ' Mid's length is Ed - St, so each range's end position is excluded: St 1 and Ed 5
                ' take characters 1 to 4.
                PKey1 = Mid(KarteNo, Module_Setting.IDRange1St, Module_Setting.IDRange1Ed - Module_Setting.IDRange1St)
                If Module_Setting.IDRange2Use Then _
                        PKey2 = Mid(KarteNo, Module_Setting.IDRange2St, Module_Setting.IDRange2Ed - Module_Setting.IDRange2St)
                If Module_Setting.IDRange3Use Then _
                        PKey3 = Mid(KarteNo, Module_Setting.IDRange3St, Module_Setting.IDRange3Ed - Module_Setting.IDRange3St)
        End Select
        If Module_Setting.IDDeleteZero Then
            ' A numeric key goes through CDbl and back to text, which removes leading zeros:
            ' "00123" becomes "123". PKey1 and the other two keys have separate switches.
            If IsNumeric(PKey1) Then PKey1 = CDbl(PKey1) '０文字削除
        End If
        If Module_Setting.IDOtherDeleteZero Then
            If IsNumeric(PKey2) Then PKey2 = CDbl(PKey2) '０文字削除
            If IsNumeric(PKey3) Then PKey3 = CDbl(PKey3) '０文字削除
        End If
        ' The keys are joined with a comma and then a half-width middle dot. The example above
        ' gives "A,001･", or "A,1･" when IDOtherDeleteZero is set.
        RTXT = PKey1 & "," & PKey2 & "･" & PKey3
        Return RTXT

    End Function

    Public Sub SynchroFiles(BaseFolder As String, TargetFolder As String, FilePattern As String)
        '更新日時の異なるファイルをBaseFolderからTargetFolderへコピーする。 
        'TargetでBaseにないファイルは削除する
        Dim fList1() As String, fList2() As String, i As Integer
        ' Only the top level of each folder is listed, and only names matching FilePattern.
        ' Non-matching files in the target are neither copied nor deleted.
        fList1 = Directory.GetFiles(BaseFolder, FilePattern, SearchOption.TopDirectoryOnly)
        fList2 = Directory.GetFiles(TargetFolder, FilePattern, SearchOption.TopDirectoryOnly)


        For i = 0 To UBound(fList1)
            ' A base file is copied over its target copy whenever the last write times differ in
            ' either direction, not only when the base copy is newer. It is also copied when the
            ' target lacks the file.
            If File.Exists(TargetFolder & Path.GetFileName(fList1(i))) Then
                If File.GetLastWriteTime(BaseFolder & Path.GetFileName(fList1(i))) <> _
                    File.GetLastWriteTime(TargetFolder & Path.GetFileName(fList1(i))) Then

                    File.Copy(BaseFolder & Path.GetFileName(fList1(i)), TargetFolder & Path.GetFileName(fList1(i)), True)
                End If
            Else
                File.Copy(BaseFolder & Path.GetFileName(fList1(i)), TargetFolder & Path.GetFileName(fList1(i)), True)
            End If
        Next
        ' The second pass removes target files whose names no longer exist in the base folder. It
        ' runs after copying, so files just copied are kept.
        For i = 0 To UBound(fList2)
            If Not File.Exists(BaseFolder & Path.GetFileName(fList2(i))) Then
                File.Delete(TargetFolder & Path.GetFileName(fList2(i)))
            End If
        Next
    End Sub

    Public Function FileLock(FilePath As String)
        Dim fNo As Integer
        ' The lock is a separate "<path>.lock" file holding "UserID,UserName". OpenMode.Output
        ' creates or overwrites it, so an existing lock is not detected here; FileLockCheck
        ' reports whether one is present.
        fNo = FreeFile()

        Try
            FileOpen(fNo, FilePath & ".lock", OpenMode.Output)
        Catch ex As Exception
            ' Any failure to open the lock file is reported as False rather than raised.
            Return False
        End Try
        PrintLine(fNo, Module_Setting.UserID & "," & Module_Setting.UserName)
        FileClose(fNo)
        Return True
    End Function
    Public Sub FileUnLock(FilePath As String)
        ' File.Delete does nothing when the lock file is already gone, so unlocking twice is
        ' harmless.
        System.IO.File.Delete(FilePath & ".lock")
    End Sub

    Public Function FileLockCheck(FilePath As String)
        ' Only the presence of the lock file is checked; the user recorded in it is not read.
        If IO.File.Exists(FilePath & ".lock") Then
            Return True
        Else
            Return False
        End If
    End Function


End Module
