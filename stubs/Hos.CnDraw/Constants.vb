' Stand-in for Hos.CnDraw (a report engine that fills .CFX form layouts): its constants, written from
' the program's calls (COReportClass.vb, AppUtilForDotNet.vb). Only the values the program uses.
Namespace Hos.CnDraw.Constants

    Public Enum ConAlignment
        ConLeftAligned = 0
        ConCenter = 1
        ConRightAligned = 2
        ConStrechAligned = 3
    End Enum

    Public Enum ConVerticalAlignment
        ConTopAligned = 0
        ConCenterAligned = 1
        ConBottomAligned = 2
    End Enum

    Public Enum ConDirection
        ConLeftToRight = 0
        ConTopToBottom = 1
        ConRightToLeft = 2
        ConBottomToTop = 3
    End Enum

    Public Enum ConCharacterRatio
        Con1_1 = 0
        Con9_18 = 1
    End Enum

    Public Enum ConFillPattern
        ConTransparent = 0
        ConSolid = 1
        ConHorizontal = 2
        ConVertical = 3
        ConDownwardDiagonal = 4
        ConUpwardDiagonal = 5
        ConCross = 6
        ConDiagonalCross = 7
        ConLightHorizontal = 8
        ConLightVertical = 9
        ConNarrowHorizontal = 10
        ConNarrowVertical = 11
        ConDarkDownwardDiagonal = 12
        ConLightDiagonalCross = 13
    End Enum

    Public Enum ConLineStyle
        ConSolidLine = 0
        ConDashedLine = 1
        ConDottedLine = 2
        ConDotDashedLine = 3
        ConDotDotDashedLine = 4
    End Enum

    Public Enum ConArcType
        ConArc = 0
        ConChord = 1
        ConPie = 2
    End Enum

    Public Enum ConPolyType
        ConPolygon = 0
        ConPolyline = 1
    End Enum

    Public Enum ConOrientation
        ConPortrait = 1
        ConLandscape = 2
    End Enum

    Public Enum ConFileType
        ConWmf = 0
        ConEmf = 1
        ConBmp = 2
        ConPdf = 3
    End Enum

    Public Enum ConDialogResult
        ConMRCCancel = 0
        ConMRCOK = 1
    End Enum

End Namespace

Namespace Hos.CnDraw.ExceptionInfo

    ''' <summary>The error the engine throws; the program reads its Message.</summary>
    Public Class CnException
        Inherits Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

End Namespace
