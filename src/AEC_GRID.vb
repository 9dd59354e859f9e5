' Extends the WinForms DataGridView into a fixed-size data-entry grid whose filled rows form a
' block at the top. The column builders rebuild or replace columns. Every column addition resizes
' and resets the per-column and per-cell arrays: number formats, read-only rules, help texts and
' image sets. Every row addition resets the per-cell formats and image states, so columns and rows
' must exist before formats, rules and images are configured. Set_CellTVal registers read-only
' rules, and Set_CellEditData applies them one row at a time, followed by the checkbox and image
' count limits; edit ends, pastes, inserts, deletes and image clicks all call it. A context menu
' (and Ctrl+C, Ctrl+V and Delete while the menu flag is on) drives clipboard copy, paste, insert
' and delete over the data rows, Set_LineNo renumbers the filled rows, and Enter moves to the next
' visible cell.
Option Strict Off

Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Microsoft.VisualBasic

''' <summary>
''' The host builds columns with the Set_Grid methods, adds rows, then sets formats, rules, images
''' and flags; the event handlers below apply them as the user edits.
''' </summary>
Public Class AEC_GRID

    Inherits System.Windows.Forms.DataGridView

    Public Err_Flg As Boolean = False       'データチェック・エラーフラグ

#Region "一般型宣言"
    '-----------------------------------
    '   一般型宣言
    '-----------------------------------
    Public Structure EditFlgData
        ''' <summary>
        ''' EF is indexed by target column: True means that column becomes read-only when the judge
        ''' column's cell text equals Moji.
        ''' </summary>
        Public EF() As Boolean
        Public Moji As String
        Public PrevMoji As String
    End Structure

    ''' <summary>
    ''' One entry per judge column, and Np counts how many G_Flg slots are in use. G_Flg has one
    ''' slot per column, so a judge column can hold at most that many distinct trigger values.
    ''' </summary>
    Public Structure GyoEditFlg
        Public Np As Integer
        Public G_Flg() As EditFlgData
    End Structure
#End Region

#Region "変数宣言"
    '-----------------------------------
    '   変数宣言
    '-----------------------------------
    Dim KetaMoji_Col() As String        'セルに表示する数値フォーマット
    Dim KetaEdit_Col() As Boolean       'セルに表示する数値に対するフォーマット有り無しフラグ
    ''' <summary>
    ''' Indexed (column, row), unlike ImgValue, which is (row, column). RowsAdded refills every cell
    ''' from KetaMoji_Col, so per-cell overrides from the four-argument Set_KetaMoji must be set
    ''' after all rows exist.
    ''' </summary>
    Dim KetaMoji(,) As String           'セルに表示する数値フォーマット
    Dim KetaEdit(,) As Boolean          'セルに表示する数値に対するフォーマット有り無しフラグ

    ''' <summary>
    ''' Height of the filled block at the top of the grid. Set_LineNo recomputes it only when line
    ''' numbers are on; otherwise it holds whatever the host stores through AEC_RowCount. Paste,
    ''' insert, delete and menu enabling all bound their work by it.
    ''' </summary>
    Dim mbInpRowCount As Integer = 0    'データがある行数
    Dim CpyMoji(,) As String            'コピーしたデータの格納エリア
    Dim CpyGyoCount As Integer          'コピーした行数
    Dim CpyRetCount As Integer          'コピーしたセット数
    Dim GridName As String = ""         'グリッドアイテムコントロール名
    ''' <summary>
    ''' Copy, paste and copy-insert run only while this is 0; the constructor sets it to 0.
    ''' </summary>
    Dim CpyMode As Integer = 0          'ハンディコピーモード（0:通常処理（デフォルト）、0以外:ハンディコピーとして処理）
    'Copy_Clip_Handy/Paste_Clip_Handy処理で使用

    Dim MenuFlg As Boolean = False      'False: ContextMenuStri1未表示、True: ContextMenuStri1表示
    Dim KeyCmdDelFlg As Boolean = False 'False: Delete 動作禁止、True: Delete 動作許可
    Dim LineFlg As Boolean = False      'False: 行番号表示 禁止、True: 行番号表示
    '<< フォームへ 2013.7
    Dim NotEdit_BkColor As Color        'QUOTを入力不可にしたときの背景色
    Dim NotEdit_FrColor As Color        'QUOTを入力不可にしたときの文字色
    Dim ChkBkOn_BkColor As Color        'チェックボックスで、チェックされた時の背景色 .ForeColor は不要（文字色はない）
    Dim Selected_BkColor As Color       '選択されてた時の背景色
    Dim Selected_FrColor As Color       '選択されてた時の文字色
    Dim Default_BkColor As Color        '通常時の背景色
    Dim Default_FrColor As Color        '通常時の文字色
    '>>

    Dim LeaveEv_Flg As Integer          'データグリッドビューのFocus無し処理
    ''' <summary>
    ''' RowsAdded clears this and every CellEnter sets it at its end, so the first cell entry after
    ''' rows are added does not send F2 to a combo cell.
    ''' </summary>
    Dim Cmb_Clk_Flg As Boolean          'コンボボックスをOPENするか、選択処理か
    Dim EnterFlg As Boolean = False     'カレントセル制御
    Dim HelpFlg As Boolean = False      'セルFOCUS移動時のイベントフラグ
    Dim HelpMsgTxt() As String          'コントロール（Labelコントロール）へ渡す文字の生成エリア
    ''' <summary>
    ''' Declared without a type, so .Text on it is late-bound: any object with a Text property
    ''' works, and an object without one fails at run time.
    ''' </summary>
    Dim HelpLabel = Nothing             'コントロール（Labelコントロール）

    Dim Gyo_CFlg As Boolean = False     'Ture:チェックボックス集計有り
    ''' <summary>
    ''' With Gyo_CFlg on, the checkbox and image passes lock the unchecked cells of a row once this
    ''' many are on; 1 gives radio-button behavior.
    ''' </summary>
    Dim Gyo_Nmax As Integer = 0         'チェックボックス集計数（集計数　0：処理無し　1以上：集計数）

    Dim SelectCellColor_Flg As Boolean = False  'F:選択時にセル背景色を変更しない。T:選択時にセル背景色を変更する。
    Dim Cell_EditFlg As Boolean = True      'セル制御（F:false/T:true）
    Dim Cell_TxtEFlg As Boolean = True      'セル制御（T:Txt/F:File）
    Dim Cell_Col_Flg As Boolean = True      'セル制御（F:行全体も同時制御/T:行全体も同時制御しない）
    ''' <summary>
    ''' Read-only rules. Set_EditFlgData rebuilds them empty on each column addition, and
    ''' Set_CellTVal fills them.
    ''' </summary>
    Dim GyoEdit() As GyoEditFlg             '行単位のEDIT制御エリア
    Dim CellPst_ReadOnlyFlg As Boolean = False 'セル貼り付け時　False：編集禁止　True：編集可能

    Dim Cell_MAX_Value As Double                'セル入力できる最大値
    Dim Cell_MIN_Value As Double                'セル入力できる最小値

    ''' <summary>
    ''' Indexed (row, column). Holds the on/off state of image columns, because the cell Value only
    ''' holds the picture; read-only rules on image columns compare against its "True"/"False" text.
    ''' RowsAdded resets all of it to False.
    ''' </summary>
    Public ImgValue(,) As Boolean                   'イメージカラムにTrue/Falseを保存しておく
    Public Img_Val_False() As Image             'イメージカラムのFalse時の画像Set
    Public Img_Val_True() As Image              'イメージカラムのTrue時の画像Set
    Public Img_Enb_False() As Image             'イメージカラムのEnbled = False時の画像Set
    ''' <summary>
    ''' Untyped; the rule passes compare it with 0. In that case a locked text cell shows "--" and a
    ''' locked image cell shows Img_Enb_False; otherwise the values are left as they are.
    ''' </summary>
    Dim Img_Enb_Change = False                  'イメージカラムのEnbled = False時の画像を消すフラグ（False:無し,True:有り）
    ''' <summary>
    ''' True lets a click toggle an image cell; False lets a click only turn it on.
    ''' </summary>
    Dim Img_Click_Flg As Boolean = True               'イメージカラムのFalse⇒True処理(True/False)
    Public AEC_FLG As Boolean = False
#End Region

#Region "プロパティー定義"

    Public Property Aec_Img_Click_Flg As Boolean
        Get
            Return Img_Click_Flg
        End Get
        Set(ByVal value As Boolean)
            Img_Click_Flg = value
        End Set
    End Property

    Public Property AEC_HelpMsgFlag() As Boolean
        Get
            Return HelpFlg
        End Get
        Set(ByVal value As Boolean)
            ' Turning this on makes cell enter, cell click and current-cell changes write the
            ' column's help text to AEC_HelpMsgCtl.
            HelpFlg = value
        End Set
    End Property

    ''' <summary>
    ''' HelpMsgTxt is sized to the column count and cleared whenever a column is added, so set these
    ''' texts after the columns are final; an index outside the columns throws.
    ''' </summary>
    Public Property AEC_HelpMsgTxt(ByVal ColIndex As Integer) As String
        Get
            Return HelpMsgTxt(ColIndex)
        End Get
        Set(ByVal value As String)
            HelpMsgTxt(ColIndex) = value
        End Set
    End Property

    ''' <summary>
    ''' Any object with a Text property. It must be set before AEC_HelpMsgFlag is turned on,
    ''' because cell changes then write to it.
    ''' </summary>
    Public Property AEC_HelpMsgCtl() As Object
        Get
            Return HelpLabel
        End Get
        Set(ByVal Value As Object)
            HelpLabel = Value
        End Set
    End Property

    ''' <summary>
    ''' Background for checked checkbox cells and for image cells that are on, used by the rule
    ''' passes.
    ''' </summary>
    Public Property AEC_CellColorCheckOn() As Color
        Get
            Return ChkBkOn_BkColor
        End Get
        Set(ByVal value As Color)
            ChkBkOn_BkColor = value
        End Set
    End Property

    '読み取り専用色（背景色）　property
    Public Property AEC_CellBackColorNotEdit() As Color
        Get
            Return NotEdit_BkColor
        End Get
        Set(ByVal value As Color)
            NotEdit_BkColor = value
        End Set
    End Property

    '読み取り専用色（文字色）　property
    Public Property AEC_CellForeColorNotEdit() As Color
        Get
            Return NotEdit_FrColor
        End Get
        Set(ByVal value As Color)
            NotEdit_FrColor = value
        End Set
    End Property

    'データに対する行数
    Public Property AEC_RowCount() As Integer
        Get
            Return mbInpRowCount
        End Get
        Set(ByVal value As Integer)
            ' Writing this tells paste, insert, delete and the menu how many top rows hold data;
            ' Set_LineNo overwrites it whenever it runs with line numbers on.
            mbInpRowCount = value
        End Set
    End Property

    'データに対する行番号表示
    Public Property AEC_LineNoFlag() As Boolean
        Get
            Return LineFlg
        End Get
        Set(ByVal value As Boolean)
            ' Set_LineNo returns at once while this is False, so neither the row headers nor the
            ' data row count are refreshed.
            LineFlg = value
        End Set
    End Property

    'データグリッドビューのデータCopy&Paste &Del ContextMenuStri1
    Public Property AEC_LineMenuFlag() As Boolean
        Get
            Return MenuFlg
        End Get
        Set(ByVal value As Boolean)
            MenuFlg = value
            ' Besides attaching ContextMenuStrip1, this flag gates the Delete, Ctrl+C and Ctrl+V
            ' handling in KeyUp.
            If MenuFlg Then
                Me.ContextMenuStrip = ContextMenuStrip1
            Else
                Me.ContextMenuStrip = Nothing
            End If
        End Set
    End Property

    'データグリッドビューのGrid名称を送る・受け取る
    Public Property AEC_GridName() As String
        Get
            Return GridName
        End Get
        Set(ByVal value As String)
            GridName = value
        End Set
    End Property

    'データグリッドビューのDelete キー制御
    Public Property AEC_KeyCmdDelFlg() As Boolean
        Get
            Return KeyCmdDelFlg
        End Get
        Set(ByVal value As Boolean)
            ' Delete in KeyUp removes rows only when both this flag and the menu flag are on.
            KeyCmdDelFlg = value
        End Set
    End Property

    'データグリッドビューのカレントセル指示制御
    Public Property AEC_EnterFlg() As Boolean
        Get
            Return EnterFlg
        End Get
        Set(ByVal value As Boolean)
            ' Turns on the row-above check in CurrentCellChanged, which keeps rows from being
            ' filled out of order.
            EnterFlg = value
        End Set
    End Property

    'データグリッドビューのチェックボックス集計有り無しの設定（T:集計する　F:集計しない）
    Public Property AEC_Gyo_CFlg() As Boolean
        Get
            Return Gyo_CFlg
        End Get
        Set(ByVal value As Boolean)
            ' The checkbox and image count limits run only when this is True and Gyo_Nmax is not
            ' 0.
            Gyo_CFlg = value
        End Set
    End Property

    'データグリッドビューのチェックボックス集計数の設定（N:チェクボックス集計数（0:集計しない　1以上:集計する数値設定））
    Public Property AEC_Gyo_Nmax() As Integer
        Get
            Return Gyo_Nmax
        End Get
        Set(ByVal value As Integer)
            Gyo_Nmax = value
        End Set
    End Property

    'データグリッドビューのセルの選択色のDisplay設定（F:選択時にセル背景色を変更しない。T:選択時にセル背景色を変更する。）
    Public Property AEC_SelectCellColor_Flg() As Boolean
        Get
            Return SelectCellColor_Flg
        End Get
        Set(ByVal value As Boolean)
            ' False keeps the grid's selection background on selected checkbox, image and plain
            ' cells; True shows the cell's own background while it is selected.
            SelectCellColor_Flg = value
        End Set
    End Property

    'EditFlgData データーから読み取り専用の設定有り無し（T:有り（デフォルト）、F:無し）
    Public Property AEC_Cell_EditFlg() As Boolean
        Get
            Return Cell_EditFlg
        End Get
        Set(ByVal value As Boolean)
            ' False makes Set_CellEditData and Set_CellEditText return at once, leaving ReadOnly
            ' flags and colors as they are.
            Cell_EditFlg = value
        End Set
    End Property

    'Text/Fileの選択（T:Text（デフォルト）、F:File）
    Public Property AEC_Cell_TxtEditFlg() As Boolean
        Get
            Return Cell_TxtEFlg
        End Get
        Set(ByVal value As Boolean)
            ' Chooses which rule pass edits run: Set_CellEditData (True), which also writes "--"
            ' into locked text cells, or Set_CellEditText (False), which leaves text values alone.
            Cell_TxtEFlg = value
        End Set
    End Property

    'セル貼り付け時に行全体も変更する・しない
    Public Property AEC_Cell_Col_Flg() As Boolean
        Get
            Return Cell_Col_Flg
        End Get
        Set(ByVal value As Boolean)
            ' Set_CellEditColor does nothing while this is False.
            Cell_Col_Flg = value
        End Set
    End Property

    'セル貼り付け時の編集属性変更（省略時　True：編集可能　False：編集不可を継承）
    Public Property AEC_CellPst_ReadOnlyFlg() As Boolean
        Get
            Return CellPst_ReadOnlyFlg
        End Get
        Set(ByVal value As Boolean)
            ' False makes paste write into cells even when they are read-only; True makes it skip
            ' read-only cells.
            CellPst_ReadOnlyFlg = value
        End Set
    End Property
    'データグリッドビュー Leave処理の制御（セル選択解除・しない）
    Public Property AEC_LeaveEv_Flg() As Integer
        Get
            Return LeaveEv_Flg
        End Get
        Set(ByVal Value As Integer)
            ' 0 clears the selection when focus leaves the grid; any other value keeps the
            ' selection.
            LeaveEv_Flg = Value
        End Set
    End Property

    'データグリッドビューに入力させるデータの最大値（0を設定時 最大値設定無し処理）
    Public Property AEC_Cell_MAX_Value() As Integer
        Get
            Return Cell_MAX_Value
        End Get
        Set(ByVal Value As Integer)
            ' The property is Integer while the field is Double, so bounds set here are whole
            ' numbers; 0 turns the bound off.
            Cell_MAX_Value = Value
        End Set
    End Property

    'データグリッドビューに入力させるデータの最小値（0を設定時 最小値設定無し処理）
    Public Property AEC_Cell_MIN_Value() As Integer
        Get
            Return Cell_MIN_Value
        End Get
        Set(ByVal Value As Integer)
            ' Same rules as the maximum: 0 turns the lower bound off.
            Cell_MIN_Value = Value
        End Set
    End Property

    'データグリッドビューのイメージカラムのEnabled = False時の取り扱い時使用
    '0：未設定時 省略値 Enabled = False時の画像カラムはEnabled = False。set画像なし
    '0以外：Set画像設定時（Set_Img_Enb_False）Enabled = False時の画像カラムImg_Enb_Setの画像。
    Public Property AEC_Img_Enb_Change() As Integer
        Get
            Return Img_Enb_Change
        End Get
        Set(ByVal value As Integer)
            ' Stored in an untyped field; Set_CellEditData and the image pass compare it with 0.
            Img_Enb_Change = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Fixes the grid's shape: users cannot add, delete, resize or reorder rows and columns, so the
    ''' host decides the row and column counts and row positions carry the data order.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'コントロールの生成
        Call InitializeComponent()
        GridName = ""
        Err_Flg = False
        MenuFlg = False
        LineFlg = False
        HelpFlg = False                         'False: ヘルプ処理（Label操作）無し
        mbInpRowCount = 0
        LeaveEv_Flg = 0                         'LeaveEv_FlgCell_EditFlg
        CpyMode = 0                             'セルコピーモード
        ' Copies leave out header text, so Copy_Clip and Delete put plain tab-separated cell text
        ' on the clipboard that paste can read back.
        Me.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText    'ヘッダ除くセルコピー
        Me.MultiSelect = True                   '複数セル選択可
        ' Clicking a row header selects the whole row; copy-insert and insert read SelectedRows,
        ' so they need a header-selected row.
        Me.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect 'RowHeader選択で、行選択
        Me.AllowUserToAddRows = False           '行挿入禁止
        Me.AllowUserToDeleteRows = False        '行削除禁止
        Me.AllowUserToResizeRows = False        '行サイズ変更禁止
        Me.AllowUserToResizeColumns = False     '列サイズ変更禁止
        Me.AllowUserToOrderColumns = False      '列入れ替え禁止
        Me.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None   'セル幅自動調整しない
        Me.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None         '行高自動調整しない
        Me.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing '列ヘッダ高変更不可
        Me.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing '行ヘッダ幅変更不可
        Me.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter '行ヘッダテキストを中央寄せ
        Me.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter '列ヘッダテキストを中央寄せ

        '選択されているセルの文字色及び背景色
        Selected_FrColor = Color.White
        Selected_BkColor = Color.Navy
        Me.DefaultCellStyle.SelectionForeColor = Color.White '選択されているセルの文字色
        Me.DefaultCellStyle.SelectionBackColor = Color.Navy '選択されているセルの背景色

        '通常状態のセルの文字色及び背景色
        Default_FrColor = Color.Black
        Default_BkColor = Color.White
        Me.DefaultCellStyle.ForeColor = Color.Black '通常のセルの文字色
        Me.DefaultCellStyle.BackColor = Color.White '通常のセルの背景色

        NotEdit_BkColor = Color.LightGray
        NotEdit_FrColor = Color.Black

        'チェックされた時の背景色
        ChkBkOn_BkColor = Color.LightGreen

        HelpLabel = Nothing                     'ヘルプ処理操作対象コントロール未設定
        ' Applies to rows created after this point, because new rows are copied from RowTemplate.
        RowTemplate.Height = 18                 '行高 := 18
        Me.ShowCellToolTips = False             'ToolTip表示しない
        KeyCmdDelFlg = False                    'False:Deleteキー許可しない
        Me.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2   'Cellに入力したまま入力可
        Me.DoubleBuffered = True
        Cell_MAX_Value = 0
        Cell_MIN_Value = 0
    End Sub

    Public Sub Set_GridofRowCount_TxtAll(ByVal nCol As Integer)
        Dim DGVTBColumn() As DataGridViewTextBoxColumn

        ' Each Columns.Add raises ColumnAdded, which reallocates and resets formats, rules, help
        ' texts and image sets, so rebuilding columns discards all of them. An nCol of 0 leaves
        ' the grid with no columns.
        Me.Columns.Clear()
        ReDim DGVTBColumn(nCol - 1)
        For i As Integer = 0 To nCol - 1
            DGVTBColumn(i) = New DataGridViewTextBoxColumn
            DGVTBColumn(i).MaxInputLength = 32 '入力最大文字数
            Me.Columns.Add(DGVTBColumn(i))
        Next
    End Sub

    Public Sub Set_GridofRowCount_ChkAll(ByVal nCol As Integer)
        Dim DGVCBColumn() As DataGridViewCheckBoxColumn

        ' Same reset as the text builder. New checkbox cells start with no value, which Set_LineNo
        ' counts as empty.
        Me.Columns.Clear()
        ReDim DGVCBColumn(nCol - 1)
        For i As Integer = 0 To nCol - 1
            DGVCBColumn(i) = New DataGridViewCheckBoxColumn
            Me.Columns.Add(DGVCBColumn(i))
            DGVCBColumn(i).FlatStyle = FlatStyle.Popup
        Next
    End Sub

    'ChkBoxカラムのスタイル変更処理(FlatStyle = FlatStyle.Popup)
    Public Sub Set_GridCol_Chk_FlatStyle(ByVal nCol As Integer, ByVal sw As Integer)
        Dim DGV_Chk As DataGridViewCheckBoxColumn
        DGV_Chk = DirectCast(Me.Columns(nCol), DataGridViewCheckBoxColumn)
        ' sw values 0 to 3 map to Flat, Popup, Standard and System; other values leave the style
        ' as it was. The column must already be a checkbox column or DirectCast throws.
        Select Case sw
            Case 0
                DGV_Chk.FlatStyle = FlatStyle.Flat
            Case 1
                DGV_Chk.FlatStyle = FlatStyle.Popup
            Case 2
                DGV_Chk.FlatStyle = FlatStyle.Standard
            Case 3
                DGV_Chk.FlatStyle = FlatStyle.System
        End Select
    End Sub

    Public Sub Set_GridofCol_ComboBox(ByVal ColIndex As Integer, ByVal Moji As String)

        Dim BS As New BindingSource
        Dim CColumn As New DataGridViewComboBoxColumn
        CColumn.DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
        ' The second assignment is the one that stands, so the drop-down button is not drawn until
        ' the cell is edited.
        CColumn.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
        Dim i As Integer
        Dim Col As DataGridViewColumn
        Dim Items() As String
        ' Items are separated by '|': "A|B|C" gives three items, and an empty string gives one
        ' empty item.
        Items = Moji.Split("|"c)
        For i = 0 To Items.Length - 1
            BS.Add(Items(i))
        Next
        CColumn.DataSource = BS                        'データソースを設定

        Col = Me.Columns(ColIndex)
        ' Insert raises ColumnAdded, so all per-column settings reset here too, and the old
        ' column's cell values are lost.
        Me.Columns.RemoveAt(ColIndex)

        Me.Columns.Insert(ColIndex, CColumn)

        Moji = Col.CellType.Name
        Col.Dispose()
        i = Me.ColumnCount

    End Sub
    Public Sub Set_GridofCell_ComboBox(ByVal ColIndex As Integer, ByVal RowIndex As Integer, ByRef DS As BindingSource)
        Dim Col As DataGridViewComboBoxCell
        ' The cell at that position must be a combo cell, otherwise DirectCast throws; DS must
        ' hold at least one item because its first item becomes the value.
        Col = DirectCast(Me.Rows(RowIndex).Cells(ColIndex), DataGridViewComboBoxCell)
        Col.DropDownWidth = Col.Size.Width
        Col.DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
        Col.DataSource = DS
        Col.Value = DS(0)
    End Sub

    Public Sub Set_GridofCol_TextBox(ByVal ColIndex As Integer)

        Dim DGV_TB As New DataGridViewTextBoxColumn

        DGV_TB.MaxInputLength = 32 '入力最大文字数
        ' Like the other single-column replacers, the removal and insert reset every per-column
        ' setting through ColumnAdded.
        Me.Columns.RemoveAt(ColIndex)
        Me.Columns.Insert(ColIndex, DGV_TB)

    End Sub

    Public Sub Set_GridofCol_CheckBox(ByVal ColIndex As Integer)

        Dim DGV_CB As New DataGridViewCheckBoxColumn
        DGV_CB.FlatStyle = FlatStyle.Popup
        Me.Columns.RemoveAt(ColIndex)
        Me.Columns.Insert(ColIndex, DGV_CB)

    End Sub

    Public Sub Set_GridofCol_Image(ByVal ColIndex As Integer)

        Dim DGV_IM As New DataGridViewImageColumn
        Me.Columns.RemoveAt(ColIndex)
        Me.Columns.Insert(ColIndex, DGV_IM)

    End Sub

    Public Sub Set_GridofCol_Image(ByVal ColIndex As Integer, ByVal Bmp As Bitmap)

        Dim DGV_IM As New DataGridViewImageColumn
        ' Bmp becomes the column's Image, which the grid shows in cells of this column that have
        ' no value of their own.
        DGV_IM.Image = Bmp
        Me.Columns.RemoveAt(ColIndex)
        Me.Columns.Insert(ColIndex, DGV_IM)


    End Sub



    Public Sub Set_GridofCol_Button(ByVal ColIndex As Integer)

        Dim DGV_BT As New DataGridViewButtonColumn
        Me.Columns.RemoveAt(ColIndex)
        Me.Columns.Insert(ColIndex, DGV_BT)

    End Sub

    Public Sub Set_GridofRowCount_BtnAll(ByVal nCol As Integer)

        Me.Columns.Clear()
        Dim DGV_BT(nCol - 1) As DataGridViewButtonColumn
        For i As Integer = 0 To nCol - 1
            DGV_BT(i) = New DataGridViewButtonColumn
            DGV_BT(i).Text = ""
            Me.Columns.Add(DGV_BT(i))
        Next
    End Sub

    Public Sub Set_GridofCol_DisableButton(ByVal ColIndex As Integer)

        ' Uses the nested DataGridViewDisableButtonColumn, whose cells Set_DisableButtonEnabled
        ' can switch to the disabled look.
        Dim DGV_DB As New DataGridViewDisableButtonColumn
        Me.Columns.RemoveAt(ColIndex)
        Me.Columns.Insert(ColIndex, DGV_DB)

    End Sub

    Public Sub Set_GridofRowCount_DisableBtnAll(ByVal nCol As Integer)

        Me.Columns.Clear()
        Dim DGV_DB(nCol - 1) As DataGridViewDisableButtonColumn
        For i As Integer = 0 To nCol - 1
            DGV_DB(i) = New DataGridViewDisableButtonColumn
            DGV_DB(i).Text = ""
            Me.Columns.Add(DGV_DB(i))
        Next
    End Sub

    Public Sub Set_GridofRowCount_ImgAll(ByVal nCol As Integer)

        Me.Columns.Clear()
        Dim DGV_Img(nCol - 1) As DataGridViewImageColumn

        For i As Integer = 0 To nCol - 1
            DGV_Img(i) = New DataGridViewImageColumn
            Me.Columns.Add(DGV_Img(i))
        Next
    End Sub

    Public Sub Set_GridofRowCount_ImgAll(ByVal nCol As Integer, ByVal Bmp As Bitmap)

        Me.Columns.Clear()
        Dim DGV_Img(nCol - 1) As DataGridViewImageColumn

        For i As Integer = 0 To nCol - 1
            DGV_Img(i) = New DataGridViewImageColumn
            DGV_Img(i).Image = Bmp
            Me.Columns.Add(DGV_Img(i))
        Next
    End Sub
    Public Sub AEC_Set_Image(ByVal nRow As Integer, ByVal nCol As Integer)
        ' Shows Img_Val_True or Img_Val_False according to the stored state; non-image columns are
        ' ignored. Both image arrays are reset when a column is added, so load them after the
        ' columns are built.
        If TypeOf Me.Columns(nCol) IsNot DataGridViewImageColumn Then Exit Sub
        If ImgValue(nRow, nCol) Then
            Me.Rows(nRow).Cells(nCol).Value = Img_Val_True(nCol)
        Else
            Me.Rows(nRow).Cells(nCol).Value = Img_Val_False(nCol)
        End If
    End Sub

    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter can arrive here or through ProcessDataGridViewKey, depending on whether a cell is
        ' being edited; both send it to ProcessRightKey, so Enter moves right instead of down.
        If (keyData And Keys.KeyCode) = Keys.Return Then
            ProcessDialogKey = ProcessRightKey(keyData)
        Else
            ProcessDialogKey = MyBase.ProcessDialogKey(keyData)
        End If
    End Function

    Protected Overrides Function ProcessDataGridViewKey(ByVal e As System.Windows.Forms.KeyEventArgs) As Boolean
        If e.KeyCode = Keys.Return Then
            ProcessDataGridViewKey = ProcessRightKey(e.KeyData)
        Else
            ProcessDataGridViewKey = MyBase.ProcessDataGridViewKey(e)
        End If
    End Function

    Public Function ProcessRightKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If (keyData And Keys.KeyCode) = Keys.Return Then
            ' Needs a current cell; with none, CurrentCell is Nothing and reading its index
            ' throws.
            Dim r As Integer = Me.CurrentCell.RowIndex
            Dim c As Integer = Me.CurrentCell.ColumnIndex
            Dim cnt As Integer = 0
            ' Searches rightward from the next column, wrapping to column 0 of the next row and
            ' from the last row back to row 0. Example: with 5 columns and the current cell at row
            ' 2, column 4, c becomes 5 and wraps to column 0 of row 3.
            c += 1
            '再起的にカレントセルの行、列の移動とInvisibleの場合の移動処理で、空セルに移動
            '移動できない場合（１０桁＆Invisible（c=9以降が全てInvisible）の場合）は終了
            While True
                If c > Me.ColumnCount - 1 Then
                    c = 0
                    r += 1
                End If
                If r > Me.RowCount - 1 Then
                    r = 0
                End If
                If Me.Columns(c).Visible = True Then Exit While
                ' Only column visibility is checked in this loop. The counter ends the search
                ' after 10000 steps, which happens when no column is visible, and the function
                ' then returns False with no move.
                If cnt > 10000 Then Exit While
                c += 1
                cnt += 1
            End While
            If cnt > 10000 Then Return Nothing
            ' Then moves down, wrapping to row 0, until the cell in that column is visible, so
            ' hidden rows are skipped.
            While True
                If Me.Rows(r).Cells(c).Visible = True Then Exit While
                r += 1
                If r > Me.RowCount - 1 Then
                    r = 0
                End If
            End While
            Me.CurrentCell = Me.Rows(r).Cells(c)
            Return True
        Else
            Return MyBase.ProcessRightKey(keyData)
        End If
    End Function

    Private Sub AEC_GRID_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Me.CellEndEdit
        ' Text and combo cells are reformatted when their format flag is on; checkbox and image
        ' columns need nothing here.
        If (TypeOf Me.Columns(e.ColumnIndex) Is DataGridViewTextBoxColumn) Or (TypeOf Me.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn) Then
            ' Val reads the leading number and Format applies the cell's pattern: with "##0.00",
            ' typed "12" becomes "12.00", and text Val cannot read becomes "0.00". Empty cells
            ' stay empty.
            If KetaEdit(e.ColumnIndex, e.RowIndex) And (Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value <> "") Then
                Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Format(Val(Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value), KetaMoji(e.ColumnIndex, e.RowIndex))
            End If
            ' Renumbering here gives a line number to a row that just received its first value.
            Call Set_LineNo()           '行番号再表示処理
        ElseIf TypeOf Me.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then

        ElseIf TypeOf Me.Columns(e.ColumnIndex) Is DataGridViewImageColumn Then

        End If

        ' Rules are reapplied to the edited row, because a changed value can lock or unlock other
        ' cells in that row.
        If Cell_TxtEFlg = True Then
            Call Set_CellEditData(e.RowIndex)
        Else
            Call Set_CellEditText(e.RowIndex)
        End If
    End Sub

    Private Sub AEC_GRID_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Me.CellEnter
        ' The help text follows the column of the current cell.
        If Me.CurrentCell.ColumnIndex >= 0 Then
            If HelpFlg = True Then
                HelpLabel.Text = HelpMsgTxt(Me.CurrentCell.ColumnIndex)
            End If
        End If

        ' When a combo cell is entered, F2 puts it into edit mode so that the next click opens the
        ' list. The send is skipped when every non-image cell of the row above is empty, matching
        ' the row-order checks in CellValidating and CurrentCellChanged.
        If (Cmb_Clk_Flg = True) Then
            If TypeOf Me.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
                If e.RowIndex > 0 Then
                    Dim GyoCheck As Integer = 0
                    For i As Integer = 0 To Me.ColumnCount - 1
                        If TypeOf Me.Columns(i) IsNot DataGridViewImageColumn Then
                            If Convert.ToString(Me.Rows(e.RowIndex - 1).Cells(i).Value) <> "" Then GyoCheck += 1
                        End If
                    Next
                    If GyoCheck = 0 Then Exit Sub
                End If
                SendKeys.Send("{F2}") 'Sendkeysを使えば、エディットモードに入り、コンボボックスListOpen処理（２クリック目）ができる
            End If
        End If
        ' Set after the check, so the first entry following RowsAdded only arms it.
        Cmb_Clk_Flg = True 'Enterが発生しているので、以少、Sendkeysを使ったエディットモードでも セルEnter イベントがある。

    End Sub

    Private Sub AEC_GRID_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Me.CellValueChanged
        If (e.ColumnIndex >= 0 And e.RowIndex >= 0) Then
            If TypeOf Me.Columns(e.ColumnIndex) Is DataGridViewTextBoxColumn Then
                ' A limit of 0 means no limit, so 0 itself can never be a bound. A value past a
                ' limit is replaced by it: a maximum of 100 turns "150" into "100.000". Writing
                ' the cell raises this event again, and the second pass finds the value at the
                ' bound and stops. Text that Val reads as 0 is raised to a positive minimum; an
                ' emptied cell stays empty.
                If (Not Cell_MAX_Value = 0) Then
                    If (Cell_MAX_Value < Val(Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)) Then
                        Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Format(Cell_MAX_Value, "######0.000")
                    End If
                End If
                If (Not Cell_MIN_Value = 0) And Convert.ToString(Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) <> "" Then
                    If (Cell_MIN_Value > Val(Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)) Then
                        Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Format(Cell_MIN_Value, "######0.000")
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub AEC_GRID_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.CurrentCellChanged

        Dim i, j, k, l As Integer

        ' This event also fires when the current cell is cleared, leaving CurrentCell as Nothing.
        If Me.CurrentCell Is Nothing Then Exit Sub
        If HelpFlg Then
            HelpLabel.Text = HelpMsgTxt(Me.CurrentCell.ColumnIndex)
        End If

        ' With EnterFlg on, a cell becomes read-only when every non-image cell of the row above is empty, so
        ' rows are filled from the top down. Row 0 is never locked this way.
        If (EnterFlg = True) Then
            'Enter処理選択の場合、コメント、金額、訂正Enable可能

            'Keyがない時は全てのFIELDにフレグをクリアする
            l = CurrentCell.RowIndex
            i = Me.CurrentCell.ColumnIndex
            If l <> 0 Then
                ' Cells already painted in the read-only colors are left alone, so a lock set by
                ' the rule passes is not undone here.
                If Me.Rows(l).Cells(i).Style.BackColor <> NotEdit_BkColor And _
                    Me.Rows(l).Cells(i).Style.ForeColor <> NotEdit_FrColor Then

                    k = 0
                    For j = 0 To Me.ColumnCount - 1
                        ' Example: if every non-image cell of row 2 is empty, moving into row 3
                        ' makes that cell read-only until row 2 gets a value.
                        If TypeOf Me.Columns(j) IsNot DataGridViewImageColumn AndAlso Convert.ToString(Me.Rows(l - 1).Cells(j).Value) <> "" Then
                            k = k + 1
                        End If
                    Next

                    If k = 0 Then
                        Me.Rows(l).Cells(i).ReadOnly = True
                    Else
                        Me.Rows(l).Cells(i).ReadOnly = False
                    End If

                End If
            End If
        End If


    End Sub

    Private Sub AEC_GRID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If MenuFlg = True Then
            If e.KeyCode = Keys.Delete AndAlso KeyCmdDelFlg Then
                Call Call_Grid_Data_Del()
            ElseIf e.KeyCode = Keys.C And e.Control Then
                Call Call_Grid_Data_Cpy()
            ElseIf e.KeyCode = Keys.V And e.Control Then
                Call Call_Grid_Data_Pst()
            End If
        End If
    End Sub

    Private Sub AEC_GRID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        If LeaveEv_Flg = 0 Then Me.ClearSelection()     'セル選択解除
    End Sub

    Private Sub AEC_GRID_ColumnAdded(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs) Handles Me.ColumnAdded
        ' Runs for each column added, including each one in the bulk builders and each
        ' RemoveAt/Insert replacement. It resets formats, then rules, then help texts with column
        ' sort and alignment, then the image sets, so anything configured before the last column
        ' exists is lost.
        Call Redim_Keta_Moji()                          '数値フォーマット変数 配列UpDate
        Call Set_EditFlgData()                          '列・行設定（UDT) 配列UpDate
        Call Set_CellofAlign_Color()                    'ヘルプ　配列UpDate
        ReDim Img_Val_True(ColumnCount - 1)
        ReDim Img_Val_False(ColumnCount - 1)
        ReDim Img_Enb_False(ColumnCount - 1)
    End Sub

    Private Sub AEC_GRID_RowsAdded(ByVal sender As Object, ByVal e As DataGridViewRowsAddedEventArgs) Handles Me.RowsAdded
        ' Each added batch rebuilds the per-cell arrays at the new size and copies the column
        ' defaults into every row, so the per-cell formats and image states of existing rows are
        ' reset too.
        Cmb_Clk_Flg = False
        ReDim KetaMoji(Me.ColumnCount - 1, Me.RowCount - 1)
        ReDim KetaEdit(Me.ColumnCount - 1, Me.RowCount - 1)
        ReDim ImgValue(Me.RowCount - 1, Me.ColumnCount - 1)
        For i = 0 To Me.ColumnCount - 1
            For j = 0 To Me.RowCount - 1
                KetaMoji(i, j) = KetaMoji_Col(i)
                KetaEdit(i, j) = KetaEdit_Col(i)
                ImgValue(j, i) = False
            Next
        Next
    End Sub

    Private Sub AEC_GRID_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Menu items are enabled according to the selection at the moment of the right click.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call Set_ContextMenuStrip_List()         'メニュー１表示・非表示処理
        End If
    End Sub

    '行挿入・行削除処理後、再度、行番号表示を行う処理
    Private Sub Set_LineNo()
        ' Returns at once while line numbers are off, leaving mbInpRowCount unchanged.
        If LineFlg = False Then Return
        Dim J, K, HCount As Integer
        HCount = 0
        ' Counts data from the top and stops at the first row without data, so the numbering
        ' covers only the leading filled block. Example: rows 0 and 1 filled, row 2 empty, row 3
        ' filled gives headers "1" and "2", then " " for rows 2 and 3, and mbInpRowCount becomes
        ' 2.
        For j = 0 To Me.RowCount - 1    ' Keyがない時は行番号表示終了。
            K = 0
            For i = 0 To Me.ColumnCount - 1
                If (TypeOf Me.Columns(i) Is DataGridViewCheckBoxColumn) Then
                    If Me(i, j).Value <> Nothing Then
                        K += 1
                    End If
                ElseIf (TypeOf Me.Columns(i) Is DataGridViewImageColumn) Then
                    Continue For
                Else
                    ' A text cell holding Nothing compares equal to "" and so counts as empty;
                    ' image columns never count as data.
                    If Me(i, j).Value <> "" Then
                        K += 1
                    End If
                End If
            Next
            If K = 0 Then Exit For                  ' Keyがない時は行番号表示終了。
            HCount += 1
            Me.Rows(j).HeaderCell.Value = CStr(HCount)    'データがある行のみ、行ヘッダ表示
        Next                                        '20140216 Add
        mbInpRowCount = HCount                      '20140216 Add
        For j = mbInpRowCount To Me.RowCount - 1    'データがない行の行ヘッダ表示をクリア
            Me.Rows(j).HeaderCell.Value = " "       '行番号をクリア Null だと表示されない
        Next
    End Sub

#Region "サブルーチン　setionEditflg,cell_CAlign_Col,Keta_Moji"
    Private Sub Set_EditFlgData()
        Dim j As Integer
        Dim l As Integer
        ' GyoEdit has one entry per judge column, each with one slot per possible trigger value
        ' and one flag per target column, so its size grows with the cube of the column count.
        ' Every rule is cleared.
        ReDim GyoEdit(Me.ColumnCount - 1)

        For l = 0 To Me.ColumnCount - 1
            GyoEdit(l).Np = 0
            ReDim GyoEdit(l).G_Flg(Me.ColumnCount - 1)
            For j = 0 To Me.ColumnCount - 1
                GyoEdit(l).G_Flg(j).Moji = ""
                ReDim GyoEdit(l).G_Flg(j).EF(Me.ColumnCount - 1)
                For i As Integer = 0 To Me.ColumnCount - 1
                    GyoEdit(l).G_Flg(j).EF(i) = False
                Next
            Next
        Next

    End Sub

    Private Sub Set_CellofAlign_Color()
        Dim i As Integer
        ReDim HelpMsgTxt(Me.ColumnCount - 1)

        For i = 0 To Me.ColumnCount - 1                        ''ソートマークを表示しない
            ' Sorting is turned off because row positions carry meaning: line numbers, the
            ' row-above checks and the data row count all assume rows stay where they were put.
            Me.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Me.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '文字の配置(Columns(i)の全ての行)
        Next

    End Sub

    Private Sub Redim_Keta_Moji()
        Dim i As Integer
        Dim j As Integer

        ' Every column defaults to the pattern "##0" with formatting off, in both the per-column
        ' and the per-cell arrays.
        ReDim KetaMoji_Col(Me.ColumnCount - 1)                      '数値フォーマットの始期化
        ReDim KetaEdit_Col(Me.ColumnCount - 1)                      '数値フォーマット有り無しフラグの始期化
        ReDim KetaMoji(Me.ColumnCount - 1, Me.RowCount - 1)         '数値フォーマットの始期化
        ReDim KetaEdit(Me.ColumnCount - 1, Me.RowCount - 1)         '数値フォーマット有り無しフラグの始期化
        For i = 0 To Me.ColumnCount - 1                             '数値フォーマットの仮設定
            KetaMoji_Col(i) = "##0"
            KetaEdit_Col(i) = False
            For j = 0 To Me.RowCount - 1
                KetaMoji(i, j) = "##0"
                KetaEdit(i, j) = False
            Next
        Next
    End Sub

    ''' <summary>
    ''' Sets a column's format for rows added later (through KetaMoji_Col) and for every existing
    ''' row. With FormatFlag False the pattern is stored but values stay unformatted.
    ''' </summary>
    Public Sub Set_KetaMoji(ByVal ColIndex As Integer, ByVal FormatString As String, ByVal FormatFlag As Boolean)
        Dim i As Integer
        ' A column past the end shows an error box titled with the control's name.
        If ColIndex > Me.ColumnCount - 1 Then
            MsgBox("Error", MsgBoxStyle.Critical, Me.Name)
        End If
        KetaMoji_Col(ColIndex) = FormatString
        KetaEdit_Col(ColIndex) = FormatFlag

        For i = 0 To Me.RowCount - 1
            KetaMoji(ColIndex, i) = FormatString
            KetaEdit(ColIndex, i) = FormatFlag
        Next
    End Sub

    ''' <summary>
    ''' Overrides the format of one cell. RowsAdded replaces it with the column default, so call
    ''' this after the rows are added.
    ''' </summary>
    Public Sub Set_KetaMoji(ByVal ColIndex As Integer, ByVal RowIndex As Integer, ByVal FormatString As String, ByVal FormatFlag As Boolean)
        If ColIndex > Me.ColumnCount - 1 Then
            MsgBox("Error", MsgBoxStyle.Critical, Me.Name)
        End If
        KetaMoji(ColIndex, RowIndex) = FormatString
        KetaEdit(ColIndex, RowIndex) = FormatFlag
    End Sub

#End Region

#Region "セル読み取り専用自動走査処理"
    ''' <summary>
    ''' Registers a rule: whenever JudgeCol's cell text equals EditMoji, TargetCol in the same row
    ''' becomes read-only. Rules with the same value share one slot. Example: Set_CellTVal(3, 1,
    ''' "0") followed by Set_CellTVal(4, 1, "0") uses one slot with EF(3) and EF(4) set, and a later
    ''' "1" takes the next slot.
    ''' </summary>
    Public Sub Set_CellTVal(ByVal TargetCol As Integer, ByVal JudgeCol As Integer, ByVal EditMoji As String)
        Dim i As Integer
        ' Linear search of the used slots; when no slot matches, the loop leaves i equal to Np.
        For i = 0 To GyoEdit(JudgeCol).Np - 1
            If GyoEdit(JudgeCol).G_Flg(i).Moji = EditMoji Then Exit For
        Next
        If i < GyoEdit(JudgeCol).Np Then
            GyoEdit(JudgeCol).G_Flg(i).EF(TargetCol) = True
        Else
            GyoEdit(JudgeCol).Np = GyoEdit(JudgeCol).Np + 1
            i = GyoEdit(JudgeCol).Np - 1
            GyoEdit(JudgeCol).G_Flg(i).Moji = EditMoji
            GyoEdit(JudgeCol).G_Flg(i).EF(TargetCol) = True
        End If
    End Sub

    ''' <summary>
    ''' Integer overload: the value is stored as its decimal text, so 1 matches a cell whose text is
    ''' "1" but not "01" or "1.000".
    ''' </summary>
    Public Sub Set_CellTVal(ByVal TargetCol As Integer, ByVal JudgeCol As Integer, ByVal EditMoji As Integer)
        Dim i As Integer
        For i = 0 To GyoEdit(JudgeCol).Np - 1
            If GyoEdit(JudgeCol).G_Flg(i).Moji = EditMoji.ToString Then Exit For
        Next
        If i < GyoEdit(JudgeCol).Np Then
            GyoEdit(JudgeCol).G_Flg(i).EF(TargetCol) = True
        Else
            GyoEdit(JudgeCol).Np = GyoEdit(JudgeCol).Np + 1
            i = GyoEdit(JudgeCol).Np - 1
            GyoEdit(JudgeCol).G_Flg(i).Moji = EditMoji.ToString
            GyoEdit(JudgeCol).G_Flg(i).EF(TargetCol) = True
        End If
    End Sub

    ''' <summary>
    ''' Reapplies the rules to every row, using the same pass the edit handler picks; call it after
    ''' loading data or changing rules.
    ''' </summary>
    Public Sub Set_GridofCellEditData()
        Dim J As Integer
        For J = 0 To Me.RowCount - 1
            If Cell_TxtEFlg = True Then
                Call Set_CellEditData(J)
            Else
                Call Set_CellEditText(J)
            End If
        Next
    End Sub

    ''' <summary>
    ''' p and q are column indexes, both inclusive; each column is repainted from its cells'
    ''' ReadOnly flags.
    ''' </summary>
    Public Sub Set_GridofCellEditColor(ByVal p As Integer, ByVal q As Integer)
        Dim J As Integer
        For J = p To q
            Call Set_CellEditColor(J)
        Next
    End Sub

#Region "セルを読み取り専用にする処理"
    Private Sub Set_CellEditColor(ByVal iCol As Integer)
        Dim J As Integer

        If Cell_Col_Flg = False Then Exit Sub

        For J = 0 To Me.RowCount - 1
            'セル読み取り専用属性の設定
            If Me.Rows(J).Cells(iCol).ReadOnly Then
                ' Read-only cells take the not-editable colors even when selected. Editable cells
                ' get the selection colors and the column's default background, and ForeColor is
                ' not changed here.
                Me.Rows(J).Cells(iCol).Style.BackColor = NotEdit_BkColor
                Me.Rows(J).Cells(iCol).Style.SelectionBackColor = NotEdit_BkColor
                Me.Rows(J).Cells(iCol).Style.SelectionForeColor = NotEdit_FrColor
            Else
                ''選択されてた時の色
                Me.Rows(J).Cells(iCol).Style.SelectionBackColor = Selected_BkColor
                Me.Rows(J).Cells(iCol).Style.SelectionForeColor = Selected_FrColor
                ''通常の色
                Me.Rows(J).Cells(iCol).Style.BackColor = Me.Columns(iCol).DefaultCellStyle.BackColor

            End If
        Next
    End Sub
#End Region
    ''' <summary>
    ''' Applies the read-only rules to one row. It collects every target column whose rule matches
    ''' the current values, locks those cells with the not-editable colors and placeholder values,
    ''' unlocks and recolors the rest, then runs the checkbox and image count limits. A negative row
    ''' or a False Cell_EditFlg does nothing.
    ''' </summary>
    Private Sub Set_CellEditData(ByVal vRow As Integer)
        Dim j, k As Integer
        Dim a As Integer
        Dim Moji As String
        ' Sized one past the last column index; only indexes 0 to ColumnCount - 1 are used for
        ' cells.
        Dim Edit(Me.ColumnCount) As Boolean

        If Cell_EditFlg = False Then Exit Sub
        If vRow < 0 Then Exit Sub

        For j = 0 To (Me.ColumnCount)
            Edit(j) = False
        Next

        For j = 0 To Me.ColumnCount - 1

            ' Each cell's value becomes text to compare with the trigger values: Nothing and ""
            ' become "", a Boolean becomes "True" or "False", and anything else its ToString.
            ' Image columns use the stored ImgValue state instead of the picture.
            If TypeOf Me.Columns(j) IsNot DataGridViewImageColumn Then
                If Me(j, vRow).Value Is Nothing Then
                    Moji = ""
                ElseIf TypeOf Me(j, vRow).Value Is Boolean Then
                    Moji = Me(j, vRow).Value.ToString
                ElseIf Me(j, vRow).Value <> "" Then
                    Moji = Me(j, vRow).Value.ToString   'チェックボックスに変更したときは、MyBase.CurrentCell.Value が Boolean 型
                Else
                    Moji = ""
                End If
                ' All matching rules are OR-ed into Edit, so a cell is locked if any judge column
                ' asks for it. Example: if column 1 holds "0" and a rule on "0" sets EF(3), column
                ' 3 is locked whatever the other columns hold.
                For k = 0 To GyoEdit(j).Np - 1
                    If (Moji = GyoEdit(j).G_Flg(k).Moji) Then
                        For a = 0 To Me.ColumnCount - 1
                            If (GyoEdit(j).G_Flg(k).EF(a) = True) Then
                                Edit(a) = True
                            End If
                        Next
                    End If
                Next
                'イメージ属性が付加されていないカラムの場合の処理 Start---------------
            Else
                Moji = CStr(ImgValue(vRow, j))
                For k = 0 To GyoEdit(j).Np - 1
                    If (Moji = GyoEdit(j).G_Flg(k).Moji) Then
                        For a = 0 To Me.ColumnCount - 1
                            If (GyoEdit(j).G_Flg(k).EF(a) = True) Then
                                Edit(a) = True
                            End If
                        Next
                    End If
                Next
                'イメージ属性が付加されていないカラムの場合の処理 End-----------------
            End If

        Next

        ' Only cells whose flag is set are locked; everything else is unlocked and recolored, so
        ' this pass lifts a lock once no rule matches.
        For j = 0 To Me.ColumnCount - 1
            If (Edit(j) = True) Then
                Me.Rows(vRow).Cells(j).ReadOnly = True          'セル読み取り専用プロパティ
                Me.Rows(vRow).Cells(j).Style.BackColor = NotEdit_BkColor '読み取り専用色（背景色）
                Me.Rows(vRow).Cells(j).Style.ForeColor = NotEdit_FrColor '読み取り専用色（文字色）
                Me.Rows(vRow).Cells(j).Style.SelectionBackColor = NotEdit_BkColor '読み取り専用色（選択背景色）
                Me.Rows(vRow).Cells(j).Style.SelectionForeColor = NotEdit_FrColor '読み取り専用色（選択文字色）
                'Cell生成「TextBox」の時 読み取り専用時の処理
                'CellのValueを"--"にする No NULL文字列 spase 文字列
                'Enabled=False の時の処理
                If TypeOf Me.Columns(j) Is DataGridViewTextBoxColumn Then
                    ' Locked text cells show "--" and locked checkboxes are unchecked. The unlock
                    ' branch turns "--" back into "", so a real value in a locked text cell is
                    ' replaced.
                    If Img_Enb_Change = 0 Then
                        Me.Rows(vRow).Cells(j).Value = "--"
                    End If
                ElseIf TypeOf Me.Columns(j) Is DataGridViewComboBoxColumn Then
                    'ComboBox時の処理　未設定
                ElseIf TypeOf Me.Columns(j) Is DataGridViewCheckBoxColumn Then '読み取り専用時の処理
                    'CheckBoxカラム
                    Me.Rows(vRow).Cells(j).Value = False 'チェックBoxの画像をEnable=True　チェック外す
                ElseIf TypeOf Me.Columns(j) Is DataGridViewImageColumn Then '読み取り専用時の処理
                    If Img_Enb_Change = 0 Then
                        ' A locked image shows the disabled picture and its state is forced off,
                        ' so it does not count toward Gyo_Nmax.
                        Me.Rows(vRow).Cells(j).Value = Img_Enb_False(j)
                        ImgValue(vRow, j) = False
                    End If
                End If
            Else
                ' Unlocking recolors by kind: a checked checkbox or an image that is on gets
                ' ChkBkOn_BkColor, other cells get the column default, and the selection
                ' background follows SelectCellColor_Flg.
                Me.Rows(vRow).Cells(j).ReadOnly = False         '読み取り専用プロパティの解除
                Me.Rows(vRow).Cells(j).Style.SelectionForeColor = Selected_FrColor
                If TypeOf Me.Columns(j) Is DataGridViewCheckBoxColumn Then '読み取り専用プロパティ解除時の処理
                    If Me.Rows(vRow).Cells(j).Value = True Then
                        Me.Rows(vRow).Cells(j).Style.BackColor = ChkBkOn_BkColor '選択されてた時の色（背景色）
                        If SelectCellColor_Flg = False Then
                            Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Selected_BkColor '選択されてた時の色（背景色） 
                        Else
                            Me.Rows(vRow).Cells(j).Style.SelectionBackColor = ChkBkOn_BkColor '選択されてた時の色（背景色）
                        End If
                    Else
                        Me.Rows(vRow).Cells(j).Style.BackColor = Me.Columns(j).DefaultCellStyle.BackColor '選択されてた時の色
                        If SelectCellColor_Flg = False Then
                            Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Selected_BkColor        '選択されてた時の色（背景色） 
                        Else
                            Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Me.Columns(j).DefaultCellStyle.BackColor '選択されてた時の色
                        End If
                    End If
                Else
                    If TypeOf Me.Columns(j) Is DataGridViewImageColumn Then '読み取り専用プロパティ解除時の処理
                        If ImgValue(vRow, j) = True Then
                            ' An unlocked image also gets its on or off picture back from the
                            ' stored state, replacing the disabled picture.
                            Me.Rows(vRow).Cells(j).Value = Img_Val_True(j)
                            Me.Rows(vRow).Cells(j).Style.BackColor = ChkBkOn_BkColor '選択されてた時の色（背景色）
                            If SelectCellColor_Flg = False Then
                                Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Selected_BkColor '選択されてた時の色（背景色） 
                            Else
                                Me.Rows(vRow).Cells(j).Style.SelectionBackColor = ChkBkOn_BkColor '選択されてた時の色（背景色）
                            End If
                        Else
                            Me.Rows(vRow).Cells(j).Value = Img_Val_False(j)
                            Me.Rows(vRow).Cells(j).Style.BackColor = Me.Columns(j).DefaultCellStyle.BackColor '選択されてた時の色
                            If SelectCellColor_Flg = False Then
                                Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Selected_BkColor        '選択されてた時の色（背景色） 
                            Else
                                Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Default_BkColor        '選択されてた時の色（背景色） 
                            End If
                        End If
                    Else
                        Me.Rows(vRow).Cells(j).Style.BackColor = Me.Columns(j).DefaultCellStyle.BackColor
                        If SelectCellColor_Flg = False Then
                            Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Selected_BkColor
                        Else
                            Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Me.Columns(j).DefaultCellStyle.BackColor
                        End If
                    End If
                    If TypeOf Me.Columns(j) Is DataGridViewTextBoxColumn Then '対象データが通常データの時
                        'CellのValueを"--"から">Spase<"にする。
                        If Img_Enb_Change = 0 Then
                            If Me.Rows(vRow).Cells(j).Value = "--" Then
                                Me.Rows(vRow).Cells(j).Value = ""
                            End If
                        End If
                    End If
                End If
            End If
        Next
        ' The count limits run last so they start from the values this pass just set; they
        ' recompute the rule matches themselves so that a rule-locked box is not unlocked.
        Call Set_CellEditData_ChkBox(vRow)
        Call Set_CellEditData_Image(vRow)

    End Sub

    ''' <summary>
    ''' Same as Set_CellEditData except that text cell values are not touched: no "--" on lock and
    ''' no clearing on unlock.
    ''' </summary>
    Private Sub Set_CellEditText(ByVal vRow As Integer)
        Dim j, k As Integer
        Dim a As Integer
        Dim Moji As String
        Dim Edit(Me.ColumnCount) As Boolean

        If Cell_EditFlg = False Then Exit Sub
        If vRow < 0 Then Exit Sub

        For j = 0 To (Me.ColumnCount)
            Edit(j) = False
        Next

        For j = 0 To Me.ColumnCount - 1

            If TypeOf Me.Columns(j) IsNot DataGridViewImageColumn Then
                If Me(j, vRow).Value Is Nothing Then
                    Moji = ""
                ElseIf TypeOf Me(j, vRow).Value Is Boolean Then
                    Moji = Me(j, vRow).Value.ToString
                ElseIf Me(j, vRow).Value <> "" Then
                    Moji = Me(j, vRow).Value.ToString   'チェックボックスに変更したときは、MyBase.CurrentCell.Value が Boolean 型
                Else
                    Moji = ""
                End If
                For k = 0 To GyoEdit(j).Np - 1
                    If (Moji = GyoEdit(j).G_Flg(k).Moji) Then
                        For a = 0 To Me.ColumnCount - 1
                            If (GyoEdit(j).G_Flg(k).EF(a) = True) Then
                                Edit(a) = True
                            End If
                        Next
                    End If
                Next
                'イメージ属性が付加されていないカラムの場合の処理 Start---------------
            Else
                Moji = CStr(ImgValue(vRow, j))
                For k = 0 To GyoEdit(j).Np - 1
                    If (Moji = GyoEdit(j).G_Flg(k).Moji) Then
                        For a = 0 To Me.ColumnCount - 1
                            If (GyoEdit(j).G_Flg(k).EF(a) = True) Then
                                Edit(a) = True
                            End If
                        Next
                    End If
                Next
                'イメージ属性が付加されていないカラムの場合の処理 End-----------------
            End If

        Next

        For j = 0 To Me.ColumnCount - 1
            If (Edit(j) = True) Then
                Me.Rows(vRow).Cells(j).ReadOnly = True          'セル読み取り専用プロパティ
                Me.Rows(vRow).Cells(j).Style.BackColor = NotEdit_BkColor '読み取り専用色（背景色）
                Me.Rows(vRow).Cells(j).Style.ForeColor = NotEdit_FrColor '読み取り専用色（文字色）
                Me.Rows(vRow).Cells(j).Style.SelectionBackColor = NotEdit_BkColor '読み取り専用色（選択背景色）
                Me.Rows(vRow).Cells(j).Style.SelectionForeColor = NotEdit_FrColor '読み取り専用色（選択文字色）
                'Cell生成「TextBox」の時 読み取り専用時の処理

                'ComboBox時の処理　未設定

                'CheckBoxカラム
                If TypeOf Me.Columns(j) Is DataGridViewTextBoxColumn Then

                ElseIf TypeOf Me.Columns(j) Is DataGridViewComboBoxColumn Then

                ElseIf TypeOf Me.Columns(j) Is DataGridViewCheckBoxColumn Then '読み取り専用時の処理
                    Me.Rows(vRow).Cells(j).Value = False 'チェックBoxの画像をEnable=True　チェック外す
                ElseIf TypeOf Me.Columns(j) Is DataGridViewImageColumn Then '読み取り専用時の処理
                    If Img_Enb_Change = 0 Then
                        Me.Rows(vRow).Cells(j).Value = Img_Enb_False(j)
                        ImgValue(vRow, j) = False
                    End If
                End If
            Else
                Me.Rows(vRow).Cells(j).ReadOnly = False         '読み取り専用プロパティの解除
                Me.Rows(vRow).Cells(j).Style.SelectionForeColor = Selected_FrColor
                If TypeOf Me.Columns(j) Is DataGridViewCheckBoxColumn Then '読み取り専用プロパティ解除時の処理
                    If Me.Rows(vRow).Cells(j).Value = True Then
                        Me.Rows(vRow).Cells(j).Style.BackColor = ChkBkOn_BkColor '選択されてた時の色（背景色）
                        If SelectCellColor_Flg = False Then
                            Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Selected_BkColor '選択されてた時の色（背景色） 
                        Else
                            Me.Rows(vRow).Cells(j).Style.SelectionBackColor = ChkBkOn_BkColor '選択されてた時の色（背景色）
                        End If
                    Else
                        Me.Rows(vRow).Cells(j).Style.BackColor = Me.Columns(j).DefaultCellStyle.BackColor '選択されてた時の色
                        If SelectCellColor_Flg = False Then
                            Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Selected_BkColor        '選択されてた時の色（背景色） 
                        Else
                            Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Me.Columns(j).DefaultCellStyle.BackColor '選択されてた時の色
                        End If
                    End If
                Else
                    If TypeOf Me.Columns(j) Is DataGridViewImageColumn Then '読み取り専用プロパティ解除時の処理
                        If ImgValue(vRow, j) = True Then
                            Me.Rows(vRow).Cells(j).Value = Img_Val_True(j)
                            Me.Rows(vRow).Cells(j).Style.BackColor = ChkBkOn_BkColor '選択されてた時の色（背景色）
                            If SelectCellColor_Flg = False Then
                                Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Selected_BkColor '選択されてた時の色（背景色） 
                            Else
                                Me.Rows(vRow).Cells(j).Style.SelectionBackColor = ChkBkOn_BkColor '選択されてた時の色（背景色）
                            End If
                        Else
                            Me.Rows(vRow).Cells(j).Value = Img_Val_False(j)
                            Me.Rows(vRow).Cells(j).Style.BackColor = Me.Columns(j).DefaultCellStyle.BackColor '選択されてた時の色
                            If SelectCellColor_Flg = False Then
                                Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Selected_BkColor        '選択されてた時の色（背景色） 
                            Else
                                Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Default_BkColor        '選択されてた時の色（背景色） 
                            End If
                        End If
                    Else
                        Me.Rows(vRow).Cells(j).Style.BackColor = Me.Columns(j).DefaultCellStyle.BackColor
                        If SelectCellColor_Flg = False Then
                            Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Selected_BkColor
                        Else
                            Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Me.Columns(j).DefaultCellStyle.BackColor
                        End If
                    End If
                    If TypeOf Me.Columns(j) Is DataGridViewTextBoxColumn Then '対象データが通常データの時
                    End If
                End If
            End If
        Next
        Call Set_CellEditData_ChkBox(vRow)
        Call Set_CellEditData_Image(vRow)

    End Sub


#Region "CheckBocカラムのCheck個数を制限する（CheckOFF時は、CheckBox全てOFF/Check時は残りCheckBoxをDisable）"
    ''' <summary>
    ''' Enforces Gyo_Nmax on the row's checkbox columns. Example with Gyo_Nmax = 1: once one visible
    ''' box is checked, the other unchecked visible boxes become read-only, and unchecking it drops
    ''' the count below 1 and unlocks them. Boxes locked by a rule stay locked, and a count above
    ''' Gyo_Nmax changes nothing.
    ''' </summary>
    Private Sub Set_CellEditData_ChkBox(ByVal vRow As Integer)
        Dim j, k As Integer
        Dim a As Integer
        Dim Moji As String
        Dim Edit(Me.ColumnCount) As Boolean
        Dim nCheck As Integer
        Dim CheckRow() As Integer

        If Gyo_CFlg = False Then Exit Sub          '特定行のChkBox集計しない
        If Gyo_Nmax = 0 Then Exit Sub           '特定行のChkBox集計数=0：集計しない

        '指定行のChkBoxカラム集計処理================================
        nCheck = 0
        ReDim Preserve CheckRow(nCheck)
        ' CheckRow lists the checkbox column indexes in column order.
        For j = 0 To Me.ColumnCount - 1
            If TypeOf Me.Columns(j) Is DataGridViewCheckBoxColumn Then
                ReDim Preserve CheckRow(nCheck)
                CheckRow(nCheck) = j
                nCheck += 1
            End If
        Next
        If nCheck = 0 Then Exit Sub                 'ChkBoxカラムが無し
        '指定行のChkBoxカラム集計処理================================

        'Chk 除く他カラムの場合
        For j = 0 To (Me.ColumnCount)
            Edit(j) = False
        Next

        ' The rule matches are recomputed so that boxes a rule locks are not unlocked below.
        For j = 0 To Me.ColumnCount - 1
            If TypeOf Me.Columns(j) Is DataGridViewImageColumn Then
                Moji = CStr(ImgValue(vRow, j))
            ElseIf Me(j, vRow).Value Is Nothing Then
                Moji = ""
            ElseIf TypeOf Me(j, vRow).Value Is Boolean Then
                Moji = Me(j, vRow).Value.ToString
            ElseIf Me(j, vRow).Value <> "" Then
                Moji = Me(j, vRow).Value.ToString   'チェックボックスに変更したときは、MyBase.CurrentCell.Value が Boolean 型
            Else
                Moji = ""
            End If
            For k = 0 To GyoEdit(j).Np - 1
                If (Moji = GyoEdit(j).G_Flg(k).Moji) Then
                    For a = 0 To Me.ColumnCount - 1
                        If (GyoEdit(j).G_Flg(k).EF(a) = True) Then
                            Edit(a) = True
                        End If
                    Next
                End If
            Next
        Next

        'Gyo_Nmaxの件数の意味は、エディットモードで 指定行のChk数 個のチェックボックスが 全部 Onの時、他のチェックボックスが読み取り専用
        ' 指定数に満たない時は、他のチェックBox ON可能
        ' 指定数が1の時は 意味は、ラジオボタン処理
        'Chkカラムの集計処理
        Dim ChkCount As Integer
        ChkCount = 0
        ' Hidden checkboxes neither count toward the limit nor get locked or unlocked.
        For a = 0 To nCheck - 1
            If Me.Rows(vRow).Cells(CheckRow(a)).Visible = True Then
                If Me.Rows(vRow).Cells(CheckRow(a)).Value = True Then
                    ChkCount += 1
                End If
            End If
        Next

        'ChkBoxカラムのチェックが指定数より少ないか 指定数と同じか で処理を変える
        If ChkCount < Gyo_Nmax Then
            ''CheckOnある。
            For j = 0 To Me.ColumnCount - 1
                ' Unlocks each visible, unchecked checkbox that no rule locks; checked boxes are
                ' left as they are.
                If TypeOf Me.Columns(j) Is DataGridViewCheckBoxColumn AndAlso Me.Rows(vRow).Cells(j).Visible = True And Me.Rows(vRow).Cells(j).Value = False And Edit(j) = False Then
                    Me.Rows(vRow).Cells(j).ReadOnly = False         '読み取り専用プロパティの解除
                    Me.Rows(vRow).Cells(j).Style.SelectionForeColor = Selected_FrColor
                    If TypeOf Me.Columns(j) Is DataGridViewCheckBoxColumn Then '読み取り専用プロパティ解除時の処理
                        If Me.Rows(vRow).Cells(j).Value = True Then
                            Me.Rows(vRow).Cells(j).Style.BackColor = ChkBkOn_BkColor '選択されてた時の色（背景色）
                            If SelectCellColor_Flg = False Then
                                Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Selected_BkColor                     '選択されてた時の色（背景色） 
                            Else
                                Me.Rows(vRow).Cells(j).Style.SelectionBackColor = ChkBkOn_BkColor '選択されてた時の色（背景色）
                            End If
                        Else
                            Me.Rows(vRow).Cells(j).Style.BackColor = Me.Columns(j).DefaultCellStyle.BackColor '選択されてた時の色
                            If SelectCellColor_Flg = False Then
                                Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Selected_BkColor        '選択されてた時の色（背景色） 
                            Else
                                Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Me.Columns(j).DefaultCellStyle.BackColor '選択されてた時の色
                            End If
                        End If
                    Else
                        Me.Rows(vRow).Cells(j).Style.BackColor = Me.Columns(j).DefaultCellStyle.BackColor
                        If SelectCellColor_Flg = False Then
                            Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Selected_BkColor
                        Else
                            Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Me.Columns(j).DefaultCellStyle.BackColor
                        End If
                    End If
                    If TypeOf Me.Columns(j) Is DataGridViewTextBoxColumn Then '対象データが通常データの時
                        'CellのValueを"--"から">Spase<"にする。
                        If Me.Rows(vRow).Cells(j).Value = "--" Then
                            Me.Rows(vRow).Cells(j).Value = ""
                        End If
                    End If
                End If       'Chkカラムの集計処理
            Next

        ElseIf (ChkCount = Gyo_Nmax) Then
            'Chk ONの数（2個）=指定数（2個）なので、Chk未押下は Me.Rows(i).Cells(J.ReadOnly) = True
            For j = 0 To Me.ColumnCount - 1
                ' At the limit, the same set of boxes is locked and grayed, while the checked ones
                ' stay editable so the user can uncheck them.
                If TypeOf Me.Columns(j) Is DataGridViewCheckBoxColumn Then
                    If Me.Rows(vRow).Cells(j).Visible = True And Me.Rows(vRow).Cells(j).Value = False And Edit(j) = False Then
                        Me.Rows(vRow).Cells(j).ReadOnly = True          'セル読み取り専用プロパティ
                        Me.Rows(vRow).Cells(j).Style.BackColor = NotEdit_BkColor '読み取り専用色（背景色）
                        Me.Rows(vRow).Cells(j).Style.ForeColor = NotEdit_FrColor '読み取り専用色（文字色）
                        Me.Rows(vRow).Cells(j).Style.SelectionBackColor = NotEdit_BkColor '読み取り専用色（選択背景色）
                        Me.Rows(vRow).Cells(j).Style.SelectionForeColor = NotEdit_FrColor '読み取り専用色（選択文字色）
                        'Cell生成「TxtBox」の時 読み取り専用時の処理
                        'ComboBox時の処理　未設定
                        'CheckBoxカラム
                        If TypeOf Me.Columns(j) Is DataGridViewTextBoxColumn Then
                            Me.Rows(vRow).Cells(j).Value = "--"
                        ElseIf TypeOf Me.Columns(j) Is DataGridViewComboBoxColumn Then

                        ElseIf TypeOf Me.Columns(j) Is DataGridViewCheckBoxColumn Then
                        End If
                    End If
                End If ''Chcカラムの集計処理
            Next

        Else

        End If

    End Sub
#End Region

#Region "ImgカラムのCheck個数を制限する（CheckOFF時は、ImgBox全てOFF/Check時は残りImgBoxをDisable）"
    ''' <summary>
    ''' Same limit as the checkbox pass, applied to image columns with ImgValue as the on state. At
    ''' the limit, visible images that are off are locked and show Img_Enb_False when Img_Enb_Change
    ''' is 0; below the limit they are unlocked and reset to the off picture.
    ''' </summary>
    Private Sub Set_CellEditData_Image(ByVal vRow As Integer)
        Dim j, k As Integer
        Dim a As Integer
        Dim Moji As String
        Dim Edit(Me.ColumnCount) As Boolean
        Dim nCheck As Integer
        Dim CheckRow() As Integer

        If Gyo_CFlg = False Then Exit Sub          '特定行のChkBox集計しない
        If Gyo_Nmax = 0 Then Exit Sub           '特定行のChkBox集計数=0：集計しない

        '指定行のChkBoxカラム集計処理================================
        'イメージカラムの集計処理
        nCheck = 0
        ReDim Preserve CheckRow(nCheck)
        For j = 0 To Me.ColumnCount - 1
            If TypeOf Me.Columns(j) Is DataGridViewImageColumn Then
                ReDim Preserve CheckRow(nCheck)
                CheckRow(nCheck) = j
                nCheck += 1
            End If
        Next
        If nCheck = 0 Then Exit Sub                 'ImgBoxカラムが無し
        '指定行のChkBoxカラム集計処理================================

        'Chk 除く他カラムの場合
        For j = 0 To (Me.ColumnCount)
            Edit(j) = False
        Next
        ' Here every column, not only image columns, is matched through its ImgValue text, so
        ' rules on non-image columns compare against "False" unless ImgValue was set for them, as
        ' Set_DisableButtonEnabled does.
        For j = 0 To Me.ColumnCount - 1
            Moji = ImgValue(vRow, j).ToString
            For k = 0 To GyoEdit(j).Np - 1
                If (Moji = GyoEdit(j).G_Flg(k).Moji) Then
                    For a = 0 To Me.ColumnCount - 1
                        If (GyoEdit(j).G_Flg(k).EF(a) = True) Then
                            Edit(a) = True
                        End If
                    Next
                End If
            Next
        Next

        'Gyo_Nmaxの件数の意味は、エディットモードで 指定行のImg数 個のImgボックスが 全部 Onの時、他のImgボックスが読み取り専用
        ' 指定数に満たない時は、他のImgBox ON可能
        ' 指定数が1の時は 意味は、ラジオボタン処理
        'Imgカラムの集計処理
        Dim ImgCount As Integer
        ImgCount = 0
        For a = 0 To nCheck - 1
            If Me.Rows(vRow).Cells(CheckRow(a)).Visible = True Then
                If (ImgValue(vRow, CheckRow(a)) = True) Then
                    ImgCount += 1
                End If
            End If
        Next

        'ChkBoxカラムのチェックが指定数より少ないか 指定数と同じか で処理を変える
        If ImgCount < Gyo_Nmax Then
            ''CheckOnある。
            For j = 0 To Me.ColumnCount - 1

                If TypeOf Me.Columns(j) Is DataGridViewImageColumn Then

                    ' Only visible images that are off and not rule-locked change; images that are
                    ' on stay as they are.
                    If Me.Rows(vRow).Cells(j).Visible = True And (ImgValue(vRow, j) = False) And Edit(j) = False Then
                        Me.Rows(vRow).Cells(j).ReadOnly = False    'Flgを優先処理
                        Me.Rows(vRow).Cells(j).Value = Img_Val_False(j) '押下後でもFalseの画像カラムは取りうる値の画像をSet
                        If TypeOf Me.Columns(j) Is DataGridViewCheckBoxColumn Then '読み取り専用プロパティ解除時の処理
                            If ImgValue(vRow, j) = True Then
                                Me.Rows(vRow).Cells(j).Style.BackColor = ChkBkOn_BkColor '選択されてた時の色（背景色）
                                If SelectCellColor_Flg = False Then
                                    Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Selected_BkColor '選択されてた時の色（背景色） 
                                Else
                                    Me.Rows(vRow).Cells(j).Style.SelectionBackColor = ChkBkOn_BkColor '選択されてた時の色（背景色）
                                End If
                            Else
                                Me.Rows(vRow).Cells(j).Style.BackColor = Me.Columns(j).DefaultCellStyle.BackColor '選択されてた時の色
                                If SelectCellColor_Flg = False Then
                                    Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Selected_BkColor        '選択されてた時の色（背景色） 
                                Else
                                    Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Default_BkColor        '選択されてた時の色（背景色） 
                                End If
                            End If
                        Else
                            Me.Rows(vRow).Cells(j).Style.BackColor = Me.Columns(j).DefaultCellStyle.BackColor
                            If SelectCellColor_Flg = False Then
                                Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Selected_BkColor
                            Else
                                Me.Rows(vRow).Cells(j).Style.SelectionBackColor = Default_BkColor
                            End If
                        End If

                    End If

                End If

            Next

        ElseIf (ImgCount = Gyo_Nmax) Then
            '<<＝＞ 2013.11.7 テスト中に発見
            'Imgカラムの指定数までチェックしてから押下を処理する
            For j = 0 To Me.ColumnCount - 1
                If TypeOf Me.Columns(j) Is DataGridViewImageColumn Then

                    If Me.Rows(vRow).Cells(j).Visible = True And (ImgValue(vRow, j) = False) And Edit(j) = False Then
                        'Img ONの数（2個）=指定数（2個）なので、Img未押下は Me.Rows(i).Cells(J.ReadOnly) = True
                        Me.Rows(vRow).Cells(j).ReadOnly = True          'セル読み取り専用プロパティ
                        If Img_Enb_Change = 0 Then
                            Me.Rows(vRow).Cells(j).Value = Img_Enb_False(j)
                        End If
                        Me.Rows(vRow).Cells(j).Style.BackColor = NotEdit_BkColor '読み取り専用色（背景色）
                        Me.Rows(vRow).Cells(j).Style.ForeColor = NotEdit_FrColor '読み取り専用色（文字色）
                        Me.Rows(vRow).Cells(j).Style.SelectionBackColor = NotEdit_BkColor '読み取り専用色（選択背景色）
                        Me.Rows(vRow).Cells(j).Style.SelectionForeColor = NotEdit_FrColor '読み取り専用色（選択文字色）

                    End If

                End If

            Next
        Else

        End If

    End Sub
#End Region

#End Region

#Region "メニュー"
    'データグリッドビュー内のメニュー 表示・非表示処理
    Private Sub Set_ContextMenuStrip_List()
        Dim CellCount As Integer
        Dim SelectGyou As Integer

        ' Counts fully selected rows and selected cells: copy needs either, while delete needs
        ' selected rows and existing data.
        SelectGyou = Me.Rows.GetRowCount(DataGridViewElementStates.Selected)
        CellCount = Me.GetCellCount(DataGridViewElementStates.Selected)

        'Copy処理
        If SelectGyou > 0 Or (CellCount > 0 And mbInpRowCount > 0) Then
            Me.Grid_Data_Cpy.Enabled = True
        Else
            Me.Grid_Data_Cpy.Enabled = False
        End If

        'Del 処理
        If SelectGyou > 0 And mbInpRowCount > 0 Then
            Me.Grid_Data_Del.Enabled = True
        Else
            Me.Grid_Data_Del.Enabled = False
        End If

        'Ins処理
        If SelectGyou = 1 And mbInpRowCount > 0 Then
            ' Insert is offered only when exactly one row is selected and data exists.
            Me.Grid_Data_Ins.Enabled = True
        Else
            Me.Grid_Data_Ins.Enabled = False
        End If

        'CisopeInsert処理
        If Clipboard.ContainsText() And SelectGyou = 1 Then
            ' Copy-insert needs clipboard text and exactly one selected row.
            Me.Grid_Data_CIs.Enabled = True
        Else
            Me.Grid_Data_CIs.Enabled = False
        End If

        'Copy&Ins,Pasteの処理
        If Clipboard.ContainsText() Then
            ' Paste needs only clipboard text; it pastes at the current cell.
            Me.Grid_Data_Pst.Enabled = True
        Else
            Me.Grid_Data_Pst.Enabled = False
        End If
    End Sub

    'データグリッドビュー内の選択行の行頭を求める
    Private Sub Cal_Grid_Select_Gyo_Top(ByRef Gyo As Integer, ByRef GyoCount As Integer)
        ' Finds the first data row holding a selected cell and the number of consecutive such
        ' rows, stopping at the first row without one, then clears row selection below that block.
        ' Example: cells selected in rows 1, 2 and 4 of 5 data rows give Gyo = 1 and GyoCount = 2.
        ' With no data rows, or no selection, GyoCount is 0, and Gyo is -1 when nothing is
        ' selected.
        If mbInpRowCount <= 0 Then
            Gyo = 0
            GyoCount = 0
            Exit Sub
        End If

        Dim TS_F, OTT, i, j As Integer
        Dim GF As Integer

        TS_F = -1
        OTT = 0
        For i = 0 To mbInpRowCount - 1
            GF = 0
            For j = 0 To Me.ColumnCount - 1
                If Me.Rows(i).Cells(j).Selected = True Then
                    If TS_F < 0 Then
                        TS_F = i
                    End If
                    OTT += 1
                    GF = 1
                    Exit For
                Else
                    GF = 0
                End If
            Next
            If GF = 0 And OTT > 0 Then
                Exit For
            End If
        Next
        Gyo = TS_F
        GyoCount = OTT
        If Gyo = -1 Then Exit Sub
        For i = Gyo + GyoCount To Me.RowCount - 1
            Me.Rows(i).Selected = False
        Next

    End Sub

#Region "カットAction処理"
    Private Sub Grid_Data_Cpy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid_Data_Cpy.Click
        Call Call_Grid_Data_Cpy()
    End Sub

    Private Sub Call_Grid_Data_Cpy()
        If CpyMode = 0 Then

            Call Copy_Clip()
        End If
    End Sub

    Private Sub Copy_Clip()

        ' The selected cells go to the clipboard without headers, as set in the constructor.
        Clipboard.SetDataObject(Me.GetClipboardContent)

    End Sub
#End Region

#Region "GridPasteAction処理"

    Private Sub Grid_Data_Pst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid_Data_Pst.Click
        Call Call_Grid_Data_Pst()
    End Sub

    Private Sub Call_Grid_Data_Pst()
        If CpyMode = 0 Then
            Call Paste_Clip()
        End If
        ' Renumbering after the paste lets pasting into the first empty row extend the line
        ' numbers and the data row count.
        Call Set_LineNo()                                                               '行挿入後update行番号 
    End Sub

    ''' <summary>
    ''' Pastes clipboard text one line per row and one tab-separated field per column, starting at
    ''' the current cell and reapplying the rules to each row written.
    ''' </summary>
    Private Sub Paste_Clip()
        If (Me.CurrentCell Is Nothing) Then
            Exit Sub
        End If

        Dim GyoIndex As Integer
        Dim RetuIndex As Integer

        GyoIndex = Me.CurrentCell.RowIndex
        RetuIndex = Me.CurrentCell.ColumnIndex

        ' The current row may be at most the first empty row after the data block, so pasting can
        ' extend the block from there but cannot leave a gap.
        If GyoIndex > mbInpRowCount Then       '行データが1行も無い時、貼り付け処理無し
            Exit Sub
        End If

        Dim SetStr As String
        Dim c As Char()
        Dim sq1 As String()
        Dim SA As String
        Dim i, j As Integer

        SetStr = Clipboard.GetText()                                            'ClipBoard  内を取り込む処理。
        If String.IsNullOrEmpty(SetStr) Then Return
        ' Line endings are normalized to LF and trailing ones removed, so text copied from the
        ' grid does not produce an empty last row.
        SetStr = SetStr.Replace(vbCrLf, ControlChars.Lf)
        SetStr = SetStr.Replace(ControlChars.Cr, ControlChars.Lf)

        SetStr = SetStr.TrimEnd(ControlChars.Lf)
        c = SetStr.ToCharArray

        Dim LLL As Integer
        Dim SpaceGyoCount As Integer
        Dim vSA As String()
        Dim k As Integer
        Dim m As Integer
        Dim GyoCount As Integer

        vSA = SetStr.Split(ControlChars.Lf)
        GyoCount = vSA.Length

        ' Lines whose fields are all empty are removed by shifting later lines up and shrinking
        ' the array, and i steps back so the shifted line is checked too. Example: "a", a tab-only
        ' line and "b" leave "a" and "b", pasted into two consecutive rows.
        For i = 0 To GyoCount - 1
            If GyoCount = i Then Exit For
            sq1 = vSA(i).Split(ControlChars.Tab)
            SpaceGyoCount = 0
            For j = 0 To sq1.Length - 1
                SpaceGyoCount += Len(sq1(j))
            Next
            If SpaceGyoCount = 0 Then
                For LLL = i To GyoCount - 2
                    vSA(LLL) = vSA(LLL + 1)
                Next
                ReDim Preserve vSA(GyoCount - 2)
                GyoCount = vSA.Length
                i = i - 1
            Else
                k = i
            End If
        Next

        For Each SA In vSA
            sq1 = SA.Split(ControlChars.Tab)
            ' Lines that would fall below the last grid row are dropped.
            If GyoIndex > RowCount - 1 Then Exit For
            k = 0
            For i = 0 To sq1.Length - 1
                ' Fields past the last column are dropped. Hidden columns are skipped, and k
                ' carries the number skipped so later fields shift with them. Example: starting at
                ' column 1 with column 2 hidden, field 0 goes to column 1, field 1 finds column 2
                ' hidden, sets k = 1 and lands in column 3, and field 2 starts at column 4.
                If RetuIndex + i < ColumnCount Then
                    j = RetuIndex + i
                    For m = RetuIndex + i + k To ColumnCount - 1
                        j = m
                        If Me.Columns(j).Visible = True Then Exit For
                        k += 1
                    Next
                    ' With CellPst_ReadOnlyFlg False, values are written whatever the cell's
                    ' ReadOnly flag; the True branch below makes the same writes only for cells
                    ' that are not read-only.
                    If CellPst_ReadOnlyFlg = False Then
                        'false：編集禁止　True：編集可能
                        If TypeOf Me.Columns(j) Is DataGridViewTextBoxColumn Then       'テキストボックス
                            If KetaEdit(j, GyoIndex) = True Then
                                ' Formatted text columns store Val of the field in the cell's
                                ' pattern, as CellEndEdit does.
                                Me.Rows(GyoIndex).Cells(j).Value = Format(Val(sq1(i)), KetaMoji(j, GyoIndex))
                            Else
                                Me.Rows(GyoIndex).Cells(j).Value = sq1(i)
                            End If
                                'ComboBox処理
                        ElseIf TypeOf Me.Columns(j) Is DataGridViewComboBoxColumn Then  'コンボボックス
                            Dim combo As DataGridViewComboBoxColumn
                            combo = CType(Me.Columns(j), DataGridViewComboBoxColumn)
                            ' A combo cell takes the field only when it equals the text of one of
                            ' the column's Items; otherwise it keeps its value.
                            For n As Integer = 0 To combo.Items.Count - 1
                                Dim a As String
                                a = combo.Items.Item(n).ToString
                                If a = sq1(i) Then
                                    Me.Rows(GyoIndex).Cells(j).Value = sq1(i)
                                End If
                            Next

                            'CheckBoxカラム
                        ElseIf TypeOf Me.Columns(j) Is DataGridViewCheckBoxColumn Then  'チェックボックス
                            Dim b As Boolean
                            Dim R As Boolean
                            ' Checkbox fields must parse as Boolean text such as "True" or
                            ' "false"; other text leaves the box unchanged.
                            R = Boolean.TryParse(sq1(i), b)
                            If R = True Then
                                Me(j, GyoIndex).Value = b
                            End If
                        End If
                    Else
                        If TypeOf Me.Columns(j) Is DataGridViewTextBoxColumn Then       'テキストボックス
                            If Me.Rows(GyoIndex).Cells(j).ReadOnly = False Then
                                If KetaEdit(j, GyoIndex) = True Then
                                    Me.Rows(GyoIndex).Cells(j).Value = Format(Val(sq1(i)), KetaMoji(j, GyoIndex))
                                Else
                                    Me.Rows(GyoIndex).Cells(j).Value = sq1(i)
                                End If
                            End If
                                'ComboBox処理
                        ElseIf TypeOf Me.Columns(j) Is DataGridViewComboBoxColumn Then  'コンボボックス
                            If Me.Rows(GyoIndex).Cells(j).ReadOnly = False Then
                                Dim combo As DataGridViewComboBoxColumn
                                combo = CType(Me.Columns(j), DataGridViewComboBoxColumn)
                                For n As Integer = 0 To combo.Items.Count - 1
                                    Dim a As String
                                    a = combo.Items.Item(n).ToString
                                    If a = sq1(i) Then
                                        Me.Rows(GyoIndex).Cells(j).Value = sq1(i)
                                    End If
                                Next
                            End If

                            'CheckBoxカラム
                        ElseIf TypeOf Me.Columns(j) Is DataGridViewCheckBoxColumn Then  'チェックボックス
                            If Me.Rows(GyoIndex).Cells(j).ReadOnly = False Then
                                Dim b As Boolean
                                Dim R As Boolean
                                R = Boolean.TryParse(sq1(i), b)
                                If R = True Then
                                    Me(j, GyoIndex).Value = b
                                End If
                            End If
                        End If
                    End If
                End If
            Next

            '読み取り専用解除処理
            Call Set_CellEditData(GyoIndex)
            GyoIndex += 1              '1行UP
        Next
    End Sub

#End Region

#Region "CopyInsertAction処理"
    Private Sub Grid_Data_CIs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid_Data_CIs.Click
        ' Renumbering follows, because inserted rows move the end of the data block.
        If CpyMode = 0 Then
            Call CpyInsert_Clip()                                                           '行挿入＋paste
        End If
        Call Set_LineNo()                                                               '行挿入後update行番号 
    End Sub

    ''' <summary>
    ''' Inserts the clipboard lines at the selected row: data rows from there down shift by the
    ''' number of lines, then the lines are written from column 0 into the opened rows.
    ''' </summary>
    Private Sub CpyInsert_Clip()
        Dim GyoIndex As Integer

        ' Uses the first selected row; the menu enables this item only when exactly one row is
        ' selected.
        GyoIndex = Me.SelectedRows(0).Index
        If GyoIndex > mbInpRowCount Then                       '行データが1行も無い時、貼り付け処理無し
            Exit Sub
        End If

        Dim SetStr As String
        Dim c As Char()
        Dim sq1 As String()
        Dim SA As String
        Dim i, j As Integer

        SetStr = Clipboard.GetText()
        If String.IsNullOrEmpty(SetStr) Then Return
        ' Same cleanup as paste: line endings normalized to LF, trailing ones removed, and lines
        ' with only empty fields dropped.
        SetStr = SetStr.Replace(ControlChars.CrLf, ControlChars.Lf)
        SetStr = SetStr.Replace(ControlChars.Cr, ControlChars.Lf)
        SetStr = SetStr.TrimEnd(ControlChars.Lf)
        c = SetStr.ToCharArray

        Dim LLL As Integer
        Dim SpaceGyoCount As Integer
        Dim vSA As String()
        Dim k As Integer
        Dim HBTC As Integer

        vSA = SetStr.Split(ControlChars.Lf)
        HBTC = vSA.Length

        For i = 0 To HBTC - 1
            If HBTC = i Then Exit For
            sq1 = vSA(i).Split(ControlChars.Tab)
            SpaceGyoCount = 0
            For j = 0 To sq1.Length - 1
                SpaceGyoCount += Len(sq1(j))
            Next
            If SpaceGyoCount = 0 Then
                For LLL = i To HBTC - 2
                    vSA(LLL) = vSA(LLL + 1)
                Next
                ReDim Preserve vSA(HBTC - 2)
                HBTC = vSA.Length
                i = k
            Else
                k = i
            End If
        Next

        Dim pCount As Integer
        Dim qCount As Integer
        pCount = vSA.Length
        ' Rows are moved from the bottom up so that none is overwritten before it is copied, and
        ' rows pushed past the last grid row are dropped. Example: with 4 data rows, 10 grid rows
        ' and 2 lines inserted at row 1, row 3 goes to 5, row 2 to 4 and row 1 to 3, then the
        ' lines fill rows 1 and 2.
        For qCount = mbInpRowCount - 1 To GyoIndex Step -1
            If qCount + pCount < RowCount Then
                For i = 0 To ColumnCount - 1
                    Me.Rows(qCount + pCount).Cells(i).Value = Me.Rows(qCount).Cells(i).Value
                Next
                ' Rules are reapplied to each moved row, because its values changed.
                Call Set_CellEditData(qCount + pCount)
            End If
        Next

        k = 0
        For Each SA In vSA
            If GyoIndex > RowCount - 1 Then Exit For
            sq1 = SA.Split(ControlChars.Tab)
            For i = 0 To sq1.Length - 1
                ' Fields map to columns directly from column 0: hidden columns are not skipped,
                ' read-only cells are written, and fields past the last column are dropped.
                If k + i < ColumnCount Then
                    j = k + i
                    If TypeOf Me.Columns(j) Is DataGridViewTextBoxColumn Then       'テキストボックス
                        If KetaEdit(j, GyoIndex) = True Then
                            Me.Rows(GyoIndex).Cells(j).Value = Format(Val(sq1(i)), KetaMoji(j, GyoIndex))
                        Else
                            Me.Rows(GyoIndex).Cells(j).Value = sq1(i)
                        End If
                            'ComboBox処理
                    ElseIf TypeOf Me.Columns(j) Is DataGridViewComboBoxColumn Then  'コンボボックス
                        Dim combo As DataGridViewComboBoxColumn
                        combo = CType(Me.Columns(j), DataGridViewComboBoxColumn)
                        For n As Integer = 0 To combo.Items.Count - 1
                            Dim a As String
                            a = combo.Items.Item(n).ToString
                            If a = sq1(i) Then
                                Me.Rows(GyoIndex).Cells(j).Value = sq1(i)
                            End If
                        Next

                        'CheckBoxカラム
                    ElseIf TypeOf Me.Columns(j) Is DataGridViewCheckBoxColumn Then  'チェックボックス
                        Dim b As Boolean
                        Dim R As Boolean
                        R = Boolean.TryParse(sq1(i), b)
                        If R = True Then
                            Me(j, GyoIndex).Value = b
                        End If
                    End If
                End If
            Next

            Call Set_CellEditData(GyoIndex)
            GyoIndex += 1              '1行UP
        Next
    End Sub
#End Region

#Region "GridInsertAction処理"
    Private Sub Grid_Data_Ins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid_Data_Ins.Click

        ' Needs a whole-row selection; with none, the click does nothing.
        If SelectedRows.Count = 0 Then Return
        Dim i, j, k As Integer
        i = SelectedRows(0).Index                              '選択行のtop行＝挿入する行
        ' Shifts data rows from the selected row down by one, bottom up, starting at the first
        ' empty row. The selected row keeps its values, so it and the row below hold the same data
        ' afterwards. Example: with 4 data rows and row 1 selected, rows 4, 3, 2 and 1 move to 5,
        ' 4, 3 and 2.
        For j = mbInpRowCount To i Step -1                             '次行と次行のデータを先にコピーする
            ' When every grid row holds data, nothing moves.
            If mbInpRowCount = RowCount Then Exit For

            If j + 1 <= RowCount - 1 Then
                For k = 0 To ColumnCount - 1
                    Me.Rows(j + 1).Cells(k).Value = Me.Rows(j).Cells(k).Value
                Next
                Call Set_CellEditData(j + 1)
            End If
        Next
        Call Set_LineNo()

    End Sub
#End Region

#Region "gridDeleteAction処理"
    Private Sub Grid_Data_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid_Data_Del.Click
        Call Call_Grid_Data_Del()
    End Sub

    Private Sub Call_Grid_Data_Del()
        Dim i, j As Integer
        Dim ktSelectGyo_Top As Integer
        Dim ktSelectGyo_Count As Integer

        ' Works only on the first contiguous block of selected data rows.
        Call Cal_Grid_Select_Gyo_Top(ktSelectGyo_Top, ktSelectGyo_Count)
        If ktSelectGyo_Count = 0 Then Exit Sub

        ' The selection is copied to the clipboard before anything moves, so Delete acts as a cut.
        Clipboard.SetDataObject(Me.GetClipboardContent)

        j = mbInpRowCount - 1
        ' Rows below the block move up by its size, and the vacated rows at the bottom of the data
        ' are cleared: checkboxes to Nothing, other cells to "". Example: with 5 data rows and
        ' rows 1 and 2 selected, row 3 moves to 1, row 4 moves to 2, and rows 3 and 4 are cleared.
        For i = ktSelectGyo_Top To j
            For k As Integer = 0 To ColumnCount - 1
                If i + ktSelectGyo_Count <= j Then
                    Me.Rows(i).Cells(k).Value = Me.Rows(i + ktSelectGyo_Count).Cells(k).Value
                Else
                    If TypeOf Me.Columns(k) Is DataGridViewCheckBoxColumn Then
                        Me.Rows(i).Cells(k).Value = Nothing
                    Else
                        Me.Rows(i).Cells(k).Value = ""
                    End If
                End If
            Next
            ' Rules are reapplied to each rewritten row so that the locks follow the moved values.
            Call Set_CellEditData(i)
        Next i

        Call Set_LineNo()                       '行挿入updateされた後、行番号の再表示

    End Sub
#End Region

#End Region

#Region "Set_CellSelectedColor,Set_CellColorDefault"
    '選択されていたセルの色（文字色・背景色）変更
    Public Sub Set_CellColorSelected(ByVal ForeColor As System.Drawing.Color, ByVal BackColor As System.Drawing.Color)
        ' Updates both the grid's default style and the stored colors the rule passes use; cells
        ' already styled keep their colors until a rule pass or Set_GridofCellEditColor repaints
        ' them.
        Me.DefaultCellStyle.SelectionForeColor = ForeColor
        Me.DefaultCellStyle.SelectionBackColor = BackColor
        Selected_FrColor = ForeColor
        Selected_BkColor = BackColor
    End Sub

    '通常状態のセルの色（文字色・背景色）変更
    Public Sub Set_CellColorDefalt(ByVal ForeColor As System.Drawing.Color, ByVal BackColor As System.Drawing.Color)
        ' The image passes use Default_BkColor as the selection background of images that are off
        ' when SelectCellColor_Flg is on; other cells take the column's default style.
        Me.DefaultCellStyle.ForeColor = ForeColor
        Me.DefaultCellStyle.BackColor = BackColor
        Default_FrColor = ForeColor
        Default_BkColor = BackColor
    End Sub
#End Region

#Region "CellValidatingイベント"
    Private Sub AEC_GRID_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles Me.CellValidating
        Dim newChar As DataGridViewComboBoxColumn
        Dim clickedItem As Object
        Dim clickedString As String
        Dim cellFound As Boolean = False

        If (TypeOf Me.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn) Then

            ' For combo cells, the typed or chosen text is written to the cell only if it matches
            ' an item. The row-above check mirrors CellEnter, so a row is not filled before the
            ' row above it has data.
            If e.RowIndex > 0 Then
                Dim GyoCheck As Integer = 0
                For i As Integer = 0 To Me.ColumnCount - 1
                    If TypeOf Me.Columns(i) IsNot DataGridViewImageColumn Then
                        If Convert.ToString(Me.Rows(e.RowIndex - 1).Cells(i).Value) <> "" Then GyoCheck += 1
                    End If
                Next
                If GyoCheck = 0 Then Exit Sub
            End If

            newChar = CType(Me.Columns(e.ColumnIndex), DataGridViewComboBoxColumn)
            clickedString = e.FormattedValue.ToString  'FormattedValue newValueに入っているはずの値 

            '値をComboboxのリスト内の値と比較してOKか判断。リスト内に無ければ、この動作でOutPut(保存された値)に変化しない(Text上の数値も直前のValueに「帰る」）
            ' 動作フローで次に、CellValueChangedイベントへ（OutPutがNg)
            For Each clickedItem In newChar.Items
                ' Late-bound comparison of each item with the formatted text.
                If clickedItem = clickedString Then
                    cellFound = True
                    Exit For
                End If
            Next

            '値が違うときは、入力された値をcontrolのvalueに入れない
            If cellFound = False Then
                ' With no match the handler returns, so the cell value is not written here.
                Exit Sub
            End If

            'EditingControlのValueに代入。
            Me.CurrentCell.Value = clickedString
        End If
    End Sub
#End Region

#Region "Cell 選択時、ヘルプメッセージ表示用ラベルに件名をセットする（Enter/Click毎にセット）"
    Private Sub AEC_GRID_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Me.CellClick
        ' Reads the current cell rather than e, so clicks on headers (negative indexes in e) still
        ' update the help label before the exit below.
        Dim HCol As Integer = Me.CurrentCell.ColumnIndex
        Dim HRow As Integer = Me.CurrentCell.RowIndex
        If Me.CurrentCell.ColumnIndex >= 0 Then
            If HelpFlg = True Then
                HelpLabel.Text = HelpMsgTxt(Me.CurrentCell.ColumnIndex)
            End If
        End If
        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then Exit Sub
        'クリックされたCellの列がImageカラムのときの処理
        If HCol >= 0 And HRow >= 0 Then
            If TypeOf (Me.Columns(HCol)) Is DataGridViewImageColumn Then
                ' Toggle mode flips the stored state and the picture, while one-way mode only
                ' turns an off image on. Read-only cells are left alone.
                If Img_Click_Flg = True Then
                    If Me.Rows(HRow).Cells(HCol).ReadOnly = False Then
                        If ImgValue(HRow, HCol) Then
                            ImgValue(HRow, HCol) = False
                            Me.Rows(HRow).Cells(HCol).Value = Img_Val_False(HCol)
                        Else
                            ImgValue(HRow, HCol) = True
                            Me.Rows(HRow).Cells(HCol).Value = Img_Val_True(HCol)
                        End If
                    End If
                    ' The row's rules and the image count limit are reapplied after each image
                    ' click, which is how reaching Gyo_Nmax locks the remaining images.
                    Call Set_CellEditData(HRow)
                Else
                    If Me.Rows(HRow).Cells(HCol).ReadOnly = False Then
                        If ImgValue(HRow, HCol) = False Then
                            ImgValue(HRow, HCol) = True
                            Me.Rows(HRow).Cells(HCol).Value = Img_Val_True(HCol)
                        End If
                    End If
                    Call Set_CellEditData(HRow)
                End If
            End If
        End If
    End Sub
#End Region

    'DisableButtonセルの有効・無効の設定
    Public Sub Set_DisableButtonEnabled(ByVal iRow As Integer, ByVal iCol As Integer, ByVal B As Boolean)
        ' Only disable-button cells are affected, and the state is also stored in ImgValue at the
        ' same position.
        If TypeOf Me.Rows(iRow).Cells(iCol) Is DataGridViewDisableButtonCell Then
            ImgValue(iRow, iCol) = B
            Dim BtnCell As DataGridViewDisableButtonCell
            BtnCell = DirectCast(Me.Rows(iRow).Cells(iCol), DataGridViewDisableButtonCell)
            BtnCell.Enabled = B
        End If
    End Sub

    ''' <summary>
    ''' Column whose CellTemplate is a DataGridViewDisableButtonCell, so each row it creates gets a
    ''' cell that can be drawn disabled.
    ''' </summary>
    Public Class DataGridViewDisableButtonColumn
        Inherits DataGridViewButtonColumn
        Public Sub New()
            Dim cell As New DataGridViewDisableButtonCell()
            Me.CellTemplate = cell
        End Sub
    End Class

    Public Class DataGridViewDisableButtonCell
        Inherits DataGridViewButtonCell

        ''' <summary>
        ''' True by default (set in the constructor), which draws a normal button.
        ''' </summary>
        Private enabledValue As Boolean
        Public Property Enabled() As Boolean
            Get
                Return enabledValue
            End Get
            Set(ByVal Value As Boolean)
                enabledValue = Value
            End Set
        End Property

        '編集モードにするときは、「Copy()」した時に一緒にコピーさせる
        Public Overrides Function Clone() As Object
            ' The grid clones the template cell for new rows, so Enabled is copied here; a clone
            ' would otherwise fall back to the constructor's True.
            Dim dataGridViewCell As DataGridViewDisableButtonCell = _
                DirectCast(MyBase.Clone(), DataGridViewDisableButtonCell)
            dataGridViewCell.Enabled = Me.Enabled
            Return dataGridViewCell
        End Function

        Public Sub New()
            Me.enabledValue = True
        End Sub

        Protected Overrides Sub Paint(ByVal graphics As Graphics, _
            ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, _
            ByVal rowIndex As Integer, _
            ByVal elementState As DataGridViewElementStates, ByVal value As Object, _
            ByVal formattedValue As Object, ByVal errorText As String, _
            ByVal cellStyle As DataGridViewCellStyle, _
            ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, _
            ByVal paintParts As DataGridViewPaintParts)

            ' When disabled, the cell paints its background and border itself, then a disabled
            ' push button inside the borders with the text in gray; when enabled, the base button
            ' painting is used.
            If Not Me.enabledValue Then
                '描画する
                '背景を描画する
                If (paintParts And DataGridViewPaintParts.Background) = _
                    DataGridViewPaintParts.Background Then
                    Dim backColorBrush As New SolidBrush(cellStyle.BackColor)
                    graphics.FillRectangle(backColorBrush, cellBounds)
                    backColorBrush.Dispose()
                End If
                '境界線を描画する
                If (paintParts And DataGridViewPaintParts.Border) = _
                    DataGridViewPaintParts.Border Then
                    Me.PaintBorder(graphics, clipBounds, cellBounds, _
                        cellStyle, advancedBorderStyle)
                End If

                ' The button rectangle is the cell shrunk by the border widths: X and Y move in by
                ' the left and top widths, and Width and Height shrink by the right and bottom
                ' ones.
                Dim buttonArea As Rectangle = cellBounds
                Dim buttonAdjustment As Rectangle = Me.BorderWidths(advancedBorderStyle)
                buttonArea.X += buttonAdjustment.X
                buttonArea.Y += buttonAdjustment.Y
                buttonArea.Height -= buttonAdjustment.Height
                buttonArea.Width -= buttonAdjustment.Width

                '使用不能のボタンを描画する
                ButtonRenderer.DrawButton(graphics, buttonArea, VisualStyles.PushButtonState.Disabled)

                '文字列を描画する
                If TypeOf MyBase.FormattedValue Is String Then
                    ' Only string formatted values are drawn; other values leave the disabled
                    ' button without text.
                    TextRenderer.DrawText(graphics, _
                        CType(MyBase.FormattedValue, String), _
                        MyBase.DataGridView.Font, buttonArea, SystemColors.GrayText)
                End If
            Else
                'MyBase.Paintを呼び出す
                MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, _
                    elementState, value, formattedValue, _
                    errorText, cellStyle, _
                    advancedBorderStyle, paintParts)
            End If

        End Sub
    End Class

End Class
