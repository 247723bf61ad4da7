''' <summary>
''' プログラムを開始してレセプトをメイン画面に出すまでのテスト用の手順（開始・ログイン、ファイル＞レセプトファイルを開く）。
''' </summary>
Public Module ClaimScreen

    ''' <summary>TestData の７種類の結合マスター。</summary>
    Public ReadOnly Masters() As String = {"ER3MST_B.mst", "ER3MST_Z.mst", "ER3MST_S.mst", "ER3MST_Y.mst", "ER3MST_T.mst", "ER3MST_C.mst", "ER3MST_K.mst"}

    ''' <summary>マスターを読み込む（ReadMasterRezeptFlag = 0 の Form_ReadRezeptAndMaster）。</summary>
    Public Sub ReadMasters()
        ' ReadMasterRezeptFlag is a shared setting, so it has to be set before the form is created
        ' and shown. With 0 the form reads the masters.
        ReadMasterRezeptFlag = 0
        Using f As New Form_ReadRezeptAndMaster
            ' ShowDialog blocks until the form closes, so the caller must queue replies in Dialogs
            ' beforehand for every modal window that appears while reading. Otherwise each one is
            ' logged as UNEXPECTED and closed after the watcher's wait.
            f.ShowDialog()
        End Using
    End Sub

    ''' <summary>Form_OpenRezept で請求年月と縦覧の月数を選んで［OK］を押す返事。</summary>
    Public Function OpenMonth(ByVal Nengetu As String, ByVal BackMonth As Integer, ByVal Satei As Boolean) As Action(Of Form)
        ' The watcher calls this reply during its Tick, passing the modal form. If the form is not
        ' a Form_OpenRezept, the cast throws, and the watcher records it as UNEXPECTED ERROR and
        ' closes the form.
        Return Sub(f As Form)
                   Dim o As Form_OpenRezept = DirectCast(f, Form_OpenRezept)
                   o.cmbNengetu.SelectedItem = Nengetu
                   ' BackMonth is an index into cmbBackMonth, so 0 selects the first entry and 1
                   ' the next (one earlier month also read).
                   o.cmbBackMonth.SelectedIndex = BackMonth
                   o.chkSateiRead.Checked = Satei
                   o.btnOK.PerformClick()
               End Sub
    End Function

    ''' <summary>リストの全セルの文字（行は改行、列は | で区切る）。</summary>
    Public Function ListText(ByVal l As ListView) As String
        ' For example, two rows with sub-items "1","A" and "2","B" give "1|A" & vbLf & "2|B". An
        ' empty list gives "".
        Return String.Join(vbLf, l.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))))
    End Function

    ''' <summary>
    ''' 新しいデータフォルダ（PC.ini、User.ini、マスターと Pieces）でプログラムを開始し、0001 でログインしたメイン画面を返す。
    ''' Dialogs の記録はそのあと消す。画面は広く（既定の 1024 幅で情報エリアを広げると Mono の ScrollableControl が例外を出す）。
    ''' </summary>
    Public Function StartProgram(ByVal ParamArray Pieces() As String) As Form_Main
        ' The fixed base (PC.ini, User.ini and the seven masters) always comes first, and Pieces
        ' only adds to it, for example a Rezept_Tenken folder.
        TestEnv.NewDataFolder({"PC.ini", "User.ini"}.Concat(Masters).Concat(Pieces).ToArray())
        ' This has to be assigned before Start, because Start creates the main form and runs its
        ' Load.
        Win_MainSize = "0,0,1770,750"
        ' These two queued replies answer the login prompts shown during Load: first the user ID,
        ' then the password.
        Dim Main As Form_Main = AppStart.Start("0001", "admin")
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        ' Clearing here means tests that index Seen count from the first dialog they cause
        ' themselves.
        Dialogs.Reset()
        Return Main
    End Function

    ''' <summary>
    ''' プログラムを開始し、TestData の Folder のレセプトファイル（付加情報付き）を Rezept_Tenken に置いて、
    ''' 請求年月 Nengetu を開く。開いたメイン画面を返す。
    ''' </summary>
    Public Function OpenClaims(ByVal Folder As String, ByVal Nengetu As String, Optional ByVal BackMonth As Integer = 0, Optional ByVal Satei As Boolean = False) As Form_Main
        Dim Main As Form_Main = StartProgram()
        ' Every file of the test folder goes straight into Rezept_Tenken. ProcFolder ends with a
        ' backslash, which is why plain concatenation works here.
        For Each Src In Directory.GetFiles(TestEnv.Data(Folder))
            File.Copy(Src, ProcFolder & "Rezept_Tenken\" & Path.GetFileName(Src))
        Next
        ' The reply must be queued before the click, because the menu handler opens the modal
        ' Form_OpenRezept and does not return until that form closes.
        Dialogs.Answer(OpenMonth(Nengetu, BackMonth, Satei))
        Main.mnuFileRezeptOpen.PerformClick()
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        Return Main
    End Function

    ''' <summary>コントロールの Protected な OnXxx を呼んでイベントを起こす（利用者の操作の代わり）。</summary>
    Public Sub Raise(ByVal c As Control, ByVal Method As String, ByVal e As EventArgs)
        ' GetMethod looks only at members declared on Control, such as "OnClick". A name not found
        ' there returns Nothing, and the Invoke then throws.
        GetType(Control).GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

End Module
