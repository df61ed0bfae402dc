' Validates, normalizes and moves per-room load rows between string arrays (one array per CSV
' line, holding the 77 displayed fields) and a FarPoint Spread sheet whose column positions are
' fixed by the cl_FInp_Col_* constants, and it tracks which room record numbers of the .ROM work
' file are free. gGetColHeaderName should run before any checking, because every range or format
' error message inserts the header text it caches. gCheckCSVDataNum checks the field count,
' gCheckRowData then checks each field and rewrites some fields in place, gShowRowData and
' gShowRowDataSub write a row to the sheet, and gStoreRowData and gStoreRowDataSub read it back.
' Four direction (FCU) blocks of 11 columns share the lock rules that gLockFCUCell and
' gLockCellByCalcKbn apply. gInitEmptyRecNo fills ghiRomRecNoArr from the file before
' giGetEmptyRomRecNo hands out numbers from it, and gSetBukkenParamData and gGetBukkenParamData
' keep building data in module fields between calls.
Option Strict Off
Option Explicit On

Module RoomFukaInp

    '//列番号
    Public Const cl_FInp_Col_Kai As Integer = 0
    Public Const cl_FInp_Col_Kigou As Integer = 1
    Public Const cl_FInp_Col_Meisyou As Integer = 2
    Public Const cl_FInp_Col_Menseki As Integer = 3
    Public Const cl_FInp_Col_Takasa As Integer = 4
    Public Const cl_FInp_Col_Yoseki As Integer = 5
    Public Const cl_FInp_Col_RSDB As Integer = 6
    Public Const cl_FInp_Col_RSx As Integer = 7
    Public Const cl_FInp_Col_RWDB As Integer = 8
    Public Const cl_FInp_Col_RWx As Integer = 9
    ''' <summary>
    ''' Besides naming the calculation-kind column, the value 10 is reused by gStoreFCUHoui and
    ''' gLockFCUCell as the number of load columns that follow each FCU column, so changing it would
    ''' also change those loops.
    ''' </summary>
    Public Const cl_FInp_Col_Calc1 As Integer = 10
    Public Const cl_FInp_Col_Mitsudo As Integer = 11
    Public Const cl_FInp_Col_NHito As Integer = 12
    Public Const cl_FInp_Col_Gaiki As Integer = 13
    Public Const cl_FInp_Col_OAman As Integer = 14
    Public Const cl_FInp_Col_ZENKOUS As Integer = 15
    Public Const cl_FInp_Col_ZENKOUW As Integer = 16
    Public Const cl_FInp_Col_SUKIFUUW As Integer = 17
    Public Const cl_FInp_Col_FUUW As Integer = 18
    Public Const cl_FInp_Col_KOUW As Integer = 19
    Public Const cl_FInp_Col_OAZERO As Integer = 20
    Public Const cl_FInp_Col_GAIKIHENKO As Integer = 21
    Public Const cl_FInp_Col_WOX As Integer = 22
    Public Const cl_FInp_Col_qcSH9_0 As Integer = 23
    Public Const cl_FInp_Col_qcSH12_0 As Integer = 24
    Public Const cl_FInp_Col_qcSH14_0 As Integer = 25
    Public Const cl_FInp_Col_qcSH16_0 As Integer = 26
    Public Const cl_FInp_Col_qcLH9_0 As Integer = 27
    Public Const cl_FInp_Col_qcLH12_0 As Integer = 28
    Public Const cl_FInp_Col_qcLH14_0 As Integer = 29
    Public Const cl_FInp_Col_qcLH16_0 As Integer = 30
    Public Const cl_FInp_Col_qhSH_0 As Integer = 31
    Public Const cl_FInp_Col_qhLH_0 As Integer = 32
    Public Const cl_FInp_Col_FCU1 As Integer = 33
    Public Const cl_FInp_Col_qcSH9_1 As Integer = 34
    Public Const cl_FInp_Col_qcSH12_1 As Integer = 35
    Public Const cl_FInp_Col_qcSH14_1 As Integer = 36
    Public Const cl_FInp_Col_qcSH16_1 As Integer = 37
    Public Const cl_FInp_Col_qcLH9_1 As Integer = 38
    Public Const cl_FInp_Col_qcLH12_1 As Integer = 39
    Public Const cl_FInp_Col_qcLH14_1 As Integer = 40
    Public Const cl_FInp_Col_qcLH16_1 As Integer = 41
    Public Const cl_FInp_Col_qhSH_1 As Integer = 42
    Public Const cl_FInp_Col_qhLH_1 As Integer = 43
    Public Const cl_FInp_Col_FCU2 As Integer = 44
    Public Const cl_FInp_Col_qcSH9_2 As Integer = 45
    Public Const cl_FInp_Col_qcSH12_2 As Integer = 46
    Public Const cl_FInp_Col_qcSH14_2 As Integer = 47
    Public Const cl_FInp_Col_qcSH16_2 As Integer = 48
    Public Const cl_FInp_Col_qcLH9_2 As Integer = 49
    Public Const cl_FInp_Col_qcLH12_2 As Integer = 50
    Public Const cl_FInp_Col_qcLH14_2 As Integer = 51
    Public Const cl_FInp_Col_qcLH16_2 As Integer = 52
    Public Const cl_FInp_Col_qhSH_2 As Integer = 53
    Public Const cl_FInp_Col_qhLH_2 As Integer = 54
    Public Const cl_FInp_Col_FCU3 As Integer = 55
    Public Const cl_FInp_Col_qcSH9_3 As Integer = 56
    Public Const cl_FInp_Col_qcSH12_3 As Integer = 57
    Public Const cl_FInp_Col_qcSH14_3 As Integer = 58
    Public Const cl_FInp_Col_qcSH16_3 As Integer = 59
    Public Const cl_FInp_Col_qcLH9_3 As Integer = 60
    Public Const cl_FInp_Col_qcLH12_3 As Integer = 61
    Public Const cl_FInp_Col_qcLH14_3 As Integer = 62
    Public Const cl_FInp_Col_qcLH16_3 As Integer = 63
    Public Const cl_FInp_Col_qhSH_3 As Integer = 64
    Public Const cl_FInp_Col_qhLH_3 As Integer = 65
    Public Const cl_FInp_Col_FCU4 As Integer = 66
    Public Const cl_FInp_Col_qcSH9_4 As Integer = 67
    Public Const cl_FInp_Col_qcSH12_4 As Integer = 68
    Public Const cl_FInp_Col_qcSH14_4 As Integer = 69
    Public Const cl_FInp_Col_qcSH16_4 As Integer = 70
    Public Const cl_FInp_Col_qcLH9_4 As Integer = 71
    Public Const cl_FInp_Col_qcLH12_4 As Integer = 72
    Public Const cl_FInp_Col_qcLH14_4 As Integer = 73
    Public Const cl_FInp_Col_qcLH16_4 As Integer = 74
    Public Const cl_FInp_Col_qhSH_4 As Integer = 75
    Public Const cl_FInp_Col_qhLH_4 As Integer = 76
    Public Const cl_FInp_Col_RSRH As Integer = 77
    Public Const cl_FInp_Col_RSh As Integer = 78
    Public Const cl_FInp_Col_RSWB As Integer = 79
    Public Const cl_FInp_Col_RWRH As Integer = 80
    Public Const cl_FInp_Col_RWh As Integer = 81
    Public Const cl_FInp_Col_RWWB As Integer = 82
    ''' <summary>
    ''' HiddenS deliberately shares index 77 with RSRH. gShowRowDataSub and gStoreRowDataSub copy
    ''' HiddenNum + 1 = 6 columns starting here, which is RSRH through RWWB.
    ''' </summary>
    Public Const cl_FInp_Col_HiddenS As Integer = 77
    Public Const cl_FInp_Col_HiddenNum As Integer = 5
    Public Const cl_FInp_Col_RoomRecNo As Integer = 83
    Public Const cl_FInp_Col_RoomCond As Integer = 84
    Public Const cl_FInp_Col_ZoneRecNo As Integer = 85
    Public Const cl_FInp_Col_SortKey As Integer = 86
    Public Const cl_FInp_Col_State As Integer = 87
    ''' <summary>
    ''' DelFlag is also the last column (cl_FInp_Col_Max = 88), so gInitRowData and glGetFirstDelRow
    ''' reach the same cell through cl_FInp_Col_Max.
    ''' </summary>
    Public Const cl_FInp_Col_DelFlag As Integer = 88
    ''' <summary>
    ''' Max_Disp (76) bounds every loop over displayed columns and is the UBound that
    ''' gCheckCSVDataNum demands of a CSV row. Col_Max is the last hidden column, and Col_Cnt is the
    ''' total of 89 columns.
    ''' </summary>
    Public Const cl_FInp_Col_Max_Disp As Integer = 76
    Public Const cl_FInp_Col_Max As Integer = 88
    Public Const cl_FInp_Col_Cnt As Integer = 89

    '//部屋の状態
    Public Const cc_FInp_RoomS_READ As String = "0"
    Public Const cc_FInp_RoomS_EDIT As String = "1"
    Public Const cc_FInp_RoomS_NEW As String = "2"
    '//削除フラグ
    Public Const cc_FInp_Col_DelFlagT As String = "-1"
    Public Const cc_FInp_Col_DelFlagF As String = "0"

    '//メッセージ
    Public Const cc_Finp_DiaLogIndent As String = "　　　　"
    Public Const cc_FInp_DiaLogMsg01 As String = "行：%01 『%02 %03』は追加されました。"
    Public Const cc_FInp_DiaLogMsg02 As String = "行：%01 『%02 %03』は上書きされました。"
    Public Const cc_FInp_DiaLogMsg03 As String = "行：%01 『%02 %03』のデータにエラーがあります。"
    Public Const cc_FInp_DiaLogMsg04 As String = cc_Finp_DiaLogIndent & "%01が数値ではありません。"
    Public Const cc_FInp_DiaLogMsg05 As String = cc_Finp_DiaLogIndent & "%01の値が小さすぎます。(%02)<(%03)"
    Public Const cc_FInp_DiaLogMsg06 As String = cc_Finp_DiaLogIndent & "%01の値が大きすぎます。(%02)>(%03)"
    Public Const cc_FInp_DiaLogMsg07 As String = cc_Finp_DiaLogIndent & "夏期乾球温度に対して絶対湿度が大きすぎます。"
    Public Const cc_FInp_DiaLogMsg08 As String = cc_Finp_DiaLogIndent & "冬期乾球温度に対して絶対湿度が大きすぎます。"
    Public Const cc_FInp_DiaLogMsg09 As String = cc_Finp_DiaLogIndent & "データ項目数が正しくありません。"
    Public Const cc_FInp_DiaLogMsg10 As String = cc_Finp_DiaLogIndent & "%01 %02が正しくありません。"
    Public Const cc_FInp_DiaLogMsg11 As String = "室データが1000件に達しましたので処理を中止します。"
    Public Const cc_FInp_DiaLogMsg12 As String = "行：%01 『%02 %03』が追加できませんでした。"
    Public Const cc_FInp_DiaLogMsg13 As String = cc_Finp_DiaLogIndent & "削除した部屋がある場合は、一度OKボタン押下で削除を確定してください。"
    Public Const cc_FInp_DiaLogMsg14 As String = "行：%01 のデータにエラーがあります。"
    Public Const cc_FInp_DiaLogMsg15 As String = cc_Finp_DiaLogIndent & "%01 (%02)桁数が正しくありません。(%03)"
    Public Const cc_FInp_DiaLogMsg16 As String = "室記号「%01」 室名称「%02」" & vbCrLf & "を削除していいですか？"
    Public Const cc_FInp_DiaLogMsg17 As String = "室記号「%01」 室名称「%02」は換気量計算されています。" & vbCrLf & "換気量計算結果も削除してよろしいですか？"
    Public Const cc_FInp_DiaLogMsg18 As String = "削除を行った結果、換気量計算で作成した部屋が%01件を超えます。" & vbCrLf & "削除できません。"
    Public Const cc_FInp_DiaLogMsg19 As String = cc_Finp_DiaLogIndent & "階は必ず入力してください。"
    Public Const cc_FInp_DiaLogMsg20 As String = cc_Finp_DiaLogIndent & "室記号は必ず入力してください。"
    Public Const cc_FInp_DiaLogMsg21 As String = cc_Finp_DiaLogIndent & "*** %01 *** 方位 ( %02 ) の入力が不正です。"
    Public Const cc_FInp_DiaLogMsg22 As String = cc_Finp_DiaLogIndent & "%01(%02)が長すぎます。"

	'//各室負荷の室の格納データ
	Private PVT_SOLDEVO_Bukken As Typ_Bukken.SOLDEVO_BukkenKanriManage '//物件情報格納領域
	''' <summary>
	''' These hold the building and ventilation data between gSetBukkenParamData and
	''' gGetBukkenParamData. Only those two methods touch them.
	''' </summary>
	Private PVT_Mech_Bukken As Typ_Bukken.Mech_BukkenKanriManage '//換気計算物件情報
	Private PVT_Mech_PlanCondMan As Typ_PlanCond.PlanConditionManage '//換気計算条件格納領域
    Private PVT_Bukken As typAce.Ace_BukkenInformRec '//物件情報

    '// クラス変数
    Private PVTKakushitsuFukaModifiedFlag As Boolean
    Public ghcCSVData() As String '//CSV変換時の読込データ


	'//FileRecNoの状態格納用（プロジェクト中は排他とする。）
	'//INIレコードNOの配列添字に使用するため、必ず0からはじめること
	
    '//状態
	Public Const ci_FInp_RecNoS_NOTUSED As Short = 0 '//未使用
	Public Const ci_FInp_RecNoS_TEMPUSED As Short = 1 '//仮使用
	Public Const ci_FInp_RecNoS_USED As Short = 2 '//使用中
	Public Const ci_FInp_RecNoS_DELETE1 As Short = 3 '//削除中（Sav_FCを未作成）
	Public Const ci_FInp_RecNoS_DELETE2 As Short = 4 '//削除中（Sav_FCを作成中にエラー）
	Public Const ci_FInp_RecNoS_DELETE3 As Short = 5 '//削除中(残りのデータをクリア中）
	Public Const ci_FInp_RecNoS_ACE As Short = 6 '//この処理以外で使用（負荷の部屋更新用など）
	Public Const ci_FInp_RecNoS_PROHIBITED As Short = 7 '//他でも使用する関数なので処理内で他と排他（編集部屋情報の登録時の格納数チェック
    '//方位系は改行文字を含めらないため、下記の方を使用する。
	Public Const cc_NoGaihiHoui As String = ""
    '//部屋数が可変なので配列数は処理数より大きな数とする
	Public Const EDITROOM_ZONE_COLS As Short = 11
    '//小画面ロード時方位数設定部及び詳細入力の項目名称取得
    Private phcItemName(cl_FInp_Col_Max_Disp) As String '# of columns displayed in right hand info box

    ''粗密用
    Public ghcRowData(cl_FInp_Col_Max_Disp) As String

    ''' <summary>
    ''' Six elements (0 to cl_FInp_Col_HiddenNum), the size gShowRowDataSub and gStoreRowDataSub
    ''' index for the hidden columns 77–82.
    ''' </summary>
    Public ghcRowDataSub(cl_FInp_Col_HiddenNum) As String

    '//空きレコードのコントロール用格納配列
    Public ghiRomRecNoArr(1200) As Short

    ''' <summary>
    ''' Stores the building, ventilation building and ventilation-condition data for later retrieval
    ''' by gGetBukkenParamData. The two ventilation structures are initialized and then given the
    ''' result of Clone, while the other two are assigned directly.
    ''' </summary>
    Public Sub gSetBukkenParamData(ByRef pSOLDEVO_Bukken As Typ_Bukken.SOLDEVO_BukkenKanriManage, ByRef pMECH_Bukken As Typ_Bukken.Mech_BukkenKanriManage, ByRef pPlanCondMan As Typ_PlanCond.PlanConditionManage, ByRef pBukken As typAce.Ace_BukkenInformRec)

        On Error GoTo ErrorHandler
        ' 領域格納（物件情報、換気計算物件、換気条件）
        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.SetBukkenData")
        PVT_SOLDEVO_Bukken = pSOLDEVO_Bukken
        PVT_Mech_Bukken.Initialize()
        ' The result of Clone replaces the Initialize result on the next line, so whatever Clone
        ' returns is what gets stored.
        PVT_Mech_Bukken = pMECH_Bukken.Clone
        PVT_Mech_PlanCondMan.Initialize()
        PVT_Mech_PlanCondMan = pPlanCondMan.Clone
        PVT_Bukken = pBukken
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.SetBukkenData")
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Mirror of gSetBukkenParamData. The ventilation structures again pass through Clone on the
    ''' way out, the other two are assigned. If the setter was never called, the fields still hold
    ''' their default structure values.
    ''' </summary>
    Public Sub gGetBukkenParamData(ByRef pSOLDEVO_Bukken As Typ_Bukken.SOLDEVO_BukkenKanriManage, ByRef pMECH_Bukken As Typ_Bukken.Mech_BukkenKanriManage, ByRef pPlanCondMan As Typ_PlanCond.PlanConditionManage, ByRef pBukken As typAce.Ace_BukkenInformRec)

        On Error GoTo ErrorHandler

        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.GetBukkenData")
        pSOLDEVO_Bukken = PVT_SOLDEVO_Bukken
        pMECH_Bukken = PVT_Mech_Bukken.Clone
        pPlanCondMan = PVT_Mech_PlanCondMan.Clone
        pBukken = PVT_Bukken
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.GetBukkenData")
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Caches the header text of displayed columns 0–76 from the first sheet into phcItemName.
    ''' mCheckValRange and gCheckCSVData insert these names into error messages, so before this runs
    ''' the messages show blank item names.
    ''' </summary>
    Public Sub gGetColHeaderName(ByRef poSpd As FarPoint.Win.Spread.FpSpread)

        On Error GoTo ErrorHandler
        Dim liRow As Short
        Dim lcMsg As String
        Dim lo_View As FarPoint.Win.Spread.SheetView

        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gGetColHeaderName")
        lo_View = poSpd.Sheets.Item(0)
        ' phcItemName is dimensioned 0 to cl_FInp_Col_Max_Disp, so only displayed columns are
        ' read. The sheet must have at least 77 columns or Item raises an error and the loop stops
        ' in the handler.
        For liRow = LBound(phcItemName) To UBound(phcItemName)
            lcMsg = lo_View.ColumnHeader.Cells.Item(0, liRow).Text
            ' Multi-line headers are flattened with spaces so that each error message stays on a
            ' single line.
            phcItemName(liRow) = Replace(lcMsg, vbCrLf, " ")
        Next liRow
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gGetColHeaderName")
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Clears one sheet row into the empty-slot state. plRow is 1-based and every cell access uses
    ''' plRow - 1. Afterwards the row carries DelFlag "-1" and State "2", which is what
    ''' glGetFirstDelRow and gShowRowData look for.
    ''' </summary>
    Public Sub gInitRowData(ByRef poSpd As FarPoint.Win.Spread.FpSpread, ByRef plRow As Integer)

        On Error GoTo ErrorHandler

        Dim liRow As Integer
        Dim liCol As Integer
        Dim lcMsg As String
        Dim lo_View As FarPoint.Win.Spread.SheetView

        Const lcDelNo As String = "9999"
        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gInitRowData")
        lo_View = poSpd.Sheets.Item(0)
        liRow = plRow
        ' Walks every column 0–88. Calc1 gets the delete-flag string "-1", the OAZERO checkbox
        ' gets False, the four FCU cells get "0" (no direction), and all other cells are blanked.
        For liCol = 0 To cl_FInp_Col_Max
            Select Case liCol
                Case cl_FInp_Col_Calc1
                    lo_View.Cells.Item(liRow - 1, liCol).Value = cc_FInp_Col_DelFlagT
                Case cl_FInp_Col_OAZERO
                    lo_View.Cells.Item(liRow - 1, liCol).Value = False
                Case cl_FInp_Col_FCU1, cl_FInp_Col_FCU2, cl_FInp_Col_FCU3, cl_FInp_Col_FCU4
                    lo_View.Cells.Item(liRow - 1, liCol).Value = "0"
                Case Else
                    lo_View.Cells.Item(liRow - 1, liCol).Text = ""
            End Select
        Next liCol
        ' With each FCU cell at "0", gLockFCUCell blanks and locks the ten load cells that follow
        ' it, so a fresh row accepts no loads until a direction is chosen.
        gLockFCUCell(poSpd, liRow - 1, cl_FInp_Col_FCU1)
        gLockFCUCell(poSpd, liRow - 1, cl_FInp_Col_FCU2)
        gLockFCUCell(poSpd, liRow - 1, cl_FInp_Col_FCU3)
        gLockFCUCell(poSpd, liRow - 1, cl_FInp_Col_FCU4)
        lo_View.Cells.Item(liRow - 1, cl_FInp_Col_RoomCond).Text = "1"
        lo_View.Cells.Item(liRow - 1, cl_FInp_Col_ZoneRecNo).Text = ""
        ' The "9999" sort key makes empty rows sort after real rooms, whose keys gShowRowData
        ' builds from the floor and room symbol. cl_FInp_Col_Max is the DelFlag column.
        lo_View.Cells.Item(liRow - 1, cl_FInp_Col_State).Text = "2"
        lcMsg = lcDelNo
        lo_View.Cells.Item(liRow - 1, cl_FInp_Col_SortKey).Text = lcMsg
        lo_View.Cells.Item(liRow - 1, cl_FInp_Col_Max).Text = cc_FInp_Col_DelFlagT
        lo_View = Nothing
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gInitRowData")
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Fills a room record with default values before use. Cond is set to 1, the zone record number
    ''' comes from piRecNo, and the RoomIn humidity fields that depend on temperature are derived
    ''' rather than hard-coded. phcData is not read here.
    ''' </summary>
    Public Sub gInitRoomData(ByRef ptRoomRec As typAcr.RoomConditionRec, ByRef phcData() As String, ByRef piRecNo As Short)
        '-------------------------------------------------------------------------------
        '　機能：部屋データの初期化
        '　引数：O  ptRoomRec As typAcr.RoomConditionRec :部屋レコードデータ
        '　　　：I  phcData() As String               :データ格納
        '　　　：I  piRecNo As Short                  :ゾーンレコード数
        '　備考：
        '-------------------------------------------------------------------------------

        On Error GoTo ErrorHandler

        Dim liRP As Short

        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gInitRoomData")

        With ptRoomRec
            .Cond = 1
            .MECHRecNo = 0
            .ZoneRecNo = piRecNo
            '//ROOM As RoomRec
            With .ROOM
                .Kai = ""
                .Kigou = ""
                .Meisyou = ""
                .MENSEKI = 0.0#
                .TAKASA = 0.0#
                .Youseki = 0.0#
            End With
            '//RoomIn As RoomAirRec
            With .RoomIn
                .RSDB = 28
                .RSX = 0.0118
                .RWDB = 20
                .RWX = 0.0058
                ' gReturnRHh derives relative humidity, enthalpy and wet-bulb from each default
                ' dry-bulb/absolute-humidity pair, so these derived fields stay consistent if the
                ' defaults above are changed.
                Call gReturnRHh(.RSDB, .RSX, .RSRH, .rsh, .RSWB)
                Call gReturnRHh(.RWDB, .RWX, .RWRH, .rwh, .RWWB)
            End With

            '//ACN As AirConRec
            With .ACN
                .DiscrimNo = 0
                .DiscrimNoM = 0
                .Calc = 1
                ' All four FCU slots start at -1. gInitZoneData uses the same -1 for zones 1–4.
                .FCU1 = -1
                .FCU2 = -1
                .FCU3 = -1
                .FCU4 = -1
                .MITSUDO = 0.0#
                .NHITO = 0
                .GAIKI = 30.0#
                .OAman = 0
                .OAn = 0
                .OA = 0
                .OAZero = 0
                .ZenkoritsuS = 0.0#
                .ZenkoritsuW = 0.0#
                .KouritsuS = 0.0#
                .KouritsuW = 0.0#
                .SUKIFUUW = 0.0#
                .FUUW = 0.0#
                .KOUW = 0.0#
                .GaikiHenko = 0
                .woX = 0.0#
            End With

            '//ACV As ACVentilateRec
            For liRP = 1 To 2
                With .ACV(liRP - 1)
                    .qv = 0
                    .VNum = 8
                    .V1 = 0
                    .Qrc = 0
                    .dth = 0.0#
                    .Qrh = 0
                    .Qr = 0
                End With
            Next liRP

            ' VRM As VrmRec
            With .VRM
                .Syubetu = 0
                .FukaKouryo = 0
                .KeisanNo = 0
                .KeisanID = 0
                .EXKeitouID = 0
                .EXKeisan = 0
                .EXKettei = 0
                .SAKeitouID = 0
                .SAKeisan = 0
                .SAKettei = 0
                .DiscrimNo = 0
                .Balance = 0
                .Kaisu = 0.0#
                .Calckind = 0
                .GAIKI = 0.0#
            End With

        End With
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gInitRoomData")
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Fills a zone record with defaults: RoomRecNo from piRecNo, all selection flags cleared, and
    ''' every load set (qro, Qr per zone and the total qT) zeroed. phcData is not read.
    ''' </summary>
    Public Sub gInitZoneData(ByRef ptZoneRec As typAcz.RoomZoneRec, ByRef phcData() As String, ByRef piRecNo As Short)
        '-------------------------------------------------------------------------------
        '　機能：ゾーンデータの初期化
        '　引数：O  ptZoneRec As typAcz.RoomZoneRec       :ゾーンレコードデータ（INIT）
        '　　　：I phcData() As String                   :データ格納
        '　　　：I piRecNo As Short                      :部屋レコードNo.
        '　備考：
        '-------------------------------------------------------------------------------

        On Error GoTo ErrorHandler

        Dim liZone As Short

        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gInitZoneData")

        With ptZoneRec
            .RoomRecNo = piRecNo
            '//フラグセット用　初期化
            For liZone = 0 To 4
                .SenteiFlag(liZone) = 0
            Next
            .SenteiFlagGU = 0

            For liZone = 0 To 4
                With .Zone(liZone)
                    ' Only zone 0 gets real direction and use numbers (0 and 90). Zones 1–4 get -1
                    ' in both, the same marker gInitRoomData uses for unset FCU slots.
                    If liZone = 0 Then
                        .DirectNo = 0
                        .UseNo = 90
                    Else
                        .DirectNo = -1
                        .UseNo = -1
                    End If
                    .Area = 0
                    .PRShare = 0
                    .OAShare = 0
                    With .qro
                        .qcSH9 = 0
                        .qcSH12 = 0
                        .qcSH14 = 0
                        .qcSH16 = 0
                        .qcLH9 = 0
                        .qcLH12 = 0
                        .qcLH14 = 0
                        .qcLH16 = 0
                        .qhSH = 0
                        .qhLH = 0
                    End With
                    With .Qr
                        .qcSH9 = 0
                        .qcSH12 = 0
                        .qcSH14 = 0
                        .qcSH16 = 0
                        .qcLH9 = 0
                        .qcLH12 = 0
                        .qcLH14 = 0
                        .qcLH16 = 0
                        .qhSH = 0
                        .qhLH = 0
                    End With
                End With
            Next liZone
            With .qT
                .qcSH9 = 0
                .qcSH12 = 0
                .qcSH14 = 0
                .qcSH16 = 0
                .qcLH9 = 0
                .qcLH12 = 0
                .qcLH14 = 0
                .qcLH16 = 0
                .qhSH = 0
                .qhLH = 0
            End With
        End With
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gInitZoneData")
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Rebuilds ghiRomRecNoArr from the .ROM work file. Each record number becomes USED or ACE
    ''' according to the record's Cond, and then a number of still-free high slots are reserved as
    ''' PROHIBITED. giGetEmptyRomRecNo only hands out NOTUSED slots, so this must run first.
    ''' </summary>
    Public Sub gInitEmptyRecNo()

        Dim letRoom As typAcr.RoomConditionRec
        Dim letZone As typAcz.RoomZoneRec

        On Error GoTo ErrorHandler

        Dim liFile As Short
        Dim liFileZone As Short
        Dim liFileRecNo As Short
        Dim liLastFileRecNo As Short
        Dim liSetNum As Short
        Dim liEmptyRN As Short

        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gInitEmptyRomRecNo")

        '//初期化
        Call letRoom.Initialize()
        Call letZone.Initialize()

        '// データが削除されており再利用できるレコードNo.コントロール用配列のクリア
        For liFileRecNo = 1 To 1200
            ghiRomRecNoArr(liFileRecNo) = ci_FInp_RecNoS_NOTUSED
        Next liFileRecNo

        '// ファイルオープン
        liFile = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)

        '// FileRecNo. の最大値を求める
        liLastFileRecNo = CShort(LOF(liFile) / typAcr.RoomConditionRecLength)

        liSetNum = 0

        '// ファイルのレコード毎に判断処理
        For liFileRecNo = 1 To liLastFileRecNo
            '//仮使用をチェックせず、空レコードコントロールにより、排他チェックを行う。
            FileGet(liFile, letRoom, liFileRecNo)

            '//使用中
            If letRoom.Cond <> -1 Then
                ghiRomRecNoArr(liFileRecNo) = ci_FInp_RecNoS_USED
            End If

            '//この処理以外で使用している部屋もカウント
            If letRoom.Cond = 2 Then
                liSetNum = liSetNum + 1
                ghiRomRecNoArr(liFileRecNo) = ci_FInp_RecNoS_ACE
            End If

        Next liFileRecNo


        '// 部屋の空レコードNo.を登録する。
        liEmptyRN = 200 - liSetNum

        '//データが削除されており再利用できるレコードNo.のチェック
        If liEmptyRN > 0 Then

            ' Scans from slot 1200 downward, so the reservations take the highest free numbers.
            ' Continuing the example, slots 1200–1011 (if free) become PROHIBITED, and
            ' giGetEmptyRomRecNo then serves the lowest free numbers.
            For liFileRecNo = UBound(ghiRomRecNoArr) To 1 Step -1

                '//　データが未使用の場合、再利用できるレコードNo.として保存
                If ghiRomRecNoArr(liFileRecNo) = ci_FInp_RecNoS_NOTUSED Then
                    '//排他用
                    ghiRomRecNoArr(liFileRecNo) = ci_FInp_RecNoS_PROHIBITED

                    liEmptyRN = liEmptyRN - 1
                    If liEmptyRN = 0 Then
                        Exit For
                    End If
                End If
            Next liFileRecNo
        End If

        FileClose(liFile)
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gInitEmptyRomRecNo")
        Exit Sub

ErrorHandler:
        FileClose(liFile)
        FileClose(liFileZone)
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Hands out the lowest record number whose slot is NOTUSED and marks it USED straight away, so
    ''' a second call returns a different number. It returns -1 after showing a message when no
    ''' NOTUSED slot is left. PROHIBITED slots are never returned.
    ''' </summary>
    Public Function giGetEmptyRomRecNo() As Short

        On Error GoTo ErrorHandler

        Dim liFileRecNo As Short
        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.giGetEmptyRomRecNo")
        giGetEmptyRomRecNo = -1

        '//売り切れてない限り、かぶることはない
        '//空きコントロール用配列のNo.より空きレコードNo.を返し、
        '//使用中にフラグをセットする。
        '//売切れの場合、メッセージを出す。
        For liFileRecNo = 1 To UBound(ghiRomRecNoArr)
            If ghiRomRecNoArr(liFileRecNo) = ci_FInp_RecNoS_NOTUSED Then
                giGetEmptyRomRecNo = liFileRecNo
                ghiRomRecNoArr(liFileRecNo) = ci_FInp_RecNoS_USED
                Exit For
            End If
        Next liFileRecNo

        ' -1 survives only when the loop found nothing, or when an error hit before a slot was
        ' chosen.
        If giGetEmptyRomRecNo = -1 Then
            MsgBox("部屋の空きレコードNoが見つかりません。", MsgBoxStyle.Exclamation, "各室負荷入力")
        End If

        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.giGetEmptyRomRecNo")
        Exit Function
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Function
    ''' <summary>
    ''' Counts slots 1–1200 whose state equals piRecState, for example how many remain PROHIBITED
    ''' after gInitEmptyRecNo. It returns -1 only if an error interrupts the count.
    ''' </summary>
    Public Function giGetRomRecStateNum(ByRef piRecState As Short) As Short

        On Error GoTo ErrorHandler

        Dim liRecNo As Short
        Dim liCount As Short

        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.giGetRomRecStateNum")
        giGetRomRecStateNum = -1

        liCount = 0
        For liRecNo = 1 To UBound(ghiRomRecNoArr)
            If ghiRomRecNoArr(liRecNo) = piRecState Then
                liCount = liCount + 1
            End If
        Next liRecNo

        giGetRomRecStateNum = liCount

        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.giGetRomRecStateNum")
        Exit Function

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Function
    ''' <summary>
    ''' Writes piVal directly into the slot for record piRecNo with no state check. piRecNo must be
    ''' in 0–1200 or the handler catches the out-of-range error.
    ''' </summary>
    Public Sub gRestoreRomRecNo(ByRef piRecNo As Short, ByRef piVal As Short)

        On Error GoTo ErrorHandler

        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gRestoreRomRecNo")

        ghiRomRecNoArr(piRecNo) = piVal

        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gRestoreRomRecNo")
        Exit Sub


ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Validates one CSV row field by field and appends any messages to phcErrMsg, with piErrCnt as
    ''' both count and next free index. Because the helpers take values ByRef, floor, room symbol
    ''' and name are normalized in place, and valid RSx/RWx values are replaced by their corrected
    ''' text.
    ''' </summary>
    Public Sub gCheckRowData(ByRef phcVal() As String, ByRef phcErrMsg() As String, ByRef piErrCnt As Short)

        On Error GoTo ErrorHandler

        Dim liCol As Short

        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gCheckRowData")

        ' Loops over whatever bounds phcVal has. gCheckCSVDataNum should have confirmed UBound =
        ' 76 first, since the RSx/RWx branches also read the dry-bulb columns 6 and 8.
        For liCol = LBound(phcVal) To UBound(phcVal)
            Select Case liCol
                Case cl_FInp_Col_RSx
                    ' Absolute humidity is checked against the dry-bulb temperature from the same
                    ' row, summer (RSDB) for RSx and winter (RWDB) for RWx.
                    Call gCheckCSVDataX(phcVal(liCol), liCol, phcVal(cl_FInp_Col_RSDB), phcErrMsg, piErrCnt)
                Case cl_FInp_Col_RWx
                    Call gCheckCSVDataX(phcVal(liCol), liCol, phcVal(cl_FInp_Col_RWDB), phcErrMsg, piErrCnt)
                Case Else
                    Call gCheckCSVData(phcVal(liCol), liCol, phcErrMsg, piErrCnt)
            End Select

        Next liCol

        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gCheckRowData")
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Checks one field, chosen by its column index plKind, against a fixed rule and appends a
    ''' message for each failure. Numeric limits here must match the ones gcCorrectVal clamps to.
    ''' Columns with no Case, such as 77 and above, are accepted as they are.
    ''' </summary>
    Public Sub gCheckCSVData(ByRef pcVal As String, ByRef plKind As Integer, ByRef phcErrMsg() As String, ByRef piErrCnt As Short)

        Dim liHouiNo As Short

        On Error GoTo ErrorHandler

        Dim lcMsg As String
        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gCheckCSVData")
        Select Case plKind
            ' Floor, room symbol and name go through EditRoom, which also pads or trims pcVal in
            ' place.
            Case cl_FInp_Col_Kai, cl_FInp_Col_Kigou, cl_FInp_Col_Meisyou
                ' 編集部屋情報(室記号の変換、文字数チェック含む)
                Call EditRoom(pcVal, plKind, phcErrMsg, piErrCnt)
            Case cl_FInp_Col_Menseki
                ' Limits are passed as strings and compared after Val. For example, Menseki "0.05"
                ' is reported as smaller than "0.1".
                Call mCheckValRange(pcVal, plKind, "0.1", "9999.9", 6, 1, phcErrMsg, piErrCnt)
            Case cl_FInp_Col_Takasa
                Call mCheckValRange(pcVal, plKind, "0.01", "99.99", 5, 2, phcErrMsg, piErrCnt)
            Case cl_FInp_Col_Yoseki
                Call mCheckValRange(pcVal, plKind, "0.0", "999999.9", 8, 1, phcErrMsg, piErrCnt)
            Case cl_FInp_Col_RSDB, cl_FInp_Col_RWDB
                Call mCheckValRange(pcVal, plKind, "-30.0", "50.0", 5, 1, phcErrMsg, piErrCnt)
            Case cl_FInp_Col_RSx, cl_FInp_Col_RWx
                Call mCheckValRange(pcVal, plKind, "0.0000", "9.9999", 6, 4, phcErrMsg, piErrCnt)
            Case cl_FInp_Col_Calc1
                Call mCheckValRange(pcVal, plKind, "1", "3", 1, 0, phcErrMsg, piErrCnt)
            Case cl_FInp_Col_FCU1, cl_FInp_Col_FCU2, cl_FInp_Col_FCU3, cl_FInp_Col_FCU4
                ' 33:空調機系統　方位
                If Trim(pcVal) <> "" Then
                    If gCheckHouiName(pcVal, liHouiNo) = False Then
                        lcMsg = cc_FInp_DiaLogMsg21
                        lcMsg = Replace(lcMsg, "%01", phcItemName(plKind))
                        lcMsg = Replace(lcMsg, "%02", pcVal)
                        Call mAddErrMsg(lcMsg, phcErrMsg, piErrCnt)
                    End If
                End If
            Case cl_FInp_Col_Mitsudo
                Call mCheckValRange(pcVal, plKind, "0.00", "9.99", 4, 2, phcErrMsg, piErrCnt)
            Case cl_FInp_Col_NHito
                Call mCheckValRange(pcVal, plKind, "0", "9999", 4, 0, phcErrMsg, piErrCnt)

            Case cl_FInp_Col_Gaiki
                Call mCheckValRange(pcVal, plKind, "0", "999.9", 5, 1, phcErrMsg, piErrCnt)
            Case cl_FInp_Col_OAman
                Call mCheckValRange(pcVal, plKind, "0", "99999", 5, 0, phcErrMsg, piErrCnt)
            Case cl_FInp_Col_ZENKOUS, cl_FInp_Col_ZENKOUW
                Call mCheckValRange(pcVal, plKind, "0.0", "100.0", 5, 1, phcErrMsg, piErrCnt)
            Case cl_FInp_Col_SUKIFUUW
                Call mCheckValRange(pcVal, plKind, "0", "999999", 6, 0, phcErrMsg, piErrCnt)
            Case cl_FInp_Col_FUUW
                Call mCheckValRange(pcVal, plKind, "0", "99999", 5, 0, phcErrMsg, piErrCnt)
            Case cl_FInp_Col_KOUW
                Call mCheckValRange(pcVal, plKind, "0.0", "100.0", 5, 1, phcErrMsg, piErrCnt)
            Case cl_FInp_Col_OAZERO
                Call mCheckValRange(pcVal, plKind, "0", "1", 1, 0, phcErrMsg, piErrCnt)
            Case cl_FInp_Col_GAIKIHENKO
                Call mCheckValRange(pcVal, plKind, "0", "1", 1, 0, phcErrMsg, piErrCnt)
            Case cl_FInp_Col_WOX
                Call mCheckValRange(pcVal, plKind, "0.0000", "0.1000", 6, 4, phcErrMsg, piErrCnt)

            Case cl_FInp_Col_qcSH9_0 To cl_FInp_Col_qhLH_0, cl_FInp_Col_qcSH9_1 To cl_FInp_Col_qhLH_1, _
            cl_FInp_Col_qcSH9_2 To cl_FInp_Col_qhLH_2, cl_FInp_Col_qcSH9_3 To cl_FInp_Col_qhLH_3, _
            cl_FInp_Col_qcSH9_4 To cl_FInp_Col_qhLH_4
                ' Zone-0 load columns (23–32, all below qcSH9_1 = 34) are always range-checked, so
                ' a blank there is taken as 0 and passes. Zones 1–4 are checked only when
                ' non-blank. A zone-0 value "abc" yields the not-numeric message.
                If Trim(pcVal) <> "" Or plKind < cl_FInp_Col_qcSH9_1 Then
                    Call mCheckValRange(pcVal, plKind, "0", "9999999", 7, 0, phcErrMsg, piErrCnt)
                End If

        End Select
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gCheckCSVData")
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Returns True only when phcData is allocated and its UBound equals cl_FInp_Col_Max_Disp (77
    ''' fields). Otherwise it adds Msg09 and returns False.
    ''' </summary>
    Public Function gCheckCSVDataNum(ByRef phcData() As String, ByRef phcErrMsg() As String, ByRef piErrCnt As Short) As Boolean

        On Error GoTo ErrorHandler

        Dim liSet As Short
        Dim lcMsg As String
        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gCheckCSVDataNum")

        gCheckCSVDataNum = True

        ' Resume Next lets UBound on an unallocated array set Err instead of jumping to the
        ' handler, and the check below turns that case into the same field-count message.
        On Error Resume Next
        liSet = UBound(phcData)

        If liSet < 0 Or Err.Number > 0 Then
            lcMsg = cc_FInp_DiaLogMsg09
            Call mAddErrMsg(lcMsg, phcErrMsg, piErrCnt)
            gCheckCSVDataNum = False

        Else
            On Error GoTo ErrorHandler

            ' A split CSV line with 76 or 78 fields fails here.
            If UBound(phcData) <> cl_FInp_Col_Max_Disp Then
                lcMsg = cc_FInp_DiaLogMsg09
                Call mAddErrMsg(lcMsg, phcErrMsg, piErrCnt)
                gCheckCSVDataNum = False
            End If
        End If
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gCheckCSVDataNum")
        Exit Function

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Function

    ''' <summary>
    ''' Range-checks an absolute-humidity field and, if that passes, replaces pcVal with its
    ''' corrected text. It then asks Aircd.CalxWB whether the value is achievable at dry-bulb pcDB,
    ''' and a False result adds the summer (Msg07) or winter (Msg08) message chosen by plKind.
    ''' </summary>
    Public Sub gCheckCSVDataX(ByRef pcVal As String, ByRef plKind As Integer, ByRef pcDB As String, ByRef phcErrMsg() As String, ByRef piErrCnt As Short)

        Dim lsRH As Single

        On Error GoTo ErrorHandler

        Dim lcMsg As String
        Dim lsVal As Single
        Dim lsDB As Single
        Dim liPreErrCnt As Short

        Dim lblnReturnStatus As Boolean

        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gCheckCSVDataX")

        ' Comparing the error count before and after shows whether the range check added a
        ' message. Only a value that passed goes on to correction and the psychrometric test.
        liPreErrCnt = piErrCnt
        Call gCheckCSVData(pcVal, plKind, phcErrMsg, piErrCnt)
        If piErrCnt <= liPreErrCnt Then
            ' gcCorrectVal clamps and rounds to four decimals in a six-character field, and the
            ' ByRef write-back changes the caller's row data.
            lcMsg = gcCorrectVal(pcVal, plKind)
            pcVal = lcMsg
            lsVal = Val(lcMsg)
            '// 乾球温度
            lsDB = Val(pcDB)

            lblnReturnStatus = False
            ' Only the Boolean result is used here. The value written to lsRH is ignored.
            lblnReturnStatus = Aircd.CalxWB(lsDB, lsVal, lsRH)
            If lblnReturnStatus = False Then
                Select Case plKind
                    Case cl_FInp_Col_RSx
                        lcMsg = cc_FInp_DiaLogMsg07
                        Call mAddErrMsg(lcMsg, phcErrMsg, piErrCnt)
                    Case cl_FInp_Col_RWx
                        lcMsg = cc_FInp_DiaLogMsg08
                        Call mAddErrMsg(lcMsg, phcErrMsg, piErrCnt)
                End Select
            End If
        End If
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gCheckCSVDataX")
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Appends one message. ReDim Preserve grows the array to piErrCnt + 1 elements, so piErrCnt
    ''' must start at 0 for an empty list. For example, count 2 stores at index 2 and becomes 3.
    ''' </summary>
    Private Sub mAddErrMsg(ByRef lcmsg As String, ByRef phcErrMsg() As String, ByRef piErrCnt As Short)

        On Error GoTo ErrorHandler

        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.mAddErrMsg")
        ReDim Preserve phcErrMsg(piErrCnt)
        phcErrMsg(piErrCnt) = lcmsg
        piErrCnt = piErrCnt + 1
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.mAddErrMsg")
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Reports non-numeric text, or a value below pcLimMin or above pcLimMax, using the cached
    ''' column header as the item name. Each call adds at most one message.
    ''' </summary>
    Private Sub mCheckValRange(ByRef pcVal As String, ByRef plKind As Integer, ByRef pcLimMin As String, ByRef pcLimMax As String, ByRef plLen As Integer, ByRef plKeta As Integer, ByRef phcErrMsg() As String, ByRef piErrCnt As Short)

        On Error GoTo ErrorHandler

        Dim lcMsg As String
        Dim lsVal As Double
        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.mCheckValRange")
        ' Val of a blank string is 0, so a blank field is judged as 0 and fails only where the
        ' minimum is above 0, for example Menseki or Takasa.
        lsVal = Val(pcVal)
        ' Only non-blank text is tested with IsNumeric. For example, Takasa "120" is numeric and
        ' produces Msg06 with %02 = "120" and %03 = "99.99".
        If Trim(pcVal) <> "" And Not IsNumeric(pcVal) Then
            lcMsg = Replace(cc_FInp_DiaLogMsg04, "%01", phcItemName(plKind))
            Call mAddErrMsg(lcMsg, phcErrMsg, piErrCnt)
        Else
            If lsVal < Val(pcLimMin) Then
                lcMsg = Replace(cc_FInp_DiaLogMsg05, "%01", phcItemName(plKind))
                lcMsg = Replace(lcMsg, "%02", pcVal)
                lcMsg = Replace(lcMsg, "%03", pcLimMin)
                Call mAddErrMsg(lcMsg, phcErrMsg, piErrCnt)
            ElseIf lsVal > Val(pcLimMax) Then
                lcMsg = Replace(cc_FInp_DiaLogMsg06, "%01", phcItemName(plKind))
                lcMsg = Replace(lcMsg, "%02", pcVal)
                lcMsg = Replace(lcMsg, "%03", pcLimMax)
                Call mAddErrMsg(lcMsg, phcErrMsg, piErrCnt)
            End If
        End If
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.mCheckValRange")
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Returns the field text normalized for display or storage. Columns with numeric rules are
    ''' clamped to the same limits mCheckValRange uses, rounded to liKeta decimals and formatted to
    ''' width liLen by strform. Any other column is returned unchanged.
    ''' </summary>
    Public Function gcCorrectVal(ByRef pcVal As String, ByRef plKind As Integer) As String

        On Error GoTo ErrorHandler

        Dim lsLimMin As Double
        Dim lsLimMax As Double
        Dim liLen As Short
        Dim liKeta As Short
        Dim lsVal As Double

        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gcCorrectVal")
        Select Case plKind
            Case cl_FInp_Col_Menseki
                lsLimMin = 0.1
                lsLimMax = 9999.9
                liLen = 6
                liKeta = 1
            Case cl_FInp_Col_Takasa
                lsLimMin = 0.01
                lsLimMax = 99.99
                liLen = 5
                liKeta = 2
            Case cl_FInp_Col_Yoseki
                lsLimMin = 0.0
                lsLimMax = 999999.9
                liLen = 8
                liKeta = 1
            Case cl_FInp_Col_RSDB, cl_FInp_Col_RWDB
                lsLimMin = -30.0
                lsLimMax = 50.0
                liLen = 5
                liKeta = 1
            Case cl_FInp_Col_RSx, cl_FInp_Col_RWx
                lsLimMin = 0.0
                lsLimMax = 9.9999
                liLen = 6
                liKeta = 4
            Case cl_FInp_Col_Calc1
                lsLimMin = 1
                lsLimMax = 3
                liLen = 1
                liKeta = 0
            Case cl_FInp_Col_Mitsudo
                lsLimMin = 0.0
                lsLimMax = 9.99
                liLen = 4
                liKeta = 2
            Case cl_FInp_Col_NHito
                lsLimMin = 0
                lsLimMax = 9999
                liLen = 4
                liKeta = 0
            Case cl_FInp_Col_Gaiki
                lsLimMin = 0
                lsLimMax = 999.9
                liLen = 5
                liKeta = 1
            Case cl_FInp_Col_OAman
                lsLimMin = 0
                lsLimMax = 99999
                liLen = 5
                liKeta = 0
            Case cl_FInp_Col_SUKIFUUW
                lsLimMin = 0
                lsLimMax = 999999
                liLen = 6
                liKeta = 0
            Case cl_FInp_Col_FUUW
                lsLimMin = 0
                lsLimMax = 99999
                liLen = 5
                liKeta = 0
            Case cl_FInp_Col_KOUW
                lsLimMin = 0
                lsLimMax = 100.0
                liLen = 5
                liKeta = 1
            Case cl_FInp_Col_ZENKOUS, cl_FInp_Col_ZENKOUW
                lsLimMin = 0.0
                lsLimMax = 100.0
                liLen = 5
                liKeta = 1
            Case cl_FInp_Col_OAZERO
                lsLimMin = 0.0
                lsLimMax = 1
                liLen = 1
                liKeta = 0
            Case cl_FInp_Col_GAIKIHENKO
                lsLimMin = 0.0
                lsLimMax = 1
                liLen = 1
                liKeta = 0
            Case cl_FInp_Col_WOX
                lsLimMin = 0.0
                lsLimMax = 0.1
                liLen = 6
                liKeta = 4
            Case cl_FInp_Col_qcSH9_0 To cl_FInp_Col_qhLH_0, cl_FInp_Col_qcSH9_1 To cl_FInp_Col_qhLH_1, _
            cl_FInp_Col_qcSH9_2 To cl_FInp_Col_qhLH_2, cl_FInp_Col_qcSH9_3 To cl_FInp_Col_qhLH_3, _
            cl_FInp_Col_qcSH9_4 To cl_FInp_Col_qhLH_4
                lsLimMin = 0.0
                lsLimMax = 9999999
                liLen = 7
                liKeta = 0
            ' Floor, room symbol, name, FCU and hidden columns have no numeric rule and pass
            ' through untouched.
            Case Else
                gcCorrectVal = pcVal
                GoTo EndFunction
        End Select
        gcCorrectVal = ""
        lsVal = Val(pcVal)
        ' Out-of-range values are clamped rather than rejected. For example, Takasa "120" becomes
        ' 99.99 and Menseki "-5" becomes 0.1, and non-numeric text becomes Val's leading number or
        ' 0.
        If lsVal < lsLimMin Then
            lsVal = lsLimMin
        End If
        If lsVal > lsLimMax Then
            lsVal = lsLimMax
        End If
        ' The factor 10 ^ liKeta pairs with the decimal count given to strform, for example 100
        ' for Takasa's two decimals and 1 for whole-number loads.
        lsVal = Round.DROUND(lsVal, (10 ^ liKeta))
        gcCorrectVal = strform(lsVal, liLen, liKeta)
EndFunction:
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gcCorrectVal")
        Exit Function
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Function
    ''' <summary>
    ''' Validates and normalizes the floor, room symbol or name field, chosen by Col. pcVal is
    ''' rewritten in place only where shown below, and each failing rule appends one message.
    ''' </summary>
    Public Sub EditRoom(ByRef pcVal As String, ByRef Col As Integer, ByRef phcErrMsg() As String, ByRef piErrCnt As Short)

        Dim liErrCode As Short

        On Error GoTo ErrorHandler

        Dim lcVal As String
        Dim lcMsg As String

        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.EditRoom")

        lcVal = pcVal

        Select Case Col

            Case cl_FInp_Col_Kai ' 階
                '// 2バイトを超えては設定できない．
                If KlenB(Trim(pcVal)) > 2 Then
                    lcMsg = cc_FInp_DiaLogMsg22
                    lcMsg = Replace(lcMsg, "%01", "階")
                    lcMsg = Replace(lcMsg, "%02", pcVal)
                    Call mAddErrMsg(lcMsg, phcErrMsg, piErrCnt)
                Else
                    ' Trimmed, padded with spaces and cut to exactly two characters before
                    ' CheckRoomKaiKigou sees it. For example, "3" becomes "3 ".
                    lcVal = Left(Trim(lcVal) & "  ", 2)

                    Call CheckRoomKaiKigou(lcVal, liErrCode)

                    If liErrCode = 0 Then
                        pcVal = lcVal
                    Else
                        ' Error code -1 from CheckRoomKaiKigou is treated as a missing floor, and
                        ' any other non-zero code as an invalid one. The padded value is written
                        ' back only on code 0.
                        If liErrCode = -1 Then
                            lcMsg = cc_FInp_DiaLogMsg19
                            Call mAddErrMsg(lcMsg, phcErrMsg, piErrCnt)
                        Else
                            lcMsg = cc_FInp_DiaLogMsg10
                            lcMsg = Replace(lcMsg, "%01", "階")
                            lcMsg = Replace(lcMsg, "%02", "(" & pcVal & ")")

                            Call mAddErrMsg(lcMsg, phcErrMsg, piErrCnt)
                        End If
                    End If
                End If

            Case cl_FInp_Col_Kigou ' 室記号

                '// 6バイトを超えては設定できない．
                If KlenB(Trim(pcVal)) > 6 Then
                    lcMsg = cc_FInp_DiaLogMsg22
                    lcMsg = Replace(lcMsg, "%01", "室記号")
                    lcMsg = Replace(lcMsg, "%02", pcVal)
                    Call mAddErrMsg(lcMsg, phcErrMsg, piErrCnt)

                Else
                    ' Non-ASCII symbols and blank symbols are both reported, but execution still
                    ' falls through to the padding below, so pcVal is padded even when invalid.
                    If AsciiCheck(Trim(pcVal)) = False Then
                        lcMsg = cc_FInp_DiaLogMsg10
                        lcMsg = Replace(lcMsg, "%01", "室記号")
                        lcMsg = Replace(lcMsg, "%02", "(" & pcVal & ")")

                        Call mAddErrMsg(lcMsg, phcErrMsg, piErrCnt)

                    ElseIf Trim(pcVal) = "" Then

                        ' エラーチェック　（未入力）
                        lcMsg = cc_FInp_DiaLogMsg20
                        Call mAddErrMsg(lcMsg, phcErrMsg, piErrCnt)
                    End If

                    ' Always six characters. For example, "A1" becomes "A1" followed by four
                    ' spaces.
                    lcVal = Left(Trim(lcVal) & "      ", 6)
                    pcVal = lcVal
                End If

            Case cl_FInp_Col_Meisyou
                '// 2バイト文字も設定可能
                If KlenB(Trim(pcVal)) > 20 Then
                    lcMsg = cc_FInp_DiaLogMsg22
                    lcMsg = Replace(lcMsg, "%01", "室名称")
                    lcMsg = Replace(lcMsg, "%02", pcVal)
                    Call mAddErrMsg(lcMsg, phcErrMsg, piErrCnt)

                End If
                lcVal = Trim(lcVal)
                pcVal = lcVal
        End Select
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.EditRoom")
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Returns the 1-based number of the first row whose DelFlag cell holds "-1", the empty-slot
    ''' marker written by gInitRowData. It returns -1 when every row is in use.
    ''' </summary>
    Public Function glGetFirstDelRow(ByRef poSpd As FarPoint.Win.Spread.FpSpread) As Integer

        On Error GoTo ErrorHandler

        Dim liRow As Integer
        Dim lcData As String

        Dim lo_View As FarPoint.Win.Spread.SheetView

        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.glGetFirstDelRow")

        glGetFirstDelRow = -1
        lo_View = poSpd.ActiveSheet
        With lo_View
            For liRow = 1 To .RowCount

                lcData = .Cells.Item(liRow - 1, cl_FInp_Col_Max).Text
                If Trim(lcData) = cc_FInp_Col_DelFlagT Then
                    glGetFirstDelRow = liRow
                    Exit For
                End If
            Next liRow
        End With
        lo_View = Nothing

        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.glGetFirstDelRow")
        Exit Function

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Function

    ''' <summary>
    ''' Writes one CSV row (phcData) into sheet row plRow (1-based). It compacts the FCU blocks
    ''' first, converts coded fields to their cell form, normalizes everything else through
    ''' gcCorrectVal, reapplies the lock rules, and updates the State, DelFlag and SortKey columns.
    ''' The caller's phcData is changed by gStoreFCUHoui.
    ''' </summary>
    Public Function gShowRowData(ByRef poSpd As FarPoint.Win.Spread.FpSpread, ByRef phcData() As String, ByRef plRow As Integer) As Short

        Dim liHouiNo As Short
        Dim lnInd As Object
        Dim lnCol1 As Object

        On Error GoTo ErrorHandler

        Dim liRow As Integer
        Dim liCol As Integer

        Dim lcMsg As String

        Dim lcSortKey As String
        Dim lcState As String
        Dim lcDelFlag As String
        Dim lo_View As FarPoint.Win.Spread.SheetView

        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gShowRowData")

        lo_View = poSpd.ActiveSheet
        liRow = plRow

        ' Removes duplicate directions and moves the used FCU blocks to the front before anything
        ' is written, so the sheet never shows the same direction twice.
        gStoreFCUHoui(phcData)

        For liCol = 0 To cl_FInp_Col_Max_Disp
            Select Case liCol

                Case cl_FInp_Col_Calc1

                    ' The cell holds the calculation kind minus one, and gStoreRowData adds the
                    ' one back. For example, CSV "3" is shown as "2", and clamping keeps the
                    ' source within 1–3.
                    lo_View.Cells.Item(liRow - 1, cl_FInp_Col_Calc1).Value = CStr(Val(gcCorrectVal(phcData(liCol), liCol)) - 1)

                ' The corrected text is compared with 1 under Option Strict Off, so "1" ticks the
                ' checkbox and "0" or a blank leaves it clear.
                Case cl_FInp_Col_OAZERO, cl_FInp_Col_GAIKIHENKO
                    ' 20:新換気用OA量による用語変更（CHECKBOXのON/OFFとデータ値の関連付け)
                    ' 21:冬期外気負荷補正有無（CHECKBOXのON/OFFとデータ値の関連付け）
                    lo_View.Cells.Item(liRow - 1, liCol).Value = IIf(gcCorrectVal(phcData(liCol), liCol) = 1, True, False)

                ' A blank direction becomes "0". A known direction name becomes its 0-based index
                ' from gCheckHouiName, and an unknown name becomes "", which gLockFCUCell then
                ' turns into "0" with its loads locked.
                Case cl_FInp_Col_FCU1, cl_FInp_Col_FCU2, _
                            cl_FInp_Col_FCU3, cl_FInp_Col_FCU4
                    ' 33:空調機系統　方位（①データ格納)
                    ' 44:空調機系統　方位（②データ格納)
                    ' 55:空調機系統　方位（③データ格納)
                    ' 66:空調機系統　方位（④データ格納)
                    If Trim(phcData(liCol)) = "" Then
                        lo_View.Cells.Item(liRow - 1, liCol).Value = "0"
                    Else
                        lcMsg = Trim(phcData(liCol))

                        ' For example, the second entry of GBL_HouiKigou is stored as "1".
                        If gCheckHouiName(lcMsg, liHouiNo) = True Then
                            lo_View.Cells.Item(liRow - 1, liCol).Value = CStr(liHouiNo)
                        Else
                            lo_View.Cells.Item(liRow - 1, liCol).Value = ""
                        End If
                    End If
                Case Else
                    '　上記以外の項目
                    lo_View.Cells.Item(liRow - 1, liCol).Text = gcCorrectVal(phcData(liCol), liCol)
            End Select
        Next liCol
        ' Runs after all values are in place, so the lock state reflects the final direction
        ' values and clears the loads of blocks without a valid direction.
        gLockFCUCell(poSpd, liRow - 1, cl_FInp_Col_FCU1)
        gLockFCUCell(poSpd, liRow - 1, cl_FInp_Col_FCU2)
        gLockFCUCell(poSpd, liRow - 1, cl_FInp_Col_FCU3)
        gLockFCUCell(poSpd, liRow - 1, cl_FInp_Col_FCU4)

        ' Read back from the cell, so this is the 0-based kind written above, and adding 1
        ' restores the 1–3 kind gLockCellByCalcKbn expects.
        lnCol1 = lo_View.Cells.Item(liRow - 1, cl_FInp_Col_Calc1).Value
        For lnInd = 0 To 4
            ' Visits the five load groups starting at columns 23, 34, 45, 56 and 67. Only group 0
            ' (lnInd = 0) is passed as the inner zone, which has no FCU column to consult.
            gLockCellByCalcKbn(poSpd, lnInd = 0, lnCol1 + 1, liRow - 1, cl_FInp_Col_qcSH9_0 + EDITROOM_ZONE_COLS * lnInd)
        Next lnInd
        ' 削除フラグが削除以外の場合、空室は状態を情報変更とする
        lcDelFlag = lo_View.Cells.Item(liRow - 1, cl_FInp_Col_DelFlag).Text
        ' A row still flagged "-1" held no room before, so it is treated as new (State "2"). A
        ' previously read or edited row (State "0" or "1") becomes edited, and a new row keeps
        ' "2".
        If Trim(lcDelFlag) = cc_FInp_Col_DelFlagT Then
            lo_View.Cells.Item(liRow - 1, cl_FInp_Col_RoomCond).Text = "1"
            lo_View.Cells.Item(liRow - 1, cl_FInp_Col_ZoneRecNo).Text = ""
            lo_View.Cells.Item(liRow - 1, cl_FInp_Col_State).Text = "2"

        Else
            lcState = lo_View.Cells.Item(liRow - 1, cl_FInp_Col_State).Text
            If lcState = "0" Or lcState = "1" Then
                lo_View.Cells.Item(liRow - 1, cl_FInp_Col_State).Text = "1"
            End If
        End If

        '一度読みだした経験があるので、読込中にする

        lo_View.Cells.Item(liRow - 1, cl_FInp_Col_DelFlag).Text = cc_FInp_Col_DelFlagF

        ' The sort key is the value GetRoomSORTKey returns for the trimmed floor, followed by the
        ' trimmed room symbol. The "9999" key of empty rows is replaced here.
        lcMsg = Trim(phcData(cl_FInp_Col_Kai))
        lcSortKey = SelRoomSub.GetRoomSORTKey(lcMsg) & Trim(phcData(cl_FInp_Col_Kigou))
        lo_View.Cells.Item(liRow - 1, cl_FInp_Col_SortKey).Text = lcSortKey
        lo_View = Nothing
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gShowRowData")
        Exit Function
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Function

    ''' <summary>
    ''' Copies six values, phcDataSub(0) to (5), into hidden columns 77–82 of row plRow (1-based).
    ''' phcDataSub must have at least six elements.
    ''' </summary>
    Public Sub gShowRowDataSub(ByRef poSpd As FarPoint.Win.Spread.FpSpread, ByRef phcDataSub() As String, ByRef plRow As Integer)

        On Error GoTo ErrorHandler
        Dim liRow As Short
        Dim liCol As Short
        Dim lo_View As FarPoint.Win.Spread.SheetView
        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gShowRowDataSub")
        liRow = plRow

        lo_View = poSpd.ActiveSheet
        For liCol = 0 To cl_FInp_Col_HiddenNum
            lo_View.Cells.Item(liRow - 1, cl_FInp_Col_HiddenS + liCol).Text = phcDataSub(liCol)
        Next liCol
        lo_View = Nothing
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gShowRowDataSub")
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Reads displayed columns 0–76 of row plRow (1-based) back into phcData, reversing the
    ''' conversions made by gShowRowData. phcData must already be dimensioned to at least 76.
    ''' </summary>
    Public Sub gStoreRowData(ByRef poSpd As FarPoint.Win.Spread.FpSpread, ByRef phcData() As String, ByRef plRow As Integer)

        On Error GoTo ErrorHandler

        Dim liCol As Integer
        Dim lo_View As FarPoint.Win.Spread.SheetView
        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gStoreRowData")

        lo_View = poSpd.ActiveSheet
        For liCol = 0 To cl_FInp_Col_Max_Disp
            Select Case liCol
                ' Adds back the 1 that gShowRowData subtracted. For example, a cell value 2 is
                ' stored as 3, and a blank cell becomes 1.
                Case cl_FInp_Col_Calc1
                    '//Spreadは0から始まっているため、+1する
                    phcData(liCol) = Val(lo_View.Cells.Item(plRow - 1, liCol).Value) + 1
                ' The checkbox state is stored as 1 or 0, matching the 0–1 range that
                ' gCheckCSVData allows.
                Case cl_FInp_Col_OAZERO, cl_FInp_Col_GAIKIHENKO
                    ' 20:新換気用OA量による用語変更（CHECKBOXのON/OFFとデータ値の関連付け)
                    ' 21:冬期外気負荷補正有無（CHECKBOXのON/OFFとデータ値の関連付け）
                    phcData(liCol) = IIf(lo_View.Cells.Item(plRow - 1, liCol).Value, 1, 0)
                ' "0" in an FCU cell means no direction and is stored as blank. Otherwise the cell
                ' text is stored, so on this path phcData receives the text rather than the index
                ' number.
                Case cl_FInp_Col_FCU1, cl_FInp_Col_FCU2, _
                             cl_FInp_Col_FCU3, cl_FInp_Col_FCU4
                    ' 33:空調機系統　方位（①データ格納)
                    ' 44:空調機系統　方位（②データ格納)
                    ' 55:空調機系統　方位（③データ格納)
                    ' 66:空調機系統　方位（④データ格納)
                    If lo_View.Cells.Item(plRow - 1, liCol).Value = "0" Then
                        phcData(liCol) = ""
                    Else
                        phcData(liCol) = lo_View.Cells.Item(plRow - 1, liCol).Text
                    End If
                Case Else
                    '上記以外
                    phcData(liCol) = lo_View.Cells.Item(plRow - 1, liCol).Text
            End Select
        Next liCol
        lo_View = Nothing
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gStoreRowData")
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Reverse of gShowRowDataSub: fills phcDataSub(0) to (5) from hidden columns 77–82 of row
    ''' plRow.
    ''' </summary>
    Public Sub gStoreRowDataSub(ByRef poSpd As FarPoint.Win.Spread.FpSpread, ByRef phcDataSub() As String, ByRef plRow As Integer)

        On Error GoTo ErrorHandler
        Dim liCol As Short

        Dim lo_View As FarPoint.Win.Spread.SheetView

        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gStoreRowDataSub")

        lo_View = poSpd.ActiveSheet
        For liCol = 0 To cl_FInp_Col_HiddenNum
            phcDataSub(liCol) = lo_View.Cells.Item(plRow - 1, cl_FInp_Col_HiddenS + liCol).Text
        Next liCol
        lo_View = Nothing
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gStoreRowDataSub")
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Rewrites the four FCU blocks (columns 33–76) of a row so that each direction appears once
    ''' and the used blocks sit at the front, each keeping its ten load values. For example,
    ''' directions X, blank, X, Y become X, Y, blank, blank, with the second X block's loads
    ''' dropped.
    ''' </summary>
    Public Sub gStoreFCUHoui(ByRef phcData() As String)

        Dim lwTmpBoin(3) As String
        Dim lwHoui(4) As String

        Dim liK As Short
        Dim liJ As Short
        Dim litmphcData(76) As String
        On Error GoTo ErrorHandler
        Dim liIJ As Short
        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gStoreFCUHoui")

        '//データ初期化
        For liJ = cl_FInp_Col_FCU1 To cl_FInp_Col_Max_Disp
            ' Works on a copy, so every block in phcData is blank until it is copied back in
            ' compacted order.
            litmphcData(liJ) = phcData(liJ)
            phcData(liJ) = ""
        Next
        '//重複した方位の空調機系統をクリアする
        For liJ = 0 To 3
            ' For each non-blank direction, any later block with the same trimmed direction is
            ' blanked along with its ten load columns. The first occurrence wins.
            If Trim(litmphcData(cl_FInp_Col_FCU1 + EDITROOM_ZONE_COLS * liJ)) <> "" Then
                For liK = liJ + 1 To 3
                    If Trim(litmphcData(cl_FInp_Col_FCU1 + EDITROOM_ZONE_COLS * liJ)) = Trim(litmphcData(cl_FInp_Col_FCU1 + EDITROOM_ZONE_COLS * liK)) Then
                        litmphcData(cl_FInp_Col_FCU1 + liK * EDITROOM_ZONE_COLS) = ""
                        For liIJ = 1 To cl_FInp_Col_Calc1
                            litmphcData(cl_FInp_Col_FCU1 + liK * EDITROOM_ZONE_COLS + liIJ) = ""
                        Next
                    End If
                Next liK
            End If
        Next liJ
        '//内容を前詰めでphcDataにコピー
        liK = 0
        ' liK counts the blocks kept so far, and each non-blank block moves into slot liK together
        ' with its ten load columns.
        For liJ = 0 To 3
            If Trim(litmphcData(cl_FInp_Col_FCU1 + EDITROOM_ZONE_COLS * liJ)) <> "" Then
                For liIJ = 0 To cl_FInp_Col_Calc1
                    phcData(cl_FInp_Col_FCU1 + liK * EDITROOM_ZONE_COLS + liIJ) = litmphcData(cl_FInp_Col_FCU1 + liJ * EDITROOM_ZONE_COLS + liIJ)
                Next
                liK = liK + 1
            End If
        Next liJ

        ' Leaves every blank FCU slot holding an empty string.
        For liJ = 0 To 3
            If Trim(phcData(cl_FInp_Col_FCU1 + liJ * EDITROOM_ZONE_COLS)) = "" Then
                phcData(cl_FInp_Col_FCU1 + liJ * EDITROOM_ZONE_COLS) = ""
            End If
        Next

        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gStoreFCUHoui")
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Looks pcHouiName up among the first 17 entries of GBL_HouiKigou, the liI-th item that
    ''' MidDelim returns. On a match it returns True with a 0-based index in 0–16, and on no match
    ''' it returns False and leaves piHouiNo unchanged.
    ''' </summary>
    Public Function gCheckHouiName(ByRef pcHouiName As String, ByRef piHouiNo As Short) As Boolean

        On Error GoTo ErrorHandler
        Dim liI As Short
        Dim lcMsg As String
        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gCheckHouiName")
        gCheckHouiName = False
        ' A blank name is accepted and reported as -1, the same code used for unset FCU slots.
        If Trim(pcHouiName) = "" Then
            piHouiNo = -1
            gCheckHouiName = True
        Else
            For liI = 1 To 17
                lcMsg = MidDelim(GBL_HouiKigou, liI)

                If Trim(lcMsg) = Trim(pcHouiName) Then
                    piHouiNo = liI - 1
                    gCheckHouiName = True
                    Exit For
                End If
            Next liI
        End If
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gCheckHouiName")
        Exit Function

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Function

    ''' <summary>
    ''' Derives relative humidity, enthalpy and wet-bulb from dry-bulb psDB and absolute humidity
    ''' psX, returning them through the ByRef arguments. The handler is installed after the
    ''' calculations, so an error in them goes to the caller's handler.
    ''' </summary>
    Public Sub gReturnRHh(ByRef psDB As Single, ByRef psX As Single, ByRef psRH As Single, ByRef psh As Single, ByRef psWB As Single)

        Dim lsRH As Single
        Dim lsWB As Single

        ' CalxRH's result is rounded with AROUND(…, 1), and wet-bulb from CalxWB with AROUND(…,
        ' 10). The Boolean results of both calls are not checked here.
        Aircd.CalxRH(psDB, psX, lsRH)
        psRH = Round.AROUND(lsRH, 1)
        psh = Cal_h.Calh(psDB, psX)
        Aircd.CalxWB(psDB, psX, lsWB)
        psWB = Round.AROUND(lsWB, 10)

        On Error GoTo ErrorHandler

        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.gReturnRHh")
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.gReturnRHh")
        Exit Sub

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Volume = area × height, each input first converted by ChgVal and rounded to its column's
    ''' decimals (area DROUND 10, height 100), with the product rounded by DROUND 10. It is
    ''' formatted like the Yoseki column (width 8, one decimal). For example, 25.0 and 2.80 give
    ''' 70.0.
    ''' </summary>
    Public Function gcCalcYouseki(ByRef pcMeiseki As String, ByRef pcTakasa As String) As String

        On Error GoTo ErrorHandler

        Dim lsMeiseki As Double
        Dim lsTakasa As Double
        Dim lsYouseki As Double

        AppMain.GBLDebugTrace.ZZEnt("frmInpRoom.gcCalcYouseki")
        lsMeiseki = ChgVal(pcMeiseki)
        lsMeiseki = Round.DROUND(lsMeiseki, 10)
        lsTakasa = ChgVal(pcTakasa)
        lsTakasa = Round.DROUND(lsTakasa, 100)
        lsYouseki = lsMeiseki * lsTakasa
        lsYouseki = Round.DROUND(lsYouseki, 10)
        gcCalcYouseki = strform(lsYouseki, 8, 1)
        AppMain.GBLDebugTrace.ZZExit("frmInpRoom.gcCalcYouseki")
        Exit Function

ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Function

    ''' <summary>
    ''' Sets the lock state of the ten load cells that follow FCU column plCol in zero-based row
    ''' plRow. An invalid or missing direction blanks and locks them, and a direction number 1–16
    ''' unlocks them.
    ''' </summary>
    Public Sub gLockFCUCell(ByRef poSpd As FarPoint.Win.Spread.FpSpread, ByRef plRow As Integer, ByRef plCol As Integer)
        '-------------------------------------------------------------------------------
        '　機能：各室負荷入力の空調機系統（方位）の設定時に負荷データの欄
        '　　　：をロックする処理
        '　引数：I      poSpd As FpSpread       :シート
        '　　　：I      plRow As Integer        :行数
        '　　　：I      plCol As Integer        :列数
        '-------------------------------------------------------------------------------
        On Error GoTo ErrorHandler

        Dim liCol As Integer
        Dim lcMsg As String
        Dim liHouiNo As Short

        Dim lo_View As FarPoint.Win.Spread.SheetView

        AppMain.GBLDebugTrace.ZZEnt("frmInpRoom.gLockFCUCell")

        lo_View = poSpd.Sheets.Item(0)

        poSpd.SuspendLayout()
        ' A blank direction is first written back as "0". A direction name is converted to its
        ' index number, and that index decides the lock state.
        lcMsg = lo_View.Cells.Item(plRow, plCol).Value
        If Trim(lcMsg) = "" Then
            lcMsg = "0"
            lo_View.Cells.Item(plRow, plCol).Value = lcMsg
        End If
        ' 方位名（各室別入力のコンボ）は方位番号に直す
        If gCheckHouiName(lcMsg, liHouiNo) Then lcMsg = CStr(liHouiNo)
        ' Direction 0 is treated like no direction. For example, "0", "" or an index above 16
        ' locks the block, while "5" unlocks it.
        If Val(lcMsg) <= 0 Or Val(lcMsg) > 16 Then
            ' プレインタフェースのFCU1に0がセットされないのでNO.16まで
            For liCol = plCol + 1 To plCol + cl_FInp_Col_Calc1
                ' Load values are cleared as well as locked, so a block without a direction
                ' carries no data back through gStoreRowData.
                lo_View.Cells.Item(plRow, liCol).Text = ""
                lo_View.Cells.Item(plRow, liCol).Locked = True
            Next liCol
        Else
            For liCol = plCol + 1 To plCol + cl_FInp_Col_Calc1
                ' A cell that was locked and blank is set to "0" as it unlocks, so a newly enabled
                ' block shows zero loads rather than blanks.
                If lo_View.Cells.Item(plRow, liCol).Locked = True Then
                    If lo_View.Cells.Item(plRow, liCol).Text = "" Then
                        lo_View.Cells.Item(plRow, liCol).Text = "0"
                    End If
                End If
                lo_View.Cells.Item(plRow, liCol).Locked = False
            Next liCol
        End If
        poSpd.ResumeLayout()
        lo_View = Nothing

        AppMain.GBLDebugTrace.ZZExit("frmInpRoom.gLockFCUCell")
        Exit Sub

ErrorHandler:
        poSpd.ResumeLayout()
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Applies the calculation-kind rule to one group of ten load columns starting at plCol in
    ''' zero-based row plRow. It acts only when the group is enabled (inner zone, or FCU direction
    ''' 1–16 in column plCol - 1). A disabled group keeps the lock set by gLockFCUCell.
    ''' </summary>
    Public Sub gLockCellByCalcKbn(ByRef poSpd As FarPoint.Win.Spread.FpSpread, ByVal pblNaibu As Boolean, ByVal piCalc As Short, ByRef plRow As Integer, ByRef plCol As Integer)
        '-------------------------------------------------------------------------------
        '　機能：負荷計算区分により負荷データの欄をロックする処理
        '　引数：I      poSpd As FpSpread       :シート
        '　　　：I      pblNaibu As Boolean     :内部ゾーン
        '　　　：I      piCalc As Short         :負荷計算区分
        '　　　：I      plRow As Integer        :行数
        '　　　：I      plCol As Integer        :列数
        '-------------------------------------------------------------------------------
        On Error GoTo ErrorHandler

        Dim lcTmp As String
        Dim liCol0 As Integer
        Dim liCol1 As Integer
        Dim liCol As Integer
        Dim liHouiNo As Short

        Dim lo_View As FarPoint.Win.Spread.SheetView

        AppMain.GBLDebugTrace.ZZEnt("frmInpRoom.gLockCalcKbnCell")

        lo_View = poSpd.Sheets.Item(0)
        poSpd.SuspendLayout()
        ' The inner zone (group 0) has no FCU column to read, so it is always treated as enabled.
        If pblNaibu Then
            lcTmp = ""
        Else
            lcTmp = lo_View.Cells.Item(plRow, plCol - 1).Value
            ' 方位名（各室別入力のコンボ）は方位番号に直す
            If gCheckHouiName(lcTmp, liHouiNo) Then lcTmp = CStr(liHouiNo)
        End If
        ' For example, an FCU cell of "0" leaves the group untouched, while "3" lets the rule
        ' below run.
        If pblNaibu Or _
                            Not (Val(lcTmp) <= 0 Or Val(lcTmp) > 16) Then
            ' The whole ten-column range is unlocked first, so the Case below only has to lock
            ' what the kind forbids.
            lo_View.Cells.Item(plRow, plCol, plRow, plCol + 9).Locked = False
            ' Kind 2 locks offsets 8–9 (qhSH, qhLH), kind 3 locks offsets 0–7 (the qc columns),
            ' and any other kind gives an empty loop with nothing locked.
            Select Case piCalc
                Case 2
                    liCol0 = 8
                    liCol1 = 9

                Case 3
                    liCol0 = 0
                    liCol1 = 7

                Case Else
                    liCol0 = 0
                    liCol1 = -1
            End Select
            For liCol = liCol0 To liCol1
                lo_View.Cells.Item(plRow, plCol + liCol).Locked = True
            Next liCol
        End If
        poSpd.ResumeLayout()
        lo_View = Nothing
        AppMain.GBLDebugTrace.ZZExit("frmInpRoom.gLockCalcKbnCell")
        Exit Sub

ErrorHandler:
        poSpd.ResumeLayout()
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Returns True when every character of ChkStr is a digit, an unaccented Latin letter, or one
    ''' of ". , space -". An empty string returns True, so the blank case must be checked
    ''' separately, as EditRoom does.
    ''' </summary>
    Public Function AsciiCheck(ByRef ChkStr As String) As Boolean
        '----------------------------------------------------------------------
        ' 機能）   文字列が半角英数字と記号（. , 空白 -）のみかを判定する。
        '
        ' 引数）   ChkStr  As String      値
        '
        ' 戻値）   True:正常、False:異常
        '----------------------------------------------------------------------


        Dim lsPos As Short
        Dim lsChkChar As String
        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.AsciiCheck")

        AsciiCheck = True    ' TRUE:正常  FALSE:異常

        For lsPos = 1 To Len(ChkStr)
            lsChkChar = Mid(ChkStr, lsPos, 1)
            ' Each character is matched against ranges one by one. The first character outside all
            ' of them sets False and ends the scan.
            Select Case lsChkChar
                Case ".", ",", " ", "-"
                Case "0" To "9"
                Case "A" To "Z"
                Case "a" To "z"
                Case Else
                    AsciiCheck = False
                    Exit For
            End Select
        Next lsPos
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.AsciiCheck")
    End Function
    ''' <summary>
    ''' Formats argV with strform, except that blank or all-space input returns "" instead of being
    ''' formatted.
    ''' </summary>
    Public Function strform2(ByRef argV As String, ByRef FSIZE As Short, ByRef Num As Short) As String
        '------------------------------------------------------------------------------------------
        '       機能：桁数に0をつめた文字列を返す
        '       引数：Num         :小数点以下の桁数
        '             Argv        :変換する数字
        '             FSIZE       :文字数
        '       備考：
        '------------------------------------------------------------------------------------------
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZEnt("RoomFukaInp.strform2")
        If Trim(argV) = "" Then
            strform2 = ""
        Else
            strform2 = strform(argV, FSIZE, Num)
        End If
        AppMain.GBLDebugTrace.ZZExit("RoomFukaInp.strform2")
        Exit Function
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Function

    ''' <summary>
    ''' Exposes the module-level modified flag. Nothing in this module sets or reads it apart from
    ''' this property.
    ''' </summary>
    Public Property KakushitsuFukaModifiedFlag() As Boolean
        Get
            KakushitsuFukaModifiedFlag = PVTKakushitsuFukaModifiedFlag
        End Get
        Set(ByVal Value As Boolean)
            PVTKakushitsuFukaModifiedFlag = Value
        End Set
    End Property

End Module
