' Gathers shared helpers for the application's forms: digit-string formatting, space padding,
' Shift_JIS byte slicing, and FarPoint Spread utilities for reading selections, writing tab/CR
' text into cells or headers, building combo and checkbox cell types, and remapping keys.
' spdInitFor5_0J walks a container recursively. For each spread it applies the skin held in gSkin
' (built on first use), turns listed columns into ASCII text cells and picks a focus renderer from
' mhcGetFocusSpdNameList. It then calls spdInitFor10_0J, which sets RetainSelectionBlock to True
' over the value chosen just before. Nested types hold fixed-width strings, a self-painting corner
' cell, layout defaults, tab-page visibility and a sorted snapshot of selected rows.
Option Strict Off
Option Explicit On

Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType


Module AppUtilForDotNet
    ''' <summary>
    ''' Byte widths of Byte, Single, Double, Short and Integer as .NET stores them; for example
    ''' LEN_DOUBLE is 8 because a Double is a 64-bit value.
    ''' </summary>
    Public Const LEN_BYTE As Short = 1
    Public Const LEN_SINGLE As Short = 4
    Public Const LEN_DOUBLE As Short = 8
    Public Const LEN_SHORT As Short = 2
    Public Const LEN_INTEGER As Short = 4
    ''' <summary>
    ''' Standard Win32 values: the window-creation message number, the GetWindowLong index of the
    ''' window style, and the caption style bits.
    ''' </summary>
    Public Const WM_CREATE As Integer = 1
    Public Const GWL_STYLE As Integer = -16
    Public Const WS_CAPTION As Integer = &HC00000

    ''' <summary>
    ''' Spread skin shared by every spread that spdInitFor5_0J sets up. It stays Nothing until the
    ''' first such call builds it with goGetSpreadSkin5_0J, and spdInitFor5_0JSub1 then assigns this
    ''' same instance to each control.
    ''' </summary>
    Private gSkin As FarPoint.Win.Spread.SpreadSkin


    '****************************************
    '*  関数名  :  GetCtrlIndex()
    '*  機能    :  コントロールのインデックス取得
    '*  引数    :  sender：コントロール
    '*  戻り値  :  コントロールインデックス
    '*  備考    : 
    '****************************************
    Public Function GetCtrlIndex(ByRef sender As Object) As Short
        ' Starts at 0, so a name without an underscore, or with no digits after the last one,
        ' yields index 0.
        Dim w_CtrlIndex As Short : w_CtrlIndex = Nothing
        Dim w_CtrlIndexLen As Short : w_CtrlIndexLen = Nothing

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("GetCtrlIndex")

        ' sender is late-bound, so any object with a name member is accepted. InStrRev gives the
        ' 1-based position of the last underscore, for example 6 for "cmdOk_3", and 0 when there
        ' is none.
        w_CtrlIndexLen = InStrRev(sender.name, "_")    '   _の位置を求める
        If w_CtrlIndexLen > 0 Then                     '   _の位置からコントロールインデックスを取得
            ' Val reads the leading digits after the underscore and stops at the first non-digit:
            ' "cmdOk_3" gives 3, "lbl_2a" gives 2 and "lbl_x" gives 0. A suffix above 32767 does
            ' not fit a Short, and the implicit conversion then throws OverflowException.
            w_CtrlIndex = Val(Mid(sender.name, (w_CtrlIndexLen + 1)))
        End If

        GetCtrlIndex = w_CtrlIndex

        'DebugTrace 终点
        GBLDebugTrace.ZZExit("GetCtrlIndex")
    End Function

    '****************************************
    '*  関数名  :  gGetFormatDate
    '*  機能    :  日付を "XXXX/XX/XX"に直す（数値でない場合、""を返す）
    '*  引数    :  
    '*  戻り値  :  
    '*  備考    : 
    '****************************************
    Public Function gGetFormatDate(ByVal pcStr As String) As String

        ' Returns "" for blank input and the input unchanged when any character is not a digit.
        ' Otherwise it returns the last eight digits laid out as four, two and two characters
        ' separated by slashes.
        Dim lcRet As String
        Dim liLoopCnt As Short
        Dim lblNotNumeric As Boolean

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("gGetFormatDate")

        lcRet = ""

        ' Whitespace-only input counts as blank and yields "". Text that has a space anywhere
        ' inside it fails the digit check below and is returned exactly as given.
        If Trim(pcStr) <> "" Then

            lcRet = pcStr

            ' Checks one character at a time. The first non-digit, such as a space, a slash or a
            ' letter, sets the flag and leaves lcRet as the original text.
            For liLoopCnt = 1 To Len(lcRet)
                If IsNumeric(Mid(lcRet, liLoopCnt, 1)) = False Then
                    lblNotNumeric = True
                    Exit For
                End If
            Next

            If lblNotNumeric = False Then
                ' Left-pads with zeros to eight characters, or keeps only the last eight.
                ' "12345678" becomes "1234/56/78", "567" becomes "00000567" and then "0000/05/67",
                ' and "912345678" loses its first digit.
                lcRet = Right("00000000" & lcRet, 8)
                lcRet = Left(lcRet, 4) & "/" & Mid(lcRet, 5, 2) & "/" & Mid(lcRet, 7, 2)
            End If

        End If

        gGetFormatDate = lcRet

        'DebugTrace终点
        GBLDebugTrace.ZZExit("gGetFormatDate")

    End Function

    '************************************************
    '*　機能　　：　桁数不足の場合、スペース追加 (文字長)
    '*　引数　　：　 psStr：文字列
    '*　戻り値　：　終了コード
    '*　備考    : 
    '*************************************************
    Public Sub setDataWithSpaceByChar(ByRef psStr As String, ByVal size As Integer)
        ' Appends size spaces and then cuts to size characters, so for a size of 0 or more the
        ' result has exactly size characters: ("ab", 5) gives "ab   " and ("abcdef", 3) gives
        ' "abc". The caller's variable is overwritten because psStr is ByRef.
        psStr = Left(psStr & Space(size), size)
    End Sub
    '************************************************
    '*　機能　　：　桁数不足の場合、スペース追加　(バイト長)
    '*　引数　　：　 psStr：文字列
    '*　戻り値　：　終了コード
    '*　備考    : 
    '*************************************************
    Public Sub setDataWithSpace(ByRef psStr As String, ByVal size As Integer)
        ' Same pad-then-cut pattern as setDataWithSpaceByChar, except that the cut is done by
        ' KLeft, which receives the padded text and size.
        psStr = KLeft(psStr & Space(size), size)
    End Sub


    '********************************************************************************
    '関数名    :  getSPDSelBlock
    '機能      :  スプレッドでアクティブになっているセル範囲を返す関数(文字列)
    '引数      :  poSpread - スプレッド
    '返り値    :  CellRange - セル範囲の文字,
    '備考      :
    '********************************************************************************
    Public Function getSpdSelBlock(ByVal sheet As FarPoint.Win.Spread.SheetView) As FarPoint.Win.Spread.Model.CellRange

        ' Returns only the first of the sheet's selection ranges. The callers below treat Nothing
        ' as no selection and fall back to the active cell.
        Return sheet.GetSelection(0)

    End Function

    '********************************************************************************
    '関数名    :  getSPDSelBlockRow
    '機能      :  スプレッドでアクティブになっているセル範囲の行を返す関数
    '引数      :  poSpread - スプレッド
    '返り値    :  アクティブの行,  nothing
    '備考      :
    '********************************************************************************
    Public Function getSPDSelBlockRow(ByVal sheet As FarPoint.Win.Spread.SheetView) As Integer

        ' Gives the top row of the first selection, or ActiveRowIndex when there is none.
        ' getSPDSelBlockRow2 gives the bottom row of the same range.
        Dim cellRange As FarPoint.Win.Spread.Model.CellRange

        cellRange = getSpdSelBlock(sheet)

        If cellRange Is Nothing Then Return sheet.ActiveRowIndex Else Return cellRange.Row

    End Function
    ''' <summary>
    ''' Bottom row of the first selection, computed as Row + RowCount - 1; a range starting at row 3
    ''' with 4 rows gives 6. Falls back to the active row when nothing is selected.
    ''' </summary>
    Public Function getSPDSelBlockRow2(ByVal sheet As FarPoint.Win.Spread.SheetView) As Integer

        Dim cellRange As FarPoint.Win.Spread.Model.CellRange

        cellRange = getSpdSelBlock(sheet)

        If cellRange Is Nothing Then
            Return sheet.ActiveRowIndex
        Else
            Return cellRange.Row + cellRange.RowCount - 1
        End If

    End Function
    '********************************************************************************
    '関数名    :  getSpdMultiSelBlock
    '機能      :  スプレッドで選択している複数のセル範囲を返す関数(CellRange)
    '引数      :  sheet - スプレッド
    '返り値    :  CellRange - セル範囲,
    '備考      :
    '********************************************************************************
    Public Function getSpdMultiSelBlock(ByVal sheet As FarPoint.Win.Spread.SheetView) As FarPoint.Win.Spread.Model.CellRange()

        ' All selection ranges of the sheet, in the order the sheet returns them. The two
        ' multi-range row helpers below scan this array.
        Return sheet.GetSelections()

    End Function

    '********************************************************************************
    '関数名    :  getSpdMultiSelBlockRow
    '機能      :  スプレッドで選択している複数のセル範囲の行を返す関数(最初の行)
    '引数      :  sheet - スプレッド
    '返り値    :  行,
    '備考      :
    '********************************************************************************
    Public Function getSPDMultiSelBlockRow(ByVal sheet As FarPoint.Win.Spread.SheetView) As Integer

        ' Smallest start row over all selection ranges, or the active row when the array is empty.
        Dim i As Integer
        Dim lastSelRow As Integer

        Dim cellRanges As FarPoint.Win.Spread.Model.CellRange()

        cellRanges = getSpdMultiSelBlock(sheet)
        ' The minimum search starts from the sheet's last row index. For a 10-row sheet with
        ' ranges starting at rows 5 and 2, the loop lowers 9 to 5 and then to 2.
        lastSelRow = sheet.RowCount - 1

        If cellRanges.Length = 0 Then
            Return sheet.ActiveRowIndex
        Else
            For i = 0 To cellRanges.Length - 1
                If cellRanges(i).Row < lastSelRow Then
                    lastSelRow = cellRanges(i).Row
                End If
            Next i
            getSPDMultiSelBlockRow = lastSelRow
            Exit Function
        End If

    End Function
    ''' <summary>
    ''' Largest end row (Row + RowCount - 1) over all selection ranges, or the active row when there
    ''' are none.
    ''' </summary>
    Public Function getSPDMultiSelBlockRow2(ByVal sheet As FarPoint.Win.Spread.SheetView) As Integer
        Dim i As Integer
        Dim lastSelRow As Integer
        Dim lastRow As Integer

        Dim cellRanges As FarPoint.Win.Spread.Model.CellRange()

        cellRanges = getSpdMultiSelBlock(sheet)

        ' The maximum starts at 0. Ranges at row 2 with 3 rows (end 4) and at row 7 with 1 row
        ' (end 7) give 7, and an end below 0 never replaces the start value.
        lastSelRow = 0
        lastRow = 0
        If cellRanges.Length = 0 Then
            Return sheet.ActiveRowIndex
        Else
            For i = 0 To cellRanges.Length - 1

                lastRow = cellRanges(i).Row + cellRanges(i).RowCount - 1

                If lastRow > lastSelRow Then
                    lastSelRow = lastRow
                End If

            Next i
            getSPDMultiSelBlockRow2 = lastSelRow
            Exit Function
        End If

    End Function
    '********************************************************************************
    '関数名    :  getSPDSelBlockCol
    '機能      :  スプレッドでアクティブになっているセル範囲の列を返す関数
    '引数      :  poSpread - スプレッド
    '返り値    :  アクティブの列,  nothing
    '備考      :
    '********************************************************************************
    Public Function getSPDSelBlockCol(ByVal sheet As FarPoint.Win.Spread.SheetView) As Integer

        ' Left column of the first selection, or ActiveColumnIndex when there is none; the Col2
        ' variant gives the right column of the same range.
        Dim cellRange As FarPoint.Win.Spread.Model.CellRange

        cellRange = getSpdSelBlock(sheet)

        If cellRange Is Nothing Then Return sheet.ActiveColumnIndex Else Return cellRange.Column

    End Function

    ''' <summary>
    ''' Right column of the first selection, computed as Column + ColumnCount - 1; column 2 spanning
    ''' 3 columns gives 4. Uses the active column when nothing is selected.
    ''' </summary>
    Public Function getSPDSelBlockCol2(ByVal sheet As FarPoint.Win.Spread.SheetView) As Integer

        Dim cellRange As FarPoint.Win.Spread.Model.CellRange

        cellRange = getSpdSelBlock(sheet)

        If cellRange Is Nothing Then
            Return sheet.ActiveColumnIndex
        Else
            Return cellRange.Column + cellRange.ColumnCount - 1
        End If

    End Function

    '********************************************************************************
    '関数名    :  setSPDDefaultCursor
    '機能      :  Spreadのカーソル設定を標準設定にセットする
    '引数      :  poSpd - スプレッドのコントロール名
    '返り値    :
    '備考      :
    '********************************************************************************
    Public Sub setSPDDefaultCursor(ByRef poSpd As FarPoint.Win.Spread.FpSpread)

        ' Both normal and locked cells show the default arrow, so locking a cell does not change
        ' the pointer over it.
        poSpd.SetCursor(CursorType.Normal, Windows.Forms.Cursors.Default)
        poSpd.SetCursor(CursorType.LockedCell, Windows.Forms.Cursors.Default)
        ' The nested checks skip spreads with no sheet or no row-header column. Only the first
        ' row-header column of the first sheet is made non-resizable.
        If poSpd.Sheets.Count > 0 Then
            If poSpd.Sheets(0).RowHeader.ColumnCount > 0 Then
                poSpd.Sheets(0).RowHeader.Columns(0).Resizable = False
            End If
        End If

    End Sub

    '********************************************************************************
    '関数名    :  setSPDClip
    '機能      :  文字列（TABとCRで区切り）をスプレッドのセルにコピー
    '引数      :  poSpd - スプレッドのコントロール名
    '返り値    :
    '備考      :
    '********************************************************************************
    Public Sub setSPDClip(ByRef sheet As FarPoint.Win.Spread.SheetView, ByVal row As Integer,
                      ByVal column As Integer, ByVal rowCount As Integer,
                      ByVal columnCount As Integer, ByVal value As String)

        ' Writes a block of text into data cells starting at (row, column). CR separates rows and
        ' Tab separates columns, and writing is limited to rowCount rows by columnCount columns.
        Dim iRow As Integer
        Dim iCol As Integer
        Dim lsBuf() As String

        Dim lsBufTab() As String
        Dim Protect As Boolean
        ' Protection is switched off for the writes and switched back on at the end only if it was
        ' on before, so an unprotected sheet stays unprotected.
        Protect = sheet.Protect
        If Protect = True Then
            sheet.Protect = False
        End If
        lsBuf = Split(value, Chr(13))

        ' Missing lines and fields leave their cells untouched, and extra ones are ignored. With
        ' row 2, column 1, 2 rows, 3 columns and "a<Tab>b<CR>c", cells (2,1)=a, (2,2)=b and
        ' (3,1)=c are set and the rest keep their text.
        For iRow = row To row + rowCount - 1
            If iRow - row <= UBound(lsBuf) Then
                lsBufTab = Split(lsBuf(iRow - row), vbTab)
                For iCol = column To column + columnCount - 1
                    If iCol - column <= UBound(lsBufTab) Then
                        sheet.Cells(iRow, iCol).Text = lsBufTab(iCol - column)
                    End If
                Next
                lsBufTab = Nothing
            End If
        Next
        If Protect = True Then
            sheet.Protect = True
        End If
    End Sub


    '********************************************************************************
    '関数名    :  setSPDClipRowH
    '機能      :  文字列（TABとCRで区切り）をスプレッドの行ヘッダにコピー
    '引数      :  poSpd - スプレッドのコントロール名
    '返り値    :
    '備考      :
    '********************************************************************************
    Public Sub setSPDClipRowH(ByRef sheet As FarPoint.Win.Spread.SheetView, ByVal row As Integer,
                          ByVal column As Integer, ByVal rowCount As Integer,
                          ByVal columnCount As Integer, ByVal value As String)

        ' Same text layout as setSPDClip, but written into the row header, so row and column
        ' address row-header cells.
        Dim iRow As Integer
        Dim iCol As Integer
        Dim lsBuf() As String

        Dim lsBufTab() As String
        Dim Protect As Boolean

        Protect = sheet.Protect
        If Protect = True Then
            sheet.Protect = False
        End If
        lsBuf = Split(value, Chr(13))

        ' Nothing compares the counts with the split arrays. value must therefore hold at least
        ' rowCount CR-separated lines, each with at least columnCount tab fields. A shorter value
        ' raises IndexOutOfRangeException after some cells have already been written.
        For iRow = row To row + rowCount - 1
            lsBufTab = Split(lsBuf(iRow - row), vbTab)
            For iCol = column To column + columnCount - 1
                sheet.RowHeader.Cells(iRow, iCol).Text = lsBufTab(iCol - column)
            Next
            lsBufTab = Nothing
        Next
        If Protect = True Then
            sheet.Protect = True
        End If
    End Sub
    '********************************************************************************
    '関数名    :  setSPDClipColH
    '機能      :  文字列（TABとCRで区切り）をスプレッドの列ヘッダにコピー
    '引数      :  poSpd - スプレッドのコントロール名
    '返り値    :
    '備考      :
    '********************************************************************************
    Public Sub setSPDClipColH(ByRef sheet As FarPoint.Win.Spread.SheetView, ByVal row As Integer,
                              ByVal column As Integer, ByVal rowCount As Integer,
                              ByVal columnCount As Integer, ByVal value As String)

        ' Same layout as setSPDClipRowH, written into the column header. The same rule applies:
        ' value must supply every line and field of the block.
        Dim iRow As Integer
        Dim iCol As Integer
        Dim lsBuf() As String

        Dim lsBufTab() As String
        Dim Protect As Boolean
        Protect = sheet.Protect
        If Protect = True Then
            sheet.Protect = False
        End If
        lsBuf = Split(value, Chr(13))

        For iRow = row To row + rowCount - 1
            lsBufTab = Split(lsBuf(iRow - row), vbTab)
            For iCol = column To column + columnCount - 1
                sheet.ColumnHeader.Cells(iRow, iCol).Text = lsBufTab(iCol - column)
            Next
            lsBufTab = Nothing
        Next
        If Protect = True Then
            sheet.Protect = True
        End If
    End Sub

    '********************************************************************************
    '関数名    :  getDefaultGridLine
    '機能      :  スプレッドでデフォルトに設定するGridlineプロパティを返す関数
    '引数      :  なし
    '返り値    :  GridLine - Gridlineオブジェクト
    '備考      :
    '********************************************************************************
    Public Function getDefaultGridLine(ByVal Color As Integer) As GridLine

        ' Color is an OLE color number with red in the low byte, which ColorTranslator.FromOle
        ' converts; &HFF, for instance, gives pure red. The line is drawn in the lowered style.
        getDefaultGridLine = New GridLine(GridLineType.Lowered,
                                          ColorTranslator.FromOle(Color))
    End Function
    '********************************************************************************
    '関数名    :  PrinterSetComon
    '機能      :  デフォルトプリンタの設定
    '引数      :
    '返り値    :
    '備考      :
    '********************************************************************************
    Public Sub PrinterSetCommon()

        ' Shows a warning and stops when no printer is installed. Otherwise it asks
        ' GBLCoRep.ISEC_CoGetPrinter for a printer name and opens GBLCoRep.ShowPrinterSetup with
        ' that name.
        Dim cPrinterName As String
        Dim liRet As Short

        If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then    ' プリンタが１台も無い場合
            MsgBox("通常使うﾌﾟﾘﾝﾀが設定されていません。" & vbCrLf &
                   "ｺﾝﾄﾛｰﾙ ﾊﾟﾈﾙでﾌﾟﾘﾝﾀが正しくｲﾝｽﾄｰﾙされているか確認してください。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, My.Application.Info.ProductName)
            Exit Sub
        End If

        liRet = GBLCoRep.ISEC_CoGetPrinter(cPrinterName)
        If GBLCoRep.ShowPrinterSetup(cPrinterName) = Hos.CnDraw.Constants.ConDialogResult.ConMRCOK Then
        End If

    End Sub

    '********************************************************************************
    '関数名    :  getPrintingFont
    '機能      :  印刷に使うフォントの設定
    '引数      :
    '返り値    :  Font - フォント
    '備考      :
    '********************************************************************************
    Public Function getPrintingFont() As Font

        ' Each call creates a new 9-point Font object, which then belongs to the caller.
        getPrintingFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 9)

    End Function

    Public Sub Load_Image(ByVal IconName As String, ByRef Icon As Icon)

        ' The path is built by plain concatenation, so GBL_ProgramHomeDirectory must end with a
        ' path separator. The Icon constructor throws when the file cannot be read; on success the
        ' caller's Icon variable is replaced, because it is ByRef.
        Icon = New Icon(GBL_ProgramHomeDirectory & "MASTER\" & IconName)

    End Sub

    '********************************************************************************
    '関数名    :  getStringTabSplit
    '機能      :  String型変数をタブで分解する
    '引数      :  sItem - String型変数
    '返り値    :  分解結果
    '備考      :
    '********************************************************************************

    Public Function getStringTabSplit(ByVal sItem As String) As String()

        Dim ITM As String()
        ' Every tab is a separator, so adjacent tabs give empty items: "A<Tab><Tab>B" yields three
        ' items, A, "" and B.
        ITM = Split(sItem, vbTab)
        Return ITM

    End Function
    '********************************************************************************
    '関数名    :  getSPDCellCombo
    '機能      :  スプレッドのComboBoxCellTypeオブジェクトに必要なプロパティを設定する
    '引数      :  sItem - プロパティに設定する固定値の文字列
    '             bEditable - 手入力にするか選択にするかのフラグ
    '返り値    :  ComboCell - ComboCellオブジェクト
    '備考      :
    '********************************************************************************
    Public Function getSPDCellCombo(ByVal sItem As String, ByVal bEditable As Boolean) As ComboBoxCellType
        ' Builds a combo cell type whose item list comes from tab-separated text. bEditable
        ' decides whether typing is allowed as well as choosing an item.
        Dim ComboCell As New ComboBoxCellType


        ComboCell.Items = getStringTabSplit(sItem)

        ComboCell.Editable = bEditable

        Return ComboCell

    End Function

    '********************************************************************************
    '関数名    :  getSPDCellCombo
    '機能      :  スプレッドのComboBoxCellTypeオブジェクトに必要なプロパティを設定する
    '引数      :  sItem - プロパティに設定する固定値の文字列
    '             bEditable - 手入力にするか選択にするかのフラグ
    '             iEditable - MaxLength
    '返り値    :  ComboCell - ComboCellオブジェクト
    '備考      :
    '********************************************************************************
    Public Function getSPDCellCombo(ByVal sItem As String, ByVal bEditable As Boolean, ByVal iEditLen As Short) As ComboBoxCellType
        Dim ComboCell As New ComboBoxCellType

        ' Starts from the cell type that the two-argument overload builds and adds MaxLength,
        ' which limits typed text to iEditLen characters.
        ComboCell = getSPDCellCombo(sItem, bEditable)
        ComboCell.MaxLength = iEditLen

        Return ComboCell

    End Function
    '********************************************************************************
    '関数名    :  getSPDCellChkBox
    '機能      :  スプレッドのCheckBoxCellオブジェクトに必要なプロパティを設定する
    '引数      :
    '返り値    :  ChkBoxCell - ATNChkBoxCellオブジェクト
    '備考      :
    '********************************************************************************
    Public Function getSPDCellChkBox() As CheckBoxCellType
        ' A two-state checkbox with no caption text, so the cell shows only the box and has no
        ' indeterminate state.
        Dim ChkBoxCell As New CheckBoxCellType

        ChkBoxCell.Caption = ""
        ChkBoxCell.ThreeState = False
        Return ChkBoxCell

    End Function


    '********************************************************************************
    '関数名    :  getSPDCellComboIndex
    '機能      :  スプレッドのComboBoxCellTypeオブジェクトのIndexを取得する
    '引数      :  oCell - セル
    '返り値    :  Longｵﾌﾞｼﾞｪｸﾄのindex
    '備考      :  Cell.Value=Nothingの場合、-1を返す
    '********************************************************************************
    Public Function getSPDCellComboIndex(ByVal oCell As FarPoint.Win.Spread.Cell) As Integer
        ' The cell's CellType must be a ComboBoxCellType; any other type fails the implicit cast
        ' with InvalidCastException.
        Dim oCellType As ComboBoxCellType
        oCellType = oCell.CellType
        ' Array.IndexOf compares Value with each item using Equals. Nothing, text not in the list,
        ' or a non-string value such as the Integer 1 all give -1, and with duplicate items the
        ' first match wins.
        Return Array.IndexOf(oCellType.Items, oCell.Value)
    End Function


    '********************************************************************************
    '関数名    :  setSPDCellComboIndex
    '機能      :  スプレッドのComboBoxCellTypeオブジェクトのIndexを設定する
    '引数      :  oCell - セル
    '             index - 設定するIndex
    '返り値    :  なし
    '備考      :  getSPDCellComboIndexの逆（Valueに項目の文字列を入れる）
    '********************************************************************************
    Public Sub setSPDCellComboIndex(ByVal oCell As FarPoint.Win.Spread.Cell, ByVal index As Integer)
        ' Inverse of getSPDCellComboIndex: it stores the item text, not the number. Reading back
        ' therefore returns the same index unless an earlier item has identical text, and an index
        ' outside the item array throws.
        Dim oCellType As ComboBoxCellType
        oCellType = oCell.CellType
        oCell.Value = oCellType.Items(index)
    End Sub


    '********************************************************************************
    '関数名    :  setFontUnderLine
    '機能      :  アンダーラインを設定する
    '引数      :  oFont アンダーラインセット必要
    '             bUnderLine  アンダーラインをセットするフラグ
    '返り値    :  oFont アンダーラインオブジェクト
    '備考      :  
    '********************************************************************************
    Public Function setFontUnderLine(ByVal oFont As Font, ByVal bUnderLine As Boolean) As Font
        ' Returns a new Font with the underline bit set or cleared and every other style bit kept.
        ' The font passed in is left as it is and is not disposed.
        Dim FontStyles As FontStyle : FontStyles = Nothing
        Dim oOldFont As Font

        oOldFont = oFont

        If bUnderLine = True Then
            ' Or adds the bit: Bold (1) Or Underline (4) gives 5, bold and underlined.
            FontStyles = oOldFont.Style Or FontStyle.Underline
            setFontUnderLine = New Font(oOldFont.FontFamily, oOldFont.Size, FontStyles)
        Else
            ' And Not clears only the underline bit: 5 becomes 1, and a font with no underline
            ' keeps its styles.
            FontStyles = oOldFont.Style And Not FontStyle.Underline

            setFontUnderLine = New Font(oOldFont.FontFamily, oOldFont.Size, FontStyles)
        End If

    End Function

    '####################################################################################################
    '#　名称     ：　Function setFontBold
    '#　機能     :　太字を設定する
    '#　引数     :　ByVal Font　太字を処理する必要があるFont
    '#　　　　　:　ByVal bUnderLine　太字を設定するフラグ
    '#　戻り値　:   太字オブジェクト
    '#　備考     :
    '####################################################################################################
    Public Function setFontBold(ByVal oFont As Font, ByVal bUnderLine As Boolean) As Font
        ' Despite its name, the bUnderLine flag here switches the Bold bit. True adds Bold (1) to
        ' the existing styles and False removes it, so Bold Or Italic (3) becomes Italic (2). The
        ' result is always a new Font.
        Dim FontStyles As FontStyle : FontStyles = Nothing
        Dim oOldFont As Font

        oOldFont = oFont

        If bUnderLine = True Then
            FontStyles = oOldFont.Style Or FontStyle.Bold
            setFontBold = New Font(oOldFont.FontFamily, oOldFont.Size, FontStyles)
        Else
            FontStyles = oOldFont.Style And Not FontStyle.Bold

            setFontBold = New Font(oOldFont.FontFamily, oOldFont.Size, FontStyles)
        End If
    End Function

    '****************************************
    '*  関数名  :  CopyFileForOnErrorTrap()
    '*  機能    :  Onerror trapによるFileのコピー
    '*  引数    :  なし
    '*  戻り値  :  なし
    '*  備考    : 
    '****************************************
    Public Function CopyFileForOnErrorTrap(ByVal sFrom As String, ByVal sTo As String) As Boolean

        Try

            ' True overwrites an existing target file. Any exception, such as a missing source or
            ' a locked target, becomes a False result, and the exception itself is discarded.
            FileIO.FileSystem.CopyFile(sFrom, sTo, True)
            Return True
        Catch ex As Exception

            Return False
        End Try

    End Function
    '********************************************************************************
    '関数名    :  setSPDInpStructLock
    '機能      :  キック寸法の入力スプレッドから必要な情報のみ書き出す
    '引数      :  sheet - スプレッド
    '返り値    :  なし
    '備考      :  
    '********************************************************************************
    Public Sub setSPDInpStructLock(ByRef sheet As FarPoint.Win.Spread.SheetView, ByVal col As Short)

        ' Locks the whole column col, from row 0 to the last row, with one range call.
        sheet.Cells(0, col, sheet.RowCount - 1, col).Locked = True

    End Sub

    '********************************************************************************
    '関数名    :  chkBoxValToShort
    '機能      : チェックボックス用に変換を行う
    '引数      :  blVal - ブール値（リストボックス書き出し値）
    '返り値    : short　0 False, 1 True
    '備考      :
    '********************************************************************************
    Public Function chkBoxValToShort(ByVal blVal As Boolean) As Short

        ' True maps to 1 and False to 0, the pair that chkBoxValToBool reads back.
        If blVal Then Return 1 Else Return 0

    End Function

    '********************************************************************************
    '関数名    :  chkBoxValToBool
    '機能      :  チェックボックス用に変換を行う
    '引数      :  blVal - ブール値（リストボックス書き出し値）
    '返り値    :  ブール型
    '備考      :
    '********************************************************************************
    Public Function chkBoxValToBool(ByVal sVal As Short) As Boolean

        ' Only exactly 1 counts as True; 0, -1 and 2 all give False.
        If sVal = 1 Then Return True Else Return False

    End Function
    '********************************************************************************
    '関数名    :  setSPDInputMap
    '機能      :  スプレッドのTab設定
    '引数      :  spdobj - スプレッドのコントロール名
    '返り値    :
    '備考      :
    '********************************************************************************
    Public Sub setSPDInputMap(ByRef spdobj As FarPoint.Win.Spread.FpSpread)

        ' Every key change below goes into both the WhenFocused map and the WhenAncestorOfFocused
        ' map, so the key is neutralised whether the spread itself or its cell editor has focus.
        Dim im As FarPoint.Win.Spread.InputMap
        im = New FarPoint.Win.Spread.InputMap

        im = spdobj.GetInputMap(InputMapMode.WhenFocused)
        ' Mapping a key to SpreadActions.None removes the spread's own action for it. Here Tab and
        ' Shift+Tab no longer move between cells.
        im.Put(New Keystroke(Keys.Tab, CType(0, Keys)), SpreadActions.None)

        im = spdobj.GetInputMap(InputMapMode.WhenAncestorOfFocused)
        im.Put(New Keystroke(Keys.Tab, CType(0, Keys)), SpreadActions.None)

        im = spdobj.GetInputMap(InputMapMode.WhenFocused)
        im.Put(New Keystroke(Keys.Tab, CType(Keys.Shift, Keys)), SpreadActions.None)

        im = spdobj.GetInputMap(InputMapMode.WhenAncestorOfFocused)
        im.Put(New Keystroke(Keys.Tab, CType(Keys.Shift, Keys)), SpreadActions.None)

        im = spdobj.GetInputMap(InputMapMode.WhenFocused)
        ' Ctrl+V and Shift+Insert, the two paste shortcuts, lose the spread's built-in paste
        ' action.
        im.Put(New Keystroke(Keys.V, CType(Keys.Control, Keys)), SpreadActions.None)
        im.Put(New Keystroke(Keys.Insert, CType(Keys.Shift, Keys)), SpreadActions.None)
        im = spdobj.GetInputMap(InputMapMode.WhenAncestorOfFocused)
        im.Put(New Keystroke(Keys.V, CType(Keys.Control, Keys)), SpreadActions.None)
        im.Put(New Keystroke(Keys.Insert, CType(Keys.Shift, Keys)), SpreadActions.None)

        'スプレッドの予期せぬF2機能を使えなくする。
        im = spdobj.GetInputMap(InputMapMode.WhenFocused)
        im.Put(New Keystroke(Keys.F2, CType(0, Keys)), SpreadActions.None)
        im = spdobj.GetInputMap(InputMapMode.WhenAncestorOfFocused)
        im.Put(New Keystroke(Keys.F2, CType(0, Keys)), SpreadActions.None)

        'スプレッドの予期せぬF3機能を使えなくする。
        im = spdobj.GetInputMap(InputMapMode.WhenFocused)
        im.Put(New Keystroke(Keys.F3, CType(0, Keys)), SpreadActions.None)
        im = spdobj.GetInputMap(InputMapMode.WhenAncestorOfFocused)
        im.Put(New Keystroke(Keys.F3, CType(0, Keys)), SpreadActions.None)

        'スプレッドの予期せぬF4機能を使えなくする。
        im = spdobj.GetInputMap(InputMapMode.WhenFocused)
        im.Put(New Keystroke(Keys.F4, CType(0, Keys)), SpreadActions.None)

        'スプレッドの予期せぬF4機能を使えなくする。
        im = spdobj.GetInputMap(InputMapMode.WhenAncestorOfFocused)
        im.Put(New Keystroke(Keys.F4, CType(0, Keys)), SpreadActions.None)


    End Sub


    '********************************************************************************
    '関数名    :  MidB
    '機能      :  バイトの単位で文字列の一部を返すµ
    '引数      :
    '返り値    :
    '備考      :
    '********************************************************************************

    Public Function MidB(ByVal str As String, ByVal Start As Integer, ByVal Optional Length As Integer = 0) As String

        ' Works in Shift_JIS bytes: Start is 1-based and Length counts bytes. In "aあb", where a is
        ' 1 byte and あ is 2, MidB(s, 2, 2) returns "あ" and MidB(s, 4) returns "b".
        If str = "" Then
            Return ""
        End If
        ' num is the number of bytes from Start to the end; 4 bytes with Start 2 give 3.
        Dim num As Integer = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(str) - Start + 1

        ' A Length of 0 (the default), or one that runs past the end, is cut to num, so MidB(s, 2)
        ' returns everything from byte 2 on.
        If Length = 0 OrElse Length > num Then
            Length = num
        End If

        Dim sjisEncoding As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")

        ' Start must lie within the byte count. The copy begins at 0-based offset Start - 1, and a
        ' negative offset or a negative array size throws.
        Dim bytes As Byte() = New Byte(Length - 1) {}

        Array.Copy(
            sjisEncoding.GetBytes(str),
            Start - 1,
            bytes,
            0,
            Length)

        Dim resultStr As String = sjisEncoding.GetString(bytes)


        ' A trailing NUL character is dropped. So is the last character when the decoded text
        ' comes to exactly one byte more than Length.
        Dim resultStrLen As Integer = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(resultStr)

        If Asc(Right(resultStr, 1)) = 0 Then
            Return resultStr.Substring(0, resultStr.Length - 1)

        ElseIf Length = resultStrLen - 1 Then
            Return resultStr.Substring(0, resultStr.Length - 1)

        Else
            Return resultStr
        End If

    End Function

    '********************************************************************************
    '関数名    :  setSPDImageCell
    '機能      :  イメージ
    '引数      :  
    '返り値    :  
    '備考      :  
    '********************************************************************************
    Public Sub setSPDImageCell(ByRef oCell As FarPoint.Win.Spread.Cell, ByVal oBmp As System.Drawing.Image)

        ' Each call gives the cell its own new ImageCellType in Normal style and stores the image
        ' object itself as the cell's value.
        Dim oCellType As ImageCellType

        oCellType = New ImageCellType()
        oCellType.Style = FarPoint.Win.RenderStyle.Normal
        oCell.CellType = oCellType
        oCell.Value = oBmp

    End Sub


    '****************************************
    '*  関数名  :  GetObjectIndex
    '*  機能    :  オブジェクト（コマンドボタンコントロール）の
    '*             インデックスを返す
    '*  引数    :  なし
    '*  戻り値  :  なし
    '*  備考    : 
    '****************************************
    Public Function GetObjectIndex(ByVal strName As String) As Integer
        ' Like GetCtrlIndex, but takes the name as text and returns an Integer. With no underscore
        ' InStrRev returns 0, so Mid takes the whole name and Val reads its leading digits:
        ' "Command1" gives 0 and "cmd_12" gives 12.
        Dim w_lngLen As Integer
        Dim w_Ret As Integer
        Dim w_strIndex As String

        w_lngLen = InStrRev(strName, "_")
        w_strIndex = Mid(strName, w_lngLen + 1)
        w_Ret = Val(w_strIndex)

        Return w_Ret
    End Function

    '*******************************************************************************
    '*              : CenterPositionView					                           *
    '*              : 中央にフォームを移動												   *
    '* 引数         : ByVal Frm　表示するフォーム											   *
    '* 　　　　  　 : iParentWinWidth	EX) Me.Width									   *
    '* 　　　　  　 : ParentFrm フォームの高さ										   *
    '* 戻り値       :														               *
    '* 機能説明     : フォーム表示位置変更                                                *
    '* 備考         :                                                                     *
    '*******************************************************************************
    Public Sub CenterPositionView(ByRef MeFrm As Object, ByRef ParentFrm As Object)
        ' Centers MeFrm over ParentFrm and keeps it on the primary screen. Both are late-bound, so
        ' each must expose Left, Top, Width and Height, and MeFrm must also have SetBounds.
        Dim px As Integer : px = Nothing
        Dim py As Integer : py = Nothing

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("CenterPositionView")

        ' The division gives a Double, which is rounded into the Integer. A parent with Left 100
        ' and Width 800 and a child with Width 300 give 100 + 250 = 350.
        px = ParentFrm.Left + (ParentFrm.Width - MeFrm.width) / 2

        ' The clamp to 0 runs before the clamp to the right edge. A form wider than the screen
        ' therefore ends with a negative px, with its right edge at the screen's right edge; the
        ' vertical pair works the same way.
        If px < 0 Then px = 0
        If px > Screen.PrimaryScreen.Bounds.Width - MeFrm.width Then px = Screen.PrimaryScreen.Bounds.Width - MeFrm.width

        py = ParentFrm.Top + (ParentFrm.Height - MeFrm.height) / 2

        If py < 0 Then py = 0
        If py > Screen.PrimaryScreen.Bounds.Height - MeFrm.height Then py = Screen.PrimaryScreen.Bounds.Height - MeFrm.height

        ' BoundsSpecified.Location makes SetBounds change only the position; the two zero sizes
        ' are ignored.
        MeFrm.SetBounds(px, py, 0, 0, BoundsSpecified.Location)

        'DebugTrace终点
        GBLDebugTrace.ZZExit("CenterPositionView")

    End Sub
    '********************************************************************************
    '関数名    :  setSPDInputMapReturn
    '機能      :  スプレッド上でEnterをTab（切り取り、貼り付け）
    '引数      :  spdobj - スプレッドのコントロール名
    '返り値    :
    '備考      :
    '********************************************************************************
    Public Sub setSPDInputMapReturn(ByRef spdobj As FarPoint.Win.Spread.FpSpread)

        Dim im As FarPoint.Win.Spread.InputMap
        im = New FarPoint.Win.Spread.InputMap

        ' Enter moves to the next column and wraps to the next row after the last column. It is
        ' set in both maps, so it also works while a cell is being edited.
        im = spdobj.GetInputMap(InputMapMode.WhenFocused)
        im.Put(New Keystroke(Keys.Return, CType(0, Keys)), SpreadActions.MoveToNextColumnWrap)
        im = spdobj.GetInputMap(InputMapMode.WhenAncestorOfFocused)
        im.Put(New Keystroke(Keys.Return, CType(0, Keys)), SpreadActions.MoveToNextColumnWrap)

    End Sub

    '****************************************
    '*  関数名  :  UpDateSelOrderArray
    '*  機能    :  スプレッド上で選択された物を順番通りに並び替える処理
    '*  引数    :  なし
    '*  戻り値  :  なし
    '*  備考    : 
    '****************************************
    Public Sub UpDateSelOrderArray(ByVal poSpd As FpSpread, ByRef SelArray() As Short, ByRef MaxSel As Short, ByVal piRecCol As Short)
        ' Keeps SelArray, a list of record numbers read from column piRecCol, in selection order
        ' from index 1 on, with MaxSel as its count. Entries whose rows are no longer selected are
        ' dropped, and then rows of the current selection not yet listed are appended.
        Dim w_Active As Short : w_Active = Nothing
        Dim SelArrayTmp() As Short
        Dim w_Loop As Short : w_Loop = Nothing
        Dim w_Loop2 As Short : w_Loop2 = Nothing
        Dim w_Loop3 As Short : w_Loop3 = Nothing
        Dim w_Index As Integer : w_Index = Nothing
        Dim w_RowNo As Short : w_RowNo = Nothing
        Dim SelRange() As FarPoint.Win.Spread.Model.CellRange
        Dim liStart As Integer : liStart = Nothing
        Dim liEnd As Integer : liEnd = Nothing
        Dim w_SearchStartIndex As Short : w_SearchStartIndex = Nothing

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("UpDateSelOrderArray")

        ' The selection ranges are read here and used after the compaction below.
        SelRange = poSpd.ActiveSheet.GetSelections()

        ' SelArrayTmp has the same bounds and starts all zero, so after the copy back slot 0 and
        ' every slot after the kept entries hold 0.
        ReDim SelArrayTmp(UBound(SelArray))

        For w_Loop = 0 To UBound(SelArrayTmp)
            SelArrayTmp(w_Loop) = 0
        Next

        w_Loop2 = 1

        ' First pass: keep only the entries whose row is still selected, compacted in their
        ' original order. Each entry on an unselected row, or no longer found, lowers MaxSel by one.
        For w_Loop = 1 To MaxSel
            ' Searches column piRecCol over all rows of sheet 0 for the stored record number.
            ' w_Index is -1 when no row matches; otherwise that row's selection is tested through
            ' column 0.
            poSpd.Search(0, SelArray(w_Loop), False, True, True, False, 0, piRecCol, poSpd.ActiveSheet.RowCount - 1, piRecCol, w_Index, w_SearchStartIndex)
            If w_Index > -1 Then
                If poSpd.ActiveSheet.IsSelected(w_Index, 0) = False Then
                    MaxSel -= 1
                Else
                    SelArrayTmp(w_Loop2) = SelArray(w_Loop)
                    w_Loop2 = w_Loop2 + 1
                End If
            Else
                MaxSel -= 1
            End If
        Next


        ' Copies back every slot, including the zeroed tail. For example, {_, 7, 3, 9} with MaxSel
        ' 3, where record 3 is no longer selected, becomes {_, 7, 9, 0} with MaxSel 2.
        For w_Loop = 0 To UBound(SelArrayTmp)
            SelArray(w_Loop) = SelArrayTmp(w_Loop)
        Next

        '新しく選択された行位置は、アクティブセルの最後の行位置を取得する。
        w_Active = poSpd.ActiveSheet.ActiveRowIndex

        ' For each range, rows are appended moving toward the active row, so the active row is
        ' listed last. Rows 4 to 6 with active row 4 append 6, 5, 4; with active row 6 they append
        ' 4, 5, 6. A range whose first and last rows are both not the active row adds nothing.
        For w_Loop = 0 To SelRange.Length - 1
            liStart = SelRange(w_Loop).Row
            liEnd = SelRange(w_Loop).Row + SelRange(w_Loop).RowCount - 1
            If liStart = w_Active Then 'アクティブセルが左上角にある場合
                For w_Loop2 = liEnd To liStart Step -1    '　第２Loop：選択された行の数をループする
                    '再レイアウト対象データをコレクションに保存
                    w_RowNo = poSpd.ActiveSheet.Cells(w_Loop2, piRecCol).Text
                    ' Record numbers already in SelArray are skipped. Because slot 0 and the
                    ' unused tail hold 0, a record number 0 is always treated as present. The cell
                    ' text is converted to Short, so non-numeric text throws.
                    If Array.IndexOf(SelArray, w_RowNo) < 0 Then
                        ' SelArray is not resized, so the caller's array must have room for every
                        ' selected row; writing past its upper bound throws.
                        SelArray(MaxSel + 1) = w_RowNo
                        MaxSel += 1
                    End If
                Next
            ElseIf liEnd = w_Active Then                    'アクティブセルが右下角にある場合
                For w_Loop2 = liStart To liEnd
                    '再レイアウト対象データをコレクションに保存
                    w_RowNo = poSpd.ActiveSheet.Cells(w_Loop2, piRecCol).Text
                    If Array.IndexOf(SelArray, w_RowNo) < 0 Then
                        SelArray(MaxSel + 1) = w_RowNo
                        MaxSel += 1
                    End If
                Next
            End If
        Next

        'DebugTrace终点
        GBLDebugTrace.ZZExit("UpDateSelOrderArray")

    End Sub

    '********************************************************************************
    '関数名    :  setSPDInputMapLR
    '機能      :  確定した後、カーソルキー移動
    '引数      :  spdobj - スプレッドのコントロール名
    '返り値    :
    '備考      :
    '********************************************************************************
    Public Sub setSPDInputMapLR(ByRef spdobj As FarPoint.Win.Spread.FpSpread)

        Dim im As FarPoint.Win.Spread.InputMap
        im = New FarPoint.Win.Spread.InputMap

        ' Only the WhenAncestorOfFocused map changes, so Left and Right end editing of the current
        ' cell rather than moving inside the editor text. The WhenFocused map keeps its arrow
        ' actions.
        im = spdobj.GetInputMap(InputMapMode.WhenAncestorOfFocused)
        im.Put(New Keystroke(Keys.Right, CType(0, Keys)), SpreadActions.StopEditing)
        im.Put(New Keystroke(Keys.Left, CType(0, Keys)), SpreadActions.StopEditing)
    End Sub

    '****************************************
    '*  関数名  :  gFrmPreviewActivate
    '*  機能    :  印刷プレビューを表示する
    '*  引数    :  なし
    '*  戻り値  :  なし
    '*  備考    : 
    '****************************************
    Public Sub gFrmPreviewActivate(ByRef poPrnDialog)

        ' poPrnDialog is untyped and late-bound. It must expose goGetFormPreview, and the returned
        ' form must have Show, Activate and FormActivate. Nothing happens when it returns Nothing,
        ' and the trace labels use the name gPVDialogActivate.
        Dim foForm

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("gPVDialogActivate")

        foForm = poPrnDialog.goGetFormPreview
        If Not foForm Is Nothing Then
            foForm.Show()
            foForm.Activate()
            foForm.FormActivate()
        End If

        'DebugTrace终点
        GBLDebugTrace.ZZExit("gPVDialogActivate")

    End Sub

    '****************************************
    '*  関数名  :  gResizeActiveChildFirst
    '*  機能    :  ActiveMdiChildを最初に表示するよう制御する
    '*             (htcGetChildFrmForHas5_1Jオブジェクト用)
    '*  引数    :  なし
    '*  戻り値  :  なし
    '*  備考    : 
    '****************************************
    Public Sub gResizeActiveChildFirst(ByVal w As Integer, ByVal h As Integer)
        Dim mainForm As Form        'メインフォーム
        Dim childAry() As Form      'デフォルト
        Dim w_Loop As Short         'ループ変数
        Dim w_Loop2 As Short        'ループ変数
        Dim widf As Form            'フォームポインタ
        Dim w_ActiveChildIndex As Short  'アクティブ子フォームのindex

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("gResizeActiveChildFirst")

        '初期化 メインフォーム取得
        mainForm = GBL_Appli.GetMainForm

        ' childAry(0) is reserved for the active MDI child and stays Nothing when no child is
        ' active. Every other child is appended from index 1, so w_ActiveChildIndex ends as both
        ' the count of non-active children and the last used index.
        w_ActiveChildIndex = 0
        ReDim childAry(0)
        childAry(0) = Nothing

        '初期化　ループ
        For Each widf In mainForm.MdiChildren
            If widf Is mainForm.ActiveMdiChild Then
                'アクティブフォームを配列の第一要素に置く
                childAry(0) = widf
            Else
                'ｱｸﾃｨﾌﾞフォーム以外を後ろにとる
                w_ActiveChildIndex = w_ActiveChildIndex + 1
                ReDim Preserve childAry(w_ActiveChildIndex)
                childAry(w_ActiveChildIndex) = widf
            End If
        Next

        'コントロールのサイズを変更する
        '修正則ループ
        For w_Loop = 0 To w_ActiveChildIndex
            ' Resizes the active child first and then the others in MdiChildren order, each to (0,
            ' 0, w, h). The Nothing check skips slot 0 when no child was active.
            If Not childAry(w_Loop) Is Nothing Then
                childAry(w_Loop).SetBounds(0, 0, w, h)
            End If
        Next

        'DebugTrace终点
        GBLDebugTrace.ZZExit("gResizeActiveChildFirst")
    End Sub

    '****************************************
    '*  関数名  :  gLoadThisOnErrorCase
    '****************************************
    Public Sub gLoadThisOnErrorCase(ByRef topMargin As Short, ByRef leftMargin As Short, ByRef mainForm_WindowState As Integer _
                                    , ByRef mainForm_Left As Integer, ByRef mainForm_Top As Integer, ByRef mainForm_Width As Integer _
                                    , ByRef mainForm_Height As Integer, ptDefVal As DatDefaultValue)
        ' Validates saved layout values in place. Each value outside its range is replaced by the
        ' matching field of ptDefVal, and values inside the range are kept.
        Dim GBL_DISPLAY_WIDTH As Integer : GBL_DISPLAY_WIDTH = Screen.PrimaryScreen.Bounds.Width  '実サイズ取得
        Dim GBL_DISPLAY_HEIGHT As Integer : GBL_DISPLAY_HEIGHT = Screen.PrimaryScreen.Bounds.Height  '実サイズ取得

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("gLoadThisOnErrorCase")

        ' Margins are kept only from 1 to 99 and the window state only from 1 to 2, so a margin of
        ' 0 or 120, or a state of 0, takes its default.
        topMargin = IIf(topMargin <= 0 Or topMargin > 99, ptDefVal.topMargin, topMargin)
        leftMargin = IIf(leftMargin <= 0 Or leftMargin > 99, ptDefVal.leftMargin, leftMargin)
        mainForm_WindowState = IIf(mainForm_WindowState <= 0 Or mainForm_WindowState > 2, ptDefVal.mainForm_WindowState, mainForm_WindowState)
        ' Position and size are kept only from 1 up to the primary screen's width or height. A
        ' Left of 2500 on a 1920-pixel-wide screen, or a Left of 0, takes the default.
        mainForm_Left = IIf(mainForm_Left <= 0 Or mainForm_Left > GBL_DISPLAY_WIDTH, ptDefVal.mainForm_Left, mainForm_Left)
        mainForm_Top = IIf(mainForm_Top <= 0 Or mainForm_Top > GBL_DISPLAY_HEIGHT, ptDefVal.mainForm_Top, mainForm_Top)
        mainForm_Width = IIf(mainForm_Width <= 0 Or mainForm_Width > GBL_DISPLAY_WIDTH, ptDefVal.mainForm_Width, mainForm_Width)
        mainForm_Height = IIf(mainForm_Height <= 0 Or mainForm_Height > GBL_DISPLAY_HEIGHT, ptDefVal.mainForm_Height, mainForm_Height)

        'DebugTrace终点
        GBLDebugTrace.ZZExit("gLoadThisOnErrorCase")

    End Sub
    '****************************************
    '*  関数名  :  gInitDocHistroyOnErrorCase
    '****************************************
    Public Sub gInitDocHistroyOnErrorCase(ByRef phcMemorysData() As String, ByVal piCnt As Short, ByVal piMemCnt As Short)
        ' Blanks entries piCnt through piMemCnt - 1. When piCnt is already piMemCnt or more
        ' nothing changes, and the array must reach index piMemCnt - 1.
        Dim w_loop As Short : w_loop = Nothing

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("gInitDocHistroyOnErrorCase")

        For w_loop = piCnt To piMemCnt - 1
            phcMemorysData(w_loop) = ""
        Next

        'DebugTrace终点
        GBLDebugTrace.ZZExit("gInitDocHistroyOnErrorCase")

    End Sub

    '****************************************
    '*  関数名  :  gcGetMasterDefPath
    '****************************************
    Public Function gcGetMasterDefPath() As String
        Dim loCls As String
        Dim cPath As String : cPath = Nothing

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("gcGetMasterDefPath")

        ' GBL_Appli indexed by APPLI_Form_coPath gives the stored path text, which
        ' SelectDataPathRev cuts back to a prefix that ExistFile accepts.
        loCls = GBL_Appli(GBL_Appli_Form.APPLI_Form_coPath)

        '「マスタ登録」のデフォルトファイル選択ダイアログのパスを取得
        cPath = SelectDataPathRev(loCls)
        ' When no prefix remains, or the stored path is blank, the user's Personal (Documents)
        ' folder is used instead.
        If Trim(cPath) = "" Then
            cPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        End If

        gcGetMasterDefPath = cPath

        'DebugTrace终点
        GBLDebugTrace.ZZExit("gcGetMasterDefPath")

    End Function
    '********************************************************************************
    '関数名    :  SelectDataPathRev
    '機能      :  作業ディレクトリの文字列を持つ文字列型変数を渡すと
    '          :  その中から一番最後まで存在するディレクトリを返す
    '引数      :  sPath - ディレクトリ文字列
    '返り値    :  文字列
    '備考      :
    '********************************************************************************
    Public Function SelectDataPathRev(ByRef sPath As String) As String
        ' Returns sPath itself when ExistFile(sPath, 16) accepts it. Otherwise it tries ever
        ' shorter prefixes ending at each backslash, from the last one backward, and returns the
        ' first one accepted, with any trailing backslash removed.
        Dim sp As Short : sp = Nothing
        Dim r As Short : r = Nothing
        Dim sRet As String : sRet = Nothing

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("SelectDataPathRev")

        If ExistFile(sPath, 16) Then
            sRet = sPath
        Else
            ' Worked case: for C:\a\b\c where only C:\a passes, sp starts at 7 and C:\a\b\ fails.
            ' The backslash before it, at 5, gives C:\a\, which passes and is returned as C:\a.
            sp = InStrRev(sPath, "\")

            Do
                If Not ExistFile(Left(sPath, sp), 16) Then
                    r = sp

                    ' sp reaches 0 once no earlier backslash remains, including when sPath has
                    ' none at all. Left(sPath, 0) then makes the result an empty string and ends
                    ' the loop.
                    If sp = 0 Then
                        sRet = Left(sPath, sp)
                        Exit Do
                    Else
                        sp = InStrRev(Left(sPath, r - 1), "\")
                    End If
                Else
                    sRet = Left(sPath, sp)
                    Exit Do
                End If
            Loop
        End If

        'パスの最後が「\」で終わっていたら取り除く
        If Right(sRet, 1) = "\" Then
            ' A drive root such as C:\ also loses its backslash here and is returned as C:.
            SelectDataPathRev = Left(sRet, Len(sRet) - 1)
        Else
            SelectDataPathRev = sRet
        End If

        'DebugTrace终点
        GBLDebugTrace.ZZExit("SelectDataPathRev")

    End Function

    '********************************************************************************
    '関数名    :  gCellMoveDisableFlag
    '機能      :  処理NO：MPrn6Layout 変数：pblCellMoveFlag
    '             ｽﾌﾟﾚｯﾄﾞｾﾙに移動する時、移動不可
    '引数      :
    '返り値    :
    '備考      :
    '********************************************************************************
    Public Sub gCellMoveDisableFlag(ByVal posheet As FarPoint.Win.Spread.SheetView,
                                    ByVal Row As Short, ByVal Col As Short, ByRef pblCellMoveFlag As Boolean)

        ' Only ever clears pblCellMoveFlag and never sets it. The caller must pass True, and a
        ' False result means movement onto the cell is refused.
        Dim w_ColCelltype As FarPoint.Win.Spread.Column
        Dim w_CellCelltype As FarPoint.Win.Spread.Cell

        ' Both the column's cell type and the cell's own cell type are tested, and a match at
        ' either level clears the flag. A cell-level setting therefore cannot turn a column-level
        ' False back on.
        w_ColCelltype = posheet.Columns(Col)
        w_CellCelltype = posheet.Cells(Row, Col)
        'ボタンタイプの場合、移動不可
        If TypeOf w_ColCelltype.CellType Is ButtonCellType Or
           TypeOf w_ColCelltype.CellType Is CheckBoxCellType Or
           TypeOf w_CellCelltype.CellType Is ButtonCellType Or
           TypeOf w_CellCelltype.CellType Is CheckBoxCellType Then
            ' Button and checkbox cells, at column or cell level, refuse movement whatever their
            ' other settings.
            pblCellMoveFlag = False
        End If
        'ｺﾝﾎﾞボックスタイプの場合、移動不可(入力値のエラーチェックは行の移動で行っているため)
        If TypeOf w_ColCelltype.CellType Is ComboBoxCellType Then
            ' Only a combo that does not allow typing refuses movement; an editable combo leaves
            ' the flag as it was.
            If CType(w_ColCelltype.CellType, ComboBoxCellType).Editable = False Then
                pblCellMoveFlag = False
            End If
        End If
        '個別設定があれば、個別を優先する

        If TypeOf w_CellCelltype.CellType Is ComboBoxCellType Then
            If CType(w_CellCelltype.CellType, ComboBoxCellType).Editable = False Then
                pblCellMoveFlag = False
            End If
        End If
        If pblCellMoveFlag = False Then
        End If
    End Sub

    '********************************************************************************
    '関数名    :  gCellMoveDisableFlagCombo
    '機能      :  処理NO：MPrn6Layout 変数：pblCellMoveFlag
    '             ｽﾌﾟﾚｯﾄﾞｾﾙに移動する時、移動不可
    '引数      :  posheet：ｽﾌﾟﾚｯﾄﾞシートオブジェクト
    '             Row：行
    '             Col：列
    '             pblCellMoveFlag：移動可能フラグ
    '返り値    :
    '備考      :  ManageCombo使用ブックからコピーした関数
    '********************************************************************************
    Public Sub gCellMoveDisableFlagCombo(ByVal posheet As FarPoint.Win.Spread.SheetView,
                                    ByVal Row As Short, ByVal Col As Short, ByRef pblCellMoveFlag As Boolean)

        ' Opposite combo rule to gCellMoveDisableFlag: here an editable combo, at column or cell
        ' level, clears the flag, and button and checkbox cells are not examined. The flag is
        ' again only ever cleared.
        Dim w_ColCelltype As FarPoint.Win.Spread.Column
        Dim w_CellCelltype As FarPoint.Win.Spread.Cell

        w_ColCelltype = posheet.Columns(Col)
        w_CellCelltype = posheet.Cells(Row, Col)
        'ｺﾝﾎﾞボックスタイプの場合、移動不可(入力値のエラーチェックは行の移動で行っているため)
        If TypeOf w_ColCelltype.CellType Is ComboBoxCellType Then
            If CType(w_ColCelltype.CellType, ComboBoxCellType).Editable = True Then
                pblCellMoveFlag = False
            End If
        End If
        '個別設定があれば、個別を優先する

        If TypeOf w_CellCelltype.CellType Is ComboBoxCellType Then
            If CType(w_CellCelltype.CellType, ComboBoxCellType).Editable = True Then
                pblCellMoveFlag = False
            End If
        End If
        If pblCellMoveFlag = False Then
        End If
    End Sub

    '#####################################################################################################
    '#　機能：plFX2K_gGbl.basの「spdInitFor5_0J」の内容をコピー
    '#　　　：spdコントロール初期設定。
    '#　　　：引数がtopfFromの場合は、画面上に存在する全てのspdコントロールを初期化し、
    '#　　　：引数がtopfChildの場合は、どのspdを設定したいかを指示する必要がある。（画面名,コントロール名）
    '#####################################################################################################
    Public Sub spdInitFor5_0J(ByRef poContainer As Control, ByVal pcFormName As String)

        ' Walks poContainer's controls depth first. Each spread is set up, and every other control
        ' that has child controls is searched the same way, so spreads inside panels, group boxes
        ' or tab pages are reached.
        Dim loSpdSkin As FarPoint.Win.Spread.SpreadSkin

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("spdInitFor5_0J")

        ' Builds the shared skin once; later calls, for any form, reuse the same object.
        If gSkin Is Nothing Then gSkin = goGetSpreadSkin5_0J()

        For Each w_ctl As Control In poContainer.Controls
            If TypeOf w_ctl Is FarPoint.Win.Spread.FpSpread Then
                Dim w_spd As FarPoint.Win.Spread.FpSpread
                w_spd = w_ctl

                ' Order per spread: skin and header style links, then ASCII text cells for listed
                ' columns, then the focus renderer and RetainSelectionBlock, then zoom off, then
                ' spdInitFor10_0J's header borders and colors on top of the skin.
                Call spdInitFor5_0JSub1(w_spd, loSpdSkin)           'スキンの設定
                Call spdInitFor5_0JSub2(w_spd, pcFormName)
                Call spdInitFor5_0JSub3(w_spd, pcFormName)
                w_spd.AllowUserZoom = False
                'Fix対応
                If Not IsNothing(w_spd.ActiveSheet) Then
                    spdInitFor10_0J(w_spd, w_spd.ActiveSheet)       'スキン(10.0J)の設定
                End If

            Else
                If w_ctl.Controls Is Nothing Then
                Else
                    ' Non-spread controls are searched only when they contain child controls,
                    ' which stops the recursion at leaf controls.
                    If w_ctl.Controls.Count > 0 Then
                        spdInitFor5_0J(w_ctl, pcFormName)
                    End If
                End If
            End If
        Next w_ctl

        'DebugTrace终点
        GBLDebugTrace.ZZExit("spdInitFor5_0J")

    End Sub

    '#####################################################################################################
    '#　機能：スキンの設定
    '#####################################################################################################
    Private Sub spdInitFor5_0JSub1(ByRef poSpd As FarPoint.Win.Spread.FpSpread, ByVal poSkin As FarPoint.Win.Spread.SpreadSkin)
        ' Assigns gSkin to the spread and replaces its focus renderer with a default one. It also
        ' ties the header, footer and corner default styles of the first sheet to named styles
        ' defined in the skin.
        Dim blNeedSkin As Boolean : blNeedSkin = False

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("spdInitFor5_0JSub1")

        blNeedSkin = poSpd.Skin.Equals(gSkin)
        If blNeedSkin = False Then
            '属性に渡されるスキンは値渡しのため、Equalsメソッドは必ずFalseになる。
            poSpd.Skin = gSkin
            ' This focus renderer does not last: spdInitFor5_0JSub3, called next by
            ' spdInitFor5_0J, replaces it through gSetSpdFocusLine.
            Dim focus As New DefaultFocusIndicatorRenderer()
            poSpd.FocusRenderer = focus
            If poSpd.Sheets.Count > 0 Then
                With poSpd.Sheets(0)
                    .ColumnFooter.DefaultStyle.NoteIndicatorColor = Color.Red
                    ' The Parent names must match the NamedStyle names created in
                    ' goGetSpreadSkin5_0J (HeaderDefault, RowHeaderDefault, CornerDefault) for the
                    ' link to hold. Only Sheets(0) is updated.
                    .ColumnFooter.DefaultStyle.Parent = "HeaderDefault"
                    .ColumnFooterSheetCornerStyle.NoteIndicatorColor = Color.Red
                    .ColumnFooterSheetCornerStyle.Parent = "CornerDefault"

                    .ColumnHeader.DefaultStyle.NoteIndicatorColor = Color.Red
                    .ColumnHeader.DefaultStyle.Parent = "HeaderDefault"

                    .RowHeader.DefaultStyle.NoteIndicatorColor = Color.Red
                    .RowHeader.DefaultStyle.Parent = "RowHeaderDefault"
                    .SheetCornerStyle.NoteIndicatorColor = Color.Red
                    .SheetCornerStyle.Parent = "CornerDefault"

                End With
            End If
        End If

        'DebugTrace终点
        GBLDebugTrace.ZZExit("spdInitFor5_0JSub1")

    End Sub

    '#####################################################################################################
    '#　機能：スキンオブジェクトを返す。
    '# 　　：plFX2K_gGbl.basより移植。（古い処理のため修正は最小限）
    '#####################################################################################################
    Private Function goGetSpreadSkin5_0J() As FarPoint.Win.Spread.SpreadSkin
        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("goGetSpreadSkin5_0J")

        ' Builds the skin: four named styles for headers, corners, the data area and row headers,
        ' with system control and window colors, centred header text and red note indicators, plus
        ' focus, scroll bar and selection renderers.
        Dim ol5DefFocusIndicatorRenderer As New FarPoint.Win.Spread.DefaultFocusIndicatorRenderer()
        Dim ol5SpreadSkin As New FarPoint.Win.Spread.SpreadSkin()
        Dim ol5NamedStyle_0 As New FarPoint.Win.Spread.NamedStyle("HeaderDefault")
        Dim ol5ColumnHeaderRenderer As New FarPoint.Win.Spread.CellType.ColumnHeaderRenderer()
        Dim ol5NamedStyle_1 As New FarPoint.Win.Spread.NamedStyle("CornerDefault")
        Dim ol5CornerRenderer As New FarPoint.Win.Spread.CellType.CornerRenderer()
        Dim ol5NamedStyle_2 As New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim ol5GeneralCellType As New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim ol5NamedStyle_3 As New FarPoint.Win.Spread.NamedStyle("RowHeaderDefault")
        Dim ol5RowHeaderRenderer As New FarPoint.Win.Spread.CellType.RowHeaderRenderer()
        Dim ol5EnhancedScrollBarRenderer As New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        '' HeaderDefault
        ol5NamedStyle_0.BackColor = System.Drawing.SystemColors.Control
        ol5NamedStyle_0.ForeColor = System.Drawing.SystemColors.ControlText
        ol5NamedStyle_0.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        ol5NamedStyle_0.NoteIndicatorColor = System.Drawing.Color.Red
        ol5ColumnHeaderRenderer.Name = ""
        ol5ColumnHeaderRenderer.TextRotationAngle = CType(0.0, Double)
        ol5NamedStyle_0.Renderer = ol5ColumnHeaderRenderer
        ol5NamedStyle_0.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ' The column footer and the column header share one NamedStyle instance, so a change made
        ' through either skin property affects both.
        ol5SpreadSkin.ColumnFooterDefaultStyle = ol5NamedStyle_0
        ol5SpreadSkin.ColumnHeaderDefaultStyle = ol5NamedStyle_0
        '' CornerDefault
        ol5NamedStyle_1.BackColor = System.Drawing.SystemColors.Control
        ol5NamedStyle_1.ForeColor = System.Drawing.SystemColors.ControlText
        ol5NamedStyle_1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        ol5NamedStyle_1.NoteIndicatorColor = System.Drawing.Color.Red
        ol5NamedStyle_1.Renderer = ol5CornerRenderer
        ol5NamedStyle_1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ol5SpreadSkin.CornerDefaultStyle = ol5NamedStyle_1
        '' DataAreaDefault
        ol5NamedStyle_2.BackColor = System.Drawing.SystemColors.Window
        ' The data area uses the same GeneralCellType object as both its cell type and its
        ' renderer.
        ol5NamedStyle_2.CellType = ol5GeneralCellType
        ol5NamedStyle_2.ForeColor = System.Drawing.SystemColors.WindowText
        ol5NamedStyle_2.NoteIndicatorColor = System.Drawing.Color.Red
        ol5NamedStyle_2.Renderer = ol5GeneralCellType
        ol5SpreadSkin.DefaultStyle = ol5NamedStyle_2
        ol5SpreadSkin.FocusRenderer = ol5DefFocusIndicatorRenderer
        ol5SpreadSkin.Name = "CustomSkin1"
        '' RowHeaderDefault
        ol5NamedStyle_3.BackColor = System.Drawing.SystemColors.Control
        ol5NamedStyle_3.ForeColor = System.Drawing.SystemColors.ControlText
        ol5NamedStyle_3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        ol5NamedStyle_3.NoteIndicatorColor = System.Drawing.Color.Red
        ol5RowHeaderRenderer.Name = ""
        ol5RowHeaderRenderer.TextRotationAngle = CType(0.0, Double)
        ol5NamedStyle_3.Renderer = ol5RowHeaderRenderer
        ol5NamedStyle_3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ol5SpreadSkin.RowHeaderDefaultStyle = ol5NamedStyle_3
        ol5SpreadSkin.ScrollBarRenderer = ol5EnhancedScrollBarRenderer
        ol5SpreadSkin.SelectionRenderer = New FarPoint.Win.Spread.DefaultSelectionRenderer()

        goGetSpreadSkin5_0J = ol5SpreadSkin

        'DebugTrace终点
        GBLDebugTrace.ZZExit("goGetSpreadSkin5_0J")

    End Function

    '#####################################################################################################
    '#　機能：spdコントロール初期設定
    '#####################################################################################################
    Private Sub spdInitFor5_0JSub2(ByRef poSpd As FarPoint.Win.Spread.FpSpread, ByVal pcFormName As String)
        ' Gives listed columns of a listed form and spread their own text cell types with the
        ' ASCII character set. lcColStr holds the comma-separated column indexes.
        Dim lcColStr As String : lcColStr = Nothing
        Dim lhData
        Dim liLoop2 As Short : liLoop2 = Nothing
        Dim liIdx As Short : liIdx = Nothing
        Dim liLoop3 As Short : liLoop3 = Nothing
        Dim lo5TextCell As FarPoint.Win.Spread.CellType.TextCellType
        Dim liRowCount As Short : liRowCount = Nothing

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("spdInitFor5_0JSub2")

        ' The Select Case below tests the constant 2, so only its Case 2 branch runs. The single
        ' rule there gives column 3 of spdInpKihon on frmInpRoom; every other spread keeps
        ' lcColStr empty and is left unchanged.
        lcColStr = ""
        'Main.basの記述を移植したもの
        Select Case 2
            Case 1
                If pcFormName = "frmInpRoom" And poSpd.Name = "spdInpKihon" Then lcColStr = "3"
            Case 2
                If pcFormName = "frmInpRoom" And poSpd.Name = "spdInpKihon" Then lcColStr = "3"
                If pcFormName = "frmKankiNo6" And poSpd.Name = "spdTable" Then
                    'lgKanki.vbで制御
                End If
            Case 4
                If pcFormName = "frmKyokubu" And poSpd.Name = "SPDKyokubu1" Then lcColStr = "6,20"
                If pcFormName = "frmKikiSonsitu" And poSpd.Name = "SpdKiki" Then lcColStr = "2"

                'frmuser.frmにも機器設置室と同一のスプレッドがある
        End Select

        If lcColStr <> "" Then
            ' A value such as "6,20" splits into columns 6 and 20. Val turns each piece into an
            ' index and yields 0 for a non-numeric piece.
            lhData = Split(lcColStr, ",")
            For liLoop2 = 0 To UBound(lhData)
                liIdx = Val(lhData(liLoop2))
                'セルタイプが標準ならば、テキストセルタイプを設定しておく。（SjisMode削除対応)
                '2010/01/04 ﾚﾝｼﾞ "_" を消さない場合のエラー対応
                For liLoop3 = 0 To poSpd.ActiveSheet.RowCount - 1
                    ' For each row, a text cell type is looked up on the cell, then the column,
                    ' then the sheet's default style. When none of them is a TextCellType, the
                    ' cell is left unchanged.
                    lo5TextCell = Nothing
                    Dim loCellType As Object = poSpd.ActiveSheet.Cells(liLoop3, liIdx).CellType
                    If Not TypeOf loCellType Is FarPoint.Win.Spread.CellType.TextCellType Or loCellType Is Nothing Then
                        loCellType = poSpd.ActiveSheet.Columns(liIdx).CellType

                    End If
                    If Not TypeOf loCellType Is FarPoint.Win.Spread.CellType.TextCellType Or loCellType Is Nothing Then
                        loCellType = poSpd.ActiveSheet.DefaultStyle.CellType
                    End If
                    If TypeOf loCellType Is FarPoint.Win.Spread.CellType.TextCellType Then
                        lo5TextCell = loCellType
                        ' A clone is assigned, so setting CharacterSet to Ascii changes only this
                        ' cell and not a cell type object shared by the column or the default
                        ' style. A 10-row sheet gets 10 separate clones in that column.
                        poSpd.ActiveSheet.Cells(liLoop3, liIdx).CellType = lo5TextCell.Clone
                        CType(poSpd.ActiveSheet.Cells(liLoop3, liIdx).CellType, FarPoint.Win.Spread.CellType.TextCellType).CharacterSet = CharacterSet.Ascii
                    End If

                Next
            Next
        End If

        'DebugTrace终点
        GBLDebugTrace.ZZExit("spdInitFor5_0JSub2")

    End Sub

    '#####################################################################################################
    '#　機能：キー操作によってフォーカスの色を変える部分
    '#####################################################################################################
    Private Sub spdInitFor5_0JSub3(ByRef poSpd As FarPoint.Win.Spread.FpSpread, ByVal pcFormName As String)
        ' Chooses the focus look from mhcGetFocusSpdNameList. A listed spread gets a default focus
        ' indicator of thickness 1 and keeps its selection block; any other spread gets a solid
        ' black one of thickness 2 and does not.
        Dim blRowMark As Boolean : blRowMark = Nothing
        Dim hcTarget() As String

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("spdInitFor5_0JSub3")

        blRowMark = False
        hcTarget = mhcGetFocusSpdNameList()
        '画面単位、スプレッド単位に設定している場合、行マークが不要なスプレッドのみ
        'Focusチェックを緩くする。
        If Array.IndexOf(hcTarget, pcFormName & "," & poSpd.Name) > -1 Then
            ' An entry matches either as "form,spread" or as the form name alone, so a form-only
            ' entry covers every spread on that form.
            blRowMark = True
        ElseIf Array.IndexOf(hcTarget, pcFormName) > -1 Then
            blRowMark = True
        End If

        ' RetainSelectionBlock is set just below from the same flag. When called through
        ' spdInitFor5_0J, spdInitFor10_0J then sets it to True whenever the spread has an active
        ' sheet.
        If blRowMark = True Then
            gSetSpdFocusLine(poSpd, 1, False)
        Else
            gSetSpdFocusLine(poSpd, 2, True)
        End If
        'Fix対応
        poSpd.RetainSelectionBlock = blRowMark

        'DebugTrace终点
        GBLDebugTrace.ZZExit("spdInitFor5_0JSub3")

    End Sub

    '#####################################################################################################
    '#　機能：plFX2K_gGbl.basの「spdInitFor10_0J」の内容をコピー
    '#　説明：RowHeader、ColumnHeaderの設定で~0と同様な画面になる。（10.0J）
    '#　備考：5.0J用のスキンの設定を行った後でこの関数をコールすると良い。
    '#####################################################################################################
    Public Sub spdInitFor10_0J(ByRef poSpd As FarPoint.Win.Spread.FpSpread, ByRef poSpdSheet As FarPoint.Win.Spread.SheetView)

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("spdInitFor10_0J")

        ' Restyles headers only when the row header has exactly one column, or the column header
        ' exactly one row: visual styles off, control back color and a one-pixel window-frame
        ' border. RetainSelectionBlock is set to True at the end even when poSpdSheet is Nothing.
        If Not IsNothing(poSpdSheet) Then
            'RowHeader側
            If poSpdSheet.RowHeader.Visible Then
                If poSpdSheet.RowHeader.ColumnCount = 1 Then
                    poSpdSheet.RowHeader.Columns(0).VisualStyles = FarPoint.Win.VisualStyles.Off
                    poSpdSheet.RowHeader.Columns(0).BackColor = System.Drawing.SystemColors.Control
                    poSpdSheet.RowHeader.Columns(0).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
                    'Columnが0のときに、Cells(0,0)を根拠にMFSの行をチェックすると落ちる。
                    If poSpdSheet.ColumnHeader.Visible Then
                        If poSpdSheet.RowCount > 0 Then
                            poSpdSheet.RowHeader.Cells(0, 0).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, True, True, True)
                        End If
                    End If
                End If
            End If
            'ColumnHeader側
            If poSpdSheet.ColumnHeader.Visible Then
                If poSpdSheet.ColumnHeader.RowCount = 1 Then
                    poSpdSheet.ColumnHeader.Rows(0).VisualStyles = FarPoint.Win.VisualStyles.Off
                    poSpdSheet.ColumnHeader.Rows(0).BackColor = System.Drawing.SystemColors.Control
                    poSpdSheet.ColumnHeader.Rows(0).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)

                    If poSpdSheet.RowHeader.Visible Then
                        If poSpdSheet.ColumnCount > 0 Then
                            ' The first column-header cell gets its own border only when the row
                            ' header is visible and at least one column exists, which keeps
                            ' Cells(0, 0) in range.
                            poSpdSheet.ColumnHeader.Cells(0, 0).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
                        End If
                    End If
                End If
            End If
        End If
        'Fix対応
        poSpd.RetainSelectionBlock = True

        'DebugTrace终点
        GBLDebugTrace.ZZExit("spdInitFor10_0J")

    End Sub

    '#####################################################################################################
    '#　機能：plFX2K_gGbl.basの「gSetSpdFocusLine」の内容をコピー
    '#####################################################################################################
    Public Sub gSetSpdFocusLine(ByRef poSpd As FarPoint.Win.Spread.FpSpread, ByVal piPt As Short, ByVal pblFocus As Boolean)

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("gSetSpdFocusLine")

        ' pblFocus True gives a solid black focus frame with thickness piPt; False gives the
        ' default indicator, with piPt passed to its constructor.
        If pblFocus = True Then
            poSpd.FocusRenderer = New FarPoint.Win.Spread.SolidFocusIndicatorRenderer(System.Drawing.Color.Black, piPt)
        Else
            poSpd.FocusRenderer = New FarPoint.Win.Spread.DefaultFocusIndicatorRenderer(piPt)
        End If

        'DebugTrace终点
        GBLDebugTrace.ZZExit("gSetSpdFocusLine")

    End Sub

    '#####################################################################################################
    '#　機能：行マークを表示するコントロール一覧を返す
    '#　説明：5.0J-->10.0Jへのプログラム改修時に、フォーカスの開放設定が全てのスプレッドではなく、
    '#　　　：画面単位、スプレッド単位で必要となったため。
    '#　備考：このFunctionで定義されていなければ、問答無用で行マークを消す処理となる。（旧仕様）
    '#####################################################################################################
    Private Function mhcGetFocusSpdNameList() As String()
        ' Returns a fixed array of 51 slots (indexes 0 to 50) holding form names or form,spread
        ' pairs. Unused slots are "", so Array.IndexOf never meets Nothing.
        Dim hcRet(50) As String

        Dim liLoop As Short : liLoop = Nothing
        Dim liCnt As Short : liCnt = Nothing

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("mhcGetFocusSpdNameList")

        liCnt = 0

        For liLoop = 0 To UBound(hcRet)
            hcRet(liLoop) = ""
        Next

        '画面単位に設定したい場合は，「画面名」を指定してください。
        '「画面名,コントロール名」を指定した場合は、他スプレッドでその値の使用は
        '不可能になります。
        Select Case 2
            ' The Select Case tests the constant 2, so only the twelve Case 2 entries are
            ' registered, all plain form names; entries in the other cases are never added.
            Case 1
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmMaterial")
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmStruct1")        '構造入力
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmStruct2")        '構造入力
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmStruct3")        '構造入力
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmSG")          '寸法線変更
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmOndosa")          '温度差           'APDET-3 2016/07/21
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmInpRoom,spdInpStruct") '部屋入力-構造
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmInpRoomSheet")   '部屋入力-所定条件入力      'CR040 2014/04/03 追加
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmMasterOutdoor")  'マスタ登録-外気
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmMaster")
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmStr2FromStruct1") '構造II
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmStr2Master")     '構造II
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmStr3Draw")       '立体図
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmIppan,spdChicyu")   '一般-地中の深さ
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmIppan,spdView")   '一般-地中の深さ
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmImportRoom,spdImportRoom")    '一括-部屋情報
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmImportStruct,spdImportStruct")    '一括-構造情報
            Case 2
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmEditRoom")
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmMPrn8MakerInfo")
                'GBL_新材料ﾏｰｸ追加
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmKankiNo6")
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmKankiNo7")
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmKankiNo8")
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmKankiNo17")       'APDET-24 2016/07/21
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmKankiNo9")       'CR211 2016/05/31
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmKankiNo10")
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmKankiNo11")      'APD-1 97.04.24
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmKankiNo12")      'APCР 2015/12/16
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmASelRoom")
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmKSelNenKigu")
            Case 3
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmKyokubu")
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmUserKeishiki")
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmPrnKeiro")
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmPrnKeitou")
            Case 4
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmKyokubu,SPDKyokubu1")      '局部設定-許容圧力
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmKikiSonsitu")
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmUserKiki")
            Case 6
                Call mhcGetFocusSpdNameListSub(hcRet, liCnt, "frmKiguInput,spdExtKigu") 'GBL_機器設置
        End Select

        mhcGetFocusSpdNameList = hcRet

        'DebugTrace终点
        GBLDebugTrace.ZZExit("mhcGetFocusSpdNameList")

    End Function

    '#####################################################################################################
    '#　機能：行マークを表示するコントロール一覧を返すためのサブプロシージャ
    '#####################################################################################################
    Private Sub mhcGetFocusSpdNameListSub(ByRef phcRet() As String, ByRef piCnt As Short, ByVal pcStr As String)

        ' piCnt is the next free slot and advances by one each call. Nothing checks the array
        ' size, so a 52nd entry would throw.
        phcRet(piCnt) = pcStr
        piCnt = piCnt + 1

    End Sub

    '#######################################################################################################################
    '#　機能   ：フォームにあるスプレッドのPreviewKeyDownイベントを制御する。
    '#　説明   ：プロジェクトからコピーしたもの
    '#　備考   ：スプレッドのEditモードを解除せずにタブ制御を行うフォーム全てにマークコードを追加する処理に使用してください。
    '#######################################################################################################################!
    Public Sub gSpdPreviewKeyDownForIME(sender As Object, e As PreviewKeyDownEventArgs)

        'DebugTrace开始点
        GBLDebugTrace.ZZEnt("gSpdPreviewKeyDownForIME")

        ' Keys.ProcessKey is the key code reported when the IME handles a keystroke. At that
        ' moment editing is switched on if it was off, and a spread already editing is left alone.
        ' sender is late-bound and must expose EditMode.
        If Not sender.EditMode AndAlso e.KeyCode = Keys.ProcessKey Then
            'スプレッドのEDITモードがOFFの時、IMEを開く処理
            sender.EditMode = True 'セルエディットON
        End If

        'DebugTrace终点
        GBLDebugTrace.ZZExit("gSpdPreviewKeyDownForIME")

    End Sub


    ''' <summary>
    ''' Fixed-width string. The constructor fills it with liLen NUL characters, and every assignment
    ''' to Value is padded with spaces or cut to liLen: width 5 turns "ab" into "ab   " and
    ''' "abcdefg" into "abcde". As a Structure it is copied on assignment, and an instance never
    ''' constructed has liLen 0.
    ''' </summary>
    Structure tFixedLengthString
        Dim lcStr As String
        Dim liLen As Short
        Public Sub New(ByVal piLen As Short)

            lcStr = ""
            liLen = piLen

            Dim liCnt As Short
            For liCnt = 1 To liLen
                lcStr = lcStr & vbNullChar
            Next liCnt

        End Sub

        Private Sub FillSpace()
            lcStr = Left(lcStr & Space(liLen), liLen)
        End Sub


        Public Property Value() As String
            Get
                Return lcStr
            End Get

            Set(ByVal Value As String)
                lcStr = Value
                FillSpace()
            End Set

        End Property
    End Structure


    ''' <summary>
    ''' Corner cell type whose painting ignores the value the spread supplies and always draws the
    ''' text held in its own Value property. The displayed text is therefore changed through Value,
    ''' not through the cell's data.
    ''' </summary>
    <Serializable()>
    Public Class cornerCell
        Inherits FarPoint.Win.Spread.CellType.GeneralCellType

        Private m_value As String

        Public Sub New()

        End Sub

        Public Overrides Sub PaintCell(g As Graphics, r As Rectangle, appearance As Appearance, value As Object, isSelected As Boolean, isLocked As Boolean, zoomFactor As Single)
            MyBase.PaintCell(g, r, appearance, m_value, isSelected, isLocked, zoomFactor)
        End Sub

        Public Property Value() As String
            Get
                Return m_value
            End Get
            Set(ByVal value As String)
                m_value = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Fallback layout values. gLoadThisOnErrorCase copies a field from here whenever the matching
    ''' saved value is out of range.
    ''' </summary>
    Public Structure DatDefaultValue
        Dim topMargin As Short
        Dim leftMargin As Short
        Dim mainForm_WindowState As Integer
        Dim mainForm_Left As Integer
        Dim mainForm_Top As Integer
        Dim mainForm_Width As Integer
        Dim mainForm_Height As Integer
    End Structure

    ''' <summary>
    ''' Hides and shows TabControl pages by their original index while keeping their original order.
    ''' Every change rebuilds the control's page list from the visible pages and keeps the selected
    ''' page when it stays visible.
    ''' </summary>
    Public Class TabPageManager
        Private _tabPageInfos As TabPageInfo() = Nothing
        Private _tabControl As TabControl = Nothing

        ''' <summary>
        ''' Every page present at construction is recorded as visible. Pages added to the control
        ''' later are not tracked, and the index given to ChangeTabPageVisible refers to this
        ''' original order.
        ''' </summary>
        Public Sub New ( crl As TabControl)   
        
            _tabControl = crl
            ReDim _tabPageInfos(_tabControl.TabPages.Count - 1)

            For i = 0 To _tabControl.TabPages.Count - 1
                _tabPageInfos(i) = New TabPageInfo(_tabControl.TabPages.Item(i), True)
            Next
        End Sub

        Public Sub ChangeTabPageVisible(index As Integer, v As Boolean)
    
            ' Asking for the current state returns at once, without a rebuild.
            If(  _tabPageInfos(index).Visible = v) Then Exit Sub

            ' SelectedIndex counts only the pages shown, so it is converted into an index in the
            ' original list before the rebuild. A SelectedIndex of -1 gives -1, and no reselection
            ' follows.
            Dim liOldTabIndex  = getTabIndex   (_tabControl.SelectedIndex  )

            _tabPageInfos(index).Visible = v

            ' Layout is suspended and the control hidden while TabPages is cleared and refilled,
            ' so the control is not seen empty.
            _tabControl.SuspendLayout   ()
            _tabControl.Visible =  False

            _tabControl.TabPages.Clear()

            For i = 0 To _tabPageInfos.Length - 1
                If( _tabPageInfos(i).Visible ) Then
                    _tabControl.TabPages.Add(_tabPageInfos(i).TabPage )
                End If
            Next

            ' If the previously selected page was the one just hidden, no page is selected here,
            ' and the control keeps whichever page it chose during the rebuild.
            If(   liOldTabIndex >= 0 AndAlso _tabPageInfos(liOldTabIndex ).Visible     ) Then
                  _tabControl.SelectedIndex = _tabControl.TabPages.IndexOf(_tabPageInfos(liOldTabIndex ).TabPage)
            End If
            _tabControl.ResumeLayout   ()
            _tabControl.Visible =  True
        End Sub

        ''' <summary>
        ''' Maps a position among visible pages to an index in the original list. With pages A, B,
        ''' C, D and B hidden, position 1 gives 2 (C). A position past the visible count is returned
        ''' unchanged.
        ''' </summary>
        Public Function getTabIndex (tabSelectedIndex As Short) As Short
            Dim liNewTabIndex = tabSelectedIndex

            Dim liCounter As Short = 0
            For i As Short = 0 To _tabPageInfos.Length - 1
                If( _tabPageInfos(i).Visible ) Then
                    liCounter += 1
                    If(tabSelectedIndex +1  = liCounter  ) Then 
                        liNewTabIndex = i
                        Exit For
                    End If
                End If
            Next

            Return liNewTabIndex
        End Function
         
        Public Sub setTabVisible( flag As Boolean)
            _tabControl.Visible = flag
        End Sub

        ''' <summary>
        ''' One entry per original page: the page object and whether it is currently shown.
        ''' </summary>
        Private Class TabPageInfo
            Public TabPage As TabPage
            Public Visible As Boolean

            Public Sub New ( page  As TabPage , v As Boolean)
                TabPage = page
                Visible = v
            End Sub
        End Class
    End Class 'tabPageManage


    ''' <summary>
    ''' Snapshot of the sheet's selected rows, taken at construction. getMultiSelItem steps through
    ''' them in ascending order and SelModeSelCount gives their number; later selection changes are
    ''' not seen.
    ''' </summary>
    Public Class getSelModeInfo
        Private sheet As FarPoint.Win.Spread.SheetView
        ''' <summary>
        ''' Row numbers stored 1-based (sheet row + 1) from slot 1 on, with slot 0 holding 0.
        ''' </summary>
        Private lhiMultiSel() As Integer ' 選択モードHit行情報
        ''' <summary>
        ''' One more than the number of rows stored, because counting starts at 1.
        ''' </summary>
        Private liMultiSelCnt As Integer ' 選択モードHit行情報数

        Public Sub New(ByVal posheet As FarPoint.Win.Spread.SheetView)
            Me.sheet = posheet
            getMultiSelInfo(sheet)
        End Sub

        Private Sub getMultiSelInfo(ByVal sheet As FarPoint.Win.Spread.SheetView)

            Dim ll As Integer
            Dim w_Loop As Integer
            Dim w_SelBlock() As FarPoint.Win.Spread.Model.CellRange

            w_SelBlock = sheet.GetSelections
            ' Starts at 1 with two zeroed slots, so with no selection the array is {0, 0} and the
            ' reported count is 0.
            liMultiSelCnt = 1
            ReDim lhiMultiSel(1)
            For ll = 0 To w_SelBlock.Length - 1
                For w_Loop = 0 To w_SelBlock(ll).RowCount - 1
                    ReDim Preserve lhiMultiSel(liMultiSelCnt)
                    ' Each row of each range is stored as Row + offset + 1; overlapping ranges
                    ' store a row twice.
                    lhiMultiSel(liMultiSelCnt) = w_SelBlock(ll).Row + w_Loop + 1
                    liMultiSelCnt = liMultiSelCnt + 1
                Next
            Next
            ' With ranges covering rows 5 to 6 and row 2, the stored 6, 7 and 3 sort together with
            ' slot 0 into {0, 3, 6, 7}.
            Array.Sort(lhiMultiSel)

        End Sub

        '行位置より次のデータ行位置を返す（最終行の次の行はー１)
        Public Function getMultiSelItem( Index As Integer) As Integer
            ' Index is a 1-based row returned by a previous call, and 0 starts the walk. With {0,
            ' 3, 6, 7}, 0 gives 3, 3 gives 6, 6 gives 7, and 7 or a row not in the list gives -1.
            Dim w_Loop As Integer

            If Index = 0 Then
                getMultiSelItem = lhiMultiSel(1)
            Else
                For w_Loop = 1 To UBound(lhiMultiSel)
                    If lhiMultiSel(w_Loop) = Index Then
                        If w_Loop = UBound(lhiMultiSel) Then
                            getMultiSelItem = -1
                        Else
                            getMultiSelItem = lhiMultiSel(w_Loop + 1)
                        End If
                        Exit Function
                    End If
                Next
                getMultiSelItem = -1        'サブルーチン化に伴うエラー
            End If
        End Function
    
        '選択モードHit行数を返す
        Public Function SelModeSelCount( ) As Integer
            ' Number of rows stored, which is liMultiSelCnt minus its starting 1; a row stored
            ' twice counts twice.
            SelModeSelCount = liMultiSelCnt - 1
        End Function
    End Class 'class getSelModeInfo

End Module
