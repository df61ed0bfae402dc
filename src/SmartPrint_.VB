Module SmartPrint_
    'piInterval (文字間隔) of SmartPrint
    Public Enum PrintMode As Short
        PrintNormal = 5
    End Enum
    Public Sub SmartPrint(ByRef ST As String, ByRef obj As Object, ByRef g As System.Drawing.Graphics, ByVal fntObj As System.Drawing.Font, Optional ByVal piInterval As Short = 5)
        Dim lwBas As Integer
        Dim lngX As Integer
        Dim lngY As Integer
        Dim strBuf As String
        Dim strMoji As String

        Dim d As Short
        Dim fntSmall As Font
        Dim sngSize As Single

        lwBas = (obj.ClientRectangle.Height - g.MeasureString("H", fntObj).Height) / 2 'ベースライン
        lngX = 0

        If obj.Tag = "2" Then ' 右詰め
            strBuf = ""
            For d = 1 To Len(ST)
                strMoji = Mid(ST, d, 1)
                If InStr("^_@", strMoji) = 0 Then
                    strBuf = strBuf + strMoji
                End If
            Next

            lngX = obj.ClientRectangle.Width - g.MeasureString(strBuf, fntObj).Width
        End If

        If obj.Tag = "3" Then ' 中央
            strBuf = ""
            For d = 1 To Len(ST)
                strMoji = Mid(ST, d, 1)
                If InStr("^_@", strMoji) = 0 Then
                    strBuf = strBuf + strMoji
                End If
            Next

            lngX = (obj.Width - g.MeasureString(strBuf, fntObj).Width) / 2
        End If

        sngSize = fntObj.Size

        For d = 1 To Len(ST)
            strMoji = Mid(ST, d, 1) '対象となる文字列

            If strMoji = "^" Then
                sngSize = Convert.ToSingle(fntObj.Size * 0.8) 'スモールサイズ
                fntSmall = New Font(fntObj.Name, sngSize)
                lngY = lwBas - (g.MeasureString("1", fntSmall).Height * 0.1)
                fntSmall.Dispose()
            ElseIf strMoji = "_" Then
                sngSize = Convert.ToSingle(fntObj.Size * 0.8) 'スモールサイズ
                fntSmall = New Font(fntObj.Name, sngSize)
                lngY = lwBas + (g.MeasureString("1", fntSmall).Height * 0.4)
                fntSmall.Dispose()
            ElseIf strMoji = "@" Then
                sngSize = fntObj.Size '通常サイズ
                lngY = lwBas 'ベースライン
            Else
                'フォントの文字の描画
                fntSmall = New Font(fntObj.Name, sngSize)

                g.DrawString(strMoji, fntSmall, Brushes.Black, lngX, lngY)

                lngX = CInt(lngX + g.MeasureString(strMoji, fntSmall).Width - piInterval)
                fntSmall.Dispose()
            End If
        Next
    End Sub

End Module

'piInterval (文字間隔) of SmartPrint_.SmartPrint
Public Enum APMode As Short
    AP_WorldUnit = 5
End Enum
