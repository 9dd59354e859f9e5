' Fills the result labels of the frmRslt form from result arrays that were already computed (Kek,
' Cal_CWL, Cal_Hky), so those arrays must be filled before any of these routines runs. Each check
' follows one pattern: format the computed value and its limit, then colour the value Blue with a
' ≦ or ≧ sign when it passes, or Red with ＞ or ＜ when it fails. Dsp_Result_CWL picks which rows to
' refresh: it calls Dsp_Result_CWk for one or two display rows, or shows Pnl_gm500 and fills
' Cmb_Lst05 instead. Switch fields such as Nre_sw, jrt_sw and the sw_ arrays in Cal_CWL.CWL decide
' which labels are visible and how their text is worded.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    '2015.05.11
    'GK用搭接長計算 flag_GK = 1:GK用搭接長計算を行う
    '2015.03.02
    'ΣβL表示有 flag_NRe_sw = 0:ΣβL表示なし

    '圧縮力摩擦抵抗力度の計算	１：Ｈ／Ｈ’が１を超える場合は１とする。
    '						２：Ｈ／Ｈ’が１を超える場合でも、Ｈ／Ｈ’をそのまま使用する。
    '２０１２／０９～
    '2014.10.01
    '相対水位差を考慮した鋼管矢板の検討

    '**************************************
    '　Sub Dsp_Result_Nre()
    '**************************************
    Private Sub Dsp_Result_Nre(ByVal n As Integer)
        ' Shows Kek(n).lln against Kek(n).len with three decimals, e.g. 12.5 becomes "12.500".
        ' Labels Lbl_Nre06 to Lbl_Nre13 are shown only when jrt_sw is 2 or less. Their text is
        ' still rewritten below when they are hidden, so it is current if they are shown later.
        Lbl_Nre00.Text = Format(Kek(n).lln, "##0.000")
        Lbl_Nre02.Text = Format(Kek(n).len, "##0.000")
        If jrt_sw <= 2 Then
            Lbl_Nre06.Visible = True
            Lbl_Nre07.Visible = True
            Lbl_Nre08.Visible = True
            Lbl_Nre09.Visible = True
            Lbl_Nre10.Visible = True
            Lbl_Nre11.Visible = True
            Lbl_Nre12.Visible = True
            Lbl_Nre13.Visible = True
        Else
            Lbl_Nre06.Visible = False
            Lbl_Nre07.Visible = False
            Lbl_Nre08.Visible = False
            Lbl_Nre09.Visible = False
            Lbl_Nre10.Visible = False
            Lbl_Nre11.Visible = False
            Lbl_Nre12.Visible = False
            Lbl_Nre13.Visible = False
        End If

        '2015.03.02
        'ΣβL表示有 flag_NRe_sw = 0:ΣβL表示なし
        If Nre_sw = 0 Then
            ' With Nre_sw = 0 the sums are shown as plain numbers after ", ΣβL=". Any other value
            ' drops that prefix and adds "/β" to both numbers instead.
            Lbl_Nre06.Text = ", ΣβL="
            Lbl_Nre07.Text = Format(Kek(n).bln, "#0.00")
            Lbl_Nre09.Text = Format(Kek(n).ksu, "#0.00")
        Else
            Lbl_Nre06.Text = "  ,"
            Lbl_Nre07.Text = Format(Kek(n).bln, "#0.00") & "/β"
            Lbl_Nre09.Text = Format(Kek(n).ksu, "#0.00") & "/β"
        End If

        ' Unlike the other checks in this file, this one has no 0.000001 tolerance, so lln equal
        ' to len passes. Lbl_Nre07 takes the same colour as Lbl_Nre00, so the bln figure shows the
        ' lln verdict.
        If Kek(n).lln >= Kek(n).len Then
            Lbl_Nre00.ForeColor = System.Drawing.Color.Blue
            Lbl_Nre07.ForeColor = System.Drawing.Color.Blue
            Lbl_Nre01.Text = "≧"
            Lbl_Nre08.Text = "≧"
        Else
            Lbl_Nre00.ForeColor = System.Drawing.Color.Red
            Lbl_Nre07.ForeColor = System.Drawing.Color.Red
            Lbl_Nre01.Text = "＜"
            Lbl_Nre08.Text = "＜"
        End If

        ' The second panel is shown only for a positive hnk. Zero or a negative value hides
        ' Pnl_Nre1 and leaves its labels as they were.
        If Kek(n).hnk > 0 Then
            Pnl_Nre1.Visible = True
            Lbl_Nre03.Text = Format(Kek(n).llg, "##0.000")
            Lbl_Nre05.Text = Format(Kek(n).lng, "##0.000")

            '2015.03.02
            'ΣβL表示有 flag_NRe_sw = 0:ΣβL表示なし
            If Nre_sw = 0 Then
                Lbl_Nre10.Text = ", ΣβL="
                Lbl_Nre11.Text = Format(Kek(n).blg, "#0.00")
                Lbl_Nre13.Text = Format(Kek(n).ksg, "#0.00")
            Else
                Lbl_Nre10.Text = "  ,"
                Lbl_Nre11.Text = Format(Kek(n).blg, "#0.00") & "/β"
                Lbl_Nre13.Text = Format(Kek(n).ksg, "#0.00") & "/β"
            End If

            ' Repeats the first comparison for the llg/lng pair, again passing on equality, and
            ' sets the signs in both Lbl_Nre04 and Lbl_Nre12.
            If Kek(n).llg >= Kek(n).lng Then
                Lbl_Nre03.ForeColor = System.Drawing.Color.Blue
                Lbl_Nre11.ForeColor = System.Drawing.Color.Blue
                Lbl_Nre04.Text = "≧"
                Lbl_Nre12.Text = "≧"
            Else
                Lbl_Nre03.ForeColor = System.Drawing.Color.Red
                Lbl_Nre11.ForeColor = System.Drawing.Color.Red
                Lbl_Nre04.Text = "＜"
                Lbl_Nre12.Text = "＜"
            End If
        Else
            Pnl_Nre1.Visible = False
        End If
    End Sub

    '**************************************
    '　Sub Dsp_Result_CWL()
    '**************************************
    Private Sub Dsp_Result_CWL()

        '前面控え杭の詳細計算と判定結果

        If Cal_CWL.CWL.GK_SW = 0 Then
            ' With GK_SW = 0 the per-pile CWk rows are used and Pnl_gm500 stays hidden. In the
            ' other branch none of the CWk rows are refreshed.
            Pnl_gm500.Visible = False
            ' When cw_ccl is 0 only result CWk(0) exists and it goes to display row 0. Otherwise
            ' CWk(0) and CWk(1) go to rows 1 and 2, and row 0 keeps its old text.
            If Cal_CWL.CWL.cw_ccl = 0 Then '　両側なし
                Dsp_Result_CWk(0, 0)

            Else
                Dim k As Integer
                For k = 0 To 1
                    Dsp_Result_CWk(k + 1, k)
                Next
            End If
        Else
            Pnl_gm500.Visible = True

            Set_Cmb_CWg(Cmb_Lst05)
        End If


    End Sub

    '**************************************
    '　Sub Dsp_Result_CWk()
    '**************************************
    Private Sub Dsp_Result_CWk(ByVal m As Integer, ByVal n As Integer)

        ' m selects the display row of Lbl_Cwk and n selects the result in Cal_CWL.CWk. Within a
        ' row, columns 0–2, 3–5 and 6–8 each hold value, sign and limit for one check.
        Set_Cmb_TKK(m, Cal_CWL.CWk(n).kNm)

        '圧縮力について表示
        Lbl_Cwk(m, 0).Text = Format(Cal_CWL.CWk(n).sgc, "#0.00")
        Lbl_Cwk(m, 2).Text = Format(Cal_CWL.CWk(n).sgca, "#0.00")

        ' A value passes only when it is at least 0.000001 below its limit. For example, sgc =
        ' 10.00 with sgca = 10.00 gives 10.000001 <= 10, which is False, so an exact tie shows Red
        ' with ＞.
        If Cal_CWL.CWk(n).sgc + 0.000001 <= Cal_CWL.CWk(n).sgca Then
            Lbl_Cwk(m, 0).ForeColor = System.Drawing.Color.Blue
            Lbl_Cwk(m, 1).Text = "≦"
        Else
            Lbl_Cwk(m, 0).ForeColor = System.Drawing.Color.Red
            Lbl_Cwk(m, 1).Text = "＞"
        End If

        '引張力について表示
        Lbl_Cwk(m, 3).Text = Format(Cal_CWL.CWk(n).sgs, "#0.00")
        Lbl_Cwk(m, 5).Text = Format(Cal_CWL.CWk(n).sgsa, "#0.00")

        ' Same tolerance rule applied to the tensile value sgs against sgsa.
        If Cal_CWL.CWk(n).sgs + 0.000001 <= Cal_CWL.CWk(n).sgsa Then
            Lbl_Cwk(m, 3).ForeColor = System.Drawing.Color.Blue
            Lbl_Cwk(m, 4).Text = "≦"
        Else
            Lbl_Cwk(m, 3).ForeColor = System.Drawing.Color.Red
            Lbl_Cwk(m, 4).Text = "＞"
        End If

        'せん断力度について表示
        Lbl_Cwk(m, 6).Text = Format(Cal_CWL.CWk(n).tau, "#0.00")
        Lbl_Cwk(m, 8).Text = Format(Cal_CWL.CWk(n).taua, "#0.00")

        ' Same tolerance rule applied to the shear value tau against taua.
        If Cal_CWL.CWk(n).tau + 0.000001 <= Cal_CWL.CWk(n).taua Then
            Lbl_Cwk(m, 6).ForeColor = System.Drawing.Color.Blue
            Lbl_Cwk(m, 7).Text = "≦"
        Else
            Lbl_Cwk(m, 6).ForeColor = System.Drawing.Color.Red
            Lbl_Cwk(m, 7).Text = "＞"
        End If

    End Sub

    '**************************************
    '　Private Sub Dsp_Result_CWg()
    '**************************************
    Private Sub Dsp_Result_CWg(ByVal m As Integer, ByVal n As Integer, ByVal Ptn As Integer)

        ' m is the display row, n the index into Cal_CWL.CWg and CWh, and Ptn chooses which
        ' element of the hta and htb arrays is shown. For each check, a sw_ switch equal to 1
        ' hides the value/sign/limit trio and shows the matching Lin_Cwg line in its place.
        Set_Cmb_TKK(m, Cal_CWL.CWg(n).kNm)

        '曲げモーメントについて 
        '単独５０（６００）部材無し(2010.06.01)
        If Cal_CWL.CWL.sw_Eg(0) = 1 Then
            Lin_Cwg(m, 7).Visible = True
            Lbl_Cwg(m, 0).Visible = False
            Lbl_Cwg(m, 1).Visible = False
            Lbl_Cwg(m, 2).Visible = False
        Else
            Lin_Cwg(m, 7).Visible = False
            Lbl_Cwg(m, 0).Visible = True
            Lbl_Cwg(m, 1).Visible = True
            Lbl_Cwg(m, 2).Visible = True

            ' hta is shown as a ratio against a fixed limit of 1, which Format prints as "1.000".
            ' It passes only when it is at most 0.999999.
            Lbl_Cwg(m, 0).Text = Format(Cal_CWL.CWg(n).hta(Ptn), "0.000")
            Lbl_Cwg(m, 2).Text = Format(1, "0.000")

            If Cal_CWL.CWg(n).hta(Ptn) + 0.000001 <= 1 Then
                Lbl_Cwg(m, 0).ForeColor = System.Drawing.Color.Blue
                Lbl_Cwg(m, 1).Text = "≦"
            Else
                Lbl_Cwg(m, 0).ForeColor = System.Drawing.Color.Red
                Lbl_Cwg(m, 1).Text = "＞"
            End If
        End If

        '３列管も考慮(2010.06.01)
        '単独５０（６００）部材無し(2010.06.01)
        If Cal_CWL.CWL.sw_Eg(1) = 1 Then
            Lin_Cwg(m, 8).Visible = True
            Lbl_Cwg(m, 3).Visible = False
            Lbl_Cwg(m, 4).Visible = False
            Lbl_Cwg(m, 5).Visible = False
        Else
            Lin_Cwg(m, 8).Visible = False
            Lbl_Cwg(m, 3).Visible = True
            Lbl_Cwg(m, 4).Visible = True
            Lbl_Cwg(m, 5).Visible = True

            ' Same ratio check, using htb for the same Ptn.
            Lbl_Cwg(m, 3).Text = Format(Cal_CWL.CWg(n).htb(Ptn), "0.000")
            Lbl_Cwg(m, 5).Text = Format(1, "0.000")

            If Cal_CWL.CWg(n).htb(Ptn) + 0.000001 <= 1 Then
                Lbl_Cwg(m, 3).ForeColor = System.Drawing.Color.Blue
                Lbl_Cwg(m, 4).Text = "≦"
            Else
                Lbl_Cwg(m, 3).ForeColor = System.Drawing.Color.Red
                Lbl_Cwg(m, 4).Text = "＞"
            End If
        End If

        '曲げ圧縮力度について 
        '単独５０（６００）部材無し(2010.06.01)
        If Cal_CWL.CWL.sw_Sg(0) = 1 Then
            Lin_Cwg(m, 9).Visible = True

            Lbl_Cwg(m, 6).Visible = False
            Lbl_Cwg(m, 7).Visible = False
            Lbl_Cwg(m, 8).Visible = False
        Else
            Lin_Cwg(m, 9).Visible = False

            Lbl_Cwg(m, 6).Visible = True
            Lbl_Cwg(m, 7).Visible = True
            Lbl_Cwg(m, 8).Visible = True

            ' ww and wl are printed with six decimals, so they differ visibly at the scale of the
            ' 0.000001 tolerance used in the test below.
            Lbl_Cwg(m, 6).Text = Format(Cal_CWL.CWg(n).ww, "0.000000")
            Lbl_Cwg(m, 8).Text = Format(Cal_CWL.CWg(n).wl, "0.000000")

            If Cal_CWL.CWg(n).ww + 0.000001 <= Cal_CWL.CWg(n).wl Then
                Lbl_Cwg(m, 6).ForeColor = System.Drawing.Color.Blue
                Lbl_Cwg(m, 7).Text = "≦"
            Else
                Lbl_Cwg(m, 6).ForeColor = System.Drawing.Color.Red
                Lbl_Cwg(m, 7).Text = "＞"
            End If
        End If

        '３列管も考慮(2010.06.01)
        '単独５０（６００）部材無し(2010.06.01)
        If Cal_CWL.CWL.sw_Sg(1) = 1 Then
            Lin_Cwg(m, 10).Visible = True
            Lbl_Cwg(m, 9).Visible = False
            Lbl_Cwg(m, 10).Visible = False
            Lbl_Cwg(m, 11).Visible = False
        Else
            Lin_Cwg(m, 10).Visible = False
            Lbl_Cwg(m, 9).Visible = True
            Lbl_Cwg(m, 10).Visible = True
            Lbl_Cwg(m, 11).Visible = True

            ' The labels show sd(1, 0) and Vcd7, but the colour and sign come from comparing htd
            ' with 1, not from comparing the two numbers shown.
            Lbl_Cwg(m, 9).Text = Format(Cal_CWL.CWg(n).sd(1, 0), "0.000")
            Lbl_Cwg(m, 11).Text = Format(Cal_CWL.CWg(n).Vcd7, "0.000")

            If Cal_CWL.CWg(n).htd + 0.000001 <= 1 Then
                Lbl_Cwg(m, 9).ForeColor = System.Drawing.Color.Blue
                Lbl_Cwg(m, 10).Text = "≦"
            Else
                Lbl_Cwg(m, 9).ForeColor = System.Drawing.Color.Red
                Lbl_Cwg(m, 10).Text = "＞"
            End If
        End If

        'せん断力度について 1列目 (2012.09)
        '単独５０（６００）部材無し(2010.06.01)
        If Cal_CWL.CWL.sw_Sg(2) = 1 Then
            Lin_Cwg(m, 0).Visible = True
            Lbl_Cwg(m, 12).Visible = False
            Lbl_Cwg(m, 13).Visible = False
            Lbl_Cwg(m, 14).Visible = False
        Else
            Lin_Cwg(m, 0).Visible = False
            Lbl_Cwg(m, 12).Visible = True

            '2013/05/09
            '単独鋼管矢板用　単独の個別の式で計算を行う場合は　sw_CLCAL=0
            If Cal_CWL.CWL.sw_CLCAL = 0 Then
                ' With sw_CLCAL = 0 the htc ratio is checked against 1. Any other value hides the
                ' sign and limit and shows Cnn as plain Black text with no verdict.
                Lbl_Cwg(m, 13).Visible = True
                Lbl_Cwg(m, 14).Visible = True
                Lbl_Cwg(m, 12).Text = Format(Cal_CWL.CWg(n).htc, "0.000")
                Lbl_Cwg(m, 14).Text = Format(1, "0.000")

                If Cal_CWL.CWg(n).htc + 0.000001 <= 1 Then
                    Lbl_Cwg(m, 12).ForeColor = System.Drawing.Color.Blue
                    Lbl_Cwg(m, 13).Text = "≦"
                Else
                    Lbl_Cwg(m, 12).ForeColor = System.Drawing.Color.Red
                    Lbl_Cwg(m, 13).Text = "＞"
                End If
            Else
                Lbl_Cwg(m, 13).Visible = False
                Lbl_Cwg(m, 14).Visible = False

                Lbl_Cwg(m, 12).ForeColor = System.Drawing.Color.Black

                ' Cnn is rounded to one decimal between "耐用期間" and "年", so 52.34 is shown as
                ' "耐用期間52.3年".
                Lbl_Cwg(m, 12).Text = "耐用期間" & Format(Cal_CWL.CWg(n).Cnn, "#0.0") & "年"

            End If

        End If

        '水平地盤反力判定  1列目
        If Cal_CWL.CWL.sw_Hg(0) = 1 Then
            Lin_Cwg(m, 1).Visible = True
            Lbl_Cwg(m, 15).Visible = False
            Lbl_Cwg(m, 16).Visible = False
            Lbl_Cwg(m, 17).Visible = False
            Lin_Cwg(m, 2).Visible = True
            Lbl_Cwg(m, 18).Visible = False
            Lbl_Cwg(m, 19).Visible = False
            Lbl_Cwg(m, 20).Visible = False
            Lin_Cwg(m, 3).Visible = True
            Lbl_Cwg(m, 21).Visible = False
            Lbl_Cwg(m, 22).Visible = False
            Lbl_Cwg(m, 23).Visible = False
            Lin_Cwg(m, 4).Visible = True
            Lbl_Cwg(m, 24).Visible = False
            Lbl_Cwg(m, 25).Visible = False
            Lbl_Cwg(m, 26).Visible = False
        Else
            ' Each trio is shown only when its count (znic or znis, for index 0 or 1) is positive;
            ' otherwise it is replaced by its line. The jdc and jds ratios are tested against 1
            ' with the same tolerance.
            If Cal_CWL.CWh(n).znic(0) > 0 Then
                Lin_Cwg(m, 1).Visible = False
                Lbl_Cwg(m, 15).Visible = True
                Lbl_Cwg(m, 16).Visible = True
                Lbl_Cwg(m, 17).Visible = True

                Lbl_Cwg(m, 15).Text = Format(Cal_CWL.CWh(n).jdc(0), "0.000")
                Lbl_Cwg(m, 17).Text = Format(1, "0.000")

                If Cal_CWL.CWh(n).jdc(0) + 0.000001 <= 1 Then
                    Lbl_Cwg(m, 15).ForeColor = System.Drawing.Color.Blue
                    Lbl_Cwg(m, 16).Text = "≦"
                Else
                    Lbl_Cwg(m, 15).ForeColor = System.Drawing.Color.Red
                    Lbl_Cwg(m, 16).Text = "＞"
                End If
            Else
                Lin_Cwg(m, 1).Visible = True
                Lbl_Cwg(m, 15).Visible = False
                Lbl_Cwg(m, 16).Visible = False
                Lbl_Cwg(m, 17).Visible = False
            End If
            ' Same handling for jds(0), using Lin_Cwg column 2 and labels 18–20.
            If Cal_CWL.CWh(n).znis(0) > 0 Then
                Lin_Cwg(m, 2).Visible = False
                Lbl_Cwg(m, 18).Visible = True
                Lbl_Cwg(m, 19).Visible = True
                Lbl_Cwg(m, 20).Visible = True

                Lbl_Cwg(m, 18).Text = Format(Cal_CWL.CWh(n).jds(0), "0.000")
                Lbl_Cwg(m, 20).Text = Format(1, "0.000")

                If Cal_CWL.CWh(n).jds(0) + 0.000001 <= 1 Then
                    Lbl_Cwg(m, 18).ForeColor = System.Drawing.Color.Blue
                    Lbl_Cwg(m, 19).Text = "≦"
                Else
                    Lbl_Cwg(m, 18).ForeColor = System.Drawing.Color.Red
                    Lbl_Cwg(m, 19).Text = "＞"
                End If
            Else
                Lin_Cwg(m, 2).Visible = True
                Lbl_Cwg(m, 18).Visible = False
                Lbl_Cwg(m, 19).Visible = False
                Lbl_Cwg(m, 20).Visible = False
            End If
            ' Index 1 of znic and jdc uses Lin_Cwg column 3 and labels 21–23.
            If Cal_CWL.CWh(n).znic(1) > 0 Then
                Lin_Cwg(m, 3).Visible = False
                Lbl_Cwg(m, 21).Visible = True
                Lbl_Cwg(m, 22).Visible = True
                Lbl_Cwg(m, 23).Visible = True

                Lbl_Cwg(m, 21).Text = Format(Cal_CWL.CWh(n).jdc(1), "0.000")
                Lbl_Cwg(m, 23).Text = Format(1, "0.000")

                If Cal_CWL.CWh(n).jdc(1) + 0.000001 <= 1 Then
                    Lbl_Cwg(m, 21).ForeColor = System.Drawing.Color.Blue
                    Lbl_Cwg(m, 22).Text = "≦"
                Else
                    Lbl_Cwg(m, 21).ForeColor = System.Drawing.Color.Red
                    Lbl_Cwg(m, 22).Text = "＞"
                End If
            Else
                Lin_Cwg(m, 3).Visible = True
                Lbl_Cwg(m, 21).Visible = False
                Lbl_Cwg(m, 22).Visible = False
                Lbl_Cwg(m, 23).Visible = False
            End If
            ' Index 1 of znis and jds uses Lin_Cwg column 4 and labels 24–26.
            If Cal_CWL.CWh(n).znis(1) > 0 Then
                Lin_Cwg(m, 4).Visible = False
                Lbl_Cwg(m, 24).Visible = True
                Lbl_Cwg(m, 25).Visible = True
                Lbl_Cwg(m, 26).Visible = True

                Lbl_Cwg(m, 24).Text = Format(Cal_CWL.CWh(n).jds(1), "0.000")
                Lbl_Cwg(m, 26).Text = Format(1, "0.000")

                If Cal_CWL.CWh(n).jds(1) + 0.000001 <= 1 Then
                    Lbl_Cwg(m, 24).ForeColor = System.Drawing.Color.Blue
                    Lbl_Cwg(m, 25).Text = "≦"
                Else
                    Lbl_Cwg(m, 24).ForeColor = System.Drawing.Color.Red
                    Lbl_Cwg(m, 25).Text = "＞"
                End If
            Else
                Lin_Cwg(m, 4).Visible = True
                Lbl_Cwg(m, 24).Visible = False
                Lbl_Cwg(m, 25).Visible = False
                Lbl_Cwg(m, 26).Visible = False
            End If
        End If

        ''３列管も考慮(2010.06.01)
        '水平地盤反力判定 ２列目
        If Cal_CWL.CWL.sw_Hg(1) = 1 Then
            Lin_Cwg(m, 5).Visible = True
            Lbl_Cwg(m, 27).Visible = False
            Lbl_Cwg(m, 28).Visible = False
            Lbl_Cwg(m, 29).Visible = False
            Lin_Cwg(m, 6).Visible = True
            Lbl_Cwg(m, 30).Visible = False
            Lbl_Cwg(m, 31).Visible = False
            Lbl_Cwg(m, 32).Visible = False
        Else
            If Cal_CWL.CWh(n).zniv(0) > 0 Then
                Lin_Cwg(m, 5).Visible = False
                Lbl_Cwg(m, 27).Visible = True
                Lbl_Cwg(m, 28).Visible = True
                Lbl_Cwg(m, 29).Visible = True

                Lbl_Cwg(m, 27).Text = Format(Cal_CWL.CWh(n).jdv(0), "0.000")
                Lbl_Cwg(m, 29).Text = Format(1, "0.000")

                If Cal_CWL.CWh(n).jdv(0) + 0.000001 <= 1 Then
                    Lbl_Cwg(m, 27).ForeColor = System.Drawing.Color.Blue
                    Lbl_Cwg(m, 28).Text = "≦"
                Else
                    Lbl_Cwg(m, 27).ForeColor = System.Drawing.Color.Red
                    Lbl_Cwg(m, 28).Text = "＞"
                End If
            Else
                Lin_Cwg(m, 5).Visible = True
                Lbl_Cwg(m, 27).Visible = False
                Lbl_Cwg(m, 28).Visible = False
                Lbl_Cwg(m, 29).Visible = False
            End If
            ' Second element of zniv and jdv, shown in labels 30–32.
            If Cal_CWL.CWh(n).zniv(1) > 0 Then
                Lin_Cwg(m, 6).Visible = False
                Lbl_Cwg(m, 30).Visible = True
                Lbl_Cwg(m, 31).Visible = True
                Lbl_Cwg(m, 32).Visible = True

                Lbl_Cwg(m, 30).Text = Format(Cal_CWL.CWh(n).jdv(1), "0.000")
                Lbl_Cwg(m, 32).Text = Format(1, "0.000")

                If Cal_CWL.CWh(n).jdv(1) + 0.000001 <= 1 Then
                    Lbl_Cwg(m, 30).ForeColor = System.Drawing.Color.Blue
                    Lbl_Cwg(m, 31).Text = "≦"
                Else
                    Lbl_Cwg(m, 30).ForeColor = System.Drawing.Color.Red
                    Lbl_Cwg(m, 31).Text = "＞"
                End If
            Else
                Lin_Cwg(m, 6).Visible = True
                Lbl_Cwg(m, 30).Visible = False
                Lbl_Cwg(m, 31).Visible = False
                Lbl_Cwg(m, 32).Visible = False
            End If
        End If

    End Sub


    '**************************************
    '　Private Sub Dsp_Result_CHk()
    '**************************************
    Private Sub Dsp_Result_CHk(ByVal Ptn As Integer, ByVal n As Integer)

        ' Ptn is zero-based but shown one-based, so Ptn = 0 with N_Ptn = 4 prints "1/4".
        Txt_Lst02.Text = CStr(Ptn + 1) & "/" & CStr(N_Ptn)
        ' HGsw = 0 labels the case as wave pressure and appends crest or trough by YTsw. Any other
        ' HGsw labels it as seismic and appends the outer or inner harbour side, again by YTsw = 1
        ' or not.
        Lbl_KJ400.Text = Kek(Ptn).WlName & IIf(Kek(Ptn).HGsw = 0, "  波圧作用時", "  地震時")
        If (Kek(Ptn).HGsw = 0) Then
            Lbl_KJ400.Text = Lbl_KJ400.Text & IIf(Kek(Ptn).YTsw = 1, "  波の山", "  波の谷") & "が作用"
        Else
            Lbl_KJ400.Text = Lbl_KJ400.Text & IIf(Kek(Ptn).YTsw = 1, "  港外側", "  港内側") & "から作用"
        End If

        '　単独高さの検討
        '　押込み
        Dim d_Range As Double
        ' The limits below are multiplied by d_Range, which is 1 unless jsw is non-zero, in which
        ' case it is 1.5. For example, Sgcl = 100 is then shown and tested as 150.000.
        d_Range = 1
        If (Cal_Hky.KuiHky(n).Hky(Ptn).jsw <> 0) Then
            d_Range = 1.5
        End If
        'E軸方向力<0 =下向き
        'E軸方向力≧0=上向き　
        If (Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.csw = 0) Then
            Lbl_KJ401.Text = "圧縮"
            Lbl_c_Ork8.Visible = True
            Lbl_c_Ork6.Text = "(kN/m )"
            Pnl_Joken401.Visible = True


            '2015.05.16
            '圧縮合力表示
            Lbl_c_Ork0.Text = Format(Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.Sgc, "##0.000")
            '2015.05.16
            '圧縮りかけ値表示(d_Range)
            Lbl_c_Ork2.Text = Format(Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.Sgcl * d_Range, "##0.000")

            If Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.Sgc + 0.000001 <= Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.Sgcl * d_Range Then
                Lbl_c_Ork1.Text = "≦"
                Lbl_c_Ork0.ForeColor = System.Drawing.Color.Blue
            Else
                Lbl_c_Ork1.Text = "＞"
                Lbl_c_Ork0.ForeColor = System.Drawing.Color.Red
            End If

            Lbl_c_Ork3.Text = Format(Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.Sgs, "##0.000")
            ' The tensile limit comes from Cal_Hky.HkyKhn.Sgsa, which is one shared value for
            ' every n, while the compressive limit Sgcl is read per pile and pattern.
            Lbl_c_Ork5.Text = Format(Cal_Hky.HkyKhn.Sgsa * d_Range, "##0.000")

            If Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.Sgs + 0.000001 <= Cal_Hky.HkyKhn.Sgsa * d_Range Then
                Lbl_c_Ork4.Text = "≦"
                Lbl_c_Ork3.ForeColor = System.Drawing.Color.Blue
            Else
                Lbl_c_Ork4.Text = "＞"
                Lbl_c_Ork3.ForeColor = System.Drawing.Color.Red
            End If
        Else
            '　　引き抜き
            Lbl_KJ401.Text = "引張"
            Lbl_c_Ork8.Visible = False
            Lbl_c_Ork6.Text = "(kN・m)"
            Pnl_Joken401.Visible = False

            ' The moment is compared by its magnitude, so md_eg = -12.5 is shown as 12.500 and
            ' tested against Mrr * d_Range. Lbl_c_Ork3 to Lbl_c_Ork5 are not written in this
            ' branch.
            Lbl_c_Ork0.Text = Format(System.Math.Abs(Cal_Hky.KuiHky(n).Hky(Ptn).md_eg), "##0.000")
            Lbl_c_Ork2.Text = Format(Cal_Hky.KuiHky(n).Mrr * d_Range, "##0.000")
            If System.Math.Abs(Cal_Hky.KuiHky(n).Hky(Ptn).md_eg) + 0.000001 <= Cal_Hky.KuiHky(n).Mrr * d_Range Then
                Lbl_c_Ork1.Text = "≦"
                Lbl_c_Ork0.ForeColor = System.Drawing.Color.Blue
            Else
                Lbl_c_Ork1.Text = "＞"
                Lbl_c_Ork0.ForeColor = System.Drawing.Color.Red
            End If
        End If

        '２本を縦に束ねる本数
        For k As Integer = 0 To 1
            ' Rows 0 and 1 of Lbl_Std compare the required count Num_std(k) for this pattern with
            ' STDNum(k). These are whole numbers compared without tolerance, so equal counts pass.
            Lbl_Std(k, 0).Text = Format(Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.Num_std(k), "##0")
            Lbl_Std(k, 2).Text = Format(Cal_Hky.KuiHky(n).STDNum(k), "##0")
            If (Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.Num_std(k) <= Cal_Hky.KuiHky(n).STDNum(k)) Then
                Lbl_Std(k, 1).Text = "≦"
                Lbl_Std(k, 0).ForeColor = System.Drawing.Color.Blue
            Else
                Lbl_Std(k, 1).Text = "＞"
                Lbl_Std(k, 0).ForeColor = System.Drawing.Color.Red
            End If

        Next
    End Sub


End Class
