Module UcaseH
    '***************************************************************************************************
    '機能        :文字列中の半角英字を全て大文字に変換する
    '
    '返り値      :大文字化された文字列
    '
    '引き数      :IN  strAg:大文字に変換する文字列への参照
    '
    '備考        :変換は文字列中に埋め込まれた半角英字のみを対象とする
    '            :アルファベット以外の文字は変換しない
    '
    '機能説明    :
    '
    'Create      :2004.11.25
    '***************************************************************************************************
    Function UcaseHankaku(ByRef strAg As String) As String
        ' strAg is passed ByRef but only read. The uppercased copy is returned and the argument is
        ' left unchanged.
        UcaseHankaku = UCase(strAg)
    End Function
End Module
