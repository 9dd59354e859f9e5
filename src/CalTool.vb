' Two-dimensional geometry helpers and a few numeric routines, each working on plain coordinate
' pairs passed as Doubles, with results coming back through the return value or ByRef outputs.
' Most functions return an Integer status: -1 for a degenerate input such as a zero-length or
' parallel line, 0 for success, and positive codes for results that fall off a segment.
' funCal_vec2 (cross product) and funCal_vec1 (dot product) are the building blocks; funCal_ktn
' uses the cross product for line crossings, and funCal_lsoto clips a segment to a rectangle by
' calling funCal_ktn once per edge. CalNode is the only routine with shared state: it writes its
' answer into the module fields NodeX and NodeY.
Option Strict Off
Option Explicit On

Module CalTool
    ''' <summary>
    ''' Output of CalNode, shared across the module; both are Double, and they keep their previous
    ''' values when CalNode returns -1.
    ''' </summary>
    Public NodeX, NodeY As Double

    '------------------------------------------------------------------------------------------------------------
    '節点算出
    Function CalNode(ByVal K1 As Double, ByVal s1 As Double, ByVal k2 As Double, ByVal s2 As Double, ByVal X1 As Double, ByVal X2 As Double) As Integer
        ' Finds by bisection where the lines y = K1·x + s1 and y = k2·x + s2 meet within [X1, X2].
        ' For example, K1=1, s1=0, k2=-1, s2=2 on [0, 3] gives f = 2x - 2; the midpoint 1.5 has f
        ' = 1, so b becomes 1.5; the next midpoint 0.75 has f = -0.5, so a becomes 0.75, closing
        ' in on 1.
        Dim cnt As Integer
        Dim gou As Double
        Dim fa, fk, fb As Double
        Dim a As Double
        Dim b As Double

        a = X1
        b = X2

        '関数値を計算
        fa = K1 * a + s1 - (k2 * a + s2)
        fb = K1 * b + s1 - (k2 * b + s2)
        '同符号ならエラー
        If fa * fb > 0 Then
            ' Both ends on the same side means no sign change to bracket, so no root is searched;
            ' a zero at an endpoint still passes because the test is strictly greater than zero.
            CalNode = -1
            Exit Function
        End If
        '------------------------------------------------------------------------------------------------------------
        '２分法ルーチン
        For cnt = 1 To 500
            '中点の値を計算
            gou = (a + b) / 2

            '中点の関数値を計算
            fa = K1 * a + s1 - (k2 * a + s2)
            fb = K1 * b + s1 - (k2 * b + s2)
            fk = K1 * gou + s1 - (k2 * gou + s2)

            '収束の場合
            If fa * fk <= 0 Then
                ' The half holding the sign change is kept. After 500 halvings without reaching
                ' the 1e-7 tolerance, the last midpoint is used anyway.
                If Math.Abs(fk) < 0.0000001 Then
                    Exit For
                Else
                    b = gou
                End If
            ElseIf fb * fk <= 0 Then
                If Math.Abs(fk) < 0.0000001 Then
                    Exit For
                Else
                    a = gou
                End If
            End If

        Next

        NodeX = gou
        ' NodeY is taken from the first line; at the root both lines agree within the tolerance.
        NodeY = K1 * gou + s1
        CalNode = 1
    End Function

    '------------------------------------------------------------------------------------------------------------
    '２直線の交点を計算する
    Function funCal_ktn(ByVal xa As Double, ByVal ya As Double, ByVal xb As Double, ByVal yb As Double, ByVal xc As Double, ByVal yc As Double, ByVal xd As Double, ByVal yd As Double, ByRef xk As Double, ByRef yk As Double) As Integer
        ' Intersects segment AB with segment CD, solving A + r1(B-A) = C + r2(D-C) with cross
        ' products. For A(0,0) B(2,0) C(1,-1) D(1,1): t1 = 4 and t3 = 2 give r1 = 0.5; t2 = -4 and
        ' t4 = -2 give r2 = 0.5; the point is (1,0) and the result is 0.
        Dim t1, t2, t3, t4, r1, r2 As Double

        t1 = funCal_vec2(xa, ya, xb, yb, xc, yc, xd, yd)
        t2 = funCal_vec2(xc, yc, xd, yd, xa, ya, xb, yb)
        t3 = funCal_vec2(xa, ya, xc, yc, xc, yc, xd, yd)
        t4 = funCal_vec2(xc, yc, xa, ya, xa, ya, xb, yb)

        '平行
        If Math.Abs(t1) < 1 * 10 ^ -10 Then
            ' t2 is always -t1, so this single absolute test covers both divisions; a zero-length
            ' segment also lands here, and xk, yk are left unwritten.
            funCal_ktn = -1
            Exit Function
        End If

        '交点を計算
        r1 = t3 / t1
        r2 = t4 / t2
        ' The point is rebuilt from whichever parameter has the smaller magnitude.
        If Math.Abs(r1) <= Math.Abs(r2) Then
            xk = xa * (1 - r1) + r1 * xb
            yk = ya * (1 - r1) + r1 * yb
        Else
            xk = xc * (1 - r2) + r2 * xd
            yk = yc * (1 - r2) + r2 * yd
        End If

        '交点が線分外の場合
        funCal_ktn = 0
        ' The status adds 1 when the crossing lies outside AB and 2 when it lies outside CD, so 3
        ' means outside both; the point is still written in every case.
        If r1 < 0 Or r1 > 1 Then funCal_ktn = funCal_ktn + 1
        If r2 < 0 Or r2 > 1 Then funCal_ktn = funCal_ktn + 2

    End Function

    '------------------------------------------------------------------------------------------------------------
    '２直線のオフセット交点を計算する
    'X,Y座標を定義：ver 1.0　1999/09/11
    Function funCal_asi(ByVal xa As Double, ByVal ya As Double, ByVal xb As Double, ByVal yb As Double, ByVal xc As Double, ByVal yc As Double, ByRef xk As Double, ByRef yk As Double) As Integer
        Dim h, t1, t2 As Double

        ' Projects C onto line AB. h/|AB|² is the parameter of the foot of the perpendicular; for
        ' A(0,0) B(4,0) C(1,3), h = 4 and t2 = 16 give t1 = 0.25, so the foot is (1,0) and the
        ' result is 0.
        h = funCal_vec1(xa, ya, xb, yb, xa, ya, xc, yc)
        t2 = (xa - xb) * (xa - xb) + (ya - yb) * (ya - yb)

        '平行或いは共線
        If Math.Abs(t2) < 1 * 10 ^ -10 Then
            ' Reached only when A and B coincide, since t2 is the squared length of AB.
            funCal_asi = -1
            Exit Function
        End If

        'オフセット交点を計算
        t1 = h / t2
        xk = xa * (1 - t1) + t1 * xb
        yk = ya * (1 - t1) + t1 * yb

        'Cが線上の場合
        If t1 <= 1 And t1 >= 0 Then
            funCal_asi = 0
        Else
            funCal_asi = 1
        End If


    End Function

    '------------------------------------------------------------------------------------------------------------
    '線に対する平行線を出す関数
    'X,Y座標を定義：ver 1.0　1999/09/11
    Function funCal_vrt(ByVal xa As Double, ByVal ya As Double, ByVal xb As Double, ByVal yb As Double, ByVal rl As Double, ByRef xk As Double, ByRef yk As Double) As Integer
        Dim t1, t2 As Double

        ' Simplified, the output is B + (rl/|AB|)·(ya-yb, xb-xa), which is B moved by rl along AB
        ' rotated 90° counter-clockwise. For A(0,0) B(2,0) rl=1 it gives (2,1); a negative rl goes
        ' to the other side.
        t2 = Math.Sqrt((xa - xb) * (xa - xb) + (ya - yb) * (ya - yb))
        '単位ベクトル
        If Math.Abs(t2) < 1 * 10 ^ -10 Then
            funCal_vrt = -1
        Else
            t1 = rl / t2

            '新しい線分座標
            xk = xb * (1 - t1) + t1 * (xb - yb + ya)
            yk = yb * (1 - t1) + t1 * (yb - xa + xb)

            funCal_vrt = 0
        End If

    End Function
    '------------------------------------------------------------------------------------------------------------
    '線に対する平行線を出す関数
    'X,Y座標を定義：ver 1.0　1999/09/11
    Function funCal_hrz(ByVal xa As Double, ByVal ya As Double, ByVal xb As Double, ByVal yb As Double, ByVal rl As Double, ByRef xk As Double, ByRef yk As Double) As Integer
        Dim t1, t2 As Double

        t2 = Math.Sqrt((xa - xb) * (xa - xb) + (ya - yb) * (ya - yb))
        '単位ベクトル
        If Math.Abs(t2) < 1 * 10 ^ -10 Then
            funCal_hrz = -1
        Else
            ' This is the parameter along AB for distance |AB| + rl from A, so the output lies on
            ' the line rl beyond B. For A(0,0) B(3,4) rl=5: t1 = 2, giving (6,8).
            t1 = (t2 + rl) / t2

            '新しい線分座標
            xk = xa * (1 - t1) + t1 * xb
            yk = ya * (1 - t1) + t1 * yb

            funCal_hrz = 0
        End If


    End Function

    '------------------------------------------------------------------------------------------------------------
    '外積の計算(++)
    'X,Y座標を定義：ver 1.0　1999/09/11
    Function funCal_vec2(ByVal xa As Double, ByVal ya As Double, ByVal xb As Double, ByVal yb As Double, ByVal xc As Double, ByVal yc As Double, ByVal xd As Double, ByVal yd As Double) As Double
        ' 2D cross product of vector AB with vector CD; it is positive when CD turns
        ' counter-clockwise from AB and zero when they are parallel.
        funCal_vec2 = (xb - xa) * (yd - yc) - (yb - ya) * (xd - xc)
    End Function

    '------------------------------------------------------------------------------------------------------------
    '内積の計算(++)
    'X,Y座標を定義：ver 1.0　1999/09/11
    Function funCal_vec1(ByVal xa As Double, ByVal ya As Double, ByVal xb As Double, ByVal yb As Double, ByVal xc As Double, ByVal yc As Double, ByVal xd As Double, ByVal yd As Double) As Double
        ' Dot product of vector AB with vector CD.
        funCal_vec1 = (xb - xa) * (xd - xc) + (yb - ya) * (yd - yc)
    End Function

    '------------------------------------------------------------------------------------------------------------
    '点と線の距離を求める
    'X,Y座標を定義：ver 1.0　1999/09/11
    Function funCal_vec3(ByVal xa As Double, ByVal ya As Double, ByVal xb As Double, ByVal yb As Double, ByVal xc As Double, ByVal yc As Double) As Double
        ' Signed distance from C to line AB. It is positive when C lies left of the direction A→B;
        ' for A(0,0) B(1,0), C(0,2) gives 2 and C(0,-2) gives -2.
        Dim t1 As Double = Math.Sqrt((xb - xa) * (xb - xa) + (yb - ya) * (yb - ya))

        If t1 < 1 * 10 ^ -10 Then
            ' When A and B coincide, there is no line, so the unsigned distance from A to C is
            ' returned instead.
            funCal_vec3 = Math.Sqrt((xc - xa) * (xc - xa) + (yc - ya) * (yc - ya))
        Else
            funCal_vec3 = funCal_vec2(xa, ya, xb, yb, xa, ya, xc, yc) / t1
        End If

    End Function

    '------------------------------------------------------------------------------------------------------------
    '座標変換(自座標→親座標)
    'X,Y座標を定義：ver 1.0　1999/09/11
    Function funCal_cvt(ByVal mx As Double, ByVal my As Double, ByVal zx As Double, ByVal zy As Double, ByVal cs As Double, ByVal sn As Double, ByVal scl As Double, ByVal kx As Double, ByVal ky As Double, ByRef ax As Double, ByRef ay As Double) As Integer
        ' Maps a point by subtracting the origin (zx, zy), rotating by the supplied cosine and
        ' sine, scaling, then adding (kx, ky). For (2,1) with origin (1,1), cs=0, sn=1, scl=2 and
        ' offset (10,0), the result is (10,2). mx and my are ByVal, so overwriting them does not
        ' touch the caller.
        Dim t1, t2 As Double

        '平滑座標系に変換
        t1 = (mx - zx)
        t2 = (my - zy)

        '自座標系の座標を親座標系の座標に変換
        mx = t1 * cs - t2 * sn
        my = t1 * sn + t2 * cs

        '原点補正
        ax = kx + mx * scl
        ay = ky + my * scl

        funCal_cvt = 0

    End Function

    '****************************************************************************
    '* NAME                                                                     *
    '*              funCal_lsoto - LineSEC_Outside_Trim                         *
    '*                                                                          *
    '* SYNOPSIS                                                                 *
    '*                                                                          *
    '*                                                                          *
    '*                                                                          *
    '*                                                                          *
    '****************************************************************************
    Function funCal_lsoto(ByRef sx As Double, ByRef sy As Double, ByRef ex As Double, ByRef ey As Double, ByVal xmin As Double, ByVal ymin As Double, ByVal xmax As Double, ByVal ymax As Double) As Integer
        ' Array must be Dim or ReDim all values

        Dim rsx(4), rsy(4) As Double
        ' rsx and rsy have five slots (0 to 4), which is room for one crossing per rectangle edge.
        Dim snx, sny, enx, eny As Integer
        Dim s_out, e_out As Integer
        Dim i As Integer
        Dim cnt As Integer
        Dim t1, t2 As Double

        '   s_out = 0 内部 s_out = 1 外部
        '   e_out = 0 内部 e_out = 1 外部
        s_out = 0
        ' A point lying exactly on the boundary counts as inside, because every comparison is
        ' strict.
        e_out = 0
        cnt = 0
        '外部点の検索
        If sx > xmax Then s_out = 1
        If sx < xmin Then s_out = 1
        If sy > ymax Then s_out = 1
        If sy < ymin Then s_out = 1

        If ex > xmax Then e_out = 1
        If ex < xmin Then e_out = 1
        If ey > ymax Then e_out = 1
        If ey < ymin Then e_out = 1

        ' The edges are tried in order left, top, right, bottom, and each crossing is written
        ' straight into slot cnt. A crossing is counted only when funCal_ktn returns 0 and
        ' funCal_newpt rejects a repeat from a corner hit; an uncounted value is overwritten by
        ' the next edge.
        If s_out = 1 Or e_out = 1 Then

            '   左側
            If funCal_ktn(sx, sy, ex, ey, xmin, ymin, xmin, ymax, rsx(cnt), rsy(cnt)) = 0 Then cnt = cnt + funCal_newpt(rsx, rsy, cnt)

            If funCal_ktn(sx, sy, ex, ey, xmin, ymax, xmax, ymax, rsx(cnt), rsy(cnt)) = 0 Then cnt = cnt + funCal_newpt(rsx, rsy, cnt)

            If funCal_ktn(sx, sy, ex, ey, xmax, ymax, xmax, ymin, rsx(cnt), rsy(cnt)) = 0 Then cnt = cnt + funCal_newpt(rsx, rsy, cnt)

            If funCal_ktn(sx, sy, ex, ey, xmax, ymin, xmin, ymin, rsx(cnt), rsy(cnt)) = 0 Then cnt = cnt + funCal_newpt(rsx, rsy, cnt)
            '二交点があるか診断
            If cnt = 0 Then
                ' Returns 1 when an endpoint is outside but no edge crossing was counted; the
                ' endpoints are left unchanged.
                funCal_lsoto = 1
                Exit Function
            End If

            ' With two crossings, the first one found in edge order becomes the start. For
            ' rectangle (0,0)-(10,10) and segment (-5,5)→(5,5), only the left edge counts, at
            ' (0,5), so cnt = 1 and the start moves there.
            If cnt = 2 Then
                sx = rsx(0)
                ex = rsx(1)
                sy = rsy(0)
                ey = rsy(1)
            ElseIf cnt = 1 And s_out = 1 Then
                sx = rsx(0)
                sy = rsy(0)
            ElseIf cnt = 1 And e_out = 1 Then
                ex = rsx(0)
                ey = rsy(0)
            End If
        End If

        ' Also returned when both endpoints were already inside, in which case nothing is changed.
        funCal_lsoto = 0
    End Function

    ' Returns 1 if the point at index cnt differs from all earlier points, else 0.
    Private Function funCal_newpt(ByVal rsx() As Double, ByVal rsy() As Double, ByVal cnt As Integer) As Integer
        Dim j As Integer
        For j = 0 To cnt - 1
            ' Each axis is compared with a 1e-10 tolerance.
            If Math.Abs(rsx(j) - rsx(cnt)) < 1 * 10 ^ -10 And Math.Abs(rsy(j) - rsy(cnt)) < 1 * 10 ^ -10 Then Return 0
        Next
        Return 1
    End Function

    Function erf(ByVal z As Double) As Double
        ' Integrates exp(-t²) from 0 to z with Simpson's rule and scales by 2/√π.
        Dim sum As Double = 0.0
        Dim i As Integer
        Dim dev, n, tmp1, tmp2, tmp3, val As Double

        val = 0

        n = Marume.rnd455(Math.Abs(z) * 100, 0, 0)
        ' Simpson's rule needs an even number of intervals, so an odd count is raised by one. For
        ' example, if n comes out as 5, it becomes 6 and gives three panels of two steps each.
        If Int(n) Mod 2 = 1 Then
            n = n + 1
        End If
        dev = z / n

        ' If n is 0, dev is 0/0, but the loop bound is -1, so the body never runs and 0 is
        ' returned. A negative z gives a negative dev and hence a negative result.
        For i = 0 To n / 2 - 1
            tmp1 = Math.Exp(-sum * sum)
            sum = sum + dev
            tmp2 = Math.Exp(-sum * sum)
            sum = sum + dev
            tmp3 = Math.Exp(-sum * sum)
            val = val + (tmp1 + 4 * tmp2 + tmp3) * dev / 3
        Next

        val = val * 2 / Math.Sqrt(Math.PI)
        erf = val

    End Function

    '****************************************************************************
    '* NAME                                                                     *
    '*              funAtn2 - $B%"!<%/%?%s%8%'%s%H(B                              *
    '*                                                                          *
    '* SYNOPSIS                                                                 *
    '*              sin,cos$B$+$i(BTan$B$N5U4X?t$r7W;;$9$k!%(B                      *
    '*                                                                          *
    '* DESCRIPTION                                                              *
    '*                                                                          *
    '* 1.$BJ,Fb$NBg$-$$J}$GHf$r$H$j!$(Battan $B$r7W;;$9$k!%(B                         *
    '* 2.$B7k2L$r70:Q$N4]$a$r9T$$!$(B1$B2s$N;k9T$GI,$:(Ba$B$,Ar8B$K<}B+$9$k$h$&$K$9$k!%(B  *
    '* 3.$B%;%s%9$rJQ$($k$?$a!$4pK\$H$J$m$&!\$7$M3Q$r;s=P$7$F5"$9!%(B              *
    '*                                                                          *
    '* RETURN VALUES                                                            *
    '*              Range        -pi~pi                                         *
    '*                                                                          *
    '**************************************************************************************
    Function funAtn2(ByVal x As Double, ByVal y As Double) As Double
        Dim ans As Double

        ' Both components within 0.001 of zero are rejected with a message box and the value -100,
        ' which lies outside the normal range.
        If Math.Abs(x) <= 0.001 And Math.Abs(y) <= 0.001 Then

            MsgBox("in Function funAtn2 データが不正か座標が近すぎます", MsgBoxStyle.Exclamation)

            funAtn2 = -100.0
            Exit Function
        End If
        '***********  |x|>=|y| $B$N>l9g(B  ***********
        If Math.Abs(x) >= Math.Abs(y) Then
            ' The smaller-over-larger ratio keeps the argument of Atan within [-1, 1]. For x = -1,
            ' y = 1: Atan(-1) = -π/4, and because x < 0 it is shifted to 3π/4.
            ans = Math.Atan(y / x)
            If x < 0 Then
                If ans <= 0 Then
                    ans = 3.14159265358979 + ans
                Else
                    ans = ans - 3.14159265358979
                End If
            End If
            '********  |x|<|y| $B$N>l9g(B ****************
        Else
            ' For |y| > |x|, the angle is π/2 - Atan(x/y), then shifted by π when y < 0. For x =
            ' 1, y = -2: π/2 + 0.4636 = 2.034, minus π gives -1.107.
            ans = Math.Atan(x / y)
            ans = 3.14159265358979 / 2 - ans
            If y < 0 Then
                If ans <= 0 Then
                    ans = 3.14159265358979 + ans
                Else
                    ans = ans - 3.14159265358979
                End If
            End If
        End If
        funAtn2 = ans
    End Function

    '*****************************************************
    '* ((As))$B$@$i$A2~D;@-?S?t(B
    '*

    Function Set_As(ByVal kei As Integer) As Double

        ' Fixed lookup on the listed keys only; any other key gives 0.
        If kei = 13 Then
            Set_As = 1.267
        ElseIf kei = 16 Then
            Set_As = 1.986
        ElseIf kei = 19 Then
            Set_As = 2.865
        ElseIf kei = 22 Then
            Set_As = 3.871
        ElseIf kei = 25 Then
            Set_As = 5.067
        ElseIf kei = 29 Then
            Set_As = 6.424
        ElseIf kei = 32 Then
            Set_As = 7.942
        ElseIf kei = 35 Then
            Set_As = 9.566
        ElseIf kei = 38 Then
            Set_As = 11.401
        ElseIf kei = 41 Then
            Set_As = 13.396
        Else
            Set_As = 0.0

        End If

    End Function

End Module
