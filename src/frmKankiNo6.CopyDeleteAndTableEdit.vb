' Keeps a spreadsheet view (spdTable_Sheet1) and the 1-based record array Keh in step, with record
' r shown on sheet row r-1. Copy and delete both start from the sheet's selected block. They widen
' it by one record when the first record has RecATR 2 or the last has RecATR 3, then either fill
' KehBUFF or delete record by record with full recalculation. EditTable writes one edited cell
' back into Keh and recalculates only that line, while DispHood paints one record as a coloured
' hood row. The message hook and the Resize handler adjust the form's frame and layout.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports FarPoint.Win.Spread
Imports System.Drawing.Text

Partial Friend Class frmKankiNo6
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' On message &amp;H1 the value at index -16 is read, its &amp;HC00000 bits are cleared and it
	''' is written back; every message, this one included, is still passed to the base handler
	''' afterwards.
	''' </summary>
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		Select Case m.Msg
			Case &H1
				Dim cp As UInteger = CUInt(GetWindowLongW(Me.Handle, -16))
				SetWindowLongW(Me.Handle, -16, CInt(cp And Not &HC00000))
		End Select
		MyBase.WndProc(m)
	End Sub
    ''' <summary>
    ''' Tracing starts before the IsInitializing check, so resizes during setup are traced but skip
    ''' Resize_Renamed; any error goes to TraceBack.
    ''' </summary>
    Private Sub frmKankiNo6_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo6:Form_Resize")
        If IsInitializing Then Exit Sub
10:     Call Resize_Renamed()
20:     Exit Sub
ErrorHandler:
21:     GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Copies the selected lines into KehBUFF from index 1, counted by n_KehBUFF, and raises
    ''' KehBUFFFlag; the form is disabled meanwhile. Selection rows are 0-based, so +1 gives Keh
    ''' indices: sheet rows 4 to 6 give records 5 to 7, and if record 5 has RecATR 2 and record 7
    ''' has RecATR 3 the copy covers 4 to 8, giving n_KehBUFF = 5. KehBUFFFlag is only ever set
    ''' here, never cleared.
    ''' </summary>
    Public Sub CopyLine()

        Dim CopyStart As Short
        Dim CopyEnd As Short
        Dim i As Integer

101:    Me.Enabled = False

102:    CopyStart = AppUtilForDotNet.getSPDSelBlockRow(spdTable_Sheet1) + 1
103:    CopyEnd = AppUtilForDotNet.getSPDSelBlockRow2(spdTable_Sheet1) + 1
104:    If Keh(CopyStart).RecATR = 2 Then CopyStart = CopyStart - 1
105:    If Keh(CopyEnd).RecATR = 3 Then CopyEnd = CopyEnd + 1

106:    n_KehBUFF = 0
107:    For i = CopyStart To CopyEnd
108:        n_KehBUFF = n_KehBUFF + 1
109:        KehBUFF(n_KehBUFF) = Keh(i)
        Next

111:    If n_KehBUFF > 0 Then KehBUFFFlag = True
112:    Call EnabledButton(True)

113:    Me.Enabled = True

    End Sub
    ''' <summary>
    ''' Deletes the selected lines after a Yes/No prompt whose default button is No; the selection
    ''' is widened exactly as in CopyLine.
    ''' </summary>
    Public Sub DelLine()
        Dim Ret As Short
        Dim Zumen As String
        Dim delStart As Short
        Dim delEnd As Short
        Dim ArrayRec As Short
        ' Kitei is filled by CheckDeleteKigu for records with RecATR 2; False there stops all
        ' remaining deletions.
        Dim Kitei As Boolean
        Dim strKiki As String
        Dim IntKiki As Short
        Dim strFood As String
        Dim Text As String
        ' i is the record actually worked on. RecATR 3 records are stepped over, and any other
        ' record at i is deleted, followed by AttachedHoodNo and Calc_ALL. After each deletion i
        ' returns to delStart, so the For counter only bounds the number of passes to the size of
        ' the range.
        Dim i As Short

        ' The form stays disabled until the closing label, which every path reaches.
        Me.Enabled = False

        ' The prompt names the lines: the first non-empty row header gives 器具 plus its text, and
        ' the last later header becomes the upper bound. Rows with an empty header whose first
        ' cell contains フード add their text from the 8th character on. Headers 3, 4 and 5 give
        ' 器具3～5, and every header after the first must convert with CShort.
        strKiki = ""
        strFood = ""

        ' IntKiki stays 0 unless a second non-empty header is seen, so a single header gives no
        ' range suffix.
        IntKiki = 0

        delStart = AppUtilForDotNet.getSPDSelBlockRow(spdTable_Sheet1) + 1
        delEnd = AppUtilForDotNet.getSPDSelBlockRow2(spdTable_Sheet1) + 1
        If Keh(delStart).RecATR = 2 Then delStart = delStart - 1
        If Keh(delEnd).RecATR = 3 Then delEnd = delEnd + 1

11:     For ArrayRec = delStart To delEnd

12:         Zumen = spdTable_Sheet1.RowHeader.Cells(ArrayRec - 1, 0).Text

13:         If Trim(Zumen) <> "" Then

14:             If strKiki = "" Then
15:                 strKiki = "器具" & Zumen
                Else
17:                 IntKiki = CShort(Zumen)
                End If

            Else

18:             Zumen = spdTable_Sheet1.Cells(ArrayRec - 1, 0).Text

19:             If InStr(Zumen, "フード") > 0 Then
20:                 If strFood = "" Then
21:                     strFood = "フード" & Mid(Zumen, 8)
                    Else
23:                     strFood = strFood & "," & Mid(Zumen, 8)
                    End If
                End If

            End If

        Next

25:     If IntKiki > 0 Then
26:         strKiki = strKiki & "～" & CStr(IntKiki)
        End If
27:     If strKiki <> "" And strFood <> "" Then
28:         strKiki = strKiki & ", "
        End If

29:     Text = strKiki & strFood & "を削除していいですか？"
30:     Ret = MsgBox(Text, MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Question, "削除")
31:     If Ret = MsgBoxResult.Yes Then

32:         i = delStart
33:         For ArrayRec = delStart To delEnd
34:             If Keh(i).RecATR = 3 Then
35:                 i = i + 1
                Else
37:                 If Keh(i).RecATR = 2 Then
38:                     Call CheckDeleteKigu(i, SFSU, KIGU, Kitei)
39:                     If Kitei = False Then
40:                         GoTo DisplayMonovalue_err
                        End If
                    End If

41:                 spdTable.SuspendLayout()
42:                 Call DeleteKigu(i, SFSU, KIGU, Kitei)
43:                 Call AttachedHoodNo()
44:                 Call Calc_ALL()
45:                 i = delStart
                End If
            Next

47:         If Keh(i).RecATR = 3 Then
48:             If i = 1 Or (Keh(i - 1).RecATR = 2) Then
                End If
            End If

49:         Call Disp_ALL()
50:         Call EnabledButton(True)
51:         spdTable_Sheet1.ClearSelection()
        End If

' Reached after a finished deletion, after No, and directly when CheckDeleteKigu rejects a RecATR
' 2 record. In that last case Disp_ALL, EnabledButton and ClearSelection are skipped, although
' earlier passes may already have deleted records.
DisplayMonovalue_err:
52:     Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Applies an edit of 1-based column Col on record Row, read from sheet cell (Row-1, Col-1),
    ''' into Keh. DecLine records whether anything changed, and only then is the record activated
    ''' and Calc_Limted and Disp_Limited run.
    ''' </summary>
    Public Sub EditTable(ByRef Col As Integer, ByRef Row As Integer)

        ' A RecATR 0 record that gets its first change becomes RecATR 1, raises MaxKiguRec to Row
        ' if needed, and copies DAT2, DAT5 and DAT6 from the nearest earlier RecATR 1 record.
        ' Record 1 instead gets DAT2 1 and DAT6 40 when mintKeisanNo is 6, else 16 and 30, with
        ' DAT5 from fncGetGasHaiGAS. This runs after the Select, so a DAT6 typed into column 7 of
        ' such a record is replaced; with no earlier RecATR 1 record the three fields are left as
        ' they were.
        Dim DecLine As Boolean
        Dim txt As String
        Dim DBLval As Double
        Dim SngMax As Single
        ' IntMax receives SngMax by implicit conversion under Option Strict Off.
        Dim IntMax As Integer
        Dim i As Integer

        DecLine = False
1:      Select Case Col
            ' The text is cut to 14 with MidB and written back to the cell before comparing, so
            ' DAT1 and the cell agree.
            Case 1
2:              spdTable_Sheet1.Cells(Row - 1, Col - 1).Text = AppUtilForDotNet.MidB(spdTable_Sheet1.Cells(Row - 1, Col - 1).Text, 1, 14)
3:              If (Keh(Row).DAT1 <> spdTable_Sheet1.Cells(Row - 1, Col - 1).Text) Then
4:                  Keh(Row).DAT1 = spdTable_Sheet1.Cells(Row - 1, Col - 1).Text
5:                  DecLine = True
                End If
            ' Cases 2, 3, 6 and 8 hold no statements and VB cases do not fall through, so edits
            ' there leave DecLine False and change nothing.
            Case 2
            Case 3
            Case 4
9:              txt = spdTable_Sheet1.Cells(Row - 1, Col - 1).Text
10:             DBLval = CDbl(Strf_.ChgVal(txt))
11:             SngMax = 1
12:             IntMax = CInt(Round.DROUND(DBLval, SngMax))
13:             If Keh(Row).DAT2 <> IntMax Then
14:                 Keh(Row).DAT5 = fncGetGasHaiGAS(Keh(Row).DAT2)
15:                 DecLine = True
                End If
            ' Column 5 sets DAT3, clamped to 1..999999. When DAT2 is 99 the rounded entry is
            ' stored as typed; otherwise it is scaled by 100 first, so 2.5 is stored as 250 and 0
            ' becomes 1 after clamping.
            Case 5
17:             spdTable_Sheet1.Cells(Row - 1, Col - 1).Text = AppUtilForDotNet.MidB(spdTable_Sheet1.Cells(Row - 1, Col - 1).Text, 1, 6)
18:             txt = spdTable_Sheet1.Cells(Row - 1, Col - 1).Text
19:             DBLval = CDbl(Strf_.ChgVal(txt))
20:             SngMax = 1
21:             IntMax = CInt(Round.DROUND(DBLval, SngMax))
22:             If Keh(Row).DAT2 = 99 Then
23:                 If IntMax < 1 Then IntMax = 1
24:                 If IntMax > 999999 Then IntMax = 999999
25:                 If Keh(Row).DAT3 <> IntMax Then
26:                     Keh(Row).DAT3 = IntMax
27:                     DecLine = True
                    End If
                Else
29:                 SngMax = Round.DROUND(DBLval * 100, 1)
31:                 IntMax = SngMax
32:                 If IntMax < 1 Then IntMax = 1
33:                 If IntMax > 999999 Then IntMax = 999999
34:                 If Keh(Row).DAT3 <> IntMax Then
35:                     Keh(Row).DAT3 = IntMax
36:                     DecLine = True
                    End If
                End If
            Case 6
            ' Column 7 stores the rounded entry in DAT6 with no range limit.
            Case 7
39:             txt = spdTable_Sheet1.Cells(Row - 1, Col - 1).Text
40:             DBLval = CDbl(Strf_.ChgVal(txt))
41:             SngMax = 1
42:             IntMax = CInt(Round.DROUND(DBLval, SngMax))
43:             If Keh(Row).DAT6 <> IntMax Then
44:                 Keh(Row).DAT6 = IntMax
45:                 DecLine = True
                End If
            Case 8
            ' Column 9 sets DAT9, and a positive entry is capped at 99999. Zero or a negative
            ' entry becomes 99999 when DAT8 is 99999, otherwise RoundAce.RoundExtention of DAT8
            ' with 3. DecLine is set whenever the entry differed from DAT9, even if the
            ' substituted value equals it.
            Case 9
48:             spdTable_Sheet1.Cells(Row - 1, Col - 1).Text = AppUtilForDotNet.MidB(spdTable_Sheet1.Cells(Row - 1, Col - 1).Text, 1, 6)
49:             txt = spdTable_Sheet1.Cells(Row - 1, Col - 1).Text
50:             DBLval = CDbl(Strf_.ChgVal(txt))
51:             SngMax = 1
52:             IntMax = CInt(Round.DROUND(DBLval, SngMax))
53:             If Keh(Row).DAT9 <> IntMax Then
54:                 If IntMax <= 0 Then
55:                     If Keh(Row).DAT8 = 99999 Then
56:                         Keh(Row).DAT9 = 99999
                        Else
57:                         i = Keh(Row).DAT8
58:                         IntMax = RoundAce.RoundExtention(i, 3)
59:                         Keh(Row).DAT9 = IntMax
                        End If
                    Else
60:                     If IntMax > 99999 Then IntMax = 99999
61:                     Keh(Row).DAT9 = IntMax
                    End If
62:                 DecLine = True
                End If
        End Select

63:     If DecLine = True Then

64:         If Keh(Row).RecATR = 0 Then
65:             If Row > MaxKiguRec Then
66:                 MaxKiguRec = Row
                End If
67:             Keh(Row).RecATR = 1
68:             If Row > 1 Then
69:                 For i = Row - 1 To 1 Step -1
70:                     If Keh(i).RecATR = 1 Then
71:                         Keh(Row).DAT2 = Keh(i).DAT2
72:                         Keh(Row).DAT5 = Keh(i).DAT5
73:                         Keh(Row).DAT6 = Keh(i).DAT6
74:                         Exit For
                        End If
                    Next
                Else
76:                 If mintKeisanNo = 6 Then
77:                     Keh(Row).DAT2 = 1
78:                     Keh(Row).DAT5 = fncGetGasHaiGAS(Keh(Row).DAT2)
79:                     Keh(Row).DAT6 = 40
                    Else
81:                     Keh(Row).DAT2 = 16
82:                     Keh(Row).DAT5 = fncGetGasHaiGAS(Keh(Row).DAT2)
83:                     Keh(Row).DAT6 = 30
                    End If
                End If
            End If


84:         Call Calc_Limted(Col, Row)

86:         Call Disp_Limited(Row)

        End If

    End Sub

    ''' <summary>
    ''' Renders record ArrayRec on sheet row ArrayRec-1 as a hood line. The row is light cyan,
    ''' columns 0 to 6 hold centred static text, columns 7 and 8 are right-aligned and the row
    ''' header is blanked.
    ''' </summary>
    Private Sub DispHood(ByRef ArrayRec As Integer)
        Dim Text As String
        Dim Days As String
        Dim Msg As String
        ' The first piece is DAT1 padded or cut to 7 characters, then DAT3 in full-width digits.
        ' DAT1 "F1" and DAT3 12 give "F1", five spaces and "１２".
        Msg = CStr(Keh(ArrayRec).DAT3)
        Msg = VB.StrConv(Msg, VbStrConv.Wide)
        Days = VB.Left(Keh(ArrayRec).DAT1 & Space(7), 7)
        Days = Days & Msg
        ' Any DAT2 other than 1 or 2 gives four spaces in place of the type label.
        If Keh(ArrayRec).DAT2 = 1 Then
            Text = "Ⅰ型"
        ElseIf Keh(ArrayRec).DAT2 = 2 Then
            Text = "Ⅱ型"
        Else
            Text = "    "
        End If
        ' Text is one tab-separated string holding, in order, the DAT1/DAT3 piece, the type label,
        ' DAT5 and DAT6 as a×b, then DAT7, DAT8, DAT9 and DAT10.
        Text = Days & vbTab & vbTab & Text & vbTab & vbTab & "a=" & Strf_.Strf(Keh(ArrayRec).DAT5, 4, 2) & "m×b=" & Strf_.Strf(Keh(ArrayRec).DAT6, 4, 2) & "m" & vbTab & Strf_.strform(Keh(ArrayRec).DAT7, 4, 2) & vbTab & vbTab & Strf_.strform(Keh(ArrayRec).DAT8, 5, 0) & vbTab & Strf_.strform(Keh(ArrayRec).DAT9, 5, 0) & vbTab & Strf_.strform(Keh(ArrayRec).DAT10, 6, 0)
45:     spdTable_Sheet1.Cells(ArrayRec - 1, 0, ArrayRec - 1, 6).Locked = False
        ' Cell types and alignment are set before the text is written into the row.
        Dim typeStr As New FarPoint.Win.Spread.CellType.TextCellType()
        typeStr.WordWrap = False
        typeStr.HotkeyPrefix = HotkeyPrefix.None
        typeStr.Static = True
        spdTable_Sheet1.Cells(ArrayRec - 1, 0, ArrayRec - 1, 6).CellType = typeStr
        spdTable_Sheet1.Cells(ArrayRec - 1, 0, ArrayRec - 1, 6).HorizontalAlignment = CellHorizontalAlignment.Center
        spdTable_Sheet1.Cells(ArrayRec - 1, 0, ArrayRec - 1, 6).VerticalAlignment = CellVerticalAlignment.Center
        spdTable_Sheet1.Cells(ArrayRec - 1, 7, ArrayRec - 1, 8).Locked = False
        Dim typeStr1 As New FarPoint.Win.Spread.CellType.TextCellType()
        typeStr1.WordWrap = False
        typeStr1.HotkeyPrefix = HotkeyPrefix.None
        typeStr1.Static = True
        spdTable_Sheet1.Cells(ArrayRec - 1, 7, ArrayRec - 1, 8).CellType = typeStr1
        spdTable_Sheet1.Cells(ArrayRec - 1, 7, ArrayRec - 1, 8).HorizontalAlignment = CellHorizontalAlignment.Right
        spdTable_Sheet1.Cells(ArrayRec - 1, 7, ArrayRec - 1, 8).VerticalAlignment = CellVerticalAlignment.Center
46:     AppUtilForDotNet.setSPDClipRowH(spdTable_Sheet1, ArrayRec - 1, 0, 1, 1, " ")
47:     AppUtilForDotNet.setSPDClip(spdTable_Sheet1, ArrayRec - 1, 0, 1, 9, Text)
48:     spdTable_Sheet1.RowHeader.Cells(ArrayRec - 1, 0).BackColor = Color.FromArgb(200, 255, 255)
49:     spdTable_Sheet1.Cells(ArrayRec - 1, 0, ArrayRec - 1, 8).BackColor = Color.FromArgb(200, 255, 255)
50:     spdTable_Sheet1.Cells(ArrayRec - 1, 0).Locked = False
51:     spdTable_Sheet1.Cells(ArrayRec - 1, 1).Locked = False
        ' Column 1 becomes a "..." push button. Column 8 turns red on yellow when DAT11 exceeds
        ' DAT9; otherwise only its fore colour returns to black, and the background keeps the cyan
        ' set for the whole row.
        Dim btn As New FarPoint.Win.Spread.CellType.ButtonCellType
        btn.TwoState = False
        btn.Text = "..."
        btn.TextAlign = FarPoint.Win.ButtonTextAlign.TextRightPictureLeft
        spdTable_Sheet1.Cells(ArrayRec - 1, 1).CellType = btn
52:     If Keh(ArrayRec).DAT11 > Keh(ArrayRec).DAT9 Then
53:         spdTable_Sheet1.Cells(ArrayRec - 1, 8).ForeColor = Color.FromArgb(255, 0, 0)
54:         spdTable_Sheet1.Cells(ArrayRec - 1, 8).BackColor = Color.FromArgb(255, 255, 0)
        Else
55:         spdTable_Sheet1.Cells(ArrayRec - 1, 8).ForeColor = System.Drawing.ColorTranslator.FromOle(0)
        End If


    End Sub
End Class
