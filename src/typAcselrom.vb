''' <summary>
''' Defines the room selection record and the code constants stored in its flag fields.
''' setDataForFilePut prepares the three fixed strings at widths 2, 6 and 20 before output.
''' </summary>
Module typAcselrom
    'SelRoomRec.SelFlag / SelFlagM
    Public Const SELECTED_NO As Short = 0
    Public Const SELECTED_YES As Short = 1
    'SelRoomRec.ACFlag / ACFlagM: 1 = 空調(室内機), otherwise the system kind (DiscrimNo \ 1000)
    Public Const SELECT_TYPE_ACU_NOT_NEED As Short = 0
    Public Const SELECT_TYPE_ACU_UNIT As Short = 1
    Public Const SELECT_TYPE_ACU_FuseiromOff As Short = 2
    Public Const SELECT_TYPE_ACU_M_M_SAF_OAF As Short = 4
    ''' <summary>
    ''' Has no arrays and therefore no Initialize; only its strings need preparing for file output.
    ''' </summary>
    Public Structure SelRoomRec '室種類の判定の変数設定形(FCUMenu.frmFCU関連)(位置情報ファイル：FC)
        <VBFixedString(2)>
        Dim ROOMS As String    '重複室記号入力機能 階
        <VBFixedString(6)>
        Dim ROOMM As String    '重複室記号入力機能 室記号
        <VBFixedString(20)>
        Dim ROOM As String
        Dim ROOMA As Single

        Dim DiscrimNo As Short '* 514a 2台以上複数主機がある場合のレコード指示
        Dim DiscrimNoM As Short '恒温恒湿空調機用レコードID設定

        Dim OA As Integer       '外気量
        Dim ACFlag As Short     '機種："空調"(室内機)="1"の判定
        Dim SelFlag As Short    '機種："選定"(箱自体)="2"を行うかを判定、0なら選定不可
        Dim ACFlagM As Short    '機種："空調(主機)"(室内機)="1"の判定
        Dim SelFlagM As Short   '機種："選定(主機)"(箱自体)="2"を行うかを判定、0なら選定不可

        Dim RecNo As Short
        'ファイル出力のために構造体の文字列を初期化する
        Public Sub setDataForFilePut()
            ' Each width matches the VBFixedString attribute on the field, so a change to one
            ' needs the same change to the other.
            setDataWithSpace(ROOMS, 2)
            setDataWithSpace(ROOMM, 6)
            setDataWithSpace(ROOM, 20)
        End Sub

    End Structure

End Module
