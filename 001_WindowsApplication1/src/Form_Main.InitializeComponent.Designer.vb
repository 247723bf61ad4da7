Partial Class Form_Main
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileRezeptOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileRezeptOpenDirect = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileResume = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileSuspend = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileSaveRezeptList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileSaveFilterList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileSaveErrorList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileSaveSateiHenreiList = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFilePrintCheckComment = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFilePrintRezeptForCheck = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFilePrintWindow = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileEnd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInspection = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInspectionAfterCheckNext = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInspectionAfterCheckBefore = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuInspectionNext = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInspectionBefore = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuInspectionNextDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInspectionBeforeDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuInspectionReturnReferenceSource = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInspectionNoReturnReferenceSource = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuInspectionChangeAllStatus = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewTensuranSyobyoDisplay = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewRyoyoSyokujiNoDisplay = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewSinkuLimit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewTekiyoRenbanAsterisk = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewTekiyoAllDisp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewTRanSanteiDisp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewHutanKubun = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewFunctionGuideNoDisplay = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuViewDPCCodingDisplay = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuViewSyokiDisplay = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewNikkeiDislay = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewJyuranDisplay = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewSateiInfoDisplay = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewTensuDetails = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuViewSikakuKakuninDislay = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewJyusinbiDislay = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewHutangakuDislay = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuViewRezeptCode = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuViewInfoAreaRight = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewInfoAreaMax = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSearchKarteNo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSearchName = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSearchKanaName = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSearchBirthday = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSearchHokenNo = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSearchFilterSet = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSearchFilterRelease = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSearchStr = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSearchMasterSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTool = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolMessage = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuToolSchedule = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolTask = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolCalc = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolRiseki = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuToolAddUp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSettingPassword = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSettingUser = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSettingFolder = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSettingMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSettingRezept = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSettingImportSatei = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSettingSchedule = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSettingOther = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSettingUserOption = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSettingSikiri = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSettingSateiHenrei = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpDisplay = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHelpLimitRelease = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpSikiri = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHelpVersion = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.tss_lblDateToday = New System.Windows.Forms.ToolStripStatusLabel
        Me.tss_lblTimeNow = New System.Windows.Forms.ToolStripStatusLabel
        Me.tss_pgbProgress = New System.Windows.Forms.ToolStripProgressBar
        Me.tss_lblStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.lsvTekiyo = New System.Windows.Forms.ListView
        Me.cmnuTekiyo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuTekiyoCopyCode = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuTekiyoCopyContents = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuTekiyoMasterSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlSyokujiSeikatu = New System.Windows.Forms.Panel
        Me.Panel59 = New System.Windows.Forms.Panel
        Me.lblNGenmen = New System.Windows.Forms.Label
        Me.lblN970B2 = New System.Windows.Forms.Label
        Me.lblN970B1 = New System.Windows.Forms.Label
        Me.Label320 = New System.Windows.Forms.Label
        Me.lblNSeikatuKijyun = New System.Windows.Forms.Label
        Me.Panel58 = New System.Windows.Forms.Panel
        Me.lblN970A4 = New System.Windows.Forms.Label
        Me.lblN970A3 = New System.Windows.Forms.Label
        Me.lblN970A2 = New System.Windows.Forms.Label
        Me.lblN970A1 = New System.Windows.Forms.Label
        Me.Panel57 = New System.Windows.Forms.Panel
        Me.Label311 = New System.Windows.Forms.Label
        Me.Label313 = New System.Windows.Forms.Label
        Me.Label314 = New System.Windows.Forms.Label
        Me.lblSyokuKijyun = New System.Windows.Forms.Label
        Me.Label308 = New System.Windows.Forms.Label
        Me.pnlRyoyoKyuhu = New System.Windows.Forms.Panel
        Me.Panel65 = New System.Windows.Forms.Panel
        Me.lblK4SyokujiHyojyun = New System.Windows.Forms.Label
        Me.lblK3SyokujiHyojyun = New System.Windows.Forms.Label
        Me.lblK4SyokujiSeikyuKin = New System.Windows.Forms.Label
        Me.lblK3SyokujiSeikyuKin = New System.Windows.Forms.Label
        Me.lblK4SyokujiKai = New System.Windows.Forms.Label
        Me.lblK3SyokujiKai = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.lblK2SyokujiHyojyun = New System.Windows.Forms.Label
        Me.lblK1SyokujiHyojyun = New System.Windows.Forms.Label
        Me.lblHOSyokujiHyojyun = New System.Windows.Forms.Label
        Me.lblK2SyokujiSeikyuKin = New System.Windows.Forms.Label
        Me.lblK1SyokujiSeikyuKin = New System.Windows.Forms.Label
        Me.lblHOSyokujiSeikyuKin = New System.Windows.Forms.Label
        Me.lblK2SyokujiKai = New System.Windows.Forms.Label
        Me.lblK1SyokujiKai = New System.Windows.Forms.Label
        Me.lblHOSyokujiKai = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Panel64 = New System.Windows.Forms.Panel
        Me.lblK4KouhiKakkoKin = New System.Windows.Forms.Label
        Me.lblK3KouhiKakkoKin = New System.Windows.Forms.Label
        Me.lblK2KouhiKakkoKin = New System.Windows.Forms.Label
        Me.lblK1KouhiKakkoKin = New System.Windows.Forms.Label
        Me.lblGenMenYuuyo = New System.Windows.Forms.Label
        Me.lblK4HutanKin = New System.Windows.Forms.Label
        Me.lblK3HutanKin = New System.Windows.Forms.Label
        Me.lblK4SeikyuTen = New System.Windows.Forms.Label
        Me.lblK3SeikyuTen = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.lblHOKouhiKakkoKin = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.lblHutanLabel = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.lblK2HutanKin = New System.Windows.Forms.Label
        Me.lblK1HutanKin = New System.Windows.Forms.Label
        Me.lblHOHutanKin = New System.Windows.Forms.Label
        Me.lblK2SeikyuTen = New System.Windows.Forms.Label
        Me.lblK1SeikyuTen = New System.Windows.Forms.Label
        Me.lblHOSeikyuTen = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.pnlSyobyoran = New System.Windows.Forms.Panel
        Me.pnlDPCSindangun = New System.Windows.Forms.Panel
        Me.cmnuDPC = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuDPCCodeCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuDPCKubunCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuDPCMasterSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.lblKouhi2NissuuDPC = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.lblKouhi1NissuuDPC = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.lblHokenNissuuDPC = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.lblDPCTenki = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.lblDPCOutDate = New System.Windows.Forms.Label
        Me.lblDPCInDate = New System.Windows.Forms.Label
        Me.lblDPCSubSyobyoICD = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.lblDPCSyobyoICD = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.lblDPCSubSyobyoName = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.lblDPCSyobyoName = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.lblDPCBunruiKubun = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.lblDPCBunrui = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.pnlSyobyo = New System.Windows.Forms.Panel
        Me.cmnuSyobyo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuSyobyoCodeCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSyobyoNameCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuSyobyoMasterSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.lsvSyobyo = New System.Windows.Forms.ListView
        Me.lblKouhi2Nissuu = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.lblKouhi1Nissuu = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.lblHokenNissuu = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.pnlLeftMain = New System.Windows.Forms.Panel
        Me.pnlTNyuin = New System.Windows.Forms.Panel
        Me.Panel55 = New System.Windows.Forms.Panel
        Me.lblN920K1 = New System.Windows.Forms.Label
        Me.Panel53 = New System.Windows.Forms.Panel
        Me.lblN9039K1 = New System.Windows.Forms.Label
        Me.lblN9035K1 = New System.Windows.Forms.Label
        Me.lblN9034K1 = New System.Windows.Forms.Label
        Me.lblN9033K1 = New System.Windows.Forms.Label
        Me.lblN9032K1 = New System.Windows.Forms.Label
        Me.lblN9031K1 = New System.Windows.Forms.Label
        Me.Panel52 = New System.Windows.Forms.Panel
        Me.lblN920HO = New System.Windows.Forms.Label
        Me.Label295 = New System.Windows.Forms.Label
        Me.Panel51 = New System.Windows.Forms.Panel
        Me.lblN9039HO = New System.Windows.Forms.Label
        Me.lblN9035HO = New System.Windows.Forms.Label
        Me.lblN9034HO = New System.Windows.Forms.Label
        Me.lblN9033HO = New System.Windows.Forms.Label
        Me.lblN9032HO = New System.Windows.Forms.Label
        Me.lblN9031HO = New System.Windows.Forms.Label
        Me.Label292 = New System.Windows.Forms.Label
        Me.Panel50 = New System.Windows.Forms.Panel
        Me.lsvNSKijyun = New System.Windows.Forms.ListView
        Me.lblNSinryojyo = New System.Windows.Forms.Label
        Me.lblNByoin = New System.Windows.Forms.Label
        Me.Panel49 = New System.Windows.Forms.Panel
        Me.lblNNyuinDay = New System.Windows.Forms.Label
        Me.Label241 = New System.Windows.Forms.Label
        Me.Label179 = New System.Windows.Forms.Label
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.lblN800YK1 = New System.Windows.Forms.Label
        Me.lblN800K1 = New System.Windows.Forms.Label
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.lblN800YHO = New System.Windows.Forms.Label
        Me.lblN800HO = New System.Windows.Forms.Label
        Me.Label189 = New System.Windows.Forms.Label
        Me.Label190 = New System.Windows.Forms.Label
        Me.Label191 = New System.Windows.Forms.Label
        Me.Panel33 = New System.Windows.Forms.Panel
        Me.lblN700YK1 = New System.Windows.Forms.Label
        Me.lblN700K1 = New System.Windows.Forms.Label
        Me.Panel34 = New System.Windows.Forms.Panel
        Me.lblN700YHO = New System.Windows.Forms.Label
        Me.lblN700HO = New System.Windows.Forms.Label
        Me.Label198 = New System.Windows.Forms.Label
        Me.Label199 = New System.Windows.Forms.Label
        Me.Label200 = New System.Windows.Forms.Label
        Me.Panel36 = New System.Windows.Forms.Panel
        Me.lblN600YK1 = New System.Windows.Forms.Label
        Me.lblN600K1 = New System.Windows.Forms.Label
        Me.Panel37 = New System.Windows.Forms.Panel
        Me.lblN600YHO = New System.Windows.Forms.Label
        Me.lblN600HO = New System.Windows.Forms.Label
        Me.Label207 = New System.Windows.Forms.Label
        Me.lblN600Name = New System.Windows.Forms.Label
        Me.Label209 = New System.Windows.Forms.Label
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.lblN500YK1 = New System.Windows.Forms.Label
        Me.lblN500K1 = New System.Windows.Forms.Label
        Me.Panel40 = New System.Windows.Forms.Panel
        Me.lblN500YHO = New System.Windows.Forms.Label
        Me.lblN500HO = New System.Windows.Forms.Label
        Me.Label216 = New System.Windows.Forms.Label
        Me.Label217 = New System.Windows.Forms.Label
        Me.Label218 = New System.Windows.Forms.Label
        Me.Panel42 = New System.Windows.Forms.Panel
        Me.lblN400YK1 = New System.Windows.Forms.Label
        Me.lblN400K1 = New System.Windows.Forms.Label
        Me.Panel43 = New System.Windows.Forms.Panel
        Me.lblN400YHO = New System.Windows.Forms.Label
        Me.lblN400HO = New System.Windows.Forms.Label
        Me.Label225 = New System.Windows.Forms.Label
        Me.Label226 = New System.Windows.Forms.Label
        Me.Label227 = New System.Windows.Forms.Label
        Me.Panel45 = New System.Windows.Forms.Panel
        Me.lblN331K1 = New System.Windows.Forms.Label
        Me.lblN321K1 = New System.Windows.Forms.Label
        Me.lblN311K1 = New System.Windows.Forms.Label
        Me.Panel46 = New System.Windows.Forms.Panel
        Me.lblN331HO = New System.Windows.Forms.Label
        Me.lblN321HO = New System.Windows.Forms.Label
        Me.lblN311HO = New System.Windows.Forms.Label
        Me.Label237 = New System.Windows.Forms.Label
        Me.Label238 = New System.Windows.Forms.Label
        Me.Label239 = New System.Windows.Forms.Label
        Me.Label240 = New System.Windows.Forms.Label
        Me.Panel48 = New System.Windows.Forms.Panel
        Me.lblN280K1 = New System.Windows.Forms.Label
        Me.lblN270K1 = New System.Windows.Forms.Label
        Me.lblN260K1 = New System.Windows.Forms.Label
        Me.lblN240K1 = New System.Windows.Forms.Label
        Me.lblN230K1 = New System.Windows.Forms.Label
        Me.lblN220K1 = New System.Windows.Forms.Label
        Me.lblN210K1 = New System.Windows.Forms.Label
        Me.Panel61 = New System.Windows.Forms.Panel
        Me.lblN280HO = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.lblN270HO = New System.Windows.Forms.Label
        Me.lblN260HO = New System.Windows.Forms.Label
        Me.Label263 = New System.Windows.Forms.Label
        Me.lblN240HO = New System.Windows.Forms.Label
        Me.lblN230HO = New System.Windows.Forms.Label
        Me.lblN220HO = New System.Windows.Forms.Label
        Me.lblN210HO = New System.Windows.Forms.Label
        Me.Label268 = New System.Windows.Forms.Label
        Me.Label269 = New System.Windows.Forms.Label
        Me.Label270 = New System.Windows.Forms.Label
        Me.Label271 = New System.Windows.Forms.Label
        Me.Label272 = New System.Windows.Forms.Label
        Me.Label273 = New System.Windows.Forms.Label
        Me.lblN140K1 = New System.Windows.Forms.Label
        Me.lblN140HO = New System.Windows.Forms.Label
        Me.Label277 = New System.Windows.Forms.Label
        Me.lblN130K1 = New System.Windows.Forms.Label
        Me.lblN130HO = New System.Windows.Forms.Label
        Me.lblN130Name = New System.Windows.Forms.Label
        Me.lblN110K1 = New System.Windows.Forms.Label
        Me.lblN110HO = New System.Windows.Forms.Label
        Me.lblSyosinN = New System.Windows.Forms.Label
        Me.pnlTGairai = New System.Windows.Forms.Panel
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.lblG800YK1 = New System.Windows.Forms.Label
        Me.lblG800K1 = New System.Windows.Forms.Label
        Me.lblG800SK1 = New System.Windows.Forms.Label
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.lblG800YHO = New System.Windows.Forms.Label
        Me.lblG800HO = New System.Windows.Forms.Label
        Me.lblG800SHO = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.lblG700YK1 = New System.Windows.Forms.Label
        Me.lblG700K1 = New System.Windows.Forms.Label
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.lblG700YHO = New System.Windows.Forms.Label
        Me.lblG700HO = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.lblG600YK1 = New System.Windows.Forms.Label
        Me.lblG600K1 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.lblG600YHO = New System.Windows.Forms.Label
        Me.lblG600HO = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.lblG600Name = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.lblG500YK1 = New System.Windows.Forms.Label
        Me.lblG500K1 = New System.Windows.Forms.Label
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.lblG500YHO = New System.Windows.Forms.Label
        Me.lblG500HO = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.lblG400YK1 = New System.Windows.Forms.Label
        Me.lblG400K1 = New System.Windows.Forms.Label
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.lblG400YHO = New System.Windows.Forms.Label
        Me.lblG400HO = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Panel60 = New System.Windows.Forms.Panel
        Me.lblG331K1 = New System.Windows.Forms.Label
        Me.lblG321K1 = New System.Windows.Forms.Label
        Me.lblG311K1 = New System.Windows.Forms.Label
        Me.Panel62 = New System.Windows.Forms.Panel
        Me.lblG331HO = New System.Windows.Forms.Label
        Me.lblG321HO = New System.Windows.Forms.Label
        Me.lblG311HO = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Panel66 = New System.Windows.Forms.Panel
        Me.lblG270K1 = New System.Windows.Forms.Label
        Me.lblG260K1 = New System.Windows.Forms.Label
        Me.lblG250K1 = New System.Windows.Forms.Label
        Me.lblG230CK1 = New System.Windows.Forms.Label
        Me.lblG230K1 = New System.Windows.Forms.Label
        Me.lblG220K1 = New System.Windows.Forms.Label
        Me.lblG210CK1 = New System.Windows.Forms.Label
        Me.lblG210K1 = New System.Windows.Forms.Label
        Me.Panel67 = New System.Windows.Forms.Panel
        Me.lblG270HO = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.lblG260HO = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.lblG250HO = New System.Windows.Forms.Label
        Me.lblG230CHO = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.lblG230HO = New System.Windows.Forms.Label
        Me.lblG220HO = New System.Windows.Forms.Label
        Me.lblG210CHO = New System.Windows.Forms.Label
        Me.lblG210HO = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Panel69 = New System.Windows.Forms.Panel
        Me.lblG146K1 = New System.Windows.Forms.Label
        Me.lblG145K1 = New System.Windows.Forms.Label
        Me.lblG144K1 = New System.Windows.Forms.Label
        Me.lblG143K1 = New System.Windows.Forms.Label
        Me.lblG142K1 = New System.Windows.Forms.Label
        Me.lblG140K1 = New System.Windows.Forms.Label
        Me.Panel70 = New System.Windows.Forms.Panel
        Me.lblG146HO = New System.Windows.Forms.Label
        Me.lblG145HO = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.lblG144HO = New System.Windows.Forms.Label
        Me.lblG143HO = New System.Windows.Forms.Label
        Me.lblG142HO = New System.Windows.Forms.Label
        Me.lblG140HO = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.lblG130K1 = New System.Windows.Forms.Label
        Me.lblG130HO = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Panel72 = New System.Windows.Forms.Panel
        Me.lblG125K1 = New System.Windows.Forms.Label
        Me.lblG124K1 = New System.Windows.Forms.Label
        Me.lblG123K1 = New System.Windows.Forms.Label
        Me.lblG122K1 = New System.Windows.Forms.Label
        Me.lblG120K1 = New System.Windows.Forms.Label
        Me.Panel73 = New System.Windows.Forms.Panel
        Me.lblG125HO = New System.Windows.Forms.Label
        Me.lblG124HO = New System.Windows.Forms.Label
        Me.lblG123HO = New System.Windows.Forms.Label
        Me.lblG122HO = New System.Windows.Forms.Label
        Me.lblG120HO = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.lblGSaisin = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.lblG110K1 = New System.Windows.Forms.Label
        Me.lblG110HO = New System.Windows.Forms.Label
        Me.lblSyosinG = New System.Windows.Forms.Label
        Me.pnlTDPCKiso = New System.Windows.Forms.Panel
        Me.lsvDPCKiso = New System.Windows.Forms.ListView
        Me.Label323 = New System.Windows.Forms.Label
        Me.pnlTSyobyo = New System.Windows.Forms.Panel
        Me.cmnuTSyobyo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuTSyobyoCodeCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuTSyobyoNameCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuTSyobyoMasterSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.lsvTSyobyo = New System.Windows.Forms.ListView
        Me.pnlTSNyuinInfo = New System.Windows.Forms.Panel
        Me.lblSNyuinDate = New System.Windows.Forms.Label
        Me.pnlTopMain = New System.Windows.Forms.Panel
        Me.lblRezeNo = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblSaigai = New System.Windows.Forms.Label
        Me.lblRezeptSeikyuNengetu = New System.Windows.Forms.Label
        Me.pnlJitsunissuu = New System.Windows.Forms.Panel
        Me.lblKouhi2Nissuu2 = New System.Windows.Forms.Label
        Me.lblKouhi1Nissuu2 = New System.Windows.Forms.Label
        Me.lblHokenNissuu2 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.lblByosyo = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.lblTokki = New System.Windows.Forms.Label
        Me.lblSinryoKa = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.pnlEdaban = New System.Windows.Forms.Panel
        Me.lblHokenEdabanNo = New System.Windows.Forms.Label
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblHokenBangoNo = New System.Windows.Forms.Label
        Me.lblHokenBango = New System.Windows.Forms.Label
        Me.lblHokenKigou = New System.Windows.Forms.Label
        Me.lblKyuhuWariai = New System.Windows.Forms.Label
        Me.lblHokenNo = New System.Windows.Forms.Label
        Me.lblHoken = New System.Windows.Forms.Label
        Me.lblHokenKigouNo = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.lblRezeptKubun4 = New System.Windows.Forms.Label
        Me.lblRezeptKubun3 = New System.Windows.Forms.Label
        Me.lblRezeptKubun2 = New System.Windows.Forms.Label
        Me.lblRezeptKubun1 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.lblKouhi2JyukyuNo = New System.Windows.Forms.Label
        Me.lblKouhi2Jyukyu = New System.Windows.Forms.Label
        Me.lblKouhi2No = New System.Windows.Forms.Label
        Me.lblKouhi2 = New System.Windows.Forms.Label
        Me.lblKouhi1JyukyuNo = New System.Windows.Forms.Label
        Me.lblKouhi1Jyukyu = New System.Windows.Forms.Label
        Me.lblKouhi1No = New System.Windows.Forms.Label
        Me.lblKouhi1 = New System.Windows.Forms.Label
        Me.lblRojinJyukyuNo = New System.Windows.Forms.Label
        Me.lblRojinJyukyu = New System.Windows.Forms.Label
        Me.lblRojinNo = New System.Windows.Forms.Label
        Me.lblRojin = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.lblNameKana = New System.Windows.Forms.Label
        Me.lblByotouKubun = New System.Windows.Forms.Label
        Me.lblByotoKubun = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.lblBirthday = New System.Windows.Forms.Label
        Me.lblAge = New System.Windows.Forms.Label
        Me.lblSex = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblJiyuu = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.lblRezeptSinryoNengetu = New System.Windows.Forms.Label
        Me.lblRezeptTitle = New System.Windows.Forms.Label
        Me.pnlFunction = New System.Windows.Forms.Panel
        Me.lblF12 = New System.Windows.Forms.Label
        Me.lblF11 = New System.Windows.Forms.Label
        Me.lblF10 = New System.Windows.Forms.Label
        Me.lblF9 = New System.Windows.Forms.Label
        Me.lblF8 = New System.Windows.Forms.Label
        Me.lblF7 = New System.Windows.Forms.Label
        Me.lblF6 = New System.Windows.Forms.Label
        Me.lblF5 = New System.Windows.Forms.Label
        Me.lblF4 = New System.Windows.Forms.Label
        Me.lblF3 = New System.Windows.Forms.Label
        Me.lblF2 = New System.Windows.Forms.Label
        Me.lblF1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnlCheckDoctor = New System.Windows.Forms.Panel
        Me.cmbCheckStatusDoctor = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.pnlCheckClark = New System.Windows.Forms.Panel
        Me.cmbCheckStatusClerk = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlRezeptDispTools = New System.Windows.Forms.Panel
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.lblGDay31 = New System.Windows.Forms.Label
        Me.lblGDay30 = New System.Windows.Forms.Label
        Me.lblGDay29 = New System.Windows.Forms.Label
        Me.lblGDay28 = New System.Windows.Forms.Label
        Me.lblGDay27 = New System.Windows.Forms.Label
        Me.lblGDay26 = New System.Windows.Forms.Label
        Me.lblGDay25 = New System.Windows.Forms.Label
        Me.lblGDay24 = New System.Windows.Forms.Label
        Me.lblGDay23 = New System.Windows.Forms.Label
        Me.lblGDay22 = New System.Windows.Forms.Label
        Me.lblGDay21 = New System.Windows.Forms.Label
        Me.lblGDay20 = New System.Windows.Forms.Label
        Me.lblGDay19 = New System.Windows.Forms.Label
        Me.lblGDay18 = New System.Windows.Forms.Label
        Me.lblGDay17 = New System.Windows.Forms.Label
        Me.lblGDay16 = New System.Windows.Forms.Label
        Me.lblGDay15 = New System.Windows.Forms.Label
        Me.lblGDay14 = New System.Windows.Forms.Label
        Me.lblGDay13 = New System.Windows.Forms.Label
        Me.lblGDay12 = New System.Windows.Forms.Label
        Me.lblGDay11 = New System.Windows.Forms.Label
        Me.lblGDay10 = New System.Windows.Forms.Label
        Me.lblGDay9 = New System.Windows.Forms.Label
        Me.lblGDay8 = New System.Windows.Forms.Label
        Me.lblGDay7 = New System.Windows.Forms.Label
        Me.lblGDay6 = New System.Windows.Forms.Label
        Me.lblGDay5 = New System.Windows.Forms.Label
        Me.lblGDay4 = New System.Windows.Forms.Label
        Me.lblGDay3 = New System.Windows.Forms.Label
        Me.lblGDay2 = New System.Windows.Forms.Label
        Me.lblGDay1 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblNDay31 = New System.Windows.Forms.Label
        Me.lblNDay30 = New System.Windows.Forms.Label
        Me.lblNDay29 = New System.Windows.Forms.Label
        Me.lblNDay28 = New System.Windows.Forms.Label
        Me.lblNDay27 = New System.Windows.Forms.Label
        Me.lblNDay26 = New System.Windows.Forms.Label
        Me.lblNDay25 = New System.Windows.Forms.Label
        Me.lblNDay24 = New System.Windows.Forms.Label
        Me.lblNDay23 = New System.Windows.Forms.Label
        Me.lblNDay22 = New System.Windows.Forms.Label
        Me.lblNDay21 = New System.Windows.Forms.Label
        Me.lblNDay20 = New System.Windows.Forms.Label
        Me.lblNDay19 = New System.Windows.Forms.Label
        Me.lblNDay18 = New System.Windows.Forms.Label
        Me.lblNDay17 = New System.Windows.Forms.Label
        Me.lblNDay16 = New System.Windows.Forms.Label
        Me.lblNDay15 = New System.Windows.Forms.Label
        Me.lblNDay14 = New System.Windows.Forms.Label
        Me.lblNDay13 = New System.Windows.Forms.Label
        Me.lblNDay12 = New System.Windows.Forms.Label
        Me.lblNDay11 = New System.Windows.Forms.Label
        Me.lblNDay10 = New System.Windows.Forms.Label
        Me.lblNDay9 = New System.Windows.Forms.Label
        Me.lblNDay8 = New System.Windows.Forms.Label
        Me.lblNDay7 = New System.Windows.Forms.Label
        Me.lblNDay6 = New System.Windows.Forms.Label
        Me.lblNDay5 = New System.Windows.Forms.Label
        Me.lblNDay4 = New System.Windows.Forms.Label
        Me.lblNDay3 = New System.Windows.Forms.Label
        Me.lblNDay2 = New System.Windows.Forms.Label
        Me.lblNDay1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.lblDDay31 = New System.Windows.Forms.Label
        Me.lblDDay30 = New System.Windows.Forms.Label
        Me.lblDDay29 = New System.Windows.Forms.Label
        Me.lblDDay28 = New System.Windows.Forms.Label
        Me.lblDDay27 = New System.Windows.Forms.Label
        Me.lblDDay26 = New System.Windows.Forms.Label
        Me.lblDDay25 = New System.Windows.Forms.Label
        Me.lblDDay24 = New System.Windows.Forms.Label
        Me.lblDDay23 = New System.Windows.Forms.Label
        Me.lblDDay22 = New System.Windows.Forms.Label
        Me.lblDDay21 = New System.Windows.Forms.Label
        Me.lblDDay20 = New System.Windows.Forms.Label
        Me.lblDDay19 = New System.Windows.Forms.Label
        Me.lblDDay18 = New System.Windows.Forms.Label
        Me.lblDDay17 = New System.Windows.Forms.Label
        Me.lblDDay16 = New System.Windows.Forms.Label
        Me.lblDDay15 = New System.Windows.Forms.Label
        Me.lblDDay14 = New System.Windows.Forms.Label
        Me.lblDDay13 = New System.Windows.Forms.Label
        Me.lblDDay12 = New System.Windows.Forms.Label
        Me.lblDDay11 = New System.Windows.Forms.Label
        Me.lblDDay10 = New System.Windows.Forms.Label
        Me.lblDDay9 = New System.Windows.Forms.Label
        Me.lblDDay8 = New System.Windows.Forms.Label
        Me.lblDDay7 = New System.Windows.Forms.Label
        Me.lblDDay6 = New System.Windows.Forms.Label
        Me.lblDDay5 = New System.Windows.Forms.Label
        Me.lblDDay4 = New System.Windows.Forms.Label
        Me.lblDDay3 = New System.Windows.Forms.Label
        Me.lblDDay2 = New System.Windows.Forms.Label
        Me.lblDDay1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.rdiTensuranSyobyo = New System.Windows.Forms.RadioButton
        Me.rdiTensuranTensu = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.txtKarteNo = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnRezeptNoType = New System.Windows.Forms.ToolStripButton
        Me.txtDispRezeptNow = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.txtDispRezeptMax = New System.Windows.Forms.ToolStripTextBox
        Me.btnDispRezeptBack = New System.Windows.Forms.ToolStripButton
        Me.btnDispRezeptCheckNext = New System.Windows.Forms.ToolStripButton
        Me.btnDispRezeptNext = New System.Windows.Forms.ToolStripButton
        Me.sepDPC = New System.Windows.Forms.ToolStripSeparator
        Me.lblDPC = New System.Windows.Forms.ToolStripLabel
        Me.cmbDispMeisai = New System.Windows.Forms.ToolStripComboBox
        Me.btnDispMeisaiBack = New System.Windows.Forms.ToolStripButton
        Me.btnDispMeisaiNext = New System.Windows.Forms.ToolStripButton
        Me.btnDPCCoding = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.btnSyoki = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNikkei = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.btnJyuran = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.btnSateiInfo = New System.Windows.Forms.ToolStripButton
        Me.pnlSubContents = New System.Windows.Forms.Panel
        Me.pnlSubMain = New System.Windows.Forms.Panel
        Me.pnlSchedule = New System.Windows.Forms.Panel
        Me.lsvScheduleList = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.pnlScheduleBar = New System.Windows.Forms.Panel
        Me.btnUserTask = New System.Windows.Forms.Button
        Me.btnUserSchedule = New System.Windows.Forms.Button
        Me.lblSchedule = New System.Windows.Forms.Label
        Me.pnlMessage = New System.Windows.Forms.Panel
        Me.lsvMessage = New System.Windows.Forms.ListView
        Me.pnlMessageBar = New System.Windows.Forms.Panel
        Me.btnMessageOpen = New System.Windows.Forms.Button
        Me.lblMessage = New System.Windows.Forms.Label
        Me.pnlSearchList = New System.Windows.Forms.Panel
        Me.lsvSearchList = New System.Windows.Forms.ListView
        Me.pnlSearchListBar = New System.Windows.Forms.Panel
        Me.btnSearchReleaseAll = New System.Windows.Forms.Button
        Me.btnSearchSelectAll = New System.Windows.Forms.Button
        Me.lblSearchListStr = New System.Windows.Forms.Label
        Me.btnSearchListSave = New System.Windows.Forms.Button
        Me.btnSearchListMake = New System.Windows.Forms.Button
        Me.lblSearchList = New System.Windows.Forms.Label
        Me.pnlKarteNoList = New System.Windows.Forms.Panel
        Me.lsvKarteNoList = New System.Windows.Forms.ListView
        Me.cmnuKarteNoList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuKarteNoPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuKarteNoAllSelect = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuKarteNoAllRelease = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuKarteNoDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuKarteNoAllDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.pnlErrorListBar = New System.Windows.Forms.Panel
        Me.txtKarteNoListComment = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnKarteNoListRegist = New System.Windows.Forms.Button
        Me.btnKarteNoListUp = New System.Windows.Forms.Button
        Me.btnKarteNoListDown = New System.Windows.Forms.Button
        Me.btnKarteNoListDelete = New System.Windows.Forms.Button
        Me.txtKarteNoListID = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblKarteNoList = New System.Windows.Forms.Label
        Me.pnlSateiHenreiInfo = New System.Windows.Forms.Panel
        Me.lsvSateiHenreiList = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.pnlSateiHenreiInfoBar = New System.Windows.Forms.Panel
        Me.btnSateiHenreiInfomation = New System.Windows.Forms.Button
        Me.btnSateiHenreiSetup = New System.Windows.Forms.Button
        Me.lblSateiHenreiInfo = New System.Windows.Forms.Label
        Me.pnlSearchHistory = New System.Windows.Forms.Panel
        Me.lsvSearchHistory = New System.Windows.Forms.ListView
        Me.pnlSearchHistoryBar = New System.Windows.Forms.Panel
        Me.nudSearchHistoryCount = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblSearchHistory = New System.Windows.Forms.Label
        Me.pnlCommentInput = New System.Windows.Forms.Panel
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.pnlCommentInputBar = New System.Windows.Forms.Panel
        Me.lblCommentInput = New System.Windows.Forms.Label
        Me.pnlFilterList = New System.Windows.Forms.Panel
        Me.pnlFilterListBar = New System.Windows.Forms.Panel
        Me.btnFilterListSave = New System.Windows.Forms.Button
        Me.btnFilterListRelease = New System.Windows.Forms.Button
        Me.btnFilterListSetup = New System.Windows.Forms.Button
        Me.lblFilterList = New System.Windows.Forms.Label
        Me.pnlRezeptReference = New System.Windows.Forms.Panel
        Me.lsvRezeptReference = New System.Windows.Forms.ListView
        Me.pnlRezeptReferenceBar = New System.Windows.Forms.Panel
        Me.lblRezeptReference = New System.Windows.Forms.Label
        Me.pnlSikiri = New System.Windows.Forms.Panel
        Me.pnlSubContentsMenu = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.btnInfoAreaAllClose = New System.Windows.Forms.Button
        Me.btnInfoAreaOpen = New System.Windows.Forms.Button
        Me.btnInfoAreaClose = New System.Windows.Forms.Button
        Me.pnlReference = New System.Windows.Forms.Panel
        Me.btnReturnReferenceSource = New System.Windows.Forms.Button
        Me.btnNoReturnReferenceSource = New System.Windows.Forms.Button
        Me.btnSchedule = New System.Windows.Forms.Button
        Me.btnMessage = New System.Windows.Forms.Button
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.btnRezeMemo = New System.Windows.Forms.Button
        Me.btnRiseki = New System.Windows.Forms.Button
        Me.btnCSData = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
        Me.btnFilterList = New System.Windows.Forms.Button
        Me.btnSearchList = New System.Windows.Forms.Button
        Me.btnSateiHenreiInfo = New System.Windows.Forms.Button
        Me.btnSearchHistory = New System.Windows.Forms.Button
        Me.btnKarteNoList = New System.Windows.Forms.Button
        Me.btnCommentInput = New System.Windows.Forms.Button
        Me.btnRezeptReference = New System.Windows.Forms.Button
        Me.ToolTip_Main = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer_UpdateCheck = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_DateTime = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Message = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.Timer_SateiRezept = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.cmnuTekiyo.SuspendLayout()
        Me.pnlSyokujiSeikatu.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.pnlRyoyoKyuhu.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.pnlSyobyoran.SuspendLayout()
        Me.pnlDPCSindangun.SuspendLayout()
        Me.cmnuDPC.SuspendLayout()
        Me.pnlSyobyo.SuspendLayout()
        Me.cmnuSyobyo.SuspendLayout()
        Me.pnlLeftMain.SuspendLayout()
        Me.pnlTNyuin.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.pnlTGairai.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel69.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.pnlTDPCKiso.SuspendLayout()
        Me.pnlTSyobyo.SuspendLayout()
        Me.cmnuTSyobyo.SuspendLayout()
        Me.pnlTSNyuinInfo.SuspendLayout()
        Me.pnlTopMain.SuspendLayout()
        Me.pnlJitsunissuu.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.pnlEdaban.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.pnlFunction.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlCheckDoctor.SuspendLayout()
        Me.pnlCheckClark.SuspendLayout()
        Me.pnlRezeptDispTools.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.pnlSubContents.SuspendLayout()
        Me.pnlSubMain.SuspendLayout()
        Me.pnlSchedule.SuspendLayout()
        Me.pnlScheduleBar.SuspendLayout()
        Me.pnlMessage.SuspendLayout()
        Me.pnlMessageBar.SuspendLayout()
        Me.pnlSearchList.SuspendLayout()
        Me.pnlSearchListBar.SuspendLayout()
        Me.pnlKarteNoList.SuspendLayout()
        Me.cmnuKarteNoList.SuspendLayout()
        Me.pnlErrorListBar.SuspendLayout()
        Me.pnlSateiHenreiInfo.SuspendLayout()
        Me.pnlSateiHenreiInfoBar.SuspendLayout()
        Me.pnlSearchHistory.SuspendLayout()
        Me.pnlSearchHistoryBar.SuspendLayout()
        CType(Me.nudSearchHistoryCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCommentInput.SuspendLayout()
        Me.pnlCommentInputBar.SuspendLayout()
        Me.pnlFilterList.SuspendLayout()
        Me.pnlFilterListBar.SuspendLayout()
        Me.pnlRezeptReference.SuspendLayout()
        Me.pnlRezeptReferenceBar.SuspendLayout()
        Me.pnlSubContentsMenu.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlReference.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuInspection, Me.mnuView, Me.mnuSearch, Me.mnuTool, Me.mnuSetting, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1754, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileRezeptOpen, Me.mnuFileRezeptOpenDirect, Me.ToolStripMenuItem1, Me.mnuFileResume, Me.mnuFileSuspend, Me.ToolStripMenuItem2, Me.mnuFileSaveRezeptList, Me.mnuFileSaveFilterList, Me.mnuFileSaveErrorList, Me.mnuFileSaveSateiHenreiList, Me.ToolStripSeparator1, Me.mnuFilePrintCheckComment, Me.ToolStripMenuItem3, Me.mnuFilePrintRezeptForCheck, Me.mnuFilePrintWindow, Me.ToolStripMenuItem4, Me.mnuFileEnd})
        Me.mnuFile.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(76, 20)
        Me.mnuFile.Text = "ファイル(&F)"
        '
        'mnuFileRezeptOpen
        '
        Me.mnuFileRezeptOpen.Name = "mnuFileRezeptOpen"
        Me.mnuFileRezeptOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuFileRezeptOpen.Size = New System.Drawing.Size(283, 22)
        Me.mnuFileRezeptOpen.Text = "レセプトファイルを開く(&O)"
        '
        'mnuFileRezeptOpenDirect
        '
        Me.mnuFileRezeptOpenDirect.Name = "mnuFileRezeptOpenDirect"
        Me.mnuFileRezeptOpenDirect.Size = New System.Drawing.Size(283, 22)
        Me.mnuFileRezeptOpenDirect.Text = "レセプトファイルを直接指定して開く"
        Me.mnuFileRezeptOpenDirect.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(280, 6)
        '
        'mnuFileResume
        '
        Me.mnuFileResume.Enabled = False
        Me.mnuFileResume.Name = "mnuFileResume"
        Me.mnuFileResume.Size = New System.Drawing.Size(283, 22)
        Me.mnuFileResume.Text = "レセプト点検を再開する(&R)"
        '
        'mnuFileSuspend
        '
        Me.mnuFileSuspend.Enabled = False
        Me.mnuFileSuspend.Name = "mnuFileSuspend"
        Me.mnuFileSuspend.Size = New System.Drawing.Size(283, 22)
        Me.mnuFileSuspend.Text = "レセプト点検を中断する(&S)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(280, 6)
        '
        'mnuFileSaveRezeptList
        '
        Me.mnuFileSaveRezeptList.Name = "mnuFileSaveRezeptList"
        Me.mnuFileSaveRezeptList.Size = New System.Drawing.Size(283, 22)
        Me.mnuFileSaveRezeptList.Text = "レセプトリストを保存する(&L)"
        '
        'mnuFileSaveFilterList
        '
        Me.mnuFileSaveFilterList.Enabled = False
        Me.mnuFileSaveFilterList.Name = "mnuFileSaveFilterList"
        Me.mnuFileSaveFilterList.Size = New System.Drawing.Size(283, 22)
        Me.mnuFileSaveFilterList.Text = "フィルタリストを保存する(&F)"
        '
        'mnuFileSaveErrorList
        '
        Me.mnuFileSaveErrorList.Enabled = False
        Me.mnuFileSaveErrorList.Name = "mnuFileSaveErrorList"
        Me.mnuFileSaveErrorList.Size = New System.Drawing.Size(283, 22)
        Me.mnuFileSaveErrorList.Text = "エラーリストを保存する(&E)"
        '
        'mnuFileSaveSateiHenreiList
        '
        Me.mnuFileSaveSateiHenreiList.Name = "mnuFileSaveSateiHenreiList"
        Me.mnuFileSaveSateiHenreiList.Size = New System.Drawing.Size(283, 22)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
    End Sub

End Class
