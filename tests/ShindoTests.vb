''' <summary>
''' 設計震度の算定画面 (frmShindo) を代わりの外部プログラム ERES_pir / wkbcal / wkbrlt と通して動かす。
''' 設計: 上部工 10 m × 3 m (24 kN/m3, 間隔 2 m), 鋼管杭 1 列 φ800×12 長さ 30 m, 土層 2 層 (N = 10, 30)。
''' </summary>
Public Class ShindoTests
    Implements IDisposable

    ''' <summary>
    ''' The frmShindo under test, set by Open from the default instance and cleared in Dispose.
    ''' </summary>
    Private F As frmShindo

    Private ReadOnly Property Main As frmMain
        Get
            Return Global.VELNONIA.My.MyProject.Forms.frmMain
        End Get
    End Property

    Public Sub New()
        ' xUnit creates a new ShindoTests for each test, so this setup and Dispose run around
        ' every test.
        Ui.StartAutoClose()
        Ui.CloseOwnForms = True
        ' The form is shown first because, as its comment says, it sets the folder and starts new
        ' data; design values written before it would be lost.
        Main.Show()                                                 ' ELTENIA_PATH と新規データ
        With Eltenia
            .kjk.k_n = 1 : .kjk.lv(0) = 5 : .kjk.lv(1) = 2 : .kjk.lv(2) = -5 : .kjk.lv(3) = -8 : .kjk.lv(4) = -10
            ' The outline runs x 0 to 10 and y 0 to 3, a 30 m² section that gives the expected
            ' weight of 1440 with gm(0) = 24.
            .jbk.np = 4 : .jbk.xx(1) = 10 : .jbk.xx(2) = 10 : .jbk.yy(2) = 3 : .jbk.yy(3) = 3 : .jbk.gm(0) = 24
            .kus.knk = 2 : .kus.sb(0) = 30 : .kus.sc(0) = 1 : .kus.sg(0) = 800 : .kus.ta(0) = 12
            .jib(0).ns = 2 : .jib(0).hh(0) = -10 : .jib(0).hh(1) = -20 : .jib(0).nn(0) = 10 : .jib(0).nn(1) = 30
            .Fsk2(1, 0).np = 1 : .Fsk2(1, 0).StLv(0) = 2
            ' khData 0.25 is the starting coefficient that the cancel test expects to find
            ' unchanged.
            .blg.Gensui = 0.05 : .blg.Time_I = 0.01 : .snd.khData = 0.25
        End With
        Main.Set_ElteniaData()
    End Sub

    ' 主画面の「設計震度の算定」と同じく既定のインスタンスを開く (Draw_SGraph も既定のインスタンスを使う)
    Private Sub Open()
        F = Global.VELNONIA.My.MyProject.Forms.frmShindo
        F.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Both default instances are cleared so that the next test starts with new forms and new
        ' data.
        Global.VELNONIA.My.MyProject.Forms.frmShindo = Nothing
        Global.VELNONIA.My.MyProject.Forms.frmMain = Nothing
    End Sub

    ' 周期 Tw (s) の減衰する正弦波 20 s。Ans = False: 地震波形簡易フォーマット (見出し 1 行, gal)
    ' Ans = True: WAVE_ANS (「データ数,」で 17～21 桁目が 1 の行, 見出し 1 行, 13～24 桁目に m/s2)
    Private Function Wave(ByVal Tw As Double, ByVal Ans As Boolean) As String
        Dim p As String = IO.Path.Combine(ELTENIA_PATH, "test_wave.txt")
        Dim s As New List(Of String)
        ' "2000," padded to 16 characters, followed by four spaces and 1, puts the 1 in column 21,
        ' inside columns 17–21.
        If Ans Then s.AddRange({"2000,".PadRight(16) & "    1", "header"}) Else s.Add("wave")
        For i As Integer = 0 To 1999
            ' 2000 samples at 0.01 s give 20 s, and the amplitude starts at 300 gal and falls by a
            ' factor of e every 5 s. With Tw = 2 and i = 50, t = 0.5 s and sin(π/2) = 1, so a =
            ' 300 × e^−0.1 ≈ 271.451 gal, written as 2.7145 m/s² in the WAVE_ANS layout.
            Dim a As Double = 300 * Math.Sin(2 * Math.PI * i * 0.01 / Tw) * Math.Exp(-i * 0.01 / 5)
            s.Add(If(Ans, Space(12) & Format(a / 100, "0.0000").PadLeft(12), Format(a, "0.000")))
        Next
        IO.File.WriteAllLines(p, s)
        Return p
    End Function

    ' ファイル選択画面 (Mono の画面: 種類とファイル名の欄, 開くボタン) で波形ファイルと種類を選んで応答スペクトルを算定する
    Private Sub Spectrum(ByVal Tw As Double, Optional ByVal Index As Integer = 2, Optional ByVal Item As ToolStripItem = Nothing)
        ' Only Index 3, the WAVE_ANS type, writes that layout; every other index gets the simple
        ' file, and each call overwrites the same file.
        Dim p As String = Wave(Tw, Index = 3)
        Ui.BeforeAnswer = Sub(d)
                              ' Only controls whose exact type is ComboBox are taken, in control
                              ' order: the first is the file type and the second the file name.
                              Dim cb = d.Controls.Cast(Of Control)().Where(Function(c) c.GetType() Is GetType(ComboBox)).Cast(Of ComboBox)().ToList()
                              ' Index counts from 1, so the default 2 selects item 1.
                              cb(0).SelectedIndex = Index - 1
                              cb(1).Text = p
                              d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                          End Sub
        ' Item lets the same flow start from a menu entry instead of Btn_gm00.
        If Item IsNot Nothing Then Item.PerformClick() Else F.Btn_gm00.PerformClick()
        Ui.BeforeAnswer = Nothing
    End Sub

    <Fact>
    Public Sub LoadShowsDesignDampingTimeStepSpectrumAndCases()
        With Eltenia.blg
            ' One saved case with weight 1440 and period 1 s; the two-point spectrum is read at
            ' that period.
            .Cal_Sp = 1 : .Cal_Fp = 1 : .np = 1 : .mdWr(0) = 1440 : .mdKr(0) = 1500 : .mdTs(0) = 1
            Eltenia.spc.np = 2 : Eltenia.spc.Tim(0) = 0.1 : Eltenia.spc.Gal(0) = 100 : Eltenia.spc.Tim(1) = 10 : Eltenia.spc.Gal(1) = 1000
        End With
        Open()
        Assert.Equal("0.05", F.Txt_gm00.Text)
        Assert.Equal("0.01", F.Txt_gm01.Text)
        Assert.Equal(1, F.Cmb_gm.Items.Count)
        Assert.Equal("1440.000", F.Txt_gm02.Text)
        Assert.Equal("1.000", F.Txt_gm04.Text)
        ' log10 T = 0 lies halfway between −1 and 1, so log10 Gal = (2 + 3) / 2 = 2.5 and Gal =
        ' 10^2.5 ≈ 316.228.
        Assert.Equal("316.228", F.Txt_gm05.Text)                   ' 0.1 s 100 gal と 10 s 1000 gal の両対数の中間
        Assert.True(F.Btn_gm01.Enabled)
    End Sub

    <Fact>
    Public Sub SpectrumIsComputedFromEachWaveFileType()
        Open()
        Spectrum(0.5)
        Assert.Equal(100, gzh.np)
        Dim Simple As Double = gzh.Gal(50)
        Assert.True(F.Btn_gm01.Enabled)
        Spectrum(0.5, 3, F.MenuItem_Cal_Spc)                        ' 計算メニューから. WAVE_ANS の波形は m/s2 (×100 gal)
        Assert.Equal(100.0, cBlg.max_Ag)
        Assert.Equal(100, gzh.np)
        ' Both files carry the same wave, the WAVE_ANS one in m/s² rounded to four decimals, so
        ' the spectra must agree within 0.1 %.
        Assert.InRange(gzh.Gal(50), Simple * 0.999, Simple * 1.001)
    End Sub

    <Fact>
    Public Sub NaturalPeriodFillsCasesWithWeightSpringPeriodAndCoefficient()
        Open()
        Spectrum(0.5)
        F.MenuItem_Cal_Tim.PerformClick()                           ' 計算メニューから
        Assert.Equal(New Object() {"地震時       港外側"}, F.Cmb_gm.Items.Cast(Of Object)().ToArray())
        Assert.Equal("1440.000", F.Txt_gm02.Text)                  ' 30 m2 × 24 kN/m3 × 2 m
        ' Expected period T = 2π√(W / (g·K)) with W from Txt_gm02, K from Txt_gm03 and g =
        ' 9.80665; the coefficient is Txt_gm05 divided by 981, rounded to three decimals.
        Dim T As Double = 2 * Math.PI * Math.Sqrt(1440 / (9.80665 * Val(F.Txt_gm03.Text)))
        Assert.Equal(Format(T, "##0.000"), F.Txt_gm04.Text)
        Assert.Equal(Format(Math.Round(Val(F.Txt_gm05.Text) / 981, 3), "##0.000"), F.Txt_gm06.Text)
        Assert.Empty(Ui.Captions.Where(Function(c) c = "frmError"))
    End Sub

    <Fact>
    Public Sub OkWritesCoefficientBackAndAnotherWaveGivesAnother()
        Open()
        Spectrum(0.3)
        F.Btn_gm01.PerformClick()
        ' The coefficient is read before OK, because OK closes and disposes the form.
        Dim kh As Double = cBlg.SndData
        F.Bt_OK.PerformClick()
        Assert.True(F.IsDisposed)
        Assert.Equal(kh, Eltenia.snd.khData)
        Assert.Equal(Format(kh, "##0.000"), Main.GridofCalJoken.Rows(0).Cells(4).Value)
        Assert.Equal(1, Eltenia.blg.Cal_Fp)

        Open()
        Assert.Equal(1, F.Cmb_gm.Items.Count)                       ' 保存した固有周期を表示する
        ' A wave with a 2 s period gives a different spectrum, and so a different coefficient,
        ' from the 0.3 s wave.
        Spectrum(2)
        F.Bt_OK.PerformClick()
        Assert.NotEqual(kh, Eltenia.snd.khData)
    End Sub

    <Fact>
    Public Sub CancelLeavesTheDesign()
        Open()
        Spectrum(0.3)
        F.Btn_gm01.PerformClick()
        ' The computed value differs from 0.25, so an unchanged khData after Cancel shows that
        ' nothing was written back.
        Assert.NotEqual(0.25, cBlg.SndData)
        F.Bt_Cancel.PerformClick()
        Assert.True(F.IsDisposed)
        Assert.Equal(0.25, Eltenia.snd.khData)
        Assert.Equal(0, Eltenia.blg.Cal_Sp)
        Assert.Equal(0, Eltenia.spc.np)
        Assert.Equal("0.250", Main.GridofCalJoken.Rows(0).Cells(4).Value)
    End Sub

    <Fact>
    Public Sub GraphWholeViewZoomAndScroll()
        Open()
        Spectrum(0.5)
        Drag(100, 100, 300, 300)                                    ' 拡大・縮小を選ぶ前は範囲を変えない
        Assert.Equal(2.0, gx_max - gx_min, 6)
        ' MenuItem_Big turns on enlarging, so the same clicks now narrow the range;
        ' ToolStripButton3 then widens it.
        F.MenuItem_Big.PerformClick()
        Drag(100, 100, 300, 300)
        Dim w As Double = gx_max - gx_min
        Assert.True(w < 2)
        F.ToolStripButton3.PerformClick()                           ' 縮小
        Drag(100, 100, 300, 300)
        Assert.True(gx_max - gx_min > w)
        Dim x0 As Double = gx_min
        ' Each bar acts as one step, and its handler resets it to 0: +1 on the horizontal bar
        ' raises gx_min, and −1 on the vertical bar raises gy_min.
        F.Sb_H_gm.Value = 1
        Assert.Equal(0, F.Sb_H_gm.Value)
        Assert.True(gx_min > x0)
        Dim y0 As Double = gy_min
        F.Sb_V_gm.Value = -1
        Assert.True(gy_min > y0)
        F.MenuItem_All.PerformClick()
        Assert.Equal({-1.0, 1.0, 0.0, 3.0}, {gx_min, gx_max, gy_min, gy_max}.Select(Function(x) Math.Round(x, 6)))
    End Sub

    ' 画像上で 2 回クリックして範囲を指定する
    Private Sub Drag(ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        ' Only OnMouseDown is raised, twice, and each press marks one corner of the range.
        Dim m = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        m.Invoke(F.Pic_gm, {New MouseEventArgs(MouseButtons.Left, 1, x1, y1, 0)})
        m.Invoke(F.Pic_gm, {New MouseEventArgs(MouseButtons.Left, 1, x2, y2, 0)})
    End Sub

    <Fact>
    Public Sub NonPositiveDampingShowsError()
        Open()
        F.Txt_gm00.Text = "0"
        ' Captions are counted first so that only windows opened by this click are checked.
        Dim n As Integer = Ui.Captions.Count
        F.Btn_gm00.PerformClick()
        Assert.Equal({"frmError"}, Ui.Captions.Skip(n).ToArray())  ' 波形のファイル選択は出ない
        Assert.Equal("減衰定数が正しい値で入力されていません", ErMsgMoji)
        Assert.True(F.Enabled, "設計震度の画面が使えない")
        ' Once the damping is valid, the time step is checked next; both screens must still be
        ' enabled after the error.
        F.Txt_gm00.Text = "0.05" : F.Txt_gm01.Text = "0"            ' 次は時間間隔: その文が出る
        F.Btn_gm00.PerformClick()
        Assert.Equal("時間間隔が正しい値で入力されていません", Global.VELNONIA.My.MyProject.Forms.frmError.Lbl_gm.Text)
        Assert.True(F.Enabled And Main.Enabled, "設計震度の画面が使えない")
    End Sub

    <Fact>
    Public Sub DataErrorShowsErrorBeforeNaturalPeriod()
        Open()
        Spectrum(0.5)
        ' The file is deleted first, so its absence afterwards shows the run stopped at the data
        ' check.
        IO.File.Delete(IO.Path.Combine(ELTENIA_PATH, "DrtKH.dat"))
        Eltenia.kus.knk = 0
        Main.Set_ElteniaData()
        F.Btn_gm01.PerformClick()
        Assert.Equal("frmError", Ui.Captions.Last())
        Assert.Equal("縦断方向間隔が入力できておりません", ErMsgMoji)
        Assert.False(IO.File.Exists(IO.Path.Combine(ELTENIA_PATH, "DrtKH.dat")))
    End Sub

    <Fact>
    Public Sub UnusablePileShowsReasonFromNaturalPeriodProgram()
        Open()
        Spectrum(0.5)
        ' A 400 mm wall on an 800 mm pipe equals its radius; the message gives the reason, then
        ' the pile row after vbCr.
        Eltenia.kus.ta(0) = 400                                     ' 肉厚が半径以上
        Main.Set_ElteniaData()
        F.Btn_gm01.PerformClick()
        Assert.Equal("frmError", Ui.Captions.Last())
        Assert.Equal("鋼材の肉厚及び腐食に問題があります" & vbCr & "杭1列目", ErMsgMoji)
        Assert.Equal(0, F.Cmb_gm.Items.Count)
    End Sub

End Class
