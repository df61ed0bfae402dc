Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
''' <summary>
''' Record types for equipment calculations: plan and air conditions, two machine-data variants,
''' composites that pair a plan with a machine, and a grid of maker text with positions. Fixed
''' arrays and strings are declared with VBFixedArray and VBFixedString so that Len, FileGet and
''' FilePut see a fixed layout. In .NET the arrays start as Nothing, so Initialize must run before
''' any element is touched. Clone builds new arrays and copies elements, so a copy shares no array
''' storage with its source. setDataForFilePut hands each fixed string and its width to
''' setDataWithSpace.
''' </summary>
Module typAcp

    Structure ACPPlanCondRec
        Dim KeisanKubun As Integer  '計算区分
        Dim n As Short              'ｎ
        Dim Hc As Integer           '冷房時間
        Dim qm As Integer           '日積算冷房負荷
        Dim cK4 As Single           '日負荷率冷房
        Dim cK5 As Single           '負荷率冷房
        Dim hh As Integer           '暖房時間
        Dim Qh As Integer           '日積算暖房負荷
        Dim hK4 As Single           '日負荷率暖房
        Dim hK5 As Single           '負荷率暖房
        Dim Gs As Single            '日積算較差
        ''' <summary>
        ''' VBFixedArray(1) gives an upper bound of 1, so OA has two elements, indices 0 and 1.
        ''' </summary>
        <VBFixedArray(1)> Dim OA() As Integer    'OA 温湿度

        '2013/2/22
        Dim OAforGS As Integer      'GS算出時のＯＡ（ＷＢ）
        Dim OaforGs2 As Integer     '日積算較差計算時温度（ＷＢ）

        Dim GaikiHenko As Short     '外気条件の変更（False：未 True：済）

        Dim woX As Single           '処理負荷掛け率

        Dim xi As Single            '部屋条件絶対湿度
        Dim xo As Single            '外気時絶対湿度
        Dim hour As Short   '暖房の時 冷房は１

        '2010/11/01
        Dim AcCDB As Single         '冷房ＤＢ
        Dim AcCWB As Single         '冷房ＷＢ
        Dim AcHDB As Single         '暖房ＤＢ
        Dim AcHWB As Single         '暖房ＷＢ
        ' Properties, not fields, so that Len and FileGet/FilePut (public fields only) keep the 236-byte layout.
        Public Property HcBAK As Integer
        Public Property hhBAK As Integer


        '2011/03/09
        Dim AcCEDB As Single        '冷房効率計算用ＤＢ
        Dim AcCEWB As Single        '冷房効率計算用ＷＢ
        Dim AcHEDB As Single        '暖房効率計算用ＤＢ
        Dim AcHEWB As Single        '暖房効率計算用ＷＢ

        '2011/03/25
        Dim ZenFlag As Short 'Preserve 前条件を流用するかしないかのフラグ


        '2013/04/04 
        Dim AcCHAh As Single        '冷房ｈaの計算値
        Dim AcCHADB As Single       '冷房ｈaの計算を求めるためのDB
        Dim AcCHAWB As Single       '冷房ｈaの計算を求めるためのWB
        Dim AcHHAh As Single        '暖房ｈaの計算値
        Dim AcHHADB As Single       '暖房ｈaの計算を求めるためのDB
        Dim AcHHAWB As Single       '暖房ｈaの計算を求めるためのWB

        'シリアル負荷計算
        <VBFixedArray(3)> Dim tSAC() As Single  '冷房飽和点温度        例 25.6
        <VBFixedArray(3)> Dim hSAC() As Single  '冷房飽和点エンタルピー  例 54.6
        <VBFixedArray(3)> Dim xSAC() As Single  '冷房飽和点比容積      例22.1
        Dim tSAH As Single          '暖房飽和点温度        例 25.6
        Dim hSAH As Single          '暖房飽和点エンタルピー  例 54.6
        Dim xSAH As Single          '暖房飽和点比容積      例22.1

        '2019/05/20 過負荷チェックにkashituFlag追加
        Dim kashituFlag As Short    ' 過負荷下限外れフラグ 0:最低運転以外、1:最低運転、
        Dim DUMMY As Short
        Dim Kata As Short           '冷凍機定格冷却能力(kW) kW
        Dim Hz As Short             'INT 周波数（50/60） HZ
        Dim Kouteisa As Single      '高低差(内外機間の最大距離)(m) M
        Dim haikan As Single        '配管自重(kg/m)
        Dim Hojo As Short           'INT 配管長 (前長さ + 前高さ) SA
        Dim VekW As Single          '換気ファン軸動力　VEkW
        Dim VeQ As Integer          '換気量            VeQ
        Dim VeP As Single           'ダクト機外静圧     VeP
        Dim StSyurui As Short       '加湿蒸気種類 GASetc
        Dim EG As Short             '通常発生時間
        Dim ItsType As Short        '設計図書チェック用 形式
        Dim KouritsuC As Single     '冷房効率
        Dim KouritsuH As Single     '暖房効率

        ''' <summary>
        ''' The sizes match the VBFixedArray bounds. Without this call, OA(0) or tSAC(0) fails
        ''' because the arrays are Nothing.
        ''' </summary>
        Public Sub Initialize()
            ReDim OA(1)
            ReDim tSAC(3), hSAC(3), xSAC(3)
        End Sub

        ''' <summary>
        ''' Copies field by field into a freshly initialized record, and copies OA and the three
        ''' saturation arrays element by element. Reading OA(i) requires the source itself to have
        ''' been initialized. HcBAK and hhBAK are not copied, so a clone holds 0 in both.
        ''' </summary>
        Public Function Clone() As ACPPlanCondRec
            Dim res As ACPPlanCondRec
            Dim i As Short
            ' New followed by Initialize gives res its own arrays before any element is written.
            ' Assigning Me to res instead would copy only the array references, so both records
            ' would share the same arrays.
            res = New ACPPlanCondRec()
            res.Initialize()
            res.KeisanKubun = KeisanKubun
            res.n = n
            res.Hc = Hc
            res.qm = qm
            res.cK4 = cK4
            res.cK5 = cK5
            res.hh = hh
            res.Qh = Qh
            res.hK4 = hK4
            res.hK5 = hK5
            res.Gs = Gs
            For i = 0 To 1
                res.OA(i) = OA(i)
            Next i
            res.OAforGS = OAforGS
            res.OaforGs2 = OaforGs2

            res.GaikiHenko = GaikiHenko
            res.woX = woX

            res.xi = xi
            res.xo = xo
            res.hour = hour
            '2010/11/01
            res.AcCDB = AcCDB
            res.AcCWB = AcCWB
            res.AcHDB = AcHDB
            res.AcHWB = AcHWB


            '2011/03/09
            '効率用DB
            res.AcCEDB = AcCEDB
            res.AcCEWB = AcCEWB
            res.AcHEDB = AcHEDB
            res.AcHEWB = AcHEWB

            '2011/03/25
            res.ZenFlag = ZenFlag 'Preserve 前条件を流用するかしないかのフラグ

            '2012/09/19
            res.AcCHAh = AcCHAh
            res.AcCHADB = AcCHADB
            res.AcCHAWB = AcCHAWB
            res.AcHHAh = AcHHAh
            res.AcHHADB = AcHHADB
            res.AcHHAWB = AcHHAWB


            '2012/06/01 シリアル負荷計算
            For i = 0 To 3
                res.tSAC(i) = tSAC(i)
                res.hSAC(i) = hSAC(i)
                res.xSAC(i) = xSAC(i)
            Next i
            res.tSAH = tSAH
            res.hSAH = hSAH
            res.xSAH = xSAH

            '2019/05/20 kashituFlag追加
            res.kashituFlag = kashituFlag
            res.DUMMY = DUMMY
            res.Kata = Kata
            res.Hz = Hz

            res.Kouteisa = Kouteisa
            res.haikan = haikan
            res.Hojo = Hojo
            res.VekW = VekW
            res.VeQ = VeQ
            res.VeP = VeP
            res.StSyurui = StSyurui
            res.EG = EG
            res.ItsType = ItsType

            res.KouritsuC = KouritsuC
            res.KouritsuH = KouritsuH

            Clone = res
        End Function
    End Structure


    ''' <summary>
    ''' Machine data with a fixed 8-character model string; every other field is a value type.
    ''' </summary>
    Structure ACPInfRec
        <VBFixedString(8)> Dim Kataban As String 'Kataban
        Dim CapaC As Integer 'INT 能力 Q
        Dim CapaH As Integer 'INT 暖房能力 Qh
        Dim crev As Single 'Single     '能力圧縮比 crev
        Dim Wct As Single 'Single     'コンプレッサー駆動所要動力(kW)
        Dim WcW As Single 'Single     'コンプレッサー駆動所要動力(kW)
        Dim WcL As Single
        Dim OAcr As Single '冷房時運転外気風量 OACR
        Dim OAhr As Single
        Dim IAcr As Single
        Dim IAhr As Single
        Dim HKcr As Single 'Single ＣＦ運転時冷房時運転外気風量 HKCR
        Dim HKhr As Single 'Single ＣＦ運転時冷房時運転外気風量 HKhR
        Dim rHc As Integer 'INT 冷房時運転圧力比 RHC
        Dim rHh As Integer 'INT 暖房時運転圧力比 RHh
        Dim CompreskW As Single '圧縮機合計定格入力 Wct
        Dim CompresCTL As Short '圧縮機制御方式
        Dim CompresPos As Short '圧縮機台数制御

        Dim VeOkW As Single '換気扇定格電力
        Dim VeMotor As Short '換気扇モーター軸出力（可変）

        Dim Heat As Integer '加熱量(Kjoule/h)
        Dim HeWdt As Single 'Single     '加熱所要動力(KW)
        Dim HeW As Short 'INT 加湿設備
        Dim HeSteam As Single 'Single     '蒸気発生量(KG/h)
        Dim hekW As Single '加熱所要動力(Kw)
        Dim HeWL As Single
        Dim Steam As Single 'Single     '蒸気発生量(KG/h)
        Dim StkW As Single 'Single     '加湿所要動力(KW)
        Dim DUMMY As Integer 'ダミー（将来の項目追加用）

        ''' <summary>
        ''' Kataban goes to setDataWithSpace with the width 8 from its VBFixedString attribute.
        ''' </summary>
        Public Sub setDataForFilePut()
            AppUtilForDotNet.setDataWithSpace(Kataban, 8)
        End Sub
    End Structure

    ''' <summary>
    ''' Shares its leading fields with ACPInfRec, but holds totals, gas consumption and a
    ''' combination flag in place of several of ACPInfRec's power fields.
    ''' </summary>
    Structure ACPMInfRec
        <VBFixedString(8)> Dim Kataban As String 'Kataban
        Dim CapaC As Integer 'INT 能力 Q
        Dim CapaH As Integer 'INT 暖房能力 Qh
        Dim crev As Single 'Single     '能力圧縮比 crev
        Dim TotalCc As Integer
        Dim TotalCh As Integer
        Dim WcL As Single
        Dim OAcr As Single '冷房時運転外気風量 OACR
        Dim OAhr As Single
        Dim IAcr As Single
        Dim IAhr As Single
        Dim HKcr As Single 'Single ＣＦ運転時冷房時運転外気風量 HKCR
        Dim HKhr As Single 'Single ＣＦ運転時冷房時運転外気風量 HKhR
        Dim rHc As Integer 'INT 冷房時運転圧力比 RHC
        Dim rHh As Integer 'INT 暖房時運転圧力比 RHh
        Dim TotalHc As Integer
        Dim TotalHh As Integer


        Dim VeOkW As Single '換気扇定格電力
        Dim VeMotor As Short '換気扇モーター軸出力（可変）

        Dim Heat As Integer '加熱量(Kjoule/h)
        Dim HeWdt As Single 'Single     '加熱所要動力(KW)
        Dim GASkind As Short 'INT 加湿設備 GAs
        Dim HeSteam As Single 'Single     '蒸気発生量(KG/h)
        Dim GASshouhiC As Single '加熱所要動力(Kw)
        Dim GASshouhiH As Single
        Dim Steam As Single 'Single     '蒸気発生量(KG/h)
        Dim StkW As Single 'Single     '加湿所要動力(KW)
        '2014/06/21
        Dim KUMIFLAG As Short    '組み合わせフラグ（0：標準検索 1:組み合わせ対象 2:組み合わせ用表示機種）
        Dim ShohiJikyu As Short

        Public Sub setDataForFilePut()
            AppUtilForDotNet.setDataWithSpace(Kataban, 8)
        End Sub
    End Structure

    ''' <summary>
    ''' Pairs one ACPPlanCondRec with one ACPInfRec under identifying numbers. Because Plan contains
    ''' arrays, the record needs Initialize before use and Clone for an independent copy.
    ''' </summary>
    Structure ACPInformRec
        Dim DiscrimNo As Short ' Integer         '２０００番台は￥１００、複数台
        Dim RoomRecNo As Short '入力レコードをさしておりその数はその部屋の台数である
        Dim houi As Short 'INT  機器方位
        Dim Syurui As Short 'INT  機器の種類（E,DxC,,,,,,,）
        Dim Plan As ACPPlanCondRec 'INT  設計条件(呼び込みと外気を含む)１レコード

        Dim Machine As ACPInfRec
        Dim MakerRecNo As Short 'Integer         ' 2004/10/20


        ''' <summary>
        ''' Only Plan needs this call, because Machine has no arrays.
        ''' </summary>
        Public Sub Initialize()
            Plan.Initialize()
        End Sub
        ''' <summary>
        ''' Only Machine has a fixed string to pass on; Plan has none.
        ''' </summary>
        Public Sub setDataForFilePut()
            Machine.setDataForFilePut()
        End Sub
        Public Function Clone() As ACPInformRec
            Dim res As ACPInformRec
            res = New ACPInformRec()
            res.Initialize()
            res.DiscrimNo = DiscrimNo
            res.RoomRecNo = RoomRecNo
            res.houi = houi
            res.Syurui = Syurui
            ' Plan is cloned for its arrays. Machine holds only value fields and a string, and
            ' strings are immutable, so plain assignment already gives an independent copy.
            res.Plan = Plan.Clone
            res.Machine = Machine
            res.MakerRecNo = MakerRecNo
            Clone = res
        End Function
    End Structure

    ''' <summary>
    ''' Same shape as ACPInformRec, with ACPMInfRec as the machine data. SwapACP exchanges these
    ''' records through Clone.
    ''' </summary>
    Structure ACPMInformRec
        Dim DiscrimNo As Short                  '２０００番台は￥１００、複数台
        Dim RoomRecNo As Short '1        '入力レコードをさしておりその数はその部屋の台数である
        Dim houi As Short 'INT  機器方位
        Dim Syurui As Short 'INT  機器の種類（E,DxC,,,,,,,）
        Dim Plan As ACPPlanCondRec 'INT  設計条件(呼び込みと外気を含む)１レコード


        Dim MachineM As ACPMInfRec

        Dim MakerRecNo As Short ' 2014/08/08
        Public Sub Initialize()
            Plan.Initialize() 'ACPPlanCondRec が配列を持つ為Initializeである
        End Sub
        Public Sub setDataForFilePut()
            MachineM.setDataForFilePut()
        End Sub
        Public Function Clone() As ACPMInformRec
            Dim res As ACPMInformRec
            res = New ACPMInformRec()
            res.Initialize()
            res.DiscrimNo = DiscrimNo                       'Clone関数にDiscrimNo，RoomRecNo追加
            res.RoomRecNo = RoomRecNo
            res.houi = houi
            res.Syurui = Syurui
            res.Plan = Plan.Clone
            ' MachineM also has only value fields and a string, so assignment is enough.
            res.MachineM = MachineM
            res.MakerRecNo = MakerRecNo

            Clone = res
        End Function
    End Structure


    ''' <summary>
    ''' VBFixedArray(4, 49) gives 5 × 50 = 250 cells in each of the three grids. The strings are 40
    ''' characters wide.
    ''' </summary>
    Structure ACPMakerInfo
        Dim DiscrimNo As Short             ' 番号：
        Dim RoomRecNo As Short             '部屋の番号が入っています
        Dim Houi As Short
        '機器方位番号（0:無効、1:エアコン、2:冷凍機単品、3:セントラル室内機、4:セントラル室外機）
        Dim Syurui As Short '機器種類 1121 Syurui(2,15)
        <VBFixedArray(4, 49), VBFixedString(40)> Dim MakerInfo(,) As String
        <VBFixedArray(4, 49)> Dim HorizontalPos(,) As Short
        <VBFixedArray(4, 49)> Dim VerticalPos(,) As Short
        ''' <summary>
        ''' ReDim sizes every grid to (4, 49). Clone, ClearData and setDataForFilePut all index the
        ''' grids, so this call must come first.
        ''' </summary>
        Public Sub Initialize()
            ReDim MakerInfo(4, 49)
            ReDim HorizontalPos(4, 49), VerticalPos(4, 49)
        End Sub
        ''' <summary>
        ''' The loop bounds come from the source arrays through UBound, so the source must already
        ''' be initialized. The result is sized by its own Initialize.
        ''' </summary>
        Public Function Clone() As ACPMakerInfo
            Dim res As ACPMakerInfo
            Dim i, j As Short
            res = New ACPMakerInfo()
            res.Initialize()
            res.DiscrimNo = DiscrimNo
            res.RoomRecNo = RoomRecNo
            res.Houi = Houi
            res.Syurui = Syurui

            For i = 0 To UBound(MakerInfo, 1)
                For j = 0 To UBound(MakerInfo, 2)
                    res.MakerInfo(i, j) = MakerInfo(i, j)
                Next j
            Next i
            For i = 0 To UBound(HorizontalPos, 1)
                For j = 0 To UBound(HorizontalPos, 2)
                    res.HorizontalPos(i, j) = HorizontalPos(i, j)
                Next j
            Next i
            For i = 0 To UBound(VerticalPos, 1)
                For j = 0 To UBound(VerticalPos, 2)
                    res.VerticalPos(i, j) = VerticalPos(i, j)
                Next j
            Next i
            Clone = res
        End Function
        ''' <summary>
        ''' Resets to an empty state: DiscrimNo becomes -1, the other numbers 0, each of the 250
        ''' strings 40 spaces, and every position 1.
        ''' </summary>
        Public Sub ClearData()
            Dim i, j As Short
            DiscrimNo = -1
            RoomRecNo = 0
            Houi = 0
            Syurui = 0
            For i = 0 To UBound(MakerInfo, 1)
                For j = 0 To UBound(MakerInfo, 2)
                    MakerInfo(i, j) = Space(40)
                Next j
            Next i

            For i = 0 To UBound(HorizontalPos, 1)
                For j = 0 To UBound(HorizontalPos, 2)
                    HorizontalPos(i, j) = 1
                Next j
            Next i

            For i = 0 To UBound(VerticalPos, 1)
                For j = 0 To UBound(VerticalPos, 2)
                    VerticalPos(i, j) = 1
                Next j
            Next i
        End Sub
        'ファイル出力のために構造体の文字列を初期化する
        Public Sub setDataForFilePut()
            ' Passes each of the 250 strings with width 40.
            Dim i, j As Short
            For i = 0 To UBound(MakerInfo, 1)
                For j = 0 To UBound(MakerInfo, 2)
                    setDataWithSpace(MakerInfo(i, j), 40)
                Next j
            Next i
        End Sub
    End Structure 'end of ACPMakerInfo

End Module
