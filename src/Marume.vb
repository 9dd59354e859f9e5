''' <summary>
''' Rounds a Double to kt decimal places by scaling by 10^kt, applying Fix to the absolute value and
''' restoring the sign. rnd455 rounds half up, or to even when Keta is 1; MrmDW truncates toward
''' zero. Both first add about 10^-(14 - digits) so that binary error cannot drop a value just below
''' an integer.
''' </summary>
Module Marume
    Public Function rnd455(ByVal Value As Double, ByVal kt As Double, Optional ByVal Keta As Integer = 0) As Double
        Dim i As Integer        '符号フラグ
        Dim c As Double
        Dim Zahi As Double

        If Value = 0 Then Return Value
        i = 0
        If Value < 0 Then
            i = 1
            Value = -Value
        End If
        c = 10 ^ kt
        Value = Value * c

        If Keta = 1 Then
            Zahi = Value - Fix(Value)
            ' A fraction within 0.0001 of one half counts as a tie. For example, rnd455(2.345, 2,
            ' 1) scales to 234.5, and 234 is even, so the result is 2.34.
            If Zahi > 0.4999 And Zahi < 0.5001 Then
                If Fix(Value) Mod 2 = 0 Then
                    Value = Fix(Value)
                Else
                    Value = Fix(Value) + 1
                End If
            Else
                ' For 234.5, Int(Log10) is 2, so the offset is 1e-12, and Fix returns 235.
                Value = Value + 0.5 + 1 / (10 ^ (14 - Int(Log10(Value))))
                Value = Fix(Value)
            End If
        Else
            Value = Value + 0.5 + 1 / (10 ^ (14 - Int(Log10(Value))))
            Value = Fix(Value)
        End If

        Value = Value / c

        ' //絶対値から戻す
        If i = 1 Then
            Value = -Value
        End If

        Return Value

    End Function

    Public Function Log10(ByVal x As Double)
        Log10 = Math.Log(x) / Math.Log(10)
    End Function

    Public Function MrmDW(ByVal Value As Double, ByVal kt As Double) As Double
        Dim i As Integer        '符号フラグ
        Dim c As Double

        If Value = 0 Then Return Value
        i = 0
        If Value < 0 Then
            i = 1
            Value = -Value
        End If
        c = 10 ^ kt
        Value = Value * c

        ' Adding no 0.5 here makes this a truncation.
        Value = Value + 1 / (10 ^ (14 - Int(Log10(Value))))
        Value = Fix(Value)

        Value = Value / c

        ' //絶対値から戻す
        If i = 1 Then
            Value = -Value
        End If

        Return Value

    End Function

End Module
