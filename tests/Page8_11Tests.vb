''' <summary>
''' メイン画面のタブ 8 模式図, 9 計算条件, 10 部分係数, 11 杭補強・補修: Eltenia と画面の受け渡し, 絵, ヒント。
''' </summary>
Public Class Page8_11Tests

    '   保護メソッド (OnMouseDown, OnEnter) を呼んで操作を真似る
    Private Shared Sub Raise(ByVal c As Control, ByVal name As String, ByVal e As EventArgs)
        ' Uses reflection to find the protected handler by name on Control and invokes it on c
        ' with e as the only argument, so the control's own handlers run as if Windows Forms had
        ' raised the event; a misspelt name makes GetMethod return Nothing and the call fails.
        GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {e})
    End Sub

    ''' <summary>
    ''' Sends a left-button press and release at the same pixel, so each call counts as one picked
    ''' point on the picture.
    ''' </summary>
    Private Shared Sub Click(ByVal c As Control, ByVal x As Integer, ByVal y As Integer)
        Raise(c, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        Raise(c, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    '   コントロールに入った時のヒント
    Private Shared Function Hint(ByVal f As frmMain, ByVal c As Control) As String
        ' The hint is whatever the control's Enter handling writes into Lbl_Msg, so the label is
        ' read straight after OnEnter is raised.
        Raise(c, "OnEnter", EventArgs.Empty)
        Return f.Lbl_Msg.Text
    End Function

    '   図形座標 (x, y) の画素 (とその隣) に黒でないものがあるか
    Private Shared Function Lit(ByVal p As PictureBox, ByVal x As Double, ByVal y As Double) As Boolean
        Dim gx, gy As Integer
        ' KzToGz gives the pixel for the figure point at the diagram's current scale and scroll,
        ' so after a zoom or scroll the same figure point maps to a different pixel.
        KzToGz(x, y, gx, gy)
        ' Checks the 3 × 3 block around the pixel so that a line off by one pixel still counts;
        ' the point must be at least one pixel inside the bitmap, or GetPixel throws.
        For i As Integer = -1 To 1
            For j As Integer = -1 To 1
                ' Compares the full ARGB value, so any colour other than opaque black marks the
                ' point as lit.
                If CType(p.Image, System.Drawing.Bitmap).GetPixel(gx + i, gy + j).ToArgb() <> System.Drawing.Color.Black.ToArgb() Then Return True
            Next
        Next
        Return False
    End Function

    '   絵の画素の和 (黒だけなら 0)
    Private Shared Function Shot(ByVal p As PictureBox) As Long
        ' Adds the RGB part of every pixel with alpha masked off by &HFFFFFF, so an all-black
        ' picture gives 0 and any drawing gives a positive sum; one white pixel alone adds
        ' 16777215, which is why the total is a Long. Comparing two sums also shows whether a
        ' picture was redrawn differently.
        Dim b As System.Drawing.Bitmap = p.Image
        Dim n As Long = 0
        For x As Integer = 0 To b.Width - 1
            For y As Integer = 0 To b.Height - 1
                n += b.GetPixel(x, y).ToArgb() And &HFFFFFF
            Next
        Next
        Return n
    End Function

    <Fact>
    Public Sub DiagramDrawsTheSectionThenZoomsAndScrolls()
        Dim f As frmMain = Start()
        Dim gx, gy, gx2, gy2 As Integer
        Try
            '   矢板式 (bsw=1) で上部工 x 0～6, 標高 2～5, 鉛直杭 1 本 (x=3, 径 1m, 杭頭 3, 先端 -12)
            With Eltenia
                ' The asserted points place the superstructure from elevation 2 to 5: the
                ' polygon's y runs 0 to 3 and lv(1) is 2, so (3, 5) is on its top edge and (0,
                ' 3.5) on its left edge.
                .kjk.bsw = 1 : .kjk.k_n = 1 : .kjk.lv(1) = 2 : .kjk.lv(4) = -10
                .jbk.np = 4
                .jbk.xx(0) = 0 : .jbk.yy(0) = 0 : .jbk.xx(1) = 0 : .jbk.yy(1) = 3
                .jbk.xx(2) = 6 : .jbk.yy(2) = 3 : .jbk.xx(3) = 6 : .jbk.yy(3) = 0
                ' A pile 1 m across centred on x = 3 has its right side at x = 3.5, so (3.5, −5)
                ' is on that side, while (1.5, −5) lies 1 m left of the pile and below the
                ' superstructure, where the picture must stay black.
                .kus.sa(0) = 3 : .kus.sb(0) = 15 : .kus.sc(0) = 1 : .kus.sg(0) = 1000
            End With
            f.Set_ElteniaData()
            f.Tab_Main.SelectedTab = f.TabPage08
            Assert.True(Lit(f.Pic_Msk, 3, 5))           ' 上部工の天端
            Assert.True(Lit(f.Pic_Msk, 0, 3.5))         ' 左端
            Assert.True(Lit(f.Pic_Msk, 3.5, -5))        ' 杭の側面
            Assert.False(Lit(f.Pic_Msk, 1.5, -5))
            ' w is the pixel width of the 6 m top edge at the whole-diagram scale; the zoom and
            ' reset checks compare against it.
            KzToGz(0, 5, gx, gy) : KzToGz(6, 5, gx2, gy2)
            Dim w As Integer = gx2 - gx

            '   拡大: 杭頭付近の範囲を 2 点クリック
            f.Chk_Msk00.Checked = True
            KzToGz(1, 6, gx, gy) : KzToGz(5, 0, gx2, gy2)
            Click(f.Pic_Msk, gx, gy)
            Click(f.Pic_Msk, gx2, gy2)
            ' Recomputed at the new scale: the same 6 m edge must now span more than twice w, and
            ' the top edge at x = 3 must still be in view.
            KzToGz(0, 5, gx, gy) : KzToGz(6, 5, gx2, gy2)
            Assert.True(gx2 - gx > 2 * w)
            Assert.True(Lit(f.Pic_Msk, 3, 5))

            '   スクロール: 右へ 10 画素分
            KzToGz(3, 5, gx, gy)
            ' Setting the horizontal bar to 1 acts as a single step: x = 3 moves about 10 pixels
            ' left, and the handler puts the bar back to 0 so the next step works the same way.
            f.Sb_H_Msk.Value = 1
            KzToGz(3, 5, gx2, gy2)
            Assert.InRange(gx - gx2, 9, 11)
            Assert.Equal(0, f.Sb_H_Msk.Value)
            Assert.True(Lit(f.Pic_Msk, 3, 5))

            '   全体表示に戻し、模式図タブを開くと画面の補強 (タブ 11) を描く
            f.Btn_Msk00.PerformClick()
            Assert.False(f.Chk_Msk00.Checked)
            KzToGz(0, 5, gx, gy) : KzToGz(6, 5, gx2, gy2)
            Assert.Equal(w, gx2 - gx)
            ' (3.7, −2) lies 0.2 m outside the 0.5 m pile radius, where the bare pile draws
            ' nothing.
            Assert.False(Lit(f.Pic_Msk, 3.7, -2))
            ' The reinforcement is only typed into tab 11's controls here, with no ChkElteniaData
            ' call, so reopening tab 8 must draw it from the screen values; the range −2 to −6
            ' includes elevation −2 at (3.7, −2).
            f.Tab_Main.SelectedTab = f.TabPage11
            f.Cmb_Hky00.SelectedIndex = 1
            f.Txt_Hky00.Text = "-2"
            f.Txt_Hky01.Text = "-6"
            f.Txt_Hky04.Text = "400"
            f.Tab_Main.SelectedTab = f.TabPage08
            Assert.True(Lit(f.Pic_Msk, 3.7, -2))

            '   新規作成 (上部工なし) では前の図を残さない
            f.MenuItem_New.PerformClick()
            Assert.Equal(0L, Shot(f.Pic_Msk))
        Finally
            ' Setting the default instance to Nothing in Finally disposes this form even after a
            ' failed assertion, so the next read of My.Forms.frmMain creates a new form.
            Global.VELNONIA.My.MyProject.Forms.frmMain = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub CalculationConditionsShowAndSaveBothWays()
        Dim f As frmMain = Start()
        Try
            With Eltenia.cal
                ' ssw = 1 selects Opt_Cal01, while cal_ork = 5 matches neither Opt_Cal04 nor
                ' Opt_Cal05, so both stay off and the stored 5 must survive the later save
                ' unchanged.
                .ssw = 1 : .nre_sw = 1 : .kuijsw(1) = 1 : .sw_Jbk_G = 1 : .cal_ork = 5
                .Xb_nre(1) = 2.5 : .Kgb(3) = 1.25 : .jg_Cskd = 6.5 : .Ksw(2) = 1
            End With
            ' Two depths fill only rows 0 and 1 of Grd_Cal's column 1, each shown with three
            ' decimals (−7 becomes "-7.000"), and row 2 stays empty.
            Eltenia.pD(1).np = 2 : Eltenia.pD(1).Dp(0) = -3.5 : Eltenia.pD(1).Dp(1) = -7
            ' sh(1) is shown in full in row 4 of Grd_Kto, not rounded.
            Eltenia.kus.sh(1) = 0.0123456
            f.Set_ElteniaData()
            Assert.Equal("0.0123456", f.Grd_Kto.Rows(4).Cells(1).Value)     ' 押し抜き鉄筋比
            Assert.True(f.Opt_Cal01.Checked)                ' 1:ピン → ヒンジ
            Assert.True(f.Opt_Cal07.Checked And f.Opt_Cal11.Checked And f.Opt_Cal17.Checked)
            Assert.False(f.Opt_Cal04.Checked Or f.Opt_Cal05.Checked)
            Assert.Equal("2.50", f.Txt_Cal01.Text)
            Assert.Equal("1.250", f.Txt_Cal05.Text)
            Assert.Equal("6.5", f.Txt_Cal06.Text)
            Assert.True(f.Chk_Cal02.Checked)
            Assert.Equal("-7.000", f.Grd_Cal.Rows(1).Cells(1).Value)
            Assert.Equal("", f.Grd_Cal.Rows(2).Cells(1).Value)
            ' Filling the screen from Eltenia must not mark the data as changed: Dirty is 0 here
            ' and −1, the Integer value of True, after the edits below.
            Assert.Equal(0, CInt(FState.Dirty))
            Assert.NotEqual(0, Shot(f.Pic_Cal))              ' 杭頭部のリブ

            ' Each assignment stands for a user edit; ChkElteniaData then reads every control,
            ' grids included, back into Eltenia.
            f.Opt_Cal00.Checked = True
            f.Opt_Cal13.Checked = True
            f.Txt_Cal00.Text = "1.75"
            f.Chk_Cal02.Checked = False
            f.Chk_Cal03.Checked = True
            f.Grd_Cal.Rows(2).Cells(1).Value = "-9.5"
            f.Grd_Cal.Rows(0).Cells(2).Value = "1"
            f.Grd_Kto.Rows(10).Cells(2).Value = "4"                          ' リブ枚数
            Assert.Equal(-1, CInt(FState.Dirty))
            f.ChkElteniaData()
            With Eltenia.cal
                ' Opt_Cal00 stores ssw = 2, Opt_Cal13 sets nk_sw to 1 and Txt_Cal00 goes to
                ' Xb_nre(0).
                Assert.Equal(2, .ssw)
                Assert.Equal(1, .nk_sw)
                Assert.Equal(5, .cal_ork)                   ' どちらも選ばれていない値は残る
                Assert.Equal(1.75, .Xb_nre(0))
                ' Ksw follows the check boxes slot by slot: clearing Chk_Cal02 replaces the 1
                ' loaded into slot 2 with 0, and checking Chk_Cal03 puts 1 in slot 3.
                Assert.Equal(New Integer() {0, 0, 0, 1}, .Ksw)
                ' Kgb(3) was shown as "1.250" and not edited, so the round trip through the text
                ' keeps 1.25.
                Assert.Equal(1.25, .Kgb(3))
            End With
            ' Each Grd_Cal column maps to one pD entry, and its count follows the filled rows:
            ' filling row 2 of column 1 gives pD(1) a third depth, and one value in column 2 gives
            ' pD(2) one depth.
            Assert.Equal(3, Eltenia.pD(1).np)
            Assert.Equal(-9.5, Eltenia.pD(1).Dp(2))
            Assert.Equal(1, Eltenia.pD(2).np)
            ' Row 10, column 2 of Grd_Kto is saved to Lib_Nm(2).
            Assert.Equal(4, Eltenia.kus.Lib_Nm(2))

            ' Each hint is read by entering the control; Fra_Cal08 is a frame, so the container
            ' carries its own hint as well.
            Assert.Equal("打込鋼管での杭先端N値の設定方法を指定します", Hint(f, f.Opt_Cal13))
            Assert.Equal("杭頭部の結合計算で使用する部材係数を入力します", Hint(f, f.Txt_Cal05))
            Assert.Equal("杭頭部の結合計算で検討する項目をチェックします", Hint(f, f.Chk_Cal00))
            Assert.Equal("支持力計算で使用する杭重量の考え方を指定します", Hint(f, f.Fra_Cal08))
        Finally
            Global.VELNONIA.My.MyProject.Forms.frmMain = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub PartialFactorsShowAndSaveBothWays()
        Dim f As frmMain = Start()
        Try
            With Eltenia
                ' Factors show with three decimals in their own boxes, so Gfa(0, 1) = 1.1 appears
                ' as "1.100". EpF takes seven decimals and Ganmacl takes two.
                .Azk.Gfa(0, 1) = 1.1 : .Azk.Gfe(2, 0) = 1.25 : .Azk.Gms(1) = 1.05 : .Azk.Gia(1, 0) = 1.2
                ' The switch values drive check boxes and option buttons. After saving, a box
                ' cleared from 2 and a switch loaded as 0 both come back as 1, while sw5 = 2 stays
                ' as it was.
                .GNs.EpF = 0.00015 : .GNs.Ganmacl = 1.3 : .GNs.sw_sg(0) = 0 : .GNs.sw_sg(2) = 2 : .GNs.sw_hg(1) = 1 : .GNs.sw5 = 2 : .GNs.SW_DKCAL = 1
                .GNs.hd(3) = 2.5 : .GNm.ram2 = 0.8 : .GNm.Wl = 1.5
                ' One row in Grd_Gnk00, with ni(0) shown as the whole number "1000000" in column
                ' 8; hd(3) lands in row 3 of Grd_Gnk01.
                .GNm.np = 1 : .GNm.hd(0) = 3 : .GNm.ni(0) = 1000000
            End With
            f.Set_ElteniaData()
            Assert.Equal("1.100", f.Txt_Gnk01.Text)
            Assert.Equal("1.250", f.Txt_Gnk19.Text)
            Assert.Equal("1.050", f.Txt_Gnk24.Text)
            Assert.Equal("1.200", f.Txt_Gnk36.Text)
            Assert.Equal("0.0001500", f.Txt_Gnk50.Text)
            Assert.Equal("1.30", f.Txt_Gnk66.Text)
            Assert.True(f.Chk_Gnk02.Checked)
            Assert.False(f.Chk_Gnk06.Checked)
            Assert.True(f.Opt_Gnk09.Checked And f.Opt_Gnk07.Checked)
            Assert.Equal("0.800", f.Txt_Gnk71.Text)
            Assert.Equal("1.500", f.Txt_Gnk72.Text)
            Assert.Equal("2.500", f.Grd_Gnk01.Rows(3).Cells(0).Value)
            Assert.Equal("1000000", f.Grd_Gnk00.Rows(0).Cells(8).Value)

            ' Txt_Gnk17 writes Gfe(0, 1) only and leaves Gfa(0, 1) at 1.1; Txt_Gnk58 is saved as
            ' Cb_C.
            f.Txt_Gnk17.Text = "1.3"
            f.Txt_Gnk58.Text = "70"
            f.Chk_Gnk02.Checked = False
            f.Chk_Gnk05.Checked = True
            f.Opt_Gnk02.Checked = True
            ' Filling row 1 of Grd_Gnk00 raises GNm.np from 1 to 2, and its column 8 becomes
            ' ni(1); row 0, column 6 of Grd_Gnk01 is bt(0).
            f.Grd_Gnk00.Rows(1).Cells(0).Value = "4.5"
            f.Grd_Gnk00.Rows(1).Cells(8).Value = "500"
            f.Grd_Gnk01.Rows(0).Cells(6).Value = "15"
            f.Txt_Gnk73.Text = "0.5"
            f.ChkElteniaData()
            With Eltenia
                Assert.Equal(1.3, .Azk.Gfe(0, 1))
                Assert.Equal(1.1, .Azk.Gfa(0, 1))
                Assert.Equal(70.0, .GNs.Cb_C)
                Assert.Equal(New Integer() {1, 1, 1}, .GNs.sw_sg)   ' 外したものは 2 も 0 も 1:行わない
                ' sw_hg(0) goes from 0 to 2, the checked value, and sw_hg(1) keeps its loaded 1.
                Assert.Equal(New Integer() {2, 1}, .GNs.sw_hg)
                Assert.Equal(0, .GNs.SW_DDCAL)
                Assert.Equal(2, .GNs.sw5)
                Assert.Equal(15.0, .GNs.bt(0))
                Assert.Equal(2, .GNm.np)
                Assert.Equal(500.0, .GNm.ni(1))
                Assert.Equal(0.5, .GNm.ram0)
            End With

            Assert.Equal("かぶりの設計値を入力します", Hint(f, f.Txt_Gnk58))
            Assert.Equal("各限界状態の構造物係数を入力します", Hint(f, f.Txt_Gnk37))
            Assert.Equal("使用するコンクリートの種類を指定します", Hint(f, f.Opt_Gnk05))
            ' Fra_Gnk03 is a frame and still gives the hint for the material factors.
            Assert.Equal("各限界状態の材料係数を入力します", Hint(f, f.Fra_Gnk03))
            Assert.Equal("疲労限界状態で検討する潮位を入力します", Hint(f, f.Txt_Gnk72))
        Finally
            Global.VELNONIA.My.MyProject.Forms.frmMain = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub ReinforcementShowsDrawsAndSavesBothWays()
        Dim f As frmMain = Start()
        Try
            With Eltenia.Hky
                ' Hky(1) = 2 selects the steel-plate cover and Kzi(1) = 2 the SM490 grade. Hyoko
                ' shows with three decimals and YstTgn with two, while Std_Kyd appears with its
                ' single decimal.
                .Hky(1) = 2 : .Kzi(1) = 2 : .Kei(0) = 22 : .Kei(2) = 3 : .Hyoko(1, 1) = -1.5 : .YstTgn(1) = 0.75
                .TKDan(1) = 2 : .Slt_B(0) = 12 : .Std_Kyd = 400.5 : .sw_C_Kei = 1
            End With
            With Eltenia.Fsk2(0, 2)
                .np = 2 : .StLv(0) = 2 : .Dval(0) = 0.3 : .StLv(1) = -1 : .Dval(1) = 0.1 : .Bsyk(1) = 1
            End With
            f.Set_ElteniaData()
            Assert.Equal("鋼板被覆", f.Cmb_Hky02.Text)
            Assert.Equal("SM490", f.Cmb_Hky03.Text)
            Assert.Equal(-1, f.Cmb_Hky06.SelectedIndex)     ' 範囲外の鉄筋径
            Assert.Equal("D22", f.Cmb_Hky08.Text)
            Assert.Equal("-1.500", f.Txt_Hky14.Text)
            Assert.Equal("0.75", f.Txt_Hky25.Text)
            Assert.Equal("2", f.Txt_Hky46.Text)
            Assert.Equal("12", f.Txt_Hky45.Text)
            Assert.Equal("400.5", f.Txt_Hky55.Text)
            ' sw_C_Kei = 1 checks Chk_Hky00, and clearing it later saves 0.
            Assert.True(f.Chk_Hky00.Checked)
            ' Fsk2(0, 2) fills Grd_Hky2 one row per point: row 1 has StLv(1) with three decimals
            ' and Bsyk(1) in column 2, while row 2, past np = 2, stays empty.
            Assert.Equal("-1.000", f.Grd_Hky2.Rows(1).Cells(0).Value)
            Assert.Equal("1", f.Grd_Hky2.Rows(1).Cells(2).Value)
            Assert.Equal("", f.Grd_Hky2.Rows(2).Cells(0).Value)

            '   断面図: コンクリート被覆は鉄筋本数の印を描く
            f.Cmb_Hky02.SelectedIndex = 1
            Dim n As Long = Shot(f.Pic_Hky1)
            f.Txt_Hky18.Text = "12"
            Assert.NotEqual(n, Shot(f.Pic_Hky1))
            ' Pic_Hky0 must also hold a drawing, not an all-black image.
            Assert.NotEqual(0, Shot(f.Pic_Hky0))

            ' Cmb_Hky07's index is stored directly as Kei(1) = 9, and Kei(0) and Kei(2) come back
            ' as loaded, including the code that had no entry in its list.
            f.Cmb_Hky07.SelectedIndex = 9
            f.Txt_Hky13.Text = "-0.5"
            f.Txt_Hky52.Text = "20"
            f.Chk_Hky00.Checked = False
            f.Grd_Hky0.Rows(0).Cells(0).Value = "2"
            f.Grd_Hky0.Rows(0).Cells(1).Value = "0.2"
            ' Switching Cmb_Hky02 to index 1 changes Hky(1) from 2 to 1; the count, elevation and
            ' width typed above go to TK_Num(1), Hyoko(1, 0) and Slt_B(1).
            f.ChkElteniaData()
            With Eltenia.Hky
                Assert.Equal(New Integer() {0, 1, 0}, .Hky)
                Assert.Equal(New Integer() {22, 9, 3}, .Kei)
                Assert.Equal(12, .TK_Num(1))
                Assert.Equal(-0.5, .Hyoko(1, 0))
                Assert.Equal(20.0, .Slt_B(1))
                Assert.Equal(0, .sw_C_Kei)
            End With
            ' Grd_Hky0 feeds Fsk2(0, 0), where one filled row gives np = 1; Fsk2(0, 2), edited
            ' nowhere, keeps its two points.
            Assert.Equal(1, Eltenia.Fsk2(0, 0).np)
            Assert.Equal(0.2, Eltenia.Fsk2(0, 0).Dval(0))
            Assert.Equal(2, Eltenia.Fsk2(0, 2).np)

            Assert.Equal("鋼材の材質を指定します", Hint(f, f.Cmb_Hky03))
            Assert.Equal("補強材のヤング係数を入力します", Hint(f, f.Txt_Hky28))
            Assert.Equal("スタッドの引張応力を入力します", Hint(f, f.Txt_Hky55))
        Finally
            Global.VELNONIA.My.MyProject.Forms.frmMain = Nothing
        End Try
    End Sub

End Class
