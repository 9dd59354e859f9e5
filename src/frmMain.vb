''' <summary>
''' メイン画面。モジュールは既定インスタンス frmMain を参照するので、frmMain.～ に触れる処理は
''' New ではなく Load で行う。
''' </summary>
Public Class frmMain

    Public Sub New()
        InitializeComponent()
        Set_Grid_CalJoken(GridofCalJoken)
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AECPRO.KEY などは実行フォルダで名前だけで開かれるため、ライセンス確認より前に移る
        ELTENIA_PATH = GetAppPath()
        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)

        oSuperPro = New Superpro
        g_WebLicense = New AECLicense.Class1
        g_UserName = GetRegValue("Software\AEC Applications\AECLicense", "NAME")
        g_UserID = GetRegValue("Software\AEC Applications\AECLicense", "UID")
        g_PDC = GetRegWORD("Software\AEC Applications\AECLicense", "PDC")
        g_UserPass = GetRegValue("Software\AEC Applications\AECLicense", "PKEY")
        Chk_Protect_Attest(Me)

        Set_HelpName()
        RecentFile = New ToolStripMenuItem() {MenuItem_RecentFile00, MenuItem_RecentFile01, MenuItem_RecentFile02, MenuItem_RecentFile03, MenuItem_RecentFile04}
        GetRecentFile()
    End Sub

    ''' <summary>
    ''' 設計震度の行 (SaveFileAs の $設計震度: sw_snd, ksu(0..2), khData)。
    ''' </summary>
    Private Sub Set_Grid_CalJoken(ByVal Grid As AEC_GRID)
        Dim hd() As String = {"算定方法", "地域別震度", "地盤種別係数", "重要度係数", "設計震度"}
        Dim i As Integer

        Grid.Set_GridofRowCount_TxtAll(5)
        Grid.RowCount = 1
        Grid.RowHeadersVisible = False
        For i = 0 To 4
            Grid.Columns(i).HeaderCell.Value = hd(i)
            Grid.Columns(i).Width = 92
        Next
        Grid.Set_KetaMoji(0, "0", True)
        For i = 1 To 4
            Grid.Set_KetaMoji(i, "##0.000", True)
        Next
    End Sub

    Private Sub MenuItem_About_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_About.Click
        frmAbout.ShowDialog(Me)
    End Sub

    '   設計震度の算定 (OK で Eltenia.snd.khData と GridofCalJoken の設計震度が更新される)
    Private Sub Bt_Shindo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bt_Shindo.Click
        Dim kh As Double = Eltenia.snd.khData
        frmShindo.ShowDialog(Me)
        My.Forms.frmShindo = Nothing
        If Eltenia.snd.khData <> kh Then FState.Dirty = True
    End Sub

    ''' <summary>
    ''' Eltenia の内容を画面に表示する (新規作成・読込の後)。
    ''' </summary>
    Public Sub Set_ElteniaData()
        With GridofCalJoken.Rows(0)
            .Cells(0).Value = Format(Eltenia.snd.sw_snd, "0")
            .Cells(1).Value = Format(Eltenia.snd.ksu(0), "##0.000")
            .Cells(2).Value = Format(Eltenia.snd.ksu(1), "##0.000")
            .Cells(3).Value = Format(Eltenia.snd.ksu(2), "##0.000")
            .Cells(4).Value = Format(Eltenia.snd.khData, "##0.000")
        End With
    End Sub

    ''' <summary>
    ''' 画面の入力内容を Eltenia に確定する (データチェックの前に呼ばれる)。
    ''' </summary>
    Public Sub ChkElteniaData()
        With GridofCalJoken.Rows(0)
            Eltenia.snd.sw_snd = Val(.Cells(0).Value)
            Eltenia.snd.ksu(0) = Val(.Cells(1).Value)
            Eltenia.snd.ksu(1) = Val(.Cells(2).Value)
            Eltenia.snd.ksu(2) = Val(.Cells(3).Value)
            Eltenia.snd.khData = Val(.Cells(4).Value)
        End With
    End Sub

End Class
