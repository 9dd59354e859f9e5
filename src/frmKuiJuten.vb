' Edits the fill (grout) layout of the pile selected by Kui_Index and previews it in a picture
' box. The constructor builds the grid and a bitmap with its Graphics, and Load copies the
' Eltenia.kus arrays into the grid, text boxes and check box before drawing. Grid edits and check
' box changes redraw the preview through Draw_BK.Draw_Kui_Juten. Only OK writes the values back to
' Eltenia.kus, and Cancel closes without changing anything. Disposed releases the bitmap and its
' Graphics.
Imports System.Drawing
Imports AEC_LICENSE_Class

Public Class frmKuiJuten

  Public Pic_bm As Graphics

  Public Sub New()
    InitializeComponent()   ' この呼び出しはデザイナーで必要です。

    '初期値設定

    'この呼び出しは、Windows フォーム デザイナで必要です。
    'InitializeComponent()初期化 の後に初期化を追加します。

    Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
    Pic_bm = Graphics.FromImage(Pic_gm.Image)

    ' Grid設定
    Call Set_Grid_Juten(GridofJuten)
  End Sub

  Private Sub frmKuiJuten_Load(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles MyBase.Load


    ' 充填体定義読込み
    Call Set_Grid_Juten_Data(GridofJuten)

    ' Both values are shown with three decimals; they are written back only by OK.
    Txt_gm10.Text = Format(Eltenia.kus.m_dEjt(Kui_Index), "##0.000")
    Txt_gm11.Text = Format(Eltenia.kus.J_Jiju(Kui_Index), "##0.000")

    ' The preview is drawn from the grid contents, not from the stored arrays, so later unsaved
    ' edits appear in it as well.
    Call Draw_BK.Draw_Kui_Juten(Pic_bm, Pic_gm, GridofJuten, Disp_Length)

    If Eltenia.kus.sw_Jtn(Kui_Index) = 0 Then
      Chk_gm00.Checked = False
    Else
      Chk_gm00.Checked = True
    End If

    GridofJuten.Visible = True
    Chk_gm00.Visible = False

    ' When both switches hold, the check box replaces the grid, and the preview is redrawn from
    ' the Boolean check state instead of the grid rows.
    If sw_CK_Jtn <> 0 Then  '充填施工の確認
      If Eltenia.kjk.jkt > 1 Then  '組杭の場合
        GridofJuten.Visible = False
        Chk_gm00.Visible = True

        Call Draw_BK.Draw_Kui_Juten(Pic_bm, Pic_gm, Chk_gm00.Checked, Disp_Length)
      End If
    End If


  End Sub

  Private Sub Set_Grid_Juten(ByVal Grid As AEC_GRID)
    Grid.AEC_LineMenuFlag = True
    Call Grid.Set_GridofRowCount_TxtAll(2)
    Call Grid.Set_GridofCol_ComboBox(1, "充填無|充填有")
    Grid.AllowUserToAddRows = False           ' 行の追加 初期False
    Grid.AllowUserToDeleteRows = False        'DataGridView　削除禁止
    Grid.AllowUserToResizeRows = False        '行高さ変更不可
    Grid.AllowUserToResizeColumns = False     ' 列幅の変更禁止
    Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing 'Columnの高さ固定
    Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter  ' 行ヘッダーの配置
    Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter     ' 列名の配置

    Grid.StandardTab = True   ' Tabでフォーカス移動 初期False

    '幅の設定をしていれば
    Grid.RowHeadersWidth = 30   '行ヘッダーの幅
    Grid.ColumnHeadersHeight = 20 '列名の高さ

    ' Both totals start from the header sizes. Each column is 80 wide and each row 16 high, so
    ' with two columns the width is 30+160+17=207 and the height is 20+6*16=116, which shows six
    ' of the ten rows.
    Dim width As Single = Grid.RowHeadersWidth + 0
    Dim height As Single = Grid.ColumnHeadersHeight + 0
    Grid.RowCount = 10  'DataGridView 行の設定

    Dim ii As Integer

    '列幅の合計を計算
    For ii = 0 To Grid.ColumnCount - 1
      Grid.Columns(ii).Width = 80     '列幅
      width += Grid.Columns(ii).Width
    Next

    '行の高さの合計を計算
    For ii = 0 To Grid.RowCount - 1
      Grid.Rows(ii).Height = 16    '行の高さ
    Next
    height += Grid.Rows(0).Height * 6

    'BorderStyleをEnableResizingに設定すると幅と高さが１ピクセル小さくなる
    Grid.BorderStyle = BorderStyle.None

    '幅と高さを設定
    Grid.Width = width + CSng(17)
    Grid.Height = height

    Grid.Columns(0).HeaderText = "上限位置 (m)"
    Grid.Columns(1).HeaderText = "充填の有無"

    '小数点以下3桁
    Grid.Set_KetaMoji(0, "##0.000", True)


    ' 行数表示フラグ
    Grid.AEC_LineNoFlag = True
    ' カーソルをGrid内に移すフラグ
    Grid.AEC_EnterFlg = True

    ' カーソル設定 セル選択状態

    Try
      Grid.CurrentCell = Grid(0, 0)
      Grid.CurrentCell.Selected = False
      Grid.CurrentRow.Selected = False
    Catch ex As Exception

    End Try

  End Sub

  Private Sub Set_Grid_Juten_Data(ByVal Grid As AEC_GRID)

    Dim i As Integer

    ' Filled rows get a 1-based row number, the elevation as text and the fill label; the rows
    ' below Jtn_N are blanked.
    For i = 0 To Eltenia.kus.Jtn_N(Kui_Index) - 1
      Grid.Rows(i).HeaderCell.Value = CStr(i + 1)

      Grid.Rows(i).Cells(0).Value() = Format(Eltenia.kus.JtnHyoko(Kui_Index, i), "#0.000")
      If Eltenia.kus.Jtn_Hnti(Kui_Index, i) = 0 Then
        Grid.Rows(i).Cells(1).Value() = "充填無"
      Else
        Grid.Rows(i).Cells(1).Value() = "充填有"
      End If

    Next i
    For i = Eltenia.kus.Jtn_N(Kui_Index) To Grid.Rows.Count - 1
      Grid.Rows(i).HeaderCell.Value = ""
      Grid.Rows(i).Cells(0).Value() = ""
      Grid.Rows(i).Cells(1).Value() = ""
    Next i
    Grid.AEC_RowCount = Eltenia.kus.Jtn_N(Kui_Index)

  End Sub

  Private Sub Get_Grid_Juten_Data(ByVal Grid As AEC_GRID)
    Dim n As Integer
    Dim i As Integer

    n = 0
    ' Only the leading run of rows that have both cells non-empty is counted. For example, if rows
    ' 0 and 1 are filled, row 2 is blank and row 3 is filled, n is 2 and row 3 is dropped.
    For i = 0 To Grid.Rows.Count - 1
      If Not (Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(1).Value <> "") Then
        Exit For
      End If
      n = n + 1
    Next i
    If Eltenia.kus.Jtn_N(Kui_Index) <> n Then
      Eltenia.kus.Jtn_N(Kui_Index) = n
    End If

    For i = 0 To Eltenia.kus.Jtn_N(Kui_Index) - 1
      ' Val turns non-numeric text into 0; any label other than 充填無 is stored as 1.
      Eltenia.kus.JtnHyoko(Kui_Index, i) = Val(Grid.Rows(i).Cells(0).Value)

      If Grid.Rows(i).Cells(1).Value = "充填無" Then
        Eltenia.kus.Jtn_Hnti(Kui_Index, i) = 0
      Else
        Eltenia.kus.Jtn_Hnti(Kui_Index, i) = 1
      End If

    Next i

  End Sub

  Private Sub GridofJuten_CellEndEdit(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofJuten.CellEndEdit
    Call Draw_BK.Draw_Kui_Juten(Pic_bm, Pic_gm, GridofJuten, Disp_Length)
  End Sub
  Private Sub Txt_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm10.Enter, Txt_gm11.Enter
    ' Entering resets the flag, so the first click selects all the text and the next click only
    ' places the caret; after that, clicks alternate between the two.
    MD_TXT_SEL_FLG = False
  End Sub

  Private Sub Txt_gm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm10.Leave, Txt_gm11.Leave
    Dim TX1 As TextBox = sender
    ' Leaving reformats the entry to three decimals; text that is not a number becomes 0.000.
    TX1.Text = Format(Val(TX1.Text), "##0.000")
  End Sub

  Private Sub Txt_gm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm10.MouseDown, Txt_gm11.MouseDown
    Dim TX1 As TextBox
    TX1 = sender

    If MD_TXT_SEL_FLG = False Then
      MD_TXT_SEL_FLG = True
    Else
      MD_TXT_SEL_FLG = False
    End If

    If MD_TXT_SEL_FLG = True Then
      TX1.SelectAll()
    End If

  End Sub

  Private Sub Btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OK.Click

    Call Get_Grid_Juten_Data(GridofJuten)

    Eltenia.kus.m_dEjt(Kui_Index) = Val(Txt_gm10.Text)
    Eltenia.kus.J_Jiju(Kui_Index) = Val(Txt_gm11.Text)
    ' The check box was loaded from sw_Jtn, so while it stays hidden the stored value is written
    ' back unchanged.
    If Chk_gm00.Checked = False Then
      Eltenia.kus.sw_Jtn(Kui_Index) = 0
    Else
      Eltenia.kus.sw_Jtn(Kui_Index) = 1
    End If

    Me.Close()
  End Sub

  Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
    Me.Close()
  End Sub

  Private Sub frmKuiJuten_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
    If Pic_bm IsNot Nothing Then
      Pic_bm.Dispose()
      Pic_bm = Nothing
    End If
    If Pic_gm IsNot Nothing AndAlso Pic_gm.Image IsNot Nothing Then
      ' The image is detached from the picture box before it is disposed, so the box never holds a
      ' disposed bitmap; the Graphics above is released first.
      Dim img As Image = Pic_gm.Image
      Pic_gm.Image = Nothing
      img.Dispose()
    End If
  End Sub

  Private Sub Chk_gm00_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm00.CheckedChanged
    ' This uses the same condition as Load, so the check box only redraws when it is the visible
    ' control.
    If sw_CK_Jtn <> 0 Then  '充填施工の確認
      If Eltenia.kjk.jkt > 1 Then  '組杭の場合
        Call Draw_BK.Draw_Kui_Juten(Pic_bm, Pic_gm, Chk_gm00.Checked, Disp_Length)
      End If
    End If

  End Sub
End Class
