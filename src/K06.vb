' Prints the detail pages of one room's report through the GBLCoRep form engine, from VNTPRN6's
' room record, system codes and Keh row array. VNTPRN6 first fills the module's lookup tables (the
' 32×7 field-name grid and PVT_Riron) and drops hidden RecATR 3 rows with mDeleteInvisibleRow. It
' then splits the remaining rows into pages of at most 32 and prints them page by page, loading
' forms through Prn_ChangeForm and ruling lines through PrintLine. PVTtop and PVTleft hold the
' print margins multiplied by 100. PVTPrintStatus, set beforehand through SetPrintStatus, picks
' how each finished page is sent out. Totals and the comparison against Room.Youseki times
' VRM.Kaisu are written only on the last page.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Module K06

    ''' <summary>
    ''' Top and left print margins from GBL_Appli.GetPrintMargin, multiplied by 100 in VNTPRN6;
    ''' PVTtop is also reapplied as the offset each time Prn_ChangeForm loads a form.
    ''' </summary>
    Dim PVTtop As Short
    Dim PVTleft As Short
    'フィールド印刷状況
    '   [0]:空きフィールド,[1]ヘッダー部,[2]ボディー部,[3]フッター部
    Dim PVTPrintStatus As Short
    ''' <summary>
    ''' Form field names for the detail grid, 32 rows by 7 columns: element (row, col) holds the
    ''' letter A to G for col 0 to 6 followed by row + 1, so (0, 0) is A1 and (31, 6) is G32; filled
    ''' by PrintFieldNamesSet.
    ''' </summary>
    Dim PVTFieldNames(31, 6) As String
    ''' <summary>
    ''' Names indexed by the gasID_kanki values of gRIGAS and filled by RIHAIGET; data rows look up
    ''' their DAT2 here, so every gasID_kanki used must lie in 0 to 16.
    ''' </summary>
    Dim PVT_Riron(16) As String


    ' 機能      :明細部を印刷する
    '
    ' 返り値    :0=正常終了
    '
    ' 機能説明  :
    '
    ' 備考      :
    '
    Private Function PrintLine(ByRef GCNT As Short, ByRef LINEHABA As Short) As Short

        ' Draws one horizontal rule across the detail area. The pen width is set to LINEHABA
        ' first, and both ends sit at y = (51 + 5 × GCNT) × 100, so grid rows are 500 units apart
        ' (GCNT 0 gives 5100, GCNT 3 gives 6600). Each end is inset by half the width, giving 15
        ' to 17885 for width 30. Callers pass K - 1 to rule the top of row K and K to rule its
        ' bottom. The result is always 0, and the engine's return codes are not checked.
        Const FCNAME As String = "PrintLine"      ' 関数名

        GBLDebugTrace.ZZEnt(FCNAME)


        Dim RtnCod As Short             '戻り値

        '' 戻り値をｾｯﾄ
        PrintLine = 0

        ''線を設定する
        RtnCod = GBLCoRep.ISEC_CoSetLine(0, LINEHABA, 0)

        ''線を作図する

        Dim XPOS, YPOS, XPOS2, YPOS2 As Integer

        '作成する線の終点を設定
        XPOS = CDbl(LINEHABA) / 2
        YPOS = (51 + (5 * GCNT)) * 100
        XPOS2 = 17900 - CDbl(LINEHABA) / 2
        YPOS2 = (51 + (5 * GCNT)) * 100

        '線を作図
        RtnCod = GBLCoRep.ISEC_CoPrintLine(XPOS, YPOS, XPOS2, YPOS2, 0)


        GBLDebugTrace.ZZExit(FCNAME & " ")

    End Function

    ''' <summary>
    ''' Fills PVTFieldNames with the grid's field names; VNTPRN6 calls it before printing rows,
    ''' because its detail fields are addressed as PVTFieldNames(K, column).
    ''' </summary>
    Private Sub PrintFieldNamesSet()

        Const FCNAME As String = "PrintFieldNamesSet"      ' 関数名

        GBLDebugTrace.ZZEnt(FCNAME)

       
        Dim i As Short

        ' Row 0 of the page grid: column index 0 to 6 maps to the letters A to G, and the number
        ' in each name is the row index plus one.
        PVTFieldNames(0, 0) = "A1"
        PVTFieldNames(0, 1) = "B1"
        PVTFieldNames(0, 2) = "C1"
        PVTFieldNames(0, 3) = "D1"
        PVTFieldNames(0, 4) = "E1"
        PVTFieldNames(0, 5) = "F1"
        PVTFieldNames(0, 6) = "G1"

        PVTFieldNames(1, 0) = "A2"
        PVTFieldNames(1, 1) = "B2"
        PVTFieldNames(1, 2) = "C2"
        PVTFieldNames(1, 3) = "D2"
        PVTFieldNames(1, 4) = "E2"
        PVTFieldNames(1, 5) = "F2"
        PVTFieldNames(1, 6) = "G2"

        PVTFieldNames(2, 0) = "A3"
        PVTFieldNames(2, 1) = "B3"
        PVTFieldNames(2, 2) = "C3"
        PVTFieldNames(2, 3) = "D3"
        PVTFieldNames(2, 4) = "E3"
        PVTFieldNames(2, 5) = "F3"
        PVTFieldNames(2, 6) = "G3"

        PVTFieldNames(3, 0) = "A4"
        PVTFieldNames(3, 1) = "B4"
        PVTFieldNames(3, 2) = "C4"
        PVTFieldNames(3, 3) = "D4"
        PVTFieldNames(3, 4) = "E4"
        PVTFieldNames(3, 5) = "F4"
        PVTFieldNames(3, 6) = "G4"


        PVTFieldNames(4, 0) = "A5"
        PVTFieldNames(4, 1) = "B5"
        PVTFieldNames(4, 2) = "C5"
        PVTFieldNames(4, 3) = "D5"
        PVTFieldNames(4, 4) = "E5"
        PVTFieldNames(4, 5) = "F5"
        PVTFieldNames(4, 6) = "G5"


        PVTFieldNames(5, 0) = "A6"
        PVTFieldNames(5, 1) = "B6"
        PVTFieldNames(5, 2) = "C6"
        PVTFieldNames(5, 3) = "D6"
        PVTFieldNames(5, 4) = "E6"
        PVTFieldNames(5, 5) = "F6"
        PVTFieldNames(5, 6) = "G6"

        PVTFieldNames(6, 0) = "A7"
        PVTFieldNames(6, 1) = "B7"
        PVTFieldNames(6, 2) = "C7"
        PVTFieldNames(6, 3) = "D7"
        PVTFieldNames(6, 4) = "E7"
        PVTFieldNames(6, 5) = "F7"
        PVTFieldNames(6, 6) = "G7"

        PVTFieldNames(7, 0) = "A8"
        PVTFieldNames(7, 1) = "B8"
        PVTFieldNames(7, 2) = "C8"
        PVTFieldNames(7, 3) = "D8"
        PVTFieldNames(7, 4) = "E8"
        PVTFieldNames(7, 5) = "F8"
        PVTFieldNames(7, 6) = "G8"

        PVTFieldNames(8, 0) = "A9"
        PVTFieldNames(8, 1) = "B9"
        PVTFieldNames(8, 2) = "C9"
        PVTFieldNames(8, 3) = "D9"
        PVTFieldNames(8, 4) = "E9"
        PVTFieldNames(8, 5) = "F9"
        PVTFieldNames(8, 6) = "G9"

        PVTFieldNames(9, 0) = "A10"
        PVTFieldNames(9, 1) = "B10"
        PVTFieldNames(9, 2) = "C10"
        PVTFieldNames(9, 3) = "D10"
        PVTFieldNames(9, 4) = "E10"
        PVTFieldNames(9, 5) = "F10"
        PVTFieldNames(9, 6) = "G10"

        PVTFieldNames(10, 0) = "A11"
        PVTFieldNames(10, 1) = "B11"
        PVTFieldNames(10, 2) = "C11"
        PVTFieldNames(10, 3) = "D11"
        PVTFieldNames(10, 4) = "E11"
        PVTFieldNames(10, 5) = "F11"
        PVTFieldNames(10, 6) = "G11"

        PVTFieldNames(11, 0) = "A12"
        PVTFieldNames(11, 1) = "B12"
        PVTFieldNames(11, 2) = "C12"
        PVTFieldNames(11, 3) = "D12"
        PVTFieldNames(11, 4) = "E12"
        PVTFieldNames(11, 5) = "F12"
        PVTFieldNames(11, 6) = "G12"

        PVTFieldNames(12, 0) = "A13"
        PVTFieldNames(12, 1) = "B13"
        PVTFieldNames(12, 2) = "C13"
        PVTFieldNames(12, 3) = "D13"
        PVTFieldNames(12, 4) = "E13"
        PVTFieldNames(12, 5) = "F13"
        PVTFieldNames(12, 6) = "G13"

        PVTFieldNames(13, 0) = "A14"
        PVTFieldNames(13, 1) = "B14"
        PVTFieldNames(13, 2) = "C14"
        PVTFieldNames(13, 3) = "D14"
        PVTFieldNames(13, 4) = "E14"
        PVTFieldNames(13, 5) = "F14"
        PVTFieldNames(13, 6) = "G14"

        PVTFieldNames(14, 0) = "A15"
        PVTFieldNames(14, 1) = "B15"
        PVTFieldNames(14, 2) = "C15"
        PVTFieldNames(14, 3) = "D15"
        PVTFieldNames(14, 4) = "E15"
        PVTFieldNames(14, 5) = "F15"
        PVTFieldNames(14, 6) = "G15"

        PVTFieldNames(15, 0) = "A16"
        PVTFieldNames(15, 1) = "B16"
        PVTFieldNames(15, 2) = "C16"
        PVTFieldNames(15, 3) = "D16"
        PVTFieldNames(15, 4) = "E16"
        PVTFieldNames(15, 5) = "F16"
        PVTFieldNames(15, 6) = "G16"

        PVTFieldNames(16, 0) = "A17"
        PVTFieldNames(16, 1) = "B17"
        PVTFieldNames(16, 2) = "C17"
        PVTFieldNames(16, 3) = "D17"
        PVTFieldNames(16, 4) = "E17"
        PVTFieldNames(16, 5) = "F17"
        PVTFieldNames(16, 6) = "G17"

        PVTFieldNames(17, 0) = "A18"
        PVTFieldNames(17, 1) = "B18"
        PVTFieldNames(17, 2) = "C18"
        PVTFieldNames(17, 3) = "D18"
        PVTFieldNames(17, 4) = "E18"
        PVTFieldNames(17, 5) = "F18"
        PVTFieldNames(17, 6) = "G18"


        PVTFieldNames(18, 0) = "A19"
        PVTFieldNames(18, 1) = "B19"
        PVTFieldNames(18, 2) = "C19"
        PVTFieldNames(18, 3) = "D19"
        PVTFieldNames(18, 4) = "E19"
        PVTFieldNames(18, 5) = "F19"
        PVTFieldNames(18, 6) = "G19"


        PVTFieldNames(19, 0) = "A20"
        PVTFieldNames(19, 1) = "B20"
        PVTFieldNames(19, 2) = "C20"
        PVTFieldNames(19, 3) = "D20"
        PVTFieldNames(19, 4) = "E20"
        PVTFieldNames(19, 5) = "F20"
        PVTFieldNames(19, 6) = "G20"

        PVTFieldNames(20, 0) = "A21"
        PVTFieldNames(20, 1) = "B21"
        PVTFieldNames(20, 2) = "C21"
        PVTFieldNames(20, 3) = "D21"
        PVTFieldNames(20, 4) = "E21"
        PVTFieldNames(20, 5) = "F21"
        PVTFieldNames(20, 6) = "G21"


        PVTFieldNames(21, 0) = "A22"
        PVTFieldNames(21, 1) = "B22"
        PVTFieldNames(21, 2) = "C22"
        PVTFieldNames(21, 3) = "D22"
        PVTFieldNames(21, 4) = "E22"
        PVTFieldNames(21, 5) = "F22"
        PVTFieldNames(21, 6) = "G22"

        PVTFieldNames(22, 0) = "A23"
        PVTFieldNames(22, 1) = "B23"
        PVTFieldNames(22, 2) = "C23"
        PVTFieldNames(22, 3) = "D23"
        PVTFieldNames(22, 4) = "E23"
        PVTFieldNames(22, 5) = "F23"
        PVTFieldNames(22, 6) = "G23"


        PVTFieldNames(23, 0) = "A24"
        PVTFieldNames(23, 1) = "B24"
        PVTFieldNames(23, 2) = "C24"
        PVTFieldNames(23, 3) = "D24"
        PVTFieldNames(23, 4) = "E24"
        PVTFieldNames(23, 5) = "F24"
        PVTFieldNames(23, 6) = "G24"

        PVTFieldNames(24, 0) = "A25"
        PVTFieldNames(24, 1) = "B25"
        PVTFieldNames(24, 2) = "C25"
        PVTFieldNames(24, 3) = "D25"
        PVTFieldNames(24, 4) = "E25"
        PVTFieldNames(24, 5) = "F25"
        PVTFieldNames(24, 6) = "G25"

        PVTFieldNames(25, 0) = "A26"
        PVTFieldNames(25, 1) = "B26"
        PVTFieldNames(25, 2) = "C26"
        PVTFieldNames(25, 3) = "D26"
        PVTFieldNames(25, 4) = "E26"
        PVTFieldNames(25, 5) = "F26"
        PVTFieldNames(25, 6) = "G26"


        PVTFieldNames(26, 0) = "A27"
        PVTFieldNames(26, 1) = "B27"
        PVTFieldNames(26, 2) = "C27"
        PVTFieldNames(26, 3) = "D27"
        PVTFieldNames(26, 4) = "E27"
        PVTFieldNames(26, 5) = "F27"
        PVTFieldNames(26, 6) = "G27"

        PVTFieldNames(27, 0) = "A28"
        PVTFieldNames(27, 1) = "B28"
        PVTFieldNames(27, 2) = "C28"
        PVTFieldNames(27, 3) = "D28"
        PVTFieldNames(27, 4) = "E28"
        PVTFieldNames(27, 5) = "F28"
        PVTFieldNames(27, 6) = "G28"

        PVTFieldNames(28, 0) = "A29"
        PVTFieldNames(28, 1) = "B29"
        PVTFieldNames(28, 2) = "C29"
        PVTFieldNames(28, 3) = "D29"
        PVTFieldNames(28, 4) = "E29"
        PVTFieldNames(28, 5) = "F29"
        PVTFieldNames(28, 6) = "G29"

        PVTFieldNames(29, 0) = "A30"
        PVTFieldNames(29, 1) = "B30"
        PVTFieldNames(29, 2) = "C30"
        PVTFieldNames(29, 3) = "D30"
        PVTFieldNames(29, 4) = "E30"
        PVTFieldNames(29, 5) = "F30"
        PVTFieldNames(29, 6) = "G30"

        PVTFieldNames(30, 0) = "A31"
        PVTFieldNames(30, 1) = "B31"
        PVTFieldNames(30, 2) = "C31"
        PVTFieldNames(30, 3) = "D31"
        PVTFieldNames(30, 4) = "E31"
        PVTFieldNames(30, 5) = "F31"
        PVTFieldNames(30, 6) = "G31"

        PVTFieldNames(31, 0) = "A32"
        PVTFieldNames(31, 1) = "B32"
        PVTFieldNames(31, 2) = "C32"
        PVTFieldNames(31, 3) = "D32"
        PVTFieldNames(31, 4) = "E32"
        PVTFieldNames(31, 5) = "F32"
        PVTFieldNames(31, 6) = "G32"


        
        GBLDebugTrace.ZZExit(FCNAME & " ")

    End Sub

    ' 機能      :全体印刷ルーチン
    '
    ' 返り値    :
    '
    ' 機能説明  : 該当区分の範囲を印刷する
    '
    ' 備考      :
    '
    Public Function VNTPRN6(ByRef EXKigou As String, ByRef EXMeisyou As String, ByRef SAKigou As String, ByRef SAMeisyou As String, _
                            ByRef RoomRec As typAcr.RoomConditionRec, ByRef Keh() As typAcv.VclRec, ByRef KIKISU As Short, _
                            ByRef LPNUM As Short, ByRef SELCNT As Short, ByRef SyokaiFlg As Boolean, ByRef intKeisanNo As Short) _
                            As Object

        ' Prints every page for the given rows and returns the code of the last form-engine call,
        ' not a combined status. Keh is read from index 1 to KIKISU after hidden rows are removed.
        ' SyokaiFlg is set to False once page 1 is loaded, and the caller sees this through ByRef.
        ' LPNUM and SELCNT only feed the progress bar. intKeisanNo = 6 selects the K06 forms, and
        ' any other value selects the K062 forms.
        Const FCNAME As String = "VNTPRN6"       ' 関数名

        Dim wStrArr(4) As String
        Dim wStrCol1(30) As String
        Dim wStrCol2(30) As String
        Dim wStrCol3(30) As String
        ' Rows per page, indexed 1 to N; the first loop fills it, and the print loop counts each
        ' entry down to zero as rows are consumed.
        Dim PageRowCnt(10) As Short

        GBLDebugTrace.ZZEnt(FCNAME)

        Dim RtnCod As Short     ' 戻り値
        Dim RtnLng As Short     ' 戻り値
        Dim RtnSng As Double
        Dim RtnDbl2 As Double
        Dim RtnDbl3 As Double
        Dim I As Short          ' カウンタ
        Dim J As Short          ' カウンタ
        Dim K As Short          ' カウンタ
        Dim L As Short
        Dim M As Short
        Dim N As Short
        Dim O As Short
        Dim p As Integer
        Dim q As Integer
        Dim r As Integer
        Dim s As Integer
        Dim t As Integer
        Dim u As Integer
        Dim v As Integer
        Dim w As Integer
        Dim x As Integer
        Dim y As Integer
        Dim z As Integer

        Dim YouesiKasan As Integer
        Dim RiretuGokei As String
        Dim LinePage As String

        Dim w1 As Integer

        Dim a As Double
        Dim b As Double
        Dim c As Double

        Dim VYousekiSum As Double
        Dim MSYousekiSum As Integer
        Dim VMaxYouseki As Double

        Dim Moji1 As String
        Dim Moji2 As String
        Dim Moji3 As String
        Dim WorkSU As Short
        Dim Worki As Short
        Dim Work1 As Short
        Dim Work2 As Short

        Dim wStr As String, wstr2 As String
        Dim w3 As Short
        Dim w4 As Short
        Dim w5 As Short
        Dim w6 As Short
        Dim gyousuu As Short
        Dim w8 As Short
        Dim w9 As Short
        Dim w10 As Short
        Dim w11 As Short
        Dim LPPOS1 As Short
        Dim wPCNT As Short

        Dim w1PrintQuality As Single
        Dim w1LINEHABA As Short

        Dim wTop As Short
        Dim wLeft As Short

        Dim y1 As Integer
        Dim LineMei1 As Double

        Dim EXBASYO As Short


        Dim strSaikeiValue As String
        Dim strKeisanValue As String
        Dim strFugou As String

        RtnCod = 0

        'オフセットマージンを取得する
        GBL_Appli.GetPrintMargin(wTop, wLeft)
        ' Margins are multiplied by 100 before use; for example, a top margin of 5 becomes an
        ' offset of 500.
        PVTleft = wLeft * 100
        PVTtop = wTop * 100

        ''Longのみオフセット値設定
        RtnCod = GBLCoRep.ISEC_COSetLong(9, PVTtop, 0)


        GBLCoRep.ISEC_CoGetPrinterQuality(w1PrintQuality)
        ' Width of the heavier rule drawn under RecATR 2 rows depends on printer quality: 400 or
        ' less gives 30, anything higher gives 18.
        If w1PrintQuality <= 400 Then
            w1LINEHABA = 30
        Else
            w1LINEHABA = 18
        End If

        ' 初期処理
        L = 0
        a = 0
        b = 0
        y = 0
        x = 0
        u = 0
        w3 = 0
        w4 = 0
        ' M is the page capacity in rows. It has to match the 32 grid rows of PVTFieldNames,
        ' because each page places up to PageRowCnt(O) rows starting at grid row 0.
        M = 32
        J = 0
        N = 0
        I = 0

        ' Both lookup tables are rebuilt on every call before any row is printed, since the field
        ' addresses and the DAT2 name column depend on them.
        PrintFieldNamesSet()

        RIHAIGET()

        'mScrnSelMeisaiGamenに表示対象外の仮取得行を削除
        mDeleteInvisibleRow(Keh, KIKISU)

        ''項目名の印刷　　　
        Do

            ' First pass only counts rows per page, at most M (32), into PageRowCnt(1..N). It
            ' runs after mDeleteInvisibleRow because it stops at the reduced KIKISU. Keh is read
            ' from index 1. PageRowCnt has indices up to 10, so N may not exceed 10 pages.
            Work1 = I
            N += 1
            Worki = 0
            WorkSU = 0
            Work2 = 0
            Do

                Work1 += 1
                WorkSU += 1

                ' Worki and WorkSU both grow by one per row; a RecATR 2 row also records its
                ' position on the page in Work2.
                If Keh(Work1).RecATR = 2 Then
                    Worki += 1
                    Work2 = WorkSU
                Else
                    Worki += 1
                End If

                If Worki >= M Or Work1 >= KIKISU Then

                    ' The page normally ends just after the last RecATR 2 row counted (Work2), so
                    ' a group and the RecATR 2 row that closes it stay on one page. The full count
                    ' is kept instead when the final row counted is a data row with DAT4 = 0, or a
                    ' RecATR 2 row directly after another. Work2 is reset per page, so a page
                    ' with no RecATR 2 row keeps the full count.
                    If (Keh(Work1).RecATR = 1 And Keh(Work1).DAT4 = 0) Or (Keh(Work1).RecATR = 2 And Keh(Work1 - 1).RecATR = 2) Or Work2 = 0 Then
                        PageRowCnt(N) = WorkSU
                    Else
                        PageRowCnt(N) = Work2
                    End If

                    Exit Do
                End If
            Loop

            I = I + PageRowCnt(N)

            ' Counting stops once the pages cover KIKISU rows; N is then the page count.
            If I >= KIKISU Then
                Exit Do
            End If

        Loop

        I = 0
        For O = 1 To N

            ' From page 2 on, the previous page is completed and sent out before the next one is
            ' set up: page-number header and footer, the title field, then overlay output when
            ' PVTPrintStatus is 0 and plain output otherwise. No output call follows the last page
            ' inside this function.
            If O > 1 Then

                PrintSub.gPrintHeadFootPageNo(0, 0)
                '元号
                ''表題印刷
                RtnCod = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）", 0)

                'フィールド 印刷状況の分岐
                If PVTPrintStatus = 0 Then
                    '        　オーバーレイの場合
                    RtnCod = GBLCoRep.ISEC_CoOverlappedPrintOut(1, 0)
                Else
                    '        　用紙イジェクト
                    RtnCod = GBLCoRep.ISEC_CoPrintOut(0)
                End If

            End If

            'ﾌｧｲﾙ名を指定して帳票定義をロードする
            If O = 1 Then
                ' 一頁目
                If SyokaiFlg = True Then
                    ' 初回の場合
                    If O = N Then
                        ' 最終頁の場合
                        If intKeisanNo = 6 Then
                            ' Page 1 is also the last page when N is 1, so a single-page report
                            ' goes straight to the -2 form. Otherwise the -1 form is used, and on
                            ' page 1 this choice is the same whether or not SyokaiFlg is set.
                            Prn_ChangeForm("K06-2.CFX")

                        Else
                            Prn_ChangeForm("K062-2.CFX")

                        End If
                    Else
                        If intKeisanNo = 6 Then
                            Prn_ChangeForm("K06-1.CFX")

                        Else
                            Prn_ChangeForm("K062-1.CFX")

                        End If
                    End If

                    ' Cleared through ByRef, so the caller sees that the first load has happened;
                    ' the reload branch below loads the same forms without touching the flag.
                    SyokaiFlg = False

                    wLeft = PVTleft
                    wTop = PVTtop

                Else
                    ' 再表示の場合
                    If O = N Then
                        If intKeisanNo = 6 Then
                            Prn_ChangeForm("K06-2.CFX")

                        Else
                            Prn_ChangeForm("K062-2.CFX")

                        End If
                    Else
                        If intKeisanNo = 6 Then
                            Prn_ChangeForm("K06-1.CFX")

                        Else
                            Prn_ChangeForm("K062-1.CFX")

                        End If
                    End If
                End If
            End If

            ' The last page of a multi-page report switches to the -2 form, and the totals block
            ' further down is written onto it.
            If (O = N) And (O > 1) Then
                If intKeisanNo = 6 Then
                    Prn_ChangeForm("K06-2.CFX")

                Else
                    Prn_ChangeForm("K062-2.CFX")

                End If
            End If

            '２頁目以降はフォーマットを再設定する必要はない。
            '再表示時のフォーマット設定用のフラグをセットする
            If (O <> N) And (O > 1) Then
                ' Middle pages keep the -1 form already loaded and only pass an empty form name to
                ' ISEC_COPrintForm instead of reloading a form file.
                wStr = ""
                RtnCod = GBLCoRep.ISEC_COPrintForm(wStr, 0)
            End If

            ''設置場所
            Moji1 = RTrim(RoomRec.Room.Kai)
            RtnCod = GBLCoRep.ISEC_CoPrintDataField("KAI", Moji1, 0)

            '系統記号（1段目
            If RoomRec.VRM.Syubetu = 1 Then
                ' EX codes fill the first system slot and SA codes the second. Syubetu 1 prints
                ' both, 2 prints only the SA pair, 3 prints only the EX pair, and any other value
                ' prints neither.
                Moji1 = RTrim(EXKigou)
                RtnCod = GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", Moji1, 0)

                Moji1 = RTrim(EXMeisyou)
                RtnCod = GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", Moji1, 0)

            End If


            ''室名記号
            Moji1 = RTrim(RoomRec.Room.Kigou)
            RtnCod = GBLCoRep.ISEC_CoPrintDataField("RoomM", Moji1, 0)

            '系統記号（2段目）
            If RoomRec.VRM.Syubetu = 2 Then
                Moji1 = RTrim(SAKigou)
                RtnCod = GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", Moji1, 0)

                Moji1 = RTrim(SAMeisyou)
                RtnCod = GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", Moji1, 0)

            ElseIf RoomRec.VRM.Syubetu = 3 Then
                Moji1 = RTrim(EXKigou)
                RtnCod = GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU1", Moji1, 0)

                Moji1 = RTrim(EXMeisyou)
                RtnCod = GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI1", Moji1, 0)

            End If


            ''室名
            RtnCod = GBLCoRep.ISEC_CoPrintDataField("RoomN", RTrim(RoomRec.Room.Meisyou), 0)

            ' The Syubetu value itself is also passed to the form as a field.
            RtnCod = GBLCoRep.ISEC_CoPrintDataField("Syubetu", RoomRec.VRM.Syubetu, 0)

            '系統記号(3段目）
            If RoomRec.VRM.Syubetu = 1 Then
                Moji1 = RTrim(SAKigou)
                RtnCod = GBLCoRep.ISEC_CoPrintDataField("KEITOUKIGOU2", Moji1, 0)

                Moji1 = RTrim(SAMeisyou)
                RtnCod = GBLCoRep.ISEC_CoPrintDataField("KEITOUMEI2", Moji1, 0)

            End If

            'ページ数
            If N > 1 Then
                ' The page label is shown only for multi-page reports, as O and N in parentheses,
                ' each formatted by Strf at width 2; a single page gets one space.
                Moji1 = "(" & Strf_.Strf(O, 2, 0) & "/" & Strf_.Strf(N, 2, 0) & ")"
            Else
                Moji1 = " "
            End If

            RtnCod = GBLCoRep.ISEC_CoPrintDataField("PAGE", Moji1, 0)


            ' K walks grid rows 0 to M. PageRowCnt(O) is at most M, so rows are consumed only for
            ' K up to 31, and the final pass just advances K; PVTFieldNames is therefore never
            ' indexed past row 31.
            K = 0
            Do While K <= M

                ' Each pass with rows left takes the next Keh row and places it on grid row K. A
                ' RecATR other than 1, 2 or 3 still uses up a row and a grid line but prints
                ' nothing.
                If PageRowCnt(O) > 0 Then

                    I = I + 1
                    PageRowCnt(O) = PageRowCnt(O) - 1

                    ' RecATR 1 is a data row whose columns A to G come from DAT1, the PVT_Riron
                    ' name for DAT2, DAT5, DAT3, DAT6, DAT8 and DAT9.
                    If Keh(I).RecATR = 1 Then

                        Moji1 = RTrim(Keh(I).DAT1)
                        RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 0), Moji1, 0)               ''000

                        ' DAT2 = 99 marks a row with no PVT_Riron lookup: the name column stays
                        ' blank, and DAT3 is printed as a whole number instead of being divided by
                        ' 100.
                        If Keh(I).DAT2 = 99 Then
                            Moji1 = ""
                        Else
                            Moji1 = PVT_Riron(Keh(I).DAT2)
                        End If
                        RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 1), Moji1, 0)               ''000

                        ' Column C format depends on DAT2: 16 prints a dash, 14 or less prints
                        ' DAT5 with 2 decimals at width 7, and any other value, including 15 and
                        ' 99, prints it with 1 decimal at width 4.
                        If Keh(I).DAT2 = 16 Then
                            Moji1 = "－"
                            RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 2), Moji1, 0)
                        ElseIf Keh(I).DAT2 <= 14 Then
                            RtnSng = Keh(I).DAT5
                            Moji1 = Strf_.strform(RtnSng, 7, 2)
                            RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 2), Moji1, 0)               ''000
                        Else
                            RtnSng = Keh(I).DAT5
                            Moji1 = Strf_.strform(RtnSng, 4, 1)
                            RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 2), Moji1, 0)               ''000
                        End If


                        If Keh(I).DAT2 = 99 Then
                            Moji1 = Strf_.Strf(Keh(I).DAT3, 9, 0) & "    " '----2003-08-29 Add
                        Else
                            ' DAT3 is held in hundredths here: 1250 prints as 12.50 at width 11.
                            RtnDbl3 = Keh(I).DAT3 / 100
                            Moji1 = Strf_.Strf(RtnDbl3, 11, 2)
                            w3 = 1
                            w4 = 1
                        End If
                        RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 3), Moji1, 0)               ''000

                        RtnSng = Keh(I).DAT6
                        Moji1 = Strf_.Strf(RtnSng, 4, 0)
                        RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 4), Moji1, 0)  ''000
                        RtnSng = Keh(I).DAT8
                        Moji1 = Strf_.strform(RtnSng, 6, 0)
                        RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 5), Moji1, 0)               ''000
                        RtnSng = Keh(I).DAT9
                        Moji1 = Strf_.strform(RtnSng, 6, 0)
                        RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 6), Moji1, 0)               ''000

                        ' a and b add up column D in the same scale as printed: whole DAT3 when
                        ' DAT2 is 99, DAT3 / 100 otherwise. a is reset by each RecATR 3 row; b is
                        ' not.
                        If Keh(I).DAT2 = 99 Then
                            a = a + Keh(I).DAT3
                            b = b + Keh(I).DAT3
                        Else
                            a = a + Keh(I).DAT3 / 100
                            b = b + Keh(I).DAT3 / 100
                        End If

                        ' x sums DAT10 over the data rows since the most recent RecATR 2 row,
                        ' which resets it; on the last page it is added to u to make the overall
                        ' total.
                        x = x + Keh(I).DAT10

                        LPPOS1 = 1

                    ElseIf Keh(I).RecATR = 3 Then                   ''
                        'In this case, line after "計"  should be inserting as like "総合計".
                        PrintLine(K - 1, 0)
                        ' RecATR 3 is a subtotal row. A thin rule of width 0 goes above row K,
                        ' followed by the label and a blank unit field, and column G is taken from
                        ' the following row's DAT11, so such a row needs a next element in Keh.
                        Moji1 = "小        計"

                        ''項目名印刷
                        RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 0), Moji1, 0)
                        ''単位印刷
                        Moji1 = ""
                        RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 3), Moji1, 0)
                        a = 0
                        w3 = 0

                        Moji1 = Keh(I + 1).DAT11
                        RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 6), Moji1, 0)

                        LPPOS1 = 1

                    ElseIf Keh(I).RecATR = 2 Then                   ''
                        'In this case, line after "計"  should be inserting as like "総合計".
                        PrintLine(K - 1, 0)
                        ' RecATR 2 closes a group. A thin rule goes above it, and column A joins
                        ' trimmed DAT1, a full-width space and DAT3 converted to full-width
                        ' characters by StrConv.
                        Moji3 = Keh(I).DAT3
                        Moji1 = Trim(Keh(I).DAT1) & "　" & StrConv(Moji3, VbStrConv.Wide)
                        RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 0), Moji1, 0)

                        ' DAT2 = 1 prints type I; any other value prints type II.
                        If Keh(I).DAT2 = 1 Then
                            Moji1 = "Ⅰ型"
                        Else
                            Moji1 = "Ⅱ型"
                        End If

                        RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 1), Moji1, 0)
                        ' Column D shows DAT5 and DAT6 as a=…m × b=…m, each with 2 decimals at
                        ' width 4, and column E shows DAT7 with a m/sec suffix.
                        RtnDbl2 = Keh(I).DAT5
                        Moji1 = "a=" & Strf_.strform(RtnDbl2, 4, 2)
                        RtnDbl3 = Keh(I).DAT6
                        Moji2 = "b=" & Strf_.strform(RtnDbl3, 4, 2)
                        RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 3), Moji1 & "m × " & Moji2 & "m", 0)

                        RtnSng = Keh(I).DAT7
                        Moji1 = Strf_.strform(RtnSng, 4, 2)
                        RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 4), Moji1 & "m/sec", 0)

                        RtnSng = Keh(I).DAT8
                        Moji1 = Strf_.strform(RtnSng, 5, 0)
                        RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 5), Moji1, 0)

                        RtnSng = Keh(I).DAT9
                        Moji1 = Strf_.strform(RtnSng, 5, 0)
                        RtnCod = GBLCoRep.ISEC_CoPrintDataField(PVTFieldNames(K, 6), Moji1, 0)

                        ' u sums DAT10 over all RecATR 2 rows and x restarts, so the last-page
                        ' total u + x counts each closed group through its RecATR 2 row, plus any
                        ' data rows after the last such row. Example: data rows with DAT10 100 and
                        ' 50, a RecATR 2 row with 300, then a data row with 20 give u = 300, x =
                        ' 20 and a total of 320.
                        u = u + Keh(I).DAT10
                        x = 0

                        ' A heavier rule of width w1LINEHABA goes under the group row, except when
                        ' it sits on grid row 31, the last row a page can use.
                        If K < M - 1 Then
                            PrintLine(K, w1LINEHABA)
                        End If
                        LPPOS1 = 1
                    End If

                    K = K + 1
                Else
                    K = K + 1
                End If
            Loop

            ' The totals block is written only on the last page, after every row has been added
            ' into u and x.
            If O = N Then
                ''総合計（総合計値）
                YouesiKasan = u + x
                Moji1 = Strf_.Strf(YouesiKasan, 6, 0)
                ' 2003/07/28 より
                RtnCod = GBLCoRep.ISEC_CoPrintDataField("SAIYOUKEI", Moji1, 0)
                ''要素値
                RtnSng = RoomRec.Room.Youseki
                Moji1 = Strf_.strform(RtnSng, 8, 1)
                RtnCod = GBLCoRep.ISEC_CoPrintDataField("YOUSEKI", Moji1, 0)
                ''回数
                Moji1 = RoomRec.VRM.Kaisu
                RtnCod = GBLCoRep.ISEC_CoPrintDataField("KAISUU", Moji1, 0)
                ''小計？？設定
                z = RoomRec.VRM.Kaisu
                ' Room.Youseki times Kaisu is stored in an Integer, so the implicit conversion
                ' rounds the product; for example, 120.5 × 3 = 361.5 becomes 362.
                MSYousekiSum = RoomRec.Room.Youseki * z

                Moji1 = MSYousekiSum
                RtnCod = GBLCoRep.ISEC_CoPrintDataField("V2", Moji1, 0)
                ''不等記号

                If YouesiKasan >= MSYousekiSum Then
                    ' V gets the larger of the total and that product, and FUGOU shows the
                    ' direction; a tie prints ＞. Example: a total of 320 against 362 prints ＜ and
                    ' 362.
                    Moji1 = YouesiKasan
                    strFugou = "＞"
                Else
                    Moji1 = MSYousekiSum
                    strFugou = "＜"
                End If

                RtnCod = GBLCoRep.ISEC_CoPrintDataField("FUGOU", strFugou, 0)

                ''要素の？＞

                RtnCod = GBLCoRep.ISEC_CoPrintDataField("V", Moji1, 0)

                ' EX calculation and decision text is printed for Syubetu 1 or 3, and SA text for
                ' Syubetu 1 or 2, matching the header slots filled above.
                If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
                    ''排煙機
                    ''排煙機器の選定
                    Moji1 = RoomRec.VRM.EXKeisan
                    RtnCod = GBLCoRep.ISEC_CoPrintDataField("EXKeisan", Moji1, 0)
                End If

                If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
                    ''給気機
                    ''給気機器の選定
                    Moji1 = RoomRec.VRM.SAKeisan
                    RtnCod = GBLCoRep.ISEC_CoPrintDataField("SAKeisan", Moji1, 0)

                End If

                If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 3 Then
                    ''排煙機器の選定
                    Moji1 = RoomRec.VRM.EXKettei
                    RtnCod = GBLCoRep.ISEC_CoPrintDataField("EXKettei", Moji1, 0)

                End If

                If RoomRec.VRM.Syubetu = 1 Or RoomRec.VRM.Syubetu = 2 Then
                    ''給気機器の選定
                    Moji1 = RoomRec.VRM.SAKettei
                    RtnCod = GBLCoRep.ISEC_CoPrintDataField("SAKettei", Moji1, 0)
                End If

            End If

            'プログレスバー画面の設定
            wPCNT = Int(((LPNUM - 1) + (O / N)) / SELCNT * 100)

            ' The progress formula treats LPNUM as this item's 1-based position among SELCNT items
            ' and O / N as the share of its pages done. Example: LPNUM 2, SELCNT 4, page 1 of 2
            ' gives Int(1.5 / 4 × 100) = 37. The result is capped at 100 before it reaches the
            ' progress bar.
            If wPCNT > 100 Then wPCNT = 100
            'プログレス バーの値を更新する
            frmKPrnSyousai.ProgressBar1.Value = wPCNT

            ' プログレス バーを再表示する
            frmKPrnSyousai.Refresh()
        Next O

        ' Returns the code from the last engine call made on the final page; earlier codes are
        ' overwritten and not checked.
        VNTPRN6 = RtnCod

        GBLDebugTrace.ZZExit(FCNAME & CStr(RtnCod))

    End Function

    ''' <summary>
    ''' Loads a form definition from GBL_SYSD joined directly with FEDFILE, so GBL_SYSD must already
    ''' end with any separator the path needs. It then reapplies the PVTtop offset and prints the
    ''' form, in that order.
    ''' </summary>
    Private Function Prn_ChangeForm(ByRef FEDFILE As String)

        Const FCNAME As String = "Prn_ChangeForm"       ' 関数名

        GBLDebugTrace.ZZEnt(FCNAME)

        Dim FmName As String        ' フォーム名
        Dim RtnCod As Short         ' 戻り値
        Dim w1 As Short
        Dim Moji1 As String

        RtnCod = 0

        'フォームの読込
        FmName = GBL_SYSD & FEDFILE

        RtnCod = GBLCoRep.ISEC_COChangeForm(FmName, 0)

        'オフセットを設定する
        w1 = PVTtop
        RtnCod = GBLCoRep.ISEC_COSetLong(9, w1, 0)

        'フォームの印刷
        Moji1 = ""
        RtnCod = GBLCoRep.ISEC_COPrintForm(Moji1, 0)

        ' Only the ISEC_COPrintForm code is returned; codes from ISEC_COChangeForm and
        ' ISEC_COSetLong are overwritten.
        Prn_ChangeForm = RtnCod

        GBLDebugTrace.ZZExit(FCNAME)

    End Function

    ''' <summary>
    ''' Builds PVT_Riron from gRIGAS entries 1 to 16, storing each na3 at the slot given by its
    ''' gasID_kanki. If two entries share an ID, the later one wins, and slots no entry names keep
    ''' their earlier contents.
    ''' </summary>
    Private Sub RIHAIGET()

        Const FCNAME As String = "RIHAIGET"      ' 関数名
        GBLDebugTrace.ZZEnt(FCNAME)

        Dim i As Short

        For i = 1 To 16
            PVT_Riron(gRIGAS(i).gasID_kanki) = gRIGAS(i).na3
        Next

        GBLDebugTrace.ZZExit(FCNAME)

    End Sub

    '==========================================================================================
    '   機能      : フィールド種印刷状況設定
    '   引数説明  : intPrint  '[I/ ]0:印刷,1:設定情報,2:編集の為フィールドに'*'印
    Public Sub SetPrintStatus(ByRef intPrint As Short)

        ' VNTPRN6 reads this value between pages: 0 sends each finished page through overlay
        ' output, and any other value uses plain output.
        Const FCNAME As String = "SetPrintStatus"
        GBLDebugTrace.ZZEnt(FCNAME)

        'フィールド印刷状況を保持する
        PVTPrintStatus = intPrint

        GBLDebugTrace.ZZExit(FCNAME)

    End Sub
    ''' <summary>
    ''' Removes RecATR 3 rows that are first in the array or directly follow a RecATR 2 row, so a
    ''' subtotal row never prints at the top or straight after a group row.
    ''' </summary>
    Private Sub mDeleteInvisibleRow(ByRef phtKeh() As typAcv.VclRec, ByRef plKIKISU As Short)
        '非表示行（空行）を削除する
        Dim ll As Short
        Dim lm As Short

        ' The scan runs over the whole array up to UBound, not only the first plKIKISU rows.
        For ll = 1 To UBound(phtKeh)
            If phtKeh(ll).RecATR = 3 And (ll = 1 Or phtKeh(ll - 1).RecATR = 2) Then
                ' Removal shifts every later element down one slot; the array keeps its length,
                ' and its last slot still holds its old value. Example: RecATR 2, 3, 1 becomes 2,
                ' 1, 1.
                For lm = ll To UBound(phtKeh) - 1
                    phtKeh(lm) = phtKeh(lm + 1)
                Next
                ' Each removal lowers the caller's row count by one, so VNTPRN6 paginates only the
                ' rows that remain.
                plKIKISU = plKIKISU - 1
            End If
        Next
    End Sub

End Module
