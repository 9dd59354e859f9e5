' Rescales the values held in the shared Eltenia structure by gravitational factors. It also
' rebuilds two level-indexed step tables into Eltenia.Fsk2, and loads the BK, KK and MK arrays
' from a fixed-width Shift-JIS text file. None of the routines returns a result; each reads and
' writes Eltenia directly, so the caller decides the order in which they run. F_WriteLine is a
' small helper that writes a line and keeps a running count of lines written.
Option Strict Off
Option Explicit On

Imports System.IO
Imports VB = Microsoft.VisualBasic
Imports System.Text

Partial Module FILE_IO

    ''' <summary>
    ''' Writes wk as one line and increments p by reference, so the caller's counter tracks lines
    ''' written to Sr; p = 5 before the call leaves p = 6 after it.
    ''' </summary>
    Public Sub F_WriteLine(ByVal Sr As StreamWriter, ByVal wk As String, ByRef p As Integer)
        Sr.WriteLine(wk)
        p = p + 1
    End Sub

    ''' <summary>
    ''' Multiplies the loaded values in place by 9.8, 9.81 or 9.80665, passes each product through
    ''' rnd455 with the arguments shown, then sets DATA_VER. Each call rescales the current values
    ''' again, so it must run only once per loaded data set; this method does not check DATA_VER
    ''' before converting.
    ''' </summary>
    Public Sub SI_Conv()
        Dim i, j, k As Integer

        ' These values are divided by 100 before scaling; for example 200 becomes 200 / 100 * 9.8
        ' = 19.6 before rnd455.
        Eltenia.ckd.kkd(0) = rnd455(Eltenia.ckd.kkd(0) / 100 * 9.8, 0, 0)
        Eltenia.ckd.kkd(1) = rnd455(Eltenia.ckd.kkd(1) / 100 * 9.8, 0, 0)

        Eltenia.jbk.gm(0) = rnd455(Eltenia.jbk.gm(0) * 9.81, 1, 0)
        Eltenia.jbk.gm(1) = rnd455(Eltenia.jbk.gm(1) * 9.81, 1, 0)
        Eltenia.cwl.gm(0) = rnd455(Eltenia.cwl.gm(0) * 9.81, 1, 0)
        Eltenia.cwl.gm(1) = rnd455(Eltenia.cwl.gm(1) * 9.81, 1, 0)
        Eltenia.kjk.ork = rnd455(Eltenia.kjk.ork / 100 * 9.8, 0, 0)

        ' Only index 0 is scaled by 10; index 1 is then overwritten with the scaled index-0 value,
        ' so whatever index 1 held before is discarded.
        Eltenia.cwl.pit(0) = Eltenia.cwl.pit(0) * 10
        Eltenia.cwl.kab(0) = Eltenia.cwl.kab(0) * 10
        Eltenia.cwl.pit(1) = Eltenia.cwl.pit(0)
        Eltenia.cwl.kab(1) = Eltenia.cwl.kab(0)

        ' nk_qu(1) is likewise replaced by the converted nk_qu(0) rather than being converted on
        ' its own.
        Eltenia.kuk.nk_qu(0) = rnd455(Eltenia.kuk.nk_qu(0) * 9.80665, 0.001, 0)
        Eltenia.kuk.nk_qu(1) = Eltenia.kuk.nk_qu(0)

        ' Only jib(0) is converted, over its first ns entries; jib(1) is left as it is. kh and ee
        ' get extra factors of 1000 and 10 on top of 9.8.
        For i = 0 To Eltenia.jib(0).ns - 1
            Eltenia.jib(0).c0(i) = rnd455(Eltenia.jib(0).c0(i) * 9.80665, 3, 0)
            Eltenia.jib(0).kk(i) = rnd455(Eltenia.jib(0).kk(i) * 9.80665, 3, 0)
            Eltenia.jib(0).kh(i) = rnd455(Eltenia.jib(0).kh(i) * 1000.0# * 9.8, 1, 0)
            Eltenia.jib(0).ee(i) = rnd455(Eltenia.jib(0).ee(i) * 10.0# * 9.8, 1, 0)
        Next

        ' Covers gai(0) and gai(1) over the full 4 x 2 vv and hh grids, 16 values per array.
        For j = 0 To 1
            For k = 0 To 3
                For i = 0 To 1
                    Eltenia.gai(j).vv(k, i) = rnd455(Eltenia.gai(j).vv(k, i) * 9.80665, 3, 0)
                    Eltenia.gai(j).hh(k, i) = rnd455(Eltenia.gai(j).hh(k, i) * 9.80665, 3, 0)
                Next
            Next
        Next

        DATA_VER = 2110
    End Sub

    ''' <summary>
    ''' For each of the two sides k, builds a descending list of break levels with one value per
    ''' band, cuts it at kjk.lv(1), and stores the result in Eltenia.Fsk2(1, k). A level inside a
    ''' band takes the value of the band's upper break. A level equal to a break, within 0.0001,
    ''' takes that break's value. The last break's band extends down to -999.
    ''' </summary>
    Public Sub FskDt_Conv()
        Dim i, j, k As Integer
        Dim FskWk1(1) As Fushoku_New
        ' FskWk2 is shared by both passes: np and StLv(0) are reset in each pass, and its arrays
        ' are cloned into Fsk2, so the second pass does not alter the first stored table.
        Dim FskWk2 As New Fushoku_New
        FskWk2.Init()

        For k = 0 To 1
            FskWk1(k).Init()
            ' The break levels descend: 999 at the top, then kjk.wtl(1), then one below
            ' kjk.wtl(2), then jib(k).hh(0).
            FskWk1(k).StLv(0) = 999
            FskWk1(k).Dval(0) = Eltenia.fsk.fsk(0)
            FskWk1(k).StLv(1) = Eltenia.kjk.wtl(1)
            FskWk1(k).Dval(1) = Eltenia.fsk.fsk(1)
            FskWk1(k).StLv(2) = Eltenia.kjk.wtl(2) - 1
            FskWk1(k).Dval(2) = Eltenia.fsk.fsk(2)
            ' With bgh = 0 there is no band below hh(0), so hh(0) takes fsk(4) directly and fsk(3)
            ' is not used. Otherwise hh(0) takes fsk(3), and a fifth break bgh below it takes
            ' fsk(4).
            If Eltenia.fsk.bgh = 0 Then
                FskWk1(k).StLv(3) = Eltenia.jib(k).hh(0)
                FskWk1(k).Dval(3) = Eltenia.fsk.fsk(4)
                FskWk1(k).np = 4
            Else
                FskWk1(k).StLv(3) = Eltenia.jib(k).hh(0)
                FskWk1(k).Dval(3) = Eltenia.fsk.fsk(3)
                FskWk1(k).StLv(4) = Eltenia.jib(k).hh(0) - Eltenia.fsk.bgh
                FskWk1(k).Dval(4) = Eltenia.fsk.fsk(4)
                FskWk1(k).np = 5
            End If

            ' The cut table starts at lv(1) and keeps only breaks strictly below it. Example:
            ' breaks 999, 10, 5, 2 with lv(1) = 7 give levels 7, 5, 2 and np = 3.
            FskWk2.StLv(0) = Eltenia.kjk.lv(1)
            FskWk2.np = 1
            For i = 0 To FskWk1(k).np - 1
                If Eltenia.kjk.lv(1) > FskWk1(k).StLv(i) Then
                    FskWk2.StLv(FskWk2.np) = FskWk1(k).StLv(i)
                    FskWk2.np = FskWk2.np + 1
                End If
            Next

            ' Continuing the example with band values a, b, c, d: 7 lies between 10 and 5, so it
            ' takes b; 5 matches exactly and takes c; 2 matches and takes d. An exact match never
            ' also passes the strict band test, so each level receives a single value.
            For i = 0 To FskWk2.np - 1
                For j = 0 To FskWk1(k).np - 1
                    Dim x As Double = FskWk1(k).StLv(j)
                    Dim xx As Double

                    If j = FskWk1(k).np - 1 Then
                        xx = -999
                    Else
                        xx = FskWk1(k).StLv(j + 1)
                    End If

                    If Math.Abs(x - FskWk2.StLv(i)) < 0.0001 Then
                        FskWk2.Dval(i) = FskWk1(k).Dval(j)
                    End If

                    If x > FskWk2.StLv(i) And FskWk2.StLv(i) > xx Then
                        FskWk2.Dval(i) = FskWk1(k).Dval(j)
                    End If
                Next
            Next
            ' With csw = 2, the first side instead gets a table starting at lv(1) and lv(2) that
            ' keeps only breaks below lv(2). The FskWk2 table computed above for k = 0 is then not
            ' stored.
            If k = 0 And Eltenia.fsk.csw = 2 Then
                Dim fskKen As New Fushoku_New
                fskKen.Init()
                fskKen.StLv(0) = Eltenia.kjk.lv(1)
                fskKen.StLv(1) = Eltenia.kjk.lv(2)
                fskKen.np = 2
                For i = 0 To FskWk1(k).np - 1
                    If Eltenia.kjk.lv(2) > FskWk1(k).StLv(i) Then
                        fskKen.StLv(fskKen.np) = FskWk1(k).StLv(i)
                        fskKen.np = fskKen.np + 1
                    End If
                Next
                For i = 0 To fskKen.np - 1
                    For j = 0 To FskWk1(k).np - 1
                        Dim x As Double = FskWk1(k).StLv(j)
                        Dim xx As Double

                        If j = FskWk1(k).np - 1 Then
                            xx = -999
                        Else
                            xx = FskWk1(k).StLv(j + 1)
                        End If
                        ' Levels above lv(2), such as lv(1) when it is higher, get 0. Example:
                        ' breaks 999, 10, 5, 2 with lv(1) = 7 and lv(2) = 4 give levels 7, 4, 2
                        ' with values 0, c, d.
                        If fskKen.StLv(i) > Eltenia.kjk.lv(2) Then
                            fskKen.Dval(i) = 0
                        ElseIf Math.Abs(x - fskKen.StLv(i)) < 0.0001 Then
                            fskKen.Dval(i) = FskWk1(k).Dval(j)
                        ElseIf x > fskKen.StLv(i) And fskKen.StLv(i) > xx Then
                            fskKen.Dval(i) = FskWk1(k).Dval(j)
                        End If
                    Next
                Next
                ' Only first index 1 of Fsk2 is written here.
                Eltenia.Fsk2(1, k).np = fskKen.np
                Eltenia.Fsk2(1, k).StLv = fskKen.StLv.Clone
                Eltenia.Fsk2(1, k).Dval = fskKen.Dval.Clone
                Eltenia.Fsk2(1, k).Bsyk = fskKen.Bsyk.Clone
            Else
                Eltenia.Fsk2(1, k).np = FskWk2.np
                Eltenia.Fsk2(1, k).StLv = FskWk2.StLv.Clone
                Eltenia.Fsk2(1, k).Dval = FskWk2.Dval.Clone
                Eltenia.Fsk2(1, k).Bsyk = FskWk2.Bsyk.Clone
            End If
        Next


    End Sub


    ''' <summary>
    ''' Reads the file strictly in order into Eltenia.BK, KK and MK. When sw = 0, every count line
    ''' and every record is preceded by one extra line that is read and discarded. Any other sw
    ''' value expects those lines to be absent, so sw must match the file's layout or every later
    ''' field is shifted.
    ''' </summary>
    Public Sub Read_B_KS_Data(ByVal StrFileName As String, ByVal sw As Integer)
        Dim i, j, k, nClc, ncol As Integer
        Dim field_str As String
        ' Any error ends the read and is passed to the caller. Values read before the error stay in Eltenia, and the rest
        ' keep their old contents.
        Try
            Using oSr As New StreamReader(StrFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' There are three BK blocks. Each starts with a group count, each group starts
                ' with an entry count, and each entry spans 13 lines. A count of zero or less
                ' reads no entries.
                For k = 0 To 2
                    If sw = 0 Then
                        field_str = oSr.ReadLine
                    End If
                    field_str = oSr.ReadLine
                    ' Fields are 10 characters wide and parsed with Val, which gives 0 for blank
                    ' or non-numeric text; for counts the Double result is converted to Integer.
                    ' Counts must stay within the bounds of Gn and of the per-entry arrays.
                    nClc = Val(Mid(field_str, 1, 10))

                    For j = 0 To nClc - 1

                        If sw = 0 Then
                            field_str = oSr.ReadLine
                        End If
                        field_str = oSr.ReadLine
                        ncol = Val(Mid(field_str, 1, 10))

                        For i = 0 To ncol - 1

                            If sw = 0 Then
                                field_str = oSr.ReadLine
                            End If
                            field_str = oSr.ReadLine
                            Eltenia.BK(k).Gn(j).BeT(i) = Val(Mid(field_str, 1, 10))
                            field_str = oSr.ReadLine
                            Eltenia.BK(k).Gn(j).Pft(i) = Val(Mid(field_str, 1, 10))
                            ' Four fields sit at columns 1-10, 11-20, 21-30 and 31-40. For
                            ' example, the line "       1.5       2.0" gives 1.5 and 2.0 for the
                            ' first two fields and 0 for the last two.
                            field_str = oSr.ReadLine
                            Eltenia.BK(k).Gn(j).Gko(i) = Val(Mid(field_str, 1, 10))
                            Eltenia.BK(k).Gn(j).Ako(i) = Val(Mid(field_str, 11, 10))
                            Eltenia.BK(k).Gn(j).Mko(i) = Val(Mid(field_str, 21, 10))
                            Eltenia.BK(k).Gn(j).Vko(i) = Val(Mid(field_str, 31, 10))
                            field_str = oSr.ReadLine
                            Eltenia.BK(k).Gn(j).GKh(i) = Val(Mid(field_str, 1, 10))
                            Eltenia.BK(k).Gn(j).AKh(i) = Val(Mid(field_str, 11, 10))
                            Eltenia.BK(k).Gn(j).MKh(i) = Val(Mid(field_str, 21, 10))
                            Eltenia.BK(k).Gn(j).VKh(i) = Val(Mid(field_str, 31, 10))
                            field_str = oSr.ReadLine
                            Eltenia.BK(k).Gn(j).GPk(i) = Val(Mid(field_str, 1, 10))
                            Eltenia.BK(k).Gn(j).APk(i) = Val(Mid(field_str, 11, 10))
                            Eltenia.BK(k).Gn(j).MPk(i) = Val(Mid(field_str, 21, 10))
                            Eltenia.BK(k).Gn(j).VPk(i) = Val(Mid(field_str, 31, 10))
                            field_str = oSr.ReadLine
                            Eltenia.BK(k).Gn(j).Gqk(i) = Val(Mid(field_str, 1, 10))
                            field_str = oSr.ReadLine
                            Eltenia.BK(k).Gn(j).Gak(i) = Val(Mid(field_str, 1, 10))
                            field_str = oSr.ReadLine
                            Eltenia.BK(k).Gn(j).GPs(i) = Val(Mid(field_str, 1, 10))
                            field_str = oSr.ReadLine
                            Eltenia.BK(k).Gn(j).Gc0(i) = Val(Mid(field_str, 1, 10))
                            field_str = oSr.ReadLine
                            Eltenia.BK(k).Gn(j).Gn0(i) = Val(Mid(field_str, 1, 10))
                            field_str = oSr.ReadLine
                            Eltenia.BK(k).Gn(j).Gh1(i) = Val(Mid(field_str, 1, 10))
                            Eltenia.BK(k).Gn(j).Gh2(i) = Val(Mid(field_str, 11, 10))
                            field_str = oSr.ReadLine
                            Eltenia.BK(k).Gn(j).Ga1(i) = Val(Mid(field_str, 1, 10))
                            Eltenia.BK(k).Gn(j).Ga2(i) = Val(Mid(field_str, 11, 10))
                            field_str = oSr.ReadLine
                            Eltenia.BK(k).Gn(j).Ga3(i) = Val(Mid(field_str, 1, 10))
                            Eltenia.BK(k).Gn(j).Ga4(i) = Val(Mid(field_str, 11, 10))

                        Next
                    Next
                Next

                ' The three KK blocks use the same 13-line entry layout as BK, but each block has
                ' a single entry count instead of groups.
                For k = 0 To 2
                    If sw = 0 Then
                        field_str = oSr.ReadLine
                    End If
                    field_str = oSr.ReadLine
                    nClc = Val(Mid(field_str, 1, 10))
                    For i = 0 To nClc - 1
                        If sw = 0 Then
                            field_str = oSr.ReadLine
                        End If
                        field_str = oSr.ReadLine
                        Eltenia.KK(k).BeT(i) = Val(Mid(field_str, 1, 10))
                        field_str = oSr.ReadLine
                        Eltenia.KK(k).Pft(i) = Val(Mid(field_str, 1, 10))
                        field_str = oSr.ReadLine
                        Eltenia.KK(k).Gko(i) = Val(Mid(field_str, 1, 10))
                        Eltenia.KK(k).Ako(i) = Val(Mid(field_str, 11, 10))
                        Eltenia.KK(k).Mko(i) = Val(Mid(field_str, 21, 10))
                        Eltenia.KK(k).Vko(i) = Val(Mid(field_str, 31, 10))
                        field_str = oSr.ReadLine
                        Eltenia.KK(k).GKh(i) = Val(Mid(field_str, 1, 10))
                        Eltenia.KK(k).AKh(i) = Val(Mid(field_str, 11, 10))
                        Eltenia.KK(k).MKh(i) = Val(Mid(field_str, 21, 10))
                        Eltenia.KK(k).VKh(i) = Val(Mid(field_str, 31, 10))
                        field_str = oSr.ReadLine
                        Eltenia.KK(k).GPk(i) = Val(Mid(field_str, 1, 10))
                        Eltenia.KK(k).APk(i) = Val(Mid(field_str, 11, 10))
                        Eltenia.KK(k).MPk(i) = Val(Mid(field_str, 21, 10))
                        Eltenia.KK(k).VPk(i) = Val(Mid(field_str, 31, 10))
                        field_str = oSr.ReadLine
                        Eltenia.KK(k).Gqk(i) = Val(Mid(field_str, 1, 10))
                        field_str = oSr.ReadLine
                        Eltenia.KK(k).Gak(i) = Val(Mid(field_str, 1, 10))
                        field_str = oSr.ReadLine
                        Eltenia.KK(k).GPs(i) = Val(Mid(field_str, 1, 10))
                        field_str = oSr.ReadLine
                        Eltenia.KK(k).Gc0(i) = Val(Mid(field_str, 1, 10))
                        field_str = oSr.ReadLine
                        Eltenia.KK(k).Gn0(i) = Val(Mid(field_str, 1, 10))
                        field_str = oSr.ReadLine
                        Eltenia.KK(k).Gh1(i) = Val(Mid(field_str, 1, 10))
                        Eltenia.KK(k).Gh2(i) = Val(Mid(field_str, 11, 10))
                        field_str = oSr.ReadLine
                        Eltenia.KK(k).Ga1(i) = Val(Mid(field_str, 1, 10))
                        Eltenia.KK(k).Ga2(i) = Val(Mid(field_str, 11, 10))
                        field_str = oSr.ReadLine
                        Eltenia.KK(k).Ga3(i) = Val(Mid(field_str, 1, 10))
                        Eltenia.KK(k).Ga4(i) = Val(Mid(field_str, 11, 10))
                    Next

                Next

                ' This separator line exists only in the sw = 0 layout.
                If sw = 0 Then
                    field_str = oSr.ReadLine
                End If

                ' Two MK lines follow, each holding three 10-character fields for Gsc(0) to
                ' Gsc(2).
                For i = 0 To 1
                    If sw = 0 Then
                        field_str = oSr.ReadLine
                    End If
                    field_str = oSr.ReadLine
                    Eltenia.MK(i).Gsc(0) = Val(Mid(field_str, 1, 10))
                    Eltenia.MK(i).Gsc(1) = Val(Mid(field_str, 11, 10))
                    Eltenia.MK(i).Gsc(2) = Val(Mid(field_str, 21, 10))
                Next

                oSr.Close()
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub

End Module
