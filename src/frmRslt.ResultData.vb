' Holds per-case result records for the results form, and recalculates and redisplays one case
' when a result combo box changes selection. Three structures keep arrays that their Init methods
' size, and the form keeps fixed arrays of these structures. Both selection handlers do nothing
' while P_sw is 0. Otherwise each picks a calculation and a matching display routine from a GK_SW
' flag, running the calculation before the display.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class frmRslt
	Inherits System.Windows.Forms.Form

    Public Structure Kekka_Data
        Dim WlName As String
        Dim Wl As Double        '幅
        Dim HGsw As Integer     'H/G使用?
        Dim YTsw As Integer     '矢高試算値/規定値 0:規定値
        Public Osw() As Integer
        Public Ofj() As Double
        Public Off() As Double
        Public Osgt() As Double
        Public Osgba() As Double
        Public psw() As Integer
        Public sltL(,) As Double
        Public sltLs(,) As Double
        Public khi As Double
        Public heni() As Double
        Public Sijsw() As Integer
        Public Sra() As Double
        Public Snn() As Double
        Public Sff() As Double
        Public Sru() As Double
        Public Srt() As Double
        Public Sww() As Double
        Dim f_nm As String
        Dim f_tk As Double
        Dim fYsw As Integer
        Dim f_sw As Integer
        Dim rnfmax As Double
        Dim rp As Double
        Dim ra As Double
        Dim sg0 As Double
        Dim sg1 As Double
        Dim sg2 As Double
        Dim ae As Double
        Dim bb As Double
        Dim uhn0 As Double
        Dim uhn1 As Double
        Dim lln As Double
        Dim ksu As Double
        Dim len As Double
        Dim hnk As Integer
        Dim bln As Double
        Dim llg As Double
        Dim ksg As Double
        Dim lng As Double
        Dim blg As Double
        Dim D_Ptn As Integer
        ''' <summary>
        ''' Arrays declared in a structure start as Nothing, so Init must run on each element before
        ''' any array field is indexed. Every one-dimensional array gets indices 0 to 10, and sltL
        ''' and sltLs get 11 rows of two columns.
        ''' </summary>
        Public Sub Init()
            ReDim Osw(10)
            ReDim Ofj(10)
            ReDim Off(10)
            ReDim Osgt(10)
            ReDim Osgba(10)
            ReDim heni(10)
            ReDim Sijsw(10)
            ReDim Sra(10)
            ReDim Snn(10)
            ReDim Sff(10)
            ReDim Sru(10)
            ReDim Srt(10)
            ReDim Sww(10)
            ReDim psw(10)
            ReDim sltL(10, 1)
            ReDim sltLs(10, 1)
        End Sub
    End Structure
    ''' <summary>
    ''' Twenty-one records, indices 0 to 20; declaring the array does not call Init on its elements.
    ''' </summary>
    Dim Kek(20) As Kekka_Data               'CKui

    Private Structure KT_Kyy_Data           'CWC
        Dim WlName As String
        Dim WL As Double
        Dim HGsw As Integer                 'H/G使用?
        Dim YTsw As Integer                 '矢高試算値/規定値 0:規定値
        Public ksw(,) As Integer
        Public j_sw() As Integer
        Public h_sw() As Integer

        Public sigcv() As Double
        Public sigch() As Double
        Public sigca() As Double
        Public tauv() As Double
        Public tauvt() As Double
        Public tauh() As Double
        Public taua() As Double
        Public tauat() As Double
        Public la() As Double
        Public lb() As Double
        Public lz() As Double

        ''' <summary>
        ''' Uses the same 0 to 10 sizing as Kekka_Data.Init, with ksw holding four flags per row
        ''' (columns 0 to 3).
        ''' </summary>
        Public Sub Init()
            ReDim ksw(10, 3)
            ReDim j_sw(10)
            ReDim h_sw(10)
            ReDim sigcv(10)
            ReDim sigch(10)
            ReDim sigca(10)
            ReDim tauv(10)
            ReDim tauvt(10)
            ReDim tauh(10)
            ReDim taua(10)
            ReDim tauat(10)
            ReDim la(10)
            ReDim lb(10)
            ReDim lz(10)
        End Sub
    End Structure
    Dim KTk(20) As KT_Kyy_Data              'CWC

    Private Structure KT_Gnk_Data           'CWD
        Public ksw(,) As Integer
        Public gisdv0() As Double
        Public gisdv1() As Double
        Public la() As Double
        Public lb() As Double
        Public lz0() As Double
        Public lz1() As Double
        Public tuh() As Double
        Public fpgb() As Double
        Public giVdVpd0() As Double
        Public giVdVpd1() As Double
        Public giPdPud() As Double
        Public giMdMud() As Double
        Public giVdVud() As Double
        Public Sub Init()
            ' Here ksw has five columns per row (0 to 4), one more than in KT_Kyy_Data.
            ReDim ksw(10, 4)
            ReDim gisdv0(10)
            ReDim gisdv1(10)
            ReDim la(10)
            ReDim lz0(10)
            ReDim lb(10)
            ReDim lz1(10)
            ReDim tuh(10)
            ReDim fpgb(10)
            ReDim giVdVpd0(10)
            ReDim giVdVpd1(10)
            ReDim giPdPud(10)
            ReDim giMdMud(10)
            ReDim giVdVud(10)
        End Sub
    End Structure
    ''' <summary>
    ''' Only two entries, indices 0 and 1, unlike the 21-entry arrays above.
    ''' </summary>
    Private KTg(1) As KT_Gnk_Data           'CWD 局部応力,板厚 0:左側(区間始点側),1:右側

    Private DTK(9) As String                '腐食名

    ''' <summary>
    ''' Both handlers return at once while this is 0, so selection changes made before it is set
    ''' trigger no recalculation.
    ''' </summary>
    Public P_sw As Integer = 0

    Private Sub Cmb_Edt00_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If P_sw = 0 Then Exit Sub

        '***** 部間隔の複数記入を表示

        Dim obj As System.Windows.Forms.ComboBox
        obj = sender
        ' The record number comes from the control name after its seventh character, e.g.
        ' Cmb_Edt03 gives Mid "03" and Val 3; a name with no digits there gives 0.
        Dim idx As Integer : idx = CInt(VB.Val(Mid(obj.Name, 8)))
        Dim KNo As Integer

        Dim waei As Integer
        ' When cw_ccl is nonzero the combo numbering is shifted by one, so idx 3 selects KNo 2 and
        ' idx 0 would give -1.
        If CWL.cw_ccl = 0 Then
            KNo = idx - 0
        Else
            KNo = idx - 1
        End If
        waei = obj.SelectedIndex
        ' The chosen calculation updates the record before the display call for the same idx and
        ' KNo.
        If CWL.GK_SW = 0 Then
            '***** 局部応力
            Cal_CWL_Kyy_Kei(CWk(KNo), waei)
            Dsp_Result_CWk(idx, KNo)
        Else
            Cal_CWL_Gnk_Kei(CWg(KNo), waei)
            Dsp_Result_CWg(idx, KNo, D_ptg)
        End If
    End Sub
	Public Sub New()
		MyBase.New()

		'この呼び出しは、Windows フォーム デザイナで必要です。

		InitializeComponent()
        ' Set_Control is called only after InitializeComponent has created the designer controls.
        Call Set_Control()
	End Sub

	Private Sub Cmb_Edt40_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Edt40.SelectedIndexChanged

        Dim obj As System.Windows.Forms.ComboBox
        obj = sender
        ' SelectedIndex is read before the P_sw check but used only after it; waei below repeats
        ' the same value.
        Dim idx As Integer : idx = obj.SelectedIndex
        If P_sw = 0 Then Exit Sub

		'***** 部間隔の複数記入を表示

		Dim waei As Integer
        waei = obj.SelectedIndex
        If Cal_Hky.HkyKhn.GK_SW = 0 Then
            ' The record is looked up through KNum using the current Cmb_Lst04 selection. The same
            ' key is passed to the display call, so it shows the record that was just computed.
            Call Cal_CKuiHky_Kyoy(KNum(Cmb_Lst04.SelectedIndex), waei)
            Dsp_Result_CHk(D_ptc, KNum(Cmb_Lst04.SelectedIndex))
        Else
            Call Cal_CKuiHky_Genk(KNum(Cmb_Lst04.SelectedIndex), waei)
            Dsp_Result_CHg(D_ptc, KNum(Cmb_Lst04.SelectedIndex))
        End If
	End Sub
End Class
