' Turns a one-character code into five Boolean slots in the form's shared Hutan array and saves
' that raw pattern in CheckTensuFlag. It then overrides slots 0 to 2 from the current record's
' RSKHutanjya list and from the text of the form's number and point labels. Hutan, CheckTensuFlag,
' RInfo, RezeptDispNo and the labels are form members, so the labels and the selected record must
' be filled before this runs. The later steps only touch slots 0 to 2, so slots 3 and 4 keep what
' the code table gave them.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns nothing and writes only to Hutan and CheckTensuFlag, which callers read afterwards;
    ''' both arrays must have at least five elements.
    ''' </summary>
    Private Sub HutanCheck(ByVal HutanKubun As String)

        Dim Rezept() As String


        '負担区分
        Select Case HutanKubun
            ' The 31 codes each set a different non-empty combination of the five slots. 1, 5, 6,
            ' B and C set one slot each, and the digits and letters after them cover every pair
            ' and triple. V to Z leave exactly one slot off, and 9 turns all five on. For example,
            ' "4" gives True, True, True, False, False.
            Case "1"
                Hutan(0) = True
                Hutan(1) = False
                Hutan(2) = False
                Hutan(3) = False
                Hutan(4) = False
            Case "5"
                Hutan(0) = False
                Hutan(1) = True
                Hutan(2) = False
                Hutan(3) = False
                Hutan(4) = False
            Case "6"
                Hutan(0) = False
                Hutan(1) = False
                Hutan(2) = True
                Hutan(3) = False
                Hutan(4) = False
            Case "B"
                Hutan(0) = False
                Hutan(1) = False
                Hutan(2) = False
                Hutan(3) = True
                Hutan(4) = False
            Case "C"
                Hutan(0) = False
                Hutan(1) = False
                Hutan(2) = False
                Hutan(3) = False
                Hutan(4) = True
            Case "2"
                Hutan(0) = True
                Hutan(1) = True
                Hutan(2) = False
                Hutan(3) = False
                Hutan(4) = False
            Case "3"
                Hutan(0) = True
                Hutan(1) = False
                Hutan(2) = True
                Hutan(3) = False
                Hutan(4) = False
            Case "E"
                Hutan(0) = True
                Hutan(1) = False
                Hutan(2) = False
                Hutan(3) = True
                Hutan(4) = False
            Case "G"
                Hutan(0) = True
                Hutan(1) = False
                Hutan(2) = False
                Hutan(3) = False
                Hutan(4) = True
            Case "7"
                Hutan(0) = False
                Hutan(1) = True
                Hutan(2) = True
                Hutan(3) = False
                Hutan(4) = False
            Case "H"
                Hutan(0) = False
                Hutan(1) = True
                Hutan(2) = False
                Hutan(3) = True
                Hutan(4) = False
            Case "I"
                Hutan(0) = False
                Hutan(1) = True
                Hutan(2) = False
                Hutan(3) = False
                Hutan(4) = True
            Case "J"
                Hutan(0) = False
                Hutan(1) = False
                Hutan(2) = True
                Hutan(3) = True
                Hutan(4) = False
            Case "K"
                Hutan(0) = False
                Hutan(1) = False
                Hutan(2) = True
                Hutan(3) = False
                Hutan(4) = True
            Case "L"
                Hutan(0) = False
                Hutan(1) = False
                Hutan(2) = False
                Hutan(3) = True
                Hutan(4) = True
            Case "4"
                Hutan(0) = True
                Hutan(1) = True
                Hutan(2) = True
                Hutan(3) = False
                Hutan(4) = False
            Case "M"
                Hutan(0) = True
                Hutan(1) = True
                Hutan(2) = False
                Hutan(3) = True
                Hutan(4) = False
            Case "N"
                Hutan(0) = True
                Hutan(1) = True
                Hutan(2) = False
                Hutan(3) = False
                Hutan(4) = True
            Case "O"
                Hutan(0) = True
                Hutan(1) = False
                Hutan(2) = True
                Hutan(3) = True
                Hutan(4) = False
            Case "P"
                Hutan(0) = True
                Hutan(1) = False
                Hutan(2) = True
                Hutan(3) = False
                Hutan(4) = True
            Case "Q"
                Hutan(0) = True
                Hutan(1) = False
                Hutan(2) = False
                Hutan(3) = True
                Hutan(4) = True
            Case "R"
                Hutan(0) = False
                Hutan(1) = True
                Hutan(2) = True
                Hutan(3) = True
                Hutan(4) = False
            Case "S"
                Hutan(0) = False
                Hutan(1) = True
                Hutan(2) = True
                Hutan(3) = False
                Hutan(4) = True
            Case "T"
                Hutan(0) = False
                Hutan(1) = True
                Hutan(2) = False
                Hutan(3) = True
                Hutan(4) = True
            Case "U"
                Hutan(0) = False
                Hutan(1) = False
                Hutan(2) = True
                Hutan(3) = True
                Hutan(4) = True
            Case "V"
                Hutan(0) = True
                Hutan(1) = True
                Hutan(2) = True
                Hutan(3) = True
                Hutan(4) = False
            Case "W"  'Ver3.0.0.8
                Hutan(0) = True
                Hutan(1) = True
                Hutan(2) = True
                Hutan(3) = False
                Hutan(4) = True
            Case "X"
                Hutan(0) = True
                Hutan(1) = True
                Hutan(2) = False
                Hutan(3) = True
                Hutan(4) = True
            Case "Y"
                Hutan(0) = True
                Hutan(1) = False
                Hutan(2) = True
                Hutan(3) = True
                Hutan(4) = True
            Case "Z"
                Hutan(0) = False
                Hutan(1) = True
                Hutan(2) = True
                Hutan(3) = True
                Hutan(4) = True
            Case "9"
                Hutan(0) = True
                Hutan(1) = True
                Hutan(2) = True
                Hutan(3) = True
                Hutan(4) = True
            ' An unlisted or empty code assigns nothing, so Hutan keeps the values left by the
            ' previous call.
            Case Else

        End Select

        ' These are copied before any override, so CheckTensuFlag reflects only the code table, or
        ' the stale values after an unknown code.
        CheckTensuFlag(0) = Hutan(0)
        CheckTensuFlag(1) = Hutan(1)
        CheckTensuFlag(2) = Hutan(2)
        CheckTensuFlag(3) = Hutan(3)
        CheckTensuFlag(4) = Hutan(4)
        ' RezeptDispNo is used as a one-based position into RInfo, and the list is split on the
        ' half-width middle dot.
        Rezept = Split(RInfo(RezeptDispNo - 1).RSKHutanjya, "･", , CompareMethod.Binary)

        For Each Dat As String In Rezept
            ' Any entry whose first two characters are "12" forces slot 0 on. An entry shorter
            ' than two characters cannot match, because Mid returns only the characters that
            ' exist.
            If Mid(Dat, 1, 2) = "12" Then
                Hutan(0) = True
            End If
        Next

        '加算が全て入力されていない場合で保険者と1号公費主負担の場合
        If lblHokenNo.Text = "" Then
            ' This runs only when lblHokenNo is empty. A single filled lblKouhi1No, or both
            ' numbers filled with equal K1 and K2 point text, moves everything to slot 0 and
            ' clears slots 1 and 2. Two numbers with different points leave the flags as they are.
            If lblKouhi1No.Text <> "" And lblKouhi2No.Text = "" Then
                Hutan(0) = True
                Hutan(1) = False
                Hutan(2) = False
            ElseIf lblKouhi1No.Text <> "" And lblKouhi2No.Text <> "" Then
                If lblK1SeikyuTen.Text = lblK2SeikyuTen.Text Then
                    Hutan(0) = True
                    Hutan(1) = False
                    Hutan(2) = False
                End If

            End If
        End If


        '全加算が未入力の場合
        If lblHOSeikyuTen.Text = lblK1SeikyuTen.Text And lblHOSeikyuTen.Text = lblK2SeikyuTen.Text Then
            ' This check runs after the block above whether or not lblHokenNo is filled. When all
            ' three point labels hold the same text, including all empty, slot 0 is the only one
            ' of the first three left on.
            Hutan(0) = True
            Hutan(1) = False
            Hutan(2) = False
        ElseIf lblHOSeikyuTen.Text = lblK1SeikyuTen.Text And lblK2SeikyuTen.Text = "" Then
            Hutan(0) = True
            Hutan(1) = False
        End If


    End Sub
End Class
