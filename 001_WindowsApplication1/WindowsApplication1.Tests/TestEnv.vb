''' <summary>
''' テスト用のデータフォルダ。毎回新しいフォルダを一時フォルダの下に作り、
''' ProcFolder・MainFolder・NetworkFolder をそこへ向ける（PathYenCheck と同じ末尾の \ 付き。MONO_IOMAP=all が \ を読み替える）。
''' </summary>
Public Module TestEnv

    ''' <summary>
    ''' Holds the previous folder so the next call can delete it, which keeps only one test data
    ''' folder at a time.
    ''' </summary>
    Private LastDir As String = ""

    ''' <summary>出力フォルダの TestData（テストデータの元）。</summary>
    Public ReadOnly Property TestData As String
        Get
            ' TestData sits in the test's output folder and is only copied from, never written to.
            Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TestData")
        End Get
    End Property

    ''' <summary>
    ''' 新しいデータフォルダを作り、設定＞フォルダー設定が作るサブフォルダ（Master, Rezept_Tenken, Rezept_Seikyu,
    ''' Rezept_Satei, user）を用意して、Pieces（TestData 内の相対パス。ファイルまたはフォルダ）を同じ相対パスへコピーする。
    ''' 例：NewDataFolder("PC.ini", "User.ini", "ER3MST_B.mst")。戻り値はフォルダ（末尾 \ なし）。
    ''' </summary>
    Public Function NewDataFolder(ByVal ParamArray Pieces() As String) As String
        '前に作ったフォルダは消す
        If LastDir <> "" AndAlso Directory.Exists(LastDir) Then Directory.Delete(LastDir, True)
        ' 12 hex characters of a new GUID keep folder names apart between calls and runs.
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "er3test_" & Guid.NewGuid().ToString("N").Substring(0, 12))
        For Each SubDir In {"Master", "Rezept_Tenken", "Rezept_Seikyu", "Rezept_Satei", "user"}
            Directory.CreateDirectory(Path.Combine(Dir, SubDir))
        Next
        For Each Piece In Pieces
            ' Each piece keeps its relative path, so a piece "Master\a.mst" lands in
            ' Dir\Master\a.mst.
            CopyPiece(Path.Combine(TestData, Piece), Path.Combine(Dir, Piece))
        Next
        ' All three folders point at the same place, with the trailing separator that PathYenCheck
        ' adds. MultiUser "0" is the single-user setting.
        Module_Setting.ProcFolder = Module_Tools.PathYenCheck(Dir)
        Module_Setting.MainFolder = Module_Setting.ProcFolder
        Module_Setting.NetworkFolder = Module_Setting.ProcFolder
        Module_Setting.MultiUser = "0"
        LastDir = Dir
        Return Dir
    End Function

    ''' <summary>TestData 内のファイルのフルパス。</summary>
    Public Function Data(ByVal RelPath As String) As String
        Return Path.Combine(TestData, RelPath)
    End Function

    ''' <summary>
    ''' Dialogs.Answer に渡す返事：ファイルを開くダイアログ（Mono の FileDialog フォーム）のファイル名欄に
    ''' Paths を入れて［開く］を押す。
    ''' </summary>
    Public Function PickFiles(ByVal ParamArray Paths() As String) As Action(Of Form)
        'フォルダの指定がないと Mono のダイアログはデスクトップから始め、それがないと［保存］で知らせを出す
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Return Sub(f As Form)
                   ' The file-name box is the first combo box the user can type into (DropDown
                   ' style) on the dialog.
                   Dim NameBox = f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                   If Paths.Length = 1 Then
                       NameBox.Text = Paths(0)
                   Else
                       ' Several files are each quoted and joined by spaces, as in "a.uke"
                       ' "b.uke".
                       NameBox.Text = String.Join(" ", Paths.Select(Function(p) """" & p & """"))
                   End If
                   ' Pressing the dialog's AcceptButton confirms the choice, the same as the open
                   ' button.
                   f.AcceptButton.PerformClick()
               End Sub
    End Function

    Private Sub CopyPiece(ByVal Source As String, ByVal Target As String)
        ' Folders are copied recursively. File copies create the parent folder first, and
        ' File.Copy throws if the target already exists.
        If Directory.Exists(Source) Then
            Directory.CreateDirectory(Target)
            For Each Entry In Directory.GetFileSystemEntries(Source)
                CopyPiece(Entry, Path.Combine(Target, Path.GetFileName(Entry)))
            Next
        Else
            Directory.CreateDirectory(Path.GetDirectoryName(Target))
            File.Copy(Source, Target)
        End If
    End Sub

End Module
