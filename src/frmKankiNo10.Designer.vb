<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKankiNo10
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナによって生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        IsInitializing = True
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
        IsInitializing = False 'add-end 2008/09/04  %insert
        Me.MdiParent = frmACE
        frmACE.Show()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents _picUNIT_6 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_5 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_4 As System.Windows.Forms.PictureBox
    Public WithEvents _txtt_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtt_0 As System.Windows.Forms.TextBox
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_3 As System.Windows.Forms.PictureBox
    Public WithEvents _txtV_1 As System.Windows.Forms.TextBox
    Public WithEvents _lblV_1 As System.Windows.Forms.Label
    Public WithEvents _lblKNo6_14 As System.Windows.Forms.Label
    Public WithEvents _lblKNo6_13 As System.Windows.Forms.Label
    'UPGRADE_NOTE: fraV はフレーム コントロールのコントロール配列に更新されました。 詳細およびサポートされるプロパティについては、次をクリックしてください: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A1BA9E00-8DCB-4D01-ACA7-72C45FC6FEBC"'
    Public WithEvents _fraV_1 As System.Windows.Forms.GroupBox
    Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
    Public WithEvents _txtV_0 As System.Windows.Forms.TextBox
    Public WithEvents _lblKNo6_11 As System.Windows.Forms.Label
    Public WithEvents _lblKNo6_12 As System.Windows.Forms.Label
    Public WithEvents _lblV_0 As System.Windows.Forms.Label
    'UPGRADE_NOTE: fraV はフレーム コントロールのコントロール配列に更新されました。 詳細およびサポートされるプロパティについては、次をクリックしてください: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A1BA9E00-8DCB-4D01-ACA7-72C45FC6FEBC"'
    Public WithEvents _fraV_0 As System.Windows.Forms.GroupBox
    Public WithEvents _picUNIT_7 As System.Windows.Forms.PictureBox
    Public WithEvents _cmdREF_0 As System.Windows.Forms.Button
    Public WithEvents _lblKNo10_3 As System.Windows.Forms.Label
    Public WithEvents _lblKNo10_0 As System.Windows.Forms.Label
    Public WithEvents _lblKNo10_6 As System.Windows.Forms.Label
    Public WithEvents _lblKNo10_2 As System.Windows.Forms.Label
    Public WithEvents _linKNo7_6 As System.Windows.Forms.Label
    Public WithEvents _lblKNo10_8 As System.Windows.Forms.Label
    Public WithEvents _lblKNo10_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    'UPGRADE_NOTE: Label1 はコントロール配列 Label1 に更新されました。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="点線"'
    Friend WithEvents spdTable As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdTable_Sheet1 As FarPoint.Win.Spread.SheetView
    Public cmdREF(0) As System.Windows.Forms.Button
    Public lblV(1) As System.Windows.Forms.Label
    Public picUNIT(7) As System.Windows.Forms.PictureBox
    Public txtV(1) As System.Windows.Forms.TextBox
    'UPGRADE_NOTE: txtt はコントロール配列 txtt に更新されました。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="E9E157F7-EF0C-4765-8D4D-A772A13FEDC2"'
    Public txtt(1) As System.Windows.Forms.TextBox
    Public fraV(1) As System.Windows.Forms.GroupBox
#End Region

    Private FrmActivateFlag As Short
    Private RoomRec_Renamed As typAcr.RoomConditionRec
    Private wkRoomRec As typAcr.RoomConditionRec
    Private KEISANREC(5) As typAcv.VclRec
    Private rs As Short
    Private wkKEISANREC(4) As typAcv.VclRec
    Private Ond As typAcv.VclRec
    Private KIKIMAX As Short
    Private KIKISU As Short
    Private PVT_bmp(7) As System.Drawing.Bitmap
    Private IsInitializing As Boolean
    Private PVTDPIResize As Boolean = False

    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)>
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)>
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function
End Class
