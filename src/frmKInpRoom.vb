' Declares a room edit form (its control fields, the indexed arrays that group them, its record
' state and two Win32 window-long imports) and builds it as an MDI child. The constructor sets
' IsInitializing to True for the duration of InitializeComponent and clears it afterward. Only
' then does it attach the form to frmACE and show that parent window. Dispose releases the
' designer component container before the base form is torn down.
Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmKInpRoom
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Components are disposed only on an explicit Dispose (Disposing True), not on the
        ' finalizer path, where managed objects may already be gone.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths so the form's own window resources are always released.
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents _picUNIT_4 As System.Windows.Forms.PictureBox
    Public WithEvents _cboKeitouKigou_0 As System.Windows.Forms.ComboBox
    Public WithEvents _picUNIT_0 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_1 As System.Windows.Forms.PictureBox
    Public WithEvents _TXTKeitouMeisyou_0 As System.Windows.Forms.TextBox
    Public WithEvents _lblEA_0 As System.Windows.Forms.Label
    Public WithEvents _lblEA_1 As System.Windows.Forms.Label
    Public WithEvents _lblEA_2 As System.Windows.Forms.Label
    Public WithEvents _lblEA_3 As System.Windows.Forms.Label
    Public WithEvents _lblEAQ_0 As System.Windows.Forms.Label
    Public WithEvents _lblEAQ_1 As System.Windows.Forms.Label
    Public WithEvents _lblKeitouCond_0 As System.Windows.Forms.Label
    Public WithEvents fraEA As System.Windows.Forms.GroupBox
    Public WithEvents _cboKeitouKigou_1 As System.Windows.Forms.ComboBox
    Public WithEvents _picUNIT_2 As System.Windows.Forms.PictureBox
    Public WithEvents _picUNIT_3 As System.Windows.Forms.PictureBox
    Public WithEvents _TXTKeitouMeisyou_1 As System.Windows.Forms.TextBox
    Public WithEvents _lblSAQ_1 As System.Windows.Forms.Label
    Public WithEvents _lblSAQ_0 As System.Windows.Forms.Label
    Public WithEvents _lblSA_3 As System.Windows.Forms.Label
    Public WithEvents _lblSA_2 As System.Windows.Forms.Label
    Public WithEvents _lblSA_1 As System.Windows.Forms.Label
    Public WithEvents _lblSA_0 As System.Windows.Forms.Label
    Public WithEvents _lblKeitouCond_1 As System.Windows.Forms.Label
    Public WithEvents fraSA As System.Windows.Forms.GroupBox
    Public WithEvents cmdGoKanki As System.Windows.Forms.Button
    Public WithEvents cboKankiSyubetsu As System.Windows.Forms.ComboBox
    Public WithEvents cboKeisanHoushiki As System.Windows.Forms.ComboBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents lblSyurui As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' FarPoint Spread grid and its first sheet, declared Friend rather than Public like the other
    ''' controls.
    ''' </summary>
    Friend WithEvents spdKRoom As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdKRoom_Sheet1 As FarPoint.Win.Spread.SheetView

    ''' <summary>
    ''' VB array bounds are upper indices, so each array holds one more element than its number. For
    ''' example, TXTKeitouMeisyou(1) has two slots, matching _TXTKeitouMeisyou_0 and _1, and
    ''' picUNIT(4) has five, matching _picUNIT_0 to _4.
    ''' </summary>
    Public TXTKeitouMeisyou(1) As System.Windows.Forms.TextBox
    Public cboKeitouKigou(1) As System.Windows.Forms.ComboBox
    Public lblEA(3) As System.Windows.Forms.Label
    Public lblEAQ(1) As System.Windows.Forms.Label
    Public lblKeitouCond(1) As System.Windows.Forms.Label
    Public lblSAQ(1) As System.Windows.Forms.Label
    Public lblSA(3) As System.Windows.Forms.Label
    Public picUNIT(4) As System.Windows.Forms.PictureBox

    '****************************************************
    '*  Title   : 空調機計算編集画面クラスモジュール   *
    '****************************************************
    '
    ' 機能 : 1) ルームの空調機計算条件をカスタマイズする
    '        2) ルームの空調機計算結果をカスタマイズされた形で表示する
    ' 注記 : 書式 -3(式名称<50), -2(単位<16), -1(計算式小数桁数) の設定については、 frmKInpKUnit を参照
    '*****************************************************************************************************************************

    ' (1)カスタマイズ変数


    Private FrmActivateFlag As Short
    ''' <summary>
    ''' Read and write an integer attribute, selected by nIndex, of the window whose handle is
    ''' passed.
    ''' </summary>
    Public Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    Public Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer

    Private nowrec As Short
    Private PVT_recno As Short
    Private ROMREC As typAcr.RoomConditionRec
    Private EDT As typAcr.RoomConditionRec
    Private CPYREC As typAcr.RoomConditionRec
    ''' <summary>
    ''' BAKROOM and KoushinFlag share the upper bound 20, giving 21 slots each.
    ''' </summary>
    Private BAKROOM(20) As Object
    Private EMPTYROMREC As typAcr.RoomConditionRec

    ''' <summary>
    ''' Upper bound 130 gives 131 VclRec slots; CALCNUM is declared beside it.
    ''' </summary>
    Private CALCREC(130) As typAcv.VclRec ' 拡張計算条件のスタック
    Private CALCNUM As Short
    Private CALCFLG As Short
    Private SAKigou As String
    Private EXKigou As String
    Private EXMeisyou As String
    Private SAMeisyou As String

    Dim KoushinFlag(20) As Boolean
    Dim PVT_bmp(4) As Bitmap

    Private IsInitializing As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This form is an MDI child.


        ' この呼び出しは Windows Form デザイナで必要です。
        IsInitializing = True ' Mark as initializing (again). initializing()プロパティがModuleに依存するため
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化処理を追加します。
        ' -> Add initialization after call to InitializeComponent
        IsInitializing = False ' Mark as done initializing

        ' Setting MdiParent requires frmACE to be an MDI container, or WinForms throws. It is set
        ' after the controls exist, and frmACE is then shown.
        Me.MdiParent = frmACE ' MDIフォームのプロパティ設定

        frmACE.Show()
    End Sub

    ''' <summary>
    ''' Field initializers run inside New right after MyBase.New, so this is False before
    ''' InitializeComponent runs.
    ''' </summary>
    Private PVTDPIResize As Boolean = False


End Class
