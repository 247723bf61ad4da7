''' <summary>
''' レセプトを開いてメイン画面に出すまでのテスト用の手順（マスター読込、ファイル＞レセプトファイルを開く）。
''' </summary>
Public Module ClaimScreen

    ''' <summary>TestData の７種類の結合マスター。</summary>
    Public ReadOnly Masters() As String = {"ER3MST_B.mst", "ER3MST_Z.mst", "ER3MST_S.mst", "ER3MST_Y.mst", "ER3MST_T.mst", "ER3MST_C.mst", "ER3MST_K.mst"}

    ''' <summary>マスターを読み込む（ReadMasterRezeptFlag = 0 の Form_ReadRezeptAndMaster）。</summary>
    Public Sub ReadMasters()
        ReadMasterRezeptFlag = 0
        Using f As New Form_ReadRezeptAndMaster
            f.ShowDialog()
        End Using
    End Sub

    ''' <summary>Form_OpenRezept で請求年月と縦覧の月数を選んで［OK］を押す返事。</summary>
    Public Function OpenMonth(ByVal Nengetu As String, ByVal BackMonth As Integer, ByVal Satei As Boolean) As Action(Of Form)
        Return Sub(f As Form)
                   Dim o As Form_OpenRezept = DirectCast(f, Form_OpenRezept)
                   o.cmbNengetu.SelectedItem = Nengetu
                   o.cmbBackMonth.SelectedIndex = BackMonth
                   o.chkSateiRead.Checked = Satei
                   o.btnOK.PerformClick()
               End Sub
    End Function

    ''' <summary>リストの全セルの文字（行は改行、列は | で区切る）。</summary>
    Public Function ListText(ByVal l As ListView) As String
        Return String.Join(vbLf, l.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))))
    End Function

    ''' <summary>
    ''' メイン画面（既定インスタンス）。表示はしない（開始処理の Load は通さない）。レセ計の日付ラベルの一覧は
    ''' Load が作るものなので、まだなければ同じように作る。
    ''' </summary>
    Public Function MainForm() As Form_Main
        Dim f As Form_Main = My.MyProject.Forms.Form_Main
        For Each Name In {"GDay", "NDay"}
            Dim Field = GetType(Form_Main).GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If Field.GetValue(f) Is Nothing Then
                Field.SetValue(f, Enumerable.Range(1, 31).Select(Function(d) CType(f.Controls.Find("lbl" & Name & d, True)(0), Label)).ToList())
            End If
        Next
        Return f
    End Function

    ''' <summary>
    ''' 新しいデータフォルダの Rezept_Tenken に TestData の Folder のレセプトファイル（付加情報付き）を置き、マスターを読んで
    ''' 請求年月 Nengetu を開く。開いたメイン画面を返す。
    ''' </summary>
    Public Function OpenClaims(ByVal Folder As String, ByVal Nengetu As String, Optional ByVal BackMonth As Integer = 0) As Form_Main
        Dim Dir As String = TestEnv.NewDataFolder(Masters)
        For Each Src In Directory.GetFiles(TestEnv.Data(Folder))
            File.Copy(Src, Path.Combine(Dir, "Rezept_Tenken", Path.GetFileName(Src)))
        Next
        ReadMasters()
        Dim Main As Form_Main = MainForm()
        Dialogs.Answer(OpenMonth(Nengetu, BackMonth, False))
        Main.mnuFileRezeptOpen.PerformClick()
        Return Main
    End Function

End Module
