''' <summary>
''' Shows and edits the pile count for each pile row in a one-column grid. The constructor sizes and
''' styles the grid at 20 rows before Load fills it. Load copies Eltenia.kus.Kuihon into the first
''' Eltenia.kjk.k_n rows and blanks the rest. OK reads those same rows back into Kuihon and closes.
''' Cancel closes without reading, so the shared data changes only through OK.
''' </summary>
Public Class frmKuiNum

    Private Sub frmKuiNum_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Set_Grid_KuiNum_Data(GridofKuiNum)
    End Sub

    Private Sub Set_Grid_KuiNum(ByVal Grid As AEC_GRID)
        Dim hh As Single
        Dim WW As Single
        Dim i As Integer
        Dim j As Integer
        Dim ex As Exception
        '-----------<<<  ＧＲＩＤ イニシャライズ設定　>>>---------------------------
        Grid.Set_GridofRowCount_TxtAll(1)
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 30
        Grid.StandardTab = True
        Grid.BorderStyle = BorderStyle.None
        WW = Grid.RowHeadersWidth
        ' hh starts at the header height and gains each row's height, so the grid is exactly tall
        ' enough for all rows: 20 + 20×16 = 340.
        hh = Grid.ColumnHeadersHeight + 0

        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect
        Grid.RowCount = 20
        Grid.Columns(0).HeaderCell.Value = "杭本数"
        Grid.Columns(0).Width = 60
        Grid.Set_KetaMoji(0, "##0", True)

        ' j is never assigned and so stays 0, which makes the loop cover every row.
        For i = j To Grid.RowCount - 1
            Grid.Rows(i).Height = 16
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            hh = hh + Grid.Rows(i).Height
        Next

        ' The width is the row-header width plus the single column: 30 + 60 = 90.
        WW = WW + Grid.Columns(0).Width

        hh = hh
        Grid.Width = WW
        Grid.Height = hh
        '<右詰め>
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.Set_CellColorSelected(Color.White, Color.Navy)

        Try
            '---<<<< CurrentCell_PositionChangeイベントが実行されるようにする
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex
        End Try

    End Sub

    Private Sub Set_Grid_KuiNum_Data(ByVal Grid As AEC_GRID)
        Dim i As Integer

        ' 行 i は杭列 i + 1 の杭本数 (Eltenia.kus.Kuihon)。杭列数 k_n より後の行は空欄
        Lbl_gm.Text = "杭列ごとの杭本数"
        For i = 0 To Grid.RowCount - 1
            ' Only rows below k_n get values; if k_n is above 20, the later counts are not shown.
            If i < Eltenia.kjk.k_n Then
                Grid.Rows(i).Cells(0).Value = Format(Eltenia.kus.Kuihon(i), "##0")
            Else
                Grid.Rows(i).Cells(0).Value = ""
            End If
        Next i
        Grid.AEC_RowCount = Eltenia.kjk.k_n

    End Sub

    Private Sub Get_Grid_KuiNum_Data(ByVal Grid As AEC_GRID)
        Dim i As Integer

        For i = 0 To Eltenia.kjk.k_n - 1
            ' Appending "" turns an empty cell into text, and Val gives 0 for blank input and
            ' reads only the leading number, so "12abc" gives 12.
            Eltenia.kus.Kuihon(i) = Val(Grid.Rows(i).Cells(0).Value & "")
        Next i

    End Sub

    Private Sub Bt_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK.Click
        Get_Grid_KuiNum_Data(GridofKuiNum)
        Close()
    End Sub

    Private Sub Bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Cancel.Click
        Close()
    End Sub

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Set_Grid_KuiNum(GridofKuiNum)
    End Sub
End Class
