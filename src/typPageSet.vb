''' <summary>
''' Holds print page settings in the global GBL_PageSet: header and footer text, alignment and
''' margin, and page-number prefix, start, step and suffix. PAGESET_EXT pairs a set of settings with
''' a page index. ClearData resets everything to blank, with numbering starting at 1 in steps of 1,
''' and setDataForFilePut prepares the four fixed strings for writing. The other functions turn the
''' settings into output values: page-number text, an alignment code for the header and footer, and
''' direction-dependent preview offsets scaled by 100.
''' </summary>
Module typPageSet

    Public GBL_PageSet As PAGESET
    Public GBL_PageSet_EXT As PAGESET_EXT

    Public Structure PAGESET
        '=== 用紙余白関係 ====================================
        Dim HeadFlag As Short ' ヘッダ,フッダ 0:なし,1:あり
        <VBFixedString(60)> Dim HeadText As String ' ヘッダテキスト
        Dim HeadPos As Short ' ヘッダ位置 0:中央,1:左寄せ,2:右寄せ
        Dim HeadMargin As Short ' ヘッダ位置(用紙端より中心までの距離)
        Dim FootFlag As Short ' フッダ  0:なし,1:あり
        <VBFixedString(60)> Dim FootText As String ' フッダテキスト
        Dim FootPos As Short ' フッダ位置 0:中央,1:左寄せ,2:右寄せ
        Dim FootMargin As Short ' フッダ位置(用紙端より中心までの距離)
        '=== ページ番号関係 ==================================
        Dim PageFlag As Short ' ページ番号 0:なし,1:あり
        Dim PageStart As Short ' ページ番号開始値
        Dim PagePitch As Short ' ページ増分
        <VBFixedString(6)> Dim PreText As String ' 頭付属テキスト
        <VBFixedString(6)> Dim PostText As String ' 後付属テキスト

        Public Sub setDataForFilePut()
            AppUtilForDotNet.setDataWithSpace(HeadText, 60)
            AppUtilForDotNet.setDataWithSpace(FootText, 60)
            AppUtilForDotNet.setDataWithSpace(PreText, 6)
            AppUtilForDotNet.setDataWithSpace(PostText, 6)
        End Sub

        Public Sub ClearData()
            HeadFlag = 0
            HeadText = ""
            HeadPos = 0
            HeadMargin = 0
            FootFlag = 0
            FootText = ""
            FootPos = 0
            FootMargin = 0
            PageFlag = 0 ' ページ番号 0:なし,1:あり
            ' With PageStart 1 and PagePitch 1, getPageNoText(0) returns "1", because the prefix
            ' and suffix are cleared to empty.
            PageStart = 1 ' ページ番号開始値
            PagePitch = 1  ' ページ増分
            PreText = "" ' 頭付属テキスト
            PostText = "" ' 後付属テキスト
        End Sub

        Public Function Clone() As PAGESET
            Return New PAGESET With {
                .HeadFlag = HeadFlag, ' ヘッダ,フッダ 0:なし,1:あり
                .HeadText = HeadText, ' ヘッダテキスト
                .HeadPos = HeadPos, ' ヘッダ位置 0:中央,1:左寄せ,2:右寄せ
                .HeadMargin = HeadMargin, ' ヘッダ位置(用紙端より中心までの距離)
                .FootFlag = FootFlag, ' フッダ  0:なし,1:あり
                .FootText = FootText, ' フッダテキスト
                .FootPos = FootPos, ' フッダ位置 0:中央,1:左寄せ,2:右寄せ
                .FootMargin = FootMargin, ' フッダ位置(用紙端より中心までの距離)
                .PageFlag = PageFlag,
                .PageStart = PageStart,
                .PagePitch = PagePitch,
                .PreText = PreText,
                .PostText = PostText
                }
        End Function

        Function getPageNoText(piPage As Short) As String
            ' piPage counts from zero: with PreText "P", PageStart 5, PagePitch 2 and piPage 3,
            ' the number is 5 + 3*2 = 11, giving "P11" followed by PostText.
            Return PreText & (PageStart + (piPage * PagePitch)) & PostText
        End Function

        '印字場所（ページ番号x)の取得
        Function getHeadHPos() As Integer
            Return getPlace(HeadPos)
        End Function

        Function getFootHPos() As Integer
            Return getPlace(FootPos)
        End Function

        Private Function getPlace(piPos As Short) As Integer
            Dim RTN As Integer
            ' Positions 0, 1 and 2 map to codes 2, 1 and 3; any other value matches no case and
            ' returns 0.
            Select Case piPos
                Case 0  ' 中央
                    RTN = 2 ' 0x02  '中央寄せ＆改行しない
                Case 1  ' 左寄せ
                    RTN = 1 ' 0x01  '左寄せ＆改行しない
                Case 2  ' 右寄せ
                    RTN = 3 ' 0x03  '右寄せ＆改行しない
            End Select
            Return RTN
        End Function

        'ver11 汎用プレビュー プレビューｘの取得
        Function getHSx(piDirection As Short) As Integer

            ' Only direction 1 shifts the header along x: HeadMargin 10 gives (276 + 10) * 100 =
            ' 28600; direction 0 and every other value give 0.
            Select Case piDirection
                Case 0  ' 縦方向の場合
                    Return 0
                Case 1
                    Return (276S + HeadMargin) * 100

            End Select
            Return 0

        End Function

        Function getFSx(piDirection As Short) As Integer

            Select Case piDirection
                Case 0
                    Return 0
                Case 1
                    ' Subtracting the Single 352.0F makes the whole expression a Single, which is
                    ' converted to Integer on return; FootMargin 10 gives -1000 - 352 = -1352.
                    Return -FootMargin * 100 - 352.0F
            End Select
            Return 0

        End Function

        Function getHSy(piDirection As Short) As Integer

            Select Case piDirection
                Case 0
                    ' Mirrors getFSx on the other axis: in direction 0 the header moves along y,
                    ' so HeadMargin 10 gives -1352.
                    Return -HeadMargin * 100 - 352.0F

                Case 1
                    Return 0

            End Select
            Return 0

        End Function

        Function getFSy(piDirection As Short) As Integer

            Select Case piDirection
                Case 0
                    ' Mirrors getHSx: FootMargin 10 gives 28600, but only for direction 0.
                    Return (276S + FootMargin) * 100
                Case 1
                    Return 0
            End Select
            Return 0

        End Function

    End Structure

    Public Structure PAGESET_EXT

        Dim PAGESETData As PAGESET
        Dim iPage As Short
    End Structure

End Module
