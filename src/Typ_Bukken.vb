''' <summary>
''' Declares fixed-layout record structures for building and project management data, meant to be
''' written and read as fixed-size binary records through the Microsoft.VisualBasic FilePut/FileGet
''' routines. The structures are a data-file descriptor, several variants of a building-information
''' and output-flag record that differ in which fields they carry, a five-string record, and a small
''' flag holder. Every string field carries a VBFixedString width and every array a VBFixedArray
''' bound, so field order and sizes define the byte layout. Callers must run Initialize on
''' structures with arrays before indexing them, and call setDataForFilePut before writing. Clone
''' methods return copies whose arrays are newly allocated rather than shared.
''' </summary>
Module Typ_Bukken
    ''' <summary>
    ''' 環境ファイルの一部をファイル格納パスを分離した構造体
    ''' </summary>
    Public Structure SOLDEVO_BukkenKanriManage
        <VBFixedString(60)> Public BLD As String 'システム内部管理名称 "CLIENTNAME_BUNRUICODE_BUKKENNAME"　例）"A社_AAA_B寮新築工事"  ※IPACファイルの第一キー+BLD管理名で一意となる
        <VBFixedString(4)> Public KindOfSOLDEVO As String 'B(共通部分)/H(空調)/E(電気)
        ' ACE_R2 111028 ﾊﾞｰｼﾞｮﾝとバージョン部分分離統合
        ' ACE2.0のxmlルールでversionから'.'を削除してあるFormatへ統合（履歴管理とメニュー事業対応でフォーマットで"."つき等対応できないので）
        <VBFixedString(10)> Public DataVersion As String 'B1/ E2 / H1 / BM1(ACE_R2廃止)
        '===================================================================================================

        Public flag As Short
        ' ACE_R2 111107 DataFileNameを2000文字から255文字へ
        <VBFixedString(255)> Public DataFileName As String 'Hパス6+フォルダ名22＝28+データファイル名63＝91文字
        '===================================================================================================

        Public Sub setDataForFilePut()
            ' The widths passed here (60, 4, 10, 255) repeat the VBFixedString sizes on the
            ' fields. If an attribute is resized, the matching number here must change with it or
            ' the two will disagree.
            setDataWithSpace(BLD, 60)
            setDataWithSpace(KindOfSOLDEVO, 4)
            setDataWithSpace(DataVersion, 10)
            ' The Short flag is not listed because a numeric field already occupies a fixed number
            ' of bytes in the record.
            setDataWithSpace(DataFileName, 255)
        End Sub
        'ファイルから読んだ構造体の文字列の後ろの空白を取る（setDataForFilePut の逆）
        Public Sub setDataFromFileGet()
            ' RTrim strips only trailing spaces. A BLD read back as "ABC" followed by 57 spaces
            ' becomes "ABC", while leading spaces and spaces inside the name are kept.
            BLD = RTrim(BLD)
            KindOfSOLDEVO = RTrim(KindOfSOLDEVO)
            DataVersion = RTrim(DataVersion)
            ' DataFileName is read at its 255-character slot width. Trimming it lets callers use
            ' it as a path or compare it directly.
            DataFileName = RTrim(DataFileName)
        End Sub
    End Structure

    ''' <summary>
    ''' Building-information record with the most fields here, and the only variant that carries
    ''' KOUZOUKind. It has a scalar sDB2 and a four-element sx array, where the _H27, _H21, _H18 and
    ''' _H14 variants have a two-element sDB array plus scalar sx and wT. Fields are written in
    ''' declaration order, so inserting one mid-structure shifts every later byte.
    ''' </summary>
    Public Structure Mech_BukkenKanriManage
        <VBFixedString(60)> Public ADDRESS As String
        <VBFixedString(40)> Public USE As String
        <VBFixedString(40)> Public KOUZOU As String
        Public KOUZOUKind As Short 'H12
        Public TAREA As Single
        ''' <summary>
        ''' VBFixedArray(1) means an upper bound of 1, that is, two elements. The attribute fixes
        ''' only the file layout; the array stays Nothing until Initialize allocates it.
        ''' </summary>
        <VBFixedArray(1)> Public FLOOR() As Short
        <VBFixedString(6)> Public NDIR As String
        Public CHIMEInum As Short
        <VBFixedString(6)> Public CHIKU As String
        Public CHIKUnum As Short  'H12
        Public CHIKUKind As Short     'H12
        <VBFixedString(6)> Public CHI As String
        Public CHICYUnum As Short   'no.7071 地域区分C 6地域/7地域

        <VBFixedString(20)> Public ChikunetsuChiiki As String '地域名称
        Public CHikunetsuNum As Short   '地域コード

        Public HOUIkaku As Single 'H13

        Public sDB2 As Single

        ''' <summary>
        ''' Upper bound 3 gives four elements. This matches ReDim sx(3) in Initialize and the 0 To 3
        ''' loop in Clone.
        ''' </summary>
        <VBFixedArray(3)> Public sx() As Single 'H13
        Public ST As Single
        Public nsWIN As Short 'H13
        Public wDB As Single

        ' ACE_R3 240802 wX設定(起動時間帯を拡張) 20240802へ修正
        Public wX As Single

        Public nwWIN As Short
        Public LimSC As Short 'H13
        '20200908 参考計算用を統合　ーーーーーここから
        Public JBR9 As Byte
        '20200908 参考計算用を統合　ーーーーーここまで
        '----------------------------------------------------------------------------
        ' under H10 ADDED  FOR ACE2.0
        '----------------------------------------------------------------------------
        Public FukaKouryo As Byte 'H11 JBR9をDel
        Public Zennetsukokan As Byte 'H14  節G
        Public RoomSortKey As Byte 'H14
        ''' <summary>
        ''' Upper bound 6 gives seven flag bytes, indexes 0 through 6.
        ''' </summary>
        <VBFixedArray(6)> Public Print6Flag() As Byte ' H11
        Public Str2AtuFlag As Byte  '躯体熱負荷計算書  出力する 1/出力しない 0 ：　H11一旦保留
        <VBFixedArray(1)> Public Print5Flag() As Byte ' H11
        Public PrintFnFlag As Byte
        Public PrintDanmenFlag As Byte ' 断面図出力フラグ
        ' ================================================================

        Public KanketsuFlag As Short 'ACE_R2 130129 完結性(共通部分で出力制御いれる事！！)
        ''' <summary>
        ''' These Short flags follow the byte-sized print flags, so each one takes two bytes in the
        ''' record rather than one.
        ''' </summary>
        Public GaikifukaFlag As Short '' ACE_R3 240802 外気負荷(ETI/出力並び)
        Public DanmenzuFlag As Short '' ACE_R3 240802 断面図フラグ(共通)

        ' ACE_R3 240802 "外気負荷(ETI/出力並び)"、"断面図フラグ(共通)"、"負荷平滑化フラグ計算書出力有無コンパイルスイッチ"を取り扱うフラグとして"Struct1OGFlag"を新規追加。
        ' ACE_R3 240802 構造体サイズをINIファイルの各HANDLE位置より算出し、INIファイル記基づき計算書出力するフラグに対しての先頭インデックスとして使用
        '                構造体への追記はその構造体サイズがINIファイルの各HANDLE位置を超えない仕組みにして、新しいフラグは本Struct1OGFlagの直後に追記する事を厳守。
        '                (但し、新しいフラグ追記をする場合にはINIファイル並びに入力色付FORM_TAB1-1帳票_出力の計算使用目的への内容追加を忘れずにする事
        Public Struct1OGFlag As Short

        ''' <summary>
        ''' A New or default instance holds Nothing in all four array fields, so this must run
        ''' before any element is indexed. ReDim without Preserve allocates new zeroed arrays, so
        ''' calling it on a populated instance discards the existing array contents.
        ''' </summary>
        Public Sub Initialize()
            ReDim FLOOR(1)
            ReDim sx(3)
            ReDim Print6Flag(6)
            ReDim Print5Flag(1)
        End Sub

        ''' <summary>
        ''' Only the seven fixed-length string fields are passed, each with the width from its
        ''' VBFixedString attribute. Numeric fields and byte arrays already have fixed sizes.
        ''' </summary>
        Public Sub setDataForFilePut()
            setDataWithSpace(ADDRESS, 60)
            setDataWithSpace(USE, 40)
            setDataWithSpace(KOUZOU, 40)
            setDataWithSpace(NDIR, 6)
            setDataWithSpace(CHIKU, 6)
            setDataWithSpace(CHI, 6)
            setDataWithSpace(ChikunetsuChiiki, 20)
        End Sub

        ' ACE_Common 分離のため構造体を統合
        '構造体コピーをCloneメソッドに統合
        '期待値：ACE_R3_240802 仕様変更(断面図フラグ・外気負荷(ETI))対応
        Public Function Clone() As Mech_BukkenKanriManage
            ' For a structure, New yields default field values with Nothing arrays; Initialize
            ' then gives the copy its own arrays to fill.
            Dim clones As New Mech_BukkenKanriManage
            clones.Initialize()

            ' Strings are immutable, so original and copy can share the same string reference
            ' without one edit affecting the other.
            clones.ADDRESS = Me.ADDRESS
            clones.USE = Me.USE
            clones.KOUZOU = Me.KOUZOU
            clones.KOUZOUKind = Me.KOUZOUKind
            clones.TAREA = Me.TAREA
            ' Arrays are reference types, so a plain structure assignment would leave both copies
            ' pointing at one array. Copying element by element into the clone's fresh arrays
            ' keeps later edits independent. Me must already be initialized, since reading an
            ' element of a Nothing array throws NullReferenceException.
            For i As Short = 0 To 1
                clones.FLOOR(i) = Me.FLOOR(i)
            Next
            clones.NDIR = Me.NDIR
            clones.CHIMEInum = Me.CHIMEInum
            clones.CHIKU = Me.CHIKU
            clones.CHIKUnum = Me.CHIKUnum
            clones.CHIKUKind = Me.CHIKUKind
            clones.CHI = Me.CHI
            clones.CHICYUnum = Me.CHICYUnum
            clones.ChikunetsuChiiki = Me.ChikunetsuChiiki
            clones.CHikunetsuNum = Me.CHikunetsuNum
            clones.HOUIkaku = Me.HOUIkaku
            clones.sDB2 = Me.sDB2
            ' This range must change together with the VBFixedArray bound and ReDim sx(3) in
            ' Initialize whenever sx is resized.
            For i As Short = 0 To 3
                clones.sx(i) = Me.sx(i)
            Next
            clones.ST = Me.ST
            clones.nsWIN = Me.nsWIN
            clones.wDB = Me.wDB
            clones.wX = Me.wX
            clones.nwWIN = Me.nwWIN
            clones.LimSC = Me.LimSC
            clones.JBR9 = Me.JBR9
            clones.FukaKouryo = Me.FukaKouryo
            clones.Zennetsukokan = Me.Zennetsukokan
            clones.RoomSortKey = Me.RoomSortKey
            ' Seven elements, 0 through 6, matching ReDim Print6Flag(6).
            For i As Short = 0 To 6
                clones.Print6Flag(i) = Me.Print6Flag(i)
            Next
            clones.Str2AtuFlag = Me.Str2AtuFlag
            For i As Short = 0 To 1
                clones.Print5Flag(i) = Me.Print5Flag(i)
            Next
            clones.PrintFnFlag = Me.PrintFnFlag
            clones.PrintDanmenFlag = Me.PrintDanmenFlag
            clones.KanketsuFlag = Me.KanketsuFlag
            clones.GaikifukaFlag = Me.GaikifukaFlag
            clones.DanmenzuFlag = Me.DanmenzuFlag
            ' Clone names every field explicitly, so a flag appended after Struct1OGFlag needs a
            ' matching line here. Otherwise the copy leaves it at its default value.
            clones.Struct1OGFlag = Me.Struct1OGFlag

            ' Returned by value: the caller gets its own structure, sharing no array with Me.
            Return clones
        End Function
        ' ACE_Common 分離のため構造体を統合
    End Structure


    '**** H30.3 ↑まで *************************************************************
    ''' <summary>
    ''' H30ManageInfoから仕様変更後のINIファイル変更点に準拠して、Mech_BukkenKanriManage_H30とMech_BukkenAddData_H30の構造体を分離して管理
    ''' </summary><remarks></remarks>
    ''' H30.4.18 の仕様H30BM-0237(b)のINIファイル構成定義に変更された結果、H30後半の住宅事業者版から
    '''   最低限必須な基本情報データ(Mech_BukkenKanriManage_H30)とオプション情報の空調計算依頼書出力フラグ等(Mech_BukkenAddData_H30)に分離するため
    '''   Mech_BukkenKanriManage_H30からの構造体を継承し、かつオプション情報の空調計算依頼書出力フラグ等(Mech_BukkenAddData_H30)を含めた
    '''     構造体Mech_BukkenKanriManage_H30_2018をACE_R3で新規作成
    Public Structure Mech_BukkenKanriManage_H30
        ''' <summary>
        ''' Same fields and order as Mech_BukkenKanriManage except that KOUZOUKind is absent. As a
        ''' result, every later field sits at a different offset in a written record, and the two
        ''' layouts cannot stand in for each other in FilePut/FileGet.
        ''' </summary>
        <VBFixedString(60)> Public ADDRESS As String
        <VBFixedString(40)> Public USE As String
        <VBFixedString(40)> Public KOUZOU As String
        Public TAREA As Single
        ''' <summary>
        ''' Two elements, bounds 0 to 1, allocated by Initialize.
        ''' </summary>
        <VBFixedArray(1)> Public FLOOR() As Short
        <VBFixedString(6)> Public NDIR As String
        Public CHIMEInum As Short
        <VBFixedString(6)> Public CHIKU As String
        Public CHIKUnum As Short
        Public CHIKUKind As Short
        <VBFixedString(6)> Public CHI As String
        Public CHICYUnum As Short
        <VBFixedString(20)> Public ChikunetsuChiiki As String
        Public CHikunetsuNum As Short
        Public HOUIkaku As Single
        Public sDB2 As Single
        ''' <summary>
        ''' Four elements here, whereas the _H27 and smaller variants have a scalar sx instead.
        ''' </summary>
        <VBFixedArray(3)> Public sx() As Single
        Public ST As Single
        Public nsWIN As Short
        Public wDB As Single

        ' ACE_R3 240802 wX設定(起動時間帯を拡張) 20240802へ修正
        Public wX As Single
        ' ACE_R3 240802 wX設定(起動時間帯を拡張) 20240802へ修正

        Public nwWIN As Short
        Public LimSC As Short
        '20200908 参考計算用を統合　ーーーーーここから
        Public JBR9 As Byte
        '20200908 参考計算用を統合　ーーーーーここまで
        '----------------------------------------------------------------------------
        ' under H10 ADDED  FOR ACE2.0
        '----------------------------------------------------------------------------
        Public FukaKouryo As Byte 'H11 JBR9からDel
        Public Zennetsukokan As Byte 'H14  節G
        Public RoomSortKey As Byte 'H14
        <VBFixedArray(6)> Public Print6Flag() As Byte ' H11
        Public Str2AtuFlag As Byte  '躯体熱負荷計算書  出力する 1/出力しない 0 ：　H11一旦保留
        <VBFixedArray(1)> Public Print5Flag() As Byte ' H11
        Public PrintFnFlag As Byte
        Public PrintDanmenFlag As Byte ' 断面図出力フラグ

        Public KanketsuFlag As Short 'ACE_R2 130129 完結性(共通部分で出力制御いれる事！！)
        ''' <summary>
        ''' Two-byte Short flags, placed after the one-byte print flags as in
        ''' Mech_BukkenKanriManage.
        ''' </summary>
        Public GaikifukaFlag As Short '' ACE_R3 240802 外気負荷(ETI/出力並び)
        Public DanmenzuFlag As Short '' ACE_R3 240802 断面図フラグ(共通)

        ' ACE_R3 240802 "外気負荷(ETI/出力並び)"、"断面図フラグ(共通)"、"負荷平滑化フラグ計算書出力有無コンパイルスイッチ"を取り扱うフラグとして"Struct1OGFlag"を新規追加。
        ' ACE_R3 240802 構造体サイズをINIファイルの各HANDLE位置より算出し、INIファイル記基づき計算書出力するフラグに対しての先頭インデックスとして使用
        '                構造体への追記はその構造体サイズがINIファイルの各HANDLE位置を超えない仕組みにして、新しいフラグは本Struct1OGFlagの直後に追記する事を厳守。
        '                (但し、新しいフラグ追記をする場合にはINIファイル並びに入力色付FORM_TAB1-1帳票_出力の計算使用目的への内容追加を忘れずにする事
        Public Struct1OGFlag As Short

        ''' <summary>
        ''' The array fields start as Nothing, so Clone and any element access depend on this having
        ''' run first.
        ''' </summary>
        Public Sub Initialize()
            ReDim FLOOR(1)
            ReDim sx(3)
            ReDim Print6Flag(6)
            ReDim Print5Flag(1)
        End Sub

        ''' <summary>
        ''' Pads the same seven strings with the same widths as Mech_BukkenKanriManage, since this
        ''' variant's string fields are identical.
        ''' </summary>
        Public Sub setDataForFilePut()
            setDataWithSpace(ADDRESS, 60)
            setDataWithSpace(USE, 40)
            setDataWithSpace(KOUZOU, 40)
            setDataWithSpace(NDIR, 6)
            setDataWithSpace(CHIKU, 6)
            setDataWithSpace(CHI, 6)
            setDataWithSpace(ChikunetsuChiiki, 20)
        End Sub

        ' ACE_Common 分離のため構造体を統合
        '構造体コピーをCloneメソッドに統合
        '期待値：ACE_R3_240802 仕様変更(断面図フラグ・外気負荷(ETI))対応
        Public Function Clone() As Mech_BukkenKanriManage_H30
            ' Mirrors Mech_BukkenKanriManage.Clone without KOUZOUKind: the copy gets fresh arrays
            ' from Initialize before elements are transferred.
            Dim clones As New Mech_BukkenKanriManage_H30
            clones.Initialize()

            clones.ADDRESS = Me.ADDRESS
            clones.USE = Me.USE
            clones.KOUZOU = Me.KOUZOU
            clones.TAREA = Me.TAREA
            ' The element-wise copy keeps the original and the clone from sharing one FLOOR array.
            For i As Short = 0 To 1
                clones.FLOOR(i) = Me.FLOOR(i)
            Next
            clones.NDIR = Me.NDIR
            clones.CHIMEInum = Me.CHIMEInum
            clones.CHIKU = Me.CHIKU
            clones.CHIKUnum = Me.CHIKUnum
            clones.CHIKUKind = Me.CHIKUKind
            clones.CHI = Me.CHI
            clones.CHICYUnum = Me.CHICYUnum
            clones.ChikunetsuChiiki = Me.ChikunetsuChiiki
            clones.CHikunetsuNum = Me.CHikunetsuNum
            clones.HOUIkaku = Me.HOUIkaku
            clones.sDB2 = Me.sDB2
            ' 0 To 3 covers all four sx elements.
            For i As Short = 0 To 3
                clones.sx(i) = Me.sx(i)
            Next
            clones.ST = Me.ST
            clones.nsWIN = Me.nsWIN
            clones.wDB = Me.wDB
            clones.wX = Me.wX
            clones.nwWIN = Me.nwWIN
            clones.LimSC = Me.LimSC
            clones.JBR9 = Me.JBR9
            clones.FukaKouryo = Me.FukaKouryo
            clones.Zennetsukokan = Me.Zennetsukokan
            clones.RoomSortKey = Me.RoomSortKey
            For i As Short = 0 To 6
                clones.Print6Flag(i) = Me.Print6Flag(i)
            Next
            clones.Str2AtuFlag = Me.Str2AtuFlag
            For i As Short = 0 To 1
                clones.Print5Flag(i) = Me.Print5Flag(i)
            Next
            clones.PrintFnFlag = Me.PrintFnFlag
            clones.PrintDanmenFlag = Me.PrintDanmenFlag
            clones.KanketsuFlag = Me.KanketsuFlag
            clones.GaikifukaFlag = Me.GaikifukaFlag
            clones.DanmenzuFlag = Me.DanmenzuFlag
            ' Any field added after this one needs its own line here, or the copy keeps that field
            ' at its default.
            clones.Struct1OGFlag = Me.Struct1OGFlag

            Return clones
        End Function
        ' ACE_Common 分離のため構造体を統合
    End Structure
    ''' <summary>
    ''' Variant whose sDB is a two-element array and whose sx is a single value, with an extra wT
    ''' field. Its fields after PrintDanmenFlag match the two Mech records above.
    ''' </summary>
    Public Structure Mech_BukkenKanriManage_H27
        <VBFixedString(60)> Public ADDRESS As String
        <VBFixedString(40)> Public USE As String
        <VBFixedString(40)> Public KOUZOU As String
        Public TAREA As Single
        <VBFixedArray(1)> Public FLOOR() As Short
        <VBFixedString(6)> Public NDIR As String
        Public CHIMEInum As Short
        <VBFixedString(6)> Public CHIKU As String
        Public CHIKUnum As Short
        Public CHIKUKind As Short
        <VBFixedString(6)> Public CHI As String
        Public CHICYUnum As Short
        <VBFixedString(20)> Public ChikunetsuChiiki As String
        Public CHikunetsuNum As Short
        Public HOUIkaku As Single
        ''' <summary>
        ''' Two elements (upper bound 1), allocated in Initialize together with FLOOR and the two
        ''' print-flag arrays.
        ''' </summary>
        <VBFixedArray(1)> Public sDB() As Single
        Public sx As Single
        Public ST As Single
        Public nsWIN As Short
        Public wDB As Single
        Public wX As Single
        ''' <summary>
        ''' Present in this variant and in _H21, _H18 and _H14, but not in the two Mech records
        ''' above.
        ''' </summary>
        Public wT As Single
        Public nwWIN As Short
        Public LimSC As Short
        '20200908 参考計算用を統合　ーーーーーここから
        Public JBR9 As Byte
        '20200908 参考計算用を統合　ーーーーーここまで

        '----------------------------------------------------------------------------
        ' under H10 ADDED  FOR ACE2.0
        '----------------------------------------------------------------------------
        Public FukaKouryo As Byte 'H11 JBR9からDel
        Public Zennetsukokan As Byte 'H14  節G
        Public RoomSortKey As Byte 'H14
        <VBFixedArray(6)> Public Print6Flag() As Byte ' H11
        Public Str2AtuFlag As Byte  '躯体熱負荷計算書  出力する 1/出力しない 0 ：　H11一旦保留
        <VBFixedArray(1)> Public Print5Flag() As Byte ' H11
        Public PrintFnFlag As Byte
        Public PrintDanmenFlag As Byte ' 断面図出力フラグ

        Public KanketsuFlag As Short 'ACE_R2 130129 完結性(共通部分で出力制御いれる事！！)
        Public GaikifukaFlag As Short '' ACE_R3 240802 外気負荷(ETI/出力並び)
        Public DanmenzuFlag As Short '' ACE_R3 240802 断面図フラグ(共通)

        ' ACE_R3 240802 "外気負荷(ETI/出力並び)"、"断面図フラグ(共通)"、"負荷平滑化フラグ計算書出力有無コンパイルスイッチ"を取り扱うフラグとして"Struct1OGFlag"を新規追加。
        ' ACE_R3 240802 構造体サイズをINIファイルの各HANDLE位置より算出し、INIファイル記基づき計算書出力するフラグに対しての先頭インデックスとして使用
        '                構造体への追記はその構造体サイズがINIファイルの各HANDLE位置を超えない仕組みにして、新しいフラグは本Struct1OGFlagの直後に追記する事を厳守。
        '                (但し、新しいフラグ追記をする場合にはINIファイル並びに入力色付FORM_TAB1-1帳票_出力の計算使用目的への内容追加を忘れずにする事
        Public Struct1OGFlag As Short

        ''' <summary>
        ''' Allocates sDB in place of sx, matching this variant's array fields.
        ''' </summary>
        Public Sub Initialize()
            ReDim FLOOR(1)
            ReDim sDB(1)
            ReDim Print6Flag(6)
            ReDim Print5Flag(1)
        End Sub

        ''' <summary>
        ''' The same padding list as the records above, because the string fields and their widths
        ''' are unchanged.
        ''' </summary>
        Public Sub setDataForFilePut()
            setDataWithSpace(ADDRESS, 60)
            setDataWithSpace(USE, 40)
            setDataWithSpace(KOUZOU, 40)
            setDataWithSpace(NDIR, 6)
            setDataWithSpace(CHIKU, 6)
            setDataWithSpace(CHI, 6)
            setDataWithSpace(ChikunetsuChiiki, 20)
        End Sub

        ''' <summary>
        ''' 構造体をコピーする
        ''' </summary>
        ''' '期待値：ACE_R3_240802 仕様変更(断面図フラグ・外気負荷(ETI))対応
        Public Function Clone() As Mech_BukkenKanriManage_H27
            ' Fresh arrays for the copy, then a field-by-field transfer from Me.
            Dim clones As New Mech_BukkenKanriManage_H27
            clones.Initialize()

            clones.ADDRESS = Me.ADDRESS
            clones.USE = Me.USE
            clones.KOUZOU = Me.KOUZOU
            clones.TAREA = Me.TAREA
            For i As Short = 0 To 1
                clones.FLOOR(i) = Me.FLOOR(i)
            Next
            clones.NDIR = Me.NDIR
            clones.CHIMEInum = Me.CHIMEInum
            clones.CHIKU = Me.CHIKU
            clones.CHIKUnum = Me.CHIKUnum
            clones.CHIKUKind = Me.CHIKUKind
            clones.CHI = Me.CHI
            clones.CHICYUnum = Me.CHICYUnum
            clones.ChikunetsuChiiki = Me.ChikunetsuChiiki
            clones.CHikunetsuNum = Me.CHikunetsuNum
            clones.HOUIkaku = Me.HOUIkaku
            ' sDB is copied by index because it is an array; sx below is a plain Single and is
            ' copied by value.
            For i As Short = 0 To 1
                clones.sDB(i) = Me.sDB(i)
            Next
            clones.sx = Me.sx
            clones.ST = Me.ST
            clones.nsWIN = Me.nsWIN
            clones.wDB = Me.wDB
            clones.wX = Me.wX
            clones.wT = Me.wT
            clones.nwWIN = Me.nwWIN
            clones.LimSC = Me.LimSC
            clones.JBR9 = Me.JBR9
            clones.FukaKouryo = Me.FukaKouryo
            clones.Zennetsukokan = Me.Zennetsukokan
            clones.RoomSortKey = Me.RoomSortKey
            For i As Short = 0 To 6
                clones.Print6Flag(i) = Me.Print6Flag(i)
            Next
            clones.Str2AtuFlag = Me.Str2AtuFlag
            For i As Short = 0 To 1
                clones.Print5Flag(i) = Me.Print5Flag(i)
            Next
            clones.PrintFnFlag = Me.PrintFnFlag
            clones.PrintDanmenFlag = Me.PrintDanmenFlag
            clones.KanketsuFlag = Me.KanketsuFlag
            clones.GaikifukaFlag = Me.GaikifukaFlag
            clones.DanmenzuFlag = Me.DanmenzuFlag
            ' Last field of this layout; a field appended after it needs a matching line here.
            clones.Struct1OGFlag = Me.Struct1OGFlag

            Return clones
        End Function

    End Structure
    ''' <summary>
    ''' Matches the _H27 layout up to PrintDanmenFlag and ends there, without KanketsuFlag,
    ''' GaikifukaFlag, DanmenzuFlag or Struct1OGFlag. It has no Clone, so a plain assignment copies
    ''' the array references rather than their contents.
    ''' </summary>
    Public Structure Mech_BukkenKanriManage_H21
        <VBFixedString(60)> Public ADDRESS As String
        <VBFixedString(40)> Public USE As String
        <VBFixedString(40)> Public KOUZOU As String
        Public TAREA As Single
        <VBFixedArray(1)> Public FLOOR() As Short
        <VBFixedString(6)> Public NDIR As String
        Public CHIMEInum As Short
        <VBFixedString(6)> Public CHIKU As String
        Public CHIKUnum As Short
        Public CHIKUKind As Short
        <VBFixedString(6)> Public CHI As String
        Public CHICYUnum As Short
        <VBFixedString(20)> Public ChikunetsuChiiki As String
        Public CHikunetsuNum As Short
        Public HOUIkaku As Single
        <VBFixedArray(1)> Public sDB() As Single
        Public sx As Single
        Public ST As Single
        Public nsWIN As Short
        Public wDB As Single
        Public wX As Single
        Public wT As Single
        Public nwWIN As Short
        Public LimSC As Short
        '20200908 参考計算用を統合　ーーーーーここから
        Public JBR9 As Byte
        '20200908 参考計算用を統合　ーーーーーここまで

        '----------------------------------------------------------------------------
        ' under H10 ADDED  FOR ACE2.0
        '----------------------------------------------------------------------------
        Public FukaKouryo As Byte 'H11 JBR9からDel
        Public Zennetsukokan As Byte 'H14  節G
        Public RoomSortKey As Byte 'H14
        <VBFixedArray(6)> Public Print6Flag() As Byte ' H11
        Public Str2AtuFlag As Byte  '躯体熱負荷計算書  出力する 1/出力しない 0 ：　H11一旦保留
        <VBFixedArray(1)> Public Print5Flag() As Byte ' H11
        Public PrintFnFlag As Byte
        Public PrintDanmenFlag As Byte ' 断面図出力フラグ
        ''' <summary>
        ''' Must be called on each new instance; no other method in this structure allocates these
        ''' arrays.
        ''' </summary>
        Public Sub Initialize()
            ReDim FLOOR(1)
            ReDim sDB(1)
            ReDim Print6Flag(6)
            ReDim Print5Flag(1)
        End Sub
        ''' <summary>
        ''' Same seven string fields and widths as _H27.
        ''' </summary>
        Public Sub setDataForFilePut()
            setDataWithSpace(ADDRESS, 60)
            setDataWithSpace(USE, 40)
            setDataWithSpace(KOUZOU, 40)
            setDataWithSpace(NDIR, 6)
            setDataWithSpace(CHIKU, 6)
            setDataWithSpace(CHI, 6)
            setDataWithSpace(ChikunetsuChiiki, 20)
        End Sub
    End Structure
    ''' <summary>
    ''' Compared with _H21, this variant lacks Zennetsukokan, PrintFnFlag and PrintDanmenFlag.
    ''' RoomSortKey therefore follows FukaKouryo directly, and the record ends at Print5Flag.
    ''' </summary>
    Public Structure Mech_BukkenKanriManage_H18
        <VBFixedString(60)> Public ADDRESS As String
        <VBFixedString(40)> Public USE As String
        <VBFixedString(40)> Public KOUZOU As String
        Public TAREA As Single
        <VBFixedArray(1)> Public FLOOR() As Short
        <VBFixedString(6)> Public NDIR As String
        Public CHIMEInum As Short
        <VBFixedString(6)> Public CHIKU As String
        Public CHIKUnum As Short
        Public CHIKUKind As Short
        <VBFixedString(6)> Public CHI As String
        Public CHICYUnum As Short
        <VBFixedString(20)> Public ChikunetsuChiiki As String
        Public CHikunetsuNum As Short
        Public HOUIkaku As Single
        <VBFixedArray(1)> Public sDB() As Single
        Public sx As Single
        Public ST As Single
        Public nsWIN As Short
        Public wDB As Single
        Public wX As Single
        Public wT As Single
        Public nwWIN As Short
        Public LimSC As Short
        '20200908 参考計算用を統合　ーーーーーここから
        Public JBR9 As Byte
        '20200908 参考計算用を統合　ーーーーーここまで

        '----------------------------------------------------------------------------
        ' under H10 ADDED  FOR ACE2.0
        '----------------------------------------------------------------------------
        Public FukaKouryo As Byte 'H11 JBR9からDel
        ''' <summary>
        ''' Sits directly after FukaKouryo here, one byte earlier than in _H21, where the one-byte
        ''' Zennetsukokan lies between them.
        ''' </summary>
        Public RoomSortKey As Byte 'H14
        <VBFixedArray(6)> Public Print6Flag() As Byte ' H11
        Public Str2AtuFlag As Byte  '躯体熱負荷計算書  出力する 1/出力しない 0 ：　H11一旦保留
        <VBFixedArray(1)> Public Print5Flag() As Byte ' H11
        ''' <summary>
        ''' Clone relies on this for the copy's arrays, and on the source instance having been
        ''' initialized too.
        ''' </summary>
        Public Sub Initialize()
            ReDim FLOOR(1)
            ReDim sDB(1)
            ReDim Print6Flag(6)
            ReDim Print5Flag(1)
        End Sub
        Public Sub setDataForFilePut()
            setDataWithSpace(ADDRESS, 60)
            setDataWithSpace(USE, 40)
            setDataWithSpace(KOUZOU, 40)
            setDataWithSpace(NDIR, 6)
            setDataWithSpace(CHIKU, 6)
            setDataWithSpace(CHI, 6)
            setDataWithSpace(ChikunetsuChiiki, 20)
        End Sub


        ' ACE_Common 分離のため構造体を統合
        '構造体コピーをCloneメソッドに統合
        '期待値：ACE_R3_240802 仕様変更(断面図フラグ・外気負荷(ETI))対応
        Public Function Clone() As Mech_BukkenKanriManage_H18
            ' The copy list stops at Print5Flag, matching this variant's shorter layout.
            Dim clones As New Mech_BukkenKanriManage_H18
            clones.Initialize()

            clones.ADDRESS = Me.ADDRESS
            clones.USE = Me.USE
            clones.KOUZOU = Me.KOUZOU
            clones.TAREA = Me.TAREA
            For i As Short = 0 To 1
                clones.FLOOR(i) = Me.FLOOR(i)
            Next
            clones.NDIR = Me.NDIR
            clones.CHIMEInum = Me.CHIMEInum
            clones.CHIKU = Me.CHIKU
            clones.CHIKUnum = Me.CHIKUnum
            clones.CHIKUKind = Me.CHIKUKind
            clones.CHI = Me.CHI
            clones.CHICYUnum = Me.CHICYUnum
            clones.ChikunetsuChiiki = Me.ChikunetsuChiiki
            clones.CHikunetsuNum = Me.CHikunetsuNum
            clones.HOUIkaku = Me.HOUIkaku
            ' The two-element sDB is copied by index so the clone has its own array.
            For i As Short = 0 To 1
                clones.sDB(i) = Me.sDB(i)
            Next
            clones.sx = Me.sx
            clones.ST = Me.ST
            clones.nsWIN = Me.nsWIN
            clones.wDB = Me.wDB
            clones.wX = Me.wX
            clones.wT = Me.wT
            clones.nwWIN = Me.nwWIN
            clones.LimSC = Me.LimSC
            clones.JBR9 = Me.JBR9
            clones.FukaKouryo = Me.FukaKouryo
            clones.RoomSortKey = Me.RoomSortKey
            ' Seven print flags, indexes 0 to 6.
            For i As Short = 0 To 6
                clones.Print6Flag(i) = Me.Print6Flag(i)
            Next
            clones.Str2AtuFlag = Me.Str2AtuFlag
            For i As Short = 0 To 1
                clones.Print5Flag(i) = Me.Print5Flag(i)
            Next
            ' The returned copy shares no array with Me.
            Return clones
        End Function
        ' ACE_Common 分離のため構造体を統合

    End Structure
    ''' <summary>
    ''' Smallest Mech variant here. Besides the fields missing from _H18, it lacks CHIKUKind,
    ''' ChikunetsuChiiki and CHikunetsuNum, so CHI follows CHIKUnum directly.
    ''' </summary>
    Public Structure Mech_BukkenKanriManage_H14
        <VBFixedString(60)> Public ADDRESS As String
        <VBFixedString(40)> Public USE As String
        <VBFixedString(40)> Public KOUZOU As String
        Public TAREA As Single
        <VBFixedArray(1)> Public FLOOR() As Short
        <VBFixedString(6)> Public NDIR As String
        Public CHIMEInum As Short
        <VBFixedString(6)> Public CHIKU As String
        Public CHIKUnum As Short
        <VBFixedString(6)> Public CHI As String
        Public CHICYUnum As Short
        ''' <summary>
        ''' Follows CHICYUnum directly here, since the region-name and region-code fields of the
        ''' other variants are absent.
        ''' </summary>
        Public HOUIkaku As Single
        <VBFixedArray(1)> Public sDB() As Single
        Public sx As Single
        Public ST As Single
        Public nsWIN As Short
        Public wDB As Single
        Public wX As Single
        Public wT As Single
        Public nwWIN As Short
        Public LimSC As Short
        '20200908 参考計算用を統合　ーーーーーここから
        Public JBR9 As Byte
        '20200908 参考計算用を統合　ーーーーーここまで

        '----------------------------------------------------------------------------
        ' under H10 ADDED  FOR ACE2.0
        '----------------------------------------------------------------------------
        Public FukaKouryo As Byte 'H11 JBR9からDel
        Public RoomSortKey As Byte 'H14
        <VBFixedArray(6)> Public Print6Flag() As Byte ' H11
        Public Str2AtuFlag As Byte  '躯体熱負荷計算書  出力する 1/出力しない 0 ：　H11一旦保留
        <VBFixedArray(1)> Public Print5Flag() As Byte ' H11

        '負荷平滑化コンパイルスイッチは対象外
        Public Sub Initialize()
            ' Same four arrays as _H18. There is no Clone for this variant, so copies made by
            ' assignment share these arrays.
            ReDim FLOOR(1)
            ReDim sDB(1)
            ReDim Print6Flag(6)
            ReDim Print5Flag(1)
        End Sub
        ''' <summary>
        ''' Six strings only: ChikunetsuChiiki does not exist in this variant, so the padding list
        ''' ends with CHI.
        ''' </summary>
        Public Sub setDataForFilePut()
            setDataWithSpace(ADDRESS, 60)
            setDataWithSpace(USE, 40)
            setDataWithSpace(KOUZOU, 40)
            setDataWithSpace(NDIR, 6)
            setDataWithSpace(CHIKU, 6)
            setDataWithSpace(CHI, 6)
        End Sub

    End Structure
    ''' <summary>
    ''' 電算データプランDu_Pi専用
    ''' </summary>
    ''' <remarks></remarks>
    Public Structure DuPi_BukkenInformManage_H6
        ''' <summary>
        ''' All five fields are fixed-length strings and there are no arrays, so no Initialize is
        ''' needed.
        ''' </summary>
        <VBFixedString(60)> Public Kenmei As String '　建物名称
        <VBFixedString(60)> Public ADDRESS As String
        <VBFixedString(40)> Public USE As String  '　施設の用途
        <VBFixedString(8)> Public PROG As String '　最新バージョン名
        <VBFixedString(8)> Public ver As String    '　バージョン
        ''' <summary>
        ''' Widths 60, 60, 40, 8, 8 follow the field attributes in order. Because the record is all
        ''' strings, this call list covers every field.
        ''' </summary>
        Public Sub setDataForFilePut()
            setDataWithSpace(Kenmei, 60)
            setDataWithSpace(ADDRESS, 60)
            setDataWithSpace(USE, 40)
            setDataWithSpace(PROG, 8)
            setDataWithSpace(ver, 8)
        End Sub

    End Structure
    '追加データ格納構造体
    'ーーーーーここから
    ''' <summary>
    ''' H30ManageInfoから仕様変更後のINIファイル変更点に準拠して、Mech_BukkenKanriManage_H30とMech_BukkenAddData_H30の構造体を分離して管理
    ''' </summary><remarks></remarks>
    ''' H30.4.18 の仕様H30BM-0237(b)のINIファイル構成定義に変更された結果、H30後半の住宅事業者版から
    '''   最低限必須な基本情報データ(Mech_BukkenKanriManage_H30)とオプション情報の空調計算依頼書出力フラグ等(Mech_BukkenAddData_H30)に分離するため
    '''   Mech_BukkenKanriManage_H30からの構造体を継承し、かつオプション情報の空調計算依頼書出力フラグ等(Mech_BukkenAddData_H30)を含めた
    '''     構造体Mech_BukkenKanriManage_H30_2018をACE_R3で新規作成
    Public Structure Mech_BukkenAddData
        ''' <summary>
        ''' Holds only the three Short flags that also appear in the Mech records. With no arrays, a
        ''' plain assignment already gives an independent copy, so no Clone or Initialize is needed.
        ''' </summary>
        Public KanketsuFlag As Short 'ACE_R2 130129 完結性(共通部分で出力制御いれる事！！)
        Public GaikifukaFlag As Short '' ACE_R3 240802 外気負荷(ETI/出力並び)
        Public DanmenzuFlag As Short '' ACE_R3 240802 断面図フラグ(共通)

    End Structure

    'ーーーーーここまで

End Module
