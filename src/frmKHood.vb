' Implements the entry dialog that spreadsheet code fills through SetArg and reads back through
' GetArg and GetEndStatus. FormLoad must run first, because it binds the optType and txtA arrays
' and their handlers, sizes the form and sets up the sheet. SetArg then loads HType, the two Ta
' values, Tmf and the three totals into the controls. While FrmActivateFlag is 1, edits to the
' text boxes rerun calc, which derives yukou and syusei and pushes them to the sheet. A typed
' value in the sheet overrides syusei instead. OK or Cancel sets PVT_LastCond before the form
' closes.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ACE_R3.Constants_Renamed

Friend Class frmKHood
	Inherits System.Windows.Forms.Form
	
	' 配列宣言
    Public optType(1) As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Both control arrays stay Nothing until mInitCtrlArray fills them, so SetArg and the handlers
    ''' need FormLoad to have run.
    ''' </summary>
    Public txtA(1) As System.Windows.Forms.TextBox
	'FrmActivateFlag は Form のアクティブ状態を記憶するのに使われます。
	Dim FrmActivateFlag As Short
	
	'Sprd
	'値に変更があったか否か(True:あった、False:なかった)
	Private PVT_LastCond As Boolean
	
	''' <summary>
	''' Option index plus one, so only 1 or 2 are expected. SetArg indexes optType with HType - 1.
	''' </summary>
	Dim HType As Short
	Dim Ta(2) As Single
	Dim Tmf As Single
	
	''' <summary>
	''' yukou is the derived value, capped at 99999. syusei is the value handed back by GetArg.
	''' syoukei is the caller's subtotal that syusei must not fall below.
	''' </summary>
	Dim yukou As Integer
	Dim syusei As Integer
	Dim syoukei As Integer

    ''' <summary>
    ''' Off-screen image drawn once in FormLoad and repainted by picUNIT_Paint.
    ''' </summary>
    Dim PVT_bmp As Bitmap

    ''' <summary>
    ''' Makes the DPI resize happen only on the first FormLoad call, so repeated loads do not scale
    ''' the controls twice.
    ''' </summary>
    Private PVTDPIResize As Boolean = False

    ''' <summary>
    ''' Multiplies Ta(0), Ta(1) and Tmf by 3600. For example, 0.5 × 0.4 × 0.3 × 3600 = 216. That
    ''' product is rounded into yukou and capped at 99999. syusei is built with RoundExtention from
    ''' whichever of yukou and syoukei is larger. If syoukei were 300, syusei would come from 300
    ''' and the warning label would show.
    ''' </summary>
    Private Sub calc()
        Dim a As String
        Dim Q1 As Single
        Q1 = Ta(0) * Ta(1) * Tmf * 3600.0#
        yukou = Round.AROUND(Q1, 1)
        If (yukou > 99999) Then yukou = 99999
        If (yukou < syoukei) Then
            syusei = RoundAce.RoundExtention(Int(syoukei), 3)
        Else
            syusei = RoundAce.RoundExtention(Int(yukou), 3)
        End If
        a = Strf_.strform(yukou, 6, 0) & vbTab & Strf_.strform(syusei, 6, 0)
        ' Writes yukou and syusei as one tab-separated string into the sheet, leaving the subtotal
        ' column untouched.
        AppUtilForDotNet.setSPDClip(spdTable_Sheet1, 0, 1, 1, 2, a)
        If (syoukei > yukou) Then
            lblWarning.Visible = True
        Else
            lblWarning.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Returns the dialog's current state. aTsyu receives syusei, which reflects any manual edit
    ''' made in the sheet.
    ''' </summary>
    Public Sub GetArg(ByRef aHType As Short, ByRef aTa As Single, ByRef aTb As Single, ByRef aTmf As Single, ByRef aTsyu As Integer)
        aHType = HType
        aTa = Ta(0)
        aTb = Ta(1)
        aTmf = Tmf
        aTsyu = syusei
    End Sub
	' プロパティ：(ReadOnly) 値に変更があったか否か(True:あった、False:なかった)
	Public ReadOnly Property GetEndStatus() As Boolean
		Get
            GetEndStatus = PVT_LastCond
		End Get
	End Property
	
	''' <summary>
	''' Any non-positive Ta or Tmf is replaced by 0.1, and then calc recomputes yukou and syusei.
	''' Otherwise the caller's aTyu and aTsyu are taken as they are, without recomputing.
	''' </summary>
	Public Sub SetArg(ByRef aTno As Short, ByRef aHType As Short, ByRef aTa As Single, ByRef aTb As Single, ByRef aTmf As Single, ByRef aTsyou As Integer, ByRef aTyu As Integer, ByRef aTsyu As Integer)
		Dim a As String
		Dim err_sw As Short
		FrmActivateFlag = 0
		err_sw = 0
		HType = aHType
		Ta(0) = aTa
		If Ta(0) <= 0 Then
			Ta(0) = 0.1
			err_sw = 1
		End If
		Ta(1) = aTb
		If Ta(1) <= 0 Then
			Ta(1) = 0.1
			err_sw = 1
		End If
		Tmf = aTmf
		If Tmf <= 0 Then
			Tmf = 0.1
			err_sw = 1
		End If
		syoukei = aTsyou
		If err_sw = 1 Then
			calc()
		Else
			yukou = aTyu
			syusei = aTsyu
		End If
		
		' HType outside 1–2 would index past the two-element optType array.
		optType(HType - 1).Checked = True
		txtA(0).Text = Strf_.strform(Ta(0), 4, 2)
		txtA(1).Text = Strf_.strform(Ta(1), 4, 2)
		txtS.Text = Strf_.strform(Tmf, 4, 2)
		
        a = strf_.strform(aTsyou, 6, 0) & vbTab & strf_.strform(yukou, 6, 0) & vbTab & strf_.strform(syusei, 6, 0)
        ' Fills all three columns in a single call, in the order subtotal, yukou, syusei.
        AppUtilForDotNet.setSPDClip(spdTable_Sheet1, 0, 0, 1, 3, a)
		' Places the cursor on column 2, the only column FormLoad leaves unlocked.
		spdTable_Sheet1.SetActiveCell(0, 2)
		If (syoukei > yukou) Then
            lblWarning.Visible = True
		Else
            lblWarning.Visible = False
		End If
        Me.Text = "排気フード" & StrConv(CStr(aTno), VbStrConv.Wide) & "の入力"
        FrmActivateFlag = 1
	End Sub
	
	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        '未入力
        PVT_LastCond = False
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' Lets queued messages, such as a pending Leave or cell change, finish before the form
        ' closes.
        Application.DoEvents()
        PVT_LastCond = True   '入力
        Me.Close()
	End Sub
	
	''' <summary>
	''' Can be called more than once. The bitmap is disposed and recreated, and handlers are
	''' re-bound without duplicates.
	''' </summary>
	Public Sub FormLoad()  'FormLoad
        'フォーム起動時処理
        'デフォルトのインスタンスを作成する場合に修正
        ' 配列設定
        mInitCtrlArray()

        If PVTDPIResize = False Then
            DPIUtil.AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If

        FrmActivateFlag = 0
        spdTable_Sheet1.LockBackColor = ColorTranslator.FromOle(CType(&H80FFFF, Integer))

        ' Disposes any bitmap from an earlier call before replacing it.
        If PVT_bmp IsNot Nothing Then PVT_bmp.Dispose()
        PVT_bmp = New Bitmap(picUNIT.Width, picUNIT.Height)
        Dim PVT_G As System.Drawing.Graphics
        PVT_G = Graphics.FromImage(PVT_bmp)
        Using PVT_Font As New System.Drawing.Font("ＭＳ Ｐゴシック", 11)
            SmartPrint_.SmartPrint("m^3@/h", picUNIT, PVT_G, PVT_Font, 5)
        End Using
        picUNIT.BorderStyle = System.Windows.Forms.BorderStyle.None
        picUNIT.BringToFront()
        PVT_G.Dispose()
        picUNIT.Invalidate()
        AppUtilForDotNet.setSPDDefaultCursor(spdTable)
        Call setSPDHeaderMultiLine()
        Call setSPDInputMapTabKill()
        '0列目と1列目はロック
        With spdTable_Sheet1
            .Cells(0, 0, 0, 1).Locked = True
        End With
        Call spdSub.setSPDInputMapLRKey(spdTable)
        Call AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)
        spdTable.RetainSelectionBlock = False

    End Sub
	
	Public Sub frmKHood_FormClosed()
        spdTable.SuspendLayout()
        ' Clears the sheet's cell data on close. This is not an event handler, so the caller must
        ' invoke it.
        spdTable_Sheet1.ClearRange(0, 0, spdTable_Sheet1.RowCount, spdTable_Sheet1.ColumnCount, True)
	End Sub
	
	''' <summary>
	''' Both the button being unchecked and the one being checked raise this event. Only the checked
	''' one updates HType, and only after SetArg has finished.
	''' </summary>
	Private Sub optType_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
        If eventSender.Checked Then
            Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
            If FrmActivateFlag = 1 Then
                GBLDebugTrace.ZZStart("frmKHood:optType_Click")
                With Me
                    If .optType(Index).Checked Then
                        HType = Index + 1
                    End If
                End With
            End If
        End If
	End Sub
	
	''' <summary>
	''' The typed value is clamped to 0–99999 and rounded into syusei. A result of 0 or less, such
	''' as from an empty cell, falls back to the same rule calc uses. The cell is then rewritten
	''' with the formatted syusei.
	''' </summary>
	Private Sub spdTable_Change(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdTable.Change
        '手入力

        If (FrmActivateFlag = 1) Then
            Dim dVal As Double
            GBLDebugTrace.ZZStart("frmKHood:spdTable_Change")
            With Me
                dVal = Strf_.ChgVal((spdTable_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text))
                If (dVal <= 0) Then dVal = 0.0#
                If (dVal > 99999) Then dVal = 99999.0#
                syusei = Round.DROUND(dVal, 1)
                If (syusei <= 0) Then
                    If (yukou < syoukei) Then
                        syusei = RoundAce.RoundExtention(Int(syoukei), 3)
                    Else
                        syusei = RoundAce.RoundExtention(Int(yukou), 3)
                    End If
                End If
                spdTable_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text = strf_.strform(syusei, 6, 0)
            End With
        End If
	End Sub
	
	Private Sub spdTable_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOff
		' スプレッドで参照演算子の入力後、セル参照をｸﾘｯｸさせた時の動きを通常に制御
        spdSub.spd_CRPress(spdTable)
        spdTable.ImeMode = Windows.Forms.ImeMode.Off
	End Sub
	
    Private Sub spdTable_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOn
        spdTable.EditingControl.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdTable_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdTable.GotFocus
        Me.spdTable.ImeMode = Windows.Forms.ImeMode.Off
    End Sub
	Private Sub spdTable_LeaveCell(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdTable.LeaveCell
        spdSub.spd_LeaveCell(spdTable, eventArgs.Column, eventArgs.Row, eventArgs.NewColumn, eventArgs.NewRow)
        spdTable.ImeMode = Windows.Forms.ImeMode.Off
	End Sub
	
	
	
	''' <summary>
	''' Pressing Enter runs the same handling as leaving the box, so a value takes effect without a
	''' focus change.
	''' </summary>
	Private Sub txtA_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
		Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = CShort(eventArgs.KeyData \ &H10000)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        If KeyCode = System.Windows.Forms.Keys.Return Then
            Call txtA_Leave(txtA(Index), New System.EventArgs())
        End If
	End Sub
	
    ''' <summary>
    ''' Text that CSng cannot convert jumps to ErrorHandler, which leaves Ta unchanged. Changes of
    ''' 0.001 or less are treated as no change, so calc is skipped.
    ''' </summary>
    Private Sub txtA_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKHood:txtA_LostFocus")
        If (FrmActivateFlag <> 1) Then Exit Sub

        '==Ｖｅｒ.３ 追加（０を入力した時は最小許容値にする）==============================
        InputManSub.TextBoxNumInvalidRange(txtA(Index))
        '==================================================================================

        '++ V1.5.2 [A-4] 不具合（桁落ち） 2005/10/20
        Dim Value As Single = Round.AROUND(CSng(txtA(Index).Text), 100)
        '++ V1.5.2 [A-4] 不具合（桁落ち） 2005/10/20

        If System.Math.Abs(Ta(Index) - Value) > 0.001 Then
            Ta(Index) = Value
            Call calc()
        End If
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub
	
''' <summary>
''' Pressing Enter in txtS runs the same handling as leaving it.
''' </summary>
Private Sub txtS_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtS.KeyDown
    Dim KeyCode As Short = eventArgs.KeyCode
    Dim Shift As Short = CShort(eventArgs.KeyData \ &H10000)
    If KeyCode = System.Windows.Forms.Keys.Return Then
        Call txtS_Leave(txtS, New System.EventArgs())
    End If
End Sub

	''' <summary>
	''' Does the same for Tmf as txtA_Leave does for Ta, with the same 0.001 threshold and the same
	''' error path.
	''' </summary>
	Private Sub txtS_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtS.Leave

		On Error GoTo ErrorHandler
		GBLDebugTrace.ZZStart("frmKHood:txtS_LostFocus")
		With Me
			If FrmActivateFlag <> 1 Then Exit Sub
			
			'==Ｖｅｒ.３ 追加（０を入力した時は最小許容値にする）==============================
			With txtS
            Call InputManSub.TextBoxNumInvalidRange(txtS)
			End With
			'==================================================================================

            '++ V1.5.2 [A-4] 不具合（桁落ち） 2005/10/20
            Dim Value As Single = Round.AROUND(CSng(txtS.Text), 100)
            '++ V1.5.2 [A-4] 不具合（桁落ち） 2005/10/20

            If System.Math.Abs(Tmf - Value) > 0.001 Then
                Tmf = Value
                Call calc()
            End If
		End With

		Exit Sub
		
ErrorHandler: 
        GBLDebugTrace.TraceBack()

	End Sub
	
	''' <summary>
	''' Draws only once FormLoad has created the bitmap.
	''' </summary>
	Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picUNIT.Paint
        If PVT_bmp IsNot Nothing Then
            e.Graphics.DrawImage(PVT_bmp, 0, 0, PVT_bmp.Width, PVT_bmp.Height)
        End If
	End Sub
	
	'スプレッドシートのヘッダーを複数行にする
	Private Sub setSPDHeaderMultiLine()

		With spdTable_Sheet1
			.ColumnHeader.Cells(0, 0).Text = "所属器具" & vbCrLf & "換気量" & vbCrLf & "小計"
			.ColumnHeader.Cells(0, 1).Text = "有効" & vbCrLf & "換気量"
            .ColumnHeader.Cells(0, 2).Text = "修正" & vbCrLf & "換気量"
        End With
		
	End Sub
	
	'//-- Version1.5.2追加 -- 2005-09-25 --//
	'   仕　様：スプレッドシート内での左右の移動をタブキーで行わないようにする
	'================================================================================
	Private Sub setSPDInputMapTabKill()
		' スプレッドシート内での左右の移動をタブキーで行わないようにする
        AppUtilForDotNet.setSPDInputMap(spdTable)
	End Sub
	'//-------------------------------------------------------------------------//
	
	'********************************************************************************
	'*	処理説明　：Preview_KeyDownイベント（シート）							　**
	'********************************************************************************
	Private Sub spdTable_PreviewKeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.PreviewKeyDownEventArgs) Handles spdTable.PreviewKeyDown

		On Error GoTo ErrorHandler
		GBLDebugTrace.ZZEnt("spdKRoom_PreviewKeyDown")
        ' Key handling is delegated to spdSub, and any error is sent to the trace.
        spdSub.spd_PreviewKeyDown(sender, eventArgs)
		Exit Sub

ErrorHandler:
		GBLDebugTrace.TraceBack()
	End Sub
	
	'// コントロール配列設定
	Private Sub mInitCtrlArray()
		GBLDebugTrace.ZZEnt("mInitCtrlArray")
		
		optType(0) = _optType_0
		optType(1) = _optType_1
		txtA(0) = _txtA_0
		txtA(1) = _txtA_1
		
		RemoveHandler _optType_0.CheckedChanged, AddressOf optType_CheckedChanged
		RemoveHandler _optType_1.CheckedChanged, AddressOf optType_CheckedChanged
		RemoveHandler _txtA_0.KeyDown, AddressOf txtA_KeyDown
		RemoveHandler _txtA_0.Leave, AddressOf txtA_Leave
		RemoveHandler _txtA_1.KeyDown, AddressOf txtA_KeyDown
		RemoveHandler _txtA_1.Leave, AddressOf txtA_Leave
		AddHandler _optType_0.CheckedChanged, AddressOf optType_CheckedChanged
		AddHandler _optType_1.CheckedChanged, AddressOf optType_CheckedChanged
		AddHandler _txtA_0.KeyDown, AddressOf txtA_KeyDown
		AddHandler _txtA_0.Leave, AddressOf txtA_Leave
		AddHandler _txtA_1.KeyDown, AddressOf txtA_KeyDown
		AddHandler _txtA_1.Leave, AddressOf txtA_Leave
		
		GBLDebugTrace.ZZExit("mInitCtrlArray")
	End Sub

End Class
