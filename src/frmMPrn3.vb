' Drives one print job of a unit air-handler list through the GBLCoRep report engine, with a small
' progress dialog showing a progress bar and a cancel button. The caller first sets the output
' mode with SetPrintStatus and calls FormLoad. On first activation, FormActivated checks the
' printer and runs Prn_Initialize to open the form file and set up the page. It then runs
' ExecPrint, which loads the system table into PVTKEITO and lets PrnACU19 fill seven columns per
' page. While the loop runs, ChkCancel pumps messages so Command1 can raise PVTCancelFlag, and the
' form finally closes and hands the temp file to the preview or PDF display.
Option Strict Off

Imports FarPoint.Win.Spread
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic
Friend Class frmMPrn3
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Set only by Command1_Click after the user confirms, and polled by ChkCancel at several points
  ''' inside the print loop.
  ''' </summary>
  Private PVTCancelFlag As Boolean '/* キャンセルフラグ */
  ''' <summary>
  ''' Zero until the first pass of FormActivated starts printing, so a second call finds 1 and skips
  ''' straight to closing.
  ''' </summary>
  Private PVTFrmActvateFlag As Short '/* フォームアクティベーションフラグ */

  ''' <summary>
  ''' System records filled by ACUPrnSub.ReadACUKei and read by PrnACU19 at index ROF + 1, so
  ''' entries from 1 upward are used and element 0 is never read here.
  ''' </summary>
  Private PVTKEITO(150) As typAck.KeitouInformRec '/* 系統データ */

  ''' <summary>
  ''' 1 means preview, 2 means PDF, and any other value means a printer run, matching the labels and
  ''' prompts chosen in FormActivated and Command1_Click.
  ''' </summary>
  Private PVTPrintStatus As Short '/* プレビュー、PDF、印刷制御変数 */
  ''' <summary>
  ''' Filled by PrintSub.giSetObjFileName during Prn_Initialize and later passed to
  ''' gDispPreviewOrPDF.
  ''' </summary>
  Private PVTTempFile As String '/* 一時印刷ファイル名 */
  ''' <summary>
  ''' Guards frmMPrn3_Activated, because Activated fires again whenever the dialog regains focus,
  ''' for example after a message box.
  ''' </summary>
  Private PVT_IsExecActivated As Boolean
  Private PVT_FrmPreview As Object '新しいプレビュー

  ''' <summary>
  ''' Opens the report form and sets the page options; FormActivated treats a result above 4 as a
  ''' reason to stop before ExecPrint.
  ''' </summary>
  Private Function Prn_Initialize() As Short
    GBLDebugTrace.ZZEnt("M9ACU_PrnInitialize")

    Dim RetCode As Short
    Dim RetVal_CFX1 As Short
    Dim LMR, TMR As Short

    RetVal_CFX1 = 0

    '/* 印刷範囲幅取得 */
    GBL_Appli.GetPrintMargin(LMR, TMR)

    '/* オブジェクトファイルのオープン */
    Dim MgnTMR1 As Integer
    Dim MgnBMR1 As Integer
    Dim MgnRMR1 As Integer
    Dim MgnLMR1 As Integer
    MgnTMR1 = 0
    MgnBMR1 = 0
    MgnRMR1 = 100
    ' The left margin is the value glGetPrintStatus returns for the current output mode, not a
    ' fixed number like the other three.
    MgnLMR1 = PrintSub.glGetPrintStatus(PVTPrintStatus)      '/* プレビュー、PDF、印刷制御 */

    Dim LandTMR As Integer
    Dim LandLMR As Integer
    ' Landscape margins are derived from the printer margins read just above, so GetPrintMargin
    ' must run first.
    CoPrint.GetLandscapeMargin(LMR, TMR, LandTMR, LandLMR)

    '/* モード全てのコード作成 */
    Dim MgnTMR2 As Integer
    Dim MgnBMR2 As Integer
    Dim MgnRMR2 As Integer
    Dim MgnLMR2 As Integer
    MgnTMR2 = 0
    MgnBMR2 = 0
    MgnRMR2 = 0
    MgnLMR2 = 0

    Dim KsPFile As String
    Dim TmpStr As String

    ' The old-style flag picks both the form definition file under GBL_SYSD and the name recorded
    ' in GBLPrintingFormName.
    If GBL_OldStyle = True Then
      KsPFile = GBL_SYSD & "M19.CFX"  '/* Windows伝送(A3サイズ用) */
      GBLPrintingFormName = "M19.CFX"
    Else
      KsPFile = GBL_SYSD & "NM19.CFX"  '/* Windows伝送(A3サイズ用) */
      GBLPrintingFormName = "MN19.CFX"
    End If

    ' A result of 999 skips all engine setup and returns 9, which FormActivated sends to the
    ' close-and-display path.
    If PrintSub.giSetObjFileName(Me, PVTPrintStatus, "ACE ﾕﾆｯﾄ形空調機 一覧", TmpStr, PVTTempFile) = 999 Then
      RetVal_CFX1 = 9
    Else
      ' The printer driver is set before COINITNAME, so the form opens against the selected
      ' device.
      RetCode = GBLCoRep.ISEC_CoSetPrinterDriver(2, WorkBuffer(0)) '/* プリンタドライブセット用処理 */

      ' Initialises the engine with the form file, the temp output name from giSetObjFileName, and
      ' the six margin sets built above.
      RetVal_CFX1 = GBLCoRep.ISEC_COINITNAME(MgnTMR1, MgnBMR1, MgnLMR1, MgnRMR1, LandTMR, LandLMR, MgnTMR2, MgnBMR2, MgnRMR2, MgnLMR2, KsPFile, TmpStr, 0, "ACE ﾕﾆｯﾄ形空調機 一覧")

      '/* 用紙種類の設定 A3=1,A4=2,A5=3 CoPrint.hより */
      RetVal_CFX1 = GBLCoRep.ISEC_COSetLong(2, 60, 0)
      RetVal_CFX1 = GBLCoRep.ISEC_COSetLong(4, 1, 0)
      RetVal_CFX1 = GBLCoRep.ISEC_COSetLong(10, &H80000012, 0)
      RetVal_CFX1 = GBLCoRep.ISEC_COSetLong(11, &H80000005, 0)
      RetVal_CFX1 = GBLCoRep.ISEC_COSetLong(5, 1, 0) 'A3を横印刷にする
      RetVal_CFX1 = GBLCoRep.ISEC_CoSetString(6, "x", 0)
    End If

    ' Each ISEC call overwrites RetVal_CFX1, so the value returned is the status of the last one
    ' run: CoSetString, or 9 when the file name step failed.
    Prn_Initialize = RetVal_CFX1

    GBLDebugTrace.ZZExit("M9ACU_PrnInitialize")
  End Function

  ''' <summary>
  ''' Prints KCNT systems, MaxG per page, with each system filling one column of fields whose names
  ''' end in its column number. The page count is Int((KCNT - 1) / MaxG + 1); for KCNT = 10 and MaxG
  ''' = 7 that is Int(2.29) = 2, and for KCNT = 0 it is 0, so nothing is printed. ACUDATA is a
  ''' scratch record refilled for every system, and IRC returns the last engine status, or 9 after a
  ''' cancel.
  ''' </summary>
  Private Sub PrnACU19(ByRef KCNT As Short, ByRef MaxG As Short, ByRef ACUDATA As typAcu.ACUInformRec, ByRef IRC As Short)

    Const DNO As Short = 2 '/* Ｍ１９ */
    Dim BufferLine(4) As String
    Dim tmpstring(3) As String

    GBLDebugTrace.ZZEnt("PrnACU19")

    tmpstring(1) = "プレフィルター"
    tmpstring(2) = "中性能フィルター"
    tmpstring(3) = "高性能フィルター"

    Dim str As String, str1 As String, RetCode As Short
    Dim pat As String
    Dim NewROF As Short, KCNTWork As Short, ROF As Short, PageIndexSub As Short, HDCP As Short
    Dim Dstr As Double
    Dim strSpread As String

    Dim DSH As Single, DSW As Single
    Dim WetBulb As Single

    '/* 初期値設定 */
    NewROF = CShort(Int(((KCNT - 1) / MaxG) + 1))
    KCNTWork = 0
    ROF = 0
    PageIndexSub = 0
    ProgressBar1.Value = PageIndexSub
    Me.Refresh()

    '/* １データ印刷処理 */
    For HDCP = 1 To NewROF

      ' A cancel between pages still stamps the edition field and outputs the current form before
      ' the engine is ended abnormally.
      If ChkCancel() = True Then
        RetCode = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
        RetCode = GBLCoRep.ISEC_CoPrintOut(0)
        RetCode = GBLCoRep.ISEC_ExceptionTerm(0)
        RetCode = 9
        Exit For
      End If
      ' For two pages the bar reads 50 after page 1 and 100 after page 2; the clamp keeps it
      ' within the bar's range.
      PageIndexSub = CShort(Int(HDCP / NewROF * 100))
      If PageIndexSub > 100 Then
        PageIndexSub = 100
      End If
      ProgressBar1.Value = PageIndexSub
      Me.Refresh()

      KCNTWork = KCNTWork + HDCP '/* 一覧表４個分の行インデックス */
      str = ""
      RetCode = GBLCoRep.ISEC_COPrintForm(str, 0)
      For HDCP2 As Short = 1 To MaxG '/* 1～7 */
        ' When ROF reaches KCNT mid-page, the partial page still gets its header, footer and
        ' edition stamp before leaving. With KCNT = 10, page 2 holds columns 1 to 3 and stops at
        ' column 4.
        If KCNT <= ROF Then
          Call PrintSub.gPrintHeadFootPageNo(1, 1)
          RetCode = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
          RetCode = GBLCoRep.ISEC_CoPrintOut(0)
          GoTo PrintEnd
        End If

        Dim tmp As Short

        ' ROF counts the systems already printed, so ROF + 1 is the record for this column, and
        ' ReadACUDT loads it into ACUDATA.
        tmp = ROF + 1
        Call ACUPrnSub.ReadACUDT(tmp, ACUDATA, PVTKEITO)

        If IRC <> 0 Then
          Exit Sub
        End If

        ' These labels show the current system on the dialog, so they need mInitCtrlArray to have
        ' run first.
        lblKeitou(0).Text = PVTKEITO(ROF + 1).Kigou '/* 系統記号 */
        lblKeitou(1).Text = ACUDATA.Machine.Kataban '/* 形番 */
        lblKeitou(2).Text = PVTKEITO(ROF + 1).Meisyou '/* 系統名称 */

        '/* 両面は風量データがないので印刷しない */

        '風量
        '"AC"
        If ACUDATA.Syurui <> 1 Then '//両面は風量がない

          ' Each column owns two numbered slots per temperature row: the odd one holds the
          ' dry-bulb value and the even one (2 * HDCP2, set further down) holds the wet bulb.
          ' Column 3 uses AC5 and AC6.
          str = "AC" & (1 + 2 * (HDCP2 - 1))
          Dstr = ACUDATA.AirPicture.AirC(2).t          'DoubleをFormatで文字列にする
          RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 4, 1), 0)
          '"AD"
          str = "AD" & (1 + 2 * (HDCP2 - 1))
          Dstr = ACUDATA.AirPicture.AirC(3).t          'DoubleをFormatで文字列にする
          RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 4, 1), 0)

          ' Only when the last digit of FormC is 2 is the third AirC point printed, along with the
          ' AJ capacity below.
          If ACUDATA.AirPicture.FormC Mod 10 = 2 Then

            '3本目
            '"AE"
            str = "AE" & (1 + 2 * (HDCP2 - 1))
            Dstr = ACUDATA.AirPicture.AirC(4).t          'DoubleをFormatで文字列にする
            RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 4, 1), 0)
          End If
        End If '/* 冷・暖区分 */

        '"AF"
        str = "AF" & (1 + 2 * (HDCP2 - 1))
        Dstr = ACUDATA.AirPicture.AirH(2).t          'DoubleをFormatで文字列にする
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 5, 1), 0)
        '"AG"
        str = "AG" & (1 + 2 * (HDCP2 - 1))
        Dstr = ACUDATA.AirPicture.AirH(3).t          'DoubleをFormatで文字列にする
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 4, 1), 0)
        '"AH"
        str = "AH" & (1 + 2 * (HDCP2 - 1))
        Dstr = ACUDATA.AirPicture.AirH(4).t          'DoubleをFormatで文字列にする
        ' AH, AL and CC are written only for systems whose ParentNo is 0; for the others these
        ' fields stay empty.
        If PVTKEITO(ROF + 1).ParentNo = 0 Then
          RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 4, 1), 0)
        End If

        '///////ＣＷ・加湿

        '"AM"
        If ACUDATA.Syurui <> 1 Then '//両面は加湿がない
          str = "AM" & (1 + 2 * (HDCP2 - 1))
          Dstr = ACUDATA.Capacity.tcw 'DoubleをFormatで文字列にする
          RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 2, 0), 0)
        End If

        '"AN"
        str = "AN" & (1 + 2 * (HDCP2 - 1))
        Dstr = ACUDATA.Capacity.tww                      'DoubleをFormatで文字列にする
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 2, 0), 0)

        '/* 系統記号・系統名称 */
        '"AA"
        str = "AA" & HDCP2
        str1 = PVTKEITO(ROF + 1).Kigou '/* 系統記号 */
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, str1, 0)
        '"AB"
        str = "AB" & HDCP2
        str1 = PVTKEITO(ROF + 1).Meisyou '/* 系統名称 */
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, str1, 0)

        '/* 能力 */
        If ACUDATA.Syurui <> 1 Then
          '"AI"
          str = "AI" & HDCP2
          ' Capacities are converted by W_to_kW before formatting to one decimal place.
          Dstr = InputManSub.W_to_kW(ACUDATA.Capacity.Hc)
          RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 6, 1), 0)

          If ACUDATA.AirPicture.FormC Mod 10 = 2 Then
            '"AJ"
            str = "AJ" & HDCP2
            Dstr = InputManSub.W_to_kW(ACUDATA.Capacity.CHc)
            RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 6, 1), 0)
          End If
        End If

        '"AK"
        str = "AK" & HDCP2
        Dstr = InputManSub.W_to_kW(ACUDATA.Capacity.hh)
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 6, 1), 0)
        '"AL"
        str = "AL" & HDCP2
        Dstr = InputManSub.W_to_kW(ACUDATA.Capacity.CGh)
        If PVTKEITO(ROF + 1).ParentNo = 0 Then
          RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 6, 1), 0)
        End If

        '/* 湿球温度 */
        If ACUDATA.Syurui <> 1 Then
          ' The wet bulb is computed from each point's temperature and X value by Aircd.CalxWB and
          ' printed in the even-numbered slot next to its dry-bulb value.
          DSH = ACUDATA.AirPicture.AirC(2).t
          DSW = ACUDATA.AirPicture.AirC(2).X
          Call Aircd.CalxWB(DSH, DSW, WetBulb)
          str = "AC" & (2 * HDCP2)
          Dstr = WetBulb
          RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 4, 1), 0)

          DSH = ACUDATA.AirPicture.AirC(3).t
          DSW = ACUDATA.AirPicture.AirC(3).X
          Call Aircd.CalxWB(DSH, DSW, WetBulb)
          str = "AD" & (2 * HDCP2)
          Dstr = WetBulb
          RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 4, 1), 0)

          If ACUDATA.AirPicture.FormC Mod 10 = 2 Then
            DSH = ACUDATA.AirPicture.AirC(4).t
            DSW = ACUDATA.AirPicture.AirC(4).X
            Call Aircd.CalxWB(DSH, DSW, WetBulb)
            str = "AE" & (2 * HDCP2)
            Dstr = WetBulb
            RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 4, 1), 0)
          End If
        End If

        DSH = ACUDATA.AirPicture.AirH(2).t
        DSW = ACUDATA.AirPicture.AirH(2).X
        Call Aircd.CalxWB(DSH, DSW, WetBulb)
        str = "AF" & (2 * HDCP2)
        Dstr = WetBulb
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 5, 1), 0)

        DSH = ACUDATA.AirPicture.AirH(3).t
        DSW = ACUDATA.AirPicture.AirH(3).X
        Call Aircd.CalxWB(DSH, DSW, WetBulb)
        str = "AG" & (2 * HDCP2)
        Dstr = WetBulb
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 4, 1), 0)

        DSH = ACUDATA.AirPicture.AirH(4).t
        DSW = ACUDATA.AirPicture.AirH(4).X
        Call Aircd.CalxWB(DSH, DSW, WetBulb)
        str = "AH" & (2 * HDCP2)
        Dstr = WetBulb
        If PVTKEITO(ROF + 1).ParentNo = 0 Then
          RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 4, 1), 0)
        End If

        If ACUDATA.Syurui <> 1 Then
          str = "AM" & (2 * HDCP2)
          ' The even AM slot shows tcw plus dtwc, paired with tcw alone in the odd slot.
          Dstr = ACUDATA.Capacity.tcw + ACUDATA.Capacity.dtwc
          RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 2, 0), 0)
        End If

        str = "AN" & (2 * HDCP2)
        ' The even AN slot shows tww minus dtwh rounded by Round.DROUND to one place.
        Dstr = ACUDATA.Capacity.tww - Round.DROUND(ACUDATA.Capacity.dtwh, 1)
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 2, 0), 0)

        ' Cancel checks are spread through the column so the user does not wait for a whole page;
        ' each one outputs the partly filled form and jumps to PrintEnd with 9.
        If ChkCancel() = True Then
          FileClose()
          RetCode = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
          RetCode = GBLCoRep.ISEC_CoPrintOut(0)
          RetCode = GBLCoRep.ISEC_ExceptionTerm(0)
          RetCode = 9
          GoTo PrintEnd
        End If

        '/* 系統データ */
        '"BA"
        str = "BA" & HDCP2
        str1 = PVTKEITO(ROF + 1).Kigou '/* 系統記号 */

        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, str1, 0)
        '"BB"
        str = "BB" & HDCP2
        Dstr = ACUDATA.Ventirate.Qs        'DoubleをFormatで文字列にする
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 6, 0), 0)

        '"BC"
        '//外気冷房
        str = "BC" & HDCP2
        ' BC is OAtot plus OArev and BD is the rest of Qs. For Qs 5000, OAtot 1200 and OArev 300,
        ' BC prints 1500 and BD prints 3500.
        Dstr = ACUDATA.Ventirate.OAtot + ACUDATA.Ventirate.OArev    'DoubleをFormatで文字列にする
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 6, 0), 0)
        '"BD"
        str = "BD" & HDCP2
        Dstr = ACUDATA.Ventirate.Qs - (ACUDATA.Ventirate.OAtot + ACUDATA.Ventirate.OArev)    'DoubleをFormatで文字列にする
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 6, 0), 0)

        '/* 機械データ */
        '"BE"
        If PVTKEITO(ROF + 1).Compact = 0 Then
          ' Coil rows print only when Compact is 0; otherwise the field shows a dash.
          Dstr = ACUDATA.Machine.CoilRow                          'DoubleをFormatで文字列にする
          str1 = Strf_.Strf(Dstr, 2, 0)
        Else
          str1 = "－"
        End If
        str = "BE" & HDCP2
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, str1, 0)

        '"BF"
        str = "BF" & HDCP2
        Dstr = ACUDATA.Machine.Water               'DoubleをFormatで文字列にする
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 4, 0), 0)
        '"BG"
        str = "BG" & HDCP2
        Dstr = ACUDATA.Machine.Loss        'DoubleをFormatで文字列にする
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 4, 1), 0)

        '"BH"
        If PVTKEITO(ROF + 1).Compact = 1 Then
          str = "BH" & HDCP2
          ' AirFilter indexes the three names set at the top (1 to 3); tmpstring(0) is never
          ' assigned. The name is printed only when Compact is 1.
          str1 = tmpstring(ACUDATA.Machine.AirFilter)
          RetCode = GBLCoRep.ISEC_CoPrintDataField(str, str1, 0)
        End If

        If ChkCancel() = True Then
          FileClose()
          RetCode = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
          RetCode = GBLCoRep.ISEC_CoPrintOut(0)
          RetCode = GBLCoRep.ISEC_ExceptionTerm(0)
          RetCode = 9
          GoTo PrintEnd
        End If

        '    "CA"
        str = "CA" & HDCP2
        str1 = PVTKEITO(ROF + 1).Kigou '/* 系統記号 */

        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, str1, 0)

        '    "CB"
        Dstr = ACUDATA.Capacity.Gs  'DoubleをFormatで文字列にする
        str1 = " "
        pat = " "

        ' Gs goes into exactly one of CB and CC, and the other gets a blank. For Syukei in the
        ' 20000 range or a package outdoor unit, Kashitsu 1 selects CC; for other systems,
        ' Kashitsu 2 selects CC. Every other case selects CB.
        If PVTKEITO(ROF + 1).Syukei \ 10000 = 2 Or typAck.gblIsPacGaichoKi(PVTKEITO(ROF + 1)) Then
          If ACUDATA.Ventirate.Kashitsu = 1 Then
            str1 = Strf_.Strf(Dstr, 6, 1)                    'DoubleをFormatで文字列にする
          Else
            pat = Strf_.Strf(Dstr, 6, 1)
          End If
        Else
          If ACUDATA.Ventirate.Kashitsu = 2 Then
            str1 = Strf_.Strf(Dstr, 6, 1)                    'DoubleをFormatで文字列にする
          Else
            pat = Strf_.Strf(Dstr, 6, 1)
          End If
        End If
        str = "CB" & HDCP2
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, pat, 0)

        '    "CC"
        str = "CC" & HDCP2

        ' The CC value chosen above is printed only for systems whose ParentNo is 0.
        If PVTKEITO(ROF + 1).ParentNo = 0 Then
          RetCode = GBLCoRep.ISEC_CoPrintDataField(str, str1, 0)
        End If

        '    "CD"
        str = "CD" & HDCP2

        ' CD is the sum of the two pressures that CE and CF print separately.
        Dstr = ACUDATA.Machine.Douatsu + ACUDATA.Capacity.Seiatsu    'DoubleをFormatで文字列にする
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 4, 0), 0)
        '    "CE"
        str = "CE" & HDCP2
        Dstr = ACUDATA.Machine.Douatsu  'DoubleをFormatで文字列にする
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 4, 0), 0)
        '   "CF"
        str = "CF" & HDCP2
        Dstr = ACUDATA.Capacity.Seiatsu    'DoubleをFormatで文字列にする
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, Strf_.Strf(Dstr, 4, 0), 0)

        '  "CG"
        str = "CG" & HDCP2
        Dstr = ACUDATA.Machine.motor 'DoubleをFormatで文字列にする
        ' The motor value goes through Strf_.StrB rather than Strf, with two decimals.
        strSpread = Strf_.StrB(Dstr, 6, 2)
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, strSpread, 0)
        '   "CH"
        str = "CH" & HDCP2
        str1 = "形番  " & ACUDATA.Machine.Kataban
        RetCode = GBLCoRep.ISEC_CoPrintDataField(str, str1, 0)

        '/* 電算処理なしの印刷抑止 */
        gDisablePrnRowByCalc(HDCP2, ACUDATA.Capacity.KeisanKubun, PVTKEITO(ROF + 1).Syukei)

        If ChkCancel() = True Then
          FileClose()
          RetCode = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
          RetCode = GBLCoRep.ISEC_CoPrintOut(0)
          RetCode = GBLCoRep.ISEC_ExceptionTerm(0)
          RetCode = 9
          GoTo PrintEnd
        End If
        FileClose()
        ' ROF advances only after a column completes, so it stays the index of the next record to
        ' read.
        ROF = ROF + 1
      Next
      '/* ヘッダーフッタの印刷 */
      Call PrintSub.gPrintHeadFootPageNo(1, 1)
      ' Reached only when every column of the page was filled; a partial last page is emitted in
      ' the loop instead.
      RetCode = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
      RetCode = GBLCoRep.ISEC_CoPrintOut(0)
    Next

' Common exit for normal completion, page-end and cancel; IRC carries back the last RetCode, which
' is 9 on cancel.
PrintEnd:
    '/* ファイル解放 */
    FileClose()

    IRC = RetCode

    GBLDebugTrace.ZZExit("PrnACU19")
  End Sub

  ''' <summary>
  ''' Loads the system list, prints it, and closes the engine normally, or ends it abnormally when
  ''' loading fails or the user cancels. Returns 0 on success, the ReadACUKei status on a load
  ''' failure, or 9 on cancel.
  ''' </summary>
  Private Function ExecPrint() As Short


    Const NTAG As Short = 27 '/* 1:全用紙,2:ACUF印刷,3:HEADER,4:GOAN-KEY, */

    Dim NKEI As Short, Ret As Short, RetCode As Short, Ldt As typAcu.ACUInformRec, MaxG As Short

    GBLDebugTrace.ZZEnt("ExecPrint")
    Ret = 0

    '/* 集計表キー単位の系統オープン */
    Ret = ACUPrnSub.ReadACUKei(NKEI, PVTKEITO)

    ' A non-zero load status skips printing and ends the engine through ExceptionTerm.
    If Ret <> 0 Then GoTo PrintEnd

    '/* 1行/4行単位の印刷 */
    MaxG = 7
    ' Ldt is only a work record for PrnACU19; NKEI is the system count from ReadACUKei.
    Call PrnACU19(NKEI, MaxG, Ldt, Ret)

    '/* Ｅｘｃｅｌ時に帳票印刷がイレギュラーターム */
    If Ret = 9 Then GoTo PrintEnd

    ' A normal finish closes the engine with COTerm; every failure or cancel path goes through
    ' ExceptionTerm at PrintEnd instead.
    RetCode = GBLCoRep.ISEC_COTerm(0)

    '/* ファイル解放 */
    FileClose()

    ExecPrint = Ret
    GBLDebugTrace.ZZExit("ExecPrint " & CStr(Ret))
    Exit Function

PrintEnd:
    GBLCoRep.ISEC_ExceptionTerm(0)

    '/* ファイル解放 */
    FileClose()

    ExecPrint = Ret
    GBLDebugTrace.ZZExit("ExecPrint " & CStr(Ret))

  End Function

  ''' <summary>
  ''' DoEvents lets the Cancel click be handled during the long print loop; without it the flag
  ''' could not change until printing ended.
  ''' </summary>
  Private Function ChkCancel() As Boolean
    GBLDebugTrace.ZZEnt("frmMPrn3:ChkCancel")

    Application.DoEvents()

    ChkCancel = PVTCancelFlag
    GBLDebugTrace.ZZExit("frmMPrn3:ChkCancel")
  End Function

  ''' <summary>
  ''' Only raises the flag; printing stops at the next ChkCancel. The prompt wording follows
  ''' PVTPrintStatus.
  ''' </summary>
  Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
    GBLDebugTrace.ZZStart("frmMPrn3:Command1_Click")

    Dim mr As Short

    If PVTPrintStatus = 1 Then
      mr = MsgBox(" プレビューを中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Text)
    ElseIf PVTPrintStatus = 2 Then
      mr = MsgBox(" PDF出力を中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Text)
    Else
      mr = MsgBox(" 印刷を中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Text)
    End If

    If mr = MsgBoxResult.Ok Then
      PVTCancelFlag = True
    End If

  End Sub

  ''' <summary>
  ''' Runs the whole job once per dialog. A printer-ready failure closes the form at once. Results
  ''' above 4 from initialisation or printing still close the form and display the output, and
  ''' results 1 to 4 are reported as an error.
  ''' </summary>
  Sub FormActivated()
    On Error GoTo ErrFormActivated
    Dim ws As String
    Dim Ret As Short

    GBLDebugTrace.ZZStart("frmMPrn3:Form_Activate")

    ' ChkCancel calls DoEvents, which could bring another activation here; the flag set below
    ' stops a second run.
    If PVTFrmActvateFlag = 0 Then
      Ret = GBLCoRep.ISEC_CoPrinterReadyCheck(PVTPrintStatus)
      ' Any non-zero readiness result closes the dialog without printing.
      If Ret Then Me.Close() : Exit Sub

      PVTFrmActvateFlag = 1

      '/* テンポ対策 */
      Label1.Text = "印刷中です"
      If PVTPrintStatus = 1 Then Label1.Text = "プレビュー準備中です"
      If PVTPrintStatus = 2 Then Label1.Text = "PDF出力中です"

      ProgressBar1.Value = 0
      Me.Refresh()

      Ret = Prn_Initialize()           '/* 印刷処理の初期化 */
      If Ret > 4 Then GoTo frmPrn_End

      Ret = ExecPrint()               '/* 帳票印刷実行 */
      If Ret > 4 Then GoTo frmPrn_End
      ' Values 1 to 4 are treated as failures and reported through the error handler; 0 continues
      ' to close and display.
      If Ret <> 0 Then GoTo ErrFormActivated

    End If

frmPrn_End:
    ' The form is closed before gDispPreviewOrPDF runs, which receives Ret so it can act on the
    ' outcome.
    Me.Close()

    '/* プレビューの場合は、一覧表プレビュー表示*/
    If GBL_OldStyle = True Then
      PrintSub.gDispPreviewOrPDF(Ret, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 ユニット形空気調和機 一覧表(様式21)", Text)
    Else
      PrintSub.gDispPreviewOrPDF(Ret, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 ユニット形空気調和機 一覧表", Text)
    End If

    Exit Sub

' Also reached on any runtime error, because of On Error GoTo at the top; it shows the Err
' details, ends the engine abnormally and closes the dialog.
ErrFormActivated:

    ws = "印刷中にエラーが生じました" & vbCr

    ws = ws & Err.Description & "(" & Err.Number & ")" & vbCr
    MsgBox(ws & vbCr & "印刷を中止します", MsgBoxStyle.Critical, My.Application.Info.ProductName)

    GBLCoRep.ISEC_ExceptionTerm(0)
    FileClose()
    Me.Close()

  End Sub

  ''' <summary>
  ''' Must run before the form is activated, so the label array and the cancel and activation flags
  ''' are ready.
  ''' </summary>
  Public Sub FormLoad()
    GBLDebugTrace.ZZStart("frmMpr3rn:Form_Load")

    Call mInitCtrlArray()

    '/* 外部変数初期化 */
    PVTFrmActvateFlag = 0
    PVTCancelFlag = False

    PVT_FrmPreview = Nothing

  End Sub

  ''' <summary>
  ''' Call before showing the form; the mode affects margins, labels, prompts and the final display.
  ''' </summary>
  Public Sub SetPrintStatus(ByRef intPrint As Short)
    GBLDebugTrace.ZZEnt("SetPrintStatus")
    PVTPrintStatus = intPrint
    GBLDebugTrace.ZZExit("SetPrintStatus")
  End Sub
  Public Function goGetFormPreview() As Object
    Return PVT_FrmPreview
  End Function
  ''' <summary>
  ''' Setting this True before the form is activated stops frmMPrn3_Activated from starting the
  ''' print run.
  ''' </summary>
  Property gblsExecActivated() As Boolean
    Get
      gblsExecActivated = PVT_IsExecActivated
    End Get
    Set(ByVal Value As Boolean)
      PVT_IsExecActivated = Value
    End Set
  End Property

  ''' <summary>
  ''' Activated can fire many times; only the first one starts FormActivated.
  ''' </summary>
  Private Sub frmMPrn3_Activated(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Activated
    If PVT_IsExecActivated = False Then
      PVT_IsExecActivated = True

      FormActivated()
    End If
  End Sub

  ''' <summary>
  ''' Maps the designer labels into lblKeitou so PrnACU19 can update them by index 0 to 2.
  ''' </summary>
  Private Sub mInitCtrlArray()
    GBLDebugTrace.ZZEnt("mInitCtrlArray")

    lblKeitou(0) = _lblKeitou_0
    lblKeitou(1) = _lblKeitou_1
    lblKeitou(2) = _lblKeitou_2

    GBLDebugTrace.ZZExit("mInitCtrlArray")
  End Sub

End Class
