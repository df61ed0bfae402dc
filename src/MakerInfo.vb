''' <summary>
''' Lays out and prints a maker's information as a grid of text boxes, with five layout kinds held
''' in gMKIPrnInfo(1 to 5). gInitMKPrnInfo must run first: for each kind it sizes the arrays,
''' decides which field rows are shown, and derives each box's position and size from shared base
''' and margin values, stacking only the visible rows. gPrintMakerInfo then takes one maker record,
''' either from a form or by record number, and prints each visible cell into the precomputed box
''' for the chosen kind. giCreateRSI loads page settings and drives the print form, passing a status
''' through MKICond and returning it.
''' </summary>
Module MakerInfo

    ''' <summary>
    ''' Layout for one kind: RowVisible is indexed by field number (the cl_MKI_ constants), and X,
    ''' Y, Width and Height by (column 0 to 4, field 0 to 49); all of them stay unallocated until
    ''' Initilaize runs.
    ''' </summary>
    Public Structure MKIPrnInfo
        Public RowVisible() As Boolean
        Public X(,) As Integer
        Public Y(,) As Integer
        Public Width(,) As Integer
        Public Height(,) As Integer

        ''' <summary>
        ''' Must run before anything writes the arrays; ReDim without Preserve also discards any
        ''' earlier layout, so calling it again resets the kind.
        ''' </summary>
        Public Sub Initilaize()
            ReDim RowVisible(49)
            ReDim X(4, 49)
            ReDim Y(4, 49)
            ReDim Width(4, 49)
            ReDim Height(4, 49)
        End Sub
    End Structure

    ''' <summary>
    ''' Field row indices into RowVisible and into the second dimension of the layout arrays; rows
    ''' 46 to 49 exist in the arrays but mGetRowVisible forces them hidden.
    ''' </summary>
    Public Const cl_MKI_MKName As Short = 0
    Public Const cl_MKI_MKKigou As Short = 1
    Public Const cl_MKI_MKKeishiki As Short = 2
    Public Const cl_MKI_rHc As Short = 3
    Public Const cl_MKI_Wct As Short = 4
    Public Const cl_MKI_WcW As Short = 5
    Public Const cl_MKI_WcL As Short = 6
    Public Const cl_MKI_CompreskW As Short = 7
    Public Const cl_MKI_CompresCTL As Short = 8
    Public Const cl_MKI_CompresPos As Short = 9
    Public Const cl_MKI_VeKw As Short = 10
    Public Const cl_MKI_VeQ As Short = 11
    Public Const cl_MKI_VeP As Short = 12
    Public Const cl_MKI_VeKw2 As Short = 13
    Public Const cl_MKI_VeQ2 As Short = 14
    Public Const cl_MKI_VeP2 As Short = 15
    Public Const cl_MKI_VeOkW As Short = 16
    Public Const cl_MKI_VeKw3 As Short = 17                    '2013/01/18
    Public Const cl_MKI_GASshouhiC As Short = 18               '2013/08/23  ガスバーナー燃料消費（冷房）
    Public Const cl_MKI_GASshouhiH As Short = 19               '2013/08/23  ガスバーナー燃料消費（暖房）
    Public Const cl_MKI_GASkind As Short = 20             '2013/08/23  ガス種類
    Public Const cl_MKI_Hh As Short = 21
    Public Const cl_MKI_HTSYURUI As Short = 22
    Public Const cl_MKI_Heat As Short = 23
    Public Const cl_MKI_HeWdt As Short = 24                    '2012/05/11
    Public Const cl_MKI_HeW As Short = 25
    Public Const cl_MKI_HeSteam As Short = 26             '2012/04/05
    Public Const cl_MKI_HekW As Short = 27
    Public Const cl_MKI_STKATA As Short = 28
    Public Const cl_MKI_Steam As Short = 29
    Public Const cl_MKI_StkW As Short = 30
    Public Const cl_MKI_Size As Short = 31
    Public Const cl_MKI_Weight As Short = 32
    Public Const cl_MKI_Bikou1 As Short = 33
    Public Const cl_MKI_Bikou2 As Short = 34
    Public Const cl_MKI_Bikou3 As Short = 35
    Public Const cl_MKI_Bikou4 As Short = 36
    Public Const cl_MKI_Bikou5 As Short = 37
    Public Const cl_MKI_Bikou6 As Short = 38
    Public Const cl_MKI_Bikou7 As Short = 39
    Public Const cl_MKI_Bikou8 As Short = 40
    Public Const cl_MKI_Bikou9 As Short = 41
    Public Const cl_MKI_Bikou10 As Short = 42
    Public Const cl_MKI_Bikou11 As Short = 43
    Public Const cl_MKI_Bikou12 As Short = 44
    Public Const cl_MKI_Bikou13 As Short = 45

    ''' <summary>
    ''' Indexed by layout kind; gInitMKPrnInfo fills entries 1 to 5, and gPrintMakerInfo picks one
    ''' by piFlg.
    ''' </summary>
    Public gMKIPrnInfo(5) As MKIPrnInfo

    ''' <summary>
    ''' Box inset in print units: each box starts this far inside its cell and is shrunk by twice
    ''' this amount, leaving a gap on both sides.
    ''' </summary>
    Private cl_MarginY As Integer
    Private cl_MarginX As Integer

    ''' <summary>
    ''' Grid origin and cell size; cl_BaseW is the column pitch and cl_BaseH the height of a
    ''' single-height row. gInitMKPrnInfo is the only routine that sets all four.
    ''' </summary>
    Private cl_BaseX As Integer
    Private cl_BaseY As Integer
    Private cl_BaseW As Integer
    Private cl_BaseH As Integer


    ''' <summary>
    ''' piFlg selects the layout kind and must be one that gInitMKPrnInfo has filled. When
    ''' pblIsPrnMKInfo is True, the record comes from frmMPrn8MakerInfo and piMKIRecNo is ignored.
    ''' Otherwise, a record number of zero or less, or a negative MKIGET result, ends the routine
    ''' without printing.
    ''' </summary>
    Public Sub gPrintMakerInfo(ByVal piMKIRecNo As Short, ByVal piFlg As Short, ByVal pblIsPrnMKInfo As Boolean)
        Const PROCNAME As String = "gPrintMakerInfo"

        Dim lwRtn As Short
        Dim lwRtn2 As Short
        Dim liRow As Short
        Dim liCol As Short

        Dim lmkiRec As ACPMakerInfo

        GBLDebugTrace.ZZEnt(PROCNAME)

        Call lmkiRec.Initialize()

        If pblIsPrnMKInfo Then
            lmkiRec = frmMPrn8MakerInfo.MKIData
        Else
            If piMKIRecNo > 0 Then
                lwRtn = MKIGET(lmkiRec, piMKIRecNo)
                If lwRtn < 0 Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        ' Selects the font for every text box printed below; neither this return value nor that of
        ' any print call is checked.
        lwRtn2 = GBLCoRep.ISEC_CoCreateFont(315, 315, 0, 0, 0, 1, 0, 0, "ＭＳ ゴシック", VB_v4x.WorkBuffer(0))

        With gMKIPrnInfo(piFlg)

            ' The first dimension of MakerInfo is the column and the second is the field row,
            ' matching X(column, field); its bounds must stay within 4 and 49 or the layout arrays
            ' are overrun.
            For liRow = 0 To UBound(lmkiRec.MakerInfo, 1)
                For liCol = 0 To UBound(lmkiRec.MakerInfo, 2)
                    ' RowVisible is indexed by field, and liCol holds the field index here; hidden
                    ' fields carry coordinates of -1 and are never printed.
                    If .RowVisible(liCol) Then
                        ' Old style prints data column n into layout column n; the record's
                        ' alignment codes are translated by the two mapping functions before being
                        ' passed on.
                        If gblAce.GBL_OldStyle Then
                            lwRtn2 = GBLCoRep.ISEC_CoPrintTextBox(.X(liRow, liCol), _
                                                                  .Y(liRow, liCol), _
                                                                  .Width(liRow, liCol), _
                                                                  .Height(liRow, liCol), 1, _
                                                                  miGetHPosOnCoRep(lmkiRec.HorizontalPos(liRow, liCol)), _
                                                                  miGetVPosOnCoRep(lmkiRec.VerticalPos(liRow, liCol)), _
                                                                  RTrim(lmkiRec.MakerInfo(liRow, liCol)), 0)
                        Else
                            ' New style shifts each data column one layout column to the right, so
                            ' data column 0 lands at X = 4900 + 2600 + 25 = 7525. The last data
                            ' column is skipped, which keeps liRow + 1 within MakerInfo's first
                            ' dimension.
                            If liRow < UBound(lmkiRec.MakerInfo, 1) Then
                                lwRtn2 = GBLCoRep.ISEC_CoPrintTextBox(.X(liRow + 1, liCol), _
                                                                      .Y(liRow + 1, liCol), _
                                                                      .Width(liRow + 1, liCol), _
                                                                      .Height(liRow + 1, liCol), 1, _
                                                                      miGetHPosOnCoRep(lmkiRec.HorizontalPos(liRow, liCol)), _
                                                                      miGetVPosOnCoRep(lmkiRec.VerticalPos(liRow, liCol)), _
                                                                      RTrim(lmkiRec.MakerInfo(liRow, liCol)), 0)
                            End If
                        End If
                    End If
                Next liCol
            Next liRow
        End With

        GBLDebugTrace.ZZExit(PROCNAME)
    End Sub

    ''' <summary>
    ''' Must run before gPrintMakerInfo and again after GBL_OldStyle changes, because visibility and
    ''' Y positions read that flag only here.
    ''' </summary>
    Public Sub gInitMKPrnInfo()
        Const PROCNAME As String = "gPrintMakerInfo"

        Dim liSyu As Short

        GBLDebugTrace.ZZEnt(PROCNAME)


        'Margin
        cl_MarginX = 25
        cl_MarginY = 15

        '左上の座標
        cl_BaseX = 4900
        cl_BaseY = 11300

        'フィールドの大きさ
        cl_BaseW = 2600
        cl_BaseH = 400

        'ACP見積書用
        For liSyu = 1 To 5
            Call gMKIPrnInfo(liSyu).Initilaize()

            Call mGetRowVisible(liSyu)
            Call mGetPosX(liSyu)
            Call mGetPosY(liSyu)
            Call mGetWidth(liSyu)
            Call mGetHeight(liSyu)
        Next liSyu

        GBLDebugTrace.ZZExit(PROCNAME)
    End Sub

    '===============================================================================
    '   Description : 各フィールドの表示・非表示の初期値
    '---------------------------------------------------------------------------
    '   Parameter   : piSyu     syubetu
    '   Return      : none
    '===============================================================================
    Private Sub mGetRowVisible(ByVal piSyu As Short)
        Dim liLoop As Short

        ' Each line lists the kinds that show that field; for example, kind 4 in new style shows
        ' fields 0 to 3, VeKw3, the three gas fields, Hh, and Bikou1 to Bikou13.
        With gMKIPrnInfo(piSyu)
            .RowVisible(cl_MKI_MKName) = mblSyu(piSyu, 1, 2, 3, 4, 5)
            .RowVisible(cl_MKI_MKKigou) = mblSyu(piSyu, 1, 2, 3, 4, 5)
            .RowVisible(cl_MKI_MKKeishiki) = mblSyu(piSyu, 1, 2, 3, 4, 5)
            .RowVisible(cl_MKI_rHc) = mblSyu(piSyu, 1, 2, 3, 4, 5)
            .RowVisible(cl_MKI_Wct) = mblSyu(piSyu, 1, -1, -1, -1, -1)
            .RowVisible(cl_MKI_WcW) = mblSyu(piSyu, 1, -1, -1, -1, -1)
            .RowVisible(cl_MKI_WcL) = mblSyu(piSyu, 1, -1, -1, -1, -1)
            .RowVisible(cl_MKI_CompreskW) = mblSyu(piSyu, 1, 2, -1, -1, -1)
            .RowVisible(cl_MKI_CompresCTL) = mblSyu(piSyu, 1, 2, -1, -1, -1)
            .RowVisible(cl_MKI_CompresPos) = mblSyu(piSyu, 2, -1, -1, -1, -1)
            .RowVisible(cl_MKI_VeKw) = mblSyu(piSyu, 1, -1, -1, -1, -1)
            .RowVisible(cl_MKI_VeQ) = mblSyu(piSyu, 1, -1, -1, -1, -1)
            .RowVisible(cl_MKI_VeP) = mblSyu(piSyu, 1, -1, -1, -1, -1)
            .RowVisible(cl_MKI_VeKw2) = mblSyu(piSyu, 2, 3, 5, -1, -1)
            .RowVisible(cl_MKI_VeQ2) = mblSyu(piSyu, 2, 3, 5, -1, -1)
            .RowVisible(cl_MKI_VeP2) = mblSyu(piSyu, 2, 3, 5, -1, -1)
            .RowVisible(cl_MKI_VeOkW) = mblSyu(piSyu, 2, -1, -1, -1, -1)
            .RowVisible(cl_MKI_VeKw3) = mblSyu(piSyu, 4, -1, -1, -1, -1)            '2013/01/28
            .RowVisible(cl_MKI_GASshouhiC) = mblSyu(piSyu, 4, -1, -1, -1, -1)       '2013/08/23
            .RowVisible(cl_MKI_GASshouhiH) = mblSyu(piSyu, 4, -1, -1, -1, -1)       '2013/08/23
            .RowVisible(cl_MKI_GASkind) = mblSyu(piSyu, 4, -1, -1, -1, -1)          '2013/08/23
            .RowVisible(cl_MKI_Hh) = mblSyu(piSyu, 2, 3, 4, 5, -1)
            .RowVisible(cl_MKI_HTSYURUI) = mblSyu(piSyu, 1, 2, -1, -1, -1)          '2014/02/13
            .RowVisible(cl_MKI_Heat) = mblSyu(piSyu, 1, 2, -1, -1, -1)
            .RowVisible(cl_MKI_HeWdt) = mblSyu(piSyu, 1, 2, -1, -1, -1)             '2012/05/11
            .RowVisible(cl_MKI_HeW) = mblSyu(piSyu, 1, 2, -1, -1, -1)
            .RowVisible(cl_MKI_HeSteam) = mblSyu(piSyu, 1, 2, -1, -1, -1)           '2012/04/05
            .RowVisible(cl_MKI_HekW) = mblSyu(piSyu, 1, 2, -1, -1, -1)
            .RowVisible(cl_MKI_STKATA) = mblSyu(piSyu, 1, 2, 3, 5, -1)
            .RowVisible(cl_MKI_Steam) = mblSyu(piSyu, 1, 2, 3, 5, -1)
            .RowVisible(cl_MKI_StkW) = mblSyu(piSyu, 1, 2, 3, 5, -1)
            '20180423 ｻｲｽﾞ入力 Start ---------------------------------------------------->
            If gblAce.GBL_OldStyle Then
                .RowVisible(cl_MKI_Size) = mblSyu(piSyu, 1, 2, 3, 4, -1)
                .RowVisible(cl_MKI_Weight) = mblSyu(piSyu, 1, 2, 3, 4, -1)
                .RowVisible(cl_MKI_Bikou1) = mblSyu(piSyu, 1, 2, 3, 4, -1)
            Else
                .RowVisible(cl_MKI_Size) = mblSyu(piSyu, 1, -1, -1, -1, -1)         'サイズ
                .RowVisible(cl_MKI_Weight) = mblSyu(piSyu, 1, -1, -1, -1, -1)       '重量
                .RowVisible(cl_MKI_Bikou1) = mblSyu(piSyu, 1, 3, 4, 5, -1)          '備考
            End If
            '20180423 ｻｲｽﾞ入力 End <----------------------------------------------------
            .RowVisible(cl_MKI_Bikou2) = mblSyu(piSyu, 3, 4, 5, -1, -1)
            .RowVisible(cl_MKI_Bikou3) = mblSyu(piSyu, 3, 4, 5, -1, -1)
            .RowVisible(cl_MKI_Bikou4) = mblSyu(piSyu, 3, 4, 5, -1, -1)
            .RowVisible(cl_MKI_Bikou5) = mblSyu(piSyu, 3, 4, 5, -1, -1)
            .RowVisible(cl_MKI_Bikou6) = mblSyu(piSyu, 3, 4, 5, -1, -1)
            .RowVisible(cl_MKI_Bikou7) = mblSyu(piSyu, 3, 4, 5, -1, -1)
            .RowVisible(cl_MKI_Bikou8) = mblSyu(piSyu, 3, 4, 5, -1, -1)             '2014/04/23
            .RowVisible(cl_MKI_Bikou9) = mblSyu(piSyu, 3, 4, 5, -1, -1)             '2014/04/23
            .RowVisible(cl_MKI_Bikou10) = mblSyu(piSyu, 3, 4, 5, -1, -1)            '2014/04/23
            .RowVisible(cl_MKI_Bikou11) = mblSyu(piSyu, 3, 4, 5, -1, -1)            '2014/04/23
            .RowVisible(cl_MKI_Bikou12) = mblSyu(piSyu, 4, -1, -1, -1, -1)
            .RowVisible(cl_MKI_Bikou13) = mblSyu(piSyu, 4, -1, -1, -1, -1)


            ' Clears rows 46 to 49 so no row beyond the defined fields is ever printed; with
            ' RowVisible sized 0 to 49, this loop runs four times.
            For liLoop = cl_MKI_Bikou13 + 1 To UBound(gMKIPrnInfo(piSyu).RowVisible, 1)
                .RowVisible(liLoop) = False
            Next liLoop
        End With
    End Sub

    '===============================================================================
    '   Description : 各フィールドのPrintX座標
    '---------------------------------------------------------------------------
    '   Parameter   : piSyu     syubetu
    '   Return      : none
    '===============================================================================
    Private Sub mGetPosX(ByVal piSyu As Short)
        Dim liRow As Short
        Dim liCol As Short
        Dim liX As Integer

        ' X depends only on the column: cl_BaseX + cl_BaseW * column + cl_MarginX, so column 2
        ' gives 4900 + 5200 + 25 = 10125; hidden fields get -1 instead.
        With gMKIPrnInfo(piSyu)
            For liCol = 0 To UBound(.X, 1)
                liX = cl_BaseX + cl_BaseW * liCol

                For liRow = 0 To UBound(.X, 2)
                    If .RowVisible(liRow) Then
                        .X(liCol, liRow) = liX + cl_MarginX
                    Else
                        .X(liCol, liRow) = -1
                    End If
                Next liRow
            Next liCol
        End With
    End Sub

    Private Sub mGetPosY(ByVal piSyu As Short)
        Dim liRow As Short
        Dim liCol As Short
        Dim liY As Integer
        Dim liBase As Integer

        ' Sets the Y of the first visible row per kind; old style places kinds 4 and 5 two single
        ' rows higher, at 11300 - 800 = 10500, while new style uses a fixed start for each kind.
        If gblAce.GBL_OldStyle Then
            Select Case piSyu
                Case 1 To 3
                    liBase = cl_BaseY
                Case Else
                    liBase = cl_BaseY - cl_BaseH * 2
            End Select
        Else
            '調整
            Select Case piSyu
                Case 1
                    liBase = cl_BaseY
                Case 2
                    liBase = 15700
                Case 3
                    liBase = 13300
                Case 4
                    liBase = 12700
                Case 5
                    liBase = 14700
            End Select
        End If

        With gMKIPrnInfo(piSyu)
            For liCol = 0 To UBound(.Y, 1)
                ' Each column restarts at the same base, so all five columns share identical Y
                ' values for a given field.
                liY = liBase

                For liRow = 0 To UBound(.Y, 2)
                    If .RowVisible(liRow) Then
                        .Y(liCol, liRow) = liY + cl_MarginY
                        ' Only visible fields advance the cursor, so hidden rows leave no gap;
                        ' fields 0 and 2 take a double-height slot. Kind 1 in new style puts field
                        ' 0 at 11315, field 1 at 12115, field 2 at 12515 and field 3 at 13315.
                        liY += cl_BaseH * IIf(liRow = 0 Or liRow = 2, 2, 1)
                    Else
                        .Y(liCol, liRow) = -1
                    End If
                Next liRow
            Next liCol
        End With
    End Sub

    Private Sub mGetWidth(ByVal piSyu As Short)
        Dim liRow As Short
        Dim liCol As Short

        With gMKIPrnInfo(piSyu)
            For liCol = 0 To UBound(.X, 1)

                For liRow = 0 To UBound(.X, 2)
                    ' Every box is 2600 - 50 = 2550 wide regardless of visibility, so it ends 25
                    ' units before the next column's box begins.
                    .Width(liCol, liRow) = cl_BaseW - (2 * cl_MarginX)
                Next liRow
            Next liCol
        End With
    End Sub

    Private Sub mGetHeight(ByVal piSyu As Short)
        Dim liRow As Short
        Dim liCol As Short

        With gMKIPrnInfo(piSyu)
            For liCol = 0 To UBound(.X, 1)

                For liRow = 0 To UBound(.X, 2)
                    ' Height follows the same slot rule as mGetPosY minus top and bottom margins:
                    ' 800 - 30 = 770 for fields 0 and 2, and 400 - 30 = 370 otherwise. A box at
                    ' 11315 therefore ends at 12085, 30 units above the next one at 12115.
                    .Height(liCol, liRow) = (cl_BaseH * IIf(liRow = 0 Or liRow = 2, 2, 1)) - (2 * cl_MarginY)
                Next liRow
            Next liCol
        End With
    End Sub

    ''' <summary>
    ''' True when plSyukei equals any listed kind; the -1 defaults pad unused slots and never match
    ''' kinds 1 to 5.
    ''' </summary>
    Private Function mblSyu(ByVal plSyukei As Integer, ByVal piSyu1 As Short, Optional ByVal piSyu2 As Short = -1, Optional ByVal piSyu3 As Short = -1, Optional ByVal piSyu4 As Short = -1, Optional ByVal piSyu5 As Short = -1) As Boolean
        Return plSyukei = piSyu1 Or plSyukei = piSyu2 Or plSyukei = piSyu3 Or plSyukei = piSyu4 Or plSyukei = piSyu5
    End Function

    ''' <summary>
    ''' Maps a stored vertical alignment code of 0, 1 or 2 to 2, 1 or 3 for ISEC_CoPrintTextBox; any
    ''' other value matches no case and returns 0.
    ''' </summary>
    Private Function miGetVPosOnCoRep(ByVal piVal As Short) As Short
        Select Case piVal
            Case 0
                miGetVPosOnCoRep = 2
            Case 1
                miGetVPosOnCoRep = 1
            Case 2
                miGetVPosOnCoRep = 3
        End Select
    End Function

    ''' <summary>
    ''' Maps a stored horizontal alignment code of 0, 1 or 2 to 3, 1 or 2 for ISEC_CoPrintTextBox;
    ''' any other value matches no case and returns 0.
    ''' </summary>
    Private Function miGetHPosOnCoRep(ByVal piVal As Short) As Short
        Select Case piVal
            Case 0
                miGetHPosOnCoRep = 3
            Case 1
                miGetHPosOnCoRep = 1
            Case 2
                miGetHPosOnCoRep = 2
        End Select
    End Function

    '概要:メーカー情報をレポートで印刷するためのRSIの作成
    Public Property MKInfoRSIPath() As String
        Get
            ' Plain pass-through to PVTMKInfoRSIPath; giCreateRSI clears it to an empty string
            ' before driving the print form.
            MKInfoRSIPath = PVTMKInfoRSIPath
        End Get
        Set(ByVal lwOriginalSet As String)
            PVTMKInfoRSIPath = lwOriginalSet
        End Set
    End Property

    Private PVTMKInfoRSIPath As String

    ''' <summary>
    ''' Status shared between giCreateRSI and the print form: giCreateRSI seeds it with 9 before
    ''' loading the form and returns whatever it holds once the form calls finish.
    ''' </summary>
    Public Property MKICond() As Short
        Get
            MKICond = PVTMKICond
        End Get
        Set(ByVal lwOriginalSet As Short)
            PVTMKICond = lwOriginalSet
        End Set
    End Property

    Private PVTMKICond As Short

    ''' <summary>
    ''' Returns 9 when nothing changes MKICond during the form calls, otherwise the value MKICond
    ''' then holds, or -2 when a runtime error occurs anywhere in the routine.
    ''' </summary>
    Public Function giCreateRSI(ByVal piACPRecNo As Short) As Short

        On Error GoTo ErrExitCreateRSI
        Const PROCNAME As String = "miCreateRSI"
        Dim liRtn As Short
        Dim lwRtn As Short

        GBLDebugTrace.ZZEnt(PROCNAME)

        liRtn = 9

        ' A result of -1 or below leaves GBL_PageSet_EXT as it was, and the form calls still run.
        lwRtn = PGSGET(GBL_PageSet)

        If lwRtn > -1 Then
            GBL_PageSet_EXT.PAGESETData = GBL_PageSet.Clone()
            ' The page counter restarts at 0, and the four text fields below are right-trimmed to
            ' drop trailing spaces.
            GBL_PageSet_EXT.iPage = 0

            Dim str As String

            str = GBL_PageSet_EXT.PAGESETData.HeadText
            GBL_PageSet_EXT.PAGESETData.HeadText = RTrim(str)

            str = GBL_PageSet_EXT.PAGESETData.FootText
            GBL_PageSet_EXT.PAGESETData.FootText = RTrim(str)

            str = GBL_PageSet_EXT.PAGESETData.PreText
            GBL_PageSet_EXT.PAGESETData.PreText = RTrim(str)

            str = GBL_PageSet_EXT.PAGESETData.PostText
            GBL_PageSet_EXT.PAGESETData.PostText = RTrim(str)
        Else

        End If

        '************ (3)印刷用フォームの作成 ****************************
        frmMPrn8.gSetIsPrnMKInfo(True)
        ' Order matters: the flag, record number, cleared path and seeded status are all set
        ' before FormLoad and FormActivated run, and MKICond is read back only after both return.
        frmMPrn8.gSetACPRecNo(piACPRecNo)
        MKInfoRSIPath = ""
        MKICond = liRtn
        Call frmMPrn8.SetPrintStatus(1)
        Call frmMPrn8.FormLoad()
        Call frmMPrn8.FormActivated()
        liRtn = MKICond

        giCreateRSI = liRtn
        GBLDebugTrace.ZZExit(PROCNAME)
        Exit Function

ErrExitCreateRSI:
        liRtn = -2
        giCreateRSI = liRtn
        Exit Function
    End Function

End Module
