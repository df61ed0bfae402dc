' Turns numeric codes and model letter codes into the fixed Japanese display text used for
' equipment listings. Each function works on its own and maps a code through Select Case, falling
' back to a dash placeholder or an empty string for unknown codes. MLTKATA builds a description
' letter by letter and splits it into two output strings for two-line display.
Option Strict Off
Option Explicit On

Module AceMPFun

    '/** 統括制御ＣＴＬ */
    Public Function COMPCTL(ByRef CompresCTL As Short) As String
        ' Codes 1 to 3 map to the three control types; any other value, including 0, yields the
        ' padded dash.
        Select Case CompresCTL
            Case 1
                Return "On-Off"
            Case 2
                Return "３位置"
            Case 3
                Return "ｲﾝﾊﾞｰﾀｰ"
            Case Else
                Return "  －  "
        End Select
    End Function

    '/** 機器設置場所 */
    Public Function COMPPOS(ByRef CompresPos As Short) As String
        ' Unknown positions fall through the Select to the dash return that follows it.
        Select Case CompresPos
            Case 1
                Return "屋内"
            Case 2
                Return "屋外"
        End Select
        Return " － "
    End Function

    ' マルチﾊﾟｯｹｰｼﾞﾕニット室内機型式選択画面
    Public Sub MLTKATA(ByRef SC As String, ByRef PK1 As String, ByRef PK2 As String)
        Const SUB_NAME As String = "MLTKATA"
        Dim ci As String = ""
        GBLDebugTrace.ZZEnt(SUB_NAME)

        ' A code starting with "CK" skips the letter parsing, and its fourth character is inserted
        ' as-is for the number of directions; for example, "CK-4" gives ｶｾｯﾄ形(4方向).
        If Left(SC, 2) = "CK" Then
            ci = "ｶｾｯﾄ形(" & Mid(SC, 4, 1) & "方向)"
            GoTo MLTKATASub
        End If

        ' Characters 1, 2 and 3 each append one part: ceiling, wall or floor mounting, then
        ' concealed or exposed, then duct or shape. An unrecognised letter adds nothing, so ci can
        ' stay empty.
        Select Case Mid(SC, 1, 1)
            Case "C"
                ci = "天井吊り"
            Case "W"
                ci = "壁掛"
            Case "F"
                ci = "床置"
        End Select

        Select Case Mid(SC, 2, 1)
            Case "I"
                ci = ci & "隠ぺい"
            Case "R"
                ci = ci & "露出"
        End Select

        Select Case Mid(SC, 3, 1)
            Case "S"
                ci = ci & "片ﾀﾞｸﾄ"
            Case "D"
                ci = ci & "両ﾀﾞｸﾄ"
            Case "V"
                ci = ci & "立形"
            Case "H"
                ci = ci & "横形"
            Case "L"
                ' The L case pads with a different number of spaces depending on whether the
                ' second letter is I; those spaces sit ahead of ﾛｰﾎﾞｲ形 and are removed by LTrim if
                ' they fall into PK2.
                If Mid(SC, 2, 1) = "I" Then
                    ci = ci & "    ﾛｰﾎﾞｲ形"
                Else
                    ci = ci & "      ﾛｰﾎﾞｲ形"
                End If
        End Select

MLTKATASub:
        ' Text that KlenB measures at 14 or less goes wholly into PK1 and PK2 is cleared; longer
        ' text is cut with KLeft at 14 and KMid from 15, trimming the spaces at the cut.
        If KlenB(ci) <= 14 Then
            PK1 = RTrim(ci)
            PK2 = ""
        Else
            PK1 = RTrim(KLeft(ci, 14))
            PK2 = LTrim(KMid(ci, 15))
        End If

        GBLDebugTrace.ZZExit(SUB_NAME)

    End Sub

    Public Function HTSYURUI(ByRef hh As Integer, ByRef Hojo As Short) As String
        Dim TMPstr As String
        ' A zero hh shows the dash whatever Hojo holds.
        If hh = 0 Then
            HTSYURUI = "     －     "
            Exit Function
        End If
        Select Case Hojo
            Case 1
                TMPstr = "温水ヒーター"
            Case 2
                TMPstr = "電気ヒーター"
            Case 3
                TMPstr = "蒸気ヒーター"
            Case Else
                TMPstr = "     －     "
        End Select

        HTSYURUI = TMPstr
    End Function

    'パッケージ空調機型式
    Public Function PACKATA(ByRef Syurui As Short, ByRef Kata As Short) As String
        Dim tstr As String
        tstr = ""

        ' Only Kata decides the result, and codes other than 1 and 2 return an empty string rather
        ' than a dash.
        Select Case Kata
            Case 1
                tstr = "床置直吹形    "
            Case 2
                tstr = "床置ダクト形  "
        End Select
        PACKATA = tstr

    End Function

    Public Function STKATA(ByRef IDSP As Short, ByRef hh As Integer, ByRef ST As Short) As String
        Dim stSTKATA As String
        ' An hh of 0 gives the dash regardless of IDSP and ST.
        If hh = 0 Then
            stSTKATA = "     －     "
        Else
            ' IDSP 0 selects one set of labels; any other value selects a second set with
            ' different padding and 蒸気スプレー式 for code 1. Both sets fall back to a dash.
            If IDSP = 0 Then
                Select Case ST
                    Case 1
                        stSTKATA = "蒸気スプレー"
                    Case 2
                        stSTKATA = "   パン形   "
                    Case 3
                        stSTKATA = "水気化式(滴下式)"
                    Case 4
                        stSTKATA = "  超音波形  "
                    Case Else
                        stSTKATA = "     －     "
                End Select
            Else
                Select Case ST
                    Case 1
                        stSTKATA = "蒸気スプレー式"
                    Case 2
                        stSTKATA = "    パン形    "
                    Case 3
                        stSTKATA = "水気化式(滴下式)"
                    Case 4
                        stSTKATA = "   超音波形   "
                    Case Else
                        stSTKATA = "      －      "
                End Select

            End If

        End If

        STKATA = stSTKATA

    End Function

End Module
