'   共通データ（設計データ Eltenia と大域変数）
Public Module Include

    '   配列の上限（添字の最大値）
    Public Const KUI_MAX As Integer = 2     ' 杭列 0..2 (k_n <= 3)
    ''' <summary>
    ''' CMB_MAX is an upper index, not a count. The first dimension of gpw therefore has 16 rows,
    ''' one for each Cmb_wv value from 0 to 15.
    ''' </summary>
    Public Const CMB_MAX As Integer = 15    ' 荷重ケース番号 Cmb_wv = 0..15
    Public Const JTN_MAX As Integer = 9     ' 充填区間 10 行
    Public Const GNM_MAX As Integer = 20    ' 疲労の波 21 行
    Public Const BLG_MAX As Integer = 19    ' 固有周期のケース
    Public Const FSK_MAX As Integer = 19    ' 腐食区間 (6 以上必要)
    Public Const JIB_MAX As Integer = 19    ' 土層
    Public Const JBK_MAX As Integer = 49    ' 上部工の外形点
    Public Const KJU_MAX As Integer = 19    ' 等変分布荷重の行
    Public Const PD_MAX As Integer = 19     ' 任意点の断面力
    ''' <summary>
    ''' Cmb_n is declared with this bound at module level, so it holds 20 elements (0 to 19) from
    ''' the start without any ReDim.
    ''' </summary>
    Public Const CMB_N_MAX As Integer = 19  ' Cmb_n の上限

    Public Const SYS_VER_NUM As Integer = 2110  ' ファイル 1 行目に書くデータ版
    Public DATA_VER As Integer                  ' 読込データの版 (2110 未満は SI_Conv で換算)

    ''' <summary>
    ''' Both are structures full of arrays. A plain assignment between them would copy only the
    ''' array references, so both would share the same arrays. Eltenia_Data.Copy gives them separate
    ''' arrays.
    ''' </summary>
    Public Eltenia, CWs As Eltenia_Data         ' 設計データ / 最後に保存した内容
    Public cBlg As EltBlg, cSpc As EltSpc       ' 固有周期画面の作業用
    Public ErMsgMoji, ErMsgTitl As String
    Public ErNumber, ErrIndex As Integer
    Public ELTENIA_PATH, ELTENIA_FPATH, ELTENIA_FTitle, ELTENIA_SPath, ELTENIA_STTLE As String
    Public ELTENIA_SW(3) As Integer
    ''' <summary>
    ''' These are declared without bounds, so each stays Nothing until it is sized with ReDim.
    ''' </summary>
    Public n_wv As Integer, Cmb_wv(), nami_no(), n_yt_sw() As Integer  ' 波圧ケース一覧 (Set_Hko_WPow)
    Public Cmb_n(CMB_N_MAX) As Integer
    Public SelPtnB, Kui_Index, sw_CK_Jtn As Integer
    Public N_twip, N_pixel As Single
    Public Hko_Flg As String
    Public MD_TXT_SEL_FLG As Boolean

    '   ShellExecute の代用：既定のアプリで開く（成功で 33 以上, 失敗で 0）
    Public Function ShellExecute(ByVal hwnd As IntPtr, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As IntPtr
        ' Mirrors the Win32 ShellExecute return convention, where a value above 32 means success,
        ' so callers written for the API keep working. hwnd and nShowCmd are not used.
        Try
            If Not lpFile Like "*://*" Then lpFile = lpFile.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
            ' UseShellExecute lets the OS pick the default application for the file or URL. A
            ' Nothing parameter or operation becomes "", and an empty Verb means the default
            ' action.
            Dim si As New ProcessStartInfo(lpFile, If(lpParameters, "")) With {.UseShellExecute = True, .Verb = If(lpOperation, "")}
            ' In VB a Nothing string compares equal to "", so both Nothing and "" leave the
            ' working directory unset.
            If lpDirectory <> "" Then si.WorkingDirectory = lpDirectory
            Process.Start(si)
            ' 42 is simply a value above 32 and carries no process handle.
            Return New IntPtr(42)
        Catch ex As Exception
            ' Any failure to start, such as a missing file or no associated application, returns
            ' zero. Callers read zero as failure under the same convention.
            Return IntPtr.Zero
        End Try
    End Function

    Public Function GetDesktopWindow() As IntPtr
        ' No desktop window handle is available, so every caller gets IntPtr.Zero.
        Return IntPtr.Zero
    End Function

    '   ChDrive の代用：ドライブ名の無いパス (Linux) ではドライブ移動は不要
    Public Sub ChDrive(ByVal Drive As String)
        ' Only a string that starts with a letter and a colon, such as "D:\work", reaches
        ' FileSystem.ChDrive. "/home/user" or "" does nothing.
        If Drive Like "[A-Za-z]:*" Then FileSystem.ChDrive(Drive)
    End Sub

    '   構造体・配列の深いコピー（文字列・クラスは共有）
    Friend Function DeepCopy(ByVal o As Object) As Object
        ' A field holding Nothing, such as an array that was never allocated, stays Nothing in the
        ' copy.
        If o Is Nothing Then Return Nothing
        Dim t As Type = o.GetType()
        If t.IsArray Then
            ' Array.Clone is shallow: it copies the element values. That is already a full copy
            ' when the elements are primitives or enums, while strings and class objects stay
            ' shared.
            Dim a As Array = DirectCast(o, Array).Clone()
            Dim et As Type = t.GetElementType()
            ' Structure elements are copied again because each one may hold arrays of its own that
            ' Clone would leave shared.
            If et.IsValueType AndAlso Not et.IsPrimitive AndAlso Not et.IsEnum Then
                For n As Integer = 0 To a.Length - 1
                    ' Turns the flat counter n into one index per dimension, with the last
                    ' dimension varying fastest. For a 2×3 array, n = 4 gives ix(1) = 4 Mod 3 = 1
                    ' and r = 1, then ix(0) = 1 Mod 2 = 1, which is element (1,1). This lets a
                    ' single loop cover an array of any rank.
                    Dim ix(a.Rank - 1) As Integer, r As Integer = n
                    For d As Integer = a.Rank - 1 To 0 Step -1
                        ix(d) = r Mod a.GetLength(d) : r \= a.GetLength(d)
                    Next
                    a.SetValue(DeepCopy(a.GetValue(ix)), ix)
                Next
            End If
            Return a
        End If
        ' Strings, other reference types, primitives and enums are returned as they are. Only
        ' non-primitive structures go on to the field loop.
        If Not t.IsValueType OrElse t.IsPrimitive OrElse t.IsEnum Then Return o
        ' o is already the box created when the structure was passed as Object. Holding it as
        ' ValueType keeps that same box, so FieldInfo.SetValue writes into it. On an unboxed
        ' local, reflection would change only a temporary copy.
        Dim v As ValueType = o                      ' 構造体の箱（呼出側のコピー）をそのまま書き換える
        ' NonPublic is included so fields that are not public are copied too. Each field is copied
        ' recursively, which separates nested structures and their arrays at every level.
        For Each f In t.GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
            f.SetValue(v, DeepCopy(f.GetValue(v)))
        Next
        ' The box returned here holds the copied fields; callers unbox it by assigning it to a
        ' variable of the structure type.
        Return v
    End Function

    '   構造体の Init は配列を確保する。スカラーは親が New で 0 にする（Fushoku_New, kui_sunpou, EltBlg, EltSpc は Init でも 0 にする）

    '   基本条件（設計条件・形状・潮位）
    Public Structure EltKjk
        Dim gmn, wnm As String                      ' 業務名称, 任意潮位名称
        Dim bsw, ssw, Kei_sw, sw_Cwl, k_n, khat_sw, jrt_chang, jkt, sw_Hky As Integer
        Dim kkn_sw, Fix_Pin_Sw, Cw_jiku_Sw As Integer
        Dim Chinka, ork, fyk, fuk As Double
        Dim lv(), wtl(), kyh() As Double            ' (4), (3), (1)
        Dim Ksw() As Integer                        ' (3) 潮位ごと
        Public Sub Init()
            ' Upper bounds 4, 3, 1 and 3 give lv five entries, wtl four, kyh two and Ksw four.
            ReDim lv(4), wtl(3), kyh(1), Ksw(3)
        End Sub
    End Structure

    '   波条件（配列は潮位 0..3）
    Public Structure EltNjk
        Dim kij, swa, swb, yat As Integer
        Dim ram0, ram1, ram2 As Double
        Dim sw1(), sw2(), sw3(), sw4() As Integer
        Dim hd(), hy(), tt(), ll(), bt(), hb() As Double
        Public Sub Init()
            ReDim sw1(3), sw2(3), sw3(3), sw4(3), hd(3), hy(3), tt(3), ll(3), bt(3), hb(3)
        End Sub
    End Structure

    '   その他外力 gai(0)=波圧作用時, gai(1)=地震時
    Public Structure EltGai
        Dim sw_v, sw_h As Integer
        Dim NM(,) As String                         ' (3, 1)
        Dim vv(,), xx(,), hh(,), yy(,) As Double    ' (3, 1)
        Dim ny_sw(), nt_sw() As Double              ' (3)
        Dim sw(,) As Integer                        ' (3, 1) ファイルには書かない
        Public Sub Init()
            ' sw is allocated with the same (3, 1) shape as the other arrays, so code can index it
            ' the same way even though it is not stored in the file.
            ReDim NM(3, 1), vv(3, 1), xx(3, 1), hh(3, 1), yy(3, 1), ny_sw(3), nt_sw(3), sw(3, 1)
        End Sub
    End Structure

    '   設計震度
    Public Structure EltSnd
        Dim sw_snd As Integer
        Dim khData As Double
        Dim ksu() As Double                         ' (2)
        Public Sub Init()
            ReDim ksu(2)
        End Sub
    End Structure

    '   打設条件（配列は杭列ごと）
    Public Structure EltKuk
        Dim Bane, sw_Kv, dsw, max_masatsu, nk_tp As Integer
        Dim u_n1(), u_n2(), u_a1(), nk_kr(), nk_kn(), nk_n1(), nk_n2(), nk_qu(), ng_it(), ng_nn() As Double
        Public Sub Init()
            ' Every per-pile-row array gets KUI_MAX + 1 = 3 entries, so indexes 0 to 2 match pile
            ' rows 1 to 3.
            ReDim u_n1(KUI_MAX), u_n2(KUI_MAX), u_a1(KUI_MAX), nk_kr(KUI_MAX), nk_kn(KUI_MAX)
            ReDim nk_n1(KUI_MAX), nk_n2(KUI_MAX), nk_qu(KUI_MAX), ng_it(KUI_MAX), ng_nn(KUI_MAX)
        End Sub
    End Structure

    '   腐食速度（標高の高い順）
    Public Structure Fushoku_New
        Dim np As Integer
        Dim StLv(), Dval() As Double                ' (FSK_MAX)
        Dim Bsyk() As Integer                       ' (FSK_MAX)
        Public Sub Init()
            np = 0
            ReDim StLv(FSK_MAX), Dval(FSK_MAX), Bsyk(FSK_MAX)
        End Sub
    End Structure

    '   旧形式の腐食区分・電気防食
    Public Structure EltFsk
        Dim bgh, dbk, dbn, nen As Double
        Dim csw As Integer
        Dim fsk() As Double                         ' (4)
        Public Sub Init()
            ReDim fsk(4)
        End Sub
    End Structure

    '   上部工（yy は lv(1) からの相対値）
    Public Structure EltJbk
        Dim np As Integer
        Dim xx(), yy(), gm() As Double              ' (JBK_MAX), (JBK_MAX), (1)
        Public Sub Init()
            ReDim xx(JBK_MAX), yy(JBK_MAX), gm(1)
        End Sub
    End Structure

    '   カーテン版
    Public Structure EltCwl
        Dim tp, l_cw, Tr_sw, ly_cw, cl_kbr, sw_kbr, ccl, sw_TK_cwl As Integer
        Dim Lhds, B_Ritsu, Mr_Atsu, kGx, Lyds As Double
        Dim st_kbr(), sp(), gm(), pit(), kab(), yPit(), yKab() As Double   ' sp(6), 他 (1)
        Dim TK_cwl() As Integer                     ' (1)
        Public Sub Init()
            ' sp gets seven entries (0 to 6); every other array here gets two.
            ReDim st_kbr(1), sp(6), gm(1), pit(1), kab(1), yPit(1), yKab(1), TK_cwl(1)
        End Sub
    End Structure

    '   コンクリート設計基準強度 (上部工, カーテン版)
    Public Structure EltCkd
        Dim kkd() As Double                         ' (1)
        Public Sub Init()
            ReDim kkd(1)
        End Sub
    End Structure

    '   鋼管杭カタログ（Read_KKui_Data が確保）
    Public Structure EltKtKui
        Dim Kuikei As Double
        Dim ns As Integer
        Dim Atsu(), A(), Im(), Z(), r() As Double
    End Structure

    '   Ｈ形鋼カタログ（Read_H_ko_Data が確保）
    Public Structure EltHkKui
        Dim Sers As String
        Dim ns As Integer
        Dim H(), B(), t1(), t2(), A(), Ix(), Iy(), zx(), zy() As Double
    End Structure

    '   鋼管杭・矢板・Ｈ鋼寸法（配列は杭列ごと）
    Public Structure kui_sunpou
        Dim knk As Double
        Dim CutSw As Integer
        Dim tp(), tp2(), ktlog(), y_sw(), Lib_vl(), Lib_Nm(), sHk(), kr(), kr1(), kr2(), kou(), Jtn_N(), sw_Jtn() As Integer
        Dim Teigen(), sTeign(), sTegn2(), Kuihon(), sa(), y_kk(), sb(), sc(), sg(), sd(), se(), sf(), ta(), tb(), tl() As Double
        Dim sh(), si(), TKN_hi(), YK_Tks(), SDN_As(), Lib_Pt(), Lib_Hb(), Lib_At(), H(), B(), t1(), t2(), m_dEjt(), J_Jiju() As Double
        Dim JtnHyoko(,) As Double                   ' (KUI_MAX, JTN_MAX) 充填区間の標高
        Dim Jtn_Hnti(,) As Integer                  ' (KUI_MAX, JTN_MAX)
        Dim Kt_Num, Hk_Num As Integer               ' カタログ (Init では消さない)
        Dim Kt_Kui() As EltKtKui
        Dim Hk_Kui() As EltHkKui
        Public Sub Init()
            ' knk and CutSw are zeroed here. Kt_Num, Hk_Num, Kt_Kui and Hk_Kui are left alone, so
            ' catalogs loaded earlier survive a reset of the design data.
            knk = 0 : CutSw = 0
            ReDim tp(KUI_MAX), tp2(KUI_MAX), ktlog(KUI_MAX), y_sw(KUI_MAX), Lib_vl(KUI_MAX), Lib_Nm(KUI_MAX), sHk(KUI_MAX)
            ReDim kr(KUI_MAX), kr1(KUI_MAX), kr2(KUI_MAX), kou(KUI_MAX), Jtn_N(KUI_MAX), sw_Jtn(KUI_MAX)
            ReDim Teigen(KUI_MAX), sTeign(KUI_MAX), sTegn2(KUI_MAX), Kuihon(KUI_MAX), sa(KUI_MAX), y_kk(KUI_MAX), sb(KUI_MAX)
            ReDim sc(KUI_MAX), sg(KUI_MAX), sd(KUI_MAX), se(KUI_MAX), sf(KUI_MAX), ta(KUI_MAX), tb(KUI_MAX), tl(KUI_MAX)
            ReDim sh(KUI_MAX), si(KUI_MAX), TKN_hi(KUI_MAX), YK_Tks(KUI_MAX), SDN_As(KUI_MAX), Lib_Pt(KUI_MAX), Lib_Hb(KUI_MAX)
            ReDim Lib_At(KUI_MAX), H(KUI_MAX), B(KUI_MAX), t1(KUI_MAX), t2(KUI_MAX), m_dEjt(KUI_MAX), J_Jiju(KUI_MAX)
            ' Both tables are 3 × 10: one row per pile row, one column per fill section.
            ReDim JtnHyoko(KUI_MAX, JTN_MAX), Jtn_Hnti(KUI_MAX, JTN_MAX)
        End Sub
    End Structure

    '   計算条件
    Public Structure EltCal
        Dim ssw, ZktlSw, sw_Cskd, sw_Jbk_G, cal_ork, nre_sw, nk_sw As Integer
        Dim jg_Cskd As Double
        Dim Xb_nre(), Kgb() As Double               ' (1), (3)
        Dim kuijsw(), Ksw() As Integer              ' (1), (3)
        Public Sub Init()
            ReDim Xb_nre(1), Kgb(3), kuijsw(1), Ksw(3)
        End Sub
    End Structure

    '   補強・補修（配列は杭列ごと; TKDan..Slt_B は (1)）
    Public Structure EltHky
        Dim sw_C_Kei As Integer
        Dim Std_Kyd As Double
        Dim Hky(), TK_Num(), Kei(), Kzi() As Integer
        Dim m_dEss(), H_Jiju(), Atsu_C(), YkKb(), Std_j(), Std_h(), W_C(), Atsu_S(), Yst_nd(), YstTgn() As Double
        Dim Hyoko(,) As Double                      ' (KUI_MAX, 1) 上端, 下端
        Dim TKDan(), TKHon(), Slt_N() As Integer
        Dim Tb_Up(), Tb_Dw(), Slt_L(), Slt_B() As Double
        Public Sub Init()
            ReDim Hky(KUI_MAX), TK_Num(KUI_MAX), Kei(KUI_MAX), Kzi(KUI_MAX), m_dEss(KUI_MAX), H_Jiju(KUI_MAX), Atsu_C(KUI_MAX)
            ReDim YkKb(KUI_MAX), Std_j(KUI_MAX), Std_h(KUI_MAX), W_C(KUI_MAX), Atsu_S(KUI_MAX), Yst_nd(KUI_MAX), YstTgn(KUI_MAX)
            ReDim Hyoko(KUI_MAX, 1), TKDan(1), TKHon(1), Slt_N(1), Tb_Up(1), Tb_Dw(1), Slt_L(1), Slt_B(1)
        End Sub
    End Structure

    '   土質常数
    Public Structure EltDos
        Dim Kcs, N_a, N_z, Nas, Nzs, qu_Bunbo As Double
        Dim sw_Nmm As Integer
        Dim Dalph() As Double                       ' (1)
        Dim cs_sw() As Integer                      ' (1)
        Public Sub Init()
            ReDim Dalph(1), cs_sw(1)
        End Sub
    End Structure

    '   杭列ごとの土層
    Public Structure EltJib
        Dim ns As Integer
        Dim cokjn As Double
        Dim hh(), c0(), kk(), nn(), kh(), ee() As Double   ' (JIB_MAX) hh は上から順
        Dim fsw(), Ksw() As Integer                 ' (JIB_MAX)
        Public Sub Init()
            ReDim hh(JIB_MAX), c0(JIB_MAX), kk(JIB_MAX), nn(JIB_MAX), kh(JIB_MAX), ee(JIB_MAX), fsw(JIB_MAX), Ksw(JIB_MAX)
        End Sub
    End Structure

    '   部分係数・材料係数
    Public Structure EltAzk
        Dim Ga_s, Gb_s, Gc_s As Double
        Dim Gmc(), Gms() As Double                  ' (2)
        Dim Gfa(,), Gfb(,), Gfc(,), Gfd(,), Gfe(,), Gba(,), Gbb(,), Gia(,) As Double   ' (2, 1)
        Public Sub Init()
            ReDim Gmc(2), Gms(2), Gfa(2, 1), Gfb(2, 1), Gfc(2, 1), Gfd(2, 1), Gfe(2, 1), Gba(2, 1), Gbb(2, 1), Gia(2, 1)
        End Sub
    End Structure

    '   疲労の波
    Public Structure EltGnm
        Dim Wl, ram0, ram1, ram2 As Double
        Dim np As Integer
        Dim hd(), hy(), tt(), ll(), bt(), hb(), ni() As Double   ' (GNM_MAX)
        Dim sw4(), sw1() As Integer                 ' (GNM_MAX)
        Public Sub Init()
            ReDim hd(GNM_MAX), hy(GNM_MAX), tt(GNM_MAX), ll(GNM_MAX), bt(GNM_MAX), hb(GNM_MAX), ni(GNM_MAX), sw4(GNM_MAX), sw1(GNM_MAX)
        End Sub
    End Structure

    '   限界状態の検討（波 4 行を含む）
    Public Structure EltGns
        Dim sw5, SW_CAL, SW_DDCAL, SW_Ckval, SW_DKCAL As Integer
        Dim EpF, Wlim, TKsg, mdK2, W_C, Ganmacb, Betae, Ganmae, Cb_C, Cbr_Ck As Double
        Dim Ganmacl, Ganmasp, Clim, C0, Dk, D0, Kk_a As Double
        Dim hd(), hy(), tt(), ll(), bt(), hb() As Double   ' (3)
        Dim sw4(), sw1() As Integer                 ' (3)
        Dim sw_sg(), sw_eg(), sw_hg() As Integer    ' (2), (1), (1)
        Public Sub Init()
            ReDim hd(3), hy(3), tt(3), ll(3), bt(3), hb(3), sw4(3), sw1(3), sw_sg(2), sw_eg(1), sw_hg(1)
        End Sub
    End Structure

    '   等変分布荷重
    Public Structure EltKju
        Dim ns As Integer
        Dim ci(), Qi(), cj(), Qj() As Double        ' (KJU_MAX) 上端標高・荷重, 下端標高・荷重
        Public Sub Init()
            ReDim ci(KJU_MAX), Qi(KJU_MAX), cj(KJU_MAX), Qj(KJU_MAX)
        End Sub
    End Structure

    Public Structure EltGpw
        Dim Kju As EltKju
        Public Sub Init()
            ' Kju is replaced with New before Init, so ns returns to 0 and the four arrays are
            ' reallocated.
            Kju = New EltKju : Kju.Init()
        End Sub
    End Structure

    '   矢板ばね等の係数 (BK(i).Gn(j), KK(i)): 各 (2)
    Public Structure EltBkGn
        Dim BeT(), Pft(), Gko(), Ako(), Mko(), Vko(), GKh(), AKh(), MKh(), VKh(), GPk(), APk(), MPk() As Double
        Dim VPk(), Gqk(), Gak(), GPs(), Gc0(), Gn0(), Gh1(), Gh2(), Ga1(), Ga2(), Ga3(), Ga4() As Double
        Public Sub Init()
            ReDim BeT(2), Pft(2), Gko(2), Ako(2), Mko(2), Vko(2), GKh(2), AKh(2), MKh(2), VKh(2), GPk(2), APk(2), MPk(2)
            ReDim VPk(2), Gqk(2), Gak(2), GPs(2), Gc0(2), Gn0(2), Gh1(2), Gh2(2), Ga1(2), Ga2(2), Ga3(2), Ga4(2)
        End Sub
    End Structure

    Public Structure EltBk
        Dim Gn() As EltBkGn                         ' (1)
        Public Sub Init()
            ' ReDim alone creates EltBkGn values whose arrays are Nothing. Each of the two entries
            ' must run Init before its arrays can be indexed.
            ReDim Gn(1) : Gn(0).Init() : Gn(1).Init()
        End Sub
    End Structure

    Public Structure EltMk
        Dim Gsc() As Double                         ' (2)
        Public Sub Init()
            ReDim Gsc(2)
        End Sub
    End Structure

    '   応答スペクトル・固有周期
    Public Structure EltBlg
        Dim Cal_sw, Cal_Sp, Cal_Fp, np, Cmb_Fpc As Integer
        Dim Gensui, Time_I, max_Ag, GalData, SndData As Double
        Dim DrtH(), jsnH(), mdKr(), mdWr(), mdTs() As Double   ' (BLG_MAX)
        Dim Njsn() As String                        ' (BLG_MAX) 地震時の名称
        Public Sub Init()
            ' Scalars are zeroed inside Init here, so calling Init without New still leaves no
            ' stale values from an earlier case.
            Cal_sw = 0 : Cal_Sp = 0 : Cal_Fp = 0 : np = 0 : Cmb_Fpc = 0
            Gensui = 0 : Time_I = 0 : max_Ag = 0 : GalData = 0 : SndData = 0
            ReDim DrtH(BLG_MAX), jsnH(BLG_MAX), mdKr(BLG_MAX), mdWr(BLG_MAX), mdTs(BLG_MAX), Njsn(BLG_MAX)
        End Sub
        '   src を深くコピーして自分に入れる
        Public Sub Copy(ByVal src As EltBlg)
            ' src arrives here boxed, so the deep copy shares no arrays with it. Assigning field
            ' by field then fills this instance in place. Afterwards, edits to this instance's
            ' arrays never reach src, and the reverse also holds.
            Dim c As EltBlg = DeepCopy(src)
            Cal_sw = c.Cal_sw : Cal_Sp = c.Cal_Sp : Cal_Fp = c.Cal_Fp : np = c.np : Cmb_Fpc = c.Cmb_Fpc
            Gensui = c.Gensui : Time_I = c.Time_I : max_Ag = c.max_Ag : GalData = c.GalData : SndData = c.SndData
            DrtH = c.DrtH : jsnH = c.jsnH : mdKr = c.mdKr : mdWr = c.mdWr : mdTs = c.mdTs : Njsn = c.Njsn
        End Sub
    End Structure

    Public Structure EltSpc
        Dim np As Integer
        Dim Tim(), Gal() As Double                  ' (PLMAX2)
        Public Sub Init()
            np = 0
            ReDim Tim(PLMAX2), Gal(PLMAX2)
        End Sub
        Public Sub Copy(ByVal src As EltSpc)
            ' Same pattern as EltBlg.Copy: after this, Tim and Gal belong to this instance alone.
            Dim c As EltSpc = DeepCopy(src)
            np = c.np : Tim = c.Tim : Gal = c.Gal
        End Sub
    End Structure

    '   任意点の断面力
    Public Structure EltPd
        Dim np As Integer
        Dim Dp() As Double                          ' (PD_MAX)
        Public Sub Init()
            ReDim Dp(PD_MAX)
        End Sub
    End Structure

    '   設計データ全体
    Public Structure Eltenia_Data
        Dim kjk As EltKjk
        Dim njk As EltNjk
        Dim gai() As EltGai                         ' (1)
        Dim snd As EltSnd
        Dim kuk As EltKuk
        ''' <summary>
        ''' Two sets of corrosion zones, each with one entry per pile row, giving 2 × 3 entries.
        ''' </summary>
        Dim Fsk2(,) As Fushoku_New                  ' (1, KUI_MAX)
        Dim fsk As EltFsk
        Dim jbk As EltJbk
        Dim cwl As EltCwl
        Dim ckd As EltCkd
        Dim kus As kui_sunpou
        Dim cal As EltCal
        Dim Hky As EltHky
        Dim Dos As EltDos
        Dim jib() As EltJib                         ' (KUI_MAX)
        Dim Azk As EltAzk
        Dim GNm As EltGnm
        Dim GNs As EltGns
        Dim gpw(,) As EltGpw                        ' (CMB_MAX, KUI_MAX) 1 番目の添字は Cmb_wv の値
        Dim BK() As EltBk                           ' (2)
        Dim KK() As EltBkGn                         ' (2)
        Dim MK() As EltMk                           ' (1)
        Dim blg As EltBlg
        Dim spc As EltSpc
        Dim pD() As EltPd                           ' (KUI_MAX)

        '   全項目を初期化（kus のカタログは残す）
        Public Sub Init()
            Dim i, k As Integer
            ' New is done before each Init so the structure's scalars are zeroed. Most of these
            ' Init methods only allocate arrays.
            kjk = New EltKjk : kjk.Init() : njk = New EltNjk : njk.Init() : snd = New EltSnd : snd.Init()
            kuk = New EltKuk : kuk.Init() : fsk = New EltFsk : fsk.Init() : jbk = New EltJbk : jbk.Init()
            cwl = New EltCwl : cwl.Init() : ckd = New EltCkd : ckd.Init() : cal = New EltCal : cal.Init()
            Hky = New EltHky : Hky.Init() : Dos = New EltDos : Dos.Init() : Azk = New EltAzk : Azk.Init()
            ' kus, blg and spc get no New. kus.Init clears its own scalars but keeps the catalogs,
            ' and blg.Init and spc.Init zero their scalars themselves.
            GNm = New EltGnm : GNm.Init() : GNs = New EltGns : GNs.Init() : kus.Init() : blg.Init() : spc.Init()
            ' After ReDim these arrays hold structures whose own arrays are still Nothing, so the
            ' loops below must call Init on every element.
            ReDim gai(1), Fsk2(1, KUI_MAX), jib(KUI_MAX), gpw(CMB_MAX, KUI_MAX), BK(2), KK(2), MK(1), pD(KUI_MAX)
            ' gai and MK both run 0 to 1, so one loop serves both. BK and KK both run 0 to 2 and
            ' share the next loop.
            For i = 0 To 1 : gai(i).Init() : MK(i).Init() : Next
            For i = 0 To 2 : BK(i).Init() : KK(i).Init() : Next
            For k = 0 To KUI_MAX
                jib(k).Init() : pD(k).Init() : Fsk2(0, k).Init() : Fsk2(1, k).Init()
                ' Each pair of load case number and pile row gets its own EltGpw, so gpw(i, k).Kju
                ' is allocated for all 16 × 3 combinations.
                For i = 0 To CMB_MAX : gpw(i, k).Init() : Next
            Next
        End Sub

        '   src を深くコピーして自分に入れる
        Public Sub Copy(ByVal src As Eltenia_Data)
            ' Copying the whole of src first means the nested structures, including the gpw grid,
            ' the jib layers and the kus catalogs, get arrays of their own. A plain field
            ' assignment would have left them shared with src.
            Dim c As Eltenia_Data = DeepCopy(src)
            ' The next lines assign all 25 fields, so none of them keeps data from before the
            ' copy.
            kjk = c.kjk : njk = c.njk : gai = c.gai : snd = c.snd : kuk = c.kuk : Fsk2 = c.Fsk2 : fsk = c.fsk
            jbk = c.jbk : cwl = c.cwl : ckd = c.ckd : kus = c.kus : cal = c.cal : Hky = c.Hky : Dos = c.Dos
            jib = c.jib : Azk = c.Azk : GNm = c.GNm : GNs = c.GNs : gpw = c.gpw : BK = c.BK : KK = c.KK
            MK = c.MK : blg = c.blg : spc = c.spc : pD = c.pD
        End Sub
    End Structure

End Module
