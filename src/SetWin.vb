' Maps a point given as srx and srh to screen coordinates sx and sy with a linear formula whose
' coefficients sit in private module fields. One of the four setup routines must run first: each
' sets those fields and the shared GBL_XW1 and GBL_YW1. The two HC variants also set the HC scale
' and offset values according to GBL_OldStyle. Before any setup the fields are zero, so sy is 0
' and sx is just GBL_XW1.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Module SetWin

    Private PVT_fA As Single
    Private PVT_fB As Single
    Private PVT_ScrSizeX As Single
    Private PVT_ScrSizeY As Single
    Private PVT_SX_ADJUST As Short
    '* 機能：機器段取り図クラス用のスクリーン設定を行う
    '*
    Public Sub AirToScr(ByRef srx As Double, ByRef srh As Double, ByRef sx As Double, ByRef sy As Double)

        sy = srx * PVT_ScrSizeY
        ' With SetSenzScrPara(1), srh = 1000 and srx = 0 give 0.9607143 × 1000 × 9.2 ≈ 8838.6, and
        ' adding GBL_XW1 = 110 makes sx ≈ 8948.6.
        sx = (PVT_fA * srh + PVT_fB * srx) * PVT_ScrSizeX
        sx = sx + GBL_XW1 - PVT_SX_ADJUST


    End Sub

    Public Sub SetSenzScrPara(ByRef scl As Single)

        GBL_YW1 = 310 * scl
        GBL_XW1 = 110 * scl

        PVT_fA = 0.9607143
        PVT_fB = -2488.3333

        PVT_ScrSizeX = 9.2F * scl
        PVT_ScrSizeY = 10350 * scl



        PVT_SX_ADJUST = 0

    End Sub


    Public Sub SetSenzScrPara2(ByRef scl As Single)

        GBL_YW1 = 310 * scl
        GBL_XW1 = 110 * scl

        PVT_fA = 0.9607143
        PVT_fB = -2488.3333
        ' Same as SetSenzScrPara except that the horizontal scale is two thirds (about 6.13 at scl
        ' = 1) and sx is shifted 35 to the left.
        PVT_ScrSizeX = 9.2F * scl * (2 / 3)
        PVT_ScrSizeY = 10350 * scl
        PVT_SX_ADJUST = 35
    End Sub

    ''' <summary>
    ''' Uses a fixed factor of 3 in place of a caller-supplied scale.
    ''' </summary>
    Public Sub SETScrParaHC()

        If GBL_OldStyle = True Then
            HCtop = 14650
            HCleft = 200
            HCscaleX = 14
            HCscaleY = 14
        Else
            HCscaleX = 12
            HCscaleY = 12
            HCtop = 11900
            HCleft = 1500
        End If

        GBL_YW1 = 330 * 3
        GBL_XW1 = 110 * 3
        PVT_fA = 0.9607143
        PVT_fB = -2488.3333
        PVT_ScrSizeX = 9.6F * 3
        PVT_ScrSizeY = 11000 * 3
        PVT_SX_ADJUST = 0

    End Sub

    '2019/05/07 窓の大きさを変えるために追加
    Public Sub SETScrParaHC2()

        If GBL_OldStyle = True Then
            HCtop = 14650
            HCleft = 200
            HCscaleX = 14
            HCscaleY = 14
        Else
            HCscaleX = 12
            HCscaleY = 12
            HCtop = 11900
            HCleft = 500
        End If

        GBL_YW1 = 330 * 3
        GBL_XW1 = 110 * 3
        PVT_fA = 0.9607143
        PVT_fB = -2488.3333
        PVT_ScrSizeX = 6.4 * 3
        PVT_ScrSizeY = 11000 * 3
        PVT_SX_ADJUST = 0

    End Sub

End Module
