' Checks a web-hosted XML file for a newer release of the program and reports the result in a
' message box. gblVersionCheck downloads and parses the file and finds the Program entry whose ID
' comes from gcGetKindOfSOLDEVOName. It then cleans the version text and compares its minor and
' build parts with those of the running application. If the remote release is newer, it offers to
' open the download page in the browser.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module VersionCheck
    ''' <summary>
    ''' Returns False only when an exception occurs during download, parsing or lookup, after
    ''' showing a failure message. Otherwise it returns True, whether or not an update was found.
    ''' </summary>
    Public Function gblVersionCheck(ByRef poForm As System.Windows.Forms.Form, ByVal piKind_Of_SOLDEVO As Short) As Boolean
        Dim rtc As Boolean

        Dim psURL As String
        Dim ps_Version_Now As String
        Dim piNum As Short
        Dim piLength As Short
        Dim piRet As Short
        Dim pbUpdate_Flag As Boolean
        Dim pbAvailable_Flag As Boolean
        Dim piFirstPeriod As Short
        Dim piSecondPeriod As Short
        Dim psMajor As String
        Dim psMinor As String
        Dim psBuild As String
        Dim poReq As System.Net.HttpWebRequest
        Dim poRes As System.Net.HttpWebResponse = Nothing
        Dim pStream As System.IO.Stream = Nothing

        rtc = True
        poForm.Cursor = Cursors.WaitCursor
        Try
            poReq = Net.WebRequest.Create("https://www.vendor.example/apac/update/version_r3.xml")

            poRes = poReq.GetResponse()

            pStream = poRes.GetResponseStream()

            Dim pXmlDoc As New System.Xml.XmlDocument
            ' With no resolver, Load does not fetch external DTDs or entities that the downloaded
            ' document refers to.
            pXmlDoc.XmlResolver = Nothing

            pXmlDoc.Load(pStream)

            Dim pNodes As System.Xml.XmlNode

            pNodes = pXmlDoc.SelectSingleNode("VersionInfo")

            ps_Version_Now = ""

            ' Always matches the Program element whose ID is "ACE", whatever piKind_Of_SOLDEVO holds.
            psURL = gcGetKindOfSOLDEVOName(2)

            Dim xe As System.Xml.XmlElement

            For Each xe In pNodes.ChildNodes
                If xe.Name = "Program" Then
                    If xe.Attributes("ID").Value = psURL Then
                        ps_Version_Now = VB.Trim(xe.SelectSingleNode("Version").InnerText)
                        Exit For
                    End If
                End If
            Next
            piLength = Len(ps_Version_Now)

            ' Trailing tabs are cut first, and the loop below then keeps only the text after the
            ' last remaining tab. Example: "abc" + tab + "2.5.103" + tab becomes "2.5.103".
            For piNum = piLength To 1 Step -1
                If Mid(ps_Version_Now, piNum, 1) <> vbTab Then
                    ps_Version_Now = Mid(ps_Version_Now, 1, piNum)

                    Exit For
                End If
            Next piNum

            piRet = InStr(ps_Version_Now, vbTab)

            Do While piRet > 0
                ps_Version_Now = Mid(ps_Version_Now, piRet + 1)

                piRet = InStr(ps_Version_Now, vbTab)
            Loop

            pbUpdate_Flag = False
            pbAvailable_Flag = True

            If ps_Version_Now <> "" Then
                piFirstPeriod = InStr(ps_Version_Now, ".")

                piSecondPeriod = InStr(piFirstPeriod + 1, ps_Version_Now, ".")

                ' An update can be flagged only if the text has two periods with at least one
                ' character between them. If it does not, or if no version was found, the
                ' up-to-date message is shown. The major part is never compared. Example: remote
                ' 2.5.103 against local minor 5 and build 100 flags an update because 103 > 100,
                ' and remote 2.6.0 flags one from the minor part alone.
                If piFirstPeriod > 0 And piSecondPeriod > piFirstPeriod + 1 Then
                    Call GBL_Appli.GetVersionSeparate(psMajor, psMinor, psBuild)

                    If Val(Mid(ps_Version_Now, piFirstPeriod + 1, piSecondPeriod - piFirstPeriod - 1)) > Val(psMinor) Then
                        pbUpdate_Flag = True
                    ElseIf Val(Mid(ps_Version_Now, piFirstPeriod + 1, piSecondPeriod - piFirstPeriod - 1)) = Val(psMinor) Then
                        If Val(Mid(ps_Version_Now, piSecondPeriod + 1)) > Val(psBuild) Then
                            pbUpdate_Flag = True
                        End If
                    End If

                    pbAvailable_Flag = False
                End If
            End If

            poForm.Cursor = Cursors.Default

            If pbUpdate_Flag = True Then
                If MsgBox("このプログラムより新しいバージョンがリリースされています。" & vbCrLf & "アップデートプログラムをダウンロードしますか?" & vbCrLf & "　最新バージョン番号: " & ps_Version_Now, MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, My.Application.Info.ProductName) = MsgBoxResult.Yes Then
                    System.Diagnostics.Process.Start("https://www.vendor.example/apac/update/update_r3.html")
                End If
            Else
                MsgBox("このプログラムは最新バージョンです", MsgBoxStyle.OkOnly, My.Application.Info.ProductName)
            End If
        Catch ex As Exception
            poForm.Cursor = Cursors.Default

            MsgBox("最新バージョンの確認ができませんでした。", MsgBoxStyle.OkOnly, My.Application.Info.ProductName)

            rtc = False
        Finally
            Try
                ' pStream and poRes stay Nothing if the request fails early, and the inner Try
                ' blocks absorb the exception that Close then raises.
                pStream.Close()
            Catch ex As Exception

            End Try
            Try
                poRes.Close()
            Catch ex As Exception

            End Try
        End Try
        Return rtc
    End Function
    ''' <summary>
    ''' Maps a product number to the ID attribute value matched in the XML. Values other than 1, 2,
    ''' 3, 4 and 6, such as 5, leave the result as Nothing.
    ''' </summary>
    Public Function gcGetKindOfSOLDEVOName(ByVal piKind_Of_SOLDEVO As Short) As String
        Dim LcKindOfSOLDEVOName As String

        Select Case piKind_Of_SOLDEVO
            Case 1

                LcKindOfSOLDEVOName = "MECH"

            Case 2

                LcKindOfSOLDEVOName = "ACE"

            Case 3

                LcKindOfSOLDEVOName = "DUCT"

            Case 4

                LcKindOfSOLDEVOName = "PIPE"

            Case 6

                LcKindOfSOLDEVOName = "CAPS"

        End Select

        gcGetKindOfSOLDEVOName = LcKindOfSOLDEVOName

    End Function
End Module
