''' <summary>
''' Checks reinforced concrete members for one reinforcing bar at a time, stepping through bar
''' indices 0 to 9 until a member passes. Cal_CWL_ uses CWL.GK_SW to choose a path. One path is an
''' allowable-stress check over CWk. The other is a limit-state path over CWg that runs bending and
''' shear strength, crack width, serviceability shear and chloride ingress, then a fatigue check
''' into CWh. Inputs and results are held in the module-level CWL, CWk, CWg, CWt and CWh, so each
''' structure needs Init and its inputs filled before a run. Each check returns 0 for pass and 1 for
''' fail, and the bar loops stop at the first 0.
''' </summary>
Module Cal_CWL
    ''' <summary>
    ''' Run-wide switches and constants, held in the single module field CWL. Its arrays are Nothing
    ''' until Init runs, so TKK_cwl, sw_Eg and sw_Sg cannot be read before then.
    ''' </summary>
    Structure CWL_Data
        Dim kozo_sw As Integer
        ''' <summary>
        ''' Inclusive upper index of the member loops in Cal_CWL_Kyy and Cal_CWL_Gnk. 0 means one
        ''' member. 1 means two members, which are then paired for the fatigue check.
        ''' </summary>
        Dim cw_ccl As Integer
        ''' <summary>
        ''' 0 selects Cal_CWL_Kyy; any other value selects Cal_CWL_Gnk.
        ''' </summary>
        Dim GK_SW As Integer        '助言による
        Dim sw_Cwl As Integer
        ''' <summary>
        ''' When 0, each member searches bar indices 0 to 9. Otherwise TKK_cwl(n) gives the single
        ''' index tried for member n and no search is made.
        ''' </summary>
        Dim sw_TKK_cwl As Integer
        Dim TKK_cwl() As Integer
        ''' <summary>
        ''' 1 makes the crack width factor in Cal_CWL_Gnk_Kei_G_Mb equal to 1; any other value makes
        ''' it 1.1.
        ''' </summary>
        Dim Hiro_keisan As Integer
        ''' <summary>
        ''' Added unscaled to the steel strain term in both the crack width and dwl.
        ''' </summary>
        Dim Epf As Double           ' 永久荷重による永久ひずみ
        ''' <summary>
        ''' Multiplied by the member's da in Cal_CWL_Gnk_Kei_G_Mb to give the crack width limit wl.
        ''' </summary>
        Dim Wlim As Double
        Dim TKsg As Double
        Dim mdK2 As Double
        ''' <summary>
        ''' Enters the exponent c of the chloride check, which affects results only when sw_DDCAL is
        ''' not 0.
        ''' </summary>
        Dim W_C As Double           ' 見掛けの水セメント比
        Dim m_dGcb As Double        ' 骨材単位量 [kN/m3]
        Dim m_dBe As Double       '   見掛けのかさ密度[kg/m^3]
        Dim Cb_c As Double
        Dim Cbr_ck As Double
        ''' <summary>
        ''' When not 0, the chloride check still computes everything but never fails.
        ''' </summary>
        Dim sw_CLCAL As Integer
        ''' <summary>
        ''' When not 0, the diffusion coefficient becomes 10 ^ c from W_C instead of the Dk and D0
        ''' formula.
        ''' </summary>
        Dim sw_DDCAL As Integer
        ''' <summary>
        ''' Picks which of the two quadratic fits in W_C forms c.
        ''' </summary>
        Dim sw_Ckval As Integer
        Dim sw_DKCAL As Integer
        Dim m_dGcl As Double
        Dim m_dGsp As Double
        ''' <summary>
        ''' Each chloride check overwrites this with the gmi(1, 0) of its member, so afterwards it
        ''' holds the last member's value.
        ''' </summary>
        Dim m_dGic As Double
        ''' <summary>
        ''' htc is the factored Cdd over this limit, and the time scan records Cnn when the
        ''' concentration first reaches it.
        ''' </summary>
        Dim Clim As Double             'Kg / m^3
        Dim C0 As Double
        Dim Dk As Double
        Dim D0 As Double
        Dim ka As Double
        ''' <summary>
        ''' Serves as the exposure time in the erf argument and as the upper end of the 0.1-step
        ''' scan that finds Cnn.
        ''' </summary>
        Dim nen As Double
        Dim g_Cnt As Integer            '要素数
        ''' <summary>
        ''' A value of 1 in index 0 disables the bending strength verdict and in index 1 the shear
        ''' strength verdict. The ratios are still computed.
        ''' </summary>
        Dim sw_Eg() As Integer
        ''' <summary>
        ''' A value of 1 disables crack width at index 0, serviceability shear at index 1 and
        ''' chloride at index 2. Only index 2 also skips its calculation.
        ''' </summary>
        Dim sw_Sg() As Integer
        Dim sw_Hg() As Integer

        ''' <summary>
        ''' Upper bounds of 1 (2 for sw_Sg) mean a fixed bar index list covers at most two members.
        ''' </summary>
        Sub Init()
            ReDim TKK_cwl(1)
            ReDim sw_Eg(1)
            ReDim sw_Sg(2)
            ReDim sw_Hg(1)
        End Sub

    End Structure

    ''' <summary>
    ''' Per-member input and results for the limit-state path. In the two-index factor and force
    ''' arrays, first index 0 feeds the strength checks and 1 the serviceability and durability
    ''' checks. The second index is the load case, looped 0 to swc.
    ''' </summary>
    Structure CWL_Gnk_Data
        Dim nnm As String

        Dim swa As Integer
        Dim swb As Integer
        ''' <summary>
        ''' Upper load case index in the bending and shear strength loops; with the Init sizes it
        ''' must be 0 or 1.
        ''' </summary>
        Dim swc As Integer
        Dim HL As Double
        Dim pa As Double                    '外形横寸法
        Dim pb As Double                    '外形横寸法
        Dim pc As Double                    '外形横寸法
        Dim pd As Double                    '外形横寸法
        Dim hh As Double                    '外形縦寸法
        Dim ll As Double                    '外形長さ
        Dim tg As Double                    '外形長さ
        Dim KH As Double                    'かぶり
        Dim gmf(,) As Double                '荷重係数、構造係数
        Dim gmi(,) As Double                '荷重係数
        Dim gba(,) As Double                '材料係数γb
        Dim gbb(,) As Double                '材料係数γb
        Dim gmc(), gms() As Double          '材料係数γc、材料係数γs
        Dim fck As Double                   'コンクリート設計基準強度
        Dim fcd() As Double                 'コンクリート設計基準強度２
        Dim fyk As Double                   '鉄筋設計基準強度
        Dim fyd() As Double                 '鉄筋設計基準強度２
        Dim pp(,) As Double                 'P
        ''' <summary>
        ''' md(0, case) drives the bending strength check and md(1, 0) the crack width check; sd
        ''' uses the same layout for shear.
        ''' </summary>
        Dim md(,) As Double                 'M
        Dim mp(,,) As Double                'MP
        Dim sd(,) As Double                 'S
        Dim sp(,,) As Double                'SP
        Dim bb As Double                    '幅　梁の幅
        ''' <summary>
        ''' Used as a cover. db adds 1 and a bar term to it, the crack width takes four times it, wl
        ''' scales with it, and dcw copies it as the chloride depth.
        ''' </summary>
        Dim da As Double                    '有効高さ
        Dim db As Double                    'かぶり=強度計算用被り（柱かぶり＝100）
        Dim dd As Double                    '有効高さ
        Dim tki As Integer                  '最外縁鉄筋径NO
        Dim tkd As Double                   '最外縁鉄筋径
        Dim kNm As Integer                  '鉄筋径NO
        ''' <summary>
        ''' Bars across the width bb, from Int(bb * 10 / pt).
        ''' </summary>
        Dim np As Integer                   '梁鉄筋本数
        Dim pt As Double                    '梁鉄筋ピッチ
        Dim Ass As Double                   '断面係数▽a またはYa または▽s　計算用
        Dim pw As Double                    '鉄筋比ρw    計算用
        Dim Mud() As Double                 'M
        Dim hta() As Double                 'M
        Dim btd, btp, btn As Double
        Dim fvcd() As Double                'SΔ 計算用
        Dim Vcd(,) As Double                        'SΔ 計算用
        Dim htb() As Double                 'M
        ''' <summary>
        ''' Their product multiplies the crack width.
        ''' </summary>
        Dim k1, k2, k3 As Double            ' 係数
        Dim kk As Double
        Dim jj As Double                    ' 係数
        Dim se As Double                    ' ひずみによる引張り鉄筋応力度
        Dim ef As Double                    ' 永久ひずみによる引張り鉄筋応力度σsf
        Dim ww As Double                    ' ひび割れ幅の計算値
        Dim ks As Double
        Dim wl As Double                    ' ひび割れ幅の制限値
        ''' <summary>
        ''' Their ratio gives nn in Cal_CWL_Gnk_Kei_G_Mb. Es also turns se into a strain, with a
        ''' further division by 1000.
        ''' </summary>
        Dim Es, Ec, nn As Double            ' 弾性係数、縦弾性係数比n
        Dim Vcd7 As Double
        Dim htd As Double
        ''' <summary>
        ''' dcw is set from da before the checks and is the depth in the chloride erf. dwl is three
        ''' times the crack strain term.
        ''' </summary>
        Dim dcw, dwl As Double
        Dim Ddd As Double

        Dim Cdd As Double
        Dim htc As Double
        ''' <summary>
        ''' First scanned time at which the chloride concentration reaches Clim, or nen if it never
        ''' does.
        ''' </summary>
        Dim Cnn As Double

        ''' <summary>
        ''' The _t results are written only when CWt.Tr_sw is not 0. They use this member's section
        ''' with both factors at 1 and CWt's moment or shear.
        ''' </summary>
        Dim Mud_t As Double
        Dim hta_t As Double
        Dim fvcd_t As Double
        Dim Vcd_t As Double
        Dim htb_t As Double

        ''' <summary>
        ''' Arrays stay Nothing until this runs; an upper bound of 1 in each dimension fits the two
        ''' check groups and at most two load cases.
        ''' </summary>
        Sub Init()
            ReDim gmf(1, 1)
            ReDim gmi(1, 1)

            ReDim pp(1, 1)
            ReDim md(1, 1)
            ReDim sd(1, 1)
            ReDim mp(1, 1, 1)
            ReDim sp(1, 1, 1)

            ReDim gba(1, 1)
            ReDim gbb(1, 1)
            ReDim fcd(1)
            ReDim fyd(1)

            ReDim fvcd(1)
            ReDim gmc(1)
            ReDim gms(1)

            ReDim Mud(1)
            ReDim hta(1)

            ReDim Vcd(1, 1)
            ReDim htb(1)
        End Sub

    End Structure

    ''' <summary>
    ''' Fatigue input and results for one face, filled by Cal_CWL_GKH_Kei. Element arrays are
    ''' indexed by element 0 to ng - 1 and by column 0 or 1. The one-dimensional result arrays hold
    ''' one value per column.
    ''' </summary>
    Structure CWL_GKH_Data

        ''' <summary>
        ''' Must be set, together with mdg, sdg and ni, before Cal_CWL_GKH_Kei runs. Element arrays
        ''' span 0 to 20, so ng can be at most 21.
        ''' </summary>
        Dim ng As Integer                       '要素数
        Dim hag() As Double                       '高さのｙ、断面中心からの距離　上側を(-)下側を(+)
        ''' <summary>
        ''' Cycle count per element, converted in the fatigue sums to equivalent cycles at the
        ''' largest stress.
        ''' </summary>
        Dim ni() As Double
        Dim mxp(,) As Double
        Dim mdg(,) As Double                   '要素の最大M
        Dim sdg(,) As Double                   '要素の最大S
        Dim ll As Double
        Dim Asa, Asb As Double
        Dim da, db, bb As Double                         '有効高さ
        Dim pwa, pwb As Double
        Dim nn, kk As Double
        Dim sgc1(,) As Double
        Dim sgc2(,) As Double
        Dim sgs1(,) As Double
        Dim sgs2(,) As Double

        Dim sgrd(,) As Double
        ''' <summary>
        ''' Element where the matching sgrd maximum occurred; it is not written if no element
        ''' exceeds 0.
        ''' </summary>
        Dim sgrdn(,) As Integer
        Dim sgcri(,) As Double                       '要素の応力σc1、σc１に対するσｃ
        Dim sgsri(,) As Double                       '要素の応力度のΔσsi


        Dim gmc, fck, fcd As Double
        Dim k1, ka, sgcp, nica(,), nicj(,), nicb(,) As Double
        Dim znic() As Double
        Dim fcrd() As Double
        Dim jdc() As Double
        ''' <summary>
        ''' Cal_CWL_GKH_Kei reads these but does not set them. gms divides every steel life, so it
        ''' must not be 0.
        ''' </summary>
        Dim gmi, gmb, gms, fuk, fud As Double
        Dim fai, alf, k0, kb As Double
        Dim sgsp As Double
        Dim nisa(,) As Double, nisj(,) As Integer, nisb(,) As Double
        Dim znis() As Double
        Dim fsrd() As Double
        Dim jds() As Double

        Dim fvcd, btd, btp, btn As Double
        Dim vcd As Double
        Dim gmbs As Double

        Dim vri(,) As Double, vrd() As Double, vrdn() As Integer
        ''' <summary>
        ''' Subtracted from vcd in the shear fatigue strength; read here but not set.
        ''' </summary>
        Dim vpd As Double
        Dim niva(,) As Double, nivj(,) As Integer, nivb(,) As Double
        Dim zniv() As Double
        Dim vrcd() As Double
        Dim jdv() As Double

        Sub Init()
            ReDim hag(20)
            ReDim ni(20)

            ReDim mxp(20, 1)
            ReDim mdg(20, 1)
            ReDim sdg(20, 1)

            ReDim sgc1(20, 1)
            ReDim sgc2(20, 1)
            ReDim sgs1(20, 1)
            ReDim sgs2(20, 1)

            ReDim sgrd(1, 1)
            ReDim sgrdn(1, 1)
            ReDim sgcri(20, 1)
            ReDim sgsri(20, 1)

            ReDim nica(20, 1)
            ReDim nicj(20, 1)
            ReDim nicb(20, 1)
            ReDim znic(1)
            ReDim fcrd(1)
            ReDim jdc(1)

            ReDim nisa(20, 1)
            ReDim nisj(20, 1)
            ReDim nisb(20, 1)
            ReDim znis(1)
            ReDim fsrd(1)
            ReDim jds(1)

            ReDim vri(20, 1)
            ReDim vrd(1)
            ReDim vrdn(1)

            ReDim niva(20, 1)
            ReDim nivj(20, 1)
            ReDim nivb(20, 1)
            ReDim zniv(1)
            ReDim vrcd(1)
            ReDim jdv(1)

        End Sub

    End Structure
    ''' <summary>
    ''' Transition section data, read by the strength checks only when Tr_sw is not 0. Arrays with
    ''' two entries hold the middle (0) and end (1) positions filled by Cal_CWL_Gnk_Kei_Tr.
    ''' </summary>
    Structure CWL_Tr_Data

        Dim Tr_sw As Integer        ' トランス区間 0:なし、１:あり
        Dim ly_sw As Integer
        Dim lcw_yd() As Double
        Dim B_ritsu As Double
        Dim Mr_Atsu As Double
        Dim ycw_pit() As Double
        Dim ycw_kab() As Double
        Dim cw_jj, cw_tt, cw_yk, cw_pw, cw_py As Double             '一般図
        Dim hh_yt, bb_yt As Double             '外形寸法
        Dim da_yt() As Double       ' 有効高(端から)
        Dim db_yt() As Double       ' 有効高(端から)
        Dim dd_yt() As Double       ' 有効高(端から)
        Dim tki_yt() As Integer     ' 最外縁鉄筋径No.
        Dim tkd_yt() As Double      ' 最外縁鉄筋径
        Dim np_yt() As Integer      ' 梁（柱）鉄筋本数
        Dim pt_yt() As Double       ' =10件ピッチ位置
        Dim As_yt() As Double       ' 梁（柱）の応力度計算用断面係数
        Dim pw_yt() As Double       ' 梁（柱）の応力度計算用鉄筋比ρｗ
        Dim cw_A_hg() As Double
        Dim kkD() As Double       ' 中立軸の位置kd
        Dim skkD() As Double     ' 中立軸の位置kd
        Dim pp_t As Double           ' P
        ''' <summary>
        ''' Used unfactored in hta_t of Cal_CWL_Gnk_Kei_G_Ma.
        ''' </summary>
        Dim md_t As Double           ' M
        ''' <summary>
        ''' sd_t is used unfactored in htb_t of Cal_CWL_Gnk_Kei_G_Sa.
        ''' </summary>
        Dim sd_t, gba_t, gbb_t As Double           ' S
        Dim fcd_t As Double          ' コンクリートの基準強度
        Dim fyd_t As Double          ' 鉄筋の基準強度
        Dim gmc_t, gms_t, gmi_t As Double          ' 鉄筋の基準強度

        Dim gb_yt As Double           ' γb 材料係数
        Dim gi_yt As Double           ' γ１ 荷重係数 = 1.1
        Dim pp_yt() As Double         ' P
        Dim md_yt(,) As Double         ' M
        Dim sd_yt(,) As Double         ' S
        Dim md_yt_m() As Double
        Dim sd_yt_m() As Double
        Dim Mud_yt() As Double
        Dim hta_yt() As Double

        Dim btd_yt() As Double
        Dim btp_yt() As Double
        Dim btn_yt() As Double
        Dim fvcd_yt As Double
        Dim Vcd_yt() As Double
        Dim htb_yt() As Double

        Sub Init()
            ReDim lcw_yd(1)
            ReDim ycw_pit(1)
            ReDim ycw_kab(1)
            ReDim da_yt(1)
            ReDim db_yt(1)
            ReDim dd_yt(1)
            ReDim tki_yt(1)
            ReDim tkd_yt(1)
            ReDim np_yt(1)
            ReDim As_yt(1)
            ReDim pw_yt(1)
            ReDim cw_A_hg(1)
            ReDim kkD(1)
            ReDim skkD(1)
            ReDim pp_yt(1)
            ReDim md_yt(1, 1)
            ReDim sd_yt(1, 1)
            ReDim pt_yt(1)
            ReDim md_yt_m(1)
            ReDim sd_yt_m(1)
            ReDim Mud_yt(1)
            ReDim hta_yt(1)
            ReDim btd_yt(1)
            ReDim btp_yt(1)
            ReDim btn_yt(1)
            ReDim Vcd_yt(1)
            ReDim htb_yt(1)

        End Sub

    End Structure
    '==============================================================================
    '   変数定義
    '==============================================================================
    Public CWL As CWL_Data
    ''' <summary>
    ''' One entry per member, indices 0 to CWL.cw_ccl, for the allowable-stress path.
    ''' </summary>
    Public CWk() As CWL_Kyy_Data
    ''' <summary>
    ''' Forces, section and allowable stresses of a member, plus the stresses of the last bar index
    ''' tried.
    ''' </summary>
    Public Structure CWL_Kyy_Data
        Dim nami_name As String
        Dim nm_tks As Double
        Dim jyo_ji_sw As Integer
        Dim swz As Integer           '      0:着目、１：連続
        Dim wd As Double            '    Wd=1.6m
        Dim ld As Double
        Dim Md As Double               'モーメントM (設計荷重)
        Dim Sd As Double               '剪断力S (設計荷重)
        Dim nm_ya_sw As Integer      'M,S ユーザー指定有、無スイッチ
        Dim hd As Double             '壁厚　  hd=0.6m
        Dim dd As Double               '有効高≒1000*(0.8hd-0.1)
        ''' <summary>
        ''' Divides the bar area to spread it over a width of 1000, so it must not be 0.
        ''' </summary>
        Dim pitch As Double               '鉄筋ピッチ　１ｍ当りの鉄筋間隔
        Dim Ask As Double               '使用鉄筋量
        Dim Ass As Double
        Dim kei As Integer
        Dim kNm As Integer               '鉄筋径No
        Dim pw As Double
        Dim kk As Double
        Dim jj As Double
        Dim sgc As Double               'コンクリートでの使用限界応力度
        Dim sgs As Double               '鉄筋　での使用限界応力度（暫定）
        Dim tau As Double              '使用限界主鉄筋応力度
        Dim sgca As Double               'コンクリートでの使用限界応力度許容応力度
        Dim sgsa As Double               '鉄筋　での使用限界応力度許容応力度（暫定）
        Dim taua As Double              '使用限界主鉄筋応力度許容応力度
    End Structure
    ''' <summary>
    ''' Limit-state members, indices 0 to CWL.cw_ccl. When cw_ccl is not 0, the fatigue step reads
    ''' CWg(1), so at least two entries are needed.
    ''' </summary>
    Public CWg() As CWL_Gnk_Data
    Public CWt As CWL_Tr_Data
    ''' <summary>
    ''' The limit-state path always fills CWh(0) and fills CWh(1) only when cw_ccl is not 0.
    ''' </summary>
    Public CWh() As CWL_GKH_Data


    ''' <summary>
    ''' Entry point; each path writes its results back into the member arrays.
    ''' </summary>
    Public Sub Cal_CWL_()
        If CWL.GK_SW = 0 Then
            Cal_CWL_Kyy()
        Else
            Cal_CWL_Gnk()
        End If
    End Sub

    Public Sub Cal_CWL_Kyy()
        Dim n As Integer

        ' With sw_TKK_cwl not 0, TKK_cwl needs an entry for every n up to cw_ccl.
        For n = 0 To CWL.cw_ccl
            If CWL.sw_TKK_cwl = 0 Then
                Cal_CWL_Kyy_Kei(CWk(n))
            Else
                Cal_CWL_Kyy_Kei(CWk(n), CWL.TKK_cwl(n))
            End If
        Next

    End Sub

    ''' <summary>
    ''' Tries bar indices 0 to 9 in order and stops at the first pass, so the smallest passing index
    ''' stays in cww. If none passes, cww keeps the results for index 9.
    ''' </summary>
    Public Sub Cal_CWL_Kyy_Kei(ByRef cww As CWL_Kyy_Data)
        Dim n As Integer
        For n = 0 To 9
            If Cal_CWL_Kyy_Kei(cww, n) = 0 Then Exit For

        Next

    End Sub
    ''' <summary>
    ''' Fills cww for bar index n (0 to 9). Returns 0 if both the concrete and steel stresses are
    ''' below their allowables, otherwise 1.
    ''' </summary>
    Public Function Cal_CWL_Kyy_Kei(ByRef cww As CWL_Kyy_Data, ByVal n As Integer) As Integer
        Dim keis(9) As Integer, keis_0 As Integer
        keis(0) = 13 : keis(1) = 16 : keis(2) = 19 : keis(3) = 22
        keis(4) = 25 : keis(5) = 29 : keis(6) = 32 : keis(7) = 35
        keis(8) = 38 : keis(9) = 41
        Dim as0, assm As Double
        ' Set_As gives an area for the table entry, scaled by 100 into Ask. Ass spreads it over a
        ' width of 1000, so a pitch of 200 gives five times Ask.
        as0 = CalTool.Set_As(keis(n)) : assm = as0 * 100

        cww.kei = keis(n)
        cww.kNm = n
        cww.Ask = assm
        cww.Ass = assm * 1000 / cww.pitch
        cww.pw = cww.Ass / 1000 / cww.dd
        ' Single-layer neutral axis ratio with modular ratio 15: k = sqrt(2 n p + (n p)^2) - n p.
        ' For pw 0.01 this is sqrt(0.3 + 0.0225) - 0.15 = 0.418, so jj = 1 - 0.418 / 3 = 0.861.
        cww.kk = (30 * cww.pw + (15 * cww.pw) ^ 2) ^ 0.5 - 15 * cww.pw
        cww.jj = 1 - cww.kk / 3
        ' Concrete stress 2 M / (k j b d^2) with b = 1000 and Md scaled by 1,000,000. The steel
        ' stress below is M / (As j d).
        cww.sgc = cww.Md * 1000000 * 2 / cww.kk / cww.jj / 1000 / cww.dd / cww.dd
        cww.sgs = cww.Md * 1000000 / cww.Ass / cww.jj / cww.dd
        cww.tau = cww.Sd * 1000 / 1000 / cww.jj / cww.dd

        ' Both comparisons are strict, so a stress equal to its allowable fails.
        If cww.sgc < cww.sgca And cww.sgs < cww.sgsa Then
            Cal_CWL_Kyy_Kei = 0
        Else
            Cal_CWL_Kyy_Kei = 1
        End If


    End Function

    ''' <summary>
    ''' Runs the bar search for every member first, because the fatigue step reads the chosen Ass,
    ''' dd, db and nn.
    ''' </summary>
    Public Sub Cal_CWL_Gnk()
        Dim N As Integer

        For N = 0 To CWL.cw_ccl
            If CWL.sw_TKK_cwl = 0 Then
                Cal_CWL_Gnk_Kei(CWg(N))
            Else
                Cal_CWL_Gnk_Kei(CWg(N), CWL.TKK_cwl(N))
            End If
        Next
        ' With one member, its own reinforcement serves as both layers. With two, each CWh entry
        ' takes one member's section and the other member's Ass as the second layer.
        If CWL.cw_ccl = 0 Then
            Cal_CWL_GKH_Kei(CWh(0), CWg(0), CWg(0))
        Else
            Cal_CWL_GKH_Kei(CWh(0), CWg(0), CWg(1))
            Cal_CWL_GKH_Kei(CWh(1), CWg(1), CWg(0))
        End If

    End Sub

    ''' <summary>
    ''' Same search as the allowable-stress path: stops at the first passing index, or leaves index
    ''' 9 results if none passes.
    ''' </summary>
    Public Sub Cal_CWL_Gnk_Kei(ByRef cww As CWL_Gnk_Data)
        Dim n As Integer
        For n = 0 To 9
            If Cal_CWL_Gnk_Kei(cww, n) = 0 Then Exit For

        Next

    End Sub
    ''' <summary>
    ''' Sets the section values for bar index n and runs the five checks; returns 0 only if every
    ''' check returns 0.
    ''' </summary>
    Public Function Cal_CWL_Gnk_Kei(ByRef cww As CWL_Gnk_Data, ByVal n As Integer) As Integer   '応力度の計算
        Dim _As As Double, _As_2 As Double       '断面積

        Dim sw As Integer, swn As Integer
        Dim fgn(5) As Integer       ' 誤差除けように配列
        Dim Rc_pi As Double = System.Math.PI    '円周率

        ' Int truncates, so bb 100 and pt 150 give 6.67 and therefore 6 bars.
        cww.np = Int(cww.bb * 10 / cww.pt)
        ' For a bar of 16, 16 / 20 = 0.8 floors to 0, so db = da + 1. For 32 the term floors to 1,
        ' so db = da + 2.
        cww.db = cww.da + 1 + Math.Floor(Cal_Hky.d_kei(n) / 20)  '有効高さ = かぶり100＋１＋D16/2=109.5mm
        cww.dd = cww.hh - cww.db                    '有効高さ
        cww.tki = Cal_Hky.i_kei(n)                         '最外縁鉄筋径NO
        cww.tkd = Cal_Hky.d_kei(n)                         '最外縁鉄筋径
        cww.kNm = n
        cww.dcw = cww.da
        ' Bar area pi d^2 / 4 / 100, which is 2.0106 for 16. Ass multiplies it by np and rounds to
        ' two places.
        _As = Cal_Hky.d_kei(n) * Cal_Hky.d_kei(n) * Rc_pi / 4 / 100    'As=D16^2(ｍｍ)*3.14/4=201.1 (cm2)
        cww.Ass = Marume.rnd455(_As * cww.np, 2) 'As_Yt=201.1*16=3271.34mmづつ(75%as)
        cww.pw = cww.Ass / cww.bb / cww.dd          'pw=3271.34/1000/461.5=0.00709647


        ' Order matters. G_Sa sets btd, btp and btn for G_Sb, and G_Mb sets se, ww, wl and nn for
        ' the chloride and fatigue steps. All five checks run even after a failure, so every
        ' result field is filled.
        fgn(1) = Cal_CWL_Gnk_Kei_G_Ma(cww)          'M
        fgn(2) = Cal_CWL_Gnk_Kei_G_Sa(cww)          'S

        fgn(3) = Cal_CWL_Gnk_Kei_G_Mb(cww)          'M
        fgn(4) = Cal_CWL_Gnk_Kei_G_Sb(cww)          'S

        fgn(5) = Cal_CWL_Gnk_Kei_NaCl(cww)          'Nacl

        fgn(0) = 0
        For swn = 1 To 5
            fgn(0) = fgn(0) + fgn(swn)
        Next

        If fgn(0) = 0 Then
            Cal_CWL_Gnk_Kei = 0     '安全率計算の結果
        Else
            Cal_CWL_Gnk_Kei = 1     '安全率計算の結果
        End If

    End Function

    ''' <summary>
    ''' Fills the transition arrays for the middle (0) and end (1) positions. cww is passed ByVal,
    ''' but its array fields refer to the caller's arrays, so the element writes here reach the
    ''' caller.
    ''' </summary>
    Public Sub Cal_CWL_Gnk_Kei_Tr(ByVal cww As CWL_Tr_Data)
        Dim _As As Double       '断面積
        Dim n1 As Integer       '鉄筋径No.の鉄筋数
        Dim n2 As Integer       '0:中間部　１：端部
        Dim Rc_pi As Double = System.Math.PI    '円周率

        If (cww.Tr_sw <> 0) And (cww.hh_yt <> 0) Then
            ' トランス区間の設定とき

            ''傾きの一般と端部の二つあるので２回計算する
            For n2 = 0 To 1

                ' 有効高さ
                cww.da_yt(n2) = cww.ycw_kab(n2) / 10
                cww.pt_yt(n2) = cww.ycw_pit(n2)
                ' 鉄筋本数計算 = 既に計算ピッチに対応する本数を出してある
                ' (梁の幅*10mm/全幅鉄筋ピッチ)
                cww.np_yt(n2) = CInt(cww.bb_yt * 10 / cww.pt_yt(n2))             '1m幅に対する本数
                For n1 = 0 To 9      '１から１０番まで

                    cww.db_yt(n2) = cww.da_yt(n2) + 1 + Math.Floor(Cal_Hky.d_kei(n1) / 20)     '有効高さ
                    cww.dd_yt(n2) = cww.hh_yt - cww.db_yt(n2)        '有効高さ
                    cww.tki_yt(n2) = Cal_Hky.i_kei(n1)                   '最外縁鉄筋径
                    cww.tkd_yt(n2) = Cal_Hky.d_kei(n1)                   '最外縁鉄筋径
                    'As = 鉄筋断面積 * 鉄筋本数
                    _As = Rc_pi / 4 / 100 * Cal_Hky.d_kei(n1) ^ 2
                    cww.As_yt(n2) = Marume.rnd455(_As * cww.np_yt(n2), 2)
                    cww.pw_yt(n2) = Marume.rnd455(cww.As_yt(n2) / cww.bb_yt / cww.dd_yt(n2), 6)
                Next
            Next

        End If
    End Sub
    ''' <summary>
    ''' Bending strength check. Returns 1 if any load case, or the transition case, has a factored
    ''' moment above capacity, unless sw_Eg(0) is 1.
    ''' </summary>
    Public Function Cal_CWL_Gnk_Kei_G_Ma(ByRef cww As CWL_Gnk_Data) As Integer

        Dim sw As Integer = 0
        Dim swj As Integer

        ' 曲げに対する有効高さの設定と At_Top / At_Bottom の再計算
        ' Ass = As_Yt / Pt / Dd = 201.1 * 16本 / 1000 * 461.5 = 0.00709647
        ' Mud = Ass * Sgsy * Dd * (1 - Pw * Sgsy / 1.7 / Sgck) / (γb[上限]／γb[下限]) = 
        ' 0.00709647 * 347.8 * 461.5 * (1 - 0.00709647 * 347.8 / 1.7 / 23.5)
        ' = 492000 / 1000 = 492
        ' HTa = γb * Md / Mud = 1.2 * 110 / 492 = 0.27
        For swj = 0 To cww.swc
            ' Capacity As fy d (1 - p fy / (1.7 fc)) divided by gba, then divided by 1000 and
            ' rounded to three places. hta is gmi times md over this capacity.
            cww.Mud(swj) = cww.Ass * cww.fyd(0) * cww.dd * (1 - cww.pw * cww.fyd(0) / 1.7 / cww.fcd(0)) / cww.gba(0, swj)
            cww.Mud(swj) = Marume.rnd455(cww.Mud(swj) / 1000, 3)
            cww.hta(swj) = cww.gmi(0, swj) * cww.md(0, swj) / cww.Mud(swj)
            ' A ratio of exactly 1 passes.
            If cww.hta(swj) > 1 Then sw = 1
        Next

        ' Uses this member's own section; only the moment comes from CWt.
        If CWt.Tr_sw <> 0 Then


            ' Ass = As_Yt / Pt / Dd = 201.1 * 16本 / 1000 * 461.5 = 0.00709647
            ' Mud = Ass * Sgsy * Dd * (1 - Pw * Sgsy / 1.7 / Sgck) / (γb[上限]／γb[下限]) = 
            ' 0.00709647 * 347.8 * 461.5 * (1 - 0.00709647 * 347.8 / 1.7 / 23.5)
            ' = 492000 / 1000 = 492
            ' HTa = γb * Md / Mud = 1.2 * 110 / 492 = 0.27

            cww.Mud_t = cww.Ass * cww.fyd(0) * cww.dd * (1 - cww.pw * cww.fyd(0) / 1.7 / cww.fcd(0)) / 1
            cww.Mud_t = Marume.rnd455(cww.Mud_t / 1000, 3)
            cww.hta_t = 1 * CWt.md_t / cww.Mud_t
            If cww.hta_t > 1 Then sw = 1

        End If

        ' When disabled, returns 0 but leaves Mud and hta filled.
        If CWL.sw_Eg(0) = 1 Then
            Cal_CWL_Gnk_Kei_G_Ma = 0
        Else
            Cal_CWL_Gnk_Kei_G_Ma = sw
        End If
    End Function
    '       Btd = ((100 / Dd) ^ (1 / 4)) * 100 / 100 = ((100 / 461.5) ^ (1 / 4)) * 100 / 100
    '                                                = 0.67376 * 100 / 100     ' < = =
    '       Btp = ((100 * Pw) ^ (1 / 3)) * 100 / 100 = ((100 * 0.00709647) ^ (1 / 3)) * 100 / 100
    '                                                = 0.92605 * 100 / 100     ' < = =
    '       Btn = 1    '初期設定
    '       Vcd = Fvcd * Btd * Btp * Btn * B * Dd / (γb[上限]／γb[下限]) / 10＝0.287481*0.67376*0.92605*1*100*461.5/1.0=82497 / 10 = 8249 
    '       HTa = γb * Md / Vcd = 1.2 * 65 / 8249 = 0.0094
    Public Function Cal_CWL_Gnk_Kei_G_Sa(ByRef cww As CWL_Gnk_Data) As Integer
        ' btd = (100 / dd)^(1/4) and btp = (100 pw)^(1/3), each rounded to three places, so dd
        ' 1600 gives 0.5 and pw 0.01 gives 1. Vcd multiplies them by fvcd(0), bb and dd, then
        ' divides by gbb and 10.
        Dim sw As Integer = 0
        Dim swj As Integer

        cww.btd = Marume.rnd455((100 / cww.dd) ^ (1 / 4), 3)
        cww.btp = Marume.rnd455((100 * cww.pw) ^ (1 / 3), 3)
        ' btn stays 1. btd, btp and btn remain in cww and are reused by G_Sb.
        cww.btn = 1
        For swj = 0 To cww.swc
            cww.Vcd(0, swj) = Marume.rnd455(cww.btd * cww.btp * cww.btn * cww.fvcd(0) * cww.bb * cww.dd / cww.gbb(0, swj) / 10, 3)
            cww.htb(swj) = cww.gmi(0, swj) * cww.sd(0, swj) / cww.Vcd(0, swj)
            ' A ratio of exactly 1 passes.
            If cww.htb(swj) > 1 Then sw = 1
        Next
        If CWt.Tr_sw <> 0 Then
            '       Btd = ((100 / Dd_yt) ^ (1 / 4)) * 100 / 100 = ((100 / 461.5) ^ (1 / 4)) * 100 / 100
            '                                                   = 0.67376 * 100 / 100     ' < = =
            '       Btp = ((100 * Pw_Yt) ^ (1 / 3)) * 100 / 100 = ((100 * 0.00709647) ^ (1 / 3)) * 100 / 100
            '                                                   = 0.92605 * 100 / 100     ' < = =
            '       Btn = 1    '初期設定
            '       Vcd = Fvcd * Btd * Btp * Btn * B * Dd / (γb[上限]／γb[下限]) = 0.287481 * 0.67376 * 0.92605 * 1 * 100 * 461.5 / 1 
            '             = 82497 / 10 = 8249 
            '       HTa = γb * Md / Vcd = 1.2 * 65 / 8249 = 0.0094

            cww.Vcd_t = Marume.rnd455(cww.btd * cww.btp * cww.btn * cww.fvcd(0) * cww.bb * cww.dd / 10, 3)
            ' Transition shear uses CWt.sd_t with both factors at 1 and the same btd and btp.
            cww.htb_t = 1 * CWt.sd_t / cww.Vcd_t
            If cww.htb_t > 1 Then sw = 1


        End If
        If CWL.sw_Eg(1) = 1 Then
            Cal_CWL_Gnk_Kei_G_Sa = 0
        Else
            Cal_CWL_Gnk_Kei_G_Sa = sw
        End If

    End Function
    '   ●ひび割れに対する照査
    Public Function Cal_CWL_Gnk_Kei_G_Mb(ByRef cww As CWL_Gnk_Data) As Integer
        ' Crack width check under the serviceability moment md(1, 0).
        Dim sw As Integer
        Dim Eg As Double
        Dim sgs0 As Double

        cww.nn = cww.Es / cww.Ec
        Eg = cww.nn * cww.pw
        ' k = sqrt(2 n p + (n p)^2) - n p with n = Es / Ec, and Eg is only a scratch value. For n
        ' p = 0.05, sqrt(0.1025) - 0.05 = 0.270.
        cww.kk = Marume.rnd455((2 * Eg + Eg * Eg) ^ 0.5 - Eg, 6)
        cww.jj = Marume.rnd455(1 - cww.kk / 3, 6)
        ' Steel stress M / (As j d), scaled by 1000 and rounded to three places.
        cww.se = Marume.rnd455(cww.md(1, 0) / cww.Ass / cww.jj / cww.dd * 1000, 3)
        cww.ef = CWL.Epf              ' 永久ひずみによる引張り鉄筋応力度σsf


        ' Eg is reused here as the width factor.
        If CWL.Hiro_keisan = 1 Then Eg = 1 Else Eg = 1.1
        ' Width = factor k1 k2 k3 (4 c + 0.7 (spacing - diameter)) times (steel strain + Epf). pt
        ' and tkd are divided by 10, and se / Es by 1000.
        cww.ww = Eg * cww.k1 * cww.k2 * cww.k3 * (4 * cww.da + 0.7 * (cww.pt / 10 - cww.tkd / 10)) * (cww.se / cww.Es / 1000 + cww.ef)
        cww.ww = Marume.rnd455(cww.ww, 6)
        cww.ks = CWL.Wlim
        cww.wl = cww.ks * cww.da


        If CWL.sw_Sg(0) = 1 Then
            Cal_CWL_Gnk_Kei_G_Mb = 0
        Else
            ' A width equal to the limit fails.
            If cww.ww < cww.wl Then
                Cal_CWL_Gnk_Kei_G_Mb = 0
            Else
                Cal_CWL_Gnk_Kei_G_Mb = 1
            End If
        End If
    End Function
    Public Function Cal_CWL_Gnk_Kei_G_Sb(ByRef cww As CWL_Gnk_Data) As Integer
        Dim sw As Integer = 0

        ' Uses fvcd(1) and gbb(1, 0) and rounds, then divides by 10 and rounds again. Seventy
        ' percent of the result is compared with sd(1, 0), which has no load factor.
        cww.Vcd(1, 0) = Marume.rnd455(cww.btd * cww.btp * cww.btn * cww.fvcd(1) * cww.bb * cww.dd / cww.gbb(1, 0), 3)
        cww.Vcd(1, 0) = Marume.rnd455(cww.Vcd(1, 0) / 10, 3)
        cww.Vcd7 = Marume.rnd455(cww.Vcd(1, 0) * 0.7, 3)
        cww.htd = cww.sd(1, 0) / cww.Vcd7
        If CWL.sw_Sg(1) = 1 Then
            Cal_CWL_Gnk_Kei_G_Sb = 0
        Else
            If cww.htd > 1 Then
                Cal_CWL_Gnk_Kei_G_Sb = 1
            Else
                Cal_CWL_Gnk_Kei_G_Sb = 0
            End If
        End If

    End Function
    ''' <summary>
    ''' Chloride check: concentration at depth dcw after time nen is m_dGcl C0 (1 - erf(x / (2
    ''' sqrt(D t)))). The factored value is compared with Clim.
    ''' </summary>
    Public Function Cal_CWL_Gnk_Kei_NaCl(ByRef cww As CWL_Gnk_Data) As Integer

        Dim dalow As Double

        Dim c As Double
        ' When disabled, returns at once, so Ddd, Cdd, htc and Cnn keep the values they already
        ' held.
        If CWL.sw_Sg(2) = 1 Then
            Cal_CWL_Gnk_Kei_NaCl = 0
            Exit Function
        End If
        If CWL.sw_Ckval = 0 Then
            ' c is a log10 diffusion coefficient, formed from a quadratic in W_C plus a fixed
            ' log10 term.
            c = 4.5 * CWL.W_C ^ 2 + 0.14 * CWL.W_C - 8.47 + Marume.Log10(31500000.0)
        Else
            c = 19.5 * CWL.W_C ^ 2 - 13.8 * CWL.W_C - 5.74 + Marume.Log10(31500000.0)
        End If

        ' Default coefficient gmc(1) Dk plus D0 scaled by dwl and (ww / wl)^2. A crack at half the
        ' limit adds a quarter of dwl times D0.
        cww.dwl = Marume.rnd455(3 * (cww.se / cww.Es / 1000 + cww.ef), 6)
        cww.Ddd = Marume.rnd455(cww.gmc(1) * CWL.Dk + cww.dwl * (cww.ww / cww.wl) ^ 2 * CWL.D0, 6)

        If CWL.sw_DDCAL <> 0 Then
            cww.Ddd = Marume.rnd455(10 ^ c, 6)
        End If
        ' Example: dcw 5, Ddd 0.25 and nen 100 give 5 / (2 sqrt 25) = 0.5. erf(0.5) is about
        ' 0.5205, so Cdd is 0.4795 of m_dGcl C0.
        dalow = CalTool.erf(cww.dcw / (2 * (cww.Ddd * CWL.nen) ^ 0.5))
        ' Writes the shared CWL field, which htc then uses.
        CWL.m_dGic = cww.gmi(1, 0)
        cww.Cdd = Marume.rnd455(CWL.m_dGcl * CWL.C0 * (1 - dalow), 6)
        cww.htc = CWL.m_dGic * cww.Cdd / CWL.Clim

        Dim nen As Double
        Dim cn As Double

        Dim swnen As Integer = 0


        ' Steps time by 0.1 up to nen and keeps the first time the concentration reaches Clim. A
        ' nen below 0.1 runs no step, so Cnn becomes nen.
        For nen = 0.1 To CWL.nen Step 0.1
            dalow = CalTool.erf(cww.dcw / (2 * (cww.Ddd * nen) ^ 0.5))
            cn = CWL.m_dGcl * CWL.C0 * (1 - dalow)
            If swnen = 0 And cn >= CWL.Clim Then
                swnen = 1
                cww.Cnn = nen
            End If
        Next

        If swnen = 0 Then cww.Cnn = CWL.nen

        ' With sw_CLCAL not 0 the check never fails; a ratio of exactly 1 passes.
        If CWL.sw_CLCAL = 0 Then
            If cww.htc > 1 Then
                Cal_CWL_Gnk_Kei_NaCl = 1
                Exit Function
            End If
        End If
        Cal_CWL_Gnk_Kei_NaCl = 0

    End Function

    ''' <summary>
    ''' Fatigue check of one face for concrete compression, steel stress range and shear. Each part
    ''' converts element cycles to equivalent cycles at the largest stress, sums them and turns the
    ''' sum into a fatigue strength. cw1 and cw2 are only read; cw2 supplies just its Ass.
    ''' </summary>
    Public Sub Cal_CWL_GKH_Kei(ByRef gkh As CWL_GKH_Data, ByVal cw1 As CWL_Gnk_Data, ByVal cw2 As CWL_Gnk_Data)

        Dim ng As Integer
        Dim N As Integer
        Dim Eg As Double

        ' da takes cw1.dd as the depth, and db takes cw1.db as the depth to the second layer.
        gkh.ll = cw1.ll
        gkh.Asa = cw1.Ass
        gkh.Asb = cw2.Ass
        gkh.da = cw1.dd
        gkh.db = cw1.db
        gkh.bb = cw1.bb
        gkh.nn = cw1.nn
        gkh.pwa = Marume.rnd455(gkh.Asa / gkh.bb / gkh.da, 6)
        gkh.pwb = Marume.rnd455(gkh.Asb / gkh.bb / gkh.da, 6)
        ' Two-layer neutral axis ratio k = sqrt(n^2 (pa + pb)^2 + 2 n (pa + pb d' / d)) - n (pa +
        ' pb), rounded to three places. nn comes from cw1, which G_Mb set.
        gkh.kk = Marume.rnd455(((gkh.nn * gkh.nn * (gkh.pwa + gkh.pwb) ^ 2 + 2 * gkh.nn * (gkh.pwa + gkh.pwb * gkh.db / gkh.da)) ^ 0.5 - gkh.nn * (gkh.pwa + gkh.pwb)), 3)

        ''要素が全部集ってから計算子
        For ng = 0 To gkh.ng - 1

            ' For column 0, sgs1 uses the formula for the bar at da, -n σc (1 - k) / k, and sgs2
            ' uses the one for db. Column 1 swaps them.
            For N = 0 To 1
                '      Mgc = gmc * Md
                '       σc = 2 * Mgc / kk / jj / B / da / da
                gkh.sgc1(ng, N) = Marume.rnd455(gkh.mdg(ng, N) / gkh.bb / gkh.da / gkh.da * 1 / (gkh.kk / 2 * (1 - gkh.kk / 3) + gkh.nn * gkh.pwb / gkh.kk * (gkh.kk - gkh.db / gkh.da) * (1 - gkh.db / gkh.da)) * 1000, 3)
                gkh.sgc1(ng, N) = Math.Abs(gkh.sgc1(ng, N))
                ' sgc2, 75 percent of sgc1, is the stress the concrete fatigue sums use.
                gkh.sgc2(ng, N) = Marume.rnd455(0.75 * gkh.sgc1(ng, N), 3)
                If N = 0 Then
                    gkh.sgs1(ng, N) = -gkh.nn * gkh.sgc1(ng, N) * (1 - gkh.kk) / gkh.kk
                Else
                    gkh.sgs1(ng, N) = gkh.nn * gkh.sgc1(ng, N) * (1 - gkh.db / gkh.kk / gkh.da)
                End If
                gkh.sgs1(ng, N) = Marume.rnd455(gkh.sgs1(ng, N), 3)
                If N = 0 Then
                    gkh.sgs2(ng, N) = gkh.nn * gkh.sgc1(ng, N) * (1 - gkh.db / gkh.kk / gkh.da)
                Else
                    gkh.sgs2(ng, N) = -gkh.nn * gkh.sgc1(ng, N) * (1 - gkh.kk) / gkh.kk
                End If
                gkh.sgs2(ng, N) = Marume.rnd455(gkh.sgs2(ng, N), 3)

            Next

        Next


        '　　　σcrd = max{σcri}　　　  i>=0
        gkh.sgrd(0, 0) = 0 : gkh.sgrd(0, 1) = 0
        ' Largest sgc2 per column. The strict < keeps the first element on ties.
        For ng = 0 To gkh.ng - 1
            For N = 0 To 1      ' 上　N=0 下  n=1
                gkh.sgcri(ng, N) = gkh.sgc2(ng, N)
                If gkh.sgrd(0, N) < gkh.sgcri(ng, N) Then
                    gkh.sgrd(0, N) = gkh.sgcri(ng, N)
                    gkh.sgrdn(0, N) = ng
                End If
            Next
        Next

        '       Δσsd　=　|σsi1 - σsi2|  を使う i > 0
        gkh.sgrd(1, 0) = 0 : gkh.sgrd(1, 1) = 0
        ' Steel range per element: column 0 is the difference of sgs1 between the two mdg columns,
        ' column 1 the same for sgs2.
        For ng = 0 To gkh.ng - 1
            For N = 0 To 1      ' 上　N=0 下  n=1
                If N = 0 Then
                    gkh.sgsri(ng, N) = Math.Abs(gkh.sgs1(ng, 0) - gkh.sgs1(ng, 1))
                Else
                    gkh.sgsri(ng, N) = Math.Abs(gkh.sgs2(ng, 0) - gkh.sgs2(ng, 1))
                End If
                If gkh.sgrd(1, N) < gkh.sgsri(ng, N) Then
                    gkh.sgrd(1, N) = gkh.sgsri(ng, N)
                    gkh.sgrdn(1, N) = ng
                End If
            Next
        Next


        ' Fixed constants k1 0.85 and ka 10, with a permanent stress of 0.
        gkh.k1 = 0.85
        gkh.ka = 10
        gkh.sgcp = 0
        gkh.znic(0) = 0 : gkh.znic(1) = 0
        For ng = 0 To gkh.ng - 1
            For N = 0 To 1      ' 上　N=0 下  n=1


                ' Life N = 10^(ka (1 - σ / (k1 fcd))). With fcd 30 and σ 12.75, the exponent is 10
                ' - 5 = 5, so N = 100,000.
                Eg = gkh.ka - gkh.ka * gkh.sgcri(ng, N) / (gkh.k1 * (gkh.fcd - gkh.sgcp))


                gkh.nica(ng, N) = 10 ^ Eg
                ' Elements with a life above 2,000,000 cycles are left out of the sum.
                If gkh.nica(ng, N) > 2000000.0# Then
                    gkh.nicj(ng, N) = 0
                Else
                    gkh.nicj(ng, N) = 1
                End If

                ' Converts ni to equivalent cycles at the column maximum. sgcri never exceeds that
                ' maximum, so the exponent is at most 0 and nicb is at most ni.
                Eg = gkh.ka / (gkh.k1 * gkh.fcd * (1 - gkh.sgcp / gkh.fcd)) * (gkh.sgcri(ng, N) - gkh.sgrd(0, N))
                gkh.nicb(ng, N) = gkh.ni(ng) * 10 ^ Eg

                If gkh.nicj(ng, N) = 1 Then
                    gkh.znic(N) = gkh.znic(N) + gkh.nicb(ng, N)
                End If
            Next

        Next
        For N = 0 To 1
            ' With no counted cycles, fcrd and jdc are not written and keep earlier values.
            If gkh.znic(N) <= 0 Then
            Else
                ' Strength k1 fcd (1 - log10(sum) / ka). jdc divides the factored largest stress
                ' by fcrd / gmb.
                gkh.fcrd(N) = Marume.rnd455(gkh.k1 * gkh.fcd * (1 - gkh.sgcp / gkh.fcd) * (1 - Marume.Log10(gkh.znic(N)) / gkh.ka), 3)
                gkh.jdc(N) = gkh.gmi * gkh.sgrd(0, N) / (gkh.fcrd(N) / gkh.gmb)
            End If
        Next

        '       疲労破壊
        gkh.fai = cw1.tkd
        gkh.k0 = 1
        gkh.kb = 0.12

        ' alf = 0.81 - 0.003 times cw1.tkd, rounded to three places, so 16 gives 0.762.
        gkh.alf = Marume.rnd455(gkh.k0 * (0.81 - 0.003 * gkh.fai), 3)
        gkh.sgsp = 0

        gkh.znis(0) = 0 : gkh.znis(1) = 0
        For ng = 0 To gkh.ng - 1
            For N = 0 To 1      ' 上　N=0 下  n=1

                ' Life (190 10^alf / range / gms)^(1/kb) with kb 0.12. A zero range makes this
                ' infinite, which exceeds 2,000,000 and is excluded.
                Eg = 190 * 10 ^ gkh.alf / gkh.sgsri(ng, N) * (1 - gkh.sgsp / gkh.fud) / gkh.gms
                gkh.nisa(ng, N) = Eg ^ (1 / gkh.kb)
                If gkh.nisa(ng, N) > 2000000.0# Then
                    gkh.nisj(ng, N) = 0
                Else
                    gkh.nisj(ng, N) = 1
                End If

                ' Equivalent cycles at the largest range: ni (range / largest range)^(1/kb).
                Eg = gkh.sgsri(ng, N) / gkh.sgrd(1, N)
                gkh.nisb(ng, N) = gkh.ni(ng) * Eg ^ (1 / gkh.kb)

                If gkh.nisj(ng, N) = 1 Then
                    gkh.znis(N) = gkh.znis(N) + gkh.nisb(ng, N)
                End If
            Next

        Next

        For N = 0 To 1
            If gkh.znis(N) <= 0 Then
            Else
                ' Strength 190 10^alf / sum^kb / gms. jds divides gmi times the largest range by
                ' fsrd / gmb.
                gkh.fsrd(N) = Marume.rnd455(190 * 10 ^ gkh.alf / gkh.znis(N) ^ gkh.kb * (1 - gkh.sgsp / gkh.fud) / gkh.gms, 3)
                gkh.jds(N) = gkh.gmi * gkh.sgrd(1, N) / (gkh.fsrd(N) / gkh.gmb)
            End If
        Next


        ' fvcd = 0.2 fcd^(1/3), so fcd 27 gives 0.6. vcd multiplies it by btd, btp (from da and
        ' pwa), bb and da, then divides by gmbs and 10.
        gkh.fvcd = Marume.rnd455(0.2 * gkh.fcd ^ (1 / 3), 3)
        gkh.btd = Marume.rnd455((100 / gkh.da) ^ (1 / 4), 3)
        gkh.btp = Marume.rnd455((100 * gkh.pwa) ^ (1 / 3), 3)
        gkh.btn = 1
        gkh.vcd = Marume.rnd455(gkh.btd * gkh.btp * gkh.btn * gkh.fvcd * gkh.bb * gkh.da / gkh.gmbs / 10, 3)

        For ng = 0 To gkh.ng - 1
            For N = 0 To 1      ' 上　N=0 下  n=1
                ' Absolute shear per element; vrd collects the column maximum and vrdn its
                ' element.
                gkh.vri(ng, N) = Math.Abs(gkh.sdg(ng, N))
                If gkh.vrd(N) < gkh.vri(ng, N) Then
                    gkh.vrd(N) = gkh.vri(ng, N)
                    gkh.vrdn(N) = ng
                End If

            Next
        Next

        gkh.zniv(0) = 0 : gkh.zniv(1) = 0
        For ng = 0 To gkh.ng - 1
            For N = 0 To 1      ' 上　N=0 下  n=1

                ' Life 10^(11 (1 - v / vcd)). It exceeds 2,000,000, dropping out of the sum, when
                ' v / vcd is below about 0.427.
                Eg = 11 * (1 - gkh.vri(ng, N) / gkh.vcd)
                gkh.niva(ng, N) = 10 ^ Eg

                If gkh.niva(ng, N) > 2000000.0# Then
                    gkh.nivj(ng, N) = 0
                Else
                    gkh.nivj(ng, N) = 1
                End If

                ' Equivalent cycles at vrd, at most ni when v does not exceed vrd.
                Eg = 11 / (1 * gkh.vcd) * (gkh.vri(ng, N) - gkh.vrd(N))
                gkh.nivb(ng, N) = gkh.ni(ng) * 10 ^ Eg

                If gkh.nivj(ng, N) = 1 Then
                    gkh.zniv(N) = gkh.zniv(N) + gkh.nivb(ng, N)
                End If
            Next

        Next
        For N = 0 To 1
            If gkh.zniv(N) <= 0 Then
            Else
                ' Strength vcd (1 - vpd / vcd)(1 - log10(sum) / 11). jdv divides gmi vrd by vrcd /
                ' gmbs.
                gkh.vrcd(N) = Marume.rnd455(gkh.vcd * (1 - gkh.vpd / gkh.vcd) * (1 - Marume.Log10(gkh.zniv(N)) / 11), 3)
                gkh.jdv(N) = gkh.gmi * gkh.vrd(N) / (gkh.vrcd(N) / gkh.gmbs)
            End If
        Next

    End Sub

End Module
