' Defines a designer-generated Windows Forms child window holding text boxes, labels, picture
' boxes, group boxes and two FarPoint Spread grids, plus private records and counters kept for the
' rest of the partial class. Individually declared controls whose names end in an index are paired
' with the control arrays declared below. The constructor runs InitializeComponent with
' IsInitializing set, then makes the form an MDI child of frmACE and shows that parent. Dispose
' releases the designer's component container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class frmKankiNo12
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets event handlers in other parts of the partial class attach through Handles
    ''' clauses.
    ''' </summary>
    Public WithEvents _txtt_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtt_0 As System.Windows.Forms.TextBox
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents _picUNIT_4 As System.Windows.Forms.PictureBox
    Public WithEvents txtqm As System.Windows.Forms.TextBox
    Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
    Public WithEvents _txtV_0 As System.Windows.Forms.TextBox
    Public WithEvents _lblKNo6_11 As System.Windows.Forms.Label
    Public WithEvents _lblKNo6_12 As System.Windows.Forms.Label
    Public WithEvents _lblV_0 As System.Windows.Forms.Label
    Public WithEvents _fraV_0 As System.Windows.Forms.GroupBox
    Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_3 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_5 As System.Windows.Forms.PictureBox
    Public WithEvents _txtV_1 As System.Windows.Forms.TextBox
    Public WithEvents _lblV_1 As System.Windows.Forms.Label
    Public WithEvents _lblKNo6_14 As System.Windows.Forms.Label
    Public WithEvents _lblKNo6_13 As System.Windows.Forms.Label
    Public WithEvents _fraV_1 As System.Windows.Forms.GroupBox
    Public WithEvents _lblKNo12_12 As System.Windows.Forms.Label
    Public WithEvents _lblKNo12_10 As System.Windows.Forms.Label
    Public WithEvents _lblKNo12_11 As System.Windows.Forms.Label
    Public WithEvents _lblKNo12_5 As System.Windows.Forms.Label
    Public WithEvents _lblKNo12_6 As System.Windows.Forms.Label
    Public WithEvents _lblKNo12_7 As System.Windows.Forms.Label
    Public WithEvents _lblKNo12_8 As System.Windows.Forms.Label
    Friend WithEvents spdTable As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdTable_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spdTitle As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdTitle_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

#Region "コントロール配列"
    ''' <summary>
    ''' Each array's upper bound matches the highest suffix among the like-named fields, so
    ''' picUNIT(5) has slots 0 to 5 for _picUNIT_0 through _picUNIT_5, and lblV(1) has two slots.
    ''' </summary>
    Public lblV(1) As System.Windows.Forms.Label
    Public picUNIT(5) As System.Windows.Forms.PictureBox
    Public txtV(1) As System.Windows.Forms.TextBox
    Public txtt(1) As System.Windows.Forms.TextBox
    Public fraV(1) As System.Windows.Forms.GroupBox
#End Region

#Region "Private変数"
    Private FrmActivateFlag As Short
    Private RoomRec_Renamed As typAcr.RoomConditionRec
    Private wkRoomRec As typAcr.RoomConditionRec
    ''' <summary>
    ''' KEISANREC has six slots (0 to 5), one more than wkKEISANREC's five (0 to 4).
    ''' </summary>
    Private KEISANREC(5) As typAcv.VclRec
    Private rs As Short
    Private wkKEISANREC(4) As typAcv.VclRec
    Private Ond As typAcv.VclRec
    Private KIKIMAX As Short 'グリッドの項目数
    Private KIKISU As Short '機器系統数
#End Region

#Region "Win32APIデフォルト"
    ''' <summary>
    ''' Both functions take and return 32-bit Integer values, not pointer-sized ones.
    ''' </summary>
    Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
#End Region

#Region "初期化およびロード"
    ''' <summary>
    ''' Six bitmap slots, the same count as picUNIT.
    ''' </summary>
    Private PVT_bmp(5) As Bitmap
    Private IsInitializing As Boolean
    Private PVTDPIResize As Boolean = False

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        ' IsInitializing is True only while InitializeComponent runs and is reset right after it.
        Me.IsInitializing = True

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.IsInitializing = False

        ' Setting MdiParent requires frmACE to be an MDI container, or an ArgumentException is
        ' thrown; showing frmACE keeps the child's parent visible.
        Me.MdiParent = frmACE
        frmACE.Show()
    End Sub
#End Region

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is False on the finalizer path, so the container is released only on an
        ' explicit Dispose.
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths.
        MyBase.Dispose(Disposing)
    End Sub
End Class
