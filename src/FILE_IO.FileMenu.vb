' Handles the File menu: opening a project file in one of several formats, saving under the
' current or a newly chosen name, asking whether to keep unsaved changes, and keeping a four-entry
' recent-file list in the application's settings store. File_Open runs SaveCheck first, resets
' shared state, picks a reader by the file's ending, and ends in UpdateFileMenu, as File_SaveAs
' also does. GetFilePath refreshes the shared ELTENIA_FPATH and ELTENIA_FTitle after each open or
' save, and these seed the next dialog's folder and the path File_Save builds. The current name is
' read back from frmMain.Text, so that title must keep the fixed 13-character prefix these
' routines strip.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module FILE_IO

    ''' <summary>
    ''' Returns -1 when the user cancels either the save prompt or the dialog, and 0 after a file is
    ''' picked in the dialog; with SW nonzero, Fname is used directly and no dialog is shown.
    ''' </summary>
    Public Function File_Open(ByVal SW As Integer, ByVal Fname As String) As Object
        Dim NFname As String
        Dim I As Integer
        ' An SP_MODE of -1 skips the unsaved-changes prompt. Only SaveCheck's cancel result (2)
        ' stops the open; 0 (saved or unchanged) and 1 (declined) both go on to replace the
        ' current data.
        If basProtectValues.SP_MODE <> -1 Then
            'UPGRADE_WARNING: Function の戻り値を変更します。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"' をクリックしてください。
            If (SaveCheck() = 2) Then
                File_Open = -1
                Exit Function
            End If
        End If
        '次にエラーが起きたときに意識的に確かめられるまでeeerrorの状態を保留する
        On Error Resume Next
        If SW = 0 Then
            With frmMain.OpenFileDialog1
                .FileName = ""
                ' Five formats are listed, but the reader is chosen later by the name's ending,
                ' not by which filter entry was selected.
                .Filter = "鋼管式防波堤2007 (*.ws3)|*.ws3|鋼管式防波堤2007 (*.ws2)|*.ws2|鋼管式防波堤 (*.eltenia)|*.eltenia|ｶｰﾃﾝｳｫｰﾙ式防波堤２ (*.cw2)|*.cw2|ｶｰﾃﾝｳｫｰﾙ式防波堤   (*.cdt)|*.cdt"
                .InitialDirectory = ELTENIA_FPATH
            End With
            If frmMain.OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                NFname = frmMain.OpenFileDialog1.FileName
                'UPGRADE_WARNING: Function の戻り値を変更します。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"' をクリックしてください。
                File_Open = 0 '戻り値ok
            Else
                NFname = ""
                'UPGRADE_WARNING: Function の戻り値を変更します。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"' をクリックしてください。
                File_Open = -1 'キャンセル
                ' Cancelling returns before any state is reset, so the loaded data stays as it
                ' was.
                Exit Function
            End If
        Else
            NFname = Fname 'ファイル名指定の時
        End If

        'コントロール配列をクリア 表示配列名を初期化
        Call Eltenia.Init()
        ' The Init calls run and every Cmb_n entry and SelPtnB are set to -1 before any reader
        ' runs.
        Call CWs.Init()
        Dim objLoop As Integer
        For objLoop = 0 To Cmb_n.Length - 1
            Cmb_n(objLoop) = -1
        Next
        SelPtnB = -1

        ' This also stores the folder in ELTENIA_FPATH, which the next dialog starts in and
        ' File_Save builds its path from.
        Call GetFilePath(NFname, ELTENIA_FPATH, ELTENIA_FTitle) 'ファイル名をpathとtitleに分ける
        ' The match is case-sensitive on the file's ending; any other ending, including
        ' .cdt, goes to OpenFile_cw2.
        If (Microsoft.VisualBasic.Right(NFname, 3) = "ws3") Then
            Call OpenFile(NFname)
        ElseIf (Microsoft.VisualBasic.Right(NFname, 3) = "ws2") Then
            Call OpenFile_ws2(NFname)
        ElseIf (Microsoft.VisualBasic.Right(NFname, 7) = "eltenia") Then
            Call OpenFile_eltenia(NFname, 0)
        Else
            Call OpenFile_cw2(NFname)
        End If

        ' With errors skipped, this runs whatever the reader did, moving the name to the top of
        ' the recent-file list.
        Call UpdateFileMenu(NFname)
    End Function
    ''' <summary>
    ''' Returns -1 after saving under the existing name and 0 when the title yields no name; an
    ''' untitled document goes to File_SaveAs, and File_Save itself then returns 0.
    ''' </summary>
    Public Function File_Save() As Integer
        Dim Fname As String
        Dim Sw As Integer
        If frmMain.Text = "鋼管式防波堤2007 - 無題" Then
            'UPGRADE_WARNING: File_Save() を呼び出しても結果が使用されません。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="9B7D5ADD-D8FE-4819-A36F-6DDB0AA88220"' をクリックしてください。
            Call File_SaveAs()
        Else
            ' Strips the 13-character prefix (six characters of product name, "2007" and " - ")
            ' that comes before the document title.
            Fname = Microsoft.VisualBasic.Right(frmMain.Text, Len(frmMain.Text) - 13)
            Sw = 0
            If Not Fname = "" Then
                If Sw = 0 Then
                    ' ELTENIA_FPATH keeps its trailing backslash from GetFilePath, so "C:\d\" & "abc"
                    ' & ".ws3" gives "C:\d\abc.ws3".
                    Fname = ELTENIA_FPATH & Fname & ".ws3"
                End If
                'UPGRADE_WARNING: Function の戻り値を変更します。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"' をクリックしてください。
                SaveFileAs(Fname, 0)
                'UPGRADE_WARNING: Function の戻り値を変更します。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"' をクリックしてください。
                File_Save = -1
                ' Refreshes ELTENIA_FPATH and ELTENIA_FTitle from the full path just saved; unlike
                ' File_SaveAs, this does not touch the recent-file list.
                Call GetFilePath(Fname, ELTENIA_FPATH, ELTENIA_FTitle) 'ファイル名をpathとtitleに分ける
            Else
                'UPGRADE_WARNING: Function の戻り値を変更します。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"' をクリックしてください。
                File_Save = 0
            End If
        End If
    End Function


    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''処理      : "[名前を付けて保存]ダイアログボックス関数"
    ''
    ''戻り値    : 保存されたときTrue、キャンセルされたとき
    ''            False
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function File_SaveAs() As Object
        ''ファイル選択ダイアログの初期化
        Dim Sw As Integer
        Dim Fname As String
        If frmMain.Text = "鋼管式防波堤2007 - 無題" Then
            Fname = "Untitled.ws3"
        Else
            ' Seeds the dialog with the current title, using the same 13-character prefix strip as
            ' File_Save.
            Fname = Microsoft.VisualBasic.Right(frmMain.Text, Len(frmMain.Text) - 13)
        End If

        ' Sw starts at 0, so the dialog shows at least once; it repeats only when the user
        ' declines to overwrite an existing file.
        Do While Sw = 0
            ''ファイル選択ダイアログを表示
            Fname = GetFileName(Fname)

            ''キャンセルされ、ダイアログボックスを閉じた場合
            If Fname = "" Then
                File_SaveAs = False
                Exit Function
            End If
            ' Dir returns an empty string when nothing matches, so a nonempty result means the
            ' file exists and needs confirmation here, because GetFileName turns off the dialog's
            ' own prompt.
            If Not Dir(Fname) = "" Then
                Sw = MsgBox("既存の［" & Microsoft.VisualBasic.Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4) & "］に上書きしますか？", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, "CHECK")
                If Sw = vbYes Then '上書きＯＫ
                    ' MsgBox returns vbYes, vbNo or vbCancel, so Sw is reset to 1 to leave the
                    ' loop or 0 to repeat it.
                    Sw = 1
                ElseIf Sw = vbNo Then 'ちがう名前
                    ' Drops the last four characters and reopens the dialog with that name;
                    ' "C:\d\abc.ws3" becomes "C:\d\abc".
                    Fname = Microsoft.VisualBasic.Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4)
                    Sw = 0
                Else
                    File_SaveAs = False ''キャンセル
                    Exit Function
                End If
            Else
                Sw = 1 ''新規保存
            End If
        Loop

        ''OKボタンがクリックされたとき
        If Not Fname = "" Then ''ファイル名が入力されている
            ' Saves first, then records the name in the recent list, then splits it into
            ' ELTENIA_FPATH and ELTENIA_FTitle for later saves and dialogs.
            Call SaveFileAs(Fname, 0)
            File_SaveAs = True
            Call UpdateFileMenu(Fname)
            Call GetFilePath(Fname, ELTENIA_FPATH, ELTENIA_FTitle) 'ファイル名をpathとtitleに分ける
        Else
            File_SaveAs = False ''キャンセル
        End If

    End Function
    ''' <summary>
    ''' Returns the chosen full path, or an empty string on cancel, which File_SaveAs treats as
    ''' cancellation.
    ''' </summary>
    Public Function GetFileName(ByVal FileName As String) As Object
        ''デフォルトの設定
        Dim Fext As String
        Fext = frmMain.SaveFileDialog1.DefaultExt
        With frmMain.SaveFileDialog1
            .AddExtension = True 'ｽﾀﾝﾀﾞｰﾄﾞ.ﾃﾞﾌｫﾙﾄの拡張子を与える
            .FileName = FileName '[]内に手入力されたファイル名

            .Filter = "鋼管式防波堤2007(*.ws3)|*.ws3"
            .InitialDirectory = ELTENIA_FPATH
            ' Turned off because File_SaveAs asks about overwriting itself, with Yes/No/Cancel.
            .OverwritePrompt = False
            ' With AddExtension on, a typed name without an extension gets this one appended, so
            ' "abc" comes back as "abc.ws3".
            .DefaultExt = ".ws3" 'ｽﾀﾝﾀﾞｰﾄﾞ.[Filter]を与える
        End With

        ''ファイル選択ダイアログを表示する
        Fext = frmMain.SaveFileDialog1.DefaultExt
        If frmMain.SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            GetFileName = frmMain.SaveFileDialog1.FileName
        Else
            GetFileName = ""
        End If
    End Function

    Public Sub GetFilePath(ByVal Moji As String, ByRef FPath As String, ByRef FName As String)
        Dim MojiMax As Integer
        Dim strMoji As String
        Dim I As Integer

        MojiMax = Len(Moji)
        ' An empty input clears both outputs instead of running the loop.
        If MojiMax <= 0 Then FPath = "" : FName = "" : Exit Sub
        For I = MojiMax To 1 Step -1
            strMoji = Mid(Moji, I, 1)
            If strMoji = "\" Or strMoji = "/" Then Exit For
        Next I
        ' With no separator the loop ends at I = 0, giving an empty path and the whole string as
        ' the name. "C:\a\b.ws3" gives "C:\a\" and "b.ws3".
        FPath = Mid(Moji, 1, I)
        FName = Mid(Moji, I + 1)

    End Sub


    ''' <summary>
    ''' Moves FileName to the first stored slot, then reloads the menu items from the stored values.
    ''' </summary>
    Public Sub UpdateFileMenu(ByVal FileName As String)
        Dim nPos As Integer, nRet As Integer
        nRet = OnRecentFileList(FileName, nPos)
        Call WriteRecentFile(FileName, nPos)
        Call GetRecentFile()
    End Sub
    ''' <summary>
    ''' Compares exactly, case included, with the four menu texts; on a match nPos is that slot,
    ''' otherwise 4, so the last slot is the one pushed out.
    ''' </summary>
    Public Function OnRecentFileList(ByVal FileName As String, ByRef nPos As Integer) As Integer
        Dim nRead As Integer
        For nRead = 1 To 4
            If RecentFile(nRead).Text = FileName Then
                OnRecentFileList = True : nPos = nRead : Exit Function
            End If
        Next nRead
        OnRecentFileList = False
        nPos = 4
    End Function

    Public Sub WriteRecentFile(ByVal FileName As String, ByVal nPos As Integer)
        Dim nRead As Integer
        Dim tmpString As String
        Dim strItem As String
        ' Walks from nPos-1 down to 1 so each slot is copied one place down before it is
        ' overwritten; with A,B,C,D and C reopened (nPos 3), B goes to slot 3, A to slot 2, and
        ' then C is written to slot 1, giving C,A,B,D. Empty slots are not copied.
        For nRead = nPos - 1 To 1 Step -1
            strItem = "RecentFile" & nRead
            tmpString = GetSetting(ThisApp, ThisKey, strItem, "")
            If Not tmpString = "" Then
                strItem = "RecentFile" & (nRead + 1)
                SaveSetting(ThisApp, ThisKey, strItem, tmpString)
            End If
        Next nRead
        ' Save the new entry as first MRU entry in the registry
        SaveSetting(ThisApp, ThisKey, "RecentFile1", FileName)
    End Sub
    Public Sub GetRecentFile()
        Dim AllEntries As Object
        Dim nRead As Integer
        ' A missing RecentFile1 yields the default empty string, which equals Nothing in a VB
        ' string comparison, so an empty history leaves the menu untouched.
        If GetSetting(ThisApp, ThisKey, "RecentFile1", "") = Nothing Then
            '履歴がない場合は何もしない
        Else
            'Retrieve all registry MRU values
            AllEntries = GetAllSettings(ThisApp, ThisKey)
            ' Set MRU recentfile text and show the entry
            For nRead = 0 To 3
                ' All four items are cleared and hidden first, so slots with no stored value stay
                ' hidden; in the loop below, "RecentFile" is ten characters long, so Mid from
                ' position 11 gives the slot number, and "RecentFile3" gives 3.
                RecentFile(nRead + 1).Text = ""
                'UPGRADE_WARNING: オブジェクト mnuRecentFile(nRead) のプロパティが変更されました。 新しい動作について詳しくは、次をご覧ください 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                RecentFile(nRead + 1).Visible = False
            Next nRead
            ' Only RecentFile1 to RecentFile4 are ever written, so at most four rows come back.
            ' Column 0 holds the name, column 1 the value. The rows come in no set order, so
            ' the slot number in the name (after "RecentFile") picks the menu item.
            For nRead = 0 To UBound(AllEntries)
                'UPGRADE_WARNING: オブジェクト mnuRecentFile(nRead).Text の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                RecentFile(Val(Mid(AllEntries(nRead, 0), 11))).Text = AllEntries(nRead, 1)
                'UPGRADE_WARNING: オブジェクト mnuRecentFile(nRead) のプロパティが変更されました。 新しい動作について詳しくは、次をご覧ください 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                RecentFile(Val(Mid(AllEntries(nRead, 0), 11))).Visible = True
            Next nRead
        End If
    End Sub
    ''' <summary>
    ''' Returns 0 when the data is unchanged or was saved, 1 when the user chose not to save or
    ''' File_Save returned 0, and 2 when the prompt was cancelled.
    ''' </summary>
    Public Function SaveCheck() As Integer
        Dim Sw As Integer
        If FState.Dirty = True Then
            Sw = MsgBox("データは更新されています。保存しますか？", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, "保存確認")
            Select Case Sw
                Case vbYes
                    '保存作業に入る
                    If File_Save() = 0 Then 'ダイアログでキャンセルされた
                        SaveCheck = 1
                    Else
                        SaveCheck = 0
                    End If
                Case vbNo '保存せず
                    SaveCheck = 1
                Case Else 'キャンセル
                    SaveCheck = 2
            End Select
        Else
            SaveCheck = 0
        End If
    End Function
End Module
