' Collects sort keys for a FarPoint Spread sheet and applies them in one SortRange call. The keys
' live in PVT_SORT_INFO as column or row indexes with an ascending flag; -1 marks an empty slot,
' and filled slots come first. The constructor sizes the list from the sheet, and the two
' SpreadSortkeySet overloads add keys. SpreadSort then turns the filled slots into SortInfo
' entries, sorts the whole sheet and empties the list again.
Imports System.Runtime.InteropServices.Marshal

Class SpreadSortClass

    '***キー情報テーブル
    Private Structure SORT_INFO_TBL '作成する構造体の名前
        ''' <summary>
        ''' Holds a column index when sorting rows and a row index when sorting columns; -1 means
        ''' the slot is empty.
        ''' </summary>
        Dim sortkey As Short    'ソートキー(列位置)
        Dim sortflg As Boolean        'ソート順（True:昇順　False:降順）
    End Structure

    Private PVT_SPREAD_SHEET As FarPoint.Win.Spread.SheetView
    Private PVT_SORT_BY_ROWS As Boolean
    Private PVT_SORT_INFO() As SORT_INFO_TBL
    Private PVT_SORT_HIST() As SORT_INFO_TBL
    Private PVT_SORT_INFO_CNT As Short

    '********************************************************************************
    '* [機能]　コンストラクタ
    '*
    '* [戻値]
    '*	なし
    '*
    '* [注意]
    '*
    '********************************************************************************
    Public Sub New(ByVal SpdObj As FarPoint.Win.Spread.SheetView, ByVal ByRow As Boolean)
        ReDim PVT_SORT_INFO(0)
        ReDim PVT_SORT_HIST(0)

        PVT_SPREAD_SHEET = SpdObj
        PVT_SORT_BY_ROWS = ByRow

        ' Sorting rows uses columns as keys, so up to ColumnCount keys are needed, and the other
        ' way round. The arrays are then dimensioned 0 To the count, one slot more than the keys:
        ' 5 columns give slots 0 to 5.
        If ByRow = True Then        'アクティブ列の数をセットする
            PVT_SORT_INFO_CNT = PVT_SPREAD_SHEET.ColumnCount
        Else                'アクティブ行の数をセットする
            PVT_SORT_INFO_CNT = CShort(PVT_SPREAD_SHEET.RowCount)
        End If

        ReDim PVT_SORT_INFO(PVT_SORT_INFO_CNT)
        ReDim PVT_SORT_HIST(PVT_SORT_INFO_CNT)


        Call SpreadSortkeyCls(PVT_SORT_INFO, PVT_SORT_INFO_CNT)  '     PVT_SORT_INFOの初期化
        Call SpreadSortkeyCls(PVT_SORT_HIST, PVT_SORT_INFO_CNT)  '     PVT_SORT_HISTの初期化
    End Sub


    '********************************************************************************
    '* [機能]　ソート情報の初期化
    '*
    '* [戻値]
    '*	なし
    '*
    '* [注意]
    '*
    '********************************************************************************
    Private Sub SpreadSortkeyCls(ByRef sortinfo() As SORT_INFO_TBL, ByVal cont As Short)
        Dim i As Short

        ' Clears slots 0 through cont inclusive, matching the arrays' upper bound.
        For i = 0 To cont
            sortinfo(i).sortkey = -1
            sortinfo(i).sortflg = True
        Next
    End Sub


    '********************************************************************************
    '* [機能]　ソートキーのセット
    '*
    '* [戻値]
    '*	なし
    '*
    '* [注意]
    '*  PVT_SORT_INFO(ソート情報)のセット
    '********************************************************************************
    Public Sub SpreadSortkeySet(ByVal sortkey As Short)
        ' A new key is appended in the first empty slot, while a key already listed moves to the
        ' front as ascending. In that case it is removed and the rest moved up, and since diskkey
        ' stays False it is reinserted at slot 0. Example: keys 2,0 then key 0 give 0,2, while key
        ' 3 gives 2,0,3. With no empty slot and an unknown key, every key shifts down one, the
        ' last is dropped, and the new key goes to slot 0.
        Dim i As Short, j As Short
        Dim diskkey As Boolean

        diskkey = False

        For i = 0 To PVT_SORT_INFO_CNT

            If PVT_SORT_INFO(i).sortkey = -1 Then       '     初期状態(キー未設定)
                PVT_SORT_INFO(i).sortkey = CType(sortkey, Short)
                PVT_SORT_INFO(i).sortflg = True
                diskkey = True
                Exit For
            End If

            If PVT_SORT_INFO(i).sortkey = CType(sortkey, Short) Then '     キー情報がすでに設定済み
                ' 同じキーが選択された場合、キー情報から
                ' 選択されたキーの項目を削除し前につめる

                For j = i To PVT_SORT_INFO_CNT - 1
                    PVT_SORT_INFO(j).sortkey = PVT_SORT_INFO(j + 1).sortkey
                    PVT_SORT_INFO(j).sortflg = PVT_SORT_INFO(j + 1).sortflg
                Next j

                PVT_SORT_INFO(PVT_SORT_INFO_CNT).sortkey = -1   '     最終レコードの初期化
                PVT_SORT_INFO(PVT_SORT_INFO_CNT).sortflg = True
                Exit For
            End If

        Next i
        If diskkey = False Then     '     未設定のキーが見つからなかった場合
            ' 先頭行にキー情報を置き、他は一行づつあとへずらす
            For i = PVT_SORT_INFO_CNT To 1 Step -1
                PVT_SORT_INFO(i).sortkey = PVT_SORT_INFO(i - 1).sortkey
                PVT_SORT_INFO(i).sortflg = PVT_SORT_INFO(i - 1).sortflg
            Next i
            PVT_SORT_INFO(0).sortkey = CType(sortkey, Short)
            PVT_SORT_INFO(0).sortflg = True
        End If

    End Sub

    '********************************************************************************
    '* [機能]　スプレッドのソート
    '*
    '* [戻値]
    '*	なし
    '*
    '* [注意]
    '*  PVT_SORT_INFOに設定されたキーによりソート処理を行う
    '********************************************************************************
    Public Sub SpreadSort()
        Dim Key_Setet_Work(PVT_SORT_INFO_CNT) As FarPoint.Win.Spread.SortInfo
        Dim xSortInfo(PVT_SORT_INFO_CNT) As SORT_INFO_TBL

        If IsNothing(PVT_SPREAD_SHEET) = False Then '     ワークの設定がされている場合

            Dim iSortIdx As Short           '     ソートインデックス初期化
            Dim i As Short
            iSortIdx = 0

            ' Copies the filled slots in order up to the first empty one; entries beyond the
            ' number of keys stay Nothing.
            For i = 0 To PVT_SORT_INFO_CNT         'ソートキーをKey_Setet_Workに取り込む
                If PVT_SORT_INFO(i).sortkey = -1 Then
                    Exit For
                End If

                If iSortIdx > PVT_SORT_INFO_CNT Then
                    Exit For
                End If

                Key_Setet_Work(iSortIdx) = New FarPoint.Win.Spread.SortInfo(PVT_SORT_INFO(i).sortkey, PVT_SORT_INFO(i).sortflg)

                iSortIdx = iSortIdx + 1
            Next i

            ' Sorts the whole sheet from cell (0,0) across all rows and columns. PVT_SORT_BY_ROWS
            ' picks whether rows or columns are reordered.
            PVT_SPREAD_SHEET.SortRange(0, 0, PVT_SPREAD_SHEET.RowCount, PVT_SPREAD_SHEET.ColumnCount, PVT_SORT_BY_ROWS, Key_Setet_Work)

            ' The keys are cleared after each sort, so the next sort needs its keys set again.
            Call SpreadSortkeyCls(PVT_SORT_INFO, PVT_SORT_INFO_CNT) 'PVT_SORT_INFOの初期化
        End If

    End Sub

    '********************************************************************************
    '* [機能]　ソートキーのセット
    '*
    '* [戻値]
    '*	なし
    '*
    '* [注意]
    '*　　ダイアログからの変更時に処理する
    '********************************************************************************
    Public Sub SpreadSortkeySet(ByVal sortkey As Short, ByVal sortflg As Boolean)
        ' Adds a key with the given direction in the first empty slot. It does not check for a key
        ' already listed and does not change the order. When no slot is empty, the key is not
        ' added.
        Dim i As Short

        For i = 0 To PVT_SORT_INFO_CNT                 '     キー情報初期化用
            If PVT_SORT_INFO(i).sortkey = -1 Then
                PVT_SORT_INFO(i).sortkey = sortkey
                PVT_SORT_INFO(i).sortflg = sortflg
                Exit For
            End If
        Next
    End Sub

End Class
