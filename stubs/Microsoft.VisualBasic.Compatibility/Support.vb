' Stand-in for Microsoft.VisualBasic.Compatibility.VB6 (the VB6 upgrade helpers), which is not on Mono.
' Only the members the program calls: Format and ShowForm.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    <HideModuleName()>
    Public Module Support

        ''' <summary>VB6 Format: handed on to Microsoft.VisualBasic.Strings.Format. For a date, VB6's
        ''' "m" (month, minute only right after "h"), "n" (minute) and "h" (24-hour unless AM/PM)
        ''' become .NET's "M", "m" and "H".</summary>
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            If TypeOf Expression Is Date Then
                Dim sb As New Text.StringBuilder()
                Dim afterHour As Boolean = False
                Dim hour24 As Boolean = Not Style.ToUpperInvariant().Contains("AM/PM")
                For Each c As Char In Style
                    Select Case c
                        Case "m"c : sb.Append(If(afterHour, "m"c, "M"c))
                        Case "n"c : sb.Append("m"c)
                        Case "h"c, "H"c : sb.Append(If(hour24, "H"c, "h"c))
                        Case Else : sb.Append(c)
                    End Select
                    If c = "h"c OrElse c = "H"c Then
                        afterHour = True
                    ElseIf c <> "m"c AndAlso c <> ":"c Then
                        afterHour = False
                    End If
                Next
                Style = sb.ToString()
            End If
            Return Strings.Format(Expression, Style)
        End Function

        ''' <summary>VB6 Form.Show: modal when Modal is 1 (vbModal), else modeless; with the owner form.</summary>
        Public Sub ShowForm(ByVal Form As Form, Optional ByVal Modal As Integer = 0, Optional ByVal OwnerForm As Object = Nothing)
            If Modal = 1 Then
                Form.ShowDialog(CType(OwnerForm, IWin32Window))
            Else
                Form.Show(CType(OwnerForm, IWin32Window))
            End If
        End Sub

    End Module

End Namespace
