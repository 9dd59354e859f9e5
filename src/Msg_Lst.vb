''' <summary>
''' Supplies on-screen guidance for an input form: a table of help page file names and a lookup that
''' turns a focused control plus two integers into a one-line Japanese hint. Set_HelpName fills the
''' shared HlpNm array, which stays Nothing until it is called. Disp_Msg sorts the sender by control
''' type into a code from 0 to 6. It may redirect tab-5 text and combo controls to the tab-11 table,
''' then passes the code and Index to one private per-tab function. Each per-tab function nests a
''' Select on the control code, then on Index, and returns an empty string for any combination it
''' does not list.
''' </summary>
Module Msg_Lst

    ''' <summary>
    ''' Help page names indexed as (row, tab), where the second index is the tab position named in
    ''' the 第１/第２/第３タブ file names. This is shared module state that is Nothing until Set_HelpName
    ''' runs, and any entry it does not assign stays Nothing.
    ''' </summary>
    Public HlpNm(,) As String
    Public Sub Set_HelpName()
        ' ReDim without Preserve builds a fresh 12 by 5 array (bounds 0..11 and 0..4), so a repeat
        ' call discards any earlier changes and restores the same table. No row fills columns 3 or
        ' 4.
        ReDim HlpNm(11, 4)
        Dim ic As Integer
        ic = 0
        HlpNm(ic, 0) = "第１タブ（条件その１）.htm"
        HlpNm(ic, 1) = "第２タブ（条件その２）.htm"
        HlpNm(ic, 2) = "第３タブ（部分係数）.htm"
        ic = 1
        HlpNm(ic, 0) = "第１タブ（波条件）.htm"
        HlpNm(ic, 1) = "第２タブ（直接入力）.htm"
        ic = 2
        HlpNm(ic, 0) = "上部工.htm"
        ic = 3
        HlpNm(ic, 0) = "第１タブ（カーテン版）.htm"
        HlpNm(ic, 1) = "第２タブ（形状チェック）.htm"
        ic = 4
        HlpNm(ic, 0) = "第１タブ（杭寸法）.htm"
        HlpNm(ic, 1) = "第２タブ（腐食）.htm"
        ' Row 5 is never assigned, so HlpNm(5, n) stays Nothing for every n and callers get
        ' Nothing rather than a file name.
        ic = 6
        HlpNm(ic, 0) = "土質条件.htm"
        ic = 7
        HlpNm(ic, 0) = "第１タブ（波圧作用時_変動波浪）.htm"
        HlpNm(ic, 1) = "第２タブ（地震時_レベル1地震動）.htm"
        ic = 8
        HlpNm(ic, 0) = "検討模式図.htm"
        ic = 9
        HlpNm(ic, 0) = "第１タブ（計算条件）.htm"
        HlpNm(ic, 1) = "第２タブ（支持力）.htm"
        HlpNm(ic, 2) = "第３タブ（杭頭部）.htm"
        ic = 10
        HlpNm(ic, 0) = "第１タブ（部分係数・検討項目）.htm"
        HlpNm(ic, 1) = "第２タブ（使用限界）.htm"
        HlpNm(ic, 2) = "第３タブ（カーテン版－波条件）.htm"
        ic = 11
        HlpNm(ic, 0) = "第１タブ（杭補強・補修）.htm"
        HlpNm(ic, 1) = "第２タブ（腐食しろ）.htm"
    End Sub
    ''' <summary>
    ''' Returns the hint for the control that raised an event. TabIndex picks the per-tab table, and
    ''' Index is the control's number within its control type on that tab. An Index means something
    ''' only together with the control type, since the same number maps to different text for a
    ''' TextBox and a RadioButton. A TabIndex, type or Index that no table lists gives "".
    ''' </summary>
    Public Function Disp_Msg(ByVal sender As Object, ByVal TabIndex As Integer, ByVal Index As Integer) As String
        Dim ret As String = ""
        ' sw stays 0 when the sender matches none of the listed types, so any other control is
        ' looked up in the TextBox tables.
        Dim sw As Integer = 0

        'ｵﾌﾞｼﾞｪｸﾄﾀｲﾌﾟによるメッセージの振り分け
        If TypeOf sender Is TextBox Then
            sw = 0
        ElseIf TypeOf sender Is RadioButton Then
            sw = 1
        ElseIf TypeOf sender Is ComboBox Then
            sw = 2
        ElseIf TypeOf sender Is CheckBox Then
            sw = 3
        ElseIf TypeOf sender Is GroupBox Then
            sw = 4
        ElseIf TypeOf sender Is Button Then
            ' Codes 5 (Button) and 6 (AEC_GRID) reach per-tab branches that set no text, so both
            ' always produce "".
            sw = 5
        ElseIf TypeOf sender Is AEC_GRID Then
            sw = 6
        End If

        ' On tab 5 only RadioButton and GroupBox hints come from Disp_Msg_Dst, while TextBox and
        ' ComboBox senders use the tab-11 table. Example: a TextBox with TabIndex 5 and Index 2
        ' gives sw 0, so TabIndex becomes 11 and Disp_Msg_Hky(0, 2) returns the reinforcement
        ' Young's modulus prompt. Only the local ByVal copy of TabIndex changes.
        If TabIndex = 5 AndAlso (sw = 0 Or sw = 2) Then TabIndex = 11

        ' A TabIndex outside 0 to 11 matches no Case, so ret stays "".
        Select Case TabIndex
            Case 0 : ret = Disp_Msg_khn(sw, Index)
            Case 1 : ret = Disp_Msg_Hko(sw, Index)
                '上部工
            Case 2 : ret = Disp_Msg_Jbk(sw, Index)
                'ｶｰﾃﾝ版
            Case 3 : ret = Disp_Msg_Cwl(sw, Index)
                '杭寸法
            Case 4 : ret = Disp_Msg_Kui(sw, Index)
                '土質条件
            Case 5 : ret = Disp_Msg_Dst(sw, Index)
                '土質条件（N値）
            Case 6 : ret = Disp_Msg_Dos(sw, Index)
                '土質条件（液状化・地震時）
            Case 7 : ret = Disp_Msg_Gyk(sw, Index)
                '模式図
            Case 8 : ret = Disp_Msg_Msk(sw, Index)
                '計算条件
            Case 9 : ret = Disp_Msg_Cal(sw, Index)
                '部分係数
            Case 10 : ret = Disp_Msg_Gnk(sw, Index)
                '振れ止め、桟橋等杭補強・補修
            Case 11 : ret = Disp_Msg_Hky(sw, Index)
        End Select

        Return ret
    End Function
    ''' <summary>
    ''' First-tab hints: job name, elevations, tide levels, allowable head displacement, concrete
    ''' strength and the steel-grade partial factors. Indices for one type are looked up
    ''' independently of the other types.
    ''' </summary>
    Private Function Disp_Msg_khn(ByVal sw As Integer, ByVal Index As Integer) As String
        Dim ret As String = ""
        Select Case sw
            Case 0  'TextBox
                Select Case Index
                    Case 0 : ret = "業務名称を入力します（半角60文字まで）"

                    Case 1 : ret = "上部工天端高（標高 m）を入力します"
                    Case 2 : ret = "上部工下面高（標高 m）を入力します"
                    Case 3 : ret = "ｶｰﾃﾝ版の下端高（標高 m）を入力します"
                    Case 4 : ret = "ﾏｳﾝﾄﾞ天端高（標高 m）を入力します。ﾏｳﾝﾄﾞがなければ地盤高の値を入力します"
                    Case 5 : ret = "波圧計算で使用する地盤高(標高 m)を入力します。各杭で地盤高が違う場合は1列目の杭の値を入力します"

                    Case 6 : ret = "H.H.W.Lでの潮位を入力します"
                    Case 7 : ret = "H.W.Lでの潮位を入力します"
                    Case 8 : ret = "L.W.Lでの潮位を入力します"
                    Case 9 : ret = "任意潮位を入力します"
                    Case 10 : ret = "任意潮位の名称を入力します（半角８文字まで）"

                    Case 11, 12 : ret = "鋼管頭部の許容変位量を入力します"
                    Case 13, 14 : ret = "ｺﾝｸﾘｰﾄの基準強度を入力します"

                    Case 15 : ret = "構造物の沈下量を入力します"

                    ' Partial-factor boxes are grouped by steel grade: 20–29 and 50–59 are SKK400,
                    ' 30–39 and 60–69 are SKK490, and 40–44, 70–74, 80 and 81 are the mixed case.
                    ' For example, Index 63 falls in 60 To 69 and returns the SKK490 text.
                    Case 20 To 29, 50 To 59 : ret = "桟橋に用いる鋼管杭の鋼材がSKK400の場合の部分係数を入力します"
                    Case 30 To 39, 60 To 69 : ret = "桟橋に用いる鋼管杭の鋼材がSKK490の場合の部分係数を入力します"
                    Case 40 To 44, 70 To 74, 80, 81 : ret = "桟橋に用いる鋼管杭の鋼材がSKK400・SKK490の混在型の場合の部分係数を入力します"
                    ' These indices are listed with no body, so they return "" just like unlisted
                    ' ones.
                    Case 16 To 19, 45 To 49, 75 To 79

                End Select
            Case 1  'RadioButton
                ' Radio buttons form consecutive groups with one hint per group. For example, 2 To
                ' 4 are the three pile-count choices and all show the same text.
                Select Case Index
                    Case 0, 1 : ret = "設計・検討を行う構造物を選択します"
                    Case 2 To 4 : ret = "構造物に使用する杭本数を設定します"
                    Case 5 To 6 : ret = "構造物に使用する杭種類を設定します"
                    Case 7 To 9 : ret = "設計基準を指定します　基準により波圧式、杭頭部の結合計算／カーテン版の断面計算、設計震度の算定方法等が変わります"
                    Case 10 To 11 : ret = "構造物の計算方法を指定します"
                    Case 12 To 14 : ret = "構造物の計算方法を指定します（自立鋼管式防波堤）"
                    Case 15 To 16 : ret = "｢杭頭固定のみ｣では杭頭ピンの計算なし、｢杭頭固定／ピン｣では杭頭ピンの計算あり"
                    Case 17 To 18 : ret = "杭における波圧の作用を指定します"
                    Case 19 To 20 : ret = "杭の断面計算／支持力計算において、カーテン版の重量を考慮するかどうか指定します"
                    Case 21 To 22 : ret = "チャンの方法での自立鋼管式防波堤の変位量の計算方法を指定します"
                End Select
            Case 2  'comboBox
                ' Every ComboBox on this tab gets the same text, whatever its Index.
                ret = "検討パターンを選択します"
            Case 3  'CheckBox
            Case 4  'GroupBox
                Select Case Index
                    Case 0 : ret = "業務名称を入力します"
                    Case 1 : ret = "設計・検討を行う構造物を選択します"
                    Case 2 : ret = "形状高さ（標高 m）を入力します"
                    Case 3 : ret = "設計基準を指定します　基準により波圧式、杭頭部の結合計算／カーテン版の断面計算、設計震度の算定方法等が変わります"
                    Case 4 : ret = "構造物に使用する杭本数を設定します"
                    Case 5 : ret = "構造物に使用する杭種類を設定します"
                    Case 7 : ret = "構造物の計算方法を指定します"
                    Case 8 : ret = "鋼管頭部の許容変位量を入力します"
                    Case 9 : ret = "ｺﾝｸﾘｰﾄの基準強度を入力します"
                    Case 10 : ret = "｢杭頭固定のみ｣では杭頭ピンの計算なし、｢杭頭固定／ピン｣では杭頭ピンの計算あり"
                    Case 11 : ret = "杭の断面計算／支持力計算において、カーテン版の重量を考慮するかどうか指定します"
                    Case 12 : ret = "杭における波圧の作用を指定します"
                    Case 13 : ret = "チャンの方法での変位量の計算方法を指定します"
                    Case 14 To 20 : ret = "部分係数を入力します"
                    ' GroupBox 6 is listed without text and returns "".
                    Case 6
                End Select
            Case 5  'Button
                ' Both Button cases are empty, so buttons on this tab yield "".
                Select Case Index
                    Case 0
                    Case 1
                End Select
            Case 6  'AEC_Grid
        End Select
        Return ret
    End Function
    ''' <summary>
    ''' Wave-pressure tab. Every TextBox, whatever its Index, gets the λ correction-factor hint.
    ''' Radio groups 0–2, 3–5 and 6–7 map to the pressure formula, the action range and the uplift
    ''' setting.
    ''' </summary>
    Private Function Disp_Msg_Hko(ByVal sw As Integer, ByVal Index As Integer) As String
        Dim ret As String = ""
        Select Case sw
            Case 0  'TextBox
                ret = "波圧の補正係数λを入力します（合田式で使用）"
            Case 1  'RadioButton
                Select Case Index
                    Case 0 To 2 : ret = "波圧算定式を指定します"
                    Case 3 To 5 : ret = "波圧作用範囲を指定します"
                    Case 6 To 7 : ret = "揚圧力算定を指定します"
                End Select
            Case 2  'comboBox
            Case 3  'CheckBox
            Case 4  'GroupBox
                Select Case Index
                    Case 0 : ret = "波圧算定式を指定します"
                    Case 1 : ret = "波圧作用範囲を指定します"
                    Case 2 : ret = "波圧の補正係数λを入力します（合田式で使用）"
                    ' GroupBox 3 has no text and returns "".
                    Case 3
                    Case 4 : ret = "揚圧力算定を指定します"
                End Select
            Case 5  'Button
            Case 6  'AEC_Grid
        End Select
        Return ret
    End Function
    'ｽｸﾘｰﾝ　タブ２：上部工
    Private Function Disp_Msg_Jbk(ByVal sw As Integer, ByVal Index As Integer) As String
        ' Only TextBoxes (any Index) and GroupBox 1 produce text, and both give the unit-weight
        ' hint. GroupBox 0 and all other control types return "".
        Dim ret As String = ""
        Select Case sw
            Case 0  'TextBox
                ret = "単位体積重量(kN/m3)を入力します"
            Case 1  'RadioButton
            Case 2  'comboBox
            Case 3  'CheckBox
            Case 4  'GroupBox
                Select Case Index
                    Case 1 : ret = "単位体積重量(kN/m3)を入力します"
                End Select
            Case 5  'Button
            Case 6  'AEC_Grid
        End Select
        Return ret
    End Function
    'ｽｸﾘｰﾝ　タブ3：カーテン版
    Private Function Disp_Msg_Cwl(ByVal sw As Integer, ByVal Index As Integer) As String
        ' Curtain-wall tab. TextBox 12–15 and 17–20 share the rebar pitch and cover text, with 16
        ' between them for the overhang length. A single 12 To 20 range would therefore hide the
        ' overhang hint.
        Dim ret As String = ""
        Select Case sw
            Case 0  'TextBox
                Select Case Index
                    Case 0 To 7 : ret = "各部の寸法を入力します"
                    Case 8 To 9 : ret = "単位体積重量(kN/m3)を入力します"
                    Case 10 : ret = "使用鉄筋の引張降伏強度の特性値fyk(N/mm2)を入力します"
                    Case 11 : ret = "使用鉄筋の引張強度の特性値fuk(N/mm2)を入力します"
                    Case 12 To 15 : ret = "鉄筋ピッチ、鉄筋のかぶりを入力します"
                    Case 16 : ret = "カーテン版の張り出し長を入力します"
                    Case 17 To 20 : ret = "鉄筋ピッチ、鉄筋のかぶりを入力します"
                    Case 21 : ret = "コンクリートの膨張率を入力します"
                    Case 22 : ret = "モルタル厚を入力します"
                    Case 23 : ret = "カーテン版の張り出し長（鉛直方向）を入力します"
                End Select
            Case 1  'RadioButton
                Select Case Index
                    ' The first radio group has five choices (0–4, the shape types), and every
                    ' later group is a pair.
                    Case 0 To 4 : ret = "形状タイプを指定します。type-1の場合、寸法ｄを自動計算します"
                    Case 5 To 6 : ret = "カーテン版の検討方法を指定します"
                    Case 7 To 8 : ret = "カーテン版の張り出し長の算定方法を指定します"
                    Case 9 To 10 : ret = "吊り上げ時の検討を指定します"
                    Case 11 To 12 : ret = "かぶり厚の考え方を指定します"
                    Case 13 To 14 : ret = "純かぶりの設定方法を指定します"
                    Case 15 To 16 : ret = "カーテン版の張り出し長（鉛直方向）の算定方法を指定します"
                End Select
            Case 2  'comboBox
            Case 3  'CheckBox
            Case 4  'GroupBox
                ' GroupBox 2 and 10 are listed without text and return "". 3 and 7 share the rebar
                ' text.
                Select Case Index
                    Case 0 : ret = "各部の寸法を入力します"
                    Case 1 : ret = "単位体積重量(kN/m3)を入力します"
                    Case 2
                    Case 3 : ret = "鉄筋ピッチ、鉄筋のかぶりを入力します"
                    Case 4 : ret = "吊り上げ時の検討を指定します"
                    Case 5 : ret = "カーテン版の検討方法を指定します"
                    Case 6 : ret = "カーテン版の張り出し長の算定方法を指定します"
                    Case 7 : ret = "鉄筋ピッチ、鉄筋のかぶりを入力します"
                    Case 8 : ret = "かぶり厚の考え方を指定します"
                    Case 9 : ret = "純かぶりの設定方法を指定します"
                    Case 10
                    Case 11 : ret = "カーテン版の張り出し長（鉛直方向）の算定方法を指定します"
                End Select
            Case 5  'Button
            Case 6  'AEC_Grid
        End Select
        Return ret
    End Function
    'ｽｸﾘｰﾝ　タブ4：杭寸法
    Private Function Disp_Msg_Kui(ByVal sw As Integer, ByVal Index As Integer) As String
        ' Pile tab. TextBox indices repeat every 15 across three pile sets (1–15, 16–30, 31–45),
        ' so Index and Index plus or minus 15 share a hint. For example, 20 is 5+15 and returns
        ' the pile diameter text. Indices 80–86 cover corrosion and pile-count fields.
        Dim ret As String = ""
        Select Case sw
            Case 0  'TextBox
                Select Case Index
                    Case 0 : ret = "杭の縦断方向の間隔を入力します"
                    Case 1, 16, 31 : ret = "杭間隔を入力します"
                    Case 2, 17, 32 : ret = "埋込み長を含む杭長を入力します"
                    Case 3, 18, 33 : ret = "埋込み長を入力します"
                    Case 4, 19, 34 : ret = "鉛直下方向より左回りを（－）とする角度を入力します"
                    Case 5, 20, 35 : ret = "杭径(mm)を入力します"
                    Case 6, 21, 36 : ret = "杭厚さ(mm)を入力します"
                    Case 7, 22, 37 : ret = "継手位置以降の杭厚さを入力します（継手がなければ 0.0）"
                    Case 8, 23, 38 : ret = "Ｈ形鋼の高さ(mm)を入力します"
                    Case 9, 24, 39 : ret = "Ｈ形鋼の幅(mm)を入力します"
                    Case 10, 25, 40 : ret = "Ｈ形鋼のウェブ幅(mm)を入力します"
                    Case 11, 26, 41 : ret = "Ｈ形鋼のフランジ幅(mm)を入力します"
                    Case 12, 27, 42 : ret = "杭頭から継手位置までの長さを入力します（継手がなければ 0.0）"
                    Case 13, 28, 43 : ret = "継手位置の応力計算で使用する応力度の低減率を入力します"
                    Case 14, 29, 44 : ret = "断面諸元の低減率を入力します"
                    Case 15, 30, 45 : ret = "継手位置以降の断面諸元の低減率を入力します"
                    Case 80 : ret = "電気防食率を入力します"
                    Case 81 : ret = "電気防食有効年数を入力します"
                    Case 82 : ret = "耐用年数を入力します"
                    Case 85, 86 : ret = "杭縦断方向間隔における杭本数を入力します"
                    ' The remaining indices from 46 to 84 are listed without text and return "".
                    Case 46 To 59, 60 To 79, 83, 84
                End Select
            Case 1  'RadioButton
                ' All radio buttons on this tab share one hint regardless of Index.
                ret = "上部工内の杭頭部を水平にカットするかどうか指定します。結合計算で考慮します"
            Case 2  'comboBox
                ' ComboBox indices repeat every 12 for the three pile sets (0–11, 12–23, 24–35).
                ' For example, 13 is 1+12 and gives the diameter hint. Indices 36–38 follow the
                ' last set and cover the sheet-pile joint spacing.
                Select Case Index
                    Case 0, 12, 24 : ret = "杭の種類を指定します"
                    Case 1, 13, 25 : ret = "杭径(mm)を指定します"
                    Case 2, 14, 26 : ret = "杭厚さ(mm)を指定します"
                    Case 3, 15, 27 : ret = "継手位置以降の杭厚さを指定します"
                    Case 4, 16, 28 : ret = "継手位置以降の杭の種類を指定します"
                    Case 5, 17, 29 : ret = "Ｈ形鋼の高さ(mm)を指定します"
                    Case 6, 18, 30 : ret = "Ｈ形鋼の幅(mm)を指定します"
                    Case 7, 19, 31 : ret = "Ｈ形鋼のウェブ幅(mm)を指定します"
                    Case 8, 20, 32 : ret = "Ｈ形鋼のフランジ幅(mm)を指定します"
                    Case 9, 21, 33 : ret = "継手位置以降の杭の種類を指定します"
                    Case 10, 22, 34 : ret = "Ｈ形鋼の設置方向を指定します"
                    Case 11, 23, 35 : ret = "Ｈ形鋼の規格を指定します"
                    Case 36 To 38 : ret = "鋼管矢板の継手有効間隔を指定もしくは入力します"
                End Select
            Case 3  'CheckBox
                ' Every CheckBox shares the catalogue-value hint.
                ret = "カタログ値を使用するかどうか指定します"
            Case 4  'GroupBox
            Case 5  'Button
            Case 6  'AEC_Grid
        End Select
        Return ret
    End Function
    'ｽｸﾘｰﾝ　タブ5：土質条件
    Private Function Disp_Msg_Dst(ByVal sw As Integer, ByVal Index As Integer) As String
        ' When called through Disp_Msg, this function never receives sw 0 or 2, because those
        ' senders are redirected to Disp_Msg_Hky for tab 5.
        Dim ret As String = ""
        Select Case sw
            Case 0  'TextBox
            Case 1  'RadioButton
                Select Case Index
                    Case 0 To 3 : ret = "鋼管杭の打設工法を指定します（指定した工法により支持層データの入力項目が変更）"
                    Case 4 To 6 : ret = "杭の軸方向バネ定数の算定方法を指定します"
                    ' Indices 7–19 and 26–29 between these groups have no text (see the empty Case
                    ' below). 20–25 form the six-choice tip-treatment group.
                    Case 20 To 25 : ret = "中堀り鋼管杭の先端処理方式を指定します（杭先端の極限支持力度（ｑｄ）の算定法が切り替わる）"
                    ' Indices 30 and 31 differ only in which edition of the road-bridge
                    ' specification the text cites.
                    Case 30 : ret = "杭の最大周面摩擦力度を推定します　（道路橋示方書H8）"
                    Case 31 : ret = "杭の最大周面摩擦力度を推定します　（道路橋示方書H14改定）"
                    Case 7 To 19, 26 To 29
                End Select
            Case 2  'comboBox
            Case 3  'CheckBox
            Case 4  'GroupBox
                ' GroupBox 1 and 2 show the same spring-constant text.
                Select Case Index
                    Case 0 : ret = "鋼管杭の打設工法を指定します（指定した工法により支持層データの入力項目が変更）"
                    Case 1 : ret = "杭の軸方向バネ定数の算定方法を指定します"
                    Case 2 : ret = "杭の軸方向バネ定数の算定方法を指定します"
                    Case 3 : ret = "杭の最大周面摩擦力度を推定します"
                End Select
            Case 5  'Button
            Case 6  'AEC_Grid
        End Select
        Return ret
    End Function
    'ｽｸﾘｰﾝ　タブ6：土質条件（Ｎ値）
    Private Function Disp_Msg_Dos(ByVal sw As Integer, ByVal Index As Integer) As String
        ' N-value soil tab, covering reaction-coefficient inputs, the N-value growth rate and
        ' rounding, and the clay cohesion reference level.
        Dim ret As String = ""
        Select Case sw
            Case 0  'TextBox
                Select Case Index
                    ' The 40.0–80.0 range is only stated in the hint. Nothing here checks the
                    ' entered value.
                    Case 0 : ret = "通常 40.0 ～ 80.0 の値を入力します"
                    Case 1 : ret = "C型地盤の場合はKc、S型地盤の場合はKsを入力します"
                    Case 2 : ret = "平均N値を入力します"
                    Case 3 : ret = "N値の増加率を入力します"
                    ' Index 4 and 5 differ only in the source value (N or E0) for α. Both tell the
                    ' user that 0.0 selects the specification method.
                    Case 4 : ret = "地盤反力係数の推定に用いる係数α（N値→kh値）を入力します（0.0 の場合は道路橋示方書に従う）"
                    Case 5 : ret = "地盤反力係数の推定に用いる係数α（E0値→kh値）を入力します（0.0 の場合は道路橋示方書に従う）"
                    Case 6 : ret = "粘土層の粘着力基準高（DL:m）を入力します"
                End Select
            Case 1  'RadioButton
                Select Case Index
                    Case 0 To 2 : ret = "C型・S型地盤での地盤反力係数の算定方法を指定します"
                    Case 3 To 4 : ret = "計算時でのN値の桁丸めを指定します"
                End Select
            Case 2  'comboBox
            Case 3  'CheckBox
            Case 4  'GroupBox
                Select Case Index
                    Case 0 : ret = "C型・S型地盤での地盤反力係数の算定方法を指定・入力します"
                    Case 1 : ret = "地盤反力係数の推定に用いる係数αを入力します（0.0 の場合は道路橋示方書に従う）"
                    ' GroupBox 2 and 3 are listed without text and return "".
                    Case 2, 3
                    Case 4 : ret = "計算時でのN値の桁丸めを指定します"
                End Select
            Case 5  'Button
            Case 6  'AEC_Grid
        End Select
        Return ret
    End Function
    'ｽｸﾘｰﾝ　タブ7：土質条件（液状化・地震時）
    Private Function Disp_Msg_Gyk(ByVal sw As Integer, ByVal Index As Integer) As String
        ' Every branch is empty, so this returns "" for every sw and Index.
        Dim ret As String = ""
        Select Case sw
            Case 0  'TextBox
            Case 1  'RadioButton
            Case 2  'comboBox
            Case 3  'CheckBox
            Case 4  'GroupBox
            Case 5  'Button
            Case 6  'AEC_Grid
        End Select
        Return ret
    End Function
    'ｽｸﾘｰﾝ　タブ8：模式図
    Private Function Disp_Msg_Msk(ByVal sw As Integer, ByVal Index As Integer) As String
        ' Every branch is empty, so this returns "" for every sw and Index.
        Dim ret As String = ""
        Select Case sw
            Case 0  'TextBox
            Case 1  'RadioButton
            Case 2  'comboBox
            Case 3  'CheckBox
            Case 4  'GroupBox
            Case 5  'Button
            Case 6  'AEC_Grid
        End Select
        Return ret
    End Function
    'ｽｸﾘｰﾝ　タブ9：計算条件
    Private Function Disp_Msg_Cal(ByVal sw As Integer, ByVal Index As Integer) As String
        ' Calculation-conditions tab, covering embedment, buckling, stress check, bearing capacity
        ' and pile-head joint settings.
        Dim ret As String = ""
        Select Case sw
            Case 0  'TextBox
                Select Case Index
                    Case 0 : ret = "根入れ長の検討で使用する値Xを入力します"
                    Case 1 : ret = "根入れ長の検討で使用する値Xを入力します（継手位置以降）"
                    Case 2 To 5 : ret = "杭頭部の結合計算で使用する部材係数を入力します"
                    ' The hint tells the user that 0.0 stands for the 6.0 N/mm2 upper bound.
                    Case 6 : ret = "無筋コンクリートでの支圧強度の上限値を入力します（0.0 の場合は6.0N/mm2が設定されます）"
                End Select
            Case 1  'RadioButton
                Select Case Index
                    Case 0 To 1 : ret = "杭先端の支持条件（自由、ヒンジ）を指定します"
                    Case 2 To 3 : ret = "座屈長計算方法を指定します"
                    Case 4 To 5 : ret = "杭の応力照査の方法を指定します"
                    Case 6 To 7 : ret = "根入れ長の検討方法を指定します"
                    ' This is the only four-choice group on the tab. All four buttons share the
                    ' pile-weight hint.
                    Case 8 To 11 : ret = "支持力計算で使用する杭重量の考え方を指定します"
                    Case 12 To 13 : ret = "打込鋼管での杭先端N値の設定方法を指定します"
                End Select
            Case 2  'comboBox
            Case 3  'CheckBox
                ' Every CheckBox shares one hint, whatever its Index.
                ret = "杭頭部の結合計算で検討する項目をチェックします"
            Case 4  'GroupBox
                Select Case Index
                    Case 0 : ret = "杭先端の支持条件（自由、ヒンジ）を指定します"
                    Case 1 : ret = "座屈長計算方法を指定します"
                    Case 2 : ret = "杭の応力照査の方法を指定します"
                    Case 3 : ret = "根入れ長の検討方法を指定します"
                    Case 4 : ret = "根入れ長の検討で使用する値Xを入力します"
                    ' GroupBox 6 to 8 share the pile-weight text, and GroupBox 5 (listed below)
                    ' has none.
                    Case 6 To 8 : ret = "支持力計算で使用する杭重量の考え方を指定します"
                    Case 9 : ret = "打込鋼管での杭先端N値の設定方法を指定します"
                    Case 5
                End Select
            Case 5  'Button
            Case 6  'AEC_Grid
        End Select
        Return ret
    End Function
    'ｽｸﾘｰﾝ　タブ10：部分係数
    Private Function Disp_Msg_Gnk(ByVal sw As Integer, ByVal Index As Integer) As String
        ' Partial-factor tab. TextBox 0–37 form four factor blocks: load 0–19, material 20–25,
        ' member 26–33 and structure 34–37. Indices 50–66 are durability and crack inputs, and
        ' 70–72 are the λ and tide inputs.
        Dim ret As String = ""
        Select Case sw
            Case 0  'TextBox
                Select Case Index
                    Case 0 To 19 : ret = "各限界状態の荷重係数を入力します"
                    Case 20 To 25 : ret = "各限界状態の材料係数を入力します"
                    Case 26 To 33 : ret = "各限界状態の部材係数を入力します"
                    Case 34 To 37 : ret = "各限界状態の構造物係数を入力します"
                    Case 50 : ret = "コンクリートの乾燥収縮及びクリープによるひび割れを考慮するための係数を入力します"
                    Case 51 : ret = "許容ひび割れ幅の係数を入力します"
                    Case 52 : ret = "鉄筋応力度増加量の制限値を入力します"
                    Case 53 : ret = "変動荷重の頻度の影響を考慮する係数を入力します"
                    Case 54 : ret = "水セメント比を入力します"
                    Case 55 : ret = "中性化深さの設計用値のばらつきを考慮した部分係数を入力します"
                    Case 56 : ret = "環境作用の程度を表す係数を入力します"
                    Case 57 : ret = "コンクリートの中性化速度係数の予測値の精度に関する安全係数を入力します"
                    Case 58 : ret = "かぶりの設計値を入力します"
                    Case 59 : ret = "中性化残りを入力します"
                    Case 60 : ret = "鉄筋腐食発生限界濃度を入力します"
                    Case 61 : ret = "表面塩化物イオン濃度を入力します"
                    Case 62 : ret = "コンクリート中の塩化物イオンの移動に及ぼすひび割れの影響を表す定数を入力します"
                    Case 63 : ret = "コンクリートの塩化物イオンに対する拡散係数の特性値を入力します"
                    Case 64 : ret = "コンクリートの塩化物イオン濃度に対する拡散係数を算定するための換算係数を入力します"
                    Case 65 : ret = "コンクリートの拡散係数の予測値の精度に関する安全係数を入力します"
                    Case 66 : ret = "鋼材位置における塩化物イオン濃度の設計用値のばらつきを考慮した安全係数を入力します"
                    Case 70 To 71 : ret = "波圧の補正係数λを入力します（合田式で使用）"
                    Case 72 : ret = "疲労限界状態で検討する潮位を入力します"
                    ' These indices are listed without text and return "".
                    Case 38 To 49, 67 To 69
                End Select
            Case 1  'RadioButton
                Select Case Index
                    ' Radio buttons come in five pairs, one hint per pair. For example, 7 falls in
                    ' 6 To 7 and gives the Dk characteristic-value text.
                    Case 0 To 1 : ret = "塩化物イオン濃度の照査方法を指定します"
                    Case 2 To 3 : ret = "塩化物イオンの拡散係数 Ddの算定方法を指定します"
                    Case 4 To 5 : ret = "使用するコンクリートの種類を指定します"
                    Case 6 To 7 : ret = "コンクリートの塩化物イオンに対する拡散係数の特性値 Dkの算定の指定及び諸元を入力します"
                    Case 8 To 9 : ret = "曲げひび割れの検討方法を指定します"
                End Select
            Case 2  'comboBox
            Case 3  'CheckBox
            Case 4  'GroupBox
                ' GroupBox numbering does not follow the TextBox block order: GroupBox 1 is the
                ' member factors and 3 the material factors, while the TextBox blocks run load,
                ' material, member, structure.
                Select Case Index
                    Case 0 : ret = "各限界状態の荷重係数を入力します"
                    Case 1 : ret = "各限界状態の部材係数を入力します"
                    Case 2 : ret = "各限界状態の構造物係数を入力します"
                    Case 3 : ret = "各限界状態の材料係数を入力します"
                    Case 11 : ret = "曲げひび割れの検討方法を指定します"
                    Case 24 : ret = "塩化物イオンの拡散係数 Ddの算定方法を指定します"
                    Case 25 : ret = "使用するコンクリートの種類を指定します"
                    Case 26 : ret = "コンクリートの塩化物イオンに対する拡散係数の特性値 Dkの算定の指定及び諸元を入力します"
                    Case 40 : ret = "波圧の補正係数λを入力します（合田式で使用）"
                    Case 41 : ret = "疲労限界状態で検討する潮位を入力します"
                    ' The remaining GroupBox numbers up to 39 have no text.
                    Case 4 To 10, 12 To 23, 27 To 39
                End Select
            Case 5  'Button
            Case 6  'AEC_Grid
        End Select
        Return ret
    End Function
    'ｽｸﾘｰﾝ　タブ11：振れ止め、杭補強・補修
    Private Function Disp_Msg_Hky(ByVal sw As Integer, ByVal Index As Integer) As String
        ' Reinforcement tab. It is also used for tab-5 TextBox and ComboBox senders through the
        ' redirect in Disp_Msg.
        Dim ret As String = ""
        Select Case sw
            Case 0  'TextBox
                ' TextBox indices repeat every 13 across three sets (0–12, 13–25, 26–38). For
                ' example, 15 is 2+13 and gives the Young's modulus text.
                Select Case Index
                    Case 0, 13, 26 : ret = "補強材の上限位置を入力します"
                    Case 1, 14, 27 : ret = "補強材の下限位置を入力します"
                    Case 2, 15, 28 : ret = "補強材のヤング係数を入力します"
                    Case 3, 16, 29 : ret = "補強材の単位体積重量を入力します"
                    Case 4, 17, 30 : ret = "コンクリート厚を入力します"
                    Case 5, 18, 31 : ret = "コンクリート内部の鉄筋本数を入力します"
                    Case 6, 19, 32 : ret = "コンクリートの有効かぶりを入力します"
                    Case 7, 20, 33 : ret = "スタッドの軸径を入力します"
                    Case 8, 21, 34 : ret = "スタッドの高さを入力します"
                    Case 9, 22, 35 : ret = "水セメント比を入力します"
                    Case 10, 23, 36 : ret = "鉄板厚を入力します"
                    Case 11, 24, 37 : ret = "溶接のど厚を入力します"
                    Case 12, 25, 38 : ret = "溶接低減率を入力します"
                    ' Index 55 follows the three sets, and the 39 To 54 entry below has no text.
                    Case 55 : ret = "スタッドの引張応力を入力します"
                    Case 39 To 54
                End Select
            Case 1  'RadioButton
            Case 2  'comboBox
                ' ComboBoxes alternate within the three sets: even indices choose the
                ' reinforcement method and odd indices the steel material.
                Select Case Index
                    Case 0, 2, 4 : ret = "鋼管杭の補強方法を指定します"
                    Case 1, 3, 5 : ret = "鋼材の材質を指定します"
                End Select
            Case 3  'CheckBox
            Case 4  'GroupBox
            Case 5  'Button
            Case 6  'AEC_Grid
        End Select
        Return ret
    End Function
End Module
