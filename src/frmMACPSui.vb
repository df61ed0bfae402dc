' Declares part of a designer-generated form class: its control fields, form-level state fields
' that hold short flags and indexes plus four record-typed data holders, and Win32 imports for
' reading and writing window values.
Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmMACPSui
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' WithEvents lets methods attach to this scroll bar's events through Handles clauses.
    ''' </summary>
    Friend WithEvents UpDown1 As System.Windows.Forms.HScrollBar
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
#End Region

#Region "フォーム内変数(ローカル)定義"
    Dim PVT_FrmActivateFlag As Short
    Dim IDSP As Short
    Dim ai As Short '前回選択されていたタブ (tabMACP)
    Dim ACPNum As Short
    Private p_LastCond As Short
    Private itype As Short

    Dim ACPDATA As typAcp.ACPInformRec
    Dim ROOMDATA As typAcr.RoomConditionRec
    Dim ROOMZONE As typAcz.RoomZoneRec
    Dim ACPSDR As typAcps.ACPSelectDataRec

    Dim IsInitializing As Boolean '初期化中フラグ
#End Region

#Region "Windows API宣言"
    ''' <summary>
    ''' Get and set are paired so a window value can be read, changed and written back; both carry
    ''' it as a 32-bit Integer.
    ''' </summary>
    Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
#End Region

End Class
