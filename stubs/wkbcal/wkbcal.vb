' Plain stand-in for the outside calculation program wkbcal.exe.
' CAL_FLG で計算の種類を選ぶ。1 = 固有周期: ELTENIA_WIN.CAL → DrtKH.dat
'   0 = 設計計算: ELTENIA_WIN.CAL → CW_KEKKA.DAT, CW_K_HNI.DAT, CW_RST_KT.DAT, kui_fsk, kui_kjpw, ELTENIA_SW
'       (カーテン版があれば cwall_kg.sik / cwall_cw.sik, コンクリート被覆があれば HKY_KG.SIK / HKY_CW.SIK)
' いつも WKB_FLG (0 = 完了, 1 = 中断) と kui_elm (杭列, 区間長・肉厚・補強材の異常) を書き直す
Module wkbcal
    ReadOnly SJ As Encoding = Encoding.GetEncoding("Shift-JIS")
    ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Const E As Double = 200000000.0             ' 鋼材のヤング係数 (kN/m2)
    Const G As Double = 9.80665                 ' 重力加速度 (m/s2)
    Const W0 As Double = 10.1                   ' 海水の単位体積重量 (kN/m3)

    Function Main() As Integer
        Dim flg As Integer = 1
        Dim elm() As Integer = {0, 0, 0, 0}
        Try
            Dim c() As String = File.ReadAllLines("ELTENIA_WIN.CAL", SJ)
            Select Case CInt(Val(File.ReadAllLines("CAL_FLG", SJ)(0)))
                Case 0 : flg = Cal_Design(c, elm)
                Case 1 : flg = Cal_Period(c, elm)
            End Select
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            flg = 1
        End Try
        File.WriteAllText("kui_elm", String.Join(vbCrLf, elm) & vbCrLf, SJ)
        File.WriteAllText("WKB_FLG", flg & vbCrLf, SJ)
        Return flg
    End Function

    ' 杭列の断面 (m 系): D 幅, t 板厚 (mm), A 断面積, I, Z, Ap 先端の閉塞面積, U 周長, tp 1:SKK400 2:SKK490
    ' h 杭頭から地表面まで, b = (kh·D/(4EI))^¼, K 杭頭固定の水平ばね (Chang)
    Structure PileData
        Dim D, t, A, I, Z, Ap, U, h, b, K As Double
        Dim tp As Integer
    End Structure

    ' 固有周期 T = 2π√(W/(gK))
    '   W: 上部工の断面積 × 単位体積重量 × 杭縦断方向間隔 (kN)
    '   K: 各杭列の杭頭固定の水平ばね 12EIβ³/((1+βh)³+2) の和 (kN/m)
    Function Cal_Period(ByVal c() As String, ByVal elm() As Integer) As Integer
        Dim kn As Integer = Num(c, "$杭本数")(0)
        Dim K, D0, h0 As Double
        For j As Integer = 0 To kn - 1
            Dim p As PileData
            If Not Pile(c, j, elm, p) Then Return 1
            K += p.K
            If j = 0 Then D0 = p.D : h0 = p.h
        Next
        elm(0) = 0
        Dim W As Double = Weight(c, D0)
        If W <= 0 Or K <= 0 Then Return 1
        Dim T As Double = 2 * Math.PI * Math.Sqrt(W / (G * K))

        ' DrtKH.dat: ケース数, ケースごとに「W/K, 杭頭高さ ,名称,,,側(1:港外 2:港内)」と「K, W, T」
        Using o As New StreamWriter("DrtKH.dat", False, SJ)
            o.WriteLine(If(kn = 1, 1, 2))
            For i As Integer = 1 To If(kn = 1, 1, 2)
                o.WriteLine(F(W / K, "0.00000000") & F(h0, "0.000") & ",地震時,,," & i)
                o.WriteLine(F(K, "0.000") & F(W, "0.000") & F(T, "0.000"))
            Next
        End Using
        Return 0
    End Function

    ' 杭列 j の断面と水平ばね。区間長・肉厚に異常があれば elm に理由を入れて False
    Function Pile(ByVal c() As String, ByVal j As Integer, ByVal elm() As Integer, ByRef p As PileData) As Boolean
        Dim kei As Integer = Fld(c(At(c, "$構造形式")(0)), 2, 8)
        Dim sg = Num(c, "$杭　径")(j), ta = Num(c, "$杭厚さ１")(j), sb = Num(c, "$杭　長")(j), sc = Num(c, "$埋込長")(j)
        Dim hH = Num(c, "$高さ（H鋼）")(j), hB = Num(c, "$幅（H鋼）")(j), t1 = Num(c, "$ウェブ（H鋼）")(j), t2 = Num(c, "$フランジ（H鋼）")(j)
        elm(0) = j
        If sb - sc <= 0 Then elm(1) = 1 : Return False                        ' 区間長が 0 以下
        If kei = 0 Then                                                         ' 鋼管 (mm → m)
            If ta <= 0 Or 2 * ta >= sg Then elm(2) = 1 : Return False           ' 肉厚
            p.D = sg / 1000 : p.t = ta
            p.A = Math.PI / 4 * (p.D ^ 2 - (p.D - 2 * ta / 1000) ^ 2)
            p.I = Math.PI / 64 * (p.D ^ 4 - (p.D - 2 * ta / 1000) ^ 4)
            p.Z = 2 * p.I / p.D : p.Ap = Math.PI / 4 * p.D ^ 2 : p.U = Math.PI * p.D
        Else                                                                    ' Ｈ形鋼 (強軸)
            If t1 <= 0 Or t2 <= 0 Or t1 >= hB Or 2 * t2 >= hH Then elm(2) = 1 : Return False
            p.D = hB / 1000 : p.t = t1
            p.A = (hB * hH - (hB - t1) * (hH - 2 * t2)) / 1000000.0
            p.I = (p.D * (hH / 1000) ^ 3 - (p.D - t1 / 1000) * ((hH - 2 * t2) / 1000) ^ 3) / 12
            p.Z = 2 * p.I / (hH / 1000) : p.Ap = p.D * hH / 1000 : p.U = 2 * (p.D + hH / 1000)
        End If
        p.tp = Num(c, "$杭タイプ")(2 * j)                                      ' 杭ごとに tp と tp2 の 2 行
        ' 最上層: 標高, Ｃ0, Ksw (1: kh, 5: E0), N 値, kh or E0
        Dim r As String = c(At(c, "$ 標高,")(j) + 1)
        Dim kh As Double = Val(Mid(r, 47, 16))
        Select Case Val(Mid(r, 35, 4))
            Case 1
            Case 5 : kh = kh / 0.3                                              ' kh = E0/0.3
            Case Else                                                           ' kh = 0.15N (kgf/cm3), 粘性土は N = qu/12.5 = 2C0/12.5
                kh = 0.15 * 9806.65 * Math.Max(Val(Mid(r, 39, 8)), 2 * Val(Mid(r, 11, 10)) / 12.5)
        End Select
        p.h = Num(c, "$上部工下端")(0) - Val(Mid(r, 1, 10))
        p.b = (kh * p.D / (4 * E * p.I)) ^ 0.25
        p.K = 12 * E * p.I * p.b ^ 3 / ((1 + p.b * p.h) ^ 3 + 2)
        Return True
    End Function

    ' 上部工の重量 (kN): 構成点 (x, y) の多角形の面積 × 単位体積重量 × 杭縦断方向間隔 (鋼管矢板 1 列は杭 1 本の幅 D0)
    Function Weight(ByVal c() As String, ByVal D0 As Double) As Double
        Dim p As Integer = Array.IndexOf(c, "$上部工"), np As Integer = Val(c(p + 1)), A As Double
        For i As Integer = 1 To np
            Dim a1 As String = c(p + 1 + i), a2 As String = c(p + 1 + i Mod np + 1)
            A += Val(Mid(a1, 1, 8)) * Val(Mid(a2, 9, 8)) - Val(Mid(a2, 1, 8)) * Val(Mid(a1, 9, 8))
        Next
        Dim knk As Double = Num(c, "$杭縦断方向間隔")(0)
        If knk <= 0 Then knk = D0
        Return Math.Abs(A) / 2 * Val(Mid(c(Array.IndexOf(c, "$上部工単位体積重量") + 1), 1, 8)) * knk
    End Function

    ' 1 ケース・1 杭列の結果
    Structure Res
        Dim H, M, N, sc, st, sa, dl, Ra As Double                   ' 水平力, 杭頭曲げ, 軸力 (kN, kN·m), 応力度 (N/mm2), 変位 (cm), 許容支持力
        Dim sigcv, sigca, sigch, tauv, tauh, taua, la, lb As Double ' 杭頭部 (N/mm2, m)
        Dim au, al, ap As Double                                    ' 溶接のど厚 必要 (上部, 下部), 使用 (mm)
    End Structure

    ' 設計計算。杭列ごとに片持ち梁状の杭頭固定杭 (Chang) として:
    '   ケース: 潮位ごとに波の山 (押し波), 引き波 (引き波SW ≠ 2), 地震時は残りのケース数を検討SW = 2 の潮位に港外・港内の組で
    '   波力 (杭縦断方向間隔あたり) 山: 1.5·w0·H × (min(天端, WL+1.25H) − 下端), 谷: −0.5·w0·H × (min(天端, WL) − 下端)
    '        下端はカーテン版下端 (カーテン版なしは上部工下端)。地震時 ±kh·W。杭列へは水平ばね K の比で分け, 等変分布荷重を足す
    '   M = H(1+βh)/(2β), N = W/杭本数, σ = N/A ± M/Z ≦ σa (140, 185 N/mm2, 地震時 1.5 倍), 変位 δ = H/K
    '   支持力 Ru = 300·N先端·Ap + U·Σ(2N or C)·層厚 (負の周面摩擦の層を除く), Ra = Ru/2.5 (地震時 1.5)
    Function Cal_Design(ByVal c() As String, ByVal elm() As Integer) As Integer
        For Each s As String In {"cwall_kg.sik", "cwall_cw.sik", "HKY_KG.SIK", "HKY_CW.SIK"}
            File.Delete(s)
        Next
        Dim kn As Integer = Num(c, "$杭本数")(0)
        Dim cs As String = c(At(c, "$構造形式")(0))
        Dim bsw As Integer = Fld(cs, 0, 8), ssw As Integer = Fld(cs, 1, 8)
        Dim cw As Boolean = bsw = 0 And Fld(cs, 3, 8) = 0                     ' カーテン版あり
        Dim lv() As Double = {Num(c, "$上部工天端")(0), Num(c, "$上部工下端")(0), Num(c, "$ｶｰﾃﾝ版下端")(0)}
        Dim wtl() As Double = {Num(c, "$H.H.W.L")(0), Num(c, "$H.W.L")(0), Num(c, "$L.W.L")(0), Num(c, "$任意潮位")(0)}
        Dim tn() As String = {"H.H.W.L", "H.W.L", "L.W.L", c(Array.IndexOf(c, "$任意潮位名称") + 1).Replace(" ", "")}
        If tn(3) = "" Then tn(3) = "任意潮位"
        Dim ksw As String = c(At(c, "$検討SW")(0)), sw2 As String = c(At(c, "$引き波SW")(0))
        Dim hd As String = c(If(At(c, "$波高").Count > 0, At(c, "$波高"), At(c, "$設計波高"))(0))
        Dim sn As String = c(At(c, "$設計震度")(0) + 1)
        Dim kh As Double = If(Fld(sn, 4, 8) > 0, Fld(sn, 4, 8), Fld(sn, 1, 8) * Fld(sn, 2, 8) * Fld(sn, 3, 8))
        Dim kyh As String = c(At(c, "$応力照査")(0))                          ' 許容変位量 (cm) 波圧時, 地震時
        Dim knk As Double = Num(c, "$杭縦断方向間隔")(0)
        Dim fck As Double = Fld(c(At(c, "$ｺﾝｸﾘｰﾄ基準強度")(0)), 0, 10)         ' 上部工
        Dim sw_Hky As Integer = Fld(c(At(c, "$杭本数")(0) + 4), 1, 8)

        ' 杭列: 断面, 補強材, 支持力, 腐食 (kui_fsk: 残存肉厚 t − 腐食速度の最大 × 耐用年数 × (1 − 電気防食率) ≦ 5 mm)
        Dim P(kn - 1) As PileData, Hk(kn - 1) As Integer, Ru(kn - 1), Rnf(kn - 1), Lg(kn - 1) As Double, fsk(kn - 1), fsw(kn - 1) As Integer
        Dim nen As Double = Num(c, "$耐用年数")(0), dbk As Double = Num(c, "$電気防食率")(0), KS As Double
        For j As Integer = 0 To kn - 1
            If Not Pile(c, j, elm, P(j)) Then Return 1
            KS += P(j).K
            Hk(j) = If(sw_Hky <> 0, Fld(c(At(c, "$補強材のヤング係数")(j) - 1), 0, 8), 0)
            If Hk(j) <> 0 And If(Hk(j) = 1, Num(c, "$コンクリート厚", 11)(j), Num(c, "$鉄板厚", 11)(j)) <= 0 Then elm(3) = 1 : Return 1
            ' 土層: 層 i は標高 hh(i) から次の層 (最下層は杭先端) まで
            Dim s0 As Integer = At(c, "$ 標高,")(j), ns As Integer = Val(c(s0 - 2))
            Dim zt As Double = lv(1) - (Num(c, "$杭　長")(j) - Num(c, "$埋込長")(j)) * Math.Cos(Num(c, "$傾斜角")(j) * Math.PI / 180)
            Dim Nt As Double
            For i As Integer = 1 To ns
                Dim r As String = c(s0 + i)
                Dim L As Double = Math.Max(0, Math.Min(Val(Mid(r, 1, 10)), lv(1)) - Math.Max(If(i < ns, Val(Mid(c(s0 + i + 1), 1, 10)), zt), zt))
                Dim fr As Double = Math.Max(2 * Val(Mid(r, 39, 8)), Val(Mid(r, 11, 10))) * P(j).U * L
                If Val(Mid(r, 31, 4)) <> 0 Then Rnf(j) += fr : fsw(j) = 1 Else Ru(j) += fr
                If Val(Mid(r, 1, 10)) > zt Then Nt = Val(Mid(r, 39, 8))
            Next
            Ru(j) += 300 * Nt * P(j).Ap
            Lg(j) = Val(Mid(c(s0 + 1), 1, 10)) - zt                            ' 根入れ長
            Dim dv As Double = 0, f0 As Integer = At(c, "腐食作用数")(kn + j)
            For i As Integer = 1 To Val(c(f0)) : dv = Math.Max(dv, Val(Mid(c(f0 + i), 11, 10))) : Next
            fsk(j) = If(P(j).t - dv * nen * (1 - dbk) <= 5, 1, 0)
        Next
        elm(0) = 0
        Dim W As Double = Weight(c, P(0).D)
        If W <= 0 Or KS <= 0 Then Return 1
        If knk <= 0 Then knk = P(0).D                                           ' 鋼管矢板 1 列: 杭 1 本の幅

        ' ケース (潮位, 0:波圧 1:地震, 1:山/港外 2:谷/港内)
        Dim tide, hg, yt As New List(Of Integer)
        For i As Integer = 0 To 3
            If Fld(ksw, i, 8) = 1 Or Fld(ksw, i, 8) = 2 Then
                tide.Add(i) : hg.Add(0) : yt.Add(1)
                If Fld(sw2, i, 8) <> 2 Then tide.Add(i) : hg.Add(0) : yt.Add(2)
            End If
        Next
        Dim nw As Integer = tide.Count
        For i As Integer = 0 To 3
            If Fld(ksw, i, 8) = 2 And tide.Count + 1 < Num(c, "$ケース数", 10)(0) Then
                tide.AddRange({i, i}) : hg.AddRange({1, 1}) : yt.AddRange({1, 2})
            End If
        Next
        Dim nc As Integer = tide.Count

        ' 等変分布荷重 (見出し「$j列目  ケースi」の後に ns 行: 上端標高・荷重, 下端標高・荷重) の合力。上端 ≦ 下端は kui_kjpw
        Dim Fk(nc - 1, kn - 1) As Double, kjpw As Integer
        For Each i As Integer In At(c, "列目  ケース")
            Dim s As String = c(i), jj As Integer = Val(Mid(s, s.IndexOf("$") + 2)) - 1, ii As Integer = Val(Mid(s, s.IndexOf("ケース") + 4)) - 1
            For k As Integer = 1 To Val(Mid(s, 1, 10))
                Dim r As String = c(i + k)
                If Fld(r, 0, 10) <= Fld(r, 2, 10) Then kjpw = 1
                If ii < nc And jj < kn Then Fk(ii, jj) += (Fld(r, 1, 10) + Fld(r, 3, 10)) / 2 * (Fld(r, 0, 10) - Fld(r, 2, 10))
            Next
        Next

        ' 各ケース・杭列の照査値。杭頭部 (埋込長 lz): σcv = N/Ap, σch = H/(D·lz) + 6M/(D·lz²) ≦ σca = 0.3fck,
        '   τv = N/(π(D+lz)lz), τh = H/((D+2lz)lz) ≦ τa = 0.2fck^⅓, 必要埋込長 la = N/(πD·τa), lb = √(6M/(D·σca))
        ' 杭頭の全周溶接のど厚 (入力がなければ板厚の 0.7 倍): 必要 上部 H/(πD·低減率·τs), 下部 N/(πD·低減率·τs), τs = σa/√3
        Dim Rs(nc - 1, kn - 1) As Res
        Dim Ynd = Num(c, "$溶接のど厚", 11), Ytg = Num(c, "$溶接低減率", 11)
        For i As Integer = 0 To nc - 1
            Dim Hw As Double = Fld(hd, tide(i), 8), WL As Double = wtl(tide(i)), bot As Double = If(cw, lv(2), lv(1)), Fw As Double
            If hg(i) = 1 Then
                Fw = If(yt(i) = 1, kh, -kh) * W
            ElseIf yt(i) = 1 Then
                Fw = 1.5 * W0 * Hw * Math.Max(0, Math.Min(lv(0), WL + 1.25 * Hw) - bot) * knk
            Else
                Fw = -0.5 * W0 * Hw * Math.Max(0, Math.Min(lv(0), WL) - bot) * knk
            End If
            For j As Integer = 0 To kn - 1
                Dim q As PileData = P(j), lz As Double = Num(c, "$埋込長")(j), m As Double = If(hg(i) = 1, 1.5, 1)
                With Rs(i, j)
                    .H = Fw * q.K / KS + Fk(i, j)
                    .M = Math.Abs(.H) * (1 + q.b * q.h) / (2 * q.b)
                    .N = W / kn
                    .sc = (.N / q.A + .M / q.Z) / 1000 : .st = (.M / q.Z - .N / q.A) / 1000
                    .sa = If(q.tp = 2, 185, 140) * m
                    .dl = 100 * .H / q.K
                    .Ra = Ru(j) / If(hg(i) = 1, 1.5, 2.5)
                    .sigca = 0.3 * fck * m : .taua = 0.2 * fck ^ (1 / 3) * m
                    .sigcv = .N / q.Ap / 1000 : .sigch = (Math.Abs(.H) / (q.D * lz) + 6 * .M / (q.D * lz ^ 2)) / 1000
                    .tauv = .N / (Math.PI * (q.D + lz) * lz) / 1000 : .tauh = Math.Abs(.H) / ((q.D + 2 * lz) * lz) / 1000
                    .la = .N / (Math.PI * q.D * .taua * 1000) : .lb = Math.Sqrt(6 * .M / (q.D * .sigca * 1000))
                    .ap = If(Ynd(j) > 0, Ynd(j), 0.7 * q.t)
                    .au = Math.Abs(.H) / (Math.PI * q.D * Nz(Ytg(j)) * .sa / Math.Sqrt(3))
                    .al = .N / (Math.PI * q.D * Nz(Ytg(j)) * .sa / Math.Sqrt(3))
                End With
            Next
        Next

        ' CW_KEKKA.DAT / CW_K_HNI.DAT (1 空白区切り)
        Using o As New StreamWriter("CW_KEKKA.DAT", False, SJ), h As New StreamWriter("CW_K_HNI.DAT", False, SJ)
            o.WriteLine(Sp(nc, kn, 0, 0, 0, 0, 0, 0, 0))                         ' j = 0 (削孔なし), ΣβL 表示, 地震動 0
            h.WriteLine(Sp(nc, kn))
            For i As Integer = 0 To nc - 1
                o.WriteLine("CASE " & (i + 1))
                o.WriteLine(tn(tide(i)))
                o.WriteLine(Sp(wtl(tide(i)), hg(i), yt(i)))
                For j As Integer = 0 To kn - 1
                    o.WriteLine(Sp(0, Rs(i, j).sc, Rs(i, j).sa, Rs(i, j).st, Rs(i, j).sa))
                Next
                Dim khi As Double = Fld(kyh, 1 + hg(i), 8)
                o.WriteLine(Sp(khi)) : h.WriteLine(Sp(khi))
                For j As Integer = 0 To kn - 1
                    o.WriteLine(Sp(Rs(i, j).dl)) : h.WriteLine(Sp(Rs(i, j).dl))
                Next
                For j As Integer = 0 To kn - 1
                    o.WriteLine(Sp(0, Rs(i, j).Ra, Rs(i, j).N, Rs(i, j).au, Rs(i, j).ap, Rs(i, j).al, Rs(i, j).ap))
                Next
            Next
            ' 負の周面摩擦: Ra ≦ 0.8Ru − Rnf, Ra ≦ σy·A − Rnf (σy = 235, 315 N/mm2)
            o.WriteLine("PILE")
            For j As Integer = 0 To kn - 1
                Dim sy As Double = If(P(j).tp = 2, 315, 235)
                o.WriteLine(If(bsw = 1 And j = 0, "鋼管矢板", "杭" & (j + 1) & "列目") & " " & Sp(P(j).t, 0, fsw(j)))
                o.WriteLine(Sp(Rnf(j), Ru(j), Ru(j) / 2.5))
                o.WriteLine(Sp(sy, Rs(0, j).sa, 1.5 * Rs(0, j).sa, P(j).A, P(j).D))
                o.WriteLine(Sp(0.8 * Ru(j) - Rnf(j), sy * 1000 * P(j).A - Rnf(j)))
            Next
            ' 根入れ長 L ≧ 3/β, ΣβL ≧ 3
            o.WriteLine("NE")
            For j As Integer = 0 To kn - 1
                o.WriteLine(Sp(Lg(j), 3, 3 / P(j).b, 0, P(j).b * Lg(j)))
            Next
        End Using

        ' CW_RST_KT.DAT: 許容応力度法 (設計法 0) はケースごと, 限界状態 (1, 2) は波圧時・地震時の最大の比 (2 ケースまで)
        Using o As New StreamWriter("CW_RST_KT.DAT", False, SJ)
            If ssw = 0 Then
                o.WriteLine(Sp(nc, 0, 0, 0))
                For i As Integer = 0 To nc - 1
                    o.WriteLine(tn(tide(i)) & " " & Sp(wtl(tide(i)), hg(i), yt(i)))
                    For j As Integer = 0 To kn - 1
                        With Rs(i, j)
                            o.WriteLine(Sp(1, 1, 1, 1))
                            o.WriteLine(Sp(1, 1))
                            o.WriteLine(Sp(.sigcv, .sigch, .sigca))
                            o.WriteLine(Sp(.tauv, .tauv, .tauh, .taua, .taua))
                            o.WriteLine(Sp(.la, .lb, Num(c, "$埋込長")(j)))
                        End With
                    Next
                Next
            Else
                Dim ng As Integer = If(nc > nw, 2, 1)
                o.WriteLine(Sp(ng, 0, ssw, 0))
                For gr As Integer = 0 To ng - 1
                    For j As Integer = 0 To kn - 1
                        Dim v(4), ta As Double, lz As Double = Num(c, "$埋込長")(j)
                        For i As Integer = 0 To nc - 1
                            If hg(i) = gr Then
                                With Rs(i, j)
                                    Dim a() As Double = {.tauv / .taua, .la / lz, .lb / lz, .tauh / .taua, .tauv / .taua}
                                    For k As Integer = 0 To 4 : v(k) = Math.Max(v(k), a(k)) : Next
                                    ta = .taua
                                End With
                            End If
                        Next
                        o.WriteLine(Sp(1, 1, 1, 1, 1))
                        If ssw = 1 Then                                         ' 押抜き比, L と埋込長 (軸力, 曲げ), τh と τa (kN/m2), 引抜き比
                            o.WriteLine(Sp(v(0))) : o.WriteLine(Sp(v(1) * lz, lz)) : o.WriteLine(Sp(v(2) * lz, lz))
                            o.WriteLine(Sp(1000 * v(3) * ta, 1000 * ta)) : o.WriteLine(Sp(v(4)))
                        Else
                            For k As Integer = 0 To 4 : o.WriteLine(Sp(v(k))) : Next
                        End If
                    Next
                Next
            End If
        End Using

        File.WriteAllText("kui_fsk", String.Join(vbCrLf, fsk) & vbCrLf, SJ)
        File.WriteAllText("kui_kjpw", kjpw & vbCrLf, SJ)
        ' 計算書なし計算 (0), 計算結果あり (1), 照査書なし (0), 内容照査なし (0)
        File.WriteAllText("ELTENIA_SW", "0" & vbCrLf & "1" & vbCrLf & "0" & vbCrLf & "0" & vbCrLf, SJ)

        Dim cover As Boolean = sw_Hky <> 0 And Array.IndexOf(Hk, 1) >= 0
        If cw Or (cover And ssw <> 0) Then Cal_Cwl(c, cw, ssw, kh, nc > nw, tide, hg, yt)
        If cover Then Cal_Hky(c, P, Hk, Rs, hg, ssw, fck)
        Return 0
    End Function

    ' カーテン版: 杭縦断方向間隔 L を支間とする単純ばり, 幅 1 m あたり M = pL²/8, S = pL/2 (厚さは寸法 c 幅１)
    '   p: 前面 (断面 0) 波の山 1.5·w0·H, 背面 (断面 1) 引き波 0.5·w0·H (港外側のみの検討は大きい方), 地震時 kh·γ·厚さ
    ' カーテン版がなく限界状態のコンクリート被覆だけのときは cwall_kg.sik (ひび割れ幅の係数) だけを照査なしで書く
    Sub Cal_Cwl(ByVal c() As String, ByVal cw As Boolean, ByVal ssw As Integer, ByVal kh As Double, ByVal eq As Boolean,
                ByVal tide As List(Of Integer), ByVal hg As List(Of Integer), ByVal yt As List(Of Integer))
        Dim L As Double = Num(c, "$杭縦断方向間隔")(0), tw As Double = Num(c, "$寸法 ｃ:幅１")(0)
        Dim hd As String = c(If(At(c, "$波高").Count > 0, At(c, "$波高"), At(c, "$設計波高"))(0))
        Dim pc, pt As Double
        For i As Integer = 0 To tide.Count - 1
            If hg(i) = 0 And yt(i) = 1 Then pc = Math.Max(pc, 1.5 * W0 * Fld(hd, tide(i), 8))
            If hg(i) = 0 And yt(i) = 2 Then pt = Math.Max(pt, 0.5 * W0 * Fld(hd, tide(i), 8))
        Next
        Dim pr As String = c(At(c, "$鉄筋 ピッチ")(0)), ck As String = c(At(c, "$ｺﾝｸﾘｰﾄ基準強度")(0))
        Dim ccl As Integer = If(cw, Fld(pr, 4, 8), 0), fck As Double = Fld(ck, 1, 10)
        Dim p() As Double = If(ccl = 0, {Math.Max(pc, pt)}, {pc, pt})
        Dim ps As Double = If(eq, kh * Num(c, "$単位体積重量  空中,水中")(0) * tw, 0)
        Dim gs As Integer = At(c, "$ 限界状態の検討")(0), sw As String = c(gs + 1), g2 As String = c(gs + 2), g9 As String = c(gs + 9)
        Dim fy As String = c(At(c, "$カーテン版の鉄筋の特性値")(0))
        Dim a As Integer = At(c, "$波圧の補正係数(合田式)")(0)
        Dim gmc As String = c(a + 1), gms As String = c(a + 2), gba As String = c(a + 8), gbb As String = c(a + 9), gia As String = c(a + 10)

        Using o As New StreamWriter("cwall_kg.sik", False, SJ)
            o.WriteLine(Sk(ssw, ccl, If(eq, 2, 1), Fld(c(gs + 4), 0, 8)))
            If cw Then
                o.WriteLine(Sk(Fld(sw, 3, 10), Fld(sw, 4, 10), Fld(sw, 5, 10), Fld(sw, 6, 10), Fld(sw, 2, 10), Fld(sw, 1, 10), Fld(sw, 0, 10)))
            Else
                o.WriteLine(Sk(1, 1, 1, 1, 1, 1, 1))
            End If
            o.WriteLine(Sk(Fld(c(At(c, "$ ひび割れの計算方法")(0) + 1), 0, 10), Fld(c(gs + 6), 0, 8), Fld(c(gs + 5), 0, 8)))
            o.WriteLine(Sk(Fld(g2, 0, 11), Fld(g2, 1, 11), Fld(g2, 4, 11) / 100, Fld(g9, 3, 10), Fld(g9, 2, 10), Fld(g9, 1, 10), Fld(g9, 0, 10),
                          Num(c, "$耐用年数")(0), Nz(Fld(c(gs + 8), 0, 10))))
        End Using
        If Not cw Then Exit Sub

        Using o As New StreamWriter("cwall_cw.sik", False, SJ)
            o.WriteLine(Sk(Fld(ck, 2, 10), Fld(ck, 3, 10), Fld(ck, 4, 10)))
            If ssw = 0 Then                                                     ' Md Sd ピッチ 有効高 (mm) σca = fck/3, σsa, τa
                For n As Integer = 0 To ccl
                    o.WriteLine(Sk(p(n) * L ^ 2 / 8, p(n) * L / 2, 1000 * Fld(pr, 2 * n, 8), 1000 * (tw - Fld(pr, 2 * n + 1, 8)),
                                  fck / 3, Val(Mid(pr, 41, 10)), 0.2 * fck ^ (1 / 3)))
                Next
                Exit Sub
            End If
            ' 限界状態 (幅 bb = 100 cm, かぶり・厚さ cm, ピッチ mm, Es = 200, Ec = 4.7√fck kN/mm2, 部分係数の 0 は 1)
            Dim fcd() As Double = {fck / Nz(Fld(gmc, 0, 8)), fck / Nz(Fld(gmc, 1, 8))}
            o.WriteLine(Sk(Fld(c(At(c, "$カーテン版")(0) + 1), 3, 8), p(0) * L ^ 2 / 8, p(0) * L / 2))
            Dim np As Integer = At(c, "$カーテン版の鉄筋の特性値")(0) + 3
            For n As Integer = 0 To ccl
                o.WriteLine(Sk(If(eq, 1, 0), 100, 1000 * Fld(pr, 2 * n, 8), 100 * Fld(pr, 2 * n + 1, 8), 100 * tw, 200, 4.7 * Math.Sqrt(fck),
                              1, 15 / (fcd(1) + 20) + 0.7, 1))
                o.WriteLine(Sk(fcd(0), fcd(1), Fld(fy, 0, 8) / Nz(Fld(gms, 0, 8)), 0.2 * fcd(0) ^ (1 / 3), 0.2 * fcd(1) ^ (1 / 3), Nz(Fld(gmc, 1, 8))))
                o.WriteLine(Sk(Nz(Fld(gia, 0, 8)), Nz(Fld(gba, 0, 8)), Nz(Fld(gbb, 0, 8)), p(n) * L ^ 2 / 8, p(n) * L / 2))
                If eq Then o.WriteLine(Sk(Nz(Fld(gia, 1, 8)), Nz(Fld(gba, 1, 8)), Nz(Fld(gbb, 1, 8)), ps * L ^ 2 / 8, ps * L / 2))
                o.WriteLine(Sk(Nz(Fld(gia, 2, 8)), Nz(Fld(gbb, 2, 8)), p(n) * L ^ 2 / 8, p(n) * L / 2))
                ' 疲労: 疲労の波ごとに山 +1.5·w0·H, 谷 −0.5·w0·H の M, S
                o.WriteLine(Sk(Val(c(np)), fcd(1), Fld(fy, 1, 8) / Nz(Fld(gms, 1, 8)), Nz(Fld(gia, 2, 8)), Nz(Fld(gbb, 2, 8)), Nz(Fld(gms, 1, 8)),
                              Nz(Fld(gbb, 2, 8)), 0))
                For i As Integer = 1 To Val(c(np))
                    Dim r As String = c(np + i), h As Double = Fld(r, 0, 8)
                    o.WriteLine(Sk(Val(Mid(r, 59, 16)), 1.5 * W0 * h * L ^ 2 / 8, -0.5 * W0 * h * L ^ 2 / 8, 1.5 * W0 * h * L / 2, -0.5 * W0 * h * L / 2))
                Next
            Next
        End Using
    End Sub

    ' コンクリート被覆 (補強方法 1) の杭: 補強区間の上端・下端の曲げ M(z) = H((1+βh)/(2β) − z) と軸力 N
    '   σca = fck/3, σsa = 鉄筋の許容応力度, スタッドは段数 × 段当たり本数
    Sub Cal_Hky(ByVal c() As String, ByVal P() As PileData, ByVal Hk() As Integer, ByVal Rs(,) As Res, ByVal hg As List(Of Integer),
                ByVal ssw As Integer, ByVal fck As Double)
        Dim kn As Integer = P.Length, nc As Integer = hg.Count
        Dim a As Integer = At(c, "$波圧の補正係数(合田式)")(0), cat As String = c(At(c, "$カタログ値の使用")(0))
        Dim gmc As String = c(a + 1), gms As String = c(a + 2), gba As String = c(a + 8), gia As String = c(a + 10)
        Dim dan = Num(c, "$鉄筋段数", 11), hon = Num(c, "$段当たりの鉄筋本数", 11)
        Using o As New StreamWriter("HKY_KG.SIK", False, SJ)
            o.WriteLine(Sk(ssw, kn, nc, Fld(cat, 4, 8)))
            o.WriteLine(Sk(fck / 3, Val(Mid(c(At(c, "$鉄筋 ピッチ")(0)), 41, 10)), fck, Fld(c(At(c, "$カーテン版の鉄筋の特性値")(0)), 0, 8),
                          Fld(cat, 5, 8), Fld(c(At(c, "$ 限界状態の検討")(0) + 2), 0, 11)))
            o.WriteLine(Sk(Nz(Fld(gmc, 0, 8)), Nz(Fld(gmc, 1, 8)), Nz(Fld(gms, 0, 8)), Nz(Fld(gms, 1, 8))))
            o.WriteLine(Sk(Nz(Fld(gba, 0, 8)), Nz(Fld(gba, 1, 8)), Nz(Fld(gia, 0, 8)), Nz(Fld(gia, 1, 8))))
            o.WriteLine(Sk(Nz(Fld(c(a), 2, 8)), Nz(Fld(c(a), 3, 8)), Nz(Fld(c(a), 4, 8))))
        End Using
        Using o As New StreamWriter("HKY_CW.SIK", False, SJ)
            For j As Integer = 0 To kn - 1
                Dim tk As String = c(At(c, "$鉄筋本数及び鉄筋径")(j)), hy As String = c(At(c, "$補強材のヤング係数")(j) - 1)
                o.WriteLine(Sk(Hk(j), P(j).D, P(j).t / 1000, Num(c, "$コンクリート厚", 11)(j) / 1000, Fld(tk, 0, 11), Fld(tk, 1, 11),
                              Num(c, "$有効かぶり", 11)(j), Num(c, "$補強材のヤング係数", 11)(j), Num(c, "$スタッド軸径", 11)(j),
                              Num(c, "$スタッド高さ", 11)(j), dan(0) * hon(0), dan(1) * hon(1)))
                If Hk(j) <> 1 Then Continue For
                Dim lv1 As Double = Num(c, "$上部工下端")(0), m0 As Double = (1 + P(j).b * P(j).h) / (2 * P(j).b)
                Dim zu As Double = lv1 - Val(Mid(hy, 9, 11)), zl As Double = lv1 - Val(Mid(hy, 20, 11))
                For i As Integer = 0 To nc - 1
                    Dim H As Double = Math.Abs(Rs(i, j).H), mu As Double = Math.Abs(H * (m0 - zu)), ml As Double = Math.Abs(H * (m0 - zl))
                    o.WriteLine(Sk(hg(i), Math.Max(mu, ml), Rs(i, j).N, Math.Max(mu, ml), Rs(i, j).N, mu, H, ml, H))
                Next
            Next
        End Using
    End Sub

    ' 見出し label を含む行の行番号
    Function At(ByVal c() As String, ByVal label As String) As List(Of Integer)
        Dim r As New List(Of Integer)
        For i As Integer = 0 To c.Length - 1
            If c(i).Contains(label) Then r.Add(i)
        Next
        Return r
    End Function

    ' 見出し label を含む各行の先頭 w 桁の値
    Function Num(ByVal c() As String, ByVal label As String, Optional ByVal w As Integer = 8) As List(Of Double)
        Return At(c, label).ConvertAll(Function(i) Val(Mid(c(i), 1, w)))
    End Function

    ' 幅 w の欄が並ぶ行 s の k 番目 (0 から) の値
    Function Fld(ByVal s As String, ByVal k As Integer, ByVal w As Integer) As Double
        Return Val(Mid(s, k * w + 1, w))
    End Function

    ' 部分係数などの 0 (未入力) は 1
    Function Nz(ByVal x As Double) As Double
        Return If(x > 0, x, 1)
    End Function

    Function F(ByVal x As Double, ByVal fmt As String) As String
        Return x.ToString(fmt, Inv).PadLeft(15)
    End Function

    ' frmRslt の読む 1 空白区切りの行
    Function Sp(ByVal ParamArray v() As Double) As String
        Return String.Join(" ", Array.ConvertAll(v, Function(x) x.ToString("0.######", Inv)))
    End Function

    ' .sik の行: 1 項目 15 桁
    Function Sk(ByVal ParamArray v() As Double) As String
        Return String.Concat(Array.ConvertAll(v, Function(x) F(x, "0.000000E+00")))
    End Function
End Module
