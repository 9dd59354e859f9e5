'-----------------------------------------------------------------------
'   杭頭コンクリート被覆(補強) 計算データ HKY_KG.SIK / HKY_CW.SIK の読込と Cal_KuiHky の実行
'   (外部計算プログラムが書く)
'
'   書式: Shift-JIS, 1行1レコード, 1項目 15 桁の固定桁 (項目 k = 桁 15k+1～15k+15, k = 0,1,..)
'         各項目は Val で読める数値1つ (右詰め)。[ ] は行の繰返し。
'   HKY_KG.SIK (HkyKhn)
'     1: GK_SW(0:許容応力度 他:限界状態) kui_n(杭列数) n_ptn(ケース数) sw_C_kei(0:径を自動 1:TKK を使う)
'     2: Sgca Sgsa fck fyk Std_Kyd Epsf                    (N/mm2)
'     3: Gm_c(0) Gm_c(1) Gm_s(0) Gm_s(1)                  (fcd, fyd = fck/Gm_c, fyk/Gm_s)
'     4: Gb_a(0,0) Gb_a(0,1) Gi_a(0,0) Gi_a(0,1)          (2番目の添字 = jsw)
'     5: Ga_s Gb_s Gc_s
'   HKY_CW.SIK (KuiHky, 杭 i = 0..kui_n-1)
'     [i] a: sw_Hky(1:被覆あり) dKei dAts Atsu(m) TK_Num(本) TKK(径No 0～9 = D13～D41) Yk_Kbr(mm) Ess
'            Std_jk Std_tk(mm) STDNum(0) STDNum(1)
'         b: sw_Hky = 1 の杭のみ [k = 0..n_ptn-1] jsw(0,1) md_eg vd_eg md_sg vd_sg md_std(0) vd_std(0) md_std(1) vd_std(1)
'   ひび割れ幅の制限値の係数は Cal_CWL.CWL.Wlim (cwall_kg.sik 4行目) を使う (Cal_CKuiHky_Genk_sg)。
'-----------------------------------------------------------------------
Module FILE_IO_Hk

    '   項目の読み方・ファイルの読込みは FILE_IO_CW と同じ (Fd, ReadSik)

    '　HKY_KG.SIK → HkyKhn   戻り値 0:読込済 1:なし/不正
    Public Function OpenFile_Hky_kg(ByVal name As String) As Integer
        Dim s() As String
        Dim i As Integer
        Try
            s = ReadSik(name)
            HkyKhn = New Hky_Shgn_Data
            HkyKhn.Init()
            With HkyKhn
                .GK_SW = Fd(s(0), 0) : .kui_n = Fd(s(0), 1) : .n_ptn = Fd(s(0), 2) : .sw_C_kei = Fd(s(0), 3)
                .Sgca = Fd(s(1), 0) : .Sgsa = Fd(s(1), 1) : .fck = Fd(s(1), 2) : .fyk = Fd(s(1), 3)
                .Std_Kyd = Fd(s(1), 4) : .Epsf = Fd(s(1), 5)
                For i = 0 To 1
                    .Gm_c(i) = Fd(s(2), i) : .Gm_s(i) = Fd(s(2), i + 2)
                    .Gb_a(0, i) = Fd(s(3), i) : .Gi_a(0, i) = Fd(s(3), i + 2)
                Next
                .Ga_s = Fd(s(4), 0) : .Gb_s = Fd(s(4), 1) : .Gc_s = Fd(s(4), 2)
                .CalShgn()
            End With
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function

    '　HKY_CW.SIK → KuiHky, 続けて Cal_KuiHky   (OpenFile_Hky_kg の後)
    Public Function OpenFile_Hky(ByVal name As String) As Integer
        Dim s() As String, d As String
        Dim l, i, k As Integer

        ReDim KuiHky(HkyKhn.kui_n - 1)
        Try
            s = ReadSik(name)
            l = 0
            For i = 0 To HkyKhn.kui_n - 1
                With KuiHky(i)
                    .Init()
                    ReDim .Hky(HkyKhn.n_ptn - 1)
                    d = s(l) : l = l + 1
                    .sw_Hky = Fd(d, 0) : .dKei = Fd(d, 1) : .dAts = Fd(d, 2) : .Atsu = Fd(d, 3)
                    .TK_Num = Fd(d, 4) : .TKK = Fd(d, 5) : .Yk_Kbr = Fd(d, 6) : .Ess = Fd(d, 7)
                    .Std_jk = Fd(d, 8) : .Std_tk = Fd(d, 9) : .STDNum(0) = Fd(d, 10) : .STDNum(1) = Fd(d, 11)
                    For k = 0 To HkyKhn.n_ptn - 1
                        .Hky(k).Init()
                        If .sw_Hky = 1 Then
                            d = s(l) : l = l + 1
                            .Hky(k).jsw = Fd(d, 0) : .Hky(k).md_eg = Fd(d, 1) : .Hky(k).vd_eg = Fd(d, 2)
                            .Hky(k).md_sg = Fd(d, 3) : .Hky(k).vd_sg = Fd(d, 4)
                            .Hky(k).md_std(0) = Fd(d, 5) : .Hky(k).vd_std(0) = Fd(d, 6)
                            .Hky(k).md_std(1) = Fd(d, 7) : .Hky(k).vd_std(1) = Fd(d, 8)
                        End If
                    Next
                End With
            Next
            Cal_KuiHky()
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function

End Module
