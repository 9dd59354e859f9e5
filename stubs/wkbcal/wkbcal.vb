' Plain stand-in for the outside calculation program wkbcal.exe.
' CAL_FLG で計算の種類を選ぶ。1 = 固有周期: ELTENIA_WIN.CAL → DrtKH.dat
' いつも WKB_FLG (0 = 完了, 1 = 中断) と kui_elm (杭列, 区間長・肉厚・補強材の異常) を書き直す
Module wkbcal
    ReadOnly SJ As Encoding = Encoding.GetEncoding("Shift-JIS")
    Const E As Double = 200000000.0             ' 鋼材のヤング係数 (kN/m2)
    Const G As Double = 9.80665                 ' 重力加速度 (m/s2)

    Function Main() As Integer
        Dim flg As Integer = 1
        Dim elm() As Integer = {0, 0, 0, 0}
        Try
            Dim c() As String = File.ReadAllLines("ELTENIA_WIN.CAL", SJ)
            Select Case CInt(Val(File.ReadAllLines("CAL_FLG", SJ)(0)))
                Case 1 : flg = Cal_Period(c, elm)
            End Select
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            flg = 1
        End Try
        File.WriteAllText("kui_elm", String.Join(vbCrLf, elm) & vbCrLf, SJ)
        File.WriteAllText("WKB_FLG", flg & vbCrLf, SJ)
        Return flg
    End Function

    ' 固有周期 T = 2π√(W/(gK))
    '   W: 上部工の断面積 × 単位体積重量 × 杭縦断方向間隔 (kN)
    '   K: 各杭列の杭頭固定の水平ばね 12EIβ³/((1+βh)³+2) の和 (kN/m), β = (kh·D/(4EI))^¼ (Chang)
    Function Cal_Period(ByVal c() As String, ByVal elm() As Integer) As Integer
        Dim kn As Integer = Num(c, "$杭本数")(0)
        Dim kei As Integer = Val(Mid(c(At(c, "$構造形式")(0)), 17, 8))
        Dim lv1 As Double = Num(c, "$上部工下端")(0)
        Dim sg = Num(c, "$杭　径"), ta = Num(c, "$杭厚さ１"), sb = Num(c, "$杭　長"), sc = Num(c, "$埋込長")
        Dim hH = Num(c, "$高さ（H鋼）"), hB = Num(c, "$幅（H鋼）"), t1 = Num(c, "$ウェブ（H鋼）"), t2 = Num(c, "$フランジ（H鋼）")
        Dim soil = At(c, "$ 標高,")                ' 杭列ごとの土層の見出し (次の行が最上層)

        Dim K, D0, h0 As Double
        For j As Integer = 0 To kn - 1
            Dim D, I As Double
            elm(0) = j
            If sb(j) - sc(j) <= 0 Then elm(1) = 1 : Return 1                    ' 区間長が 0 以下
            If kei = 0 Then                                                     ' 鋼管 (mm → m)
                If ta(j) <= 0 Or 2 * ta(j) >= sg(j) Then elm(2) = 1 : Return 1  ' 肉厚
                D = sg(j) / 1000
                I = Math.PI / 64 * (D ^ 4 - (D - 2 * ta(j) / 1000) ^ 4)
            Else                                                                ' Ｈ形鋼 (強軸)
                If t1(j) <= 0 Or t2(j) <= 0 Or t1(j) >= hB(j) Or 2 * t2(j) >= hH(j) Then elm(2) = 1 : Return 1
                D = hB(j) / 1000
                I = (D * (hH(j) / 1000) ^ 3 - (D - t1(j) / 1000) * ((hH(j) - 2 * t2(j)) / 1000) ^ 3) / 12
            End If
            ' 最上層: 標高, Ｃ0, Ksw (1: kh, 5: E0), N 値, kh or E0
            Dim r As String = c(soil(j) + 1)
            Dim kh As Double = Val(Mid(r, 47, 16))
            Select Case Val(Mid(r, 35, 4))
                Case 1
                Case 5 : kh = kh / 0.3                                          ' kh = E0/0.3
                Case Else                                                       ' kh = 0.15N (kgf/cm3), 粘性土は N = qu/12.5 = 2C0/12.5
                    kh = 0.15 * 9806.65 * Math.Max(Val(Mid(r, 39, 8)), 2 * Val(Mid(r, 11, 10)) / 12.5)
            End Select
            Dim h As Double = lv1 - Val(Mid(r, 1, 10))                          ' 杭頭から地表面まで
            Dim b As Double = (kh * D / (4 * E * I)) ^ 0.25
            K += 12 * E * I * b ^ 3 / ((1 + b * h) ^ 3 + 2)
            If j = 0 Then D0 = D : h0 = h
        Next
        elm(0) = 0

        ' 上部工: 構成点 (x, y) の多角形の面積
        Dim p As Integer = Array.IndexOf(c, "$上部工"), np As Integer = Val(c(p + 1)), A As Double
        For i As Integer = 1 To np
            Dim a1 As String = c(p + 1 + i), a2 As String = c(p + 1 + i Mod np + 1)
            A += Val(Mid(a1, 1, 8)) * Val(Mid(a2, 9, 8)) - Val(Mid(a2, 1, 8)) * Val(Mid(a1, 9, 8))
        Next
        Dim knk As Double = Num(c, "$杭縦断方向間隔")(0)
        If knk <= 0 Then knk = D0                                               ' 鋼管矢板 1 列: 杭 1 本の幅
        Dim W As Double = Math.Abs(A) / 2 * Val(Mid(c(Array.IndexOf(c, "$上部工単位体積重量") + 1), 1, 8)) * knk
        If W <= 0 Or K <= 0 Then Return 1
        Dim T As Double = 2 * Math.PI * Math.Sqrt(W / (G * K))

        ' DrtKH.dat: ケース数, ケースごとに「W/K, 杭頭高さ ,名称,,,側(1:港外 2:港内)」と「K, W, T」
        Using o As New StreamWriter("DrtKH.dat", False, SJ)
            o.WriteLine(If(kn = 1, 1, 2))
            For i As Integer = 1 To If(kn = 1, 1, 2)
                o.WriteLine(F(W / K, "0.00000000") & F(h0, "0.000") & ",地震時,,," & i)
                o.WriteLine(F(K, "0.000") & F(W, "0.000") & F(T, "0.000"))
            Next
        End Using
        Return 0
    End Function

    ' 見出し label を含む行の行番号
    Function At(ByVal c() As String, ByVal label As String) As List(Of Integer)
        Dim r As New List(Of Integer)
        For i As Integer = 0 To c.Length - 1
            If c(i).Contains(label) Then r.Add(i)
        Next
        Return r
    End Function

    ' 見出し label を含む各行の先頭 8 桁の値
    Function Num(ByVal c() As String, ByVal label As String) As List(Of Double)
        Return At(c, label).ConvertAll(Function(i) Val(Mid(c(i), 1, 8)))
    End Function

    Function F(ByVal x As Double, ByVal fmt As String) As String
        Return x.ToString(fmt, CultureInfo.InvariantCulture).PadLeft(15)
    End Function
End Module
