' Turns small result files left in ELTENIA_PATH into warnings, input errors or switch values, and
' compares a check data file with a calculation data file. Each reader first moves the current
' drive and directory to ELTENIA_PATH and reads a bare file name in Shift-JIS. Problems go into
' the shared ErrIndex, ErNumber, ErMsgMoji and ErMsgTitl fields, and the function returns 1. A
' missing or unreadable file is swallowed by the Catch blocks, so both check functions then return
' 0.
Option Strict Off
Option Explicit On
Partial Module FILE_IO
    '-----------------------------KUI_FSKの読込み-----------------------------
    Public Function Chk_Read_KUI_FSK() As Integer
        Dim StrLn As String
        Dim i As Integer
        ' Holds one flag per pile row, filled from one line of kui_fsk each, for rows 0 to k_n -
        ' 1.
        Dim kui_fsk_err(2) As Integer
        Dim sum As Integer

        sum = 0
        'ファイルがOpenできない時のため
        ChDrive(ELTENIA_PATH)
        ' ChDir changes the process working directory and ChDrive selects the drive, so the
        ' bare file names below resolve inside ELTENIA_PATH.
        ChDir(ELTENIA_PATH)
        Try
            Using objReader As New _
            System.IO.StreamReader("kui_fsk", System.Text.Encoding.GetEncoding("Shift-JIS"))

                For i = 0 To Eltenia.kjk.k_n - 1
                    StrLn = objReader.ReadLine()
                    kui_fsk_err(i) = Val(StrLn)
                    sum = sum + kui_fsk_err(i)
                Next
                objReader.Close()

                'エラーチェック
                If sum <> 0 Then
                    ' This path sets ErrIndex to 1 with the caution title, while Chk_Read_KUI_KJ
                    ' uses 0 with an input error title.
                    ErrIndex = 1
                    ErNumber = 1
                    ErMsgMoji = "鋼材で残存肉厚が5mm以下の箇所があります"
                    For i = 0 To Eltenia.kjk.k_n - 1
                        If kui_fsk_err(i) <> 0 Then
                            ' When bsw is 1, the first row is reported as the steel pipe sheet
                            ' pile instead of as pile row 1.
                            If Eltenia.kjk.bsw = 1 And i = 0 Then
                                ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                            Else
                                ErMsgMoji = ErMsgMoji & vbCr & "杭" & CStr(i + 1) & "列目"
                            End If
                        End If
                    Next
                    ErMsgTitl = "注意"
                    Chk_Read_KUI_FSK = 1
                    Exit Function
                End If
            End Using
        Catch ex As Exception
        End Try
        ' Reached both when every flag sums to zero and when the file cannot be read, so callers
        ' see the same 0.
        Chk_Read_KUI_FSK = 0
    End Function

    '-----------------------------KUI_KJの読込み-----------------------------
    Public Function Chk_Read_KUI_KJ() As Integer
        Dim StrLn As String
        Dim kui_kjpw_err As Integer

        kui_kjpw_err = 0
        'ファイルがOpenできない時のため
        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)
        Try
            Using objReader As _
            New System.IO.StreamReader("kui_kjpw", System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' Only the first line of kui_kjpw is used, and any nonzero value there raises the
                ' input error.
                StrLn = objReader.ReadLine()
                kui_kjpw_err = Val(StrLn)
                objReader.Close()

                'エラーチェック
                If kui_kjpw_err <> 0 Then
                    ErrIndex = 0
                    ErNumber = 1
                    ErMsgMoji = "杭に作用する水平力の諸元が正しくありません"
                    ErMsgTitl = "入力エラー"
                    Chk_Read_KUI_KJ = 1
                    Exit Function
                End If
            End Using
        Catch ex As Exception
        End Try
        Chk_Read_KUI_KJ = 0
    End Function

    '-----------------------------ELTENIA_SWの読込み-----------------------------
    Public Function Read_ELTENIA_SW() As Integer
        Dim Readline As String

        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)
        Try
            Using objReader As New System.IO.StreamReader _
            ("ELTENIA_SW", System.Text.Encoding.GetEncoding("Shift-JIS"))
                Readline = objReader.ReadLine()                                     '計算書なし計算:0
                ' Each switch takes only the first 11 characters of its line through Val, so
                ' anything past column 11 is ignored.
                ELTENIA_SW(0) = Val(Mid$(Readline, 1, 11))
                Readline = objReader.ReadLine()                                     '直前に作成した計算書
                ELTENIA_SW(1) = Val(Mid$(Readline, 1, 11))                              '計算結果 = 1
                Readline = objReader.ReadLine()                                     '直前に作成した照査書
                ELTENIA_SW(2) = Val(Mid$(Readline, 1, 11))                              '結果照査書 = 1
                Readline = objReader.ReadLine()                                     '内容照査
                ELTENIA_SW(3) = Val(Mid$(Readline, 1, 11))
                objReader.Close()
            End Using

        Catch e As Exception
            ' On any read failure all four switches fall back to 0 and 1 is returned, leaving
            ' sw_CK_Jtn unchanged.
            ELTENIA_SW(0) = 0                                                   '計算書なし計算:0
            ELTENIA_SW(1) = 0                                                   '計算結果
            ELTENIA_SW(2) = 0                                                   '計算結果表
            ELTENIA_SW(3) = 0                                                   '内容照査
            Return 1
        End Try
        ' sw_CK_Jtn is reset only after all four switches were read.
        sw_CK_Jtn = 0
        Return 0
    End Function

    Public Structure FormState
        '計算結果の表示は行ったか? (0=未計算、-1=計算済み)
        Dim Cal As Integer
        Dim Dirty As Integer    '更新フラグ
    End Structure
End Module

'-------------------------------------------------------------------------------
'   Ｃ高  ＦＩＬＥ－ＩＯ　ＣＫ.BASをコンバート
'-------------------------------------------------------------------------------
Module FILE_IO_CK
    ''' <summary>
    ''' Both versions come from the first line of each file in OpenFileAs_CHK and stay readable
    ''' after it returns.
    ''' </summary>
    Public CAL_SYS_VER As Integer '入力データバージョン
    Public CHK_SYS_VER As Integer '入力データバージョン

    '-------------------------------------------------------------------------------
    '   ファイルOpen処理
    '       Read_strFileName1       比較元ﾌｧｲﾙ名
    '       Read_strFileName2       比較先ﾌｧｲﾙ名
    '-------------------------------------------------------------------------------
    Public Function OpenFileAs_CHK(ByVal Read_strFileName1 As String, ByVal Read_strFileName2 As String)
        Dim p As Integer
        Dim Mnext As String
        Dim Wnext As String
        OpenFileAs_CHK = 0
        ' Fixed file numbers. If either is already open, FileOpen throws and the result becomes 4.
        Dim CHK_fn As Integer = 10
        Dim CAL_fn As Integer = 20

        p = 0

        Try
            FileOpen(CHK_fn, Read_strFileName1, OpenMode.Input)
            FileOpen(CAL_fn, Read_strFileName2, OpenMode.Input)

            '手動に設定されているシステムバージョンを取得
            Mnext = LineInput(CHK_fn)
            CHK_SYS_VER = Val(Mnext)
            '自動でカウントされているシステムバージョンを取得
            Wnext = LineInput(CAL_fn)
            CAL_SYS_VER = Val(Wnext)
            'システム比較
            '古いデータ
            If CHK_SYS_VER > CAL_SYS_VER Then
                OpenFileAs_CHK = 1
            End If
            '新しいデータ
            If CHK_SYS_VER < CAL_SYS_VER Then
                OpenFileAs_CHK = 2
            End If

            ' Reads one line from each file per pass until the first file ends. If the second file
            ' ends earlier, LineInput throws and the result becomes 4.
            Do Until EOF(CHK_fn)
                p = p + 1
                Mnext = LineInput(CHK_fn)
                Wnext = LineInput(CAL_fn)
                '違っていたら、設計計算より前に変更
                If Mnext <> Wnext Then

                    ' Only the fourth line after the version line may differ, and then only past
                    ' its first 24 characters. Any other difference stops the loop with 3.
                    If p <> 4 Then
                        OpenFileAs_CHK = 3
                        Exit Do
                    End If
                    '設計計算
                    If Mid(Mnext, 1, 24) <> Mid(Wnext, 1, 24) Then
                        OpenFileAs_CHK = 3
                        Exit Do
                    End If
                End If
            Loop

            FileClose(CHK_fn)
            FileClose(CAL_fn)

        Catch ex As Exception
            FileClose(CHK_fn)
            FileClose(CAL_fn)
            ' Any open or read failure reports 4, overriding an earlier version or mismatch code.
            OpenFileAs_CHK = 4
        End Try
    End Function

End Module
