''' <summary>
''' Defines the fixed-layout room records of an air-conditioning data program. Each composite room
''' record (RMDTYPE, RMD_H27_TYPE, RMD_H21_TYPE, RMD_H18, RMD_H2, RMD_H6, RMD_H10) nests numbered
''' sub-records RMD1 to RMD9, RMD0 and RMDA, and the STDRMDTYPE family wraps one of them with a
''' 30-character use text and sixteen STRUCT entries. Array members carry VBFixedArray sizes but
''' start as Nothing, so Initialize must allocate them first; composite Initialize methods forward
''' to the array-holding parts. Clone builds a fresh record through Initialize and copies values
''' element by element, so the copy shares no array with its source. setDataForFilePut cascades from
''' a container to the sub-records that hold fixed-length strings and passes each string to
''' setDataWithSpace with its declared width.
''' </summary>
Module TYP_RoomDataRec
    ' 部屋データレコード用構造体
    Public Structure RMDTYPE1
        ''' <summary>
        ''' RMDTYPE1 carries the room identity and size. The three strings have fixed widths 2, 6
        ''' and 20, and setDataForFilePut repeats those numbers, so a width change must be made in
        ''' the attribute and in the call together.
        ''' </summary>
        <VBFixedString(2)> Public ROOMS As String          '室
        <VBFixedString(6)> Public ROOMM As String          '室名
        <VBFixedString(20)> Public ROOM As String          '室名―名称(RMN.ADT)
        Public ROOMA As Single                '床面積
        Public ROOMCH As Single               '天せん高さ
        ''' <summary>
        ''' vol is the one field of RMDTYPE1 that RMD_H2_TYPE1 lacks; the other five appear there
        ''' with the same types in the same order.
        ''' </summary>
        Public vol As Double                   '容量
        ''' <summary>
        ''' Only the three strings go to setDataWithSpace, each with the width from its
        ''' VBFixedString attribute; the Single and Double fields need no such step. RMDTYPE,
        ''' RMD_H27_TYPE, RMDSELTYPE and the other containers reach this method through their own
        ''' setDataForFilePut.
        ''' </summary>
        Public Sub setDataForFilePut()
            Call setDataWithSpace(ROOMS, 2)
            Call setDataWithSpace(ROOMM, 6)
            Call setDataWithSpace(ROOM, 20)
        End Sub
        ''' <summary>
        ''' Every field is a value type or an immutable string, so a member-wise copy already gives
        ''' an independent record; the composite Clone methods call this for RMD1.
        ''' </summary>
        Public Function Clone() As RMDTYPE1
            Return New RMDTYPE1 With {.ROOMS = Me.ROOMS, .ROOMM = Me.ROOMM, .ROOM = Me.ROOM, .ROOMA = Me.ROOMA, .ROOMCH = Me.ROOMCH, .vol = Me.vol}
        End Function
    End Structure

    ''' <summary>
    ''' Eight Singles and nothing else, so the structure needs neither Initialize nor
    ''' setDataForFilePut: 8 × 4 = 32 bytes of field data. RMD_H2_TYPE2 has the same names in the
    ''' same order but with RSRH and RWRH as Short.
    ''' </summary>
    Public Structure RMDTYPE2
        Public RSDB As Single           'それぞれの方位のPAC研究会計算用データ[SI]
        Public RSRH As Single           'それぞれの方位のPAC研究会計算用データ[SI]
        Public RSI As Single           'それぞれの方位のPAC研究会計算用データ[SI]
        Public RSX As Single           'それぞれの方位のPAC研究会計算用データ[SI]
        Public RWDB As Single           'それぞれの方位のPAC研究会計算用データ[SI]
        Public RWRH As Single           'それぞれの方位のPAC研究会計算用データ[SI]
        Public RWI As Single           'それぞれの方位のPAC研究会計算用データ[SI]
        Public RWX As Single           'それぞれの方位のPAC研究会計算用データ[SI]
        ''' <summary>
        ''' A member-wise copy suffices because there are no arrays to duplicate.
        ''' </summary>
        Public Function Clone() As RMDTYPE2
            Return New RMDTYPE2 With {.RSDB = Me.RSDB, .RSRH = Me.RSRH, .RSI = Me.RSI, .RSX = Me.RSX, .RWDB = Me.RWDB, .RWRH = Me.RWRH, .RWI = Me.RWI, .RWX = Me.RWX}
        End Function

    End Structure

    ''' <summary>
    ''' calc is a one-character fixed string here, while the RMD9 layouts with arrays keep their own
    ''' calc as a Byte; the remaining fields alternate Short and Single.
    ''' </summary>
    Public Structure RMDTYPE3
        <VBFixedString(1)> Public calc As String
        Public naibuFlag As Short
        Public shomeiFlag As Short
        Public shomeiRitsu As Single
        Public jintaiFlag As Short
        Public jintaiRitsu As Single
        Public kikiFlag As Short
        Public kikiRitsu As Single
        Public sonotaFlag As Short
        Public sonotaRitsu As Single

        ''' <summary>
        ''' calc is the only string in this record, so it is the only field passed on, with width 1.
        ''' </summary>
        Public Sub setDataForFilePut()
            Call setDataWithSpace(calc, 1)
        End Sub

        Public Function Clone() As RMDTYPE3
            Return New RMDTYPE3 With {.calc = Me.calc, .naibuFlag = Me.naibuFlag, .shomeiFlag = Me.shomeiFlag,
                .shomeiRitsu = Me.shomeiRitsu, .jintaiFlag = Me.jintaiFlag, .jintaiRitsu = Me.jintaiRitsu,
                .kikiFlag = Me.kikiFlag, .kikiRitsu = Me.kikiRitsu, .sonotaFlag = Me.sonotaFlag,
                .sonotaRitsu = Me.sonotaRitsu}
        End Function
    End Structure

    ''' <summary>
    ''' Starts with the same five fields as RMD_H21_TYPE4 in the same order and adds Shouhi and dai.
    ''' RMDTYPE and RMD_H27_TYPE use this layout; RMD_H21_TYPE, RMD_H18 and RMD_H10 use the shorter
    ''' one.
    ''' </summary>
    Public Structure RMDTYPE4
        Public LQED As Integer               '最大使用電力
        <VBFixedString(1)> Public KEISIKI As String '形式
        Public SYOUHI As Single               '使用電力 + ();　例　101(100)
        Public SYOUDO As Integer                '照度
        Public KEISUU As Single               '補正係数
        Public Shouhi As Single               '最大使用電力[W] + ()
        Public dai As Short               '灯数
        ''' <summary>
        ''' KEISIKI is the only string, width 1 as in its attribute.
        ''' </summary>
        Public Sub setDataForFilePut()
            Call setDataWithSpace(KEISIKI, 1)
        End Sub
        Public Function Clone() As RMDTYPE4
            Return New RMDTYPE4 With {.LQED = Me.LQED, .KEISIKI = Me.KEISIKI, .SYOUHI = Me.SYOUHI,
                .SYOUDO = Me.SYOUDO, .KEISUU = Me.KEISUU, .Shouhi = Me.Shouhi, .dai = Me.dai}
        End Function
    End Structure

    ''' <summary>
    ''' RMDTYPE4 without Shouhi and dai. RMDADDTYPE has RM4Shouhi (Single) and RM4Sdai (Short),
    ''' which match the missing pair in type.
    ''' </summary>
    Public Structure RMD_H21_TYPE4
        Public LQED As Integer               '最大使用電力
        <VBFixedString(1)> Public KEISIKI As String '形式
        Public SYOUHI As Single               '使用電力 + ();　例　101(100)
        Public SYOUDO As Integer                '照度
        Public KEISUU As Single               '補正係数

        Public Sub setDataForFilePut()
            Call setDataWithSpace(KEISIKI, 1)
        End Sub
        Public Function Clone() As RMD_H21_TYPE4
            Return New RMD_H21_TYPE4 With {.LQED = Me.LQED, .KEISIKI = Me.KEISIKI, .SYOUHI = Me.SYOUHI,
                .SYOUDO = Me.SYOUDO, .KEISUU = Me.KEISUU}
        End Function
    End Structure

    ''' <summary>
    ''' Shared unchanged by every composite room record in this module, including RMD_H2 and RMD_H6;
    ''' it has one Single and three Shorts, 4 + 3 × 2 = 10 bytes of field data, and no strings.
    ''' </summary>
    Public Structure RMDTYPE5
        Public MITSUDO As Single               '人体発熱密度(人/m2)
        Public NHITO As Short               '在室人員密度(人/m2)
        Public NSH As Short               '時間最大人員
        Public NLH As Short               '時間平均人員
        Public Function Clone() As RMDTYPE5
            Return New RMDTYPE5 With {.MITSUDO = Me.MITSUDO, .NHITO = Me.NHITO, .NSH = Me.NSH, .NLH = Me.NLH}
        End Function


    End Structure
    ''' <summary>
    ''' Mixes Short, Single and Integer fields. RMD_H6_TYPE6 keeps MJIMUKI, MFUKUSYA, LQMS and LQML
    ''' in the same order without the two FUKARITU rates, and RMD_H2_TYPE6 additionally narrows
    ''' MFUKUSYA to Short.
    ''' </summary>
    Public Structure RMDTYPE6
        Public MJIMUKI As Short               '事務機器発熱量_自動計算(事務機器の容量を基に自動計算)
        Public FUKARITU1 As Single               '負荷率(%)_自動計算の場合の負荷率
        Public MFUKUSYA As Integer                '在社人員
        Public FUKARITU2 As Single               '在社比率
        Public LQMS As Integer               '時間最大台数
        Public LQML As Integer               '時間平均台数

        Public Function Clone() As RMDTYPE6
            Return New RMDTYPE6 With {.MJIMUKI = Me.MJIMUKI, .FUKARITU1 = Me.FUKARITU1, .MFUKUSYA = Me.MFUKUSYA,
                .FUKARITU2 = Me.FUKARITU2, .LQMS = Me.LQMS, .LQML = Me.LQML}
        End Function

    End Structure
    ''' <summary>
    ''' calc is a Byte here. RMD_H6_TYPE7 also holds GAIKI and four air-volume fields, but in the
    ''' order FUUS, FUUW, KOUS, KOUW and with a one-character KOURYO string after GAIKI, so the two
    ''' layouts do not match byte for byte.
    ''' </summary>
    Public Structure RMDTYPE7
        Public calc As Byte
        Public GAIKI As Single               '外気量(m3/d･人, m3/hr･m２）
        Public FUUS As Single
        Public KOUS As Single
        Public FUUW As Single
        Public KOUW As Single
        Public Function Clone() As RMDTYPE7
            Return New RMDTYPE7 With {.calc = Me.calc, .GAIKI = Me.GAIKI, .FUUS = Me.FUUS, .KOUS = Me.KOUS, .FUUW = Me.FUUW, .KOUW = Me.KOUW}
        End Function

    End Structure


    ''' <summary>
    ''' The five margin rates are followed by CLHOSEI and CLHOSEICHI; RMD_H2_TYPE8 holds only the
    ''' five rates.
    ''' </summary>
    Public Structure RMDTYPE8
        Public YOYUUS1 As Single               '空調機の余裕率_冷房
        Public YOYUUS2 As Single               '空調機の余裕率_冷房
        Public YOYUUS3 As Single               '空調機の余裕率_冷房
        Public YOYUUW1 As Single               '空調機の余裕率_暖房
        Public YOYUUW2 As Single               '空調機の余裕率_暖房
        Public CLHOSEI As Byte                '冷房負荷補正
        Public CLHOSEICHI As Single               '負荷補正係数
        Public Function Clone() As RMDTYPE8
            Return New RMDTYPE8 With {.YOYUUS1 = Me.YOYUUS1, .YOYUUS2 = Me.YOYUUS2, .YOYUUS3 = Me.YOYUUS3, .YOYUUW1 = Me.YOYUUW1, .YOYUUW2 = Me.YOYUUW2, .CLHOSEI = Me.CLHOSEI, .CLHOSEICHI = Me.CLHOSEICHI}
        End Function

    End Structure


    ''' <summary>
    ''' The fullest of the RMD9 layouts: two-element arrays for the S and W sides of the draft data
    ''' and four-element arrays for the outdoor conditions. On a new value every array is Nothing,
    ''' so Initialize must run before any element is read, written, cloned or passed to
    ''' setDataWithSpace.
    ''' </summary>
    Public Structure RMDTYPE9
        Public calc As Byte                '計算方法
        Public SUKIW As Byte                'すき間風(有/無)
        Public SUKIW_SWind As Byte
        ''' <summary>
        ''' VBFixedArray(1) means upper bound 1, that is two elements, each a three-character
        ''' string. Initialize and the 0 To 1 loops in Clone and setDataForFilePut all rely on that
        ''' bound.
        ''' </summary>
        <VBFixedArray(1), VBFixedString(3)>
        Public SUKIHOUS() As String               'すき間風(方位)

        <VBFixedArray(1)> Public SUKIFUUS() As Single               'すき間風(風量係数)

        Public FUSOKUS As Single               '不足外気量+(
        ''' <summary>
        ''' SKindS, KimitsuS and FusokuFukaS and their W counterparts exist in this structure and in
        ''' RMD_H27_TYPE9, but not in RMD_H21_TYPE9 or RMD_H18_TYPE9.
        ''' </summary>
        <VBFixedArray(1)> Public SKindS() As Short               'すき間風(建具の種類(西･北 ｶﾞﾗｽ, 木製戸))
        <VBFixedArray(1)> Public KimitsuS() As Short               'すき間風(建具の気密性(西･北 中, 密, 疎))
        <VBFixedArray(1)> Public FusokuFukaS() As Short
        <VBFixedArray(1), VBFixedString(3)>
        Public SUKIHOUW() As String               'すき間風(方位)
        <VBFixedArray(1)> Public SUKIFUUW() As Single               'すき間風(風量係数)
        Public FUSOKUW As Single               '不足外気量+(
        <VBFixedArray(1)> Public SKindW() As Short               'すき間風(建具の種類(西･北 ｶﾞﾗｽ, 木製戸))
        <VBFixedArray(1)> Public KimitsuW() As Short               'すき間風(建具の気密性(西･北 中, 密, 疎))
        <VBFixedArray(1)> Public FusokuFukaW() As Short
        Public SUKID As Byte                'すき間風(有/無)
        Public SUKID_SWind As Byte
        Public NKANKIS As Single               '間歇空調期間日数[d](夏期)
        Public NKANKIW As Single               '間歇空調期間日数[d](冬期)
        Public KOURYO As Byte                '輸送（ダクト）量の計算法
        Public FUUS As Single
        Public KOUS As Single
        Public FUUW As Single
        Public KOUW As Single
        Public GaikiFlag As Short
        Public SennetsuFlag As Short
        Public GaikiHenko As Short
        ''' <summary>
        ''' VBFixedArray(3) gives four elements, indices 0 to 3, one per direction in the comments;
        ''' the 0 To 3 loops in Clone depend on it.
        ''' </summary>
        <VBFixedArray(3)> Public soDB() As Single               '室外側温度条件(東,南,西,北)
        <VBFixedArray(3)> Public soH() As Single               '室外側エンタルピー(東,南,西,北)
        <VBFixedArray(3)> Public soRH() As Single               '室外相対湿度(東,南,西,北)
        <VBFixedArray(3)> Public soX() As Single               '室外絶対湿度(東,南,西,北)
        ''' <summary>
        ''' soX as an array and soInpFlg exist only in this structure; RMD_H27_TYPE9 and
        ''' RMD_H21_TYPE9 keep soX as one Single and have no soInpFlg.
        ''' </summary>
        <VBFixedArray(3)> Public soInpFlg() As Short

        Public woDB As Single               '室外側温度条件自動計算時_乾球温度[℃]
        Public woH As Single               '室外側温度条件自動計算時_比エンタルピー[kJ/kg]
        Public woRH As Single               '室外側温度条件自動計算時_相対湿度[%]
        Public woX As Single

        ''' <summary>
        ''' Starts r from its default value, lets Initialize give it its own arrays, then copies
        ''' values element by element. Assigning the arrays directly would leave copy and source
        ''' sharing storage, since arrays are reference types even inside a structure. The source
        ''' must have allocated arrays, or the first read of Me.SUKIHOUS(i) throws.
        ''' </summary>
        Public Function Clone() As RMDTYPE9
            Dim r As RMDTYPE9 = Nothing
            r.Initialize()
            r.calc = Me.calc
            r.SUKIW = Me.SUKIW
            r.SUKIW_SWind = Me.SUKIW_SWind

            ' One loop handles all ten two-element arrays because they share upper bound 1.
            For i As Short = 0 To 1
                r.SUKIHOUS(i) = Me.SUKIHOUS(i)
                r.SUKIFUUS(i) = Me.SUKIFUUS(i)
                r.SUKIHOUW(i) = Me.SUKIHOUW(i)
                r.SUKIFUUW(i) = Me.SUKIFUUW(i)
                r.SKindS(i) = Me.SKindS(i)
                r.KimitsuS(i) = Me.KimitsuS(i)
                r.FusokuFukaS(i) = Me.FusokuFukaS(i)
                r.SKindW(i) = Me.SKindW(i)
                r.KimitsuW(i) = Me.KimitsuW(i)
                r.FusokuFukaW(i) = Me.FusokuFukaW(i)
            Next i

            r.FUSOKUS = Me.FUSOKUS
            r.FUSOKUW = Me.FUSOKUW
            r.SUKID = Me.SUKID
            r.SUKID_SWind = Me.SUKID_SWind
            r.NKANKIS = Me.NKANKIS
            r.NKANKIW = Me.NKANKIW
            r.KOURYO = Me.KOURYO
            r.FUUS = Me.FUUS
            r.KOUS = Me.KOUS
            r.FUUW = Me.FUUW
            r.KOUW = Me.KOUW
            r.GaikiFlag = Me.GaikiFlag
            r.SennetsuFlag = Me.SennetsuFlag
            r.GaikiHenko = Me.GaikiHenko

            ' The five four-element arrays soDB, soH, soRH, soX and soInpFlg are copied in
            ' separate loops over the same 0 To 3 range.
            For i As Short = 0 To 3
                r.soDB(i) = Me.soDB(i)
            Next i
            For i As Short = 0 To 3
                r.soH(i) = Me.soH(i)
            Next i

            For i As Short = 0 To 3
                r.soRH(i) = Me.soRH(i)
            Next i

            For i As Short = 0 To 3
                r.soX(i) = Me.soX(i)
            Next i
            For i As Short = 0 To 3
                r.soInpFlg(i) = Me.soInpFlg(i)
            Next i

            ' The scalar wo fields are copied last; their position in the copy has no effect on
            ' the result.
            r.woDB = Me.woDB
            r.woH = Me.woH
            r.woRH = Me.woRH
            r.woX = Me.woX

            Return r
        End Function

        ''' <summary>
        ''' ReDim allocates each array at its attribute's upper bound with default elements, Nothing
        ''' for strings and zero for numbers. Calling it on a filled record discards the existing
        ''' values, as ReDim without Preserve does.
        ''' </summary>
        Public Sub Initialize()
            ReDim SUKIHOUS(1)
            ReDim SUKIFUUS(1)
            ReDim SUKIHOUW(1)
            ReDim SUKIFUUW(1)
            ReDim SKindS(1)
            ReDim KimitsuS(1)
            ReDim FusokuFukaS(1)
            ReDim SKindW(1)
            ReDim KimitsuW(1)
            ReDim FusokuFukaW(1)
            ReDim soDB(3)
            ReDim soH(3)
            ReDim soRH(3)
            ReDim soX(3)
            ReDim soInpFlg(3)

        End Sub

        ''' <summary>
        ''' Only the two direction-string arrays hold strings, so only their elements go to
        ''' setDataWithSpace, each with width 3. This throws if Initialize has not allocated them.
        ''' </summary>
        Public Sub setDataForFilePut()
            For i As Integer = 0 To 1
                Call setDataWithSpace(SUKIHOUS(i), 3)
            Next
            For i As Integer = 0 To 1
                Call setDataWithSpace(SUKIHOUW(i), 3)
            Next
        End Sub

    End Structure

    ''' <summary>
    ''' Same fields in the same order as RMDTYPE9 up to soRH; after that soX is a single Single
    ''' instead of a four-element array, and soInpFlg is absent.
    ''' </summary>
    Public Structure RMD_H27_TYPE9

        Public calc As Byte                '計算方法
        Public SUKIW As Byte                'すき間風(有/無)
        Public SUKIW_SWind As Byte
        <VBFixedArray(1), VBFixedString(3)>
        Public SUKIHOUS() As String               'すき間風(方位)

        <VBFixedArray(1)> Public SUKIFUUS() As Single               'すき間風(風量係数)
        Public FUSOKUS As Single               '不足外気量+(
        <VBFixedArray(1)> Public SKindS() As Short               'すき間風(建具の種類(西･北 ｶﾞﾗｽ, 木製戸))
        <VBFixedArray(1)> Public KimitsuS() As Short               'すき間風(建具の気密性(西･北 中, 密, 疎))
        <VBFixedArray(1)> Public FusokuFukaS() As Short
        <VBFixedArray(1), VBFixedString(3)>
        Public SUKIHOUW() As String               'すき間風(方位)
        <VBFixedArray(1)> Public SUKIFUUW() As Single               'すき間風(風量係数)
        Public FUSOKUW As Single               '不足外気量+(
        <VBFixedArray(1)> Public SKindW() As Short               'すき間風(建具の種類(西･北 ｶﾞﾗｽ, 木製戸))
        <VBFixedArray(1)> Public KimitsuW() As Short               'すき間風(建具の気密性(西･北 中, 密, 疎))
        <VBFixedArray(1)> Public FusokuFukaW() As Short
        Public SUKID As Byte                'すき間風(有/無)
        Public SUKID_SWind As Byte
        Public NKANKIS As Single               '間歇空調期間日数[d](夏期)
        Public NKANKIW As Single               '間歇空調期間日数[d](冬期)
        Public KOURYO As Byte                '輸送（ダクト）量の計算法
        Public FUUS As Single
        Public KOUS As Single
        Public FUUW As Single
        Public KOUW As Single
        Public GaikiFlag As Short
        Public SennetsuFlag As Short
        Public GaikiHenko As Short
        <VBFixedArray(3)> Public soDB() As Single               '室外側温度条件(東,南,西,北)
        <VBFixedArray(3)> Public soH() As Single               '室外側エンタルピー(東,南,西,北)
        <VBFixedArray(3)> Public soRH() As Single               '室外相対湿度(東,南,西,北)
        Public soX As Single               '室外絶対湿度
        Public woDB As Single               '室外側温度条件自動計算時_乾球温度[℃]
        Public woH As Single               '室外側温度条件自動計算時_比エンタルピー[kJ/kg]
        Public woRH As Single               '室外側温度条件自動計算時_相対湿度[%]
        Public woX As Single


        ''' <summary>
        ''' Same steps as RMDTYPE9.Clone: fresh arrays from Initialize, then value copies; soX is
        ''' copied as a scalar here.
        ''' </summary>
        Public Function Clone() As RMD_H27_TYPE9
            Dim r As RMD_H27_TYPE9 = Nothing
            r.Initialize()
            r.calc = Me.calc
            r.SUKIW = Me.SUKIW
            r.SUKIW_SWind = Me.SUKIW_SWind

            For i As Short = 0 To 1
                r.SUKIHOUS(i) = Me.SUKIHOUS(i)
                r.SUKIFUUS(i) = Me.SUKIFUUS(i)
                r.SUKIHOUW(i) = Me.SUKIHOUW(i)
                r.SUKIFUUW(i) = Me.SUKIFUUW(i)
                r.SKindS(i) = Me.SKindS(i)
                r.KimitsuS(i) = Me.KimitsuS(i)
                r.FusokuFukaS(i) = Me.FusokuFukaS(i)
                r.SKindW(i) = Me.SKindW(i)
                r.KimitsuW(i) = Me.KimitsuW(i)
                r.FusokuFukaW(i) = Me.FusokuFukaW(i)
            Next i

            r.FUSOKUS = Me.FUSOKUS
            r.FUSOKUW = Me.FUSOKUW
            r.SUKID = Me.SUKID
            r.SUKID_SWind = Me.SUKID_SWind
            r.NKANKIS = Me.NKANKIS
            r.NKANKIW = Me.NKANKIW
            r.KOURYO = Me.KOURYO
            r.FUUS = Me.FUUS
            r.KOUS = Me.KOUS
            r.FUUW = Me.FUUW
            r.KOUW = Me.KOUW
            r.GaikiFlag = Me.GaikiFlag
            r.SennetsuFlag = Me.SennetsuFlag
            r.GaikiHenko = Me.GaikiHenko

            For i As Short = 0 To 3
                r.soDB(i) = Me.soDB(i)
            Next i

            For i As Short = 0 To 3
                r.soH(i) = Me.soH(i)
            Next i

            For i As Short = 0 To 3
                r.soRH(i) = Me.soRH(i)
            Next i


            r.soX = Me.soX
            r.woDB = Me.woDB
            r.woH = Me.woH
            r.woRH = Me.woRH
            r.woX = Me.woX

            Return r
        End Function

        ''' <summary>
        ''' Allocates thirteen arrays, ten with two elements and three with four; soX is not an
        ''' array here, so it needs nothing.
        ''' </summary>
        Public Sub Initialize()
            ReDim SUKIHOUS(1)
            ReDim SUKIFUUS(1)
            ReDim SUKIHOUW(1)
            ReDim SUKIFUUW(1)
            ReDim SKindS(1)
            ReDim KimitsuS(1)
            ReDim FusokuFukaS(1)
            ReDim SKindW(1)
            ReDim KimitsuW(1)
            ReDim FusokuFukaW(1)
            ReDim soDB(3)
            ReDim soH(3)
            ReDim soRH(3)

        End Sub

        ''' <summary>
        ''' The string arrays are the same as in RMDTYPE9, so the same two loops apply.
        ''' </summary>
        Public Sub setDataForFilePut()
            For i As Integer = 0 To 1
                Call setDataWithSpace(SUKIHOUS(i), 3)
            Next
            For i As Integer = 0 To 1
                Call setDataWithSpace(SUKIHOUW(i), 3)
            Next
        End Sub
    End Structure
    ''' <summary>
    ''' Like RMD_H27_TYPE9 without the six Short arrays SKindS, KimitsuS, FusokuFukaS, SKindW,
    ''' KimitsuW and FusokuFukaW. RMDADDTYPE holds six arrays of the same shape and type under RM9
    ''' names.
    ''' </summary>
    Public Structure RMD_H21_TYPE9

        Public calc As Byte                '計算方法
        Public SUKIW As Byte                'すき間風(有/無)
        Public SUKIW_SWind As Byte
        <VBFixedArray(1), VBFixedString(3)>
        Public SUKIHOUS() As String               'すき間風(方位)

        <VBFixedArray(1)> Public SUKIFUUS() As Single               'すき間風(風量係数)
        Public FUSOKUS As Single               '不足外気量+(
        <VBFixedArray(1), VBFixedString(3)>
        Public SUKIHOUW() As String               'すき間風(方位)

        <VBFixedArray(1)> Public SUKIFUUW() As Single               'すき間風(風量係数)

        Public FUSOKUW As Single               '不足外気量+(
        Public SUKID As Byte                'すき間風(有/無)
        Public SUKID_SWind As Byte
        Public NKANKIS As Single               '間歇空調期間日数[d](夏期)
        Public NKANKIW As Single               '間歇空調期間日数[d](冬期)
        Public KOURYO As Byte                '輸送（ダクト）量の計算法
        Public FUUS As Single
        Public KOUS As Single
        Public FUUW As Single
        Public KOUW As Single
        Public GaikiFlag As Short
        Public SennetsuFlag As Short
        Public GaikiHenko As Short
        <VBFixedArray(3)> Public soDB() As Single               '室外側温度条件(東,南,西,北)
        <VBFixedArray(3)> Public soH() As Single               '室外側エンタルピー(東,南,西,北)
        <VBFixedArray(3)> Public soRH() As Single               '室外相対湿度(東,南,西,北)
        Public soX As Single               '室外絶対湿度
        Public woDB As Single               '室外側温度条件自動計算時_乾球温度[℃]
        Public woH As Single               '室外側温度条件自動計算時_比エンタルピー[kJ/kg]
        Public woRH As Single               '室外側温度条件自動計算時_相対湿度[%]
        Public woX As Single
        ''' <summary>
        ''' The two-element loop copies only the four arrays this layout has; the rest matches the
        ''' RMD_H27_TYPE9 copy field for field.
        ''' </summary>
        Public Function Clone() As RMD_H21_TYPE9
            Dim r As RMD_H21_TYPE9 = Nothing
            r.Initialize()
            r.calc = Me.calc
            r.SUKIW = Me.SUKIW
            r.SUKIW_SWind = Me.SUKIW_SWind

            For i As Short = 0 To 1
                r.SUKIHOUS(i) = Me.SUKIHOUS(i)
                r.SUKIFUUS(i) = Me.SUKIFUUS(i)
                r.SUKIHOUW(i) = Me.SUKIHOUW(i)
                r.SUKIFUUW(i) = Me.SUKIFUUW(i)
            Next i

            r.FUSOKUS = Me.FUSOKUS
            r.FUSOKUW = Me.FUSOKUW
            r.SUKID = Me.SUKID
            r.SUKID_SWind = Me.SUKID_SWind
            r.NKANKIS = Me.NKANKIS
            r.NKANKIW = Me.NKANKIW
            r.KOURYO = Me.KOURYO
            r.FUUS = Me.FUUS
            r.KOUS = Me.KOUS
            r.FUUW = Me.FUUW
            r.KOUW = Me.KOUW
            r.GaikiFlag = Me.GaikiFlag
            r.SennetsuFlag = Me.SennetsuFlag
            r.GaikiHenko = Me.GaikiHenko

            For i As Short = 0 To 3
                r.soDB(i) = Me.soDB(i)
            Next i

            For i As Short = 0 To 3
                r.soH(i) = Me.soH(i)
            Next i
            For i As Short = 0 To 3
                r.soRH(i) = Me.soRH(i)
            Next i
            r.soX = Me.soX
            r.woDB = Me.woDB
            r.woH = Me.woH
            r.woRH = Me.woRH
            r.woX = Me.woX

            Return r
        End Function

        ''' <summary>
        ''' Seven arrays to allocate: four with two elements and three with four.
        ''' </summary>
        Public Sub Initialize()
            ReDim SUKIHOUS(1)
            ReDim SUKIFUUS(1)
            ReDim SUKIHOUW(1)
            ReDim SUKIFUUW(1)
            ReDim soDB(3)
            ReDim soH(3)
            ReDim soRH(3)

        End Sub
        Public Sub setDataForFilePut()
            For i As Integer = 0 To 1
                Call setDataWithSpace(SUKIHOUS(i), 3)
            Next
            For i As Integer = 0 To 1
                Call setDataWithSpace(SUKIHOUW(i), 3)
            Next
        End Sub
    End Structure
    ''' <summary>
    ''' Ends after SennetsuFlag: there is no GaikiHenko, no outdoor-condition arrays and no wo
    ''' fields, so Initialize has only the four two-element arrays to allocate.
    ''' </summary>
    Public Structure RMD_H18_TYPE9
        Public calc As Byte                '計算方法
        Public SUKIW As Byte                'すき間風(有/無)
        Public SUKIW_SWind As Byte
        <VBFixedArray(1), VBFixedString(3)>
        Public SUKIHOUS() As String               'すき間風(方位)

        <VBFixedArray(1)> Public SUKIFUUS() As Single               'すき間風(風量係数)
        Public FUSOKUS As Single               '不足外気量+(
        <VBFixedArray(1), VBFixedString(3)>
        Public SUKIHOUW() As String               'すき間風(方位)

        <VBFixedArray(1)> Public SUKIFUUW() As Single               'すき間風(風量係数)

        Public FUSOKUW As Single               '不足外気量+(
        Public SUKID As Byte                'すき間風(有/無)
        Public SUKID_SWind As Byte
        Public NKANKIS As Single               '間歇空調期間日数[d](夏期)
        Public NKANKIW As Single               '間歇空調期間日数[d](冬期)
        Public KOURYO As Byte                '輸送（ダクト）量の計算法
        Public FUUS As Single
        Public KOUS As Single
        Public FUUW As Single
        Public KOUW As Single
        Public GaikiFlag As Short
        Public SennetsuFlag As Short

        ''' <summary>
        ''' Copies the four arrays element by element and the scalars directly, into storage freshly
        ''' allocated by Initialize.
        ''' </summary>
        Public Function Clone() As RMD_H18_TYPE9
            Dim r As RMD_H18_TYPE9 = Nothing
            r.Initialize()
            r.calc = Me.calc
            r.SUKIW = Me.SUKIW
            r.SUKIW_SWind = Me.SUKIW_SWind

            For i As Short = 0 To 1
                r.SUKIHOUS(i) = Me.SUKIHOUS(i)
                r.SUKIFUUS(i) = Me.SUKIFUUS(i)
                r.SUKIHOUW(i) = Me.SUKIHOUW(i)
                r.SUKIFUUW(i) = Me.SUKIFUUW(i)
            Next i

            r.FUSOKUS = Me.FUSOKUS
            r.FUSOKUW = Me.FUSOKUW
            r.SUKID = Me.SUKID
            r.SUKID_SWind = Me.SUKID_SWind
            r.NKANKIS = Me.NKANKIS
            r.NKANKIW = Me.NKANKIW
            r.KOURYO = Me.KOURYO
            r.FUUS = Me.FUUS
            r.KOUS = Me.KOUS
            r.FUUW = Me.FUUW
            r.KOUW = Me.KOUW
            r.GaikiFlag = Me.GaikiFlag
            r.SennetsuFlag = Me.SennetsuFlag

            Return r
        End Function

        Public Sub Initialize()
            ReDim SUKIHOUS(1)
            ReDim SUKIFUUS(1)
            ReDim SUKIHOUW(1)
            ReDim SUKIFUUW(1)

        End Sub
        Public Sub setDataForFilePut()
            For i As Integer = 0 To 1
                Call setDataWithSpace(SUKIHOUS(i), 3)
            Next
            For i As Integer = 0 To 1
                Call setDataWithSpace(SUKIHOUW(i), 3)
            Next
        End Sub
    End Structure

    ''' <summary>
    ''' RecNo is the only data field: 50 Integer entries, indices 0 to 49. Initialize allocates it
    ''' and Clone copies all 50 into new storage.
    ''' </summary>
    Public Structure RMDTYPE0
        Public Sub Initialize()
            ReDim RecNo(49)
        End Sub
        ''' <summary>
        ''' Hard-coded byte length of RecNo: 50 Integers × 4 bytes = 200. It does not call Len, so a
        ''' change to the bound or element type must be mirrored here by hand.
        ''' </summary>
        Public Function getLen() As Integer
            Return 200
        End Function
        <VBFixedArray(49)> Public RecNo() As Integer
        Public Function Clone() As RMDTYPE0
            Dim r As RMDTYPE0 = Nothing
            r.Initialize()
            For i As Short = 0 To 49
                r.RecNo(i) = Me.RecNo(i)
            Next i
            Return r
        End Function
    End Structure

    ''' <summary>
    ''' The same 50 entries as RMDTYPE0, but as Short.
    ''' </summary>
    Public Structure RMD_H21_TYPE0
        Public Sub Initialize()
            ReDim RecNo(49)
        End Sub
        ''' <summary>
        ''' 50 Shorts × 2 bytes = 100, half of RMDTYPE0's 200 because the element type is half as
        ''' wide.
        ''' </summary>
        Public Function getLen() As Integer
            Return 100
        End Function
        <VBFixedArray(49)> Public RecNo() As Short
        Public Function Clone() As RMD_H21_TYPE0
            Dim r As RMD_H21_TYPE0 = Nothing
            r.Initialize()
            For i As Short = 0 To 49
                r.RecNo(i) = Me.RecNo(i)
            Next i
            Return r
        End Function
    End Structure

    ''' <summary>
    ''' Composite room record: ExistFlag, then RMD1 to RMD9, RMD0 and RMDA, then three trailing
    ''' flags. Its only difference from RMDTYPE is RMD9, which here is RMD_H27_TYPE9.
    ''' </summary>
    Public Structure RMD_H27_TYPE
        Public ExistFlag As Byte              'データの有無をチェックするフラグ
        Public RMD1 As RMDTYPE1     '部屋ＩＤ・名称
        Public RMD2 As RMDTYPE2     '計算用データ
        Public RMD3 As RMDTYPE3
        Public RMD4 As RMDTYPE4
        Public RMD5 As RMDTYPE5
        Public RMD6 As RMDTYPE6
        Public RMD7 As RMDTYPE7
        Public RMD8 As RMDTYPE8
        Public RMD9 As RMD_H27_TYPE9
        Public RMD0 As RMDTYPE0
        Public RMDA As RMDTYPEA
        Public MULTI As Short           'マルチゾーン
        Public CALFLAG As Short           '計算済フラグ
        Public ConvetFlag As Byte              'データ条件元のflag(0:H18 1:H211)
        ''' <summary>
        ''' Each sub-record is copied through its own Clone, so the array-holding RMD9, RMD0 and
        ''' RMDA receive fresh arrays and the result shares none with the source. Those three parts
        ''' of the source must already be initialized, or their Clone calls throw.
        ''' </summary>
        Public Function Clone() As RMD_H27_TYPE
            Dim r As RMD_H27_TYPE = Nothing
            r.Initialize()
            r.ExistFlag = Me.ExistFlag
            r.RMD1 = Me.RMD1.Clone()
            r.RMD2 = Me.RMD2.Clone()
            r.RMD3 = Me.RMD3.Clone()
            r.RMD4 = Me.RMD4.Clone()
            r.RMD5 = Me.RMD5.Clone()
            r.RMD6 = Me.RMD6.Clone()
            r.RMD7 = Me.RMD7.Clone()
            r.RMD8 = Me.RMD8.Clone()
            r.RMD9 = Me.RMD9.Clone()
            r.RMD0 = Me.RMD0.Clone()
            r.RMDA = Me.RMDA.Clone()
            r.MULTI = Me.MULTI
            r.CALFLAG = Me.CALFLAG
            r.ConvetFlag = Me.ConvetFlag
            Return r
        End Function
        ''' <summary>
        ''' Only RMD9, RMD0 and RMDA hold arrays; the other parts are usable as default values
        ''' without setup.
        ''' </summary>
        Public Sub Initialize()
            Call Me.RMD9.Initialize()
            Call Me.RMD0.Initialize()
            Call Me.RMDA.Initialize()
        End Sub
        ''' <summary>
        ''' Forwards to the five parts that contain fixed-length strings: RMD1, RMD3, RMD4, RMD9 and
        ''' RMDA. RMD2, RMD5 to RMD8 and RMD0 hold only numbers. Because Me is passed by reference
        ''' inside a structure method, calls on its fields change those fields in place.
        ''' </summary>
        Public Sub setDataForFilePut()
            Call RMD1.setDataForFilePut()
            Call Me.RMD3.setDataForFilePut()
            Call Me.RMD4.setDataForFilePut()
            Call Me.RMD9.setDataForFilePut()
            Call Me.RMDA.setDataForFilePut()
        End Sub
    End Structure
    ''' <summary>
    ''' The payload of STDRMDTYPE. It has the same shape as RMD_H27_TYPE except for RMD9, which here
    ''' is RMDTYPE9 with a four-element soX and soInpFlg.
    ''' </summary>
    Public Structure RMDTYPE
        Public ExistFlag As Byte              'データの有無をチェックするフラグ
        Public RMD1 As RMDTYPE1     '部屋ＩＤ・名称
        Public RMD2 As RMDTYPE2     '計算用データ
        Public RMD3 As RMDTYPE3
        Public RMD4 As RMDTYPE4
        Public RMD5 As RMDTYPE5
        Public RMD6 As RMDTYPE6
        Public RMD7 As RMDTYPE7
        Public RMD8 As RMDTYPE8
        Public RMD9 As RMDTYPE9
        Public RMD0 As RMDTYPE0
        Public RMDA As RMDTYPEA
        Public MULTI As Short           'マルチゾーン
        Public CALFLAG As Short           '計算済フラグ
        Public ConvetFlag As Byte              'データ条件元のflag(0:H18 1:H211)
        ''' <summary>
        ''' Same delegation as RMD_H27_TYPE.Clone; RMDTYPE9.Clone duplicates all fifteen of RMD9's
        ''' arrays.
        ''' </summary>
        Public Function Clone() As RMDTYPE
            Dim r As RMDTYPE = Nothing
            r.Initialize()
            r.ExistFlag = Me.ExistFlag
            r.RMD1 = Me.RMD1.Clone()
            r.RMD2 = Me.RMD2.Clone()
            r.RMD3 = Me.RMD3.Clone()
            r.RMD4 = Me.RMD4.Clone()
            r.RMD5 = Me.RMD5.Clone()
            r.RMD6 = Me.RMD6.Clone()
            r.RMD7 = Me.RMD7.Clone()
            r.RMD8 = Me.RMD8.Clone()
            r.RMD9 = Me.RMD9.Clone()
            r.RMD0 = Me.RMD0.Clone()
            r.RMDA = Me.RMDA.Clone()
            r.MULTI = Me.MULTI
            r.CALFLAG = Me.CALFLAG
            r.ConvetFlag = Me.ConvetFlag
            Return r
        End Function
        ''' <summary>
        ''' The same three array-holding parts as in RMD_H27_TYPE need allocation.
        ''' </summary>
        Public Sub Initialize()
            Call Me.RMD9.Initialize()
            Call Me.RMD0.Initialize()
            Call Me.RMDA.Initialize()
        End Sub
        ''' <summary>
        ''' The same five string-holding parts as in RMD_H27_TYPE are prepared.
        ''' </summary>
        Public Sub setDataForFilePut()
            Call RMD1.setDataForFilePut()
            Call Me.RMD3.setDataForFilePut()
            Call Me.RMD4.setDataForFilePut()
            Call Me.RMD9.setDataForFilePut()
            Call Me.RMDA.setDataForFilePut()
        End Sub
    End Structure

    ''' <summary>
    ''' Uses the shorter RMD_H21_TYPE4, RMD_H21_TYPE9 and the Short-based RMD_H21_TYPE0 in place of
    ''' RMDTYPE4, RMDTYPE9 and RMDTYPE0. STDRMDTYPE_H21 and STDRMDTYPE_Old wrap it.
    ''' </summary>
    Public Structure RMD_H21_TYPE
        Public ExistFlag As Byte              'データの有無をチェックするフラグ
        Public RMD1 As RMDTYPE1     '部屋ＩＤ・名称
        Public RMD2 As RMDTYPE2     '計算用データ
        Public RMD3 As RMDTYPE3
        Public RMD4 As RMD_H21_TYPE4
        Public RMD5 As RMDTYPE5
        Public RMD6 As RMDTYPE6
        Public RMD7 As RMDTYPE7
        Public RMD8 As RMDTYPE8
        Public RMD9 As RMD_H21_TYPE9
        Public RMD0 As RMD_H21_TYPE0
        Public RMDA As RMDTYPEA
        Public MULTI As Short           'マルチゾーン
        Public CALFLAG As Short           '計算済フラグ
        Public ConvetFlag As Byte              'データ条件元のflag(0:H18 1:H211)
        ''' <summary>
        ''' RMD9 and RMD0 here clone through RMD_H21_TYPE9 and RMD_H21_TYPE0, so only the arrays
        ''' those layouts have are duplicated.
        ''' </summary>
        Public Function Clone() As RMD_H21_TYPE
            Dim r As RMD_H21_TYPE = Nothing
            r.Initialize()
            r.ExistFlag = Me.ExistFlag
            r.RMD1 = Me.RMD1.Clone()
            r.RMD2 = Me.RMD2.Clone()
            r.RMD3 = Me.RMD3.Clone()
            r.RMD4 = Me.RMD4.Clone()
            r.RMD5 = Me.RMD5.Clone()
            r.RMD6 = Me.RMD6.Clone()
            r.RMD7 = Me.RMD7.Clone()
            r.RMD8 = Me.RMD8.Clone()
            r.RMD9 = Me.RMD9.Clone()
            r.RMD0 = Me.RMD0.Clone()
            r.RMDA = Me.RMDA.Clone()
            r.MULTI = Me.MULTI
            r.CALFLAG = Me.CALFLAG
            r.ConvetFlag = Me.ConvetFlag
            Return r
        End Function
        Public Sub Initialize()
            Call Me.RMD9.Initialize()
            Call Me.RMD0.Initialize()
            Call Me.RMDA.Initialize()
        End Sub
        Public Sub setDataForFilePut()
            Call RMD1.setDataForFilePut()
            Call Me.RMD3.setDataForFilePut()
            Call Me.RMD4.setDataForFilePut()
            Call Me.RMD9.setDataForFilePut()
            Call Me.RMDA.setDataForFilePut()
        End Sub
    End Structure


    ''' <summary>
    ''' Same as RMD_H21_TYPE except that RMD9 is RMD_H18_TYPE9, the layout without outdoor-condition
    ''' arrays.
    ''' </summary>
    Public Structure RMD_H18
        Public ExistFlag As Byte              'データの有無をチェックするフラグ
        Public RMD1 As RMDTYPE1     '部屋ＩＤ・名称
        Public RMD2 As RMDTYPE2     '計算用データ
        Public RMD3 As RMDTYPE3
        Public RMD4 As RMD_H21_TYPE4
        Public RMD5 As RMDTYPE5
        Public RMD6 As RMDTYPE6
        Public RMD7 As RMDTYPE7
        Public RMD8 As RMDTYPE8
        Public RMD9 As RMD_H18_TYPE9
        Public RMD0 As RMD_H21_TYPE0
        Public RMDA As RMDTYPEA
        Public MULTI As Short           'マルチゾーン
        Public CALFLAG As Short           '計算済フラグ
        Public ConvetFlag As Byte              'データ条件元のflag(0:H18 1:H211)
        Public Function Clone() As RMD_H18
            Dim r As RMD_H18 = Nothing
            r.Initialize()
            r.ExistFlag = Me.ExistFlag
            r.RMD1 = Me.RMD1.Clone()
            r.RMD2 = Me.RMD2.Clone()
            r.RMD3 = Me.RMD3.Clone()
            r.RMD4 = Me.RMD4.Clone()
            r.RMD5 = Me.RMD5.Clone()
            r.RMD6 = Me.RMD6.Clone()
            r.RMD7 = Me.RMD7.Clone()
            r.RMD8 = Me.RMD8.Clone()
            r.RMD9 = Me.RMD9.Clone()
            r.RMD0 = Me.RMD0.Clone()
            r.RMDA = Me.RMDA.Clone()
            r.MULTI = Me.MULTI
            r.CALFLAG = Me.CALFLAG
            r.ConvetFlag = Me.ConvetFlag
            Return r
        End Function
        ''' <summary>
        ''' Through RMD_H18_TYPE9.Initialize, only four arrays of RMD9 are allocated, plus RMD0's 50
        ''' entries and RMDA's four.
        ''' </summary>
        Public Sub Initialize()
            Call Me.RMD9.Initialize()
            Call Me.RMD0.Initialize()
            Call Me.RMDA.Initialize()
        End Sub
        Public Sub setDataForFilePut()
            Call RMD1.setDataForFilePut()
            Call Me.RMD3.setDataForFilePut()
            Call Me.RMD4.setDataForFilePut()
            Call Me.RMD9.setDataForFilePut()
            Call Me.RMDA.setDataForFilePut()
        End Sub

    End Structure
    ''' <summary>
    ''' RMDTYPE1 without vol. No Clone is defined for this part or for the other RMD_H2 parts.
    ''' </summary>
    Public Structure RMD_H2_TYPE1
        <VBFixedString(2)> Public ROOMS As String          '室
        <VBFixedString(6)> Public ROOMM As String          '室名
        <VBFixedString(20)> Public ROOM As String          '室名―名称(RMN.ADT)
        Public ROOMA As Single                '床面積
        Public ROOMCH As Single               '天せん高さ
        Public Sub setDataForFilePut()
            Call setDataWithSpace(ROOMS, 2)
            Call setDataWithSpace(ROOMM, 6)
            Call setDataWithSpace(ROOM, 20)
        End Sub
    End Structure

    ''' <summary>
    ''' Keeps only RMDTYPE3's one-character calc, without its flags and rates.
    ''' </summary>
    Public Structure RMD_H2_TYPE3
        <VBFixedString(1)> Public calc As String
        Public Sub setDataForFilePut()
            Call setDataWithSpace(calc, 1)
        End Sub
    End Structure

    ''' <summary>
    ''' Shares LQED and KEISIKI with RMDTYPE4 but follows them with NTOUSU, NDENRYOKU, SYOUHI and
    ''' HATSU instead of SYOUDO and KEISUU; RMD_H2 and RMD_H6 use it.
    ''' </summary>
    Public Structure RMD_H2_TYPE4
        Public LQED As Integer               '最大使用電力
        <VBFixedString(1)> Public KEISIKI As String '形式
        Public NTOUSU As Short               '照明-登録数
        Public NDENRYOKU As Short               '機器-登録数
        Public SYOUHI As Single               '使用電力
        Public HATSU As Short
        Public Sub setDataForFilePut()
            Call setDataWithSpace(KEISIKI, 1)
        End Sub
    End Structure

    ''' <summary>
    ''' GAIKI alone, with none of RMDTYPE7's calc or air-volume fields.
    ''' </summary>
    Public Structure RMD_H2_TYPE7
        Public GAIKI As Single               '外気量(m3/d･人, m3/hr･m２）
    End Structure

    ''' <summary>
    ''' Only the five margin rates of RMDTYPE8, without CLHOSEI and CLHOSEICHI.
    ''' </summary>
    Public Structure RMD_H2_TYPE8
        Public YOYUUS1 As Single               '空調機の余裕率_冷房
        Public YOYUUS2 As Single               '空調機の余裕率_冷房
        Public YOYUUS3 As Single               '空調機の余裕率_冷房
        Public YOYUUW1 As Single               '空調機の余裕率_暖房
        Public YOYUUW2 As Single               '空調機の余裕率_暖房
    End Structure


    ''' <summary>
    ''' Uses separate scalars numbered 1 and 2 with S and W suffixes in place of RMDTYPE9's
    ''' two-element arrays, interleaved 1S, 1W, 2S, 2W. SUKIW and SUKID are one-character strings
    ''' rather than Bytes, and NKANKIS and NKANKIW are Short here but Single in RMD_H6_TYPE9.
    ''' </summary>
    Public Structure RMD_H2_TYPE9
        <VBFixedString(1)> Public SUKIW As String          'すき間風(有/無)
        <VBFixedString(3)> Public SUKIHOU1S As String      'すき間風(方位)
        <VBFixedString(3)> Public SUKIHOU1W As String      'すき間風(方位)
        <VBFixedString(3)> Public SUKIHOU2S As String      'すき間風(方位)
        <VBFixedString(3)> Public SUKIHOU2W As String      'すき間風(方位)
        Public SUKIFUU1S As Single               'すき間風(風量係数)
        Public SUKIFUU1W As Single               'すき間風(風量係数)
        Public SUKIFUU2S As Single               'すき間風(風量係数)
        Public SUKIFUU2W As Single               'すき間風(風量係数)
        Public FUSOKUS As Single               '不足外気量+(
        Public FUSOKUW As Single               '不足外気量+(
        <VBFixedString(1)> Public SUKID As String          'すき間風(有/無) - DummyData
        Public NKANKIS As Short               '間歇空調期間[d](夏期)
        Public NKANKIW As Short               '間歇空調期間[d](冬期)
        ''' <summary>
        ''' All six string fields are passed, and the widths 1 and 3 repeat their VBFixedString
        ''' attributes.
        ''' </summary>
        Public Sub setDataForFilePut()
            Call setDataWithSpace(SUKIW, 1)
            Call setDataWithSpace(SUKIHOU1S, 3)
            Call setDataWithSpace(SUKIHOU1W, 3)
            Call setDataWithSpace(SUKIHOU2S, 3)
            Call setDataWithSpace(SUKIHOU2W, 3)
            Call setDataWithSpace(SUKID, 1)
        End Sub

    End Structure

    ''' <summary>
    ''' Fourteen rows, indices 0 to 13, stored column by column as five parallel arrays, plus the
    ''' scalar string SRM; the same index in each array refers to the same row.
    ''' </summary>
    Public Structure RMD_H2_TYPE0
        <VBFixedArray(13), VBFixedString(4)> Public HOU() As String      '方位(東/南/西/北/特定方位/-/-)
        <VBFixedArray(13), VBFixedString(6)> Public syu() As String      '窓面の材質
        <VBFixedArray(13)> Public HABA() As Single                       '窓面の間口
        <VBFixedArray(13)> Public TAKASA() As Single                     '窓面の高さ
        <VBFixedArray(13), VBFixedString(2)> Public ETC() As String      '備考メモ
        <VBFixedString(6)> Public SRM As String  '使用放熱量

        ''' <summary>
        ''' Allocates the five arrays; SRM is a scalar and needs no allocation.
        ''' </summary>
        Public Sub Initialize()
            ReDim HOU(13)      '方位(東/南/西/北/特定方位/-/-)
            ReDim syu(13)      '窓面の材質
            ReDim HABA(13)     '窓面の間口
            ReDim TAKASA(13)   '窓面の高さ
            ReDim ETC(13)      '備考メモ
        End Sub

        ''' <summary>
        ''' HOU, syu and ETC are string arrays, and each element is passed with width 4, 6 or 2
        ''' respectively. HABA and TAKASA are Singles and are skipped, and SRM goes last with width
        ''' 6.
        ''' </summary>
        Public Sub setDataForFilePut()
            For i As Integer = 0 To 13
                Call setDataWithSpace(HOU(i), 4)
            Next
            For i As Integer = 0 To 13
                Call setDataWithSpace(syu(i), 6)
            Next
            For i As Integer = 0 To 13
                Call setDataWithSpace(ETC(i), 2)
            Next
            Call setDataWithSpace(SRM, 6)
        End Sub

    End Structure

    ''' <summary>
    ''' A composite record with no ExistFlag, MULTI, CALFLAG or ConvetFlag. It reuses RMDTYPE5 and
    ''' RMDTYPEA, uses RMD_H2 parts elsewhere, and its RMD0 holds window rows rather than RecNo
    ''' entries.
    ''' </summary>
    Public Structure RMD_H2
        Public RMD1 As RMD_H2_TYPE1          '部屋ＩＤ・名称
        Public RMD2 As RMD_H2_TYPE2          '計算用データ
        Public RMD3 As RMD_H2_TYPE3
        Public RMD4 As RMD_H2_TYPE4
        Public RMD5 As RMDTYPE5
        Public RMD6 As RMD_H2_TYPE6
        Public RMD7 As RMD_H2_TYPE7
        Public RMD8 As RMD_H2_TYPE8
        Public RMD9 As RMD_H2_TYPE9
        Public RMD0 As RMD_H2_TYPE0

        Public RMDA As RMDTYPEA

        Public Sub Initialize()
            Call Me.RMD0.Initialize()
        End Sub
        ''' <summary>
        ''' Unlike in the other composite records, RMD0 holds strings here, so it is included in the
        ''' cascade.
        ''' </summary>
        Public Sub setDataForFilePut()
            Call RMD1.setDataForFilePut()
            Call Me.RMD3.setDataForFilePut()
            Call Me.RMD4.setDataForFilePut()
            Call Me.RMD9.setDataForFilePut()
            Call Me.RMD0.setDataForFilePut()
            Call Me.RMDA.setDataForFilePut()
        End Sub

    End Structure

    ''' <summary>
    ''' Four three-character strings, indices 0 to 3; every composite room record in this module
    ''' includes one as RMDA.
    ''' </summary>
    Public Structure RMDTYPEA
        <VBFixedArray(3), VBFixedString(3)> Public fcu() As String      'ファンコイルユニットの型番号
        Public Sub Initialize()
            ReDim fcu(3)   'ファンコイルユニットの型番号
        End Sub
        ''' <summary>
        ''' The loop bound 3 matches VBFixedArray(3); each element goes to setDataWithSpace with
        ''' width 3.
        ''' </summary>
        Public Sub setDataForFilePut()
            For i As Integer = 0 To 3
                Call setDataWithSpace(fcu(i), 3)
            Next
        End Sub
        ''' <summary>
        ''' Copies the four strings into an array newly allocated by Initialize, so the copy and the
        ''' source do not share fcu.
        ''' </summary>
        Public Function Clone() As RMDTYPEA
            Dim r As RMDTYPEA = Nothing
            r.Initialize()
            For i As Short = 0 To 3
                r.fcu(i) = Me.fcu(i)
            Next i
            Return r
        End Function
    End Structure

    ''' <summary>
    ''' MFUKUSYA is Integer here, as in RMDTYPE6, but Short in RMD_H2_TYPE6.
    ''' </summary>
    Public Structure RMD_H6_TYPE6
        Public MJIMUKI As Short               '事務機器発熱量_自動計算(事務機器の容量を基に自動計算)
        Public MFUKUSYA As Integer                '在社人員
        Public LQMS As Integer               '時間最大台数
        Public LQML As Integer               '時間平均台数
    End Structure

    Public Structure RMD_H6_TYPE7
        Public GAIKI As Single               '外気量(m3/d･人, m3/hr･m２）
        <VBFixedString(1)> Public KOURYO As String          '輸送（ダクト）量の計算法
        Public FUUS As Single
        Public FUUW As Single
        Public KOUS As Single
        Public KOUW As Single
        ''' <summary>
        ''' KOURYO is a one-character string here, while the RMD9 layouts with arrays hold KOURYO as
        ''' a Byte; that string is why this seventh part has a setDataForFilePut and RMDTYPE7 does
        ''' not.
        ''' </summary>
        Public Sub setDataForFilePut()
            Call setDataWithSpace(KOURYO, 1)
        End Sub
    End Structure


    ''' <summary>
    ''' RMD_H2_TYPE9 with a Short calc in front and with NKANKIS and NKANKIW widened from Short to
    ''' Single.
    ''' </summary>
    Public Structure RMD_H6_TYPE9
        Public calc As Short               '計算方法
        <VBFixedString(1)> Public SUKIW As String          'すき間風(有/無)
        <VBFixedString(3)> Public SUKIHOU1S As String      'すき間風(方位)
        <VBFixedString(3)> Public SUKIHOU1W As String      'すき間風(方位)
        <VBFixedString(3)> Public SUKIHOU2S As String      'すき間風(方位)
        <VBFixedString(3)> Public SUKIHOU2W As String      'すき間風(方位)
        Public SUKIFUU1S As Single               'すき間風(風量係数)
        Public SUKIFUU1W As Single               'すき間風(風量係数)
        Public SUKIFUU2S As Single               'すき間風(風量係数)
        Public SUKIFUU2W As Single               'すき間風(風量係数)
        Public FUSOKUS As Single               '不足外気量+(
        Public FUSOKUW As Single               '不足外気量+(
        <VBFixedString(1)> Public SUKID As String          'すき間風(有/無)
        Public NKANKIS As Single               '間歇空調期間日数[d](夏期)
        Public NKANKIW As Single               '間歇空調期間日数[d](冬期)
        Public Sub setDataForFilePut()
            Call setDataWithSpace(SUKIW, 1)
            Call setDataWithSpace(SUKIHOU1S, 3)
            Call setDataWithSpace(SUKIHOU1W, 3)
            Call setDataWithSpace(SUKIHOU2S, 3)
            Call setDataWithSpace(SUKIHOU2W, 3)
            Call setDataWithSpace(SUKID, 1)
        End Sub
    End Structure

    ''' <summary>
    ''' Sixteen Short entries, indices 0 to 15; unlike RMDTYPE0 it has no Clone.
    ''' </summary>
    Public Structure RMD_H6_TYPE0
        Public Sub Initialize()
            ReDim RecNo(15)
        End Sub
        ''' <summary>
        ''' 16 Shorts × 2 bytes = 32, kept by hand like the other getLen constants.
        ''' </summary>
        Public Function getLen() As Integer
            Return 32
        End Function
        <VBFixedArray(15)> Public RecNo() As Short
    End Structure

    ''' <summary>
    ''' RMDA is declared before RMD0 here, with MULTI and CALFLAG after them, while RMD_H2 puts RMD0
    ''' before RMDA. Fields are written in declaration order, so this order is part of the layout.
    ''' </summary>
    Public Structure RMD_H6
        Public RMD1 As RMD_H2_TYPE1          '部屋ＩＤ・名称
        Public RMD2 As RMD_H2_TYPE2          '計算用データ
        Public RMD3 As RMD_H2_TYPE3
        Public RMD4 As RMD_H2_TYPE4
        Public RMD5 As RMDTYPE5
        Public RMD6 As RMD_H6_TYPE6
        Public RMD7 As RMD_H6_TYPE7
        Public RMD8 As RMD_H2_TYPE8
        Public RMD9 As RMD_H6_TYPE9
        Public RMDA As RMDTYPEA
        Public RMD0 As RMD_H6_TYPE0

        Public MULTI As Short           'マルチゾーン
        Public CALFLAG As Short           '計算済フラグ

        Public Sub Initialize()
            Call Me.RMD0.Initialize()

        End Sub
        ''' <summary>
        ''' Includes RMD7 because RMD_H6_TYPE7 carries the KOURYO string; RMD0 holds only Shorts and
        ''' is skipped.
        ''' </summary>
        Public Sub setDataForFilePut()
            Call RMD1.setDataForFilePut()
            Call Me.RMD3.setDataForFilePut()
            Call Me.RMD4.setDataForFilePut()
            Call Me.RMD7.setDataForFilePut()
            Call Me.RMD9.setDataForFilePut()
            Call Me.RMDA.setDataForFilePut()
        End Sub
    End Structure

    ''' <summary>
    ''' Matches RMD_H18_TYPE9 field for field as far as KOUW and stops there, without GaikiFlag and
    ''' SennetsuFlag.
    ''' </summary>
    Public Structure RMD_H10_TYPE9
        Public calc As Byte                '計算方法
        Public SUKIW As Byte                'すき間風(有/無)
        Public SUKIW_SWind As Byte
        <VBFixedArray(1), VBFixedString(3)>
        Public SUKIHOUS() As String               'すき間風(方位)

        <VBFixedArray(1)> Public SUKIFUUS() As Single               'すき間風(風量係数)
        Public FUSOKUS As Single               '不足外気量+(
        <VBFixedArray(1), VBFixedString(3)>
        Public SUKIHOUW() As String               'すき間風(方位)

        <VBFixedArray(1)> Public SUKIFUUW() As Single               'すき間風(風量係数)

        Public FUSOKUW As Single               '不足外気量+(
        Public SUKID As Byte                'すき間風(有/無)
        Public SUKID_SWind As Byte
        Public NKANKIS As Single               '間歇空調期間日数[d](夏期)
        Public NKANKIW As Single               '間歇空調期間日数[d](冬期)
        Public KOURYO As Byte                '輸送（ダクト）量の計算法
        Public FUUS As Single
        Public KOUS As Single
        Public FUUW As Single
        Public KOUW As Single

        Public Sub Initialize()
            ReDim SUKIHOUS(1)
            ReDim SUKIFUUS(1)
            ReDim SUKIHOUW(1)
            ReDim SUKIFUUW(1)

        End Sub
        Public Sub setDataForFilePut()
            For i As Integer = 0 To 1
                Call setDataWithSpace(SUKIHOUS(i), 3)
            Next
            For i As Integer = 0 To 1
                Call setDataWithSpace(SUKIHOUW(i), 3)
            Next
        End Sub
    End Structure

    ''' <summary>
    ''' Combines RMDTYPE1 with vol, RMD_H2_TYPE2, RMD_H2_TYPE3, RMD_H21_TYPE4, RMDTYPE5 to RMDTYPE8,
    ''' RMD_H10_TYPE9 and the 16-entry RMD_H6_TYPE0. As in RMD_H6, RMDA is declared before RMD0.
    ''' </summary>
    Public Structure RMD_H10

        Public ExistFlag As Byte              'データの有無をチェックするフラグ
        Public RMD1 As RMDTYPE1     '部屋ＩＤ・名称
        Public RMD2 As RMD_H2_TYPE2     '計算用データ
        Public RMD3 As RMD_H2_TYPE3
        Public RMD4 As RMD_H21_TYPE4
        Public RMD5 As RMDTYPE5
        Public RMD6 As RMDTYPE6
        Public RMD7 As RMDTYPE7
        Public RMD8 As RMDTYPE8
        Public RMD9 As RMD_H10_TYPE9
        Public RMDA As RMDTYPEA
        Public RMD0 As RMD_H6_TYPE0
        Public MULTI As Short           'マルチゾーン
        Public CALFLAG As Short           '計算済フラグ
        Public ConvetFlag As Byte              'データ条件元のflag(0:H18 1:H211)
        ''' <summary>
        ''' Allocates RMD9's four two-element arrays and RMD0's 16 RecNo entries.
        ''' </summary>
        Public Sub Initialize()
            Call Me.RMD9.Initialize()
            Call Me.RMD0.Initialize()
        End Sub
        Public Sub setDataForFilePut()
            Call RMD1.setDataForFilePut()
            Call Me.RMD3.setDataForFilePut()
            Call Me.RMD4.setDataForFilePut()
            Call Me.RMD9.setDataForFilePut()
            Call Me.RMDA.setDataForFilePut()
        End Sub
    End Structure

    ''' <summary>
    ''' A standard-room entry made of three fixed strings (widths 3, 1, 7), three Singles, and three
    ''' more strings (widths 4, 4, 1). It has no arrays, so assigning an element copies it
    ''' completely.
    ''' </summary>
    Public Structure STRUCT
        <VBFixedString(3)> Public houi As String
        <VBFixedString(1)> Public HOUI_keisuu As String
        <VBFixedString(7)> Public Syurui As String
        Public HABA As Single
        Public TAKASA As Single
        Public MADO As Single
        <VBFixedString(4)> Public SG As String
        <VBFixedString(4)> Public ETC As String
        <VBFixedString(1)> Public SUKIFLG As String
        ''' <summary>
        ''' All six strings are passed with their declared widths; the three Singles are skipped.
        ''' </summary>
        Public Sub setDataForFilePut()
            Call setDataWithSpace(houi, 3)
            Call setDataWithSpace(HOUI_keisuu, 1)
            Call setDataWithSpace(Syurui, 7)
            Call setDataWithSpace(SG, 4)
            Call setDataWithSpace(ETC, 4)
            Call setDataWithSpace(SUKIFLG, 1)
        End Sub
    End Structure

    ''' <summary>
    ''' A compact room entry: the RMD1 identity part plus NHITO, RecNo and two flags. Only RMD1
    ''' holds strings, so it alone is forwarded.
    ''' </summary>
    Public Structure RMDSELTYPE
        Public RMD1 As RMDTYPE1
        Public NHITO As Short               '在室密度(人/m2)
        Public RecNo As Short
        Public CALFLAG As Short               '計算済フラグ
        Public ExistFlag As Byte                'データの有無をチェックするフラグ
        Public Sub setDataForFilePut()
            Call RMD1.setDataForFilePut()
        End Sub

    End Structure

    ''' <summary>
    ''' RMDSELTYPE with a trailing SelectFlag Byte; the fields before it are the same and in the
    ''' same order.
    ''' </summary>
    Public Structure RMDSELTYPE_ADD
        Public RMD1 As RMDTYPE1
        Public NHITO As Short               '在室密度(人/m2)
        Public RecNo As Short
        Public CALFLAG As Short               '計算済フラグ
        Public ExistFlag As Byte                'データの有無をチェックするフラグ
        Public SelectFlag As Byte
        Public Sub setDataForFilePut()
            Call RMD1.setDataForFilePut()
        End Sub

    End Structure
    ''' <summary>
    ''' Standard room record: ExistFlag, a 30-character use text, NewRoomFlag, a full RMDTYPE and 16
    ''' STRUCT entries. Initialize must run before Clone, setDataForFilePut or getLen, since each of
    ''' them indexes STDRMS or reaches the nested arrays.
    ''' </summary>
    Public Structure STDRMDTYPE
        Public ExistFlag As Byte
        <VBFixedString(30)> Public YOUTO As String      '室用途(サンプルでは概要を入れておく　例　事務室,会議室,客室等)
        Public NewRoomFlag As Byte
        Public STDRMD As RMDTYPE                  '標準室データレコード
        <VBFixedArray(15)> Public STDRMS() As STRUCT
        ''' <summary>
        ''' STDRMD is copied in depth through RMDTYPE.Clone. Each STDRMS element is a structure of
        ''' strings and Singles, so assigning it copies it fully into r's new array.
        ''' </summary>
        Public Function Clone() As STDRMDTYPE
            Dim r As STDRMDTYPE = Nothing
            r.Initialize()
            r.ExistFlag = Me.ExistFlag
            r.YOUTO = Me.YOUTO
            r.NewRoomFlag = Me.NewRoomFlag
            r.STDRMD = Me.STDRMD.Clone()
            For i As Short = 0 To 15
                r.STDRMS(i) = Me.STDRMS(i)
            Next i
            Return r
        End Function
        ''' <summary>
        ''' Allocates the nested RMDTYPE arrays and the 16-element STDRMS; the STRUCT elements start
        ''' with Nothing strings and zero Singles.
        ''' </summary>
        Public Sub Initialize()
            Me.STDRMD.Initialize()
            ReDim STDRMS(15)
        End Sub

        ''' <summary>
        ''' Calling STDRMS(i).setDataForFilePut() works on the array element itself, so its changes
        ''' stay in the array. The loop bound 15 matches VBFixedArray(15).
        ''' </summary>
        Public Sub setDataForFilePut()
            Call setDataWithSpace(YOUTO, 30)
            Call STDRMD.setDataForFilePut()
            For i As Integer = 0 To 15
                Call STDRMS(i).setDataForFilePut()
            Next
        End Sub
        ''' <summary>
        ''' 32 covers the fields before STDRMD: ExistFlag (1 byte) + YOUTO (30) + NewRoomFlag (1).
        ''' Len supplies the sizes of STDRMD and of one STRUCT, and 16 is the STDRMS element count,
        ''' so a new bound must change both VBFixedArray and this factor.
        ''' </summary>
        Public Function getLen() As Integer
            Return 32 + Len(STDRMD) + Len(STDRMS(0)) * 16

        End Function

    End Structure
    ''' <summary>
    ''' STDRMDTYPE with RMD_H27_TYPE as its payload. getLen uses the same formula, so only the
    ''' Len(STDRMD) term differs.
    ''' </summary>
    Public Structure STDRMDTYPE_H27
        Public ExistFlag As Byte
        <VBFixedString(30)> Public YOUTO As String      '室用途(サンプルでは概要を入れておく　例　事務室,会議室,客室等)
        Public NewRoomFlag As Byte
        Public STDRMD As RMD_H27_TYPE                  '標準室データレコード
        <VBFixedArray(15)> Public STDRMS() As STRUCT
        Public Function Clone() As STDRMDTYPE_H27
            Dim r As STDRMDTYPE_H27 = Nothing
            r.Initialize()
            r.ExistFlag = Me.ExistFlag
            r.YOUTO = Me.YOUTO
            r.NewRoomFlag = Me.NewRoomFlag
            r.STDRMD = Me.STDRMD.Clone()
            For i As Short = 0 To 15
                r.STDRMS(i) = Me.STDRMS(i)
            Next i
            Return r
        End Function
        Public Sub Initialize()
            Me.STDRMD.Initialize()
            ReDim STDRMS(15)
        End Sub

        Public Sub setDataForFilePut()
            Call setDataWithSpace(YOUTO, 30)
            Call STDRMD.setDataForFilePut()
            For i As Integer = 0 To 15
                Call STDRMS(i).setDataForFilePut()
            Next
        End Sub
        Public Function getLen() As Integer
            Return 32 + Len(STDRMD) + Len(STDRMS(0)) * 16
        End Function

    End Structure

    ''' <summary>
    ''' Wraps RMD_H21_TYPE and appends RMDADD after the 16 STRUCT entries, so getLen adds
    ''' Len(RMDADD) as the final term. Unlike its siblings it has no Clone.
    ''' </summary>
    Public Structure STDRMDTYPE_H21
        Public ExistFlag As Byte
        <VBFixedString(30)> Public YOUTO As String      '室用途(サンプルでは概要を入れておく　例　事務室,会議室,客室等)
        Public NewRoomFlag As Byte
        Public STDRMD As RMD_H21_TYPE                  '標準室データレコード
        <VBFixedArray(15)> Public STDRMS() As STRUCT

        Public RMDADD As RMDADDTYPE

        ''' <summary>
        ''' Besides STDRMD and STDRMS, this also allocates RMDADD's six two-element arrays.
        ''' </summary>
        Public Sub Initialize()
            Me.STDRMD.Initialize()
            ReDim STDRMS(15)
            Me.RMDADD.Initialize()
        End Sub

        Public Sub setDataForFilePut()
            Call setDataWithSpace(YOUTO, 30)
            Call STDRMD.setDataForFilePut()
            For i As Integer = 0 To 15
                Call STDRMS(i).setDataForFilePut()
            Next
            ' RMDADD comes last, after the STRUCT loop, matching its position in the declaration.
            Call Me.RMDADD.setDataForFilePut()
        End Sub
        Public Function getLen() As Integer
            Return 32 + Len(STDRMD) + Len(STDRMS(0)) * 16 + Len(RMDADD)
        End Function

    End Structure
    ''' <summary>
    ''' STDRMDTYPE with RMD_H18 as its payload; the getLen formula is the same, and only Len(STDRMD)
    ''' changes.
    ''' </summary>
    Public Structure STDRMDTYPE_H18
        Public ExistFlag As Byte
        <VBFixedString(30)> Public YOUTO As String      '室用途(サンプルでは概要を入れておく　例　事務室,会議室,客室等)
        Public NewRoomFlag As Byte
        Public STDRMD As RMD_H18                  '標準室データレコード
        <VBFixedArray(15)> Public STDRMS() As STRUCT

        Public Function Clone() As STDRMDTYPE_H18
            Dim r As STDRMDTYPE_H18 = Nothing
            r.Initialize()
            r.ExistFlag = Me.ExistFlag
            r.YOUTO = Me.YOUTO
            r.NewRoomFlag = Me.NewRoomFlag
            r.STDRMD = Me.STDRMD.Clone()
            For i As Short = 0 To 15
                r.STDRMS(i) = Me.STDRMS(i)
            Next i
            Return r
        End Function
        Public Sub Initialize()
            Me.STDRMD.Initialize()
            ReDim STDRMS(15)
        End Sub
        Public Sub setDataForFilePut()
            Call setDataWithSpace(YOUTO, 30)
            Call STDRMD.setDataForFilePut()
            For i As Integer = 0 To 15
                Call STDRMS(i).setDataForFilePut()
            Next
        End Sub
        Public Function getLen() As Integer
            Return 32 + Len(STDRMD) + Len(STDRMS(0)) * 16

        End Function
    End Structure
    ''' <summary>
    ''' ROOMS and ROOMM have the same widths as in RMDTYPE1 (2 and 6). RM4Shouhi and RM4Sdai match
    ''' RMDTYPE4's Shouhi and dai in type, and the six RM9 arrays match RMDTYPE9's SKind, Kimitsu
    ''' and FusokuFuka arrays in shape and type; RMD_H21_TYPE4 and RMD_H21_TYPE9 lack all of these.
    ''' </summary>
    Public Structure RMDADDTYPE
        <VBFixedString(2)> Public ROOMS As String          '室
        <VBFixedString(6)> Public ROOMM As String          '室名
        Public RM4Shouhi As Single
        Public RM4Sdai As Short
        <VBFixedArray(1)> Public RM9SKindS() As Short               'すき間風(建具の種類(西･北 ｶﾞﾗｽ, 木製戸))
        <VBFixedArray(1)> Public RM9KimitsuS() As Short               'すき間風(建具の気密性(西･北 中, 密, 疎))
        <VBFixedArray(1)> Public RM9fusokuS() As Short               'すき間風(不足風量)
        <VBFixedArray(1)> Public RM9SKindW() As Short               'すき間風(建具の種類(西･北 ｶﾞﾗｽ, 木製戸))
        <VBFixedArray(1)> Public RM9KimitsuW() As Short               'すき間風(建具の気密性(西･北 中, 密, 疎))
        <VBFixedArray(1)> Public RM9fusokuW() As Short               'すき間風(不足風量)
        ''' <summary>
        ''' Allocates the six two-element arrays; the scalar fields need no allocation.
        ''' </summary>
        Public Sub Initialize()
            ReDim RM9SKindS(1)
            ReDim RM9KimitsuS(1)
            ReDim RM9fusokuS(1)
            ReDim RM9SKindW(1)
            ReDim RM9KimitsuW(1)
            ReDim RM9fusokuW(1)
        End Sub
        ''' <summary>
        ''' Only ROOMS and ROOMM are strings; the arrays hold Shorts and are skipped.
        ''' </summary>
        Public Sub setDataForFilePut()
            Call setDataWithSpace(ROOMS, 2)
            Call setDataWithSpace(ROOMM, 6)
        End Sub

        ''' <summary>
        ''' Allocates fresh arrays through Initialize, then copies all six arrays in one 0 To 1
        ''' loop, since they share upper bound 1.
        ''' </summary>
        Public Function Clone() As RMDADDTYPE
            Dim r As RMDADDTYPE = Nothing
            r.Initialize()
            r.ROOMS = Me.ROOMS
            r.ROOMM = Me.ROOMM
            r.RM4Shouhi = Me.RM4Shouhi
            r.RM4Sdai = Me.RM4Sdai
            For i As Integer = 0 To 1
                r.RM9SKindS(i) = Me.RM9SKindS(i)       'すき間風(建具の種類(西･北 ｶﾞﾗｽ, 木製戸))
                r.RM9KimitsuS(i) = Me.RM9KimitsuS(i)   'すき間風(建具の気密性(西･北 中, 密, 疎))
                r.RM9fusokuS(i) = Me.RM9fusokuS(i)     'すき間風(不足風量)
                r.RM9SKindW(i) = Me.RM9SKindW(i)       'すき間風(建具の種類(西･北 ｶﾞﾗｽ, 木製戸))
                r.RM9KimitsuW(i) = Me.RM9KimitsuW(i)   'すき間風(建具の気密性(西･北 中, 密, 疎))
                r.RM9fusokuW(i) = Me.RM9fusokuW(i)     'すき間風(不足風量)
            Next i
            Return r
        End Function

    End Structure
    ''' <summary>
    ''' The same payload type as STDRMDTYPE_H21 but without RMDADD, so its getLen has no extra term
    ''' and, unlike STDRMDTYPE_H21, it has a Clone.
    ''' </summary>
    Public Structure STDRMDTYPE_Old
        Public ExistFlag As Byte              'データの有無をチェックするフラグ
        <VBFixedString(30)> Public YOUTO As String      '室用途(サンプルでは概要を入れておく　例　事務室,会議室,客室等)
        Public NewRoomFlag As Byte
        Public STDRMD As RMD_H21_TYPE                  '標準室データレコード
        <VBFixedArray(15)> Public STDRMS() As STRUCT
        Public Function Clone() As STDRMDTYPE_Old
            Dim r As STDRMDTYPE_Old = Nothing
            r.Initialize()
            r.ExistFlag = Me.ExistFlag
            r.YOUTO = Me.YOUTO
            r.NewRoomFlag = Me.NewRoomFlag
            r.STDRMD = Me.STDRMD.Clone()
            For i As Short = 0 To 15
                r.STDRMS(i) = Me.STDRMS(i)
            Next i
            Return r
        End Function
        Public Sub Initialize()
            Me.STDRMD.Initialize()
            ReDim STDRMS(15)
        End Sub

        Public Sub setDataForFilePut()
            Call setDataWithSpace(YOUTO, 30)
            Call STDRMD.setDataForFilePut()
            For i As Integer = 0 To 15
                Call STDRMS(i).setDataForFilePut()
            Next
        End Sub
        Public Function getLen() As Integer
            Return 32 + Len(STDRMD) + Len(STDRMS(0)) * 16

        End Function

    End Structure

    ''' <summary>
    ''' RSRH and RWRH are Short here but Single in RMDTYPE2, so the field data is 6 × 4 + 2 × 2 = 28
    ''' bytes against RMDTYPE2's 32.
    ''' </summary>
    Public Structure RMD_H2_TYPE2
        Public RSDB As Single           'それぞれの方位のPAC研究会計算用データ[SI]
        Public RSRH As Short            'それぞれの方位のPAC研究会計算用データ[SI]
        Public RSI As Single           'それぞれの方位のPAC研究会計算用データ[SI]
        Public RSX As Single           'それぞれの方位のPAC研究会計算用データ[SI]
        Public RWDB As Single           'それぞれの方位のPAC研究会計算用データ[SI]
        Public RWRH As Short            'それぞれの方位のPAC研究会計算用データ[SI]
        Public RWI As Single           'それぞれの方位のPAC研究会計算用データ[SI]
        Public RWX As Single           'それぞれの方位のPAC研究会計算用データ[SI]
    End Structure

    ''' <summary>
    ''' With MFUKUSYA as Short the fields take 2 + 2 + 4 + 4 = 12 bytes, against 14 for
    ''' RMD_H6_TYPE6, where MFUKUSYA is an Integer.
    ''' </summary>
    Public Structure RMD_H2_TYPE6
        Public MJIMUKI As Short               '事務機器発熱量_自動計算(事務機器の容量を基に自動計算)
        Public MFUKUSYA As Short                '在社人員
        Public LQMS As Integer               '時間最大台数
        Public LQML As Integer               '時間平均台数
    End Structure
End Module
