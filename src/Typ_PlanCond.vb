' Holds design-condition records as three fixed-layout structures. Their VBFixedArray and
' VBFixedString attributes give each array and string a set length for VB's FilePut/FileGet record
' I/O. Every array field starts as Nothing, so Initialize must run on a new value before any
' element is read or written. Clone builds an independent copy by calling Initialize on a fresh
' value and copying element by element. PlanConditionManage keeps three candidate rows of sr* and
' wr* room values; validateSuitable maps a set of such values to a position among the distinct,
' in-use rows, and isDuplicated decides which rows count as distinct. The _H14 and _H27 variants
' keep one scalar per sr/wr quantity instead of three rows.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices

 ''' <summary>
''' 設計条件Ver12以降　よりデータを格納
''' </summary>
''' <remarks></remarks>
Friend Module Typ_PlanCond

    ''' <summary>
    ''' VBFixedArray(n) sets the upper bound n, so the so* arrays and ETDH hold four elements, GTEMP
    ''' and GDEP six, and the sr*, wr*, tekiyo and RCondUse arrays three, indexed by row 0 to 2.
    ''' Sequential layout keeps fields in declaration order, so reordering or retyping a field
    ''' changes the record layout.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> Public Structure PlanConditionManage

        ''' <summary>
        ''' 外気条件：乾球温度
        ''' </summary>
        ''' <remarks></remarks>
        <VBFixedArray(3)> Dim soDB() As Single
        ''' <summary>
        ''' 外気条件：比エンタルピー
        ''' </summary>
        ''' <remarks></remarks>
        <VBFixedArray(3)> Dim soH() As Single
        ''' <summary>
        ''' 外気条件：相対湿度
        ''' </summary>
        ''' <remarks></remarks>
        <VBFixedArray(3)> Dim soRH() As Single
        ''' <summary>
        ''' 外気条件：絶対湿度
        ''' </summary>
        ''' <remarks></remarks>
        <VBFixedArray(3)> Dim soX() As Single
        ''' <summary>
        ''' 外条件入力済みフラグ
        ''' </summary>
        ''' <remarks></remarks>
        <VBFixedArray(3)> Dim soInpFlg() As Short
        ''' <summary>
        ''' 外気条件：湿球温度
        ''' </summary>
        ''' <remarks></remarks>
        <VBFixedArray(3)> Dim soWB() As Single
        ''' <summary>
        ''' 室内条件：乾球温度
        ''' </summary>
        ''' <remarks></remarks>
        Public woDB As Single
        ''' <summary>
        ''' 室内条件：比エンタルピー
        ''' </summary>
        ''' <remarks></remarks>
        Public woH As Single
        ''' <summary>
        ''' 室内条件：相対湿度
        ''' </summary>
        ''' <remarks></remarks>
        Public woRH As Single
        ''' <summary>
        ''' 室内条件：絶対湿度
        ''' </summary>
        ''' <remarks></remarks>
        Public woX As Single
        ''' <summary>
        ''' 室内条件：湿球温度
        ''' </summary>
        ''' <remarks></remarks>
        Public woWB As Single
        ''' <summary>
        ''' 外壁
        ''' </summary>
        ''' <remarks></remarks>
        <VBFixedArray(5)> Dim GTEMP() As Single
        ''' <summary>
        ''' 地下壁面からの距離
        ''' </summary>
        ''' <remarks></remarks>
        <VBFixedArray(5)> Dim GDEP() As Single
        ''' <summary>
        ''' 判定能力
        ''' </summary>
        ''' <remarks></remarks>
        <VBFixedArray(2)> Dim srDB() As Single
        ''' <summary>
        ''' srWB, srDP, srRH, srH and srX share srDB's three-row layout: index i of each array
        ''' belongs to the same row i, which is how validateSuitable and isDuplicated read them.
        ''' </summary>
        <VBFixedArray(2)> Dim srWB() As Single
        <VBFixedArray(2)> Dim srDP() As Single
        <VBFixedArray(2)> Dim srRH() As Single
        <VBFixedArray(2)> Dim srH() As Single
        <VBFixedArray(2)> Dim srX() As Single
        ''' <summary>
        ''' 制御能力
        ''' </summary>
        ''' <remarks></remarks>
        <VBFixedArray(2)> Dim wrDB() As Single
        ''' <summary>
        ''' The wr* arrays follow the same per-row indexing as the sr* arrays, so row i of both
        ''' groups together forms one candidate row.
        ''' </summary>
        <VBFixedArray(2)> Dim wrWB() As Single
        <VBFixedArray(2)> Dim wrDP() As Single
        <VBFixedArray(2)> Dim wrRH() As Single
        <VBFixedArray(2)> Dim wrH() As Single
        <VBFixedArray(2)> Dim wrX() As Single
        ''' <summary>
        ''' 適用欄　⇒ 「冷房時の設計条件」画面の適用欄　に対応
        ''' </summary>
        ''' <remarks></remarks>
        <VBFixedArray(2), VBFixedString(20)> Dim tekiyo() As String
        ''' <summary>
        ''' 使用欄 ⇒ 「冷房時の設計条件」画面の使用欄　に対応
        ''' </summary>
        ''' <remarks></remarks>
        <VBFixedArray(2)> Dim RCondUse() As Short
        ''' <summary>
        ''' 採用した設計条件の行　0,1,2
        ''' </summary>
        ''' <remarks></remarks>
        Public rcdSel As Short
        ''' <summary>
        ''' 室内の快適性条件
        ''' </summary>
        ''' <remarks></remarks>
        <VBFixedArray(3)> Dim ETDH() As Single

        '冷房計算書印刷にて変更フラグ
        Public chgFlagSo As Short
        Public chgFlagWo As Short
        Public chgFlagSr As Short
        Public chgFlagWr As Short


        ''' <summary>
        ''' ReDim without Preserve creates new zeroed arrays, so calling this on a filled value
        ''' discards every array's contents; tekiyo elements start as Nothing, while the scalar
        ''' fields keep their values.
        ''' </summary>
        Public Sub Initialize()
            ReDim soDB(3)
            ReDim soH(3)
            ReDim soRH(3)
            ReDim soX(3)
            ReDim soInpFlg(3)
            ReDim soWB(3)
            ReDim GTEMP(5)
            ReDim GDEP(5)
            ReDim srDB(2)
            ReDim srWB(2)
            ReDim srDP(2)
            ReDim srRH(2)
            ReDim srH(2)
            ReDim srX(2)
            ReDim wrDB(2)
            ReDim wrWB(2)
            ReDim wrDP(2)
            ReDim wrRH(2)
            ReDim wrH(2)
            ReDim wrX(2)
            ReDim tekiyo(2)
            ReDim RCondUse(2)
            ReDim ETDH(3)

        End Sub

        ''' <summary>
        ''' Assigning one structure to another copies only the array references, so both values
        ''' would share element storage. Initializing a new value and copying each element gives the
        ''' result its own arrays. A field added to the structure must also be copied here, or the
        ''' clone keeps its default.
        ''' </summary>
        Public Function Clone() As PlanConditionManage
            Clone = New PlanConditionManage
            Clone.Initialize()

            For i As Short = 0 To 3
                Clone.soDB(i) = soDB(i)
            Next
            For i As Short = 0 To 3
                Clone.soH(i) = soH(i)
            Next
            For i As Short = 0 To 3
                Clone.soRH(i) = soRH(i)
            Next
            For i As Short = 0 To 3
                Clone.soX(i) = soX(i)
            Next
            For i As Short = 0 To 3
                Clone.soInpFlg(i) = soInpFlg(i)
            Next
            For i As Short = 0 To 3
                Clone.soWB(i) = soWB(i)
            Next
            Clone.woDB = woDB
            Clone.woH = woH
            Clone.woRH = woRH
            Clone.woX = woX
            Clone.woWB = woWB
            For i As Short = 0 To 5
                Clone.GTEMP(i) = GTEMP(i)
            Next
            For i As Short = 0 To 5
                Clone.GDEP(i) = GDEP(i)
            Next
            For i As Short = 0 To 2
                Clone.srDB(i) = srDB(i)
            Next
            For i As Short = 0 To 2
                Clone.srWB(i) = srWB(i)
            Next
            For i As Short = 0 To 2
                Clone.srDP(i) = srDP(i)
            Next
            For i As Short = 0 To 2
                Clone.srRH(i) = srRH(i)
            Next
            For i As Short = 0 To 2
                Clone.srH(i) = srH(i)
            Next
            For i As Short = 0 To 2
                Clone.srX(i) = srX(i)
            Next
            For i As Short = 0 To 2
                Clone.wrDB(i) = wrDB(i)
            Next
            For i As Short = 0 To 2
                Clone.wrWB(i) = wrWB(i)
            Next
            For i As Short = 0 To 2
                Clone.wrDP(i) = wrDP(i)
            Next
            For i As Short = 0 To 2
                Clone.wrRH(i) = wrRH(i)
            Next
            For i As Short = 0 To 2
                Clone.wrH(i) = wrH(i)
            Next
            For i As Short = 0 To 2
                Clone.wrX(i) = wrX(i)
            Next
            For i As Short = 0 To 2
                Clone.tekiyo(i) = tekiyo(i)
            Next
            For i As Short = 0 To 2
                Clone.RCondUse(i) = RCondUse(i)
            Next
            Clone.rcdSel = rcdSel
            For i As Short = 0 To 3
                Clone.ETDH(i) = ETDH(i)
            Next
            Clone.chgFlagSo = chgFlagSo
            Clone.chgFlagWo = chgFlagWo
            Clone.chgFlagSr = chgFlagSr
            Clone.chgFlagWr = chgFlagWr
        End Function

        ''' <summary>
        ''' FilePutする前にコールしてください。
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub setDataForFilePut()
            Dim i As Short

            '必ず文字列モード　で開くようにすること。
            'そうしないと、文字数が合わなくてエラーになる。

            For i = 0 To 2
                ' Each of the three tekiyo entries is passed with the width 20 declared by
                ' VBFixedString(20), so the string written matches the fixed field width.
                AppUtilForDotNet.setDataWithSpace(tekiyo(i), 20)
            Next

        End Sub

        ''' <summary>
        ''' 入力した壁体、居室条件から適用欄（0,1,2）、どの行を使用すればよいのか返す
        ''' </summary>
        ''' <param name="srRH">判定能力　相対湿度</param>
        ''' <param name="SRH">判定能力　比エンタルピー</param>
        ''' <param name="srDB">判定能力　乾球温度</param>
        ''' <param name="srX">判定能力　絶対湿度</param>
        ''' <param name="wrRH">制御能力　相対湿度</param>
        ''' <param name="WRH">制御能力　比エンタルピー</param>
        ''' <param name="wrDB">制御能力　乾球温度</param>
        ''' <param name="wrX">制御能力　絶対湿度</param>
        ''' <returns>のこり使用欄の行　0,1,2 -1ならば該当なし⇒つまり計算不可能　新規に行を追加する必要がある</returns>
        ''' <remarks>該当なしの場合、-1が返される</remarks>
        Public Function validateSuitable(ByVal srDB As Single, ByVal srRH As Short, ByVal SRH As Single, ByVal srX As Single, ByVal wrDB As Single, ByVal wrRH As Short, ByVal WRH As Single, ByVal wrX As Single) As Integer
            'データの適合を判定するときは小数点以下二位までを考慮すること
            '2006/11/17 <<共通>>窓関連計算
            Dim i As Integer
            ' DB, RH and H values match within 0.01, srX within 0.00001 and wrX within 0.0001;
            ' isDuplicated uses the same three tolerances.
            Const operandVal As Double = 0.01
            Const operandVal4 As Double = 0.0001
            Const operandVal5 As Double = 0.00001
            Dim j As Short
            ' useRowX counts the rows before i that are in use and do not duplicate an earlier
            ' row, which is the position returned on a match.
            Dim useRowX As Short '実際に使用欄に配置される行
            Dim duplicate As Boolean
            Dim retVal As Integer

            AppMain.GBLDebugTrace.ZZEnt("validateSuitable")

            useRowX = 0

            ' -1 stays the result when no in-use row matches all eight values.
            retVal = -1 '該当なし

            For i = 0 To 2

                ' The parameters shadow the array fields, so Me. selects the stored row; srRH and
                ' wrRH arrive as Short and are widened for the comparison. A row matches only when
                ' RCondUse(i) is exactly 1; rows with equal values but another RCondUse fall
                ' through to the counting below. The WB and DP arrays take no part here.
                If System.Math.Abs(srDB - Me.srDB(i)) <= operandVal AndAlso System.Math.Abs(srRH - Me.srRH(i)) <= operandVal AndAlso
                    System.Math.Abs(SRH - Me.srH(i)) <= operandVal AndAlso System.Math.Abs(srX - Me.srX(i)) <= operandVal5 AndAlso
                    System.Math.Abs(wrDB - Me.wrDB(i)) <= operandVal AndAlso System.Math.Abs(wrRH - Me.wrRH(i)) <= operandVal AndAlso
                    System.Math.Abs(WRH - Me.wrH(i)) <= operandVal AndAlso System.Math.Abs(wrX - Me.wrX(i)) <= operandVal4 AndAlso Me.RCondUse(i) = 1 Then
                    'Me.RCondUse(i) = 0ならば、使用されない行

                    retVal = useRowX

                    ' Stops at the first matching row, so later rows never affect the result.
                    Exit For
                End If

                ' Reached only for rows that did not match; the rest of the loop decides whether
                ' row i adds one to useRowX.
                duplicate = False
                '以下の処理はSRHが等しくない場合にコールされる。
                'なぜなら、日本では採用される設計条件をComboBoxで選択しているからだ。
                For j = 0 To CShort(i - 1)

                    ' For i = 0 the range 0 To -1 is empty, so row 0 is never a duplicate.
                    ' isDuplicated reads the global Gbl_OND.Gbl_Mech_PlanCondMan rather than Me,
                    ' so this check reflects that instance's rows.
                    If isDuplicated(j, i) Then duplicate = True

                Next

                ' Unused rows are counted like duplicates, so they take no position.
                If Me.RCondUse(i) = 0 Then duplicate = True '2006/10/27 <<共通>>窓関連計算

                If Not duplicate Then
                    useRowX = CShort(useRowX + 1)
                End If
            Next

            ' Example: rows 0 and 1 hold equal values, row 2 holds different ones, all three have
            ' RCondUse 1, and the arguments match row 2. At i=0 there is no match and no earlier
            ' row, so useRowX becomes 1. At i=1, isDuplicated(0,1) is true, so it stays 1. At i=2
            ' the values match and 1 is returned, the second distinct row.
            Return retVal

        End Function

        ''' <summary>
        ''' rowIdx1とrowIdx2の設計条件は等しいかどうか返す
        ''' </summary>
        ''' <param name="rowIdx1">比較したい設計条件の適用欄の行　0始まり</param>
        ''' <param name="rowIdx2">比較したい設計条件の適用欄の行　0始まり</param>
        ''' <returns>等しければTrue</returns>
        ''' <remarks></remarks>
        Public Function isDuplicated(ByVal rowIdx1 As Integer, ByVal rowIdx2 As Integer) As Boolean
            ' 0.01 covers DB, RH, H and WB; srX uses 0.00001 and wrX 0.0001, the same as
            ' validateSuitable.
            Const operandVal As Double = 0.01
            Const operandVal5 As Double = 0.00001
            Const operandVal4 As Double = 0.0001

            '110225追加　再生成の為
            AppMain.GBLDebugTrace.ZZEnt("isDuplicated")

            '2006/09/15 <<共通>>異常データに落ちるバグ
            If 0 > rowIdx1 Or rowIdx1 > 2 Or 0 > rowIdx2 Or rowIdx2 > 2 Then Return False

            ' Both indices are already known to lie in 0 to 2, so Or evaluating both sides stays
            ' in range. A row whose RCondUse is 0 is never reported as a duplicate, not even of
            ' itself.
            If Gbl_OND.Gbl_Mech_PlanCondMan.RCondUse(rowIdx1) = 0 Or Gbl_OND.Gbl_Mech_PlanCondMan.RCondUse(rowIdx2) = 0 Then Return False

            ' The rows compared belong to the global instance, not to Me, whatever value this
            ' method is called on.
            With Gbl_OND.Gbl_Mech_PlanCondMan
                ' True only when every listed pair agrees within its tolerance, covering the DB,
                ' RH, H, X and WB arrays of both groups. srDP and wrDP are not part of the
                ' comparison, so two rows differing only in DP count as duplicates.
                Return System.Math.Abs(.srDB(rowIdx1) - .srDB(rowIdx2)) <= operandVal AndAlso System.Math.Abs(.srRH(rowIdx1) - .srRH(rowIdx2)) <= operandVal AndAlso
                    System.Math.Abs(.srH(rowIdx1) - .srH(rowIdx2)) <= operandVal AndAlso System.Math.Abs(.srX(rowIdx1) - .srX(rowIdx2)) <= operandVal5 AndAlso
                    System.Math.Abs(.srWB(rowIdx1) - .srWB(rowIdx2)) <= operandVal AndAlso System.Math.Abs(.srDB(rowIdx1) - .srDB(rowIdx2)) <= operandVal AndAlso
                    System.Math.Abs(.wrDB(rowIdx1) - .wrDB(rowIdx2)) <= operandVal AndAlso System.Math.Abs(.wrRH(rowIdx1) - .wrRH(rowIdx2)) <= operandVal AndAlso
                    System.Math.Abs(.wrH(rowIdx1) - .wrH(rowIdx2)) <= operandVal AndAlso System.Math.Abs(.wrX(rowIdx1) - .wrX(rowIdx2)) <= operandVal4 AndAlso
                    System.Math.Abs(.wrWB(rowIdx1) - .wrWB(rowIdx2)) <= operandVal AndAlso System.Math.Abs(.wrDB(rowIdx1) - .wrDB(rowIdx2)) <= operandVal
            End With

        End Function



    End Structure

    '--------------------------------------------
    ' 設計条件Ver13以降　よりデータを格納
    '--1996/10/26--------------------------------
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> Public Structure PlanConditionManage_H14

        ''' <summary>
        ''' One scalar per sr and wr quantity replaces the three-row arrays, soX is a single value,
        ''' and the RH fields are Short, so this record's byte layout differs from the other two
        ''' structures. Dim members of a Structure are Public.
        ''' </summary>
        <VBFixedArray(3)> Dim soDB() As Single
        <VBFixedArray(3)> Dim soH() As Single
        <VBFixedArray(3)> Dim soRH() As Short
        Dim soX As Single
        <VBFixedArray(3)> Dim soWB() As Single
        Dim woDB As Single
        Dim woH As Single
        Dim woRH As Short
        Dim woX As Single
        Dim woWB As Single
        <VBFixedArray(5)> Dim GTEMP() As Single
        <VBFixedArray(5)> Dim GDEP() As Single
        Dim srDB As Single
        Dim srWB As Single
        Dim srDP As Single
        Dim srRH As Short
        Dim srh As Single
        Dim srx As Single
        Dim wrDB As Single
        Dim wrWB As Single
        Dim wrDP As Single
        Dim wrRH As Short
        Dim wrh As Single
        Dim wrx As Single
        <VBFixedArray(3)> Dim ETDH() As Single


        ''' <summary>
        ''' Only the array fields need allocation; the scalars start at zero.
        ''' </summary>
        Public Sub Initialize()
            ReDim soDB(3)
            ReDim soH(3)
            ReDim soRH(3)
            ReDim soWB(3)
            ReDim GTEMP(5)
            ReDim GDEP(5)
            ReDim ETDH(3)

        End Sub
    End Structure

    ''' <summary>
    ''' 設計条件　室内条件を平成27年　熱負荷システム改善に伴い、放射空調輻射パネルを処理出来る要にした
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> Public Structure PlanConditionManage_H27
        ''' <summary>
        ''' 夏期計画条件　外気条件　0:冷房 1,2,3:未定
        ''' </summary>
        ''' <remarks></remarks>
        <VBFixedArray(3)> Dim soDB() As Single
        ''' <summary>
        ''' Field order matches PlanConditionManage_H14, except that soRH, woRH, srRH and wrRH are
        ''' Single here and four change flags follow ETDH, so the two record layouts differ in size.
        ''' </summary>
        <VBFixedArray(3)> Dim soH() As Single
        <VBFixedArray(3)> Dim soRH() As Single
        Dim soX As Single
        <VBFixedArray(3)> Dim soWB() As Single

        Dim woDB As Single
        Dim woH As Single
        Dim woRH As Single
        Dim woX As Single
        Dim woWB As Single
        <VBFixedArray(5)> Dim GTEMP() As Single
        <VBFixedArray(5)> Dim GDEP() As Single
        Dim srDB As Single
        Dim srWB As Single
        Dim srDP As Single
        Dim srRH As Single
        Dim srh As Single
        Dim srx As Single
        Dim wrDB As Single
        Dim wrWB As Single
        Dim wrDP As Single
        Dim wrRH As Single
        Dim wrh As Single
        Dim wrx As Single
        <VBFixedArray(3)> Dim ETDH() As Single

        Dim chgFlagSo As Short
        Dim chgFlagWo As Short
        Dim chgFlagSr As Short
        Dim chgFlagWr As Short

        ''' <summary>
        ''' ReDim replaces the arrays with zeroed ones, so calling this on a filled value clears
        ''' soDB, soH, soRH, soWB, GTEMP, GDEP and ETDH while the scalar fields keep their values.
        ''' </summary>
        Public Sub Initialize()
            ReDim soDB(3)
            ReDim soH(3)
            ReDim soRH(3)
            ReDim soWB(3)
            ReDim GTEMP(5)
            ReDim GDEP(5)
            ReDim ETDH(3)
        End Sub
        ''' <summary>
        ''' 構造体の複製を作成して返す
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function Clone() As PlanConditionManage_H27
            ' A fresh value plus Initialize gives the copy its own arrays. The scalar sr/wr fields
            ' and the flags below hold no references, so plain assignment is enough for them.
            Clone = New PlanConditionManage_H27
            Clone.Initialize()

            For i As Short = 0 To 3
                Clone.soDB(i) = soDB(i)
            Next
            For i As Short = 0 To 3
                Clone.soH(i) = soH(i)
            Next
            For i As Short = 0 To 3
                Clone.soRH(i) = soRH(i)
            Next
            Clone.soX = soX
            For i As Short = 0 To 3
                Clone.soWB(i) = soWB(i)
            Next

            Clone.woDB = woDB
            Clone.woH = woH
            Clone.woRH = woRH
            Clone.woX = woX
            Clone.woWB = woWB
            For i As Short = 0 To 5
                Clone.GTEMP(i) = GTEMP(i)
            Next
            For i As Short = 0 To 5
                Clone.GDEP(i) = GDEP(i)
            Next
            Clone.srDB = srDB
            Clone.srWB = srWB
            Clone.srDP = srDP
            Clone.srRH = srRH
            Clone.srh = srh
            Clone.srx = srx
            Clone.wrDB = wrDB
            Clone.wrWB = wrWB
            Clone.wrDP = wrDP
            Clone.wrRH = wrRH
            Clone.wrh = wrh
            Clone.wrx = wrx
            For i As Short = 0 To 3
                Clone.ETDH(i) = ETDH(i)
            Next
            Clone.chgFlagSo = chgFlagSo
            Clone.chgFlagWo = chgFlagWo
            Clone.chgFlagSr = chgFlagSr
            Clone.chgFlagWr = chgFlagWr

        End Function


    End Structure

    '-------------------------------------------


End Module
