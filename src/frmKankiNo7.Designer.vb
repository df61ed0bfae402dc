<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKankiNo7
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        IsInitializing = True
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        '初期化とデータの移動を行うため、最後に初期化処理を行う
        IsInitializing = False

        'このフォームを最前曲に表示する
        Me.MdiParent = frmACE
        frmACE.Show()
    End Sub
    'フォームは Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _txtt_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtt_0 As System.Windows.Forms.TextBox
    Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_3 As System.Windows.Forms.PictureBox
    Public WithEvents _txtV_1 As System.Windows.Forms.TextBox
    Public WithEvents _lblV_1 As System.Windows.Forms.Label
    Public WithEvents _lblKNo6_14 As System.Windows.Forms.Label
    Public WithEvents _lblKNo6_13 As System.Windows.Forms.Label
    Public WithEvents _fraV_1 As System.Windows.Forms.GroupBox
    Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_4 As System.Windows.Forms.PictureBox
    Public WithEvents _txtV_0 As System.Windows.Forms.TextBox
    Public WithEvents _lblKNo6_11 As System.Windows.Forms.Label
    Friend WithEvents spdTable As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdTable_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public lblV(1) As System.Windows.Forms.Label
    Public picUNIT(6) As System.Windows.Forms.PictureBox
    Public optCalcKind(4) As System.Windows.Forms.RadioButton
    Public txtV(1) As System.Windows.Forms.TextBox
    Public txtt(1) As System.Windows.Forms.TextBox
    Public fraV(1) As System.Windows.Forms.GroupBox
    Private FrmActivateFlag As Short
    Private RoomRec_Renamed As typAcr.RoomConditionRec
    Private wkRoomRec As typAcr.RoomConditionRec
    Private KEISANREC(5) As typAcv.VclRec
    Private rs As Short
    Private wkKEISANREC(4) As typAcv.VclRec
    Private Ond As typAcv.VclRec
    Private DH2(4) As Integer
    Private DQ1(4) As Integer
    Private KIKIMAX As Short
    Private KIKISU As Short
    Private PVT_bmp(6) As Bitmap
    Private IsInitializing As Boolean
    Private PVTDPIResize As Boolean = False
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> _
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> _
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function
#End Region '"Windows フォーム デザイナで生成されたコード

End Class
