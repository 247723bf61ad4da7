' Loads a saved filter into the editing controls when exactly one row of the filter list is
' selected. Filter_Data holds "key=value" lines, and each filter's block starts with a Filter_Name
' line. The handler skips lines until it reaches the Filter_Name whose name matches the selected
' row. It then copies each key's value into checkboxes, radio buttons, text boxes, numeric boxes
' and list check marks, and stops at the next Filter_Name line. Repeated SinryoJ1Data to
' SinryoJ3Data lines are gathered into the EditJ arrays, and EditJyokenDisp runs only once the
' whole block has been read.
Partial Public Class Form_SettingFilter
	Inherits System.Windows.Forms.Form

	Private Sub lsvFilterList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsvFilterList.SelectedIndexChanged

		' No selection, which also happens briefly while the selection moves from one row to
		' another, leaves the form as it is.
		If lsvFilterList.SelectedItems.Count = 0 Then
			Exit Sub
		End If

		' Multiple selections are ignored too, so SelectedItems(0) below always refers to the only
		' selected row.
		If lsvFilterList.SelectedItems.Count <> 1 Then
			Exit Sub
		End If

		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

		' FormInit runs before any saved value is applied, so the values set below are not
		' overwritten by it. Keys missing from the block, or holding unlisted codes, keep whatever
		' FormInit left.
		FormInit()

		Dim i As Integer = 0
		Dim j As Integer = 0
		' FindFlag turns on at the matching Filter_Name line and stays on for the rest of the
		' block. EndFlag marks the first Filter_Name line after that block.
		Dim FindFlag As Boolean = False
		Dim EndFlag As Boolean = False

		' Each J array starts as one empty slot, which the first matching data line fills. For
		' example, two SinryoJ1Data lines "a" and "b" give {"a"} and then {"a","b"}.
		EditJ1Data = {""}
		EditJ2Data = {""}
		EditJ3Data = {""}

		Do Until i > UBound(Filter_Data) Or EndFlag = True
			' Only element 1 of the split is read as the value for each key.
			Dim Tmp_ArrL As String() = Split(Filter_Data(i), "=")
			If Tmp_ArrL(0) = "Filter_Name" Then
				' The Filter_Name value is "flag,name". For "1,Test", element 1 ("Test") is
				' compared with the selected row's first column, and element 0 sets
				' chkFilterReference below.
				Dim Tmp_ArrL2 As String() = Split(Tmp_ArrL(1), ",")
				If lsvFilterList.SelectedItems(0).SubItems(0).Text = Tmp_ArrL2(1) Then
					FindFlag = True
				Else
					' A different Filter_Name after the matching block ends the block, so only the
					' first block with the selected name is loaded.
					If FindFlag = True And EndFlag = False Then
						EndFlag = True
						Exit Do
					End If
				End If
			End If

			If FindFlag = True Then
				Select Case Tmp_ArrL(0)
					Case "Filter_Name"
						Dim Tmp_ArrN As String() = Split(Tmp_ArrL(1), ",")
						If Tmp_ArrN(0) = "1" Then
							chkFilterReference.Checked = True
						Else
							chkFilterReference.Checked = False
						End If
						' Line breaks are stored as "<BR>" and turned back into CRLF for display.
						txtFilterName.Text = Replace(Tmp_ArrN(1), "<BR>", vbCrLf)
					Case "Filter_Target"
						' Codes other than 1 to 4 select no radio button here.
						Select Case Tmp_ArrL(1)
							Case "1"
								rdiTargetNenGetuSeikyuNow.Checked = True
							Case "2"
								rdiTargetNenGetuAll.Checked = True
							Case "3"
								rdiTargetNenGetuSeikyuHani.Checked = True
							Case "4"
								rdiTargetNenGetuSinryoHani.Checked = True
						End Select
					Case "Filter_TargetSKubun"
						' Flag sets are stored as digit strings and tested per digit. For example,
						' "13" checks boxes 1 and 3 and unchecks box 2.
						If InStr(Tmp_ArrL(1), "1") <> 0 Then
							chkTargetNenGetu1.Checked = True
						Else
							chkTargetNenGetu1.Checked = False
						End If
						If InStr(Tmp_ArrL(1), "2") <> 0 Then
							chkTargetNenGetu2.Checked = True
						Else
							chkTargetNenGetu2.Checked = False
						End If
						If InStr(Tmp_ArrL(1), "3") <> 0 Then
							chkTargetNenGetu3.Checked = True
						Else
							chkTargetNenGetu3.Checked = False
						End If
					Case "Filter_Memo"
						txtFilterMemo.Text = Replace(Tmp_ArrL(1), "<BR>", vbCrLf)
					Case "Filter_Kikan"
						' The exact value "12" clears both boxes instead of checking both. Any
						' other value is tested per digit, so "1" checks only chkKikanSyaho.
						If Tmp_ArrL(1) = "12" Then
							chkKikanSyaho.Checked = False
							chkKikanKokuho.Checked = False
						Else
							If InStr(Tmp_ArrL(1), "1") >= 1 Then chkKikanSyaho.Checked = True Else chkKikanSyaho.Checked = False
							If InStr(Tmp_ArrL(1), "2") >= 1 Then chkKikanKokuho.Checked = True Else chkKikanKokuho.Checked = False
						End If
					Case "Filter_NyuGai"
						' Digits 0 to 4 each map to one of five boxes, and their order in the
						' string does not matter.
						If InStr(Tmp_ArrL(1), "1") >= 1 Then chkNyuGaiGairai.Checked = True Else chkNyuGaiGairai.Checked = False
						If InStr(Tmp_ArrL(1), "0") >= 1 Then chkNyuGaiNyuin.Checked = True Else chkNyuGaiNyuin.Checked = False
						If InStr(Tmp_ArrL(1), "2") >= 1 Then chkNyuGaiIka.Checked = True Else chkNyuGaiIka.Checked = False
						If InStr(Tmp_ArrL(1), "3") >= 1 Then chkNyuGaiDPC.Checked = True Else chkNyuGaiDPC.Checked = False
						If InStr(Tmp_ArrL(1), "4") >= 1 Then chkNyuGaiSoukatuDPC.Checked = True Else chkNyuGaiSoukatuDPC.Checked = False
					Case "Filter_Ka"
						' Department names are joined with "･". Each part checks every row whose
						' second column contains it as a substring. Rows are only ever checked
						' here, never unchecked.
						Dim Tmp_ArrKa As String() = Split(Tmp_ArrL(1), "･")
						' An empty value splits into a single empty string. Without this check it
						' would match every row.
						If Tmp_ArrKa(0) <> "" Then
							For Each Tmp_chk As String In Tmp_ArrKa
								For j = 0 To lsvKaSelectKa.Items.Count - 1
									If InStr(lsvKaSelectKa.Items(j).SubItems(1).Text, Tmp_chk) >= 1 Then lsvKaSelectKa.Items(j).Checked = True
								Next
							Next
						End If
					Case "Filter_KaSelectMain"
						If Tmp_ArrL(1) = "1" Then
							chkKaSelectMain.Checked = True
						Else
							chkKaSelectMain.Checked = False
						End If
					Case "Filter_Gender"
						If InStr(Tmp_ArrL(1), "1") >= 1 Then chkGenderM.Checked = True Else chkGenderM.Checked = False
						If InStr(Tmp_ArrL(1), "2") >= 1 Then chkGenderF.Checked = True Else chkGenderF.Checked = False
					Case "Filter_OldSt"
						' CInt throws on text that is not numeric. The NumericUpDown throws
						' ArgumentOutOfRangeException if the number lies outside its Minimum to
						' Maximum range.
						nudOldSt.Value = CInt(Tmp_ArrL(1))
					Case "Filter_OldEd"
						nudOldEd.Value = CInt(Tmp_ArrL(1))
					Case "Filter_KarteNoSt"
						txtKarteNoSt.Text = Tmp_ArrL(1)
					Case "Filter_KarteNoEd"
						txtKarteNoEd.Text = Tmp_ArrL(1)
					Case "Filter_TensuSt"
						nudTensuSt.Value = CInt(Tmp_ArrL(1))
					Case "Filter_TensuEd"
						nudTensuEd.Value = CInt(Tmp_ArrL(1))
					Case "Filter_Hoken"
						' "" means neither box, "1" means chkHoken and "2" means chkHokenNone. Any
						' other code leaves both boxes unchanged.
						Select Case Tmp_ArrL(1)
							Case ""
								chkHoken.Checked = False
								chkHokenNone.Checked = False
							Case "1"
								chkHoken.Checked = True
								chkHokenNone.Checked = False
							Case "2"
								chkHoken.Checked = False
								chkHokenNone.Checked = True
						End Select
					Case "Filter_HokenjyaNo"
						txtHokenjyaNo.Text = Tmp_ArrL(1)
					Case "Filter_HokenjyaTarget"
						Select Case Tmp_ArrL(1)
							Case "1"
								rdiHokenjyaInclude.Checked = True
							Case "2"
								rdiHokenjyaMatch.Checked = True
							Case "3"
								rdiHokenjyaStart.Checked = True
						End Select
					Case "Filter_Kigou"
						txtKigouStr.Text = Tmp_ArrL(1)
					Case "Filter_kigouTarget"
						' Any value other than "1" selects the exact-match option.
						If Tmp_ArrL(1) = "1" Then
							rdiKigouInclude.Checked = True
						Else
							rdiKigouMatch.Checked = True
						End If
					Case "Filter_Kouhi"
						Select Case Tmp_ArrL(1)
							Case ""
								chkKouhi.Checked = False
								chkKouhiNone.Checked = False
							Case "1"
								chkKouhi.Checked = True
								chkKouhiNone.Checked = False
							Case "2"
								chkKouhi.Checked = False
								chkKouhiNone.Checked = True
						End Select
					Case "Filter_Kouhi1"
						txtKouhi1.Text = Tmp_ArrL(1)
					Case "Filter_Kouhi2"
						txtKouhi2.Text = Tmp_ArrL(1)
					Case "Filter_Kouhi3"
						txtKouhi3.Text = Tmp_ArrL(1)
					Case "Filter_kouhiTarget"
						If Tmp_ArrL(1) = "1" Then
							rdiKouhiAnyone.Checked = True
						Else
							rdiKouhiMatchAll.Checked = True
						End If
					Case "Filter_KyuWari"
						If InStr(Tmp_ArrL(1), "7") >= 1 Then chkKyuWari7.Checked = True Else chkKyuWari7.Checked = False
						If InStr(Tmp_ArrL(1), "8") >= 1 Then chkKyuWari8.Checked = True Else chkKyuWari8.Checked = False
						If InStr(Tmp_ArrL(1), "9") >= 1 Then chkKyuWari9.Checked = True Else chkKyuWari9.Checked = False
						If InStr(Tmp_ArrL(1), "0") >= 1 Then chkKyuWari0.Checked = True Else chkKyuWari0.Checked = False
					Case "Filter_Hutan"
						If InStr(Tmp_ArrL(1), "1") >= 1 Then chkHutan1.Checked = True Else chkHutan1.Checked = False
						If InStr(Tmp_ArrL(1), "2") >= 1 Then chkHutan2.Checked = True Else chkHutan2.Checked = False
						If InStr(Tmp_ArrL(1), "3") >= 1 Then chkHutan3.Checked = True Else chkHutan3.Checked = False
						If InStr(Tmp_ArrL(1), "4") >= 1 Then chkHutan4.Checked = True Else chkHutan4.Checked = False
					Case "Filter_RezeptSyubetu2"
						txtRezeptKubun2.Text = Tmp_ArrL(1)
					Case "Filter_RezeptSyubetu3"
						txtRezeptKubun3.Text = Tmp_ArrL(1)
					Case "Filter_RezeptSyubetu4"
						txtRezeptKubun4.Text = Tmp_ArrL(1)
					Case "Filter_RezeptSyubetuSelectB"
						If InStr(Tmp_ArrL(1), "1") >= 1 Then chkRezeptKubunB1.Checked = True Else chkRezeptKubunB1.Checked = False
						If InStr(Tmp_ArrL(1), "2") >= 1 Then chkRezeptKubunB2.Checked = True Else chkRezeptKubunB2.Checked = False
						If InStr(Tmp_ArrL(1), "3") >= 1 Then chkRezeptKubunB3.Checked = True Else chkRezeptKubunB3.Checked = False
					Case "Filter_RezeptSyubetuSelect"
						' These codes are two-digit pairs tested as substrings. For example,
						' "1256" checks 12 and 56 and unchecks the other three.
						If InStr(Tmp_ArrL(1), "12") >= 1 Then chkRezeptKubun12.Checked = True Else chkRezeptKubun12.Checked = False
						If InStr(Tmp_ArrL(1), "34") >= 1 Then chkRezeptKubun34.Checked = True Else chkRezeptKubun34.Checked = False
						If InStr(Tmp_ArrL(1), "56") >= 1 Then chkRezeptKubun56.Checked = True Else chkRezeptKubun56.Checked = False
						If InStr(Tmp_ArrL(1), "78") >= 1 Then chkRezeptKubun78.Checked = True Else chkRezeptKubun78.Checked = False
						If InStr(Tmp_ArrL(1), "90") >= 1 Then chkRezeptKubun90.Checked = True Else chkRezeptKubun90.Checked = False
					Case "Filter_Syoki"
						Select Case Tmp_ArrL(1)
							' Unlike Filter_Hoken and Filter_Kouhi, this key uses "0", not "", for
							' the state where neither box is checked.
							Case "0"
								chkSyoki.Checked = False
								chkSyokiNone.Checked = False
							Case "1"
								chkSyoki.Checked = True
								chkSyokiNone.Checked = False
							Case "2"
								chkSyoki.Checked = False
								chkSyokiNone.Checked = True
						End Select
					Case "Filter_Tokki"
						' The value is checked for empty before splitting, and element 0 is
						' checked after it, so a blank value marks no rows.
						If Tmp_ArrL(1) <> "" Then
							Dim Tmp_SikibetuTokki() As String = Split(Tmp_ArrL(1), "･")
							If Tmp_SikibetuTokki(0) <> "" Then
								For Each Tmp_chk As String In Tmp_SikibetuTokki
									For j = 0 To lsvTokki.Items.Count - 1
										If InStr(lsvTokki.Items(j).SubItems(1).Text, Tmp_chk) >= 1 Then lsvTokki.Items(j).Checked = True
									Next
								Next
							End If
						End If
					Case "Filter_Jiyuu"
						If Tmp_ArrL(1) <> "" Then
							Dim Tmp_Jiyuu() As String = Split(Tmp_ArrL(1), "･")
							If Tmp_Jiyuu(0) <> "" Then
								For Each Tmp_chk As String In Tmp_Jiyuu
									For j = 0 To lsvJiyuu.Items.Count - 1
										If InStr(lsvJiyuu.Items(j).SubItems(1).Text, Tmp_chk) >= 1 Then lsvJiyuu.Items(j).Checked = True
									Next
								Next
							End If
						End If
					Case "Filter_Genmen"
						If Tmp_ArrL(1) <> "" Then
							Dim Tmp_Genmen() As String = Split(Tmp_ArrL(1), "･")
							If Tmp_Genmen(0) <> "" Then
								For Each Tmp_chk As String In Tmp_Genmen
									For j = 0 To lsvGenmen.Items.Count - 1
										If InStr(lsvGenmen.Items(j).SubItems(1).Text, Tmp_chk) >= 1 Then lsvGenmen.Items(j).Checked = True
									Next
								Next
							End If
						End If
					Case "Filter_KanjyaStatus"
						If Tmp_ArrL(1) <> "" Then
							Dim Tmp_KanjyaStatus() As String = Split(Tmp_ArrL(1), "･")
							If Tmp_KanjyaStatus(0) <> "" Then
								For Each Tmp_chk As String In Tmp_KanjyaStatus
									For j = 0 To lsvKanjyaStatus.Items.Count - 1
										If InStr(lsvKanjyaStatus.Items(j).SubItems(1).Text, Tmp_chk) >= 1 Then lsvKanjyaStatus.Items(j).Checked = True
									Next
								Next
							End If
						End If
					Case "Filter_NyuinKubunDPC"
						If InStr(Tmp_ArrL(1), "1") >= 1 Then chkNyuinKubun1.Checked = True Else chkNyuinKubun1.Checked = False
						If InStr(Tmp_ArrL(1), "2") >= 1 Then chkNyuinKubun2.Checked = True Else chkNyuinKubun2.Checked = False
						If InStr(Tmp_ArrL(1), "3") >= 1 Then chkNyuinKubun3.Checked = True Else chkNyuinKubun3.Checked = False
					' Lines with an empty key, such as blank lines, match here and are skipped
					' without reading any value.
					Case ""
					Case "Filter_SateiData"
						Select Case Tmp_ArrL(1)
							Case "0"
								chkSateiData.Checked = False
								chkSateiDataNone.Checked = False
							Case "1"
								chkSateiData.Checked = True
								chkSateiDataNone.Checked = False
							Case "2"
								chkSateiData.Checked = False
								chkSateiDataNone.Checked = True
						End Select
					Case "SinryoHani"
						cmbSinryoHani.SelectedItem = Tmp_ArrL(1)
					Case "SinryoJyokenHani"
						Dim Tmp_SinryoJyoken() As String = Split(Tmp_ArrL(1), "･")
						' The Split result replaces the array from ReDim, so its length is the
						' number of "･" parts. Only part 0 is shown in the combo box.
						ReDim EditJyokenHani(2)
						EditJyokenHani = Tmp_SinryoJyoken
						cmbSinryoJyokenHani.SelectedItem = EditJyokenHani(0)
					Case "SinryoJyokenA"
						Dim Tmp_SinryoJyoken() As String = Split(Tmp_ArrL(1), "･")
						ReDim EditJyokenA(2)
						EditJyokenA = Tmp_SinryoJyoken
						cmbSinryoJyokenA.SelectedItem = EditJyokenA(0)
					Case "SinryoJyokenB"
						Dim Tmp_SinryoJyoken() As String = Split(Tmp_ArrL(1), "･")
						ReDim EditJyokenB(2)
						EditJyokenB = Tmp_SinryoJyoken
						cmbSinryoJyokenB.SelectedItem = EditJyokenB(0)
					Case "SinryoJ1Data"
						' An empty last slot is filled in place; otherwise the array grows by one,
						' keeping existing entries.
						If EditJ1Data(UBound(EditJ1Data)) = "" Then
							EditJ1Data(UBound(EditJ1Data)) = Tmp_ArrL(1)
						Else
							ReDim Preserve EditJ1Data(UBound(EditJ1Data) + 1)
							EditJ1Data(UBound(EditJ1Data)) = Tmp_ArrL(1)
						End If
					Case "SinryoJ2Data"
						If EditJ2Data(UBound(EditJ2Data)) = "" Then
							EditJ2Data(UBound(EditJ2Data)) = Tmp_ArrL(1)
						Else
							ReDim Preserve EditJ2Data(UBound(EditJ2Data) + 1)
							EditJ2Data(UBound(EditJ2Data)) = Tmp_ArrL(1)
						End If
					Case "SinryoJ3Data"
						If EditJ3Data(UBound(EditJ3Data)) = "" Then
							EditJ3Data(UBound(EditJ3Data)) = Tmp_ArrL(1)
						Else
							ReDim Preserve EditJ3Data(UBound(EditJ3Data) + 1)
							EditJ3Data(UBound(EditJ3Data)) = Tmp_ArrL(1)
						End If
				End Select
			End If
			i += 1
		Loop

		' These steps run after the whole block has been read, so EditJyokenDisp is called with
		' the EditJyoken and EditJ arrays already filled, and with an empty lsvJyokenList.
		rdiJyoken1.Checked = True
		lsvJyokenList.Items.Clear()
		EditJyokenDisp()

		' Focus goes back to the filter list so keyboard navigation between filters can continue.
		lsvFilterList.Focus()

		Me.Cursor = System.Windows.Forms.Cursors.Default

	End Sub

End Class
