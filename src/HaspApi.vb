' Wraps the Aladdin.HASP library for one protection key at a time. A Login variant builds a Hasp
' for a feature and logs in with the vendor code under an XML scope, then hands back the live
' object or Nothing. Callers pass that object to Read, Write, ReadWritePos or SessionInfo, which
' return early without a logged-in session, and end with Logout. The key lists, GetInfo,
' getC2Vinfo and updateV2C use static library calls and need no session. Every status goes to
' ReportStatus, whose body is empty, so failures show only as Nothing, 0, -1 or an empty set.
Imports Aladdin.HASP
Imports System.IO

''' <summary>
''' hasp関数
''' </summary>
''' <remarks></remarks>
Public Class HaspApi
    Private Const vendorCode As String = "VENDOR_CODE_PLACEHOLDER"

    ' hasp Key 問い合わせscope（クレジットカードサイズ）
    Public Const KeyIdScope As String =
        "<?xml version=""1.0"" encoding=""UTF-8"" ?>" +
        "<haspscope>" +
           "<hasp id = ""{0}"" />" +
        "</haspscope>"

    ' hasp Product 問い合わせscope（操作マニュアルシート）
    Public Const ProductScope As String =
        "<?xml version=""1.0"" encoding=""UTF-8"" ?>" +
        "<haspscope>" +
           "<hasp id = ""{0}"" />" +
        "</haspscope>"

    ' hasp HL問い合わせscope（SeatReservationキー）
    Public Const HLOnlyScope As String =
        "<?xml version=""1.0"" encoding=""UTF-8"" ?>" +
        "<haspscope>" +
           "<hasp type=""HASP-HL"" />" +
        "</haspscope>"

    ' ローカルマシンの、ライセンスマネージャーに接続できるか？
    Public Const localScope As String =
        "<?xml version=""1.0"" encoding=""UTF-8"" ?>" +
        "<haspscope>" +
        "<license_manager hostname =""localhost"" />" +
        "</haspscope>"

    ' 接続できるすべてのキーを表示
    Public Const defaultScope As String =
     "<?xml version=""1.0"" encoding=""UTF-8"" ?>" +
     "<haspscope/>"

    ''' <summary>
    ''' hasp検索
    ''' </summary>
    ''' <param name="feature"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Login(ByVal feature As Aladdin.HASP.HaspFeature) As Aladdin.HASP.Hasp
        Dim hasp1 As New Hasp(feature)
        ' HLOnlyScope limits the search to keys of type HASP-HL, so a key of another type is not
        ' considered even if it holds the feature.
        Dim status As HaspStatus = hasp1.Login(vendorCode, HLOnlyScope)
        ReportStatus(status)

        ' IIf returns Object, which is converted back to Hasp on return; a failed login yields
        ' Nothing, which callers must test before Read or Write.
        Login = IIf(hasp1.IsLoggedIn(), hasp1, Nothing)

    End Function

    ''' <summary>
    ''' hasp検索Key_ID指定
    ''' </summary>
    ''' <param name="feature"></param>
    ''' <param name="keyId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function LoginKeyId(ByVal feature As Aladdin.HASP.HaspFeature, ByVal keyId As Integer) As Aladdin.HASP.Hasp
        Dim hasp1 As New Hasp(feature)
        ' Fills {0} with the number: keyId 12345 gives <hasp id = "12345" />, so only the key with
        ' that id is considered.
        Dim scope As String = String.Format(KeyIdScope, keyId)
        Dim status As HaspStatus = hasp1.Login(vendorCode, scope)
        ReportStatus(status)

        LoginKeyId = IIf(hasp1.IsLoggedIn(), hasp1, Nothing)

    End Function

    ''' <summary>
    ''' hasp検索PRODUCT_ID指定
    ''' </summary>
    ''' <param name="feature"></param>
    ''' <param name="productId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function LoginProduct(ByVal feature As Aladdin.HASP.HaspFeature, ByVal productId As Integer) As Aladdin.HASP.Hasp
        Dim hasp1 As New Hasp(feature)
        ' ProductScope has the same text as KeyIdScope, so productId is placed in the hasp id
        ' attribute exactly as a key id would be.
        Dim scope As String = String.Format(ProductScope, productId)
        Dim status As HaspStatus = hasp1.Login(vendorCode, scope)
        ReportStatus(status)

        LoginProduct = IIf(hasp1.IsLoggedIn(), hasp1, Nothing)

    End Function

    ''' <summary>
    ''' hasp検索終了
    ''' </summary>
    ''' <param name="hasp"></param>
    ''' <remarks></remarks>
    Public Sub Logout(ByRef hasp As Aladdin.HASP.Hasp)
        ' A Nothing or already logged-out object returns without being touched, so a second Logout
        ' on the same variable does nothing.
        If hasp Is Nothing OrElse hasp.IsLoggedIn() = False Then
            Return
        End If

        Dim status As HaspStatus = hasp.Logout()
        ReportStatus(status)
        ' Dispose follows Logout whatever its status, and the ByRef parameter clears the caller's
        ' own variable so the disposed object cannot be reused through it.
        hasp.Dispose()
        hasp = Nothing
    End Sub

    ''' <summary>
    ''' hasp読込処理
    ''' </summary>
    ''' <param name="hasp"></param>
    ''' <param name="fileId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Read(ByVal hasp As Aladdin.HASP.Hasp, ByVal fileId As Aladdin.HASP.HaspFileId) As Byte()
        ' Every failure path below returns Nothing, so a caller cannot tell a missing session from
        ' a failed size query or read.
        If hasp Is Nothing OrElse hasp.IsLoggedIn() = False Then
            Return Nothing
        End If

        Dim file As HaspFile = hasp.GetFile(fileId)
        If file.IsLoggedIn() = False Then
            Return Nothing
        End If

        Dim size As Integer = 0
        Dim status As HaspStatus = file.FileSize(size)
        ReportStatus(status)
        If status <> HaspStatus.StatusOk Then
            Return Nothing
        End If

        ' VB array bounds are upper indexes, so New Byte(size) has size + 1 elements: for size 16
        ' the read fills indexes 0 to 15 and index 16 stays 0, making the result one byte longer
        ' than the file.
        Dim readBuffer As Byte() = New Byte(size) {}

        status = file.Read(readBuffer, 0, size)
        ReportStatus(status)
        If status <> HaspStatus.StatusOk Then
            Return Nothing
        End If

        Return readBuffer

    End Function

    ''' <summary>
    ''' Enterpriseキーが必要 還りを案内するための1に書込・・・なくてもいい
    ''' </summary>
    ''' <param name="hasp"></param>
    ''' <param name="writeBuffer"></param>
    ''' <param name="fileId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Write(ByVal hasp As Aladdin.HASP.Hasp, ByVal writeBuffer As Byte(), Optional ByVal fileId As HaspFileId = HaspFileId.ReadWrite) As Integer
        ' Returns 0 without a session, -1 when the file cannot be opened or the write fails, and
        ' otherwise writeBuffer.Length, the count written from offset 0.
        If hasp Is Nothing OrElse hasp.IsLoggedIn() = False Then
            Return 0
        End If

        Dim file As HaspFile = hasp.GetFile(fileId)
        If file.IsLoggedIn() = False Then
            Return -1
        End If

        Dim status As HaspStatus = file.Write(writeBuffer, 0, writeBuffer.Length)
        ReportStatus(status)
        If status <> HaspStatus.StatusOk Then
            Return -1
        End If

        Return writeBuffer.Length

    End Function

    ''' <summary>
    ''' Enterpriseキーが必要 還りを案内するためのファイルリード・・・なくてもいい
    ''' </summary>
    ''' <param name="hasp"></param>
    ''' <param name="fileId"></param>
    ''' <remarks>
    ''' 還り日付をアップデートする
    ''' </remarks>
    Public Sub ReadWritePos(ByVal hasp As Aladdin.HASP.Hasp, ByVal fileId As Aladdin.HASP.HaspFileId)
        If hasp Is Nothing OrElse hasp.IsLoggedIn() = False Then
            Return
        End If

        Dim file As HaspFile = hasp.GetFile(fileId)
        If file.IsLoggedIn() = False Then
            Return
        End If

        Dim size As Integer = 0
        Dim status As HaspStatus = file.FileSize(size)
        ReportStatus(status)
        If status <> HaspStatus.StatusOk Then
            Return
        End If

        ' TypeSize(size.GetType()) is subtracted from the file size to reach the last
        ' Integer-sized slot; if it reports 4, a 112-byte file gives FilePos 108.
        file.FilePos = size - HaspFile.TypeSize(size.GetType())

        Dim value As Integer = 0
        status = file.Read(value)
        ReportStatus(status)
        If status <> HaspStatus.StatusOk Then
            Return
        End If

        ' Writes Integer.MaxValue, 2147483647, in place of the saved value; a failed status here
        ' ends the method before the restoring step.
        status = file.Write(Integer.MaxValue)
        ReportStatus(status)
        If status <> HaspStatus.StatusOk Then
            Return
        End If

        ' Reads once more into a separate variable, then writes the saved value back as the last
        ' step, with that write's status not passed to ReportStatus.
        Dim invalid As Integer = 0
        status = file.Read(invalid)
        ReportStatus(status)
        file.Write((value))    ' 正しい値を再度書き込む

    End Sub

    ''' <summary>
    ''' 更新用シリアル取得（複数キーの場合１番目のキーの値）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getC2Vinfo() As String
        Dim C2Vinfo As String = Nothing

        ' Any exception from the library is caught and dropped, so the method then returns
        ' Nothing.
        Try
            Dim c2v As String = Hasp.UpdateInfo
            ' UpdateInfo is passed as the format, so the result is the update-information (C2V)
            ' text for keys in HLOnlyScope; the status is not checked before it is returned.
            Dim status As HaspStatus = Hasp.GetInfo(HLOnlyScope, c2v, vendorCode, C2Vinfo)
            ReportStatus(status)

        Catch ex As Exception
        End Try

        Return C2Vinfo
    End Function

    ''' <summary>
    ''' V2Cファイルでキーを更新する
    ''' </summary>
    ''' <param name="v2c"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function updateV2C(ByVal v2c As String) As Boolean
        Dim v2c_info As String = Nothing
        ' The update status only reaches ReportStatus; True is returned in every case, so a caller
        ' cannot learn of a failed update from the result.
        Dim status As HaspStatus = Hasp.Update(v2c, v2c_info)
        ReportStatus(status)

        Return True
    End Function

    ''' <summary>
    ''' ハスプキーに登録されているキーを一覧にする
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetKeyId() As HashSet(Of Integer)
        Dim Ids As New HashSet(Of Integer)()

        Dim get_info As String = Nothing
        ' The format asks for each key's id and type and the id of each of its features, nested
        ' under a hasp_info root.
        Dim status As HaspStatus = Hasp.GetInfo(defaultScope, "<?xml version=""1.0"" encoding=""UTF-8"" ?><haspformat root=""hasp_info""><hasp><attribute name=""id""/><attribute name=""type""/><feature><attribute name=""id""/></feature></hasp></haspformat>", vendorCode, get_info)

        ReportStatus(status)

        ' A failed query leaves the set empty rather than raising, so an empty set can mean either
        ' no keys or an error.
        If status = HaspStatus.StatusOk Then
            Dim info As XElement = XElement.Parse(get_info)

            Dim current = From item In info.Elements("hasp") Select item
            For Each item In current
                ' Convert.ToInt32 throws on an id that is not a decimal Int32, and a missing
                ' attribute throws on .Value; neither is caught here.
                Dim id As Integer = Convert.ToInt32(item.Attribute("id").Value)                 ' 属性id を取得

                ' HashSet.Add ignores a repeated id, so each key id appears once.
                Ids.Add(id)

            Next item

        End If

        Return Ids


    End Function

    ''' <summary>
    ''' ハスプキーに登録されている機能を一覧にする
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetFeatureId() As HashSet(Of Integer)
        Dim Ids As New HashSet(Of Integer)()

        Dim get_info As String = Nothing
        ' Here feature elements sit directly under the root, so the ids gathered are those of
        ' features across all keys in defaultScope, each kept once by the set.
        Dim status As HaspStatus = Hasp.GetInfo(defaultScope, "<?xml version=""1.0"" encoding=""UTF-8"" ?><haspformat root=""hasp_info""><feature><attribute name=""id""/></feature></haspformat>", vendorCode, get_info)

        ReportStatus(status)

        If status = HaspStatus.StatusOk Then
            Dim info As XElement = XElement.Parse(get_info)

            Dim current = From item In info.Elements("feature") Select item
            For Each item In current
                Dim id As Integer = Convert.ToInt32(item.Attribute("id").Value)                 ' 属性id を取得

                Ids.Add(id)

            Next item

        End If

        Return Ids

    End Function

    ''' <summary>
    ''' セッション情報を収集する
    ''' </summary>
    ''' <param name="hasp"></param>
    ''' <remarks></remarks>
    Protected Sub SessionInfo(ByVal hasp As Aladdin.HASP.Hasp)
        If hasp Is Nothing OrElse hasp.IsLoggedIn() = False Then

            Return
        End If

        Dim info As String = Nothing

        Dim status As HaspStatus = hasp.GetSessionInfo(Aladdin.HASP.Hasp.KeyInfo, info)
        ReportStatus(status)

        status = hasp.GetSessionInfo(Aladdin.HASP.Hasp.SessionInfo, info)
        ReportStatus(status)

        status = hasp.GetSessionInfo(Aladdin.HASP.Hasp.UpdateInfo, info)
        ReportStatus(status)

    End Sub

    ''' <summary>
    ''' hasp情報を収集する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetInfo() As String
        Dim retinfo As String = ""
        ' defaultScope puts no filter on keys, so the XML lists every reachable key with its id,
        ' type and each feature's id and license element.
        Dim status As HaspStatus = Hasp.GetInfo( _
            defaultScope, _
            "<?xml version=""1.0"" encoding=""UTF-8"" ?>" + _
            "<haspformat root=""hasp_info"">" + _
                "<hasp>" + _
                "<attribute name=""id""/>" + _
                "<attribute name=""type""/>" + _
                "<feature>" + _
                    "<attribute name=""id""/>" + _
                    "<element name=""license""/>" + _
                "</feature>" + _
                "</hasp>" + _
            "</haspformat>", _
            vendorCode, retinfo _
        )
        ReportStatus(status)

        ' The status is not checked, so the caller receives whatever the library placed in
        ' retinfo.
        Return retinfo
    End Function

    ''' <summary>
    ''' hasp エラーハンドラ(現在何もしていない）
    ''' </summary>
    ''' <param name="status"></param>
    ''' <remarks></remarks>
    Protected Sub ReportStatus(ByVal status As HaspStatus)
    End Sub

End Class
