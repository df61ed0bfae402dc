''' <summary>
''' Holds one entry of air-conditioner selection data kept in a fixed-length file. It covers
''' capacities and coil values in 50/60 pairs, DCT fan ranges, weights, heating-coil and humidifier
''' figures, and four Integer properties that lie outside the file layout. Initialize allocates the
''' three two-entry arrays, setDataForFilePut prepares Kataban before output, and Clone returns a
''' copy with its own arrays.
''' </summary>
Module typAcps
	'空調機選定用追加入出力構造体
	Public Structure ACPSelectDataRec
		''' <summary>
		''' The 166 bytes break down as eleven Short fields (22), the three two-entry Short arrays
		''' (12), Kataban (8) and thirty-one 4-byte Single or Integer fields (124). Adding or
		''' retyping a field changes that total.
		''' </summary>
		Dim Katashiki As Short       '空調機型式種別（研究所複数入力参照） ’03.6.19
		<VBFixedString(8)>
		Dim Kataban As String        '名称型番
		Dim CapacityC50 As Integer     '冷房能力
		Dim CapacityC60 As Integer     '冷房能力
		Dim CapacityH50 As Integer     '暖房能力
		Dim CapacityH60 As Integer     '暖房能力
		''' <summary>
		''' Two entries at indices 0 and 1, as with Wgt and WgtO; Initialize allocates all three.
		''' </summary>
		<VBFixedArray(1)>
		Dim Tekiyou() As Short   '適用:1 専用:2 複:3         
		Dim CoolW50 As Short         '冷水流量                
		Dim CoolW60 As Short         '冷水流量                
		Dim CoolL50 As Single        '冷水コイル抵抗          
		Dim CoolL60 As Single        '冷水コイル抵抗          
		Dim CompreskW As Single      'コンプレッサ容量        
		Dim CompresCTL As Short      'コンプレッサ台数制御    
		Dim VeDirkWmin As Single     'DCT(直)          最小値 '93/10/18 追加
		Dim VeDirkWmax As Single     'DCT(直)          最大値 '93/10/18 追加
		Dim VeDirQmin As Short       'DCT(直)風量      最小値 '93/10/18 追加
		Dim VeDirQmax As Short       'DCT(直)風量      最大値 '93/10/18 追加
		Dim VeDirArd As Single       'DCT(直)温度差（吹出－吸込）'93/12/16追加
		Dim VeDctkWmin As Single     'DCT(変)          最小値 '93/10/18 追加
		Dim VeDctkWmax As Single     'DCT(変)          最大値 '93/10/18 追加
		Dim VeDctQ As Short          'DCT(変)風量              '93/10/18 追加
		Dim VeDctPmin As Single      'DCT(変)の静圧          '93/10/18 追加
		Dim VeDctPmax As Single      'DCT(変)の静圧          '93/10/18 追加
		Dim VeDctdT As Single        'DCT(変)温度差（吹出－吸込）'93-12/16追加
		Dim VeOkW As Single          '送風機の消費電力        
		Dim Cton50 As Single         '潜熱冷却負荷            '2002/2/20
		Dim Cton60 As Single         '潜熱冷却負荷            '2002/2/20
		<VBFixedArray(1)>
		Dim Wgt() As Short       '重量                     ’03.6.19
		<VBFixedArray(1)>
		Dim WgtO() As Short      '重量                     ’03.6.19
		'**********************CO2制御対応
		Dim WhH As Integer           '温水コイル入力熱量      
		Dim WhW As Short             '４方弁温水コイル通過水量 ' c V1.33 a
		Dim WhL As Single            '温水コイル流路抵抗      
		Dim EhH As Integer           '（潜熱加湿器易気化型電熱式加湿量）  '20100304 電熱タイプの種類９種類対応
		Dim EhkW As Single           '（潜熱加湿器易気化型電熱式最大容量）'20120918 最大容量は各条件における容量より大きい数値に再設定
		Dim EhCtl As Short           '（潜熱加湿器易気化型空調機の加湿発熱量が熱負荷と競合する際に制御するか否か(0...制御をしない，1...制御をする)）'20120705
		Dim EhCtlM As Short          '加湿発熱量制御の最低段数
		Dim ShH As Integer           '（顕熱加湿器易気化型加湿量）        '20120918
		Dim ShS As Single            '（顕熱加湿器易気化型加湿器１台当たりの飽和効率）'20120918
		Dim Hum1 As Single       'ドレンレス加湿器のDT1の時の水量'20120928
		Dim Hum2 As Single       'ドレンレス加湿器のDT2の時の水量'20120928
		Dim Hum3 As Single       'ドレンレス加湿器のDT3の時の水量'20120928
		Dim Hum4 As Single       'ドレンレス加湿器のDT4の時の水量'20120928
		Dim HukW2 As Single      '噴霧加湿器の１台あたりによる水量'20121012

		Dim HukW3 As Single      '噴霧加湿器の１台あたりによる水量'20121012
		Dim HukW4 As Single      '噴霧加湿器の１台あたりによる水量'20121012

		Dim ComMeth As Short         '2006/5/15追加 0:デフォルト(入力Dig)12-15行目,1:ｺﾒﾝﾄ追加5行目,2:ｺﾒﾝﾄ差し替え,3:ｺﾒﾝﾄ上書き
		' Properties, not fields, so that Len and FileGet (public fields only) keep the 166-byte ACPSELDT.ACE record.
		Public Property Hc As Integer
		Public Property hh As Integer
		Public Property HcBAK As Integer
		Public Property hhBAK As Integer
		'*************************CO2制御対応
		Public Sub Initialize()
			' Only the three Short arrays need allocation, since everything else is a scalar or a
			' string. The arrays are Nothing until this runs.
			ReDim Tekiyou(1)
			ReDim Wgt(1)
			ReDim WgtO(1)

		End Sub
		'ファイル出力のために構造体の文字列を初期化する
		Public Sub setDataForFilePut()
			' Width 8 matches the VBFixedString(8) on Kataban.
			setDataWithSpace(Kataban, 8)

		End Sub
		''' <summary>
		''' Allocates new arrays through Initialize, copies the scalars one at a time, and copies
		''' Tekiyou, Wgt and WgtO element by element so the copy does not share them. A new field is
		''' copied only if it is added here explicitly.
		''' </summary>
		Public Function Clone() As ACPSelectDataRec
			Clone = New ACPSelectDataRec()
			Clone.Initialize()
			Clone.Katashiki = Me.Katashiki
			Clone.Kataban = Me.Kataban
			Clone.CapacityC50 = Me.CapacityC50
			Clone.CapacityC60 = Me.CapacityC60
			Clone.CapacityH50 = Me.CapacityH50
			Clone.CapacityH60 = Me.CapacityH60
			For j As Short = 0 To 1
				Clone.Tekiyou(j) = Me.Tekiyou(j)
			Next
			Clone.CoolW50 = Me.CoolW50
			Clone.CoolW60 = Me.CoolW60
			Clone.CoolL50 = Me.CoolL50
			Clone.CoolL60 = Me.CoolL60
			Clone.CompreskW = Me.CompreskW
			Clone.CompresCTL = Me.CompresCTL
			Clone.VeDirkWmin = Me.VeDirkWmin
			Clone.VeDirkWmax = Me.VeDirkWmax
			Clone.VeDirQmin = Me.VeDirQmin
			Clone.VeDirQmax = Me.VeDirQmax
			Clone.VeDirArd = Me.VeDirArd
			Clone.VeDctkWmin = Me.VeDctkWmin
			Clone.VeDctkWmax = Me.VeDctkWmax
			Clone.VeDctQ = Me.VeDctQ
			Clone.VeDctPmin = Me.VeDctPmin
			Clone.VeDctPmax = Me.VeDctPmax
			Clone.VeDctdT = Me.VeDctdT
			Clone.VeOkW = Me.VeOkW
			Clone.Cton50 = Me.Cton50
			Clone.Cton60 = Me.Cton60
			For j As Short = 0 To 1
				Clone.Wgt(j) = Me.Wgt(j)
			Next
			For j As Short = 0 To 1
				Clone.WgtO(j) = Me.WgtO(j)
			Next
			Clone.WhH = Me.WhH
			Clone.WhW = Me.WhW
			Clone.WhL = Me.WhL
			Clone.EhH = Me.EhH
			Clone.EhkW = Me.EhkW
			Clone.EhCtl = Me.EhCtl
			Clone.EhCtlM = Me.EhCtlM
			Clone.ShH = Me.ShH
			Clone.ShS = Me.ShS
			Clone.Hum1 = Me.Hum1
			Clone.Hum2 = Me.Hum2
			Clone.Hum3 = Me.Hum3
			Clone.Hum4 = Me.Hum4
			Clone.HukW2 = Me.HukW2
			Clone.HukW3 = Me.HukW3
			Clone.HukW4 = Me.HukW4
			Clone.ComMeth = Me.ComMeth
		End Function
	End Structure
End Module
