' Plain stand-in for the outside calculation program ERES_pir.exe (acceleration response spectrum).
' 入力 wave.dat: 1 行目 = 時間間隔, 減衰定数, 倍率 (各 11 桁), 2 行目以降 = 1 行 1 個の加速度
' 出力 spc.dat : 点数 (11 桁), 以降 周期[s] と 最大絶対加速度[gal] (各 11 桁)
Module ERES_pir
    Const NT As Integer = 100                   ' 周期の点数 (0.02～10 s を対数等分)

    Function Main() As Integer
        Dim SJ As Encoding = Encoding.GetEncoding("Shift-JIS")
        File.Delete("spc.dat")                  ' 失敗時に前回の結果を読ませない
        Dim ln() As String = File.ReadAllLines("wave.dat", SJ)
        Dim dt As Double = Val(Mid(ln(0), 1, 11)), h As Double = Val(Mid(ln(0), 12, 11)), s As Double = Val(Mid(ln(0), 23, 11))
        ' 各行の最後の値を加速度とする（「値」だけの行も「時刻 値」の行も読める）
        Dim ag As New List(Of Double)
        For i As Integer = 1 To ln.Length - 1
            Dim tk() As String = ln(i).Split(New Char() {" "c, ","c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If tk.Length > 0 Then ag.Add(s * Val(tk(tk.Length - 1)))
        Next
        If dt <= 0 Or h < 0 Or s <= 0 Or ag.Count < 2 Then
            Console.Error.WriteLine("wave.dat: 時間間隔・減衰定数・波形が正しくありません")
            Return 1
        End If
        Using w As New StreamWriter("spc.dat", False, SJ)
            w.WriteLine(NT.ToString().PadLeft(11))
            For k As Integer = 0 To NT - 1
                Dim T As Double = 0.02 * 500 ^ (k / (NT - 1))
                w.WriteLine(F(T) & F(Math.Max(Sa(ag, dt, h, T), 0.001)))
            Next
        End Using
        Return 0
    End Function

    ' 周期 T, 減衰定数 h の 1 質点系を静止から解き (Newmark 平均加速度法), 絶対加速度の最大値を返す
    '   u'' + 2hω u' + ω² u = -ag,  絶対加速度 = u'' + ag = -(2hω u' + ω² u)
    Function Sa(ByVal ag As List(Of Double), ByVal dt As Double, ByVal h As Double, ByVal T As Double) As Double
        Dim wn As Double = 2 * Math.PI / T
        Dim kk As Double = wn * wn + 4 * h * wn / dt + 4 / (dt * dt)
        Dim u, v, a, mx As Double
        a = -ag(0)
        For i As Integer = 1 To ag.Count - 1
            Dim u1 As Double = (-ag(i) + 4 * u / (dt * dt) + 4 * v / dt + a + 2 * h * wn * (2 * u / dt + v)) / kk
            Dim v1 As Double = 2 * (u1 - u) / dt - v
            a = 4 * (u1 - u) / (dt * dt) - 4 * v / dt - a
            u = u1 : v = v1
            mx = Math.Max(mx, Math.Abs(2 * h * wn * v + wn * wn * u))
        Next
        Return mx
    End Function

    Function F(ByVal x As Double) As String
        Return x.ToString("0.000", CultureInfo.InvariantCulture).PadLeft(11)
    End Function
End Module
