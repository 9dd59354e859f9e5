''' <summary>
''' Loads fixed-width Shift-JIS text files into the shared Eltenia.kus data and the module-level
''' Hko_Flg, and copies dimension arrays from one kui_sunpou to another. Each reader reads a count
''' from a header line, resizes the target arrays from it, then fills records by cutting each line
''' into fixed-width columns with Mid and converting them with Val. Every reader catches and
''' discards any exception, so a missing or malformed file silently keeps whatever was assigned
''' before the failure. Read_H_ko_Data stacks series from several groups into one array through a
''' running offset and sets the total count only at the end.
''' </summary>
Module Gaibu_Input
    Public Sub Read_KKui_Data(ByVal FileName As String)
        Try
            Using gsr As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                Dim kk As String
                kk = gsr.ReadLine()
                ' Val gives 0 for a blank or non-numeric line. Kt_Num is then used as an upper
                ' bound, so Kt_Kui gets Kt_Num+1 slots and the loop below reads Kt_Num+1 pile
                ' records.
                Eltenia.kus.Kt_Num = Val(kk)

                ' ReDim without Preserve drops any previously loaded pile data before the new
                ' records are read.
                ReDim Eltenia.kus.Kt_Kui(Eltenia.kus.Kt_Num)

                Dim i, j, k As Integer
                For i = 0 To Eltenia.kus.Kt_Num
                    kk = gsr.ReadLine()
                    ' Each pile header line holds two 11-character fields: the pile type in
                    ' columns 1–11 and the row count ns in columns 12–22.
                    Eltenia.kus.Kt_Kui(i).Kuikei = Val(Mid(kk, 1, 11))
                    Eltenia.kus.Kt_Kui(i).ns = Val(Mid(kk, 12, 11))
                    ' Each array gets ns+1 slots, but the inner loop fills only indices 0 to ns-1,
                    ' so the last slot keeps its default value.
                    ReDim Eltenia.kus.Kt_Kui(i).Atsu(Eltenia.kus.Kt_Kui(i).ns)
                    ReDim Eltenia.kus.Kt_Kui(i).A(Eltenia.kus.Kt_Kui(i).ns)
                    ReDim Eltenia.kus.Kt_Kui(i).Im(Eltenia.kus.Kt_Kui(i).ns)
                    ReDim Eltenia.kus.Kt_Kui(i).Z(Eltenia.kus.Kt_Kui(i).ns)
                    ReDim Eltenia.kus.Kt_Kui(i).r(Eltenia.kus.Kt_Kui(i).ns)
                    For j = 0 To Eltenia.kus.Kt_Kui(i).ns - 1
                        ' k is the column cursor and is reset for each line. Adding 11 after each
                        ' field puts the five values at columns 1, 12, 23, 34 and 45.
                        k = 1
                        kk = gsr.ReadLine()
                        Eltenia.kus.Kt_Kui(i).Atsu(j) = Val(Mid(kk, k, 11))
                        k += 11
                        Eltenia.kus.Kt_Kui(i).A(j) = Val(Mid(kk, k, 11))
                        k += 11
                        Eltenia.kus.Kt_Kui(i).Im(j) = Val(Mid(kk, k, 11))
                        k += 11
                        Eltenia.kus.Kt_Kui(i).Z(j) = Val(Mid(kk, k, 11))
                        k += 11
                        Eltenia.kus.Kt_Kui(i).r(j) = Val(Mid(kk, k, 11))
                        k += 11
                    Next
                Next

                gsr.Close()
            End Using

        Catch ex As Exception
        End Try
    End Sub

    Public Sub Read_H_ko_Data(ByVal FileName As String)
        Dim i, j, k, n As Integer
        Dim ct, ctr As Integer
        ctr = 0
        Try
            Using gsr As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                Dim kk As String
                kk = gsr.ReadLine()
                ' The first line gives the number of groups in columns 1–10. Each group then
                ' starts with its own line giving its series count.
                ct = Val(Mid(kk, 1, 10))
                ' Fixed at 51 slots (0 to 50). Reading more series in total throws and is
                ' swallowed, so Hk_Num stays 0 to match the cleared array.
                ReDim Eltenia.kus.Hk_Kui(50)
                Eltenia.kus.Hk_Num = 0
                For i = 0 To ct - 1
                    kk = gsr.ReadLine()
                    ' The series of this group are stored from index ctr onward. For example,
                    ' groups of 3 and 2 series fill indices 0–2 and then 3–4, and ctr ends at 5.
                    j = Val(Mid(kk, 1, 10))
                    For k = 0 To j - 1
                        kk = gsr.ReadLine()
                        ' The series name comes from columns 1–10 with spaces trimmed, and its
                        ' section row count ns from columns 11–20.
                        Eltenia.kus.Hk_Kui(k + ctr).Sers = Trim(Mid(kk, 1, 10))
                        Eltenia.kus.Hk_Kui(k + ctr).ns = Val(Mid(kk, 11, 10))

                        ' Each array is sized ns+1, while the row loop below fills indices 0 to
                        ' ns-1.
                        ReDim Preserve Eltenia.kus.Hk_Kui(k + ctr).H(Eltenia.kus.Hk_Kui(k + ctr).ns)
                        ReDim Preserve Eltenia.kus.Hk_Kui(k + ctr).B(Eltenia.kus.Hk_Kui(k + ctr).ns)
                        ReDim Preserve Eltenia.kus.Hk_Kui(k + ctr).t1(Eltenia.kus.Hk_Kui(k + ctr).ns)
                        ReDim Preserve Eltenia.kus.Hk_Kui(k + ctr).t2(Eltenia.kus.Hk_Kui(k + ctr).ns)
                        ReDim Preserve Eltenia.kus.Hk_Kui(k + ctr).A(Eltenia.kus.Hk_Kui(k + ctr).ns)
                        ReDim Preserve Eltenia.kus.Hk_Kui(k + ctr).Ix(Eltenia.kus.Hk_Kui(k + ctr).ns)
                        ReDim Preserve Eltenia.kus.Hk_Kui(k + ctr).Iy(Eltenia.kus.Hk_Kui(k + ctr).ns)
                        ReDim Preserve Eltenia.kus.Hk_Kui(k + ctr).zx(Eltenia.kus.Hk_Kui(k + ctr).ns)
                        ReDim Preserve Eltenia.kus.Hk_Kui(k + ctr).zy(Eltenia.kus.Hk_Kui(k + ctr).ns)

                        For n = 0 To Eltenia.kus.Hk_Kui(k + ctr).ns - 1
                            kk = gsr.ReadLine()
                            ' The fields are 10 characters wide. Columns 41–50 are skipped, so A
                            ' starts at column 51.
                            Eltenia.kus.Hk_Kui(k + ctr).H(n) = Val(Mid(kk, 1, 10))
                            Eltenia.kus.Hk_Kui(k + ctr).B(n) = Val(Mid(kk, 11, 10))
                            Eltenia.kus.Hk_Kui(k + ctr).t1(n) = Val(Mid(kk, 21, 10))
                            Eltenia.kus.Hk_Kui(k + ctr).t2(n) = Val(Mid(kk, 31, 10))
                            Eltenia.kus.Hk_Kui(k + ctr).A(n) = Val(Mid(kk, 51, 10))
                            Eltenia.kus.Hk_Kui(k + ctr).Ix(n) = Val(Mid(kk, 61, 10))
                            Eltenia.kus.Hk_Kui(k + ctr).Iy(n) = Val(Mid(kk, 71, 10))
                            Eltenia.kus.Hk_Kui(k + ctr).zx(n) = Val(Mid(kk, 81, 10))
                            Eltenia.kus.Hk_Kui(k + ctr).zy(n) = Val(Mid(kk, 91, 10))
                        Next
                    Next
                    ctr += j
                Next
                gsr.Close()
                ' Set to the full count only when the whole file has been read.
                Eltenia.kus.Hk_Num = ctr
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Read_Hko_name()
        Try
            ' The file is read from a fixed name under ELTENIA_PATH. If it cannot be read, Hko_Flg
            ' keeps its earlier value.
            Using gsr As New System.IO.StreamReader(ELTENIA_PATH & "\Hko_name.dat", System.Text.Encoding.GetEncoding("Shift-JIS"))
                Dim kk As String
                kk = gsr.ReadLine
                ' Only the first 10 characters of the first line are kept.
                Hko_Flg = Mid(kk, 1, 10)
                gsr.Close()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Values are copied one element at a time into arrays that Cks already holds, so Cks keeps its
    ''' own arrays rather than taking Kus's. There is no Try block here, so an index error reaches
    ''' the caller.
    ''' </summary>
    Public Sub Copy_Kui_Sunpou_Data(ByVal Kus As kui_sunpou, ByRef Cks As kui_sunpou)

        Dim k As Integer
        ' The loop count comes only from Cks.tp. Every other array in both structures must have at
        ' least that many elements, or an IndexOutOfRangeException is raised partway through the
        ' copy.
        For k = 0 To Cks.tp.Length - 1
            Cks.tp(k) = Kus.tp(k)               '形名
            Cks.sa(k) = Kus.sa(k)               '幅(a)
            Cks.sb(k) = Kus.sb(k)               '寸法(b)
            Cks.sc(k) = Kus.sc(k)               '寸法(c)
            Cks.sd(k) = Kus.sd(k)               '寸法(d)
            Cks.se(k) = Kus.se(k)               '端距離(e)
            Cks.sf(k) = Kus.sf(k)               '幅(f)
            Cks.sg(k) = Kus.sg(k)               '寸法(g)
            Cks.ta(k) = Kus.ta(k)               '径(a)
            Cks.tb(k) = Kus.tb(k)               '径(b)
            Cks.tl(k) = Kus.tl(k)               '径(l)
            Cks.sh(k) = Kus.sh(k)               '数量
            Cks.si(k) = Kus.si(k)               '枚数
            Cks.tp2(k) = Kus.tp2(k)             '記事
            Cks.kou(k) = Kus.kou(k)             '構造 0-通常の考え方 1-ﾎﾞﾙﾄ係数0.5
            Cks.y_sw(k) = Kus.y_sw(k)           '幅= t: 幅関係入力 f: 断面積入力
            Cks.y_kk(k) = Kus.y_kk(k)           '0:溶接継手　1：H形鋼
            Cks.ktlog(k) = Kus.ktlog(k)         'データ識別  0:普通 1:H形鋼
            Cks.H(k) = Kus.H(k)                 '寸法 H
            Cks.B(k) = Kus.B(k)                 '寸法 B
            Cks.t1(k) = Kus.t1(k)               '寸法 t1
            Cks.t2(k) = Kus.t2(k)               '寸法 t2
            Cks.sHk(k) = Kus.sHk(k)
            Cks.kr(k) = Kus.kr(k)               '補強係数 (t>20)
            Cks.kr1(k) = Kus.kr1(k)             '補強係数  16<t<=32
            Cks.kr2(k) = Kus.kr2(k)             '補強係数  32<t<=40
            Cks.sTeign(k) = Kus.sTeign(k)
            Cks.sTegn2(k) = Kus.sTegn2(k)

        Next


    End Sub

End Module
