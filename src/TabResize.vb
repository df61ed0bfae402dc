' Fits a form's tab control, its button and under panels, and FarPoint Spread grids to the space
' available, using fixed five-pixel margins. The tab height is what remains below its top once the
' under panel and one margin are taken off. gMoveUnderPanelL and gMoveUnderPanelR then place that
' panel one margin below the tab's new bottom, so those moves must follow the resize. A negative
' width or height limit disables capping. Spread heights snap to whole DPI-scaled default rows and
' widths to whole columns, while glGetSpdMaxWidth and glGetSpdMaxHeight return the full size of
' the visible content.
Imports FarPoint.Win.Spread
Module TabResize
    ' GUI section : 表示統一

    Public Const ci_TABRESIZE_MARGIN_V As Short = 5 '縦方向の余白
    ''' <summary>
    ''' Only gResizeTabPanelH subtracts this horizontal margin; every other calculation here that
    ''' subtracts a margin uses the vertical one.
    ''' </summary>
    Public Const ci_TABRESIZE_MARGIN_H As Short = 5 '横方向の余白

    '***************************************************************************************************
    '機能        :タブコントロール縦サイズ変更
    '
    '返り値      :
    '
    'poTab       :タブコントロール
    'poUnderPnl  :タブコントロール下パネル(その他)
    'plMeHg      :メインフォームの高さ
    'plMaxHeight :タブにセットする最大の高さ
    '
    'Create      :2007.11.15
    'Update      :2007.11.15
    '            :
    '***************************************************************************************************
    Public Sub gResizeTabV(ByRef poTab As TabControl, ByRef poUnderPnl As Panel, ByVal plMeHg As Integer, ByVal plMaxHeight As Integer)
        GBLDebugTrace.ZZEnt("gTabResizeV")

        Dim llTabH As Integer

        ' Leaves room below the tab for the under panel plus one margin, which is where
        ' gMoveUnderPanelL/R put that panel; e.g. form height 600, tab top 40 and panel height 60
        ' give 600 - 40 - 60 - 5 = 495. The panel's height must already be final when this runs.
        llTabH = plMeHg - poTab.Top - poUnderPnl.Height - ci_TABRESIZE_MARGIN_V

        ' Any negative limit skips capping; a limit of zero or more replaces the height only when
        ' the computed value is larger, so 495 with a limit of 400 becomes 400, while a limit of
        ' -1 keeps 495.
        If plMaxHeight > -1 Then
            If llTabH > plMaxHeight Then
                llTabH = plMaxHeight
            End If
        End If

        poTab.Height = llTabH

        GBLDebugTrace.ZZExit("gTabResizeV")
    End Sub

    '***************************************************************************************************
    '機能        :タブコントロール横サイズ変更
    '
    '返り値      :
    '
    'poTab       :タブコントロール
    'piLeft      :タブコントロールの左位置
    'plMeWd      :メインフォームの幅
    'plMaxWidth  :タブにセットする最大の幅
    '
    'Create      :2007.11.15
    'Update      :2007.11.15
    '            :
    '***************************************************************************************************
    Public Sub gResizeTabH(ByRef poTab As TabControl, ByVal piLeft As Integer, ByVal plMeWd As Integer, ByVal plMaxWidth As Integer)
        GBLDebugTrace.ZZEnt("gTabResizeH")

        Dim llTabW As Integer

        ' Insets the tab by piLeft on both sides so it sits symmetrically, e.g. form width 800 and
        ' piLeft 10 give 780; unlike the vertical case, no margin constant is subtracted.
        llTabW = plMeWd - (piLeft * 2)

        ' Same capping rule as gResizeTabV: a negative plMaxWidth leaves the width uncapped.
        If plMaxWidth > -1 Then
            If llTabW > plMaxWidth Then
                llTabW = plMaxWidth
            End If
        End If

        poTab.Width = llTabW

        GBLDebugTrace.ZZExit("gTabResizeH")
    End Sub

    '***************************************************************************************************
    '機能        :タブコントロールの中央位置
    '
    '返り値      :なし
    '
    'poTab       :Changed タブコントロール
    'plMeWd      :Input フォームの幅
    '
    'Create      :2007.12.03
    'Update      :2007.12.03
    '            : -
    '***************************************************************************************************
    Public Sub gMoveTabCenterH(ByVal poTab As TabControl, ByVal plMeWd As Integer)
        GBLDebugTrace.ZZEnt("gTabMoveCenterH")

        ' The '/' gives a Double that is converted to Integer with banker's rounding, so form
        ' width 801 and tab width 400 give 200.5, which becomes 200. With BoundsSpecified.Location
        ' the zero width and height are ignored, and the current Top is passed back unchanged.
        poTab.SetBounds((plMeWd - poTab.Width) / 2, poTab.Top, 0, 0, BoundsSpecified.Location)

        GBLDebugTrace.ZZExit("gTabMoveCenterH")

    End Sub

    '***************************************************************************************************
    '機能        :ボタン側パネル横サイズ変更
    '
    '返り値      :なし
    '
    'poPnl       :UnderパネルR
    '
    'Create      :2007.11.15
    'Update      :2008.11.28
    '            :
    '***************************************************************************************************
    Public Sub gResizeTabPanelV(ByRef poCon As Control, ByRef poPnl As Panel)
        GBLDebugTrace.ZZEnt("gTabResizePanelV")
        '2008.11.28===
        If TypeOf poCon Is TabControl Then
            ' A tab control's Height includes its tab strip, so ItemSize.Height is removed as
            ' well; e.g. tab height 495, strip 22 and panel top 10 give 495 - 22 - 10 - 5 = 458.
            ' Any other container loses only the panel's top offset and one margin.
            poPnl.Height = poCon.Height - CType(poCon, TabControl).ItemSize.Height - poPnl.Top - ci_TABRESIZE_MARGIN_V
        Else
            poPnl.Height = poCon.Height - poPnl.Top - ci_TABRESIZE_MARGIN_V
        End If
        '2008.11.28-
        GBLDebugTrace.ZZExit("gTabResizePanelV")
    End Sub

    '***************************************************************************************************
    '機能        :ボタン側パネル横サイズ変更
    '
    '返り値      :なし
    '
    'poPnl       :UnderパネルR
    'piLeft      :
    '
    'Create      :2007.11.15
    'Update      :2007.11.15
    '            :
    '***************************************************************************************************
    Public Sub gResizeTabPanelH(ByRef poCon As Control, ByRef poPnl As Panel, ByVal piLeft As Integer, ByVal plMaxWidth As Integer)
        GBLDebugTrace.ZZEnt("gTabResizePanelH")

        Dim llBtnW As Integer

        ' The container width loses piLeft on both sides and then one horizontal margin, e.g. 780
        ' - 2 * 10 - 5 = 755; a negative plMaxWidth leaves it uncapped.
        llBtnW = poCon.Width - (piLeft * 2) - ci_TABRESIZE_MARGIN_H

        If plMaxWidth > -1 Then
            If llBtnW > plMaxWidth Then
                llBtnW = plMaxWidth
            End If
        End If

        poPnl.Width = llBtnW

        GBLDebugTrace.ZZExit("gTabResizePanelH")
    End Sub

    '***************************************************************************************************
    '機能        :スプレッドの縦方向サイズ変更
    '
    '返り値      :なし
    '
    'poSpd         :スプレッド
    'plSpdAreaV  :スプレッドの縦エリア
    '
    'Create      :2007.11.15
    'Update      :2007.11.15
    '            :
    '***************************************************************************************************
    Public Sub gResizeSpreadV(ByRef poSpd As FpSpread, ByVal plSpdAreaV As Integer)
        GBLDebugTrace.ZZEnt("gTabResizeSpreadV")

        Dim llSpdHg As Integer

        ' glGetResizedSpreadVHeight is public as well, so a caller can read the same snapped
        ' height without applying it.
        llSpdHg = glGetResizedSpreadVHeight(poSpd, plSpdAreaV)

        poSpd.Height = llSpdHg

        GBLDebugTrace.ZZExit("gTabResizeSpreadV")
    End Sub

    '***************************************************************************************************
    '機能        :スプレッドの縦サイズ取得
    '
    '返り値      :スプレッドの縦サイズ
    '
    'poSpd     :スプレッド
    'plSpdAreaV :スプレッドを表示する縦エリア
    '
    'Create      :2007.11.15
    'Update      :2007.11.15
    '            :
    '***************************************************************************************************
    Public Function glGetResizedSpreadVHeight(ByRef poSpd As FpSpread, ByVal plSpdAreaV As Integer) As Integer
        GBLDebugTrace.ZZEnt("glGetResizeSpreadHeight")

        Dim llRet As Integer
        Dim llSpdHg As Integer
        Dim llSpdRowLine As Short
        Dim llHeaderH As Integer
        Dim llColHeaderCount As Short
        Dim lbBScroll As Boolean
        Dim liBscrollHg As Integer

        With poSpd.ActiveSheet

            ' 余白を除いて取得
            llSpdHg = plSpdAreaV - ci_TABRESIZE_MARGIN_V

            ' ヘッダー部分の高さ
            llHeaderH = 0
            ' Every column header row is summed whether visible or not, and these heights are used
            ' as stored, without the DPI factor applied below to the default row height.
            For llColHeaderCount = 0 To .ColumnHeader.Rows.Count - 1
                llHeaderH = llHeaderH + .ColumnHeader.Rows(llColHeaderCount).Height
            Next llColHeaderCount

            ' ヘッダー部分を除く
            llSpdHg = llSpdHg - llHeaderH

            ' 横スクロールバー表示確認
            lbBScroll = poSpd.HorizontalScrollBarPolicy <> ScrollBarPolicy.Never
            ' Any policy other than Never, including as-needed display, reserves the system
            ' scrollbar height even if the bar would not actually appear.
            liBscrollHg = CInt(IIf(lbBScroll = True, SystemInformation.HorizontalScrollBarHeight, 0))

            ' Example with a 300 pixel area: 300 - 5 = 295, minus a 20 pixel header gives 275,
            ' minus a 17 pixel scrollbar gives 258. With a 20 pixel default row and DPI factor
            ' 1.0, the next step floors 258 / 20 to 12 rows, and the result is 12 * 20 + 20 + 17 +
            ' 2 = 279. No lower bound is applied, so an area smaller than header plus scrollbar
            ' gives a negative row count.
            llSpdHg = llSpdHg - liBscrollHg

            ' Rowのライン数を取得
            llSpdRowLine = CShort(Int(llSpdHg / CInt(CType(.Rows.Default, Row).Height * DPIUtil.GBL_DPIFactorY)))

            ' 全行が表示できる行数の場合、実rowより1行大きくならない様チェック
            If llSpdRowLine > .RowCount Then
                ' RowCount includes hidden rows, so a sheet of 5 rows caps the example above at 5
                ' * 20 + 20 + 17 + 2 = 139 even if some of them are hidden;
                ' glGetResizedSpreadVHeight2 counts only visible rows instead.
                llSpdRowLine = CShort(.RowCount)
            End If

            ' 表示行数に再度表示エリアを計算
            llRet = llSpdRowLine * CInt(CType(.Rows.Default, Row).Height * DPIUtil.GBL_DPIFactorY) + llHeaderH + liBscrollHg + 2

        End With

        glGetResizedSpreadVHeight = llRet

        GBLDebugTrace.ZZExit("glGetResizeSpreadHeight")
    End Function

    '***************************************************************************************************
    '機能        :スプレッドの横サイズ変更
    '
    '返り値      :なし
    '
    'poSpd       :スプレッド
    'plSpdAreaH  :スプレッドの横エリア
    '
    'Create      :2008.10.21
    'Update      :2008.10.23
    '
    'Comment     : fpにコンテナを張り、複数段横に表示するスプレッドを作成したい
    '***************************************************************************************************
    Public Sub gResizeTabSpreadH2(ByRef poPnl As Panel, ByRef poSpd As FpSpread, ByVal plSpdAreaH As Integer)
        GBLDebugTrace.ZZEnt("gResizeTabSpreadH2")

        ' The width comes from glGetResizedSpreadH2Width, which fits whole columns into
        ' plSpdAreaH.
        Dim llSpdWd As Integer

        ' 横幅取得
        llSpdWd = glGetResizedSpreadH2Width(poPnl, poSpd, plSpdAreaH)

        ' スプレッドの横サイズ変更
        poSpd.Width = llSpdWd

        GBLDebugTrace.ZZExit("gResizeTabSpreadH2")
    End Sub

    '***************************************************************************************************
    '機能        :スプレッドの縦方向サイズ変更
    '
    '返り値      :なし
    '
    'poSpd       :スプレッド
    'plSpdAreaV  :スプレッドの縦エリア
    '
    'Create      :2007.11.15
    'Update      :2008.10.23
    '
    'Comment     : fpにコンテナを張り、複数段横に表示するスプレッドを作成したい
    '***************************************************************************************************
    Public Sub gResizeSpreadV2(ByRef poSpd As FpSpread, ByVal plSpdAreaV As Integer)
        GBLDebugTrace.ZZEnt("gResizeSpreadV2")

        Dim llSpdHg As Integer

        ' Same as gResizeSpreadV, except that rows are limited by the visible row count through
        ' glGetResizedSpreadVHeight2.
        llSpdHg = glGetResizedSpreadVHeight2(poSpd, plSpdAreaV)

        poSpd.Height = llSpdHg

        GBLDebugTrace.ZZExit("gResizeSpreadV2")
    End Sub

    '***************************************************************************************************
    '機能        :スプレッドの縦サイズ取得
    '
    '返り値      :スプレッドの縦サイズ
    '
    'poSpd     :スプレッド
    'plSpdAreaV :スプレッドを表示する縦エリア
    '
    'Create      :2007.11.15
    'Update      :2008.10.23
    '
    'Comment     : fpにコンテナを張り、複数段横に表示するスプレッドを作成したい
    '***************************************************************************************************
    Public Function glGetResizedSpreadVHeight2(ByRef poSpd As FpSpread, ByVal plSpdAreaV As Integer) As Integer
        GBLDebugTrace.ZZEnt("glGetResizedSpreadVHeight2")

        Dim llRet As Integer
        Dim llSpdHg As Integer
        Dim llSpdRowLine As Short
        Dim llHeaderH As Integer
        Dim llColHeaderCount As Integer
        Dim lbBScroll As Boolean
        Dim liBscrollHg As Integer
        Dim liVisibleRowCount As Integer

        With poSpd.ActiveSheet

            ' 余白を除いて取得
            llSpdHg = plSpdAreaV - ci_TABRESIZE_MARGIN_V

            ' ヘッダー部分の高さ
            llHeaderH = 0
            For llColHeaderCount = 0 To .ColumnHeader.Rows.Count - 1
                llHeaderH = llHeaderH + .ColumnHeader.Rows(llColHeaderCount).Height
            Next llColHeaderCount

            ' ヘッダー部分を除く
            llSpdHg = llSpdHg - llHeaderH

            ' 横スクロールバー表示確認
            lbBScroll = poSpd.HorizontalScrollBarPolicy <> ScrollBarPolicy.Never
            liBscrollHg = CInt(IIf(lbBScroll = True, SystemInformation.HorizontalScrollBarHeight, 0))

            llSpdHg = llSpdHg - liBscrollHg

            ' Rowのライン数を取得
            llSpdRowLine = CShort(Int(llSpdHg / CInt(CType(.Rows.Default, Row).Height * DPIUtil.GBL_DPIFactorY)))

            ' 表示レコードをカウント
            liVisibleRowCount = 0
            ' Counts visible rows, reusing the header loop variable as a row index; this visits
            ' every row, so the cost grows with RowCount. E.g. 50 rows with 45 hidden give 5, so
            ' room for 12 rows is clamped to 5 and the grid shrinks to those rows instead of
            ' leaving blank space.
            For llColHeaderCount = 0 To .RowCount - 1
                If .Rows(llColHeaderCount).Visible = True Then
                    liVisibleRowCount = liVisibleRowCount + 1
                End If
            Next llColHeaderCount

            ' 全行が表示できる行数の場合、実rowより1行大きくならない様チェック
            If llSpdRowLine > liVisibleRowCount Then
                llSpdRowLine = CShort(liVisibleRowCount)
            End If

            ' 表示行数に再度表示エリアを計算
            llRet = llSpdRowLine * CInt(CType(.Rows.Default, Row).Height * DPIUtil.GBL_DPIFactorY) + llHeaderH + liBscrollHg + 2

        End With

        glGetResizedSpreadVHeight2 = llRet

        GBLDebugTrace.ZZExit("glGetResizedSpreadVHeight2")
    End Function

    '***************************************************************************************************
    '機能        :スプレッドの横サイズ取得
    '
    '返り値      :なし
    '
    'poPnl       :Input フォームの幅
    'poSpd       :Input Spreadシート
    'plSpdAreaH  :Input Spreadシートの幅
    '
    'Create      :2008.10.21
    'Update      :2008.10.23
    '
    'Comment     :fpにコンテナを張り、複数段横に表示するスプレッドを作成したい
    '***************************************************************************************************
    Public Function glGetResizedSpreadH2Width(ByRef poPnl As Panel, ByRef poSpd As FpSpread, ByVal plSpdAreaH As Integer) As Integer
        GBLDebugTrace.ZZEnt("glGetResizeSpreadH2Width")

        Dim llRowHeadW As Integer
        ' Running total of the widths of the columns that fit, starting at 0; being a Short, it
        ' holds at most 32767.
        Dim llColHeadW As Short
        Dim liRowHeaderColCount As Short
        Dim liColCount As Short
        Dim llScrVBarW As Integer
        Dim lbVScroll As Boolean
        Dim llRet As Integer

        With poSpd.ActiveSheet

            ' Rowヘッダー部分の幅
            llRowHeadW = 0
            ' All row header columns are counted, visible or not, and so are the data columns
            ' below; glGetSpdMaxWidth counts only visible ones.
            For liRowHeaderColCount = 0 To .RowHeader.Columns.Count - 1
                llRowHeadW = llRowHeadW + .RowHeader.Columns(liRowHeaderColCount).Width
            Next liRowHeaderColCount

            ' 縦スクロールバー表示しているか確認
            lbVScroll = poSpd.VerticalScrollBarPolicy <> ScrollBarPolicy.Never
            ' あれば幅をとる
            llScrVBarW = CInt(IIf(lbVScroll = True, SystemInformation.VerticalScrollBarWidth, 0))

            ' 列カウント分ループし
            For liColCount = 0 To .ColumnCount - 1
                ' Columns are taken left to right until the first one that would push the total
                ' past plSpdAreaH, and later narrower columns are not tried. E.g. area 300, row
                ' header 40, scrollbar 17 and columns of 100: two columns fit at 257, a third
                ' would need 357, so the loop stops and the result is 200 + 40 + 17 + 2 = 259.
                If plSpdAreaH < llColHeadW + .Columns(liColCount).Width + llRowHeadW + llScrVBarW Then
                    Exit For
                End If
                ' 幅を累算しておく
                llColHeadW = llColHeadW + .Columns(liColCount).Width
            Next liColCount

            ' 表示させたい列の幅を求める
            llRet = llColHeadW + llRowHeadW + llScrVBarW + 2

        End With

        glGetResizedSpreadH2Width = llRet

        GBLDebugTrace.ZZExit("glGetResizeSpreadH2Width")
    End Function

    '***************************************************************************************************
    '機能        :スプレッドの横サイズ変更
    '
    '返り値      :なし
    '
    'poSpd       :スプレッド
    'plSpdAreaH  :スプレッドの横エリア
    '
    'Create      :2007.11.15
    'Update      :2008.10.14
    '
    'Comment     :
    '***************************************************************************************************
    Public Sub gResizeTabSpreadH(ByRef poPnl As Panel, ByRef poSpd As FpSpread, ByVal cntlw As Integer, ByVal plMaxWidth As Integer) 'add 2008.10.14 cntlw
        GBLDebugTrace.ZZEnt("gTabResizeSpreadV")

        Dim llSpdWd As Integer

        ' 横幅取得
        'add 2008.10.14========================================================================================
        llSpdWd = cntlw
        ' Here the width is the caller's cntlw rather than a computed one. Once it reaches the
        ' limit (>=, unlike the other routines' >), the width becomes limit + 2, so cntlw 900 or
        ' 700 with limit 700 both give 702, while 650 stays 650. A negative limit leaves cntlw as
        ' it is.
        If plMaxWidth > -1 Then
            If llSpdWd >= plMaxWidth Then  '2008.11.04
                llSpdWd = plMaxWidth + 2    '2008.11.04 右の青隙間を出さない
            End If
        End If
        'add 2008.10.14========================================================================================

        ' スプレッドの横サイズ変更
        poSpd.Width = llSpdWd

        GBLDebugTrace.ZZExit("gTabResizeSpreadV")
    End Sub

    '***************************************************************************************************
    '機能        :パネル側を中央位置
    '
    '返り値      :なし
    '
    'poCon       :コントロール
    'poPnl       :パネル
    '
    'Create      :2008.01.16
    'Update      :2008.01.16
    '***************************************************************************************************
    Public Sub gMoveTabPanelCenterV(ByRef poCon As Control, ByRef poPnl As Panel)
        GBLDebugTrace.ZZEnt("gTabResizePanelV")

        ' Centres the panel vertically within poCon's full Height and keeps its X, because only
        ' BoundsSpecified.Y is applied; the Double from '/' rounds to even on .5, and a panel
        ' taller than the container gets a negative Y.
        poPnl.SetBounds(0, (poCon.Height - poPnl.Height) / 2, 0, 0, BoundsSpecified.Y)

        GBLDebugTrace.ZZExit("gTabResizePanelV")
    End Sub

    '***************************************************************************************************
    '機能        :パネル側を中央位置
    '
    '返り値      :なし
    '
    'poCon       :コントロール
    'poPnl       :パネル
    '
    'Create      :2009.08.31
    'Update      :
    '***************************************************************************************************
    Public Sub gMoveTabPanelCenterH(ByRef poCon As Control, ByRef poPnl As Panel)
        GBLDebugTrace.ZZEnt("gTabResizePanelV")

        ' Horizontal counterpart of gMoveTabPanelCenterV: only X changes, centred on poCon.Width
        ' with the same rounding.
        poPnl.SetBounds((poCon.Width - poPnl.Width) / 2, 0, 0, 0, BoundsSpecified.X)

        GBLDebugTrace.ZZExit("gTabResizePanelV")
    End Sub

    '***************************************************************************************************
    '機能        :UnderパネルRの右下座標を移動
    '
    '返り値      :なし
    '
    'poTab       :タブコントロール
    'Create      :2007.12.03
    'Update      :2008.01.16
    '***************************************************************************************************
    Public Sub gMoveUnderPanelR(ByRef pofrm As Form, ByRef poTab As TabControl, ByRef poPnl As Panel)
        GBLDebugTrace.ZZEnt("gMoveUnderPanelR")

        ' Right-aligns the panel against the form's outer Width, borders included, rather than its
        ' client width. Its top goes one vertical margin under the tab's bottom, which is the
        ' space gResizeTabV left, so run this after the tab has been resized.
        poPnl.SetBounds(pofrm.Width - poPnl.Width, poTab.Top + poTab.Height + ci_TABRESIZE_MARGIN_V, 0, 0, BoundsSpecified.Location)

        GBLDebugTrace.ZZExit("gMoveUnderPanelR")
    End Sub

    '***************************************************************************************************
    '機能        :UnderパネルLの左下座標を移動
    '
    '返り値      :なし
    '
    'poTab       :タブコントロール
    'Create      :2007.12.03
    'Update      :2008.01.16
    '***************************************************************************************************
    Public Sub gMoveUnderPanelL(ByRef poTab As TabControl, ByRef poPnl As Panel)
        GBLDebugTrace.ZZEnt("gMoveUnderPanelL")

        ' Same vertical placement as gMoveUnderPanelR, but pinned to the left edge at X = 0.
        poPnl.SetBounds(0, poTab.Top + poTab.Height + ci_TABRESIZE_MARGIN_V, 0, 0, BoundsSpecified.Location)

        GBLDebugTrace.ZZExit("gMoveUnderPanelL")
    End Sub

    'スプレッドの可変時のMAXの取得
    Public Function glGetSpdMaxWidth(ByVal poSpd As FpSpread) As Integer
        GBLDebugTrace.ZZEnt("glGetSpdMaxWidth")

        Dim llRet As Integer
        Dim llWidth As Integer
        Dim lsColCount As Short

        llWidth = 0

        With poSpd.ActiveSheet
            'RowHeaderの幅の計算
            For lsColCount = 0 To .RowHeader.ColumnCount - 1
                ' Only visible row header columns and data columns count, with no margin or extra
                ' pixels; e.g. a row header of 40, columns of 100 and 100, a hidden column of 80
                ' and a 17 pixel scrollbar give 40 + 200 + 17 = 257.
                If .RowHeader.Columns.Item(lsColCount).Visible = True Then llWidth = llWidth + .RowHeader.Columns.Item(lsColCount).Width
            Next lsColCount
            'Columnの幅を計算

            For lsColCount = 0 To .ColumnCount - 1
                If .Columns.Item(lsColCount).Visible = True Then llWidth = llWidth + .Columns.Item(lsColCount).Width
            Next lsColCount
        End With
        'スクロールバー分の幅の計算
        If poSpd.VerticalScrollBarPolicy <> ScrollBarPolicy.Never Then
            ' The scrollbar width is added for any policy other than Never, matching the spread
            ' sizing routines above.
            llWidth = llWidth + SystemInformation.VerticalScrollBarWidth
        End If
        llRet = llWidth
        GBLDebugTrace.ZZExit("glGetSpdMaxWidth")
        Return llRet
    End Function

    'スプレッドの可変時のMAXの取得
    Public Function glGetSpdMaxHeight(ByVal poSpd As FpSpread) As Integer
        GBLDebugTrace.ZZEnt("glGetSpdMaxWidth")

        Dim llRet As Integer
        Dim llHeight As Integer
        Dim lsRowCount As Short

        llHeight = 0

        With poSpd.ActiveSheet
            'ColumnHeaderの高さの計算
            For lsRowCount = 0 To .ColumnHeader.RowCount - 1
                ' Counts only visible header rows and visible rows, using their stored heights
                ' without the DPI factor that glGetResizedSpreadVHeight applies, and adds the
                ' scrollbar height unless its policy is Never.
                If .ColumnHeader.Rows.Item(lsRowCount).Visible = True Then llHeight = llHeight + .ColumnHeader.Rows.Item(lsRowCount).Height
            Next lsRowCount
            'Rowの高さを計算

            For lsRowCount = 0 To .RowCount - 1
                If .Rows.Item(lsRowCount).Visible = True Then llHeight = llHeight + .Rows.Item(lsRowCount).Height
            Next lsRowCount
        End With
        'スクロールバー分の高さの計算
        If poSpd.HorizontalScrollBarPolicy <> ScrollBarPolicy.Never Then
            llHeight = llHeight + SystemInformation.HorizontalScrollBarHeight
        End If
        llRet = llHeight
        GBLDebugTrace.ZZExit("glGetSpdMaxWidth")
        Return llRet
    End Function
End Module
