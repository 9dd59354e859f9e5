Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module Draw_BK

    ''' <summary>
    ''' Arrowhead size shared by every Draw_Yajirushi call without an explicit size and by the
    ''' hand-built heads in Draw_KuiSun and Draw_KuiRib. For a vertical arrow, ax is the sideways
    ''' spread of each wing and ay how far the wings sit back from the tip; for a horizontal arrow
    ''' the two roles swap. Nothing in this module assigns them, and while both are 0 every such
    ''' head collapses into zero-length lines so only the shafts show.
    ''' </summary>
    Public ax, ay As Single                             '矢印の幅x,y（作画領域）
    ''' <summary>
    ''' Bounding box of the outline vertices in the current Draw_CWL call; only Draw_CWL writes and
    ''' reads them, so between calls they hold the last outline's bounds.
    ''' </summary>
    Dim x_min, x_max As Double                          '作画範囲
    Dim y_min, y_max As Double
    ''' <summary>
    ''' Draw_CWL declares a local z_scl of the same name, which hides this field inside that
    ''' routine.
    ''' </summary>
    Dim z_scl As Double                                 '作画縮尺率
    Dim zx_min, zx_max As Integer                       'マウスＢ・マウスＥ(x座標）
    Dim zy_min, zy_max As Integer                       'マウスＢ・マウスＥ(y座標）
    Public Disp_Length As Double                        '表示長                                距離表示方向
    '-----------------------------------------------------------------------------------
    '   Public sub Draw_ELTENIA　ー　ＷＳＴの作画
    '
    '   Xi      :kn                                         杭本数
    '           :cw                                         中詰有り無し
    '　戻り値    :Pic                                        作画領域(PictureBox)
    '-----------------------------------------------------------------------------------
    Public Sub Draw_ELTENIA(ByVal Pic_bm As Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox, ByVal kn As Integer, ByVal cw As Integer)

        ' Vertex lists: entries 0 to 6 trace the superstructure outline, then entries 2 and 3 are
        ' overwritten with the end points of level leaders c and d, so the outline has to be drawn
        ' before those assignments.
        Dim x(9), y(9) As Single
        Dim no As Integer
        Dim wx, wy As Single
        Dim N As Integer

        Dim gh As Single                                'オフセット（間隔変更)
        Dim ty As Integer

        Dim myPen, myPen1 As System.Drawing.Pen
        Dim drawFont As System.Drawing.Font

        ' Dotted pen for the pile head outlines and the heads of the raked piles, dash-dot pen for
        ' the pile centre lines; both are used throughout the routine.
        myPen1 = New System.Drawing.Pen(Color.White, 1) 'ペン太さを設定
        myPen1.DashStyle = Drawing2D.DashStyle.Dot
        myPen = New System.Drawing.Pen(Color.White, 1)
        myPen.DashStyle = Drawing2D.DashStyle.DashDot

        ' Label font for the level letters, disposed just before the final Invalidate.
        drawFont = New System.Drawing.Font("ＭＳ ゴシック", 11)             ' 描画フォントクラスの作成

        ' Every call redraws the whole figure, so the surface is wiped first and nothing from the
        ' previous figure remains.
        Pic_bm.Clear(Color.Black)                       ' 描画

        ' gh widens the outline by 42 px for three piles. It is added on edge C-D and subtracted
        ' again on E-F, so E, F and the closing edge stay put whatever kn is.
        If kn = 3 Then
            gh = 42
        Else
            gh = 0
        End If

        ' Each vertex is an offset from the previous one. For kn = 2 (gh = 0) the path is
        ' A(102,45), B(102,116), C(198,116), D(198,58), E(124,58), F(118,45) and back to A; for kn
        ' = 3, C and D move to x = 240 while E stays at 124.
        no = 0                                          'A-B
        x(no) = 102
        y(no) = 45
        no = no + 1                                     'B-C
        x(no) = x(no - 1)
        y(no) = y(no - 1) + 71
        no = no + 1                                     'C-D
        x(no) = x(no - 1) + 96 + gh
        y(no) = y(no - 1)
        no = no + 1                                     'D-E
        x(no) = x(no - 1)
        y(no) = y(no - 1) - 58
        no = no + 1                                     'E-F
        x(no) = x(no - 1) - 74 - gh
        y(no) = y(no - 1)
        no = no + 1                                     'F-G
        x(no) = x(no - 1) - 6
        y(no) = y(no - 1) - 13
        no = no + 1                                     'G-A
        x(no) = x(0)
        y(no) = y(0)
        ' N ends at 6, and the loop draws segment no to no + 1, so the repeated copy of A in entry
        ' 6 is what closes the outline.
        N = no
        For no = 0 To N - 1
            Pic_bm.DrawLine(Pens.White, x(no), y(no), x(no + 1), y(no + 1))
        Next no

        ' With one pile, only the vertical pile is drawn, shifted 23 px to the right by reusing
        ' gh; the raked-pile loop sits in the other branch and does not run.
        If kn = 1 Then
            gh = 23                                     'オフセット（間隔変更)

            ' For cw = 0, the dotted head outline runs from 93 down to 244 inside a solid box 42
            ' px wide from 116 to 244, and the walls start under the box at 244. The box's
            ' lower-left corner becomes the end of leader c. For any other cw, the head outline is
            ' only 23 px tall, the walls start at 116 (the B-C level) and leader c is not drawn.
            If cw = 0 Then                              '（中　詰　有り）
                Pic_bm.DrawRectangle(myPen1, 118 + gh, 93, 19, 151)
                Pic_bm.DrawLine(Pens.White, 118 + gh, 244, 118 + gh, 356)
                Pic_bm.DrawLine(Pens.White, 137 + gh, 244, 137 + gh, 356)
                Pic_bm.DrawLine(myPen, 127 + gh, 93, 127 + gh, 356)

                Pic_bm.DrawRectangle(Pens.White, 106 + gh, 116, 42, 128)
                ' Kept for leader c near the end; it is set only when cw = 0, which is also the
                ' only case that draws c.
                x(2) = 106 + gh
                y(2) = 244
            Else
                Pic_bm.DrawRectangle(myPen1, 118 + gh, 93, 19, 23)
                Pic_bm.DrawLine(Pens.White, 118 + gh, 116, 118 + gh, 356)
                Pic_bm.DrawLine(Pens.White, 137 + gh, 116, 137 + gh, 356)
                Pic_bm.DrawLine(myPen, 127 + gh, 93, 127 + gh, 356)
            End If
        Else

            ' Same head and walls at the unshifted x 118..137, used for every kn other than 1.
            If cw = 0 Then                              '（中　詰　有り）
                Pic_bm.DrawRectangle(myPen1, 118, 93, 19, 151)
                Pic_bm.DrawLine(Pens.White, 118, 244, 118, 356)
                Pic_bm.DrawLine(Pens.White, 137, 244, 137, 356)
                Pic_bm.DrawLine(myPen, 127, 93, 127, 356)

                Pic_bm.DrawRectangle(Pens.White, 106, 116, 42, 128)
                x(2) = 106
                y(2) = 244
            Else
                Pic_bm.DrawRectangle(myPen1, 118, 93, 19, 23)
                Pic_bm.DrawLine(Pens.White, 118, 116, 118, 356)
                Pic_bm.DrawLine(Pens.White, 137, 116, 137, 356)
                Pic_bm.DrawLine(myPen, 127, 93, 127, 356)
            End If

            ' Each extra pile ty = 2..kn is a raked pile: a dotted head plus two walls slanting
            ' from y 116 to 356, stepped 42 px right per pile. kn = 2 draws one and kn = 3 draws
            ' two; for ty = 3 the walls run from (203,116) to (290,356) and from (223,116) to
            ' (311,356).
            gh = 42
            For ty = 2 To kn
                Pic_bm.DrawLine(myPen1, 154 + gh * (ty - 2), 98, 161 + gh * (ty - 2), 116)
                Pic_bm.DrawLine(myPen1, 154 + gh * (ty - 2), 98, 172 + gh * (ty - 2), 91)
                Pic_bm.DrawLine(myPen1, 172 + gh * (ty - 2), 91, 181 + gh * (ty - 2), 116)

                Pic_bm.DrawLine(Pens.White, 161 + gh * (ty - 2), 116, 248 + gh * (ty - 2), 356)
                Pic_bm.DrawLine(Pens.White, 181 + gh * (ty - 2), 116, 269 + gh * (ty - 2), 356)
                Pic_bm.DrawLine(myPen, 163 + gh * (ty - 2), 95, 259 + gh * (ty - 2), 356)
            Next ty
        End If

        ' Water line across the client width with a 3 px margin at each side; the level mark sits
        ' on it 50 px from the right end.
        Pic_bm.DrawLine(Pens.Cyan, 3, 100, Pic_gm.ClientRectangle.Width - 3, 100)
        Draw_Suimen(Pic_bm, Pic_gm.ClientRectangle.Width - 50, 100)         ' 水面

        ' Seabed: a slope from (50,324) rises to the mound top at 292, which runs to the right
        ' edge. Its foot (82,292) becomes the end of leader d.
        Pic_bm.DrawLine(Pens.White, 50, 324, 82, 292)
        Pic_bm.DrawLine(Pens.White, 82, 292, Pic_gm.ClientRectangle.Width - 3, 292)

        x(3) = 82
        y(3) = 292
        ' The lower line at 324 spans the full width; label e sits on it without a leader.
        Pic_bm.DrawLine(Pens.White, 3, 324, Pic_gm.ClientRectangle.Width - 3, 324)

        ' Leaders run from x = 31 to 3 px short of the point they mark, with the letter 15 px
        ' above. Leaders a and b use outline vertices A (102,45) and B (102,116), which still hold
        ' their outline values.
        Pic_bm.DrawLine(Pens.Lime, 31, y(0), x(0) - 3, y(0))
        Pic_bm.DrawString("a", drawFont, Brushes.Yellow, 34, y(0) - 15)
        Pic_bm.DrawLine(Pens.Lime, 31, y(1), x(1) - 3, y(1))
        Pic_bm.DrawString("b", drawFont, Brushes.Yellow, 34, y(1) - 15)
        If cw = 0 Then
            Pic_bm.DrawLine(Pens.Lime, 31, y(2), x(2) - 3, y(2))
            Pic_bm.DrawString("c", drawFont, Brushes.Yellow, 34, y(2) - 15)
        End If
        Pic_bm.DrawLine(Pens.Lime, 31, y(3), x(3) - 3, y(3))
        Pic_bm.DrawString("d", drawFont, Brushes.Yellow, 34, y(3) - 15)
        Pic_bm.DrawString("e", drawFont, Brushes.Yellow, 34, 324 - 15)

        drawFont.Dispose()              ' フォントリソースの解放
        ' Invalidate asks the PictureBox to repaint, so the new drawing appears on screen.
        Pic_gm.Invalidate()
    End Sub
    ''' <summary>
    ''' Water-level mark at (psx, psy): an inverted triangle 18 px wide and 9 px tall whose tip is 1
    ''' px above the point, then four dashes below at 3, 6, 9 and 12 px that shrink from 14 px to 2
    ''' px wide. It draws in cyan on the passed Graphics only and does not invalidate anything.
    ''' </summary>
    Private Sub Draw_Suimen(ByVal Pic_bm As Graphics, ByVal psx As Single, ByVal psy As Single)
        Pic_bm.DrawLine(Pens.Cyan, psx, psy - 1, psx - 9, psy - 10)
        Pic_bm.DrawLine(Pens.Cyan, psx, psy - 1, psx + 9, psy - 10)
        Pic_bm.DrawLine(Pens.Cyan, psx - 9, psy - 10, psx + 9, psy - 10)
        Pic_bm.DrawLine(Pens.Cyan, psx - 7, psy + 3, psx + 7, psy + 3)
        Pic_bm.DrawLine(Pens.Cyan, psx - 5, psy + 6, psx + 5, psy + 6)
        Pic_bm.DrawLine(Pens.Cyan, psx - 3, psy + 9, psx + 3, psy + 9)
        Pic_bm.DrawLine(Pens.Cyan, psx - 1, psy + 12, psx + 1, psy + 12)
    End Sub
    '-----------------------------------------------------------------------------------
    '   Public sub Draw_nami　ー　波圧の作画
    '
    '   Xi      :nsw                                        波圧算定式
    '           :sw                                         作用範囲
    '           :kn                                         杭本数
    '           :cw                                         中詰有り無し
    '　戻り値    :Pic                                        作画領域(PictureBox)
    '-----------------------------------------------------------------------------------
    Public Sub Draw_nami(ByVal Pic_bm As Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox, ByVal nsw As Integer, ByVal sw As Integer, ByVal kn As Integer, ByVal cw As Integer)

        ' Outline vertices as in Draw_ELTENIA but on a smaller scale; entries 0 to 6 trace the
        ' superstructure.
        Dim x(9), y(9) As Single
        Dim no As Integer
        Dim wx, wy As Single
        Dim N As Integer

        Dim gh As Single                                'オフセット（間隔変更)
        Dim ty As Integer

        Dim myPen, myPen1 As System.Drawing.Pen
        Dim drawFont1, drawFont2, drawFont3, drawFont4 As System.Drawing.Font
        Dim p() As System.Drawing.Point
        Dim Wsa, Wsb As Single

        myPen1 = New System.Drawing.Pen(Color.White, 1) 'ペン太さを設定
        myPen1.DashStyle = Drawing2D.DashStyle.Dot
        myPen = New System.Drawing.Pen(Color.White, 1)
        myPen.DashStyle = Drawing2D.DashStyle.DashDot

        ' Four font sizes are created up front and all four are disposed after the last string at
        ' the end.
        drawFont1 = New System.Drawing.Font("ＭＳ ゴシック", 8)         ' 描画フォントクラスの作成
        drawFont2 = New System.Drawing.Font("ＭＳ ゴシック", 9)         ' 描画フォントクラスの作成
        drawFont3 = New System.Drawing.Font("ＭＳ ゴシック", 10)         ' 描画フォントクラスの作成
        drawFont4 = New System.Drawing.Font("ＭＳ ゴシック", 11)         ' 描画フォントクラスの作成

        Pic_bm.Clear(Color.Black)                       ' 描画
        ' Title: nsw 0 and 1 each pick their own formula label, and any other value falls to the
        ' third label. The second line depends only on whether sw is 0.
        If nsw = 0 Then
            Pic_bm.DrawString("合田式", drawFont4, Brushes.Cyan, 3, 2)
        ElseIf nsw = 1 Then
            Pic_bm.DrawString("黒田/広井式", drawFont4, Brushes.Cyan, 3, 2)
        Else
            Pic_bm.DrawString("沿い波", drawFont4, Brushes.Cyan, 3, 2)
        End If
        If sw = 0 Then
            Pic_bm.DrawString("マウンドを無視　仮想海底面まで作用", drawFont4, Brushes.White, 3, 18)
        Else
            Pic_bm.DrawString("マウンド天端高まで作用", drawFont4, Brushes.White, 3, 18)
        End If

        ' gh moves only the C-D edge: -30 for one pile, +26 for three. For kn = 1 the path is
        ' A(181,41), B(181,90), C(218,90), D(218,50), E(196,50), F(192,41); E-F subtracts gh
        ' again, so E stays at 196 for every kn.
        If kn = 1 Then
            gh = -30
        ElseIf kn = 3 Then
            gh = 26
        Else
            gh = 0                                          'オフセット（間隔変更)
        End If

        no = 0                                          'A-B
        x(no) = 181
        y(no) = 41
        no = no + 1                                     'B-C
        x(no) = x(no - 1)
        y(no) = y(no - 1) + 49
        no = no + 1                                     'C-D
        x(no) = x(no - 1) + 67 + gh
        y(no) = y(no - 1)
        no = no + 1                                     'D-E
        x(no) = x(no - 1)
        y(no) = y(no - 1) - 40
        no = no + 1                                     'E-F
        x(no) = x(no - 1) - 52 - gh
        y(no) = y(no - 1)
        no = no + 1                                     'F-G
        x(no) = x(no - 1) - 4
        y(no) = y(no - 1) - 9
        no = no + 1                                     'G-A
        x(no) = x(0)
        y(no) = y(0)
        N = no
        For no = 0 To N - 1
            Pic_bm.DrawLine(Pens.White, x(no), y(no), x(no + 1), y(no + 1))
        Next no

        ' The vertical pile stays at 192..205 for every kn. Unlike Draw_ELTENIA, it is not moved for a
        ' single pile.
        If cw = 0 Then                                  '（中　詰　有り）
            ' For cw = 0, the dotted head 192..205 by 74..144 sits inside a solid box 184..213 by
            ' 90..144, and the walls start below it at 145. Otherwise the head is only 16 px tall
            ' and the walls start at 90, the underside of the outline.
            Pic_bm.DrawRectangle(myPen1, 192, 74, 13, 70)
            Pic_bm.DrawLine(Pens.White, 192, 145, 192, 211)
            Pic_bm.DrawLine(Pens.White, 205, 145, 205, 211)
            Pic_bm.DrawLine(myPen, 199, 74, 199, 211)
            Pic_bm.DrawRectangle(Pens.White, 184, 90, 29, 54)
        Else
            Pic_bm.DrawRectangle(myPen1, 192, 74, 13, 16)
            Pic_bm.DrawLine(Pens.White, 192, 90, 192, 211)
            Pic_bm.DrawLine(Pens.White, 205, 90, 205, 211)
            Pic_bm.DrawLine(myPen, 199, 74, 199, 211)
        End If

        ' Raked piles for ty = 2..kn, 24 px apart, with walls slanting from y 90 down to 211; a kn
        ' of 1 or less skips the loop.
        gh = 24
        For ty = 2 To kn
            Pic_bm.DrawLine(myPen1, 216 + gh * (ty - 2), 77, 230 + gh * (ty - 2), 72)
            Pic_bm.DrawLine(myPen1, 216 + gh * (ty - 2), 77, 220 + gh * (ty - 2), 90)
            Pic_bm.DrawLine(myPen1, 230 + gh * (ty - 2), 72, 236 + gh * (ty - 2), 90)

            Pic_bm.DrawLine(Pens.White, 220 + gh * (ty - 2), 90, 266 + gh * (ty - 2), 211)
            Pic_bm.DrawLine(Pens.White, 236 + gh * (ty - 2), 90, 280 + gh * (ty - 2), 211)
            Pic_bm.DrawLine(myPen, 223 + gh * (ty - 2), 75, 273 + gh * (ty - 2), 211)
        Next ty

        ' Seabed at 193 across the width, a mound slope from (64,193) to (96,178), and the mound
        ' top at 178 out to the right edge.
        Pic_bm.DrawLine(Pens.White, 3, 193, Pic_gm.ClientRectangle.Width - 3, 193)
        Pic_bm.DrawLine(Pens.White, 64, 193, 96, 178)
        Pic_bm.DrawLine(Pens.White, 95, 178, Pic_gm.ClientRectangle.Width - 3, 178)

        ' Depth dimensions hang from the water line at 109: h reaches the seabed at 192 on x = 60
        ' and d reaches the mound top at 178 on x = 99. The ssw 0 head at the top points up and
        ' the ssw 1 head at the bottom points down.
        Pic_bm.DrawLine(Pens.Lime, 60, 109, 60, 192)
        Draw_Yajirushi(Pic_bm, 60, 109, 0, 0, Pens.Lime)
        Draw_Yajirushi(Pic_bm, 60, 192, 0, 1, Pens.Lime)
        Pic_bm.DrawString("h", drawFont2, Brushes.Yellow, 50, 145)
        Pic_bm.DrawLine(Pens.Lime, 99, 109, 99, 178)
        Draw_Yajirushi(Pic_bm, 99, 109, 0, 0, Pens.Lime)
        Draw_Yajirushi(Pic_bm, 99, 178, 0, 1, Pens.Lime)
        Pic_bm.DrawString("d", drawFont2, Brushes.Yellow, 99 - 9, 145)

        ' For nsw = 0, a blue triangle above the water line, (166,56)-(122,108)-(166,108), is
        ' followed by a quadrilateral below it. Its bottom follows sw: 193 for sw = 0, 178 for sw
        ' = 1, and for any other value 178 with dotted edges continued down to 192.
        If nsw = 0 Then
            ' FillPolygon takes every element of p, so p is resized to exactly three points for
            ' the triangle and again to four for the quadrilateral.
            ReDim p(2)
            p(0).X = 166 : p(0).Y = 56
            p(1).X = 122 : p(1).Y = 108
            p(2).X = 166 : p(2).Y = 108
            Pic_bm.FillPolygon(Brushes.DodgerBlue, p)
            Pic_bm.DrawLine(Pens.White, 166, 56, 122, 108)
            Pic_bm.DrawLine(Pens.White, 166, 56, 166, 108)
            ReDim p(3)
            If sw = 0 Then
                p(0).X = 122 : p(0).Y = 108
                p(1).X = 136 : p(1).Y = 193
                p(2).X = 166 : p(2).Y = 193
                p(3).X = 166 : p(3).Y = 108
                Pic_bm.FillPolygon(Brushes.DodgerBlue, p)

                Pic_bm.DrawLine(Pens.White, 122, 108, 136, 192)
                Pic_bm.DrawLine(Pens.White, 166, 108, 166, 192)
            ElseIf sw = 1 Then
                p(0).X = 122 : p(0).Y = 108
                p(1).X = 134 : p(1).Y = 178
                p(2).X = 166 : p(2).Y = 178
                p(3).X = 166 : p(3).Y = 108
                Pic_bm.FillPolygon(Brushes.DodgerBlue, p)

                Pic_bm.DrawLine(Pens.White, 122, 108, 134, 177)
                Pic_bm.DrawLine(Pens.White, 166, 108, 166, 177)
            Else
                p(0).X = 122 : p(0).Y = 108
                p(1).X = 134 : p(1).Y = 178
                p(2).X = 166 : p(2).Y = 178
                p(3).X = 166 : p(3).Y = 108
                Pic_bm.FillPolygon(Brushes.DodgerBlue, p)

                Pic_bm.DrawLine(Pens.White, 122, 108, 134, 177)
                Pic_bm.DrawLine(myPen1, 134, 177, 136, 192)
                Pic_bm.DrawLine(Pens.White, 166, 109, 166, 177)
                Pic_bm.DrawLine(myPen1, 166, 178, 166, 192)
            End If

            ' P2 dimension at y = 200 spans the bottom of the diagram: 134..166 when it ends at
            ' the mound top (sw = 1), 136..166 otherwise.
            If sw = 1 Then
                Pic_bm.DrawLine(Pens.Lime, 166, 180, 166, 204)
                Pic_bm.DrawLine(Pens.Lime, 134, 180, 134, 204)
                Pic_bm.DrawLine(Pens.Lime, 135, 200, 165, 200)
                Draw_Yajirushi(Pic_bm, 134, 200, 1, 0, Pens.Lime)
                Draw_Yajirushi(Pic_bm, 165, 200, 1, 1, Pens.Lime)
                Pic_bm.DrawString("P2", drawFont2, Brushes.Yellow, 145, 203)
            Else
                Pic_bm.DrawLine(Pens.Lime, 166, 195, 166, 204)
                Pic_bm.DrawLine(Pens.Lime, 136, 195, 136, 204)
                Pic_bm.DrawLine(Pens.Lime, 137, 200, 165, 200)
                Draw_Yajirushi(Pic_bm, 137, 200, 1, 0, Pens.Lime)
                Draw_Yajirushi(Pic_bm, 165, 200, 1, 1, Pens.Lime)
                Pic_bm.DrawString("P2", drawFont2, Brushes.Yellow, 145, 203)
            End If

            ' P1 dimension at y = 53 spans the widest part of the triangle, x 122 to 165.
            Pic_bm.DrawLine(Pens.Lime, 166, 48, 166, 107)
            Pic_bm.DrawLine(Pens.Lime, 122, 48, 122, 106)
            Pic_bm.DrawLine(Pens.Lime, 122, 53, 165, 53)
            Draw_Yajirushi(Pic_bm, 122, 53, 1, 0, Pens.Lime)
            Draw_Yajirushi(Pic_bm, 165, 53, 1, 1, Pens.Lime)

            ' Redrawn in white because the lime extension line at x = 166 covered it, so the
            ' diagram's right edge shows white from 56 to 107.
            Pic_bm.DrawLine(Pens.White, 166, 56, 166, 107)
            Pic_bm.DrawString("P1", drawFont2, Brushes.Yellow, 140, 55)

        ElseIf nsw = 1 Then
            ' For nsw = 1: a smaller peak triangle down to 87, a block 104..166 by 87..129, then a
            ' lower part from 129 whose bottom follows sw as in the nsw = 0 case.
            ReDim p(2)
            p(0).X = 166 : p(0).Y = 56
            p(1).X = 140 : p(1).Y = 87
            p(2).X = 166 : p(2).Y = 87
            Pic_bm.FillPolygon(Brushes.DodgerBlue, p)

            ReDim p(3)
            p(0).X = 104 : p(0).Y = 87
            p(1).X = 104 : p(1).Y = 129
            p(2).X = 166 : p(2).Y = 129
            p(3).X = 166 : p(3).Y = 87
            Pic_bm.FillPolygon(Brushes.DodgerBlue, p)

            If sw = 0 Then
                p(0).X = 125 : p(0).Y = 129
                p(1).X = 136 : p(1).Y = 193
                p(2).X = 166 : p(2).Y = 193
                p(3).X = 166 : p(3).Y = 129
                Pic_bm.FillPolygon(Brushes.DodgerBlue, p)

                Pic_bm.DrawLine(Pens.White, 125, 129, 136, 192)
                Pic_bm.DrawLine(Pens.White, 166, 109, 166, 192)
            ElseIf sw = 1 Then
                p(0).X = 125 : p(0).Y = 129
                p(1).X = 134 : p(1).Y = 178
                p(2).X = 166 : p(2).Y = 178
                p(3).X = 166 : p(3).Y = 129
                Pic_bm.FillPolygon(Brushes.DodgerBlue, p)

                Pic_bm.DrawLine(Pens.White, 125, 129, 134, 177)
                Pic_bm.DrawLine(Pens.White, 166, 109, 166, 177)
            Else
                p(0).X = 125 : p(0).Y = 129
                p(1).X = 134 : p(1).Y = 178
                p(2).X = 166 : p(2).Y = 178
                p(3).X = 166 : p(3).Y = 129
                Pic_bm.FillPolygon(Brushes.DodgerBlue, p)

                Pic_bm.DrawLine(Pens.White, 125, 129, 134, 177)
                Pic_bm.DrawLine(myPen1, 134, 177, 136, 192)
                Pic_bm.DrawLine(Pens.White, 166, 109, 166, 177)
                Pic_bm.DrawLine(myPen1, 166, 178, 166, 192)
            End If

            ' Pb spans the block width at y = 39, x 104 to 166; P1 keeps the span of the nsw = 0
            ' case, x 122 to 165 at y = 53.
            Pic_bm.DrawLine(Pens.Lime, 166, 34, 166, 107)
            Pic_bm.DrawLine(Pens.Lime, 104, 34, 104, 84)
            Pic_bm.DrawLine(Pens.Lime, 105, 39, 165, 39)
            Draw_Yajirushi(Pic_bm, 105, 39, 1, 0, Pens.Lime)
            Draw_Yajirushi(Pic_bm, 165, 39, 1, 1, Pens.Lime)
            Pic_bm.DrawString("Pb", drawFont2, Brushes.Yellow, 128, 41)

            Pic_bm.DrawLine(Pens.Lime, 122, 48, 122, 84)
            Pic_bm.DrawLine(Pens.Lime, 122, 53, 165, 53)
            Draw_Yajirushi(Pic_bm, 122, 53, 1, 0, Pens.Lime)
            Draw_Yajirushi(Pic_bm, 165, 53, 1, 1, Pens.Lime)
            Pic_bm.DrawString("P1", drawFont2, Brushes.Yellow, 140, 55)

            ' White lines outline the block's left side. The dotted lines carry its top and bottom
            ' edges on to x = 162 and trace the sloped edge of the nsw = 0 shape through (122,108)
            ' across the block.
            Pic_bm.DrawLine(Pens.White, 104, 87, 140, 87)
            Pic_bm.DrawLine(Pens.White, 104, 87, 104, 129)
            Pic_bm.DrawLine(Pens.White, 104, 129, 125, 129)

            Pic_bm.DrawLine(myPen1, 140, 87, 162, 87)
            Pic_bm.DrawLine(myPen1, 125, 129, 162, 129)

            Pic_bm.DrawLine(Pens.White, 166, 56, 140, 87)
            Pic_bm.DrawLine(myPen1, 140, 87, 122, 108)
            Pic_bm.DrawLine(myPen1, 122, 108, 125, 129)

            If sw = 1 Then
                Pic_bm.DrawLine(Pens.Lime, 166, 180, 166, 204)
                Pic_bm.DrawLine(Pens.Lime, 134, 180, 134, 204)
                Pic_bm.DrawLine(Pens.Lime, 135, 200, 165, 200)
                Draw_Yajirushi(Pic_bm, 134, 200, 1, 0, Pens.Lime)
                Draw_Yajirushi(Pic_bm, 165, 200, 1, 1, Pens.Lime)
                Pic_bm.DrawString("P2", drawFont2, Brushes.Yellow, 145, 203)
            Else
                Pic_bm.DrawLine(Pens.Lime, 166, 195, 166, 204)
                Pic_bm.DrawLine(Pens.Lime, 136, 195, 136, 204)
                Pic_bm.DrawLine(Pens.Lime, 137, 200, 165, 200)
                Draw_Yajirushi(Pic_bm, 137, 200, 1, 0, Pens.Lime)
                Draw_Yajirushi(Pic_bm, 165, 200, 1, 1, Pens.Lime)
                Pic_bm.DrawString("P2", drawFont2, Brushes.Yellow, 145, 203)
            End If

            ' Same redraw of the right edge as in the nsw = 0 case, after the lime line at x = 166
            ' was drawn over it.
            Pic_bm.DrawLine(Pens.White, 166, 56, 166, 107)

        Else
            ' Any other nsw: a triangle from (166,90) down to y = 120, then a rectangle 136..166
            ' from 120 down to 193 for sw = 0, or down to 178 otherwise.
            ReDim p(2)
            p(0).X = 166 : p(0).Y = 90
            p(1).X = 136 : p(1).Y = 120
            p(2).X = 166 : p(2).Y = 120
            Pic_bm.FillPolygon(Brushes.DodgerBlue, p)
            Pic_bm.DrawLine(Pens.White, 166, 90, 136, 120)
            Pic_bm.DrawLine(Pens.White, 166, 90, 166, 108)
            ReDim p(3)
            If sw = 0 Then
                p(0).X = 136 : p(0).Y = 120
                p(1).X = 136 : p(1).Y = 193
                p(2).X = 166 : p(2).Y = 193
                p(3).X = 166 : p(3).Y = 120
                Pic_bm.FillPolygon(Brushes.DodgerBlue, p)
                Pic_bm.DrawLine(Pens.White, 136, 120, 136, 192)
                Pic_bm.DrawLine(Pens.White, 166, 108, 166, 192)
            Else
                p(0).X = 136 : p(0).Y = 120
                p(1).X = 136 : p(1).Y = 178
                p(2).X = 166 : p(2).Y = 178
                p(3).X = 166 : p(3).Y = 120
                Pic_bm.FillPolygon(Brushes.DodgerBlue, p)

                ' Inside the non-zero sw branch, sw = 1 ends both edges solid at 178; any other
                ' value adds dotted edges down to 192.
                If sw = 1 Then
                    Pic_bm.DrawLine(Pens.White, 136, 120, 136, 178)
                    Pic_bm.DrawLine(Pens.White, 166, 108, 166, 178)
                Else
                    Pic_bm.DrawLine(Pens.White, 136, 120, 136, 178)
                    Pic_bm.DrawLine(myPen1, 136, 178, 136, 192)
                    Pic_bm.DrawLine(Pens.White, 166, 109, 166, 178)
                    Pic_bm.DrawLine(myPen1, 166, 178, 166, 192)
                End If
            End If
            ' Dimensions in this case do not depend on sw: P1 at y = 53 and P2 at y = 200 both
            ' span x 136 to 166.
            Pic_bm.DrawLine(Pens.Lime, 166, 48, 166, 107)
            Pic_bm.DrawLine(Pens.Lime, 136, 48, 136, 118)
            Pic_bm.DrawLine(Pens.Lime, 137, 53, 165, 53)
            Draw_Yajirushi(Pic_bm, 137, 53, 1, 0, Pens.Lime)
            Draw_Yajirushi(Pic_bm, 165, 53, 1, 1, Pens.Lime)
            Pic_bm.DrawString("P1", drawFont2, Brushes.Yellow, 145, 55)
            Pic_bm.DrawLine(Pens.Lime, 166, 195, 166, 204)
            Pic_bm.DrawLine(Pens.Lime, 136, 195, 136, 204)
            Pic_bm.DrawLine(Pens.Lime, 137, 200, 165, 200)
            Draw_Yajirushi(Pic_bm, 137, 200, 1, 0, Pens.Lime)
            Draw_Yajirushi(Pic_bm, 165, 200, 1, 1, Pens.Lime)
            Pic_bm.DrawString("P2", drawFont2, Brushes.Yellow, 145, 203)
            Pic_bm.DrawLine(Pens.White, 166, 90, 166, 107)
        End If

        ' Footer: two label lines joined by a brace drawn from (90,209) to (90,241) with its point
        ' at (99,225), then the depth label beside the point.
        Pic_bm.DrawString("波長Lの計算", drawFont3, Brushes.White, 10, 211)
        Pic_bm.DrawString("波圧算定式", drawFont3, Brushes.White, 15, 226)

        Pic_bm.DrawLine(Pens.White, 90, 209, 92, 209)
        Pic_bm.DrawLine(Pens.White, 92, 209, 95, 212)
        Pic_bm.DrawLine(Pens.White, 95, 212, 95, 221)
        Pic_bm.DrawLine(Pens.White, 95, 221, 99, 225)
        Pic_bm.DrawLine(Pens.White, 95, 229, 99, 225)
        Pic_bm.DrawLine(Pens.White, 95, 238, 95, 229)
        Pic_bm.DrawLine(Pens.White, 92, 241, 95, 238)
        Pic_bm.DrawLine(Pens.White, 90, 241, 92, 241)
        ' sw 0 and 2 name depth h and sw 1 names depth d; any other sw leaves both text lines out.
        If sw = 0 Or sw = 2 Then
            Pic_bm.DrawString("水深 h", drawFont3, Brushes.White, 104, 218)
            Pic_bm.DrawString("設計波高は水深 h における値を入力して下さい", drawFont3, Brushes.White, 10, 248)
        ElseIf sw = 1 Then
            Pic_bm.DrawString("水深 d", drawFont3, Brushes.White, 104, 218)
            Pic_bm.DrawString("設計波高は水深 d における値を入力して下さい", drawFont3, Brushes.White, 10, 248)
        End If

        ' The water line at y = 108 is drawn last, so it lies over the diagram fills and the lines
        ' that cross that height; the level mark sits at x = 39.
        Pic_bm.DrawLine(Pens.Cyan, 3, 108, Pic_gm.ClientRectangle.Width - 3, 108)
        wx = 39
        wy = 108
        Draw_Suimen(Pic_bm, wx, wy)         ' 水面

        ' Fonts are released only after the last DrawString that uses them.
        drawFont1.Dispose()              ' フォントリソースの解放
        drawFont2.Dispose()              ' フォントリソースの解放
        drawFont3.Dispose()              ' フォントリソースの解放
        drawFont4.Dispose()              ' フォントリソースの解放
        Pic_gm.Invalidate()
    End Sub

    '-----------------------------------------------------------------------------------
    '   Private sub Draw_Yajirushi　ー　矢印の描画
    '
    '   Xi      :psx,psy                                    矢印の先端座標
    '           :psw                                        0:縦方向 1:横方向
    '           :ssw                                        矢印の向き
    '           :Pen                                        ペン
    '　戻り値    :Pic_bm                                     作画領域(graphics)
    '-----------------------------------------------------------------------------------
    Private Sub Draw_Yajirushi(ByVal Pic_bm As Graphics, ByVal psx As Single, ByVal psy As Single, ByVal psw As Integer, ByVal ssw As Integer, ByVal Pen As Pen)

        ' psw = 0 gives a vertical head: ssw = 0 puts both wings ay below the tip so it points up,
        ' and any other ssw puts them above so it points down; the wings spread ax left and right.
        ' Any non-zero psw gives a horizontal head with the roles swapped: wings ay to the right
        ' for ssw = 0 (pointing left) or to the left otherwise (pointing right), spread ax up and
        ' down. With ax = 3 and ay = 8, a call at (60,109) with 0,0 draws lines to (63,117) and
        ' (57,117).
        If psw = 0 Then
            If ssw = 0 Then
                Pic_bm.DrawLine(Pen, psx, psy, psx + ax, psy + ay)
                Pic_bm.DrawLine(Pen, psx, psy, psx - ax, psy + ay)
            Else
                Pic_bm.DrawLine(Pen, psx, psy, psx + ax, psy - ay)
                Pic_bm.DrawLine(Pen, psx, psy, psx - ax, psy - ay)
            End If
        Else
            If ssw = 0 Then
                Pic_bm.DrawLine(Pen, psx, psy, psx + ay, psy + ax)
                Pic_bm.DrawLine(Pen, psx, psy, psx + ay, psy - ax)
            Else
                Pic_bm.DrawLine(Pen, psx, psy, psx - ay, psy + ax)
                Pic_bm.DrawLine(Pen, psx, psy, psx - ay, psy - ax)
            End If
        End If

    End Sub

    '-----------------------------------------------------------------------------------
    '   Private sub Draw_Yajirushi　ー　矢印の描画(任意の大きさの矢印)
    '
    '   Xi      :psx,psy                                    矢印の先端座標
    '           :psw                                        0:縦方向 1:横方向
    '           :ssw                                        矢印の向き
    '           :asx,asy                                    矢印の大きさ
    '           :Pen                                        ペン
    '　戻り値    :Pic_bm                                     作画領域(graphics)
    '-----------------------------------------------------------------------------------
    Private Sub Draw_Yajirushi(ByVal Pic_bm As Graphics, ByVal psx As Single, ByVal psy As Single, ByVal psw As Integer, ByVal ssw As Integer, ByVal asx As Single, ByVal asy As Single, ByVal Pen As Pen)

        ' Same geometry as the overload that reads ax and ay, but the wing spread asx and depth
        ' asy come from the caller, so a head can be drawn smaller than the shared size;
        ' Draw_KuiSun passes 2 and 3 for its short f dimensions.
        If psw = 0 Then
            If ssw = 0 Then
                Pic_bm.DrawLine(Pen, psx, psy, psx + asx, psy + asy)
                Pic_bm.DrawLine(Pen, psx, psy, psx - asx, psy + asy)
            Else
                Pic_bm.DrawLine(Pen, psx, psy, psx + asx, psy - asy)
                Pic_bm.DrawLine(Pen, psx, psy, psx - asx, psy - asy)
            End If
        Else

            If ssw = 0 Then
                Pic_bm.DrawLine(Pen, psx, psy, psx + asy, psy + asx)
                Pic_bm.DrawLine(Pen, psx, psy, psx + asy, psy - asx)
            Else
                Pic_bm.DrawLine(Pen, psx, psy, psx - asy, psy + asx)
                Pic_bm.DrawLine(Pen, psx, psy, psx - asy, psy - asx)
            End If
        End If

    End Sub

    '-----------------------------------------------------------------------------------
    '   Private sub Draw_Yajirushi　ー　矢印の描画(任意の大きさの矢印：Brush)
    '
    '   Xi      :psx,psy                                    矢印の先端座標
    '           :psw                                        0:縦方向 1:横方向
    '           :ssw                                        矢印の向き
    '           :asx,asy                                    矢印の大きさ
    '           :Brush                                      ブラシ
    '　戻り値    :Pic_bm                                     作画領域(graphics)
    '-----------------------------------------------------------------------------------
    Private Sub Draw_Yajirushi(ByVal Pic_bm As Graphics, ByVal psx As Single, ByVal psy As Single, ByVal psw As Integer, ByVal ssw As Integer, ByVal asx As Single, ByVal asy As Single, ByVal Brush As System.Drawing.Brush)
        ' Filled variant: a triangle with its tip at (psx, psy) and two wing points built from asx
        ' and asy as in the line variants. Point holds Integer coordinates, so each Single is
        ' rounded on assignment. With the tip at (100,50), psw = 1, ssw = 0, asx = 4.5 and asy =
        ' 12, the wings land at (112,54) and (112,46), because 54.5 and 45.5 round to the even
        ' neighbour.
        Dim p(2) As System.Drawing.Point

        p(0).X = psx : p(0).Y = psy
        If psw = 0 Then
            If ssw = 0 Then
                p(1).X = psx + asx : p(1).Y = psy + asy
                p(2).X = psx - asx : p(2).Y = psy + asy
            Else
                p(1).X = psx + asx : p(1).Y = psy - asy
                p(2).X = psx - asx : p(2).Y = psy - asy
            End If
        Else
            If ssw = 0 Then
                p(1).X = psx + asy : p(1).Y = psy + asx
                p(2).X = psx + asy : p(2).Y = psy - asx
            Else
                p(1).X = psx - asy : p(1).Y = psy + asx
                p(2).X = psx - asy : p(2).Y = psy - asx
            End If
        End If

        Pic_bm.FillPolygon(Brush, p)
    End Sub

    '-----------------------------------------------------------------------------------
    '   Public sub Draw_Kui_Tkj　ー　各条件での杭本数入力の作画
    '
    '   Xi      :Grid                                       画面入力値
    '           :m                                          ケース番号
    '           :sw                                         入力中の杭
    '　戻り値    :Pic_bm                                     作画領域(graphics)
    '           :Pic                                        作画領域(PictureBox)
    '-----------------------------------------------------------------------------------
    Public Sub Draw_Kui_Tkj(ByVal Pic_bm As Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox, ByVal Grid As AEC_GRID, ByVal m As Integer, ByVal sw As Integer)
        Dim blu As SolidBrush
        Dim cya As SolidBrush
        Dim x0 As Double                                '杭中心座標
        Dim xa, xb, y As Single                         '矢印座標
        Dim wx As Single
        Dim c As Single
        Dim tt As Double                                '荷重の最大値
        Dim ofs As Single                               '上下余白
        Dim scl As Single                               '尺度(m)
        Dim y1, y2 As Single
        Dim y3, y4 As Double
        ' Local copy of the five levels in Kjk.lv. Only element values are copied, so lowering
        ' entry 4 below leaves Kjk.lv unchanged.
        Dim lv2(4) As Double

        Dim L1 As Single
        Dim i, Ha, Hb, w, ty As Integer

        Dim kumx1 As Single                             '組矢印の長さ
        Dim kx1 As Single                               '荷重矢印の縮尺
        Dim mxq As Single                               '最大荷重
        Dim wk1, wk2 As Single

        Dim gh As Single                                'オフセット（間隔変更)
        Dim x1() As Double                              '杭位置


        Dim xaa(3) As System.Drawing.Point
        Dim aa As Single                                '（作画領域（i）/（ｍａｘ））
        Dim bb As Single                                '（作画領域（ｉ））
        Dim tp As Double                                '上から描画間隔
        Dim bt As Double                                '下から描画間隔
        Dim rng As Double                               '描画する高さの範囲
        Dim hgt As Double                               '作画領域(y)
        Dim rng1 As Single                              '組杭の間隔(c-d矢印)
        Dim gc() As Double                              '荷重矢印中心
        Dim kx() As Single                              '荷重矢印幅

        ' blu fills the polygons of the pile whose loads are being edited and cya those of other
        ' piles; alpha 205 makes the aqua fill slightly translucent.
        blu = New SolidBrush(Color.FromArgb(255, Color.DodgerBlue))
        cya = New SolidBrush(Color.FromArgb(205, Color.Aqua))
        Pic_bm.Clear(Color.Black)                       ' 描画

        For i = 0 To 4
            lv2(i) = Eltenia.Kjk.lv(i)
        Next i

        ' With both the top level and entry 4 at 0 there is no range to scale, so the routine
        ' leaves with a cleared surface and without invalidating.
        If lv2(0) = 0 And lv2(4) = 0 Then Exit Sub

        gh = 0
        ofs = 25
        '-----------------------------------------------------------------------------------------------------
        'add 2010.09.01　最小高を抽出する
        For Ha = 0 To Eltenia.Kjk.k_n - 1
            ' Lowers the bottom level to the deepest hh(0) among the k_n piles, so the vertical
            ' scale covers every pile down to its lowest drawn end.
            If lv2(4) > Eltenia.Jib(Ha).hh(0) Then
                lv2(4) = Eltenia.Jib(Ha).hh(0)
            End If
        Next Ha
        'add 2010.09.01　end
        '-----------------------------------------------------------------------------------------------------
        bt = lv2(4)
        ' tp and bt bound the drawing range. A level maps to pixel y as Int((tp - level) * aa) +
        ' ofs, so tp lands at ofs = 25 and bt at the client height minus 25.
        tp = lv2(0)
        wk1 = Pic_gm.ClientRectangle.Left
        wk2 = Pic_gm.ClientRectangle.Width

        '作画範囲
        bb = Pic_gm.ClientRectangle.Top + ofs
        c = Pic_gm.ClientRectangle.Height - ofs

        rng = tp - bt
        hgt = c - bb                                    '作画領域(y)


        ' aa is pixels per unit of level. With a 400 px tall client, hgt = 350; tp = 5 and bt =
        ' -30 give rng = 35 and aa = 10, so level -10 lands at y = 15 * 10 + 25 = 175. If tp
        ' equals bt, the floating division makes aa infinite instead of raising an error.
        aa = hgt / rng
        ' x1 holds one x per pile; kx gets one more entry because it holds the boundaries between
        ' piles, including both outer ends.
        ReDim x1(Eltenia.Kjk.k_n - 1)

        ReDim kx(Eltenia.Kjk.k_n)                           '各矢印幅
        ' Pile positions: a single pile sits 15 px right of the client centre, two piles sit at
        ' 245 and 325 (x0 = 230), and three at 145, 225 and 305 (x0 = 130). kumx1 is the length of
        ' the superstructure's bottom edge drawn below, and it grows with the pile count.
        If Eltenia.Kjk.k_n = 1 Then
            x0 = (wk2 + wk1) / 2 + gh
            kumx1 = 70                                  '組矢印の幅（ドラグで変更)
            x1(0) = x0 + 15
        ElseIf Eltenia.Kjk.k_n = 2 Then
            x0 = 230 + gh
            kumx1 = 110                                 '組矢印の幅（ドラグで変更)
            x1(0) = x0 + 15
            x1(1) = x0 + 95
        ElseIf Eltenia.Kjk.k_n = 3 Then
            x0 = 130 + gh
            kumx1 = 190                                 '組矢印の幅（ドラグで変更)
            x1(0) = x0 + 15
            x1(1) = x0 + 95
            x1(2) = x0 + 175
        End If

        '作画範囲
        y3 = (tp + bt) / 2
        ' aa was just set to hgt / rng, so hgt / aa equals rng here, and bt and tp come back as
        ' the same range centred on y3, apart from rounding in the Single aa.
        bt = y3 - hgt / aa / 2            'aaは高さ（ｍ）あたりのピクセル数
        tp = y3 + hgt / aa / 2


        ' Superstructure outline, drawn with xa/wx as start and xb/y as end: a short top edge at
        ' lv(0), the left side down to lv(1), a bottom edge kumx1 long, the right side back up to
        ' L1 px below lv(0), a step left, and a slope back to the end of the top edge. For two
        ' piles: (230,top) to (250,top), the left side at 230, the bottom to x = 340, a step back
        ' to x = 270, then a slope to (250,top).
        xa = x0
        xb = x0 + 10 * Eltenia.Kjk.k_n
        wx = Int((tp - lv2(0)) * aa) + ofs              'aaでy座標変換
        y = wx
        Pic_bm.DrawLine(Pens.White, xa, wx, xb, y)

        xb = xa
        y = Int((tp - lv2(1)) * aa) + ofs               'aaでｙ座標変換
        Pic_bm.DrawLine(Pens.White, xa, wx, xb, y)
        '-----------------------------------------
        L1 = Math.Abs(wx - y)                           '2点間の幅
        xa = xb
        wx = y
        xb = xb + kumx1
        Pic_bm.DrawLine(Pens.White, xa, wx, xb, y)

        ' Drop of the right-hand step: 20 px when lv(0) and lv(1) lie 100 px or more apart, 10 px
        ' otherwise (the 50 px branch also gives 10).
        If L1 >= 100 Then
            L1 = 20
        ElseIf L1 >= 50 Then
            L1 = 10
        Else
            L1 = 10
        End If

        xa = xb
        y = Int((tp - lv2(0)) * aa) + ofs + L1
        Pic_bm.DrawLine(Pens.White, xa, wx, xb, y)
        xb = x0 + 20 + 10 * Eltenia.Kjk.k_n
        wx = y
        Pic_bm.DrawLine(Pens.White, xa, wx, xb, y)

        xa = x0 + 10 * Eltenia.Kjk.k_n
        wx = Int((tp - lv2(0)) * aa) + ofs
        Pic_bm.DrawLine(Pens.White, xa, wx, xb, y)

        ' Pile bodies are 10 px boxes centred on x1, from lv(1) down to each pile's hh(0). For the
        ' first pile, when bsw and sw_Cwl are both 0, a 30 px box from lv(1) to lv(2) comes first
        ' and the narrow body starts at lv(2). Math.Abs keeps each height positive whichever level
        ' is higher.
        For Ha = 0 To x1.Length - 1
            If Ha = 0 And Eltenia.Kjk.bsw = 0 And Eltenia.Kjk.sw_Cwl = 0 Then
                'add 2011.9.14
                '荷重が無い時にカッコを付ける．
                xa = x1(Ha) - 15
                wx = Int((tp - lv2(1)) * aa) + ofs
                y = Int((tp - lv2(2)) * aa) + ofs
                Pic_bm.DrawRectangle(Pens.White, xa, wx, 30, Math.Abs(wx - y))
                'add end----------------------------------------------------
                xa = x1(Ha) - 5
                wx = y
                y = Int((tp - Eltenia.Jib(Ha).hh(0)) * aa) + ofs
                Pic_bm.DrawRectangle(Pens.White, xa, wx, 10, Math.Abs(wx - y))
            Else
                xa = x1(Ha) - 5
                wx = Int((tp - lv2(1)) * aa) + ofs
                y = Int((tp - Eltenia.Jib(Ha).hh(0)) * aa) + ofs
                Pic_bm.DrawRectangle(Pens.White, xa, wx, 10, Math.Abs(wx - y))
            End If

        Next Ha

        '-----------------------------------------
        kx(0) = 5
        ' kx here splits the width among the piles: 5 px from the left, the midpoint between each
        ' pair of neighbours, and 5 px short of the right edge. With piles at 245 and 325 that is
        ' 5, 285 and Width - 5, and each pile's share gets a horizontal line at its own hh(0)
        ' level.
        For i = 1 To Eltenia.Kjk.k_n - 1

            kx(i) = (x1(i - 1) + x1(i)) / 2         '荷重矢印幅・起点

        Next i
        kx(Eltenia.Kjk.k_n) = Pic_gm.ClientRectangle.Width - 5


        '-----------------------------------------
        For Ha = 0 To Eltenia.Kjk.k_n - 1
            wx = Int((tp - Eltenia.Jib(Ha).hh(0)) * aa) + ofs
            Pic_bm.DrawLine(Pens.White, kx(Ha), wx, kx(Ha + 1), wx)
        Next Ha

        '-----------------------------------------
        For Ha = 0 To x1.Length - 1
            ' From here x1 holds the edge a load polygon attaches to: 15 px left of the first
            ' pile's centre (half the 30 px box) and 5 px left of every other pile's centre (the
            ' edge of its 10 px body).
            If Ha = 0 Then
                x1(Ha) = x1(Ha) - 15
            Else
                x1(Ha) = x1(Ha) - 5
            End If
        Next Ha


        ' w counts the grid rows read, and tt tracks the largest absolute load value, which sets
        ' the arrow scale.
        w = 0
        tt = 0
        Dim vu() As Double, wu() As Double, wl() As Double, vl() As Double, aa1 As Double
        Dim vu_q() As Double, vl_q() As Double

        ' aa1 is the pixel budget the load scale is measured against; see kx1 below.
        aa1 = 80

        ' Each array starts with one element so it exists even when no row is read; the drawing
        ' loop uses w, not the array length, as the row count.
        ReDim Preserve vu(0)
        ReDim Preserve vl(0)
        ReDim Preserve wu(0)
        ReDim Preserve wl(0)
        ReDim Preserve vu_q(0)
        ReDim Preserve vl_q(0)

        ' A negative sw skips the grid entirely, leaving only stored loads of the other piles.
        ' Otherwise rows are read until the first row whose column 0 is empty; columns 0 to 3 hold
        ' the upper level, upper value, lower level and lower value of one load segment.
        If sw >= 0 Then                               '2010.02.2
            For ty = 0 To Grid.Rows.Count - 1
                If Grid.Rows(ty).Cells(0).Value <> "" And Grid.Rows(ty).Cells(0).Value <> "" And Grid.Rows(ty).Cells(0).Value <> "" And Grid.Rows(ty).Cells(0).Value <> "" Then
                Else
                    Exit For
                End If

                ReDim Preserve vu(ty)
                ReDim Preserve vl(ty)
                ReDim Preserve wu(ty)
                ReDim Preserve wl(ty)
                ReDim Preserve vu_q(ty)                 '2010.02.2
                ReDim Preserve vl_q(ty)

                wu(ty) = Val(Grid.Rows(ty).Cells(0).Value)
                vu(ty) = Val(Grid.Rows(ty).Cells(1).Value)

                ' vu_q and vl_q keep the signed values, while vu and vl may be turned into
                ' magnitudes just below.
                vu_q(ty) = Val(Grid.Rows(ty).Cells(1).Value)        '2010.02.2
                wl(ty) = Val(Grid.Rows(ty).Cells(2).Value)
                vl(ty) = Val(Grid.Rows(ty).Cells(3).Value)

                vl_q(ty) = Val(Grid.Rows(ty).Cells(3).Value)
                ' tt grows to the largest absolute value over every row, before any sign change.
                If tt <= Math.Abs(vu(ty)) Then tt = Math.Abs(vu(ty))
                If tt <= Math.Abs(vl(ty)) Then tt = Math.Abs(vl(ty))
                ' When both ends share a sign, or either is 0, vu and vl become magnitudes so the
                ' polygon stays on one side of the pile. Opposite signs leave them signed, and the
                ' drawing then uses the _q copies so the segment crosses the pile line.
                If vu(ty) * vl(ty) >= 0 Then
                    vu(ty) = Math.Abs(vu(ty))
                    vl(ty) = Math.Abs(vl(ty))
                End If

                w = w + 1
            Next ty

        End If

        '2010.07.21　変更
        For Hb = 0 To Eltenia.Kjk.k_n - 1
            ' Loads stored in Gpw(m, Hb) for every other pile also feed tt, so all piles share one
            ' scale; the edited pile's stored values are skipped because its grid rows supply its
            ' values.
            If sw <> Hb Then
                For Ha = 0 To Eltenia.Gpw(m, Hb).Kju.ns - 1
                    If tt <= Math.Abs(Eltenia.Gpw(m, Hb).Kju.Qi(Ha)) Then
                        tt = Math.Abs(Eltenia.Gpw(m, Hb).Kju.Qi(Ha))
                    End If
                    If tt <= Math.Abs(Eltenia.Gpw(m, Hb).Kju.Qj(Ha)) Then
                        tt = Math.Abs(Eltenia.Gpw(m, Hb).Kju.Qj(Ha))
                    End If
                Next Ha
            End If
        Next Hb
        'end 2010.07.21

        If tt * 4 >= aa1 Then
            ' kx1 is pixels per unit of load. If 4 * tt reaches 80, the largest load maps to 20
            ' px: tt = 50 gives kx1 = 0.4. Otherwise kx1 is 4, so tt = 10 draws the largest load
            ' 40 px long.
            kx1 = aa1 / (tt * 4)
        Else
            kx1 = 4
        End If

        ' The edited pile (Hb = sw) draws from the grid rows; other piles draw their stored loads
        ' only when khat_sw is non-zero. xaa holds Integer Points, so the Single x values round on
        ' assignment.
        For Hb = 0 To Eltenia.Kjk.k_n - 1
            If sw = Hb Then
                '2010.02.02
                For Ha = 0 To w - 1
                    ' x grows to the right, so a positive value pushes the polygon left of the
                    ' pile edge and a negative one to the right. Example: x1 = 240, kx1 = 0.4, vu
                    ' = 10 and vl = 30 give xa = 236 and xb = 228.
                    If vu_q(Ha) * vl_q(Ha) < 0 Then
                        xa = x1(Hb) + (-vu_q(Ha) * kx1)			'矢印のパターンがヘンになってる時にこれを適用
                        xb = x1(Hb) + (-vl_q(Ha) * kx1)
                    Else
                        xa = x1(Hb) + (-vu(Ha) * kx1)			'kx1で座標変換
                        xb = x1(Hb) + (-vl(Ha) * kx1)
                    End If
                    '-----------------------------------------
                    wx = Int((tp - wu(Ha)) * aa) + ofs				'aaでz座標変換
                    y = Int((tp - wl(Ha)) * aa) + ofs
                    xaa(0).X = xa
                    xaa(0).Y = wx
                    xaa(1).X = xb
                    xaa(1).Y = y
                    xaa(2).X = x1(Hb)
                    xaa(2).Y = y
                    xaa(3).X = x1(Hb)
                    xaa(3).Y = wx

                    If sw = Hb Then
                        Pic_bm.FillPolygon(blu, xaa)
                    Else
                        Pic_bm.FillPolygon(cya, xaa)
                    End If

                    Pic_bm.DrawLine(Pens.Aqua, xa, wx, CSng(x1(Hb)), wx)
                    Pic_bm.DrawLine(Pens.Aqua, xb, y, CSng(x1(Hb)), y)

                    ' Heads show the sign: a positive value gets a right-pointing head with its
                    ' tip on the pile edge, a negative value a left-pointing head with its tip at
                    ' the outer end, and 0 gets none. y4 is a Double passed as the Integer ssw and
                    ' converts implicitly.
                    If vu_q(Ha) <> 0 Then
                        If vu_q(Ha) > 0 Then
                            y4 = 1
                            Draw_Yajirushi(Pic_bm, x1(Hb), wx, 1, y4, 4.5, 12, Brushes.Aqua)
                        ElseIf vu_q(Ha) < 0 Then
                            y4 = 0
                            Draw_Yajirushi(Pic_bm, xa, wx, 1, y4, 4.5, 12, Brushes.Aqua)
                        End If
                    End If
                    If vl_q(Ha) <> 0 Then
                        If vl_q(Ha) > 0 Then
                            y4 = 1
                            Draw_Yajirushi(Pic_bm, x1(Hb), y, 1, y4, 4.5, 12, Brushes.Aqua)
                        ElseIf vl_q(Ha) < 0 Then
                            y4 = 0
                            Draw_Yajirushi(Pic_bm, xb, y, 1, y4, 4.5, 12, Brushes.Aqua)
                        End If
                    End If

                Next Ha
            ElseIf Eltenia.Kjk.khat_sw <> 0 Then            'add12.04.11

                For Ha = 0 To Eltenia.Gpw(m, Hb).Kju.ns - 1
                    'add 2010.07.21　
                    If Eltenia.Gpw(m, Hb).Kju.Qi(Ha) * Eltenia.Gpw(m, Hb).Kju.Qj(Ha) < 0 Then
                        xa = x1(Hb) - (Eltenia.Gpw(m, Hb).Kju.Qi(Ha) * kx1)         '矢印のパターンがヘンになってる時にこれを適用
                        xb = x1(Hb) - (Eltenia.Gpw(m, Hb).Kju.Qj(Ha) * kx1)
                    Else
                        'end 2010.07.21　
                        xa = x1(Hb) - (Math.Abs(Eltenia.Gpw(m, Hb).Kju.Qi(Ha)) * kx1)	        	'kx1で座標変換
                        xb = x1(Hb) - (Math.Abs(Eltenia.Gpw(m, Hb).Kju.Qj(Ha)) * kx1)
                    End If
                    wx = Int((tp - Eltenia.Gpw(m, Hb).Kju.ci(Ha)) * aa) + ofs				        'aaでz座標変換
                    y = Int((tp - Eltenia.Gpw(m, Hb).Kju.cj(Ha)) * aa) + ofs

                    xaa(0).X = xa
                    xaa(0).Y = wx
                    xaa(1).X = xb
                    xaa(1).Y = y
                    xaa(2).X = x1(Hb)
                    xaa(2).Y = y
                    xaa(3).X = x1(Hb)
                    xaa(3).Y = wx
                    ' Blue for the pile being edited, translucent aqua for the others.
                    If sw = Hb Then
                        Pic_bm.FillPolygon(blu, xaa)
                    Else
                        Pic_bm.FillPolygon(cya, xaa)
                    End If
                    Pic_bm.DrawLine(Pens.Aqua, xa, wx, CSng(x1(Hb)), wx)
                    Pic_bm.DrawLine(Pens.Aqua, xb, y, CSng(x1(Hb)), y)

                    If Eltenia.Gpw(m, Hb).Kju.Qi(Ha) <> 0 Then
                        If Eltenia.Gpw(m, Hb).Kju.Qi(Ha) > 0 Then
                            y4 = 1
                            Draw_Yajirushi(Pic_bm, x1(Hb), wx, 1, y4, 4.5, 12, Brushes.Aqua)
                        ElseIf Eltenia.Gpw(m, Hb).Kju.Qi(Ha) < 0 Then
                            y4 = 0
                            Draw_Yajirushi(Pic_bm, xa, wx, 1, y4, 4.5, 12, Brushes.Aqua)
                        End If
                    End If
                    If Eltenia.Gpw(m, Hb).Kju.Qj(Ha) <> 0 Then
                        If Eltenia.Gpw(m, Hb).Kju.Qj(Ha) > 0 Then
                            y4 = 1
                            Draw_Yajirushi(Pic_bm, x1(Hb), y, 1, y4, 4.5, 12, Brushes.Aqua)
                        ElseIf Eltenia.Gpw(m, Hb).Kju.Qj(Ha) < 0 Then
                            y4 = 0
                            Draw_Yajirushi(Pic_bm, xb, y, 1, y4, 4.5, 12, Brushes.Aqua)
                        End If
                    End If
                Next Ha
            End If                                  'add12.04.11－ここまで
        Next Hb


        ' Reached only on the full path; the early exit above leaves the cleared surface without
        ' this repaint request.
        Pic_gm.Invalidate()

    End Sub


    '-----------------------------------------------------------------------------------
    '   Public sub Draw_JBK　ー　実応力図　Ｋ
    '   Xi      :Grid                                       画面入力値
    '　戻り値    :Pic                                        作画領域(PictureBox)
    '-----------------------------------------------------------------------------------
    Public Sub Draw_JBK(ByVal Pic_bm As Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox, ByVal Grid As AEC_GRID)
        'paintで再作成される場合はここで一度クリア
        Dim scl As Single                               '尺度(m)
        ' xx and yy hold the polygon vertices from the grid, in row order.
        Dim xx(), yy() As Double
        Dim cc, dd, scl0 As Double
        Dim myPen As Pen = New Pen(System.Drawing.Color.Blue, 1)
        myPen.DashStyle = Drawing2D.DashStyle.Dash

        Dim w, z As Single
        Dim i, p As Integer
        Dim n As Integer
        Dim drawFont As System.Drawing.Font

        Dim x1, y1, x2, y2 As Single
        drawFont = New System.Drawing.Font("ＭＳ ゴシック", 9)         ' 描画フォントクラスの作成

        ' n counts the vertices read; the drawing loop uses n rather than the array length, since
        ' xx and yy keep one element even when no row is read.
        n = 0                                           '各杭の入力数

        Dim max_x As Double                             '作画する水深の最大値
        Dim min_x As Double                             '             最少値
        Dim max_y As Double                             '荷重の最大値
        Dim min_y As Double                             '      最少値

        ReDim xx(0)
        ReDim yy(0)

        '一先ず最大、最少を代入
        max_x = -1
        ' The minima start at 0 and only decrease, so min_x and min_y never exceed 0, and data
        ' that is all positive keeps its distance from the origin; the maxima start at -1.
        min_x = 0
        max_y = -1
        min_y = 0

        For i = 0 To Grid.Rows.Count - 1
            ' Reading stops at the first row where both columns are empty. A row with only one
            ' filled column is still read, and Val turns its empty cell into 0.
            If Grid.Rows(i).Cells(0).Value <> "" Or Grid.Rows(i).Cells(1).Value <> "" Then
            Else
                Exit For
            End If
            ReDim Preserve xx(i)
            ReDim Preserve yy(i)

            xx(i) = Val(Grid.Rows(i).Cells(0).Value)    'ad 2002.09.17
            yy(i) = Val(Grid.Rows(i).Cells(1).Value)

            n = n + 1
            If max_x < xx(i) Then
                max_x = xx(i)
            End If
            If min_x > xx(i) Then
                min_x = xx(i)
            End If
            If max_y < yy(i) Then
                max_y = yy(i)
            End If
            If min_y > yy(i) Then
                min_y = yy(i)
            End If

        Next i

        ' cc and dd are units per pixel on each axis, after padding each data span by 16/3 units;
        ' the larger ratio wins so both spans fit. Example: x in 0..10, y in 0..5, client 300 by
        ' 200: cc = 15.33 / 300 = 0.0511 and dd = 10.33 / 200 = 0.0517, so scl0 = 0.0517 and scl =
        ' CInt(19.35) = 19 px per unit.
        cc = Math.Abs(max_x - min_x + 16 / 3)                   'd 2002.09.18
        dd = Math.Abs(max_y - min_y + 16 / 3)                   'd 2002.09.18

        cc = cc / (Pic_gm.ClientRectangle.Width - Pic_gm.ClientRectangle.Left)
        dd = dd / (Pic_gm.ClientRectangle.Height - Pic_gm.ClientRectangle.Top)

        If cc > dd Then                                         'ad 2002.09.18
            scl0 = cc
        Else
            scl0 = dd
        End If
        scl = CInt(1 / scl0)
        If scl < 1 Then scl = 1                         ' 1 m が 1 ピクセルに満たない外形でも格子の間隔を 0 にしない（Step 0 で止まらない）
        ' scl0 is recomputed from the rounded scl.
        scl0 = 1 / scl

        Pic_bm.Clear(Color.Black)

        p = 0
        ' Vertical grid lines every scl px from the left. p cycles 0..4, so every fifth line is
        ' solid blue and the four in between are dashed.
        For i = Pic_gm.ClientRectangle.Left + scl To Pic_gm.ClientRectangle.Width Step scl
            If p = 0 Then
                Pic_bm.DrawLine(Pens.Blue, i, Pic_gm.ClientRectangle.Top + 1, i, Pic_gm.ClientRectangle.Width - 1)
            Else
                Pic_bm.DrawLine(myPen, i, Pic_gm.ClientRectangle.Top + 1, i, Pic_gm.ClientRectangle.Width - 1)
            End If
            p = p + 1
            If p > 4 Then p = 0
        Next i


        p = 0
        ' Horizontal grid lines start scl px above the bottom and climb by scl while they stay
        ' below the top edge, with the same solid/dashed cycle.
        i = Pic_gm.ClientRectangle.Height - scl
        Do While i > Pic_gm.ClientRectangle.Top

            If p = 0 Then
                Pic_bm.DrawLine(Pens.Blue, Pic_gm.ClientRectangle.Left + 1, i, Pic_gm.ClientRectangle.Width + 1, i)
            Else
                Pic_bm.DrawLine(myPen, Pic_gm.ClientRectangle.Left + 1, i, Pic_gm.ClientRectangle.Width + 1, i)
            End If
            p = p + 1
            If p > 4 Then p = 0
            i = i - scl
        Loop

        For i = 0 To n - 1
            ' Vertices map with a one-cell inset: x = left + scl + CInt((x - min_x) * scl) and y =
            ' height - scl - CInt((y - min_y) * scl), so the minimum lands on the first grid
            ' lines. With scl = 19 and a 200 px height, (10,5) lands at (209,86).
            x1 = Pic_gm.ClientRectangle.Left + scl + CInt((xx(i) - min_x) * scl)
            y1 = Pic_gm.ClientRectangle.Height - scl - CInt((yy(i) - min_y) * scl)

            ' Each edge runs to the next vertex, and the last one back to the first, which closes
            ' the polygon.
            If i < n - 1 Then
                p = i + 1
            Else
                p = 0
            End If

            x2 = Pic_gm.ClientRectangle.Left + scl + CInt((xx(p) - min_x) * scl)
            y2 = Pic_gm.ClientRectangle.Height - scl - CInt((yy(p) - min_y) * scl)
            Pic_bm.DrawLine(Pens.Cyan, x1, y1, x2, y2)
            ' The vertex number sits 10 px above its point, shifted 5 px left per digit.
            Pic_bm.DrawString((i + 1).ToString, drawFont, Brushes.Yellow, x1 - 5 * Len((i + 1).ToString), y1 - 10)


        Next i
        drawFont.Dispose()              ' フォントリソースの解放
        Pic_gm.Invalidate()
    End Sub
    '-----------------------------------------------------------------------------------
    '   Public sub Draw_CWL　ー　荷重図の作画
    '
    '   Xi      :Opt                                        形状選択
    '           :Txt                                        寸法入力値
    '　戻り値    :Pic_bm                                     作画領域(graphics)
    '           :Pic                                        作画領域(PictureBox)
    '-----------------------------------------------------------------------------------
    Public Sub Draw_CWL(ByVal Pic_bm As Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox, ByVal Opt() As System.Windows.Forms.RadioButton, ByVal Txt() As System.Windows.Forms.TextBox)

        Dim i As Integer
        Dim in1% '追加2005.8.19


        Dim w As Single
        Dim wy As Single
        Dim wk As Single
        Dim itm As Integer

        Dim n As Integer
        Dim m As String
        Dim b As Integer
        Dim drawFont As System.Drawing.Font             '文字列
        Dim bx, by As Double                            '基準点

        Dim xd1, xd2, xd3, xd4, xd5, xd6, xd7, xd8, xd9, dd1, dd2, dd3 As Double
        Dim z_scl As Single                             '作画縮尺率
        '荷重
        Dim kx(50) As Double
        Dim ky(50) As Double
        Dim x(50) As Single                             '座標値
        Dim y(50) As Single                             '座標値
        Dim wc As Single
        Dim itm2 As Integer


        drawFont = New System.Drawing.Font("ＭＳ ゴシック", 10)         ' 描画フォントクラスの作成

        ' itm2 = 0 turns on the pile circles drawn after the outline, and bsw = 1 forces that
        ' case.
        itm2 = Eltenia.Kjk.Kei_sw
        If Eltenia.Kjk.bsw = 1 Then itm2 = 0                '梁の上なら無視
        ' itm is 1 plus the index of the checked option among the first five. If several are
        ' checked the last one wins, and none leaves 0, which takes the default shape.
        itm = 0
        For i = 0 To 4
            If Opt(i).Checked = True Then
                itm = i + 1
            End If
        Next i
        '入力値評価
        xd1 = Val(Txt(0).Text)                          '
        ' Txt(5) feeds dd2 and Txt(6), Txt(7) feed xd8 and xd9, so past index 4 the xd names no
        ' longer follow the box index.
        xd2 = Val(Txt(1).Text)                          '
        xd3 = Val(Txt(2).Text)                          '
        xd4 = Val(Txt(3).Text)                          '
        xd5 = Val(Txt(4).Text)                          '
        dd2 = Val(Txt(5).Text)                          '
        xd8 = Val(Txt(6).Text)                          '
        xd9 = Val(Txt(7).Text)                          '

        ' A shape is drawn only when each dimension it needs is non-zero beyond 0.0001: xd1, xd2,
        ' xd3 and dd2 for option 1; xd1 to xd4 for option 2; xd1 and xd3 for option 3; xd1 and xd4
        ' otherwise. These exits happen before Clear, so the previous figure stays on screen.
        If itm = 1 Then
            in1 = 0
            If Math.Abs(xd1 - 0) < 0.0001 Then
                in1 = 1
            End If
            If Math.Abs(xd2 - 0) < 0.0001 Then
                in1 = 1
            End If
            If Math.Abs(xd3 - 0) < 0.0001 Then
                in1 = 1
            End If
            If Math.Abs(dd2 - 0) < 0.0001 Then
                in1 = 1
            End If
            If in1 = 1 Then Exit Sub

        ElseIf itm = 2 Then
            in1 = 0
            If Math.Abs(xd1 - 0) < 0.0001 Then
                in1 = 1
            End If
            If Math.Abs(xd2 - 0) < 0.0001 Then
                in1 = 1
            End If
            If Math.Abs(xd3 - 0) < 0.0001 Then
                in1 = 1
            End If
            If Math.Abs(xd4 - 0) < 0.0001 Then
                in1 = 1
            End If
            If in1 = 1 Then Exit Sub

        ElseIf itm = 3 Then
            in1 = 0
            If Math.Abs(xd1 - 0) < 0.0001 Then
                in1 = 1
            End If
            If Math.Abs(xd3 - 0) < 0.0001 Then
                in1 = 1
            End If
            If in1 = 1 Then Exit Sub
        Else
            in1 = 0
            If Math.Abs(xd1 - 0) < 0.0001 Then
                in1 = 1
            End If
            If Math.Abs(xd4 - 0) < 0.0001 Then
                in1 = 1
            End If
            If in1 = 1 Then Exit Sub
        End If

        ' Option 1 recomputes xd4 and xd5 through the ByRef parameters of Kei_cw_sun, then draws
        ' with the default eight-vertex outline. dd2 reaches that routine as wksn, the divisor in
        ' its wkse, and the check above has already kept it away from 0.
        If itm = 1 Then
            Kei_cw_sun(xd1, xd2, xd3, xd4, xd5, dd2)
        End If

        ' Option 3: a rectangle xd3 wide spanning heights xd2 to xd1 + xd2.
        If itm = 3 Then
            kx(0) = 0
            kx(1) = xd3
            kx(2) = kx(1)
            kx(3) = kx(0)

            ky(0) = xd1 + xd2
            ky(1) = ky(0)
            ky(2) = xd2
            ky(3) = ky(2)
            b = 4                                       ' 頂点数４

            bx = (kx(0) + kx(1)) / 2
            by = ky(2) - Eltenia.Kus.sg(0) / 1000 / 2
        ElseIf itm = 4 Then

            ' Option 4: twelve vertices, with a top slab xd3 wide from height xd1 + xd2 down to
            ' xd2. Example with xd1 = 1, xd2 = 3, xd3 = 10, xd4 = 2, xd5 = 1, dd2 = 0.5: from
            ' vertex 3 on, kx is 7.5, 7, 7, 6, 4, 3, 3, 2.5 at heights 3, 2.5, 1, 0, 0, 1, 2.5, 3.
            ' Below the slab the outline cuts in by dd2 on a diagonal, drops to height xd5, then
            ' tapers by xd5 to a base xd4 wide at height 0.
            kx(0) = 0
            kx(1) = xd3
            kx(2) = kx(1)
            kx(3) = kx(1) - (xd3 - xd4 - xd5 * 2 - dd2 * 2) / 2
            kx(4) = kx(3) - dd2
            kx(5) = kx(4)
            kx(6) = kx(5) - xd5
            kx(7) = kx(6) - xd4
            kx(8) = kx(7) - xd5
            kx(9) = kx(8)
            kx(10) = kx(9) - dd2
            kx(11) = 0

            ky(0) = xd1 + xd2
            ky(1) = ky(0)
            ky(2) = xd2
            ky(3) = ky(2)
            ky(4) = ky(3) - dd2
            ky(5) = xd5
            ky(6) = 0
            ky(7) = ky(6)
            ky(8) = ky(5)
            ky(9) = ky(4)
            ky(10) = ky(3)
            ky(11) = ky(2)
            b = 12

            ' bx is the horizontal centre used for the pile circles further down.
            bx = (kx(0) + kx(1)) / 2
            by = (ky(0) + ky(6)) / 2
        ElseIf itm = 5 Then
            ' Option 5: sixteen vertices on three stacked heights (xd3, xd2 and xd1 from the
            ' bottom), with xd8-sized steps and dd2 offsets. kx(12) is set before kx(11) because
            ' kx(11) is derived from it.
            kx(0) = 0
            kx(1) = xd4
            kx(2) = kx(1)
            kx(3) = kx(2) - (xd4 - xd5 - xd8 * 2) / 2
            kx(4) = kx(3) - xd8

            kx(5) = kx(4)
            kx(6) = kx(5) + xd8

            kx(7) = kx(5) + dd2
            kx(8) = kx(7)

            kx(9) = kx(8) - xd5 - dd2 * 2
            kx(10) = kx(9)

            kx(12) = kx(10) + dd2
            kx(11) = kx(12) - xd8


            kx(13) = kx(12)
            kx(14) = kx(13) - xd8
            kx(15) = 0

            ky(0) = xd1 + xd2 + xd3
            ky(1) = ky(0)
            ky(2) = xd2 + xd3
            ky(3) = ky(2)
            ky(4) = ky(3) - xd8
            ky(5) = xd3 + xd8
            ky(6) = xd3
            ky(7) = ky(6)
            ky(8) = 0
            ky(9) = 0
            ky(10) = ky(7)
            ky(11) = ky(6)
            ky(12) = ky(5)
            ky(13) = ky(4)
            ky(14) = ky(3)
            ky(15) = ky(2)

            b = 16

            bx = (kx(0) + kx(1)) / 2
            by = (ky(0) + ky(9)) / 2
        Else
            ' Default and options 1 and 2: eight vertices, a slab xd3 wide over a part that
            ' narrows to a base xd4 wide at height 0, each side spanning xd5 across. With xd1 = 1,
            ' xd2 = 3, xd3 = 10, xd4 = 4, xd5 = 2 the vertices are (0,4), (10,4), (10,3), (9,3),
            ' (7,0), (3,0), (1,3), (0,3).
            kx(0) = 0
            kx(1) = kx(0) + xd3
            kx(2) = kx(1)
            kx(3) = kx(1) - (xd3 - xd4 - xd5 * 2) / 2
            kx(4) = kx(3) - xd5
            kx(5) = kx(4) - xd4
            kx(6) = kx(5) - xd5
            kx(7) = kx(0)

            ky(0) = xd1 + xd2
            ky(1) = ky(0)
            ky(2) = xd2
            ky(3) = ky(2)
            ky(4) = 0
            ky(5) = ky(4)
            ky(6) = ky(2)
            ky(7) = ky(2)
            b = 8                                       ' 頂点数８

            bx = (kx(0) + kx(1)) / 2
            by = (ky(0) + ky(5)) / 2
        End If

        ' Bounding box over the b vertices, seeded with vertex 0.
        x_max = kx(0)        'X座標最大値設定
        x_min = kx(0)        'X座標最小値設定
        y_max = ky(0)        'Y座標最大値設定
        y_min = ky(0)        'Y座標最小値設定

        For i = 1 To b - 1
            If kx(i) > x_max Then x_max = kx(i) '最大点をチェック
            If kx(i) < x_min Then x_min = kx(i) '最小点をチェック
            If ky(i) > y_max Then y_max = ky(i) '最大点をチェック
            If ky(i) < y_min Then y_min = ky(i) '最小点をチェック
        Next

        ' Units per pixel on each axis, keeping 150 px of width and 100 px of height free for
        ' dimension lines. The larger ratio decides so the outline fits both ways, and z_scl is
        ' its inverse, pixels per unit.
        dd1 = x_max - x_min
        dd3 = y_max - y_min

        dd1 = dd1 / (Pic_gm.ClientRectangle.Width - 150)
        dd3 = dd3 / (Pic_gm.ClientRectangle.Height - 100)

        If dd1 > dd3 Then
            xd6 = dd1
        Else
            xd6 = dd3
        End If
        z_scl = 1 / xd6

        dd1 = x_min                 'どのデータも必ずY=0になる
        ' dd3 shifts the vertical origin so the outline sits centred in the height minus 100 px,
        ' above a 50 px bottom margin. Example: a 10 by 4 outline in a 400 by 300 client gives
        ' width ratio 10 / 250 = 0.04, height ratio 4 / 200 = 0.02 and z_scl = 25. Then dd3 = 0 -
        ' (200 / 25 - 4) / 2 = -2, so height 0 maps to y = 250 - 2 * 25 = 200, height 4 to 100,
        ' and x 0 and 10 to 100 and 350.
        dd3 = y_min - (((Pic_gm.ClientRectangle.Height - 100) / z_scl - (y_max - y_min)) / 2)
        For i = 0 To b - 1
            x(i) = Pic_gm.ClientRectangle.Left + 100 + (((kx(i) - dd1) * z_scl))
            y(i) = Pic_gm.ClientRectangle.Height - 50 - (((ky(i) - dd3) * z_scl))
        Next i

        Pic_bm.Clear(Color.Black)

        ' n is the index of the next vertex: it follows i + 1 and wraps to 0 on the last vertex,
        ' which closes the outline.
        For i = 0 To b - 1
            If i < b - 1 Then
                n = n + 1
            Else
                n = 0
            End If

            Pic_bm.DrawLine(Pens.White, x(i), y(i), x(n), y(n))
        Next

        ' Pile circles are centred on bx, xd9 below the top edge ky(0). One size comes from
        ' Kus.sg(0) / 1000 and the other from (sg(0) - ta(0)) / 1000, both scaled by z_scl and
        ' truncated by Int.
        If itm2 = 0 Then                                '２００６．３．当社条件変更　追加
            wc = Pic_gm.ClientRectangle.Left + 100 + (((bx - dd1)) * z_scl)
            wk = Pic_gm.ClientRectangle.Height - 50 - (((ky(0) - xd9 - dd3) * z_scl))
            w = Int((Eltenia.Kus.sg(0) / 1000) * z_scl)                     '杭径描画(内径）
            wy = Int(((Eltenia.Kus.sg(0) - Eltenia.Kus.ta(0)) / 1000) * z_scl)  '杭外径描画
            Pic_bm.DrawEllipse(Pens.White, wc - (w / 2), wk - (w / 2), w, w)
            Pic_bm.DrawEllipse(Pens.White, wc - (wy / 2), wk - (wy / 2), wy, wy)
        End If


        ' Option 5 dimensions its width, the three heights on the left, the bottom widths and the
        ' four xd8 steps, then invalidates and returns before the shared tail.
        If itm = 5 Then
            Draw_line(x(0), y(0) - 4, x(0), y(0) - 24, 0, Pic_bm, Pens.Lime)
            Draw_line(x(1), y(1) - 4, x(1), y(1) - 24, 0, Pic_bm, Pens.Lime)
            Draw_line(x(0), y(0) - 20, x(1), y(1) - 20, 1, Pic_bm, Pens.Lime)
            '------------------------------
            m = Format(xd4, "0.000")
            ' Labels are centred by subtracting the Char_Length estimate; labels on the left use
            ' twice that estimate so they clear the dimension line.
            Pic_bm.DrawString(m, drawFont, Brushes.Yellow, (x(1) + x(0)) / 2 - Char_Length(m, drawFont.Size) - 2, y(0) - 32)
            '------------------------------
            Draw_line(x(0) - 4, y(0), x(0) - 24, y(0), 0, Pic_bm, Pens.Lime)
            Draw_line(x(0) - 4, y(2), x(0) - 24, y(2), 0, Pic_bm, Pens.Lime)
            Draw_line(x(0) - 20, y(0), x(0) - 20, y(2), 1, Pic_bm, Pens.Lime)
            '------------------------------
            m = Format(xd1, "0.000")
            Pic_bm.DrawString(m, drawFont, Brushes.Yellow, x(0) - 20 - Char_Length(m, drawFont.Size) * 2, (y(0) + y(2)) / 2 - 3)
            '------------------------------
            Draw_line(x(0) - 4, y(2), x(0) - 24, y(2), 0, Pic_bm, Pens.Lime)
            Draw_line(x(9) - 4, y(7), x(0) - 24, y(7), 0, Pic_bm, Pens.Lime)
            Draw_line(x(0) - 20, y(2), x(0) - 20, y(7), 1, Pic_bm, Pens.Lime)
            '------------------------------
            m = Format(xd2, "0.000")
            Pic_bm.DrawString(m, drawFont, Brushes.Yellow, x(0) - 20 - Char_Length(m, drawFont.Size) * 2, (y(2) + y(7)) / 2 - 3)
            '------------------------------
            Draw_line(x(9) - 4, y(7), x(0) - 24, y(7), 0, Pic_bm, Pens.Lime)
            Draw_line(x(9) - 4, y(8), x(0) - 24, y(8), 0, Pic_bm, Pens.Lime)
            Draw_line(x(0) - 20, y(7), x(0) - 20, y(8), 1, Pic_bm, Pens.Lime)
            '------------------------------
            m = Format(xd3, "0.000")
            Pic_bm.DrawString(m, drawFont, Brushes.Yellow, x(0) - 20 - Char_Length(m, drawFont.Size) * 2, (y(7) + y(8)) / 2 - 3)
            '------------------------------
            Draw_line(x(9), y(9) + 4, x(9), y(9) + 24, 0, Pic_bm, Pens.Lime)
            Draw_line(x(12), y(9) + 4, x(12), y(9) + 24, 0, Pic_bm, Pens.Lime)
            Draw_line(x(9), y(9) + 20, x(12), y(9) + 20, 1, Pic_bm, Pens.Lime)
            '------------------------------
            m = Format(dd2, "0.000")
            Pic_bm.DrawString(m, drawFont, Brushes.Yellow, (x(9) + x(12)) / 2 - Char_Length(m, drawFont.Size) - 2, y(9) + 7)
            '------------------------------
            Draw_line(x(12), y(9) + 4, x(12), y(9) + 24, 0, Pic_bm, Pens.Lime)
            Draw_line(x(5), y(9) + 4, x(5), y(9) + 24, 0, Pic_bm, Pens.Lime)
            Draw_line(x(12), y(9) + 20, x(5), y(9) + 20, 1, Pic_bm, Pens.Lime)
            '------------------------------
            m = Format(xd5, "0.000")
            Pic_bm.DrawString(m, drawFont, Brushes.Yellow, (x(12) + x(5)) / 2 - Char_Length(m, drawFont.Size) - 2, y(9) + 7)
            '------------------------------
            Draw_line(x(5), y(9) + 4, x(5), y(9) + 24, 0, Pic_bm, Pens.Lime)
            Draw_line(x(8), y(9) + 4, x(8), y(9) + 24, 0, Pic_bm, Pens.Lime)
            Draw_line(x(5), y(9) + 20, x(8), y(9) + 20, 1, Pic_bm, Pens.Lime)
            '------------------------------
            m = Format(dd2, "0.000")
            Pic_bm.DrawString(m, drawFont, Brushes.Yellow, (x(5) + x(8)) / 2 - Char_Length(m, drawFont.Size) - 2, y(9) + 7)
            '------------------------------
            Draw_line(x(4) + 4, y(4), x(3) + 24, y(4), 0, Pic_bm, Pens.Lime)
            Draw_line(x(3) + 15, y(3), x(3) + 15, y(4), 1, Pic_bm, Pens.Lime)
            '------------------------------
            m = Format(xd8, "0.000")
            Pic_bm.DrawString(m, drawFont, Brushes.Yellow, x(3) + 20, (y(3) + y(4)) / 2 - 3)

            Draw_line(x(5) + 4, y(5), x(6) + 24, y(5), 0, Pic_bm, Pens.Lime)
            Draw_line(x(6) + 15, y(5), x(6) + 15, y(6), 1, Pic_bm, Pens.Lime)
            '------------------------------
            m = Format(xd8, "0.000")
            Pic_bm.DrawString(m, drawFont, Brushes.Yellow, x(6) + 20, (y(5) + y(6)) / 2 - 3)

            '------------------------------
            Draw_line(x(3), y(3) + 4, x(3), y(4) + 24, 0, Pic_bm, Pens.Lime)
            Draw_line(x(4), y(4) + 15, x(3), y(4) + 15, 1, Pic_bm, Pens.Lime)
            '------------------------------
            m = Format(xd8, "0.000")
            Pic_bm.DrawString(m, drawFont, Brushes.Yellow, x(4) + 6, y(4) + 20)
            '------------------------------
            Draw_line(x(6), y(6) - 4, x(6), y(5) - 24, 0, Pic_bm, Pens.Lime)
            Draw_line(x(5), y(5) - 15, x(6), y(5) - 15, 1, Pic_bm, Pens.Lime)
            '------------------------------
            m = Format(xd8, "0.000")
            Pic_bm.DrawString(m, drawFont, Brushes.Yellow, x(5) + 6, y(5) - 30)
            '------------------------------
            Pic_gm.Invalidate()
            Exit Sub
        Else

            ' The remaining shapes share the top width and the xd1 height on the left; option 4
            ' then adds its own set and returns.
            Draw_line(x(0), y(0) - 4, x(0), y(0) - 24, 0, Pic_bm, Pens.Lime)
            Draw_line(x(1), y(1) - 4, x(1), y(1) - 24, 0, Pic_bm, Pens.Lime)
            Draw_line(x(0), y(0) - 20, x(1), y(1) - 20, 1, Pic_bm, Pens.Lime)
            '------------------------------
            m = Format(xd3, "0.000")
            Pic_bm.DrawString(m, drawFont, Brushes.Yellow, (x(1) + x(0)) / 2 - Char_Length(m, drawFont.Size) - 2, y(0) - 32)
            '------------------------------
            Draw_line(x(0) - 4, y(0), x(0) - 24, y(0), 0, Pic_bm, Pens.Lime)
            Draw_line(x(0) - 4, y(2), x(0) - 24, y(2), 0, Pic_bm, Pens.Lime)
            Draw_line(x(0) - 20, y(0), x(0) - 20, y(2), 1, Pic_bm, Pens.Lime)
            '------------------------------
            m = Format(xd1, "0.000")
            Pic_bm.DrawString(m, drawFont, Brushes.Yellow, x(0) - 20 - Char_Length(m, drawFont.Size) * 2, (y(0) + y(2)) / 2 - 3)
            '------------------------------
            If itm = 4 Then
                ' Option 4 heights from vertex 10 down to 7 on the left, each labelled ky(i + 1) -
                ' ky(i). Then come extension lines below for vertices 2 to 11, except 4 and 9,
                ' whose x matches a neighbour.
                For i = 9 To 7 Step -1
                    Draw_line(x(i) - 4, y(i), x(11) - 24, y(i), 0, Pic_bm, Pens.Lime)
                    Draw_line(x(0) - 20, y(i + 1), x(0) - 20, y(i), 1, Pic_bm, Pens.Lime)
                    '------------------------------
                    m = Format(ky(i + 1) - ky(i), "0.000")
                    Pic_bm.DrawString(m, drawFont, Brushes.Yellow, x(0) - 20 - Char_Length(m, drawFont.Size) * 2, (y(i + 1) + y(i)) / 2 - 3)
                Next i
                For i = 2 To 11
                    If i = 9 Or i = 4 Then
                    Else
                        Draw_line(x(i), y(i) + 4, x(i), y(6) + 24, 0, Pic_bm, Pens.Lime)
                    End If
                Next i

                ' A width label for each edge between vertices 2 and 11 that is not vertical. On
                ' this run x(i + 1) lies left of x(i), so the shaft goes left to right as
                ' Draw_line expects.
                For i = 2 To 10
                    If x(i) = x(i + 1) Then
                    Else
                        Draw_line(x(i + 1), y(6) + 20, x(i), y(6) + 20, 1, Pic_bm, Pens.Lime)
                        '------------------------------
                        m = Format(kx(i) - kx(i + 1), "0.000")
                        Pic_bm.DrawString(m, drawFont, Brushes.Yellow, (x(i) + x(i + 1)) / 2 - Char_Length(m, drawFont.Size) - 2, y(6) + 7)
                    End If
                Next i

                Pic_gm.Invalidate()
                Exit Sub
            End If


            ' Option 3 has no lower part, so it stops after the top width and the xd1 height.
            ' Other shapes add the xd2 height between vertices 7 and 5 and the bottom widths,
            ' skipping extension lines where an edge is vertical.
            If itm <> 3 Then
                Draw_line(x(5) - 4, y(5), x(7) - 24, y(5), 0, Pic_bm, Pens.Lime)
                Draw_line(x(0) - 20, y(7), x(0) - 20, y(5), 1, Pic_bm, Pens.Lime)
                '------------------------------
                m = Format(xd2, "0.000")
                Pic_bm.DrawString(m, drawFont, Brushes.Yellow, x(0) - 20 - Char_Length(m, drawFont.Size) * 2, (y(7) + y(5)) / 2 - 3)
                '------------------------------
                For i = 2 To 7
                    If i = 3 And x(3) = x(4) Then
                    ElseIf i = 6 And x(6) = x(5) Then
                    Else
                        Draw_line(x(i), y(i) + 4, x(i), y(4) + 24, 0, Pic_bm, Pens.Lime)
                    End If
                Next i

                For i = 2 To 6
                    If x(i) = x(i + 1) Then
                    Else
                        Draw_line(x(i + 1), y(4) + 20, x(i), y(4) + 20, 1, Pic_bm, Pens.Lime)
                        '------------------------------
                        m = Format(kx(i) - kx(i + 1), "0.000")
                        Pic_bm.DrawString(m, drawFont, Brushes.Yellow, (x(i) + x(i + 1)) / 2 - Char_Length(m, drawFont.Size) - 0, y(4) + 7)
                    End If
                Next i
            End If

        End If


        drawFont.Dispose()                              ' フォントリソースの解放
        Pic_gm.Invalidate()
    End Sub
    ''' <summary>
    ''' Sets wksd from wksa, wksb and wksn, and sets wkse = wksb / wksn; the other ByRef arguments
    ''' are only read. wm is the mean of wksa and wksb, wr is half of Atan(wksn), and wk = 2 * wm *
    ''' Tan(wr). Example: a = 4, b = 6, n = 1 give wm = 5 and wk = 4.142; Int(41.42) = 41 is odd, so
    ''' wksd becomes 4.2, and wkse = 6.
    ''' </summary>
    Private Sub Kei_cw_sun(ByRef wksa As Double, ByRef wksb As Double, ByRef wksc As Double, ByRef wksd As Double, ByRef wkse As Double, ByRef wksn As Double)
        '-----------------------------------------------------------------------------------
        ' * Xi      : wksa                              杭仮定中心から後先端(a)
        ' *         : wksb                              杭仮定中心から前先端(b)
        ' *         : wksc                              杭仮定中心から先先端(c)
        ' *         : wksd                              kara(a)、shita(b)に対するたて(ｄ)
        ' *         : wkse                              kara(a)、shita(b)に対するよこ(ｅ)
        ' *         : wksn                              kara-shita間の角度(n)
        ' * 　戻り値    : wksa                              杭仮定中心から後先端(a)
        ' *         : wksb                              杭仮定中心から前先端(b)
        ' *         : wksd                              杭縦断方向上部幅(d)
        ' *         : wkse                              杭横断方向上部幅(e)
        '-----------------------------------------------------------------------------------
        Dim wm As Double
        Dim wr As Double
        Dim wk As Double

        Dim d1 As Double                                'ad 2002.09.19
        Dim dd As Double                                'ad 2002.09.19

        wm = (wksa + wksb) / 2
        wr = Math.Atan(wksn) / 2
        wk = wm * Math.Tan(wr) * 2

        'add 2002.09.19------------------------------------------------------------------------
        d1 = Math.Round(wk * 2, 3) / 2
        ' wk is first rounded via Math.Round(2 * wk, 3) / 2, which rounds halves to even. Only an
        ' odd tenths count is raised to the next even tenth; for 4.05, Int(40.5) = 40 is even, so
        ' wksd stays 4.05.
        dd = Int(d1 * 10)
        If (dd Mod 2) = 0 Then
        Else
            d1 = (dd + 1) / 10
        End If
        wksd = d1
        'add 2002.09.19------------------------------------------------------------------------

        wkse = wksb / wksn

    End Sub

    ''' <summary>
    ''' Draws a line between two Integer points, so Single arguments round on the way in. swa = 1
    ''' adds heads at both ends: on a vertical line the first point gets an up-pointing head and the
    ''' second a down-pointing one, otherwise the first points left and the second right. Callers
    ''' pass the upper or left point first so the heads face outward; swa = 0 draws a plain
    ''' extension line.
    ''' </summary>
    Private Sub Draw_line(ByVal xa As Integer, ByVal ya As Integer, ByVal xb As Integer, ByVal yb As Integer, ByVal swa As Integer, ByVal Pic_bm As Graphics, ByVal Pen As Pen)
        Pic_bm.DrawLine(Pen, xa, ya, xb, yb)
        If swa = 1 Then
            If xa = xb Then
                Draw_Yajirushi(Pic_bm, xa, ya, 0, 0, Pen)
                Draw_Yajirushi(Pic_bm, xb, yb, 0, 1, Pen)
            Else

                Draw_Yajirushi(Pic_bm, xa, ya, 1, 0, Pen)
                Draw_Yajirushi(Pic_bm, xb, yb, 1, 1, Pen)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Estimates a string's width as Len(moji) * FontSize * 72 / DpiX / 2, reading DpiX from a
    ''' Graphics created on frmMain and disposed before returning. At 96 DPI and size 10 each
    ''' character counts 3.75 px, so "12.345" gives 22.5. Callers multiply the result by 2 or 4 to
    ''' centre, offset or box their labels.
    ''' </summary>
    Public Function Char_Length(ByVal moji As String, ByVal FontSize As Integer) As Single

        Dim g As Graphics
        'グラフィックスコンテキストの作成
        g = frmMain.CreateGraphics()

        '一文字の長さを取得
        N_twip = 20 * FontSize
        N_pixel = (N_twip / (1440 / g.DpiX)) * 0.83

        N_pixel = (FontSize * 72) / g.DpiX

        '後始末
        g.Dispose()

        '文字の長さを返す
        Char_Length = Len(moji) * N_pixel / 2
    End Function
    '-----------------------------------------------------------------------------------
    '   Public sub Draw_KuiSun　ー　鋼管杭図形の作画
    '
    '   Xi      :kuiNum                                     鋼管杭の本数
    '           :KuiCut                                     杭頭切欠き
    '           :sw                                         縦断方向間隔　横断方向間隔
    '　戻り値    :
    '           :Pic                                        作画領域(PictureBox)
    '-----------------------------------------------------------------------------------
    Public Sub Draw_KuiSun(ByVal Pic_bm As Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox, ByVal kuiNum As Integer, ByVal KuiCut As Integer, ByVal sw As Integer)
        Dim pPen As Pen
        Dim HaftDraw As Single                          '本数分の作画
        Dim GpFont As Font
        Dim gh As Single                                'オフセット（間隔変更)
        Dim xeg As Single
        Dim TkP As Integer
        Dim TkPStr As String
        Dim i As Integer

        Dim x(6), y(6) As Single
        Dim xy1, xy2 As Single
        Dim wx, wy As Single
        Dim xx(6) As Single
        Dim xh, yh As Single


        pPen = New System.Drawing.Pen(Color.White, 1)
        pPen.DashStyle = Drawing2D.DashStyle.DashDot
        GpFont = New Font("ＭＳ ゴシック", 8)

        ' These start as the client width, left, height and top. Only wx (the height) keeps that
        ' meaning below, placing pile ends 5 px above the bottom; xy1 and wy are reused for other
        ' values.
        xy1 = Pic_gm.ClientRectangle.Width
        xy2 = Pic_gm.ClientRectangle.Left
        wx = Pic_gm.ClientRectangle.Height
        wy = Pic_gm.ClientRectangle.Top

        Pic_bm.Clear(Color.Black)                       ' 描画
        ' Three piles widen the outline by 26 px on its right side.
        If kuiNum = 3 Then
            gh = 26
        Else
            gh = 0
        End If

        ' Outline vertices A to G are fixed points; the loop below draws the six edges between
        ' consecutive entries of the seven-element arrays.
        TkP = 0
        x(TkP) = 14                                     'A-B
        y(TkP) = 9
        TkP = TkP + 1
        x(TkP) = 14                                     'B-C
        y(TkP) = 153
        TkP = TkP + 1
        x(TkP) = 202 + gh                               'C-D
        y(TkP) = 153
        TkP = TkP + 1
        x(TkP) = 202 + gh                               'D-E
        y(TkP) = 35
        TkP = TkP + 1
        x(TkP) = 59                                     'E-F
        y(TkP) = 35
        TkP = TkP + 1
        x(TkP) = 42                                     'F-G
        y(TkP) = 9
        TkP = TkP + 1
        x(TkP) = 14                                     'G-A
        y(TkP) = 9
        TkP = TkP + 1

        '----------------------------------------------------------------------------------------
        For TkP = 0 To x.Length - 2
            Pic_bm.DrawLine(Pens.White, x(TkP), y(TkP), x(TkP + 1), y(TkP + 1))
        Next TkP

        ' gh becomes the x of the vertical pile: 106 when it is alone, 62 with raked piles. xeg =
        ' 57 places a second vertical pile at 119 when there are three.
        If kuiNum = 1 Then
            gh = 106
            xeg = 0
        ElseIf kuiNum = 2 Then
            gh = 62
            xeg = 0
        Else
            gh = 62
            xeg = 57
        End If

        ' Vertical pile: a body 28 px wide from y = 106 to 5 px above the bottom, with a dash-dot
        ' centre line.
        Pic_bm.DrawLine(Pens.White, gh - 14, 106, gh + 14, 106)             '－－－－－－－－－－－－－－
        Pic_bm.DrawLine(Pens.White, gh - 14, 106, gh - 14, wx - 5)          '｜　　　　　　　　　　　　｜
        Pic_bm.DrawLine(Pens.White, gh + 14, 106, gh + 14, wx - 5)          '｜　　　　　　　　　　　　｜
        Pic_bm.DrawLine(pPen, gh, 106, gh, wx - 5)                          '｜　　　　　　　　　　　　｜
        '----------------------------------------------------------------------------------------
        xh = gh                                                             'ｘ座標
        ' Two columns of three 6 px squares, at x = gh - 20 and gh + 14, in rows 111, 123 and 135.
        For TkP = 0 To 1                                                    '横断方向
            yh = 111
            For i = 0 To 2                                                  '縦断方向
                Pic_bm.DrawRectangle(Pens.White, xh - 20, yh, 6, 6)
                yh = yh + 12
            Next i
            xh = xh + 34
        Next TkP
        '----------------------------------------------------------------------------------------
        If kuiNum = 3 Then
            ' With three piles the same vertical pile is drawn again 57 px further right.
            gh = gh + xeg
            Pic_bm.DrawLine(Pens.White, gh - 14, 106, gh + 14, 106)             '－－－－－－－－－－－－－－
            Pic_bm.DrawLine(Pens.White, gh - 14, 106, gh - 14, wx - 5)          '｜　　　　　　　　　　　　｜
            Pic_bm.DrawLine(Pens.White, gh + 14, 106, gh + 14, wx - 5)          '｜　　　　　　　　　　　　｜
            Pic_bm.DrawLine(pPen, gh, 106, gh, wx - 5)                          '｜　　　　　　　　　　　　｜
            '----------------------------------------------------------------------------------------
            xh = gh                                                         'ｘ座標
            For TkP = 0 To 1                                                'Ｘ・Ｙ軸
                yh = 111
                For i = 0 To 2                                              'Ｘ軸
                    Pic_bm.DrawRectangle(Pens.White, xh - 20, yh, 6, 6)
                    yh = yh + 12
                Next i
                xh = xh + 34
            Next TkP
        End If
        '----------------------------------------------------------------------------------------
        If kuiNum = 2 Or kuiNum = 3 Then
            ' Raked pile head at x 125 (two piles) or 156 (three), y 109: a slanted head 26 px
            ' across and walls reaching y 260, with the dash-dot line as its centre.
            If kuiNum = 2 Then
                gh = 125
            Else
                gh = 156
            End If
            wy = 109
            Pic_bm.DrawLine(Pens.White, gh, wy, gh + 26, wy - 8)                '－－－
            Pic_bm.DrawLine(Pens.White, gh, wy, gh + 50, wy + 151)              '　　＼
            Pic_bm.DrawLine(Pens.White, gh + 26, wy - 8, gh + 79, wy + 151)     '－　　＼
            Pic_bm.DrawLine(pPen, gh + 13, wy - 3, gh + 64, wy + 151)           '　　　　＼
            ' With KuiCut non-zero, two black rectangles erase part of the head and two white
            ' lines redraw it flat at wy - 4. This has to follow the head lines so the black fill
            ' covers them.
            If KuiCut <> 0 Then
                Pic_bm.FillRectangle(Brushes.Black, gh, wy - 4, 12, 5)          '杭頭切欠き
                Pic_bm.FillRectangle(Brushes.Black, gh + 13, wy - 8, 18, 5)
                Pic_bm.DrawLine(Pens.White, gh, wy, gh - 1, wy - 4)
                Pic_bm.DrawLine(Pens.White, gh - 1, wy - 4, gh + 27, wy - 4)

            End If

            '----------------------------------------------------------------------------------------
            xh = gh
            ' Three pairs of small marks step down the raked pile, each pair 4 px right and 12 px
            ' lower than the last.
            For TkP = 0 To 2
                Pic_bm.DrawLine(Pens.White, gh - 4 + TkP * 4, wy + 7 + TkP * 12, gh + 2 + TkP * 4, wy + 5 + TkP * 12)
                Pic_bm.DrawLine(Pens.White, gh - 4 + TkP * 4, wy + 7 + TkP * 12, gh - 2 + TkP * 4, wy + 14 + TkP * 12)
                Pic_bm.DrawLine(Pens.White, gh - 2 + TkP * 4, wy + 14 + TkP * 12, gh + 4 + TkP * 4, wy + 12 + TkP * 12)

                Pic_bm.DrawLine(Pens.White, gh + 34 + TkP * 4, wy - 4 + TkP * 12, gh + 28 + TkP * 4, wy - 2 + TkP * 12)
                Pic_bm.DrawLine(Pens.White, gh + 34 + TkP * 4, wy - 4 + TkP * 12, gh + 36 + TkP * 4, wy + 2 + TkP * 12)
                Pic_bm.DrawLine(Pens.White, gh + 36 + TkP * 4, wy + 2 + TkP * 12, gh + 30 + TkP * 4, wy + 5 + TkP * 12)
            Next TkP
        End If

        '----------------------------------------------------------------------------------------
        If kuiNum = 1 Then
            ' gh and xeg are set again because drawing the raked pile changed gh.
            gh = 106
            xeg = 0
        ElseIf kuiNum = 2 Then
            gh = 62
            xeg = 0
        Else
            gh = 62
            xeg = 57
        End If
        ' x and xx are reused as dimension stations and overwrite the outline's x values; y keeps
        ' the outline heights, so y(1) = 153 is the bottom and y(3) = 35 the underside. Two piles:
        ' x = 14, 62, 154 and xx = 62, 138. Three piles: x = 14, 62, 119, 185 and xx = 62, 119,
        ' 169.
        x(0) = 14 : x(1) = gh
        xx(0) = x(1)
        If kuiNum = 2 Then
            x(2) = 154
            xx(1) = 138
        ElseIf kuiNum = 3 Then
            x(2) = 119
            xx(1) = x(2)
            x(3) = 185
            xx(2) = 169
        End If

        ' For sw = 0, extension lines go below the bottom at the outline's left edge and, with
        ' more than one pile, at the last station.
        If sw = 0 Then                                      '縦断方向間隔　矢印書き
            Pic_bm.DrawLine(Pens.Lime, x(0), y(1) + 4, x(0), y(1) + 25)
            If kuiNum > 1 Then
                Pic_bm.DrawLine(Pens.Lime, x(kuiNum), y(1) + 4, x(kuiNum), y(1) + 83)
            End If
        End If

        For i = 0 To kuiNum - 1
            If sw = 0 Then
                ' For sw = 0, spacing dimensions a1, a2, ... run between stations x(i) and x(i +
                ' 1) at y = 169, labelled above their centre. For other sw values, vertical
                ' dimensions e1, e2, ... stand at each xx(i) from y = 36 to 104.
                Pic_bm.DrawLine(Pens.Lime, x(i) + 1, y(1) + 16, x(i + 1) - 1, y(1) + 16)        '横断方向間隔　矢印書き
                Draw_Yajirushi(Pic_bm, x(i + 0) + 1, y(1) + 16, 1, 0, Pens.Lime)
                Draw_Yajirushi(Pic_bm, x(i + 1) - 1, y(1) + 16, 1, 1, Pens.Lime)
                TkPStr = "a" & CType(i + 1, String)
                Pic_bm.DrawString(TkPStr, GpFont, Brushes.Yellow, (x(i) + x(i + 1)) / 2 - Char_Length(TkPStr, GpFont.Size), y(1) + 16 - GpFont.Size * 1.15)
            Else
                Pic_bm.DrawLine(Pens.Lime, xx(i), y(3) + 1, xx(i), y(3) + 69)                   '横断方向間隔　矢印書き荷重矢線書き
                Draw_Yajirushi(Pic_bm, xx(i), y(3) + 1, 0, 0, Pens.Lime)
                Draw_Yajirushi(Pic_bm, xx(i), y(3) + 69, 0, 1, Pens.Lime)
                TkPStr = "e" & CType((i + 1), String)
                Pic_bm.DrawString(TkPStr, GpFont, Brushes.Yellow, xx(i) + 2, (2 * y(3) + 70) / 2 - GpFont.Size * 1.15)
            End If
        Next i

        ' TkP was just set to 0, so xy1 is 106 and the b dimension starts at the pile top.
        TkP = 0
        If TkP = 0 Then
            xy1 = 106
        Else
            xy1 = 153
        End If

        i = 0
        If sw = 0 Then
            ' For sw = 0, c1 spans y 106 to 152 left of the first pile, and b1 runs from the pile
            ' top to the bottom with a head only at the top. Otherwise a short f1 dimension from
            ' 141 to 152 uses the small 2 by 3 heads.
            Pic_bm.DrawLine(Pens.Lime, xx(i) - 35, 106, xx(i) - 17, 106)
            Pic_bm.DrawLine(Pens.Lime, xx(i) - 25, 106, xx(i) - 25, y(1) - 1)       '      d
            Draw_Yajirushi(Pic_bm, xx(i) - 25, 107, 0, 0, Pens.Lime)                '矢印描画
            Draw_Yajirushi(Pic_bm, xx(i) - 25, y(1) - 1, 0, 1, Pens.Lime)           '
            TkPStr = "c" & CType((i + 1), String)
            Pic_bm.DrawString(TkPStr, GpFont, Brushes.Yellow, xx(i) - 25 - Char_Length(TkPStr, GpFont.Size) * 2, (y(1) + 104) / 2 - GpFont.Size / 2)

            TkPStr = "b" & CType((i + 1), String)
            Pic_bm.DrawLine(Pens.Lime, xx(i), xy1, xx(i), wx - 5)                   '       b
            Draw_Yajirushi(Pic_bm, xx(i), xy1 + 1, 0, 0, Pens.Lime)                 '矢印描画
            Pic_bm.DrawString(TkPStr, GpFont, Brushes.Yellow, xx(i) + 3, (xy1 + wx - 5) / 2 - 3)
        Else
            Pic_bm.DrawLine(Pens.Lime, xx(i) - 11, 141, xx(i) - 5, 141)
            Pic_bm.DrawLine(Pens.Lime, xx(i) - 8, 141, xx(i) - 8, y(1) - 1)       '      d
            Draw_Yajirushi(Pic_bm, xx(i) - 8, 142, 0, 0, 2, 3, Pens.Lime)                '矢印描画
            Draw_Yajirushi(Pic_bm, xx(i) - 8, y(1) - 1, 0, 1, 2, 3, Pens.Lime)           '
            TkPStr = "f" & CType((i + 1), String)
            Pic_bm.DrawString(TkPStr, GpFont, Brushes.Yellow, xx(i) - 6, (y(1) + 140) / 2 - GpFont.Size / 2)
        End If

        If kuiNum = 3 Then
            ' With three piles, the second vertical pile gets the same dimensions, numbered 2.
            i = i + 1
            If sw = 0 Then
                Pic_bm.DrawLine(Pens.Lime, xx(i) - 35, 106, xx(i) - 17, 106)
                Pic_bm.DrawLine(Pens.Lime, xx(i) - 25, 106, xx(i) - 25, y(1) - 1)       '      d
                Draw_Yajirushi(Pic_bm, xx(i) - 25, 107, 0, 0, Pens.Lime)                '矢印描画
                Draw_Yajirushi(Pic_bm, xx(i) - 25, y(1) - 1, 0, 1, Pens.Lime)           '
                TkPStr = "c" & CType((i + 1), String)
                Pic_bm.DrawString(TkPStr, GpFont, Brushes.Yellow, xx(i) - 25 - Char_Length(TkPStr, GpFont.Size) * 2, (y(1) + 104) / 2 - GpFont.Size / 2)

                TkPStr = "b" & CType((i + 1), String)
                Pic_bm.DrawLine(Pens.Lime, xx(i), xy1, xx(i), wx - 5)                   '       b
                Draw_Yajirushi(Pic_bm, xx(i), xy1 + 1, 0, 0, Pens.Lime)                 '矢印描画
                Pic_bm.DrawString(TkPStr, GpFont, Brushes.Yellow, xx(i) + 3, (xy1 + wx - 5) / 2 - 3)
            Else
                Pic_bm.DrawLine(Pens.Lime, xx(i) - 11, 141, xx(i) - 5, 141)
                Pic_bm.DrawLine(Pens.Lime, xx(i) - 8, 141, xx(i) - 8, y(1) - 1)       '      d
                Draw_Yajirushi(Pic_bm, xx(i) - 8, 142, 0, 0, 2, 3, Pens.Lime)                '矢印描画
                Draw_Yajirushi(Pic_bm, xx(i) - 8, y(1) - 1, 0, 1, 2, 3, Pens.Lime)           '
                TkPStr = "f" & CType((i + 1), String)
                Pic_bm.DrawString(TkPStr, GpFont, Brushes.Yellow, xx(i) - 6, (y(1) + 140) / 2 - GpFont.Size / 2)
            End If

        End If

        ' i moves on so the raked pile's labels continue the numbering: c2 and b2 with two piles,
        ' c3 and b3 with three; its f label follows the same count.
        i = i + 1
        '----------------------------------------------------------------------------------------
        If kuiNum = 2 Or kuiNum = 3 Then
            If kuiNum = 2 Then
                gh = 125
            Else
                gh = 156
            End If
            wy = 109
            If sw = 0 Then
                ' Atan(51 / 154) is about 18.3 degrees and CInt makes it 18, so the arc on a 108
                ' px circle starts at 72 degrees and sweeps 18 degrees; d is written beside the
                ' last station.
                Pic_bm.DrawArc(Pens.Lime, gh - 25, wy - 10, 108, 108, 90 - CInt(System.Math.Atan(51 / 154) * 180 / Math.PI), CInt(System.Math.Atan(51 / 154) * 180 / Math.PI))
                TkPStr = "d"
                Pic_bm.DrawString(TkPStr, GpFont, Brushes.Yellow, x(kuiNum) + 3, wy + 115)

                Pic_bm.DrawLine(Pens.Lime, gh + 27, wy - 9, gh + 53, wy - 17)      '　    ｇ
                ' This guide line follows Eltenia.Kus.CutSw, while the notch drawn earlier follows
                ' KuiCut.
                If Eltenia.Kus.CutSw <> 0 Then
                    Pic_bm.DrawLine(Pens.Lime, gh + 27, wy - 9, gh + 15, wy - 5)            '杭頭切欠き
                End If
                Pic_bm.DrawLine(Pens.Lime, gh + 30, wy + 43, gh + 68, wy + 31)      '　　　　＼
                Pic_bm.DrawLine(Pens.Lime, gh + 43, wy - 12, gh + 59, wy + 32)      '　　　　＼

                ' Hand-built heads at both ends of the slanted c dimension use ax * 8 / 5 and ay *
                ' 3 / 4 for one wing and a straight ay for the other, so they follow the shared
                ' arrowhead size.
                Pic_bm.DrawLine(Pens.Lime, gh + 43, wy - 12, gh + 43 + ax * 8 / 5, wy - 12 + ay * 3 / 4)
                Pic_bm.DrawLine(Pens.Lime, gh + 43, wy - 12, gh + 43, wy - 12 + ay)


                Pic_bm.DrawLine(Pens.Lime, gh + 59, wy + 32, gh + 59 - ax * 8 / 5, wy + 32 - ay * 3 / 4)
                Pic_bm.DrawLine(Pens.Lime, gh + 59, wy + 32, gh + 59, wy + 32 - ay)

                TkPStr = "c" & CType((i + 1), String)
                Pic_bm.DrawString(TkPStr, GpFont, Brushes.Yellow, gh + 55, wy + 3)
                TkPStr = "b" & CType((i + 1), String)

                ' TkP is still 0, so b follows the raked pile's centre line from its head at wy -
                ' 3 down to y 260.
                If TkP = 0 Then
                    Pic_bm.DrawLine(Pens.Lime, gh + 13, wy - 3, gh + 64, wy + 151)      '　　　　＼
                    Pic_bm.DrawLine(Pens.Lime, gh + 13, wy - 3, gh + 13 + ax * 8 / 5, wy - 3 + ay * 3 / 4)
                    Pic_bm.DrawLine(Pens.Lime, gh + 13, wy - 3, gh + 13, wy - 3 + ay)
                    Pic_bm.DrawString(TkPStr, GpFont, Brushes.Yellow, (gh + 13 + gh + 64) / 2 + 3, (wy - 3 + wy + 151) / 2 - 3)
                Else
                    Pic_bm.DrawLine(Pens.Lime, gh + 29, y(1) + 1, gh + 64, wy + 151)
                    Pic_bm.DrawLine(Pens.Lime, gh + 29, y(1) + 1, gh + 29 + ax * 8 / 5, y(1) + 1 + ay * 3 / 4)
                    Pic_bm.DrawLine(Pens.Lime, gh + 29, y(1) + 1, gh + 29, y(1) + 1 + ay)
                    Pic_bm.DrawString(TkPStr, GpFont, Brushes.Yellow, (gh + 26 + gh + 64) / 2 + 3, (y(1) + 1 + wy + 151) / 2 - 3)      '      b
                End If
            Else
                ' For sw other than 0: an f dimension on the raked pile from wy + 32 to the
                ' bottom, with small heads.
                Pic_bm.DrawLine(Pens.Lime, gh - 4, wy + 32, gh + 25, wy + 32)
                Pic_bm.DrawLine(Pens.Lime, gh - 1, wy + 32, gh - 1, y(1) - 1)       '      f
                Draw_Yajirushi(Pic_bm, gh - 1, wy + 33, 0, 0, 2, 3, Pens.Lime)                'f矢印描画
                Draw_Yajirushi(Pic_bm, gh - 1, y(1) - 1, 0, 1, 2, 3, Pens.Lime)           'f
                TkPStr = "f" & CType((i + 1), String)
                Pic_bm.DrawString(TkPStr, GpFont, Brushes.Yellow, gh - 5 - Char_Length(TkPStr, GpFont.Size) * 2, wy + 33)
            End If
        End If
        GpFont.Dispose()
        Pic_gm.Invalidate()
    End Sub

    '-----------------------------------------------------------------------------------
    '   Public sub Draw_Kui_Judan　ー　鋼管杭断面処理の作画
    '
    '   Xi      :kuiNum                                     鋼管杭の本数
    '　戻り値    :Pic                                        作画領域(PictureBox)
    '-----------------------------------------------------------------------------------
    Public Sub Draw_Kui_Judan(ByVal Pic_bm As Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox, ByVal kuiNum As Integer)

        Dim x(6), y(6) As Single
        Dim xy1, xy2 As Single
        Dim wx, wy As Single
        Dim xx(6) As Single
        Dim xh, yh As Single
        Dim i As Integer
        Dim gh As Single                                'オフセット（間隔変更)
        Dim GpFont As Font
        Dim xeg As Single
        GpFont = New Font("ＭＳ ゴシック", 10)

        ' Only wx, the client height, is used afterwards; the rows and side lines are placed from
        ' it.
        xy1 = Pic_gm.ClientRectangle.Width
        xy2 = Pic_gm.ClientRectangle.Left
        wx = Pic_gm.ClientRectangle.Height
        wy = Pic_gm.ClientRectangle.Top

        Pic_bm.Clear(Color.Black)                       ' 描画
        If kuiNum = 3 Then
            gh = 26
        Else
            gh = 0
        End If

        ' Two side lines at x = 14 and 202 (228 with three piles), each 9 px short of the top and
        ' bottom.
        x(0) = 14
        x(1) = 202 + gh
        y(0) = 9
        y(1) = wx - 9
        i = 0
        Do
            Pic_bm.DrawLine(Pens.White, x(i), y(0), x(i), y(1))
            i = i + 1
        Loop Until i > 1

        ' Same pile stations as Draw_KuiSun: the first column at 106 alone or 62 otherwise, and a
        ' second column at 119 with three piles.
        If kuiNum = 1 Then
            gh = 106
            xeg = 0
        ElseIf kuiNum = 2 Then
            gh = 62
            xeg = 0
        Else
            gh = 62
            xeg = 57
        End If

        ' xh is fixed from the first column before gh changes, so the spacing dimension stays 28
        ' px right of it.
        xh = gh + 28

        x(0) = 14
        x(1) = gh
        xx(0) = x(1)
        If kuiNum = 2 Then
            x(2) = 154
            xx(1) = 138
        ElseIf kuiNum = 3 Then
            x(2) = 119
            xx(1) = x(2)
            x(3) = 185
            xx(2) = 169
        End If

        ' Three pile rows: 35 px from the top, 35 px from the bottom, and halfway between. A 300
        ' px client gives 35, 150 and 265.
        y(0) = 35
        y(2) = wx - 35
        y(1) = (y(0) + y(2)) / 2
        i = 0
        Do
            ' Each pile is a 28 px circle with two lines crossing through its centre.
            Pic_bm.DrawLine(Pens.White, gh - 14, y(i), gh + 14, y(i))
            Pic_bm.DrawLine(Pens.White, gh, y(i) - 14, gh, y(i) + 14)
            Pic_bm.DrawEllipse(Pens.White, gh - 14, y(i) - 14, 28, 28)
            i = i + 1
        Loop Until i > 2
        '----------------------------------------------------------------------------------------
        If kuiNum = 3 Then
            gh = gh + xeg
            i = 0
            Do
                Pic_bm.DrawLine(Pens.White, gh - 14, y(i), gh + 14, y(i))
                Pic_bm.DrawLine(Pens.White, gh, y(i) - 14, gh, y(i) + 14)
                Pic_bm.DrawEllipse(Pens.White, gh - 14, y(i) - 14, 28, 28)
                i = i + 1
            Loop Until i > 2
        End If
        '
        If kuiNum = 2 Or kuiNum = 3 Then
            ' The raked pile column sits at station x(2) = 154 with two piles or x(3) = 185 with
            ' three.
            If kuiNum = 2 Then
                gh = x(2)
            Else
                gh = x(3)
            End If
            i = 0
            Do
                Pic_bm.DrawLine(Pens.White, gh - 14, y(i), gh + 14, y(i))
                Pic_bm.DrawLine(Pens.White, gh, y(i) - 14, gh, y(i) + 14)
                Pic_bm.DrawEllipse(Pens.White, gh - 14, y(i) - 14, 28, 28)
                i = i + 1
            Loop Until i > 2
        End If
        '
        Pic_bm.DrawLine(Pens.Lime, xh - 14, (y(0) + y(1)) / 2, xh + 14, (y(0) + y(1)) / 2)
        ' Together with the tick above, this marks the spacing between the midpoints of rows 0-1
        ' and rows 1-2, one row pitch; a 300 px client gives a span from 92.5 to 207.5.
        Pic_bm.DrawLine(Pens.Lime, xh - 14, (y(1) + y(2)) / 2, xh + 14, (y(1) + y(2)) / 2)
        Pic_bm.DrawLine(Pens.Lime, xh, (y(0) + y(1)) / 2, xh, (y(1) + y(2)) / 2)
        Draw_Yajirushi(Pic_bm, xh, (y(0) + y(1)) / 2, 0, 0, Pens.Lime)
        Draw_Yajirushi(Pic_bm, xh, (y(1) + y(2)) / 2, 0, 1, Pens.Lime)
        Pic_bm.DrawString("杭縦断方向間隔", GpFont, Brushes.Yellow, xh - 14, (y(0) + y(1)) / 2 - 15)

        GpFont.Dispose()
        Pic_gm.Invalidate()
    End Sub

    '-----------------------------------------------------------------------------------
    '   Public sub Draw_Kui_Juten　ー　杭の上端部分の作画
    '
    '   Xi      :Grid                                       画面入力値
    '           :leng                                       梁天端と上図面の水深
    '　戻り値    :Pic                                        作画領域(PictureBox)
    '-----------------------------------------------------------------------------------
    Public Sub Draw_Kui_Juten(ByVal Pic_bm As Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox, ByVal Grid As AEC_GRID, ByVal leng As Double)
        Dim x1, y1, y2 As Single
        Dim n As Integer
        Dim x() As Double
        Dim h() As Single
        Dim leng1 As Double
        Dim n1 As Integer
        Dim drawFont, drawFont2 As System.Drawing.Font      '文字列
        drawFont = New System.Drawing.Font("ＭＳ ゴシック", 9)         ' 描画フォントクラスの作成
        drawFont2 = New System.Drawing.Font("ＭＳ Ｐゴシック", 9)         ' 描画フォントクラスの作成

        Dim c, d As Double
        Dim x2, x3, x4, x5, x6 As Single
        Dim aq3 As New System.Drawing.Pen(System.Drawing.Color.White)
        '------------------------------------------------------------
        '　　　　　　　　　　杭頭の状態
        '------------------------------------------------------------
        Pic_bm.Clear(Color.Black)                       ' 描画

        ' A non-positive leng leaves the cleared surface and returns without invalidating; leng is
        ' also the divisor of the scale below.
        If leng <= 0 Then Exit Sub

        ' c, the mean of lv(0) and lv(1), maps to y = 15 and d = c - leng to y = 285, so x4 = 270
        ' / leng pixels per unit and a level maps to (c - level) * x4 + 15. Example: lv(0) = 3,
        ' lv(1) = 1 and leng = 10 give c = 2, d = -8, x4 = 27, and lv(1) at y = 42.
        c = (Eltenia.Kjk.lv(0) + Eltenia.Kjk.lv(1)) / 2
        d = c - leng                                    '２本の水深平均

        leng1 = leng
        x3 = 15
        x2 = 285
        x4 = (x2 - x3) / (c - d)                        'x3～x2:y3～y2
        ' x5, x6, y1 and y2 serve as mixed coordinates here: this line runs from (2, y of lv(1))
        ' to (246, the same y), the underside line.
        x5 = 2
        x6 = (c - Eltenia.Kjk.lv(1)) * x4 + x3

        y1 = 246
        y2 = x6
        Pic_bm.DrawLine(Pens.White, x5, x6, y1, y2)
        Pic_bm.DrawString(ValToStr(Eltenia.Kjk.lv(1), "##0.000 m", 11), drawFont, Brushes.White, 175, y2 + 3)                  'm
        Pic_bm.DrawString("上部工下端高", drawFont, Brushes.White, 3, y2 - 15)

        ' Pile walls at x 56 and 109, with inner walls 5 px in, run from lv(1) down to d; a line
        ' across at lv(1) closes the top.
        x5 = 56
        x6 = (c - Eltenia.Kjk.lv(1)) * x4 + x3
        y1 = 109
        y2 = (c - d) * x4 + x3
        Pic_bm.DrawLine(Pens.White, x5, x6, x5, y2)
        Pic_bm.DrawLine(Pens.White, y1, x6, y1, y2)
        Pic_bm.DrawLine(Pens.White, x5, x6, y1, x6)
        Pic_bm.DrawLine(Pens.White, x5 + 5, x6, x5 + 5, y2)
        Pic_bm.DrawLine(Pens.White, y1 - 5, x6, y1 - 5, y2)
        '-----------------------------
        n = 0
        ' Counts rows up to the first one with either column empty; only those rows are read.
        For n1 = 0 To Grid.Rows.Count - 1
            If Grid.Rows(n1).Cells(0).Value <> "" And Grid.Rows(n1).Cells(1).Value <> "" Then
            Else
                Exit For
            End If
            n = n + 1
        Next n1

        ReDim x(n)
        ReDim h(n)

        For n1 = 0 To n - 1
            x(n1) = Val(Grid.Rows(n1).Cells(0).Value)

            ' Column 1 equal to the literal 充填無 marks a band without fill; any other text counts
            ' as filled.
            If Grid.Rows(n1).Cells(1).Value = "充填無" Then
                h(n1) = 0
            Else
                h(n1) = 1
            End If
        Next n1
        ' x(n) = d closes the last band at the bottom of the drawing, so every band i spans x(i)
        ' to x(i + 1).
        x(n) = d

        For n1 = 0 To n - 1
            ' Each level gets a cyan line with its value. A filled band adds a gray block 43 px
            ' wide from its level to the next, plus a label halfway down. Example with x4 = 27 and
            ' c = 2: a filled band from 1 to -3 starts at y = 42 and is 108 px tall.
            x6 = (c - x(n1)) * x4 + x3
            Pic_bm.DrawLine(Pens.Cyan, 120, (x6), 190, (x6))       '2008.7.11-------------
            Pic_bm.DrawString(ValToStr(x(n1), "##0.000 m", 11), drawFont, Brushes.Cyan, 120, (x6 - 12))    'm
            If h(n1) <> 0 Then
                x6 = (c - x(n1)) * x4 + x3
                y2 = Math.Abs(x(n1) - x(n1 + 1)) * x4
                Pic_bm.FillRectangle(Brushes.DarkGray, 61, (x6), 43, y2)
                x6 = (c - ((x(n1) + x(n1 + 1)) / 2)) * x4 + x3
                Pic_bm.DrawString("充填", drawFont2, Brushes.White, 10, x6 - 6)
                Pic_bm.DrawLine(Pens.White, 40, (x6), 83, (x6))
            End If
        Next n1
        Pic_bm.DrawString("上限位置は標高を入力します", drawFont2, Brushes.White, 70, 365)

        drawFont2.Dispose()                             ' フォントリソースの解放
        drawFont.Dispose()                              ' フォントリソースの解放
        aq3.Dispose()
        Pic_gm.Invalidate()
    End Sub
    '-----------------------------------------------------------------------------------
    '   Public sub Draw_Kui_Juten　ー　杭の上端部分の作画
    '
    '   Xi      :sw                                         充填有り無し
    '           :leng                                       梁天端と上図面の水深
    '　戻り値    :Pic                                        作画領域(PictureBox)
    '-----------------------------------------------------------------------------------
    Public Sub Draw_Kui_Juten(ByVal Pic_bm As Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox, ByVal sw As Integer, ByVal leng As Double)
        Dim x1, y1, y2 As Single
        Dim ha As Integer
        Dim x() As Double
        Dim h() As Single
        Dim leng1 As Double
        Dim n1 As Integer
        Dim drawFont, drawFont2 As System.Drawing.Font      '文字列
        drawFont = New System.Drawing.Font("ＭＳ ゴシック", 9)         ' 描画フォントクラスの作成
        drawFont2 = New System.Drawing.Font("ＭＳ Ｐゴシック", 9)         ' 描画フォントクラスの作成

        Dim c, d As Double
        Dim x2, x3, x4, x5, x6 As Single
        Dim aq3 As New System.Drawing.Pen(System.Drawing.Color.White)
        '------------------------------------------------------------
        '　　　　　　　　　　杭頭の状態
        '------------------------------------------------------------
        Pic_bm.Clear(Color.Black)                       ' 描画

        ' Same scale as the grid version: leng must be positive, c maps to y = 15 and d = c - leng
        ' to y = 285.
        If leng <= 0 Then Exit Sub

        c = (Eltenia.Kjk.lv(0) + Eltenia.Kjk.lv(1)) / 2
        d = c - leng                                    '２本の水深平均

        leng1 = leng
        x3 = 15
        x2 = 285
        x4 = (x2 - x3) / (c - d)                        'x3～x2:y3～y2
        x5 = 2
        x6 = (c - Eltenia.Kjk.lv(1)) * x4 + x3

        y1 = 246
        y2 = x6
        Pic_bm.DrawLine(Pens.White, x5, x6, y1, y2)
        Pic_bm.DrawString(ValToStr(Eltenia.Kjk.lv(1), "##0.000 m", 11), drawFont, Brushes.White, 175, y2 + 3)                  'm
        Pic_bm.DrawString("上部工下端高", drawFont, Brushes.White, 3, y2 - 15)

        x5 = 56
        x6 = (c - Eltenia.Kjk.lv(1)) * x4 + x3
        y1 = 109
        y2 = (c - d) * x4 + x3
        Pic_bm.DrawLine(Pens.White, x5, x6, x5, y2)
        Pic_bm.DrawLine(Pens.White, y1, x6, y1, y2)
        Pic_bm.DrawLine(Pens.White, x5, x6, y1, x6)
        Pic_bm.DrawLine(Pens.White, x5 + 5, x6, x5 + 5, y2)
        Pic_bm.DrawLine(Pens.White, y1 - 5, x6, y1 - 5, y2)
        '-----------------------------
        ha = 0
        ' sw = 0 leaves ha at 0, so no band is drawn. Any other sw makes one filled band from
        ' lv(1) down to d, with x(1) = d closing it as in the grid version.
        ReDim x(ha)
        ReDim h(ha)
        If sw <> 0 Then
            ha = ha + 1
            ReDim x(ha)
            ReDim h(ha)
            x(ha - 1) = Eltenia.Kjk.lv(1)
            h(ha - 1) = 1
            x(ha + 0) = d
        End If

        For n1 = 0 To ha - 1
            x6 = (c - x(n1)) * x4 + x3
            Pic_bm.DrawLine(Pens.Cyan, 120, (x6), 190, (x6))       '2008.7.11-------------
            Pic_bm.DrawString(ValToStr(x(n1), "##0.000 m", 11), drawFont, Brushes.Cyan, 120, (x6 - 12))    'm
            If h(n1) <> 0 Then
                x6 = (c - x(n1)) * x4 + x3
                y2 = Math.Abs(x(n1) - x(n1 + 1)) * x4
                Pic_bm.FillRectangle(Brushes.DarkGray, 61, (x6), 43, y2)
                x6 = (c - ((x(n1) + x(n1 + 1)) / 2)) * x4 + x3
                Pic_bm.DrawString("充填", drawFont2, Brushes.White, 10, x6 - 6)
                Pic_bm.DrawLine(Pens.White, 40, (x6), 83, (x6))
            End If
        Next n1
        Pic_bm.DrawString("上限位置は標高を入力します", drawFont2, Brushes.White, 70, 365)

        drawFont2.Dispose()                             ' フォントリソースの解放
        drawFont.Dispose()                              ' フォントリソースの解放
        aq3.Dispose()
        Pic_gm.Invalidate()
    End Sub

    '-----------------------------------------------------------------------------------
    '   Public sub Draw_Kui_Hokyo　ー　補強位置概要図の作画
    '
    '　戻り値    :Pic                                        作画領域(PictureBox)
    '-----------------------------------------------------------------------------------
    Public Sub Draw_Kui_Hokyo(ByVal Pic_bm As Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox)
        Dim drawFont, drawFont2 As System.Drawing.Font      '文字列
        drawFont = New System.Drawing.Font("ＭＳ ゴシック", 9)         ' 描画フォントクラスの作成
        drawFont2 = New System.Drawing.Font("ＭＳ Ｐゴシック", 9)         ' 描画フォントクラスの作成

        Dim x1, y1, x2, y2, x3, y3 As Integer
        Dim aq3 As New System.Drawing.Pen(System.Drawing.Color.White)
        '------------------------------------------------------------
        '　　　　　　　　　　杭頭の状態
        '------------------------------------------------------------
        x1 = 36
        ' Every coordinate derives from x1 = 36 and y1 = 18; no input changes this sketch.
        y1 = 18
        Pic_bm.Clear(Color.Black)                       ' 描画
        '上面
        x2 = 2
        y2 = y1
        x3 = 246
        y3 = y1
        Pic_bm.DrawLine(Pens.White, x2, y2, x3, y3)
        Pic_bm.DrawString("上部工下端", drawFont2, Brushes.White, x1 + 114, y1 - 14)
        '側面図
        x2 = x1
        ' Pile side view 53 px wide from y1 down to y1 + 261, open at the bottom.
        y2 = y1
        x3 = x1 + 53
        y3 = y1 + 261
        Pic_bm.DrawLine(Pens.White, x2, y2, x2, y3)
        Pic_bm.DrawLine(Pens.White, x3, y2, x3, y3)
        Pic_bm.DrawLine(Pens.White, x2, y2, x3, y2)
        '補強材
        x2 = x1 + 26
        ' The dashed centre line at x1 + 26 uses the local pen aq3, which is disposed at the end.
        aq3.DashStyle = Drawing2D.DashStyle.Dash
        Pic_bm.DrawLine(aq3, x2, y2, x2, y3)
        '補強材
        x2 = x1 - 18
        ' Reinforcement plates 18 px wide and 171 tall sit outside both pile walls, filled gray
        ' and then outlined.
        y2 = y1 + 10
        x3 = 18
        y3 = 171
        Pic_bm.FillRectangle(Brushes.DarkGray, x2, y2, x3, y3)    '2011.03.04
        Pic_bm.DrawRectangle(Pens.White, x2, y2, x3, y3)
        x2 = x1 + 53
        y2 = y1 + 10
        Pic_bm.FillRectangle(Brushes.DarkGray, x2, y2, x3, y3)    '2011.03.04
        Pic_bm.DrawRectangle(Pens.White, x2, y2, x3, y3)
        '上限
        x2 = x1 + 76
        ' Upper limit leader: a short line at y1 + 10, a kink down to y1 + 29, and a line to x1 +
        ' 199 under the label. The lower limit is a single line at y1 + 181.
        y2 = y1 + 10
        x3 = x1 + 90
        y3 = y1 + 10
        Pic_bm.DrawLine(Pens.Cyan, x2, y2, x3, y3)
        x2 = x1 + 104
        y2 = y1 + 29
        Pic_bm.DrawLine(Pens.Cyan, x2, y2, x3, y3)
        x3 = x1 + 199
        y3 = y1 + 29
        Pic_bm.DrawLine(Pens.Cyan, x2, y2, x3, y3)
        Pic_bm.DrawString("補強位置　上限", drawFont2, Brushes.Cyan, x1 + 104, y1 + 15)
        '下限

        x2 = x1 + 76
        y2 = y1 + 181
        x3 = x1 + 199
        y3 = y1 + 181
        Pic_bm.DrawLine(Pens.Cyan, x2, y2, x3, y3)
        Pic_bm.DrawString("補強位置　下限", drawFont2, Brushes.Cyan, x1 + 104, y1 + 167)

        x2 = x1 + 39
        ' Two arrows from opposite sides point inward at the right plate, whose edges lie at x1 +
        ' 53 and x1 + 71.
        y2 = y1 + 103
        x3 = x1 + 52
        y3 = y1 + 103
        Pic_bm.DrawLine(Pens.Cyan, x2, y2, x3, y3)
        Pic_bm.DrawLine(Pens.Cyan, x3, y3, x3 - 6, y3 + 3)
        Pic_bm.DrawLine(Pens.Cyan, x3, y3, x3 - 6, y3 - 3)

        x2 = x1 + 85
        y2 = y1 + 103
        x3 = x1 + 72
        y3 = y1 + 103
        Pic_bm.DrawLine(Pens.Cyan, x2, y2, x3, y3)
        Pic_bm.DrawLine(Pens.Cyan, x3, y3, x3 + 6, y3 + 3)
        Pic_bm.DrawLine(Pens.Cyan, x3, y3, x3 + 6, y3 - 3)
        Pic_bm.DrawString("鉄板厚 または", drawFont2, Brushes.Cyan, x1 + 90, y1 + 99)
        Pic_bm.DrawString("コンクリート厚", drawFont2, Brushes.Cyan, x1 + 90, y1 + 111)


        drawFont2.Dispose()                             ' フォントリソースの解放
        drawFont.Dispose()                              ' フォントリソースの解放
        aq3.Dispose()
        Pic_gm.Invalidate()
    End Sub

    '-----------------------------------------------------------------------------------
    '   Public sub Draw_Kokan_Keijo　ー　鋼管杭の形状
    '
    '   Xi      :hsw                                        0:コンクリート杭 1:鋼管杭
    '           :Tkn                                        コンクリート杭の時の分割数
    '　戻り値    :Pic                                        作画領域(PictureBox)
    '-----------------------------------------------------------------------------------
    Public Sub Draw_Kokan_Keijo(ByVal Pic_bm As Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox, ByVal hsw As Integer, ByVal Tkn As Integer)
        Dim xx, yy, xy, x As Single
        Dim drawFont, drawFont1 As System.Drawing.Font  '文字列　小　中
        Dim y(1) As Single
        Dim pai As Double
        Dim myBrush As System.Drawing.Brush
        Dim dia As Single
        Dim i As Single

        drawFont = New System.Drawing.Font("ＭＳ ゴシック", 9) ' 描画フォントクラスの作成
        drawFont1 = New System.Drawing.Font("ＭＳ ゴシック", 8) ' 描画フォントクラスの作成

        Pic_bm.Clear(Color.Black)
        pai = 3.1415926535897931
        ' dia is the outer radius in pixels: 80 for hsw = 0 and 65 otherwise. The two inner
        ' circles use radii y(0) = 50 and y(1) = 40.
        If hsw = 0 Then
            dia = 80
        Else
            dia = 65
        End If

        y(0) = 50
        y(1) = 40

        ' Centre of the section: the middle of the client width, 30 px above the middle of its
        ' height.
        xx = Pic_gm.ClientRectangle.Width / 2
        yy = Pic_gm.ClientRectangle.Height / 2 - 30
        Pic_bm.FillEllipse(Brushes.DarkGray, xx - dia, yy - dia, dia * 2, dia * 2)

        If hsw = 1 Then
            ' hsw = 1 shades 12 of 24 sectors of 15 degrees. Each even sector is filled with
            ' concentric arcs 0.1 px apart from radius 50 out to dia, about 150 arcs per sector,
            ' and every sector boundary gets a short gray line near radius 50.
            For x = 0 To 23
                If (x Mod 2) = 0 Then
                    For xy = y(0) To dia Step 0.1
                        Pic_bm.DrawArc(Pens.DimGray, xx - xy, yy - xy, xy * 2, xy * 2, 15 * x, 15)
                    Next
                    Pic_bm.DrawLine(Pens.DarkGray, CSng(xx + (y(0) + 5) * Math.Cos(15 * pai / 180 * x)), CSng(yy + (y(0) + 5) * Math.Sin(15 * pai / 180 * x)), CSng(xx + y(0) * Math.Cos(15 * pai / 180 * x + 2)), CSng(yy + y(0) * Math.Sin(15 * pai / 180 * x + 2)))
                Else
                    Pic_bm.DrawLine(Pens.DarkGray, CSng(xx + (y(0) + 5) * Math.Cos(15 * pai / 180 * x)), CSng(yy + (y(0) + 5) * Math.Sin(15 * pai / 180 * x)), CSng(xx + y(0) * Math.Cos(15 * pai / 180 * x - 2)), CSng(yy + y(0) * Math.Sin(15 * pai / 180 * x - 2)))
                End If

            Next x
        End If
        ' The outer outline is drawn after the shading so it stays on top.
        Pic_bm.DrawEllipse(Pens.White, xx - dia, yy - dia, dia * 2, dia * 2)

        ' Filling both inner circles black clears the centre, leaving only the ring between radius
        ' 50 and dia gray.
        For x = 0 To 1
            Pic_bm.FillEllipse(Brushes.Black, xx - y(x), yy - y(x), y(x) * 2, y(x) * 2)
            Pic_bm.DrawEllipse(Pens.White, xx - y(x), yy - y(x), y(x) * 2, y(x) * 2)
        Next x

        Pic_bm.DrawLine(Pens.Cyan, xx + y(0), yy, xx + y(0) - 22, yy)
        Pic_bm.DrawLine(Pens.Cyan, xx + y(0), yy, xx + y(0) - 6, yy + 3)
        Pic_bm.DrawLine(Pens.Cyan, xx + y(0), yy, xx + y(0) - 6, yy - 3)

        Pic_bm.DrawLine(Pens.Cyan, xx + dia, yy, xx + dia + 22, yy)
        Pic_bm.DrawLine(Pens.Cyan, xx + dia, yy, xx + dia + 6, yy + 3)
        Pic_bm.DrawLine(Pens.Cyan, xx + dia, yy, xx + dia + 6, yy - 3)

        If hsw = 0 Then
            Pic_bm.DrawString("コンクリート厚", drawFont1, Brushes.Cyan, xx + y(0) - 90, yy - 15)
            '----------------------------------------------------------------------------------------
            xy = 65
            ' Tkn dots sit on a 65 px circle at angles 2π / Tkn * i, starting on the right of the
            ' centre. Tkn = 8 spaces them 45 degrees apart, and a Tkn of 0 or less draws none.
            For i = 0 To Tkn - 1
                Pic_bm.FillEllipse(Brushes.LightCyan, CSng(xx + xy * Math.Cos(2 * pai / Tkn * i) - 5), CSng(yy + xy * Math.Sin(2 * pai / Tkn * i) - 5), 10, 10)
            Next i
            '----------------------------------------------------------------------------------------
            Pic_bm.DrawLine(Pens.Cyan, xx + xy, yy + 15, xx + xy, yy + 105)
            ' Cover dimension from radius 65 out to dia, below the section, with heads pointing
            ' outward at both ends.
            Pic_bm.DrawLine(Pens.Cyan, xx + dia, yy + 15, xx + dia, yy + 105)
            Pic_bm.DrawLine(Pens.Cyan, xx + xy, yy + 100, xx + dia, yy + 100)

            Pic_bm.DrawLine(Pens.Cyan, xx + xy, yy + 100, xx + xy + 6, yy + 100 + 3)
            Pic_bm.DrawLine(Pens.Cyan, xx + xy, yy + 100, xx + xy + 6, yy + 100 - 3)

            Pic_bm.DrawLine(Pens.Cyan, xx + dia, yy + 100, xx + dia - 6, yy + 100 + 3)
            Pic_bm.DrawLine(Pens.Cyan, xx + dia, yy + 100, xx + dia - 6, yy + 100 - 3)

            Pic_bm.DrawString("有効かぶり", drawFont, Brushes.Cyan, xx + (xy + dia) / 2 - 30, yy + 100 + 5)
        Else
            Pic_bm.DrawString("鉄板厚", drawFont, Brushes.Cyan, xx + y(0) - 22 - 35, yy - 15)     '2005.5.18
            '----------------------------------------------------------------------------------------
            Pic_bm.DrawLine(Pens.Cyan, xx - y(0) - 1, yy - 1, xx - y(0) - 41, yy - 41)
            ' The weld label's leader runs diagonally up and to the left from the inner circle,
            ' then straight up.
            Pic_bm.DrawLine(Pens.Cyan, xx - y(0) - 42, yy - 42, xx - y(0) - 42, yy - 62)
            Pic_bm.DrawString("溶接のど厚", drawFont, Brushes.Cyan, xx - y(0) - 52, yy - 75)
            '----------------------------------------------------------------------------------------
            Pic_bm.DrawLine(Pens.Cyan, CSng(xx + (dia + 5) * Math.Cos(330 * pai / 180)), CSng(yy + (dia + 5) * Math.Sin(330 * pai / 180)), CSng(xx + (dia + 30) * Math.Cos(330 * pai / 180)), CSng(yy + (dia + 30) * Math.Sin(330 * pai / 180)))
            ' Slit width: two radial lines at 330 and 345 degrees outside the section, and an arc
            ' between them at radius dia + 20 with a head at each end.
            Pic_bm.DrawLine(Pens.Cyan, CSng(xx + (dia + 5) * Math.Cos(345 * pai / 180)), CSng(yy + (dia + 5) * Math.Sin(345 * pai / 180)), CSng(xx + (dia + 30) * Math.Cos(345 * pai / 180)), CSng(yy + (dia + 30) * Math.Sin(345 * pai / 180)))
            Pic_bm.DrawArc(Pens.Cyan, xx - (dia + 20), yy - (dia + 20), (dia + 20) * 2, (dia + 20) * 2, 330, 15)
            Pic_bm.DrawLine(Pens.Cyan, CSng(xx + (dia + 20) * Math.Cos(330 * pai / 180)), CSng(yy + (dia + 20) * Math.Sin(330 * pai / 180)), CSng(0 + xx + (dia + 20) * Math.Cos(330 * pai / 180)), CSng(6 + yy + (dia + 20) * Math.Sin(330 * pai / 180)))
            Pic_bm.DrawLine(Pens.Cyan, CSng(xx + (dia + 20) * Math.Cos(330 * pai / 180)), CSng(yy + (dia + 20) * Math.Sin(330 * pai / 180)), CSng(4 + xx + (dia + 20) * Math.Cos(330 * pai / 180)), CSng(4 + yy + (dia + 20) * Math.Sin(330 * pai / 180)))

            Pic_bm.DrawLine(Pens.Cyan, CSng(xx + (dia + 20) * Math.Cos(345 * pai / 180)), CSng(yy + (dia + 20) * Math.Sin(345 * pai / 180)), CSng(1 + xx + (dia + 20) * Math.Cos(345 * pai / 180)), CSng(-7 + yy + (dia + 20) * Math.Sin(345 * pai / 180)))
            Pic_bm.DrawLine(Pens.Cyan, CSng(xx + (dia + 20) * Math.Cos(345 * pai / 180)), CSng(yy + (dia + 20) * Math.Sin(345 * pai / 180)), CSng(-5 + xx + (dia + 20) * Math.Cos(345 * pai / 180)), CSng(-5 + yy + (dia + 20) * Math.Sin(345 * pai / 180)))
            Pic_bm.DrawString("スリット幅", drawFont, Brushes.Cyan, 160, 28)
        End If
        '----------------------------------------------------------------------------------------
        Pic_bm.DrawLine(Pens.Cyan, xx - y(0), yy + 15, xx - y(0), yy + 105)
        ' Diameter dimension across the inner circle of radius 50, 100 px below the centre, with
        ' heads pointing outward.
        Pic_bm.DrawLine(Pens.Cyan, xx + y(0), yy + 15, xx + y(0), yy + 105)
        Pic_bm.DrawLine(Pens.Cyan, xx - y(0), yy + 100, xx + y(0), yy + 100)

        Pic_bm.DrawLine(Pens.Cyan, xx - y(0), yy + 100, xx - y(0) + 6, yy + 100 + 3)
        Pic_bm.DrawLine(Pens.Cyan, xx - y(0), yy + 100, xx - y(0) + 6, yy + 100 - 3)

        Pic_bm.DrawLine(Pens.Cyan, xx + y(0), yy + 100, xx + y(0) - 6, yy + 100 + 3)
        Pic_bm.DrawLine(Pens.Cyan, xx + y(0), yy + 100, xx + y(0) - 6, yy + 100 - 3)

        Pic_bm.DrawString("鋼管杭径", drawFont, Brushes.Cyan, xx - 30, yy + 100 + 5)
        drawFont.Dispose()                              ' フォントリソースの解放
        drawFont1.Dispose()                             ' フォントリソースの解放
        Pic_gm.Invalidate()
    End Sub

    '-----------------------------------------------------------------------------------
    '   Public sub Draw_Kui_Hokyo_Stad　ー　スタッド
    '
    '　戻り値    :Pic                                        作画領域(PictureBox)
    '-----------------------------------------------------------------------------------
    Public Sub Draw_Kui_Hokyo_Stad(ByVal Pic_bm As Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox)
        Dim drawFont, drawFont2 As System.Drawing.Font      '文字列
        drawFont = New System.Drawing.Font("ＭＳ ゴシック", 9)         ' 描画フォントクラスの作成
        drawFont2 = New System.Drawing.Font("ＭＳ Ｐゴシック", 9)         ' 描画フォントクラスの作成

        Dim x1, y1, x2, y2, x3, y3 As Integer
        Dim aq3 As New System.Drawing.Pen(System.Drawing.Color.White)
        Dim j, i As Integer
        '------------------------------------------------------------
        '　　　　　　　　　　杭頭の状態
        '------------------------------------------------------------
        x1 = 36
        ' Same base sketch as Draw_Kui_Hokyo: top line, pile side view and plates, without the
        ' centre line and limit leaders.
        y1 = 18
        Pic_bm.Clear(Color.Black)                       ' 描画
        '上面
        x2 = 2
        y2 = y1
        x3 = 246
        y3 = y1
        Pic_bm.DrawLine(Pens.White, x2, y2, x3, y3)

        '側面図
        x2 = x1
        y2 = y1
        x3 = x1 + 53
        y3 = y1 + 261
        Pic_bm.DrawLine(Pens.White, x2, y2, x2, y3)
        Pic_bm.DrawLine(Pens.White, x3, y2, x3, y3)
        Pic_bm.DrawLine(Pens.White, x2, y2, x3, y2)
        '補強材
        x2 = x1 + 26
        aq3.DashStyle = Drawing2D.DashStyle.Dash

        '補強材
        x2 = x1 - 18
        y2 = y1 + 10
        x3 = 18
        y3 = 171
        Pic_bm.FillRectangle(Brushes.DarkGray, x2, y2, x3, y3)
        Pic_bm.DrawRectangle(Pens.White, x2, y2, x3, y3)

        x2 = x1 + 53
        y2 = y1 + 10
        Pic_bm.FillRectangle(Brushes.DarkGray, x2, y2, x3, y3)
        Pic_bm.DrawRectangle(Pens.White, x2, y2, x3, y3)

        '---------------------------------------------------------
        '上部スタッド
        For i = 0 To 7
            ' Eight upper stud rows, 6 px apart from y1 + 20: a small bar on each plate and eight
            ' 2 px circles across the pile at x1 + 4 + 6j.
            x2 = x1 - 6
            y2 = y1 + 20 + (i * 6)
            Pic_bm.DrawRectangle(Pens.White, x2, y2, 6, 2)

            For j = 0 To 7
                x2 = x1 + 4 + (j * 6)
                Pic_bm.DrawEllipse(Pens.White, x2, y2, 2, 2)

            Next j

            x2 = x1 + 53
            y2 = y1 + 20 + (i * 6)
            Pic_bm.DrawRectangle(Pens.White, x2, y2, 6, 2)
        Next i


        Pic_bm.DrawString("スタッド　上部", drawFont2, Brushes.Cyan, x1 + 104, y1 + 35)




        '---------------------------------------------------------------
        '矢印

        x2 = x1 + 62
        ' y2 still holds the last upper row, y1 + 62, from the loop above, so the diameter arrows
        ' sit on that row; moving this block ahead of the loop would change where they land.
        y2 = y2
        x3 = x1 + 62
        y3 = y2 + 2
        Pic_bm.DrawLine(Pens.Cyan, x2, y2, x2 + 25, y2)
        Pic_bm.DrawLine(Pens.Cyan, x3, y3, x3 + 25, y3)


        '縦線
        Pic_bm.DrawLine(Pens.Cyan, x2 + 20, y2, x2 + 20, y2 - 13)
        '矢印
        Pic_bm.DrawLine(Pens.Cyan, x2 + 20, y2, x2 + 20 + 3, y2 - 6)
        Pic_bm.DrawLine(Pens.Cyan, x2 + 20, y2, x2 + 20 - 3, y2 - 6)


        '縦線
        Pic_bm.DrawLine(Pens.Cyan, x3 + 20, y3, x3 + 20, y3 + 13)
        '矢印
        Pic_bm.DrawLine(Pens.Cyan, x3 + 20, y3, x3 + 20 + 3, y3 + 6)
        Pic_bm.DrawLine(Pens.Cyan, x3 + 20, y3, x3 + 20 - 3, y3 + 6)

        Pic_bm.DrawString("スタッド軸径", drawFont2, Brushes.Cyan, x2 + 30, y2 - 8)


        '-------------------------------------------------------------
        '下部スタッド
        For i = 0 To 6
            ' Seven lower rows start at y1 + 171 and climb 6 px each.
            x2 = x1 - 6
            y2 = y1 + 171 - (i * 6)
            Pic_bm.DrawRectangle(Pens.White, x2, y2, 6, 2)

            For j = 0 To 7
                x2 = x1 + 4 + (j * 6)
                Pic_bm.DrawEllipse(Pens.White, x2, y2, 2, 2)

            Next j

            x2 = x1 + 53
            y2 = y1 + 171 - (i * 6)
            Pic_bm.DrawRectangle(Pens.White, x2, y2, 6, 2)
        Next i


        Pic_bm.DrawString("スタッド　下部", drawFont2, Brushes.Cyan, x1 + 104, y1 + 150)

        '---------------------------------------------------------------
        '矢印

        x2 = x1 + 40
        ' Height arrows at y1 + 191 point from both sides at x1 + 53 and x1 + 59, the edges of the
        ' stud bars on the right plate.
        y2 = y1 + 180 + 11
        x3 = x1 + 53
        y3 = y1 + 180 + 11
        Pic_bm.DrawLine(Pens.Cyan, x3, y2 - 15, x3, y3 + 5)                 '|
        Pic_bm.DrawLine(Pens.Cyan, x2, y2, x3, y3)                          ' \
        '矢印
        Pic_bm.DrawLine(Pens.Cyan, x3, y3, x3 - 6, y3 + 3)
        Pic_bm.DrawLine(Pens.Cyan, x3, y3, x3 - 6, y3 - 3)

        x2 = x1 + 72
        y2 = y1 + 180 + 11
        x3 = x1 + 59
        y3 = y1 + 180 + 11
        Pic_bm.DrawLine(Pens.Cyan, x3, y2 - 15, x3, y3 + 5)             '  |
        Pic_bm.DrawLine(Pens.Cyan, x2, y2, x3, y3)                      '/
        '矢印
        Pic_bm.DrawLine(Pens.Cyan, x3, y3, x3 + 6, y3 + 3)
        Pic_bm.DrawLine(Pens.Cyan, x3, y3, x3 + 6, y3 - 3)
        Pic_bm.DrawString("スタッド高さ", drawFont2, Brushes.Cyan, x1 + 77, y1 + 184)




        drawFont2.Dispose()                             ' フォントリソースの解放
        drawFont.Dispose()                              ' フォントリソースの解放
        aq3.Dispose()
        Pic_gm.Invalidate()
    End Sub

    '-----------------------------------------------------------------------------------
    '   Public sub Draw_Kui_Hokyo_Slit　ー　スリット
    '
    '　戻り値    :Pic                                        作画領域(PictureBox)
    '-----------------------------------------------------------------------------------
    Public Sub Draw_Kui_Hokyo_Slit(ByVal Pic_bm As Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox)
        Dim drawFont, drawFont2 As System.Drawing.Font      '文字列
        drawFont = New System.Drawing.Font("ＭＳ ゴシック", 9)         ' 描画フォントクラスの作成
        drawFont2 = New System.Drawing.Font("ＭＳ Ｐゴシック", 9)         ' 描画フォントクラスの作成

        Dim x1, y1, x2, y2, x3, y3 As Integer
        Dim aq3 As New System.Drawing.Pen(System.Drawing.Color.White)
        Dim j, i As Integer
        '------------------------------------------------------------
        '　　　　　　　　　　杭頭の状態
        '------------------------------------------------------------
        x1 = 36
        y1 = 18
        Pic_bm.Clear(Color.Black)                       ' 描画
        '上面
        x2 = 2
        y2 = y1
        x3 = 246
        y3 = y1
        Pic_bm.DrawLine(Pens.White, x2, y2, x3, y3)

        '側面図
        x2 = x1
        y2 = y1
        x3 = x1 + 53
        y3 = y1 + 261
        Pic_bm.DrawLine(Pens.White, x2, y2, x2, y3)
        Pic_bm.DrawLine(Pens.White, x3, y2, x3, y3)
        Pic_bm.DrawLine(Pens.White, x2, y2, x3, y2)
        '補強材
        x2 = x1 + 26
        aq3.DashStyle = Drawing2D.DashStyle.Dash

        '補強材
        x2 = x1 - 18
        y2 = y1 + 10
        ' A single gray plate 89 px wide covers both sides of the pile.
        x3 = 89
        y3 = 171
        Pic_bm.FillRectangle(Brushes.DarkGray, x2, y2, x3, y3)
        Pic_bm.DrawRectangle(Pens.White, x2, y2, x3, y3)


        ' Seven dark slits, 45 px tall from y1 + 11: the centre one is 10 px wide at x1 + 23, and
        ' pairs 8, 7 and 5 px wide sit 15, 28 and 39 px either side of x1 + 24.
        Pic_bm.FillRectangle(Brushes.DimGray, x1 + 28 - 5, y1 + 11, 10, 45)
        Pic_bm.FillRectangle(Brushes.DimGray, x1 + 28 - 4 - 15, y1 + 11, 8, 45)
        Pic_bm.FillRectangle(Brushes.DimGray, x1 + 28 - 4 + 15, y1 + 11, 8, 45)
        Pic_bm.FillRectangle(Brushes.DimGray, x1 + 28 - 4 - 28, y1 + 11, 7, 45)
        Pic_bm.FillRectangle(Brushes.DimGray, x1 + 28 - 4 + 28, y1 + 11, 7, 45)
        Pic_bm.FillRectangle(Brushes.DimGray, x1 + 28 - 4 - 39, y1 + 11, 5, 45)
        Pic_bm.FillRectangle(Brushes.DimGray, x1 + 28 - 4 + 39, y1 + 11, 5, 45)

        ' Length dimension at x1 + 95 from y1 + 10 to y1 + 55, with heads pointing outward.
        Pic_bm.DrawLine(Pens.Cyan, x1 + 75, y1 + 10, x1 + 105, y1 + 10)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 75, y1 + 55, x1 + 105, y1 + 55)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 95, y1 + 10, x1 + 95, y1 + 55)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 95, y1 + 10, x1 + 95 + 3, y1 + 10 + 6)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 95, y1 + 10, x1 + 95 - 3, y1 + 10 + 6)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 95, y1 + 55, x1 + 95 + 3, y1 + 55 - 6)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 95, y1 + 55, x1 + 95 - 3, y1 + 55 - 6)

        Pic_bm.DrawString("上部", drawFont2, Brushes.Cyan, x1 + 104, y1 + 20)
        Pic_bm.DrawString("スリット長", drawFont2, Brushes.Cyan, x1 + 104, y1 + 35)

        ' Width dimension for the centre slit, x1 + 23 to x1 + 33, with arrows coming from outside
        ' and pointing in.
        Pic_bm.DrawLine(Pens.Cyan, x1 + 23, y1 + 60, x1 + 23, y1 + 90)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 33, y1 + 60, x1 + 33, y1 + 90)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 23, y1 + 80, x1 + 10, y1 + 80)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 23, y1 + 80, x1 + 23 - 6, y1 + 80 + 3)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 23, y1 + 80, x1 + 23 - 6, y1 + 80 - 3)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 33, y1 + 80, x1 + 46, y1 + 80)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 33, y1 + 80, x1 + 33 + 6, y1 + 80 + 3)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 33, y1 + 80, x1 + 33 + 6, y1 + 80 - 3)
        Pic_bm.DrawString("スリット幅", drawFont2, Brushes.Cyan, x1 + 2, y1 + 95)

        '---------------------------------------------------

        Pic_bm.FillRectangle(Brushes.DimGray, x1 + 28 - 5, y1 + 131, 10, 50)
        ' The lower slits repeat the pattern 50 px tall from y1 + 131, with their own length
        ' dimension.
        Pic_bm.FillRectangle(Brushes.DimGray, x1 + 28 - 4 - 15, y1 + 131, 8, 50)
        Pic_bm.FillRectangle(Brushes.DimGray, x1 + 28 - 4 + 15, y1 + 131, 8, 50)
        Pic_bm.FillRectangle(Brushes.DimGray, x1 + 28 - 4 - 28, y1 + 131, 7, 50)
        Pic_bm.FillRectangle(Brushes.DimGray, x1 + 28 - 4 + 28, y1 + 131, 7, 50)
        Pic_bm.FillRectangle(Brushes.DimGray, x1 + 28 - 4 - 39, y1 + 131, 5, 50)
        Pic_bm.FillRectangle(Brushes.DimGray, x1 + 28 - 4 + 39, y1 + 131, 5, 50)

        Pic_bm.DrawLine(Pens.Cyan, x1 + 75, y1 + 131, x1 + 105, y1 + 131)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 75, y1 + 181, x1 + 105, y1 + 181)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 95, y1 + 131, x1 + 95, y1 + 181)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 95, y1 + 131, x1 + 95 + 3, y1 + 131 + 6)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 95, y1 + 131, x1 + 95 - 3, y1 + 131 + 6)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 95, y1 + 181, x1 + 95 + 3, y1 + 181 - 6)
        Pic_bm.DrawLine(Pens.Cyan, x1 + 95, y1 + 181, x1 + 95 - 3, y1 + 181 - 6)

        Pic_bm.DrawString("下部", drawFont2, Brushes.Cyan, x1 + 104, y1 + 145)
        Pic_bm.DrawString("スリット長", drawFont2, Brushes.Cyan, x1 + 104, y1 + 160)


        drawFont2.Dispose()                             ' フォントリソースの解放
        drawFont.Dispose()                              ' フォントリソースの解放
        aq3.Dispose()
        Pic_gm.Invalidate()
    End Sub

    '-----------------------------------------------------------------------------------
    '   Public sub Draw_Gryk　ー　杭に作用する力
    '
    '   Xi      :kn                                         杭本数
    '           :cw                                         中詰有り無し
    '　戻り値    :Pic                                        作画領域(PictureBox)
    '-----------------------------------------------------------------------------------
    Public Sub Draw_Gryk(ByVal Pic_bm As Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox, ByVal sw As Integer, ByVal kn As Integer, ByVal cw As Integer)

        Dim x(9), y(9) As Single
        Dim no As Integer
        Dim wx, wy As Single
        Dim N As Integer
        Dim kz1(1) As String

        Dim gh As Single                                'オフセット（間隔変更)
        Dim ty As Integer

        Dim myPen, myPen1 As System.Drawing.Pen
        Dim drawFont1, drawFont2, drawFont3, drawFont4 As System.Drawing.Font

        myPen1 = New System.Drawing.Pen(Color.White, 1) 'ペン太さを設定
        myPen1.DashStyle = Drawing2D.DashStyle.Dot
        myPen = New System.Drawing.Pen(Color.White, 1)
        myPen.DashStyle = Drawing2D.DashStyle.DashDot

        drawFont1 = New System.Drawing.Font("ＭＳ ゴシック", 8)         ' 描画フォントクラスの作成
        drawFont2 = New System.Drawing.Font("ＭＳ ゴシック", 9)         ' 描画フォントクラスの作成
        drawFont3 = New System.Drawing.Font("ＭＳ ゴシック", 10)         ' 描画フォントクラスの作成
        drawFont4 = New System.Drawing.Font("ＭＳ ゴシック", 12)         ' 描画フォントクラスの作成

        Pic_bm.Clear(Color.Black)                       ' 描画

        ' gh as in Draw_nami: only the C-D edge moves, by -30 for one pile and +26 for three.
        If kn = 1 Then
            gh = -30
        ElseIf kn = 3 Then
            gh = 26
        Else
            gh = 0                                          'オフセット（間隔変更)
        End If

        ' The outline starts 34 px left of the client centre and 15 px from the top, and the rest
        ' of the figure is placed relative to wx and wy.
        wx = (Pic_gm.ClientRectangle.Left + Pic_gm.ClientRectangle.Width) / 2 - 34
        wy = 15
        no = 0                                          'A-B
        x(no) = wx
        y(no) = wy
        no = no + 1                                     'B-C
        x(no) = x(no - 1)
        y(no) = y(no - 1) + 49
        no = no + 1                                     'C-D
        x(no) = x(no - 1) + 67 + gh
        y(no) = y(no - 1)
        no = no + 1                                     'D-E
        x(no) = x(no - 1)
        y(no) = y(no - 1) - 40
        no = no + 1                                     'E-F
        x(no) = x(no - 1) - 52 - gh
        y(no) = y(no - 1)
        no = no + 1                                     'F-G
        x(no) = x(no - 1) - 4
        y(no) = y(no - 1) - 9
        no = no + 1                                     'G-A
        x(no) = x(0)
        y(no) = y(0)
        N = no
        For no = 0 To N - 1
            Pic_bm.DrawLine(Pens.White, x(no), y(no), x(no + 1), y(no + 1))
        Next no

        ' For cw = 0, the head sits inside a solid box from wy + 49 to wy + 103 with the walls
        ' below it; otherwise the walls start at wy + 49.
        If cw = 0 Then                                  '（中　詰　有り）
            Pic_bm.DrawRectangle(myPen1, wx + 11, wy + 33, 13, 70)
            Pic_bm.DrawLine(Pens.White, wx + 11, wy + 104, wx + 11, wy + 170)
            Pic_bm.DrawLine(Pens.White, wx + 24, wy + 104, wx + 24, wy + 170)
            Pic_bm.DrawLine(myPen, wx + 18, wy + 33, wx + 18, wy + 170)
            Pic_bm.DrawRectangle(Pens.White, wx + 3, wy + 49, 29, 54)
        Else
            Pic_bm.DrawRectangle(myPen1, wx + 11, wy + 33, 13, 16)
            Pic_bm.DrawLine(Pens.White, wx + 11, wy + 49, wx + 11, wy + 170)
            Pic_bm.DrawLine(Pens.White, wx + 24, wy + 49, wx + 24, wy + 170)
            Pic_bm.DrawLine(myPen, wx + 18, wy + 33, wx + 18, wy + 170)
        End If

        ' Raked piles 24 px apart for ty = 2..kn, with walls reaching wy + 170.
        gh = 24
        For ty = 2 To kn
            Pic_bm.DrawLine(myPen1, wx + 35 + gh * (ty - 2), wy + 36, wx + 49 + gh * (ty - 2), wy + 31)
            Pic_bm.DrawLine(myPen1, wx + 35 + gh * (ty - 2), wy + 36, wx + 39 + gh * (ty - 2), wy + 49)
            Pic_bm.DrawLine(myPen1, wx + 49 + gh * (ty - 2), wy + 31, wx + 55 + gh * (ty - 2), wy + 49)

            Pic_bm.DrawLine(Pens.White, wx + 39 + gh * (ty - 2), wy + 49, wx + 85 + gh * (ty - 2), wy + 170)
            Pic_bm.DrawLine(Pens.White, wx + 55 + gh * (ty - 2), wy + 49, wx + 99 + gh * (ty - 2), wy + 170)
            Pic_bm.DrawLine(myPen, wx + 42 + gh * (ty - 2), wy + 34, wx + 92 + gh * (ty - 2), wy + 170)
        Next ty

        ' Seabed at wy + 152 across the client width.
        Pic_bm.DrawLine(Pens.White, 3, wy + 152, Pic_gm.ClientRectangle.Width - 3, wy + 152)

        ' Sign convention: a downward arrow left of the outline marks positive vertical force and
        ' an upward one right of it negative. At the B level, a right-pointing arrow on the left
        ' marks positive horizontal force and a left-pointing one on the right negative. Left
        ' labels end where four times the Char_Length estimate puts them.
        Pic_bm.DrawLine(Pens.Yellow, x(0) - 20, wy + 10, x(0) - 20, wy + 30)
        Draw_Yajirushi(Pic_bm, x(0) - 20, wy + 30, 0, 1, Pens.Yellow)  '2005.2.4
        Pic_bm.DrawString("鉛直力：＋", drawFont2, Brushes.Yellow, x(0) - 30 - Char_Length("鉛直力：＋", drawFont2.Size) * 4, wy + 15)


        Pic_bm.DrawLine(Pens.Yellow, x(2) + 20, wy + 10, x(2) + 20, wy + 30)
        Draw_Yajirushi(Pic_bm, x(2) + 20, wy + 10, 0, 0, Pens.Yellow) '2005.2.4
        Pic_bm.DrawString("鉛直力：－", drawFont2, Brushes.Yellow, x(2) + 30, wy + 15)

        Pic_bm.DrawLine(Pens.Yellow, x(0) - 20, y(1), x(0) - 40, y(1))
        Draw_Yajirushi(Pic_bm, x(0) - 20, y(1), 1, 1, Pens.Yellow)     '2005.2.4(20,40)
        Pic_bm.DrawString("水平力：＋", drawFont2, Brushes.Yellow, x(0) - 30 - Char_Length("水平力：＋", drawFont2.Size) * 4, y(1) + 10)

        Pic_bm.DrawLine(Pens.Yellow, x(2) + 20, y(2), x(2) + 40, y(1))
        Draw_Yajirushi(Pic_bm, x(2) + 20, y(1), 1, 0, Pens.Yellow)     '2005.2.4(20,40)
        Pic_bm.DrawString("水平力：－", drawFont2, Brushes.Yellow, x(2) + 30, y(1) + 10)

        If sw = 0 Then
            kz1(0) = "港　外"
            kz1(1) = "港　内"
        Else
            kz1(0) = "港　外"
            kz1(1) = "港　内"
        End If

        ' Labels in both top corners, each boxed. The box is four times the Char_Length estimate
        ' wide and that width divided by the character count tall; a three-character label at size
        ' 10 and 96 DPI gives 11.25, so a 45 by 15 px box.
        Pic_bm.DrawString(kz1(0), drawFont3, Brushes.Cyan, 15, 10)
        Pic_bm.DrawRectangle(Pens.Cyan, 14, 8, Char_Length(kz1(0), drawFont3.Size) * 4, Char_Length(kz1(0), drawFont3.Size) * 4 / Len(kz1(0)))
        Pic_bm.DrawString(kz1(1), drawFont3, Brushes.Cyan, Pic_gm.ClientRectangle.Width - 15 - Char_Length(kz1(1), drawFont3.Size) * 4, 10)
        Pic_bm.DrawRectangle(Pens.Cyan, Pic_gm.ClientRectangle.Width - 15 - Char_Length(kz1(1), drawFont3.Size) * 4 - 1, 8, Char_Length(kz1(1), drawFont3.Size) * 4, Char_Length(kz1(1), drawFont3.Size) * 4 / Len(kz1(1)))
    End Sub
    '-----------------------------------------------------------------------------------
    '   Public sub Draw_KuiRib　ー　鋼管杭リブ
    '
    '　戻り値    :Pic                                        作画領域(PictureBox)
    '-----------------------------------------------------------------------------------
    Public Sub Draw_KuiRib(ByVal Pic_bm As Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox)
        Dim asx, asy As Single
        Dim xa, ya, xb, yb As Single
        Dim drawFont1 As System.Drawing.Font

        drawFont1 = New System.Drawing.Font("ＭＳ ゴシック", 9)
        Pic_bm.Clear(Color.Black)                       ' 描画

        '杭　外径
        xa = 164
        ' The pile wall seen from the side, a narrow box 164..167 by 7..128.
        ya = 7
        xb = 167
        yb = 128
        Pic_bm.DrawLine(Pens.White, xa, ya, xb, ya)
        Pic_bm.DrawLine(Pens.White, xa, yb, xb, yb)
        Pic_bm.DrawLine(Pens.White, xa, ya, xa, yb)
        Pic_bm.DrawLine(Pens.White, xb, ya, xb, yb)
        '杭内径
        xa = 121
        ' Two diagonal members, each a pair of parallel lines with short end caps, cross the pile
        ' from upper left to lower right and the other way.
        ya = 25
        xb = 123
        yb = 23
        Pic_bm.DrawLine(Pens.White, xa, ya, xb, yb)
        xa = 208
        ya = 112
        xb = 210
        yb = 110
        Pic_bm.DrawLine(Pens.White, xa, ya, xb, yb)
        xa = 121
        ya = 25
        xb = 208
        yb = 112
        Pic_bm.DrawLine(Pens.White, xa, ya, xb, yb)
        xa = 123
        ya = 23
        xb = 210
        yb = 110
        Pic_bm.DrawLine(Pens.White, xa, ya, xb, yb)

        '上昇径
        xa = 105
        ' A horizontal member 105..226 by 66..69 crosses the centre.
        ya = 69
        xb = 226
        yb = 66
        Pic_bm.DrawLine(Pens.White, xa, ya, xa, yb)
        Pic_bm.DrawLine(Pens.White, xb, ya, xb, yb)
        Pic_bm.DrawLine(Pens.White, xa, ya, xb, ya)
        Pic_bm.DrawLine(Pens.White, xa, yb, xb, yb)
        '下降径
        xa = 210
        ya = 25
        xb = 208
        yb = 23
        Pic_bm.DrawLine(Pens.White, xa, ya, xb, yb)
        xa = 123
        ya = 112
        xb = 121
        yb = 110
        Pic_bm.DrawLine(Pens.White, xa, ya, xb, yb)
        xa = 210
        ya = 25
        xb = 123
        yb = 112
        Pic_bm.DrawLine(Pens.White, xa, ya, xb, yb)
        xa = 208
        ya = 23
        xb = 121
        yb = 110
        Pic_bm.DrawLine(Pens.White, xa, ya, xb, yb)

        ' Filling an 88 px black circle after the members hides their parts inside the pile, and
        ' the two outlines (88 and 82 px) then go on top; filling before the members would let
        ' them cross the section.
        Pic_bm.FillEllipse(Brushes.Black, 122, 24, 88, 88)
        Pic_bm.DrawEllipse(Pens.White, 122, 24, 88, 88)
        Pic_bm.DrawEllipse(Pens.White, 125, 27, 82, 82)

        ' Thickness dimension for the horizontal member at x = 85: extension lines at 66 and 69,
        ' with heads built from ax and ay pointing inward from outside.
        xa = 73
        ya = 66
        xb = 98
        yb = 69
        Pic_bm.DrawLine(Pens.Lime, xa, ya, xb, ya)
        Pic_bm.DrawLine(Pens.Lime, xa, yb, xb, yb)

        asx = 85
        Pic_bm.DrawLine(Pens.Lime, asx, ya, asx, ya - 16)
        Pic_bm.DrawLine(Pens.Lime, asx, ya, asx + ax, ya - ay)
        Pic_bm.DrawLine(Pens.Lime, asx, ya, asx - ax, ya - ay)

        Pic_bm.DrawLine(Pens.Lime, asx, yb, asx, yb + 16)
        Pic_bm.DrawLine(Pens.Lime, asx, yb, asx + ax, yb + ay)
        Pic_bm.DrawLine(Pens.Lime, asx, yb, asx - ax, yb + ay)

        Pic_bm.DrawString("リブ板厚", drawFont1, Brushes.Yellow, 18, 48)

        ' Elevation below: an 88 by 140 box with a black strip over its bottom edge, two side
        ' plates 31 by 85 blanked black before outlining, and three thin bars.
        Pic_bm.DrawRectangle(Pens.White, 122, 152, 88, 140)
        '真ん中のやつ
        Pic_bm.FillRectangle(Brushes.Black, 122, 291, 88, 5)   '2011.03.04
        '半円部分
        Pic_bm.FillRectangle(Brushes.Black, 105, 164, 31, 85)   '2011.03.04
        Pic_bm.FillRectangle(Brushes.Black, 196, 164, 31, 85)   '2011.03.04
        Pic_bm.DrawRectangle(Pens.White, 105, 164, 31, 85)
        Pic_bm.DrawRectangle(Pens.White, 196, 164, 31, 85)

        '真ん中の長方形
        Pic_bm.DrawRectangle(Pens.White, 121, 164, 3, 85)
        Pic_bm.DrawRectangle(Pens.White, 208, 164, 3, 85)
        Pic_bm.DrawRectangle(Pens.White, 164, 164, 4, 85)

        ' Plate width dimension at y = 139 between x 105 and 122, with heads sized by ax and ay
        ' pointing inward from outside.
        Pic_bm.DrawLine(Pens.Lime, 105, 160, 105, 128)
        Pic_bm.DrawLine(Pens.Lime, 122, 147, 122, 128)
        asy = 139
        Pic_bm.DrawLine(Pens.Lime, 105, asy, 105 - 16, asy)
        Pic_bm.DrawLine(Pens.Lime, 105, asy, 105 - ay, asy + ax)
        Pic_bm.DrawLine(Pens.Lime, 105, asy, 105 - ay, asy - ax)

        Pic_bm.DrawLine(Pens.Lime, 122, 139, 122 + 16, asy)
        Pic_bm.DrawLine(Pens.Lime, 122, asy, 122 + ay, asy + ax)
        Pic_bm.DrawLine(Pens.Lime, 122, asy, 122 + ay, asy - ax)
        Pic_bm.DrawString("プレート幅", drawFont1, Brushes.Yellow, 22, 121)

        ' Plate length dimension at x = 86 from 164 to 248, with heads pointing outward at both
        ' ends.
        xa = 72
        ya = 164
        xb = 101
        yb = 248
        Pic_bm.DrawLine(Pens.Lime, xa, ya, xb, ya)
        Pic_bm.DrawLine(Pens.Lime, xa, yb, xb, yb)
        xa = 86
        Pic_bm.DrawLine(Pens.Lime, xa, ya, xa, yb)

        Pic_bm.DrawLine(Pens.Lime, xa, ya, xa + ax, ya + ay)
        Pic_bm.DrawLine(Pens.Lime, xa, ya, xa - ax, ya + ay)
        Pic_bm.DrawLine(Pens.Lime, xa, yb, xa + ax, yb - ay)
        Pic_bm.DrawLine(Pens.Lime, xa, yb, xa - ax, yb - ay)
        Pic_bm.DrawString("プレート長", drawFont1, Brushes.Yellow, 6, 198)

        drawFont1.Dispose()              ' フォントリソースの解放
        Pic_gm.Invalidate()
    End Sub

End Module
