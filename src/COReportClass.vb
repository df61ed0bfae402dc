' Wraps the CnDraw reporting library in a set of numbered-result functions that callers drive in a
' fixed order. The constructor creates the CnDraw engine and resolves the default printer. The
' caller may then pick a printer and orientation, and calls ISEC_COINIT or ISEC_COINITNAME to
' start an output job and open a form template. After that come field filling, drawing attributes
' and shapes, and the job ends with ISEC_CoPrintOut and ISEC_COTerm, or with ISEC_CoAbort after a
' failure. The engine, current job, current form, selected list field and current line, fill, font
' and offset settings live in private fields shared by every call, and most calls return -1 until
' a job and a form exist. Most functions return 0 on success; on failure they store 8 and raise a
' numbered error whose source is this class, which ISEC_CoReport_CHKERR recognises.
Option Strict Off
Option Explicit On
Imports Hos.CnDraw
''' <summary>
''' Holds one reporting session at a time. ISEC_COINIT and ISEC_COINITNAME assign PVTCnJob and
''' PVTCnForm without looking at what they held before, so each job should be ended with ISEC_COTerm
''' or ISEC_CoAbort before another is started on the same instance.
''' </summary>
Friend Class COReportClass
    '  コンポーネント間定数定義
    Private PVTCoInitFlag As Boolean        'ＣＯＩＮＩＴ実行フラグ

    '  変数定義
    Const PVTCONSTERRSOURCE As String = "COReportClass"
    ''' <summary>
    ''' Holds the printer name that ISEC_CoPreviewReady switched away from, so that
    ''' ISEC_CoPreviewFinish can switch back. An empty value means no switch is pending, and Finish
    ''' then restores nothing.
    ''' </summary>
    Private PVTSavePrinterName As String '印刷プレビュー用　通常のプリンタ名 

    'CnDrawオブジェクト
    Private PVTCnDraw As Hos.CnDraw.CnDraw
    ''' <summary>
    ''' The form template currently open in the job. It is opened by the init functions, replaced by
    ''' ISEC_COChangeForm, and closed and cleared by ISEC_COTerm and ISEC_CoAbort. Field, text,
    ''' shape and layer calls work on this form and return -1 or -2 while it is Nothing.
    ''' </summary>
    Private PVTCnForm As Hos.CnDraw.CnForm
    ''' <summary>
    ''' The output job started by the init functions. Whether it is set is the "initialised" test
    ''' used throughout the class. ISEC_CoSetPrinter and ISEC_CoSetSettings refuse to run while it
    ''' is set, and ShowPrinterSetup borrows the same field for a temporary job.
    ''' </summary>
    Private PVTCnJob As Hos.CnDraw.CnJob
    ''' <summary>
    ''' The list field chosen by ISEC_CoAllocListBuffer. ISEC_CoSetListData writes cells into it and
    ''' ISEC_CoPrintListBuffer clears it, so the three calls have to come in that order for each
    ''' list.
    ''' </summary>
    Private PVTCnListField As Hos.CnDraw.Object.CnListField

    '処理引数設定用変数
    Private PVTLineStyle As Hos.CnDraw.Constants.ConLineStyle   '線形状
    ''' <summary>
    ''' Together with the line style above, this is copied onto each line, box, circle, arc and
    ''' polygon when it is created. The init functions and ISEC_COPrintForm set it to 1, and
    ''' ISEC_CoSetLine stores any caller value without range checks.
    ''' </summary>
    Private PVTLineWidth As Long                                '線幅
    ''' <summary>
    ''' Fill pattern given to boxes, circles, arcs, chords, pies and polygons. It starts as
    ''' ConTransparent after each init and after ISEC_COPrintForm, and ISEC_CoSetPattern changes it.
    ''' </summary>
    Private PVTPattern As Hos.CnDraw.Constants.ConFillPattern   '塗り潰しパターン
    ''' <summary>
    ''' Never drawn itself: it is a template holding the current font names, sizes, bold, italic and
    ''' angle. ISEC_CoSetFont and ISEC_CoCreateFont update it, and the three text-printing functions
    ''' copy its names, sizes, bold and italic onto each new CnText they draw. Init does not reset
    ''' it, so font settings carry over from one job to the next.
    ''' </summary>
    Private PVTCnText As Hos.CnDraw.Object.CnText               '文字外形情報
    ''' <summary>
    ''' Last X offset given to the form. It is kept here because ISEC_COChangeForm opens a fresh
    ''' form and has to reapply it. The init functions set it, and so does ISEC_COSetLong kind 8.
    ''' </summary>
    Private PVTOffsetX As Long                                  'Ｘ方向オフセット
    ''' <summary>
    ''' Y counterpart of PVTOffsetX, set by the init functions and by ISEC_COSetLong kind 9, and
    ''' reapplied by ISEC_COChangeForm.
    ''' </summary>
    Private PVTOffsetY As Long                                  'Ｙ方向オフセット
    ''' <summary>
    ''' Transparency flag applied to lines, boxes, circles, arcs, chords and pies, but not to
    ''' polygons or text. ISEC_COSetLong kind 3 sets it from 0 or 1, and the constructor and each
    ''' init reset it to True.
    ''' </summary>
    Private PVTTransparent As Boolean                           '透明フラグ
    ''' <summary>
    ''' Frame flag for boxes, circles, arcs, chords and pies. ISEC_COSetLong kind 4 sets it from 0
    ''' or 1, and it is reset to True on construction and on each init. Text objects always get
    ''' Frame False whatever this holds.
    ''' </summary>
    Private PVTFrame As Boolean                                 '枠フラグ
    ''' <summary>
    ''' Printer description handed to every new job, including the temporary one in
    ''' ShowPrinterSetup. The constructor fills it from the system default printer, or leaves it
    ''' Nothing if the lookup fails. ISEC_CoSetPrinter, ShowPrinterSetup and ISEC_CoSetPrinterDriver
    ''' change it, and the printer getters and ISEC_CoSetSettings read it.
    ''' </summary>
    Private PVTPrinterInfo As Hos.CnDraw.CnPrinter              'プリンタ外形情報
    '//(2)-(A) 処理関数定義
    ''*******************************************************************************
    ''*   機能      : プリンタドライバの実行時設定処理を実行します。                *
    ''*   パラメータ: 普通、横               ： int      orientation : in           *
    ''*               結果コード             ： int      wrk : in                   *
    ''*   機能説明  : プリンタドライバの実行時設定を行います。この機能は、画面プレ*
    ''*             :                                                              *
    ''*             : ビュー機能で印刷をする場合に指定します。                     *
    ''*             :                                                              *
    ''*   注      意:                                                              *
    ''*                                                                            *
    ''*  令和元年12月5日対応                                                       *
    ''*******************************************************************************
    Public Function ISEC_CoSetPrinterDriver(ByVal lngOrientation As Integer, ByRef wrk As Integer) As Integer
        ' Changes only the orientation held in PVTPrinterInfo, so it must run before ISEC_COINIT
        ' hands that object to a new job. Passing ConPortrait selects portrait; any other number,
        ' valid or not, selects landscape. With no engine or no resolved printer the call changes
        ' nothing and still takes the normal return path.
        Dim chkCoSetPrinterDriver As Short
        Const FunctionName As String = "ISEC_CoSetPrinterDriver"

        GBLDebugTrace.ZZEnt("ISEC_CoSetPrinterDriver")
        ' False converts to 0 under Option Strict Off, so this starting value is the same 0 that
        ' the success path returns explicitly.
        ISEC_CoSetPrinterDriver = False

        If PVTCnDraw IsNot Nothing Then
            If PVTPrinterInfo IsNot Nothing Then
                If lngOrientation = Hos.CnDraw.Constants.ConOrientation.ConPortrait Then
                    PVTPrinterInfo.Orientation = Hos.CnDraw.Constants.ConOrientation.ConPortrait
                Else
                    PVTPrinterInfo.Orientation = Hos.CnDraw.Constants.ConOrientation.ConLandscape
                End If
            End If
        End If

        'プリンタ設定チェック
        Dim Printer As String = ""

        If chkCoSetPrinterDriver = 0 Then
            ISEC_CoSetPrinterDriver = False
        ElseIf chkCoSetPrinterDriver = -1 Then
            Printer = "CoInit関数コール済み"
        ElseIf chkCoSetPrinterDriver = -4 Then
            Printer = "メモリ確保エラー"
        End If

        If chkCoSetPrinterDriver >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoSetPrinterDriver")
            Return 0
        End If

        ' This failure tail is the pattern used throughout the class. The result is set to 8, the
        ' Err fields are filled, and Err.Raise throws with this class's source name. A caller that
        ' traps errors therefore sees the number and message rather than the 8, and
        ' ISEC_CoReport_CHKERR can tell that the error came from here.
        ISEC_CoSetPrinterDriver = 8

        Err.Number = 1022       'エラー番号
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = Printer     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Builds the single CnDraw engine this instance uses, a default text template and the default
    ''' printer entry. The Nothing test means a second call would skip all of this. Errors jump to
    ''' ErrorHandler, which calls GBLDebugTrace.TraceBack and leaves without re-raising, so a
    ''' failure here can leave PVTCnDraw, PVTCnText or PVTPrinterInfo unset for the later calls to
    ''' find.
    ''' </summary>
    Private Sub Class_Initialize_Renamed()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("COReportClass:Class_Initialize_Renamed")

        ' The flag starts False, so ISEC_ExceptionTerm does nothing until an init has succeeded.
        PVTCoInitFlag = False   'CoInit処理未実行
        PVTSavePrinterName = ""

        If PVTCnDraw Is Nothing Then
            PVTCnDraw = New Hos.CnDraw.CnDraw
            PVTCnDraw.Initialize()
            '文字の描画(記述)
            PVTCnText = New Hos.CnDraw.Object.CnText       '文字外形情報
            ' Half-width and full-width faces start as the same Gothic face. ISEC_CoSetFont
            ' replaces both with one of two fixed faces, and ISEC_CoCreateFont replaces both with
            ' a caller-chosen name.
            PVTCnText.ZenFontName = "ＭＳ ゴシック" '全角フォント名
            PVTCnText.HanFontName = "ＭＳ ゴシック" '半角フォント名
            PVTTransparent = True
            PVTFrame = True
            PVTCnDraw.ManagedMode = True
            ' The default printer is resolved only after the engine exists, because the lookup
            ' goes through PVTCnDraw.CnPrinters.
            Call ISEC_InitActivePrinterInfo()
        End If
        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    '//(2)-(B) コンストラクタ
    Public Sub New()
        ' All setup is delegated to Class_Initialize_Renamed, whose handler does not re-raise, so
        ' construction completes even when that setup fails partway.
        Class_Initialize_Renamed()
    End Sub

    ''*******************************************************************************
    ''*   機能      : レポート初期処理を実行します。                                *
    ''*   パラメータ: HWND                  ：  i_lng_window_handle : in            *
    ''*               HDC                   :   i_lng_printer_handle : in           *
    ''*               出力先区分            :   i_int_output_type : in              *
    ''*               スケールタイプ        :   i_lng_scale_type : in               *
    ''*               マージン左            :   i_lng_left_margin : in              *
    ''*               マージン上            :   i_lng_top_margin : in               *
    ''*               描画起点Ｘ座標        :   i_lng_start_x_pos : in              *
    ''*               描画起点Ｙ座標        :   i_lng_start_y_pos : in              *
    ''*               描画幅                :   i_lng_width : in                    *
    ''*               描画高さ              :   i_lng_height : in                   *
    ''*               フォームテンプレート名:   i_string_form_template_name : in    *
    ''*               印刷色区分            :   i_int_print_color : in              *
    ''*               結果コード            :   Cowork : in                         *
    ''*   機能説明  : レポート初期処理を実行します。この機能は印刷処理で最初に実行 *
    ''*             : されます。                                                   *
    ''*             : C/Oファイルにハンドル情報を付与します。                      *
    ''*   注      意: hasp対応でハンドル不要                                        *
    ''*******************************************************************************
    Public Function ISEC_COINIT(hwnd As Integer,
                                ByVal hdc As Integer,
                                ByVal outdev As Integer,
                                ByVal scl As Integer,
                                ByVal mx As Integer,
                                ByVal my_Renamed As Integer,
                                ByVal sx As Integer,
                                ByVal sy As Integer,
                                ByVal fwidth As Integer,
                                ByVal fheight As Integer,
                                ByVal fname As String,
                                ByVal oname As String,
                                ByRef wrk As Integer) As Integer

        ' Starts one output job and opens the form template fname in it. outdev picks the target:
        ' 1 prints to PVTPrinterInfo; 1000, 2000, 3000 and 4000 create file jobs of types ConWmf,
        ' ConPdf (with compression off), ConEmf and ConBmp written to oname. 2 and any other value
        ' are rejected with -1. On success the drawing state is reset and PVTCoInitFlag is set. A
        ' failure raises 1001 with a message chosen from rtn.
        Dim ErrDispMsg As String
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_COINIT")

        ISEC_COINIT = 0

        ' Every printer or file branch takes the same steps: create the job, attach
        ' PVTPrinterInfo, StartJob, then OpenForm. A CnException outside the inner Try gives -11.
        ' One from OpenForm gives -3 and leaves the Select early, which skips the offset and
        ' attribute settings.
        Select Case outdev
            Case 2  '画面
                ' Screen output is not offered here: code 2 gets the same -1 as an unknown target,
                ' and no job is created.
                rtn = -1
            Case 1  'プリンタ
                Try
                    PVTCnJob = New Hos.CnDraw.CnPrintOutJob    '印刷用ジョブインスタンス生成
                    PVTCnJob.CnPrinter = PVTPrinterInfo    '前処理で指定されたプリンタ情報
                    ' The job is started before the form is opened. If the form then fails to
                    ' open, the started job is aborted below and PVTCnJob is cleared.
                    PVTCnDraw.StartJob(PVTCnJob)       '印刷用ジョブ実行開始
                    Try
                        PVTCnForm = PVTCnDraw.OpenForm(fname)
                    Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                        rtn = -3
                    End Try
                    ' Exit Select jumps to the result check with PVTCnForm unchanged, because the
                    ' failed OpenForm never assigned it; the -3 branch there then aborts the
                    ' started job.
                    If rtn = -3 Then Exit Select
                    ' Example: mx = 200 and my_Renamed = 150 set OffsetX 200 and OffsetY 150 on
                    ' this form. The same pair is stored so that each form later opened by
                    ' ISEC_COChangeForm gets it too.
                    PVTCnForm.OffsetX = mx
                    PVTCnForm.OffsetY = my_Renamed
                    PVTOffsetX = mx
                    PVTOffsetY = my_Renamed
                    ' These are the defaults that ISEC_CoSetLine, ISEC_CoSetPattern and
                    ' ISEC_COSetLong change later. Repeating them on every init means a new job
                    ' does not inherit the previous job's line, fill, transparency or frame
                    ' settings; the font template in PVTCnText is not reset here.
                    PVTLineStyle = Hos.CnDraw.Constants.ConLineStyle.ConSolidLine   '線形状
                    PVTLineWidth = 1      '線幅
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConTransparent       '塗り潰しパターン
                    PVTTransparent = True
                    PVTFrame = True
                    rtn = 0
                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -11
                End Try
            Case 1000 'ファイル
                Try
                    PVTCnJob = New Hos.CnDraw.CnFileOutJob(Hos.CnDraw.Constants.ConFileType.ConWmf, oname)
                    PVTCnJob.CnPrinter = PVTPrinterInfo    '前処理で指定されたプリンタ情報
                    PVTCnDraw.StartJob(PVTCnJob)       '印刷用ジョブ実行開始
                    Try
                        PVTCnForm = PVTCnDraw.OpenForm(fname)
                    Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                        rtn = -3
                    End Try
                    If rtn = -3 Then Exit Select
                    PVTCnForm.OffsetX = mx
                    PVTCnForm.OffsetY = my_Renamed
                    PVTOffsetX = mx
                    PVTOffsetY = my_Renamed
                    PVTLineStyle = Hos.CnDraw.Constants.ConLineStyle.ConSolidLine   '線形状
                    PVTLineWidth = 1      '線幅
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConTransparent       '塗り潰しパターン
                    PVTTransparent = True
                    PVTFrame = True
                    rtn = 0
                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -11
                End Try
            Case 2000 'PDF  5月塗りつぶしオブジェクトPDF非対応の為
                Try
                    PVTCnJob = New Hos.CnDraw.CnFileOutJob(Hos.CnDraw.Constants.ConFileType.ConPdf, oname)
                    PVTCnJob.CnPrinter = PVTPrinterInfo    '前処理で指定されたプリンタ情報
                    PVTCnDraw.StartJob(PVTCnJob)       '印刷用ジョブ実行開始
                    ' Compression is switched off after StartJob, through the job's document cast
                    ' to CnPdfDocument. Only the PDF branch touches the document this way.
                    CType(CType(PVTCnJob, Hos.CnDraw.CnStreamOutJob).Document, Hos.CnDraw.Document.CnPdfDocument).Compress = False   '圧縮なし
                    Try
                        PVTCnForm = PVTCnDraw.OpenForm(fname)
                    Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                        rtn = -3
                    End Try
                    If rtn = -3 Then Exit Select
                    PVTCnForm.OffsetX = mx
                    PVTCnForm.OffsetY = my_Renamed
                    PVTOffsetX = mx
                    PVTOffsetY = my_Renamed
                    PVTLineStyle = Hos.CnDraw.Constants.ConLineStyle.ConSolidLine   '線形状
                    PVTLineWidth = 1      '線幅
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConTransparent       '塗り潰しパターン
                    PVTTransparent = True
                    PVTFrame = True
                    rtn = 0
                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -11
                End Try
            Case 3000 'EMF
                Try
                    PVTCnJob = New Hos.CnDraw.CnFileOutJob(Hos.CnDraw.Constants.ConFileType.ConEmf, oname)
                    PVTCnJob.CnPrinter = PVTPrinterInfo    '前処理で指定されたプリンタ情報
                    PVTCnDraw.StartJob(PVTCnJob)       '印刷用ジョブ実行開始
                    Try
                        PVTCnForm = PVTCnDraw.OpenForm(fname)
                    Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                        rtn = -3
                    End Try
                    If rtn = -3 Then Exit Select
                    PVTCnForm.OffsetX = mx
                    PVTCnForm.OffsetY = my_Renamed
                    PVTOffsetX = mx
                    PVTOffsetY = my_Renamed
                    PVTLineStyle = Hos.CnDraw.Constants.ConLineStyle.ConSolidLine   '線形状
                    PVTLineWidth = 1      '線幅
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConTransparent       '塗り潰しパターン
                    PVTTransparent = True
                    PVTFrame = True
                    rtn = 0
                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -11
                End Try
            Case 4000 'JPG
                Try
                    ' Code 4000 produces a ConBmp file job; otherwise it follows the same steps as
                    ' the other file targets.
                    PVTCnJob = New Hos.CnDraw.CnFileOutJob(Hos.CnDraw.Constants.ConFileType.ConBmp, oname)
                    PVTCnJob.CnPrinter = PVTPrinterInfo    '前処理で指定されたプリンタ情報
                    PVTCnDraw.StartJob(PVTCnJob)       '印刷用ジョブ実行開始
                    Try
                        PVTCnForm = PVTCnDraw.OpenForm(fname)
                    Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                        rtn = -3
                    End Try
                    If rtn = -3 Then Exit Select
                    PVTCnForm.OffsetX = mx
                    PVTCnForm.OffsetY = my_Renamed
                    PVTOffsetX = mx
                    PVTOffsetY = my_Renamed
                    PVTLineStyle = Hos.CnDraw.Constants.ConLineStyle.ConSolidLine   '線形状
                    PVTLineWidth = 1      '線幅
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConTransparent       '塗り潰しパターン
                    PVTTransparent = True
                    PVTFrame = True
                    rtn = 0
                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -11
                End Try
            Case Else
                rtn = -1
        End Select


        'Ｃ／Ｏジョブ開始チェック
        ErrDispMsg = ""
        ' A successful start sets PVTCoInitFlag, which tells ISEC_ExceptionTerm that a job exists
        ' to abort. The flag stays set until ISEC_COTerm or ISEC_CoAbort succeeds.
        If rtn = 0 Then
            PVTCoInitFlag = True
        ElseIf rtn = -1 Then
            ErrDispMsg = "出力先パラメータエラー"
        ElseIf rtn = -2 Then
            ErrDispMsg = "フォームファイル名レングスエラー "
        ElseIf rtn = -3 Then
            ' The job started before the form failed to open is aborted.
            PVTCnJob = Nothing
            PVTCnDraw.AbortJob()
            ErrDispMsg = "フォームファイル名オープンエラー "
        ElseIf rtn = -4 Then
            ErrDispMsg = "プリンタデバイスコンテキスト取得エラー "
        ElseIf rtn = -5 Then
            ErrDispMsg = "ウインドウ作成エラー "
        ElseIf rtn = -6 Then
            ErrDispMsg = "ウインドウ作成エラー "
        ElseIf rtn = -7 Then
            ErrDispMsg = "プリンタドライバ設定エラー "
        ElseIf rtn = -8 Then
            ErrDispMsg = "パラメータエラー "
        ElseIf rtn = -9 Then
            ErrDispMsg = "メモリ確保エラー "
        ElseIf rtn = -10 Then
            ErrDispMsg = "フォームバージョンエラー "
        ElseIf rtn = -11 Then
            ErrDispMsg = "印刷ジョブ開始エラー "
        End If

        '正常終了ならば帰る
        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_COINIT")
            Return 0
        End If

        ' Error 1001 is shared with ISEC_COINITNAME and ISEC_CoAbort, so only the message text
        ' tells a failed start apart from a failed abort.
        ISEC_COINIT = 8

        Err.Number = 1001       'エラー番号
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function




    ''*******************************************************************************
    ''*   機能      : プリンター名指定でレポート初期処理を実行します。              *
    ''*   パラメータ: HWND                  ：  i_lng_window_handle : in            *
    ''*               HDC                   :   i_lng_printer_handle : in           *
    ''*               出力先区分            :   i_int_output_type : in              *
    ''*               スケールタイプ        :   i_lng_scale_type : in               *
    ''*               マージン左            :   i_lng_left_margin : in              *
    ''*               マージン上            :   i_lng_top_margin : in               *
    ''*               描画起点Ｘ座標        :   i_lng_start_x_pos : in              *
    ''*               描画起点Ｙ座標        :   i_lng_start_y_pos : in              *
    ''*               描画幅                :   i_lng_width : in                    *
    ''*               描画高さ              :   i_lng_height : in                   *
    ''*               フォームテンプレート名:   i_string_form_template_name : in    *
    ''*               印刷色区分            :   i_int_print_color : in              *
    ''*               結果コード            :   Cowork : in                         *
    ''*               オブジェクト名        :   o_dname : in                        *
    ''*   機能説明  : レポート初期処理を実行します。この機能は印刷処理で最初に実行 *
    ''*             : されます。                                                   *
    ''*             : C/Oファイルにハンドル情報を付与します。                      *
    ''*   注      意: hasp対応でハンドル不要                                        *
    ''*******************************************************************************
    Public Function ISEC_COINITNAME(ByVal hwnd As Integer,
                                    ByVal hdc As Integer,
                                    ByVal outdev As Integer,
                                    ByVal scl As Integer,
                                    ByVal mx As Integer,
                                    ByVal my_Renamed As Integer,
                                    ByVal sx As Integer,
                                    ByVal sy As Integer,
                                    ByVal fwidth As Integer,
                                    ByVal fheight As Integer,
                                    ByVal fname As String,
                                    ByVal oname As String,
                                    ByRef wrk As Integer,
                                    ByRef dname As String) As Integer

        ' The same job start as ISEC_COINIT, differing only in passing dname as the second
        ' argument to each StartJob call. Targets, result codes, default attributes and error 1001
        ' all match, so a change to the branch logic in one function usually has to be mirrored in
        ' the other.
        Dim ErrDispMsg As String
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_COINITNAME")

        ISEC_COINITNAME = 0

        Select Case outdev
            Case 2  '画面
                rtn = -1
            Case 1  'プリンタ
                Try
                    PVTCnJob = New Hos.CnDraw.CnPrintOutJob    '印刷用ジョブインスタンス生成
                    PVTCnJob.CnPrinter = PVTPrinterInfo    '前処理で指定されたプリンタ情報
                    PVTCnDraw.StartJob(PVTCnJob, dname)        '印刷用ジョブ実行開始
                    Try
                        PVTCnForm = PVTCnDraw.OpenForm(fname)
                    Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                        rtn = -3
                    End Try
                    ' As in ISEC_COINIT, -3 leaves with the job already started and PVTCnForm
                    ' untouched; the -3 branch below clears PVTCnJob and aborts the job.
                    If rtn = -3 Then Exit Select
                    PVTCnForm.OffsetX = mx
                    PVTCnForm.OffsetY = my_Renamed
                    PVTLineStyle = Hos.CnDraw.Constants.ConLineStyle.ConSolidLine   '線形状
                    PVTOffsetX = mx
                    PVTOffsetY = my_Renamed
                    PVTLineWidth = 1      '線幅
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConTransparent       '塗り潰しパターン
                    PVTTransparent = True
                    PVTFrame = True
                    rtn = 0

                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -11
                End Try
            Case 1000 'ファイル
                Try
                    PVTCnJob = New Hos.CnDraw.CnFileOutJob(Hos.CnDraw.Constants.ConFileType.ConWmf, oname)
                    PVTCnJob.CnPrinter = PVTPrinterInfo    '前処理で指定されたプリンタ情報
                    PVTCnDraw.StartJob(PVTCnJob, dname)        '印刷用ジョブ実行開始
                    Try
                        PVTCnForm = PVTCnDraw.OpenForm(fname)
                    Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                        rtn = -3
                    End Try
                    If rtn = -3 Then Exit Select
                    PVTCnForm.OffsetX = mx
                    PVTCnForm.OffsetY = my_Renamed
                    PVTOffsetX = mx
                    PVTOffsetY = my_Renamed
                    PVTLineStyle = Hos.CnDraw.Constants.ConLineStyle.ConSolidLine   '線形状
                    PVTLineWidth = 1      '線幅
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConTransparent       '塗り潰しパターン
                    PVTTransparent = True
                    PVTFrame = True
                    rtn = 0
                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -11
                End Try
            Case 2000 'PDF  5月塗りつぶしオブジェクトPDF非対応の為
                Try
                    PVTCnJob = New Hos.CnDraw.CnFileOutJob(Hos.CnDraw.Constants.ConFileType.ConPdf, oname)
                    PVTCnJob.CnPrinter = PVTPrinterInfo    '前処理で指定されたプリンタ情報
                    PVTCnDraw.StartJob(PVTCnJob, dname)        '印刷用ジョブ実行開始
                    CType(CType(PVTCnJob, Hos.CnDraw.CnStreamOutJob).Document, Hos.CnDraw.Document.CnPdfDocument).Compress = False   '圧縮なし
                    Try
                        PVTCnForm = PVTCnDraw.OpenForm(fname)
                    Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                        rtn = -3
                    End Try
                    If rtn = -3 Then Exit Select
                    PVTCnForm.OffsetX = mx
                    PVTCnForm.OffsetY = my_Renamed
                    PVTOffsetX = mx
                    PVTOffsetY = my_Renamed
                    PVTLineStyle = Hos.CnDraw.Constants.ConLineStyle.ConSolidLine   '線形状
                    PVTLineWidth = 1      '線幅
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConTransparent       '塗り潰しパターン
                    PVTTransparent = True
                    PVTFrame = True
                    rtn = 0
                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -11
                End Try
            Case 3000 'EMF
                Try
                    PVTCnJob = New Hos.CnDraw.CnFileOutJob(Hos.CnDraw.Constants.ConFileType.ConEmf, oname)
                    PVTCnJob.CnPrinter = PVTPrinterInfo    '前処理で指定されたプリンタ情報
                    PVTCnDraw.StartJob(PVTCnJob, dname)        '印刷用ジョブ実行開始
                    Try
                        PVTCnForm = PVTCnDraw.OpenForm(fname)
                    Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                        rtn = -3
                    End Try
                    If rtn = -3 Then Exit Select
                    PVTCnForm.OffsetX = mx
                    PVTCnForm.OffsetY = my_Renamed
                    PVTOffsetX = mx
                    PVTOffsetY = my_Renamed
                    PVTLineStyle = Hos.CnDraw.Constants.ConLineStyle.ConSolidLine   '線形状
                    PVTLineWidth = 1      '線幅
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConTransparent       '塗り潰しパターン
                    PVTTransparent = True
                    PVTFrame = True
                    rtn = 0
                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -11
                End Try
            Case 4000 'JPG
                Try
                    PVTCnJob = New Hos.CnDraw.CnFileOutJob(Hos.CnDraw.Constants.ConFileType.ConBmp, oname)
                    PVTCnJob.CnPrinter = PVTPrinterInfo    '前処理で指定されたプリンタ情報
                    PVTCnDraw.StartJob(PVTCnJob, dname)        '印刷用ジョブ実行開始
                    Try
                        PVTCnForm = PVTCnDraw.OpenForm(fname)
                    Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                        rtn = -3
                    End Try
                    If rtn = -3 Then Exit Select
                    PVTCnForm.OffsetX = mx
                    PVTCnForm.OffsetY = my_Renamed
                    PVTOffsetX = mx
                    PVTOffsetY = my_Renamed
                    PVTLineStyle = Hos.CnDraw.Constants.ConLineStyle.ConSolidLine   '線形状
                    PVTLineWidth = 1      '線幅
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConTransparent       '塗り潰しパターン
                    PVTTransparent = True
                    PVTFrame = True
                    rtn = 0
                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -11
                End Try
            Case Else
                rtn = -1
        End Select


        'Ｃ／Ｏジョブ開始チェック
        ErrDispMsg = ""
        If rtn = 0 Then
            PVTCoInitFlag = True
        ElseIf rtn = -1 Then
            ErrDispMsg = "出力先パラメータエラー"
        ElseIf rtn = -2 Then
            ErrDispMsg = "フォームファイル名レングスエラー "
        ElseIf rtn = -3 Then
            ' The job started before the form failed to open is aborted.
            PVTCnJob = Nothing
            PVTCnDraw.AbortJob()
            ErrDispMsg = "フォームファイル名オープンエラー "
        ElseIf rtn = -4 Then
            ErrDispMsg = "プリンタデバイスコンテキスト取得エラー "
        ElseIf rtn = -5 Then
            ErrDispMsg = "ウインドウ作成エラー "
        ElseIf rtn = -6 Then
            ErrDispMsg = "ウインドウ作成エラー "
        ElseIf rtn = -7 Then
            ErrDispMsg = "プリンタドライバ設定エラー "
        ElseIf rtn = -8 Then
            ErrDispMsg = "パラメータエラー "
        ElseIf rtn = -9 Then
            ErrDispMsg = "メモリ確保エラー "
        ElseIf rtn = -10 Then
            ErrDispMsg = "フォームバージョンエラー "
        ElseIf rtn = -11 Then
            ErrDispMsg = "印刷ジョブ開始エラー "
        End If

        '正常終了ならば帰る
        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_COINITNAME")
            Return 0
        End If

        ISEC_COINITNAME = 8

        Err.Number = 1001       'エラー番号
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function


    ''*******************************************************************************
    ''*   機能      : パラメータ情報設定処理を実行します。                          *
    ''*   パラメータ: 設定情報区分            :   i_int_infotype :  in             *
    ''*               パラメータ情報          :   i_lng_infoparam : in             *
    ''*               結果コード              :   cowork : in                      *
    ''*   機能説明  : 処理を実行します。                                             *
    ''*   注      意:                                                              *
    ''*******************************************************************************
    Public Function ISEC_COSetLong(ByVal kubun As Integer, ByVal param As Integer, Optional ByRef wrk As Integer = 0) As Integer
        ' Applies one numbered setting to the current drawing state. Kinds 3 and 4 accept only 0
        ' or 1, and anything else is -3. Kinds 8 and 9 move the open form and remember the offset.
        ' Kinds 1, 2, 5, 7, 10, 11 and 12 are accepted and return 0 without changing anything, and
        ' all other kinds give -2. Both a job and an open form are required, otherwise -1, and
        ' every failure raises 1009.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_COSetLong")

        ISEC_COSetLong = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Select Case kubun
                Case 2  '線の色
                    rtn = 0
                Case 1  '文字色
                    rtn = 0
                Case 3  '透明指定
                    ' Example: ISEC_COSetLong(3, 0) makes later lines, boxes and arcs
                    ' non-transparent. ISEC_COSetLong(3, 2) raises 1009 with the data-error
                    ' message and leaves the flag as it was.
                    If param = 0 Then
                        PVTTransparent = False
                        rtn = 0
                    ElseIf param = 1 Then
                        PVTTransparent = True
                        rtn = 0
                    Else
                        rtn = -3
                    End If
                Case 4  '枠指定
                    If param = 0 Then
                        PVTFrame = False
                        rtn = 0
                    ElseIf param = 1 Then
                        PVTFrame = True
                        rtn = 0
                    Else
                        rtn = -3
                    End If
                ' Kind 5 is the value that CORActSetLong.CO_SET_OPTION names at the end of the
                ' file; it is accepted and has no effect.
                Case 5  '塗りつぶしパターン
                    rtn = 0
                Case 7  'データ文字色内容
                    rtn = 0
                Case 8  'Ｘ方向オフセット
                    ' The form is updated before the stored field. If the form rejects the value,
                    ' PVTOffsetX keeps the old offset, and ISEC_COChangeForm will reapply that old
                    ' one. This case turns any exception into -3, while kind 9 below converts only
                    ' a CnException.
                    Try
                        PVTCnForm.OffsetX = param
                        PVTOffsetX = param
                        rtn = 0
                    Catch ex As Exception
                        rtn = -3
                    End Try

                Case 9  'Ｙ方向オフセット
                    Try
                        PVTCnForm.OffsetY = param
                        PVTOffsetY = param
                        rtn = 0
                    Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                        rtn = -3
                    End Try

                Case 10     'プレビュー時印刷ヘッド区分
                    rtn = 0
                Case 11 '文字間隔可変設定用
                    rtn = 0
                Case 12
                    rtn = 0

                Case Else
                    rtn = -2
            End Select
        End If


        'パラメータ情報設定
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then
            ErrDispMsg = "インデックスエラー "
        ElseIf rtn = -3 Then
            ErrDispMsg = "データエラー"
        ElseIf rtn = -4 Then
            ErrDispMsg = "設定エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_COSetLong")
            Return 0
        End If

        ISEC_COSetLong = 8

        Err.Number = 1009       'エラー番号
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : データフィールドへの印字処理を実行します。                   *
    ''*   パラメータ: フィールド名          :   i_string_field_name : in           *
    ''*               印刷文字             :   i_string_print_text  : in           *
    ''*               結果コード           :   cowork : in                         *
    ''*   機能説明  : データフィールドへの印字処理を実行します。                   *
    ''*             : この機能は印刷処理の実行段階で実行されます。                 *
    ''*             : フィールド名には包含されている文字も印刷できます。           *
    ''*             : データフィールドへの印字処理です。                           *
    ''*   注      意:                                                             *
    ''******************************************************************************
    Public Function ISEC_CoPrintDataField(ByVal datafield As String, ByVal tx As String, Optional ByRef wrk As Integer = 0) As Integer
        ' Writes tx into the data field named datafield on the open form. A CnException during the
        ' lookup gives -3, with a message naming the field; one during the Text assignment gives
        ' -4, with the overflow message. Both raise 1033. The looked-up object is cast to
        ' CnDataField, so a name that belongs to another kind of object fails in the cast rather
        ' than in the lookup.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoPrintDataField")

        ISEC_CoPrintDataField = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                Dim tmpObj As Hos.CnDraw.Object.CnDataField = CType(PVTCnForm.CnObjects(datafield), Hos.CnDraw.Object.CnDataField)

                Try
                    tmpObj.Text = tx
                    rtn = 0
                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -4
                End Try
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        'データフィールドへの印字
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -3 Then
            ErrDispMsg = "<" + datafield + ">フィールド名称未定義"
        ElseIf rtn = -4 Then
            ErrDispMsg = "フィールドオーバーフロー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintDataField")
            Return 0
        End If

        ISEC_CoPrintDataField = 8

        Err.Number = 1033
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : テキスト/カスタムフィールドへの印刷処理を実行します。        *
    ''*   パラメータ: フィールド名          :   i_string_field_name : in           *
    ''*               印刷文字             :   i_string_print_text  : in           *
    ''*               結果コード           :   cowork : in                         *
    ''*   機能説明  : データフィールドへの印字処理を実行します。                   *
    ''*             : この機能は印刷処理の実行段階で実行されます。                 *
    ''*             : フィールド名には包含されている文字も印刷できます。           *
    ''*             : データフィールドへの印字処理です。                           *
    ''*   注      意:                                                             *
    ''******************************************************************************
    Public Function ISEC_CoPrintTextField(ByVal textfield As String, ByVal tx As String, Optional ByRef wrk As Integer = 0) As Integer
        ' Same flow as ISEC_CoPrintDataField but casts to CnTextField, so it is the call for text
        ' fields. Result codes, messages and error 1033 are shared with the data-field call, so
        ' callers cannot tell the two apart by number.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoPrintTextField")

        ISEC_CoPrintTextField = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                Dim tmpObj As Hos.CnDraw.Object.CnTextField = CType(PVTCnForm.CnObjects(textfield), Hos.CnDraw.Object.CnTextField)

                Try
                    tmpObj.Text = tx
                    rtn = 0
                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -4
                End Try
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        'データフィールドへの印字
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -3 Then
            ErrDispMsg = "<" + textfield + ">フィールド名称未定義"
        ElseIf rtn = -4 Then
            ErrDispMsg = "フィールドオーバーフロー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintDataField")
            Return 0
        End If

        ISEC_CoPrintTextField = 8

        Err.Number = 1033
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : リストの為の各バッファ例数等を取得する処理を実行します。     *
    ''*   パラメータ: リストフィールド名    :   i_string_listfield_name : in       *
    ''*               結果コード           :   cowork : in                         *
    ''*   機能説明  : リストの為の各バッファ例数等を取得する処理を実行します。     *
    ''*             : 本コマンドはリストフィールドへデータを１列づつ設定する場合  *
    ''*             : 設定処理の前に最低１回必要です。                             *
    ''*   注      意:                                                             *
    ''******************************************************************************
    Public Function ISEC_CoAllocListBuffer(ByVal fieldname As String, ByRef wrk As Integer) As Integer
        ' Selects the list field that later ISEC_CoSetListData calls fill. Nothing is allocated:
        ' the field object is looked up and kept in PVTCnListField. A lookup failure clears the
        ' selection and raises 1037, so a following ISEC_CoSetListData reports -2 rather than
        ' writing into a list chosen earlier.
        Dim rtn As Short
        GBLDebugTrace.ZZEnt("ISEC_CoAllocListBuffer")

        ISEC_CoAllocListBuffer = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                ' The cast to CnListField gives ISEC_CoSetListData access to ListColumns, ListRows
                ' and ListCell on the stored object.
                PVTCnListField = CType(PVTCnForm.CnObjects(fieldname), Hos.CnDraw.Object.CnListField)
                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                PVTCnListField = Nothing
                rtn = -3                  ' フィールド名エラー
            End Try
        End If

        'リストフィールドへのデータ設定準備
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -3 Then
            ErrDispMsg = "<" + fieldname + ">フィールド名称未定義"
        ElseIf rtn = -4 Then        ' メモリ確保エラー
            ErrDispMsg = "メモリ確保エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoAllocListBuffer")
            Return 0
        End If

        ISEC_CoAllocListBuffer = 8

        Err.Number = 1037
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function


    ''******************************************************************************
    ''*   機能      : リストフィールドの１ブロック(１カラムセット)分の文字列を     *
    ''*             : 設定する処理を実行します。                                   *
    ''*   パラメータ: 列                        :   i_int_column : in              *
    ''*               行                        :   i_int_row : in                 *
    ''*               要素数                    :   i_int_element_count : in       *
    ''*               印刷文字                  :   i_string_print_text : in       *
    ''*               結果コード                :   cowork : in                    *
    ''*   機能説明  : リストフィールドへブロック(１カラムセット)データの設定を     *
    ''*             : します。CoAllocbuffer機能で必要な分のメモリを確保した後      *
    ''*             : ブロック単位にＣ／Ｏレポートにデータの設定を行います。       *
    ''*   注      意:                                                             *
    ''******************************************************************************
    Public Function ISEC_CoSetListData(ByVal ix As Short, ByVal iy As Short, ByVal ilen As Short, ByVal txt As String, ByRef wrk As Integer) As Integer
        ' Writes txt into one cell of the list chosen by ISEC_CoAllocListBuffer. ix and iy arrive
        ' 1-based: they are checked against the lengths of ListColumns and ListRows and then both
        ' are reduced by 1 for ListCell. Example: with 3 columns, ix = 3 writes column index 2,
        ' and ix = 4 gives -3 and error 1038. Without a selected list the result is -2.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoSetListData")

        ISEC_CoSetListData = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            If PVTCnListField Is Nothing Then
                rtn = -2
            Else
                If ix < 1 Or ix > PVTCnListField.ListColumns.GetLength(0) Or iy < 0 Or iy > PVTCnListField.ListRows.GetLength(0) Then
                    rtn = -3
                Else
                    Try
                        ' A CnException from ListCell or from the Text assignment is reported as
                        ' the same out-of-range -3 as a failed bounds check.
                        Dim Value As Hos.CnDraw.Object.CnText = PVTCnListField.ListCell(ix - 1, iy - 1)
                        Value.Text = txt

                        rtn = 0
                    Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                        rtn = -3
                    End Try
                End If
            End If
        End If

        'リストフィールドデータ設定
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then        ' フィールド名称未定義
            ErrDispMsg = "COALLOCLIDTBUFFERが未実行"
        ElseIf rtn = -3 Then        ' リスト添字番号エラー
            ErrDispMsg = "列 行 番号が範囲外"
        End If


        If rtn >= 0 Then
            Return 0
        End If

        ISEC_CoSetListData = 8

        Err.Number = 1038
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : リストフィールドへの印字処理を実行します。                   *
    ''*   パラメータ: 結果コード               :   cowork : in                     *
    ''*   機能説明  : 処理を実行します。この機能はCoSetListDataによる全列のセット*
    ''*             : 終了後CoPrintListBufferコマンドは実行タイミングで            *
    ''*             : 実行されます。                                               *
    ''*             : リスト印字処理を行います。                                   *
    ''*   注      意:                                                             *
    ''******************************************************************************
    Public Function ISEC_CoPrintListBuffer(ByRef wrk As Integer) As Integer
        ' Ends list filling by dropping the reference to the selected list field; it draws nothing
        ' itself, and the text set by ISEC_CoSetListData stays in the list field's cells. Called
        ' with no list selected, it raises 1039. After it returns, another ISEC_CoAllocListBuffer
        ' is needed before more cells can be set.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoPrintListBuffer")

        ISEC_CoPrintListBuffer = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            If PVTCnListField Is Nothing Then
                rtn = -2
            Else
                PVTCnListField = Nothing

                rtn = 0
            End If
        End If

        ' リストフィールドへの印字
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then        ' フィールド名称未定義
            ErrDispMsg = "CoAllocListBuffer関数が実行されていない"
        ElseIf rtn = -4 Then        ' フィールドオーバーフロー
            ErrDispMsg = " ？？？？？"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintListBuffer")
            Return 0
        End If

        ISEC_CoPrintListBuffer = 8

        Err.Number = 1039
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : 描画するフォームテンプレートを指定する処理を実行します。     *
    ''*   パラメータ: フォーム名称          :   i_string_form_template_name :in   *
    ''*               結果コード           :   cowork : in                         *
    ''*   機能説明  : フォームテンプレートをオープン（文字列をセット）します。     *
    ''*             : フォームの切り替えを行います。前処理でCoInitが実行されて    *
    ''*             : いなければ、負の値を返します。フォームテンプレートファイル  *
    ''*             : を既に読み込み済みであれば、前のフォームを破棄して、新規の  *
    ''*             : フォームを作成し、前処理で設定した内容（オフセット値等）を  *
    ''*             : 復元します。フォームテンプレートファイルの読込みに失敗した  *
    ''*             : 場合は、結果コードを返します。                               *
    ''*   注      意:                                                             *
    ''******************************************************************************
    Public Function ISEC_COPrintForm(ByVal fname As String, Optional ByRef wrk As Integer = 0) As Integer
        ' Prepares the open form to be filled again. It resets line style, width and fill pattern
        ' to the init defaults and calls ClearAllFields, while the transparency, frame, offsets
        ' and font template stay as they were. The form already open is kept; ISEC_COChangeForm is
        ' the call that loads a different template. Without a form the result is -2, and a
        ' CnException from ClearAllFields also gives -2; both raise 1004.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_COPrintForm")

        ISEC_COPrintForm = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -2
        Else
            PVTLineStyle = Hos.CnDraw.Constants.ConLineStyle.ConSolidLine   '線形状
            PVTLineWidth = 1      '線幅
            PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConTransparent       '塗り潰しパターン
            Try

                ' A CnException here is reported with the form-open message, the same -2 used when
                ' no form exists.
                PVTCnForm.ClearAllFields()

                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -2                  ' フォームファイル名オープンエラー
            End Try
        End If

        ' 描画するフォームテンプレートを指定する処理を実行します。
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then        ' フォームファイル名オープンエラー
            ErrDispMsg = "フォームファイル名オープンエラー "
        ElseIf rtn = -4 Then        ' CotermまたはCoabortによる中断
            ErrDispMsg = "CotermまたはCoabortによる中断"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_COPrintForm")
            Return 0
        End If

        ISEC_COPrintForm = 8

        Err.Number = 1004
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : 複数のCO/Oファイル（フォーム）の変更をページ区切り無しで行い *
    ''*             : 両面印刷を行います。                                         *
    ''*   パラメータ: ページ区切り区分         :   i_int_break_flag : in           *
    ''*               結果コード               :   cowork : in                     *
    ''*   機能説明  : 複数のCO/Oファイル（フォーム）の変更を行います。この機能は  *
    ''*             : 主に両面印刷を行う場合に使用します。                         *
    ''*             : 表面のフォームテンプレートから裏面用のフォームテンプレート  *
    ''*             : へ変更を行う場合の他、異なる２枚のフォームテンプレートへの  *
    ''*             : 印字をひとつのジョブで行う場合に使います。                  *
    '' *             : プルトップフォームを使用する場合等に使用します。             * 
    ''*   注      意:                                                             *
    ''*                                                                           *
    ''*令和　１　　　５月２３日　プリンタ制御エラー　追加                       *
    ''******************************************************************************
    Public Function ISEC_COChangeForm(ByVal fname As String, ByRef wrk As Integer) As Integer
        ' Swaps the open template for fname within the same job. The current form is closed first,
        ' then fname is opened and the stored offsets are put back, while line, fill and font
        ' settings are left alone. Unlike most calls it needs only a job, not an open form. If
        ' OpenForm throws, PVTCnForm has already been set to Nothing, so after error 1005 every
        ' form-based call returns -1 or -2 until a form opens successfully.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_COChangeForm")

        ISEC_COChangeForm = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        Else
            ' Closing and opening share one Try. If CloseForm throws, the following statements are
            ' skipped and PVTCnForm still refers to the old form.
            Try
                If PVTCnForm IsNot Nothing Then
                    PVTCnDraw.CloseForm(PVTCnForm)
                    PVTCnForm = Nothing
                End If

                PVTCnForm = PVTCnDraw.OpenForm(fname)

                ' Reapplying PVTOffsetX and PVTOffsetY puts the offsets set by init or by
                ' ISEC_COSetLong kinds 8 and 9 onto the new form. Without this step the new form
                ' would keep whatever offset OpenForm gave it.
                PVTCnForm.OffsetX = PVTOffsetX
                PVTCnForm.OffsetY = PVTOffsetY

                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                ' Any CnException from closing, opening or reapplying offsets becomes -5, reported
                ' with the field-information read message.
                rtn = -5
            End Try
        End If

        '変更処理
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then        ' フォーム名エラー
            ErrDispMsg = "フォームファイル名レングスエラー "
        ElseIf rtn = -5 Then        ' フォームテンプレート読込みエラー
            ErrDispMsg = "フィールド情報読み込みエラー"
        End If


        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_COChangeForm")
            Return 0
        End If

        ISEC_COChangeForm = 8

        Err.Number = 1005       'エラー番号
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : ページ区切り後の印刷処理を実行します。                       *
    ''*   パラメータ: ページ区切り区分         :   i_int_break_flag : in           *
    ''*               結果コード               :   cowork : in                     *
    ''*   機能説明  : 印刷または画面プレビューを実行します。                       *
    ''*   注      意: このＤＬＬでは使用しない。                                   *
    ''*令和　１　　　５月２３日　プリンタ制御エラー　追加                       *
    ''******************************************************************************
    Public Function ISEC_CoOverlappedPrintOut(ByVal PageBreak As Integer, ByRef wrk As Integer) As Integer
        ' Outputs the open form through its OverlappedPrintOut method. It needs a job and a form,
        ' otherwise -1. A CnException gives -7 and raises 1005, the same number that
        ' ISEC_COChangeForm uses.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoOverlappedPrintOut")

        ISEC_CoOverlappedPrintOut = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else

            Try
                ' PageBreak <> 0 turns the caller's integer flag into the Boolean the form method
                ' takes: 0 gives False and any other value gives True.
                PVTCnForm.OverlappedPrintOut(PageBreak <> 0)

                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -7
            End Try
        End If

        'ページ区切り中の印刷処理を行う
        Dim ErrDispMsg As String
        ErrDispMsg = ""

        If rtn = -8 Then
            ErrDispMsg = "デバイスコンテキストが有効でない"
        ElseIf rtn = -13 Then
            ErrDispMsg = "ページ開始処理エラー"
        ElseIf rtn = -14 Then
            ErrDispMsg = "ページ終了処理エラー"
        ElseIf rtn = -19 Then
            ErrDispMsg = "プリンタ制御エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoOverlappedPrintOut")
            Return 0
        End If

        ISEC_CoOverlappedPrintOut = 8

        Err.Number = 1005       'エラー番号
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : 中断要求に伴う処理を実行します。                             *
    ''*   パラメータ: 結果コード             ：    cowork : in                     *
    ''*   機能説明  : 印刷ジョブの中断を要求します。                               *
    ''*                                                                            *
    ''*   注      意:                                                             *
    ''******************************************************************************
    Public Function ISEC_CoAbort(ByRef wrk As Integer) As Integer

        ' Cancels the current job: closes the open form if there is one, calls AbortJob, clears
        ' PVTCnJob and then clears PVTCoInitFlag. With no engine or no job it raises 1001 with the
        ' not-initialised message. Because On Error GoTo ErrorHandler is active, an error from
        ' CloseForm or AbortJob, and the Err.Raise near the end, all pass through ErrorHandler,
        ' which raises 1001 again with the message gathered so far.
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZEnt("ISEC_CoAbort")

        ISEC_CoAbort = 0

        Dim ErrDispMsg As String
        Dim rtn As Short

        If PVTCnDraw Is Nothing Then
            rtn = -1
            ' GoTo chk skips the job test, because a missing engine already decides the result.
            GoTo chk
        End If

        If PVTCnJob Is Nothing Then
            rtn = -1
        Else
            If PVTCnForm Is Nothing Then
            Else
                PVTCnDraw.CloseForm(PVTCnForm)
                PVTCnForm = Nothing

            End If

            ' AbortJob runs whether or not a form was open, so a job whose form never opened is
            ' still cancelled here.
            PVTCnDraw.AbortJob()
            PVTCnJob = Nothing

            rtn = 0
        End If

chk:
        ' Ｃ／Ｏアポート時のリターンコードチェック
        ErrDispMsg = ""
        If rtn = 0 Then
            ' Clearing the flag stops a later ISEC_ExceptionTerm from trying to abort the same job
            ' again.
            PVTCoInitFlag = False        ' CoInit処理済みフラグオフ
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -5 Then
            ErrDispMsg = "印刷エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoAbort")
            Return 0
        End If

        ISEC_CoAbort = 8

        Err.Number = 1001       'エラー番号
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function

ErrorHandler:
        ISEC_CoAbort = 8

        Err.Number = 1001       'エラー番号
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : レポート終了処理を実行します。                               *
    ''*   パラメータ: 結果コード             :    cowork : in                       *
    ''*   機能説明  : 印刷ジョブ終了処理を行います。                               *
    ''*   注      意:スプール処理を行わせます。（印刷を開始させます）             *
    ''*                                                                             *
    ''*******************************************************************************
    Public Function ISEC_COTerm(Optional ByRef wrk As Integer = 0) As Integer
        ' Normal end of a job: closes the form if one is open, calls EndJob and clears PVTCnJob,
        ' the same order ISEC_CoAbort uses with AbortJob. Success clears PVTCoInitFlag. Without an
        ' engine or a job the call raises 1007 with the not-initialised message.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_COTerm")

        ISEC_COTerm = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        Else
            ' CloseForm and EndJob share one Try, so if CloseForm throws, EndJob is never reached
            ' in this call.
            Try
                If PVTCnForm IsNot Nothing Then
                    PVTCnDraw.CloseForm(PVTCnForm)
                    PVTCnForm = Nothing
                End If

                PVTCnDraw.EndJob()
                PVTCnJob = Nothing

                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -5
            End Try
        End If


        ' Ｃ／Ｏターム処理のリターンコードのチェック
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            PVTCoInitFlag = False        ' CoInit処理済みフラグオフ
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -5 Then
            ' A CnException from CloseForm or EndJob is reported as error 1007. The flag was only
            ' cleared in the rtn = 0 branch above, so in this case PVTCoInitFlag stays True and
            ' PVTCnJob may still be set.
            ErrDispMsg = "印刷エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_COTerm")
            Return 0
        End If

        ISEC_COTerm = 8

        Err.Number = 1007       'エラー番号
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)

    End Function

    ''******************************************************************************
    ''*   機能      : 直線または四角の線形状指定を行う処理を実行します。           *
    ''*   パラメータ: 直線種類                ：   i_int_line_type : in           *
    ''*               直線太さ                ：   i_int_line_width : in          *
    ''*               結果コード              ：   cowork : in                    *
    ''*   機能説明  : 印刷直線の線の形状を設定します。印刷直線又は四角の枠線を   *
    ''*             : 印刷する場合この機能で設定される属性を参照して印刷を行いま  *
    ''*             : す。事前にCoSetColor機能で設定した色を使用し印刷色が白黒の  *
    ''*             : 場合は黒として印刷が行われます。属性として設定する値はコン *
    ''*             : フリクとして用意されています。デフォルトの状態は実線太さ１  *
    ''*             : です。                                                       *
    ''*   注      意:                                                             *
    ''******************************************************************************
    Public Function ISEC_CoSetLine(ByVal ltype As Integer, ByVal lwidth As Integer, Optional ByRef wrk As Integer = 0) As Integer
        ' Stores the line style and width used by every later line and shape. ltype 0 is solid, 1
        ' dotted, 2 dashed, 3 dot-dash and 4 dot-dot-dash; any other value gives -2 and error
        ' 1011. It needs a job but not an open form.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoSetLine")

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        Else
            rtn = 0
            ' Example: ISEC_CoSetLine(2, 3) gives dashed lines of width 3. ISEC_CoSetLine(7, 3)
            ' keeps the previous style but still stores width 3 before raising 1011, because the
            ' width assignment follows the Select regardless of its outcome.
            Select Case ltype
                Case 0
                    PVTLineStyle = Hos.CnDraw.Constants.ConLineStyle.ConSolidLine '0 '1
                Case 2
                    PVTLineStyle = Hos.CnDraw.Constants.ConLineStyle.ConDashedLine '1 '3
                Case 1
                    PVTLineStyle = Hos.CnDraw.Constants.ConLineStyle.ConDottedLine '2 '2
                Case 3
                    PVTLineStyle = Hos.CnDraw.Constants.ConLineStyle.ConDotDashedLine '3 '4
                Case 4
                    PVTLineStyle = Hos.CnDraw.Constants.ConLineStyle.ConDotDotDashedLine '4 '5
                Case Else
                    rtn = -2
            End Select
            PVTLineWidth = lwidth
        End If

        '線形状指定
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoSetLine = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then        ' 線形状指定エラー
            ErrDispMsg = "線形状指定エラー"
        ElseIf rtn = -3 Then        ' 設定エラー
            ErrDispMsg = "設定エラー"
        End If

        If rtn >= 0 Then
            ISEC_CoSetLine = 0
            GBLDebugTrace.ZZExit("ISEC_CoSetLine")
            Return 0
        End If

        ISEC_CoSetLine = 8

        Err.Number = 1011
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function


    ''******************************************************************************
    ''*   機能      : 開始座標及び終了座標を指定して、直線を印刷する処理を         *
    ''* 実行します。矢印を描きます。                                               *
    ''*   パラメータ: フロムＸ座標            ：    i_lng_start_x_pos : in        *
    ''*               フロムＹ座標            ：    i_lng_start_y_pos : in        *
    ''*               トウＸ座標              ：    i_lng_end_x_pos : in          *
    ''*               トウＹ座標              ：    i_lng_end_y_pos : in          *
    ''*               結果コード              ：    cowork : in                   *
    ''*   機能説明  : 印刷直線を印刷する場合この機能で設定される座標の間をCoSetLine*
    ''*  機能で設定される属性で指定された線の形状に従って印刷を行います。印刷を  *
    ''*  行う色は事前にCoSetColor機能で設定します。印刷する座標はスケールタイプ,*
    ''*　ポイント原点,ピッチからレポート内での絶対座標として算出され印刷が　　　*
    ''*  行われます。                                                              *
    ''*                                                                            *
    ''*   注      意:                                                             *
    ''******************************************************************************
    Public Function ISEC_CoPrintLineWithArrowExtent(ByVal fx As Integer, ByVal fy As Integer, ByVal tx As Integer, ByVal ty As Integer, ByRef wrk As Integer) As Integer
        ' Draws one straight line from (fx, fy) to (tx, ty) with the stored style, width and
        ' transparency, like ISEC_CoPrintLine, and also gives it an end arrow. A new CnLine is
        ' built for each call and handed to the open form with Draw. A CnException gives -3 and
        ' raises 1020, the number shared with ISEC_CoPrintLine.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoPrintLine")

        ISEC_CoPrintLineWithArrowExtent = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                Dim Object1 As New Hos.CnDraw.Object.CnLine(fx, fy, tx, ty)
                Object1.LineStyle = PVTLineStyle
                Object1.LineWidth = PVTLineWidth
                Object1.Transparent = PVTTransparent
                ' The arrow settings are fixed: type 1 on the end only, with extent and length
                ' both 0, so callers cannot vary the arrow through this function.
                Object1.EndArrowType = 1
                Object1.EndArrowExtent = 0
                Object1.EndArrowLength = 0


                PVTCnForm.Draw(Object1)

                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        '直線印刷
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoPrintLineWithArrowExtent = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -3 Then
            ErrDispMsg = "描画エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintLine")
            Return 0
        End If

        ISEC_CoPrintLineWithArrowExtent = 8

        Err.Number = 1020
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : 図形印字属性設定を設定する処理を実行します。                 *
    ''*   パラメータ: 塗り潰し区分            :   i_int_fill_pattern : in         *
    ''*               結果コード              :   cowork : in                     *
    ''*   機能説明  : 印刷用ジョブの属性を設定します。                             *
    ''*             : 印刷する色はCoSetColor機能で設定した色が使用され、事前に    *
    ''*             : 四角の塗り潰しを指定します。指定できるパターンは数種類       *
    ''*             : 用意されています。又設定できるパターンのうち以下の値は       *
    ''*             : 印刷機では対応していません。                                 *
    ''*             : G_SFA_Pattern_Cross                        ：格子(2)         *
    ''*             : G_SFA_Pattern_Diagonal_Cross               ：斜線格子(3)     *
    ''*             : G_SFA_Pattern_Horizontal                   ：横線(4)         *
    ''*             : G_SFA_Pattern_Vertical                     ：縦線(5)         *
    ''*             : G_SFA_Pattern_Upword_Diagonal              ：右上がり線(6)   *
    ''*             : G_SFA_Pattern_Downword_Diagonal            ：右下がり線(7)   *
    ''*             : デフォルトの状態は四角の塗り潰し機能は抑止されています。     *
    ''*   注      意:                                                             *
    ''******************************************************************************
    Public Function ISEC_CoSetPattern(ByVal fpattern As Integer, Optional ByRef wrk As Integer = 0) As Integer
        ' Maps a caller's pattern number to a CnDraw fill pattern for later boxes, circles, arcs
        ' and polygons. 0 is solid and 1 transparent, and 2 to 13 select the hatch patterns in the
        ' order of the cases. Any other number gives -3 and error 1014 and leaves the pattern
        ' unchanged. It needs a job but not an open form.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoSetPattern")

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        Else
            rtn = 0
            Select Case fpattern
                Case 0
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConSolid '1
                Case 1
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConTransparent '0
                Case 2
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConCross '2
                Case 3
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConDiagonalCross '3
                Case 4
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConHorizontal '4
                Case 5
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConVertical '5
                Case 6
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConUpwardDiagonal '6
                Case 7
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConDownwardDiagonal '7
                Case 8
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConLightHorizontal '8
                Case 9
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConLightVertical '9
                Case 10
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConDarkDownwardDiagonal '10
                Case 11
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConLightDiagonalCross '13
                Case 12
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConNarrowHorizontal '11
                Case 13
                    PVTPattern = Hos.CnDraw.Constants.ConFillPattern.ConNarrowVertical '12
                Case Else
                    rtn = -3
            End Select
        End If

        'パラメータID
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoSetPattern = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -3 Then        ' 設定エラー
            ErrDispMsg = "設定エラー"
        End If

        If rtn >= 0 Then
            ISEC_CoSetPattern = 0
            GBLDebugTrace.ZZExit("ISEC_CoSetPattern")
            Return 0
        End If

        ISEC_CoSetPattern = 8

        Err.Number = 1014
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : ポイント原点、幅、ピッチ、文字属性、参照フォント名を設定する *
    ''*             : 処理を実行します。                                           *
    ''*   パラメータ: フォント幅              ：    i_int_font_width : in         *
    ''*               フォント高              ：    i_int_font_height : in        *
    ''*               明朝系指定              ：    i_int_is_mincho : in          *
    ''*               イタリック指示          ：    i_int_italic : in             *
    ''*               ボールド指示            ：    i_int_bold : in               *
    ''*               結果コード              ：    cowork : in                   *
    ''*   機能説明  : 印刷用ジョブ各フィールドの属性を印刷文字、印刷直線具の大きさ *
    ''*             : に分けて設定します。印刷に必要な値を設定します。必要なペー　*
    ''*             : 原点の設定、スケールの設定、文字の幅、文字の高さが設定され　*
    ''*             : ます。ペー原点はポイント単位です。印刷原点からのオフセット *
    ''*             : で座標を決定するパラメータです。印刷プリンタドライバの印刷  *
    ''*             : 原点を基に印刷座標が決まります。ピッチは１/10単位です。印　*
    ''*             : ！/10単位の文字幅が設定されている前提です。ピッチは印刷　　*
    ''*             : イメージを原寸にするか否かのパラメータです。                *
    ''*             : できるパラメータのうち以下の値は印刷機では対応していません。 *
    ''*             : 文字幅　/10単位　１から99                                  *
    ''*             : 文字高　/10単位　１から99                                  *
    ''*             : 文字幅が非等倍文字幅より文字高が小さいと９：１：１を返し        *
    ''*             : X８ドットとY16ドット（等倍２０文字72字）表示となります              *
    ''*   注      意:   文字幅　立体プロポーショナル表示                             * 
    ''*                文字高　１　５　６　９　　立体プロポーショナル表示        * 
    ''******************************************************************************
    Public Function ISEC_CoSetFont(ByVal fw As Integer, ByVal fh As Integer, ByVal mincho As Integer, ByVal italic As Integer, ByVal bold As Integer, ByRef wrk As Integer) As Integer
        ' Updates the font template PVTCnText. The full-width width is fw, the half-width width is
        ' derived from fw, both heights become fh, mincho picks one of two faces, and italic and
        ' bold are switched on only by exactly 1. It needs a job. An unknown mincho sets -2, but
        ' the sizes, italic and bold are applied anyway, so the template changes even though error
        ' 1015 is raised.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoSetFont")

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        Else
            Try
                PVTCnText.ZenFontWidth = fw
                ' The half-width width depends on the template's CharacterRatio: two thirds of fw
                ' for Con9_18, otherwise half. Example: fw = 30 gives 20 or 15. fw = 25 gives 17
                ' (16.67 rounded) or 12, because CLng rounds 12.5 to the even 12.
                If PVTCnText.CharacterRatio = Hos.CnDraw.Constants.ConCharacterRatio.Con9_18 Then
                    PVTCnText.HanFontWidth = CLng(fw * 2 / 3)
                Else
                    PVTCnText.HanFontWidth = CLng(fw * (1 / 2))
                End If
                PVTCnText.ZenFontHeight = fh
                PVTCnText.HanFontHeight = fh

                Select Case mincho
                    Case 1
                        PVTCnText.HanFontName = "ＭＳ 明朝"
                        PVTCnText.ZenFontName = "ＭＳ 明朝"
                    Case 2
                        PVTCnText.HanFontName = "ＭＳ ゴシック"
                        PVTCnText.ZenFontName = "ＭＳ ゴシック"
                    Case Else
                        rtn = -2
                End Select
                ' 0, 2 and -1 all turn italic off; bold follows the same only-1-means-on rule.
                If italic = 1 Then
                    PVTCnText.Italic = True
                Else
                    PVTCnText.Italic = False
                End If
                If bold = 1 Then
                    PVTCnText.Bold = True
                Else
                    PVTCnText.Bold = False
                End If

                ' Keeps the -2 from an unknown face; otherwise reaching this point counts as
                ' success.
                If rtn <> -2 Then rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        'パラメータID
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoSetFont = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then        ' パラメータエラー
            ErrDispMsg = "パラメータエラー"
        ElseIf rtn = -3 Then        ' 設定エラー
            ErrDispMsg = "設定エラー"
        End If

        If rtn >= 0 Then
            ISEC_CoSetFont = 0
            GBLDebugTrace.ZZExit("ISEC_CoSetFont")
            Return 0
        End If

        ISEC_CoSetFont = 8

        Err.Number = 1015
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : フォントを設定する処理を実行します。                         *
    ''*   パラメータ: 文字幅：    i_int_font_width : in                             *
    ''*               文字高：    i_int_font_height : in                            *
    ''*               文字角度：  i_int_font_angle : in                             *
    ''*               太字指示：  i_int_bold : in                                   *
    ''*               イタリック指示：  i_int_italic : in                           *
    ''*               キャラクタセット指示：  i_int_char_set : in                   *
    ''*               ピッチファミリ：  i_int_pitch_and_family : in                 *
    ''*               フォント名：  i_string_font_name : in                         *
    ''*               結果コード：  cowork : in                                     *
    ''*   機能説明  : 印刷用ジョブ各フィールドの属性を印刷文字、印刷直線具の大きさ *
    ''*             : に分けて設定します。印刷に必要な値を設定します。必要なペー　*
    ''*             : 原点の設定、スケールの設定、文字の幅、文字の高さが設定され　*
    ''*             : ます。ペー原点はポイント単位です。印刷原点からのオフセット *
    ''*             : で座標を決定するパラメータです。印刷プリンタドライバの印刷  *
    ''*             : 原点を基に印刷座標が決まります。ピッチは１/10単位です。印　*
    ''*             : ！/10単位の文字幅が設定されている前提です。ピッチは印刷　　*
    ''*             : イメージを原寸にするか否かのパラメータです。                *
    ''*             :                                                             　*
    ''*   注      意:                                                             　*
    ''******************************************************************************
    Public Function ISEC_CoCreateFont(ByVal fw As Integer, ByVal fh As Integer, ByVal fangle As Integer, ByVal bold As Integer, ByVal italic As Integer, ByVal charset As Integer, ByVal pitch As Integer, ByVal family As Integer, ByVal fname As String, ByRef wrk As Integer) As Integer
        ' Like ISEC_CoSetFont, but it takes the face name directly and also sets the template's
        ' Angle from fangle. It needs a job. A CnException from any property gives -3 and error
        ' 1016. The text-printing functions in this class do not copy Angle onto the objects they
        ' draw.
        Dim rtn As Short
        Dim angle As Integer

        GBLDebugTrace.ZZEnt("ISEC_CoCreateFont")

        angle = fangle
        ' The two additions of 360 bring angles from -720 up into range: -90 becomes 270, and -400
        ' becomes 320. Values of 360 or more are not reduced and end up in the 0 case below.
        If angle < 0 Then angle = angle + 360

        If angle < 0 Then angle += 360

        ISEC_CoCreateFont = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        Else
            Try
                PVTCnText.ZenFontWidth = fw
                If PVTCnText.CharacterRatio = Hos.CnDraw.Constants.ConCharacterRatio.Con9_18 Then
                    PVTCnText.HanFontWidth = CLng(fw * 2 / 3)
                Else
                    PVTCnText.HanFontWidth = CLng(fw * (1 / 2))
                End If
                PVTCnText.ZenFontHeight = fh
                PVTCnText.HanFontHeight = fh

                ' Angles fall into quarter turns centred on 90, 180 and 270: 45 to 134 gives -1,
                ' 135 to 224 gives -2, 225 to 314 gives -3, and everything else gives 0. Example:
                ' fangle = 100 gives -1, fangle = -90 becomes 270 and gives -3, and fangle = 320
                ' or 400 gives 0.
                If angle >= 45 And angle < 135 Then
                    PVTCnText.Angle = -1
                ElseIf angle >= 135 And angle < 225 Then
                    PVTCnText.Angle = -2
                ElseIf angle >= 225 And angle < 315 Then
                    PVTCnText.Angle = -3
                Else
                    PVTCnText.Angle = 0
                End If
                If italic = 1 Then
                    PVTCnText.Italic = True
                Else
                    PVTCnText.Italic = False
                End If
                If bold = 1 Then
                    PVTCnText.Bold = True
                Else
                    PVTCnText.Bold = False
                End If

                ' The one caller-supplied name becomes both the half-width and the full-width
                ' face.
                PVTCnText.ZenFontName = fname
                PVTCnText.HanFontName = fname

                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        'パラメータID
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoCreateFont = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then        ' パラメータエラー
            ErrDispMsg = "パラメータエラー"
        ElseIf rtn = -3 Then        ' 設定エラー
            ErrDispMsg = "設定エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoCreateFont")
            Return 0
        End If

        ISEC_CoCreateFont = 8

        Err.Number = 1016
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : CO/Oおよびデータフィールドの印刷座標を各フィールド名指定で  *
    ''*             : 取得する処理を実行します。                                   *
    ''*   パラメータ: フィールド区分          :   i_int_field_class : in          *
    ''*               フィールド名            :   i_string_field_name : in        *
    ''*               開始座標(X)             :   o_int_start_pos_x : out         *
    ''*               開始座標(Y)             :   o_int_start_pos_y : out         *
    ''*               終端座標(X)             :   o_int_end_pos_x : out           *
    ''*               終端座標(Y)             :   o_int_end_pos_y : out           *
    ''*               結果コード              :   cowork : in                     *
    ''*   機能説明  : 印刷用CO/O各フィールドの印刷座標を各フィールド名指定で      *
    ''*             : 取得します。                                                 *
    ''*   注      意: フィールドID廃止に伴う、フィールド区分パラメータ、           *
    ''*             :                          フィールド名パラメータ追加　ar#5id *
    ''******************************************************************************
    Public Function ISEC_CoGetFieldInfo(ByVal findex As Integer, ByVal fieldname As String, ByRef info() As Integer, ByRef wrk As Integer) As Integer
        ' Looks up fieldname on the open form and writes its bounding rectangle into info.
        ' Elements 0 and 1 are the start point; 2 and 3 are the start plus the width and the
        ' height. Example: StartX 100, StartY 40, Width 300, Height 20 give {100, 40, 400, 60}.
        ' info must already hold at least four elements. A CnException from the lookup or the
        ' properties gives -3 and error 1017.
        Dim rtn As Short
        GBLDebugTrace.ZZEnt("ISEC_CoGetFieldInfo")

        ' False converts to 0 under Option Strict Off, so the success path returns 0 like the
        ' other functions.
        ISEC_CoGetFieldInfo = False

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                ' CnObjects is used without a cast here, so any kind of named object on the form
                ' can be measured.
                Dim tmpObj As Hos.CnDraw.CnObject = PVTCnForm.CnObjects(fieldname)

                info(0) = tmpObj.StartX
                info(1) = tmpObj.StartY
                info(2) = tmpObj.StartX + tmpObj.Width
                info(3) = tmpObj.StartY + tmpObj.Height

                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        'フィールド座標取得処理
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoGetFieldInfo = False
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then        ' フィールド区分エラー
            ErrDispMsg = "フィールド区分エラー"
        ElseIf rtn = -3 Then        ' フィールド名エラー
            ErrDispMsg = "フィールド名エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoGetFieldInfo")
            Return 0
        End If

        ISEC_CoGetFieldInfo = 8

        Err.Number = 1017
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function


    ''******************************************************************************
    ''*   機能      : CO/Oおよびデータフィールドの印刷座標を各フィールド名指定で  *
    ''*             : 取得する処理を実行します。                                   *
    ''*   パラメータ: フィールド区分          :   i_int_field_class : in          *
    ''*               フィールド名            :   i_string_field_name : in        *
    ''*               開始座標(X)             :   o_int_start_pos_x : out         *
    ''*               開始座標(Y)             :   o_int_start_pos_y : out         *
    ''*               終端座標(X)             :   o_int_end_pos_x : out           *
    ''*               終端座標(Y)             :   o_int_end_pos_y : out           *
    ''*               結果コード              :   cowork : in                     *
    ''*   機能説明  : 印刷用CO/O各フィールドの印刷座標を各フィールド名指定で      *
    ''*             : 取得します。                                                 *
    ''*   注      意: フィールドID廃止に伴う、フィールド区分パラメータ、           *
    ''*             :                          フィールド名パラメータ追加　ar#5id *
    ''******************************************************************************
    Public Function ISEC_CoGetFieldPtr(ByVal findex As Integer, ByVal fieldname As String, ByRef sx As Integer, ByRef sy As Integer, ByRef ex As Integer, ByRef ey As Integer, ByRef wrk As Integer) As Integer
        ' Same lookup and arithmetic as ISEC_CoGetFieldInfo, but the results come back through
        ' four ByRef arguments instead of an array. When the lookup fails, none of the outputs is
        ' written and error 1018 is raised.
        Dim rtn As Short
        GBLDebugTrace.ZZEnt("ISEC_CoGetFieldPtr")

        ISEC_CoGetFieldPtr = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                Dim tmpObj As Hos.CnDraw.CnObject = PVTCnForm.CnObjects(fieldname)

                sx = tmpObj.StartX
                sy = tmpObj.StartY
                ex = tmpObj.StartX + tmpObj.Width
                ey = tmpObj.StartY + tmpObj.Height

                rtn = 0
            Catch ex2 As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        'フィールド座標取得処理
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoGetFieldPtr = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then        ' フィールド区分エラー
            ErrDispMsg = "フィールド区分エラー"
        ElseIf rtn = -3 Then        ' フィールド名エラー
            ErrDispMsg = "フィールド名エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoGetFieldPtr")
            Return 0
        End If

        ISEC_CoGetFieldPtr = 8

        Err.Number = 1018
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function


    ''******************************************************************************
    ''*   機能      : テキスト類印字処理を実行します。                             *
    ''*   パラメータ: 開始座標(X)             :   i_int_start_pos_x : in          *
    ''*               開始座標(Y)             :   i_int_start_pos_y : in          *
    ''*               Ｌｅｇｔｈ              :   i_lng_length : in               *
    ''*               印刷方向                :   i_int_print_land : in           *
    ''*               開始場所                :   i_int_start_place : in          *
    ''*               印刷文字                :   i_string_print_text : in        *
    ''*               結果コード              :   cowork : in                     *
    ''*   機能説明  : 印刷対象の文字列をCoSetColor, CoSetFont機能で設定された     *
    ''*             : 色,ピッチ,フォント属性で開始座標(X,Y)の位置から印刷方向に   *
    ''*             : 向かって開始場所から文字列の印字を行います。                *
    ''*   注      意:                                                            　*
    ''******************************************************************************
    Public Function ISEC_CoPrintText(ByVal sx As Integer, ByVal sy As Integer, ByVal Length As Integer, ByVal land As Integer, ByVal place As Integer, ByVal text As String, Optional ByRef wrk As Integer = 0) As Integer
        ' Draws text as a new CnText at (sx, sy), Length wide, as tall as the larger of the
        ' template's two font heights, and with no frame. land 1 to 4 picks left-to-right,
        ' top-to-bottom, right-to-left or bottom-to-top. place 1 to 4 picks left, centre, right or
        ' stretched alignment. Other values leave CnText's own defaults. Font names, sizes, bold
        ' and italic come from PVTCnText. Any CnException gives -2 and error 1019.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoPrintText")

        ISEC_CoPrintText = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                Dim Object1 As New Hos.CnDraw.Object.CnText
                Object1.StartX = sx
                Object1.StartY = sy
                ' Example: a full-width height of 40 and a half-width height of 30 give a text box
                ' 40 high, so the taller character set fits.
                If PVTCnText.ZenFontHeight > PVTCnText.HanFontHeight Then
                    Object1.Height = PVTCnText.ZenFontHeight
                Else
                    Object1.Height = PVTCnText.HanFontHeight
                End If
                ' Frame is forced off for these text objects whatever PVTFrame holds; that flag
                ' applies only to shapes.
                Object1.Frame = False
                Object1.Width = Length
                Select Case land
                    Case 1  '横書き
                        Object1.Direction = Hos.CnDraw.Constants.ConDirection.ConLeftToRight
                    Case 2  '右縦
                        Object1.Direction = Hos.CnDraw.Constants.ConDirection.ConTopToBottom
                    Case 3  '右横
                        Object1.Direction = Hos.CnDraw.Constants.ConDirection.ConRightToLeft
                    Case 4  '左縦
                        Object1.Direction = Hos.CnDraw.Constants.ConDirection.ConBottomToTop
                End Select
                Select Case place
                    Case 1
                        Object1.Alignment = Hos.CnDraw.Constants.ConAlignment.ConLeftAligned
                    Case 2
                        Object1.Alignment = Hos.CnDraw.Constants.ConAlignment.ConCenter
                    Case 3
                        Object1.Alignment = Hos.CnDraw.Constants.ConAlignment.ConRightAligned
                    Case 4
                        Object1.Alignment = Hos.CnDraw.Constants.ConAlignment.ConStrechAligned
                End Select
                Object1.Text = text
                Object1.Bold = PVTCnText.Bold
                Object1.HanFontHeight = PVTCnText.HanFontHeight
                Object1.HanFontName = PVTCnText.HanFontName
                Object1.HanFontWidth = PVTCnText.HanFontWidth
                Object1.Italic = PVTCnText.Italic
                Object1.ZenFontHeight = PVTCnText.ZenFontHeight
                Object1.ZenFontName = PVTCnText.ZenFontName
                Object1.ZenFontWidth = PVTCnText.ZenFontWidth
                PVTCnForm.Draw(Object1)
                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -2
            End Try
        End If
        'テキスト印字処理
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoPrintText = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then        ' パラメータエラー
            ErrDispMsg = "パラメータエラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintText")
            Return 0
        End If

        ISEC_CoPrintText = 8

        Err.Number = 1019
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : テキストボックス印字処理を実行します。                       *
    ''*   パラメータ: 開始座標(X)             :   i_int_start_pos_x : in          *
    ''*               開始座標(Y)             :   i_int_start_pos_y : in          *
    ''*               Ｗｉｄｔｈ              :   i_lng_length : in               *
    ''*               Ｈｅｉｇｈｔ              :   i_lng_length : in              *
    ''*               印刷方向                :   i_int_print_land : in           *
    ''*               開始場所                :   i_int_start_place : in          *
    ''*               開始場所                :   i_int_start_place : in          *
    ''*               印刷文字                :   i_string_print_text : in        *
    ''*               結果コード              :   cowork : in                     *
    ''*   機能説明  : 印刷対象の文字列をCoSetColor, CoSetFont機能で設定された     *
    ''*             : 色,ピッチ,フォント属性で開始座標(X,Y)の位置から印刷方向に   *
    ''*             : 向かって開始場所から文字列の印字を行います。                *
    ''*   注      意:                                                            　*
    ''******************************************************************************
    Public Function ISEC_CoPrintTextBox(ByVal sx As Integer, ByVal sy As Integer, ByVal Length As Integer, ByVal Height As Integer, ByVal land As Integer, ByVal place As Integer, ByVal placeV As Integer, ByVal text As String, ByRef wrk As Integer) As Integer
        ' Like ISEC_CoPrintText, but the caller sets the height and AutoLineFeed is turned on.
        ' placeV adds vertical alignment: 1 top, 2 centre, 3 bottom. The font values are copied
        ' from PVTCnText in the same way, and errors raise 1019 like the other text calls.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoPrintTextBox")

        ISEC_CoPrintTextBox = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                Dim Object1 As New Hos.CnDraw.Object.CnText
                Object1.StartX = sx
                Object1.StartY = sy
                Object1.AutoLineFeed = True
                Object1.Frame = False
                Object1.Width = Length
                Object1.Height = Height
                Select Case land
                    Case 1  '横書き
                        Object1.Direction = Hos.CnDraw.Constants.ConDirection.ConLeftToRight
                    Case 2  '右縦
                        Object1.Direction = Hos.CnDraw.Constants.ConDirection.ConTopToBottom
                    Case 3  '右横
                        Object1.Direction = Hos.CnDraw.Constants.ConDirection.ConRightToLeft
                    Case 4  '左縦
                        Object1.Direction = Hos.CnDraw.Constants.ConDirection.ConBottomToTop
                End Select
                Select Case place
                    Case 1
                        Object1.Alignment = Hos.CnDraw.Constants.ConAlignment.ConLeftAligned
                    Case 2
                        Object1.Alignment = Hos.CnDraw.Constants.ConAlignment.ConCenter
                    Case 3
                        Object1.Alignment = Hos.CnDraw.Constants.ConAlignment.ConRightAligned
                    Case 4
                        Object1.Alignment = Hos.CnDraw.Constants.ConAlignment.ConStrechAligned
                End Select
                ' placeV has no case for other values, so 0 or 4 keep CnText's default vertical
                ' alignment.
                Select Case placeV
                    Case 1  '行揃え
                        Object1.VerticalAlignment = Hos.CnDraw.Constants.ConVerticalAlignment.ConTopAligned
                    Case 3
                        Object1.VerticalAlignment = Hos.CnDraw.Constants.ConVerticalAlignment.ConBottomAligned
                    Case 2
                        Object1.VerticalAlignment = Hos.CnDraw.Constants.ConVerticalAlignment.ConCenterAligned
                End Select


                Object1.Text = text
                Object1.Bold = PVTCnText.Bold
                Object1.HanFontHeight = PVTCnText.HanFontHeight
                Object1.HanFontName = PVTCnText.HanFontName
                Object1.HanFontWidth = PVTCnText.HanFontWidth
                Object1.Italic = PVTCnText.Italic
                Object1.ZenFontHeight = PVTCnText.ZenFontHeight
                Object1.ZenFontName = PVTCnText.ZenFontName
                Object1.ZenFontWidth = PVTCnText.ZenFontWidth
                PVTCnForm.Draw(Object1)
                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -2
            End Try
        End If
        'テキスト印字処理
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoPrintTextBox = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then        ' パラメータエラー
            ErrDispMsg = "パラメータエラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintText")
            Return 0
        End If

        ISEC_CoPrintTextBox = 8

        Err.Number = 1019
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : 自動丸め込み機能付テキスト印字処理を実行します。             *
    ''*   パラメータ: 開始座標(X)             :   i_int_start_pos_x : in          *
    ''*               開始座標(Y)             :   i_int_start_pos_y : in          *
    ''*               Ｌｅｇｔｈ              :   i_lng_length : in               *
    ''*               印刷方向                :   i_int_print_land : in           *
    ''*               開始場所                :   i_int_start_place : in          *
    ''*               印刷文字                :   i_string_print_text : in        *
    ''*               結果コード              :   cowork : in                     *
    ''*   機能説明  : 印刷対象の文字列をCoSetColor, CoSetFont機能で設定された     *
    ''*             : 色,ピッチ,フォント属性で開始座標(X,Y)の位置から印刷方向に   *
    ''*             : 向かって開始場所から文字列の印字を行います。                *
    ''*   注      意: テキスト枠幅に収まるよう縮小します。                           *
    ''******************************************************************************
    Public Function ISEC_CoPrintText(ByVal sx As Integer, ByVal sy As Integer, ByVal Length As Integer, ByVal land As Integer, ByVal place As Integer, ByVal text As String, shrinkToFit As Boolean, ByRef wrk As Integer) As Integer
        ' Overload of ISEC_CoPrintText that adds shrinkToFit, copied onto the text object's
        ' ShrinkToFit property. Everything else matches the first overload: the height is the
        ' larger font height, Frame is off, the direction and alignment codes are the same, and
        ' errors raise 1019.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoPrintText")

        ISEC_CoPrintText = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                Dim Object1 As New Hos.CnDraw.Object.CnText
                Object1.StartX = sx
                Object1.StartY = sy
                If PVTCnText.ZenFontHeight > PVTCnText.HanFontHeight Then
                    Object1.Height = PVTCnText.ZenFontHeight
                Else
                    Object1.Height = PVTCnText.HanFontHeight
                End If
                Object1.Frame = False
                Object1.Width = Length
                Select Case land
                    Case 1  '横書き
                        Object1.Direction = Hos.CnDraw.Constants.ConDirection.ConLeftToRight
                    Case 2  '右縦
                        Object1.Direction = Hos.CnDraw.Constants.ConDirection.ConTopToBottom
                    Case 3  '右横
                        Object1.Direction = Hos.CnDraw.Constants.ConDirection.ConRightToLeft
                    Case 4  '左縦
                        Object1.Direction = Hos.CnDraw.Constants.ConDirection.ConBottomToTop
                End Select
                Select Case place
                    Case 1
                        Object1.Alignment = Hos.CnDraw.Constants.ConAlignment.ConLeftAligned
                    Case 2
                        Object1.Alignment = Hos.CnDraw.Constants.ConAlignment.ConCenter
                    Case 3
                        Object1.Alignment = Hos.CnDraw.Constants.ConAlignment.ConRightAligned
                    Case 4
                        Object1.Alignment = Hos.CnDraw.Constants.ConAlignment.ConStrechAligned
                End Select
                Object1.Text = text
                Object1.Bold = PVTCnText.Bold
                Object1.HanFontHeight = PVTCnText.HanFontHeight
                Object1.HanFontName = PVTCnText.HanFontName
                Object1.HanFontWidth = PVTCnText.HanFontWidth
                Object1.Italic = PVTCnText.Italic
                Object1.ZenFontHeight = PVTCnText.ZenFontHeight
                Object1.ZenFontName = PVTCnText.ZenFontName
                Object1.ZenFontWidth = PVTCnText.ZenFontWidth
                Object1.ShrinkToFit = shrinkToFit
                PVTCnForm.Draw(Object1)
                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -2
            End Try
        End If

        'テキスト印字処理
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoPrintText = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then        ' パラメータエラー
            ErrDispMsg = "パラメータエラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintText")
            Return 0
        End If

        ISEC_CoPrintText = 8

        Err.Number = 1019
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function


    ''******************************************************************************
    ''*   機能      : 直線印刷処理を実行します。                                   *
    ''*   パラメータ: フロムＸ座標            ：    i_lng_start_x_pos : in        *
    ''*               フロムＹ座標            ：    i_lng_start_y_pos : in        *
    ''*               トウＸ座標              ：    i_lng_end_x_pos : in          *
    ''*               トウＹ座標              ：    i_lng_end_y_pos : in          *
    ''*               結果コード              ：    cowork : in                   *
    ''*   機能説明  : 印刷直線を印刷する場合この機能で設定される座標の間をCoSetLine*
    ''*  機能で設定される属性で指定された線の形状に従って、CoSetColor機能で指定　* 
    ''*  された色で印刷用ジョブにセットし印刷を行います。印刷する座標はスケール *
    ''*　タイプ,ポイント原点,ピッチからレポート内での絶対座標として算出され　　*
    ''*  印刷が行われます。                                                      　*
    ''*                                                                          　*
    ''*   注      意:                                                             　*
    ''******************************************************************************
    Public Function ISEC_CoPrintLine(ByVal fx As Integer, ByVal fy As Integer, ByVal tx As Integer, ByVal ty As Integer, Optional ByRef wrk As Integer = 0) As Integer
        ' Draws a straight line between the two points with the stored style, width and
        ' transparency flag; the fill pattern and frame flag are not involved. A CnException gives
        ' -3 and error 1020.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoPrintLine")

        ISEC_CoPrintLine = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                Dim Object1 As New Hos.CnDraw.Object.CnLine(fx, fy, tx, ty)
                Object1.LineStyle = PVTLineStyle
                Object1.LineWidth = PVTLineWidth
                Object1.Transparent = PVTTransparent

                PVTCnForm.Draw(Object1)

                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        '直線印刷
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoPrintLine = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -3 Then
            ErrDispMsg = "描画エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintLine")
            Return 0
        End If

        ISEC_CoPrintLine = 8

        Err.Number = 1020
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : 四角印刷処理を実行します。                                   *
    ''*   パラメータ: フロムＸ座標            ：    i_lng_start_x_pos : in        *
    ''*               フロムＹ座標            ：    i_lng_start_y_pos : in        *
    ''*               トウＸ座標              ：    i_lng_end_x_pos : in          *
    ''*               トウＹ座標              ：    i_lng_end_y_pos : in          *
    ''*               カド丸サイズ            :     i_int_round : in              *
    ''*               結果コード              ：    cowork : in                   *
    ''*   機能説明  : 印刷四角の枠線を印刷する場合この機能で設定される座標の間を  *
    ''*             : CoSetLine機能で設定される属性で指定された線の形状に従って、 *
    ''*             : CoSetColor機能で指定された色で印刷用ジョブにセットし印刷を行*
    ''*             : います。印刷する座標はスケールタイプ,ポイント原点,ピッチか  *
    ''*             : らレポート内での絶対座標として算出され印刷が行われます。     *
    ''*             : 又本機能にて図形の対角座標を指定した場合、フロム座標からトウ *
    ''*             :座標に向かい四角が作図されます。                             * 
    ''*             : 図形の作図は始点座標と終点座標を結ぶ線を対角として指定された*
    ''*             : 印刷指示属性（直線の太さ、色、塗りつぶしパターン）に従い      *
    ''*             : （印刷機能中なし）四角を描画します。                         *
    ''******************************************************************************
    Public Function ISEC_CoPrintBox(ByVal fx As Integer, ByVal fy As Integer, ByVal tx As Integer, ByVal ty As Integer, ByVal round As Integer, ByRef wrk As Integer) As Integer
        ' Draws a rectangle from corner (fx, fy) with width tx - fx and height ty - fy, passing
        ' round to CnBox as the last argument. It applies every stored attribute: fill pattern,
        ' line style and width, transparency and frame. Example: (100, 50) to (400, 250) gives
        ' width 300 and height 200. If the second point lies left of or above the first, the
        ' negative width or height is passed on unchanged. Errors raise 1021.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoPrintBox")

        ISEC_CoPrintBox = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                Dim Object1 As New Hos.CnDraw.Object.CnBox(fx, fy, tx - fx, ty - fy, round)
                Object1.FillPattern = PVTPattern
                Object1.LineStyle = PVTLineStyle
                Object1.LineWidth = PVTLineWidth
                Object1.Transparent = PVTTransparent
                Object1.Frame = PVTFrame

                PVTCnForm.Draw(Object1)

                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        '四角印刷処理
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoPrintBox = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -3 Then
            ErrDispMsg = "描画エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintBox")
            Return 0
        End If

        ISEC_CoPrintBox = 8

        Err.Number = 1021
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : 円印刷処理を実行します。                                     *
    ''*   パラメータ: フロムＸ座標            ：    i_lng_start_x_pos : in        *
    ''*               フロムＹ座標            ：    i_lng_start_y_pos : in        *
    ''*               トウＸ座標              ：    i_lng_end_x_pos : in          *
    ''*               トウＹ座標              ：    i_lng_end_y_pos : in          *
    ''*               結果コード              ：    cowork : in                   *
    ''*   機能説明  : 印刷円の枠線を印刷する場合この機能で設定される座標の間をCo  *
    ''*             : SetLine機能で設定される属性で指定された線の形状に従って、   *
    ''*             : Co SetColor機能で指定された色で印刷用ジョブにセットし印刷    *
    ''*             : を行います。印刷する座標はスケールタイプ,ポイント原点,ピッ  *
    ''*             : チからレポート内での絶対座標として算出され印刷が行われます。 *
    ''*             : 又本機能にてフロムＸ座標からフロムＹ座境にトウＸ座標から     *
    ''*             : トウＹ座標が対角となる長方形を作成し長方形内部にフィットす  *
    ''*             : る楕円を描画します。                                         *
    ''******************************************************************************
    Public Function ISEC_CoPrintCircle(ByVal fx As Integer, ByVal fy As Integer, ByVal tx As Integer, ByVal ty As Integer, ByRef wrk As Integer) As Integer
        ' Turns the bounding rectangle into a centre and two radii for CnCircle: the centre is at
        ' the midpoints, and the radii are half the absolute spans. Example: (100, 100) to (300,
        ' 200) gives centre (200, 150), X radius 100 and Y radius 50; swapping the corners gives
        ' the same values because of Math.Abs. The stored fill, line, transparency and frame
        ' settings apply, and errors raise 1022.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoPrintCircle")

        ISEC_CoPrintCircle = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                Dim Object1 As New Hos.CnDraw.Object.CnCircle((fx + tx) / 2, (fy + ty) / 2, Math.Abs(tx - fx) / 2, Math.Abs(ty - fy) / 2)
                Object1.FillPattern = PVTPattern
                Object1.LineStyle = PVTLineStyle
                Object1.LineWidth = PVTLineWidth
                Object1.Transparent = PVTTransparent
                Object1.Frame = PVTFrame

                PVTCnForm.Draw(Object1)

                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        '円印刷処理
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoPrintCircle = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -3 Then
            ErrDispMsg = "描画エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintCircle")
            Return 0
        End If

        ISEC_CoPrintCircle = 8

        Err.Number = 1022
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : 円弧印刷処理を実行します。                                   *
    ''*   パラメータ: フロムＸ座標            ：    i_lng_start_x_pos : in        *
    ''*               フロムＹ座標            ：    i_lng_start_y_pos : in        *
    ''*               トウＸ座標              ：    i_lng_end_x_pos : in          *
    ''*               トウＹ座標              ：    i_lng_end_y_pos : in          *
    ''*               スタートＸ座標          ：    i_lng_strt_x_pos : in         * 
    ''*               スタートＹ座標          ：    i_lng_strt_y_pos : in         *
    ''*               エンドＸ座標            ：    i_lng_end_x_pos : in          * 
    ''*               エンドＹ座標            ：    i_lng_end_y_pos : in          *
    ''*               回転方向                ：    i_int_rot : in                *
    ''*               結果コード              ：    cowork : in                   *
    ''*   機能説明  : Co SetLine機能で設定される属性で指定された線の形状、Co Set *
    ''*             : Color機能で指定された色で楕円周上の指定された円弧を印字する *
    ''*             : 関数です。                                                   *
    ''*             : 印刷する座標はスケールタイプ,ポイント原点,ピッチからレポー *
    ''*             : ト内での絶対座標として算出され印刷が行われます。             *
    ''*             : 円の作図は始点座標と終点座標を結ぶ線を対角として指定された座 *
    ''*             : 標を含む長方形の内側に楕円を作図します。作図された楕円周上の*
    ''*             : 円弧が作図されます。                                         *
    ''******************************************************************************
    Public Function ISEC_CoPrintArc(ByVal fx As Integer, ByVal fy As Integer, ByVal tx As Integer, ByVal ty As Integer, ByVal sx As Integer, ByVal sy As Integer, ByVal ex As Integer, ByVal ey As Integer, ByRef wrk As Integer) As Integer
        ' Draws an arc of the ellipse fitted to the rectangle (fx, fy)-(tx, ty), running from the
        ' direction of (sx, sy) to the direction of (ex, ey) as seen from the centre. Angles are
        ' passed in hundredths of a degree, from 0 to 36000. ISEC_CoPrintChord and ISEC_CoPrintPie
        ' repeat this computation and differ only in the ConArcType given to CnArc and in their
        ' error numbers 1024 and 1025, so a change here normally belongs in all three.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoPrintArc")

        ISEC_CoPrintArc = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                Dim Object1 As New Hos.CnDraw.Object.CnArc(Hos.CnDraw.Constants.ConArcType.ConArc)

                ' The centre is held as a Long, so the halved sum is rounded to even: (0 + 101) /
                ' 2 = 50.5 becomes 50, while (0 + 103) / 2 = 51.5 becomes 52.
                Dim longDev_X As Long = (fx + tx) / 2
                Dim longDev_Y As Long = (fy + ty) / 2
                Dim longStart_Angle As Long
                Dim longEnd_Angle As Long
                ' A start point straight above or below the centre is handled without Atan2. A
                ' larger y than the centre gives 9000; otherwise the result is 27000, including a
                ' point that coincides with the centre.
                If sx - longDev_X = 0 Then
                    If sy > longDev_Y Then
                        longStart_Angle = 90 * 100
                    Else
                        longStart_Angle = 270 * 100
                    End If
                Else
                    ' Atan2 returns radians between -pi and pi; converting to degrees and
                    ' multiplying by 100 gives -18000 to 18000, and negative results get 36000
                    ' added. Example with centre (100, 100): start (200, 200) gives 4500, (0, 100)
                    ' gives 18000, and (200, 0) gives -4500, which becomes 31500.
                    longStart_Angle = Math.Atan2(sy - longDev_Y, sx - longDev_X) * 180 / Math.PI * 100
                    If longStart_Angle < 0 Then
                        longStart_Angle = longStart_Angle + 360 * 100
                    End If
                End If
                '2019/01/04　エンドとスタートの座標が不正（正しくは、エンドＸとスタートＸ、エンドＹとスタートＹ）
                If ex - longDev_X = 0 Then
                    If ey > longDev_Y Then
                        longEnd_Angle = 90 * 100
                    Else
                        longEnd_Angle = 270 * 100
                    End If
                Else
                    ' The end angle follows the same rules as the start angle, applied to (ex, ey)
                    ' and the same rounded centre.
                    longEnd_Angle = Math.Atan2(ey - longDev_Y, ex - longDev_X) * 180 / Math.PI * 100
                    If longEnd_Angle < 0 Then
                        longEnd_Angle = longEnd_Angle + 360 * 100
                    End If
                End If

                Object1.CenterX = longDev_X
                Object1.CenterY = longDev_Y
                Object1.StartAngle = longStart_Angle
                Object1.EndAngle = longEnd_Angle
                ' The X radius is measured from the rounded centre to tx, and the Y radius from fy
                ' to the centre. Example: fx 0, tx 101 gives centre 50 and X radius 51.
                Object1.RadiusX = Math.Abs(tx - longDev_X)
                Object1.RadiusY = Math.Abs(longDev_Y - fy)
                Object1.FillPattern = PVTPattern
                Object1.LineStyle = PVTLineStyle
                Object1.LineWidth = PVTLineWidth
                Object1.Transparent = PVTTransparent
                Object1.Frame = PVTFrame

                PVTCnForm.Draw(Object1)

                rtn = 0
            Catch ex2 As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        '円弧印字処理
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoPrintArc = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -3 Then
            ErrDispMsg = "描画エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintArc")
            Return 0
        End If

        ISEC_CoPrintArc = 8

        Err.Number = 1023
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : 弓形印刷処理を実行します。                                   *
    ''*   パラメータ: フロムＸ座標            ：    i_lng_start_x_pos : in        *
    ''*               フロムＹ座標            ：    i_lng_start_y_pos : in        *
    ''*               トウＸ座標              ：    i_lng_end_x_pos : in          *
    ''*               トウＹ座標              ：    i_lng_end_y_pos : in          *
    ''*               スタートＸ座標          ：    i_lng_strt_x_pos : in         * 
    ''*               スタートＹ座標          ：    i_lng_strt_y_pos : in         *
    ''*               エンドＸ座標            ：    i_lng_end_x_pos : in          * 
    ''*               エンドＹ座標            ：    i_lng_end_y_pos : in          *
    ''*               結果コード              ：    cowork : in                   *
    ''*   機能説明  : Co SetLine機能で設定される属性で指定された線の形状、Co Set *
    ''*             : Color機能で指定された色で楕円周上の円弧を印字し、始点座標と *
    ''*             : 終点座標を直線で結ぶ関数です。円弧の作図はオーバーロードで  *
    ''*             : 作成される、2つの座標を直線で結びその間の領域を塗りつぶし *
    ''*             : 図形を描画します。                                         * 
    ''******************************************************************************
    Public Function ISEC_CoPrintChord(ByVal fx As Integer, ByVal fy As Integer, ByVal tx As Integer, ByVal ty As Integer, ByVal sx As Integer, ByVal sy As Integer, ByVal ex As Integer, ByVal ey As Integer, ByRef wrk As Integer) As Integer
        ' Same centre, angle and radius computation as ISEC_CoPrintArc, with ConChord as the arc
        ' type, so the figure is a chord: the arc plus the straight line joining its ends, filled
        ' with the stored pattern. Errors raise 1024.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoPrintChord")

        ISEC_CoPrintChord = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                Dim Object1 As New Hos.CnDraw.Object.CnArc(Hos.CnDraw.Constants.ConArcType.ConChord)

                Dim longDev_X As Long = (fx + tx) / 2
                Dim longDev_Y As Long = (fy + ty) / 2
                Dim longStart_Angle As Long
                Dim longEnd_Angle As Long
                If sx - longDev_X = 0 Then
                    If sy > longDev_Y Then
                        longStart_Angle = 90 * 100
                    Else
                        longStart_Angle = 270 * 100
                    End If
                Else
                    longStart_Angle = Math.Atan2(sy - longDev_Y, sx - longDev_X) * 180 / Math.PI * 100
                    If longStart_Angle < 0 Then
                        longStart_Angle = longStart_Angle + 360 * 100
                    End If
                End If
                '2019/01/04　エンドとスタートの座標が不正（正しくは、エンドＸとスタートＸ、エンドＹとスタートＹ）
                If ex - longDev_X = 0 Then
                    If ey > longDev_Y Then
                        longEnd_Angle = 90 * 100
                    Else
                        longEnd_Angle = 270 * 100
                    End If
                Else
                    longEnd_Angle = Math.Atan2(ey - longDev_Y, ex - longDev_X) * 180 / Math.PI * 100
                    If longEnd_Angle < 0 Then
                        longEnd_Angle = longEnd_Angle + 360 * 100
                    End If
                End If

                Object1.CenterX = longDev_X
                Object1.CenterY = longDev_Y
                Object1.StartAngle = longStart_Angle
                Object1.EndAngle = longEnd_Angle
                Object1.RadiusX = Math.Abs(tx - longDev_X)
                Object1.RadiusY = Math.Abs(longDev_Y - fy)
                Object1.FillPattern = PVTPattern
                Object1.LineStyle = PVTLineStyle
                Object1.LineWidth = PVTLineWidth
                Object1.Transparent = PVTTransparent
                Object1.Frame = PVTFrame

                PVTCnForm.Draw(Object1)

                rtn = 0
            Catch ex2 As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        '弓形処理
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoPrintChord = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -3 Then
            ErrDispMsg = "描画エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintChord")
            Return 0
        End If

        ISEC_CoPrintChord = 8

        Err.Number = 1024
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : 扇形印刷処理を実行します。                                   *
    ''*   パラメータ: フロムＸ座標            ：    i_lng_start_x_pos : in        *
    ''*               フロムＹ座標            ：    i_lng_start_y_pos : in        *
    ''*               トウＸ座標              ：    i_lng_end_x_pos : in          *
    ''*               トウＹ座標              ：    i_lng_end_y_pos : in          *
    ''*               スタートＸ座標          ：    i_lng_strt_x_pos : in         * 
    ''*               スタートＹ座標          ：    i_lng_strt_y_pos : in         *
    ''*               エンドＸ座標            ：    i_lng_end_x_pos : in          * 
    ''*               エンドＹ座標            ：    i_lng_end_y_pos : in          *
    ''*               結果コード              ：    cowork : in                   *
    ''*   機能説明  : Co SetLine機能で設定される属性で指定された線の形状、Co Set *
    ''*             : Color機能で指定された色で楕円周上の円弧を印字し、始点座標と *
    ''*             : 終点座標を直線で結ぶ関数です。円弧の作図はオーバーロードで  *
    ''*             : 作成される、2つの座標を直線で結びその間の領域を塗りつぶし *
    ''*             : 図形を描画します。                                         * 
    ''******************************************************************************
    Public Function ISEC_CoPrintPie(ByVal fx As Integer, ByVal fy As Integer, ByVal tx As Integer, ByVal ty As Integer, ByVal sx As Integer, ByVal sy As Integer, ByVal ex As Integer, ByVal ey As Integer, ByRef wrk As Integer) As Integer
        ' Same computation as ISEC_CoPrintArc, with ConPie as the arc type, so the figure is the
        ' sector bounded by the arc and the two radii to its ends, filled with the stored pattern.
        ' Errors raise 1025.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoPrintPie")

        ISEC_CoPrintPie = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                Dim Object1 As New Hos.CnDraw.Object.CnArc(Hos.CnDraw.Constants.ConArcType.ConPie)

                Dim longDev_X As Long = (fx + tx) / 2
                Dim longDev_Y As Long = (fy + ty) / 2
                Dim longStart_Angle As Long
                Dim longEnd_Angle As Long
                If sx - longDev_X = 0 Then
                    If sy > longDev_Y Then
                        longStart_Angle = 90 * 100
                    Else
                        longStart_Angle = 270 * 100
                    End If
                Else
                    longStart_Angle = Math.Atan2(sy - longDev_Y, sx - longDev_X) * 180 / Math.PI * 100
                    If longStart_Angle < 0 Then
                        longStart_Angle = longStart_Angle + 360 * 100
                    End If
                End If
                '2019/01/04　エンドとスタートの座標が不正（正しくは、エンドＸとスタートＸ、エンドＹとスタートＹ）
                If ex - longDev_X = 0 Then
                    If ey > longDev_Y Then
                        longEnd_Angle = 90 * 100
                    Else
                        longEnd_Angle = 270 * 100
                    End If
                Else
                    longEnd_Angle = Math.Atan2(ey - longDev_Y, ex - longDev_X) * 180 / Math.PI * 100
                    If longEnd_Angle < 0 Then
                        longEnd_Angle = longEnd_Angle + 360 * 100
                    End If
                End If

                Object1.CenterX = longDev_X
                Object1.CenterY = longDev_Y
                Object1.StartAngle = longStart_Angle
                Object1.EndAngle = longEnd_Angle
                Object1.RadiusX = Math.Abs(tx - longDev_X)
                Object1.RadiusY = Math.Abs(longDev_Y - fy)
                Object1.FillPattern = PVTPattern
                Object1.LineStyle = PVTLineStyle
                Object1.LineWidth = PVTLineWidth
                Object1.Transparent = PVTTransparent
                Object1.Frame = PVTFrame

                PVTCnForm.Draw(Object1)

                rtn = 0
            Catch ex2 As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        '扇形印刷処理
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoPrintPie = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -3 Then
            ErrDispMsg = "描画エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintPie")
            Return 0
        End If

        ISEC_CoPrintPie = 8

        Err.Number = 1025
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : 図形印刷処理を実行します。                                   *
    ''*   パラメータ: 座標の個数              ：    i_int_count : in              *
    ''*               座標列のポインタ        ：    i_int_shape_points : in       *
    ''*               結果コード              ：    cowork : in                   *
    ''*   機能説明  : Co SetLine機能で設定される属性で指定された線の形状、Co Set *
    ''*             : Color機能で指定された色で座標列で指定される座標を結ぶ      *
    ''*             : 直線を作図し、始点座標と終点座標を直線で結びその間の領域を *
    ''*             : Co setPattern機能で指定された塗りつぶしパターンで塗りつ   *
    ''*             : 図形を描画します。                                         * 
    ''*   注意      : 座標列のポインタはカウント値を含む形にします。               *
    ''******************************************************************************
    Public Function ISEC_CoPrintPolygon(ByVal pcount As Integer, ByRef XYPTR() As Integer, ByRef wrk As Integer) As Integer
        ' Draws the pcount points taken from XYPTR, using the stored fill pattern, line style and
        ' line width. Errors raise 1026.
        Dim rtn As Short

        ' Point wx is read from XYPTR(2 × wx) and XYPTR(2 × wx + 1), so XYPTR needs at least 2 ×
        ' pcount elements. A shorter array raises an index exception, which is not a CnException
        ' and is not turned into a result code. pcount = 0 passes an empty point array to
        ' CnPolygon.
        GBLDebugTrace.ZZEnt("ISEC_CoPrintPolygon")

        ISEC_CoPrintPolygon = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                ' VB array bounds are upper bounds, so Points(pcount - 1) holds the pcount points.
                ' With pcount = 3, three points are read from XYPTR(0) to XYPTR(5).
                Dim Points(pcount - 1) As System.Drawing.Point
                Dim wx As Integer
                For wx = 0 To pcount - 1
                    Points(wx) = New System.Drawing.Point(XYPTR(wx * 2), XYPTR(wx * 2 + 1))
                Next
                ' Only the fill pattern, line style and line width are copied; transparency and
                ' frame are left at CnPolygon's own values.
                Dim Object1 As New Hos.CnDraw.Object.CnPolygon(Hos.CnDraw.Constants.ConPolyType.ConPolygon, Points)
                Object1.FillPattern = PVTPattern
                Object1.LineStyle = PVTLineStyle
                Object1.LineWidth = PVTLineWidth

                PVTCnForm.Draw(Object1)

                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        '図形の印刷処理
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoPrintPolygon = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then
            ErrDispMsg = "メモリ確保エラー"
        ElseIf rtn = -3 Then
            ErrDispMsg = "描画エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintPolygon")
            Return 0
        End If

        ISEC_CoPrintPolygon = 8

        Err.Number = 1026
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : 画像ビットマップ印刷処理処理を実行します。                   *
    ''*   パラメータ: スタートＸ座標          ：    i_lng_strt_x_pos : in         * 
    ''*               スタートＹ座標          ：    i_lng_strt_y_pos : in         *
    ''*               ビットマップ名          ：    LPTSTR : in                   *
    ''*               結果コード              ：    cowork : in                   *
    ''******************************************************************************
    Public Function ISEC_CoPrintImage(ByVal imgDpi As Integer, ByVal sx As Integer, ByVal sy As Integer, ByVal fname As String, ByRef wrk As Integer) As Integer
        ' Draws the image file fname at (sx, sy), sized from its pixel dimensions and the caller's
        ' imgDpi. The Bitmap is opened only to read width and height, and it is disposed before
        ' CnImage is given the same file name. Only a CnException is mapped to -3 and error 1027.
        ' imgDpi = 0 makes the size infinite, and the CInt conversion then throws an overflow
        ' exception that passes to the caller.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoPrintImage")

        ISEC_CoPrintImage = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                Dim tempFile As New Bitmap(fname)
                Dim loc As New Drawing.Point(sx, sy)
                ' The size is pixels / imgDpi × 2540 on each axis. Example: a 600 × 300 pixel
                ' image at imgDpi 300 becomes 5080 × 2540.
                Dim siz As New Drawing.Size(CInt(tempFile.Width / imgDpi * 2540), CInt(tempFile.Height / imgDpi * 2540))
                tempFile.Dispose()
                Dim Object1 As New Hos.CnDraw.Object.CnImage(fname, loc, siz)
                Object1.StartX = sx
                Object1.StartY = sy
                Object1.Visible = True

                PVTCnForm.Draw(Object1)

                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        'ビットマップ印刷処理
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoPrintImage = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then
            ErrDispMsg = "パラメータエラー"
        ElseIf rtn = -3 Or rtn = -4 Or rtn = -5 Or rtn = -6 Or rtn = -7 Then
            ErrDispMsg = "描画エラー"
        ElseIf rtn = -8 Then
            ErrDispMsg = "不正なファイル形式"
        ElseIf rtn = -10 Then
            ErrDispMsg = "テンポラリファイル作成エラー"
        ElseIf rtn = -11 Then
            ErrDispMsg = "ＴＩＦＦファイル変換エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintImage")
            Return 0
        End If

        ISEC_CoPrintImage = 8

        Err.Number = 1027
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : 画像データ印刷処理処理を実行します。                         *
    ''*   パラメータ: データフィールド名        ：    LPTSTR : in                 *
    ''*               ビットマップ名            ：    LPTSTR : in                 *
    ''*               結果コード                ：    cowork : in                 *
    ''******************************************************************************
    Public Function ISEC_CoPrintImageField(ByVal datafield As String,
                                            ByVal fname As String, ByRef wrk As Integer) As Integer
        ' Loads fname into the image field named datafield through LoadDataFile. A failed lookup
        ' gives -3 and a failed load gives -4; both raise 1035. Unlike ISEC_CoPrintDataField, the
        ' field name is not included in the message.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoPrintImageField")

        ISEC_CoPrintImageField = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                Dim tmpObj As Hos.CnDraw.Object.CnImageField = CType(PVTCnForm.CnObjects(datafield), Hos.CnDraw.Object.CnImageField)

                Try
                    tmpObj.LoadDataFile(fname)
                    rtn = 0
                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -4
                End Try
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If


        'ビットマップ印刷処理 
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoPrintImageField = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then
            ErrDispMsg = "パラメータエラー"
        ElseIf rtn = -3 Then
            ErrDispMsg = "フィールド名称未定義"
        ElseIf rtn = -4 Then
            ErrDispMsg = "描画エラー"
        ElseIf rtn = -10 Then
            ErrDispMsg = "テンポラリファイル作成エラー"
        ElseIf rtn = -11 Then
            ErrDispMsg = "ＴＩＦＦファイル変換エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintImageField")
            Return 0
        End If

        ISEC_CoPrintImageField = 8

        Err.Number = 1035
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : 文字列設定処理を実行します                                   *
    ''*   パラメータ: format control string   ：     i_string_format_control : in *
    ''*               格納変数アドレス        ：     LPTSTR : in *
    ''*               結果コード              ：    cowork : in                   *
    ''*   機能説明  : intの設定コマンドは、１度に設定できるのは1種のみであるが、文*
    ''*             : 字列は、１種類とは限らない。                                 *
    ''*             : また、文字列をテンポラリエリアに自分で保存するのかは、個々で *
    ''*             : 決めて欲しい。 ～３．１～                                    *
    ''*　注　意　　：　文字列の設定には、以下のものがある。                       *
    ''*             102：実行環境の一時格納場所指定                               *
    ''*             1000：実行時の定型フォームテンプレート格納場所指定            *
    ''*             1001：ドキュメントテンプレート格納場所指定                    *
    ''******************************************************************************
    Public Function ISEC_CoSetString(ByVal kubun As Integer, ByVal param As String, Optional ByRef wrk As Integer = 0) As Integer
        ' Sets engine-wide paths by kind number: 102 sets WorkPath, 1000 FormPath and 1001
        ' DocumentPath. Kinds 6 and 101 are accepted with no effect, and anything else gives -2. A
        ' job and an open form are required, so these paths can change only after ISEC_COINIT has
        ' opened its first template. ISEC_COTerm does not reset them. Errors raise 1010.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoSetString")

        ISEC_CoSetString = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            'ページ　6
            Select Case kubun
                Case 6
                    rtn = 0
                Case 101
                    rtn = 0
                Case 102
                    Try
                        ' 実行環境の一時格納場所指定 
                        PVTCnDraw.WorkPath = param
                        rtn = 0
                    Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                        rtn = -3
                    End Try
                Case 1000
                    Try
                        ' 実行時の定型フォームテンプレート格納場所指定 
                        PVTCnDraw.FormPath = param
                        rtn = 0
                    Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                        rtn = -3
                    End Try
                Case 1001
                    Try
                        ' ドキュメントテンプレート格納場所指定（イメージ定型格納場所）
                        PVTCnDraw.DocumentPath = param
                        rtn = 0
                    Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                        rtn = -3
                    End Try
                Case Else
                    rtn = -2
            End Select
        End If
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoSetString = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then
            ErrDispMsg = "インデックスエラー"
        ElseIf rtn = -3 Then
            ErrDispMsg = "データエラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoSetString")
            Return 0
        End If
        ISEC_CoSetString = 8

        Err.Number = 1010
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function


    ''******************************************************************************
    ''*   機能      : 印刷処理で発生しているエラーかチェックする処理を実行します。 *
    ''*   パラメータ: 結果コード             ：    cowork : in                     *
    ''*   機能説明  : エラー発生の有無を返します。                                 *
    ''*             : True ：印刷処理エラー発生                                    *
    ''*             : False：印刷処理エラー発生せず                                *
    ''*   注      意:                                                             *
    ''******************************************************************************
    Public Function ISEC_CoReport_CHKERR() As Boolean
        ' Reports whether the pending Err object holds one of this class's errors: a number above
        ' 1000 and a source equal to PVTCONSTERRSOURCE. Every error this class raises with that
        ' source uses a number from 1001 to 1051, so each of them passes. Err is only read here,
        ' never cleared.
        GBLDebugTrace.ZZEnt("ISEC_CoReport_CHKERR")

        ISEC_CoReport_CHKERR = False

        If Err.Number > 1000 And Err.Source = PVTCONSTERRSOURCE Then
            ISEC_CoReport_CHKERR = True
        End If

        GBLDebugTrace.ZZExit("ISEC_CoReport_CHKERR")
    End Function

    ''******************************************************************************
    ''*   機能      : 印刷または画面プレビューを実行します。                       *
    ''*   パラメータ: 結果コード             ：    cowork : in                     *
    ''*   機能説明  : フォームテンプレートオブジェクトに定義された内容を基に印刷を *
    ''*             : 行います。                                                   *
    ''*             :  画面上でのプレビュー表示を行います。                        *
    ''*   注      意:                                                             *
    ''*                                                                           *
    ''*令和　１　　　５月２３日　プリンタ制御エラー　追加                       *
    ''******************************************************************************
    Public Function ISEC_CoPrintOut(Optional ByRef wrk As Integer = 0) As Integer
        ' Calls PrintOut on the open form. A job and a form are required, otherwise -1. Any
        ' CnException gives -7 and raises 1006 with the unidentified-error message.
        Dim rtn As Integer

        GBLDebugTrace.ZZEnt("ISEC_CoPrintOut")

        ISEC_CoPrintOut = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                PVTCnForm.PrintOut()

                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -7
            End Try
        End If


        ' 印刷処理を行う
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoPrintOut = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -5 Then        ' スプール用ディスク容量不足
            ErrDispMsg = "スプール用ディスク容量不足 "
        ElseIf rtn = -6 Then        ' スプール用メモリ不足
            ErrDispMsg = "スプール用メモリ不足"
        ElseIf rtn = -7 Then        ' 特定できないエラー 
            ErrDispMsg = "特定できないエラー "
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_COPrintOut")
            Return 0
        End If

        ISEC_CoPrintOut = 8

        Err.Number = 1006       'エラー番号
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : 画面上でユーザが中断要求を出した場合は、Ｃ／Ｏレポートサブシ *
    ''*             : ステムの終了処理を実行します。　                             *
    ''*   パラメータ: 結果コード             ：    cowork : in                     *
    ''*   機能説明  : CoAbort機能を実行後終了します。                             *
    ''*   注      意:                                                             *
    ''******************************************************************************
    Public Function ISEC_ExceptionTerm(Optional ByRef Cowork As Integer = 0) As Integer
        ' Cleanup for an interrupted report. It aborts the job only when PVTCoInitFlag shows that
        ' an init succeeded and no term or abort has succeeded since. The ErrorHandler label is
        ' also the normal exit, so both paths trace the exit. If ISEC_CoAbort raises, control
        ' jumps to the handler: the flag reset is skipped, the error goes no further, and the
        ' result stays 0.
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZEnt("ISEC_ExceptionTerm")

        ISEC_ExceptionTerm = 0

        If PVTCoInitFlag = True Then
            ISEC_ExceptionTerm = ISEC_CoAbort(Cowork)
            PVTCoInitFlag = False       ' CoInit処理未実行フラグオン
        End If

ErrorHandler:
        GBLDebugTrace.ZZExit("ISEC_ExceptionTerm")
    End Function

    ''******************************************************************************
    ''*   機能      : レイヤー表示処理　                                           *
    ''*   パラメータ: C_Lp_Layers:J_Lp_Layers:レイヤー名                             *
    ''*             : mode :  ビジブルプロパティ                                   *
    ''*   機能説明  : 　                                                           *
    ''*   注      意:                                                             *
    ''******************************************************************************
    Public Function ISEC_CoLayerVisible(ByVal layer As String, ByVal mode As Boolean) As Integer
        ' Sets VisibleAtPrint of the named layer on the open form to mode. A missing job gives -1
        ' and a missing form -2. A CnException while setting the property gives -3, and one during
        ' the lookup gives -4. All of them raise 1040, a number ISEC_CoPrintDataVisible and
        ' ISEC_CoPrintControl also use.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoLayerVisible")

        ISEC_CoLayerVisible = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -2
        Else
            Try
                ' The nested Try separates a failed layer lookup (outer catch) from a failed
                ' property assignment (inner catch).
                Dim tmpObj As Hos.CnDraw.CnLayer = PVTCnForm.CnLayers(layer)

                Try
                    tmpObj.VisibleAtPrint = mode
                    rtn = 0
                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -3
                End Try
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -4
            End Try
        End If

        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoLayerVisible = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then
            ErrDispMsg = "フォームファイル未オープン"
        ElseIf rtn = -3 Then
            ErrDispMsg = "設定エラー"
        ElseIf rtn = -4 Then
            ErrDispMsg = "レイヤ名エラー "
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoLayerVisible")
            Return 0
        End If

        ISEC_CoLayerVisible = 8

        Err.Number = 1040       'エラー番号
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : レイヤー座標シフト処理　                                     *
    ''*   パラメータ: C_Lp_Layers:J_Lp_Layers:レイヤー名                             *
    ''*             :   X座標                                                      *
    ''*             :   Y座標                                                      *
    ''*   機能説明  : 　                                                           *
    ''*   注      意:                                                             *
    ''******************************************************************************
    Public Function ISEC_CoLayerShiftPos(ByVal layer As String, ByVal X As Integer, ByVal Y As Integer) As Integer
        ' Sets OffsetX and OffsetY of the named layer on the open form to X and Y. A lookup
        ' CnException gives -7 and a property CnException gives -3. If OffsetX is accepted but
        ' OffsetY throws, the X change stays in place. Errors raise 1041.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoLayerShiftPos")

        ISEC_CoLayerShiftPos = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -2
        Else
            Try
                Dim tmpObj As Hos.CnDraw.CnLayer = PVTCnForm.CnLayers(layer)

                Try
                    tmpObj.OffsetX = X
                    tmpObj.OffsetY = Y
                    rtn = 0
                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -3
                End Try
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -7
            End Try
        End If

        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoLayerShiftPos = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then
            ErrDispMsg = "フォームファイル未オープン"
        ElseIf rtn = -3 Then
            ErrDispMsg = "設定エラー"
        ElseIf rtn = -7 Then
            ErrDispMsg = "レイヤ名エラー "
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoLayerShiftPos")
            Return 0
        End If

        ISEC_CoLayerShiftPos = 8

        Err.Number = 1041       'エラー番号
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : 印刷プレビューの準備を行います。                             *
    ''*             : 通常使うプリンタがPDF等の場合、他のプリンタに切り替えます。  *
    ''*   注      意: プレビュー中にプリンタが変わってしまわないように            *
    ''******************************************************************************
    Public Function ISEC_CoPreviewReady() As Integer
        ' Prepares an on-screen preview. If the default printer's name contains PDF or the second
        ' marker tested below, it switches to the first listed printer whose name has neither
        ' marker and no FAX in any letter case, and saves the original name for
        ' ISEC_CoPreviewFinish. The switch goes through ISEC_CoSetPrinter, which refuses while a
        ' job or form exists, so this must run before ISEC_COINIT. If no printer qualifies, the
        ' printer is left alone and the call returns 0.
        GBLDebugTrace.ZZEnt("ISEC_CoPreviewReady")

        ISEC_CoPreviewReady = 0

        ' Printer starts empty, so when no printer was resolved the marker tests find nothing and
        ' no switch is attempted.
        Dim Printer As String = ""
        Dim errCode As Short
        errCode = ISEC_CoGetPrinter(Printer)

        Dim ErrDispMsg As String = ""
        If errCode = -3 Then
            ErrDispMsg = "設定エラー"
        ElseIf errCode = -4 Then
            ErrDispMsg = "インスタンス作成エラー "
        End If

        If errCode >= 0 Then
            Dim i As Short
            Dim tmpPrinter As String
            ' Example: a default printer named "Office PDF" is replaced by the first listed
            ' printer that is not a PDF, marker or fax device; a default named "Office Laser" is
            ' kept as it is.
            If InStr(1, Printer, "PDF") > 0 Or InStr(1, Printer, "Acrobat") > 0 Then
                '通常使うプリンタがPDFやアクロバットなら他のプリンタを探す
                For i = 0 To PVTCnDraw.CnPrinters.Count - 1
                    tmpPrinter = PVTCnDraw.CnPrinters.Item(i).PrinterName
                    If InStr(1, tmpPrinter, "PDF") = 0 And
                       InStr(1, tmpPrinter, "Acrobat") = 0 And
                       InStr(1, UCase(tmpPrinter), "FAX") = 0 Then
                        '印刷プレビュー実行中印刷プレビューでプリンタが切り替わらないように
                        PVTSavePrinterName = Printer '印刷プレビュー用　通常のプリンタ名 
                        ' Saving the default name just above, before the switch, lets
                        ' ISEC_CoPreviewFinish restore it.
                        Printer = tmpPrinter
                        errCode = ISEC_CoSetPrinter(Printer)

                        If errCode = -1 Then
                            ErrDispMsg = "初期化済エラー"
                        ElseIf errCode = -2 Then
                            ErrDispMsg = "プリンタ名エラー "
                        ElseIf errCode = -3 Then
                            ErrDispMsg = "設定エラー"
                        ElseIf errCode = -4 Then
                            ErrDispMsg = "インスタンス作成エラー "
                        End If
                        If errCode < 0 Then
                            PVTSavePrinterName = ""
                            GoTo CoPreviewReadyERR
                        End If

                        ' Exit For stops at the first acceptable printer, so the order of
                        ' CnPrinters decides which one is used.
                        Exit For
                    End If
                Next i
            End If
            GBLDebugTrace.ZZExit("ISEC_CoPreviewReady")
            Return 0
        End If

CoPreviewReadyERR:
        ISEC_CoPreviewReady = 8

        Err.Number = 1050       'エラー番号
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function


    ''******************************************************************************
    ''*   機能      : 印刷プレビューの終了処理を行います。                         *
    ''*             : 切り替えたプリンタを通常使うプリンタに戻します。             *
    ''*   注      意: プレビュー中にプリンタが変わってしまわないように            *
    ''******************************************************************************
    Public Function ISEC_CoPreviewFinish() As Integer
        ' Restores the printer saved by ISEC_CoPreviewReady, if there is one, through
        ' ISEC_CoSetPrinter. Like Ready, it must run while no job or form is open, that is after
        ' ISEC_COTerm or ISEC_CoAbort. A failed restore clears the saved name and raises 1051.
        GBLDebugTrace.ZZEnt("ISEC_CoPreviewFinish")

        ISEC_CoPreviewFinish = 0

        Dim ErrDispMsg As String

        'CoPreviewReadyでセーブしておいた通常使うプリンタ名に戻す
        If PVTSavePrinterName <> "" Then
            Dim errCode As Short
            errCode = ISEC_CoSetPrinter(PVTSavePrinterName)
            ErrDispMsg = ""
            If errCode = -1 Then
                ErrDispMsg = "初期化済エラー"
            ElseIf errCode = -2 Then
                ErrDispMsg = "プリンタ名エラー "
            ElseIf errCode = -3 Then
                ErrDispMsg = "設定エラー"
            ElseIf errCode = -4 Then
                ErrDispMsg = "インスタンス作成エラー "
            End If
            If errCode < 0 Then
                PVTSavePrinterName = ""
                GoTo CoPreviewFinishERR
            End If
        End If
        ' Clearing here as well as on failure means each saved name is restored at most once; a
        ' second Finish call does nothing.
        PVTSavePrinterName = ""

        GBLDebugTrace.ZZExit("ISEC_CoPreviewFinish")
        Exit Function

CoPreviewFinishERR:
        ISEC_CoPreviewFinish = 8

        Err.Number = 1051       'エラー番号
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function


    ''******************************************************************************
    ''*   機能      : プリンター名を取得します                                      *
    ''*   注      意: オブジェクトのnullチェック
    ''*                                                       令和元年　８月２１日*
    ''*             : 　　　　　　　　                    頒布版リリース　　　　　*
    ''******************************************************************************
    Public Function ISEC_CoGetPrinter(ByRef printername As String) As Integer
        ' Copies the name held in PVTPrinterInfo into printername. Only the engine is required,
        ' not a job. When no printer was resolved, the argument is left as the caller passed it
        ' and the result is still 0; ISEC_CoPrinterReadyCheck detects that case by the name
        ' staying blank.
        GBLDebugTrace.ZZEnt("ISEC_CoGetPrinter")

        ISEC_CoGetPrinter = 0

        Dim rtn As Short

        If PVTCnDraw Is Nothing Then
            rtn = -4
        Else
            Try
                Dim COPrinterInfo As Hos.CnDraw.CnPrinter = PVTPrinterInfo
                If PVTPrinterInfo IsNot Nothing Then
                    printername = COPrinterInfo.PrinterName
                End If

                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoGetPrinter = 0
        ElseIf rtn = -3 Then
            ErrDispMsg = "設定エラー"
        ElseIf rtn = -4 Then
            ErrDispMsg = "インスタンス生成エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoGetPrinter")
            Return 0
        End If

        ISEC_CoGetPrinter = 8

        Err.Number = 1022
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : プリンター品質を取得します                                      *
    ''*   注      意:                                                             *
    ''*                                            　　　　　　　　　　　　　　　　*
    ''*             : 　　　　　　　　                    頒布版リリース　　　　　*
    ''******************************************************************************
    Public Function ISEC_CoGetPrinterQuality(ByRef printerquality As Single) As Integer
        ' Returns PrintQuality of PVTPrinterInfo through printerquality. Only the engine is
        ' checked beforehand, and only a CnException becomes -3 with error 1022.
        GBLDebugTrace.ZZEnt("ISEC_CoGetPrinterQuality")

        ISEC_CoGetPrinterQuality = 0

        Dim rtn As Short

        If PVTCnDraw Is Nothing Then
            rtn = -4
        Else
            Try
                Dim COPrinterInfo As Hos.CnDraw.CnPrinter = PVTPrinterInfo
                printerquality = COPrinterInfo.PrintQuality

                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoGetPrinterQuality = 0
        ElseIf rtn = -3 Then
            ErrDispMsg = "設定エラー"
        ElseIf rtn = -4 Then
            ErrDispMsg = "インスタンス生成エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoGetPrinterQuality")
            Return 0
        End If

        ISEC_CoGetPrinterQuality = 8

        Err.Number = 1022
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : プリンターを設定します                                        *
    ''*   注      意:                                                             *
    ''*                                                  　　　　　　　　　　　　*
    ''*             : 　　　　　　　　                    頒布版リリース　　　　　*
    ''******************************************************************************
    Public Function ISEC_CoSetPrinter(ByVal printername As String) As Integer
        ' Makes the named printer from CnPrinters the one that future jobs receive. It refuses
        ' with -1 while a job or an open form exists, so it belongs before ISEC_COINIT or after
        ' ISEC_COTerm. A CnException from the lookup gives -3. Every failure raises 1022, the
        ' number the other printer functions use.
        GBLDebugTrace.ZZEnt("ISEC_CoSetPrinter")

        ISEC_CoSetPrinter = 0

        Dim rtn As Short

        If PVTCnDraw Is Nothing Then
            rtn = -4
        Else
            If PVTCnJob IsNot Nothing Then
                rtn = -1
            ElseIf PVTCnForm IsNot Nothing Then
                rtn = -1
            Else
                Try
                    Dim COPrinterInfo As Hos.CnDraw.CnPrinter = PVTCnDraw.CnPrinters(printername)
                    PVTPrinterInfo = COPrinterInfo

                    rtn = 0
                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -3
                End Try
            End If
        End If

        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoSetPrinter = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "CoInit関数コール済み"
        ElseIf rtn = -2 Then
            ErrDispMsg = "プリンタ名エラー"
        ElseIf rtn = -3 Then
            ErrDispMsg = "設定エラー"
        ElseIf rtn = -4 Then
            ErrDispMsg = "インスタンス作成エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoSetPrinter")
            Return 0
        End If

        ISEC_CoSetPrinter = 8

        Err.Number = 1022
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : プリンターの準備状態をチェックします                          *
    ''*   注      意:                                                             *
    ''******************************************************************************
    Public Function ISEC_CoPrinterReadyCheck(ByVal PrintStatus As Integer) As Long
        ' Warns the user when no printer was resolved. If ISEC_CoGetPrinter leaves the name blank,
        ' a message box says that printing (PrintStatus 0) or preview (any other value) cannot
        ' proceed, and the result is -999; otherwise the result is 0. Printer starts as Nothing
        ' and Trim returns an empty string for Nothing, so the missing-printer case is detected
        ' even though ISEC_CoGetPrinter does not assign the variable.
        GBLDebugTrace.ZZEnt("ISEC_CoPrinterReadyCheck")

        ISEC_CoPrinterReadyCheck = 0

        Dim ErrDispMsg As String = ""
        Dim errCode As Integer
        Dim Printer As String
        errCode = ISEC_CoGetPrinter(Printer)

        If errCode = -3 Then
            ErrDispMsg = "設定エラー"
        ElseIf errCode = -4 Then
            ErrDispMsg = "インスタンス作成エラー "
        End If

        If errCode >= 0 Then
            If Trim(Printer) = "" Then
                ErrDispMsg = "通常使うﾌﾟﾘﾝﾀが設定されていないため"
                If PrintStatus = 0 Then
                    ErrDispMsg = ErrDispMsg + "印刷が"
                Else
                    ErrDispMsg = ErrDispMsg + "プレビューが"
                End If
                ErrDispMsg = ErrDispMsg + "できません。" + vbCr
                ErrDispMsg = ErrDispMsg + "ｺﾝﾄﾛｰﾙ ﾊﾟﾈﾙでﾌﾟﾘﾝﾀが正しくｲﾝｽﾄｰﾙされているか確認してください。"
                MsgBox(ErrDispMsg, vbExclamation, My.Application.Info.ProductName)
                ISEC_CoPrinterReadyCheck = -999
            End If
            GBLDebugTrace.ZZExit("ISEC_CoPrinterReadyCheck")
            Exit Function
        Else
            ISEC_CoPrinterReadyCheck = 8
            Err.Number = 1051                       'エラー番号
            Err.Source = PVTCONSTERRSOURCE     'エラー発生元
            Err.Description = ErrDispMsg     'エラーメッセージ
            Err.Raise(Err.Number, Err.Source, Err.Description)
        End If

    End Function

    ''******************************************************************************
    ''*   機能      : 画像エリア印刷処理処理を実行します。                         *
    ''*   パラメータ: スタートＸ座標          ：    i_lng_strt_x_pos : in         * 
    ''*               スタートＹ座標          ：    i_lng_strt_y_pos : in         *
    '*               領域幅                  ：    Long
    '*               領域高さ                  ：    Long
    ''*               ビットマップ名          ：    LPTSTR : in                   *
    ''*               結果コード              ：    cowork : in                   *
    ''******************************************************************************
    Public Function ISEC_CoPrintImageArea(ByVal sx As Integer, ByVal sy As Integer, ByVal ww As Integer, ByVal hh As Integer, ByVal fname As String, ByRef wrk As Integer, Optional ByRef expand As Short = 0) As Integer
        ' Fits the image fname into the area ww × hh at (sx, sy), keeping its aspect ratio and
        ' centring it. Each ratio compares the area with the image's natural size, computed from
        ' the image's own resolution. The smaller ratio decides the scale, which is then turned
        ' into output units per pixel. Only a CnException is mapped to -3 and error 1027.
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ISEC_CoPrintImageArea")

        ISEC_CoPrintImageArea = 0

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -1
        Else
            Try
                Dim tempFile As Bitmap = New Bitmap(fname)
                Dim imgratioH As Single = hh / (tempFile.Height / tempFile.VerticalResolution * 2540)
                ' And evaluates both sides, and the cap applies only when expand = 0 and the ratio
                ' is over 1. So expand = 0 never enlarges a small image, while any other expand
                ' value lets it grow to fill the area.
                If expand = 0 And imgratioH > 1.0 Then imgratioH = 1.0
                Dim imgratioW As Single = ww / (tempFile.Width / tempFile.HorizontalResolution * 2540)
                If expand = 0 And imgratioW > 1.0 Then imgratioW = 1.0
                Dim imgratio As Single
                ' When the two ratios are equal the vertical branch is used; the branches give the
                ' same result unless the horizontal and vertical resolutions differ.
                If imgratioH > imgratioW Then
                    imgratio = imgratioW / tempFile.HorizontalResolution * 2540 '倍率
                Else
                    imgratio = imgratioH / tempFile.VerticalResolution * 2540 '倍率
                End If
                Dim loc As New Drawing.Point(0, 0)
                ' Example: 600 × 300 pixels at 300 dpi is 5080 × 2540 natural. In a 2540 × 2540
                ' area the height ratio is 1 and the width ratio 0.5, so width decides: imgratio =
                ' 0.5 / 300 × 2540 ≈ 4.233, and the size becomes 2540 × 1270.
                Dim siz As Drawing.Size = New Drawing.Size(CInt(tempFile.Width * imgratio), CInt(tempFile.Height * imgratio))
                Dim Object1 As Hos.CnDraw.Object.CnImage = New Hos.CnDraw.Object.CnImage(fname, loc, siz)
                Dim cx As Integer = 0
                Dim cy As Integer = 0
                ' Centring offsets are half of the unused space on each axis, and an axis already
                ' filled gets 0. In the example above cx = 0 and cy = (2540 - 1270) / 2 = 635, so
                ' the image is drawn at (sx, sy + 635).
                If ww > tempFile.Width * imgratio Then cx = CInt((ww - tempFile.Width * imgratio) / 2)
                If hh > tempFile.Height * imgratio Then cy = CInt((hh - tempFile.Height * imgratio) / 2)
                tempFile.Dispose()
                Object1.StartX = sx + cx
                Object1.StartY = sy + cy
                Object1.Visible = True
                PVTCnForm.Draw(Object1)
                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        'ビットマップ印刷処理
        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoPrintImageArea = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then
            ErrDispMsg = "パラメータエラー"
        ElseIf rtn = -3 Or rtn = -4 Or rtn = -5 Or rtn = -6 Or rtn = -7 Then
            ErrDispMsg = "描画エラー"
        ElseIf rtn = -8 Then
            ErrDispMsg = "不正なファイル形式"
        ElseIf rtn = -10 Then
            ErrDispMsg = "テンポラリファイル作成エラー"
        ElseIf rtn = -11 Then
            ErrDispMsg = "ＴＩＦＦファイル変換エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintImageArea")
            Return 0
        End If

        ISEC_CoPrintImageArea = 8

        Err.Number = 1027
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Shows the CnDraw printer setup dialog for the current printer using a throwaway print job,
    ''' then keeps whatever printer that job holds afterwards as PVTPrinterInfo. It writes and then
    ''' clears PVTCnJob, so it must not be called while a job from ISEC_COINIT is running. Under On
    ''' Error Resume Next each statement runs even after an earlier one fails.
    ''' </summary>
    Public Function ShowPrinterSetup(ByRef printerName As String) As Hos.CnDraw.Constants.ConDialogResult
        On Error Resume Next
        PVTCnJob = New Hos.CnDraw.CnPrintOutJob
        PVTCnJob.CnPrinter = PVTPrinterInfo
        Dim result As Hos.CnDraw.Constants.ConDialogResult = PVTCnDraw.ShowPrinterSetup(PVTCnJob)  'Cndraw メインＣＮジョブ　;HOSプリンタ選択実行
        PVTPrinterInfo = PVTCnJob.CnPrinter
        PVTCnJob = Nothing
        ' Err.Number is captured before On Error GoTo 0, because any On Error statement resets the
        ' Err object. The captured number is then re-raised once normal error handling is back in
        ' force.
        Dim errcode As Integer = Err.Number
        On Error GoTo 0

        'ここでエラーが起こった場合は呼び出し側に渡す
        If errcode > 0 Then
            Err.Raise(errcode)
        End If

        Return result
    End Function

    ''******************************************************************************
    ''*   機能      : プリンター設定をビューアに反映します                          *
    ''*   注      意: オブジェクトのnullチェック
    ''******************************************************************************
    Public Function ISEC_CoSetSettings(ByRef cnView As Hos.CnView.CnView) As Integer
        ' Copies the current printer choice into a CnView viewer. It selects the viewer printer
        ' with the same name, then copies collate, color, copies, paper source, duplex,
        ' orientation, paper size and quality. Like ISEC_CoSetPrinter, it refuses with -1 while a
        ' job or form is open. A CnException gives -3, and errors raise 1022.
        GBLDebugTrace.ZZEnt("ISEC_CoSetSettings")

        ISEC_CoSetSettings = 0

        Dim rtn As Short

        If PVTCnDraw Is Nothing Then
            rtn = -4
        ElseIf PVTCnJob IsNot Nothing Then
            rtn = -1
        ElseIf PVTCnForm IsNot Nothing Then
            rtn = -1
        Else
            Try
                cnView.Printer = cnView.Printers(PVTPrinterInfo.PrinterName)
                With cnView.Printer
                    .Collate = PVTPrinterInfo.Collate
                    .Color = PVTPrinterInfo.Color
                    .Copies = PVTPrinterInfo.Copies
                    .DefaultSource = PVTPrinterInfo.DefaultSource
                    .Duplex = PVTPrinterInfo.Duplex
                    .Orientation = PVTPrinterInfo.Orientation
                    .PaperSize = PVTPrinterInfo.PaperSize
                    .PrintQuality = PVTPrinterInfo.PrintQuality
                End With
                rtn = 0
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -3
            End Try
        End If

        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoSetSettings = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "CoInit関数コール済み"
        ElseIf rtn = -2 Then
            ErrDispMsg = "プリンタ名エラー"
        ElseIf rtn = -3 Then
            ErrDispMsg = "設定エラー"
        ElseIf rtn = -4 Then
            ErrDispMsg = "インスタンス作成エラー"
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoSetSettings")
            Return 0
        End If

        ISEC_CoSetSettings = 8

        Err.Number = 1022
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Shows or hides a named object on the open form, casting it according to fieldType: 0 text, 1
    ''' line, 2 box, 3 circle. Other fieldType values change nothing but still return 0. A
    ''' CnException during the lookup or the property assignment gives -3 and error 1040.
    ''' </summary>
    Public Function ISEC_CoPrintDataVisible(ByVal datafield As String, ByVal mode As Boolean, ByVal fieldType As Short) As Integer
        GBLDebugTrace.ZZEnt("ISEC_CoPrintDataVisible")

        ISEC_CoPrintDataVisible = 0

        Dim rtn As Short

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -2
        Else
            Try
                Try
                    If fieldType = 0 Then
                        Dim tmpObj1 As Hos.CnDraw.Object.CnText = CType(PVTCnForm.CnObjects(datafield), Hos.CnDraw.Object.CnText)
                        tmpObj1.Visible = mode
                    ElseIf fieldType = 1 Then
                        Dim tmpObj2 As Hos.CnDraw.Object.CnLine = CType(PVTCnForm.CnObjects(datafield), Hos.CnDraw.Object.CnLine)
                        tmpObj2.Visible = mode
                    ElseIf fieldType = 2 Then
                        Dim tmpObj3 As Hos.CnDraw.Object.CnBox = CType(PVTCnForm.CnObjects(datafield), Hos.CnDraw.Object.CnBox)
                        tmpObj3.Visible = mode
                    ElseIf fieldType = 3 Then
                        Dim tmpObj4 As Hos.CnDraw.Object.CnCircle = CType(PVTCnForm.CnObjects(datafield), Hos.CnDraw.Object.CnCircle)
                        tmpObj4.Visible = mode
                    End If

                    rtn = 0
                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -3
                End Try
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -4
            End Try
        End If

        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
            ISEC_CoPrintDataVisible = 0
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then
            ErrDispMsg = "フォームファイル未オープン"
        ElseIf rtn = -3 Then
            ErrDispMsg = "設定エラー"
        ElseIf rtn = -4 Then
            ErrDispMsg = "オブジェクト名エラー "
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintDataVisible")
            Return 0
        End If

        ISEC_CoPrintDataVisible = 8

        Err.Number = 1040       'エラー番号
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Returns the named object from the open form as Object, so the caller can work with it
    ''' directly. On failure the result is Nothing and error 1040 is raised. That number is shared
    ''' with the layer and visibility calls, so only the message tells them apart.
    ''' </summary>
    Public Function ISEC_CoPrintControl(ByVal datafield As String) As Object
        GBLDebugTrace.ZZEnt("ISEC_CoPrintControl")

        ISEC_CoPrintControl = Nothing

        Dim rtn As Short

        If PVTCnDraw Is Nothing Then
            rtn = -1
        ElseIf PVTCnJob Is Nothing Then
            rtn = -1
        ElseIf PVTCnForm Is Nothing Then
            rtn = -2
        Else
            Try
                Try
                    ISEC_CoPrintControl = PVTCnForm.CnObjects(datafield)
                    rtn = 0
                Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                    rtn = -3
                End Try
            Catch ex As Hos.CnDraw.ExceptionInfo.CnException
                rtn = -4
            End Try
        End If

        Dim ErrDispMsg As String
        ErrDispMsg = ""
        If rtn = 0 Then
        ElseIf rtn = -1 Then
            ErrDispMsg = "初期化処理未実行"
        ElseIf rtn = -2 Then
            ErrDispMsg = "フォームファイル未オープン"
        ElseIf rtn = -3 Then
            ErrDispMsg = "設定エラー"
        ElseIf rtn = -4 Then
            ErrDispMsg = "オブジェクト名エラー "
        End If

        If rtn >= 0 Then
            GBLDebugTrace.ZZExit("ISEC_CoPrintControl")
            Exit Function
        End If

        ISEC_CoPrintControl = Nothing

        Err.Number = 1040       'エラー番号
        Err.Source = PVTCONSTERRSOURCE     'エラー発生元
        Err.Description = ErrDispMsg     'エラーメッセージ
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''******************************************************************************
    ''*   機能      : 現在セットされているプリンター情報を取得します                *
    ''******************************************************************************
    Public Sub ISEC_InitActivePrinterInfo()
        ' Resolves the system default printer. A new PrintDocument reports the default printer's
        ' name in PrinterSettings, and that name is looked up in CnDraw's printer list. Any
        ' exception, including a missing PVTCnDraw or no default printer, leaves PVTPrinterInfo
        ' Nothing; ISEC_CoGetPrinter then leaves names blank and ISEC_CoPrinterReadyCheck warns.
        ' The Using block disposes the PrintDocument once the name has been read.
        GBLDebugTrace.ZZEnt("ISEC_InitActivePrinterInfo")
        Using prnDoc As New Printing.PrintDocument
            Try

                PVTPrinterInfo = PVTCnDraw.CnPrinters(prnDoc.PrinterSettings.PrinterName)
            Catch ex As Exception
                PVTPrinterInfo = Nothing
            End Try
        End Using
        ' 詳細ログの終了
        GBLDebugTrace.ZZExit("ISEC_InitActivePrinterInfo")
    End Sub
End Class
''' <summary>
''' Kinds for ISEC_COSetLong.
''' </summary>
Friend Enum CORActSetLong
    ''' <summary>
    ''' Kind number for ISEC_COSetLong. 5 is one of the kinds that function accepts and returns 0
    ''' for without changing any state.
    ''' </summary>
    CO_SET_OPTION = 5   'オプション指定（色利用フラグ）
End Enum
