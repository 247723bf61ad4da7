''' <summary>
''' A window that lists the rows of CSData belonging to the patient of the receipt currently shown,
''' and keeps the list in step with that receipt by polling. Load restores and clamps the saved
''' bounds, builds one column per CSDisplayItem entry and fills the list. After that,
''' Timer_DispRezeptCheck compares the receipt number, detail number, type and treatment month
''' against a snapshot and rebuilds when any of them changes or CSReViewFlag is set. ResizeEnd
''' writes the bounds back to Win_CSDataSize, and Closing clears Win_CSDataFlag.
''' </summary>
Public Class Form_Win_CheckSystemData


    ''' <summary>
    ''' Snapshot of the receipt state last seen by the timer, compared on each tick to decide
    ''' whether the list must be rebuilt.
    ''' </summary>
    Dim CSData_RezeptDispSinryoNengetu As Integer


    Dim CSData_RezeptDispNo As Integer = 0
    Dim CSData_RezeptDispType As Integer = 1
    Dim CSdata_RezeptDispMeisaiNo As Integer = 0

    Private Sub Form_Win_CheckSystemData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Win_CSDataSize holds "left,top,width,height", the same format ResizeEnd writes.
        Dim tmp() As String = Split(Win_CSDataSize, ",")
        Me.Left = tmp(0)
        Me.Top = tmp(1)
        Me.Width = tmp(2)
        Me.Height = tmp(3)

        ' Clamps the form inside the primary working area, e.g. a working width of 1920, a form
        ' width of 600 and a saved left of 1500 give a left of 1320.
        If Me.Left < 0 Then
            Me.Left = 0
        ElseIf Me.Left > Screen.PrimaryScreen.WorkingArea.Width - Me.Width Then
            Me.Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
        End If
        If Me.Top < 0 Then
            Me.Top = 0
        ElseIf Me.Top > Screen.PrimaryScreen.WorkingArea.Height - Me.Height Then
            Me.Top = Screen.PrimaryScreen.WorkingArea.Height - Me.Height
        End If


        ' CSData_Clear closes the form if no items are configured, and the check below then skips
        ' starting the timer.
        Call CSData_Clear()
        If Trim(CSDisplayItem) = "" Then Exit Sub
        Timer_DispRezeptCheck.Enabled = True
        ' Setting the index raises SelectedIndexChanged, which runs ListAdjust on the rows just
        ' built.
        Me.cmbListAdjust.SelectedIndex = 0


    End Sub

    Private Sub CSData_Clear()

        If Trim(CSDisplayItem) = "" Then


            MsgBox("表示する項目が設定されていません。", , CSName) : Me.Close()
            Exit Sub


        End If

        Dim CSDisplayItemList() As String = Split(CSDisplayItem, ",")

        With Me.lsvCSData
            .Clear() : .Sorting = SortOrder.None
            ' Zero-width lead column for the empty item text, so the configured items sit in the
            ' subitems.
            .Columns.Add("", 0, HorizontalAlignment.Left)

            For Each itmStr As String In CSDisplayItemList
                .Columns.Add(itmStr, 100, HorizontalAlignment.Left)
            Next
        End With

        Call Make_CSData()


    End Sub


    Private Sub Timer_DispRezeptCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_DispRezeptCheck.Tick

        ' Stopped while working so ticks cannot overlap, and restarted on every exit path.
        Timer_DispRezeptCheck.Enabled = False

        ' While updates are paused the snapshot is left as it was, so any change made meanwhile
        ' still triggers a rebuild once polling resumes.
        If Win_Update_Stop Then
            Timer_DispRezeptCheck.Enabled = True : Exit Sub
        End If

        ' The ElseIf chain rebuilds at most once per tick, however many values changed.
        If RezeptDispNo <> CSData_RezeptDispNo Or CSReViewFlag Then

            Call Make_CSData()

        ElseIf RezeptDispMeisaiNo <> CSdata_RezeptDispMeisaiNo Then


            Call Make_CSData()


        ElseIf RezeptDispType <> CSData_RezeptDispType Then

            Call Make_CSData()
        ElseIf RezeptDispSinryoNengetu <> CSData_RezeptDispSinryoNengetu Then

            Call Make_CSData()
        End If

        CSData_RezeptDispNo = RezeptDispNo
        CSdata_RezeptDispMeisaiNo = RezeptDispMeisaiNo
        CSData_RezeptDispType = RezeptDispType
        CSData_RezeptDispSinryoNengetu = RezeptDispSinryoNengetu


        Timer_DispRezeptCheck.Enabled = True

    End Sub

    Private Sub Form_Win_CheckSystemData_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Me.WindowState = FormWindowState.Normal
        Win_CSDataFlag = False

    End Sub


    Private Sub Make_CSData()

        ' Cleared here so a requested refresh is done once and not repeated on the next tick.
        CSReViewFlag = False

        lsvCSData.Items.Clear()
        Me.Text = CSName

        If RezeptMax_All = 0 Then Exit Sub

        If CSData(0) = "" Then Exit Sub

        ' RezeptDispNo is 1-based, while RInfo is 0-based.
        Me.Text = Me.Text & "　カルテ番号：" & RInfo(RezeptDispNo - 1).RSKarteNo & "　患者氏名：" & RInfo(RezeptDispNo - 1).RSName

        ' Row 0 holds the item IDs, and their positions match the cell positions of every data
        ' row.
        Dim tmpItmId() As String = Split(CSData(0), ",")

        For i As Integer = 1 To UBound(CSIDData)
            If CSIDData(i) = RInfo(RezeptDispNo - 1).RSKarteNo Then  '同じカルテ番号ならば・・

                Dim Flag As Boolean = False

                Dim tmpItmALLData() As String = Split(CSData(i), ",")

                ' With no month or status item configured, every row for the patient is shown.
                If CSOutPatientItem <> "" Or CSInPatientItem <> "" Or CSDPCPatientItem <> "" Or CSSinryoNengetuItem <> "" Then


                    ' Starts true when there is no month filter, so only the status test applies.
                    Dim flagOK As Boolean = (CSSinryoNengetuItem = "")
                    For itm As Integer = 0 To UBound(tmpItmALLData)

                        If CSSinryoNengetuItem = tmpItmId(itm) Then

                            If RInfo(RezeptDispNo - 1).RISinryoDate = CInt(tmpItmALLData(itm)) Then flagOK = True

                        End If


                        ' When a month item is configured, flagOK is only set once the month cell matches. The month column must
                        ' therefore come at or before the status column in the row, or the row is
                        ' dropped.
                        If flagOK Then
                            If CSOutPatientItem = tmpItmId(itm) Or CSInPatientItem = tmpItmId(itm) Or CSDPCPatientItem = tmpItmId(itm) Then

                                ' RINyuGai 1, 2 and 3 select the outpatient, inpatient and DPC
                                ' strings. A row passes when any status column holds the string
                                ' for the receipt's value.
                                If RInfo(RezeptDispNo - 1).RINyuGai = 1 And CSOutPatientItemStr = tmpItmALLData(itm) Then

                                    Flag = True

                                ElseIf RInfo(RezeptDispNo - 1).RINyuGai = 2 And CSInPatientItemStr = tmpItmALLData(itm) Then

                                    Flag = True

                                ElseIf RInfo(RezeptDispNo - 1).RINyuGai = 3 And CSDPCPatientItemStr = tmpItmALLData(itm) Then

                                    Flag = True
                                End If


                            End If
                        End If

                    Next
                    ' With only a month item configured, the row passes on the month match alone.
                    If CSOutPatientItem = "" And CSInPatientItem = "" And CSDPCPatientItem = "" Then Flag = flagOK
                Else
                    Flag = True
                End If

                If Flag Then
                    Dim lvi As New ListViewItem("")
                    With Me.lsvCSData
                        .Items.Add(lvi)
                        ' CSItemNo gives, for each display column in order, the index of the row
                        ' cell to show.
                        For itm As Integer = 0 To UBound(CSItemNo)
                            lvi.SubItems.Add(tmpItmALLData(CSItemNo(itm)))

                        Next
                    End With
                End If
            End If

        Next

        If Me.lsvCSData.Items.Count = 0 Then Exit Sub

        For itm As Integer = 0 To lsvCSData.Items.Count - 1 Step 1
            ' Shades rows at even indices, i.e. the 1st, 3rd, 5th.
            If itm Mod 2 = 0 Then lsvCSData.Items(itm).BackColor = TekiyoBackChangeColor
        Next


        Call ListAdjust()

    End Sub

    Private Sub Form_Win_CheckSystemData_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd

        Win_CSDataSize = CStr(Me.Left) & "," & CStr(Me.Top) & "," & CStr(Me.Width) & "," & CStr(Me.Height)

    End Sub

    Private Sub cmbListAdjust_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbListAdjust.SelectedIndexChanged

        Call ListAdjust()

    End Sub

    Private Sub ListAdjust()

        ' Index 1 keeps the user's widths. Otherwise -2 sizes each visible column to its content
        ' and header, and column 0 is skipped to stay hidden.
        If cmbListAdjust.SelectedIndex = 1 Then Exit Sub

        Dim ItmNo As Integer = 0
        For Each itm As ColumnHeader In Me.lsvCSData.Columns
            If ItmNo > 0 Then itm.Width = -2

            ItmNo = ItmNo + 1
        Next


    End Sub

End Class
