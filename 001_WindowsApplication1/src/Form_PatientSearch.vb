''' <summary>
''' Shows a search dialog whose caption, guide labels and IME mode depend on the shared SrcMode
''' value (1 to 5), and passes the result back through the shared SrcPatientStr. In mode 1,
''' KarteSearchDefault decides whether the box starts empty, holds the karte number of the displayed
''' receipt, or holds the first line of clipboard text. Search stores the trimmed input and closes
''' the form; Cancel clears SrcPatientStr and closes it. Enter and Escape in the text box trigger
''' these two buttons.
''' </summary>
Public Class Form_PatientSearch

    Private Sub Form_PatientSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case SrcMode
            Case 1  'カルテ番号検索
                Me.Text = "カルテ番号検索"
                lblGuide1.Text = "検索するカルテ番号を入力してください。"
                lblGuide2.Text = ""
                lblGuide3.Visible = False
                txtSearchStr.ImeMode = Windows.Forms.ImeMode.Off

                Select Case KarteSearchDefault
                    Case 0  'なし
                        txtSearchStr.Text = ""
                    Case 1  'レセプト内のカルテ番号
                        ' RezeptDispNo is treated as one-based, so a value of 1 reads RInfo(0).
                        txtSearchStr.Text = RInfo(RezeptDispNo - 1).RSKarteNo
                    Case 2  'クリップボードの内容
                        Dim ClipboardData As IDataObject = Windows.Forms.Clipboard.GetDataObject
                        If ClipboardData IsNot Nothing Then
                            If ClipboardData.GetDataPresent(DataFormats.Text) Then
                                'テキスト
                                Dim Temp As String
                                Dim slResults() As String

                                Temp = System.Windows.Forms.Clipboard.GetText()

                                ' Tabs become line breaks so that cells copied from a spreadsheet
                                ' row also split. For example, "123<TAB>456" becomes "123", a line
                                ' break, then "456", and only "123" is kept.
                                If InStr(System.Windows.Forms.Clipboard.GetText(), vbTab) <> 0 Then
                                    '対象データにタブ文字らしいものが確認できた場合は、改行コードに置換する。（エクセルからのコピー対策）
                                    Temp = Replace(Temp, vbTab, vbCrLf)
                                End If

                                If Trim(Temp) <> "" Then    'クリップボードに文字らしいデータが存在する
                                    ' Only vbCrLf pairs split lines, so text separated by a bare
                                    ' line feed stays on one line.
                                    slResults = Split(Trim(Temp), vbCrLf)   '先頭行のみを対象とする。
                                    txtSearchStr.Text = slResults(0)
                                Else
                                    txtSearchStr.Text = ""
                                End If
                            Else
                                txtSearchStr.Text = ""
                            End If
                        Else
                            txtSearchStr.Text = ""
                        End If
                End Select
            Case 2  '氏名検索
                Me.Text = "氏名検索"
                lblGuide1.Text = "検索する氏名（または氏名の一部）を入力してください。"
                lblGuide2.Text = ""
                lblGuide3.Visible = False
                txtSearchStr.ImeMode = Windows.Forms.ImeMode.[On]
            Case 3  '生年月日検索
                Me.Text = "生年月日検索"
                lblGuide1.Text = "検索する生年月日（GYYMMDD）を入力してください。"
                lblGuide2.Text = "例）昭和 12年 3月 21日生まれの場合は 3120321 と入力する。" & vbCrLf & "G=元号（1･M=明治、2･T=大正、3･S=昭和、4･H=平成、5･R=令和)"
                lblGuide3.Visible = True
                txtSearchStr.ImeMode = Windows.Forms.ImeMode.Off
            Case 4  'カナ氏名検索
                Me.Text = "カナ氏名検索"
                lblGuide1.Text = "検索するカナ氏名（またはカナ氏名の一部）を入力してください。"
                lblGuide2.Text = "（ひらがな入力可能、大文字・小文字は区別されます）"
                lblGuide3.Visible = False
                txtSearchStr.ImeMode = Windows.Forms.ImeMode.[On]

            Case 5  '被保険者証番号検索
                Me.Text = "被保険者証番号検索"
                lblGuide1.Text = "検索する被保険者証の被保険者番号を入力してください。"
                lblGuide2.Text = ""
                lblGuide3.Visible = False
                txtSearchStr.ImeMode = Windows.Forms.ImeMode.Off
        End Select
    End Sub

    Private Sub btnSearchRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchRun.Click

        ' Blank input is rejected here, so a completed search never leaves SrcPatientStr empty. An
        ' empty value therefore means the dialog was cancelled.
        If Trim(txtSearchStr.Text) = "" Then
            MsgBox("正しく指定してください。" & vbCrLf & "（空白文字のみでは指定できません。）", MsgBoxStyle.OkOnly, "検索実行")

        Else
            SrcPatientStr = Trim(txtSearchStr.Text)
            ' Only an 8-character date-of-birth entry goes through SEItoWA. A 7-digit GYYMMDD
            ' entry is stored unchanged.
            If SrcMode = 3 And Len(SrcPatientStr) = 8 Then
                SrcPatientStr = CStr(SEItoWA(SrcPatientStr))
            End If
            Me.Close()
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        SrcPatientStr = ""
        Me.Close()
    End Sub

    Private Sub txtSearchStr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearchStr.KeyPress
        ' Chr(13) is Enter and Chr(27) is Escape.
        If e.KeyChar = Chr(13) Then
            Call btnSearchRun.PerformClick()
        ElseIf e.KeyChar = Chr(27) Then
            Call btnCancel.PerformClick()
        End If
    End Sub

End Class
