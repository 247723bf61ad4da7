' Restores the window's saved position and size, keeps it inside the primary screen's working
' area, and builds a list view of 31 fixed columns. It then fills cmbKamei from KameiRyaku, clears
' SateiInfoReViewFlag, resets every filter control through the clear button's handler, and finally
' enables Timer_DispRezeptCheck. The same clear handler runs when the user presses the button. It
' only resets the filter controls and does not touch the list rows.
Partial Public Class Form_Win_SateiView
    Inherits System.Windows.Forms.Form

    Private Sub Form_Win_SateiView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strPos() As String
        ' Win_SateiViewSize must hold at least four comma-separated integers, in the order left,
        ' top, width, height. Fewer parts or non-numeric text makes the indexing or CInt throw
        ' before the form appears.
        strPos = Split(Win_SateiViewSize, ",")
        Me.Left = CInt(strPos(0))
        Me.Top = CInt(strPos(1))
        Me.Width = CInt(strPos(2))
        Me.Height = CInt(strPos(3))
        ' Clamps the restored position into the working area. For example, a working width of
        ' 1920, a width of 1000 and a saved left of 1200 give a left of 920, so the right edge
        ' meets the screen edge.
        If Me.Left < 0 Then
            Me.Left = 0
        ElseIf Me.Left > (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) Then
            Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width)
        End If
        If Me.Top < 0 Then
            Me.Top = 0
        ElseIf Me.Top > (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) Then
            Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height)
        End If

        Dim i As Integer
        With lsvSateiList
            ' Clear removes any existing columns and items as well, so the layout is rebuilt from
            ' nothing on each load.
            .Clear()
            .Sorting = SortOrder.None
            .Scrollable = True
            ' No and RecNo have zero width, so each row can carry these values without showing
            ' them.
            .Columns.Add("No", 0, HorizontalAlignment.Right)
            .Columns.Add("請求年月", 68, HorizontalAlignment.Center)
            .Columns.Add("診療年月", 68, HorizontalAlignment.Center)
            .Columns.Add("社国", 40, HorizontalAlignment.Center)
            .Columns.Add("カルテ番号", 80, HorizontalAlignment.Left)
            .Columns.Add("氏名", 100, HorizontalAlignment.Left)
            .Columns.Add("診療科", 100, HorizontalAlignment.Left)
            .Columns.Add("入外", 40, HorizontalAlignment.Left)
            .Columns.Add("種別", 54, HorizontalAlignment.Left)
            .Columns.Add("保険", 68, HorizontalAlignment.Left)
            .Columns.Add("公費①", 68, HorizontalAlignment.Left)
            .Columns.Add("公費②", 68, HorizontalAlignment.Left)
            .Columns.Add("公費③", 68, HorizontalAlignment.Left)
            .Columns.Add("公費④", 68, HorizontalAlignment.Left)
            .Columns.Add("増減点数", 80, HorizontalAlignment.Right)
            .Columns.Add("増減金額", 68, HorizontalAlignment.Right)
            .Columns.Add("増減食事", 68, HorizontalAlignment.Right)
            .Columns.Add("事由", 68, HorizontalAlignment.Left)
            .Columns.Add("初再診", 68, HorizontalAlignment.Right)
            .Columns.Add("医学管理", 68, HorizontalAlignment.Right)
            .Columns.Add("在宅", 68, HorizontalAlignment.Right)
            .Columns.Add("投薬", 68, HorizontalAlignment.Right)
            .Columns.Add("注射", 68, HorizontalAlignment.Right)
            .Columns.Add("処置", 68, HorizontalAlignment.Right)
            .Columns.Add("手術麻酔", 68, HorizontalAlignment.Right)
            .Columns.Add("検査", 68, HorizontalAlignment.Right)
            .Columns.Add("画像診断", 68, HorizontalAlignment.Right)
            .Columns.Add("その他", 68, HorizontalAlignment.Right)
            .Columns.Add("入院", 68, HorizontalAlignment.Right)
            .Columns.Add("食事", 68, HorizontalAlignment.Right)
            .Columns.Add("RecNo", 0, HorizontalAlignment.Right)
        End With

        cmbKamei.Items.Clear()
        ' This entry becomes index 0, which the clear handler selects as the default. Empty
        ' KameiRyaku entries are skipped.
        cmbKamei.Items.Add("指定しない")
        For i = 0 To UBound(KameiRyaku)
            If KameiRyaku(i) <> "" Then
                cmbKamei.Items.Add(KameiRyaku(i))
            End If
        Next i

        '条件クリア
        SateiInfoReViewFlag = False
        ' This must follow the combo fill, because the handler sets SelectedIndex to 0 and that
        ' needs at least one item.
        btnJyokenClear.PerformClick()


        Timer_DispRezeptCheck.Enabled = True
    End Sub

    ''' <summary>
    ''' Resets the filters to their defaults: the all-info radio, no boxes ticked, the first combo
    ''' entry and empty text boxes.
    ''' </summary>
    Private Sub JyokenClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJyokenClear.Click
        rdiInfoAll.Checked = True
        chkSyaho.Checked = False
        chkKokuho.Checked = False
        chkGairai.Checked = False
        chkNyuin.Checked = False

        cmbKamei.SelectedIndex = 0

        chkSateiA.Checked = False
        chkSateiB.Checked = False
        chkSateiC.Checked = False
        chkSateiD.Checked = False

        txtKarteNo.Text = ""
        txtName.Text = ""
        txtSateiItem.Text = ""

        txtTen10.Text = ""
        txtTen13.Text = ""
        txtTen14.Text = ""
        txtTen20.Text = ""
        txtTen30.Text = ""
        txtTen40.Text = ""
        txtTen50.Text = ""
        txtTen60.Text = ""
        txtTen70.Text = ""
        txtTen80.Text = ""
        txtTen90.Text = ""
        txtTen97.Text = ""
        txtTenTotal.Text = ""
    End Sub

End Class
