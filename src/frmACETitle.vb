' Shows the startup picture in the splash form, sizes the form to the picture and moves the label
' to its bottom edge.
Option Strict On
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmACETitle
    Inherits System.Windows.Forms.Form

    Public Sub FormLoad()

        '-- カーソルをビジー（砂時計）に設定
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' The image holds the memory stream, not the file, so the file stays free.
        Picture1.Image = System.Drawing.Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(gblAce.GBL_SYSD & "ace-startup.gif")))

        Dim lngPicWidth, lngPicHeight As Integer
        Dim lngLeft, lngTop As Integer

        lngPicWidth = Picture1.Width
        lngPicHeight = Picture1.Height

        Me.Width = lngPicWidth
        Me.Height = lngPicHeight

        lngLeft = lblTaiken.Left
        ' Bottom edge minus the label height, less a DPI-scaled gap.
        lngTop = CInt(Me.ClientRectangle.Height - lblTaiken.Height - DPIUtil.GBL_DPIFactorY)
        ' Only X and Y are applied, so the zero width and height are ignored.
        lblTaiken.SetBounds(lngLeft, lngTop, 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)

    End Sub

End Class
