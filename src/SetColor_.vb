Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Module SetColor_
    '***************************************************************************
    '* 機能 : スプレッドに属性値をｾｯﾄする（Normal,Reverse,Edit)
    '*      : ※使用時はすべてSetColor_ってつける
    '* 入力 : itype (0:Normal,1:Reverse,2:Edit)
    '* 出力 : obj
    '* 備考 :
    '***************************************************************************
    Public Sub SetCOLOR(ByRef itype As Short, ByRef obj As Object)
        '通常
        If itype = 0 Then
            ' Normal and edit colours follow the system theme (window, button text and button face;
            ' named directly, as Mono's FromOle does not map the system-colour codes &H8000xxxx).
            ' Any itype other than 0, 1 or 2 leaves obj unchanged.
            obj.BackColor = System.Drawing.SystemColors.Window
            obj.ForeColor = System.Drawing.SystemColors.ControlText
        ElseIf itype = 1 Then
            'ハンぅんテン
            obj.BackColor = System.Drawing.Color.FromArgb(255, 255, 0)
            ' Highlight uses fixed colours, red text on yellow, whatever the theme.
            obj.ForeColor = System.Drawing.Color.FromArgb(255, 0, 0)
        ElseIf itype = 2 Then
            '編集中
            obj.BackColor = System.Drawing.SystemColors.Control
            obj.ForeColor = System.Drawing.SystemColors.ControlText
        End If
    End Sub

End Module
