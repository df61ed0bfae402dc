' Builds a per-room air-volume report for air-conditioning systems through the GBLCoRep report
' engine, with a progress bar and a cancel button. The first activation runs FormActivated, which
' calls Prn_Initialize to open the report layout and then ExecPrint. ExecPrint reads the system
' list, counts pages with PageCount, and for each system loads its rooms with ReadACUChk, sorts
' them with ACU9RoomSORT2 and prints them with PrnACU9_1. The form-level arrays PVTKEITO,
' PVTSELROOM, PVTTOTAL and PVTTOTALC carry data between these steps, so each system's totals are
' cleared before its rooms are printed. FormLoad and SetPrintStatus must run before activation,
' since they fill the label array and set the preview, PDF or print mode.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
''' <summary>
''' The form's only job is one report run started on activation; Command1 sets the cancel flag that
''' the print loops poll through ChkCancel.
''' </summary>
Friend Class frmMPrn10
    Inherits System.Windows.Forms.Form
    '********************************************************************************
    '*  Outline:     空調機プレビューフォーム                                       *
    '********************************************************************************

    Private PVTCancelFlag As Boolean

    ''' <summary>
    ''' Stays 0 until FormActivated passes the printer-ready check and is then set to 1, so a later
    ''' call skips the report body and only closes the form.
    ''' </summary>
    Private PVTFrmActvateFlag As Short

    ''' <summary>
    ''' One display row per room of the current system. ReadACUChk fills slots 1..HCNT and the print
    ''' routines read them; the same slots are reused for each system in turn.
    ''' </summary>
    Private Structure M9ACUROOMDT
        ''' <summary>
        ''' The three name fields have the widths 2, 6 and 20, the same widths that PageCount and
        ''' ReadACUChk blank in the room record before each read.
        ''' </summary>
        <VBFixedString(2)> Dim ROOMS As String '*      ＭＤＢ、ＭＤＤ   室番号上位下位
        <VBFixedString(6)> Dim ROOMM As String '*      ＭＤＢ、ＭＤＤ   室番号上位下位
        <VBFixedString(20)> Dim ROOM As String '*      ＭＤＢ、ＭＤＤ   室番号上位下位
        ''' <summary>
        ''' Room volume, used as the divisor of the ACUQr / RoomV change-ratio cell; e.g. ACUQr 1800
        ''' and RoomV 600 print 3.0.
        ''' </summary>
        Dim RoomV As System.Single '*      ＭＤＢ、ＭＤＤ   室容量
        ''' <summary>
        ''' Loads copied by ReadACUChk from zone 0 (plus qualifying zones 1-4) for a primary room,
        ''' or from zone 1 for a secondary room; the suffixes 9, 12, 14 and 16 feed the four columns
        ''' j = 1..4.
        ''' </summary>
        Dim ACUFUKA As typAcz.HUKAInfRec '*      ＡＭＣＵ・ＡＨＦ    負荷集計用
        ''' <summary>
        ''' Outside-air volume after the zone-area scaling in ReadACUChk.
        ''' </summary>
        Dim ACUOA As Integer '*      ＡＭＣＵ         外気量
        Dim ACUQr As Integer '*      ＡＭＣＵ         送風量
        Dim ACUVNum As Short '*      ＡＭＣＵ         換気回数
        Dim ACUdth As System.Single '*      ＡＭＣＵ         室内中間差温
        ''' <summary>
        ''' Taken from the zone record's KeisanKubun(0) and passed as RP to gdGetValueByCalc and
        ''' gDisablePrnRowByCalc.
        ''' </summary>
        Dim KeisanKubun As Short
        Dim RoomIn As typAcr.RoomAirRec '*      ＲＭＣＮ
        ''' <summary>
        ''' ACV Qr minus the scaled OA, printed in the T cell; it goes negative when OA exceeds Qr,
        ''' e.g. Qr 1200 and OA 1500 give -300.
        ''' </summary>
        Dim ACUQRA As Integer

        ''' <summary>
        ''' VBFixedArray does not allocate these arrays, so Initialize must run before any element
        ''' is indexed; each array holds four elements, 0..3, for R1-R4.
        ''' </summary>
        <VBFixedArray(3)> Dim Iqc() As Integer '*   Iqc R1-R4負荷総和計
        Dim Iqh As Integer
        <VBFixedArray(3)> Dim HsaS() As Single '*   HsaS R1-R4吹出絶対湿度
        Dim HsaW As Single
        Dim Hrs As Single '*      Hrs 室内状態絶対湿度S
        Dim Hrw As Single '*      Hrw 室内状態絶対湿度W
        <VBFixedArray(3)> Dim DhS() As Single '*   DhS R1-R4吹出空気－内湿差
        Dim DhW As Single
        ''' <summary>
        ''' Outside-air load per column, computed in ReadACUChk from ACUOA and DhS; PrnACU9_1 prints
        ''' Qhs(j - 1) in its G block.
        ''' </summary>
        <VBFixedArray(3)> Dim Qhs() As Integer '*   Qhs 必要吹出空気量 R1-R4
        ''' <summary>
        ''' W counterpart of Qhs, printed in the P cell of PrnACU9_1.
        ''' </summary>
        Dim QhW As Integer
        <VBFixedArray(3)> Dim Tqc() As Integer '*   Tqc 必要吹出空気量修正分 R1-R4
        Dim Tqh As Integer

        ''' <summary>
        ''' ReDim gives each array four zeroed elements, so a slot reused for a new system starts
        ''' with clear arrays. Scalar fields keep their old values until ReadACUChk overwrites them.
        ''' </summary>
        Public Sub Initialize()
            ReDim Iqc(3)
            ReDim HsaS(3)
            ReDim DhS(3)
            ReDim Qhs(3)
            ReDim Tqc(3)
        End Sub

        ''' <summary>
        ''' Passes each name field together with its fixed width (2, 6 and 20) to
        ''' AppUtilForDotNet.setDataWithSpace.
        ''' </summary>
        Public Sub setDataForFilePut()
            AppUtilForDotNet.setDataWithSpace(Me.ROOMS, 2) '*   ＧＣＮ          上位
            AppUtilForDotNet.setDataWithSpace(Me.ROOMM, 6) '*   ＧＣＮ          下位
            AppUtilForDotNet.setDataWithSpace(Me.ROOM, 20) '*   ＧＣＮ          部屋名
        End Sub
    End Structure

    ''' <summary>
    ''' Indices run 0..1000. Rooms occupy 1..HCNT and slot 0 is never filled, so one system can hold
    ''' at most 1000 matching rooms.
    ''' </summary>
    Private PVTSELROOM(1000) As M9ACUROOMDT
    ''' <summary>
    ''' System records loaded by DCUPrnSub.ReadDCUKei and addressed 1..ISEQ; the upper bound of 150
    ''' limits how many systems fit.
    ''' </summary>
    Private PVTKEITO(150) As typAck.KeitouInformRec

    ''' <summary>
    ''' Read buffer for one .ROM record, shared by PageCount and ReadACUChk.
    ''' </summary>
    Private PVTROOMC As typAcr.RoomConditionRec
    ''' <summary>
    ''' Read buffer for the .ZON record selected by the room's ZoneRecNo.
    ''' </summary>
    Private PVTROOMZ As typAcz.RoomZoneRec

    ''' <summary>
    ''' Columns run 1..13. Rows 0 and 1 accumulate column sums for the current system: the last page
    ''' prints row 0 as 合計 and earlier pages print row 1 as 小計. Row 2 holds the current room's
    ''' values in columns 9 and 10 so that the Q cell can add them.
    ''' </summary>
    Private PVTTOTAL(2, 13) As Double
    ''' <summary>
    ''' The first index is the block (E=1, F=2, G=3, H=4). The second is 0 for the total, 1 for the
    ''' subtotal and 2 for the current room. The third is the column j = 1..4. ExecPrint clears
    ''' every used cell before each system.
    ''' </summary>
    Private PVTTOTALC(4, 2, 4) As Double

    'インセンティブ」補則について（平成21年4月1日） 
    Private PVT_fsk2 As Single
    ''' <summary>
    ''' Pages finished across all systems; divided by TPAG to drive the progress bar.
    ''' </summary>
    Private PVTcount As Short
    ''' <summary>
    ''' Set by SetPrintStatus. Value 1 selects the preview messages, 2 the PDF messages, and any
    ''' other value the print messages.
    ''' </summary>
    Private PVTPrintStatus As Short
    ''' <summary>
    ''' Filled by PrintSub.giSetObjFileName in Prn_Initialize and handed to gDispPreviewOrPDF when
    ''' the run ends.
    ''' </summary>
    Private PVTTempFile As String
    ''' <summary>
    ''' Nothing after FormLoad; it is passed to gDispPreviewOrPDF and returned by goGetFormPreview.
    ''' </summary>
    Private PVT_FrmPreview As Object

    ''' <summary>
    ''' Comb sort of PVTSELROOM(1..Num) by a string key made of GetRoomSORTKey(ROOMS) followed by
    ''' ROOMM. The key array is swapped together with the rooms so each key stays beside its record.
    ''' The sort is not stable, so rooms with equal keys may change order.
    ''' </summary>
    Private Sub ACU9RoomSORT2(ByRef Num As Short)
        ' Same bounds as PVTSELROOM, so Num can be at most 1000.
        Dim CmpDAT(1000) As String 'String型配列に型を変更
        Dim i As Short
        Dim j As Short
        Dim ip As Short
        Dim gap As Short
        Dim flg As Short
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZEnt の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZEnt("ACU9RoomSORT2")
        For i = 1 To Num
            ' Keys are compared with the String > operator, so rooms are ordered by plain string
            ' comparison of the composed key.
            CmpDAT(i) = SelRoomSub.GetRoomSORTKey(PVTSELROOM(i).ROOMS) & PVTSELROOM(i).ROOMM
        Next i
        'ソート開始
        gap = Num
        Do
            If gap > 1 Then
                ' Shrink factor 1.3 with truncation; for Num 20 the gaps run 15, 11, 8, 6, 4, 3,
                ' 2, 1.
                gap = Int(gap / 1.3)
                ' Gaps of 9 or 10 are raised to 11; e.g. Num 13 gives 13 / 1.3 ≈ 10, and that pass
                ' uses 11.
                If gap = 9 Or gap = 10 Then gap = 11
            Else
                ' Once the gap reaches 1, each pass becomes a bubble pass, repeated until nothing
                ' swaps.
                gap = 1
            End If
            ' flg records whether this pass swapped anything; the loop ends only after a gap-1
            ' pass with no swap. Num 0 or 1 runs one empty pass and stops.
            flg = 0
            For i = 1 To Num - gap
                ip = i + gap
                If CmpDAT(i) > CmpDAT(ip) Then
                    'swap
                    ACU9SwapRoom(PVTSELROOM(i), PVTSELROOM(ip))
                    ' Swapping the keys as well keeps CmpDAT(i) describing PVTSELROOM(i) for later
                    ' comparisons.
                    Swap.CSwap(CmpDAT(i), CmpDAT(ip))
                    flg = 1
                End If
            Next i
        Loop While flg = 1 Or gap > 1
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZExit の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZExit("ACU9RoomSORT2")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Exchanges two room records by structure assignment. The array fields are references, so each
    ''' record's R1-R4 arrays move with it.
    ''' </summary>
    Private Sub ACU9SwapRoom(ByRef strA As M9ACUROOMDT, ByRef StrB As M9ACUROOMDT)
        Dim TmpStr As M9ACUROOMDT
        Dim TmpStr2 As M9ACUROOMDT
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZEnt の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZEnt("ACU9SwapRoom")
        TmpStr = strA
        TmpStr2 = StrB
        strA = TmpStr2
        StrB = TmpStr
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZExit の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZExit("ACU9SwapRoom")
        Exit Sub
    End Sub
    '==================================================================================
    'メソッド名     : PrnACU9
    '                 
    'レスポンス     : 
    '機能説明       : 印刷実行
    '備考           : なし
    '使用するタイマー: なし
    '==================================================================================
    Private Sub PrnACU9(ByRef ISEQ As Short, ByRef HCNT As Short, ByRef MaxG As Short, ByRef TPAG As Short, ByRef PCNT1 As Short, ByRef DCUDATA As TypAcdcu.DCUInformRec, ByRef IRC As Short)

        ' Single-row-per-room layout. For each page of MaxG rooms it fills cells A..Q for every
        ' room, then writes the subtotal or total row and sends the page. Printed cells show raw
        ' values, while the PVTTOTAL sums take what gdGetValueByCalc returns. It shares its
        ' paging, cancel and progress logic with PrnACU9_1.
        Dim i As Short
        Dim j As Short
        Dim IP As Short
        Dim CP As Short
        Dim PCNT As Short
        Dim cvalue As Double
        Dim Value As String
        Dim SCNT As Integer
        Dim CNT As Short
        Dim key As String
        Dim wLen As Short
        Dim TotalIdx As Short
        Dim s As String
        Dim chkACUOA As Boolean
        Dim RP As Short

        Dim ROMOA As Integer
        Dim ROMEX As Integer
        Dim hour As Short
        Dim maxH As Integer
        Dim Qf1 As Integer
        Dim PrgVal As Short

        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZEnt の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZEnt("PrnACU9")
        ' PCNT runs across all pages of this system and indexes PVTSELROOM.
        PCNT = 0

        '合計クリア
        IP = 1
        ' Clears only row 1, columns 1..10; row 0 is cleared by the caller. Neither row is cleared
        ' per page, so each page's 小計 is the running sum from the system's first room.
        Do While IP <= 10
            PVTTOTAL(1, IP) = 0
            IP = IP + 1
        Loop

        '各室表データの読込み
        DCUPrnSub.ReadDCUDT(ISEQ, DCUDATA, PVTKEITO)

        ' IRC is not passed to ReadDCUDT, so this tests the value the caller supplied.
        If IRC <> 0 Then
            Exit Sub
        End If

        'カレント１枚に表示すべきページ数を取得（第１ページ目＝総ページ数）
        CP = Int((HCNT - 1) / MaxG) + 1


        ' CP above is the page count for HCNT rooms at MaxG per page; HCNT 12 and MaxG 5 give
        ' Int(11/5)+1 = 3 pages, the last holding 2 rooms.
        SCNT = 0

        ' True when typAck.gblIsPacGaichoKi accepts the system or Syukei is 20103. In that case
        ' cells E-J and O-Q are left blank, while names, volume and cells K-N are still printed.
        chkACUOA = (typAck.gblIsPacGaichoKi(PVTKEITO(ISEQ)) Or PVTKEITO(ISEQ).Syukei = 20103)

        For IP = 1 To CP

            '系統記号、系統名の表示
            lblKeitou(0).Text = PVTKEITO(ISEQ).Kigou
            ' The form labels show the current system while its pages are built; mInitCtrlArray
            ' must already have filled lblKeitou.
            lblKeitou(1).Text = PVTKEITO(ISEQ).Meisyou
            key = ""
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_COPrintForm の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_COPrintForm((key), 0)
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoPrintDataField("KeitouKigou", PVTKEITO(ISEQ).Kigou, 0)
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoPrintDataField("KeitouMei", PVTKEITO(ISEQ).Meisyou, 0)

            ' Page number within this system, printed as (SCNT/CP).
            SCNT = SCNT + 1

            'ページ番号(x/x)印字
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoPrintDataField("Page", "(" & Strf_.Strf(SCNT, 2, 0) & "/" & Strf_.Strf(CP, 2, 0) & ")", 0)
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoPrintDataField("Kataban", "", 0)
            '室毎の出力
            For CNT = 1 To MaxG
                ' On the last page PCNT runs past HCNT, and the Else branch below leaves the
                ' remaining rows blank by leaving the loop.
                PCNT = PCNT + 1
                If PCNT <= HCNT Then
                    ' Field names are a letter plus the row number on the page; e.g. the 7th room
                    ' with MaxG 5 is row 2 of page 2 and fills A2..Q2.
                    key = "A" & CNT
                    Value = PVTSELROOM(PCNT).ROOMS
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), (Value), 0)
                    key = "B" & CNT
                    Value = PVTSELROOM(PCNT).ROOMM
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), (Value), 0)
                    key = "C" & CNT
                    Value = PVTSELROOM(PCNT).ROOM
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), (Value), 0)
                    key = "D" & CNT
                    cvalue = PVTSELROOM(PCNT).RoomV
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 8, 1), 0)

                    'ACUの室毎表チェック
                    RP = PVTSELROOM(PCNT).KeisanKubun
                    ROMEX = PVTKEITO(ISEQ).Syukei

                    '吸込側風量
                    key = "E" & CNT
                    ' Columns E-H pair qcSH9, qcSH12, qcSH14 and qcSH16 with qcLH9.
                    cvalue = PVTSELROOM(PCNT).ACUFUKA.qcSH9 + PVTSELROOM(PCNT).ACUFUKA.qcLH9
                    If Not chkACUOA Then
                        IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                    End If
                    ' The raw value is what gets printed; the totals receive the value returned by
                    ' gdGetValueByCalc for kind 2, the room's RP and the system's Syukei.
                    cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 2, RP, ROMEX)
                    ' Row 0 and row 1 take the same amount, so they differ only in when they were
                    ' last cleared.
                    PVTTOTAL(0, 1) = PVTTOTAL(0, 1) + cvalue
                    PVTTOTAL(1, 1) = PVTTOTAL(1, 1) + cvalue
                    key = "F" & CNT
                    cvalue = PVTSELROOM(PCNT).ACUFUKA.qcSH12 + PVTSELROOM(PCNT).ACUFUKA.qcLH9
                    If Not chkACUOA Then
                        IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                    End If
                    cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 2, RP, ROMEX)
                    PVTTOTAL(0, 2) = PVTTOTAL(0, 2) + cvalue
                    PVTTOTAL(1, 2) = PVTTOTAL(1, 2) + cvalue
                    key = "G" & CNT
                    cvalue = PVTSELROOM(PCNT).ACUFUKA.qcSH14 + PVTSELROOM(PCNT).ACUFUKA.qcLH9
                    If Not chkACUOA Then
                        IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                    End If
                    cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 2, RP, ROMEX)
                    PVTTOTAL(0, 3) = PVTTOTAL(0, 3) + cvalue
                    PVTTOTAL(1, 3) = PVTTOTAL(1, 3) + cvalue
                    key = "H" & CNT
                    cvalue = PVTSELROOM(PCNT).ACUFUKA.qcSH16 + PVTSELROOM(PCNT).ACUFUKA.qcLH9
                    If Not chkACUOA Then
                        IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                    End If
                    cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 2, RP, ROMEX)
                    PVTTOTAL(0, 4) = PVTTOTAL(0, 4) + cvalue
                    PVTTOTAL(1, 4) = PVTTOTAL(1, 4) + cvalue
                    key = "I" & CNT
                    cvalue = PVTSELROOM(PCNT).ACUFUKA.qcLH9
                    If Not chkACUOA Then
                        IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                    End If
                    cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 2, RP, ROMEX)
                    PVTTOTAL(0, 5) = PVTTOTAL(0, 5) + cvalue
                    PVTTOTAL(1, 5) = PVTTOTAL(1, 5) + cvalue

                    ' J is the largest of the four sensible values; e.g. 900, 1200, 1100 and 1000
                    ' give 1200.
                    maxH = PVTSELROOM(PCNT).ACUFUKA.qcSH9
                    If maxH < PVTSELROOM(PCNT).ACUFUKA.qcSH12 Then maxH = PVTSELROOM(PCNT).ACUFUKA.qcSH12
                    If maxH < PVTSELROOM(PCNT).ACUFUKA.qcSH14 Then maxH = PVTSELROOM(PCNT).ACUFUKA.qcSH14
                    If maxH < PVTSELROOM(PCNT).ACUFUKA.qcSH16 Then maxH = PVTSELROOM(PCNT).ACUFUKA.qcSH16

                    key = "J" & CNT
                    cvalue = maxH
                    If Not chkACUOA Then
                        IRC = GBLCoRep.ISEC_CoPrintDataField(key, Strf_.Strf(cvalue, 6, 0), 0)
                    End If
                    cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 2, RP, ROMEX)
                    PVTTOTAL(0, 6) = PVTTOTAL(0, 6) + cvalue
                    PVTTOTAL(1, 6) = PVTTOTAL(1, 6) + cvalue

                    '外気量
                    key = "K" & CNT
                    ' Outside air is printed for every system, including chkACUOA ones, and is
                    ' summed without going through gdGetValueByCalc.
                    cvalue = PVTSELROOM(PCNT).ACUOA
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                    PVTTOTAL(0, 7) = PVTTOTAL(0, 7) + cvalue
                    PVTTOTAL(1, 7) = PVTTOTAL(1, 7) + cvalue


                    '送風量
                    key = "L" & CNT
                    ' For chkACUOA systems the supply cell shows outside air instead of ACUQr, and
                    ' the supply total follows the same choice.
                    If chkACUOA Then
                        cvalue = PVTSELROOM(PCNT).ACUOA
                    Else
                        cvalue = PVTSELROOM(PCNT).ACUQr
                    End If
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                    PVTTOTAL(0, 8) = PVTTOTAL(0, 8) + cvalue
                    PVTTOTAL(1, 8) = PVTTOTAL(1, 8) + cvalue


                    '外気割合
                    key = "M" & CNT
                    ' Zero supply prints 0 instead of dividing; otherwise OA 300 and Qr 1500 print
                    ' 20.0.
                    If PVTSELROOM(PCNT).ACUQr = 0 Then
                        cvalue = 0
                    Else
                        cvalue = (PVTSELROOM(PCNT).ACUOA / PVTSELROOM(PCNT).ACUQr) * 100
                    End If
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 5, 1), 0)

                    '回数
                    key = "N" & CNT
                    ' Ratio of supply air to room volume, e.g. 1800 / 600 prints 3.0.
                    cvalue = PVTSELROOM(PCNT).ACUQr / PVTSELROOM(PCNT).RoomV
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 4, 1), 0)

                    '冷房負荷合計
                    key = "O" & CNT
                    cvalue = PVTSELROOM(PCNT).ACUFUKA.qhSH
                    If Not chkACUOA Then
                        IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                    End If
                    ' The load columns O and P go through gdGetValueByCalc with kind 3 instead of
                    ' 2.
                    cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 3, RP, ROMEX)
                    PVTTOTAL(0, 9) = PVTTOTAL(0, 9) + cvalue
                    PVTTOTAL(1, 9) = PVTTOTAL(1, 9) + cvalue

                    key = "P" & CNT
                    cvalue = PVTSELROOM(PCNT).ACUFUKA.qhLH
                    If Not chkACUOA Then
                        IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                    End If
                    cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 3, RP, ROMEX)
                    PVTTOTAL(0, 10) = PVTTOTAL(0, 10) + cvalue
                    PVTTOTAL(1, 10) = PVTTOTAL(1, 10) + cvalue

                    '室内中間温度差
                    key = "Q" & CNT
                    cvalue = PVTSELROOM(PCNT).ACUdth
                    If Not chkACUOA Then
                        IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 5, 1), 0)
                    End If

                    ' Called once per written row, with its row number, RP and Syukei.
                    AceSanteiDspSub.gDisablePrnRowByCalc(CNT, RP, ROMEX)
                Else

                    ' Stops at the first unused row on the last page.
                    Exit For
                End If
                'キャンセルチェック
                If ChkCancel() Then
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintOut の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintOut(0)
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_ExceptionTerm の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_ExceptionTerm(0)
                    ' On cancel the partly filled page is still output before ISEC_ExceptionTerm,
                    ' and IRC 9 tells the caller that the user stopped the job.
                    IRC = 9
                    GoTo ExitPart
                End If
            Next CNT

            'プログレスバー表示
            PVTcount = PVTcount + 1
            ' Percent of all pages done; e.g. PVTcount 3 of TPAG 8 gives Int(37.5) = 37, capped at
            ' 100.
            PrgVal = Int(PVTcount / TPAG * 100)
            If 100 < PrgVal Then
                PrgVal = 100
            End If
            ProgressBar1.Value = PrgVal
            ' Refresh repaints the progress bar and labels, because the loop holds the UI thread.
            Me.Refresh()

            ' Only the last page marks the Ventirate.Hour column, writing (MAX) into the MAX<hour>
            ' field for non-OA systems.
            If IP = CP Then
                hour = DCUDATA.Ventirate.Hour
                maxH = PVTTOTAL(0, hour)
                key = "MAX" & hour
                Value = "(MAX)"
                If Not chkACUOA Then
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), Value, 0)
                End If
            End If

            ' The last page prints row 0 as 合計; earlier pages print row 1 as 小計.
            If IP = CP Then
                Value = "合     計"
                TotalIdx = 0
            Else
                Value = "小     計"
                TotalIdx = 1
            End If
            key = "GOKEI"
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoPrintDataField((key), (Value), 0)

            ' Ten total cells; chkACUOA systems print only TOTAL7 and TOTAL8, the outside-air and
            ' supply sums.
            For CNT = 1 To 10
                key = "TOTAL" & CNT
                cvalue = PVTTOTAL(TotalIdx, CNT)
                If Not chkACUOA Or (chkACUOA And (CNT = 7 Or CNT = 8)) Then
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 7, 0), 0)
                End If
            Next CNT

            If IP = CP Then
                If Not chkACUOA Then
                    If PVTKEITO(ISEQ).Syukei <> 20101 Then
                        romoa = PVTTOTAL(0, hour) + PVTTOTAL(0, 5)
                        If romoa = 0 Then
                            cvalue = 0
                        Else
                            cvalue = 1
                        End If
                        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                        IRC = GBLCoRep.ISEC_CoPrintDataField("SHF", Strf_.Strf(cvalue, 6, 3), 0)
                        ' For systems whose Syukei is not 20101, KATEI1 is cleared and KATEI2
                        ' shows Ventirate.dtc.
                        cvalue = DCUDATA.Ventirate.dtc
                        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                        IRC = GBLCoRep.ISEC_CoPrintDataField("KATEI1", "", 0)
                        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                        IRC = GBLCoRep.ISEC_CoPrintDataField("KATEI2", Strf_.Strf(cvalue, 4, 1), 0)
                    End If

                    ' Total outside air over total supply as a percent, e.g. 1200 / 6000 gives
                    ' 20.0; zero supply prints 0.
                    If PVTTOTAL(0, 8) = 0 Then
                        cvalue = 0
                    Else
                        cvalue = (PVTTOTAL(0, 7) / PVTTOTAL(0, 8)) * 100
                    End If
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField("OA3", Strf_.Strf(cvalue, 5, 1), 0)
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField("OA", "  －  ", 0)
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField("OA2", " －", 0)
                    ' Sensible over sensible plus latent from the O and P totals, e.g. 7000 and
                    ' 3000 give 0.700; a zero sum prints 0.
                    romoa = PVTTOTAL(0, 9) + PVTTOTAL(0, 10)
                    If romoa = 0 Then
                        cvalue = 0
                    Else
                        cvalue = PVTTOTAL(0, 9) / romoa
                    End If
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField("SHF2", Strf_.Strf(cvalue, 6, 3), 0)
                    ' Temperature difference between AirPicture points 4 and 0, printed only when
                    ' the supply total is nonzero.
                    If PVTTOTAL(0, 8) = 0 Then
                        cvalue = 0
                    Else
                        cvalue = DCUDATA.AirPicture.Airh(4).t - DCUDATA.AirPicture.Airh(0).t
                    End If
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField("ONDOSA", Strf_.Strf(cvalue, 4, 1), 0)
                Else
                    ' chkACUOA systems print OA3 as a fixed 100.0.
                    cvalue = PVTTOTAL(0, 7)
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField("OA3", Strf_.Strf(100.0, 6, 1), 0)
                End If
            End If

            ' Called on every page with the capacity KeisanKubun and the system's Syukei.
            AceSanteiDspSub.gDisablePrnByCalc(DCUDATA.Capacity.KeisanKubun, PVTKEITO(ISEQ).Syukei)

            ' A second cancel check after the totals catches a click made while the totals were
            ' being written.
            If ChkCancel() Then
                'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                IRC = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
                'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintOut の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                IRC = GBLCoRep.ISEC_CoPrintOut(0)
                'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_ExceptionTerm の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                IRC = GBLCoRep.ISEC_ExceptionTerm(0)
                IRC = 9
                GoTo ExitPart
            End If

            'プログレスバー表示
            PrgVal = Int(PVTcount / TPAG * 100)
            If 100 < PrgVal Then
                PrgVal = 100
            End If
            ProgressBar1.Value = PrgVal
            Me.Refresh()

            '改頁処理

            PrintSub.gPrintHeadFootPageNo(1, 1)
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)

            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintOut の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoPrintOut(0)

        Next IP

' Both the cancel path and normal completion end here; after normal completion IRC holds the last
' GBLCoRep return code, so a nonzero print-out result reaches the caller.
ExitPart:
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZExit の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZExit("PrnACU9")
    End Sub
    '==================================================================================
    'メソッド名     : PrnACU9_1
    '                 
    'レスポンス     : 
    '機能説明       : 印刷実行
    '備考           : なし
    '使用するタイマー: なし
    '==================================================================================
    Private Sub PrnACU9_1(ByRef ISEQ As Short, ByRef HCNT As Short, ByRef MaxG As Short, ByRef TPAG As Short, ByRef PCNT1 As Short, ByRef DCUDATA As TypAcdcu.DCUInformRec, ByRef IRC As Short)
        ' Four-column layout used by ExecPrint. Each room gets blocks E, F, G and H of four
        ' columns (j = 1..4) plus single cells I..T. Block sums go to PVTTOTALC and single-cell
        ' sums to PVTTOTAL columns 5..13. Values are printed raw and totalled after
        ' gdGetValueByCalc. Pages hold MaxG rooms; the last page carries 合計 and the ratio fields,
        ' earlier pages 小計.
        Dim i As Short
        Dim j As Short
        Dim IP As Short
        Dim CP As Short
        Dim PCNT As Short
        Dim cvalue As Double
        Dim Value As String
        Dim SCNT As Integer
        Dim CNT As Short
        Dim key As String
        Dim wLen As Short
        Dim TotalIdx As Short
        Dim s As String
        Dim chkACUOA As Boolean
        Dim RP As Short

        Dim romo As Integer

        Dim ROMOA As Integer
        Dim ROMEX As Integer
        Dim hour As Short
        Dim maxH As Integer
        Dim Qf1 As Integer
        Dim PrgVal As Short


        Dim Hno As Short = 1
        ' Running sum of each room's rounded Qf1 over the whole system, used for qcr on the last
        ' page.
        Dim telos As Integer = 0

        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZEnt の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZEnt("PrnACU9_1")
        ' Room index across all pages of this system.
        PCNT = 0

        '合計クリア
        IP = 1
        ' Clears row 1 of PVTTOTAL columns 1..13 and row 1 of PVTTOTALC in all four blocks;
        ' ExecPrint has already cleared rows 0 and 2. Row 1 is not cleared per page, so 小計 keeps
        ' growing across pages.
        Do While IP <= 13
            PVTTOTAL(1, IP) = 0
            IP = IP + 1
        Loop
        CNT = 1
        Do While CNT <= 4
            IP = 1
            Do While IP <= 4
                PVTTOTALC(CNT, 1, IP) = 0
                IP = IP + 1
            Loop
            CNT = CNT + 1
        Loop

        '各室表データの読込み
        DCUPrnSub.ReadDCUDT(ISEQ, DCUDATA, PVTKEITO)

        ' ReadDCUDT gets no IRC argument, so this tests the value passed in by ExecPrint.
        If IRC <> 0 Then
            Exit Sub
        End If

        'カレント１枚に表示すべきページ数を取得（第１ページ目＝総ページ数）
        CP = Int((HCNT - 1) / MaxG) + 1


        ' Page number within the system, counting 1..CP.
        SCNT = 0

        ' For outside-air-type systems (gblIsPacGaichoKi or Syukei 20103) the load blocks and
        ' cells are blank, while air volumes and ratios are still printed.
        chkACUOA = (typAck.gblIsPacGaichoKi(PVTKEITO(ISEQ)) Or PVTKEITO(ISEQ).Syukei = 20103)

        For IP = 1 To CP

            '系統記号、系統名の表示
            lblKeitou(0).Text = PVTKEITO(ISEQ).Kigou
            lblKeitou(1).Text = PVTKEITO(ISEQ).Meisyou
            key = ""
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_COPrintForm の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_COPrintForm((key), 0)
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoPrintDataField("KeitouKigou", PVTKEITO(ISEQ).Kigou, 0)
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoPrintDataField("KeitouMei", PVTKEITO(ISEQ).Meisyou, 0)

            SCNT = SCNT + 1

            'ページ番号(x/x)印字
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoPrintDataField("Page", "(" & Strf_.Strf(SCNT, 2, 0) & "/" & Strf_.Strf(CP, 2, 0) & ")", 0)
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoPrintDataField("Kataban", "", 0)
            '室毎の出力
            For CNT = 1 To MaxG
                PCNT = PCNT + 1
                If PCNT <= HCNT Then
                    key = "A" & CNT
                    Value = PVTSELROOM(PCNT).ROOMS
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), (Value), 0)
                    key = "B" & CNT
                    Value = PVTSELROOM(PCNT).ROOMM
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), (Value), 0)
                    key = "C" & CNT
                    Value = PVTSELROOM(PCNT).ROOM
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), (Value), 0)
                    key = "D" & CNT
                    cvalue = PVTSELROOM(PCNT).RoomV
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 8, 1), 0)

                    'ACUの室毎表チェック
                    RP = PVTSELROOM(PCNT).KeisanKubun
                    ROMEX = PVTKEITO(ISEQ).Syukei

                    ' Block E holds the four sensible loads qcSH9, qcSH12, qcSH14 and qcSH16 under
                    ' keys E<row>-1..E<row>-4.
                    For j = 1 To 4
                        key = "E" & CNT & "-" & j
                        Select Case j
                            Case 1
                                cvalue = PVTSELROOM(PCNT).ACUFUKA.qcSH9
                            Case 2
                                cvalue = PVTSELROOM(PCNT).ACUFUKA.qcSH12
                            Case 3
                                cvalue = PVTSELROOM(PCNT).ACUFUKA.qcSH14
                            Case 4
                                cvalue = PVTSELROOM(PCNT).ACUFUKA.qcSH16
                        End Select
                        If Not chkACUOA Then
                            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                            IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                        End If
                        cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 2, RP, ROMEX)
                        PVTTOTALC(1, 0, j) = PVTTOTALC(1, 0, j) + cvalue
                        PVTTOTALC(1, 1, j) = PVTTOTALC(1, 1, j) + cvalue
                        PVTTOTALC(1, 2, j) = cvalue
                    Next j

                    ' Block F is sensible plus latent for each column, e.g. 800 + 200 prints 1000
                    ' in F<row>-1.
                    For j = 1 To 4
                        key = "F" & CNT & "-" & j
                        Select Case j
                            Case 1
                                cvalue = PVTSELROOM(PCNT).ACUFUKA.qcSH9 + PVTSELROOM(PCNT).ACUFUKA.qcLH9
                            Case 2
                                cvalue = PVTSELROOM(PCNT).ACUFUKA.qcSH12 + PVTSELROOM(PCNT).ACUFUKA.qcLH12
                            Case 3
                                cvalue = PVTSELROOM(PCNT).ACUFUKA.qcSH14 + PVTSELROOM(PCNT).ACUFUKA.qcLH14
                            Case 4
                                cvalue = PVTSELROOM(PCNT).ACUFUKA.qcSH16 + PVTSELROOM(PCNT).ACUFUKA.qcLH16
                        End Select
                        If Not chkACUOA Then
                            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                            IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                        End If
                        cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 2, RP, ROMEX)
                        PVTTOTALC(2, 0, j) = PVTTOTALC(2, 0, j) + cvalue
                        PVTTOTALC(2, 1, j) = PVTTOTALC(2, 1, j) + cvalue
                        PVTTOTALC(2, 2, j) = cvalue
                    Next j

                    For j = 1 To 4
                        key = "G" & CNT & "-" & j
                        ' Qhs(j - 1) maps j = 1..4 onto array slots 0..3.
                        cvalue = PVTSELROOM(PCNT).Qhs(j - 1)
                        If Not chkACUOA Then
                            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                            IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                        End If
                        cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 2, RP, ROMEX)
                        PVTTOTALC(3, 0, j) = PVTTOTALC(3, 0, j) + cvalue
                        PVTTOTALC(3, 1, j) = PVTTOTALC(3, 1, j) + cvalue
                        PVTTOTALC(3, 2, j) = cvalue
                    Next j
                    For j = 1 To 4
                        key = "H" & CNT & "-" & j
                        ' Adds this room's adjusted F and G values from index 2, so both loops
                        ' above must run first; e.g. F 1000 and G 300 give 1300.
                        cvalue = PVTTOTALC(2, 2, j) + PVTTOTALC(3, 2, j)
                        If Not chkACUOA Then
                            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                            IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                        End If
                        cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 2, RP, ROMEX)
                        PVTTOTALC(4, 0, j) = PVTTOTALC(4, 0, j) + cvalue
                        PVTTOTALC(4, 1, j) = PVTTOTALC(4, 1, j) + cvalue
                        PVTTOTALC(4, 2, j) = cvalue
                    Next j

                    '送風量
                    Hno = MPrnRoomAirVol.gGetHourFromTotalC(PVTTOTALC, 2, 2)
                    romo = PVTTOTALC(1, 2, Hno)
                    key = "I" & CNT
                    cvalue = romo
                    If Not chkACUOA Then
                        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                        IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                    End If
                    cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 2, RP, ROMEX)
                    PVTTOTAL(0, 5) = PVTTOTAL(0, 5) + cvalue
                    PVTTOTAL(1, 5) = PVTTOTAL(1, 5) + cvalue

                    '排煙量
                    key = "S" & CNT

                    't4c(SHF設計室温)を利用
                    Qf1 = Round.AROUND(PVTSELROOM(PCNT).ACUOA * (PVTSELROOM(PCNT).RoomIn.RSDB - DCUDATA.Ventirate.t4c) * PVT_fsk2, 1)
                    ' Qf1 above is ACUOA times (room RSDB minus Ventirate.t4c) times PVT_fsk2,
                    ' rounded by AROUND; e.g. 300 × (26 − 24) × 1/3 = 200.
                    telos = telos + Qf1

                    ' S cell: romo minus Qf1, where Qf1 is scaled by QoMINQo when GaikiSeigyoCO2
                    ' is nonzero; e.g. romo 1500 and Qf1 200 give 1300, or 1400 with QoMINQo 0.5.
                    cvalue = CDbl(romo) - Qf1 * IIf(DCUDATA.Ventirate.GaikiSeigyoCO2 = 0, 1.0, DCUDATA.Ventirate.QoMINQo)
                    If Not chkACUOA Then
                        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                        IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                    End If
                    cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 2, RP, ROMEX)
                    PVTTOTAL(0, 12) = PVTTOTAL(0, 12) + cvalue
                    PVTTOTAL(1, 12) = PVTTOTAL(1, 12) + cvalue

                    '外気量
                    key = "J" & CNT
                    ' Outside air is printed for every system and summed unadjusted into column 6.
                    cvalue = PVTSELROOM(PCNT).ACUOA
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                    PVTTOTAL(0, 6) = PVTTOTAL(0, 6) + cvalue
                    PVTTOTAL(1, 6) = PVTTOTAL(1, 6) + cvalue


                    '外気量不足
                    key = "T" & CNT
                    ' ACUQRA (supply minus outside air) is printed and summed unadjusted into
                    ' column 13.
                    cvalue = PVTSELROOM(PCNT).ACUQRA
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)

                    PVTTOTAL(0, 13) = PVTTOTAL(0, 13) + cvalue
                    PVTTOTAL(1, 13) = PVTTOTAL(1, 13) + cvalue


                    '送風量
                    key = "K" & CNT
                    ' For chkACUOA systems the supply cell and column 7 use outside air instead of
                    ' ACUQr.
                    If chkACUOA Then
                        cvalue = PVTSELROOM(PCNT).ACUOA
                    Else
                        cvalue = PVTSELROOM(PCNT).ACUQr
                    End If
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                    PVTTOTAL(0, 7) = PVTTOTAL(0, 7) + cvalue
                    PVTTOTAL(1, 7) = PVTTOTAL(1, 7) + cvalue


                    '外気割合
                    key = "L" & CNT
                    ' A zero supply prints 0 rather than dividing; OA 300 and Qr 1500 print 20.0.
                    If PVTSELROOM(PCNT).ACUQr = 0 Then
                        cvalue = 0
                    Else
                        cvalue = (PVTSELROOM(PCNT).ACUOA / PVTSELROOM(PCNT).ACUQr) * 100
                    End If
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 5, 1), 0)

                    '回数
                    key = "M" & CNT
                    ' Supply over room volume, e.g. 1800 / 600 prints 3.0.
                    cvalue = PVTSELROOM(PCNT).ACUQr / PVTSELROOM(PCNT).RoomV
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 4, 1), 0)

                    '冷房負荷合計
                    key = "N" & CNT
                    ' The load cells N, O, P and Q use kind 3 in gdGetValueByCalc.
                    cvalue = PVTSELROOM(PCNT).ACUFUKA.qhSH
                    If Not chkACUOA Then
                        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                        IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                    End If
                    cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 3, RP, ROMEX)
                    PVTTOTAL(0, 8) = PVTTOTAL(0, 8) + cvalue
                    PVTTOTAL(1, 8) = PVTTOTAL(1, 8) + cvalue

                    key = "O" & CNT
                    ' Total load qhSH + qhLH, e.g. 5000 + 1000 = 6000, summed into column 9.
                    cvalue = PVTSELROOM(PCNT).ACUFUKA.qhSH + PVTSELROOM(PCNT).ACUFUKA.qhLH
                    If Not chkACUOA Then
                        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                        IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                    End If
                    cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 3, RP, ROMEX)
                    PVTTOTAL(0, 9) = PVTTOTAL(0, 9) + cvalue
                    PVTTOTAL(1, 9) = PVTTOTAL(1, 9) + cvalue
                    ' Row 2 keeps this room's adjusted O and P values for the Q cell.
                    PVTTOTAL(2, 9) = cvalue

                    '外気負荷
                    key = "P" & CNT
                    ' Outside-air load QhW computed in ReadACUChk, summed into column 10.
                    cvalue = PVTSELROOM(PCNT).QhW
                    If Not chkACUOA Then
                        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                        IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                    End If
                    cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 3, RP, ROMEX)
                    PVTTOTAL(0, 10) = PVTTOTAL(0, 10) + cvalue
                    PVTTOTAL(1, 10) = PVTTOTAL(1, 10) + cvalue
                    PVTTOTAL(2, 10) = cvalue

                    '冷房＋外気
                    key = "Q" & CNT
                    ' Adds the adjusted values kept in row 2, e.g. 6000 + 1200 = 7200, so cells O
                    ' and P must be computed first.
                    cvalue = PVTTOTAL(2, 9) + PVTTOTAL(2, 10)
                    If Not chkACUOA Then
                        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                        IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 6, 0), 0)
                    End If
                    cvalue = AceSanteiDspSub.gdGetValueByCalc(cvalue, 3, RP, ROMEX)
                    PVTTOTAL(0, 11) = PVTTOTAL(0, 11) + cvalue
                    PVTTOTAL(1, 11) = PVTTOTAL(1, 11) + cvalue

                    '室内中間温度差
                    key = "R" & CNT
                    cvalue = PVTSELROOM(PCNT).ACUdth
                    If Not chkACUOA Then
                        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                        IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 5, 1), 0)
                    End If

                    ' Called once per written row with its row number, RP and Syukei.
                    AceSanteiDspSub.gDisablePrnRowByCalc(CNT, RP, ROMEX)
                Else

                    ' Stops at the first unused row on the last page.
                    Exit For
                End If
                'キャンセルチェック
                If ChkCancel() Then
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintOut の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintOut(0)
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_ExceptionTerm の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_ExceptionTerm(0)
                    ' On cancel the partial page is output and IRC 9 sends ExecPrint to BreakPart,
                    ' which ends the engine again and returns 9.
                    IRC = 9
                    GoTo ExitPart
                End If
            Next CNT

            'プログレスバー表示
            PVTcount = PVTcount + 1
            ' Same percent formula as PrnACU9, e.g. 3 of 8 pages gives 37.
            PrgVal = Int(PVTcount / TPAG * 100)
            If 100 < PrgVal Then
                PrgVal = 100
            End If
            ProgressBar1.Value = PrgVal
            Me.Refresh()

            ' The last page prints totals (row 0), earlier pages subtotals (row 1).
            If IP = CP Then
                Value = "合     計"
                TotalIdx = 0
            Else
                Value = "小     計"
                TotalIdx = 1
            End If
            key = "GOKEI"
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoPrintDataField((key), (Value), 0)

            ' Sixteen block totals TOTAL<block>-<j>; chkACUOA systems get none of them, since j
            ' stays within 1..4.
            For CNT = 1 To 4
                For j = 1 To 4
                    key = "TOTAL" & CNT & "-" & j
                    cvalue = PVTTOTALC(CNT, TotalIdx, j)
                    If Not chkACUOA Or (chkACUOA And (j = 7 Or j = 8)) Then
                        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                        IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 7, 0), 0)
                    End If
                Next j
            Next CNT
            key = "TOTAL5"
            ' TOTAL5 is block E at the Ventirate.Hour column, so that hour must lie within 0..4 to
            ' index PVTTOTALC.
            cvalue = PVTTOTALC(1, TotalIdx, DCUDATA.Ventirate.Hour)
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 7, 0), 0)

            ' Columns 6..13 from PVTTOTAL; chkACUOA systems print only TOTAL7 (supply) and TOTAL8.
            For j = 6 To 13
                key = "TOTAL" & j
                cvalue = PVTTOTAL(TotalIdx, j)
                If Not chkACUOA Or (chkACUOA And (j = 7 Or j = 8)) Then
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField((key), Strf_.Strf(cvalue, 7, 0), 0)
                End If
            Next j

            If IP = CP Then
                ' Except when the capacity KeisanKubun is 3 or Syukei is 20101, gDrawUnderLine
                ' receives the Ventirate.Hour column and the TOTAL1 field name.
                If DCUDATA.Capacity.KeisanKubun <> 3 And PVTKEITO(ISEQ).Syukei <> 20101 Then
                    MPrnRoomAirVol.gDrawUnderLine(DCUDATA.Ventirate.Hour, "TOTAL1")

                End If

                hour = DCUDATA.Ventirate.Hour

                If Not chkACUOA Then
                    If PVTKEITO(ISEQ).Syukei <> 20101 Then

                        ' SHF is block E over block F at the Ventirate.Hour column, e.g. 8000 /
                        ' 10000 prints 0.800; a zero F total prints 0.
                        romoa = PVTTOTALC(2, 0, hour)
                        If romoa = 0 Then
                            cvalue = 0
                        Else
                            cvalue = PVTTOTALC(1, 0, hour) / PVTTOTALC(2, 0, hour)
                        End If
                        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                        IRC = GBLCoRep.ISEC_CoPrintDataField("SHF", Strf_.Strf(cvalue, 6, 3), 0)

                        ' The factor is 1.0 without CO2 outside-air control, otherwise QoMINQo;
                        ' the same factor scales Qf1 and telos.
                        cvalue = IIf(DCUDATA.Ventirate.GaikiSeigyoCO2 = 0, 1.0, DCUDATA.Ventirate.QoMINQo)
                        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                        IRC = GBLCoRep.ISEC_CoPrintDataField("Q0MINQ0", Strf_.Strf(cvalue, 3, 1), 0)

                        ' Block E total at that hour minus telos times the factor, e.g. 8000 − 600
                        ' × 1.0 = 7400.
                        cvalue = PVTTOTALC(1, 0, DCUDATA.Ventirate.Hour) - telos * IIf(DCUDATA.Ventirate.GaikiSeigyoCO2 = 0, 1.0, DCUDATA.Ventirate.QoMINQo)
                        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                        IRC = GBLCoRep.ISEC_CoPrintDataField("qcr", Strf_.Strf(cvalue, 7, 0), 0)

                        ' Qstent is printed as stored in the ventilation data.
                        cvalue = DCUDATA.Ventirate.Qstent
                        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                        IRC = GBLCoRep.ISEC_CoPrintDataField("Qstent", Strf_.Strf(cvalue, 7, 0), 0)

                        ' KATEI1 is cleared and KATEI2 shows Ventirate.dtc.
                        cvalue = DCUDATA.Ventirate.dtc
                        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                        IRC = GBLCoRep.ISEC_CoPrintDataField("KATEI1", "", 0)
                        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                        IRC = GBLCoRep.ISEC_CoPrintDataField("KATEI2", Strf_.Strf(cvalue, 4, 1), 0)
                    End If

                    ' Total outside air over total supply as a percent, e.g. 1200 / 6000 gives
                    ' 20.0.
                    If PVTTOTAL(0, 7) = 0 Then
                        cvalue = 0
                    Else
                        cvalue = (PVTTOTAL(0, 6) / PVTTOTAL(0, 7)) * 100
                    End If
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField("OA3", Strf_.Strf(cvalue, 5, 1), 0)
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField("OA", "  －  ", 0)
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField("OA2", " －", 0)
                    ' qhSH total over the qhSH + qhLH total, e.g. 5000 / 6000 prints 0.833.
                    romoa = PVTTOTAL(0, 9)
                    If romoa = 0 Then
                        cvalue = 0
                    Else
                        cvalue = PVTTOTAL(0, 8) / romoa
                    End If
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField("SHF2", Strf_.Strf(cvalue, 6, 3), 0)
                    ' Temperature difference between AirPicture points 4 and 0, printed only when
                    ' the supply total is nonzero.
                    If PVTTOTAL(0, 7) = 0 Then
                        cvalue = 0
                    Else
                        cvalue = DCUDATA.AirPicture.Airh(4).t - DCUDATA.AirPicture.Airh(0).t
                    End If
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField("ONDOSA", Strf_.Strf(cvalue, 4, 1), 0)


                Else
                    ' chkACUOA systems print OA3 as a fixed 100.0.
                    cvalue = PVTTOTAL(0, 6)
                    'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                    IRC = GBLCoRep.ISEC_CoPrintDataField("OA3", Strf_.Strf(100.0, 6, 1), 0)
                End If

            End If

            ' Called once per page with the capacity KeisanKubun and Syukei.
            AceSanteiDspSub.gDisablePrnByCalc(DCUDATA.Capacity.KeisanKubun, PVTKEITO(ISEQ).Syukei)

            ' The cancel check after the totals outputs the page and returns 9 like the per-room
            ' check.
            If ChkCancel() Then
                'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                IRC = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
                'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintOut の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                IRC = GBLCoRep.ISEC_CoPrintOut(0)
                'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_ExceptionTerm の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
                IRC = GBLCoRep.ISEC_ExceptionTerm(0)
                IRC = 9
                GoTo ExitPart
            End If

            'プログレスバー表示
            PrgVal = Int(PVTcount / TPAG * 100)
            If 100 < PrgVal Then
                PrgVal = 100
            End If
            ProgressBar1.Value = PrgVal
            Me.Refresh()

            '改頁処理

            PrintSub.gPrintHeadFootPageNo(1, 1)
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)

            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintOut の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoPrintOut(0)

        Next IP

' After normal completion IRC holds the last print-out code, and ExecPrint treats any nonzero
' value as a stop.
ExitPart:
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZExit の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZExit("PrnACU9_1")
    End Sub
    '==================================================================================
    '   概要           : レポート初期論理印刷クラスを初期化する
    '   引数           :
    '   戻り値         : 正常時は 0、エラーの場合は 0 以外
    '   機能説明       :
    '                    
    '   備考           : なし
    '   使用するタイマー: なし
    '
    '==================================================================================

    Private Function Prn_Initialize() As Short


        ' Prepares the report engine. It sets margins and orientation, the NM9-1.CFX layout under
        ' GBL_SYSD and the object and temp file names. It then selects the printer driver, calls
        ' ISEC_COINITNAME, applies several numeric and string settings, and shows one of two
        ' formula layers. A 999 result from giSetObjFileName makes it return 9.
        Dim IRC As Short
        Dim wMgnL As Short
        Dim wMgnT As Short
        Dim wPprL As Integer
        Dim wPprT As Integer
        Dim wDirX As Integer
        Dim wDirY As Integer
        Dim wPgmMODE As Integer
        Dim wPAGEX As Integer
        Dim wOBJScaleX As Integer
        Dim wOBJScaleY As Integer
        Dim wPrnStartPageNum As Integer
        Dim wCanPrnEnd As Integer
        Dim wPARAM As String
        Dim wOBJ As String
        Dim wTmpLen As Short

        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZEnt の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZEnt("Prn_Initialize")
        IRC = 0

        ' 余白データを取得する
        'UPGRADE_WARNING: オブジェクト GBL_Appli.GetPrintMargin の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBL_Appli.GetPrintMargin(wMgnL, wMgnT)

        wPprL = 0
        wPprT = 0

        wPAGEX = 100

        ' Converts PVTPrintStatus into the mode passed to ISEC_COINITNAME, so SetPrintStatus must
        ' have run first.
        wPgmMODE = PrintSub.glGetPrintStatus(PVTPrintStatus)

        ' wDirX and wDirY get values only through this call before ISEC_COINITNAME uses them.
        CoPrint.GetLandscapeMargin(wMgnL, wMgnT, wDirX, wDirY)

        wPrnStartPageNum = 0
        wCanPrnEnd = 0
        wOBJScaleX = 0
        wOBJScaleY = 0

        ' The layout file is looked up under GBL_SYSD, and its name is also published in
        ' GBLPrintingFormName.
        wPARAM = gblAce.GBL_SYSD & "NM9-1.CFX"
        GBLPrintingFormName = "NM9-1.CFX"

        ' 999 becomes IRC 9, which FormActivated treats as a quiet close without an error box.
        If PrintSub.giSetObjFileName(Me, PVTPrintStatus, "ACE ダブルコイル空調システム 各室風量", wOBJ, PVTTempFile) = 999 Then
            IRC = 9
            GoTo ExitPart
        End If

        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoSetPrinterDriver の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        wTmpLen = GBLCoRep.ISEC_CoSetPrinterDriver(2, WorkBuffer(0))

        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_COINITNAME の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529

        IRC = GBLCoRep.ISEC_COINITNAME(wPprL, wPprT, wPgmMODE, wPAGEX, wDirX, wDirY, wPrnStartPageNum, wCanPrnEnd, wOBJScaleX, wOBJScaleY, wPARAM, wOBJ, 0, "ACE ダブルコイル空調システム 各室風量")
        ' A failed init skips all the settings below.
        If IRC <> 0 Then
            GoTo ExitPart
        End If

        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_COSetLong の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        IRC = GBLCoRep.ISEC_COSetLong(2, 60, 0)
        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_COSetLong の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        IRC = GBLCoRep.ISEC_COSetLong(4, 1, 0)
        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_COSetLong の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        IRC = GBLCoRep.ISEC_COSetLong(10, &H80000012, 0)
        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_COSetLong の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        IRC = GBLCoRep.ISEC_COSetLong(11, &H80000005, 0)
        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_COSetLong の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        IRC = GBLCoRep.ISEC_COSetLong(5, 1, 0)
        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoSetString の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        IRC = GBLCoRep.ISEC_CoSetString(6, "x", 0)

        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoLayerVisible の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        IRC = GBLCoRep.ISEC_CoLayerVisible("式0", 0)
        IRC = GBLCoRep.ISEC_CoLayerVisible("式1", 0)


        ' Both layers were hidden just above, so exactly one is shown: 式1 when FuryoFlag is 1, the
        ' same flag that makes ReadACUChk use 0.33 instead of 1/3 for PVT_fsk2.
        If GBL_Bukken.FuryoFlag = 1 Then
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoLayerVisible の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoLayerVisible("式1", 1)
        Else
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoLayerVisible の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoLayerVisible("式0", 1)
        End If


ExitPart:
        ' A failed ISEC_COINITNAME result is returned as is. Otherwise only the last ISEC call's
        ' result is returned, and earlier return codes are overwritten.
        Prn_Initialize = IRC
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZExit の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZExit("Prn_Initialize")
    End Function
    ''' <summary>
    ''' Adds to TPAG the pages that every system will need. It uses the same room-matching rule as
    ''' ReadACUChk and the same page size, so the progress bar reaches 100 on the last page. TPAG is
    ''' added to, not reset, so the caller passes 0. Errors set IRC to -2 and are re-raised with a
    ''' file message.
    ''' </summary>
    Private Sub PageCount(ByRef KCNT As Short, ByRef MaxG As Short, ByRef TPAG As Short, ByRef IRC As Short)
        Dim ANIP As Short
        Dim KCNTP As Short
        Dim MaxP As Short
        Dim MaxGG As Short
        Dim CNTAC As Short
        Dim wLen As Short

        On Error GoTo ErrorPart
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZEnt の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZEnt("PageCount")

        ANIP = 0

        '各室表カウント取得
        wLen = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_R", typAcr.RoomConditionRecLength)
        ' A negative handle from FileOpenMan means the .ROM file could not be opened, and IRC -2
        ' goes back to ExecPrint.
        If wLen < 0 Then
            IRC = -2
            GoTo ExitPart
        End If
        ' File length over record length gives the record count; FileGet addresses records from 1.
        KCNTP = LOF(wLen) / typAcr.RoomConditionRecLength

        ' KCNT is the number of systems; each system scans the whole room file.
        For MaxP = 1 To KCNT
            MaxGG = 0
            CNTAC = 1


            Do While CNTAC <= KCNTP

                ' The fixed-width name fields are blanked to their widths before every read.
                PVTROOMC.ROOM.Kai = Space(2)
                PVTROOMC.ROOM.Kigou = Space(6)
                PVTROOMC.ROOM.Meisyou = Space(20)
                FileGet(wLen, PVTROOMC, CNTAC)
                ' A room belongs to the system through its main DiscrimNo or its DiscrimNoM; a
                ' room matching both is counted once.
                If PVTKEITO(MaxP).DiscrimNo = PVTROOMC.ACN.DiscrimNo Or PVTKEITO(MaxP).DiscrimNo = PVTROOMC.ACN.DiscrimNoM Then
                    MaxGG = MaxGG + 1
                End If
                CNTAC = CNTAC + 1
            Loop

            If 0 <> MaxGG Then
                ' E.g. 12 rooms at MaxG 5 add Int(11/5)+1 = 3 pages; systems with no rooms add
                ' nothing.
                TPAG = TPAG + Int((MaxGG - 1) / MaxG) + 1
            End If
        Next MaxP
        FileClose(wLen)

ExitPart:
        If wLen > 0 Then
            FileClose(wLen)
        End If
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZExit の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZExit("PageCount " & IRC)

        Exit Sub
ErrorPart:
        IRC = -2
        ' Replaces the description with FILOPEN's message for the ROM work file and re-raises.
        ' ExecPrint has no handler, so the error reaches FormActivated's ErrorPart.
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ROM")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Sub
    End Sub
    '==================================================================================
    'メソッド名     : ExecPrint
    '                 
    'レスポンス     : 
    '機能説明       : 印刷実行
    '備考           : なし
    '使用するタイマー: なし
    '==================================================================================
    Private Function ExecPrint() As Short
        ' Top-level print loop. It returns 0 on success, 5 when no system has rooms, or the
        ' nonzero IRC of the step that stopped it (9 after a cancel, negative after a file
        ' failure). ISEC_COTerm ends a normal run and ISEC_ExceptionTerm ends every other one.
        Dim i As Short
        Dim j As Short
        Dim k As Short
        Dim ISEQ As Short
        Dim IRC As Short
        Dim HCNT As Short
        Dim GCNT As Short
        Dim PCNT1 As Short
        Dim ProP As Short
        Dim DCUDATA As TypAcdcu.DCUInformRec
        Dim PNUM As Short
        Dim ROMEX As Short
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZEnt の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZEnt("ExecPrint")
        IRC = 0

        '系統データ読込みと系統数取得
        IRC = DCUPrnSub.ReadDCUKei(ISEQ, PVTKEITO)
        ' ReadDCUKei fills PVTKEITO and returns the number of systems in ISEQ.
        If IRC <> 0 Then
            GoTo BreakPart
        End If

        'プログレスバー
        PVTcount = 0

        ' ROMファイルのレコード数取得（回転数、データ件数）
        ProP = 5
        ' ProP (5 rooms per page) is passed as MaxG to both PageCount and PrnACU9_1, so both use
        ' the same page size; PNUM starts at 0 and receives the total page count.
        PageCount(ISEQ, ProP, PNUM, IRC)

        If IRC <> 0 Then GoTo BreakPart

        ' With no pages at all, the Else branch outputs a single empty page.
        If PNUM > 0 Then
            For i = 1 To ISEQ
                'ACUデータの読込み、処理対象室数の取得
                GCNT = i
                ' Loads system GCNT's rooms into PVTSELROOM(1..HCNT).
                ReadACUChk(GCNT, HCNT, IRC)

                If IRC <> 0 Then GoTo BreakPart

                ' Systems without rooms produce no pages, which matches PageCount skipping them.
                If HCNT <> 0 Then
                    'ページ内の各室風量の合計クリア
                    For j = 0 To 13
                        ' PVTTOTAL rows 0..2 and every PVTTOTALC block are cleared per system so
                        ' totals never carry over; ROMEX is only a loop counter here.
                        PVTTOTAL(0, j) = 0
                        PVTTOTAL(1, j) = 0
                        PVTTOTAL(2, j) = 0
                    Next j
                    '各系統内の各室風量の合計クリア

                    For k = 1 To 4
                        For ROMEX = 0 To 2
                            For j = 1 To 4
                                PVTTOTALC(k, ROMEX, j) = 0
                            Next j
                        Next ROMEX
                    Next k
                    'ACUの室順ソート
                    ACU9RoomSORT2(HCNT)
                    '印刷データ編集
                    PrnACU9_1(GCNT, HCNT, ProP, PNUM, PCNT1, DCUDATA, IRC)
                    ' Sort, then print; IRC 9 after a cancel and any other nonzero code both leave
                    ' through BreakPart.
                    If IRC = 9 Then
                        GoTo BreakPart
                    End If
                    If IRC <> 0 Then GoTo BreakPart
                End If
            Next i
        Else
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintDataField の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)
            'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_CoPrintOut の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
            IRC = GBLCoRep.ISEC_CoPrintOut(0)
            ' Returns 5 after the empty page, which FormActivated treats as a quiet close.
            IRC = 5
            GoTo BreakPart
        End If
        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_COTerm の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        IRC = GBLCoRep.ISEC_COTerm(0)
        ' FileClose with no arguments closes every open file.
        FileClose()
        ExecPrint = IRC
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZExit の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZExit("ExecPrint " & IRC)

        Exit Function
        '例外処理
BreakPart:
        'UPGRADE_WARNING: オブジェクト GBLCoRep.ISEC_ExceptionTerm の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLCoRep.ISEC_ExceptionTerm(0)
        ' The exception path also closes all files before returning the code.
        FileClose()
        ExecPrint = IRC
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZExit の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZExit("ExecPrint " & IRC)

    End Function

    ''' <summary>
    ''' Loads every room of system ISEQ from the .ROM and .ZON work files into PVTSELROOM(1..HCNT).
    ''' It picks primary or secondary data, scales outside air, copies loads and computes Qhs and
    ''' QhW. HCNT is reset to 0 first. IRC becomes -2 when the room file cannot be opened and -3 for
    ''' the zone file; other errors set -2 and are re-raised.
    ''' </summary>
    Private Sub ReadACUChk(ByRef ISEQ As Short, ByRef HCNT As Short, ByRef IRC As Short)
        Dim CNT As Short
        Dim RecNo As Short
        Dim ZoneFNO As Short
        Dim ZoneINO As Short
        Dim i As Short
        Dim j As Short

        On Error GoTo ErrorPointIRC1
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZEnt の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZEnt("ReadACUChk")

        IRC = 0
        HCNT = 0

        'インセンティブ」補則について（平成21年4月1日） 
        If GBL_Bukken.FuryoFlag = 1 Then
            ' 0.33 when FuryoFlag is 1, else 1/3 (0.333…); PrnACU9_1 multiplies Qf1 by this
            ' factor.
            PVT_fsk2 = 0.33
        Else
            PVT_fsk2 = 1 / 3
        End If

        '各室表レコードカウント取得
        Dim ROMIF As Short

        ROMIF = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_R", typAcr.RoomConditionRecLength)
        ' Returns -2 to ExecPrint, which then stops the run.
        If ROMIF < 0 Then
            IRC = -2
            Exit Sub
        End If
        Dim KCNTP As Short
        ' File length over record length gives the record count to scan.
        KCNTP = LOF(ROMIF) / typAcr.RoomConditionRecLength

        For CNT = 1 To KCNTP

            PVTROOMC.ROOM.Kai = Space(2)
            PVTROOMC.ROOM.Kigou = Space(6)
            PVTROOMC.ROOM.Meisyou = Space(20)
            FileGet(ROMIF, PVTROOMC, CNT)

            ' The same membership rule as PageCount, so HCNT matches the room count behind the
            ' page total.
            If PVTKEITO(ISEQ).DiscrimNo = PVTROOMC.ACN.DiscrimNo Or PVTKEITO(ISEQ).DiscrimNo = PVTROOMC.ACN.DiscrimNoM Then
                '処理対象レコード数カウントアップ
                HCNT = HCNT + 1
                ' Resets the R1-R4 arrays of a slot that may still hold a previous system's room.
                PVTSELROOM(HCNT).Initialize()

                RecNo = PVTROOMC.ZoneRecNo
                ZoneFNO = FreeFile()

                ' Zoneファイルをオープン
                ZoneINO = 0

                ' The zone file is opened and closed once per matching room; a failure returns -3.
                ZoneFNO = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ZON", "RAND_R", typAcz.RoomZoneRecLength)

                If ZoneFNO < 0 Then
                    IRC = -3
                    Exit Sub
                End If

                'Zonファイル読込み
                FileGet(ZoneFNO, PVTROOMZ, RecNo)

                'Zonファイルクローズ
                FileClose(ZoneFNO)

                '表示用室データへの格納
                PVTSELROOM(HCNT).ROOMS = PVTROOMC.ROOM.Kai
                PVTSELROOM(HCNT).ROOMM = PVTROOMC.ROOM.Kigou
                PVTSELROOM(HCNT).ROOM = PVTROOMC.ROOM.Meisyou
                ' Room volume, later the divisor of the change-ratio cell.
                PVTSELROOM(HCNT).RoomV = PVTROOMC.ROOM.Youseki

                'インセンティブの場合の外気量の選択
                ' 事務所モードの場合
                If PVTKEITO(ISEQ).DiscrimNo \ 1000 = 4 And PVTROOMC.ACN.DiscrimNo \ 1000 = 4 Then
                    ' Scales OA by zone area over room floor area, e.g. OA 400, zone area 60 and
                    ' MENSEKI 80 give 300. The first matching branch wins; \ is integer division,
                    ' so a DiscrimNo of 4123 gives 4.
                    PVTROOMC.ACN.OA = PVTROOMC.ACN.OA * (PVTROOMZ.Zone(0).Area / PVTROOMC.ROOM.MENSEKI)
                ElseIf PVTKEITO(ISEQ).DiscrimNo \ 1000 = 4 And PVTROOMC.ACN.DiscrimNoM \ 1000 = 4 And PVTROOMZ.Zone(1).DirectNo > 0 Then
                    PVTROOMC.ACN.OA = PVTROOMC.ACN.OA * (PVTROOMZ.Zone(1).Area / PVTROOMC.ROOM.MENSEKI)
                ElseIf PVTKEITO(ISEQ).DiscrimNo \ 1000 = 2 And PVTROOMC.ACN.DiscrimNoM \ 1000 = 4 Then
                    PVTROOMC.ACN.OA = PVTROOMC.ACN.OA * (PVTROOMZ.Zone(0).Area / PVTROOMC.ROOM.MENSEKI)
                End If

                ' The scaled OA is stored, and ACUQRA below is based on it.
                PVTSELROOM(HCNT).ACUOA = PVTROOMC.ACN.OA

                ' A room whose main DiscrimNo matches the system uses ACV(0); a room matched only
                ' through DiscrimNoM uses ACV(1).
                If PVTKEITO(ISEQ).DiscrimNo = PVTROOMC.ACN.DiscrimNo Then
                    PVTSELROOM(HCNT).ACUQr = PVTROOMC.ACV(0).Qr
                    PVTSELROOM(HCNT).ACUVNum = PVTROOMC.ACV(0).VNum
                    PVTSELROOM(HCNT).ACUdth = PVTROOMC.ACV(0).dth
                    ' E.g. Qr 1500 and scaled OA 300 give 1200.
                    PVTSELROOM(HCNT).ACUQRA = PVTROOMC.ACV(0).Qr - PVTROOMC.ACN.OA
                Else
                    PVTSELROOM(HCNT).ACUQr = PVTROOMC.ACV(1).Qr
                    PVTSELROOM(HCNT).ACUVNum = PVTROOMC.ACV(1).VNum
                    PVTSELROOM(HCNT).ACUdth = PVTROOMC.ACV(1).dth
                    PVTSELROOM(HCNT).ACUQRA = PVTROOMC.ACV(1).Qr - PVTROOMC.ACN.OA
                End If

                If PVTKEITO(ISEQ).DiscrimNo = PVTROOMC.ACN.DiscrimNo Then
                    If PVTROOMC.ACN.DiscrimNo \ 1000 = 2 Then
                        ' For primary rooms of class 2 in a Syukei 20103 system every load is
                        ' zero; that Syukei also makes chkACUOA true, so these loads are not
                        ' printed either.
                        If PVTKEITO(ISEQ).Syukei = 20103 Then
                            PVTSELROOM(HCNT).ACUFUKA.qcSH9 = 0
                            PVTSELROOM(HCNT).ACUFUKA.qcSH12 = 0
                            PVTSELROOM(HCNT).ACUFUKA.qcSH14 = 0
                            PVTSELROOM(HCNT).ACUFUKA.qcSH16 = 0
                            PVTSELROOM(HCNT).ACUFUKA.qcLH9 = 0
                            PVTSELROOM(HCNT).ACUFUKA.qcLH12 = 0
                            PVTSELROOM(HCNT).ACUFUKA.qcLH14 = 0
                            PVTSELROOM(HCNT).ACUFUKA.qcLH16 = 0
                            PVTSELROOM(HCNT).ACUFUKA.qhSH = 0
                            PVTSELROOM(HCNT).ACUFUKA.qhLH = 0
                        Else
                            PVTSELROOM(HCNT).ACUFUKA.qcSH9 = PVTROOMZ.Zone(0).Qr.qcSH9
                            PVTSELROOM(HCNT).ACUFUKA.qcSH12 = PVTROOMZ.Zone(0).Qr.qcSH12
                            PVTSELROOM(HCNT).ACUFUKA.qcSH14 = PVTROOMZ.Zone(0).Qr.qcSH14
                            PVTSELROOM(HCNT).ACUFUKA.qcSH16 = PVTROOMZ.Zone(0).Qr.qcSH16
                            PVTSELROOM(HCNT).ACUFUKA.qcLH9 = PVTROOMZ.Zone(0).Qr.qcLH9
                            PVTSELROOM(HCNT).ACUFUKA.qcLH12 = PVTROOMZ.Zone(0).Qr.qcLH12
                            PVTSELROOM(HCNT).ACUFUKA.qcLH14 = PVTROOMZ.Zone(0).Qr.qcLH14
                            PVTSELROOM(HCNT).ACUFUKA.qcLH16 = PVTROOMZ.Zone(0).Qr.qcLH16
                            PVTSELROOM(HCNT).ACUFUKA.qhSH = PVTROOMZ.Zone(0).Qr.qhSH
                            PVTSELROOM(HCNT).ACUFUKA.qhLH = PVTROOMZ.Zone(0).Qr.qhLH
                        End If
                    Else
                        ' Primary rooms of other classes start from zone 0.
                        PVTSELROOM(HCNT).ACUFUKA.qcSH9 = PVTROOMZ.Zone(0).Qr.qcSH9
                        PVTSELROOM(HCNT).ACUFUKA.qcSH12 = PVTROOMZ.Zone(0).Qr.qcSH12
                        PVTSELROOM(HCNT).ACUFUKA.qcSH14 = PVTROOMZ.Zone(0).Qr.qcSH14
                        PVTSELROOM(HCNT).ACUFUKA.qcSH16 = PVTROOMZ.Zone(0).Qr.qcSH16
                        PVTSELROOM(HCNT).ACUFUKA.qcLH9 = PVTROOMZ.Zone(0).Qr.qcLH9
                        PVTSELROOM(HCNT).ACUFUKA.qcLH12 = PVTROOMZ.Zone(0).Qr.qcLH12
                        PVTSELROOM(HCNT).ACUFUKA.qcLH14 = PVTROOMZ.Zone(0).Qr.qcLH14
                        PVTSELROOM(HCNT).ACUFUKA.qcLH16 = PVTROOMZ.Zone(0).Qr.qcLH16
                        PVTSELROOM(HCNT).ACUFUKA.qhSH = PVTROOMZ.Zone(0).Qr.qhSH
                        PVTSELROOM(HCNT).ACUFUKA.qhLH = PVTROOMZ.Zone(0).Qr.qhLH

                        ' Zones 1-4 with DirectNo > 0 and UseNo 0 are added on top of zone 0; e.g.
                        ' zone 0 qhSH 3000 plus one such zone with 500 gives 3500.
                        For i = 1 To 4
                            If PVTROOMZ.Zone(i).DirectNo > 0 And PVTROOMZ.Zone(i).UseNo = 0 Then
                                PVTSELROOM(HCNT).ACUFUKA.qcSH9 = PVTSELROOM(HCNT).ACUFUKA.qcSH9 + PVTROOMZ.Zone(i).Qr.qcSH9
                                PVTSELROOM(HCNT).ACUFUKA.qcSH12 = PVTSELROOM(HCNT).ACUFUKA.qcSH12 + PVTROOMZ.Zone(i).Qr.qcSH12
                                PVTSELROOM(HCNT).ACUFUKA.qcSH14 = PVTSELROOM(HCNT).ACUFUKA.qcSH14 + PVTROOMZ.Zone(i).Qr.qcSH14
                                PVTSELROOM(HCNT).ACUFUKA.qcSH16 = PVTSELROOM(HCNT).ACUFUKA.qcSH16 + PVTROOMZ.Zone(i).Qr.qcSH16
                                PVTSELROOM(HCNT).ACUFUKA.qcLH9 = PVTSELROOM(HCNT).ACUFUKA.qcLH9 + PVTROOMZ.Zone(i).Qr.qcLH9
                                PVTSELROOM(HCNT).ACUFUKA.qcLH12 = PVTSELROOM(HCNT).ACUFUKA.qcLH12 + PVTROOMZ.Zone(i).Qr.qcLH12
                                PVTSELROOM(HCNT).ACUFUKA.qcLH14 = PVTSELROOM(HCNT).ACUFUKA.qcLH14 + PVTROOMZ.Zone(i).Qr.qcLH14
                                PVTSELROOM(HCNT).ACUFUKA.qcLH16 = PVTSELROOM(HCNT).ACUFUKA.qcLH16 + PVTROOMZ.Zone(i).Qr.qcLH16
                                PVTSELROOM(HCNT).ACUFUKA.qhSH = PVTSELROOM(HCNT).ACUFUKA.qhSH + PVTROOMZ.Zone(i).Qr.qhSH
                                PVTSELROOM(HCNT).ACUFUKA.qhLH = PVTSELROOM(HCNT).ACUFUKA.qhLH + PVTROOMZ.Zone(i).Qr.qhLH
                            End If
                        Next i
                    End If
                Else
                    ' Secondary rooms take zone 1 alone.
                    PVTSELROOM(HCNT).ACUFUKA.qcSH9 = PVTROOMZ.Zone(1).Qr.qcSH9
                    PVTSELROOM(HCNT).ACUFUKA.qcSH12 = PVTROOMZ.Zone(1).Qr.qcSH12
                    PVTSELROOM(HCNT).ACUFUKA.qcSH14 = PVTROOMZ.Zone(1).Qr.qcSH14
                    PVTSELROOM(HCNT).ACUFUKA.qcSH16 = PVTROOMZ.Zone(1).Qr.qcSH16
                    PVTSELROOM(HCNT).ACUFUKA.qcLH9 = PVTROOMZ.Zone(1).Qr.qcLH9
                    PVTSELROOM(HCNT).ACUFUKA.qcLH12 = PVTROOMZ.Zone(1).Qr.qcLH12
                    PVTSELROOM(HCNT).ACUFUKA.qcLH14 = PVTROOMZ.Zone(1).Qr.qcLH14
                    PVTSELROOM(HCNT).ACUFUKA.qcLH16 = PVTROOMZ.Zone(1).Qr.qcLH16
                    PVTSELROOM(HCNT).ACUFUKA.qhSH = PVTROOMZ.Zone(1).Qr.qhSH
                    PVTSELROOM(HCNT).ACUFUKA.qhLH = PVTROOMZ.Zone(1).Qr.qhLH
                End If

                ' The full room-condition record is kept for PrnACU9_1, which reads RoomIn.RSDB
                ' for Qf1.
                PVTSELROOM(HCNT).RoomIn = PVTROOMC.RoomIn
                PVTSELROOM(HCNT).Hrs = PVTROOMC.RoomIn.rsh
                PVTSELROOM(HCNT).Hrw = PVTROOMC.RoomIn.rwh
                For j = 0 To 3
                    ' The second term is multiplied by 0, so HsaS(j) is soH(j) passed through
                    ' DROUND, and DhS(j) is that value minus the room's rsh.
                    PVTSELROOM(HCNT).HsaS(j) = Round.DROUND(Gbl_OND.Gbl_Mech_PlanCondMan.soH(j) - (0 * (Gbl_OND.Gbl_Mech_PlanCondMan.soH(j) - PVTROOMC.RoomIn.rsh)), 10)
                    PVTSELROOM(HCNT).DhS(j) = PVTSELROOM(HCNT).HsaS(j) - PVTROOMC.RoomIn.rsh
                Next j
                ' Likewise HsaW is woH through DROUND, and DhW is computed the other way round:
                ' room rwh minus HsaW.
                PVTSELROOM(HCNT).HsaW = Round.DROUND(Gbl_OND.Gbl_Mech_PlanCondMan.woH + (0 * (PVTROOMC.RoomIn.rwh - Gbl_OND.Gbl_Mech_PlanCondMan.woH)), 10)
                PVTSELROOM(HCNT).DhW = PVTROOMC.RoomIn.rwh - PVTSELROOM(HCNT).HsaW
                For j = 0 To 3
                    'インセンティブ」補則について（平成21年4月1日）
                    If GBL_Bukken.GaikifukaFlag = 1 Then
                        ' 0.33 × ACUOA × DhS with GaikifukaFlag 1, else ACUOA × DhS / 3; e.g.
                        ' ACUOA 300 and DhS 9 give 891 or 900.
                        PVTSELROOM(HCNT).Qhs(j) = Round.DROUND(0.33 * PVTSELROOM(HCNT).ACUOA * PVTSELROOM(HCNT).DhS(j), 1)
                    Else
                        PVTSELROOM(HCNT).Qhs(j) = Round.DROUND(PVTSELROOM(HCNT).ACUOA * PVTSELROOM(HCNT).DhS(j) / 3, 1)
                    End If
                    PVTSELROOM(HCNT).Tqc(j) = PVTSELROOM(HCNT).Iqc(j) + PVTSELROOM(HCNT).Qhs(j)
                Next j

                'インセンティブ」補則について（平成21年4月1日）
                If GBL_Bukken.GaikifukaFlag = 1 Then
                    ' The same flag chooses between 0.33 and / 3 for the W load.
                    PVTSELROOM(HCNT).QhW = Round.DROUND(0.33 * PVTSELROOM(HCNT).ACUOA * PVTSELROOM(HCNT).DhW, 1)
                Else
                    PVTSELROOM(HCNT).QhW = Round.DROUND(PVTSELROOM(HCNT).ACUOA * PVTSELROOM(HCNT).DhW / 3, 1)
                End If
                PVTSELROOM(HCNT).Tqh = PVTSELROOM(HCNT).Iqh + PVTSELROOM(HCNT).QhW
                ' Zone 0's KeisanKubun is used for primary and secondary rooms alike.
                PVTSELROOM(HCNT).KeisanKubun = PVTROOMZ.KeisanKubun(0)
            End If
        Next CNT
        FileClose(ROMIF)

IRCExit:
        If ROMIF > 0 Then FileClose(ROMIF)
        If ZoneFNO > 0 Then FileClose(ZoneFNO)
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZExit の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZExit("ReadACPDT " & IRC)

        Exit Sub

        'エラートラップ
ErrorPointIRC1:
        ' Re-raises so that FormActivated's handler reports the failure.
        IRC = -2
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Sub


    ''' <summary>
    ''' Lets queued window messages run so a click on Command1 can be handled, then reports the
    ''' cancel flag.
    ''' </summary>
    Private Function ChkCancel() As Boolean

        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZEnt の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZEnt("ChkCancel")

        ' DoEvents is what lets Command1_Click run while the print loops hold the UI thread;
        ' without it the button would only respond after the job ends.
        System.Windows.Forms.Application.DoEvents()

        ChkCancel = PVTCancelFlag
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZExit の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZExit("ChkCancel")

        Exit Function

    End Function

    ''' <summary>
    ''' Asks for confirmation with a message that matches the mode (1 preview, 2 PDF, otherwise
    ''' print). OK only sets PVTCancelFlag, and the print loop stops at its next ChkCancel.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZStart の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZStart("frmMpr2:Command1_Click")

        Dim ret As Short
        If PVTPrintStatus = 1 Then
            ret = MsgBox(" プレビューを中断してもよいですか", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, Me.Text)
        ElseIf PVTPrintStatus = 2 Then
            ret = MsgBox(" PDF出力を中断してもよいですか", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, Me.Text)
        Else
            ret = MsgBox(" 印刷を中断してもよいですか", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, Me.Text)
        End If

        ' Cancel in the dialog leaves the flag unchanged, and printing continues.
        If ret = MsgBoxResult.Ok Then PVTCancelFlag = True

    End Sub


    '==================================================================================
    'メソッド名     : FormActivated
    '                 フォーム上のパラメータを使って、帳票印刷処理を起動する
    'レスポンス     : ０－正常　０以外－エラーコード
    '機能説明       : なし
    '備考           : なし
    '使用するタイマー: なし
    '==================================================================================
    Public Sub FormActivated()
        ' Runs the whole job once: printer-ready check, status label, Prn_Initialize, ExecPrint,
        ' then closing the form and handing the result to gDispPreviewOrPDF. Codes above 4 (9 for
        ' cancel, 5 for empty) close without an error box. Other nonzero codes and raised errors
        ' show an error box, end the engine and close files.
        Dim strErrMessage As String
        Dim ret As Short

        On Error GoTo ErrorPart
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZStart の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZStart("frmMpr2:Form_Activate")
        ' Guards against a second run when FormActivated is called again.
        If PVTFrmActvateFlag = 0 Then

            ' A nonzero ready check closes the form without printing or showing a preview.
            ret = GBLCoRep.ISEC_CoPrinterReadyCheck(PVTPrintStatus)
            If ret <> 0 Then
                Me.Close()
                Exit Sub
            End If

            ' Set before any work starts, so a re-entry during the run does not start a second
            ' job.
            PVTFrmActvateFlag = 1

            ' The label text follows the mode: preview, PDF or print.
            Label1.Text = "印刷中です"

            If PVTPrintStatus = 1 Then
                Label1.Text = "プレビュー準備中です"
            ElseIf PVTPrintStatus = 2 Then
                Label1.Text = "PDF出力中です"
            End If


            ProgressBar1.Value = 0
            Me.Refresh()

            '初期処理
            ret = Prn_Initialize()
            ' Codes above 4 skip the error box, while negative codes and 1-4 go to ErrorPart.
            If ret > 4 Then
                GoTo ExitExec
            End If
            If ret <> 0 Then
                GoTo ErrorPart
            End If

            '印刷処理実行
            ret = ExecPrint()
            If ret > 4 Then
                GoTo ExitExec
            End If

            If ret <> 0 Then
                GoTo ErrorPart
            End If


        End If

ExitExec:

        ' ExitExec is also reached with ret 0 when PVTFrmActvateFlag was already 1.
        Me.Close()
        ' gDispPreviewOrPDF receives the result code together with the mode, the temp file and the
        ' preview holder.
        Call PrintSub.gDispPreviewOrPDF(ret, PVTPrintStatus, PVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 ダブルコイル空調システム 各室風量表(様式 機-023-1)", Me.Text)

        Exit Sub

ErrorPart:
        ' Reached both by raised errors and by jumps for nonzero codes; the message shows
        ' Err.Description and Err.Number as they stand at that moment.
        strErrMessage = "印刷中にエラーが生じました" & vbCr
        strErrMessage = strErrMessage & Err.Description & "(" & Err.Number & ")" & vbCr
        MsgBox(strErrMessage & vbCr & "印刷を中止します", MsgBoxStyle.Critical, My.Application.Info.ProductName)
        ' Ends the report engine and closes every file before the form closes.
        GBLCoRep.ISEC_ExceptionTerm(0)
        FileClose()
        Me.Close()

    End Sub


    '==================================================================================
    'メソッド名     : FormLoad
    '                 Formのロード
    'レスポンス     : なし
    '機能説明       : なし
    '備考           : なし
    '使用するタイマー: なし
    '==================================================================================
    Public Sub FormLoad()
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZStart の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZStart("frmMpr2rn:Form_Load")

        ' Controlsオブジェクトの配列を作る
        mInitCtrlArray()

        ' ＲＭＣＮレコードを初期化
        PVTROOMC.Initialize()
        ' FormLoad must run before activation: mInitCtrlArray above fills lblKeitou, and both
        ' record buffers are initialised once here for every later FileGet.
        PVTROOMZ.Initialize()

        ' Resetting the activation and cancel flags lets FormActivated run its body and lets the
        ' loops run until a cancel.
        PVTFrmActvateFlag = 0

        PVTCancelFlag = False

        PVT_FrmPreview = Nothing

    End Sub

    '==================================================================================
    'メソッド名     : SetPrintStatus
    'レスポンス     : なし
    '機能説明       : なし
    '備考           : なし
    '使用するタイマー: なし
    '==================================================================================
    Public Sub SetPrintStatus(ByRef intPrint As Short)
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZEnt の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZEnt("SetPrintStatus")

        ' Stores the mode used by Prn_Initialize, FormActivated and Command1_Click; it must be
        ' called before the form is activated.
        PVTPrintStatus = intPrint


        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZExit の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZExit("SetPrintStatus")


    End Sub

    ''' <summary>
    ''' Returns whatever PVT_FrmPreview holds, Nothing after FormLoad.
    ''' </summary>
    Public Function goGetFormPreview() As Object
        Return PVT_FrmPreview
    End Function
    ''' <summary>
    ''' Set on first activation by frmMPrn2_Activated; presetting it to True through the property
    ''' stops activation from starting FormActivated.
    ''' </summary>
    Dim PVT_IsExecActivated As Boolean
    Public Property gblsExecActivated() As Boolean
        Set(ByVal Value As Boolean)
            PVT_IsExecActivated = Value
        End Set
        Get
            gblsExecActivated = PVT_IsExecActivated
        End Get
    End Property

    ''' <summary>
    ''' Activated fires each time the form regains focus, so the flag limits FormActivated to the
    ''' first time.
    ''' </summary>
    Private Sub frmMPrn2_Activated(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Activated
        If PVT_IsExecActivated = False Then
            PVT_IsExecActivated = True
            FormActivated()
        End If

    End Sub

    Private Sub mInitCtrlArray()
        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZEnt の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        ' Binds the two designer labels into the lblKeitou array that the print routines write the
        ' system code and name into.
        lblKeitou(0) = _lblKeitou_0
        lblKeitou(1) = _lblKeitou_1

        'UPGRADE_WARNING: オブジェクト GBLDebugTrace.ZZExit の既定プロパティを解決できませんでした クリックしてください: https://go.microsoft.com/fwlink/?LinkId=506529
        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub

End Class
