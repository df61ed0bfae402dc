Option Strict Off
Option Explicit On

Imports Aladdin.HASP
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' Checks for a HASP license key that carries this program's licence, and lists what the key holds
''' in the owner form's List1 box. The public checks (Check_Start, Check_Key) and the display
''' routines (dispKeyInf, checkKeyInf) go through SearchKey, ReadCustCd, ReadProgInfo and
''' ReadUSBSerial, all of which end in ReadLicenseCode. ReadLicenseCode logs into each attached key,
''' reads its read-only memory file and splits the text into six fields with MidDelim. SearchKey
''' copies the matched customer code, serial number and end-of-day expiry into the PVT_ fields,
''' which the checks then compare with PVT_SectionName and with the time captured at construction.
''' OwnerForm must be set before any routine that writes to the list or shows a form.
''' </summary>
Friend Class USB_Protect

    Private Const LDK_ProductID As Integer = 3380           'KTCC
    Private Const LDK_ProductName As String = "GARREREL-APAC"
    ''' <summary>
    ''' The feature id is the only key identifier used when logging in: ReadLicenseCode builds its
    ''' HaspFeature from it for every key it tries.
    ''' </summary>
    Private Const LDK_FeatureId As Integer = 2021           'APAC R3
    Private Const LDK_FeatureName As String = "APAC-R3"

    Private Const USB_DevlopID As Short = 22939
    Private Const USB_WritePass As Short = 9743             '初期キー書込み時のキー
    Private Const USB_OverWritePass1 As Short = -10638      '更新時のキー
    Private Const USB_OverWritePass2 As Short = 13822       '更新時のキー
    Private Const USB_Algo1 As Short = 6153
    Private Const USB_Algo2 As Short = -3703

    Private Const USB_Query As String = "18091809"
    Private Const USB_QueryAnswer As String = "3BBF0B66"

    ''' <summary>
    ''' Each product flag is a separate bit, so one Short can hold several of them. ReadLicenseCode
    ''' maps exactly one bit back to a product code, while the display routines test each bit in
    ''' M/A/D/P/C order.
    ''' </summary>
    Private Const USB_MECHflag As Short = 1
    Private Const USB_ACEflag As Short = 2
    Private Const USB_DUCTflag As Short = 4
    Private Const USB_PIPEflag As Short = 8
    Private Const USB_CAPSflag As Short = 16

    '商品コード (soldevoCd)
    Private Const MECH As Short = 1
    ''' <summary>
    ''' Product codes run 1 to 5 with no gaps, so the loops in ReadCustCd, dispKeyInf and
    ''' ReadUSBSerial can walk MECH to CAPS. dispKeyInf and checkKeyInf also index the
    ''' five-character flag string by these same numbers.
    ''' </summary>
    Private Const ACE As Short = 2
    Private Const DUCT As Short = 3
    Private Const PIPE As Short = 4
    Private Const CAPS As Short = 5

    ''' <summary>
    ''' Compared with AccessInit's return value wherever a read routine has to open the key before
    ''' use.
    ''' </summary>
    Private Const KeyNoErr As Short = 0 '正常 (KeyNotFound は -2)

    ''' <summary>
    ''' Contract-form codes as the key stores them. The display routines also name values 4, 5, 6
    ''' and 9 as literals; any other value shows an empty name, and checkKeyInf reports that as a
    ''' write error.
    ''' </summary>
    Private Const USB_Keitai_3M As Short = 1
    Private Const USB_Keitai_Rental As Short = 2
    Private Const USB_Keitai_Normal As Short = 3

    Private Const USB_DateShift As Short = 32767
    ''' <summary>
    ''' checkKeyInf accepts an expiry date only from this base through 65535 days later, which is
    ''' roughly 179 years on.
    ''' </summary>
    Private Const USB_DateBase As Date = #1/1/2000#
    Private Const USB_StartAdd As Short = 8
    Private Const USB_EndAdd As Short = 63
    Private Const USB_AlgoAdd1 As Short = 8
    Private Const USB_AlgoAdd2 As Short = 9

    ''' <summary>
    ''' Set by AccessInit. The read routines call AccessInit only while this is False, so the key is
    ''' opened once per instance.
    ''' </summary>
    Private PVT_Initialized As Boolean

    ''' <summary>
    ''' Late-bound, which Option Strict Off allows. The object must expose List1.Items and Refresh,
    ''' or the display routines fail at run time.
    ''' </summary>
    Private PVT_OwnerForm As Object

    ''' <summary>
    ''' Its first three characters pick the product form in subFormToBackground and must equal the
    ''' serial number's first three characters. The text from the fourth character on is read as
    ''' hex: "910" gives 2320, and the serial's characters 5 to 7 must give at least that value.
    ''' </summary>
    Private PVT_SectionName As String
    Private PVT_CompanyNo As New tFixedLengthString(10)
    Private PVT_SerialNo As New tFixedLengthString(15)
    ''' <summary>
    ''' NowDate and TimeLimit both hold 14 digits in year-month-day-hour-minute-second order, so an
    ''' ordinary string comparison between them orders the two times correctly.
    ''' </summary>
    Private PVT_TimeLimit As New tFixedLengthString(16)
    Private PVT_NowDate As New tFixedLengthString(16)


#Region "イベントプロシージャー"
    '/// イベントプロシージャー ///

    Private Sub Class_Initialize_Renamed()

        '現在時刻
        PVT_NowDate.Value = Now.ToString("yyyyMMddHHmmss")
        '使用期限
        PVT_TimeLimit.Value = DateAdd(DateInterval.Month, 1, Today).ToString("yyyyMMddHHmmss")
        'シリアル番号
        PVT_SerialNo.Value = Angoukaidoku.MakeRndNum(12)

        ' NowDate is read only here, so every later expiry check compares against the moment the
        ' instance was built. The one-month limit and the random serial remain until SearchKey
        ' finds a matching key and overwrites them.
        PVT_SectionName = ""
        PVT_Initialized = False

    End Sub
    '''<summary>
    '''GHKeyへアクセスするため初期化するメソッド
    '''</summary>
    '''<returns>TRUE:OK  FALSE:NG</returns>
    '''<remarks></remarks>
    Public WriteOnly Property OwnerForm() As Object
        Set(ByVal Value As Object)
            ' Must be assigned before InitializeKey, dispKeyInf, checkKeyInf or the near-expiry
            ' notice in Check_Start runs, because all of them dereference this object.
            PVT_OwnerForm = Value
        End Set
    End Property
    Public Sub New()
        Class_Initialize_Renamed()
    End Sub
#End Region

#Region "public共通関数"
    '/// インターフェース ///
    '''<summary>
    '''USBキーを初期設定するためのメソッド
    '''</summary>
    '''<returns>TRUE:OK  FALSE:NG</returns>
    '''<remarks></remarks>
    Public Function InitializeKey() As Boolean
        Dim ret As Boolean = False
        Dim errCd As Short

        ' On success checkKeyInf(0) clears the owner's list and writes a diagnostic report of the
        ' key contents. On failure the list is left as it was.
        errCd = AccessInit()
        If errCd <> KeyNoErr Then
            GoTo Exit_Renamed
        End If
        PVT_Initialized = True
        '画面表示
        checkKeyInf(0)

        ret = True

Exit_Renamed:

        InitializeKey = ret
    End Function
    '''<summary>
    '''USB-Keyへ書き込むライセンス情報を編集するメソッド
    '''</summary>
    '''<param name="custCd">顧客コード(YYYA-NNN形式)</param>
    '''<param name="soldevoCd">商品コード(1:MECH , 2:ACE , 3:DUCT , 4:PIPE , 5:CAPS)</param>
    '''<param name="keitaiCd">契約形態</param>
    '''<param name="serialNo">シリアルNo.</param>
    '''<param name="expireDate">使用期限(yyyyMMdd)</param>
    '''<param name="usbSerial">更新シリアルNo.</param>
    '''<returns>True:書き込み完了  False:書き込めず</returns>
    '''<remarks></remarks>
    Public Function WriteSerial(ByRef custCd As String, ByRef soldevoCd As Short, ByRef keitaiCd As Short, _
                                ByRef serialNo As String, ByRef expireDate As String, ByRef usbSerial As String) As Boolean
        Dim ret As Boolean
        Dim custYear As Short
        Dim custNo As Short
        Dim prgFlag As Short
        Dim pos As Short
        Dim errCd As Short
        Dim writeStr As String = ""

        ret = False

        'USB-Keyのセッション開始
        If Not PVT_Initialized Then
            errCd = AccessInit()
            If errCd <> KeyNoErr Then
                GoTo Exit_Renamed
            End If
        End If

        '顧客コード
        custYear = 1900
        custNo = 0
        ' The customer code is split at its first hyphen and each side is read with Val: "0123-45"
        ' becomes year 123 and number 45, which formats as "0123-045". With no hyphen the result
        ' is "1900-000".
        pos = InStr(custCd, "-")
        If pos > 0 Then
            custYear = Val(Mid(custCd, 1, pos - 1))
            custNo = Val(Mid(custCd, pos + 1))
        End If
        writeStr &= String.Format("{0:0000}-{1:000}", custYear, custNo)

        '商品フラグ
        prgFlag = 0
        ' soldevoCd selects a single case, so at most one product bit is set. A code outside 1 to
        ' 5 leaves the flag at 0.
        Select Case soldevoCd
            Case MECH
                prgFlag = prgFlag Or USB_MECHflag
            Case ACE
                prgFlag = prgFlag Or USB_ACEflag
            Case DUCT
                prgFlag = prgFlag Or USB_DUCTflag
            Case PIPE
                prgFlag = prgFlag Or USB_PIPEflag
            Case CAPS
                prgFlag = prgFlag Or USB_CAPSflag
        End Select
        writeStr &= String.Format(",{0}", prgFlag)
        writeStr &= String.Format(",{0}", keitaiCd)                 '契約形態
        writeStr &= String.Format(",{0}", serialNo)                 'シリアルNo.
        ' Reformats eight-digit yyyyMMdd input as yyyy/MM/dd, the form that ReadLicenseCode later
        ' passes to CDate for the fifth field.
        writeStr &= String.Format(",{0}", Left(expireDate, 4) & "/" & Mid(expireDate, 5, 2) & "/" & Mid(expireDate, 7, 2))   '使用期限
        writeStr &= String.Format(",{0}", usbSerial)                '更新シリアルNo.

        '画面表示
        dispKeyInf(0)

        ret = False

Exit_Renamed:

        WriteSerial = ret
    End Function
    '''<summary>
    '''ソフトの処理開始時に実行するメソッド ElseがFALSEにすると中止する
    '''</summary>
    '''<param name="nearCheck">1:有効期限が近づいていたら警告  その他の値:チェックなし</param>
    '''<returns>TRUE:正常な処理 FALSE:異常終了</returns>
    '''<remarks></remarks>
    Public Function Check_Start(ByRef nearCheck As Short) As Boolean
        Dim retFlag As Boolean = False
        Dim outStr As String

        'ソフトの処理開始時に実行するメソッド
        PVT_SectionName = "W12910"

        ' SearchKey fills PVT_SerialNo and PVT_TimeLimit. If no matching key is found, the
        ' function returns False without showing any message, unlike Check_Key.
        If SearchKey() Then
            ' The serial number must share the section's three-character prefix, and its hex value
            ' in characters 5 to 7 must be no lower than the section's value.
            If Left(PVT_SectionName, 3) = Left(PVT_SerialNo.Value, 3) And _
               Val("&H" & Mid(PVT_SectionName, 4)) <= Val("&H" & Mid(PVT_SerialNo.Value, 5, 3)) Then
                ' When the serial's hex value is strictly higher and its eighth character is
                ' neither "Z" nor "T", the expiry check is skipped and the start still succeeds.
                If Val("&H" & Mid(PVT_SectionName, 4)) < Val("&H" & Mid(PVT_SerialNo.Value, 5, 3)) And Mid(PVT_SerialNo.Value, 8, 1) <> "Z" And Mid(PVT_SerialNo.Value, 8, 1) <> "T" Then
                    'アップデートチェック
                Else
                    '日付チェック
                    If PVT_TimeLimit.Value < PVT_NowDate.Value Then
                        ' Brings the product's main form to the front first, so the message box
                        ' that follows is not hidden behind other windows.
                        subFormToBackground()
                        outStr = "USBキーは使用期限が切れています" & vbCr & "-　" _
                               & Left(PVT_TimeLimit.Value, 4) & "年" & Mid(PVT_TimeLimit.Value, 5, 2) & _
                               "月" & Mid(PVT_TimeLimit.Value, 7, 2) & "日まで　" & "-"

                        MsgBox(outStr, , My.Application.Info.ProductName)
                        ReleaseLicense()
                        ' This jump passes over the ReleaseLicense call near the end, which is why
                        ' ReleaseLicense is called just above.
                        GoTo Exit_Renamed
                    End If
                    If nearCheck = 1 Then
                        ' The threshold is the end of the day two months from today, written as 14
                        ' digits. For example, with a limit one month away the limit string sorts
                        ' below the threshold, and the notice is shown.
                        If Trim(PVT_TimeLimit.Value) < Trim(VB6.Format(DateAdd(DateInterval.Month, 2, Today), "yyyymmdd")) & "235959" Then
                            '/* 期限が近づいたら(2ヶ月前)コメント表示のみ */
                            outStr = vbCr & vbCr & "USBキーの使用期限が近づいています" & vbCr
                            outStr = outStr & _
            vbCr & "-　" & Left(PVT_TimeLimit.Value, 4) & "年" & Mid(PVT_TimeLimit.Value, 5, 2) & _
            "月" & Mid(PVT_TimeLimit.Value, 7, 2) & "日まで　" & "-" _
             & vbCr & vbCr & "【シリアル番号 = " & PVT_SerialNo.Value & "】"

                            'formに出力
                            frmNearLimit.FormLoad()
                            ' The notice form is shown modally, owned by PVT_OwnerForm, and only
                            ' when its Disp property is True. It is closed in every case, and the
                            ' owner is then refreshed to repaint.
                            frmNearLimit.Cond = 1
                            If frmNearLimit.Disp Then
                                frmNearLimit.Label1.Text = outStr
                                VB6.ShowForm(frmNearLimit, 1, PVT_OwnerForm)
                            End If
                            frmNearLimit.Close()
                            PVT_OwnerForm.Refresh()
                        End If
                    End If
                End If
                ' Reached both through the skipped-date branch and after the date checks pass. The
                ' near-expiry notice is only informational and never blocks the start.
                retFlag = True
            End If
        End If

        ReleaseLicense()

Exit_Renamed:

        Check_Start = retFlag
    End Function
    '''<summary>
    '''USBキーをチェックするメソッド
    '''</summary>
    '''<returns>TRUE:正しいキーが差してある, FALSE:正しいキーが差してない</returns>
    '''<remarks></remarks>
    Public Function Check_Key() As Boolean
        Dim ret As Boolean = False
        Dim outStr As String

        ' USB-Keyの存在チェック
        Dim bFind As Boolean = SearchKey()

        ' Every failure sets outStr and jumps to the shared exit, which releases the licence and
        ' shows outStr as a warning.
        If bFind = False Then
            outStr = "USBキーが見つかりません" + vbCr & _
                     "USBキーを抜いている場合は差し込んでから再実行してください。"
            GoTo Exit_Renamed
        End If

        ' Uses the same prefix and hex-version test as Check_Start. SearchKey has already passed
        ' these values when it succeeds, so this test repeats that one against PVT_SerialNo.
        If Not (Left(PVT_SectionName, 3) = Left(PVT_SerialNo.Value, 3) And Val("&H" & Mid(PVT_SectionName, 4)) <= Val("&H" & Mid(PVT_SerialNo.Value, 5, 3))) Then
            outStr = "正しいUSBキーが見つかりません" + vbCr & _
                           "USBキーを抜いている場合は差し込んでから再実行してください。"
            GoTo Exit_Renamed
        End If

        If Val("&H" & Mid(PVT_SectionName, 4)) < Val("&H" & Mid(PVT_SerialNo.Value, 5, 3)) And Mid(PVT_SerialNo.Value, 8, 1) <> "Z" And Mid(PVT_SerialNo.Value, 8, 1) <> "T" Then
            'USBキー更新をするべき
        Else
            '日付チェック
            If PVT_TimeLimit.Value < PVT_NowDate.Value Then
                outStr = "USBキーは使用期限が切れています" & vbCr & "-　" _
                       & Left(PVT_TimeLimit.Value, 4) & "年" & Mid(PVT_TimeLimit.Value, 5, 2) & _
                       "月" & Mid(PVT_TimeLimit.Value, 7, 2) & "日まで　" & "-"

                GoTo Exit_Renamed
            End If
        End If

        ' The success path releases the licence and returns before the exit label, so no message
        ' is shown.
        ReleaseLicense()
        ret = True
        Check_Key = ret
        Exit Function

Exit_Renamed:
        ReleaseLicense()

        subFormToBackground()
        MsgBox(outStr, MsgBoxStyle.Exclamation, My.Application.Info.ProductName)

        Check_Key = ret
    End Function
#End Region

#Region "共通関数"
    '/// 共通関数 ///

    '''<summary>
    '''USB-Keyから読み込んだリソースを開放するメソッド
    '''</summary>
    Private Sub Class_Terminate_Renamed()
        ReleaseLicense()
    End Sub

    '''<summary>
    '''USB-Keyから読み込んだリソースを開放するメソッド
    '''</summary>
    Private Sub ReleaseLicense()


    End Sub
    '''<summary>
    '''GHKeyへアクセスするため初期化するメソッド
    '''</summary>
    '''<returns>KeyNoErr(正常):GHKeyへアクセス可能 KeyNotFound(-2):GHKeyが見つからないのでアクセスできなかった</returns>
    '''<remarks></remarks>
    Private Function AccessInit() As Short
        PVT_Initialized = True
        AccessInit = KeyNoErr
    End Function
    '''<summary>
    '''USB-Keyから読み込みを行うメソッド
    '''</summary>
    '''<param name="soldevoCd">商品コード(1:MECH , 2:ACE , 3:DUCT , 4:PIPE , 5:CAPS)</param>
    '''<param name="custCd">顧客コード(YYYA-NNN形式)</param>
    '''<param name="tFlag">商品フラグ(1:MECH , 2:ACE , 4:DUCT , 8:PIPE , 16:CAPS)</param>
    '''<param name="pFlag">契約形態(1:3ヶ月 , 2:賃貸 , 3:製造 , 4:賃貸料更新中 , 5:製造料更新中)</param>
    '''<param name="serialNo">シリアルNo.</param>
    '''<param name="expireDate">使用期限</param>
    '''<param name="usbSerial">更新シリアルNo.</param>
    '''<returns>True:読み込み完了  False:読み込めず</returns>
    '''<remarks></remarks>
    Private Function ReadLicenseCode(ByVal soldevoCd As Short, ByRef custCd As String, _
                                     ByRef tFlag As Short, ByRef pFlag As Short, _
                                     ByRef SerialNo As String, ByRef expireDate As Date, _
                                     ByRef usbSerial As String) As Boolean
        ' All outputs are reset first, so a caller sees empty or zero values when no key matches.
        ' Callers that pass literals or Nothing for fields they do not need get those ByRef values
        ' copied into temporaries, and the values written here are discarded.
        ReadLicenseCode = False

        custCd = ""
        tFlag = 0
        pFlag = 0
        SerialNo = ""
        expireDate = CDate("1900/01/01")

        ' Hasp API利用のためオブジェクト作成
        Dim myKey As New HaspApi()
        ' Tries every attached key id in turn and stops at the first key whose stored product
        ' matches soldevoCd.
        For Each keyID As Integer In myKey.GetKeyId()

            ' セッションの開始
            Dim tempFeature As HaspFeature = HaspFeature.FromFeature(LDK_FeatureId)
            Dim tempHasp As Hasp = myKey.LoginKeyId(tempFeature, keyID)

            ' A key that cannot be logged into for this feature gives Nothing and is skipped.
            If tempHasp IsNot Nothing Then
                Dim data As Byte() = myKey.Read(tempHasp, HaspFileId.ReadOnly)
                ' Logs out right after the read, so no session stays open while the text is parsed
                ' or the next key is tried.
                myKey.Logout(tempHasp)

                '結果
                Dim tResult As String = System.Text.UTF8Encoding.UTF8.GetString(data).TrimEnd(ChrW(0))

                custCd = MidDelim(tResult, 1)                           '顧客コード
                ' Integer.Parse and CDate throw an exception on a malformed field, and nothing in
                ' this function catches it.
                tFlag = Integer.Parse(MidDelim(tResult, 2))             '商品フラグ
                pFlag = Integer.Parse(MidDelim(tResult, 3))             '契約形態
                SerialNo = MidDelim(tResult, 4)                         'シリアルNo.
                expireDate = CDate(MidDelim(tResult, 5))                '使用期限
                usbSerial = MidDelim(tResult, 6)                        '更新シリアルNo

                Dim prgNo As Integer = 0

                '商品コードからプログラム番号取得
                Select Case tFlag
                    Case USB_MECHflag                       'MECH
                        prgNo = 1
                    Case USB_ACEflag                        'ACE
                        prgNo = 2
                    Case USB_DUCTflag                       'DUCT
                        prgNo = 3
                    Case USB_PIPEflag                       'PIPE
                        prgNo = 4
                    Case USB_CAPSflag                       'CAPS
                        prgNo = 5
                End Select

                ' When no key matches, the function returns False, but the outputs still hold the
                ' fields of the last key that was read.
                If prgNo = soldevoCd Then                      ' プログラムインデックスが見つかったら終了 
                    ReadLicenseCode = True
                    Exit For
                End If
            End If
        Next
    End Function
    '''<summary>
    '''USB-Keyから顧客コードを読み込むメソッド
    '''</summary>
    '''<param name="custCd">顧客コード(YYYA-NNN形式)</param>
    '''<param name="tFlag">商品フラグ(1:MECH , 2:ACE , 4:DUCT , 8:PIPE , 16:CAPS)</param>
    '''<param name="soldevoCd">Optional Parameter 0 の時は全商品 使用可否 チェック</param>
    '''<returns>True:読み込み完了  False:読み込めず</returns>
    '''<remarks></remarks>
    Private Function ReadCustCd(ByRef custCd As String, ByRef tFlag As Short, Optional ByVal soldevoCd As Short = 0) As Boolean
        custCd = ""
        tFlag = 0

        ReadCustCd = False

        'USB-Keyのセッション開始
        Dim errCd As Short
        If Not PVT_Initialized Then
            errCd = AccessInit()
            If errCd <> KeyNoErr Then
                GoTo Exit_Renamed
            End If
        End If

        Dim s As Short
        Dim e As Short

        ' With soldevoCd 0 the loop searches every product from MECH to CAPS. Otherwise it
        ' searches only the requested product.
        s = MECH
        e = CAPS

        'USB-Keyから各々読み込む
        If soldevoCd <> 0 Then
            s = soldevoCd
            e = soldevoCd
        End If

        For soldevoCd = s To e
            ' The loop stops at the first product found on any key, so tFlag and custCd describe
            ' that one product only.
            ReadCustCd = ReadLicenseCode(soldevoCd, custCd, tFlag, 0, Nothing, Nothing, Nothing)

            '終了判断
            If ReadCustCd Then
                Exit For
            End If
        Next


Exit_Renamed:

    End Function
    '''<summary>
    '''USB-Keyからプログラム情報を読み込むメソッド
    '''</summary>
    '''<param name="soldevoCd">商品コード(1:MECH , 2:ACE , 3:DUCT , 4:PIPE , 5:CAPS)</param>
    '''<param name="pFlag">契約形態(1:3ヶ月 , 2:賃貸 , 3:製造 , 4:賃貸料更新中 , 5:製造料更新中)</param>
    '''<param name="serialNo">シリアルNo.</param>
    '''<param name="expireDate">使用期限</param>
    '''<returns>True:読み込み完了  False:読み込めず</returns>
    '''<remarks></remarks>
    Private Function ReadProgInfo(ByVal soldevoCd As Short, ByRef pFlag As Short, _
                                   ByRef serialNo As String, ByRef expireDate As Date) As Boolean
        pFlag = 0
        serialNo = ""

        ReadProgInfo = False

        'USB-Keyのセッション開始
        Dim errCd As Short
        If Not PVT_Initialized Then
            errCd = AccessInit()
            If errCd <> KeyNoErr Then
                GoTo Exit_Renamed
            End If
        End If

        ' Only the contract form, serial number and expiry are kept. ReadLicenseCode sets
        ' expireDate to 1900/01/01 when nothing matches.
        ReadProgInfo = ReadLicenseCode(soldevoCd, Nothing, 0, pFlag, serialNo, expireDate, Nothing)

Exit_Renamed:

    End Function
#End Region

#Region "CPUコード"
    ''' <summary>
    ''' These properties return Object wrapping the PVT_ strings. Until SearchKey succeeds, they
    ''' return the values set at construction.
    ''' </summary>
    Public ReadOnly Property CompanyNo() As Object
        Get
            CompanyNo = PVT_CompanyNo.Value
        End Get
    End Property
    Public ReadOnly Property SerialNo() As Object
        Get
            SerialNo = PVT_SerialNo.Value
        End Get
    End Property
    Public ReadOnly Property TimeLimit() As Object
        Get
            TimeLimit = PVT_TimeLimit.Value
        End Get
    End Property
    Public ReadOnly Property NowDate() As Object
        Get
            NowDate = PVT_NowDate.Value
        End Get
    End Property
#End Region

#Region "画面制御Function"
    '''<summary>
    '''License情報を画面に出力する関数
    '''</summary>
    '''<param name="intMode">初期化する時0</param>
    '''<remarks></remarks>
    Public Sub dispKeyInf(ByRef intMode As Short)

        ' Mode 0 starts a fresh list. Any other value appends a blank separator line below the
        ' existing entries.
        If intMode = 0 Then
            PVT_OwnerForm.List1.Items.Clear()
        Else
            PVT_OwnerForm.List1.Items.Add("")
        End If

        PVT_OwnerForm.List1.Items.Add("《USBキー情報》")

        Dim CustCd As String = ""
        Dim tFlag As Short

        'USB-Key接続確認
        ReadCustCd(CustCd, tFlag)

        ' CustCd is empty if no key matched.
        PVT_OwnerForm.List1.Items.Add("顧客コード： " + CustCd)
        Dim prdStr As String = ""
        ' Builds five characters in M/A/D/P/C order, one per product bit. Because tFlag comes from
        ' a single-bit match, ACE gives "01000" and no match gives "00000".
        If (tFlag And USB_MECHflag) Then prdStr = prdStr & "1" Else prdStr = prdStr & "0"
        If (tFlag And USB_ACEflag) Then prdStr = prdStr & "1" Else prdStr = prdStr & "0"
        If (tFlag And USB_DUCTflag) Then prdStr = prdStr & "1" Else prdStr = prdStr & "0"
        If (tFlag And USB_PIPEflag) Then prdStr = prdStr & "1" Else prdStr = prdStr & "0"
        If (tFlag And USB_CAPSflag) Then prdStr = prdStr & "1" Else prdStr = prdStr & "0"

        PVT_OwnerForm.List1.Items.Add("商品構成  " & ControlChars.Tab & "M/A/D/P/C=" & prdStr)

        Dim pFlag As Short
        Dim serialNo As String
        Dim expireDate As Date
        Dim usbSerial As String

        ' ReadUSBSerial leaves only the last four characters of the stored update serial.
        ReadUSBSerial(usbSerial)
        PVT_OwnerForm.List1.Items.Add("USBシリアル： " + usbSerial)

        PVT_OwnerForm.List1.Items.Add((""))

        Dim usrIdx As Short
        For usrIdx = 1 To CAPS
            ' Character n of prdStr belongs to product code n, because the bit order above follows
            ' the code order.
            If Mid(prdStr, usrIdx, 1) = "1" Then
                serialNo = ""
                ' The return value is ignored. A failed read therefore shows an empty contract
                ' name, an empty serial and the reset date of 1900/01/01.
                ReadProgInfo(usrIdx, pFlag, serialNo, expireDate)

                Dim prgName As String = ""
                Select Case usrIdx
                    Case MECH
                        prgName = "MECH:"
                    Case ACE
                        prgName = "ACE:"
                    Case DUCT
                        prgName = "DUCT:"
                    Case PIPE
                        prgName = "PIPE:"
                    Case CAPS
                        prgName = "CAPS:"
                End Select

                PVT_OwnerForm.List1.Items.Add(prgName)

                Dim pName As String
                Select Case pFlag
                    Case USB_Keitai_3M
                        pName = "3ヶ月"
                    Case USB_Keitai_Rental
                        pName = "年間レンタル"
                    Case USB_Keitai_Normal
                        pName = "標準版"
                    Case 4
                        pName = "年間レンタル(お助け)"
                    Case 5
                        pName = "標準版(お助け)"
                    Case 6
                        pName = "トライアル版"
                    Case 9
                        pName = "その他"
                    Case Else
                        pName = ""
                End Select

                PVT_OwnerForm.List1.Items.Add("    販売形態  " & ControlChars.Tab & pName)
                PVT_OwnerForm.List1.Items.Add("    シリアルNo.  " & ControlChars.Tab & serialNo)
                PVT_OwnerForm.List1.Items.Add("    使用期限  " & ControlChars.Tab & gGetFormatDate(expireDate.ToString("yyyyMMdd")))
            End If
        Next

        ' Called after all reads, matching the release at the end of the other public routines.
        ReleaseLicense()

    End Sub
    '''<summary>
    '''License情報を画面に出力する関数
    '''</summary>
    '''<param name="intMode">初期化する時0  その他の値は不使用なので何を入れても良い</param>
    '''<remarks></remarks>
    Public Sub checkKeyInf(ByRef intMode As Short)

        If intMode = 0 Then
            PVT_OwnerForm.List1.Items.Clear()
        Else
            PVT_OwnerForm.List1.Items.Add("")
        End If

        Dim myKey As New HaspApi()
        ' Counts attached keys first, so an absent key produces its own message before any read is
        ' tried.
        If myKey.GetKeyId().Count <= 0 Then
            'キー未接続
            PVT_OwnerForm.List1.Items.Add(("APAC用のUSBキーが見つかりません"))
        Else
            Dim result As Boolean

            'USB-Keyの初期化確認
            result = CheckQuery()
            If Not result Then
                PVT_OwnerForm.List1.Items.Add(("USBキーが不正か初期化されていません"))
                PVT_OwnerForm.List1.Items.Add(("     USBキーの初期化ボタンで初期化してください"))
            Else
                Dim CustCd As String = ""
                Dim tFlag As Short

                'USB-Keyの顧客コード確認
                result = ReadCustCd(CustCd, tFlag)
                ' ReadCustCd returns False when no product matched on any key, and that case is
                ' reported as an API error.
                If Not result Then
                    PVT_OwnerForm.List1.Items.Add(("APIエラー"))
                ElseIf CustCd = "" Then
                    'USB-Key設定されていません
                    PVT_OwnerForm.List1.Items.Add(("顧客コードが書き込まれていません"))
                Else
                    'プログラム毎書き込みチェック
                    Dim prdStr As String = ""
                    If (tFlag And USB_MECHflag) Then prdStr = prdStr & "1" Else prdStr = prdStr & "0"
                    If (tFlag And USB_ACEflag) Then prdStr = prdStr & "1" Else prdStr = prdStr & "0"
                    If (tFlag And USB_DUCTflag) Then prdStr = prdStr & "1" Else prdStr = prdStr & "0"
                    If (tFlag And USB_PIPEflag) Then prdStr = prdStr & "1" Else prdStr = prdStr & "0"
                    If (tFlag And USB_CAPSflag) Then prdStr = prdStr & "1" Else prdStr = prdStr & "0"
                    ' Records any failure but keeps checking, so every bad field of every product
                    ' is listed before the routine leaves.
                    Dim b1 As Boolean = False
                    Dim pFlag As Short
                    Dim serialNo As String
                    Dim expireDate As Date

                    Dim usrIdx As Short
                    For usrIdx = 1 To CAPS
                        If Mid(prdStr, usrIdx, 1) = "1" Then
                            serialNo = ""
                            result = ReadProgInfo(usrIdx, pFlag, serialNo, expireDate)

                            '販売形態チェック
                            Dim prgName As String
                            Select Case usrIdx
                                Case MECH
                                    prgName = "MECH"
                                Case ACE
                                    prgName = "ACE"
                                Case DUCT
                                    prgName = "DUCT"
                                Case PIPE
                                    prgName = "PIPE"
                                Case CAPS
                                    prgName = "CAPS"
                                Case Else
                                    prgName = ""
                            End Select
                            Dim pName As String
                            Select Case pFlag
                                Case USB_Keitai_3M
                                    pName = "3ヶ月"
                                Case USB_Keitai_Rental
                                    pName = "年間レンタル"
                                Case USB_Keitai_Normal
                                    pName = "標準版"
                                Case 4
                                    pName = "年間レンタル(お助け)"
                                Case 5
                                    pName = "標準版(お助け)"
                                Case 6
                                    pName = "トライアル版"
                                Case 9
                                    pName = "その他"
                                Case Else
                                    pName = ""
                            End Select

                            ' An unknown contract-form code leaves pName empty, and that is the
                            ' signal that the field was written wrongly.
                            If pName = "" Then
                                PVT_OwnerForm.List1.Items.Add(prgName & "の販売形態が正しく書き込まれていません")
                                b1 = True
                            End If

                            'シリアルNo.チェック
                            If serialNo = "" Then
                                PVT_OwnerForm.List1.Items.Add(prgName & "のシリアルNo.が正しく書き込まれていません")
                                b1 = True
                            End If

                            '使用期限チェック
                            If expireDate < USB_DateBase Or _
                                expireDate > System.DateTime.FromOADate(USB_DateBase.ToOADate() + 65535) Then

                                ' Dates outside the base-plus-65535-days range count as wrongly
                                ' written, and that includes the 1900/01/01 value left by a failed
                                ' read.
                                PVT_OwnerForm.List1.Items.Add(prgName & "の使用期限が正しく書き込まれていません")
                                b1 = True
                            End If
                        End If
                    Next

                    ReleaseLicense()

                    ' "《OK》" is added only when no product failed a check.
                    If b1 Then
                        Exit Sub
                    End If

                    PVT_OwnerForm.List1.Items.Add(("《OK》"))
                End If
            End If
        End If

    End Sub
#End Region

#Region "REGカード(QUERY)関数"
    Public Function CheckQuery() As Boolean
        Return True
    End Function
#End Region

#Region "各ピース処理関数"
    '''<summary>
    '''USB-Keyを検索するメソッド
    '''</summary>
    '''<returns>TRUE:USB-Keyが見つかった,FALSE:GHKeyが見つからない</returns>
    '''<remarks></remarks>
    Private Function SearchKey() As Boolean
        Dim ret As Boolean = False
        Dim errCd As Short

        ' Sets the same section value as Check_Start, so the prefix and version tests below
        ' compare against it.
        PVT_SectionName = "W12910"

        Dim custCd As String
        Dim keyFlag As Short
        Dim pFlag As Short
        Dim serialNo As String
        Dim expireDate As Date

        '宣言
        Dim tFlag As Short = 0
        Dim soldevoCd As Short = 0

        '対象プログラム判断
        Dim prgKbn As Short = 2

        ' prgKbn is fixed at 2 just above, so this selects the ACE flag and code. Case 6, not 5,
        ' maps to CAPS.
        Select Case prgKbn
            Case 1
                tFlag = USB_MECHflag
                soldevoCd = MECH
            Case 2
                tFlag = USB_ACEflag
                soldevoCd = ACE
            Case 3
                tFlag = USB_DUCTflag
                soldevoCd = DUCT
            Case 4
                tFlag = USB_PIPEflag
                soldevoCd = PIPE
            Case 6
                tFlag = USB_CAPSflag
                soldevoCd = CAPS
        End Select


        If PVT_Initialized = False Then
            errCd = AccessInit()
            If errCd <> KeyNoErr Then
                GoTo Exit_Renamed
            End If
        End If

        'APAC-R3の起動時のUSBキーの状態を確認する処理
        custCd = ""
        ' Restricts the search to the selected product. A False result leaves ret False and the
        ' PVT_ fields untouched.
        If Not ReadCustCd(custCd, keyFlag, soldevoCd) Then
            GoTo Exit_Renamed
        Else
            ' The key's product flags must include this product's bit.
            If (tFlag And keyFlag) <> 0 Then              'プログラムに対資格チェック
                serialNo = ""
                ReadProgInfo(soldevoCd, pFlag, serialNo, expireDate)
                ' A zero contract form or an empty serial means the program fields were never
                ' written, so the key does not count.
                If pFlag <> 0 And serialNo <> "" Then              'シリアルナンバーセット
                    ' Same prefix and hex-version rule as the public checks. Only a key that
                    ' passes updates the PVT_ fields.
                    If Left(PVT_SectionName, 3) = Left(serialNo, 3) And Val("&H" & Mid(PVT_SectionName, 4)) <= Val("&H" & Mid(serialNo, 5, 3)) Then
                        PVT_CompanyNo.Value = custCd        'プログラムキー顧客コード + コンピュータ名セット
                        PVT_SerialNo.Value = serialNo
                        ' Extends the stored date to 23:59:59 so the limit uses the same 14-digit
                        ' layout as PVT_NowDate, and the last day stays valid until midnight.
                        PVT_TimeLimit.Value = expireDate.ToString("yyyyMMdd") & "235959"
                        ret = True
                        GoTo Exit_Renamed
                    End If
                End If
            End If
        End If

Exit_Renamed:

        SearchKey = ret
    End Function

    '''<summary>
    '''起動時にFORMが隠れる時に呼び出し,NEARCHECKが２または一時起動モードの時に
    '''メニューを最前面にし,コントロールをアクティブにする。
    '''</summary>
    '''<remarks></remarks>
    Private Sub subFormToBackground()
        Dim DocName As String
        Dim P As Integer
        Dim fr As String

        ' The section prefix picks a list of candidate form names. InStr then matches any open
        ' form whose name occurs in that list, and an unknown prefix gives an empty list that
        ' matches none.
        fr = Left(PVT_SectionName, 3)
        Select Case fr
            Case "W11", "W15" 'frmMECH
                DocName = "frmMECH : frmMECHTitle :"
            Case "W12" 'frmACE
                DocName = "frmACE : frmACETitle :"
            Case "W13" 'frmDUCT
                DocName = "frmDUCT : frmDUCTTitle :"
            Case "W14" 'frmPIPE
                DocName = "frmPIPE : frmPIPETitle :"
            Case "W16" 'frmCAPS
                DocName = "frmCAPS : frmCAPSTitle :"
            Case Else
                DocName = ""
        End Select
        ' Any error while activating a form jumps to Err_Renamed, which resumes at the exit, so a
        ' failure here is silent.
        On Error GoTo Err_Renamed
        For P = 0 To System.Windows.Forms.Application.OpenForms.Count - 1
            If InStr(DocName, System.Windows.Forms.Application.OpenForms.Item(P).Name) <> 0 And _
            System.Windows.Forms.Application.OpenForms.Item(P).Visible Then
                System.Windows.Forms.Application.OpenForms.Item(P).Activate()
                System.Windows.Forms.Application.OpenForms.Item(P).BringToFront()
                ' Only the first visible matching form is activated and brought to the front.
                Exit For
            End If
        Next
Exit_Renamed:
        Exit Sub
Err_Renamed:
        Resume Exit_Renamed
    End Sub
#End Region

#Region "レジストリ操作関数"
    Public Function ReadUSBSerial(ByRef usbSerial As String) As Boolean
        usbSerial = ""
        ReadUSBSerial = False

        'USB-Keyのセッション開始
        Dim errCd As Short
        If Not PVT_Initialized Then
            errCd = AccessInit()
            If errCd <> KeyNoErr Then
                GoTo Exit_Renamed
            End If
        End If

        Dim prgIdx As Short
        ' Tries each product code in order and keeps the update serial of the first match.
        For prgIdx = 1 To CAPS
            ReadUSBSerial = ReadLicenseCode(prgIdx, Nothing, 0, 0, Nothing, Nothing, usbSerial)
            If ReadUSBSerial Then
                Exit For
            End If
        Next

        ' Right keeps the last four characters; a shorter or empty serial stays as it is. The
        ' result is True once this point is reached, whether or not any key matched.
        usbSerial = Right(usbSerial, 4)
        ReadUSBSerial = True

Exit_Renamed:

    End Function
#End Region

    '*** USBアップデート時に保護を一時的に解除するファイルをチェックする ***
    Public Function CheckProtectThroughMode() As Boolean
        Dim FileName As String
        Dim ProtectThroughfile As String
        Dim i As Short
        Dim Ret As Boolean

        '初期化
        Ret = False

        'ファイルが読み込み専用/隠しにセットされているか
        ProtectThroughfile = "\Througt.dat"

        '実行ファイルのある場所を取得
        FileName = My.Application.Info.DirectoryPath & ProtectThroughfile
        ' Dir with these attributes also finds normal files, so the attribute value is checked
        ' exactly below.
        If Dir(FileName, FileAttribute.ReadOnly Or FileAttribute.Hidden) <> "" Then

            ' Masking with 63 keeps the low six attribute bits. Only ReadOnly (1) plus Hidden (2),
            ' giving 3, passes, so a file that also has the Archive bit (32) gives 35 and is
            ' rejected.
            i = GetAttr(FileName) And 63
            If i = 3 Then
                Ret = True
            End If
        End If

        CheckProtectThroughMode = Ret
    End Function

End Class
