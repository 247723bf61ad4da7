' Reads and writes the program's settings and shared data as plain text files, loading them into
' module-level variables and into controls on Form_Main. PCIni_Read sets MainFolder to either
' ProcFolder or NetworkFolder, and SetupIni_Read sets it again. Every other path is built from
' MainFolder, and the per-user files also use UserID, so PC.ini must be read before the rest.
' Readers parse "key = value" lines with one Select Case per key, and writers print the same keys,
' so the key strings must match on both sides. Setup.ini, User.ini and Schedule.dat get a
' timestamped backup copy on each save, and their write times are recorded with FileLastUpdateGet
' for FileLastUpdateCheck to compare later.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Text
Module Module_FileInOut


    ''' <summary>
    ''' Records the current last-write time of a file named in ER3_NetFiles. ER3_NetFiles and
    ''' ER3_NetFilesLastUpate are parallel arrays: the index where the name matches is the index
    ''' whose time is stored. A missing file, or a name not in ER3_NetFiles, leaves every stored
    ''' time untouched. Only the first matching entry is updated.
    ''' </summary>
    Public Sub FileLastUpdateGet(ByVal FileName As String)
        If File.Exists(MainFolder & FileName) = False Then Exit Sub
        Dim i As Integer
        For i = 0 To UBound(ER3_NetFiles)
            If ER3_NetFiles(i) = FileName Then
                ER3_NetFilesLastUpate(i) = File.GetLastWriteTime(MainFolder & FileName)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Compares the time stored by FileLastUpdateGet with the file's current write time. It returns
    ''' False only when the file exists, its name is in ER3_NetFiles and the two times differ. A
    ''' missing file, an unlisted name and an equal time all return True. The return type is Object,
    ''' so callers get a boxed Boolean.
    ''' </summary>
    Public Function FileLastUpdateCheck(ByVal FileName As String) As Object
        Dim i As Integer
        If File.Exists(MainFolder & FileName) = False Then Return True

        For i = 0 To UBound(ER3_NetFiles)
            If ER3_NetFiles(i) = FileName Then
                ' The stored value is compared with the string form of the write time. Under
                ' Option Strict Off, VB converts between the two, so the result depends on both
                ' sides formatting the same way in the current culture.
                If ER3_NetFilesLastUpate(i) = File.GetLastWriteTime(MainFolder & FileName).ToString Then
                    Return True
                Else
                    Return False
                End If
            End If
        Next

        '常に書き込んでいるファイルなど、管理リストにないファイルは常に変化している
        Return True
    End Function

    ''' <summary>
    ''' Writes the three machine settings to PC.ini in ProcFolder, not in MainFolder, because PC.ini
    ''' is what decides MainFolder. OpenMode.Output creates the file or empties it first. The
    ''' padding before "=" is only layout, since PCIni_Read trims both sides.
    ''' </summary>
    Public Sub PCIni_Write()
        Dim FNum As Integer
        FNum = FreeFile()
        FileOpen(FNum, ProcFolder & "PC.ini", OpenMode.Output)

        PrintLine(FNum, "PC_Flag    = " & AdminPC)
        PrintLine(FNum, "Multi_User = " & MultiUser)
        ' The extra vbCrLf adds a blank line after the last entry. Readers skip that line because
        ' it has no "=".
        PrintLine(FNum, "Net_Folder = " & NetworkFolder & vbCrLf)

        FileClose(FNum)
    End Sub
    ''' <summary>
    ''' Loads AdminPC, MultiUser and NetworkFolder from PC.ini, then picks MainFolder from them.
    ''' When PC.ini is missing, the sub returns before that choice, so MainFolder keeps whatever
    ''' value it had.
    ''' </summary>
    Public Sub PCIni_Read()

        Dim rec As String
        Dim recs() As String
        Dim io() As String

        If File.Exists(ProcFolder & "PC.ini") = False Then Exit Sub

        ' Code page 0 is the system's default ANSI code page. Every reader in this module decodes
        ' with it, so files read back correctly only on machines that share that code page.
        Dim enc As Encoding = Encoding.GetEncoding(0)
        recs = File.ReadAllLines(ProcFolder & "PC.ini", enc)
        Dim st As String

        For Each rec In recs
            ' Lines without "=" are skipped, such as blank lines. This guarantees that io(1)
            ' exists below.
            If InStr(rec, "=") < 1 Then Continue For
            ' Only the text between the first and second "=" becomes the value. For the line
            ' "Net_Folder = a=b", io(1) is "a" after trimming, and everything after the second "="
            ' is dropped.
            io = Split(rec, "=")

            io(0) = Trim(io(0))
            io(1) = Trim(io(1))
            st = io(0)
            ' Keys are matched exactly and case-sensitively. Unknown keys are ignored, and when a
            ' key appears twice the last value read wins.
            Select Case st
                Case "PC_Flag"
                    AdminPC = io(1)
                Case "Multi_User"
                    MultiUser = io(1)
                Case "Net_Folder"
                    NetworkFolder = io(1)
            End Select
        Next

        ' MultiUser is compared as the string "0". Exactly "0" keeps data in the local ProcFolder.
        ' Any other value, including an empty one, points MainFolder at NetworkFolder.
        If MultiUser = "0" Then
            MainFolder = ProcFolder
        Else
            MainFolder = NetworkFolder
        End If
    End Sub

    ''' <summary>
    ''' Saves the shared settings to Setup.ini in MainFolder, copies the file to a timestamped
    ''' backup, and records its write time. Each key printed here has a matching Case in
    ''' SetupIni_Read, so a new setting must be added to both.
    ''' </summary>
    Public Sub SetupIni_Write()
        Dim FNum As Integer
        FNum = FreeFile()
        FileOpen(FNum, MainFolder & "Setup.ini", OpenMode.Output)

        PrintLine(FNum, "IDProcessing           = " & IDProcessing)
        PrintLine(FNum, "IDSplitStr             = " & IDSplitStr)
        PrintLine(FNum, "IDSplitNo              = " & IDSplitNo)
        PrintLine(FNum, "IDSplitUse1            = " & IDSplitUse1)
        PrintLine(FNum, "IDSplitItem1           = " & IDSplitItem1)
        PrintLine(FNum, "IDSplitUse2            = " & IDSplitUse2)
        PrintLine(FNum, "IDSplitItem2           = " & IDSplitItem2)
        PrintLine(FNum, "IDRange1St             = " & IDRange1St)
        PrintLine(FNum, "IDRange1Ed             = " & IDRange1Ed)
        PrintLine(FNum, "IDRange2Use            = " & IDRange2Use)
        PrintLine(FNum, "IDRange2St             = " & IDRange2St)
        PrintLine(FNum, "IDRange2Ed             = " & IDRange2Ed)
        PrintLine(FNum, "IDRange2Item           = " & IDRange2Item)
        PrintLine(FNum, "IDRange3Use            = " & IDRange3Use)
        PrintLine(FNum, "IDRange3St             = " & IDRange3St)
        PrintLine(FNum, "IDRange3Ed             = " & IDRange3Ed)
        PrintLine(FNum, "IDRange3Item           = " & IDRange3Item)
        PrintLine(FNum, "IDDeleteZero           = " & IDDeleteZero)
        PrintLine(FNum, "IDOtherDeleteZero      = " & IDOtherDeleteZero)

        PrintLine(FNum, "SchedulePeriodCommon   = " & SchedulePeriodCommon)
        PrintLine(FNum, "SchedulePeriodPrivate  = " & SchedulePeriodPrivate)

        PrintLine(FNum, "MsgGetRangeSt          = " & MsgGetRangeSt)
        PrintLine(FNum, "MsgGetRangeEd          = " & MsgGetRangeEd)
        PrintLine(FNum, "MsgGetSecondLock       = " & MsgGetSecondLock)
        PrintLine(FNum, "MsgGetSecond           = " & MsgGetSecond)
        PrintLine(FNum, "MsgDeleteAfterPass     = " & MsgDeleteAfterPass)
        PrintLine(FNum, "MsgDeleteAfterDay      = " & MsgDeleteAfterDay)
        PrintLine(FNum, "MsgDeleteAfterRead     = " & MsgDeleteAfterRead)

        PrintLine(FNum, "CSDisplayItem          = " & CSDisplayItem)
        PrintLine(FNum, "CSIDItem               = " & CSIDItem)
        PrintLine(FNum, "CSIDProcessing         = " & CSIDProcessing)
        PrintLine(FNum, "CSOutPatientItem       = " & CSOutPatientItem)
        PrintLine(FNum, "CSOutPatientItemStr    = " & CSOutPatientItemStr)
        PrintLine(FNum, "CSInPatientItem        = " & CSInPatientItem)
        PrintLine(FNum, "CSInPatientItemStr     = " & CSInPatientItemStr)
        PrintLine(FNum, "CSDPCPatientItem       = " & CSDPCPatientItem)
        PrintLine(FNum, "CSDPCPatientItemStr    = " & CSDPCPatientItemStr)
        PrintLine(FNum, "CSSinryoNengetuItem    = " & CSSinryoNengetuItem)
        PrintLine(FNum, "CSName                 = " & CSName)

        PrintLine(FNum, "ReadTenken_Jyuran      = " & ReadTenken_Jyuran)
        PrintLine(FNum, "ReadOther_Seikyu       = " & ReadOther_Seikyu)
        PrintLine(FNum, "ReadOther_Jyuran       = " & ReadOther_Jyuran)
        PrintLine(FNum, "ReadOther_Name         = " & ReadOther_Name)

        FileClose(FNum)

        Dim DT As Date
        Dim io As String
        DT = Now
        ' The backup name is Now's string form with "/" removed, the space turned into "_" and ":"
        ' removed, so its shape follows the culture's date format. File.Copy is called without
        ' overwrite, so a backup with the same name must not already exist.
        io = Replace(Replace(Replace(DT.ToString, "/", ""), " ", "_"), ":", "")
        File.Copy(MainFolder & "Setup.ini", MainFolder & "Setup_" & io & ".ini")

        ' The time is recorded after writing and copying, so it matches the file just written.
        ' FileLastUpdateCheck for Setup.ini then returns True until the file is written again.
        FileLastUpdateGet("Setup.ini")

    End Sub
    '
    Public Sub SetupIni_Read()

        Dim rec As String
        Dim recs() As String
        Dim io() As String
        If File.Exists(MainFolder & "Setup.ini") = False Then Exit Sub

        Dim enc As Encoding = Encoding.GetEncoding(0)
        recs = File.ReadAllLines(MainFolder & "Setup.ini", enc)
        Dim st As String
        For Each rec In recs
            If InStr(rec, "=") < 1 Then Continue For
            io = Split(rec, "=")
            io(0) = Trim(io(0))
            io(1) = Trim(io(1))
            st = io(0)
            Select Case st
                Case "IDProcessing"
                    ' IDProcessing is the only value converted explicitly. CInt throws on
                    ' non-numeric text, including an empty value, which stops the read partway
                    ' through. Every other value is assigned as text and converted implicitly to
                    ' its variable's type under Option Strict Off.
                    IDProcessing = CInt(io(1))
                Case "IDSplitStr"
                    IDSplitStr = io(1)
                Case "IDSplitNo"
                    IDSplitNo = io(1)
                Case "IDSplitUse1"
                    IDSplitUse1 = io(1)
                Case "IDSplitItem1"
                    IDSplitItem1 = io(1)
                Case "IDSplitUse2"
                    IDSplitUse2 = io(1)
                Case "IDSplitItem2"
                    IDSplitItem2 = io(1)
                Case "IDRange1St"
                    IDRange1St = io(1)
                Case "IDRange1Ed"
                    IDRange1Ed = io(1)
                Case "IDRange2Use"
                    IDRange2Use = io(1)
                Case "IDRange2St"
                    IDRange2St = io(1)
                Case "IDRange2Ed"
                    IDRange2Ed = io(1)
                Case "IDRange2Item"
                    IDRange2Item = io(1)
                Case "IDRange3Use"
                    IDRange3Use = io(1)
                Case "IDRange3St"
                    IDRange3St = io(1)
                Case "IDRange3Ed"
                    IDRange3Ed = io(1)
                Case "IDRange3Item"
                    IDRange3Item = io(1)
                    '
                Case "IDDeleteZero"
                    IDDeleteZero = io(1)
                Case "IDOtherDeleteZero"
                    IDOtherDeleteZero = io(1)
                    '
                    '
                Case "SchedulePeriodCommon"
                    SchedulePeriodCommon = io(1)
                Case "SchedulePeriodPrivate"
                    SchedulePeriodPrivate = io(1)
                    '
                Case "MsgGetRangeSt"
                    MsgGetRangeSt = io(1)
                Case "MsgGetRangeEd"
                    MsgGetRangeEd = io(1)
                Case "MsgGetSecondLock"
                    MsgGetSecondLock = io(1)
                Case "MsgGetSecond"
                    MsgGetSecond = io(1)
                Case "MsgDeleteAfterPass"
                    MsgDeleteAfterPass = io(1)
                Case "MsgDeleteAfterDay"
                    MsgDeleteAfterDay = io(1)
                Case "MsgDeleteAfterRead"
                    MsgDeleteAfterRead = io(1)
                    '
                Case "CSDisplayItem"
                    CSDisplayItem = io(1)
                Case "CSIDItem"
                    CSIDItem = io(1)
                Case "CSIDProcessing"
                    CSIDProcessing = io(1)
                Case "CSOutPatientItem"
                    CSOutPatientItem = io(1)
                Case "CSOutPatientItemStr"
                    CSOutPatientItemStr = io(1)
                Case "CSInPatientItem"
                    CSInPatientItem = io(1)
                Case "CSInPatientItemStr"
                    CSInPatientItemStr = io(1)
                Case "CSDPCPatientItem"
                    CSDPCPatientItem = io(1)
                Case "CSDPCPatientItemStr"
                    CSDPCPatientItemStr = io(1)
                Case "CSSinryoNengetuItem"
                    CSSinryoNengetuItem = io(1)
                Case "CSName"
                    CSName = io(1)
                    '
                Case "ReadTenken_Jyuran"
                    ReadTenken_Jyuran = io(1)
                Case "ReadOther_Seikyu"
                    ReadOther_Seikyu = io(1)
                Case "ReadOther_Jyuran"
                    ReadOther_Jyuran = io(1)
                Case "ReadOther_Name"
                    ReadOther_Name = io(1)

            End Select

        Next
        ' Recording the time right after reading lets a later FileLastUpdateCheck return False if
        ' the file has been rewritten since.
        FileLastUpdateGet("Setup.ini")

        ' MainFolder is chosen again from MultiUser. Setup.ini has no MultiUser key, so this
        ' repeats PCIni_Read's choice using the value already loaded.
        If MultiUser = "0" Then
            MainFolder = ProcFolder
        Else
            MainFolder = NetworkFolder
        End If

    End Sub

    ''' <summary>
    ''' Writes one user's personal settings to user\&lt;UserID&gt;.ini under MainFolder. These
    ''' include folders, window flags and sizes, panel layout read live from Form_Main, search and
    ''' check arrays, history, the lsvKarteNoList rows, and personal schedule and task lines.
    ''' SetupUserIni_Read has a Case for each key written here, and it also accepts Private_ToDo and
    ''' Private_ToDoMonthly.
    ''' </summary>
    Public Sub SetupUserIni_Write()


        Dim FNum As Integer
        FNum = FreeFile()
        FileOpen(FNum, MainFolder & "user\" & UserID & ".ini", OpenMode.Output)


        ' The four import folders are written only when UserAdminFlag is set. SetupUserIni_Read
        ' never resets these variables, so when a non-admin's file omits them, the values already
        ' in memory stay.
        If UserAdminFlag Then


            PrintLine(FNum, "Folder_MasterImport          = " & Folder_MasterImport)
            PrintLine(FNum, "Folder_RezeptImport          = " & Folder_RezeptImport)
            PrintLine(FNum, "Folder_SateiImport           = " & Folder_SateiImport)
            PrintLine(FNum, "Folder_CheckSystemListImport = " & Folder_CheckSystemListImport & vbCrLf)

        End If

        PrintLine(FNum, "Folder_RezeptListFolder          = " & Folder_RezeptListFolder & vbCrLf)
        PrintLine(FNum, "Folder_SearchListFolder          = " & Folder_SearchListFolder)
        PrintLine(FNum, "Folder_SateiHenreiListFolder     = " & Folder_SateiHenreiListFolder & vbCrLf)

        PrintLine(FNum, "Folder_SateiListFolder           = " & Folder_SateiListFolder & vbCrLf)


        PrintLine(FNum, "Folder_MasterSearchListFolder    = " & Folder_MasterSearchListFolder)
        PrintLine(FNum, "Folder_MasterSelectListFolder    = " & Folder_MasterSelectListFolder)
        ' This key is written with narrower padding than its neighbours. That is harmless, because
        ' the reader trims the key.
        PrintLine(FNum, "Win_MainViewInfoAreaRight    = " & Win_MainViewInfoAreaRight & vbCrLf)



        PrintLine(FNum, "Win_SyokiFlag        = " & Win_SyokiFlag)
        PrintLine(FNum, "Win_NikkeiFlag       = " & Win_NikkeiFlag)
        PrintLine(FNum, "Win_JyuranFlag       = " & Win_JyuranFlag)
        PrintLine(FNum, "Win_SateiFlag        = " & Win_SateiFlag)
        PrintLine(FNum, "Win_SikakuFlag       = " & Win_SikakuFlag)
        PrintLine(FNum, "Win_JyusinbiFlag     = " & Win_JyusinbiFlag)
        PrintLine(FNum, "Win_HutangakuFlag    = " & Win_HutangakuFlag)
        PrintLine(FNum, "Win_SateiViewFlag    = " & Win_SateiViewFlag)
        PrintLine(FNum, "Win_CSDataFlag       = " & Win_CSDataFlag)

        PrintLine(FNum, "Win_MainSize         = " & Win_MainSize)
        PrintLine(FNum, "Win_SyokiSize        = " & Win_SyokiSize)
        PrintLine(FNum, "Win_NikkeiSize       = " & Win_NikkeiSize)
        PrintLine(FNum, "Win_JyuranSize       = " & Win_JyuranSize)
        PrintLine(FNum, "Win_SateiSize        = " & Win_SateiSize)
        PrintLine(FNum, "Win_SikakuSize       = " & Win_SikakuSize)
        PrintLine(FNum, "Win_JyusinbiSize     = " & Win_JyusinbiSize)
        PrintLine(FNum, "Win_HutangakuSize    = " & Win_HutangakuSize)
        PrintLine(FNum, "Win_SateiViewSize    = " & Win_SateiViewSize)
        PrintLine(FNum, "Win_CSDataSize       = " & Win_CSDataSize)
        PrintLine(FNum, "Win_RezeMemoSize     = " & Win_RezeMemoSize)

        PrintLine(FNum, "Win_SyokiDPCType     = " & Win_SyokiDPCType)
        PrintLine(FNum, "Win_JyuranSyakoku    = " & Win_JyuranSyakoku)
        PrintLine(FNum, "Win_JyuranNyugai     = " & Win_JyuranNyugai)
        PrintLine(FNum, "Win_JyuranTanni      = " & Win_JyuranTanni)
        PrintLine(FNum, "Win_NikkeiSyoryaku   = " & Win_NikkeiSyoryaku)
        PrintLine(FNum, "Win_NikkeiNyugai     = " & Win_NikkeiNyugai)
        PrintLine(FNum, "Win_NikkeiDTanni     = " & Win_NikkeiDTanni)
        PrintLine(FNum, "Win_NikkeiTanni      = " & Win_NikkeiTanni & vbCrLf)

        ' In the file these keys carry a "FIL_" prefix that the variable names lack, and the later
        ' keys carry "SET_". The reader matches the prefixed keys, so the prefixes must stay.
        PrintLine(FNum, "FIL_RezeptRead_BackMonth_Idx = " & RezeptRead_BackMonth_Idx)
        PrintLine(FNum, "FIL_RezeptRead_InfoMonth_Idx = " & RezeptRead_InfoMonth_Idx)
        PrintLine(FNum, "FIL_RezeptRead_SateiReadFlag = " & RezeptRead_SateiReadFlag)
        PrintLine(FNum, "FIL_RezeptRead_TenkenReadFlag = " & RezeptRead_TenkenReadFlag & vbCrLf)

        PrintLine(FNum, "SET_TekiyoKukuri       = " & TekiyoKukuri)
        PrintLine(FNum, "SET_TekiyoSanteiDays   = " & TekiyoSanteiDays)
        PrintLine(FNum, "SET_TekiyoDispAll      = " & TekiyoDispAll)

        PrintLine(FNum, "SET_FunctionKeyGuide   = " & FunctionKeyGuide)

        PrintLine(FNum, "SET_RyoyoKyuhuHyoji    = " & RyoyoKyuhuHyoji)

        PrintLine(FNum, "SET_RezeMemo_FileSelect   = " & RezeMemo_FileSelect)
        PrintLine(FNum, "SET_RezeMemo_FileImportFolder    = " & RezeMemo_FileImportFolder & vbCrLf)

        'パネル表示

        PrintLine(FNum, "PNL_RezeptReference_Height  = " & Form_Main.pnlRezeptReference.Height)
        ' Panel height and visibility are read from the controls at save time. Visible is written
        ' as Boolean text, "True" or "False", which the reader converts back by implicit
        ' conversion.
        PrintLine(FNum, "PNL_RezeptReference_Visible = " & Form_Main.pnlRezeptReference.Visible)

        PrintLine(FNum, "PNL_FilterList_Height       = " & Form_Main.pnlFilterList.Height)
        PrintLine(FNum, "PNL_FilterList_Visible      = " & Form_Main.pnlFilterList.Visible)

        PrintLine(FNum, "PNL_CommentInput_Height     = " & Form_Main.pnlCommentInput.Height)
        PrintLine(FNum, "PNL_CommentInput_Visible    = " & Form_Main.pnlCommentInput.Visible)

        ' The key says StringSearch but holds pnlSearchHistory's values. The reader maps the same
        ' key to the same panel, so the two sides must change together.
        PrintLine(FNum, "PNL_StringSearch_Height     = " & Form_Main.pnlSearchHistory.Height)
        PrintLine(FNum, "PNL_StringSearch_Visible    = " & Form_Main.pnlSearchHistory.Visible)

        PrintLine(FNum, "PNL_SateiHenreiInfo_Height  = " & Form_Main.pnlSateiHenreiInfo.Height)
        PrintLine(FNum, "PNL_SateiHenreiInfo_Visible = " & Form_Main.pnlSateiHenreiInfo.Visible)

        PrintLine(FNum, "PNL_KarteNoList_Height        = " & Form_Main.pnlKarteNoList.Height)
        PrintLine(FNum, "PNL_KarteNoList_Visible       = " & Form_Main.pnlKarteNoList.Visible)

        PrintLine(FNum, "PNL_SearchList_Height       = " & Form_Main.pnlSearchList.Height)
        PrintLine(FNum, "PNL_SearchList_Visible      = " & Form_Main.pnlSearchList.Visible)

        PrintLine(FNum, "PNL_Message_Height          = " & Form_Main.pnlMessage.Height)
        PrintLine(FNum, "PNL_Message_Visible         = " & Form_Main.pnlMessage.Visible)

        PrintLine(FNum, "PNL_Schedule_Height         = " & Form_Main.pnlSchedule.Height)
        PrintLine(FNum, "PNL_Schedule_Visible        = " & Form_Main.pnlSchedule.Visible & vbCrLf)

        PrintLine(FNum, "OPT_KarteSearchDefault        = " & KarteSearchDefault & vbCrLf)

        Dim i As Integer
        ' Every element is written, including empty ones. The reader fills slot 0 first, so an
        ' empty leading entry is overwritten by the next value on load.
        For i = 0 To UBound(SearchSelectList)
            PrintLine(FNum, "SRC_SelectList      = " & SearchSelectList(i))
        Next
        For i = 0 To UBound(SearchSelectStr)
            PrintLine(FNum, "SRC_SelectStr       = " & SearchSelectStr(i))
        Next
        PrintLine(FNum, "")

        PrintLine(FNum, "SH_CheckFlag         = " & SateiHenreiCheck)
        PrintLine(FNum, "SH_CheckCode         = " & SateiHenreiCheckCode)
        PrintLine(FNum, "SH_CheckSIH00001     = " & SateiHenreiHiOptSIH00001)
        PrintLine(FNum, "SH_CheckSIH00002     = " & SateiHenreiHiOptSIH00002)

        ' Each SH_CheckSIHKA and SH_CheckSIH6 key is written once per array element. The reader
        ' rebuilds each array by appending these lines in file order.
        For i = 0 To UBound(SateiHenreiHiOptSIHKA001)
            PrintLine(FNum, "SH_CheckSIHKA001     = " & SateiHenreiHiOptSIHKA001(i))
        Next
        For i = 0 To UBound(SateiHenreiHiOptSIHKA002)
            PrintLine(FNum, "SH_CheckSIHKA002     = " & SateiHenreiHiOptSIHKA002(i))
        Next
        For i = 0 To UBound(SateiHenreiHiOptSIHKA003)
            PrintLine(FNum, "SH_CheckSIHKA003     = " & SateiHenreiHiOptSIHKA003(i))
        Next
        For i = 0 To UBound(SateiHenreiHiOptSIHKA004)
            PrintLine(FNum, "SH_CheckSIHKA004     = " & SateiHenreiHiOptSIHKA004(i))
        Next
        For i = 0 To UBound(SateiHenreiHiOptSIHKA005)
            PrintLine(FNum, "SH_CheckSIHKA005     = " & SateiHenreiHiOptSIHKA005(i))
        Next
        For i = 0 To UBound(SateiHenreiHiOptSIH60001)
            PrintLine(FNum, "SH_CheckSIH60001     = " & SateiHenreiHiOptSIH60001(i))
        Next
        For i = 0 To UBound(SateiHenreiHiOptSIH60002)
            PrintLine(FNum, "SH_CheckSIH60002     = " & SateiHenreiHiOptSIH60002(i))
        Next

        PrintLine(FNum, "")

        ' Each history entry gets its own line. SearchHistoryCount is then saved as-is under a
        ' separate key, not recomputed from the array.
        For i = 0 To UBound(SearchHistory)
            PrintLine(FNum, "SearchHistory       = " & SearchHistory(i))
        Next
        PrintLine(FNum, "SearchHistory_Count = " & SearchHistoryCount & vbCrLf)

        ' Each row is saved as sub-items 1 to 3 joined by commas. Column 0, the row number, is not
        ' saved because the reader recreates it. A comma inside a sub-item would shift the fields
        ' when the file is read back.
        If Form_Main.lsvKarteNoList.Items.Count <> 0 Then
            Dim j As Integer
            For j = 0 To Form_Main.lsvKarteNoList.Items.Count - 1
                PrintLine(FNum, "KarteNoList         = " & Form_Main.lsvKarteNoList.Items(j).SubItems(1).Text & "," & Form_Main.lsvKarteNoList.Items(j).SubItems(2).Text & "," & Form_Main.lsvKarteNoList.Items(j).SubItems(3).Text)
            Next
            PrintLine(FNum, "")
        End If

        Dim dat As String
        Dim datr As String

        ' Unlike the search arrays above, empty entries are skipped here. An array holding only
        ' its empty slot 0 therefore writes no line.
        For Each dat In ScheduleUser
            If dat <> "" Then PrintLine(FNum, "Private_Schedule = " & dat)
        Next
        For Each dat In TaskUser
            If dat <> "" Then PrintLine(FNum, "Private_Task = " & dat)
        Next
        For Each dat In TaskMonthly
            If dat <> "" Then PrintLine(FNum, "Private_TaskMonthly = " & dat)
        Next
        For Each datr In RisekiTeikei
            If datr <> "" Then PrintLine(FNum, "Private_RisekiTeikei = " & datr)
        Next

        FileClose(FNum)
    End Sub
    ''' <summary>
    ''' Loads user\&lt;UserID&gt;.ini into the personal settings and directly into Form_Main's
    ''' panels and lsvKarteNoList. It resets each list array to one empty slot and clears the list
    ''' view first, so list data is rebuilt from the file rather than merged. Scalar settings
    ''' missing from the file keep their previous values. If the file does not exist, the sub
    ''' returns before any reset.
    ''' </summary>
    Public Sub SetupUserIni_Read()

        If File.Exists(MainFolder & "user\" & UserID & ".ini") = False Then Exit Sub

        Dim rec As String
        Dim recs() As String
        Dim io() As String


        Dim enc As Encoding = Encoding.GetEncoding(0)
        recs = File.ReadAllLines(MainFolder & "user\" & UserID & ".ini", enc)
        Dim st As String
        ' ReDim to (0) leaves one empty element, and the append branches below read an empty slot
        ' 0 as "no items yet". For example, values "a" and "b" give slot 0 = "a", then ReDim
        ' Preserve to two elements and slot 1 = "b".
        ReDim SearchSelectList(0)
        ReDim SearchSelectStr(0)
        ReDim SateiHenreiHiOptSIHKA001(0)
        ReDim SateiHenreiHiOptSIHKA002(0)
        ReDim SateiHenreiHiOptSIHKA003(0)
        ReDim SateiHenreiHiOptSIHKA004(0)
        ReDim SateiHenreiHiOptSIHKA005(0)
        ReDim SateiHenreiHiOptSIH60001(0)
        ReDim SateiHenreiHiOptSIH60002(0)

        ReDim SearchHistory(0)
        ReDim ScheduleUser(0)
        ReDim TaskUser(0)
        ReDim TaskMonthly(0)
        ReDim RisekiTeikei(0)

        ' The list is cleared before the loop so that the row numbers computed for KarteNoList
        ' lines start again from 1.
        Form_Main.lsvKarteNoList.Items.Clear()
        For Each rec In recs
            If InStr(rec, "=") < 1 Then Continue For
            io = Split(rec, "=")
            io(0) = Trim(io(0))
            io(1) = Trim(io(1))
            st = io(0)
            Select Case st
                Case "Folder_MasterImport"
                    Folder_MasterImport = io(1)
                Case "Folder_RezeptImport"
                    Folder_RezeptImport = io(1)
                Case "Folder_SateiImport"
                    Folder_SateiImport = io(1)
                    '
                Case "Folder_CheckSystemListImport"
                    Folder_CheckSystemListImport = io(1)
                    '
                    '
                Case "Folder_RezeptListFolder"
                    Folder_RezeptListFolder = io(1)
                Case "Folder_SearchListFolder"
                    Folder_SearchListFolder = io(1)
                Case "Folder_SateiHenreiListFolder"
                    Folder_SateiHenreiListFolder = io(1)
                    '
                Case "Folder_SateiListFolder"
                    Folder_SateiListFolder = io(1)
                    '
                Case "Folder_MasterSearchListFolder"
                    Folder_MasterSearchListFolder = io(1)
                Case "Folder_MasterSelectListFolder"
                    Folder_MasterSelectListFolder = io(1)
                Case "Win_MainViewInfoAreaRight"

                    Win_MainViewInfoAreaRight = io(1)
                    '
                Case "Win_SyokiFlag"
                    Win_SyokiFlag = io(1)
                Case "Win_NikkeiFlag"
                    Win_NikkeiFlag = io(1)
                Case "Win_JyuranFlag"
                    Win_JyuranFlag = io(1)
                Case "Win_SateiFlag"
                    Win_SateiFlag = io(1)
                Case "Win_SikakuFlag"
                    Win_SikakuFlag = io(1)
                Case "Win_JyusinbiFlag"
                    Win_JyusinbiFlag = io(1)
                Case "Win_HutangakuFlag"
                    Win_HutangakuFlag = io(1)
                Case "Win_SateiViewFlag"
                    Win_SateiViewFlag = io(1)
                Case "Win_CSDataFlag"
                    Win_CSDataFlag = io(1)
                    '
                Case "Win_MainSize"
                    Win_MainSize = io(1)
                Case "Win_SyokiSize"
                    Win_SyokiSize = io(1)
                Case "Win_NikkeiSize"
                    Win_NikkeiSize = io(1)
                Case "Win_JyuranSize"
                    Win_JyuranSize = io(1)
                Case "Win_SateiSize"
                    Win_SateiSize = io(1)
                Case "Win_SikakuSize"
                    Win_SikakuSize = io(1)
                Case "Win_JyusinbiSize"
                    Win_JyusinbiSize = io(1)
                Case "Win_HutangakuSize"
                    Win_HutangakuSize = io(1)
                Case "Win_SateiViewSize"
                    Win_SateiViewSize = io(1)
                Case "Win_CSDataSize"
                    Win_CSDataSize = io(1)
                Case "Win_RezeMemoSize"
                    Win_RezeMemoSize = io(1)

                Case "Win_SyokiDPCType"
                    Win_SyokiDPCType = io(1)
                Case "Win_JyuranSyakoku"
                    Win_JyuranSyakoku = io(1)
                Case "Win_JyuranNyugai"
                    Win_JyuranNyugai = io(1)
                Case "Win_JyuranTanni"
                    Win_JyuranTanni = io(1)
                Case "Win_NikkeiSyoryaku"
                    Win_NikkeiSyoryaku = io(1)
                Case "Win_NikkeiNyugai"
                    Win_NikkeiNyugai = io(1)
                Case "Win_NikkeiDTanni"
                    Win_NikkeiDTanni = io(1)
                Case "Win_NikkeiTanni"
                    Win_NikkeiTanni = io(1)


                Case "FIL_RezeptRead_BackMonth_Idx"
                    RezeptRead_BackMonth_Idx = io(1)
                Case "FIL_RezeptRead_InfoMonth_Idx"
                    RezeptRead_InfoMonth_Idx = io(1)
                Case "FIL_RezeptRead_SateiReadFlag"
                    RezeptRead_SateiReadFlag = io(1)
                Case "FIL_RezeptRead_TenkenReadFlag"
                    RezeptRead_TenkenReadFlag = io(1)

                    '
                Case "SET_TekiyoKukuri"
                    TekiyoKukuri = io(1)
                Case "SET_TekiyoSanteiDays"
                    TekiyoSanteiDays = io(1)
                Case "SET_TekiyoDispAll"
                    TekiyoDispAll = io(1)
                Case "SET_FunctionKeyGuide"
                    FunctionKeyGuide = io(1)

                Case "SET_RyoyoKyuhuHyoji"
                    RyoyoKyuhuHyoji = io(1)

                Case "SET_RezeMemo_FileSelect"
                    RezeMemo_FileSelect = io(1)
                Case "SET_RezeMemo_FileImportFolder"
                    RezeMemo_FileImportFolder = io(1)

                    '
                Case "PNL_RezeptReference_Height"
                    ' Height and Visible are set from the text by implicit conversion. A
                    ' non-numeric Height, or a Visible value that is not Boolean text, throws and
                    ' stops the rest of the file from loading.
                    Form_Main.pnlRezeptReference.Height = io(1)
                Case "PNL_RezeptReference_Visible"
                    Form_Main.pnlRezeptReference.Visible = io(1)

                Case "PNL_FilterList_Height"
                    Form_Main.pnlFilterList.Height = io(1)
                Case "PNL_FilterList_Visible"
                    Form_Main.pnlFilterList.Visible = io(1)

                Case "PNL_CommentInput_Height"
                    Form_Main.pnlCommentInput.Height = io(1)
                Case "PNL_CommentInput_Visible"
                    Form_Main.pnlCommentInput.Visible = io(1)

                Case "PNL_StringSearch_Height"
                    Form_Main.pnlSearchHistory.Height = io(1)
                Case "PNL_StringSearch_Visible"
                    Form_Main.pnlSearchHistory.Visible = io(1)

                Case "PNL_SateiHenreiInfo_Height"
                    Form_Main.pnlSateiHenreiInfo.Height = io(1)
                Case "PNL_SateiHenreiInfo_Visible"
                    Form_Main.pnlSateiHenreiInfo.Visible = io(1)


                Case "PNL_KarteNoList_Height"
                    Form_Main.pnlKarteNoList.Height = io(1)
                Case "PNL_KarteNoList_Visible"
                    Form_Main.pnlKarteNoList.Visible = io(1)


                Case "PNL_SearchList_Height"
                    Form_Main.pnlSearchList.Height = io(1)
                Case "PNL_SearchList_Visible"
                    Form_Main.pnlSearchList.Visible = io(1)

                Case "PNL_Message_Height"
                    Form_Main.pnlMessage.Height = io(1)
                Case "PNL_Message_Visible"
                    Form_Main.pnlMessage.Visible = io(1)

                Case "PNL_Schedule_Height"
                    Form_Main.pnlSchedule.Height = io(1)
                Case "PNL_Schedule_Visible"
                    Form_Main.pnlSchedule.Visible = io(1)

                Case "OPT_KarteSearchDefault"
                    KarteSearchDefault = io(1)
                Case "SRC_SelectList"
                    ' The first value fills the empty slot 0, and each later value grows the array
                    ' by one with ReDim Preserve. If the first value is itself empty, the next
                    ' value overwrites it.
                    If SearchSelectList(0) = "" Then
                        SearchSelectList(0) = io(1)
                    Else
                        ReDim Preserve SearchSelectList(UBound(SearchSelectList) + 1)
                        SearchSelectList(UBound(SearchSelectList)) = io(1)
                    End If

                Case "SRC_SelectStr"
                    If SearchSelectStr(0) = "" Then
                        SearchSelectStr(0) = io(1)
                    Else
                        ReDim Preserve SearchSelectStr(UBound(SearchSelectStr) + 1)
                        SearchSelectStr(UBound(SearchSelectStr)) = io(1)
                    End If

                Case "SH_CheckFlag"
                    SateiHenreiCheck = io(1)
                Case "SH_CheckCode"
                    SateiHenreiCheckCode = io(1)
                Case "SH_CheckSIH00001"
                    SateiHenreiHiOptSIH00001 = io(1)
                Case "SH_CheckSIH00002"
                    SateiHenreiHiOptSIH00002 = io(1)
                Case "SH_CheckSIHKA001"
                    ' This is the same append rule written the other way round: the array grows
                    ' only when slot 0 already holds something, and the value is then stored at
                    ' the last index. With the values "" and "x", the array ends as {"x"}.
                    If SateiHenreiHiOptSIHKA001(0) <> "" Then
                        ReDim Preserve SateiHenreiHiOptSIHKA001(UBound(SateiHenreiHiOptSIHKA001) + 1)
                    End If
                    SateiHenreiHiOptSIHKA001(UBound(SateiHenreiHiOptSIHKA001)) = io(1)
                Case "SH_CheckSIHKA002"
                    If SateiHenreiHiOptSIHKA002(0) <> "" Then
                        ReDim Preserve SateiHenreiHiOptSIHKA002(UBound(SateiHenreiHiOptSIHKA002) + 1)
                    End If
                    SateiHenreiHiOptSIHKA002(UBound(SateiHenreiHiOptSIHKA002)) = io(1)
                Case "SH_CheckSIHKA003"
                    If SateiHenreiHiOptSIHKA003(0) <> "" Then
                        ReDim Preserve SateiHenreiHiOptSIHKA003(UBound(SateiHenreiHiOptSIHKA003) + 1)
                    End If
                    SateiHenreiHiOptSIHKA003(UBound(SateiHenreiHiOptSIHKA003)) = io(1)
                Case "SH_CheckSIHKA004"
                    If SateiHenreiHiOptSIHKA004(0) <> "" Then
                        ReDim Preserve SateiHenreiHiOptSIHKA004(UBound(SateiHenreiHiOptSIHKA004) + 1)
                    End If
                    SateiHenreiHiOptSIHKA004(UBound(SateiHenreiHiOptSIHKA004)) = io(1)
                Case "SH_CheckSIHKA005"
                    If SateiHenreiHiOptSIHKA005(0) <> "" Then
                        ReDim Preserve SateiHenreiHiOptSIHKA005(UBound(SateiHenreiHiOptSIHKA005) + 1)
                    End If
                    SateiHenreiHiOptSIHKA005(UBound(SateiHenreiHiOptSIHKA005)) = io(1)
                Case "SH_CheckSIH60001"
                    If SateiHenreiHiOptSIH60001(0) <> "" Then
                        ReDim Preserve SateiHenreiHiOptSIH60001(UBound(SateiHenreiHiOptSIH60001) + 1)
                    End If
                    SateiHenreiHiOptSIH60001(UBound(SateiHenreiHiOptSIH60001)) = io(1)
                Case "SH_CheckSIH60002"
                    If SateiHenreiHiOptSIH60002(0) <> "" Then
                        ReDim Preserve SateiHenreiHiOptSIH60002(UBound(SateiHenreiHiOptSIH60002) + 1)
                    End If
                    SateiHenreiHiOptSIH60002(UBound(SateiHenreiHiOptSIH60002)) = io(1)

                Case "SearchHistory"
                    If SearchHistory(0) = "" Then
                        SearchHistory(0) = io(1)
                    Else
                        ReDim Preserve SearchHistory(UBound(SearchHistory) + 1)
                        SearchHistory(UBound(SearchHistory)) = io(1)
                    End If
                ' The count comes from its own key, not from the number of SearchHistory lines
                ' read.
                Case "SearchHistory_Count"
                    SearchHistoryCount = io(1)
                Case "KarteNoList"
                    Dim i As Integer
                    '変数宣言
                    Dim datas() As String   'データ
                    '変数へ読込
                    i = Form_Main.lsvKarteNoList.Items.Count + 1
                    ' datas must have at least two fields, because datas(1) is read. The third
                    ' field is optional, and an empty sub-item is added when it is missing, so
                    ' every row has three sub-items. Any fields beyond the third are ignored.
                    datas = Split(io(1), ",")
                    Dim lvi As ListViewItem
                    '１レコードを定義するクラス
                    lvi = New ListViewItem(i)
                    With Form_Main.lsvKarteNoList
                        .Items.Add(lvi)
                        '１レコードに追加するデータを定義
                        lvi.SubItems.Add(datas(0))
                        lvi.SubItems.Add(datas(1))
                        If UBound(datas) = 2 Then
                            lvi.SubItems.Add(datas(2))
                        Else
                            lvi.SubItems.Add("")
                        End If

                    End With
                Case "Private_Schedule"
                    If ScheduleUser(0) = "" Then
                        ScheduleUser(0) = io(1)
                    Else
                        ReDim Preserve ScheduleUser(UBound(ScheduleUser) + 1)
                        ScheduleUser(UBound(ScheduleUser)) = io(1)
                    End If
                ' Private_ToDo loads into the same array as Private_Task. SetupUserIni_Write
                ' always writes Private_Task, so the file uses only that key after its next save;
                ' Private_ToDoMonthly works the same way.
                Case "Private_Task", "Private_ToDo"
                    If TaskUser(0) = "" Then
                        TaskUser(0) = io(1)
                    Else
                        ReDim Preserve TaskUser(UBound(TaskUser) + 1)
                        TaskUser(UBound(TaskUser)) = io(1)
                    End If
                Case "Private_TaskMonthly", "Private_ToDoMonthly"
                    If TaskMonthly(0) = "" Then
                        TaskMonthly(0) = io(1)
                    Else
                        ReDim Preserve TaskMonthly(UBound(TaskMonthly) + 1)
                        TaskMonthly(UBound(TaskMonthly)) = io(1)
                    End If
                Case "Private_RisekiTeikei"
                    If RisekiTeikei(0) = "" Then
                        RisekiTeikei(0) = io(1)
                    Else
                        ReDim Preserve RisekiTeikei(UBound(RisekiTeikei) + 1)
                        RisekiTeikei(UBound(RisekiTeikei)) = io(1)
                    End If

            End Select

        Next
        ' Columns are resized to their header widths once, after all rows have been added.
        Form_Main.lsvKarteNoList.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

    End Sub

    ''' <summary>
    ''' Writes UserData to User.ini, then makes a timestamped backup as SetupIni_Write does and
    ''' records the write time. UserData is indexed (field, user): each second-dimension index
    ''' becomes one line of seven comma-joined fields, the layout that ReadUserData builds.
    ''' </summary>
    Public Sub WriteUserData()
        Dim FNum As Integer
        FNum = FreeFile()
        FileOpen(FNum, MainFolder & "User.ini", OpenMode.Output)

        Dim dat As String
        Dim DT As Date
        Dim io As String
        Dim iString As Integer
        For iString = 0 To UBound(UserData, 2)
            ' Fields are joined without quoting. A comma inside a field would become an extra
            ' column when the file is read back.
            dat = UserData(0, iString) & "," & UserData(1, iString) & "," & UserData(2, iString) & "," & UserData(3, iString) & "," & UserData(4, iString) & "," & UserData(5, iString) & "," & UserData(6, iString)
            PrintLine(FNum, dat)
        Next
        FileClose(FNum)

        DT = Now
        io = Replace(Replace(Replace(DT.ToString, "/", ""), " ", "_"), ":", "")
        File.Copy(MainFolder & "User.ini", MainFolder & "User_" & io & ".ini")

        FileLastUpdateGet("User.ini")

    End Sub
    ''' <summary>
    ''' Rebuilds UserData from User.ini and sets AdminName from it. If the first line contains no
    ''' comma, the sub returns and UserData stays unchanged.
    ''' </summary>
    Public Sub ReadUserData()


        If File.Exists(MainFolder & "User.ini") = False Then Exit Sub

        Dim recs() As String
        Dim i As Integer
        Dim io() As String
        Dim iString As Integer

        Dim enc As Encoding = Encoding.GetEncoding(0)
        recs = File.ReadAllLines(MainFolder & "User.ini", enc)

        If InStr(recs(0), ",") = 0 Then Exit Sub
        ' UserData gets seven fields for each line of the file, blank lines included. Every line
        ' must split into at least seven fields because io(0) to io(6) are read; a shorter line
        ' stops the load with an index error.
        ReDim UserData(6, UBound(recs))
        For iString = 0 To UBound(recs)

            io = Split(recs(iString), ",")
            For i = 0 To 6
                ' When field 1 is the mark "〇", field 2 becomes AdminName, and if several lines
                ' have the mark the last one wins. VB's And does not short-circuit, so io(1) is
                ' evaluated on every pass of the inner loop, not only when i is 1.
                If i = 1 And io(1) = "〇" Then AdminName = io(2)
                UserData(i, iString) = io(i)
            Next
        Next
        FileLastUpdateGet("User.ini")
    End Sub

    ''' <summary>
    ''' Rewrites Schedule.dat with only the ScheduleAllUser entries that are still inside
    ''' SchedulePeriodCommon months, then backs the file up and records its time. The first field of
    ''' each entry must begin with a "yyyy/MM" year and month. That month is moved forward by the
    ''' period plus one month and compared with the current month.
    ''' </summary>
    Public Sub ScheduleAllUser_Write()

        Dim FNum As Integer
        FNum = FreeFile()
        Dim nowYM As String
        ' The code relies on the first seven characters of today's date text being "yyyy/MM". The
        ' comparison below is a string comparison, so both sides need that exact shape for string
        ' order to match calendar order.
        nowYM = Mid$(Today, 1, 7)
        Dim addYear As Integer
        Dim addMonth As Integer
        ' For example, a SchedulePeriodCommon of 14 gives addYear = 1 and addMonth = 2. Since
        ' addMonth is at most 11, the month below never passes 24, and one subtraction of 12
        ' always brings it back into range.
        addYear = Int(SchedulePeriodCommon / 12)
        addMonth = SchedulePeriodCommon Mod 12
        Dim baseYM As String
        baseYM = ""

        FileOpen(FNum, MainFolder & "Schedule.dat", OpenMode.Output)

        ' When slot 0 is empty, the file is still created with no lines and is still backed up.
        If ScheduleAllUser(0) <> "" Then
            Dim recs() As String
            Dim i As Integer

            For i = 0 To UBound(ScheduleAllUser)
                recs = Split(ScheduleAllUser(i), ",")
                Dim addYM_yyyy As Integer
                Dim addYM_mm As Integer

                addYM_yyyy = CInt(Mid$(recs(0), 1, 4)) + addYear
                ' Continuing the example, an entry in month 11 gives 11 + 2 + 1 = 14. That rolls
                ' over to month 2, with the year advanced by 2: one from addYear and one from the
                ' rollover.
                addYM_mm = CInt(Mid$(recs(0), 6, 2)) + addMonth + 1
                If addYM_mm > 12 Then
                    addYM_yyyy = addYM_yyyy + 1
                    addYM_mm = addYM_mm - 12
                End If
                baseYM = addYM_yyyy & "/" & ZeroStr(addYM_mm, 2, 0)

                ' An entry is kept only while its shifted month is later than the current month.
                ' When the two are equal, the entry is dropped.
                If baseYM > nowYM Then
                    PrintLine(FNum, ScheduleAllUser(i))
                End If
            Next
        End If

        FileClose(FNum)

        Dim DT As Date
        Dim io As String
        DT = Now
        io = Replace(Replace(Replace(DT.ToString, "/", ""), " ", "_"), ":", "")
        File.Copy(MainFolder & "Schedule.dat", MainFolder & "Schedule_" & io & ".dat")

        FileLastUpdateGet("Schedule.dat")

    End Sub

    ''' <summary>
    ''' Replaces ScheduleAllUser with the lines of Schedule.dat. An empty file gives UBound -1, so
    ''' the array keeps its previous contents, but the write time is still recorded.
    ''' </summary>
    Public Sub ScheduleAllUser_Read()
        If File.Exists(MainFolder & "Schedule.dat") = False Then Exit Sub

        Dim recs() As String
        Dim enc As Encoding = Encoding.GetEncoding(0)
        recs = File.ReadAllLines(MainFolder & "Schedule.dat", enc)

        If Not UBound(recs) < 0 Then
            ReDim ScheduleAllUser(UBound(recs))
            ScheduleAllUser = recs
        End If
        FileLastUpdateGet("Schedule.dat")
    End Sub

    ''' <summary>
    ''' Writes the non-empty Filter_Data entries to user\&lt;UserID&gt;.flt, one per line. Empty
    ''' entries are dropped, so reading the file back yields a compacted array. Unlike the shared
    ''' files, this file gets no backup and no recorded time.
    ''' </summary>
    Public Sub FilterData_Write()

        Dim FNum As Integer
        FNum = FreeFile()
        FileOpen(FNum, MainFolder & "user\" & UserID & ".flt", OpenMode.Output)
        Dim i As Integer

        For i = 0 To UBound(Filter_Data)
            If Filter_Data(i) <> "" Then PrintLine(FNum, Filter_Data(i))
        Next

        FileClose(FNum)

    End Sub
    ''' <summary>
    ''' Replaces Filter_Data with the file's lines, one element per line. For an empty file, UBound
    ''' is -1 and ReDim to -1 gives a zero-length array, so code that reads element 0 must allow for
    ''' that.
    ''' </summary>
    Public Sub FilterData_Read()
        If File.Exists(MainFolder & "user\" & UserID & ".flt") = False Then Exit Sub

        Dim recs() As String
        Dim enc As Encoding = Encoding.GetEncoding(0)
        recs = File.ReadAllLines(MainFolder & "user\" & UserID & ".flt", enc)
        Dim i As Integer
        ReDim Filter_Data(UBound(recs))
        For i = 0 To UBound(recs)
            Filter_Data(i) = recs(i)
        Next

    End Sub

    ''' <summary>
    ''' Uses the same scheme as FilterData_Write, with user\&lt;UserID&gt;.rmm and RezeMemo_Data.
    ''' Empty entries are not written, and the file gets no backup.
    ''' </summary>
    Public Sub RezeMemoData_Write()

        '2015/09/11　個人用ファイル保存機能追加

        Dim FNum As Integer
        FNum = FreeFile()
        FileOpen(FNum, MainFolder & "user\" & UserID & ".rmm", OpenMode.Output)
        Dim i As Integer

        For i = 0 To UBound(RezeMemo_Data)
            If RezeMemo_Data(i) <> "" Then PrintLine(FNum, RezeMemo_Data(i))
        Next

        FileClose(FNum)

    End Sub
    ''' <summary>
    ''' Mirrors FilterData_Read for the .rmm file. An empty file leaves RezeMemo_Data with zero
    ''' length.
    ''' </summary>
    Public Sub RezeMemoData_Read()

        '2015/09/11　個人用ファイル保存機能追加

        If File.Exists(MainFolder & "user\" & UserID & ".rmm") = False Then Exit Sub

        Dim recs() As String
        Dim enc As Encoding = Encoding.GetEncoding(0)
        recs = File.ReadAllLines(MainFolder & "user\" & UserID & ".rmm", enc)
        Dim i As Integer
        ReDim RezeMemo_Data(UBound(recs))
        For i = 0 To UBound(recs)
            RezeMemo_Data(i) = recs(i)
        Next

    End Sub

End Module
