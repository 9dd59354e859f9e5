''' <summary>
''' タブ 0 基本条件・1 波条件・2 上部工・3 カーテン版: 画面 ⇔ Eltenia, 作画, 入力チェック, 保存と読込。
''' </summary>
Public Class Page0_3Tests

    <Fact>
    Public Sub Page0ShowsHintsAndTakesBackConditionsAndPartialFactors()
        Dim f As frmMain = Start()
        Try
            With Eltenia
                .kjk.gmn = "試験業務" : .kjk.lv(0) = 5.5 : .kjk.wtl(3) = 1.25 : .kjk.wnm = "任意" : .kjk.kyh(1) = 30.5 : .ckd.kkd(1) = 24
                .kjk.bsw = 1 : .kjk.k_n = 3 : .kjk.ssw = 2 : .kjk.jkt = 3 : .kjk.jrt_chang = 1 : .kjk.sw_Cwl = 1
                .BK(1).Gn(1).Ga4(2) = 1.25 : .KK(2).Gak(2) = 0.75 : .MK(1).Gsc(2) = 1.5
            End With
            ' Set_ElteniaData copies Eltenia into the controls. Loading must leave FState.Dirty at
            ' 0, while any typed change sets it to -1.
            f.Set_ElteniaData()
            Assert.Equal({"試験業務", "5.500", "1.250", "任意", "30.5", "24.000"},
                         {f.Txt_Khn(0).Text, f.Txt_Khn(1).Text, f.Txt_Khn(9).Text, f.Txt_Khn(10).Text, f.Txt_Khn(12).Text, f.Txt_Khn(14).Text})
            Assert.True(f.Opt_Khn(1).Checked And f.Opt_Khn(4).Checked And f.Opt_Khn(9).Checked And f.Opt_Khn(13).Checked And f.Opt_Khn(22).Checked)
            Assert.True(f.Chk_Khn00.Checked)
            ' 部分係数の欄: 鋼材ごとに Gn(0) 13, Gn(1) 13, KK 5 欄, 最後に MK 2 欄
            Assert.Equal(95, f.Txt_Bk.Length)
            ' Each steel has 13 + 13 + 5 = 31 boxes, and two MK boxes come last, making 3 × 31 + 2
            ' = 95. Steel 1's Gn(1) group starts at 31 + 13, so its 13th box is index 56. Steel
            ' 2's KK group starts at 62 + 26, so its fifth box is 92. Index 94 is the last MK box.
            Assert.Equal({"1.25", "0.75", "1.50"}, {f.Txt_Bk(31 + 13 + 12).Text, f.Txt_Bk(62 + 26 + 4).Text, f.Txt_Bk(94).Text})
            Assert.Equal(0, CInt(FState.Dirty))

            ' Activate and DoEvents let the focus events run, so Lbl_Msg shows the hint for the
            ' focused box.
            f.Activate() : f.Txt_Khn(1).Focus() : Application.DoEvents()
            Assert.Equal("上部工天端高（標高 m）を入力します", f.Lbl_Msg.Text)
            ' Tab 2 is selected first so the partial-factor box is visible and can take focus.
            f.Tab_Kjk.SelectedIndex = 2 : f.Txt_Bk(40).Focus() : Application.DoEvents()
            Assert.Equal("桟橋に用いる鋼管杭の鋼材がSKK490の場合の部分係数を入力します", f.Lbl_Msg.Text)

            f.Txt_Khn(2).Text = "3.25"
            Assert.Equal(-1, CInt(FState.Dirty))
            f.Opt_Khn(2).Checked = True : f.Opt_Khn(8).Checked = True : f.Chk_Khn01.Checked = True
            f.Txt_Bk(0).Text = "0.95"
            ' ChkElteniaData reads the controls back into Eltenia. The three factors set at the
            ' start were never touched on screen and must come back unchanged.
            f.ChkElteniaData()
            With Eltenia
                Assert.Equal({3.25, 1, 1, 1, 0.95}, {.kjk.lv(1), .kjk.k_n, .kjk.ssw, .kjk.sw_Hky, .BK(0).Gn(0).Gko(2)})
                Assert.Equal({1.25, 0.75, 1.5}, {.BK(1).Gn(1).Ga4(2), .KK(2).Gak(2), .MK(1).Gsc(2)})
            End With
        Finally
            Finish()
        End Try
    End Sub

    '   波圧ケースは潮位の検討SW・引き波SW で決まり, 直接入力の一覧と等変分布荷重 gpw(ケース, 杭) がそれに従う
    <Fact>
    Public Sub Page1TakesBackWavesAndRebuildsLoadCasesForDirectInput()
        Dim f As frmMain = Start()
        Try
            With Eltenia
                .kjk.k_n = 2 : .njk.swa = 2 : .njk.swb = 1 : .njk.kij = 1 : .njk.ram1 = 1.1 : .Azk.Gc_s = 0.5
                .kjk.Ksw(1) = 1 : .njk.sw2(1) = 1 : .njk.hd(1) = 3.5
            End With
            Set_Hko_WPow(1)                                         ' Cmb_wv = 2, 3 (H.W.L 押し波・引き波)
            ' gpw(3, 1) is case 3 (引き波) for pile 1, one of the two cases just built.
            With Eltenia.gpw(3, 1).Kju
                .ns = 1 : .ci(0) = 2.5 : .Qi(0) = 10 : .cj(0) = -5 : .Qj(0) = 0.5
            End With
            f.Set_ElteniaData()
            Assert.True(f.Opt_Hko(1).Checked And f.Opt_Hko(4).Checked And f.Opt_Hko(7).Checked)
            Assert.Equal({"1.100", "0.500", "1", "3.500"}, {f.Txt_Hko(0).Text, f.Txt_Hko(5).Text, CStr(f.Grid_Nami.Rows(0).Cells(1).Value), CStr(f.Grid_Nami.Rows(3).Cells(1).Value)})
            Assert.False(f.Grid_Nami.Rows(1).Visible)               ' 砕波影響は合田式だけ
            ' One entry for each of the two current cases.
            Assert.Equal(2, f.Cmb_Tkj.Items.Count)
            ' Index 1 selects case 3 and pile 1, so row 0 shows the Qi of 10 set above.
            f.Cmb_Tkj.SelectedIndex = 1 : f.Cmb_Kui.SelectedIndex = 1
            Assert.Equal("10.000", CStr(f.Grid_Tkj.Rows(0).Cells(1).Value))
            Assert.Equal(0, CInt(FState.Dirty))

            f.Grid_Tkj.Rows(0).Cells(3).Value = "0.75"
            f.Grid_Nami.Rows(0).Cells(2).Value = "2"                ' L.W.L: 波圧時+地震時
            f.Opt_Hko(0).Checked = True
            Assert.Equal(-1, CInt(FState.Dirty))
            ' Reading back rebuilds the case list; with L.W.L now included, the cases become 2 to
            ' 5. The 0.75 typed for case 3 must survive the rebuild and still show in the grid.
            f.ChkElteniaData()
            Assert.Equal({1, 2}, {Eltenia.njk.swa, Eltenia.kjk.Ksw(2)})
            Assert.Equal(0.75, Eltenia.gpw(3, 1).Kju.Qj(0))
            Assert.Equal({2, 3, 4, 5}, Cmb_wv.Take(n_wv).ToArray())  ' 設計震度が無いので地震時のケースは無い
            Assert.Equal(4, f.Cmb_Tkj.Items.Count)
            Assert.Equal("0.750", CStr(f.Grid_Tkj.Rows(0).Cells(3).Value))
        Finally
            Finish()
        End Try
    End Sub

    '   上部工の y は上部工下面からの高さ。原点 (y = 0) の無い外形は入力チェックが知らせる
    <Fact>
    Public Sub Page2TakesBackOutlineAndChkDataReportsMissingOrigin()
        Dim f As frmMain = Start()
        Try
            With Eltenia
                .kjk.lv(1) = 2 : .jbk.np = 2 : .jbk.xx(1) = 4.5 : .jbk.yy(1) = 1.5 : .jbk.gm(0) = 24.5
            End With
            f.Set_ElteniaData()
            ' The first corner's y shows as 0, and row 2 is empty because np is 2.
            Assert.Equal({"0.000", "1.500", "24.500"}, {CStr(f.Grid_Jbk.Rows(0).Cells(1).Value), CStr(f.Grid_Jbk.Rows(1).Cells(1).Value), f.Txt_Jbk(0).Text})
            Assert.Null(f.Grid_Jbk.Rows(2).Cells(0).Value)

            ' Moving the first corner up to 0.5 leaves no point at y = 0.
            f.Grid_Jbk.Rows(0).Cells(1).Value = "0.5"
            f.Grid_Jbk.Rows(2).Cells(0).Value = "4.5" : f.Grid_Jbk.Rows(2).Cells(1).Value = "3"
            f.Txt_Jbk(1).Text = "14"
            f.ChkElteniaData()
            With Eltenia.jbk
                ' Filling row 2 raises np from 2 to 3.
                Assert.Equal({3, 4.5, 3, 14}, {.np, .xx(2), .yy(2), .gm(1)})
            End With
            ' Chk_Data returns 1 and leaves the missing-origin message in ErMsgMoji.
            Assert.Equal(1, Chk_Data(1))
            Assert.Equal("上部工構成点と原点位置が一致しません", ErMsgMoji)

            ' With the corner back at y = 0, the same check no longer reports it.
            f.Grid_Jbk.Rows(0).Cells(1).Value = "0"
            f.ChkElteniaData()
            Chk_Data(1)
            Assert.NotEqual("上部工構成点と原点位置が一致しません", ErMsgMoji)

            f.Grid_Jbk.AEC_Cell_MIN_Value = 1                       ' 正の最小値があっても空けたセルは空のまま
            f.Grid_Jbk.Rows(2).Cells(1).Value = ""
            Assert.Equal("", CStr(f.Grid_Jbk.Rows(2).Cells(1).Value))
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub Page3TakesBackCurtainWall()
        Dim f As frmMain = Start()
        Try
            With Eltenia
                .cwl.tp = 3 : .cwl.sp(2) = 4.5 : .cwl.kGx = 0.75 : .kjk.ork = 160.5 : .cwl.st_kbr(1) = 70 : .cwl.yPit(0) = 125
                .cwl.TK_cwl(1) = 13 : .cwl.sw_TK_cwl = 1 : .cwl.Tr_sw = 1
            End With
            f.Set_ElteniaData()
            Assert.Equal({"4.500", "0.750", "160.5", "70", "125", "13"}, {f.Txt_Cwl(2).Text, f.Txt_Cwl(7).Text, f.Txt_Cwl(26).Text, f.Txt_Cwl(25).Text, f.Txt_Cwl(17).Text, f.Txt_Cwl(28).Text})
            Assert.True(f.Opt_Cwl(2).Checked And f.Opt_Cwl(10).Checked And f.Chk_Cwl00.Checked)

            ' tp 3 showed as Opt_Cwl(2), so Opt_Cwl(4) reads back as tp 5. Unticking Chk_Cwl00
            ' clears sw_TK_cwl.
            f.Opt_Cwl(4).Checked = True : f.Opt_Cwl(14).Checked = True : f.Txt_Cwl(22).Text = "0.05" : f.Chk_Cwl00.Checked = False
            f.ChkElteniaData()
            With Eltenia.cwl
                Assert.Equal({5, 1, 0}, {.tp, .cl_kbr, .sw_TK_cwl})
                Assert.Equal(0.05, .Mr_Atsu)
            End With
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub EachPageRedrawsItsPictureOnInput()
        Dim f As frmMain = Start()
        Try
            ' Each picture's bytes are taken before any change, and each step below must alter its
            ' own picture.
            Dim b0 As Byte() = Img(f.Pic_Khn), b1 As Byte() = Img(f.Pic_Nami), b2 As Byte() = Img(f.Pic_Jbk), b3 As Byte() = Img(f.Pic_Cwl)
            f.Opt_Khn(4).Checked = True                             ' 杭 3 本
            Assert.NotEqual(b0, Img(f.Pic_Khn))
            Assert.NotEqual(b1, Img(f.Pic_Nami))                    ' 波圧の絵も杭本数で変わる
            ' New baseline, so the next change is measured against the three-pile drawing.
            b1 = Img(f.Pic_Nami)
            f.Opt_Hko(2).Checked = True                             ' 沿い波
            Assert.NotEqual(b1, Img(f.Pic_Nami))
            f.Grid_Jbk.Rows(0).Cells(0).Value = "0" : f.Grid_Jbk.Rows(0).Cells(1).Value = "0"
            f.Grid_Jbk.Rows(1).Cells(0).Value = "8" : f.Grid_Jbk.Rows(1).Cells(1).Value = "2"
            Assert.NotEqual(b2, Img(f.Pic_Jbk))
            ' New baseline before the extreme width below.
            b2 = Img(f.Pic_Jbk)
            f.Grid_Jbk.Rows(1).Cells(0).Value = "8000"              ' 1 m が 1 ピクセル未満でも描き終わる
            Assert.NotEqual(b2, Img(f.Pic_Jbk))
            f.Opt_Cwl(2).Checked = True : f.Txt_Cwl(0).Text = "1.5" : f.Txt_Cwl(2).Text = "3"
            Assert.NotEqual(b3, Img(f.Pic_Cwl))
        Finally
            Finish()
        End Try
    End Sub

End Class
