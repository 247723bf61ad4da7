' Fills this settings dialog from shared state when it loads, and lets the user close it without
' saving after a confirmation. On load, the two master checkboxes follow SateiHenreiCheck, the
' selection titles are cleared, and the customize panels are hidden. Count labels then show how
' many entries each stored option list holds. Next, the comma-separated SateiHenreiCheckCode is
' walked entry by entry: the first eight characters of each entry choose which checkbox to tick,
' and some entries carry extra "･"-separated values that restore combo, numeric and radio
' controls.
Partial Public Class Form_SateiHenrei
    Inherits System.Windows.Forms.Form

    Private Sub Form_SateiHenrei_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strWork As String
        Dim strWorkArry As String()
        'チェック
        If SateiHenreiCheck = 1 Then
            chkSateiHenreiCheck.Checked = True
            chkSateiHenreiHiCheck.Checked = True
        Else
            chkSateiHenreiCheck.Checked = False
            chkSateiHenreiHiCheck.Checked = False
        End If
        'リスト選択項目表示 
        lblSelectListEditItemTitle.Text = ""
        lblSelectListEditTitle.Text = ""
        'カスタマイズ表示
        pnlCustomizeTitleArea.Visible = False
        pnlCustomizeOptionArea.Visible = False
        'SY000004項目（選択月_と手入力_を分割）
        'SY000005項目（実施種類_手入力_と人数_と日数_を分割）
        'SY000006項目（選択月_を分割）
        strWorkArry = Split(SateiHenreiCheckCode, ",")
        '初期化
        cmbSY000004Month.SelectedIndex = 0
        cmbSY000006Month.SelectedIndex = 0
        '件数表示 
        'SIH00001
        If Edit_SateiHenreiHiOptSIH00001 = "" Then
            lblSIH00001Cnt.Text = "0件"
        Else
            Dim strCntArry As String() = Split(Edit_SateiHenreiHiOptSIH00001, ",")
            lblSIH00001Cnt.Text = UBound(strCntArry) + 1 & "件"
        End If
        'SIH00002
        If Edit_SateiHenreiHiOptSIH00002 = "" Then
            lblSIH00002Cnt.Text = "0件"
        Else
            Dim strCntArry As String() = Split(Edit_SateiHenreiHiOptSIH00002, ",")
            lblSIH00002Cnt.Text = UBound(strCntArry) + 1 & "件"
        End If
        'SIHKA001
        If Edit_SateiHenreiHiOptSIHKA001(0) = "" Then
            lblSIHKA001Cnt.Text = "0件"
        Else
            lblSIHKA001Cnt.Text = UBound(Edit_SateiHenreiHiOptSIHKA001) + 1 & "件"
        End If
        'SIHKA002
        If Edit_SateiHenreiHiOptSIHKA002(0) = "" Then
            lblSIHKA002Cnt.Text = "0件"
        Else
            lblSIHKA002Cnt.Text = UBound(Edit_SateiHenreiHiOptSIHKA002) + 1 & "件"
        End If
        'SIHKA003
        If Edit_SateiHenreiHiOptSIHKA003(0) = "" Then
            lblSIHKA003Cnt.Text = "0件"
        Else
            lblSIHKA003Cnt.Text = UBound(Edit_SateiHenreiHiOptSIHKA003) + 1 & "件"
        End If
        'SIHKA004
        If Edit_SateiHenreiHiOptSIHKA004(0) = "" Then
            lblSIHKA004Cnt.Text = "0件"
        Else
            lblSIHKA004Cnt.Text = UBound(Edit_SateiHenreiHiOptSIHKA004) + 1 & "件"
        End If
        'SIHKA005
        If Edit_SateiHenreiHiOptSIHKA005(0) = "" Then
            lblSIHKA005Cnt.Text = "0件"
        Else
            lblSIHKA005Cnt.Text = UBound(Edit_SateiHenreiHiOptSIHKA005) + 1 & "件"
        End If
        'SIH60001
        If Edit_SateiHenreiHiOptSIH60001(0) = "" Then
            lblSIH60001Cnt.Text = "0件"
        Else
            lblSIH60001Cnt.Text = UBound(Edit_SateiHenreiHiOptSIH60001) + 1 & "件"
        End If
        'SIH60002
        If Edit_SateiHenreiHiOptSIH60002(0) = "" Then
            lblSIH60002Cnt.Text = "0件"
        Else
            lblSIH60002Cnt.Text = UBound(Edit_SateiHenreiHiOptSIH60002) + 1 & "件"
        End If
        'チェックボックス選択処理
        If strWorkArry(0) <> "" Then
            For Each strWork In strWorkArry   '1行ごと
                ' Matching on the first eight characters lets suffixed entries such as
                ' "SY000004･3･1" or "SI200001Opt1" reach their base case.
                Select Case Mid(strWork, 1, 8)
                    Case "HO000001"
                        chkHO000001.Checked = True
                    Case "HO000002"
                        chkHO000002.Checked = True
                    Case "HO000003"
                        chkHO000003.Checked = True
                    Case "SY000001"
                        chkSY000001.Checked = True
                    Case "SY000002"
                        chkSY000002.Checked = True
                    Case "SY000003"
                        chkSY000003.Checked = True
                    Case "SY000004" '選択月だけはCookie
                        Dim strWorkOption As String = strWork
                        Dim strWorkOptArr As String() = Split(strWorkOption, "･")  'CookieName･月･手入力
                        chkSY000004.Checked = True
                        ' With at least three parts, the month part becomes the combo index
                        ' through implicit conversion. For example, "SY000004･3･1" selects index 3
                        ' and ticks the Tenki box because the third part is "1". Shorter entries
                        ' only tick the checkbox and keep index 0.
                        If UBound(strWorkOptArr) >= 2 Then
                            cmbSY000004Month.SelectedIndex = strWorkOptArr(1)
                            If strWorkOptArr(2) = "1" Then
                                chkSY000004Tenki.Checked = True
                            End If
                        Else
                            cmbSY000004Month.SelectedIndex = 0
                        End If
                    Case "SY000005" '実施種類だけはCookie
                        Dim strWorkOption As String = strWork
                        Dim strWorkOptArr As String() = Split(strWorkOption, "･")  'CookieName･手入力･人数･日数
                        chkSY000005.Checked = True
                        ' With at least four parts, for example "SY000005･2･5･1", G becomes 2 and
                        ' N becomes 5, and the last part "1" selects SOIN. Any other last value
                        ' selects SOOUT. A shorter entry selects SOIN and leaves both numeric
                        ' values untouched.
                        If UBound(strWorkOptArr) >= 3 Then
                            nudSY000005G.Value = CInt(strWorkOptArr(1))
                            nudSY000005N.Value = CInt(strWorkOptArr(2))
                            If strWorkOptArr(3) = "1" Then
                                rdiSY000005SOIN.Checked = True
                            Else
                                rdiSY000005SOOUT.Checked = True
                            End If
                        Else
                            rdiSY000005SOIN.Checked = True
                        End If
                    Case "SY000006" '選択月だけはCookie
                        Dim strWorkOption As String = strWork
                        Dim strWorkOptArr As String() = Split(strWorkOption, "･")  'CookieName･月
                        chkSY000006.Checked = True
                        ' "SY000006･4" selects month index 4; an entry without a month part keeps
                        ' index 0.
                        If UBound(strWorkOptArr) >= 1 Then
                            cmbSY000006Month.SelectedIndex = strWorkOptArr(1)
                        Else
                            cmbSY000006Month.SelectedIndex = 0
                        End If
                    Case "SI000001"
                        chkSI000001.Checked = True
                    Case "SI000002"
                        chkSI000002.Checked = True
                    Case "SI000003"
                        chkSI000003.Checked = True
                    Case "SI000004"
                        chkSI000004.Checked = True
                    Case "SI200001"
                        ' The exact comparisons separate the base entry from its Opt1 variant,
                        ' which shares the same eight-character prefix. Any other suffix ticks
                        ' nothing.
                        If strWork = "SI200001" Then chkSI200001.Checked = True
                        If strWork = "SI200001Opt1" Then chkSI200001Opt1.Checked = True
                    Case "SI600001"
                        chkSI600001.Checked = True
                    Case "IY200001"
                        Dim strWorkOption As String = strWork
                        Dim strWorkOptArr As String() = Split(strWorkOption, "･")  'CookieName･回数
                        chkIY200001.Checked = True
                        ' The count is read from the second "･" part, so "IY200001･2" sets the
                        ' value to 2.
                        nudIY200001K.Value = CInt(strWorkOptArr(1))
                    Case "IY220001"
                        Dim strWorkOption As String = strWork
                        Dim strWorkOptArr As String() = Split(strWorkOption, "･")  'CookieName･回数
                        chkIY220001.Checked = True
                        ' Works the same way as IY200001, with the count taken from the second
                        ' part.
                        nudIY220001K.Value = CInt(strWorkOptArr(1))
                    Case "IY230001"
                        chkIY230001.Checked = True
                    Case "CO000001"
                        ' Works like SI200001, but with two option variants, each ticking its own
                        ' checkbox.
                        If strWork = "CO000001" Then chkCO000001.Checked = True
                        If strWork = "CO000001Opt1" Then chkCO000001Opt1.Checked = True
                        If strWork = "CO000001Opt2" Then chkCO000001Opt2.Checked = True
                    Case "OT000001"
                        chkOT000001.Checked = True

                    ' These codes only tick their checkbox; their entry counts were already shown
                    ' above.
                    Case "SIH00001"
                        chkSIH00001.Checked = True
                    Case "SIH00002"
                        chkSIH00002.Checked = True
                    Case "SIHKA001"
                        chkSIHKA001.Checked = True
                    Case "SIHKA002"
                        chkSIHKA002.Checked = True
                    Case "SIHKA003"
                        chkSIHKA003.Checked = True
                    Case "SIHKA004"
                        chkSIHKA004.Checked = True
                    Case "SIHKA005"
                        chkSIHKA005.Checked = True
                    Case "SIH60001"
                        chkSIH60001.Checked = True
                    Case "SIH60002"
                        chkSIH60002.Checked = True
                End Select
            Next
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' No is the default button, so pressing Enter keeps the dialog open. Yes closes the form
        ' without writing the control values back to the shared state.
        If MsgBox("更新せずに閉じますか？", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "査定・返戻対策") = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub
End Class
