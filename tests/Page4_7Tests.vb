''' <summary>
''' タブ 4 杭寸法・5 打設条件・6 土質条件・7 外力と, 杭寸法タブから開く充填材・杭本数の画面。
''' </summary>
Public Class Page4_7Tests

    '   開いた画面 T が見えたら act を 1 回行う（ShowDialog の前に仕掛ける）
    Private Shared Sub On_Dialog(Of T As Form)(ByVal act As Action(Of T))
        ' A WinForms timer ticks on the UI thread, and the modal loop of ShowDialog keeps
        ' dispatching it. The check therefore runs while the dialog blocks the test.
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim d As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                ' Ticks before the dialog appears are skipped; the first visible
                                ' form of type T is handled.
                                If d Is Nothing OrElse Not d.Visible Then Exit Sub
                                ' Stopped and disposed before act runs, so a click that pumps
                                ' messages cannot start act a second time.
                                tm.Stop() : tm.Dispose()
                                act(d)
                            End Sub
        tm.Start()
    End Sub

    <Fact>
    Public Sub Page4ShowsDrawsHintsAndTakesBackPileSizes()
        Dim f As frmMain = Start()
        Try
            With Eltenia
                .kjk.k_n = 2 : .kus.knk = 2.5 : .kus.sb(1) = 30.5 : .kus.sg(1) = 800 : .kus.sTegn2(0) = 12.5
                .kus.tp(1) = 2 : .kus.sHk(0) = 1 : .kus.Kuihon(1) = 3 : .kus.y_kk(2) = 1.25 : .fsk.nen = 50
                .Fsk2(1, 1).np = 2 : .Fsk2(1, 1).StLv(0) = 2.5 : .Fsk2(1, 1).Dval(0) = 0.1 : .Fsk2(1, 1).Bsyk(0) = 1 : .Fsk2(1, 1).StLv(1) = -3
            End With
            f.Set_ElteniaData()
            Assert.Equal({"2.500", "30.500", "800.0", "12.5", "3.000", "1.250", "50"},
                         {f.Txt04_00.Text, f.Txt04_17.Text, f.Txt04_20.Text, f.Txt04_15.Text, f.Txt04_86.Text, f.Cmb04_38.Text, f.Txt04_82.Text})
            Assert.Equal({"SKK490", "弱軸"}, {f.Cmb04_12.Text, f.Cmb04_10.Text})
            Assert.True(f.Opt04_00.Checked)
            ' Row 1 shows StLv(1) -3 with its unset rate and flag as 0. Row 2 is empty because np
            ' is 2.
            Assert.Equal({"-3.000", "0.000", "0", ""}, {CStr(f.Grid04_1.Rows(1).Cells(0).Value), CStr(f.Grid04_1.Rows(1).Cells(1).Value), CStr(f.Grid04_1.Rows(1).Cells(2).Value), CStr(f.Grid04_1.Rows(2).Cells(0).Value)})
            Assert.Equal(0, CInt(FState.Dirty))

            f.Tab_Main.SelectedIndex = 4
            ' The box can take focus only with tab 4 selected and the form active. DoEvents lets
            ' the hint update.
            f.Activate() : f.Txt04_20.Focus() : Application.DoEvents()
            Assert.Equal("杭径(mm)を入力します", f.Lbl_Msg.Text)

            Dim before As Byte() = Img(f.Pic04_0)
            ' Changing the option redraws Pic04_0 and marks the design as changed.
            f.Opt04_01.Checked = True
            Assert.NotEqual(before, Img(f.Pic04_0))
            Assert.Equal(-1, CInt(FState.Dirty))

            f.Txt04_31.Text = "4.25"
            f.Txt04_87.Text = "5"
            ' Choosing entry 1 of Cmb04_04 also sets Cmb04_09 to SKK490.
            f.Cmb04_04.SelectedIndex = 1
            Assert.Equal("SKK490", f.Cmb04_09.Text)
            ' Filling row 2 of the grid adds a third level, so np becomes 3 with StLv(2) -10 and
            ' Dval(2) 0.3.
            f.Grid04_1.Rows(2).Cells(0).Value = "-10.000" : f.Grid04_1.Rows(2).Cells(1).Value = "0.300"
            f.ChkElteniaData()
            With Eltenia.kus
                ' sa(2) comes from Txt04_31 and Kuihon(2) from Txt04_87. The other values show the
                ' option and combo choices made above.
                Assert.Equal({1.0, 4.25, 5, 2, 2, 1}, {CDbl(.CutSw), .sa(2), .Kuihon(2), .tp2(0), .tp(1), .sHk(0)})
            End With
            With Eltenia.Fsk2(1, 1)
                Assert.Equal({3.0, 2.5, 0.1, 1, -10, 0.3}, {CDbl(.np), .StLv(0), .Dval(0), .Bsyk(0), .StLv(2), .Dval(2)})
            End With
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub CatalogueEntryFillsThatPilesSizes()
        ' xunit は組立てを影の場所へ写すので, カタログを VELNONIA.exe の横へ置いてから起動する
        Dim src As String = System.IO.Path.GetDirectoryName(New Uri(GetType(Page4_7Tests).Assembly.CodeBase).LocalPath)
        Dim dst As String = System.IO.Path.GetDirectoryName(GetType(frmMain).Assembly.Location)
        For Each n As String In {"KKui_Data.dat", "H_ko_Data.dat", "Hko_name.dat"}
            ' Copies only files that are missing, so a catalogue already beside the program is
            ' kept.
            If Not System.IO.File.Exists(System.IO.Path.Combine(dst, n)) Then System.IO.File.Copy(System.IO.Path.Combine(src, n), System.IO.Path.Combine(dst, n))
        Next
        Dim f As frmMain = Start()
        Try
            ' Starting the program loaded 7 and 3 catalogue entries.
            Assert.Equal({7, 3}, {Eltenia.kus.Kt_Num, Eltenia.kus.Hk_Num})
            Assert.Contains("JIS G3192", f.Lbl04_Hko.Text)
            ' The size combo is disabled until Chk04_00 is ticked. After that, the diameter box is
            ' read-only and is filled from the catalogue.
            Assert.False(f.Cmb04_13.Enabled)
            f.Chk04_00.Checked = True
            Assert.True(f.Txt04_20.ReadOnly)
            f.Cmb04_13.SelectedIndex = 3                ' 杭 2 列目 杭径 800
            Assert.Equal("800.0", f.Txt04_20.Text)
            f.Cmb04_14.SelectedIndex = 1                ' 杭厚さ 12
            Assert.Equal("12.000", f.Txt04_21.Text)
            f.Cmb04_35.SelectedIndex = 1                ' 杭 3 列目 Ｈ形鋼 中幅
            f.Cmb04_30.SelectedIndex = 2                ' 294×200×8×12 の行
            Assert.Equal({"294.0", "200.0", "8.0", "12.0"}, {f.Txt04_38.Text, f.Txt04_39.Text, f.Txt04_40.Text, f.Txt04_41.Text})
            ' Picking the size row also moves Cmb04_29 to the same index, 2.
            Assert.Equal(2, f.Cmb04_29.SelectedIndex)

            f.ChkElteniaData()
            With Eltenia.kus
                Assert.Equal({800.0, 12, 3, 1, 294, 12}, {.sg(1), .ta(1), .kr(1), .kr1(1), .H(2), .t2(2)})
            End With
            ' Using the catalogue sets kkn_sw to 1.
            Assert.Equal(1, Eltenia.kjk.kkn_sw)
            ' Loading again must show the picked sizes in the combos themselves.
            f.Set_ElteniaData()
            Assert.Equal({"800", "12"}, {f.Cmb04_13.Text, f.Cmb04_14.Text})
            Assert.Equal(-1, f.Cmb04_15.SelectedIndex)  ' 選ばなかった継手位置以降の杭厚さは未選択のまま
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub Page5ShowsAndTakesBackInstallationConditions()
        Dim f As frmMain = Start()
        Try
            With Eltenia.kuk
                .dsw = 2 : .Bane = 1 : .sw_Kv = 1 : .nk_tp = 3 : .max_masatsu = 1 : .u_a1(1) = 0.25 : .nk_qu(2) = 150.5 : .ng_nn(0) = 30
            End With
            f.Set_ElteniaData()
            ' Each option reflects one of the kuk switches set above.
            Assert.True(f.Opt05_01.Checked And f.Opt05_05.Checked And f.Opt05_08.Checked And f.Opt05_22.Checked And f.Opt05_31.Checked)
            Assert.Equal({"0.25", "150.5", "30.0"}, {CStr(f.Grid05_0.Rows(1).Cells(2).Value), CStr(f.Grid05_1.Rows(2).Cells(4).Value), CStr(f.Grid05_2.Rows(0).Cells(1).Value)})

            f.Opt05_00.Checked = True : f.Opt05_30.Checked = True : f.Opt05_20.Checked = True
            f.Grid05_1.Rows(0).Cells(0).Value = "1.50"
            f.ChkElteniaData()
            With Eltenia.kuk
                ' The changed options set dsw to 1, max_masatsu to 0 and nk_tp and Bane to 1.
                ' nk_qu(2), which was not touched, keeps 150.5.
                Assert.Equal({1.0, 0, 1, 1, 1.5, 150.5}, {CDbl(.dsw), .max_masatsu, .nk_tp, .Bane, .nk_kr(0), .nk_qu(2)})
            End With
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub Page6ShowsAndTakesBackSoilLayersPerPile()
        Dim f As frmMain = Start()
        Try
            With Eltenia
                .kjk.jkt = 4 : .Dos.cs_sw(0) = 1 : .Dos.cs_sw(1) = 2 : .Dos.qu_Bunbo = 60 : .Dos.Nzs = 0.25 : .Dos.sw_Nmm = 1
                .jib(1).ns = 2 : .jib(1).cokjn = -5 : .jib(1).hh(0) = -2 : .jib(1).Ksw(0) = 1 : .jib(1).kh(0) = 2000.5
                .jib(1).hh(1) = -10 : .jib(1).Ksw(1) = 5 : .jib(1).ee(1) = 2800.5 : .jib(1).nn(1) = 12
            End With
            f.Set_ElteniaData()
            Assert.True(f.Opt06_02.Checked And f.Opt06_04.Checked)
            Assert.Equal({"60.0", "0.25", "-5.000"}, {f.Txt06_00.Text, f.Txt06_08.Text, f.Txt06_06_1.Text})
            With f.Grid06_1
                Assert.Equal({"-2.000", "2000.5", "12.0", "2800.5", ""}, {CStr(.Rows(0).Cells(0).Value), CStr(.Rows(0).Cells(6).Value), CStr(.Rows(1).Cells(5).Value), CStr(.Rows(1).Cells(6).Value), CStr(.Rows(2).Cells(0).Value)})
                .Rows(1).Cells(6).Value = "3000.0"
                ' Filling row 2 adds a third layer, so ns becomes 3.
                .Rows(2).Cells(0).Value = "-20.000" : .Rows(2).Cells(4).Value = "2" : .Rows(2).Cells(5).Value = "20.0"
            End With
            ' Opt06_00 clears cs_sw(1), while cs_sw(0) keeps its 1.
            f.Opt06_00.Checked = True
            f.ChkElteniaData()
            With Eltenia
                Assert.Equal({3.0, 3000, -20, 2, 20, 0, 1}, {CDbl(.jib(1).ns), .jib(1).ee(1), .jib(1).hh(2), .jib(1).Ksw(2), .jib(1).nn(2), .Dos.cs_sw(1), .Dos.cs_sw(0)})
            End With
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub Page7ShowsDrawsAndTakesBackOtherForces()
        Dim f As frmMain = Start()
        Try
            ' Baseline picture drawn before the three-pile design is loaded.
            Dim one As Byte() = Img(f.Pic07)
            With Eltenia
                .kjk.k_n = 3 : .gai(1).NM(3, 1) = "外力" : .gai(1).vv(3, 1) = 12.5 : .gai(0).nt_sw(2) = 1 : .gai(1).sw_h = 1
            End With
            f.Set_ElteniaData()
            Assert.NotEqual(one, Img(f.Pic07))
            Assert.True(f.Chk07_3.Checked And Not f.Chk07_2.Checked)
            Assert.Equal({"外力", "12.500", "1.000", "1.000"}, {CStr(f.Grid07_1.Rows(7).Cells(0).Value), CStr(f.Grid07_1.Rows(7).Cells(1).Value), CStr(f.Grid07_0.Rows(4).Cells(6).Value), CStr(f.Grid07_0.Rows(5).Cells(6).Value)})

            f.Grid07_0.Rows(0).Cells(0).Value = "係船力" : f.Grid07_0.Rows(0).Cells(3).Value = "50.000"
            f.Grid07_0.Rows(2).Cells(5).Value = "2.000"
            ' Setting row 2 column 5 also fills row 3 with the same value.
            Assert.Equal("2.000", CStr(f.Grid07_0.Rows(3).Cells(5).Value))
            f.Chk07_0.Checked = True
            f.ChkElteniaData()
            With Eltenia.gai(0)
                Assert.Equal("係船力", .NM(0, 0))
                ' ny_sw(1) is 2 from that edit, nt_sw(2) keeps its 1, and sw_v is 1 from Chk07_0.
                Assert.Equal({50.0, 2, 1, 1}, {.hh(0, 0), .ny_sw(1), .nt_sw(2), .sw_v})
            End With
        Finally
            Finish()
        End Try
    End Sub

    '   充填材の画面: 選んだ杭列を開き, OK で値が残り, キャンセルで捨てられる
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub FillerWindowKeepsItsValuesOnlyOnOk(ByVal ok As Boolean)
        Dim f As frmMain = Start()
        Try
            With Eltenia
                .kjk.lv(0) = 4 : .kjk.lv(1) = 2 : .kus.sb(1) = 21 : .kus.sc(1) = 1 : .kus.m_dEjt(1) = 20
            End With
            f.Set_ElteniaData()
            f.Tab_Main.SelectedIndex = 4
            Dim idx As Integer = -1, len As Double
            ' Captures Kui_Index and Disp_Length as the dialog opens; they are expected as pile 1
            ' and sb(1) = 21.
            On_Dialog(Of frmKuiJuten)(Sub(d)
                                          idx = Kui_Index : len = Disp_Length
                                          d.Txt_gm10.Text = "25.000"
                                          d.GridofJuten.Rows(0).Cells(0).Value = "1.500" : d.GridofJuten.Rows(0).Cells(1).Value = "充填有"
                                          If ok Then d.Btn_OK.PerformClick() Else d.Btn_Cancel.PerformClick()
                                      End Sub)
            ' The click opens frmKuiJuten modally. The call returns only after the armed action
            ' presses OK or Cancel.
            f.Bt04_Jtn1.PerformClick()
            Assert.Equal(1, idx)
            Assert.Equal(21.0, len, 6)
            With Eltenia.kus
                ' On OK, m_dEjt takes 25, one filled row is counted and its level 1.5 is kept. On
                ' Cancel, the 20 and the zeros from before remain.
                Assert.Equal(If(ok, {25.0, 1, 1.5}, {20.0, 0, 0}), {.m_dEjt(1), .Jtn_N(1), .JtnHyoko(1, 0)})
            End With
            ' Only OK marks the design as changed.
            Assert.Equal(If(ok, -1, 0), CInt(FState.Dirty))
        Finally
            Finish()
        End Try
    End Sub

    '   杭本数の画面: 杭列ごとの Kuihon を表示し, OK で変わった値が杭寸法タブにも出る
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub PileCountWindowKeepsItsValuesOnlyOnOk(ByVal ok As Boolean)
        Dim f As frmMain = Start()
        Try
            Eltenia.kjk.k_n = 2 : Eltenia.kus.Kuihon(0) = 2 : Eltenia.kus.Kuihon(1) = 3
            f.Set_ElteniaData()
            f.Tab_Main.SelectedIndex = 4
            Dim shown As String = ""
            On_Dialog(Of frmKuiNum)(Sub(d)
                                        ' With two pile rows, row 1 shows Kuihon(1) 3 and row 2 is
                                        ' empty, giving "3,".
                                        shown = d.GridofKuiNum.Rows(1).Cells(0).Value & "," & d.GridofKuiNum.Rows(2).Cells(0).Value
                                        d.GridofKuiNum.Rows(0).Cells(0).Value = "4"
                                        If ok Then d.Bt_OK.PerformClick() Else d.Bt_Cancel.PerformClick()
                                    End Sub)
            f.Bt04_KuiNum.PerformClick()
            Assert.Equal("3,", shown)
            ' After the dialog closes, the main form must be enabled again.
            Assert.True(f.Enabled, "主画面が使えない")
            Assert.Equal(If(ok, 4.0, 2.0), Eltenia.kus.Kuihon(0))
            ' OK also updates Txt04_85 on the pile-size tab.
            Assert.Equal(If(ok, "4.000", "2.000"), f.Txt04_85.Text)
            Assert.Equal(If(ok, -1, 0), CInt(FState.Dirty))
        Finally
            Finish()
        End Try
    End Sub

End Class
