' Supports report output: it maps a print-status code to an output file and a numeric code, acts
' on the finished file by showing a preview or offering to open the PDF, and stamps the header,
' footer and page number onto a page through the GBLCoRep text calls. giSetObjFileName chooses the
' output file for a status, and gDispPreviewOrPDF acts on that file for the same status. Status 1
' gives a work-folder file that can be previewed, and status 2 asks for a PDF path that can then
' be opened. Page stamping reads its flags and texts from GBL_PageSet_EXT.PAGESETData. It advances
' the shared counter GBL_PageSet_EXT.iPage on each call of gPrintPageNo, so one call per printed
' page keeps the numbers in step.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports Microsoft.VisualBasic.Compatibility
Module PrintSub
	
	'-------------------------------------------------------------------------------
	' プリントモジュール
	'
	' 備考：
	'
	'-------------------------------------------------------------------------------
	
	' プリントステータス
	Public Const gci_CFXDIRECTION_V As Short = 0 'なし（仮）
	
	''' <summary>
	''' Direction codes 0 and 1 are the only values the mlGet* helpers match; any other direction
	''' leaves their results at 0, except mlGetPLength, which keeps its 1232 default.
	''' </summary>
	Public Const gci_CFXDIRECTION_H As Short = 1 'なし（仮）
	
	''' <summary>
	''' Status codes shared by glGetPrintStatus, giSetObjFileName and gDispPreviewOrPDF: 0 uses no
	''' output file, 1 writes a work file that is later previewed, and 2 asks for a PDF file.
	''' </summary>
	Public Const gci_NOTCLOSEPRNSELECT As Short = 0 '    準備中　プリントプレビューのステータス  [0]
	
	Public Const gci_CLOSEPRNSELECT As Short = 1 '    作成中　プリントプレビューのステータス  [1]
	
	''' <summary>
	''' Values of 2 and above take the save-dialog path in giSetObjFileName and the PDF path in
	''' gDispPreviewOrPDF, but only exactly 2 gets the PDF title, filter and open prompt.
	''' </summary>
	Public Const gci_CLOSEPRNSELECTWITHPARENT As Short = 2
	
	Public Const PRNSELECTTITLE As String = "プリンタ印刷／プレビュー／PDF出力の選択"
	
	' 共通項目を追加
	Public Const gciFONTHEIGHT As Single = 0.352 'フォントの大きさをセット
	
	Public Const gciFONTWIDTH As Single = 0.352
	
    ''' <summary>
    ''' Byte-length cut-off for the page-number text. Longer text gets the wider 2816 field and
    ''' alignment code 1; text of 7 bytes or fewer gets 1232 and code 3.
    ''' </summary>
    Private Const mciPAGENOBYTE As Short = 7
    '------------------------------------------------------------------------------------------------
    ' Function Name : glGetPrintStatus
    ' 機能　    　 　    : プリントの内容判定
    ' 返り値            : プリントの内容コード
    ' 機能説明          : プリントの内容コードを返す
    ' 備考              : 
    '------------------------------------------------------------------------------------------------
    Public Function glGetPrintStatus(ByVal piPrintStatus As Short) As Integer

        ' Maps status 0 to 1, status 1 to 1000, and every other value, negatives included, to
        ' 2000.
        Dim longRet As Integer

        'トレース
        GBLDebugTrace.ZZEnt("glGetPrintStatus")

        If piPrintStatus = gci_NOTCLOSEPRNSELECT Then
            longRet = 1
        ElseIf piPrintStatus = gci_CLOSEPRNSELECT Then
            longRet = 1000
        Else
            longRet = 2000
        End If
        glGetPrintStatus = longRet

        'トレース
        GBLDebugTrace.ZZExit("glGetPrintStatus")

    End Function

    '------------------------------------------------------------------------------------------------
    ' Function Name : gDispPreviewOrPDF
    ' 機能　    　 　    : プレビュー画面表示
    ' 返り値            : なし
    ' 機能説明          : プレビュー画面表示を行う
    ' 備考              :
    '------------------------------------------------------------------------------------------------
    Public Sub gDispPreviewOrPDF(ByVal piRet As Short, ByVal piPrintStatus As Short, ByVal pcTempFile As String, ByRef poFrmPreview As Object, ByVal pcPVTitle As String, ByVal pcPrnDialogTitle As String)
        Dim objFrmPreview As Object
        Dim intYesno As Short

        'トレース
        GBLDebugTrace.ZZEnt("gDispPreviewOrPDF")

        objFrmPreview = Nothing
        intYesno = 0

        ' A return code above 4 skips all output, so poFrmPreview comes back as Nothing.
        If piRet <= 4 Then
            If piPrintStatus = gci_CLOSEPRNSELECT Then
                ' Status 1 builds a new preview form pointed at the temp file and loads it; the
                ' caller receives the form through poFrmPreview.
                objFrmPreview = New frmPreview()
                objFrmPreview.CrView1.DocumentFileName = pcTempFile
                ' The window title shows "APAC" wherever the caller's title has "SOLDEVO".
                objFrmPreview.text = Replace(pcPVTitle, "SOLDEVO", "APAC")
                objFrmPreview.formload()
            ElseIf piPrintStatus >= gci_CLOSEPRNSELECTWITHPARENT Then
                ' Only status 2 prompts. For 3 and above intYesno stays 0, which is not
                ' MsgBoxResult.Yes, so nothing is opened.
                If piPrintStatus = gci_CLOSEPRNSELECTWITHPARENT Then
                    intYesno = MsgBox("出力したPDFファイルを表示しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, pcPrnDialogTitle)
                End If
                If intYesno = MsgBoxResult.Yes Then
                    ' Process.Start opens the PDF in the application associated with the file
                    ' type, and only a Yes answer reaches this line.
                    System.Diagnostics.Process.Start(pcTempFile)
                End If
            End If
        End If

        ' This is Nothing unless the status-1 branch ran, so callers must test for Nothing before
        ' using the preview form.
        poFrmPreview = objFrmPreview

        'トレース
        GBLDebugTrace.ZZExit("gDispPreviewOrPDF")
    End Sub
    '------------------------------------------------------------------------------------------------
    ' Mothod Name       : giSetObjFileName
    ' 機能　　　        : 出力ファイル名の設定
    ' 返り値            :
    ' 機能説明          :
    ' 備考              :
    '------------------------------------------------------------------------------------------------

    Public Function giSetObjFileName(ByRef poForm As Form, ByVal piPrintStatus As Short, ByVal pcPDFTitle As String, ByRef pcOutf As String, ByRef pcTempFile As String) As Short
        Dim intRet As Short
        Dim intResult As Integer
        Dim strSelectName As String


        'トレース
        GBLDebugTrace.ZZEnt("giShowSaveDialog")

        ' Stays 0 unless the save dialog is cancelled. Then 999 tells the caller that no file was
        ' chosen, and both ByRef names keep the values passed in.
        intRet = 0

        '印刷年月日及びファイルネームを表示する
        strSelectName = VersionCheck.gcGetKindOfSOLDEVOName(2)
        ' Status 0 stores the text "0" in pcOutf through implicit conversion under Option Strict
        ' Off, and leaves pcTempFile unchanged.
        If piPrintStatus = 0 Then
            pcOutf = 0
        ElseIf piPrintStatus = 1 Then
            ' Status 1 builds the work file name from the home path, the Work folder, a 14-digit
            ' year-to-second timestamp and the .RSI extension, so two calls within the same second
            ' produce the same name.
            pcOutf = GBL_Appli.GetHomePath & "Work\" & Now.ToString("yyyyMMddHHmmss") & ".RSI"
            pcTempFile = pcOutf
        Else
            ' Every status other than 0 and 1, negatives included, reaches this branch, and the
            ' form passed in is activated before the dialog opens.
            poForm.Activate()
            Dim dlgSave As New SaveFileDialog()
            ' Only status 2 sets the title, the default file name and the PDF filter; any other
            ' status shows the dialog with its defaults.
            If piPrintStatus = 2 Then
                ' The dialog title includes the name returned by the version-check call with
                ' argument 2.
                dlgSave.Title = "APAC-" & strSelectName & " PDF出力"
                dlgSave.FileName = pcPDFTitle & ".pdf"   ' デフォルト名称
                dlgSave.Filter = "PDF ﾃﾞｰﾀ (*.pdf)|*.pdf"
            End If

            dlgSave.FilterIndex = 1
            dlgSave.RestoreDirectory = True
            dlgSave.CheckFileExists = False
            ' OverwritePrompt makes the dialog ask before replacing an existing file, while
            ' CheckFileExists is off so that new names are accepted.
            dlgSave.OverwritePrompt = True

            intResult = dlgSave.ShowDialog()

            If intResult = System.Windows.Forms.DialogResult.OK Then
                pcOutf = dlgSave.FileName
                pcTempFile = pcOutf
            Else
                intRet = 999
            End If
            ' The dialog is disposed on both the OK and the cancel path, after the chosen name has
            ' been copied out.
            dlgSave.Dispose()

        End If

        ' Trace entries for this function are logged under the name giShowSaveDialog.
        giSetObjFileName = intRet

        'トレース
        GBLDebugTrace.ZZExit("giShowSaveDialog")

    End Function

    '------------------------------------------------------------------------------------------------
    ' Function Name : gPrintHeadFootPageNo
    ' 機能　　　        : ヘッダ／フッタページ番号を印字する
    ' 返り値            : なし
    ' 機能説明          : ヘッダ／フッタページ番号を印字する
    ' 備考              : 後Obj = objCreate.GetObjは削除するから
    '------------------------------------------------------------------------------------------------
    Public Sub gPrintHeadFootPageNo(Optional ByVal piDrc As Short = 0, Optional ByVal piID As Short = 0)
        '印刷トレースを追加

        'トレース
        GBLDebugTrace.ZZEnt("gPrintHeadFootPageNo")

        ' Header and footer are printed first, then the page number. Only the page-number step
        ' advances GBL_PageSet_EXT.iPage, so one call here accounts for one page. piDrc selects
        ' the direction and piID selects the page-number position.
        gPrintHeadFoot(piDrc)

        gPrintPageNo(piDrc, piID)

        'トレース
        GBLDebugTrace.ZZExit("gPrintHeadFootPageNo")
    End Sub

    '------------------------------------------------------------------------------------------------
    ' Function Name     : gPrintHeadFoot
    ' 機能　　　        : ヘッダ／フッタのプリント処理
    ' 返り値            : なし
    ' 機能説明          : ヘッダ／フッタをプリント
    ' 備考              : 後Obj = objCreate.GetObjは削除するから
    '------------------------------------------------------------------------------------------------
    Public Sub gPrintHeadFoot(ByVal piDrc As Short)
        '印刷トレースを追加

        Dim shResult As Short

        'トレース
        GBLDebugTrace.ZZEnt("gPrintHeadFoot")

        '標準フォント呼び出し
        shResult = GBLCoRep.ISEC_CoCreateFont(350, 350, 0, 0, 0, 1, 0, 0, "ＭＳ ゴシック", WorkBuffer(0))

        ' Each flagged text is printed at the start point for direction piDrc, with its length
        ' from mlGetHLength or mlGetFLength and its print direction from mlGetPDirection; a part
        ' whose flag is off is skipped.
        With GBL_PageSet_EXT.PAGESETData
            If .HeadFlag Then
                '印刷関数を変更'----------------------------------------------------
                shResult = GBLCoRep.ISEC_CoPrintText(.getHSx(piDrc), .getHSy(piDrc), mlGetHLength(piDrc), mlGetPDirection(piDrc) _
                , .getHeadHPos(), .HeadText, 0)
            End If
            '------------------------------------------------------------------------------

            If .FootFlag Then
                '------------------------------------------------------------------------------
                '印刷関数を変更'----------------------------------------------------
                shResult = GBLCoRep.ISEC_CoPrintText(.getFSx(piDrc), .getFSy(piDrc), mlGetFLength(piDrc), mlGetPDirection(piDrc) _
                , .getFootHPos(), .FootText, 0)
            End If
            '------------------------------------------------------------------------------
        End With

        'トレース
        GBLDebugTrace.ZZExit("gPrintHeadFoot")
    End Sub

    '------------------------------------------------------------------------------------------------
    ' Function Name : gPrintPageNo
    ' 機能　　　        : ページ番号のプリント処理
    ' 返り値            : なし
    ' 機能説明          : ページ番号をプリントする
    ' 備考              : 後Obj = objCreate.GetObjは削除するから
    '------------------------------------------------------------------------------------------------
    Public Sub gPrintPageNo(ByVal piDrc As Short, ByVal piID As Short)
        '印刷トレースを追加

        Dim shResult As Short
        Dim strBuf As String

        'トレース
        GBLDebugTrace.ZZEnt("gPrintPageNo")

        '標準フォント呼び出し
        shResult = GBLCoRep.ISEC_CoCreateFont(350, 350, 0, 0, 0, 1, 0, 0, "ＭＳ ゴシック", WorkBuffer(0))

        With GBL_PageSet_EXT.PAGESETData
            ' The position is chosen by piID through mlGetPSx and mlGetPSy, while the field length
            ' and print direction come from piDrc and from the byte length of the text.
            If .PageFlag Then

                ' The extra parentheses pass iPage by value, so getPageNoText cannot change the
                ' shared counter even if its parameter is ByRef.
                strBuf = .getPageNoText((GBL_PageSet_EXT.iPage))
                '印刷関数を変更'----------------------------------------------------
                shResult = GBLCoRep.ISEC_CoPrintText(mlGetPSx(piID), mlGetPSy(piID), mlGetPLength(piDrc, strBuf), _
                mlGetPDirection(piDrc), mlGetPHAlign(strBuf), strBuf, 0)
                '----------------------------------------------------
            End If
        End With
        ' The counter advances on every call, even when PageFlag is off, so pages that print no
        ' number are still counted.
        GBL_PageSet_EXT.iPage = GBL_PageSet_EXT.iPage + 1

        'トレース
        GBLDebugTrace.ZZExit("gPrintPageNo")
    End Sub

    '------------------------------------------------------------------------------------------------
    ' Function Name : mlGetHLength
    ' 機能　　　        : ヘッダ／フッダ／ページNoの長さを求める
    ' 返り値            : なし
    ' 機能説明          : ヘッダ／フッダ／ページNoの長さをゲットする
    ' 備考              :
    '------------------------------------------------------------------------------------------------
    Private Function mlGetHLength(ByVal piDirection As Short) As Integer
        ' Both directions give the same value, A4_FormShort times 100; any other direction matches
        ' no case and returns 0.
        Select Case piDirection
            Case PrintSub.gci_CFXDIRECTION_V    '印刷方向:縦
                mlGetHLength = A4_FormShort * 100
            Case PrintSub.gci_CFXDIRECTION_H    '印刷方向:横
                mlGetHLength = A4_FormShort * 100
        End Select
    End Function

    '------------------------------------------------------------------------------------------------
    ' Function Name : mlGetFLength
    ' 機能　　　        : ヘッダ／フッダ／ページNoの長さを求める
    ' 返り値            : なし
    ' 機能説明          : ヘッダ／フッダ／ページNoの長さをゲットする
    ' 備考              :
    '------------------------------------------------------------------------------------------------
    Private Function mlGetFLength(ByVal piDirection As Short) As Integer
        ' Same rule as mlGetHLength: A4_FormShort times 100 for direction 0 or 1, and 0 otherwise.
        Select Case piDirection
            Case PrintSub.gci_CFXDIRECTION_V    '印刷方向:縦
                mlGetFLength = A4_FormShort * 100
            Case PrintSub.gci_CFXDIRECTION_H    '印刷方向:横
                mlGetFLength = A4_FormShort * 100
        End Select
    End Function

    ''' <summary>
    ''' The selector is the constant 2, so results come from the Case 2 table. ID 1 or 2 gives
    ''' 27050, ID 3 gives 26950, and any other ID, including the default 0, gives 16500.
    ''' </summary>
    Private Function mlGetPSx(ByVal piID As Short) As Integer

        Select Case (2)
            Case 1
                If piID = 1 Then
                    mlGetPSx = 16950
                ElseIf piID = 2 Then
                    mlGetPSx = 16450
                ElseIf piID = 3 Then
                    mlGetPSx = 16950
                ElseIf piID = 4 Then
                    mlGetPSx = 26950
                ElseIf piID = 5 Then
                    mlGetPSx = 16950
                Else
                    mlGetPSx = 16500
                End If

            Case 2
                If piID = 1 Then
                    mlGetPSx = 27050
                ElseIf piID = 2 Then
                    mlGetPSx = 27050
                ElseIf piID = 3 Then
                    mlGetPSx = 26950
                Else
                    mlGetPSx = 16500
                End If

            Case Else
                mlGetPSx = 16500    ' デフォルト

        End Select

    End Function

    ''' <summary>
    ''' The same constant selector as mlGetPSx applies the Case 2 table: ID 1 gives 16600, ID 2
    ''' gives 16500, ID 3 gives 17000 and any other ID gives 125. With mlGetPSx, ID 0 places the
    ''' number at (16500, 125).
    ''' </summary>
    Private Function mlGetPSy(ByVal piID As Short) As Integer

        Select Case (2)
            Case 1
                If piID = 3 Then
                    mlGetPSy = 14125
                ElseIf piID = 4 Then
                    mlGetPSy = 17000
                Else
                    mlGetPSy = 125
                End If

            Case 2
                If piID = 1 Then
                    mlGetPSy = 16600
                ElseIf piID = 2 Then
                    mlGetPSy = 16500
                ElseIf piID = 3 Then
                    mlGetPSy = 17000
                Else
                    mlGetPSy = 125
                End If

            Case Else
                mlGetPSy = 125  ' デフォルト

        End Select


    End Function
    '------------------------------------------------------------------------------------------------
    ' Function Name : mlGetPLength
    ' 機能　　　        : ヘッダ／フッダ／ページNoの長さを求める
    ' 返り値            : なし
    ' 機能説明          : ヘッダ／フッダ／ページNoの長さをゲットする
    ' 備考              :
    '------------------------------------------------------------------------------------------------
    Private Function mlGetPLength(ByVal piDirection As Short, ByVal pcStr As String) As Integer

        ' Starts at the short 1232 width and widens to 2816 only for direction 0 or 1 when the
        ' text is longer than 7 bytes as KlenB counts it. For example, a 9-byte text in direction
        ' 0 gets 2816, while any text in direction 5 keeps 1232.
        mlGetPLength = 1232     ' 8byte デフォルト

        Select Case piDirection
            Case PrintSub.gci_CFXDIRECTION_V    '印刷方向:縦

                If KlenB(pcStr) > mciPAGENOBYTE Then
                    mlGetPLength = 2816
                End If

            Case PrintSub.gci_CFXDIRECTION_H    '印刷方向:横

                If KlenB(pcStr) > mciPAGENOBYTE Then
                    mlGetPLength = 2816
                End If

        End Select

    End Function

    '------------------------------------------------------------------------------------------------
    ' Function Name : mlGetPHAlign
    ' 機能　　　        : ページNoの水平位置を求める
    ' 返り値            : 水平位置
    ' 機能説明          : ページNoの水平位置をゲットする
    ' 備考              :
    '------------------------------------------------------------------------------------------------
    Private Function mlGetPHAlign(ByVal pcStr As String) As Integer

        ' Returns 1 for text longer than 7 bytes and 3 otherwise; the cut-off is the same as in
        ' mlGetPLength, so alignment and width switch together.
        mlGetPHAlign = IIf(KlenB(pcStr) > mciPAGENOBYTE, 1, 3)

    End Function

    '------------------------------------------------------------------------------------------------
    ' Function Name : mlGetPDirection
    ' 機能　　　        : 印字方向を求める
    ' 返り値            : 印字方向
    ' 機能説明          : 印刷方向から印字方向をゲットする
    ' 備考              :
    '------------------------------------------------------------------------------------------------
    Private Function mlGetPDirection(ByVal piDirection As Short) As Integer

        ' Converts the module's direction code to the code the print call expects: 0 becomes 1, 1
        ' becomes 2, and anything else gives 0.
        Select Case piDirection
            Case PrintSub.gci_CFXDIRECTION_V    '印刷方向:縦
                mlGetPDirection = 1
            Case PrintSub.gci_CFXDIRECTION_H    '印刷方向:横
                mlGetPDirection = 2
        End Select

    End Function

    '------------------------------------------------------------------------------------------------
    ' Sub Name : gResetFrmPrnSelectMargin
    ' 機能　　　        :
    ' 返り値            : なし
    ' 機能説明          :
    ' 備考              : 印刷設定で余白(Left, Right, Top, Bottom)を更新する合図を出す
    '------------------------------------------------------------------------------------------------
    Public Sub gResetFrmPrnSelectMargin()

        Dim formIndex As Form

        'トレース
        GBLDebugTrace.ZZEnt("gResetFrmPrnSelectMargin")

        'プリント選択フォームがアクティブの場合
        If GBL_Appli.GetMainForm.ActiveMDIChild Is Nothing Then
            ' With no active MDI child, the method leaves at once without searching the children.
            Exit Sub
        Else
            'すべてのフォーム
            For Each formIndex In GBL_Appli.GetMainForm.MdiChildren
                '対象であればリセット
                If formIndex Is frmPrnSelect Then
                    ' frmPrnSelect here is the form's default instance, and its margins are reset
                    ' only when that instance is one of the main form's open MDI children.
                    frmPrnSelect.gResetMargin()
                End If
            Next formIndex
        End If

        'トレース
        GBLDebugTrace.ZZExit("gResetFrmPrnSelectMargin")
    End Sub

End Module
