' Stand-in for Aladdin.HASP (the HASP/Sentinel licence dongle API), written from the program's calls
' (HaspApi.vb, USB_Protect.vb). It finds no key, every time: Login and every query answer
' HaspNotFound, no session is ever open, and no file can be read or written. Nothing can make it pass.
Namespace Aladdin.HASP

    ''' <summary>Answers of the key API. Only StatusOk means success; this stand-in never gives it.</summary>
    Public Enum HaspStatus
        StatusOk = 0
        HaspNotFound = 7
    End Enum

    ''' <summary>The memory files of a key.</summary>
    Public Enum HaspFileId
        [ReadOnly] = &HFFF2
        ReadWrite = &HFFF1
    End Enum

    ''' <summary>A feature number to log in to.</summary>
    Public Class HaspFeature
        Private Sub New()
        End Sub

        Public Shared Function FromFeature(ByVal feature As Integer) As HaspFeature
            Return New HaspFeature()
        End Function
    End Class

    ''' <summary>A session with a key. With no key present it never logs in.</summary>
    Public Class Hasp
        Implements IDisposable

        ' Format names for GetSessionInfo / GetInfo.
        Public Const KeyInfo As String = "<haspformat format=""keyinfo""/>"
        Public Const SessionInfo As String = "<haspformat format=""sessioninfo""/>"
        Public Const UpdateInfo As String = "<haspformat format=""updateinfo""/>"

        Public Sub New(ByVal feature As HaspFeature)
        End Sub

        ''' <summary>No key is attached: the login always fails.</summary>
        Public Function Login(ByVal vendorCode As String, ByVal scope As String) As HaspStatus
            Return HaspStatus.HaspNotFound
        End Function

        Public Function Logout() As HaspStatus
            Return HaspStatus.HaspNotFound
        End Function

        Public Function IsLoggedIn() As Boolean
            Return False
        End Function

        Public Function GetFile(ByVal fileId As HaspFileId) As HaspFile
            Return New HaspFile()
        End Function

        Public Function GetSessionInfo(ByVal format As String, ByRef info As String) As HaspStatus
            info = Nothing
            Return HaspStatus.HaspNotFound
        End Function

        ''' <summary>Finds no key in any scope.</summary>
        Public Shared Function GetInfo(ByVal scope As String, ByVal format As String, ByVal vendorCode As String, ByRef info As String) As HaspStatus
            info = Nothing
            Return HaspStatus.HaspNotFound
        End Function

        Public Shared Function Update(ByVal updateData As String, ByRef ack As String) As HaspStatus
            ack = Nothing
            Return HaspStatus.HaspNotFound
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>A memory file of a key. With no session every access fails.</summary>
    Public Class HaspFile
        Public Property FilePos As Integer

        Friend Sub New()
        End Sub

        Public Function IsLoggedIn() As Boolean
            Return False
        End Function

        Public Function FileSize(ByRef size As Integer) As HaspStatus
            size = 0
            Return HaspStatus.HaspNotFound
        End Function

        Public Function Read(ByVal buffer As Byte(), ByVal offset As Integer, ByVal count As Integer) As HaspStatus
            Return HaspStatus.HaspNotFound
        End Function

        Public Function Read(ByRef value As Integer) As HaspStatus
            Return HaspStatus.HaspNotFound
        End Function

        Public Function Write(ByVal buffer As Byte(), ByVal offset As Integer, ByVal count As Integer) As HaspStatus
            Return HaspStatus.HaspNotFound
        End Function

        Public Function Write(ByVal value As Integer) As HaspStatus
            Return HaspStatus.HaspNotFound
        End Function

        Public Shared Function TypeSize(ByVal t As Type) As Integer
            Return Runtime.InteropServices.Marshal.SizeOf(t)
        End Function
    End Class

End Namespace
