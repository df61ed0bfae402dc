' Presents license checking to the rest of the program and delegates each key operation to the
' shared GBLUSBProtectCls object. Check_Start sets the license mode: 1 when the
' protection-through-mode check passes, 2 when a USB key check succeeds, and 0 for trial. It also
' copies the company number, serial number and time limit from the shared object. Until
' Check_Start sets mode 2, Check_Key returns True without consulting the key. In mode 2, Check_Key
' refreshes those copies together with the application's used date and serial number. OwnerForm is
' stored here, forwarded to the shared object, and sent again before each key attempt.
Option Strict Off
Option Explicit On

Class ProtectWrapper
    '----------------------------------------------------------------
    ' このクラスはAPI互換の為にある
    '----------------------------------------------------------------

    '--- For API Compatibility  ↓ -----------------------------------
    Private Const USB_KEY_MODE As Short = 2
    ''' <summary>
    ''' Stays 0 until Check_Start sets it, and remains 0 when the user falls back to trial.
    ''' </summary>
    Private PVT_LicenseMode As Short
    Private PVT_SectionName As String
    Private PVTtrial As Boolean
    ''' <summary>
    ''' Fixed-length holders for values copied from GBLUSBProtectCls; the two dates use the
    ''' yyyyMMddHHmmss form.
    ''' </summary>
    Private PVT_NowDate As tFixedLengthString = New tFixedLengthString(16)
    Private PVT_SerialNo As tFixedLengthString = New tFixedLengthString(15)
    Private PVT_CompanyNo As tFixedLengthString = New tFixedLengthString(10)
    Private PVT_TimeLimit As tFixedLengthString = New tFixedLengthString(16)
    Private PVT_OwnerForm As Object

    Private Sub Class_Initialize_Renamed()

        PVT_NowDate.Value = Date.Now.ToString("yyyyMMddHHmmss")
        ' The default time limit is one month after today at midnight, used until Check_Start or
        ' Check_Key overwrites it with the key's value.
        Dim definDate As Date = DateAdd(DateInterval.Month, CDbl(1), Today)
        PVT_TimeLimit.Value = definDate.ToString("yyyyMMddHHmmss")

        ' An empty section name gives subFormToBackground an empty form list, so it raises no
        ' form.
        PVT_SectionName = ""
    End Sub
    Public Sub New()
        MyBase.New()
        Class_Initialize_Renamed()
    End Sub
    ReadOnly Property trial() As Boolean        '開始時体験版か？
        Get
            trial = PVTtrial
        End Get
    End Property
    Public Function Check_Start() As Boolean
        'ライセンス保護の開始チェック                             ＜開始呼び出し＞
        Dim checkResult As Boolean
        checkResult = False

        PVT_LicenseMode = 0
        ' Trial is assumed until one of the checks succeeds.
        PVTtrial = True

        If GBLUSBProtectCls.CheckProtectThroughMode Then
            PVTtrial = False
            PVT_LicenseMode = 1
            PVT_CompanyNo.Value = GBLUSBProtectCls.CompanyNo
            PVT_SerialNo.Value = GBLUSBProtectCls.SerialNo
            PVT_TimeLimit.Value = GBLUSBProtectCls.TimeLimit

            checkResult = True
        Else

            ' Repeats until a key is found or the user picks Cancel. OK simply retries the check,
            ' so there is no limit on attempts.
            Do
                ' The stored owner form is sent again before every attempt.
                GBLUSBProtectCls.OwnerForm = PVT_OwnerForm
                If GBLUSBProtectCls.Check_Start(1) Then
                    PVT_LicenseMode = 2
                    PVT_CompanyNo.Value = GBLUSBProtectCls.CompanyNo
                    PVT_SerialNo.Value = GBLUSBProtectCls.SerialNo
                    PVT_TimeLimit.Value = GBLUSBProtectCls.TimeLimit
                    checkResult = True
                    PVTtrial = False
                    Exit Do
                Else
                    '--- Temporary code ------------------------------------------
                    Call subFormToBackground()
                    '--- Temporary code end ------------------------------------------
                    If MsgBox("USBキーが見つかりません。" & ControlChars.Cr &
                              "USBキーを挿入して[OK]をクリックしてください。" & ControlChars.Cr & ControlChars.Cr &
                              "[ｷｬﾝｾﾙ]すると体験版として起動します。",
                        MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.Critical,
                        My.Application.Info.ProductName) = MsgBoxResult.Cancel Then
                        ' Cancel leaves mode 0 and trial True, and the function returns False.
                        Exit Do
                    End If
                End If
            Loop
        End If

        Check_Start = checkResult
    End Function

    Public Sub Check_End()
        '終了呼び出し＞
        If PVT_LicenseMode = 1 Then
            'シリアル保護
        Else
            'USBキー
        End If
    End Sub
    ''' <summary>
    ''' Raises the first visible open form whose name occurs within the list chosen by the first
    ''' three characters of PVT_SectionName. An unknown prefix gives an empty list, and InStr on an
    ''' empty list matches no name.
    ''' </summary>
    Private Sub subFormToBackground()
        Dim i As Short
        Dim strFrmName As String = ""
        Dim strName As String
        strFrmName = Left(PVT_SectionName, 3)

        Select Case strFrmName
            Case "W11", "W15"
                strFrmName = "frmMECH : frmMECHTitle :"
            Case "W12"
                strFrmName = "frmACE : frmACETitle :"
            Case "W13"
                strFrmName = "frmDUCT : frmDUCTTitle :"
            Case "W14"
                strFrmName = "frmPIPE : frmPIPETitle :"
            Case Else
                strFrmName = ""
        End Select

        ' Any error during the search jumps to Error_ and is discarded, so this helper never
        ' raises to Check_Start.
        On Error GoTo Error_
        For i = 0 To System.Windows.Forms.Application.OpenForms.Count - 1
            strName = System.Windows.Forms.Application.OpenForms.Item(i).Name
            If InStr(strFrmName, strName) <> 0& And
                                 System.Windows.Forms.Application.OpenForms.Item(i).Visible = True Then
                System.Windows.Forms.Application.OpenForms.Item(i).Activate()
                System.Windows.Forms.Application.OpenForms.Item(i).BringToFront()
                Exit For
            End If
        Next i
Exit_:
        Exit Sub
Error_:
        Resume Exit_
    End Sub

    ReadOnly Property LicenseMode() As Short    'ライセンス管理方法
        Get
            LicenseMode = PVT_LicenseMode
        End Get
    End Property

    ''' <summary>
    ''' The constant 2, equal to the license mode Check_Start sets when a USB key is found.
    ''' </summary>
    ReadOnly Property UsbMode() As Short
        Get
            UsbMode = USB_KEY_MODE
        End Get
    End Property

    ReadOnly Property CompanyNo() As Object
        Get
            CompanyNo = PVT_CompanyNo.Value
        End Get
    End Property

    ReadOnly Property SerialNo() As String
        Get
            SerialNo = PVT_SerialNo.Value
        End Get
    End Property

    ReadOnly Property TimeLimit() As Object
        Get
            TimeLimit = PVT_TimeLimit.Value
        End Get
    End Property
    ReadOnly Property NowDate() As Object
        Get
            NowDate = PVT_NowDate.Value
        End Get
    End Property
    WriteOnly Property OwnerForm() As Object
        Set(ByVal Value As Object)
            Dim reVal As Boolean
            ' The value is kept for Check_Start's retry loop and also forwarded to the shared
            ' object immediately.
            PVT_OwnerForm = Value
            reVal = True
            GBLUSBProtectCls.OwnerForm = Value

        End Set

    End Property
    Public Function Check_Key() As Boolean
        Dim validKey As Boolean

        validKey = True

        '----シリアル保護を行わない場合は、ファンクション内を全てコメントアウト----
        '------------------------------------------------------------------------

        If PVT_LicenseMode = 2 Then        'USBキーでライセンス管理
            ' Only USB mode re-reads the key; other modes return True and leave all copies as they
            ' are.
            validKey = GBLUSBProtectCls.Check_Key
            If validKey Then
                PVT_CompanyNo.Value = GBLUSBProtectCls.CompanyNo
                PVT_SerialNo.Value = GBLUSBProtectCls.SerialNo
                PVT_TimeLimit.Value = GBLUSBProtectCls.TimeLimit

                ' The first 8 characters of the time limit, its yyyyMMdd part, become the
                ' application's used date.
                GBL_Appli.UsedDate = Left(PVT_TimeLimit.Value, 8)
                GBL_Appli.SerialNo = PVT_SerialNo.Value
            End If
        End If
        Check_Key = validKey
    End Function
    Public Function InitializeKey() As Boolean
        Dim comResult As Boolean = True
        InitializeKey = GBLUSBProtectCls.InitializeKey
    End Function
    Public Sub dispKeyInf(ByRef intMode As Short)
        Dim validKey As Boolean
        validKey = True
        ' The extra parentheses pass intMode by value, so the shared object cannot change the
        ' caller's variable despite the ByRef parameter.
        GBLUSBProtectCls.dispKeyInf((intMode))
    End Sub
    Public Sub checkKeyInf(ByRef intMode As Short)
        Dim validKey As Boolean
        validKey = True
        ' Passed by value for the same reason as in dispKeyInf.
        GBLUSBProtectCls.checkKeyInf((intMode))
    End Sub

    Public Function WriteSerial(ByRef custCd As String, ByRef soldevoCd As Short, ByRef keitaiCd As Short,
        ByRef SerialNo As String, ByRef expireDate As String, ByRef usbSerial As String) As Boolean

        Dim validKey As Boolean
        validKey = True

        WriteSerial = GBLUSBProtectCls.WriteSerial(custCd, soldevoCd, keitaiCd, SerialNo, expireDate, usbSerial)

    End Function

    Public Function ReadUSBSerial(ByRef usbSerial As String) As Boolean
        Dim validKey As Boolean
        validKey = True
        ReadUSBSerial = GBLUSBProtectCls.ReadUSBSerial(usbSerial)
    End Function
End Class
