' Checks a Sentinel SuperPro key in standalone mode and sets SP_MODE to 1 only when every step
' passes. Sp_Pro_Env decodes the serial from AECPRO.KEY the same way the other modules do. It then
' scans the attached units for one whose cells from 0x30 hold the same 12 characters. On that unit
' it enforces the stored expiry date and use counter, then writes today's date back. Every failure
' jumps to a label that shows a message and exits with SP_MODE still -1. oSuperPro must already
' hold an object, since it is declared without New.
Option Strict Off
Option Explicit On
Module basSentinelCheck
    '
    '*** Sentinel SuperPro VB class module
    Public oSuperPro As Superpro

    Sub Sp_Pro_Env()

        Dim ToDay As Integer
        Dim wYY, wMM, wDD As Integer
        Dim wm(12) As String
        Dim s As Integer
        Dim h_Date As Integer
        Dim Newdate, Newdate2 As String
        Dim dbase As Integer
        Dim Key As String
        Dim SerialNo As String
        Dim wrdata As Integer

        Dim scur, eCode, ssta As Integer
        Dim wk(12) As String
        Dim a_array(16) As String
        Dim chng_ok As Integer
        Dim wex As Integer
        Dim ipart As Integer

        ' AECPRO.KEY is opened by bare name below, so the current drive and folder must be
        ' ELTENIA_PATH first.
        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)

        scur = 0
        For s = 0 To 35
            key_tbl(s) = Mid(Cheng_Code, s + 1, 1)
        Next s
        ' Reset first, so every early Exit Sub below leaves the program in evaluation mode.
        SP_MODE = -1

        '*** Initial Setup ***
        dbase = &H1000
        '*** Get an Internal Handle ***
        ssta = oSuperPro.RNBOsproFormatPacket(&H404)
        '
        '*** Initialize SuperPro driver ***
        '
        ssta = oSuperPro.RNBOsproInitialize()
        ' A status of zero or less from Initialize is treated as success; anything above zero goes
        ' to the driver error in the Else branch.
        If ssta <= 0 Then
            '*** test for pro no support network
            ssta = oSuperPro.RNBOsproSetContactServer("no-net")
            If ssta > 0 Then
                Key = "SetContactServer Error  SP_STATUS=" & CStr(ssta)
                MsgBox(Key, MsgBoxStyle.OkOnly, "ﾌﾟﾛﾃｸﾄｴﾗｰ")
                SP_MODE = -1
                Exit Sub
            End If

            '*** Find and select first SuperPro unit ***
            Dim dFirstpro As Integer
            Dim dPassword1 As Integer

            dFirstpro = &H6DC6
            dPassword1 = &HF2F8

            For s = 0 To 11
                wk(s) = ""
            Next s
            SerialNo = ""
            Dim eltenia_path0 As String
            eltenia_path0 = Dir("AECPRO.KEY", FileAttribute.Normal)
            If 0 = Len(eltenia_path0) Then
                Exit Sub
            End If
            Dim sReader As New System.IO.StreamReader("AECPRO.KEY")
            Using (sReader)
                For s = 0 To 11
                    wk(s) = Convert.ToChar(sReader.Read())
                Next s
                sReader.Close()
            End Using
            ' Uses the same mapping as funLogin ('7' becomes key_tbl(7), 'C' becomes key_tbl(12));
            ' the decoded serial stays in wm for the unit comparison and is never stored in
            ' Srial_No.
            For s = 0 To 11
                If Asc(wk(s)) >= Asc("0") And Asc(wk(s)) <= Asc("9") Then
                    wm(s) = key_tbl(Asc(wk(s)) - 48)
                End If
                If Asc(wk(s)) >= Asc("A") And Asc(wk(s)) <= Asc("Z") Then
                    wm(s) = key_tbl(Asc(wk(s)) - 55)
                End If
                If s = 0 Then
                    SerialNo = wm(s)
                Else
                    SerialNo = SerialNo & wm(s)
                End If

            Next s
            ' funChkSrial reads the NetMode set by GetNetMode, so in mode 0 the serial prefix is
            ' checked too.
            If funChkSrial(SerialNo) = False Then
                Exit Sub
            End If
            ssta = oSuperPro.RNBOsproFindFirstUnit(dFirstpro)

            ' The two specific statuses must come before Case Is <> scur, which would otherwise
            ' catch them; only status 0 reaches the unit scan.
            Select Case ssta
                Case &HC '12
                    Key = "Driver Initialization Error  SP_STATUS=" & ssta & vbCrLf + "Sentinel System Driver が正しくインストールされているか確認して下さい。"
                    MsgBox(Key, MsgBoxStyle.OkOnly, "ﾌﾟﾛﾃｸﾄｴﾗｰ")
                Case &H3B '59
                    MsgBox("SP_FAIL_ON_DRIVER_COMM SP_STATUS=" & ssta & vbCrLf + vbCrLf + _
                          "Sentinel System Driver が古い可能性があります。" + vbCrLf + _
                          "最新のドライバーをインストールして下さい。", MsgBoxStyle.OkOnly, "ﾌﾟﾛﾃｸﾄｴﾗｰ")
                Case Is <> scur
                    MsgBox("SuperProが未接続です。 SP_STATUS=" & ssta, MsgBoxStyle.OkOnly, "ﾌﾟﾛﾃｸﾄｴﾗｰ")
                Case Else
                    chng_ok = 0
                    wex = 0
                    Dim gData As Integer
                    Dim kDate As String
                    ' Up to 11 units are tried: cells 0x30 to 0x3F fill a_array and the first 12
                    ' are compared with wm. On a mismatch FindNextUnit selects the next unit for
                    ' the outer loop to read; when no further unit exists, control goes to
                    ' check_error.
                    For ipart = 0 To 10
                        eCode = 0
                        For s = &H30 To &H3F
                            ssta = oSuperPro.RNBOsproRead(s, gData)
                            If ssta <> scur Then GoTo read_err
                            a_array(eCode) = Chr(gData)
                            eCode = eCode + 1
                        Next s
                        eCode = 0
                        For s = 0 To 11
                            If wm(s) <> a_array(s) Then
                                ssta = oSuperPro.RNBOsproFindNextUnit()
                                If ssta = scur Then
                                    Exit For
                                Else
                                    GoTo check_error
                                End If
                            End If
                            eCode = eCode + 1
                        Next s
                        ' eCode reaches 12 only when the inner loop finished without a mismatch.
                        If eCode = 12 Then
                            chng_ok = 1
                            Exit For
                        End If
                    Next ipart
                    ' Without a matching unit, control leaves through a serial error label.
                    If chng_ok <> 1 Then
                        If wex = 1 Then
                            GoTo other_err
                        Else
                            GoTo check_error
                        End If
                    End If
                    '*******************
                    kDate = ""
                    wrdata = 0
                    ' Cells 0x08 to 0x0F must be readable, and a failed read is reported as an
                    ' unset registration date.
                    For s = &H8 To &HF
                        ssta = oSuperPro.RNBOsproRead(s, wrdata)
                        If ssta <> scur Then GoTo Get_date_Err
                        kDate = kDate & Chr(wrdata)
                    Next s
                    '
                    wrdata = 0
                    Newdate = ""
                    Newdate2 = ""
                    ssta = oSuperPro.RNBOsproRead(&H19, wrdata)
                    If ssta <> scur Then GoTo read_err
                    ' Cell 0x19 set to 1 enables the expiry date in cells 0x10 to 0x17, read as
                    ' eight characters in YY/MM/DD form.
                    If wrdata = 1 Then
                        '
                        '無期限許可
                        '
                        For s = &H10 To &H17
                            ssta = oSuperPro.RNBOsproRead(s, wrdata)
                            If ssta <> scur Then GoTo read_err
                            Newdate = Newdate & Chr(wrdata)
                        Next s
                        wYY = Val(Mid(Newdate, 1, 2))
                        wMM = Val(Mid(Newdate, 4, 2))
                        wDD = Val(Mid(Newdate, 7, 2))

                        ' Years 90 to 99 map to the 1900s and 00 to 89 to the 2000s, so "25/03/31"
                        ' becomes 2025*10000 + 3*100 + 31 = 20250331, and dates compare as plain
                        ' integers.
                        If wYY >= 90 Then
                            h_Date = (1900 + wYY) * 10000
                        Else
                            h_Date = (2000 + wYY) * 10000
                        End If
                        h_Date = h_Date + (wMM * 100) + wDD
                        ' Dropping the first two characters of yyyy/MM/dd gives the same YY/MM/DD
                        ' layout as the stored date, so both go through the same parsing; use is
                        ' refused from the day after the expiry date.
                        Newdate2 = Format(Now, "yyyy/MM/dd")
                        Newdate2 = Mid(Newdate2, 3)
                        wYY = Val(Mid(Newdate2, 1, 2))
                        wMM = Val(Mid(Newdate2, 4, 2))
                        wDD = Val(Mid(Newdate2, 7, 2))
                        If wYY >= 90 Then
                            ToDay = (1900 + wYY) * 10000
                        Else
                            ToDay = (2000 + wYY) * 10000
                        End If
                        ToDay = ToDay + (wMM * 100) + wDD
                        If h_Date < ToDay Then GoTo use_err

                    End If

                    '
                    wrdata = 0
                    Newdate = ""
                    Newdate2 = ""
                    ssta = oSuperPro.RNBOsproRead(&H1A, wrdata)
                    If ssta <> scur Then GoTo read_err
                    ' Cell 0x1A set to 1 enables a use limit, with the last-use date in cells 0x20
                    ' to 0x27.
                    If wrdata = 1 Then
                        '
                        '使用制限方式
                        '
                        For s = &H20 To &H27
                            ssta = oSuperPro.RNBOsproRead(s, wrdata)
                            If ssta <> scur Then GoTo read_err
                            Newdate = Newdate & Chr(wrdata)
                        Next s
                        wYY = Val(Mid(Newdate, 1, 2))
                        wMM = Val(Mid(Newdate, 4, 2))
                        wDD = Val(Mid(Newdate, 7, 2))

                        If wYY >= 90 Then
                            h_Date = (1900 + wYY) * 10000
                        Else
                            h_Date = (2000 + wYY) * 10000
                        End If
                        h_Date = h_Date + (wMM * 100) + wDD
                        Newdate2 = Format(Now, "yyyy/MM/dd")
                        Newdate2 = Mid(Newdate2, 3)
                        wYY = Val(Mid(Newdate2, 1, 2))
                        wMM = Val(Mid(Newdate2, 4, 2))
                        wDD = Val(Mid(Newdate2, 7, 2))
                        If wYY >= 90 Then
                            ToDay = (1900 + wYY) * 10000
                        Else
                            ToDay = (2000 + wYY) * 10000
                        End If
                        ToDay = ToDay + (wMM * 100) + wDD
                        ' The counter at cell 0x18 drops once per new day rather than once per
                        ' start, and a failed decrement is reported as uses exhausted; a second
                        ' start on the same day changes nothing.
                        If ToDay > h_Date Then
                            ssta = oSuperPro.RNBOsproDecrement(dPassword1, &H18)
                            If ssta <> scur Then GoTo nuse_err
                        End If
                        ' A system date earlier than the stored last-use date is rejected as a
                        ' wrong system date.
                        If ToDay < h_Date Then
                            GoTo date_err
                        End If
                    End If

                    ' Today's YY/MM/DD is written to cells 0x20 to 0x27 whether or not the use
                    ' limit is on; eCode now serves as the 1-based Mid index, giving eight
                    ' characters for eight cells.
                    eCode = 1
                    Newdate2 = Format(Now, "yyyy/MM/dd")
                    Newdate2 = Mid(Newdate2, 3)
                    For s = &H20 To &H27
                        gData = Asc(Mid(Newdate2, eCode, 1))
                        ssta = oSuperPro.RNBOsproWrite(dPassword1, s, gData, 0)
                        If ssta <> scur Then GoTo write_error
                        eCode = eCode + 1
                    Next s

                    ' Reached only when every read, comparison and write above succeeded.
                    SP_MODE = 1
            End Select
        Else
            Key = "Driver Initialization Error  SP_STATUS=" & ssta & vbCrLf + "Sentinel System Driver が正しくインストールされているか確認して下さい。"
            MsgBox(Key, MsgBoxStyle.OkOnly, "ﾌﾟﾛﾃｸﾄｴﾗｰ")
            Exit Sub
        End If
        '*************************

        Exit Sub
' Each label shows one message and exits, and SP_MODE keeps the -1 set at the start.
check_error:
        MsgBox("ｼﾘｱﾙﾅﾝﾊﾞｰｴﾗｰ：SuperProを確認して下さい。", MsgBoxStyle.OkOnly, "ﾌﾟﾛﾃｸﾄｴﾗｰ")
        Exit Sub
other_err:
        MsgBox("ｼﾘｱﾙﾅﾝﾊﾞｰｴﾗｰ：ご使用のﾌﾟﾛﾃｸﾄｷｰでは、本ｼｽﾃﾑは動作しません.", MsgBoxStyle.OkOnly, "ﾌﾟﾛﾃｸﾄｴﾗｰ")
        Exit Sub

Get_date_Err:
        MsgBox("登録日付が未設定です。", MsgBoxStyle.OkOnly, "ﾌﾟﾛﾃｸﾄｴﾗｰ")
        Exit Sub
use_err:
        MsgBox("使用期限が過ぎています。", MsgBoxStyle.OkOnly, "ﾌﾟﾛﾃｸﾄｴﾗｰ")
        Exit Sub
nuse_err:
        MsgBox("使用回数が過ぎています。", MsgBoxStyle.OkOnly, "ﾌﾟﾛﾃｸﾄｴﾗｰ")
        Exit Sub
date_err:
        MsgBox("ｼｽﾃﾑ日付が正しくありません。", MsgBoxStyle.OkOnly, "ﾌﾟﾛﾃｸﾄｴﾗｰ")
        Exit Sub
read_err:
        MsgBox("読み込みエラー。 SP_STATUS=" & ssta, MsgBoxStyle.OkOnly, "ﾌﾟﾛﾃｸﾄｴﾗｰ")
        Exit Sub
write_error:
        MsgBox("書き込みエラー。 SP_STATUS=" & ssta, MsgBoxStyle.OkOnly, "ﾌﾟﾛﾃｸﾄｴﾗｰ")
        Exit Sub
    End Sub
End Module
