' Shared helpers for the ventilation-calculation screens and their record buffers. The helpers lay
' out a dialog inside the MDI client and enable or disable paired input groups by a type code.
' They also move records between a flat stored array and a working set: one input record (Ond)
' plus up to four equipment records (Keh). SetDataKeh unpacks the stored array and TURNKHO repacks
' it, and SETDATR and TURNR do the same for room records. They also fill the calculation-name
' table that fncGetKanki searches, and return per-kind boiler constants.
Option Strict Off
Option Explicit On

Imports System.Math

Module AceVSub

    Sub ACV_Resize(ByRef frm As Object)

        ' A WindowState of 1 is minimized in WinForms, so no layout is done while the form is
        ' minimized.
        If frm.WindowState <> 1 Then
            Dim dWidth, dHeight As Integer
            Dim MaxTop, Rwidth As Integer
            ' The form first fills the whole MDI client, and the layout below then uses a width
            ' that never drops below the scaled minimum.
            frm.SetBounds(0, 0, frmACE.GetMdiClient.ClientRectangle.Width, frmACE.GetMdiClient.ClientRectangle.Height)

            If frmACE.GetMdiClient.ClientRectangle.Width < 594 * DPIUtil.GBL_DPIFactorX Then
                dWidth = 594 * DPIUtil.GBL_DPIFactorX
            Else
                dWidth = frmACE.GetMdiClient.ClientRectangle.Width
            End If

            If frmACE.GetMdiClient.ClientRectangle.Height < 357 * DPIUtil.GBL_DPIFactorY Then
                dHeight = 357 * DPIUtil.GBL_DPIFactorY
            Else
                dHeight = frmACE.GetMdiClient.ClientRectangle.Height
            End If

            MaxTop = frm.Frame1.Top
            ' Centers Frame1 across the layout width: a 1000-pixel width and a 600-pixel frame
            ' give a left of 200. A frame wider than the width gives a negative value, which is
            ' clamped to 0.
            Rwidth = (dWidth - frm.Frame1.width) / 2
            If Rwidth < 0 Then Rwidth = 0
            ' Only the location changes and the frame keeps its current top, so the zero width and
            ' height arguments are ignored.
            frm.Frame1.SetBounds(Rwidth, MaxTop, 0, 0, BoundsSpecified.Location)

            'コマンドボタンの位置を設定
            frm.cmdCANCEL.SetBounds(Rwidth + frm.Frame1.width - frm.cmdCANCEL.width, 0, 0, 0, BoundsSpecified.X)
            ' OK is placed relative to Cancel's new Left, so Cancel must be moved first. The two
            ' buttons then sit right-aligned to the frame's right edge with a scaled 8-pixel gap.
            frm.cmdOK.SetBounds(frm.cmdCANCEL.Left - 8 * DPIUtil.GBL_DPIFactorX - frm.cmdOK.width, 0, 0, 0, BoundsSpecified.X)

            'メッセージ
            frm.lblMessage.SetBounds(Rwidth + 8 * DPIUtil.GBL_DPIFactorX, 0, 0, 0, BoundsSpecified.X)

        End If

    End Sub

    '機器名から換気計算No.
    Function fncGetKanki(ByRef intKeisanNo As Short) As Short
        Dim result As Short
        Dim i As Short

        ' Returns 0 when no entry matches, and 0 is never a valid table index.
        result = 0
        For i = 1 To GBL_KankiKeisanMei_N
            ' Table index order differs from the stored numbers: after SetKankiKeisanmei, index 6
            ' carries 18 and index 7 carries 6. That is why a search is needed instead of direct
            ' indexing.
            If CShort(Strf_.MidDelim(GBL_KankiKeisanMei(i), 2)) = intKeisanNo Then
                result = i
                Exit For
            End If
        Next i
        Return result
    End Function
    '換気系統での換気計画基準名称  1992/7/2 ADD
    Public Sub SetKankiKeisanmei()
        GBLDebugTrace.ZZEnt("AceVSub.SetKankiKeisanmei")
        GBL_KankiKeisanMei(1) = "換気回数                                              ,1"
        GBL_KankiKeisanMei(2) = "人員による場合                                        ,2"
        GBL_KankiKeisanMei(3) = "CO2濃度による場合                                     ,3"
        GBL_KankiKeisanMei(4) = "温度制御による場合                                    ,4"
        GBL_KankiKeisanMei(5) = "湿度制御による場合                                    ,5"
        GBL_KankiKeisanMei(6) = "ホルムアルデヒドの発散による場合                      ,18"
        GBL_KankiKeisanMei(7) = "火を使用する室                                        ,6"
        GBL_KankiKeisanMei(8) = "ボイラー室                                            ,7"
        GBL_KankiKeisanMei(9) = "冷凍機室                                              ,8"
        GBL_KankiKeisanMei(10) = "ｺｰｼﾞｪﾈﾚｰｼｮﾝｼｽﾃﾑの機器設置室                           ,17"
        GBL_KankiKeisanMei(11) = "電気室                                                ,9"
        GBL_KankiKeisanMei(12) = "エレベーター機械室 (ロープ式)                         ,12"
        GBL_KankiKeisanMei(13) = "駐車場                                                ,14"
        GBL_KankiKeisanMei(14) = "その他                                                ,15"
        ' fncGetKanki loops only up to this count, so it must match the number of entries filled
        ' above.
        GBL_KankiKeisanMei_N = 14
        GBLDebugTrace.ZZExit("AceVSub.SetKankiKeisanmei")
    End Sub

    Sub EnabledV(ByRef frm As Object, ByRef Syubetu As Object)

        ' The codes match TURNR. With 2 only group 1 stays editable and group 0 is forced to 0,
        ' with 3 the reverse, and any other value enables both groups.
        If Syubetu = 2 Then
            frm.fraV(0).Enabled = False
            frm.fraV(1).Enabled = True
            frm.txtV(0).text = 0
            frm.txtV(0).Enabled = False
            frm.txtV(0).BackColor = System.Drawing.SystemColors.Control
        ElseIf Syubetu = 3 Then
            frm.fraV(0).Enabled = True
            frm.fraV(1).Enabled = False
            frm.txtV(1).text = 0
            frm.txtV(1).Enabled = False
            frm.txtV(1).BackColor = System.Drawing.SystemColors.Control
        Else
            frm.fraV(0).Enabled = True
            frm.fraV(1).Enabled = True
            frm.txtV(0).Enabled = True
            frm.txtV(0).BackColor = System.Drawing.SystemColors.Window
            frm.txtV(1).Enabled = True
            frm.txtV(1).BackColor = System.Drawing.SystemColors.Window
        End If

    End Sub

    Sub EnabledV2(ByRef frm As Object, ByRef Syubetu As Object)

        ' Same rules as EnabledV, but the matching lblV label is also zeroed and disabled, and
        ' text is written as strings.
        If Syubetu = 2 Then
            frm.fraV(0).Enabled = False
            frm.fraV(1).Enabled = True
            frm.txtV(0).text = "0"
            frm.txtV(0).Enabled = False
            frm.txtV(0).BackColor = System.Drawing.SystemColors.Control
            frm.lblV(0).Text = "0"
            frm.lblV(0).Enabled = False
            frm.lblV(1).Enabled = True
        ElseIf Syubetu = 3 Then
            frm.fraV(0).Enabled = True
            frm.fraV(1).Enabled = False
            frm.txtV(1).text = "0"
            frm.txtV(1).Enabled = False
            frm.txtV(1).BackColor = System.Drawing.SystemColors.Control
            frm.lblV(0).Enabled = True
            frm.lblV(1).Text = "0"
            frm.lblV(1).Enabled = False
        Else
            frm.fraV(0).Enabled = True
            frm.fraV(1).Enabled = True
            frm.txtV(0).Enabled = True
            frm.txtV(0).BackColor = System.Drawing.SystemColors.Window
            frm.txtV(1).Enabled = True
            frm.txtV(1).BackColor = System.Drawing.SystemColors.Window
            frm.lblV(0).Enabled = True
            frm.lblV(1).Enabled = True
        End If

    End Sub

    Sub ClearRec(ByRef DELBAN As Short, ByRef Keh() As typAcv.VclRec)
        ' A RecATR of 0 marks the slot as empty, so KIKIDEL does not count it and TURNKHO skips
        ' it.
        Keh(DELBAN).RecATR = 0
        Keh(DELBAN).DAT1 = ""
        Keh(DELBAN).DAT2 = 0
        Keh(DELBAN).DAT3 = 0
        Keh(DELBAN).DAT4 = 0
        Keh(DELBAN).DAT5 = 0
        Keh(DELBAN).DAT6 = 0
        Keh(DELBAN).DAT7 = 0
        Keh(DELBAN).DAT8 = 0
        Keh(DELBAN).DAT9 = 0
        Keh(DELBAN).DAT10 = 0
        Keh(DELBAN).DAT11 = 0
        Keh(DELBAN).DAT12 = 0
    End Sub


    Sub KIKIDEL(ByRef KBAN As Short, ByRef Keh() As typAcv.VclRec, ByRef KIKISU As Short, ByRef KIKIMAX As Short)

        Dim i As Short

        ' The count drops only when the removed slot held an active record, so deleting an already
        ' empty slot keeps KIKISU unchanged.
        If Keh(KBAN).RecATR > 0 Then
            KIKISU = KIKISU - 1
        End If

        ' Shifts later records up one place. For KBAN=2 and KIKIMAX=4, slot 3 moves to 2 and slot
        ' 4 moves to 3, and slot 4 is then cleared. KBAN must lie within 1..KIKIMAX.
        For i = KBAN To KIKIMAX - 1
            Keh(i) = Keh(i + 1)
        Next i

        Call ClearRec(KIKIMAX, Keh)

    End Sub

    Sub SETDATK(ByRef KEISANREC As typAcv.VclRec, ByRef Ke As typAcv.VclRec)
        Ke = KEISANREC
    End Sub

    Sub SetDataKeh(ByRef KEISANREC2() As typAcv.VclRec, ByRef Keh() As typAcv.VclRec, ByRef Ond As typAcv.VclRec, ByRef rs As Short, ByRef KIKISU As Short)
        Dim I, Kini As Short
        Kini = 0
        ' Records with RecATR 1 are packed into Keh from index 1 in their stored order. If several
        ' records have RecATR 2, the last one becomes Ond, and any other RecATR value is skipped.
        ' Keh slots past the new count are not cleared here.
        For I = 1 To rs
            If KEISANREC2(I).RecATR = 1 Then
                Kini = Kini + 1
                Keh(Kini) = KEISANREC2(I)
            ElseIf KEISANREC2(I).RecATR = 2 Then
                Ond = KEISANREC2(I)         'Input Nyuuryoku
            End If
        Next I
        KIKISU = Kini
    End Sub

    Sub SETDATR(ByRef RoomRec As typAcr.RoomConditionRec, ByRef R As typAcr.RoomConditionRec)
        ' Copies only the listed VRM fields, plus ROOM, ACN and the two ACV entries, into the
        ' working record R.
        R.VRM.Syubetu = RoomRec.VRM.Syubetu
        R.VRM.EXKeisan = RoomRec.VRM.EXKeisan
        R.VRM.EXKettei = RoomRec.VRM.EXKettei
        R.VRM.SAKeisan = RoomRec.VRM.SAKeisan
        R.VRM.SAKettei = RoomRec.VRM.SAKettei
        R.VRM.Kaisu = RoomRec.VRM.Kaisu
        R.VRM.Calckind = RoomRec.VRM.Calckind
        R.VRM.GAIKI = RoomRec.VRM.GAIKI
        R.ROOM = RoomRec.ROOM
        R.ACN = RoomRec.ACN
        R.ACV(0) = RoomRec.ACV(0)
        R.ACV(1) = RoomRec.ACV(1)
    End Sub

    Sub SetRoomInf(ByRef frm As Object, ByRef EDT As typAcr.RoomConditionRec)          '//計算結果
        '階・区画名など
        frm.stbHeading.Items.Item(1).Text = EDT.ROOM.Kai
        frm.stbHeading.Items.Item(3).text = EDT.ROOM.Kigou
        frm.stbHeading.Items.Item(5).text = EDT.ROOM.Meisyou
    End Sub
    Public Sub TURNK(ByRef Ke As typAcv.VclRec, ByRef KEISANREC As typAcv.VclRec)
        KEISANREC = Ke
    End Sub

    Public Sub TURNKHO(ByRef Keh() As typAcv.VclRec, ByRef KEISANREC2() As typAcv.VclRec, ByRef Ond As typAcv.VclRec, ByRef rs As Short)

        Dim i, rkeh As Short

        ' Inverse of SetDataKeh: the input record always goes first, and the active equipment
        ' records follow from slot 2.
        KEISANREC2(1) = Ond

        rkeh = 1
        i = 1
        ' Scans exactly Keh(1) to Keh(4), so at most five stored slots are used.
        Do
            If Keh(i).RecATR = 1 Then
                rkeh = rkeh + 1
                KEISANREC2(rkeh) = Keh(i)
            End If
            i = i + 1
        Loop Until i > 4

        ' rs counts the input record plus the active equipment. If Keh 1 and 3 are active, they
        ' land in slots 2 and 3, rs becomes 3, and slots 4 and 5 are cleared below.
        rs = rkeh

        For i = rs + 1 To 5
            ClearRec(i, KEISANREC2)
        Next i

    End Sub

    Public Sub TURNR(ByRef R As typAcr.RoomConditionRec, ByRef RoomRec As typAcr.RoomConditionRec)

        ' Exhaust values are kept only for type 1 or 3 and supply values only for type 1 or 2,
        ' otherwise they are zeroed. Syubetu, Calckind and GAIKI are not written back, unlike in
        ' SETDATR.
        If R.VRM.Syubetu = 1 Or R.VRM.Syubetu = 3 Then
            RoomRec.VRM.EXKeisan = R.VRM.EXKeisan
            RoomRec.VRM.EXKettei = R.VRM.EXKettei
        Else
            RoomRec.VRM.EXKeisan = 0
            RoomRec.VRM.EXKettei = 0
        End If

        If R.VRM.Syubetu = 1 Or R.VRM.Syubetu = 2 Then
            RoomRec.VRM.SAKeisan = R.VRM.SAKeisan
            RoomRec.VRM.SAKettei = R.VRM.SAKettei
        Else
            RoomRec.VRM.SAKeisan = 0
            RoomRec.VRM.SAKettei = 0
        End If

        RoomRec.VRM.Kaisu = R.VRM.Kaisu
        RoomRec.ROOM = R.ROOM
        RoomRec.ACN = R.ACN
        RoomRec.ACV(0) = R.ACV(0)
        RoomRec.ACV(1) = R.ACV(1)

    End Sub

    Sub gGetBoilerHlRho(ByVal piKind As Short, ByRef psHl As Single, ByRef psRho As Single)

        ' A kind outside 0 to 4 leaves both output arguments unchanged, so callers see whatever
        ' values they passed in.
        Select Case piKind
            Case 0              '都市ガス
                psHl = 40640
                psRho = 1.0#
            Case 1              'LP
                psHl = 91000
                psRho = 1.0#
            Case 2              '灯油
                psHl = 43500
                psRho = 0.79
            Case 3              'Ａ重油
                psHl = 42700
                psRho = 0.86
            Case 4              '木質ペレット
                psHl = 16500
                psRho = 0.75
        End Select

    End Sub

    Function gGetBoilerKindName(ByVal piKind As Short) As String

        ' A kind outside 0 to 4 returns this empty string.
        gGetBoilerKindName = ""

        Select Case piKind
            Case 0              '都市ガス
                gGetBoilerKindName = "都市ガス(13A)"
            Case 1              'LP
                gGetBoilerKindName = "液化石油ガス"
            Case 2              '灯油
                gGetBoilerKindName = "灯油"
            Case 3              'Ａ重油
                gGetBoilerKindName = "A重油"
            Case 4              '木質ペレット
                gGetBoilerKindName = "木質ペレット"
        End Select

    End Function

End Module
