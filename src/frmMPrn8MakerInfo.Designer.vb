<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMPrn8MakerInfo
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public WithEvents CrView1 As Hos.CnView.CnView
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdReLoad As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents _optHAlign_2 As System.Windows.Forms.RadioButton
    Friend WithEvents _optHAlign_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _optHAlign_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents _optVAlign_2 As System.Windows.Forms.RadioButton
    Friend WithEvents _optVAlign_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _optVAlign_1 As System.Windows.Forms.RadioButton
    Friend WithEvents spdMakerInfo As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdMakerInfo_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlUnderR As System.Windows.Forms.Panel
    Friend WithEvents pnlUnderL As System.Windows.Forms.Panel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents pnlSpd As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnlUnder As System.Windows.Forms.Panel

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim LineBorder1 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, True, False, True, True)
        Dim LineBorder2 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder3 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, True, True, True)
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder4 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder5 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder6 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder7 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder8 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder9 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder10 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder11 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder12 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder13 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType32 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder14 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType33 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType34 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType35 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder15 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType36 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType37 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder16 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType38 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType39 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder17 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType40 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType41 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType42 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType43 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder18 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType44 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType45 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType46 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType47 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder19 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, False)
        Dim TextCellType48 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType49 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder20 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
        Dim TextCellType50 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType51 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder21 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType52 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder22 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType53 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder23 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType54 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType55 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder24 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType56 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType57 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder25 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType58 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType59 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType60 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType61 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder26 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType62 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType63 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType64 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder27 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType65 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType66 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder28 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType67 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType68 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder29 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType69 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType70 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType71 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder30 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType72 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType73 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder31 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType74 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType75 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType76 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder32 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType77 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder33 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType78 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType79 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder34 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType80 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType81 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder35 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType82 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder36 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType83 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType84 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder37 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType85 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder38 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType86 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder39 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType87 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder40 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType88 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder41 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType89 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder42 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType90 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder43 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType91 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder44 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType92 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder45 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType93 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder46 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType94 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder47 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType95 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder48 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType96 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder49 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, False, True)
        Dim TextCellType97 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim LineBorder50 As FarPoint.Win.LineBorder = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
        Dim TextCellType98 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMPrn8MakerInfo))
        Me.CrView1 = New Hos.CnView.CnView()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdReLoad = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me._optHAlign_2 = New System.Windows.Forms.RadioButton()
        Me._optHAlign_0 = New System.Windows.Forms.RadioButton()
        Me._optHAlign_1 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me._optVAlign_2 = New System.Windows.Forms.RadioButton()
        Me._optVAlign_0 = New System.Windows.Forms.RadioButton()
        Me._optVAlign_1 = New System.Windows.Forms.RadioButton()
        Me.spdMakerInfo = New FarPoint.Win.Spread.FpSpread()
        Me.spdMakerInfo_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlUnderR = New System.Windows.Forms.Panel()
        Me.pnlUnderL = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlSpd = New System.Windows.Forms.Panel()
        Me.pnlUnder = New System.Windows.Forms.Panel()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.spdMakerInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdMakerInfo_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUnderR.SuspendLayout()
        Me.pnlUnderL.SuspendLayout()
        Me.pnlSpd.SuspendLayout()
        Me.pnlUnder.SuspendLayout()
        Me.SuspendLayout()
        '
        'CrView1
        '
        Me.CrView1.CausesValidation = False
        Me.CrView1.DocumentFileName = ""
        Me.CrView1.DocumentPath = ""
        Me.CrView1.DrawLevel = Hos.CnView.ConDrawLevel.Normal
        Me.CrView1.Flags = Hos.CnView.ConFlags.None
        Me.CrView1.FormFrameColor = System.Drawing.Color.Red
        Me.CrView1.HardwareOffsetColor = System.Drawing.Color.FromArgb(200, 255, 200)
        Me.CrView1.Location = New System.Drawing.Point(0, 0)
        Me.CrView1.Name = "CrView1"
        Me.CrView1.Page = -1
        Me.CrView1.PageTreeWidth = 128
        Me.CrView1.Password = ""
        Me.CrView1.PasswordCrypto = False
        Me.CrView1.PreviewAtDesignLayer = False
        Me.CrView1.PrintMode = Hos.CnView.ConPrintMode.Normal
        Me.CrView1.ShowFormFrame = False
        Me.CrView1.ShowHardwareOffset = False
        Me.CrView1.ShowPageTree = False
        Me.CrView1.ShowStatusBar = True
        Me.CrView1.ShowToolBars = 7
        Me.CrView1.Size = New System.Drawing.Size(747, 400)
        Me.CrView1.TabIndex = 5
        Me.CrView1.TouchMode = False
        Me.CrView1.Unit = Hos.CnView.ConUnit.Millimeter
        Me.CrView1.ViewScale = 100
        Me.CrView1.ViewScaleMode = Hos.CnView.ConScaleMode.WholePage
        Me.CrView1.WorkPath = ""
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(191, 1)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(89, 24)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(97, 1)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(89, 24)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "ＯＫ"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdReLoad
        '
        Me.cmdReLoad.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReLoad.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReLoad.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdReLoad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReLoad.Location = New System.Drawing.Point(2, 1)
        Me.cmdReLoad.Name = "cmdReLoad"
        Me.cmdReLoad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReLoad.Size = New System.Drawing.Size(89, 24)
        Me.cmdReLoad.TabIndex = 0
        Me.cmdReLoad.Text = "表示更新"
        Me.cmdReLoad.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me._optHAlign_2)
        Me.Panel2.Controls.Add(Me._optHAlign_0)
        Me.Panel2.Controls.Add(Me._optHAlign_1)
        Me.Panel2.Location = New System.Drawing.Point(18, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(93, 27)
        Me.Panel2.TabIndex = 0
        '
        '_optHAlign_2
        '
        Me._optHAlign_2.Appearance = System.Windows.Forms.Appearance.Button
        Me._optHAlign_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optHAlign_2.Location = New System.Drawing.Point(46, 4)
        Me._optHAlign_2.Name = "_optHAlign_2"
        Me._optHAlign_2.Size = New System.Drawing.Size(24, 20)
        Me._optHAlign_2.TabIndex = 2
        Me._optHAlign_2.UseVisualStyleBackColor = True
        '
        '_optHAlign_0
        '
        Me._optHAlign_0.Appearance = System.Windows.Forms.Appearance.Button
        Me._optHAlign_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optHAlign_0.Location = New System.Drawing.Point(23, 4)
        Me._optHAlign_0.Name = "_optHAlign_0"
        Me._optHAlign_0.Size = New System.Drawing.Size(24, 20)
        Me._optHAlign_0.TabIndex = 1
        Me._optHAlign_0.UseVisualStyleBackColor = True
        '
        '_optHAlign_1
        '
        Me._optHAlign_1.Appearance = System.Windows.Forms.Appearance.Button
        Me._optHAlign_1.Checked = True
        Me._optHAlign_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optHAlign_1.Location = New System.Drawing.Point(0, 4)
        Me._optHAlign_1.Margin = New System.Windows.Forms.Padding(0)
        Me._optHAlign_1.Name = "_optHAlign_1"
        Me._optHAlign_1.Size = New System.Drawing.Size(24, 20)
        Me._optHAlign_1.TabIndex = 0
        Me._optHAlign_1.TabStop = True
        Me._optHAlign_1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me._optVAlign_2)
        Me.Panel1.Controls.Add(Me._optVAlign_0)
        Me.Panel1.Controls.Add(Me._optVAlign_1)
        Me.Panel1.Location = New System.Drawing.Point(117, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(93, 27)
        Me.Panel1.TabIndex = 1
        '
        '_optVAlign_2
        '
        Me._optVAlign_2.Appearance = System.Windows.Forms.Appearance.Button
        Me._optVAlign_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optVAlign_2.Location = New System.Drawing.Point(46, 4)
        Me._optVAlign_2.Name = "_optVAlign_2"
        Me._optVAlign_2.Size = New System.Drawing.Size(24, 20)
        Me._optVAlign_2.TabIndex = 2
        Me._optVAlign_2.UseVisualStyleBackColor = True
        '
        '_optVAlign_0
        '
        Me._optVAlign_0.Appearance = System.Windows.Forms.Appearance.Button
        Me._optVAlign_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optVAlign_0.Location = New System.Drawing.Point(23, 4)
        Me._optVAlign_0.Name = "_optVAlign_0"
        Me._optVAlign_0.Size = New System.Drawing.Size(24, 20)
        Me._optVAlign_0.TabIndex = 1
        Me._optVAlign_0.UseVisualStyleBackColor = True
        '
        '_optVAlign_1
        '
        Me._optVAlign_1.Appearance = System.Windows.Forms.Appearance.Button
        Me._optVAlign_1.Checked = True
        Me._optVAlign_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optVAlign_1.Location = New System.Drawing.Point(0, 4)
        Me._optVAlign_1.Name = "_optVAlign_1"
        Me._optVAlign_1.Size = New System.Drawing.Size(24, 20)
        Me._optVAlign_1.TabIndex = 0
        Me._optVAlign_1.TabStop = True
        Me._optVAlign_1.UseVisualStyleBackColor = True
        '
        'spdMakerInfo
        '
        Me.spdMakerInfo.AccessibleDescription = "spdMakerInfo, Sheet1, Row 0, Column 0, WWWWWWWWWWWWWWWWWWWWWWWWWWWWWWWW"
        Me.spdMakerInfo.BackColor = System.Drawing.SystemColors.Control
        Me.spdMakerInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdMakerInfo.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.AsNeeded
        Me.spdMakerInfo.EditModeReplace = True
        Me.spdMakerInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdMakerInfo.Location = New System.Drawing.Point(12, 7)
        Me.spdMakerInfo.Name = "spdMakerInfo"
        Me.spdMakerInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdMakerInfo.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.AsNeeded
        Me.spdMakerInfo.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Both
        Me.spdMakerInfo.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdMakerInfo_Sheet1})
        Me.spdMakerInfo.Size = New System.Drawing.Size(727, 231)
        Me.spdMakerInfo.TabIndex = 0
        '
        'spdMakerInfo_Sheet1
        '
        Me.spdMakerInfo_Sheet1.Reset()
        Me.spdMakerInfo_Sheet1.SheetName = "Sheet1"
        Me.spdMakerInfo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdMakerInfo_Sheet1.ColumnCount = 5
        Me.spdMakerInfo_Sheet1.RowCount = 50
        Me.spdMakerInfo_Sheet1.RowHeader.ColumnCount = 5
        Me.spdMakerInfo_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.Cells.Get(0, 0).Value = "WWWWWWWWWWWWWWWWWWWWWWWWWWWWWWWW"
        Me.spdMakerInfo_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spdMakerInfo_Sheet1.ColumnFooter.Columns.Default.Width = 118.0!
        Me.spdMakerInfo_Sheet1.ColumnHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Numbers
        Me.spdMakerInfo_Sheet1.ColumnHeader.Cells.Get(0, 0).Border = LineBorder1
        Me.spdMakerInfo_Sheet1.ColumnHeader.Columns.Default.CanFocus = False
        Me.spdMakerInfo_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spdMakerInfo_Sheet1.ColumnHeader.DefaultStyle.Border = LineBorder2
        Me.spdMakerInfo_Sheet1.ColumnHeader.DefaultStyle.CanFocus = False
        Me.spdMakerInfo_Sheet1.ColumnHeader.DefaultStyle.CellType = TextCellType1
        Me.spdMakerInfo_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdMakerInfo_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spdMakerInfo_Sheet1.ColumnHeader.DefaultStyle.Renderer = TextCellType1
        Me.spdMakerInfo_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMakerInfo_Sheet1.ColumnHeader.Rows.Default.CanFocus = False
        Me.spdMakerInfo_Sheet1.Columns.Default.Resizable = False
        Me.spdMakerInfo_Sheet1.Columns.Default.Width = 118.0!
        Me.spdMakerInfo_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        TextCellType2.MaxLength = 40
        TextCellType2.WordWrap = True
        Me.spdMakerInfo_Sheet1.DefaultStyle.CellType = TextCellType2
        Me.spdMakerInfo_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdMakerInfo_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdMakerInfo_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spdMakerInfo_Sheet1.DefaultStyle.Renderer = TextCellType2
        Me.spdMakerInfo_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMakerInfo_Sheet1.RowHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Blank
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(0, 0).Border = LineBorder3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(0, 0).CellType = TextCellType3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(0, 0).ColumnSpan = 5
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(0, 0).Value = "製　　造　　者　　名"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(0, 3).CellType = TextCellType4
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(1, 0).CellType = TextCellType5
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(1, 0).ColumnSpan = 5
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(1, 0).Value = "製　 造　 者　 記　 号"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(2, 0).CellType = TextCellType6
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(2, 0).ColumnSpan = 5
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(2, 0).Value = "形　　　　　　　　式"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(3, 0).Border = LineBorder4
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(3, 0).CellType = TextCellType7
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(3, 0).ColumnSpan = 4
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(3, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(3, 0).Value = "冷　　房　　能　　力"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(3, 4).CellType = TextCellType8
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(3, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(3, 4).Value = "[kW]"
        TextCellType9.TextOrientation = FarPoint.Win.TextOrientation.TextTopDown
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(4, 0).CellType = TextCellType9
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(4, 0).RowSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(4, 0).Value = "冷却水"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(4, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(4, 1).Border = LineBorder5
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(4, 1).CellType = TextCellType10
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(4, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(4, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(4, 1).Value = "入　 口　 温　 度"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(4, 4).CellType = TextCellType11
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(4, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(4, 4).Value = "[℃]"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(5, 1).Border = LineBorder6
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(5, 1).CellType = TextCellType12
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(5, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(5, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(5, 1).Value = "水　　　 　　　量"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(5, 4).CellType = TextCellType13
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(5, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(5, 4).Value = "[ℓ/min]"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(6, 0).CellType = TextCellType14
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(6, 1).Border = LineBorder7
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(6, 1).CellType = TextCellType15
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(6, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(6, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(6, 1).Value = "圧　 力　 損　 失"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(6, 4).CellType = TextCellType16
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(6, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(6, 4).Value = "[kPa]"
        TextCellType17.TextOrientation = FarPoint.Win.TextOrientation.TextTopDown
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(7, 0).CellType = TextCellType17
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(7, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(7, 0).RowSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(7, 0).Value = "圧縮機"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(7, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(7, 1).Border = LineBorder8
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(7, 1).CellType = TextCellType18
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(7, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(7, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(7, 1).Value = "電　動　機　出　力"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(7, 4).CellType = TextCellType19
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(7, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(7, 4).Value = "[kW]"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(8, 1).Border = LineBorder9
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(8, 1).CellType = TextCellType20
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(8, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(8, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(8, 1).Value = "容 　量 　制 　御"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(8, 3).CellType = TextCellType21
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(9, 0).CellType = TextCellType22
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(9, 1).Border = LineBorder10
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(9, 1).CellType = TextCellType23
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(9, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(9, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(9, 1).Value = "圧　縮　機　位　置"
        TextCellType24.TextOrientation = FarPoint.Win.TextOrientation.TextTopDown
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(10, 0).CellType = TextCellType24
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(10, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(10, 0).RowSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(10, 0).Value = "送風機"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(10, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(10, 1).Border = LineBorder11
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(10, 1).CellType = TextCellType25
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(10, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(10, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(10, 1).Value = "電　動　機　出　力"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(10, 4).CellType = TextCellType26
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(10, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(10, 4).Value = "[kW]"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(11, 1).Border = LineBorder12
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(11, 1).CellType = TextCellType27
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(11, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(11, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(11, 1).Value = "送　　  風　　 量"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(11, 4).CellType = TextCellType28
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(11, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(11, 4).Value = "[m3/h]"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(12, 1).Border = LineBorder13
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(12, 1).CellType = TextCellType29
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(12, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(12, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(12, 1).Value = "機　 外　 静　 圧"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(12, 4).CellType = TextCellType30
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(12, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(12, 4).Value = "[Pa]"
        TextCellType31.TextOrientation = FarPoint.Win.TextOrientation.TextTopDown
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 0).CellType = TextCellType31
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 0).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 0).RowSpan = 4
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 0).Value = "送風機"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType32.TextOrientation = FarPoint.Win.TextOrientation.TextTopDown
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 1).CellType = TextCellType32
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 1).RowSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 1).Value = "屋　内"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 2).Border = LineBorder14
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 2).CellType = TextCellType33
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 2).ColumnSpan = 2
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 2).Value = "電 動 機 出 力"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 4).CellType = TextCellType34
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(13, 4).Value = "[kW]"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(14, 1).CellType = TextCellType35
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(14, 2).Border = LineBorder15
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(14, 2).CellType = TextCellType36
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(14, 2).ColumnSpan = 2
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(14, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(14, 2).Value = "送　　風　　量"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(14, 4).CellType = TextCellType37
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(14, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(14, 4).Value = "[m3/h]"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(15, 2).Border = LineBorder16
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(15, 2).CellType = TextCellType38
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(15, 2).ColumnSpan = 2
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(15, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(15, 2).Value = "機　外　静　圧"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(15, 4).CellType = TextCellType39
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(15, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(15, 4).Value = "[Pa]"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(16, 1).Border = LineBorder17
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(16, 1).CellType = TextCellType40
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(16, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(16, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(16, 1).Value = "屋 外 電 動 機 出 力"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(16, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(16, 2).CellType = TextCellType41
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(16, 4).CellType = TextCellType42
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(16, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(16, 4).Value = "[kW]"
        TextCellType43.TextOrientation = FarPoint.Win.TextOrientation.TextTopDown
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(17, 0).CellType = TextCellType43
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(17, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(17, 0).RowSpan = 4
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(17, 0).Value = "電動機等"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(17, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(17, 1).Border = LineBorder18
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(17, 1).CellType = TextCellType44
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(17, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(17, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(17, 1).Value = "機器入力"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(17, 2).CellType = TextCellType45
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(17, 4).CellType = TextCellType46
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(17, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(17, 4).Value = "[kW]"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(18, 0).CellType = TextCellType47
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(18, 1).Border = LineBorder19
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(18, 1).CellType = TextCellType48
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(18, 1).ColumnSpan = 2
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(18, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(18, 1).Value = "ガス消費量"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(18, 2).CellType = TextCellType49
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(18, 2).Value = "冷房"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(18, 3).Border = LineBorder20
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(18, 3).CellType = TextCellType50
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(18, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(18, 4).CellType = TextCellType51
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(18, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(18, 4).Value = "冷　房"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(19, 1).Border = LineBorder21
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(19, 1).CellType = TextCellType52
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(19, 2).Border = LineBorder22
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(19, 2).CellType = TextCellType53
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(19, 3).Border = LineBorder23
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(19, 3).CellType = TextCellType54
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(19, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(19, 3).Value = "[kW]"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(19, 4).CellType = TextCellType55
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(19, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(19, 4).Value = "暖　房"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(20, 1).Border = LineBorder24
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(20, 1).CellType = TextCellType56
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(20, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(20, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(20, 1).Value = "ガス種別"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(20, 3).CellType = TextCellType57
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(21, 0).Border = LineBorder25
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(21, 0).CellType = TextCellType58
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(21, 0).ColumnSpan = 4
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(21, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(21, 0).Value = "暖　　房　　能　　力"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(21, 1).CellType = TextCellType59
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(21, 4).CellType = TextCellType60
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(21, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(21, 4).Value = "[kW]"
        TextCellType61.TextOrientation = FarPoint.Win.TextOrientation.TextTopDown
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(22, 0).CellType = TextCellType61
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(22, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(22, 0).RowSpan = 6
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(22, 0).Value = "ヒ｜タ｜"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(22, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(22, 1).Border = LineBorder26
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(22, 1).CellType = TextCellType62
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(22, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(22, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(22, 1).Value = "ヒ ー タ ー 種 類"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(22, 4).CellType = TextCellType63
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(23, 0).CellType = TextCellType64
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(23, 1).Border = LineBorder27
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(23, 1).CellType = TextCellType65
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(23, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(23, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(23, 1).Value = "加 　熱 　能 　力"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(23, 4).CellType = TextCellType66
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(23, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(23, 4).Value = "[kW]"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(24, 1).Border = LineBorder28
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(24, 1).CellType = TextCellType67
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(24, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(24, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(24, 1).Value = "温 水 入 口 温 度"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(24, 4).CellType = TextCellType68
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(24, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(24, 4).Value = "[℃]"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(25, 1).Border = LineBorder29
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(25, 1).CellType = TextCellType69
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(25, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(25, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(25, 1).Value = "温　　  水　　 量"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(25, 4).CellType = TextCellType70
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(25, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(25, 4).Value = "[ℓ/min]"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(26, 0).CellType = TextCellType71
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(26, 1).Border = LineBorder30
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(26, 1).CellType = TextCellType72
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(26, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(26, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(26, 1).Value = "蒸　　  気　　 量"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(26, 4).CellType = TextCellType73
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(26, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(26, 4).Value = "[kg/h]"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(27, 1).Border = LineBorder31
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(27, 1).CellType = TextCellType74
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(27, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(27, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(27, 1).Value = "電 　気 　容 　量"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(27, 4).CellType = TextCellType75
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(27, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(27, 4).Value = "[kW]"
        TextCellType76.TextOrientation = FarPoint.Win.TextOrientation.TextTopDown
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(28, 0).CellType = TextCellType76
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(28, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(28, 0).RowSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(28, 0).Value = "加湿器"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(28, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(28, 1).Border = LineBorder32
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(28, 1).CellType = TextCellType77
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(28, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(28, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(28, 1).Value = "形　　　　　　 式"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(29, 1).Border = LineBorder33
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(29, 1).CellType = TextCellType78
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(29, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(29, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(29, 1).Value = "有　効　加　湿　量"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(29, 4).CellType = TextCellType79
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(29, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(29, 4).Value = "[kg/h]"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(30, 1).Border = LineBorder34
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(30, 1).CellType = TextCellType80
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(30, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(30, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(30, 1).Value = "消　 費　 電　 力"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(30, 4).CellType = TextCellType81
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(30, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(30, 4).Value = "[kW]"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(31, 0).RowSpan = 2
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(31, 1).Border = LineBorder35
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(31, 1).CellType = TextCellType82
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(31, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(31, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(31, 1).Value = "寸　　  　　   法"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(32, 1).Border = LineBorder36
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(32, 1).CellType = TextCellType83
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(32, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(32, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(32, 1).Value = "重　　  　　   量"
        TextCellType84.TextOrientation = FarPoint.Win.TextOrientation.TextTopDown
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(33, 0).CellType = TextCellType84
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(33, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(33, 0).RowSpan = 13
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(33, 0).Value = "備考"
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(33, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(33, 1).Border = LineBorder37
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(33, 1).CellType = TextCellType85
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(33, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(34, 1).Border = LineBorder38
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(34, 1).CellType = TextCellType86
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(34, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(35, 1).Border = LineBorder39
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(35, 1).CellType = TextCellType87
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(35, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(36, 1).Border = LineBorder40
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(36, 1).CellType = TextCellType88
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(36, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(37, 1).Border = LineBorder41
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(37, 1).CellType = TextCellType89
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(37, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(38, 1).Border = LineBorder42
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(38, 1).CellType = TextCellType90
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(38, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(39, 1).Border = LineBorder43
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(39, 1).CellType = TextCellType91
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(39, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(40, 1).Border = LineBorder44
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(40, 1).CellType = TextCellType92
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(40, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(41, 1).Border = LineBorder45
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(41, 1).CellType = TextCellType93
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(41, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(42, 1).Border = LineBorder46
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(42, 1).CellType = TextCellType94
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(42, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(43, 1).Border = LineBorder47
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(43, 1).CellType = TextCellType95
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(43, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(44, 1).Border = LineBorder48
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(44, 1).CellType = TextCellType96
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(44, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(45, 1).Border = LineBorder49
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(45, 1).CellType = TextCellType97
        Me.spdMakerInfo_Sheet1.RowHeader.Cells.Get(45, 1).ColumnSpan = 3
        Me.spdMakerInfo_Sheet1.RowHeader.Columns.Default.CanFocus = False
        Me.spdMakerInfo_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdMakerInfo_Sheet1.RowHeader.Columns.Get(0).Width = 25.0!
        Me.spdMakerInfo_Sheet1.RowHeader.Columns.Get(1).Width = 25.0!
        Me.spdMakerInfo_Sheet1.RowHeader.Columns.Get(2).Width = 75.0!
        Me.spdMakerInfo_Sheet1.RowHeader.Columns.Get(3).Width = 45.0!
        Me.spdMakerInfo_Sheet1.RowHeader.Columns.Get(4).Width = 50.0!
        Me.spdMakerInfo_Sheet1.RowHeader.DefaultStyle.Border = LineBorder50
        Me.spdMakerInfo_Sheet1.RowHeader.DefaultStyle.CanFocus = False
        Me.spdMakerInfo_Sheet1.RowHeader.DefaultStyle.CellType = TextCellType98
        Me.spdMakerInfo_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spdMakerInfo_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spdMakerInfo_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefault"
        Me.spdMakerInfo_Sheet1.RowHeader.DefaultStyle.Renderer = TextCellType98
        Me.spdMakerInfo_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spdMakerInfo_Sheet1.RowHeader.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdMakerInfo_Sheet1.RowHeader.Rows.Default.CanFocus = False
        Me.spdMakerInfo_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spdMakerInfo_Sheet1.RowHeader.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.spdMakerInfo_Sheet1.Rows.Default.Height = 16.0!
        Me.spdMakerInfo_Sheet1.Rows.Default.Resizable = False
        Me.spdMakerInfo_Sheet1.Rows.Get(0).Height = 32.0!
        Me.spdMakerInfo_Sheet1.Rows.Get(2).Height = 32.0!
        Me.spdMakerInfo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlUnderR
        '
        Me.pnlUnderR.Controls.Add(Me.cmdReLoad)
        Me.pnlUnderR.Controls.Add(Me.cmdCancel)
        Me.pnlUnderR.Controls.Add(Me.cmdOK)
        Me.pnlUnderR.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlUnderR.Location = New System.Drawing.Point(462, 0)
        Me.pnlUnderR.Name = "pnlUnderR"
        Me.pnlUnderR.Size = New System.Drawing.Size(285, 39)
        Me.pnlUnderR.TabIndex = 1
        '
        'pnlUnderL
        '
        Me.pnlUnderL.Controls.Add(Me.Panel1)
        Me.pnlUnderL.Controls.Add(Me.Panel2)
        Me.pnlUnderL.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlUnderL.Location = New System.Drawing.Point(0, 0)
        Me.pnlUnderL.Name = "pnlUnderL"
        Me.pnlUnderL.Size = New System.Drawing.Size(240, 39)
        Me.pnlUnderL.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(259, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(65, 24)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "C1.bmp")
        Me.ImageList1.Images.SetKeyName(1, "l1.bmp")
        Me.ImageList1.Images.SetKeyName(2, "r1.bmp")
        Me.ImageList1.Images.SetKeyName(3, "c2.bmp")
        Me.ImageList1.Images.SetKeyName(4, "l2.bmp")
        Me.ImageList1.Images.SetKeyName(5, "r2.bmp")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "C11.bmp")
        Me.ImageList2.Images.SetKeyName(1, "l11.bmp")
        Me.ImageList2.Images.SetKeyName(2, "r11.bmp")
        Me.ImageList2.Images.SetKeyName(3, "C22.bmp")
        Me.ImageList2.Images.SetKeyName(4, "l22.bmp")
        Me.ImageList2.Images.SetKeyName(5, "r22.bmp")
        '
        'pnlSpd
        '
        Me.pnlSpd.Controls.Add(Me.pnlUnder)
        Me.pnlSpd.Controls.Add(Me.spdMakerInfo)
        Me.pnlSpd.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlSpd.Location = New System.Drawing.Point(0, 405)
        Me.pnlSpd.Name = "pnlSpd"
        Me.pnlSpd.Size = New System.Drawing.Size(747, 275)
        Me.pnlSpd.TabIndex = 7
        '
        'pnlUnder
        '
        Me.pnlUnder.Controls.Add(Me.pnlUnderL)
        Me.pnlUnder.Controls.Add(Me.Button1)
        Me.pnlUnder.Controls.Add(Me.pnlUnderR)
        Me.pnlUnder.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlUnder.Location = New System.Drawing.Point(0, 236)
        Me.pnlUnder.Name = "pnlUnder"
        Me.pnlUnder.Size = New System.Drawing.Size(747, 39)
        Me.pnlUnder.TabIndex = 4
        '
        'Splitter1
        '
        Me.Splitter1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 395)
        Me.Splitter1.MinExtra = 0
        Me.Splitter1.MinSize = 40
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(747, 10)
        Me.Splitter1.TabIndex = 8
        Me.Splitter1.TabStop = False
        '
        'frmMPrn8MakerInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(747, 680)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.pnlSpd)
        Me.Controls.Add(Me.CrView1)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Name = "frmMPrn8MakerInfo"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "SOLDEVO-ACE 平成??年版 パッケージ形空気調和機 機器ごと(様式 機-26～機-29)"
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.spdMakerInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdMakerInfo_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUnderR.ResumeLayout(False)
        Me.pnlUnderL.ResumeLayout(False)
        Me.pnlSpd.ResumeLayout(False)
        Me.pnlUnder.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
#End Region
End Class
