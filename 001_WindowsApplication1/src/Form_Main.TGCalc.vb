' Adds one claim line to the form's running summary totals for each treatment-category code.
' TGCalc picks a bucket from the category code Sinku. Within some codes it also looks at the
' source type SType ("SI", "IY", "TO"), a sub-code or item code in RezeptExtra, or words in the
' item description. A bucket can keep up to three kinds of form-level state: a count field that
' adds Kaisu, a five-slot points array that adds Kaisu times Tensu in each slot whose Hutan flag
' is set, and for some buckets a first-seen unit price with a Disp flag. Nothing here clears these
' fields, so each call adds to whatever earlier calls left.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Security.Cryptography

Partial Public Class Form_Main
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call passes one line's category code, its points per unit and its number of units.
    ''' RezeptExtra, Hutan and all the totals are form fields, read or written directly rather than
    ''' passed in. Codes that the outer Select does not list, such as 15 or 24, fall through and
    ''' change nothing.
    ''' </summary>
    Private Sub TGCalc(ByVal SType As String, ByVal RecNo As Integer, ByVal Sinku As Integer, ByVal HutanKubun As String, ByVal SuuRyo As String, ByVal Tensu As Integer, ByVal Kaisu As Integer)
        '对2012/07/02
        '診療識別 総括票作成
        Dim KouhiRowCode As Integer
        ' Slot index for Hutan and for every TenKei array. It always runs 0 to 4, so each of those
        ' arrays needs index 4 to exist.
        Dim IMAX As Integer
        '診療識別枝番号
        KouhiRowCode = 0

        '20080417項目追加
        If SType = "SI" Then
            ' This sub-code is used only by category 12. It is taken from RezeptExtra(6) and
            ' converted to Integer implicitly, because Option Strict is Off. For any SType other
            ' than "SI" it stays 0, which matches none of the cases under 12, so such lines add
            ' nothing there.
            KouhiRowCode = RezeptExtra(6)
        End If

        ' Each group works in two steps: the outer Case lists the codes of the group, and an inner
        ' Select on the same Sinku picks the bucket.
        Select Case Sinku
            Case 11, 12, 13, 14 '診療識別=1 通院
                Select Case Sinku
                    Case 11
                        '往診
                        G110Kai = G110Kai + Kaisu

                        For IMAX = 0 To 4
                            If Hutan(IMAX) Then
                                ' Every slot whose Hutan flag is set receives the full Kaisu times
                                ' Tensu, so one line can count in several slots. For example,
                                ' Hutan = True, False, True, False, False with Kaisu 3 and Tensu
                                ' 50 adds 150 to slots 0 and 2 and nothing to the others. The
                                ' product is Integer arithmetic, so with VB's default overflow
                                ' checks a result beyond Integer range raises OverflowException.
                                G110TenKei(IMAX) += Kaisu * Tensu
                            End If
                        Next

                    Case 12 '診療識別=12
                        ' Only sub-codes 120, 122, 123, 124 and 125 are handled. Any other value,
                        ' 121 for instance, leaves every total unchanged.
                        Select Case KouhiRowCode
                            Case 120
                                ' This first-seen unit price rule is shared by every Ten/DispTen
                                ' pair below. A stored price of zero takes the incoming Tensu, and
                                ' any later different Tensu clears the Disp flag; nothing here
                                ' sets the flag back. Example: Tensu 300, then 300, keeps the
                                ' flag; a later 250 clears it while the stored price stays 300. A
                                ' Tensu of 0 leaves the stored price at 0, so it never clears the
                                ' flag, and the next nonzero price is taken as the first.
                                If G120Ten = 0 Then
                                    G120Ten = Tensu
                                ElseIf G120Ten <> Tensu Then
                                    DispG120Ten = False
                                End If
                                G120Kai = G120Kai + Kaisu

                                For IMAX = 0 To 4
                                    If Hutan(IMAX) Then
                                        G120TenKei(IMAX) += Kaisu * Tensu
                                    End If
                                Next
                            Case 122
                                If G122Ten = 0 Then
                                    G122Ten = Tensu
                                ElseIf G122Ten <> Tensu Then
                                    DispG122Ten = False
                                End If
                                G122Kai = G122Kai + Kaisu

                                For IMAX = 0 To 4
                                    If Hutan(IMAX) Then
                                        G122TenKei(IMAX) += Kaisu * Tensu
                                    End If
                                Next

                            Case 123
                                If G123Ten = 0 Then
                                    G123Ten = Tensu
                                ElseIf G123Ten <> Tensu Then
                                    DispG123Ten = False
                                End If
                                G123Kai = G123Kai + Kaisu

                                For IMAX = 0 To 4
                                    If Hutan(IMAX) Then
                                        G123TenKei(IMAX) += Kaisu * Tensu
                                    End If
                                Next

                            Case 124
                                If G124Ten = 0 Then
                                    G124Ten = Tensu
                                ElseIf G124Ten <> Tensu Then
                                    DispG124Ten = False
                                End If
                                G124Kai = G124Kai + Kaisu

                                For IMAX = 0 To 4
                                    If Hutan(IMAX) Then
                                        G124TenKei(IMAX) += Kaisu * Tensu
                                    End If
                                Next

                            Case 125
                                If G125Ten = 0 Then
                                    G125Ten = Tensu
                                ElseIf G125Ten <> Tensu Then
                                    DispG125Ten = False
                                End If
                                G125Kai = G125Kai + Kaisu

                                For IMAX = 0 To 4
                                    If Hutan(IMAX) Then
                                        G125TenKei(IMAX) += Kaisu * Tensu
                                    End If
                                Next

                        End Select

                    ' Category 13 adds points only; no count or unit price is kept for it.
                    Case 13 '診療識別=13
                        '訪問指導
                        For IMAX = 0 To 4
                            If Hutan(IMAX) Then
                                G130TenKei(IMAX) += Kaisu * Tensu
                            End If
                        Next

                    Case 14
                        '''20090412追加
                        If SType = "SI" Then '20131003ここから
                            ' The tests run in this order and the first match wins. Item codes
                            ' 114000110 or 114001610 go to 140. A description containing both 往診
                            ' and 夜間 goes to 142, and 往診 with 緊急 or 深夜 goes to 143. Item code
                            ' 114001110 goes to 144, and anything else to 145. So a description
                            ' holding 往診, 夜間 and 深夜 lands in 142, and item 114001110 lands in 142
                            ' or 143 if its description has those words. InStr returns a 1-based
                            ' position or 0, so ">= 1" means the word is present.
                            If RezeptExtra(1) = "114000110" Or RezeptExtra(1) = "114001610" Then
                                If G140Ten = 0 Then
                                    G140Ten = Tensu
                                ElseIf G140Ten <> Tensu Then
                                    DispG140Ten = False
                                End If
                                G140Kai = G140Kai + Kaisu

                                For IMAX = 0 To 4
                                    If Hutan(IMAX) Then
                                        G140TenKei(IMAX) += Kaisu * Tensu
                                    End If
                                Next
                            ElseIf InStr(RezeptExtra(3), "往診") >= 1 And InStr(RezeptExtra(3), "夜間") >= 1 Then
                                If G142Ten = 0 Then
                                    G142Ten = Tensu
                                ElseIf G142Ten <> Tensu Then
                                    DispG142Ten = False
                                End If
                                G142Kai = G142Kai + Kaisu

                                For IMAX = 0 To 4
                                    If Hutan(IMAX) Then
                                        G142TenKei(IMAX) += Kaisu * Tensu
                                    End If
                                Next
                            ElseIf InStr(RezeptExtra(3), "往診") >= 1 And (InStr(RezeptExtra(3), "緊急") >= 1 Or InStr(RezeptExtra(3), "深夜") >= 1) Then
                                If G143Ten = 0 Then
                                    G143Ten = Tensu
                                ElseIf G143Ten <> Tensu Then
                                    DispG143Ten = False
                                End If
                                G143Kai = G143Kai + Kaisu

                                For IMAX = 0 To 4
                                    If Hutan(IMAX) Then
                                        G143TenKei(IMAX) += Kaisu * Tensu
                                    End If
                                Next
                            ElseIf RezeptExtra(1) = "114001110" Then
                                If G144Ten = 0 Then
                                    G144Ten = Tensu
                                ElseIf G144Ten <> Tensu Then
                                    DispG144Ten = False
                                End If
                                G144Kai = G144Kai + Kaisu

                                For IMAX = 0 To 4
                                    If Hutan(IMAX) Then
                                        G144TenKei(IMAX) += Kaisu * Tensu
                                    End If
                                Next
                            Else
                                ' This catch-all for "SI" lines under 14 keeps points only, with
                                ' no count or unit price.
                                For IMAX = 0 To 4
                                    If Hutan(IMAX) Then
                                        G145TenKei(IMAX) += Kaisu * Tensu
                                    End If
                                Next
                            End If
                        Else
                            ' Lines of 14 from every other source type go to bucket 146, points
                            ' only.
                            For IMAX = 0 To 4
                                If Hutan(IMAX) Then
                                    G146TenKei(IMAX) += Kaisu * Tensu
                                End If
                            Next
                        End If '20131003ここまで
                End Select  '診療識別=11~14
                '診療識別 個別指導 診療識別=2
            Case 21, 22, 23 '診療識別=2
                Select Case Sinku
                    Case 21
                        '対面診療
                        If SType = "SI" Then
                            ' For "SI" lines, 21 uses the C fields, which keep a count and a
                            ' first-seen unit price. Other source types use the Tan count and the
                            ' plain points array, so the two sources never share a bucket.
                            If G210CTen = 0 Then
                                G210CTen = Tensu
                            ElseIf G210CTen <> Tensu Then
                                DispG210CTen = False
                            End If
                            G210CKai = G210CKai + Kaisu
                            For IMAX = 0 To 4
                                If Hutan(IMAX) Then
                                    G210CTenKei(IMAX) += Kaisu * Tensu
                                End If
                            Next
                        Else
                            G210Tan = G210Tan + Kaisu
                            For IMAX = 0 To 4
                                If Hutan(IMAX) Then
                                    G210TenKei(IMAX) += Kaisu * Tensu
                                End If
                            Next
                        End If '診療識別=21

                    ' Category 22 takes the same path for every source type: a Tan count plus
                    ' points.
                    Case 22
                        '電話等再診
                        G220Tan = G220Tan + Kaisu
                        For IMAX = 0 To 4
                            If Hutan(IMAX) Then
                                G220TenKei(IMAX) += Kaisu * Tensu
                            End If
                        Next

                    Case 23 '診療識別=23
                        '訪問診療
                        If SType = "SI" Then
                            ' This is the same split as 21: "SI" lines go to the C fields with
                            ' price tracking, and all others go to the Tan count.
                            If G230CTen = 0 Then
                                G230CTen = Tensu
                            ElseIf G230CTen <> Tensu Then
                                DispG230CTen = False
                            End If
                            G230CKai = G230CKai + Kaisu
                            For IMAX = 0 To 4
                                If Hutan(IMAX) Then
                                    G230CTenKei(IMAX) += Kaisu * Tensu
                                End If
                            Next
                        Else
                            G230Tan = G230Tan + Kaisu
                            For IMAX = 0 To 4
                                If Hutan(IMAX) Then
                                    G230TenKei(IMAX) += Kaisu * Tensu
                                End If
                            Next
                        End If
                End Select
                '診療識別 入院 診療識別=3-6
            Case 25, 26, 27, 28 '診療識別=3
                Select Case Sinku
                    Case 25
                        '短期入所療養介護・リハビリテーション
                        If G250Ten = 0 Then
                            ' The price check runs before the 加算 test, so add-on lines take part
                            ' in it too. Example: a base line with Tensu 100 and Kaisu 2, followed
                            ' by an add-on whose description contains 加算 with Tensu 20 and Kaisu
                            ' 2. The result is G250Kai 2, 240 points in each flagged slot, and
                            ' DispG250Ten False.
                            G250Ten = Tensu
                        ElseIf G250Ten <> Tensu Then
                            DispG250Ten = False
                        End If
                        ' Lines whose description contains 加算 add points but not to the count, so
                        ' G250Kai counts only lines without that word.
                        If InStr(RezeptExtra(3), "加算") = 0 Then
                            G250Kai = G250Kai + Kaisu
                        End If

                        For IMAX = 0 To 4
                            If Hutan(IMAX) Then
                                G250TenKei(IMAX) += Kaisu * Tensu
                            End If
                        Next

                    ' Category 26 counts every line, with no text test and no unit price.
                    Case 26 '診療識別=4
                        '入院時食事療養費
                        G260Kai = G260Kai + Kaisu

                        For IMAX = 0 To 4
                            If Hutan(IMAX) Then
                                G260TenKei(IMAX) += Kaisu * Tensu
                            End If
                        Next

                    Case 27 '診療識別=5
                        '介護老人保健施設入所療養費
                        For IMAX = 0 To 4
                            ' Category 27 has no count field here, only points.
                            If Hutan(IMAX) Then
                                G270TenKei(IMAX) += Kaisu * Tensu
                            End If
                        Next

                    Case 28 '診療識別=6
                        '介護老人保健その他
                        If SType = "SI" Then
                            ' Category 28 is not totalled: a message box is shown and the line
                            ' adds nothing. For "SI" lines the message also shows RezeptExtra(1)
                            ' and RezeptExtra(3). MsgBox is modal, so processing waits on each
                            ' such line until the dialog is closed.
                            MsgBox("診療識別 28 その他 は未対応です。" & "以下の内容の処理をスキップします。" & RezeptExtra(1) & " " & RezeptExtra(3), MsgBoxStyle.Information)

                        Else
                            MsgBox("診療識別 28 その他 は未対応です。", MsgBoxStyle.OkOnly)
                        End If
                End Select
                '診療識別 訪問看護療養費 診療識別=3-1 異常?
            Case 31, 32, 33
                Select Case Sinku '20130101+++
                    Case 31  '20130101+++
                        ' In 31 to 33, only "IY" lines add to the count, while points are added
                        ' for every source type.
                        If SType = "IY" Then
                            G311Kai = G311Kai + Kaisu
                        End If
                        For IMAX = 0 To 4
                            If Hutan(IMAX) Then
                                G311TenKei(IMAX) += Kaisu * Tensu
                            End If
                        Next
                    Case 32  '20130101+++
                        If SType = "IY" Then
                            G321Kai = G321Kai + Kaisu
                        End If
                        For IMAX = 0 To 4
                            If Hutan(IMAX) Then
                                G321TenKei(IMAX) += Kaisu * Tensu
                            End If
                        Next
                    Case 33  '20130101+++
                        If SType = "IY" Then
                            '20060315追加
                            G331Kai = G331Kai + Kaisu
                        End If
                        For IMAX = 0 To 4
                            If Hutan(IMAX) Then
                                G331TenKei(IMAX) += Kaisu * Tensu
                            End If
                        Next
                End Select
                ' 診療識別 39 薬剤料減点 '診療識別=4
            Case 39
                '点数欄に金額で入力されているケース
                '当面の対策として個別にプログラムする。 SI以外は手動入力してもらう。

                If SType = "SI" Then
                    ' Category 39 is likewise only reported with a message, and nothing is added
                    ' to any total for any source type.
                    MsgBox("診療識別 39 薬剤料減点 は未対応です。" & "以下の内容の処理をスキップします。" & RezeptExtra(1) & " " & RezeptExtra(3), MsgBoxStyle.Information)

                Else
                    MsgBox("診療識別 39 薬剤料減点 は未対応です。", MsgBoxStyle.OkOnly)

                End If

                '診療識別 特殊点数 診療識別=4
            Case 40
                ' Codes 40, 50/54 and 60 share one pattern. "SI" lines add to the count and the
                ' plain points array, and other source types add only to the Y array, with no
                ' count.
                If SType = "SI" Then  '20150601
                    G400Kai = G400Kai + Kaisu
                    For IMAX = 0 To 4
                        If Hutan(IMAX) Then
                            G400TenKei(IMAX) += Kaisu * Tensu
                        End If
                    Next
                Else
                    For IMAX = 0 To 4
                        If Hutan(IMAX) Then
                            G400YTenKei(IMAX) += Kaisu * Tensu
                        End If
                    Next
                End If

            Case 50, 54 '20170401追加
                '20170401修正
                If SType = "SI" Then
                    ' Codes 50 and 54 both feed the same 500 bucket, so their counts and points
                    ' cannot be told apart afterwards.
                    G500Kai = G500Kai + Kaisu
                    For IMAX = 0 To 4
                        If Hutan(IMAX) Then
                            G500TenKei(IMAX) += Kaisu * Tensu
                        End If
                    Next
                Else
                    For IMAX = 0 To 4
                        If Hutan(IMAX) Then
                            G500YTenKei(IMAX) += Kaisu * Tensu
                        End If
                    Next
                End If

            Case 60
                '20170401修正
                If SType = "SI" Then
                    ' This follows the same "SI" versus Y split as 40.
                    G600Kai = G600Kai + Kaisu
                    For IMAX = 0 To 4
                        If Hutan(IMAX) Then
                            G600TenKei(IMAX) += Kaisu * Tensu
                        End If
                    Next
                Else
                    For IMAX = 0 To 4
                        If Hutan(IMAX) Then
                            G600YTenKei(IMAX) += Kaisu * Tensu
                        End If
                    Next
                End If

                '診療識別=7
                'TO 訪問看護療養
                'SI レセプト摘要処方せん加算（該当を4とするか10とするか）
            Case 70
                ' Category 70 has three outcomes. "SI" lines add the count and plain points. "TO"
                ' lines add plain points without a count when RezeptExtra(5) is 枚, and Y points
                ' otherwise. Every other source type adds Y points.
                If SType = "SI" Then  '20080810変更
                    G700Kai = G700Kai + Kaisu
                    For IMAX = 0 To 4
                        If Hutan(IMAX) Then
                            G700TenKei(IMAX) += Kaisu * Tensu
                        End If
                    Next
                ElseIf SType = "TO" Then
                    '　回数2が枚数

                    '看護療養費の場合は 枚数を回数として努力する
                    If RezeptExtra(5) = "枚" Then
                        ' A "TO" line measured in 枚 joins the same points array as "SI" lines but
                        ' never the count, so G700Kai holds "SI" lines only.
                        For IMAX = 0 To 4
                            If Hutan(IMAX) Then
                                G700TenKei(IMAX) += Kaisu * Tensu
                            End If
                        Next
                    Else
                        For IMAX = 0 To 4
                            If Hutan(IMAX) Then
                                G700YTenKei(IMAX) += Kaisu * Tensu
                            End If
                        Next
                    End If
                Else

                    For IMAX = 0 To 4
                        If Hutan(IMAX) Then
                            G700YTenKei(IMAX) += Kaisu * Tensu
                        End If
                    Next
                End If

                '診療識別 調剤
            Case 80

                ' For 80, "SI" lines whose description contains 処方せん go to the S bucket, and other
                ' "SI" lines go to plain points without a count. All other source types go to the
                ' Y array.
                If SType = "SI" Then '20101001シート処方せん摘要欄処方せん加算　摘要 DrugZeiSei
                    '20101001新たな処理を追加 '20091225SGコードによる選択を追加  DrogZeiSei
                    '対象は処方せん料?
                    If Not InStr(RezeptExtra(3), "処方せん") < 1 Then
                        ' The outer "Not InStr(...) < 1" test holds exactly when 処方せん is found.
                        ' Within it, lines containing 加算 add points but skip the count, as in
                        ' category 25.
                        If InStr(RezeptExtra(3), "加算") = 0 Then
                            G800SKai = G800SKai + Kaisu
                        End If
                        For IMAX = 0 To 4
                            If Hutan(IMAX) Then
                                G800STenKei(IMAX) += Kaisu * Tensu
                            End If
                        Next
                    Else

                        For IMAX = 0 To 4
                            If Hutan(IMAX) Then
                                G800TenKei(IMAX) += Kaisu * Tensu
                            End If
                        Next
                    End If
                Else
                    ' Non-"SI" lines of 80 keep neither a count nor a unit price, only Y points.
                    For IMAX = 0 To 4
                        If Hutan(IMAX) Then
                            G800YTenKei(IMAX) += Kaisu * Tensu
                        End If
                    Next
                End If


        End Select

    End Sub

End Class
