' Checks a concrete ring section with bars against a list of load patterns and picks a bar size
' from the ten-entry tables i_kei and d_kei. Cal_KuiHky fills those tables and then handles each
' KuiHky entry whose sw_Hky is 1. When GK_SW is 0 it runs a stress check built on a closed-form
' angle. Any other GK_SW value runs a strip-integration check of ultimate moment and crack width.
' Both paths read settings from HkyKhn and write every result back into the KuiHky structures and
' their per-pattern Hky arrays, so nothing is returned.
Imports System.Math

Module Cal_Hky
    ''' <summary>
    ''' Shared settings read by every routine here: the counts kui_n and n_ptn, the switches GK_SW
    ''' and sw_C_kei, material strengths and the factor tables. Init and CalShgn must have run first
    ''' so that fyd, fcd, Gb_a and Gi_a exist.
    ''' </summary>
    Public HkyKhn As Hky_Shgn_Data
    ''' <summary>
    ''' One entry per section, indexed 0 to HkyKhn.kui_n - 1. Each entry's Hky array needs at least
    ''' n_ptn elements, each with Init already called so that the two-element std arrays exist.
    ''' </summary>
    Public KuiHky() As Kui_Hky_Data
    ''' <summary>
    ''' Nominal bar sizes, parallel to d_kei. The nominal value is used for cover c and for fai in
    ''' the crack-width path.
    ''' </summary>
    Public i_kei As Integer()
    ''' <summary>
    ''' Bar diameters in mm, used for steel areas and divided by 1e6 to give the area scale of Acs.
    ''' </summary>
    Public d_kei As Double()
    ''' <summary>
    ''' The tables are rebuilt on every call, so the searches below always see all ten entries.
    ''' </summary>
    Public Sub Cal_KuiHky()

        '補強筋径の設定
        Set_Kei()

        ' A GK_SW of 0 runs the closed-form stress check. Any other value runs the ultimate-moment
        ' and crack-width check.
        If HkyKhn.GK_SW = 0 Then
            Cal_CHky_Kyoy()
        Else
            Cal_Hky_CGenk()
        End If

    End Sub

    ''' <summary>
    ''' Fills exactly ten entries in ascending order. The search bounds 0 to 9 depend on this count,
    ''' and the ascending order makes the first passing index the smallest size that works.
    ''' </summary>
    Public Sub Set_Kei()
        Dim nn As Integer

        ReDim i_kei(9)
        ReDim d_kei(9)

        nn = 0
        i_kei(nn) = 13
        d_kei(nn) = 12.7

        nn = nn + 1
        i_kei(nn) = 16
        d_kei(nn) = 15.9

        nn = nn + 1
        i_kei(nn) = 19
        d_kei(nn) = 19.1

        nn = nn + 1
        i_kei(nn) = 22
        d_kei(nn) = 22.2

        nn = nn + 1
        i_kei(nn) = 25
        d_kei(nn) = 25.4

        nn = nn + 1
        i_kei(nn) = 29
        d_kei(nn) = 28.6

        nn = nn + 1
        i_kei(nn) = 32
        d_kei(nn) = 31.8

        nn = nn + 1
        i_kei(nn) = 35
        d_kei(nn) = 34.9

        nn = nn + 1
        i_kei(nn) = 38
        d_kei(nn) = 38.1

        nn = nn + 1
        i_kei(nn) = 41
        d_kei(nn) = 41.3

        nn = nn + 1

    End Sub

    ''' <summary>
    ''' Derives ring geometry from the inner diameter dKei, the wall Atsu and Yk_Kbr, which is
    ''' divided by 1000. Example: dKei 0.8, Atsu 0.12 and Yk_Kbr 70 give Rc 0.52 (outer), Rt 0.45
    ''' (bar circle), Rp 0.4 (inner) and Rr 0.46.
    ''' </summary>
    Public Sub Cal_CkuiHky_Shgn(kn As Integer)

        With KuiHky(kn)
            .Rc = .dKei / 2 + .Atsu
            .Rt = .Rc - .Yk_Kbr / 1000
            .Rp = .dKei / 2
            .Rr = (.Rc + .Rp) / 2

            ' Acs is the wall area between diameters dKei and dKei + 2·Atsu; with the numbers
            ' above it is π/4·(1.04² − 0.8²) ≈ 0.3468. Aks is a thinner ring of thickness dAts
            ' just inside dKei.
            .Acs = (.dKei + 2 * .Atsu) ^ 2 / 4 * PI - .dKei ^ 2 / 4 * PI
            .Aks = .dKei ^ 2 / 4 * PI - (.dKei - 2 * .dAts) ^ 2 / 4 * PI
        End With

    End Sub

    ''' <summary>
    ''' Cal_CKuiHky_Kyoy must run before the std step, because it calls Cal_CkuiHky_Shgn, which sets
    ''' the Rp that Cal_CKuiHky_Std_Kyoy divides by.
    ''' </summary>
    Public Sub Cal_CHky_Kyoy()
        Dim nn As Integer


        For nn = 0 To HkyKhn.kui_n - 1
            If KuiHky(nn).sw_Hky = 1 Then
                Cal_CKuiHky_Kyoy(nn)
                Cal_CKuiHky_Std_Kyoy(nn)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Searches for a bar size that keeps every load pattern within its allowed stresses. For each
    ''' trial index it recomputes the steel area, the ratio, the limit angle and the resisting
    ''' moments, then checks each pattern. The flag b stays 0 only if all patterns pass. On exit TKK
    ''' holds the first passing index, or 9 if none passes, and the stored pattern results belong to
    ''' that last trial.
    ''' </summary>
    Public Sub Cal_CKuiHky_Kyoy(kn As Integer)
        Dim alpT, ep_rt, ep_d, ep_0 As Double
        Dim ik, kk As Integer
        Dim Xk1 As Double
        Dim sa As Double
        Dim tk1, tk2 As Integer
        Dim b As Integer

        ' When sw_C_kei is nonzero, only the index already in TKK is checked, so TKK must lie
        ' between 0 and 9 before the call.
        If HkyKhn.sw_C_kei = 0 Then
            tk1 = 0
            tk2 = 9
        Else
            tk1 = KuiHky(kn).TKK
            tk2 = KuiHky(kn).TKK
        End If

        ' Xk1 multiplies the steel ratio inside Cal_er and converts concrete stress to steel
        ' stress in Sgs. It is fixed at 15 in this path.
        Xk1 = 15.0

        ' Geometry does not depend on the bar size, so it is computed once before the loop.
        Cal_CkuiHky_Shgn(kn)

        For ik = tk1 To tk2
            b = 0

            ' TKK is set before any check, so the stored results always match the index in TKK.
            KuiHky(kn).TKK = ik

            '断面積
            KuiHky(kn).Ass = (d_kei(ik) * d_kei(ik)) / 4 / 1000000.0 * PI * KuiHky(kn).TK_Num

            '鋼材比
            KuiHky(kn).Pww = KuiHky(kn).Ass / KuiHky(kn).Acs

            ' Example: index 3 (22.2 mm) with TK_Num 20 gives Ass ≈ 0.00774; with Acs ≈ 0.3468 the
            ' ratio is about 0.0223.
            ep_d = KuiHky(kn).Pww

            '降伏限界度数
            KuiHky(kn).AlpMgn = Cal_Alph0(Xk1, ep_d)
            ' AlpMgn is the upper bound of the angle search in Cal_AlphT, and it also serves as
            ' the stored angle in the moment-only case.
            ep_0 = KuiHky(kn).AlpMgn

            '降伏モーメント
            KuiHky(kn).Mrc = Cal_Mrc(KuiHky(kn).Rt, KuiHky(kn).Rc, KuiHky(kn).Atsu, Xk1, Math.Round(ep_d, 6), Math.Round(ep_0, 3),
                    HkyKhn.Sgca * 1000)   '外縁引張側
            ' Both moments use ep_d rounded to 6 places and the angle rounded to 3. Mrc is limited
            ' by the concrete stress Sgca and Mrs by the steel stress Sgsa, each multiplied by
            ' 1000, and the smaller one becomes Mrr.
            KuiHky(kn).Mrs = Cal_Mrs(KuiHky(kn).Rt, KuiHky(kn).Rc, KuiHky(kn).Atsu, Xk1, Math.Round(ep_d, 6), Math.Round(ep_0, 3),
                    HkyKhn.Sgsa * 1000)   '内縁引張側

            If KuiHky(kn).Mrc < KuiHky(kn).Mrs Then
                KuiHky(kn).Mrr = KuiHky(kn).Mrc
            Else
                KuiHky(kn).Mrr = KuiHky(kn).Mrs
            End If

            ' b is not reset inside this loop, so any single failing pattern fails the whole
            ' trial.
            For kk = 0 To HkyKhn.n_ptn - 1

                ' The concrete limit is reduced by the fraction 4·Aks/D², where D is the outer
                ' diameter. Example: dAts 0.01 with the ring above gives Aks ≈ 0.02482 and Sgcl ≈
                ' 0.908·Sgca.
                KuiHky(kn).Hky(kk).Kyy.Sgcl = HkyKhn.Sgca * (1.0 - 4 * KuiHky(kn).Aks / (KuiHky(kn).dKei + 2 * KuiHky(kn).Atsu) ^ 2)

                ' sa is 1.5 for patterns with a nonzero jsw and 1.0 otherwise; it multiplies every
                ' limit in this pattern's check.
                sa = 1.0

                If KuiHky(kn).Hky(kk).jsw <> 0 Then
                    sa = 1.5
                End If

                ' A positive vd_eg takes the eccentric-compression branch. A zero or negative
                ' vd_eg is checked on moment alone against Mrr, which also avoids dividing by
                ' vd_eg.
                If KuiHky(kn).Hky(kk).vd_eg > 0 Then
                    KuiHky(kn).Hky(kk).Kyy.csw = 0

                    '歪
                    KuiHky(kn).Hky(kk).Kyy.ee = Math.Round(KuiHky(kn).Hky(kk).md_eg / KuiHky(kn).Hky(kk).vd_eg, 8)
                    ' ee = md/vd is the eccentricity, rounded to 8 places, and er expresses it in
                    ' units of Rt, the value Cal_AlphT solves for. Example: md 300, vd 1000 and Rt
                    ' 0.45 give er ≈ 0.667.
                    KuiHky(kn).Hky(kk).Kyy.er = KuiHky(kn).Hky(kk).Kyy.ee / KuiHky(kn).Rt
                    ep_rt = KuiHky(kn).Hky(kk).Kyy.er

                    ' The search looks for the angle whose Cal_er equals er, between 0 and AlpMgn.
                    KuiHky(kn).Hky(kk).Kyy.Alph = Cal_AlphT(Xk1, ep_d, ep_0, ep_rt)
                    alpT = KuiHky(kn).Hky(kk).Kyy.Alph

                    ' Sgm is the stress at radius Rt on the compressed side. Dividing by 1000 puts
                    ' it on the scale of Sgca, so Sgc and Sgs compare directly with Sgcl and Sgsa.
                    ' Sgc scales Sgm to the outer radius by the factor (Rc/Rt + cos α)/(1 + cos
                    ' α). Sgs takes the far side by the factor (1 − cos α)/(1 + cos α), then
                    ' multiplies by Xk1.
                    KuiHky(kn).Hky(kk).Kyy.Sgm = KuiHky(kn).Hky(kk).vd_eg / KuiHky(kn).Acs *
                            (Math.PI * (1 + Math.Cos(alpT))) / (Math.Sin(alpT) + (Math.PI * (1 + Xk1 * ep_d) - alpT) * Math.Cos(alpT)) / 1000

                    KuiHky(kn).Hky(kk).Kyy.Sgc = (KuiHky(kn).Rc / KuiHky(kn).Rt + Math.Cos(alpT)) / (1 + Math.Cos(alpT)) * KuiHky(kn).Hky(kk).Kyy.Sgm
                    KuiHky(kn).Hky(kk).Kyy.Sgs = (1 - Math.Cos(alpT)) / (1 + Math.Cos(alpT)) * KuiHky(kn).Hky(kk).Kyy.Sgm * Xk1

                    ' Magnitudes are compared, so the sign convention of the formulas does not
                    ' affect the checks.
                    KuiHky(kn).Hky(kk).Kyy.Sgc = Math.Abs(KuiHky(kn).Hky(kk).Kyy.Sgc)
                    KuiHky(kn).Hky(kk).Kyy.Sgs = Math.Abs(KuiHky(kn).Hky(kk).Kyy.Sgs)

                    ' A failure only sets b, so the remaining patterns are still computed and
                    ' stored.
                    If KuiHky(kn).Hky(kk).Kyy.Sgc > sa * KuiHky(kn).Hky(kk).Kyy.Sgcl Then b = 1
                    If KuiHky(kn).Hky(kk).Kyy.Sgs > sa * HkyKhn.Sgsa Then b = 1

                Else
                    ' csw = 1 marks the moment-only case. The stresses are zeroed and Alph is set
                    ' to AlpMgn so that every stored field stays defined.
                    KuiHky(kn).Hky(kk).Kyy.csw = 1

                    KuiHky(kn).Hky(kk).Kyy.ee = 0
                    KuiHky(kn).Hky(kk).Kyy.er = 0
                    KuiHky(kn).Hky(kk).Kyy.Sgm = 0
                    KuiHky(kn).Hky(kk).Kyy.Sgc = 0
                    KuiHky(kn).Hky(kk).Kyy.Sgs = 0
                    KuiHky(kn).Hky(kk).Kyy.Alph = KuiHky(kn).AlpMgn

                    If Math.Abs(KuiHky(kn).Hky(kk).md_eg) > sa * KuiHky(kn).Mrr Then b = 1

                End If
            Next

            ' Leaving here keeps TKK and all stored results at the first passing size.
            If b = 0 Then Exit For

        Next

    End Sub

    ''' <summary>
    ''' Evaluates one given index p with the same formulas as the searching overload, but without
    ''' the pass/fail test. It does not call Cal_CkuiHky_Shgn, so Rc, Rt, Acs and Aks must already
    ''' be set for entry kn, and p must lie between 0 and 9.
    ''' </summary>
    Public Sub Cal_CKuiHky_Kyoy(kn As Integer, p As Integer)
        Dim ep_rt, ep_d As Double
        Dim alpT, ep_0 As Double
        Dim ik As Integer
        Dim Xk1 As Double

        Xk1 = 15.0

        ' TKK is overwritten with p, so a later searching call with a nonzero sw_C_kei reuses this
        ' index.
        KuiHky(kn).TKK = p
        KuiHky(kn).Ass = (d_kei(p) * d_kei(p)) / 4 / 1000000.0 * PI * KuiHky(kn).TK_Num
        KuiHky(kn).Pww = KuiHky(kn).Ass / KuiHky(kn).Acs

        ep_d = KuiHky(kn).Pww

        '　降伏限界度数
        KuiHky(kn).AlpMgn = Cal_Alph0(Xk1, ep_d)
        ep_0 = KuiHky(kn).AlpMgn

        '降伏モーメント
        KuiHky(kn).Mrc = Cal_Mrc(KuiHky(kn).Rt, KuiHky(kn).Rc, KuiHky(kn).Atsu, Xk1, Math.Round(ep_d, 6), Math.Round(ep_0, 3),
                    HkyKhn.Sgca * 1000)   '外縁引張側
        KuiHky(kn).Mrs = Cal_Mrs(KuiHky(kn).Rt, KuiHky(kn).Rc, KuiHky(kn).Atsu, Xk1, Math.Round(ep_d, 6), Math.Round(ep_0, 3),
                    HkyKhn.Sgsa * 1000)   '内縁引張側

        If KuiHky(kn).Mrc < KuiHky(kn).Mrs Then
            KuiHky(kn).Mrr = KuiHky(kn).Mrc
        Else
            KuiHky(kn).Mrr = KuiHky(kn).Mrs
        End If

        For ik = 0 To HkyKhn.n_ptn - 1

            KuiHky(kn).Hky(ik).Kyy.Sgcl = HkyKhn.Sgca * (1.0 - 4 * KuiHky(kn).Aks / (KuiHky(kn).dKei + 2 * KuiHky(kn).Atsu) ^ 2)

            Dim sa = 1.0

            If KuiHky(kn).Hky(ik).jsw <> 0 Then
                sa = 1.5
            End If

            If KuiHky(kn).Hky(ik).vd_eg > 0 Then
                KuiHky(kn).Hky(ik).Kyy.csw = 0

                '　歪
                KuiHky(kn).Hky(ik).Kyy.ee = Math.Round(KuiHky(kn).Hky(ik).md_eg / KuiHky(kn).Hky(ik).vd_eg, 8)
                KuiHky(kn).Hky(ik).Kyy.er = KuiHky(kn).Hky(ik).Kyy.ee / KuiHky(kn).Rt
                ep_rt = KuiHky(kn).Hky(ik).Kyy.er

                KuiHky(kn).Hky(ik).Kyy.Alph = Cal_AlphT(Xk1, ep_d, ep_0, ep_rt)
                alpT = KuiHky(kn).Hky(ik).Kyy.Alph

                KuiHky(kn).Hky(ik).Kyy.Sgm = KuiHky(kn).Hky(ik).vd_eg / KuiHky(kn).Acs *
                            (Math.PI * (1 + Math.Cos(alpT))) / (Math.Sin(alpT) + (Math.PI * (1 + Xk1 * ep_d) - alpT) * Math.Cos(alpT)) / 1000

                KuiHky(kn).Hky(ik).Kyy.Sgc = (KuiHky(kn).Rc / KuiHky(kn).Rt + Math.Cos(alpT)) / (1 + Math.Cos(alpT)) * KuiHky(kn).Hky(ik).Kyy.Sgm
                KuiHky(kn).Hky(ik).Kyy.Sgs = (1 - Math.Cos(alpT)) / (1 + Math.Cos(alpT)) * KuiHky(kn).Hky(ik).Kyy.Sgm * Xk1

                KuiHky(kn).Hky(ik).Kyy.Sgc = Math.Abs(KuiHky(kn).Hky(ik).Kyy.Sgc)
                KuiHky(kn).Hky(ik).Kyy.Sgs = Math.Abs(KuiHky(kn).Hky(ik).Kyy.Sgs)

            Else
                KuiHky(kn).Hky(ik).Kyy.csw = 1

                KuiHky(kn).Hky(ik).Kyy.ee = 0
                KuiHky(kn).Hky(ik).Kyy.er = 0
                KuiHky(kn).Hky(ik).Kyy.Sgm = 0
                KuiHky(kn).Hky(ik).Kyy.Sgc = 0
                KuiHky(kn).Hky(ik).Kyy.Sgs = 0
                KuiHky(kn).Hky(ik).Kyy.Alph = KuiHky(kn).AlpMgn

            End If

        Next

    End Sub

    ''' <summary>
    ''' Stdksd comes from Set_Std_Kyd_kyy, which reads Std_jk, Std_tk and HkyKhn.fck. For both
    ''' entries of each pattern, the count is (|vd| + 2·|md|/Rp)/Stdksd. Example: vd 100, md 50, Rp
    ''' 0.4 and Stdksd 40 give (100 + 250)/40 = 8.75.
    ''' </summary>
    Public Sub Cal_CKuiHky_Std_Kyoy(kn As Integer)
        Dim n As Integer

        KuiHky(kn).Set_Std_Kyd_kyy()

        For n = 0 To HkyKhn.n_ptn - 1
            For ik As Integer = 0 To 1
                KuiHky(kn).Hky(n).Kyy.Num_std(ik) = (Math.Abs(KuiHky(kn).Hky(n).vd_std(ik)) +
                    2.0 * Math.Abs(KuiHky(kn).Hky(n).md_std(ik)) / KuiHky(kn).Rp) / KuiHky(kn).Stdksd
            Next
        Next

    End Sub

    ''' <summary>
    ''' Same per-entry selection as Cal_CHky_Kyoy, for the ultimate path. Cal_CKuiHky_Genk sets Rp
    ''' through Cal_CkuiHky_Shgn before Cal_CKuiHky_Std_Genk reads it.
    ''' </summary>
    Public Sub Cal_Hky_CGenk()
        Dim kk As Integer

        For kk = 0 To HkyKhn.kui_n - 1
            If KuiHky(kk).sw_Hky = 1 Then

                Cal_CKuiHky_Genk(kk)
                Cal_CKuiHky_Std_Genk(kk)

            End If
        Next

    End Sub

    ''' <summary>
    ''' Bar-size search for the ultimate path. Each trial index sets the area, cover c, spacing cs
    ''' and fai, then runs both checks for every pattern. A trial passes when giMdMud and giWWlim
    ''' are at most 1 for all patterns, and TKK ends at the first passing index or at 9.
    ''' </summary>
    Public Sub Cal_CKuiHky_Genk(kn As Integer)
        Dim ik As Integer
        Dim Xk1 As Double
        Dim b As Integer
        Dim tk1, tk2 As Integer
        Dim jj As Integer
        Dim rkh As Double


        ' As in the stress path, a nonzero sw_C_kei restricts the check to the current TKK.
        If HkyKhn.sw_C_kei = 0 Then
            tk1 = 0
            tk2 = 9
        Else
            tk1 = KuiHky(kn).TKK
            tk2 = KuiHky(kn).TKK
        End If

        Cal_CkuiHky_Shgn(kn)

        Xk1 = 15.0

        rkh = 0.85

        Dim r(KuiHky(kn).TK_Num - 1) As Double
        For jj = 0 To r.Length - 1
            r(jj) = Math.Cos(2 * Math.PI / KuiHky(kn).TK_Num * jj) * KuiHky(kn).Rt + KuiHky(kn).Rc
        Next

        KuiHky(kn).k1 = 1.0
        ' k1 and k3 are 1, and k2 depends on fcd(1), rounded to 2 places; fcd(1) = 24 gives 15/44
        ' + 0.7 ≈ 1.04. None of them depends on the bar size.
        KuiHky(kn).k2 = Math.Round(15 / (HkyKhn.fcd(1) + 20) + 0.7, 2)
        KuiHky(kn).k3 = 1.0

        For ik = tk1 To tk2
            b = 0
            KuiHky(kn).TKK = ik

            KuiHky(kn).Ass = (d_kei(ik) * d_kei(ik)) / 4 / 1000000.0 * PI * KuiHky(kn).TK_Num
            ' c subtracts half the nominal size from Yk_Kbr, so Yk_Kbr 70 with size 22 gives 59.
            KuiHky(kn).c = KuiHky(kn).Yk_Kbr - i_kei(ik) / 2.0
            ' cs is the arc length between bars on radius Rt, rounded to one decimal before
            ' multiplying by 1000. Example: Rt 0.45 with 20 bars gives 0.1414, which rounds to 0.1
            ' and becomes 100.
            KuiHky(kn).cs = Math.Round((((2 * Math.PI) * KuiHky(kn).Rt) / KuiHky(kn).TK_Num), 1) * 1000
            KuiHky(kn).fai = i_kei(ik)
            '鋼材比
            KuiHky(kn).Pww = KuiHky(kn).Ass / KuiHky(kn).Acs

            Dim ep_d As Double = KuiHky(kn).Pww

            ' For each pattern, _eg gives the moment ratio and _sg gives the crack-width ratio;
            ' neither uses the other's output.
            For n As Integer = 0 To HkyKhn.n_ptn - 1

                Cal_CKuiHky_Genk_eg(kn, n)
                Cal_CKuiHky_Genk_sg(kn, n)

                If KuiHky(kn).Hky(n).Gnk.giMdMud > 1.0 Then b = 1
                If KuiHky(kn).Hky(n).Gnk.giWWlim > 1.0 Then b = 1

            Next

            If b = 0 Then Exit For

        Next

    End Sub

    ''' <summary>
    ''' Fixed-index version that runs both checks for index p with no pass/fail stop. It neither
    ''' calls Cal_CkuiHky_Shgn nor sets k1, k2 and k3, so those must already hold values for entry
    ''' kn.
    ''' </summary>
    Public Sub Cal_CKuiHky_Genk(kn As Integer, p As Integer)
        Dim n As Integer

        KuiHky(kn).TKK = p

        KuiHky(kn).Ass = (d_kei(p) * d_kei(p)) / 4 / 1000000.0 * PI * KuiHky(kn).TK_Num
        KuiHky(kn).c = KuiHky(kn).Yk_Kbr - i_kei(p) / 2.0
        KuiHky(kn).cs = Math.Round((((2 * Math.PI) * KuiHky(kn).Rt) / KuiHky(kn).TK_Num), 1) * 1000
        KuiHky(kn).fai = i_kei(p)
        '鋼材比
        KuiHky(kn).Pww = KuiHky(kn).Ass / KuiHky(kn).Acs

        For n = 0 To HkyKhn.n_ptn - 1

            Cal_CKuiHky_Genk_eg(kn, n)
            Cal_CKuiHky_Genk_sg(kn, n)

        Next

    End Sub

    ''' <summary>
    ''' Qyd comes from Set_Std_Kyd_Gnk, and the demand is multiplied by Ga_s. Example: Ga_s 1.1, vd
    ''' 100, md 50, Rp 0.4 and Qyd 110 give 1.1·350/110 = 3.5.
    ''' </summary>
    Public Sub Cal_CKuiHky_Std_Genk(kn As Integer)

        KuiHky(kn).Set_Std_Kyd_Gnk()


        For n As Integer = 0 To HkyKhn.n_ptn - 1
            For k As Integer = 0 To 1
                KuiHky(kn).Hky(n).Gnk.Num_std(k) = HkyKhn.Ga_s * (Math.Abs(KuiHky(kn).Hky(n).vd_std(k)) +
                    2.0 * Math.Abs(KuiHky(kn).Hky(n).md_std(k)) / KuiHky(kn).Rp) / KuiHky(kn).Qyd
            Next
        Next

    End Sub

    ''' <summary>
    ''' Finds the axial capacity at eccentricity t = |md_eg|/vd_eg. It bisects the compression depth
    ''' xi between 0 and Rc until the concrete and steel moments about the line at distance t from
    ''' the centre cancel, so the resultant acts at t. Nu is then the sum of forces and Mu = |Nu·t|.
    ''' vd_eg must be nonzero.
    ''' </summary>
    Public Sub Cal_CKuiHky_Genk_eg(i As Integer, j As Integer)
        Dim b, h, s, d, Rc, Rt, e, t, xi As Double
        Dim jk As Integer = KuiHky(i).Hky(j).jsw
        Dim Ne, Nc, Mc, Ns, Ms As Double
        ' 0.85 reduces fcd in the concrete block. The strains 0.002 and 0.0035 fill CoNc's Ecy and
        ' Ecu.
        Dim Xk1 As Double = 0.85
        Dim Ts As Double = 0.0
        Dim Xt As Double = KuiHky(i).Rc

        ' Strengths are multiplied by 1000, and the steel modulus is passed to RbAr as 2e8 on the
        ' same scale. e = s/2e8 is therefore the strain at which RbAr caps the stress; fyd 435
        ' gives 0.002175.
        b = HkyKhn.fcd(0) * 1000
        s = HkyKhn.fyd(0) * 1000
        d = KuiHky(i).Ass
        e = s / 200000000
        Rc = KuiHky(i).Rc
        h = KuiHky(i).Rp
        Rt = KuiHky(i).Rt
        t = Math.Abs(KuiHky(i).Hky(j).md_eg) / KuiHky(i).Hky(j).vd_eg

        ' The bracket halves until its width is below 1e-7. A positive net moment raises the lower
        ' end, and a negative one lowers the upper end.
        Do Until Math.Abs(Ts - Xt) < 0.0000001
            xi = (Ts + Xt) / 2.0

            CoNc(100.0, Rc, h, t, xi, Xk1, 0.002, 0.0035, b, Nc, Mc)
            RbAr(100.0, Rc, Rt, t, xi, 0.0035, 200000000.0, e, s, d, Ns, Ms)

            Ne = Mc + Ms

            If Ne > 0.0 Then
                Ts = xi
            ElseIf Ne < 0.0 Then
                Xt = xi
            Else
                Exit Do
            End If

        Loop

        ' xi, Nc and Ns are from the last midpoint evaluated, not recomputed at the final bracket.
        KuiHky(i).Hky(j).Gnk.xx = xi

        KuiHky(i).Hky(j).Gnk.Nu = Nc + Ns
        KuiHky(i).Hky(j).Gnk.Mu = Math.Abs(KuiHky(i).Hky(j).Gnk.Nu * t)

        ' Gb_a and Gi_a are read at row 0 and column jsw, so jsw must be 0 or 1 to stay inside the
        ' 3×2 arrays sized by Init. A giMdMud above 1 means the factored moment exceeds Mud.
        KuiHky(i).Hky(j).Gnk.Mud = KuiHky(i).Hky(j).Gnk.Mu / HkyKhn.Gb_a(0, jk)
        KuiHky(i).Hky(j).Gnk.giMdMud = HkyKhn.Gi_a(0, jk) * Math.Abs(KuiHky(i).Hky(j).md_eg) / KuiHky(i).Hky(j).Gnk.Mud

    End Sub

    ''' <summary>
    ''' Computes the service steel stress with linear concrete and steel, then the crack width w and
    ''' its ratio to wlim. The outer bisection scales the stress gradient x between 0 and 100000
    ''' until the axial resultant equals vd_sg, to a relative tolerance of 1e-4. For each x, the
    ''' inner bisection finds the compression depth s1s1 between 0 and 2·Rc at which the resultant
    ''' acts at eccentricity t.
    ''' </summary>
    Public Sub Cal_CKuiHky_Genk_sg(i As Integer, j As Integer)
        Dim b, d, Rc, Rt, w, wlim As Double
        Dim Rp, e, t As Double
        Dim Nc, Ns, Ms, Mc, Qs, Qc As Double
        Dim jw As Integer = 1
        Dim Xk1, k1, k2, k3 As Double
        Dim c, cs, fai, Sg As Double
        Dim b1, w2, x, s1, s2, t1, s1s1 As Double
        ' jw = 1 selects fcd(1), the same strength entry that sets k2.
        Dim f_c As Double = HkyKhn.fcd(jw) * 1000


        d = KuiHky(i).Ass
        Rc = KuiHky(i).Rc
        Rp = KuiHky(i).Rp
        Rt = KuiHky(i).Rt

        t = Math.Abs(KuiHky(i).Hky(j).md_sg) / KuiHky(i).Hky(j).vd_sg

        Xk1 = 0.85
        e = 0.002
        b = 0.0035

        b1 = f_c
        w = 100000.0
        w2 = 0.0

        x = (w2 + w) / 2
        ' t1 turns the concrete gradient x into the steel gradient, since it multiplies x in Ns,
        ' Ms and Sg.
        t1 = 200.0 / KuiHky(i).Ess

        Do Until Math.Abs((w - w2) / x) < 0.0001
            s2 = 0.0
            s1 = KuiHky(i).Rc * 2
            Do Until Math.Abs(s2 - s1) < 0.0000001
                s1s1 = (s2 + s1) / 2.0
                ' This call has 12 arguments, so the linear CoNc is used: x is passed as Eo,
                ' making concrete stress x times the distance from the neutral axis.
                CoNc(100.0, Rc, Rp, t, s1s1, Xk1, x, e, b, b1, Nc, Mc)
                ' Bars are treated as a uniform thin ring of total area d at radius Rt. Over that
                ' ring the mean coordinate is 0 and the mean squared coordinate is Rt²/2. The
                ' force is therefore d times the stress at the centre, t1·x·(s1s1 − Rc). The
                ' moment about the load line is t1·x·d·(Rt²/2 + (Rc − s1s1)·t).
                Ns = t1 * d * x * (s1s1 - Rc)
                Ms = t1 * d * x * (0.5 * Rt * Rt + (Rc - s1s1) * t)
                Qs = Mc + Ms
                If Qs > 0.0 Then
                    s2 = s1s1
                ElseIf Qs < 0.0 Then
                    s1 = s1s1
                Else
                    Exit Do
                End If
            Loop
            ' Stresses scale linearly with x, so a resultant above vd_sg lowers the upper end w
            ' and one below raises w2.
            Qc = Nc + Ns - KuiHky(i).Hky(j).vd_sg

            If Qc > 0.0 Then
                w = x
            ElseIf Qc < 0.0 Then
                w2 = x
            Else
                Exit Do
            End If

            x = (w2 + w) / 2
        Loop

        ' Sg is the stress magnitude at coordinate −Rt, the bar farthest from the compressed edge,
        ' and is then scaled by 0.001.
        Sg = t1 * x * (Rt + Rc - s1s1)
        Sg = Sg * 0.001

        KuiHky(i).Hky(j).Gnk.Sgse = Sg

        k1 = KuiHky(i).k1
        k2 = KuiHky(i).k2
        k3 = KuiHky(i).k3
        c = KuiHky(i).c
        cs = KuiHky(i).cs
        fai = KuiHky(i).fai

        ' Example: k2 1.04, c 59, cs 100, fai 22, Sg 100 and Epsf 0.00015 give 1.144·290.6·0.00065
        ' ≈ 0.216.
        w = 1.1 * k1 * k2 * k3 * (4.0 * c + 0.7 * (cs - fai)) * ((Sg / 200000.0) + HkyKhn.Epsf)
        KuiHky(i).Hky(j).Gnk.w = w
        ' The limit is Cal_CWL.CWL.Wlim times c, rounded to 3 places; a giWWlim above 1 fails the
        ' trial in Cal_CKuiHky_Genk.
        wlim = Math.Round(Cal_CWL.CWL.Wlim * c, 3)
        KuiHky(i).Hky(j).Gnk.wlim = wlim
        KuiHky(i).Hky(j).Gnk.giWWlim = w / wlim

    End Sub

    ''' <summary>
    ''' Integrates the compressed part of a ring with outer radius R and hole radius R0, using 100
    ''' strips from the neutral axis at coordinate R − Xb out to R. Nb sets the strip width while
    ''' the loop count is fixed, so callers pass 100. Sum1 is the force and Sum2 is its moment about
    ''' coordinate e.
    ''' </summary>
    Public Sub CoNc(Nb As Double, R As Double, R0 As Double, e As Double, Xb As Double, Xk1 As Double, Ecy As Double, Ecu As Double, Fcd As Double, ByRef Sum1 As Double, ByRef Sum2 As Double)

        Dim Ac, Eo, G, Xi, Sc As Double
        Dim i As Integer
        Dim s, X0 As Double

        G = Xb / Nb
        s = R * R
        X0 = R0 * R0
        Sum1 = 0.0
        Sum2 = 0.0

        For i = 1 To 100
            Xi = R - Xb + (i - 0.5) * G
            Eo = (Ecu / Xb) * (Xi - R + Xb)
            ' Strain rises linearly from 0 at the neutral axis to Ecu at the edge. Below Ecy,
            ' stress follows Xk1·Fcd·ε/Ecy·(2 − ε/Ecy); above it, stress stays at Xk1·Fcd. At ε
            ' 0.001 with Ecy 0.002 the factor is 0.5·1.5 = 0.75.
            If Eo = 0 Or Eo < Ecy Then
                Sc = Xk1 * Fcd * Eo / Ecy * (2 - Eo / Ecy)
            Else
                Sc = Xk1 * Fcd
            End If
            ' A strip inside the hole radius loses the hole's chord, so its width is the
            ' difference of the two chord lengths.
            If Xi <= R0 Then
                Ac = 2 * (Math.Sqrt(s - Xi * Xi) - Math.Sqrt(X0 - Xi * Xi)) * G
            Else
                Ac = 2 * Math.Sqrt(s - Xi * Xi) * G

            End If

            Sum1 = Sum1 + (Sc * Ac)
            Sum2 = Sum2 + (Sc * (Xi - e) * Ac)
        Next

    End Sub

    ''' <summary>
    ''' Steel counterpart of CoNc. Ass is spread over 100 equal points on radius Rs at angles (i −
    ''' 0.5)·2π/Ns, whatever the real bar count. Strain has slope Ecu/Xb from the neutral axis, and
    ''' stress is Es·strain capped at ±Fyd beyond ±Ey. Sum1 and Sum2 are the force and its moment
    ''' about coordinate e.
    ''' </summary>
    Public Sub RbAr(Ns As Double, R As Double, Rs As Double, e As Double, Xb As Double, Ecu As Double, Es As Double, Ey As Double, Fyd As Double, Ass As Double, ByRef Sum1 As Double, ByRef Sum2 As Double)

        Dim At, Xi, Eo, G As Double
        Dim i As Integer
        Dim s, Ss1 As Double

        At = Ass / Ns
        G = 2 * Math.PI / Ns
        Eo = Ecu / Xb
        Sum1 = 0.0
        Sum2 = 0.0

        For i = 1 To 100
            s = Rs * Math.Sin((i - 0.5) * G)
            Xi = Eo * (s - R + Xb)
            If Xi <= -Ey Then
                Ss1 = -Fyd
            ElseIf Xi <= Ey Then
                Ss1 = Es * Xi
            Else
                Ss1 = Fyd
            End If

            Sum1 = Sum1 + (Ss1 * At)
            Sum2 = Sum2 + (Ss1 * (s - e) * At)
        Next

    End Sub


    ''' <summary>
    ''' Linear variant: Eo is a stress per unit distance, so each strip's stress is Eo times its
    ''' distance from the neutral axis. Strip widths and sums are as in the other CoNc.
    ''' </summary>
    Public Sub CoNc(Nb As Double, R As Double, R0 As Double, e As Double, Xb As Double, Xk1 As Double, Eo As Double, Ecy As Double, Ecu As Double, Fcd As Double, ByRef Sum1 As Double, ByRef Sum2 As Double)

        Dim Ac, Xt, G, Xi As Double
        Dim i As Integer
        Dim s, X0 As Double

        G = Xb / Nb
        s = R * R
        X0 = R0 * R0
        Sum1 = 0.0
        Sum2 = 0.0

        For i = 1 To 100
            Xi = R - Xb + (i - 0.5) * G
            Xt = Eo * (Xi - R + Xb)
            If Xi <= R0 Then
                Ac = 2 * (Math.Sqrt(s - Xi * Xi) - Math.Sqrt(X0 - Xi * Xi)) * G
            Else
                Ac = 2 * Math.Sqrt(s - Xi * Xi) * G
            End If


            Sum1 = Sum1 + (Xt * Ac)
            Sum2 = Sum2 + (Xt * (Xi - e) * Ac)

        Next

    End Sub

    ''' <summary>
    ''' Variant of RbAr that takes the strain gradient directly as Eo instead of Ecu/Xb, with the
    ''' same cap at ±Fyd.
    ''' </summary>
    Public Sub RbAr(Ns As Double, R As Double, Rs As Double, e As Double, Xb As Double, Ecu As Double, Es As Double, Eo As Double, Ey As Double, Fyd As Double, Ass As Double, ByRef Sum1 As Double, ByRef Sum2 As Double)

        Dim At, G, Ss, Ss1 As Double
        Dim i As Integer
        Dim s As Double

        At = Ass / Ns
        G = 2 * Math.PI / Ns
        Sum1 = 0.0
        Sum2 = 0.0

        For i = 1 To 100
            s = Rs * Math.Sin((i - 0.5) * G)
            Ss = Eo * (s - R + Xb)
            If Ss <= -Ey Then
                Ss1 = -Fyd
            ElseIf Ss <= Ey Then
                Ss1 = Es * Ss
            Else
                Ss1 = Fyd
            End If

            Sum1 = Sum1 + (Ss1 * At)
            Sum2 = Sum2 + (Ss1 * (s - e) * At)
        Next

    End Sub


    ''' <summary>
    ''' Resisting moment limited by the stress Sgca at the outer radius rc. It shares its numerator
    ''' with Cal_Mrs; only the edge term differs, the same ratio used for Sgc.
    ''' </summary>
    Private Function Cal_Mrc(r As Double, rc As Double, tc As Double, n As Double, p As Double, alh As Double, Sgca As Double)

        Return (PI * (1.0 + n * p) - alh + 0.5 * Math.Sin(2 * alh)) / (rc / r + Math.Cos(alh)) * tc * r * r * Sgca

    End Function

    ''' <summary>
    ''' Dividing by n brings the steel limit to the concrete-stress level, mirroring the
    ''' multiplication by Xk1 in Sgs.
    ''' </summary>
    Private Function Cal_Mrs(r As Double, rc As Double, tc As Double, n As Double, p As Double, alh As Double, Sgsa As Double)

        Return (PI * (1.0 + n * p) - alh + 0.5 * Math.Sin(2 * alh)) / (1.0 - Math.Cos(alh)) * tc * r * r * Sgsa / n

    End Function

    '関数

    Private Function Cal_AlphT(n As Double, p As Double, alh As Double, er As Double) As Double
        ' Solves Cal_er(n, p, α) = er for α. If the sign of Cal_er − er differs between 0 and alh,
        ' it bisects up to 1000 times to a tolerance of 1e-7. Otherwise, or when that bisection
        ' does not converge, it steps upward from alh in increments of 0.01 until the sign changes
        ' and bisects again. As a last resort it calls the three-argument overload.
        Dim fb As Double
        Dim ff, fi, fj As Double
        Dim fa As Double = 0
        Dim fc As Double = alh
        Dim ii, jj, kk As Integer
        Dim ocnts As Integer

        ' jj and kk flag the sign at each end, 0 for positive and 1 otherwise; bisection keeps one
        ' end on each flag.
        fj = Cal_er(n, p, fa) - er

        If fj > 0 Then
            jj = 0
        Else
            jj = 1
        End If

        fi = Cal_er(n, p, fc) - er

        If fi > 0 Then
            kk = 0
        Else
            kk = 1
        End If

        ff = 10000.0

        ' Setting ocnts to 10000 routes the equal-sign case into the stepping search below.
        If jj = kk Then
            alh = alh + 0.01
            ocnts = 10000

        Else
            ocnts = 0
            Do Until Math.Abs(ff) < 0.0000001
                fb = (fa + fc) / 2.0
                ff = Cal_er(n, p, fb) - er

                If ff > 0 Then
                    ii = 0
                Else
                    ii = 1
                End If

                If ii = jj Then
                    fa = fb
                Else
                    fc = fb
                End If
                ocnts = ocnts + 1
                If ocnts > 1000 Then Exit Do
            Loop
        End If

        If ocnts > 1000 Then
            ff = 10000.0
            fa = alh
            fj = Cal_er(n, p, fa) - er

            If fj > 0 Then
                jj = 0
            Else
                jj = 1
            End If

            ii = jj
            fb = alh

            Do While ii = jj
                fb = fb + 0.01
                ff = Cal_er(n, p, fb) - er

                If ff > 0 Then
                    ii = 0
                Else
                    ii = 1
                End If
                fc = fb
            Loop

            ocnts = 0

            Do Until Math.Abs(ff) < 0.0000001
                fb = (fa + fc) / 2.0
                ff = Cal_er(n, p, fb) - er


                If ff > 0 Then
                    ii = 0
                Else
                    ii = 1
                End If
                If ii = jj Then
                    fa = fb
                Else
                    fc = fb
                End If
                ocnts = ocnts + 1
                If ocnts > 1000 Then
                    fb = 1000.0
                    Exit Do
                End If
            Loop
            ' fb is set to 1000 only when the second bisection passed 1000 steps, so this test
            ' detects that case.
            If fb >= 999 Then
                fb = Cal_AlphT(n, p, er)
            End If
        End If

        Return fb

    End Function

    ''' <summary>
    ''' Scans α upward from 0 in steps of 2π/100000 for the first sign change of Cal_er − er where
    ''' both neighbouring values are below 1 in magnitude, which passes over jumps across a pole. It
    ''' then bisects that step up to 1000 times. It returns 100 if no such change appears before α
    ''' exceeds 100, about 1.6 million evaluations.
    ''' </summary>
    Private Function Cal_AlphT(n As Double, p As Double, er As Double) As Double
        Dim fd, fe, fi, ff, dff As Double
        Dim isw As Integer = -1
        Dim Delta As Double = 2.0 * Math.PI / 100000.0
        Dim fa As Double = 0.0
        Dim fb As Double
        Dim ii, jj, kk, ll As Integer

        fe = Cal_er(n, p, fa) - er
        If fe > 0.0 Then
            jj = 0
        Else
            jj = 1
        End If

        Do
            fb = fa + Delta
            ff = Cal_er(n, p, fb) - er
            dff = Cal_er(n, p, fb) - er

            If dff > 0.0 Then
                kk = 0
            Else
                kk = 1
            End If

            If jj <> kk Then
                If Math.Abs(fe) < 1.0 And Math.Abs(dff) < 1.0 Then
                    isw = 1
                    Exit Do
                End If
            End If

            fa = fb
            fe = ff
            jj = kk

            If fa > 100.0 Then
                fd = 100.0
                Return fd
            End If
        Loop

        If isw > 0 Then
            fe = Cal_er(n, p, fa) - er

            If fe > 0.0 Then
                jj = 0
            Else
                jj = 1
            End If

            dff = Cal_er(n, p, fb) - er

            If dff > 0.0 Then
                kk = 0
            Else
                kk = 1
            End If

            fi = 10000.0
            ll = 0
            Do Until Math.Abs(fi) < 0.0000001
                fd = (fa + fb) / 2.0
                fi = Cal_er(n, p, fd) - er
                If fi > 0.0 Then
                    ii = 0
                Else
                    ii = 1
                End If

                If ii = jj Then
                    fa = fd
                Else
                    fb = fd
                End If

                ll = ll + 1
                If ll > 1000 Then Exit Do
            Loop
        End If

        Return fd

    End Function

    ''' <summary>
    ''' For p &gt; 0 on [0, π], the numerator of Cal_er stays non-negative while its denominator
    ''' falls from π(1+np) to −πnp. The sign change found here is therefore where Cal_er grows
    ''' without bound. The result is rounded to 6 places, then stepped down by 1e-6 until Cal_er is
    ''' positive again, so the returned angle is always on the side of 0.
    ''' </summary>
    Private Function Cal_Alph0(n As Double, p As Double) As Double
        Dim alh As Double
        Dim alph_x, alph_X1 As Double
        Dim ep_x As Double
        Dim ep_xx1 As Double
        Dim m, m1, m2 As Integer

        alph_x = 0
        alph_X1 = PI

        ep_x = Cal_er(n, p, alph_x)
        If ep_x > 0 Then
            m1 = 0
        Else
            m1 = 1
        End If

        ep_xx1 = Cal_er(n, p, alph_X1)
        If ep_xx1 > 0 Then
            m2 = 0
        Else
            m2 = 1
        End If

        alh = (alph_x + alph_X1) / 2
        ' m starts at 0, the positive flag, so this test is defined before m is first assigned.
        Do Until Math.Abs(alh - alph_x) < 0.000001 And m = m1
            ep_x = Cal_er(n, p, alh)

            If ep_x > 0 Then
                m = 0
            Else
                m = 1
            End If

            If m = m1 Then
                alph_x = alh
            Else
                alph_X1 = alh
            End If

            alh = (alph_x + alph_X1) / 2
        Loop

        alh = Math.Round(alh, 6)

        ep_x = Cal_er(n, p, alh)

        If ep_x > 0 Then
            m = 0
        Else
            m = 1
        End If

        Do While m <> m1

            alh = alh - 0.000001
            ep_x = Cal_er(n, p, alh)

            If ep_x > 0 Then
                m = 0
            Else
                m = 1
            End If

        Loop

        Return alh

    End Function

    ''' <summary>
    ''' The value compared with er = ee/Rt; at alh = 0 it equals 0.5 for any n and p.
    ''' </summary>
    Private Function Cal_er(n As Double, p As Double, alh As Double)

        Return (0.5 * (Math.Sin(alh) * Math.Cos(alh) + Math.PI * (1 + n * p) - alh) /
                    (Math.Sin(alh) + (Math.PI * (1 + n * p) - alh) * Math.Cos(alh)))

    End Function

    Private Function Cal_er_kks(n As Double, p As Double, r As Double, r0 As Double, ri As Double, rs As Double, alh As Double)

        Return (0.75 * ((alh * (r0 ^ 2 + ri ^ 2)) - ((2 * (r ^ 2) + (r0 * ri)) * Math.Sin(2 * alh)) + 18.84955592153876 * n * p * (rs ^ 2)) /
                    ((4 * (r ^ 2) - r0 * ri) * Math.Sin(alh) - 3 * (r ^ 2) * (alh + n * Math.PI * p) * Math.Cos(alh)))

    End Function



    ''' <summary>
    ''' Call Init before filling the arrays, and CalShgn once fyk, fck, Gm_s and Gm_c are set, since
    ''' the calculations read fyd and fcd.
    ''' </summary>
    Public Structure Hky_Shgn_Data
        Dim kozo_sw As Integer
        Dim GK_SW As Integer
        Dim sw_CHky As Integer
        Dim n_ptn As Integer
        Dim Gm_c() As Double
        Dim Gm_s() As Double
        Dim Gb_a(,) As Double
        Dim Gb_b(,) As Double
        Dim Gi_a(,) As Double
        Dim Ga_s As Double
        Dim Gb_s As Double
        Dim Gc_s As Double
        Dim sw_CLCAL As Integer
        Dim sw_Ckval As Integer
        Dim sw_DDCAL As Integer
        Dim sw_DKCAL As Integer
        Dim W_C As Double
        Dim mdK2 As Double
        Dim TKsg As Double
        Dim Wlim As Double
        Dim Epsf As Double
        Dim m_dBe As Double
        Dim m_dGcb As Double
        Dim m_dGcl As Double
        Dim m_dGep As Double
        Dim m_dGsp As Double
        Dim Clim As Double
        Dim C0 As Double
        Dim D0 As Double
        Dim Dk As Double
        Dim ka As Double
        Dim Cb_c As Double
        Dim Cbr_ck As Double
        Dim kui_n As Integer
        Dim sw_C_kei As Integer
        Dim Taua As Double
        Dim Sgca As Double
        Dim Sgsa As Double
        Dim fyk As Double
        Dim fck As Double
        Dim fyd As Double()
        Dim fcd As Double()
        Dim Std_Kyd As Double
        Dim nm_ks_sw As Integer()
        Dim nm_hn_sw As Integer()

        Sub Init()
            ReDim Gm_c(2)
            ReDim Gm_s(2)
            ReDim Gb_a(2, 1)
            ReDim Gb_b(2, 1)
            ReDim Gi_a(2, 1)
            ReDim fyd(1)
            ReDim fcd(1)

        End Sub

        ''' <summary>
        ''' Each strength is divided by its factor and rounded to 2 places; fck 30 with Gm_c(0) 1.3
        ''' gives 23.08. Index 0 feeds the ultimate check, and index 1 feeds the crack-width path
        ''' and k2.
        ''' </summary>
        Sub CalShgn()
            Dim i As Integer

            For i = 0 To 1
                fyd(i) = Math.Round(fyk / Gm_s(i), 2)
                fcd(i) = Math.Round(fck / Gm_c(i), 2)
            Next
        End Sub

    End Structure

    ''' <summary>
    ''' Forces and results for one load pattern. md, vd and sd come as the _eg set, the _sg set and
    ''' the two-entry std arrays, and results are kept separately for the stress path (Kyy) and the
    ''' ultimate path (Gnk). jsw selects the factor column and the 1.5 allowance.
    ''' </summary>
    Public Structure Kui_Hky_CalData
        Dim jsw As Integer
        Dim hsw As Integer
        Dim ksw As Integer
        Dim Wnm As String
        Dim md_eg As Double
        Dim sd_eg As Double
        Dim vd_eg As Double
        Dim md_sg As Double
        Dim sd_sg As Double
        Dim vd_sg As Double
        Dim md_std As Double()
        Dim sd_std As Double()
        Dim vd_std As Double()

        Dim Kyy As Kyoy_Data
        Dim Gnk As Genk_Data

        ''' <summary>
        ''' Must run before the std arrays or either Num_std is indexed.
        ''' </summary>
        Sub Init()
            ReDim md_std(1)
            ReDim sd_std(1)
            ReDim vd_std(1)
            ReDim Kyy.Num_std(1)
            ReDim Gnk.Num_std(1)

        End Sub


        ''' <summary>
        ''' csw is 0 for the eccentric-compression branch and 1 for the moment-only branch.
        ''' </summary>
        Structure Kyoy_Data
            Dim Sgcl As Double
            Dim ee As Double
            Dim er As Double
            Dim Alph As Double

            Dim csw As Integer
            Dim Sgm As Double
            Dim Sgc As Double
            Dim Sgs As Double
            Dim Num_std As Double()
        End Structure

        ''' <summary>
        ''' xx is the compression depth, Nu and Mu the capacities and Mud the factored capacity.
        ''' Sgse is the service steel stress, w and wlim are the crack width and its limit, and the
        ''' gi fields are the pass ratios.
        ''' </summary>
        Structure Genk_Data
            Dim ee As Double
            Dim xx As Double
            Dim Nu As Double
            Dim Mu As Double
            Dim Mud As Double
            Dim giMdMud As Double
            Dim Sgse As Double
            Dim w As Double
            Dim wlim As Double
            Dim giWWlim As Double
            Dim Num_std As Double()
        End Structure

    End Structure

    ''' <summary>
    ''' dKei, Atsu, dAts, Yk_Kbr and TK_Num are read as inputs. Rc through Mrr and k1 through Qyd2
    ''' are written by the routines above.
    ''' </summary>
    Public Structure Kui_Hky_Data
        Dim sw_Hky As Integer
        Dim dKei As Double
        Dim dAts As Double
        Dim Atsu As Double
        Dim Hyoko_u As Double
        Dim Hyoko_d As Double
        Dim Ess As Double

        Dim TK_Num As Integer
        Dim TKK As Integer
        Dim Yk_Kbr As Double

        Dim Std_jk As Double
        Dim Std_tk As Double
        Dim Std_kd As Double
        Dim Stdksd As Double

        Dim STDDan() As Integer
        Dim STDHon() As Integer
        Dim STDNum() As Integer
        Dim STD_Up() As Double
        Dim STD_Dw() As Double

        Dim Rc As Double
        Dim Rt As Double
        Dim Rp As Double
        Dim Rr As Double
        Dim Ass As Double
        Dim Acs As Double
        Dim Aks As Double
        Dim Pww As Double
        Dim AlpMgn As Double
        Dim Mrc As Double
        Dim Mrs As Double
        Dim Mrr As Double

        Dim k1 As Double
        Dim k2 As Double
        Dim k3 As Double
        Dim c As Double
        Dim cs As Double
        Dim fai As Double
        Dim Ast As Double
        Dim hsds As Double
        Dim Qyd As Double
        Dim Qyd1 As Double
        Dim Qyd2 As Double


        Dim Hky() As Kui_Hky_CalData

        Sub Init()
            ReDim STDDan(1)
            ReDim STDHon(1)
            ReDim STD_Up(1)
            ReDim STD_Dw(1)
            ReDim STDNum(1)

        End Sub

        ''' <summary>
        ''' Interpolates kd linearly in HkyKhn.fck between columns at 17.7, 26.6, 35.5 and 44.4,
        ''' holding the end columns outside that range. It then interpolates across the six rows in
        ''' Std_jk, scaling by j = Std_tk/tk when Std_tk is below the row's tk. Stdksd is one third
        ''' of the result.
        ''' </summary>
        Sub Set_Std_Kyd_kyy()
            Dim fck As Double() = New Double(3) {}
            Dim tk As Double() = New Double(5) {}
            Dim jk As Double() = New Double(5) {}
            Dim kdi As Double() = New Double(5) {}
            Dim kd As Double(,) = New Double(5, 3) {}
            Dim i As Integer
            Dim j As Double


            fck(0) = 17.7
            fck(1) = 26.6
            fck(2) = 35.5
            fck(3) = 44.4

            jk(0) = 25
            jk(1) = 22
            jk(2) = 19
            jk(3) = 19
            jk(4) = 16
            jk(5) = 13

            tk(0) = 100
            tk(1) = 100
            tk(2) = 100
            tk(3) = 75
            tk(4) = 75
            tk(5) = 65

            kd(0, 0) = 142
            kd(1, 0) = 114
            kd(2, 0) = 92
            kd(3, 0) = 80
            kd(4, 0) = 67
            kd(5, 0) = 43

            kd(0, 1) = 157
            kd(1, 1) = 129
            kd(2, 1) = 102
            kd(3, 1) = 89
            kd(4, 1) = 76
            kd(5, 1) = 48

            kd(0, 2) = 172
            kd(1, 2) = 142
            kd(2, 2) = 111
            kd(3, 2) = 98
            kd(4, 2) = 84
            kd(5, 2) = 53

            kd(0, 3) = 187
            kd(1, 3) = 156
            kd(2, 3) = 121
            kd(3, 3) = 107
            kd(4, 3) = 92
            kd(5, 3) = 58

            ' Example: fck 24 lies in the second interval with weight (24 − 17.7)/8.9 ≈ 0.708, so
            ' kdi(0) ≈ 152.6 and kdi(1) ≈ 124.6.
            If HkyKhn.fck <= fck(0) Then
                For i = 0 To 5
                    kdi(i) = kd(i, 0)
                Next
            ElseIf HkyKhn.fck <= fck(1) Then
                For i = 0 To 5
                    kdi(i) = kd(i, 0) +
                                   (kd(i, 1) - kd(i, 0)) * (HkyKhn.fck - fck(0)) / (fck(1) - fck(0))
                Next
            ElseIf HkyKhn.fck <= fck(2) Then
                For i = 0 To 5
                    kdi(i) = kd(i, 1) +
                                    (kd(i, 2) - kd(i, 1)) * (HkyKhn.fck - fck(1)) / (fck(2) - fck(1))
                Next
            ElseIf HkyKhn.fck <= fck(3) Then
                For i = 0 To 5
                    kdi(i) = kd(i, 2) +
                                    (kd(i, 3) - kd(i, 2)) * (HkyKhn.fck - fck(2)) / (fck(3) - fck(2))
                Next
            Else
                For i = 0 To 5
                    kdi(i) = kd(i, 3)
                Next
            End If

            ' Rows 2 and 3 share jk 19, so an exact 19 gets its own branch that interpolates on
            ' Std_tk between 75 and 100, and the strict > test keeps 19 out of the branch above.
            ' Example: Std_jk 22 with Std_tk 100 gives j = 1 and kdi(1) ≈ 124.6, so Stdksd ≈ 41.5
            ' at fck 24.
            If Std_jk >= jk(0) Then
                If Std_tk >= tk(0) Then
                    j = 1.0
                Else
                    j = Std_tk / tk(0)
                End If
                Std_kd = kdi(0) * j
            ElseIf Std_jk >= jk(1) Then
                If Std_tk >= tk(0) Then
                    j = 1.0
                Else
                    j = Std_tk / tk(1)
                End If
                Std_kd = (kdi(1) + (kdi(0) - kdi(1)) * (Std_jk - jk(1)) / (jk(0) - jk(1))) * j
            ElseIf Std_jk > jk(2) Then
                If Std_tk >= tk(0) Then
                    j = 1.0
                Else
                    j = Std_tk / tk(1)
                End If
                Std_kd = (kdi(2) + (kdi(1) - kdi(2)) *
                                       (Std_jk - jk(2)) / (jk(1) - jk(2))) * j
            ElseIf Std_jk = jk(3) Or Math.Abs(Std_jk - jk(3)) < 0.000001 Then
                If Std_tk >= tk(3) Then
                    Std_kd = kdi(3) +
                            (kdi(2) - kdi(3)) *
                             (Std_tk - tk(3)) / (tk(2) - tk(3))
                Else
                    j = Std_tk / tk(3)
                    Std_kd = kdi(3) * j
                End If
            ElseIf Std_jk >= jk(4) Then
                If Std_tk >= tk(3) Then
                    j = 1.0
                Else
                    j = Std_tk / tk(4)
                End If
                Std_kd = (kdi(4) + (kdi(3) - kdi(4)) * (Std_jk - jk(4)) / (jk(3) - jk(4))) * j
            ElseIf Std_jk >= jk(5) Then
                If Std_tk >= tk(4) Then
                    j = 1.0
                Else
                    j = Std_tk / tk(5)
                End If

                Std_kd = (kdi(5) + (kdi(4) - kdi(5)) * (Std_jk - jk(5)) / (jk(4) - jk(5))) * j
            Else
                If Std_tk >= tk(5) Then
                    j = 1.0
                Else
                    j = Std_tk / tk(5)
                End If
                Std_kd = kdi(5) * j
            End If

            Stdksd = Std_kd / 3.0

        End Sub

        ''' <summary>
        ''' Qyd is the smaller of two expressions, reading fck, Gc_s, Gb_s and Std_Kyd from HkyKhn,
        ''' with hsds floored at 4. Example: Std_jk 22, Std_tk 100, fck 24, Gc_s 1.3 and Gb_s 1.0
        ''' give Ast 380.1 and hsds ≈ 4.55. That makes Qyd1 = (31·380.1·√(4.55·24/1.3) + 10000)/1000
        ''' ≈ 117.9.
        ''' </summary>
        Sub Set_Std_Kyd_Gnk()

            hsds = Std_tk / Std_jk
            If hsds < 4.0 Then
                hsds = 4
            End If

            Ast = Math.Round(Std_jk * Std_jk / 4 * PI, 1)

            Qyd1 = ((31 * Ast * Math.Sqrt(hsds * HkyKhn.fck / HkyKhn.Gc_s)) + 10000) / HkyKhn.Gb_s / 1000.0
            Qyd2 = (1 * Ast * HkyKhn.Std_Kyd) / 1000.0
            If Qyd1 < Qyd2 Then
                Qyd = Qyd1
            Else
                Qyd = Qyd2
            End If

        End Sub

    End Structure

End Module
