' Keeps TextBox input within MaxLength: MaxLengthCheck cancels a typed key by setting the ByRef
' KeyAscii to 0, and TextMaxLength cuts existing text with KLeft.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic

Module MaxLength

    Public Sub MaxLengthCheck(ByVal text As System.Windows.Forms.TextBox, ByRef KeyAscii As Short)
        '機能 : テキストボックスの入力値の最大桁チェック

        Dim A_Len As Short
        If KeyAscii = System.Windows.Forms.Keys.Back Then
            Exit Sub
        End If

        ' 文字数の取得
        If KeyAscii >= 0 Then
            ' A negative key code counts one extra, so the key is rejected once length minus
            ' selection plus this reaches MaxLength.
            A_Len = 0
        Else
            A_Len = 1
        End If
        ' 入力桁数の取得
        ' 最大入力桁数との比較
        If Strf_.KlenB((text.Text)) - text.SelectionLength + A_Len >= text.MaxLength Then
            Call Beep()
            KeyAscii = 0
        End If
    End Sub

    Public Sub TextMaxLength(ByRef text As Windows.Forms.TextBox)
        '機能 : テキストボックスの入力値の最大桁チェック


        ' 文字数の取得
        ' 最大入力桁数との比較
        text.Text = KLeft(text.Text, text.MaxLength)

    End Sub

End Module
