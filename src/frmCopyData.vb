' A form for copying one data file to another: index 0 of each control array is the source and
' index 1 is the destination. Each browse button opens a file dialog and shows the chosen file's
' directory, name and version in labels, and keeps the full path in FilePath. It then checks that
' the version is valid and that the source and destination match in version and extension. The
' copy button runs CopyDataFile, which checks the paths, asks before overwriting and copies behind
' a progress screen. FormLoad must run first so the control arrays are filled. Activate_Renamed
' sets the starting folders and keeps the destination button disabled until a valid source is
' chosen.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmCopyData
    Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Two-slot arrays, where slot 0 is the source and slot 1 the destination. They stay Nothing
	''' until mInitCtrlArray fills them from the designer controls.
	''' </summary>
	Public cmdFileSet(1) As System.Windows.Forms.Button
	Public lblDirectory(1) As System.Windows.Forms.Label 
    Public lblFileName(1) As System.Windows.Forms.Label 
    Public lblVer(1) As System.Windows.Forms.Label 
	
	'コピー元格納変数
	Dim FilePath(1) As String          'コピー元ファイルパス

    ''' <summary>
    ''' Makes FormLoad scale the form for DPI only once, even if it is called again.
    ''' </summary>
    Private PVTDPIResize As Boolean = False
	
	
	''' <summary>
	''' The outcome is kept in wRet: 99 means the target is the open document's data, 98 means
	''' source and target are the same, 1 means the user cancelled and 0 means success. Only 0 shows
	''' the success message. Both paths go through the same UcaseHankaku call before comparing.
	''' </summary>
	Private Sub CopyDataFile()
		'物件データのコピー処理
		Dim wType As String = Nothing
		Dim wVer As String = Nothing
		
		On Error GoTo CopyDataFile_err
		
		Dim wRet As Short
		Dim wFromFile As String
		Dim wToFile As String
		Dim wErrMsg As String
		
		AppMain.GBLDebugTrace.ZZEnt("CopyDataFile")
		
		wFromFile = lblDirectory(0).Text & lblFileName(0).Text
		wToFile = lblDirectory(1).Text & lblFileName(1).Text
		
		If UcaseH.UcaseHankaku(AppMain.GBL_Appli.GetActiveDocument.GetDataPath) = UcaseH.UcaseHankaku(wToFile) Then
			'現在読み込み中の物件データへのコピーは不可
			MsgBox("現在読み込み中の物件データに書き込みはできません。", MsgBoxStyle.Exclamation, "物件データのコピー")
			wRet = 99
		ElseIf UcaseH.UcaseHankaku(wFromFile) = UcaseH.UcaseHankaku(wToFile) Then
			'同一物件データへのコピーは不可
			MsgBox("同一物件データへのコピーはできません。" & vbCr & "コピー先物件データの再選択をしてください", MsgBoxStyle.Exclamation, "物件データのコピー")
			wRet = 98
		Else
			Call SelFile.GetSOLDEVOVer(2, wFromFile, wType, wVer)
			
			'コピー先が既に存在する場合は上書き確認
			If Dir(wToFile, FileAttribute.Archive) <> "" Then
				' The dialog result is stored in wRet. Cancel is remapped to 1 so the shared exit
				' path shows no success message.
				wRet = CShort(MsgBox("すでに物件データが存在します。" & vbCr & "上書きしていいですか。", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "物件データのコピー"))
				If wRet = MsgBoxResult.Cancel Then
					wRet = 1
					GoTo CopyDataFile_end
				End If
			End If
			
			' Hides both buttons during the copy so another copy or a close can't start. The end
			' label shows them again.
			cmdCopyGO.Visible = False
			cmdEND.Visible = False
			'進捗画面設定
			Call progressSub.setFormObject(Me, "物件データのコピー")
			wRet = ACECommon.CopyACEDataFile(wFromFile, wToFile)
			' Any result below 8 counts as success, so 4 becomes 0 and shows the message. A result
			' of 8 or more is kept and no message is shown.
			If wRet < 8 Then
				wRet = 0
			End If
			'進捗画面解除
			Call progressSub.termFormObject(Me)
		End If
		
CopyDataFile_end:
		cmdCopyGO.Visible = True
		cmdEND.Visible = True
		If wRet = 0 Then
			MsgBox("コピーができました", MsgBoxStyle.Information, "ACE 物件データのコピー")
		End If
		AppMain.GBLDebugTrace.ZZExit("CopyDataFile")
		Exit Sub
		
CopyDataFile_err:
		' Prefixes the message with the first character of the destination path in full width,
		' read as the drive. It re-raises with the same number so the cmdCopyGO_Click handler
		' displays it.
		wErrMsg = StrConv(VB.Left(wToFile, 1), VbStrConv.Wide) & "ドライブは、" & Err.Description
		Err.Raise(Err.Number, "frmCopyData:CopyDataFile", wErrMsg, Err.HelpFile, Err.HelpContext)
		Resume CopyDataFile_end
	End Sub
	
	''' <summary>
	''' The form is disabled while the work runs and enabled again at the exit label, on both the
	''' normal and the error path.
	''' </summary>
	Private Sub cmdCopyGO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCopyGO.Click
		'コピー開始ボタンクリック時処理
		
		On Error GoTo CmdCopyGOCLick_err
		
		GBLDebugTrace.ZZStart("frmCopyData:cmdCopyGO_Click")

        Dim wCmtTitle As String             '表示文字列一時格納

        Me.Enabled = False

        'コピー元とコピー先が選択されている場合は
        If Me.lblFileName(0).Text <> "" And Me.lblFileName(1).Text <> "" Then

            'コピー確認処理を経てコピー処理が実行される
            Call CopyDataFile()

            '終了時  　コピー先情報クリア
            Me.lblDirectory(1).Text = ""
            ' The destination is cleared after every copy attempt, whatever the outcome, so the
            ' next copy needs a destination chosen again.
            Me.lblFileName(1).Text = ""
            Me.lblVer(1).Text = "-"
        Else

            ' If both names are blank, only the source prompt is shown.
            If Me.lblFileName(0).Text = "" Then
                'コピー元が未選択
                wCmtTitle = "コピー元を選択してください。"
            ElseIf Me.lblFileName(1).Text = "" Then
                'コピー先が未選択
                wCmtTitle = "コピー先を選択してください。"
            End If

            'メッセージ表示 
            MsgBox(wCmtTitle, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ACE 物件データのコピー")

        End If

CmdCopyGOCLick_exit:
		Me.Enabled = True
		Exit Sub
		
CmdCopyGOCLick_err: 
        wCmtTitle = "物件データのコピー中にエラーが発生しました。" & vbCr
		' Error numbers below -990000 show only their description. Any other error also shows its
		' number in full-width parentheses.
		If Err.Number < -990000 Then
			wCmtTitle = wCmtTitle & Err.Description
		Else
			wCmtTitle = wCmtTitle & Err.Description & "（" & Err.Number & "）"
        End If
        MsgBox(wCmtTitle, MsgBoxStyle.Critical, "ACE 物件データのコピー")
        '進捗画面解除
        Call progressSub.termFormObject(Me)
		' The progress screen and buttons are restored here because the error leaves CopyDataFile
		' before it can restore them.
		cmdCopyGO.Visible = True
		cmdEND.Visible = True
		Resume CmdCopyGOCLick_exit
	End Sub
	
	
	''' <summary>
	''' This handler is attached at run time by mInitCtrlArray. GetCtrlIndex takes the index from
	''' the button that was clicked.
	''' </summary>
	Private Sub cmdFileSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		'参照ボタンクリック時処理(コピー元及びコピー先)
		
        Dim Indx As Short = GetCtrlIndex(eventSender)
		On Error GoTo cmdFileSetCLick_err
		
		GBLDebugTrace.ZZStart("frmCopyData:cmdFileSet_Click")
		
		Dim wSOLDEVOFileName As Object '物件データ名一時格納
		Dim wSelVer As String      '物件データバージョン一時格納
		Dim VarType As String      '変数フラグタイプ
		Dim VarVer As String       'データバージョン
		
        If Indx = 0 Then   'コピー元指定
            ' The dialog is held in an Object and late-bound under Option Strict Off, so the same
            ' property calls work for both the open dialog and the save dialog.
            wSOLDEVOFileName = New System.Windows.Forms.OpenFileDialog
        Else             'コピー先指定
            wSOLDEVOFileName = New System.Windows.Forms.SaveFileDialog
        End If
		
        wSOLDEVOFileName.InitialDirectory = FilePath(Indx)   'ディレクトリの初期値
		
        'コピー元指定の場合
        If Indx = 0 Then   'コピー元指定
            wSOLDEVOFileName.Title = "APAC-ACE コピー元物件データの指定"
            If lblFileName(1).Text <> "" Then
                wSelVer = CStr(lblVer(0).Text)
            End If
        Else               'コピー先指定
            wSOLDEVOFileName.Title = "APAC-ACE コピー先物件データの指定"
            wSelVer = CStr(lblVer(0).Text)
        End If

        wSOLDEVOFileName.FileName = ""

        wSOLDEVOFileName.Filter = "APAC-ACEデータ(*.apaca)|*.apaca"

        wSOLDEVOFileName.FilterIndex = 1
        wSOLDEVOFileName.RestoreDirectory = True

        If wSOLDEVOFileName.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            'ファイル名の表示
            Me.lblFileName(Indx).Text = VB.Right(wSOLDEVOFileName.FileName, Len(wSOLDEVOFileName.FileName) - InStrRev(wSOLDEVOFileName.FileName, "\"))
            Me.lblDirectory(Indx).Text = VB.Left(wSOLDEVOFileName.FileName, InStrRev(wSOLDEVOFileName.FileName, "\"))
            ' FilePath keeps the full file path, and it becomes InitialDirectory the next time
            ' this side is browsed.
            FilePath(Indx) = wSOLDEVOFileName.FileName

            '-------
            'コピー元とコピー先のバージョン比較
            'コピー元選択処理
            If lblFileName(1 - Indx).Text = "" Then
                '片方が空白の場合は、選択されたファイルのデータバージョンを
                '表示
                FilePath(1 - Indx) = FilePath(Indx)

                '物件データのバージョンを取得
                Call GetSOLDEVOVer(2, FilePath(Indx), VarType, wSelVer)

                ' Reached when the other side is empty, and FilePath of the other side has just
                ' been copied from this one. A blank version or one below 11.0, such as "10.5",
                ' rejects the choice.
                If Trim(wSelVer) = "" OrElse CDec(wSelVer) < CDec("11.0 ") Then
                    MsgBox("正しいファイルを選択してください。", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, Me.Text)
                    Me.lblFileName(Indx).Text = ""
                    Me.lblDirectory(Indx).Text = ""
                    Me.lblVer(Indx).Text = "-"
                    ' The destination button stays disabled until a valid source exists.
                    If (Indx = 0) And (Me.lblFileName(1).Text = "") Then
                        Me.cmdFileSet(1).Enabled = False
                    End If
                Else
                    Me.lblVer(Indx).Text = wSelVer
                    If Indx = 0 Then
                        Me.cmdFileSet(1).Enabled = True
                    End If
                End If
            Else
                '既にもう一方が選択されている場合
                '選択されたファイルのデータバージョンを比較し、
                'コピー先は同バージョンのみを選択する

                '物件データのバージョンを取得
                Call GetSOLDEVOVer(2, FilePath(0), VarType, wSelVer)
                ' The version read is always the source's, taken from FilePath(0), even when the
                ' destination was just chosen.
                Me.lblVer(Indx).Text = wSelVer

                ' Validity is checked here only when the source itself was just chosen.
                If (Indx = 0) And _
                   ((Trim(wSelVer) = "") OrElse (CDec(wSelVer) < CDec("11.0 "))) Then
                    MsgBox("正しいファイルを選択してください。", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, Me.Text)
                    Me.lblFileName(Indx).Text = ""
                    Me.lblDirectory(Indx).Text = ""
                    Me.lblVer(Indx).Text = "-"
                Else
                    '-------
                    'チェックＯＫの場合は先にファイルの存在をチェック
                    'APAC10(12)形式のみ
                    If CheckSOLDEVOData(FilePath(1)) <> -99 Then
                        '既に存在する場合はバージョンをチェック
                        Call GetSOLDEVOVer(2, FilePath(1), VarType, VarVer)
                        ' An existing destination must have exactly the same version string as the
                        ' source; otherwise the destination is cleared.
                        If wSelVer <> VarVer Then
                            MsgBox("コピー元とコピー先のデータバージョンが違います。" & vbCr & _
                                   "コピー先データを再選択してください。", MsgBoxStyle.Exclamation, Me.Text)
                            Me.lblFileName(1).Text = ""
                            Me.lblDirectory(1).Text = ""
                            Me.lblVer(1).Text = "-"
                        End If
                    ElseIf (CDec(wSelVer) < CDec("8.0 ") And UCase(VB.Right(FilePath(1), 6)) = ".IPACA") Or _
                        (CDec(wSelVer) = CDec("8.0 ") And UCase(VB.Right(FilePath(1), 6)) <> ".IPACA") Or _
                        (CDec(wSelVer) = CDec("9.0 ") And UCase(VB.Right(FilePath(1), 6)) <> ".IPACA") Or _
                        (CDec(wSelVer) >= CDec("11.0 ") And UCase(VB.Right(FilePath(1), 6)) <> ".APACA") Then
                        
                        ' Reached when CheckSOLDEVOData returns -99 and the target extension does not
                        ' suit the source version. 11.0 and above need ".APACA", and 8.0 and 9.0
                        ' need ".IPACA". Below 8.0, ".IPACA" is refused. The extension is compared
                        ' upper-cased.
                        MsgBox("コピー元とコピー先のデータバージョンが違います。" & vbCr & _
                               "コピー先データを再選択してください。", MsgBoxStyle.Exclamation, Me.Text)
                        Me.lblFileName(1).Text = ""
                        Me.lblDirectory(1).Text = ""
                        Me.lblVer(1).Text = "-"
                    End If

                End If

            End If
            '-------
            

            If Me.lblFileName(0).Text <> "" Or Me.lblFileName(1).Text <> "" Then
                ' The destination button is enabled whenever either side has a file name.
                cmdFileSet(1).Enabled = True
            End If


        End If

        ' The dialog is disposed only on the normal path, because errors jump straight to
        ' TraceBack.
        wSOLDEVOFileName.Dispose()
        wSOLDEVOFileName = Nothing   'ダイアログボックスを閉じる

cmdFileSetCLick_exit: 
		Exit Sub

' Errors here are only traced; the user sees no message.
cmdFileSetCLick_err: 
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	Private Sub cmdEND_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEND.Click
		'閉じるボタンクリック時処理
		Me.Close()
	End Sub

    ''' <summary>
    ''' The starting folder comes from GBL_Appli(0) cut after its last backslash, and both sides
    ''' start in that folder.
    ''' </summary>
    Public Sub Activate_Renamed()
        FilePath(0) = AppMain.GBL_Appli(0)
        FilePath(0) = VB.Left(FilePath(0), InStrRev(FilePath(0), "\"))
        FilePath(1) = FilePath(0)
        cmdFileSet(1).Enabled = False
    End Sub

    ''' <summary>
    ''' mInitCtrlArray runs first because every other handler reads the control arrays.
    ''' </summary>
    Public Sub FormLoad()

        On Error GoTo Form_Load_err

        AppMain.GBLDebugTrace.ZZStart("frmCOPYDATA:Form_Load")
        Call mInitCtrlArray()

        If PVTDPIResize = False Then
            DPIUtil.AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If

        '初期表示
        Me.lblVer(0).Text = "-"

Form_Load_exit:
        Exit Sub

Form_Load_err:
        AppMain.GBLDebugTrace.TraceBack()

    End Sub
	
	''' <summary>
	''' RemoveHandler runs before AddHandler so that calling this again doesn't attach
	''' cmdFileSet_Click twice, which would make it run twice per click.
	''' </summary>
	Private Sub mInitCtrlArray()
		' コントロール配列化
        AppMain.GBLDebugTrace.ZZEnt("mInitCtrlArray")
		Me.cmdFileSet.SetValue(Me._cmdFileSet_0, 0)  'コピー元参照ボタン
		Me.cmdFileSet.SetValue(Me._cmdFileSet_1, 1)  'コピー先参照ボタン
		Me.lblDirectory.SetValue(Me._lblDirectory_0, 0)    'コピー元ディレクトリー表示ラベル
		Me.lblDirectory.SetValue(Me._lblDirectory_1, 1)    'コピー先ディレクトリー表示ラベル
		Me.lblFileName.SetValue(Me._lblFileName_0, 0)     'コピー元ファイル名表示ラベル
		Me.lblFileName.SetValue(Me._lblFileName_1, 1)     'コピー先ファイル名表示ラベル
		Me.lblVer.SetValue(Me._lblVer_0, 0)           'コピー元ファイルバージョン表示ラベル
		Me.lblVer.SetValue(Me._lblVer_1, 1)           'コピー先ファイルバージョン表示ラベル
		RemoveHandler _cmdFileSet_0.Click, AddressOf cmdFileSet_Click
		RemoveHandler _cmdFileSet_1.Click, AddressOf cmdFileSet_Click
		AddHandler _cmdFileSet_0.Click, AddressOf cmdFileSet_Click
		AddHandler _cmdFileSet_1.Click, AddressOf cmdFileSet_Click
		AppMain.GBLDebugTrace.ZZExit("mInitCtrlArray")
	End Sub
	
End Class
