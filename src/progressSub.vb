Option Strict Off
Option Explicit On

''' <summary>
''' The progress shown while a document is opened, saved or copied: the hidden status panel picStatus of
''' the form (frmACE, frmCopyData), with its text _StatusBar1_Panel1 and its meter ProgressBar1.
''' </summary>
Module progressSub

    Private PVTForm As Object       '進捗を表示中のフォーム

    Public Sub setFormObject(ByRef frm As Object, ByRef caption As String)
        '   機能          :進捗表示を始める
        '   引数          :frm      I   表示するフォーム（picStatus を持つ）
        '                  caption  I   処理名（例 "物件データ書き込み"）
        '   戻値          :なし

        GBLDebugTrace.ZZEnt("setFormObject")

        PVTForm = frm
        PVTForm._StatusBar1_Panel1.Text = caption & "中です"
        PVTForm.ProgressBar1.Value = 0
        PVTForm.picStatus.Visible = True
        PVTForm.picStatus.Refresh()

        GBLDebugTrace.ZZExit("setFormObject")
    End Sub

    Public Sub setFormMeter(ByRef percent As Short)
        '   機能          :進捗表示のメーターを進める
        '   引数          :percent  I   進み具合（0～100）
        '   戻値          :なし

        If PVTForm Is Nothing Then Exit Sub
        PVTForm.ProgressBar1.Value = percent
        PVTForm.ProgressBar1.Refresh()
    End Sub

    Public Sub termFormObject(ByRef frm As Object)
        '   機能          :進捗表示を終える
        '   引数          :frm      I   表示していたフォーム
        '   戻値          :なし

        GBLDebugTrace.ZZEnt("termFormObject")

        frm.picStatus.Visible = False
        PVTForm = Nothing

        GBLDebugTrace.ZZExit("termFormObject")
    End Sub

End Module
