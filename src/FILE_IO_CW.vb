'-----------------------------------------------------------------------
'   カーテン版 計算データ cwall_kg.sik / cwall_cw.sik の読込と Cal_CWL_ の実行
'   (外部計算プログラムが書く。SaveFile_CWL は選んだ鉄筋径を書き戻す)
'
'   書式: Shift-JIS, 1行1レコード, 1項目 15 桁の固定桁 (項目 k = 桁 15k+1～15k+15, k = 0,1,..)
'         各項目は Val で読める数値1つ (右詰め, 例 "0.000000" や "0.000000E+00")。[ ] は行の繰返し。
'   cwall_kg.sik (CWL)
'     1: GK_SW(0:許容応力度 1,2:限界状態) cw_ccl(0:片側 1:両側) g_Cnt(ケース数 1,2) sw_CLCAL
'     2: sw_Eg(0) sw_Eg(1) sw_Hg(0) sw_Hg(1) sw_Sg(0) sw_Sg(1) sw_Sg(2)   (1:照査なし 2:地中梁)
'     3: Hiro_keisan sw_Ckval sw_DDCAL
'     4: Epf Wlim W_C D0 Dk C0 Clim nen m_dGcl        (Wlim は Cal_Hky のひび割れ照査も使う)
'   cwall_cw.sik (断面 n = 0..cw_ccl, 鉄筋径No 0～9 = D13～D41)
'     1: sw_TKK_cwl(0:自動 1:指定) TKK_cwl(0) TKK_cwl(1)   ← SaveFile_CWL が 1 と選択No に書き換える
'     GK_SW = 0: [n] Md Sd pitch dd sgca sgsa taua
'     GK_SW ≠ 0: 2: Tr_sw md_t sd_t  (CWt)
'       [n] a: swc(ケース数-1: 0,1) bb pt da hh Es Ec k1 k2 k3
'           b: fcd(0) fcd(1) fyd(0) fvcd(0) fvcd(1) gmc(1)
'           c: [j = 0..swc] gmi(0,j) gba(0,j) gbb(0,j) md(0,j) sd(0,j)
'           d: gmi(1,0) gbb(1,0) md(1,0) sd(1,0)
'           e: ng(≦21) fcd fud gmi gmb gms gmbs vpd        (疲労 CWh(n))
'           f: [i = 0..ng-1] ni(i) mdg(i,0) mdg(i,1) sdg(i,0) sdg(i,1)
'-----------------------------------------------------------------------
Module FILE_IO_CW

    Private Const FW As Integer = 15                '項目の桁数

    '　行 d の項目 k
    Friend Function Fd(ByVal d As String, ByVal k As Integer) As Double
        Return Val(Mid(d, k * FW + 1, FW))
    End Function

    Friend Function ReadSik(ByVal name As String) As String()
        Return System.IO.File.ReadAllLines(name, System.Text.Encoding.GetEncoding("Shift-JIS"))
    End Function

    '　cwall_kg.sik → CWL   戻り値 0:読込済 1:なし/不正
    Public Function OpenFile_CW_kg(ByVal name As String) As Integer
        Dim s() As String
        Dim i As Integer
        Try
            s = ReadSik(name)
            CWL = New CWL_Data
            CWL.Init()
            CWL.GK_SW = Fd(s(0), 0) : CWL.cw_ccl = Fd(s(0), 1) : CWL.g_Cnt = Fd(s(0), 2) : CWL.sw_CLCAL = Fd(s(0), 3)
            For i = 0 To 1
                CWL.sw_Eg(i) = Fd(s(1), i)
                CWL.sw_Hg(i) = Fd(s(1), i + 2)
            Next
            For i = 0 To 2
                CWL.sw_Sg(i) = Fd(s(1), i + 4)
            Next
            CWL.Hiro_keisan = Fd(s(2), 0) : CWL.sw_Ckval = Fd(s(2), 1) : CWL.sw_DDCAL = Fd(s(2), 2)
            CWL.Epf = Fd(s(3), 0) : CWL.Wlim = Fd(s(3), 1) : CWL.W_C = Fd(s(3), 2)
            CWL.D0 = Fd(s(3), 3) : CWL.Dk = Fd(s(3), 4) : CWL.C0 = Fd(s(3), 5)
            CWL.Clim = Fd(s(3), 6) : CWL.nen = Fd(s(3), 7) : CWL.m_dGcl = Fd(s(3), 8)
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function

    '　cwall_cw.sik → CWk/CWg/CWh/CWt, 続けて Cal_CWL_   (OpenFile_CW_kg の後)
    Public Function OpenFile_CWL(ByVal name As String) As Integer
        Dim s() As String, d As String
        Dim l, n, j, i As Integer

        ReDim CWk(CWL.cw_ccl)
        ReDim CWg(CWL.cw_ccl)
        ReDim CWh(1)
        For n = 0 To CWL.cw_ccl
            CWg(n).Init()
        Next
        CWh(0).Init() : CWh(1).Init()
        CWt = New CWL_Tr_Data
        CWt.Init()
        Try
            s = ReadSik(name)
            CWL.sw_TKK_cwl = Fd(s(0), 0) : CWL.TKK_cwl(0) = Fd(s(0), 1) : CWL.TKK_cwl(1) = Fd(s(0), 2)
            l = 1
            If CWL.GK_SW = 0 Then
                For n = 0 To CWL.cw_ccl
                    d = s(l) : l = l + 1
                    With CWk(n)
                        .Md = Fd(d, 0) : .Sd = Fd(d, 1) : .pitch = Fd(d, 2) : .dd = Fd(d, 3)
                        .sgca = Fd(d, 4) : .sgsa = Fd(d, 5) : .taua = Fd(d, 6)
                    End With
                Next
            Else
                d = s(l) : l = l + 1
                CWt.Tr_sw = Fd(d, 0) : CWt.md_t = Fd(d, 1) : CWt.sd_t = Fd(d, 2)
                For n = 0 To CWL.cw_ccl
                    With CWg(n)
                        d = s(l) : l = l + 1
                        .swc = Fd(d, 0) : .bb = Fd(d, 1) : .pt = Fd(d, 2) : .da = Fd(d, 3) : .hh = Fd(d, 4)
                        .Es = Fd(d, 5) : .Ec = Fd(d, 6) : .k1 = Fd(d, 7) : .k2 = Fd(d, 8) : .k3 = Fd(d, 9)
                        d = s(l) : l = l + 1
                        .fcd(0) = Fd(d, 0) : .fcd(1) = Fd(d, 1) : .fyd(0) = Fd(d, 2)
                        .fvcd(0) = Fd(d, 3) : .fvcd(1) = Fd(d, 4) : .gmc(1) = Fd(d, 5)
                        For j = 0 To .swc
                            d = s(l) : l = l + 1
                            .gmi(0, j) = Fd(d, 0) : .gba(0, j) = Fd(d, 1) : .gbb(0, j) = Fd(d, 2)
                            .md(0, j) = Fd(d, 3) : .sd(0, j) = Fd(d, 4)
                        Next
                        d = s(l) : l = l + 1
                        .gmi(1, 0) = Fd(d, 0) : .gbb(1, 0) = Fd(d, 1) : .md(1, 0) = Fd(d, 2) : .sd(1, 0) = Fd(d, 3)
                    End With
                    With CWh(n)
                        d = s(l) : l = l + 1
                        .ng = Fd(d, 0) : .fcd = Fd(d, 1) : .fud = Fd(d, 2) : .gmi = Fd(d, 3)
                        .gmb = Fd(d, 4) : .gms = Fd(d, 5) : .gmbs = Fd(d, 6) : .vpd = Fd(d, 7)
                        For i = 0 To .ng - 1
                            d = s(l) : l = l + 1
                            .ni(i) = Fd(d, 0) : .mdg(i, 0) = Fd(d, 1) : .mdg(i, 1) = Fd(d, 2)
                            .sdg(i, 0) = Fd(d, 3) : .sdg(i, 1) = Fd(d, 4)
                        Next
                    End With
                Next
            End If
            Cal_Hky.Set_Kei()               '限界状態の鉄筋径表 (d_kei, i_kei)
            Cal_CWL_()
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function

    '　選んだ鉄筋径 (CWk/CWg の kNm) を cwall_cw.sik の1行目へ: sw_TKK_cwl = 1, TKK_cwl(n) = kNm
    Public Sub SaveFile_CWL(ByVal name As String)
        Dim s() As String
        Dim n As Integer
        Try
            s = ReadSik(name)
            s(0) = StrTool.ValToStr(1, "0", FW)
            For n = 0 To CWL.cw_ccl
                s(0) = s(0) & StrTool.ValToStr(If(CWL.GK_SW = 0, CWk(n).kNm, CWg(n).kNm), "0", FW)
            Next
            System.IO.File.WriteAllLines(name, s, System.Text.Encoding.GetEncoding("Shift-JIS"))
        Catch ex As Exception
        End Try
    End Sub

End Module
