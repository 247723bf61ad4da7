' Routes automatic inpatient-fee calculation to the rule variant matching the displayed receipt's
' treatment date, and does nothing from the newest threshold on.
Option Explicit On

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region " 自動算定 "

    '----- 入院料算定 KIJYUN-Keisan-Logic.xlsを参照 -----
    Private Sub NyuinKijyun(ByVal RezeCode As Integer, ByVal RecNo As Integer)

        ' Thresholds are tested newest first, so each date takes the first branch whose lower
        ' bound it meets; RezeptDispNo must be at least 1.
        If RInfo(RezeptDispNo - 1).RISinryoDate >= 50606 Then
            '令和6年6月以降施設基準廃止のため算定ロジックが運用されていないので廃止
            Exit Sub
        ElseIf RInfo(RezeptDispNo - 1).RISinryoDate >= 50404 Then
            ' Only this variant also receives RecNo.
            NyuinKijyunR4(RezeCode, RecNo)
        ElseIf RInfo(RezeptDispNo - 1).RISinryoDate >= 50204 Then
            NyuinKijyunR2(RezeCode)
        ElseIf RInfo(RezeptDispNo - 1).RISinryoDate >= 43004 Then
            NyuinKijyun30(RezeCode)
        ElseIf RInfo(RezeptDispNo - 1).RISinryoDate >= 42804 Then
            NyuinKijyun28(RezeCode)
        ElseIf RInfo(RezeptDispNo - 1).RISinryoDate >= 42604 Then
            NyuinKijyun26(RezeCode)
        Else
            ' Dates below every threshold, including zero, fall here.
            NyuinKijyun24(RezeCode)
        End If
    End Sub

#End Region

End Class
