' A dialog for editing three rounding entries held in GBL_RoundMan. FormLoad clones entries 1 to 3
' into PVT_Round, puts combo cell types in the grid and calls SetRound to show the copies as combo
' indices. OK runs UpdataRound, which turns the indices back into GBL_RoundMan values and calls
' PutRoundDAT. Cancel only closes the form. Grid row r holds entry r+1, and row 0 uses only column
' 2.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Friend Class frmPlace
	Inherits System.Windows.Forms.Form
	'*	ﾌｧｲﾙ      : frmPlace.FRM
	'*      処理     : 有効桁の設定画面
    Private PVT_Round(3) As typRound.RoundManage

	''' <summary>
	''' Stops the DPI resize from being applied again if FormLoad runs more than once.
	''' </summary>
	Private PVTDPIResize As Boolean = False
	Private Sub SetRound()
		
		GBLDebugTrace.ZZEnt("SetRound")
        Dim I As Short
		For I = 1 To 3
			
            If I > 1 Then
				
                ' A value of 99 maps to the first item. Other values sit two above their index, so
                ' 4 maps to index 2.
                If PVT_Round(I).RCond(0) = 99 Then
                    setSPDCellComboIndex(spdRoundCond_Sheet1.Cells(I - 1, 0), 0)
                    
                Else
                    setSPDCellComboIndex(spdRoundCond_Sheet1.Cells(I - 1, 0), PVT_Round(I).RCond(0) - 2)
                End If
                ' RCond(1) holds a power of ten, and its base-10 log is the index, so 100 gives 2.
                setSPDCellComboIndex(spdRoundCond_Sheet1.Cells(I - 1, 1), Math.Log(PVT_Round(I).RCond(1)) / Math.Log(10))
            End If
            ' RCond(2) sits one above its index, so 1 selects the first item.
            setSPDCellComboIndex(spdRoundCond_Sheet1.Cells(I - 1, 2), PVT_Round(I).RCond(2) - 1)
        Next 
        
		
		GBLDebugTrace.ZZExit("SetRound")
	End Sub
	''' <summary>
	''' Does the inverse of SetRound for each entry, then calls PutRoundDAT once all three are set.
	''' </summary>
	Private Sub UpdataRound()
		Dim I As Short
		For I = 1 To 3
			
            If I > 1 Then
                If getSPDCellComboIndex(spdRoundCond_Sheet1.Cells(I - 1, 0)) = 0 Then
                    GBL_RoundMan(I).RCond(0) = 99
                Else
                    GBL_RoundMan(I).RCond(0) = getSPDCellComboIndex(spdRoundCond_Sheet1.Cells(I - 1, 0)) + 2
                End If
                ' Index 2 gives 10^2 = 100, which undoes the log taken in SetRound.
                GBL_RoundMan(I).RCond(1) = 10 ^ getSPDCellComboIndex(spdRoundCond_Sheet1.Cells(I - 1, 1))
            End If
            GBL_RoundMan(I).RCond(2) = getSPDCellComboIndex(spdRoundCond_Sheet1.Cells(I - 1, 2)) + 1
        Next 
        
		PutRoundDAT()
	End Sub
	
	'================================================================================
	'機能      : キャンセルボタン処理
	'
	'返り値    : なし
	'================================================================================
	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
		
		'デバッグ出力
		GBLDebugTrace.ZZStart("frmPlace cmdCANCEL_Click")
		
		Me.Close()
		
		Exit Sub
	End Sub
	
	'================================================================================
	'機能      : ＯＫボタン処理
	'
	'返り値    : なし
	'================================================================================
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		
		'デバッグ出力
		GBLDebugTrace.ZZStart("frmPlace:cmdOK_Click")
		
		' Cancel skips this step, so GBL_RoundMan keeps its values.
		Call UpdataRound()
		
		Me.Close()
		
	End Sub

    Public Sub FormLoad()

        If Me.PVTDPIResize = False Then
            Call DPIUtil.AllResizeByDPI(Me, True)
            Me.PVTDPIResize = True
        End If

        Dim i As Short

        For i = 1 To 3
            PVT_Round(i).Initialize()
            PVT_Round(i) = GBL_RoundMan(i).Clone
        Next i

		' Rows 1 and 2 get the column 0 and 1 combos, matching the I > 1 checks. Item order
		' defines the indices.
		spdRoundCond_Sheet1.Cells(1, 0).CellType = getSPDCellCombo("しない" & Chr(9) & "３桁" & Chr(9) & "４桁" & Chr(9) & "５桁", False)
		spdRoundCond_Sheet1.Cells(2, 0).CellType = getSPDCellCombo("しない" & Chr(9) & "３桁" & Chr(9) & "４桁" & Chr(9) & "５桁", False)
		
		spdRoundCond_Sheet1.Cells(1, 1).CellType = getSPDCellCombo("しない" & Chr(9) & "十の位" & Chr(9) & "百の位" & Chr(9) & "千の位", False)
		spdRoundCond_Sheet1.Cells(2, 1).CellType = getSPDCellCombo("しない" & Chr(9) & "十の位" & Chr(9) & "百の位" & Chr(9) & "千の位", False)
		
		spdRoundCond_Sheet1.Cells(0, 2).CellType = getSPDCellCombo("四捨五入" & Chr(9) & "切り上げ", False)
		spdRoundCond_Sheet1.Cells(1, 2).CellType = getSPDCellCombo("四捨五入" & Chr(9) & "切り上げ", False)
		spdRoundCond_Sheet1.Cells(2, 2).CellType = getSPDCellCombo("四捨五入" & Chr(9) & "切り上げ", False)
		
		' Has to run after the cell types are set, because it selects items in those combos.
		Call SetRound()
		
		'カーソルのセット
        Call setSPDDefaultCursor(spdRoundCond)
		
		'入力モードのセット
        Call setSPDInputMap(spdRoundCond)
		
		'スプレット共通設定
        Call spdInitFor5_0J(Me, Me.Name)

        spdRoundCond.RetainSelectionBlock = False
    End Sub

    Private Sub spdRoundCond_ComboCloseUp(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spdRoundCond.ComboCloseUp
        GBLDebugTrace.ZZStart("frmPlace:spdRoundCond_ComboCloseUp")

        ' Ends editing when the list closes, so the chosen item is committed to the cell.
        spdRoundCond.StopCellEditing()
    End Sub
End Class
