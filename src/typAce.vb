Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
''' <summary>
''' Record layouts for project data whose fixed-width strings are handed, with their declared
''' widths, to setDataForFilePut's helper.
''' </summary>
Module typAce
    ' ACE 物件情報
    '   一つの物件に対して１レコード
    Structure Ace_BukkenInformRec
        Dim OACO2 As Single
        Dim ph As Short
        Dim Volt As Short
        Dim Hz As Short
        <VBFixedString(15)> Dim GAS As String 'ガス種、A
        Dim sngTo As Single
        Dim sngTo8 As Single
        Dim FuryoFlag As Short 'A2002/12/17（機器不良品対策指令No2002-06-09）
        Dim GaikifukaFlag As Short 'A2002/12/17（機器不良品対策指令No2002-06-09）
        '2012/3/15単一機器情報（複数台数対応）
        Dim MultiINum As Short      '複数台数入力台数（内機）
        Dim MultiONum As Short      '複数台数入力台数（外機）
        <VBFixedString(6)> Dim CMultiNum As String         '2013/9/4 複数台手入力のため変更 複数台数入力データ（内機）

        ''' <summary>
        ''' Passes GAS with width 15 and CMultiNum with width 6, the widths from their VBFixedString
        ''' attributes.
        ''' </summary>
        Public Sub setDataForFilePut()
            AppUtilForDotNet.setDataWithSpace(GAS, 15)
            AppUtilForDotNet.setDataWithSpace(CMultiNum, 6)         '2013/9/4 
        End Sub

    End Structure

    ''' <summary>
    ''' Holds the same two flags as Ace_BukkenInformRec on their own.
    ''' </summary>
    Structure ACE_BukkenAddData
        Dim FuryoFlag As Short '不良品対策フラグ（０：不良品なし、１：不良品申請中）	2002/12/17（機器不良品対策指令No2002-06-09）
        Dim GaikifukaFlag As Short '機器仮番号対応フラグ（０：仮番号なし、１：仮番号あり）	2003/02/17
    End Structure

End Module
