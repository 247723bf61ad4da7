' Turns the form's G-prefixed counts, unit values and point totals into label text, and resets the
' N-prefixed counters, arrays and DPC labels to zero or empty. TGairaiDisp only reads shared
' fields and writes them into paired labels: the HO label gets element 0 of each total array and
' the K1 label gets element 1. TNyuinInit only writes: it sets numbers to 0, strings to "" and
' clears five labels. Both use NHyojyunHutanFlag, so calling TNyuinInit before TGairaiDisp leaves
' the reduction label blank and hides pnlSyokujiSeikatu.
Option Strict Off
Option Explicit On
Partial Public Class Form_Main
    Inherits Form
#Region "入院レセプト画面処理関連の関数"
    ''' <summary>
    ''' Fills every G row in a fixed order. Each row's text is built by concatenation with SpaceStr,
    ''' called with width 7 for totals, 6 for unit points and 4 for counts. A row that has a count
    ''' and a total ends with " 回 " and then the total taken from element 0 of its TenKei array.
    ''' </summary>
    Private Sub TGairaiDisp()
        ' A count-only row starts with nine literal spaces, then the count, " 回 " and the element
        ' 0 total. The matching K1 label holds only element 1 of the same array.
        Me.lblG110HO.Text = "         " & SpaceStr(G110Kai, 4, 0, True) & " 回 " & SpaceStr(G110TenKei(0), 7, 0, True) '11.10.12
        Me.lblG110K1.Text = SpaceStr(G110TenKei(1), 7, 0, True) '11.10.12
        ' The DispG120Ten flag decides whether the unit points appear before " × ". When it is
        ' False the text begins directly at " × ", with nothing put in place of the unit field.
        If DispG120Ten = True Then
            Me.lblG120HO.Text = SpaceStr(G120Ten, 6, 0, True) & " × " & SpaceStr(G120Kai, 4, 0, True) & " 回 " & SpaceStr(G120TenKei(0), 7, 0, True) '11.10.12
        Else
            Me.lblG120HO.Text = " × " & SpaceStr(G120Kai, 4, 0, True) & " 回 " & SpaceStr(G120TenKei(0), 7, 0, True) '11.10.12
        End If
        ' The K1 label is set after the If in both branches, so the second total is shown whether
        ' or not the unit points are.
        Me.lblG120K1.Text = SpaceStr(G120TenKei(1), 7, 0, True) '11.10.12
        If DispG122Ten = True Then
            Me.lblG122HO.Text = SpaceStr(G122Ten, 6, 0, True) & " × " & SpaceStr(G122Kai, 4, 0, True) & " 回 " & SpaceStr(G122TenKei(0), 7, 0, True) '11.10.12
        Else
            Me.lblG122HO.Text = " × " & SpaceStr(G122Kai, 4, 0, True) & " 回 " & SpaceStr(G122TenKei(0), 7, 0, True) '11.10.12
        End If
        Me.lblG122K1.Text = SpaceStr(G122TenKei(1), 7, 0, True) '11.10.12
        If DispG123Ten = True Then
            Me.lblG123HO.Text = SpaceStr(G123Ten, 6, 0, True) & " × " & SpaceStr(G123Kai, 4, 0, True) & " 回 " & SpaceStr(G123TenKei(0), 7, 0, True) '11.10.12
        Else
            Me.lblG123HO.Text = " × " & SpaceStr(G123Kai, 4, 0, True) & " 回 " & SpaceStr(G123TenKei(0), 7, 0, True) '11.10.12
        End If
        Me.lblG123K1.Text = SpaceStr(G123TenKei(1), 7, 0, True) '11.10.12
        If DispG124Ten = True Then
            Me.lblG124HO.Text = SpaceStr(G124Ten, 6, 0, True) & " × " & SpaceStr(G124Kai, 4, 0, True) & " 回 " & SpaceStr(G124TenKei(0), 7, 0, True) '11.10.12
        Else
            Me.lblG124HO.Text = " × " & SpaceStr(G124Kai, 4, 0, True) & " 回 " & SpaceStr(G124TenKei(0), 7, 0, True) '11.10.12
        End If
        Me.lblG124K1.Text = SpaceStr(G124TenKei(1), 7, 0, True) '11.10.12
        If DispG125Ten = True Then
            Me.lblG125HO.Text = SpaceStr(G125Ten, 6, 0, True) & " × " & SpaceStr(G125Kai, 4, 0, True) & " 回 " & SpaceStr(G125TenKei(0), 7, 0, True) '11.10.12
        Else
            Me.lblG125HO.Text = " × " & SpaceStr(G125Kai, 4, 0, True) & " 回 " & SpaceStr(G125TenKei(0), 7, 0, True) '11.10.12
        End If
        Me.lblG125K1.Text = SpaceStr(G125TenKei(1), 7, 0, True) '11.10.12
        ' A total-only row has no count or unit, so the HO text is seventeen spaces followed by
        ' the element 0 total.
        Me.lblG130HO.Text = "                 " & SpaceStr(G130TenKei(0), 7, 0, True) '11.10.12
        Me.lblG130K1.Text = SpaceStr(G130TenKei(1), 7, 0, True) '11.10.12

        ' The 140-series rows use the same unit-optional pattern as the 120-series rows, each with
        ' its own DispG14xTen flag.
        If DispG140Ten = True Then
            Me.lblG140HO.Text = SpaceStr(G140Ten, 6, 0, True) & " × " & SpaceStr(G140Kai, 4, 0, True) & " 回 " & SpaceStr(G140TenKei(0), 7, 0, True) '11.10.12
        Else
            Me.lblG140HO.Text = " × " & SpaceStr(G140Kai, 4, 0, True) & " 回 " & SpaceStr(G140TenKei(0), 7, 0, True) '11.10.12
        End If
        Me.lblG140K1.Text = SpaceStr(G140TenKei(1), 7, 0, True) '11.10.12
        If DispG142Ten = True Then
            Me.lblG142HO.Text = SpaceStr(G142Ten, 6, 0, True) & " × " & SpaceStr(G142Kai, 4, 0, True) & " 回 " & SpaceStr(G142TenKei(0), 7, 0, True) '11.10.12
        Else
            Me.lblG142HO.Text = " × " & SpaceStr(G142Kai, 4, 0, True) & " 回 " & SpaceStr(G142TenKei(0), 7, 0, True) '11.10.12
        End If
        Me.lblG142K1.Text = SpaceStr(G142TenKei(1), 7, 0, True) '11.10.12
        If DispG143Ten = True Then
            Me.lblG143HO.Text = SpaceStr(G143Ten, 6, 0, True) & " × " & SpaceStr(G143Kai, 4, 0, True) & " 回 " & SpaceStr(G143TenKei(0), 7, 0, True) '11.10.12
        Else
            Me.lblG143HO.Text = " × " & SpaceStr(G143Kai, 4, 0, True) & " 回 " & SpaceStr(G143TenKei(0), 7, 0, True) '11.10.12
        End If
        Me.lblG143K1.Text = SpaceStr(G143TenKei(1), 7, 0, True) '11.10.12
        If DispG144Ten = True Then
            Me.lblG144HO.Text = SpaceStr(G144Ten, 6, 0, True) & " × " & SpaceStr(G144Kai, 4, 0, True) & " 回 " & SpaceStr(G144TenKei(0), 7, 0, True) '11.10.12
        Else
            Me.lblG144HO.Text = " × " & SpaceStr(G144Kai, 4, 0, True) & " 回 " & SpaceStr(G144TenKei(0), 7, 0, True) '11.10.12
        End If
        Me.lblG144K1.Text = SpaceStr(G144TenKei(1), 7, 0, True) '11.10.12
        ' G145 and G146 are total-only rows like G130.
        Me.lblG145HO.Text = "                 " & SpaceStr(G145TenKei(0), 7, 0, True) '11.10.12
        Me.lblG145K1.Text = SpaceStr(G145TenKei(1), 7, 0, True) '11.10.12
        Me.lblG146HO.Text = "                 " & SpaceStr(G146TenKei(0), 7, 0, True) '11.10.12
        Me.lblG146K1.Text = SpaceStr(G146TenKei(1), 7, 0, True) '11.10.03
        ' Rows marked 単 print a Tan value in the count position, using the same width 4 and nine
        ' leading spaces as the 回 rows.
        Me.lblG210HO.Text = "         " & SpaceStr(G210Tan, 4, 0, True) & " 単 " & SpaceStr(G210TenKei(0), 7, 0, True) '11.10.12
        Me.lblG210K1.Text = SpaceStr(G210TenKei(1), 7, 0, True) '11.10.12
        ' The C-suffixed row after G210 has its own DispG210CTen flag, separate from the 単 row
        ' above it.
        If DispG210CTen = True Then
            Me.lblG210CHO.Text = SpaceStr(G210CTen, 6, 0, True) & " × " & SpaceStr(G210CKai, 4, 0, True) & " 回 " & SpaceStr(G210CTenKei(0), 7, 0, True) '11.10.12
        Else
            Me.lblG210CHO.Text = " × " & SpaceStr(G210CKai, 4, 0, True) & " 回 " & SpaceStr(G210CTenKei(0), 7, 0, True) '11.10.12
        End If
        Me.lblG210CK1.Text = SpaceStr(G210CTenKei(1), 7, 0, True) '11.10.12
        Me.lblG220HO.Text = "         " & SpaceStr(G220Tan, 4, 0, True) & " 単 " & SpaceStr(G220TenKei(0), 7, 0, True) '11.10.12
        Me.lblG220K1.Text = SpaceStr(G220TenKei(1), 7, 0, True) '11.10.12
        Me.lblG230HO.Text = "         " & SpaceStr(G230Tan, 4, 0, True) & " 単 " & SpaceStr(G230TenKei(0), 7, 0, True) '11.10.12
        Me.lblG230K1.Text = SpaceStr(G230TenKei(1), 7, 0, True) '11.10.12
        If DispG230CTen = True Then
            Me.lblG230CHO.Text = SpaceStr(G230CTen, 6, 0, True) & " × " & SpaceStr(G230CKai, 4, 0, True) & " 回 " & SpaceStr(G230CTenKei(0), 7, 0, True) '11.10.12
        Else
            Me.lblG230CHO.Text = " × " & SpaceStr(G230CKai, 4, 0, True) & " 回 " & SpaceStr(G230CTenKei(0), 7, 0, True) '11.10.12
        End If
        Me.lblG230CK1.Text = SpaceStr(G230CTenKei(1), 7, 0, True) '11.10.12
        If DispG250Ten = True Then
            Me.lblG250HO.Text = SpaceStr(G250Ten, 6, 0, True) & " × " & SpaceStr(G250Kai, 4, 0, True) & " 回 " & SpaceStr(G250TenKei(0), 7, 0, True) '11.10.12
        Else
            Me.lblG250HO.Text = " × " & SpaceStr(G250Kai, 4, 0, True) & " 回 " & SpaceStr(G250TenKei(0), 7, 0, True) '11.10.12
        End If
        Me.lblG250K1.Text = SpaceStr(G250TenKei(1), 7, 0, True) '11.10.12
        ' G260 is a count-only row. G270 after it is total-only.
        Me.lblG260HO.Text = "         " & SpaceStr(G260Kai, 4, 0, True) & " 回 " & SpaceStr(G260TenKei(0), 7, 0, True) '11.10.12
        Me.lblG260K1.Text = SpaceStr(G260TenKei(1), 7, 0, True) '11.10.12
        Me.lblG270HO.Text = "                 " & SpaceStr(G270TenKei(0), 7, 0, True) '11.10.12
        Me.lblG270K1.Text = SpaceStr(G270TenKei(1), 7, 0, True) '11.10.12
        ' The 311, 321 and 331 rows each show a count and a total, with no unit option.
        Me.lblG311HO.Text = "         " & SpaceStr(G311Kai, 4, 0, True) & " 回 " & SpaceStr(G311TenKei(0), 7, 0, True) '11.10.12
        Me.lblG311K1.Text = SpaceStr(G311TenKei(1), 7, 0, True) '11.10.12
        Me.lblG321HO.Text = "         " & SpaceStr(G321Kai, 4, 0, True) & " 回 " & SpaceStr(G321TenKei(0), 7, 0, True) '11.10.12
        Me.lblG321K1.Text = SpaceStr(G321TenKei(1), 7, 0, True) '11.10.12
        Me.lblG331HO.Text = "         " & SpaceStr(G331Kai, 4, 0, True) & " 回 " & SpaceStr(G331TenKei(0), 7, 0, True) '11.10.12
        Me.lblG331K1.Text = SpaceStr(G331TenKei(1), 7, 0, True) '11.10.12
        ' Each of the 400, 500, 600 and 700 groups is a count row followed by a Y-suffixed
        ' total-only row that uses its own YTenKei array.
        Me.lblG400HO.Text = "         " & SpaceStr(G400Kai, 4, 0, True) & " 回 " & SpaceStr(G400TenKei(0), 7, 0, True) '11.10.12
        Me.lblG400K1.Text = SpaceStr(G400TenKei(1), 7, 0, True) '11.10.12
        Me.lblG400YHO.Text = "                 " & SpaceStr(G400YTenKei(0), 7, 0, True) '11.10.12
        Me.lblG400YK1.Text = SpaceStr(G400YTenKei(1), 7, 0, True) '11.10.12
        Me.lblG500HO.Text = "         " & SpaceStr(G500Kai, 4, 0, True) & " 回 " & SpaceStr(G500TenKei(0), 7, 0, True) '11.10.12
        Me.lblG500K1.Text = SpaceStr(G500TenKei(1), 7, 0, True) '11.10.12
        Me.lblG500YHO.Text = "                 " & SpaceStr(G500YTenKei(0), 7, 0, True) '11.10.12
        Me.lblG500YK1.Text = SpaceStr(G500YTenKei(1), 7, 0, True) '11.10.12
        Me.lblG600HO.Text = "         " & SpaceStr(G600Kai, 4, 0, True) & " 回 " & SpaceStr(G600TenKei(0), 7, 0, True) '11.10.12
        Me.lblG600K1.Text = SpaceStr(G600TenKei(1), 7, 0, True) '11.10.12
        Me.lblG600YHO.Text = "                 " & SpaceStr(G600YTenKei(0), 7, 0, True) '11.10.12
        Me.lblG600YK1.Text = SpaceStr(G600YTenKei(1), 7, 0, True) '11.10.12
        Me.lblG700HO.Text = "         " & SpaceStr(G700Kai, 4, 0, True) & " 回 " & SpaceStr(G700TenKei(0), 7, 0, True) '11.10.12
        Me.lblG700K1.Text = SpaceStr(G700TenKei(1), 7, 0, True) '11.10.12
        Me.lblG700YHO.Text = "                 " & SpaceStr(G700YTenKei(0), 7, 0, True) '11.10.12
        Me.lblG700YK1.Text = SpaceStr(G700YTenKei(1), 7, 0, True) '11.10.12
        ' The 800 group differs from the others: the S-suffixed row carries the count, while G800
        ' and G800Y are both total-only rows.
        Me.lblG800SHO.Text = "         " & SpaceStr(G800SKai, 4, 0, True) & " 回 " & SpaceStr(G800STenKei(0), 7, 0, True) '11.10.12
        Me.lblG800SK1.Text = SpaceStr(G800STenKei(1), 7, 0, True) '11.10.12
        Me.lblG800HO.Text = "                 " & SpaceStr(G800TenKei(0), 7, 0, True) '11.10.12
        Me.lblG800K1.Text = SpaceStr(G800TenKei(1), 7, 0, True) '11.10.12
        Me.lblG800YHO.Text = "                 " & SpaceStr(G800YTenKei(0), 7, 0, True) '11.10.12
        Me.lblG800YK1.Text = SpaceStr(G800YTenKei(1), 7, 0, True) '11.10.12

        ' A nonzero flag shows the reduction label and pnlSyokujiSeikatu. A zero flag blanks the
        ' label and hides the panel. TNyuinInit sets this flag to 0.
        If NHyojyunHutanFlag <> 0 Then
            ' The case labels are strings compared against the flag, relying on the implicit
            ' conversion that Option Strict Off allows. For example, a flag of 3 matches "3" and
            ' displays 低Ⅰ.
            Select Case NHyojyunHutanFlag
                Case "1", "2"
                    Me.lblNGenmen.Text = "低Ⅱ"
                Case "3", "4"
                    Me.lblNGenmen.Text = "低Ⅰ"
                ' Any nonzero value other than 1 to 4, for example 5, shows エラー. The panel is
                ' still made visible in that case.
                Case Else
                    Me.lblNGenmen.Text = "エラー"
            End Select
            Me.pnlSyokujiSeikatu.Visible = True
        Else
            ' Clearing the text here keeps a label from an earlier call from lingering once the
            ' flag returns to 0.
            Me.lblNGenmen.Text = ""
            Me.pnlSyokujiSeikatu.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Resets the N-prefixed counts, days, points and total arrays, plus the DPC and date labels.
    ''' It does not touch any G-prefixed value that TGairaiDisp reads.
    ''' </summary>
    Private Sub TNyuinInit()
        N110Kai = 0
        N210Tan = 0
        N220Tan = 0
        N230Tan = 0
        N240Day = 0
        N260Day = 0
        N311Kai = 0
        N321Kai = 0
        N331Kai = 0
        N400Kai = 0
        N500Kai = 0
        N600Kai = 0
        N700Kai = 0

        ' NNyuinDay is reset to an empty string, not 0, unlike the numeric fields around it.
        NNyuinDay = "" '20141030

        Dim i As Integer
        ' Clears indices 0 through 10, so NKijyun must have at least eleven elements or this loop
        ' throws.
        For i = 0 To 10
            NKijyun(i) = ""
        Next
        N9031Day = 0
        N9032Day = 0
        N9033Day = 0
        N9034Day = 0
        N9035Day = 0

        N9031Ten = 0
        N9032Ten = 0
        N9033Ten = 0
        N9034Ten = 0
        N9035Ten = 0

        ' Every array cleared here is indexed 0 through 4, so each needs at least five slots.
        ' TGairaiDisp's G arrays only use indices 0 and 1.
        For i = 0 To 4
            N110TenKei(i) = 0
            N130TenKei(i) = 0
            N140TenKei(i) = 0
            N210TenKei(i) = 0
            N220TenKei(i) = 0
            N230TenKei(i) = 0
            N240TenKei(i) = 0
            N260TenKei(i) = 0
            N270TenKei(i) = 0
            N280TenKei(i) = 0
            N311TenKei(i) = 0
            N321TenKei(i) = 0
            N331TenKei(i) = 0
            N400TenKei(i) = 0
            N400YTenKei(i) = 0
            N500TenKei(i) = 0
            N500YTenKei(i) = 0
            N600TenKei(i) = 0
            N600YTenKei(i) = 0
            N700TenKei(i) = 0
            N700YTenKei(i) = 0
            N800TenKei(i) = 0
            N800YTenKei(i) = 0

            N9031TenKei(i) = 0
            N9032TenKei(i) = 0
            N9033TenKei(i) = 0
            N9034TenKei(i) = 0
            N9035TenKei(i) = 0
            N9039TenKei(i) = 0
            ' KasanNow, KasanTotal, N920TenKei and HyojyunHutan are reset in the same loop as the
            ' point totals, so they are zeroed together with them.
            KasanNow(i) = 0
            KasanTotal(i) = 0
            N920TenKei(i) = 0
            HyojyunHutan(i) = 0                                                     'add 11.09.05
        Next i
        ' The N970 amounts and their counts or days are zeroed one by one because they are
        ' scalars, not arrays.
        N970SKijyun = 0
        N970A1Yen = 0
        N970A1Kai = 0
        N970A2Yen = 0
        N970A2Kai = 0
        N970A3Yen = 0
        N970A3Day = 0
        N970A4Yen = 0
        N970A4Day = 0
        N970B1Yen = 0
        N970B1Kai = 0
        N970B2Yen = 0
        N970B2Kai = 0
        ' Resetting the flag to 0 means a later TGairaiDisp call blanks lblNGenmen and hides
        ' pnlSyokujiSeikatu until the flag is set again.
        NHyojyunHutanFlag = 0                                          'add 11.09.05 
        ' Only the text of the DPC name and ICD labels and the start-date label is cleared. Their
        ' visibility is left as it was.
        Me.lblDPCSyobyoName.Text = ""
        Me.lblDPCSyobyoICD.Text = ""                                   '20140219
        Me.lblDPCSubSyobyoName.Text = ""
        Me.lblDPCSubSyobyoICD.Text = ""                                '20140219
        Me.lblSNyuinDate.Text = ""
    End Sub
#End Region
End Class
