Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares the controls of a Windows Forms form and the private state kept beside them.
    ''' Several hundred Friend WithEvents fields cover panels, labels, buttons, combo boxes, a text
    ''' box, a tab page, PowerPacks shape containers with line shapes, and three VELNONIA.AEC_GRID
    ''' grids. They are followed by Integer switches and counters and by arrays typed to the same
    ''' control classes. None of these declarations gives a field an object, so each control field
    ''' reads Nothing and each array reads Nothing until code assigns it or runs ReDim. A Handles
    ''' clause naming one of the WithEvents fields follows whatever object is stored in that field
    ''' at the time.
    ''' </summary>
    Friend WithEvents Panel62 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Friend makes this field reachable from any code in the same assembly, not only this class.
    ''' Because it is WithEvents, the compiler wraps it in a property. Assigning another Panel
    ''' detaches every Handles-bound handler from the old panel and attaches them to the new one,
    ''' and assigning Nothing just detaches them.
    ''' </summary>
    Friend WithEvents Pnl_gm500 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A handler declared with Handles Btn_gm500.Click runs only while this field refers to the
    ''' button the user clicks. If code stores a different Button here, clicks on the earlier one
    ''' stop reaching that handler.
    ''' </summary>
    Friend WithEvents Btn_gm500 As System.Windows.Forms.Button
    ''' <summary>
    ''' Cmb_Lst05 and Cmb_Lst04 are separate from the Cmb_Lst array declared lower down. If one of
    ''' them is also stored in that array, the array holds a second reference to the same ComboBox,
    ''' and its events still reach Handles clauses only through this field.
    ''' </summary>
    Friend WithEvents Cmb_Lst05 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel71 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_KJ501 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel74 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Panel73 As System.Windows.Forms.Panel
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TabPage shows only while it sits in a TabControl's TabPages collection. Setting its
    ''' Visible property to False or calling Hide does not remove its tab header, so taking a page
    ''' out of view means removing it from that collection.
    ''' </summary>
    Friend WithEvents Tab_P004 As System.Windows.Forms.TabPage
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    ''' <summary>
    ''' With Option Strict Off, the String in Txt_Lst02.Text can be stored straight into an Integer
    ''' field and is converted at run time. The text "12.5" becomes 12 and "13.5" becomes 14,
    ''' because the conversion rounds half to even.
    ''' </summary>
    Friend WithEvents Txt_Lst02 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    ''' <summary>
    ''' Btn_gm404 through Btn_gm407 are four distinct fields. One handler can list several of them
    ''' in a single Handles clause and tell them apart by testing sender Is Btn_gm404 and so on.
    ''' </summary>
    Friend WithEvents Btn_gm407 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm406 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm405 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm404 As System.Windows.Forms.Button
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' While this panel is hidden, every control placed in it is hidden too. Each such child's
    ''' Visible property then reads False even if it was set True, so Visible on a child cannot hold
    ''' its own setting while the panel is hidden.
    ''' </summary>
    Friend WithEvents Pnl_gm400 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Btn_gm400 through Btn_gm403 are declared here and Btn_gm404 through Btn_gm407 above, so the
    ''' eight gm40x buttons are not declared in numeric order.
    ''' </summary>
    Friend WithEvents Btn_gm403 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm402 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm401 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm400 As System.Windows.Forms.Button
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 while nothing is selected. With five items the valid
    ''' indexes run from 0 to 4, so code that uses SelectedIndex to index a list also has to deal
    ''' with -1.
    ''' </summary>
    Friend WithEvents Cmb_Lst04 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel53 As System.Windows.Forms.Panel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel54 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Lbl_c_Ork0 through Lbl_c_Ork8 make nine labels, but they are declared out of order, with
    ''' Ork0 here and the rest much lower. Walking the fields in source order therefore does not
    ''' give numeric order.
    ''' </summary>
    Friend WithEvents Lbl_c_Ork0 As System.Windows.Forms.Label
    Friend WithEvents Panel59 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_KJ400 As System.Windows.Forms.Label
    Friend WithEvents Panel60 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_KJ401 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm402 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm401 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm103 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm102 As System.Windows.Forms.Panel
    Friend WithEvents Panel72 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Only Lbl_Gnk000, Lbl_Gnk004, Lbl_Gnk014 and Lbl_Gnk019 are declared. Their numbers are not a
    ''' contiguous run, so building names in a loop from 000 to 019 would ask for labels that do not
    ''' exist.
    ''' </summary>
    Friend WithEvents Lbl_Gnk014 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Gnk019 As System.Windows.Forms.Label
    Friend WithEvents Panel69 As System.Windows.Forms.Panel
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Panel58 As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Panel65 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Panel67 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Gnk004 As System.Windows.Forms.Label
    Friend WithEvents Panel68 As System.Windows.Forms.Panel
    Friend WithEvents Panel64 As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Panel66 As System.Windows.Forms.Panel
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Panel70 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Gnk000 As System.Windows.Forms.Label
    Friend WithEvents Panel75 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm101 As System.Windows.Forms.Panel
    Friend WithEvents Panel80 As System.Windows.Forms.Panel
    Friend WithEvents Panel79 As System.Windows.Forms.Panel
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Panel81 As System.Windows.Forms.Panel
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Panel87 As System.Windows.Forms.Panel
    Friend WithEvents Panel78 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_KTk00 As System.Windows.Forms.Label
    Friend WithEvents Panel82 As System.Windows.Forms.Panel
    Friend WithEvents Panel83 As System.Windows.Forms.Panel
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Panel84 As System.Windows.Forms.Panel
    Friend WithEvents Panel85 As System.Windows.Forms.Panel
    Friend WithEvents Panel86 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Pnl_gm500 through Pnl_gm504 and Pnl_gm510 and Pnl_gm511 are separate Panel fields, so the
    ''' gm51x numbers do not continue straight on from the gm50x ones.
    ''' </summary>
    Friend WithEvents Pnl_gm501 As System.Windows.Forms.Panel
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Panel57 As System.Windows.Forms.Panel
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Panel56 As System.Windows.Forms.Panel
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Panel89 As System.Windows.Forms.Panel
    Friend WithEvents Panel90 As System.Windows.Forms.Panel
    Friend WithEvents Panel92 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel91 As System.Windows.Forms.Panel
    Friend WithEvents Panel93 As System.Windows.Forms.Panel
    Friend WithEvents Panel102 As System.Windows.Forms.Panel
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Panel96 As System.Windows.Forms.Panel
    Friend WithEvents Panel97 As System.Windows.Forms.Panel
    Friend WithEvents Panel98 As System.Windows.Forms.Panel
    Friend WithEvents Panel99 As System.Windows.Forms.Panel
    Friend WithEvents Panel94 As System.Windows.Forms.Panel
    Friend WithEvents Panel95 As System.Windows.Forms.Panel
    Friend WithEvents Panel103 As System.Windows.Forms.Panel
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm502 As System.Windows.Forms.Panel
    Friend WithEvents Panel106 As System.Windows.Forms.Panel
    Friend WithEvents Panel108 As System.Windows.Forms.Panel
    Friend WithEvents Panel110 As System.Windows.Forms.Panel
    Friend WithEvents Panel112 As System.Windows.Forms.Panel
    Friend WithEvents Panel115 As System.Windows.Forms.Panel
    Friend WithEvents Panel116 As System.Windows.Forms.Panel
    Friend WithEvents Panel118 As System.Windows.Forms.Panel
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Panel119 As System.Windows.Forms.Panel
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Panel120 As System.Windows.Forms.Panel
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Panel121 As System.Windows.Forms.Panel
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Panel123 As System.Windows.Forms.Panel
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Panel124 As System.Windows.Forms.Panel
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Panel125 As System.Windows.Forms.Panel
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Panel126 As System.Windows.Forms.Panel
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Panel127 As System.Windows.Forms.Panel
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Panel128 As System.Windows.Forms.Panel
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Panel129 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Lbl_cwg000 through Lbl_cwg032 make 33 labels, and the cwg1xx and cwg2xx runs below have 33
    ''' each. Finding a control through Controls or Controls.Find uses its Name property, which is
    ''' independent of these field names and is not set by any declaration here.
    ''' </summary>
    Friend WithEvents Lbl_cwg000 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm503 As System.Windows.Forms.Panel
    Friend WithEvents Panel132 As System.Windows.Forms.Panel
    Friend WithEvents Panel136 As System.Windows.Forms.Panel
    Friend WithEvents Panel148 As System.Windows.Forms.Panel
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Panel149 As System.Windows.Forms.Panel
    Friend WithEvents Panel139 As System.Windows.Forms.Panel
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Panel138 As System.Windows.Forms.Panel
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm504 As System.Windows.Forms.Panel
    Friend WithEvents Panel111 As System.Windows.Forms.Panel
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Panel113 As System.Windows.Forms.Panel
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Panel117 As System.Windows.Forms.Panel
    Friend WithEvents Panel134 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The Lbl_cwk fields declared here are Lbl_cwk001, Lbl_cwk103 to Lbl_cwk108 and Lbl_cwk200 to
    ''' Lbl_cwk207. These numbers have gaps, so they cannot all be reached by counting upward from
    ''' one name.
    ''' </summary>
    Friend WithEvents Lbl_cwk001 As System.Windows.Forms.Label
    Friend WithEvents Panel140 As System.Windows.Forms.Panel
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Panel141 As System.Windows.Forms.Panel
    Friend WithEvents Label130 As System.Windows.Forms.Label
    ''' <summary>
    ''' Cmb_Edt00, Cmb_Edt01 and Cmb_Edt02 are three independent combo boxes. In a DropDown-style
    ''' ComboBox the user can type text that matches no item; Text then holds that text while
    ''' SelectedIndex stays -1.
    ''' </summary>
    Friend WithEvents Cmb_Edt01 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Edt02 As System.Windows.Forms.ComboBox
    Friend WithEvents Pnl_gm511 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm510 As System.Windows.Forms.Panel
    Friend WithEvents Panel109 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_Edt00 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel114 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_KJ500 As System.Windows.Forms.Label
    ''' <summary>
    ''' Lbl_Sji1, Lbl_Ork1 and Lbl_Hni1 each have a matching label ending in 2. With Option Strict
    ''' Off, a number stored in a label's Text is formatted for the current culture, so 1.5 appears
    ''' as "1,5" where the decimal separator is a comma.
    ''' </summary>
    Friend WithEvents Lbl_Sji1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ork1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Hni1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Lbl_Ysc00 to Lbl_Ysc02 are declared here and Lbl_Ysc10 to Lbl_Ysc12 further down. The
    ''' two-dimensional Lbl_ysc array is a different variable, and storing these labels in it copies
    ''' only the references.
    ''' </summary>
    Friend WithEvents Lbl_Ysc02 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ysc01 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ysc00 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Sji2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ork2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Hni2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_fsm5 As System.Windows.Forms.Label
    Friend WithEvents Lbl_fsm4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_fsm2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_fsm1 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Lbl_fsm3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Lbl_fsm0 through Lbl_fsm7 make eight labels, with Lbl_fsm6 and Lbl_fsm7 declared much
    ''' further down than the rest.
    ''' </summary>
    Friend WithEvents Lbl_fsm0 As System.Windows.Forms.Label
    ''' <summary>
    ''' Pnl_Fsm0 and Pnl_Fsm1 are panels while Lbl_fsm0 to Lbl_fsm7 are labels. Because Visual Basic
    ''' ignores case in names, the two prefixes differ only by Pnl and Lbl.
    ''' </summary>
    Friend WithEvents Pnl_Fsm1 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Fsm0 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Nre1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nre04 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nre03 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nre05 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Nre0 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Only Lbl_Nre02 through Lbl_Nre05 exist, so a loop over the Nre labels that starts at 00 or
    ''' 01 finds no field for those numbers.
    ''' </summary>
    Friend WithEvents Lbl_Nre02 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwk207 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwk206 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_cwk205 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwk204 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwk203 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Panel61 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_cwk202 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwk201 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwk200 As System.Windows.Forms.Label
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwk108 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwk107 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwk106 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwk105 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwk104 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwk103 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg005 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg004 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg003 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg008 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg007 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg006 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg002 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg001 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg014 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg013 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg012 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg011 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg010 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg009 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg120 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg119 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg118 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg117 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg116 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg115 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg111 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg110 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg109 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg105 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg104 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg103 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg108 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg107 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg106 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg202 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg201 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg200 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg102 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg101 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg100 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg220 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg219 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg218 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg217 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg216 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg215 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg211 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg210 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg209 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg208 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg207 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg206 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg205 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg204 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg203 As System.Windows.Forms.Label
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_cwg214 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg213 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg212 As System.Windows.Forms.Label
    Friend WithEvents Panel76 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_cwg114 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg113 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg112 As System.Windows.Forms.Label
    ''' <summary>
    ''' Btn_gm501 and Btn_gm500 are each declared as a separate WithEvents field, so each needs its
    ''' own entry in a Handles clause or its own AddHandler.
    ''' </summary>
    Friend WithEvents Btn_gm501 As System.Windows.Forms.Button
    Friend WithEvents Panel101 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel100 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel107 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel122 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel105 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel104 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel142 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_cwg032 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg031 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg030 As System.Windows.Forms.Label
    Friend WithEvents Panel137 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_cwg029 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg028 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg027 As System.Windows.Forms.Label
    Friend WithEvents Panel130 As System.Windows.Forms.Panel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Panel131 As System.Windows.Forms.Panel
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Panel133 As System.Windows.Forms.Panel
    Friend WithEvents Panel135 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_cwg026 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg025 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg024 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg023 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg022 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg021 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg020 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg019 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg018 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg017 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg016 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg015 As System.Windows.Forms.Label
    Friend WithEvents Panel63 As System.Windows.Forms.Panel
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Panel77 As System.Windows.Forms.Panel
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Panel88 As System.Windows.Forms.Panel
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Panel143 As System.Windows.Forms.Panel
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Panel144 As System.Windows.Forms.Panel
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Panel145 As System.Windows.Forms.Panel
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Panel146 As System.Windows.Forms.Panel
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Panel147 As System.Windows.Forms.Panel
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Panel150 As System.Windows.Forms.Panel
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Panel151 As System.Windows.Forms.Panel
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Panel152 As System.Windows.Forms.Panel
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Panel157 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_cwg229 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg228 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg227 As System.Windows.Forms.Label
    Friend WithEvents Panel158 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_cwg129 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg128 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg127 As System.Windows.Forms.Label
    Friend WithEvents Panel159 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_cwg232 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg231 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg230 As System.Windows.Forms.Label
    Friend WithEvents Panel160 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_cwg132 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg131 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg130 As System.Windows.Forms.Label
    Friend WithEvents Panel153 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_cwg223 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg222 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg221 As System.Windows.Forms.Label
    Friend WithEvents Panel154 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_cwg123 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg122 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg121 As System.Windows.Forms.Label
    Friend WithEvents Panel155 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_cwg226 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg225 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg224 As System.Windows.Forms.Label
    Friend WithEvents Panel156 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_cwg126 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg125 As System.Windows.Forms.Label
    Friend WithEvents Lbl_cwg124 As System.Windows.Forms.Label
    ''' <summary>
    ''' A LineShape is drawn only while it belongs to a ShapeContainer, and the container, which is
    ''' itself a control, does the painting. Hiding or disposing a container therefore removes its
    ''' lines from view, and a loop over a form's Controls finds the containers but never the lines,
    ''' which live in each container's Shapes collection.
    ''' </summary>
    Friend WithEvents ShapeContainer14 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    ''' <summary>
    ''' A LineShape's X1, Y1, X2 and Y2 are measured in its container's coordinates. For example, a
    ''' line from (0, 10) to (100, 10) moves with its container without any change to those four
    ''' values.
    ''' </summary>
    Friend WithEvents Lin_CWg106 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer26 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg001 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer24 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg205 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer15 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg105 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer25 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg206 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer22 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg203 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer17 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg103 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer23 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg204 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer16 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg104 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer21 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg202 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer18 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg102 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer20 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg201 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer19 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg101 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer31 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg006 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer30 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg005 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer29 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg004 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer28 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg003 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer27 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg002 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer32 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    ''' <summary>
    ''' Lin_CWg000 through Lin_CWg010 make 11 lines, and so do the Lin_CWg1xx and Lin_CWg2xx runs.
    ''' Each of the three Lbl_cwg runs has 33 labels against 11 lines, so a label number such as 032
    ''' has no line of the same number.
    ''' </summary>
    Friend WithEvents Lin_CWg000 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer34 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg200 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer33 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg100 As Microsoft.VisualBasic.PowerPacks.LineShape
    ''' <summary>
    ''' This cancel button uses the prefix Bt_ while every other button uses Btn_, so a search or
    ''' naming pattern built on Btn_ will not find it.
    ''' </summary>
    Friend WithEvents Bt_Cancel As System.Windows.Forms.Button
    ''' <summary>
    ''' WithEvents needs a class or interface type, so VELNONIA.AEC_GRID is one of these. Any event
    ''' it declares can be handled by naming GridofTKK00 in a Handles clause.
    ''' </summary>
    Friend WithEvents GridofTKK00 As VELNONIA.AEC_GRID
    ''' <summary>
    ''' GridofTKK01 is a field of its own. A handler written for GridofTKK00 does not receive this
    ''' grid's events unless its Handles clause also lists GridofTKK01.
    ''' </summary>
    Friend WithEvents GridofTKK01 As VELNONIA.AEC_GRID
    ''' <summary>
    ''' GridofTKK02 completes three grid fields that are numbered 00 to 02, the same numbering a
    ''' zero-based array of three would use.
    ''' </summary>
    Friend WithEvents GridofTKK02 As VELNONIA.AEC_GRID
    ''' <summary>
    ''' ShapeContainer35 and Lin_Fsmn00 are declared next to each other, and Lin_Fsmn00 is the only
    ''' line field with the Fsmn prefix.
    ''' </summary>
    Friend WithEvents ShapeContainer35 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_Fsmn00 As Microsoft.VisualBasic.PowerPacks.LineShape
    ''' <summary>
    ''' Lbl_Ysc12, Lbl_Ysc11 and Lbl_Ysc10 are declared in descending order, the reverse of
    ''' Lbl_Ysc00 to Lbl_Ysc02 above.
    ''' </summary>
    Friend WithEvents Lbl_Ysc12 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ysc11 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ysc10 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    ''' <summary>
    ''' Pnl_Joken000 is declared here and Pnl_Joken400 and Pnl_Joken401 further down, so the Joken
    ''' numbers are not one contiguous range.
    ''' </summary>
    Friend WithEvents Pnl_Joken000 As System.Windows.Forms.Panel
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Lbl_fsm7 As System.Windows.Forms.Label
    Friend WithEvents Lbl_fsm6 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer47 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer45 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg008 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer46 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg009 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer44 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg007 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer43 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg210 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer39 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg110 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer42 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg209 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer41 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg208 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer37 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg108 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer38 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg109 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer40 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg207 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer36 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_CWg107 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Panel161 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Lbl_c_Std0 through Lbl_c_Std5 make six labels, declared as Std3 to Std5 first and Std0 to
    ''' Std2 after. The two-dimensional Lbl_Std array is a separate variable from all six.
    ''' </summary>
    Friend WithEvents Lbl_c_Std3 As System.Windows.Forms.Label
    Friend WithEvents Lbl_c_Std4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_c_Std5 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Panel45 As System.Windows.Forms.Panel
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Lbl_c_Std0 As System.Windows.Forms.Label
    Friend WithEvents Lbl_c_Std1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_c_Std2 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Joken401 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_c_Ork3 As System.Windows.Forms.Label
    Friend WithEvents Panel55 As System.Windows.Forms.Panel
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Lbl_c_Ork7 As System.Windows.Forms.Label
    Friend WithEvents Lbl_c_Ork4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_c_Ork5 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Joken400 As System.Windows.Forms.Panel
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_c_Ork8 As System.Windows.Forms.Label
    Friend WithEvents Lbl_c_Ork6 As System.Windows.Forms.Label
    Friend WithEvents Lbl_c_Ork1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_c_Ork2 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm403 As System.Windows.Forms.Panel
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Lbl_c_Gnk0 through Lbl_c_Gnk5 make six labels, declared in the same split order as the c_Std
    ''' ones, with 3 to 5 before 0 to 2.
    ''' </summary>
    Friend WithEvents Lbl_c_Gnk3 As System.Windows.Forms.Label
    Friend WithEvents Lbl_c_Gnk4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_c_Gnk5 As System.Windows.Forms.Label
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel46 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_c_Gnk0 As System.Windows.Forms.Label
    Friend WithEvents Lbl_c_Gnk1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_c_Gnk2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Panel162 ends the WithEvents fields. The fields that follow are Private, so only code in
    ''' this class can read or set them.
    ''' </summary>
    Friend WithEvents Panel162 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Option Strict is Off in this file, so a Double, String or Object assigned to this field or
    ''' to the Integer fields after it compiles without a cast and is converted at run time. The
    ''' conversion rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4. A value outside the
    ''' Integer range throws OverflowException, and a non-numeric string throws
    ''' InvalidCastException. Until something assigns them, all these Integer fields hold 0, and
    ''' reading one early gives 0 rather than an error.
    ''' </summary>
    Private N_Ptn As Integer
    ''' <summary>
    ''' With Visual Basic's default overflow checking, an assignment such as 2147483647.6 rounds to
    ''' 2147483648, one past Integer.MaxValue, and throws. D_ptn + 1 also throws once D_ptn already
    ''' holds 2147483647.
    ''' </summary>
    Private D_ptn As Integer
    ''' <summary>
    ''' Integer is a value type, so copying D_ptn into D_ptk stores the number itself. Changing
    ''' D_ptn later leaves D_ptk as it was.
    ''' </summary>
    Private D_ptk As Integer
    ''' <summary>
    ''' The \ operator truncates toward zero, so 7 \ 2 gives 3 and -7 \ 2 gives -3. The / operator
    ''' gives the Double 3.5, which becomes 4 when stored in D_ptg.
    ''' </summary>
    Private D_ptg As Integer
    ''' <summary>
    ''' With Option Strict Off, Boolean True stored in N_Kui becomes -1 and False becomes 0, because
    ''' Visual Basic converts True to -1 rather than 1.
    ''' </summary>
    Private N_Kui As Integer
    ''' <summary>
    ''' D_ptc is declared apart from D_ptn, D_ptk and D_ptg and is set independently of them. Like
    ''' them, it reads as 0 until assigned.
    ''' </summary>
    Private D_ptc As Integer
    '結果バッファー

    ''' <summary>
    ''' sw_f_smn starts at 0, and no value is assigned to it in these declarations. Any check
    ''' against it before its first assignment sees 0.
    ''' </summary>
    Private sw_f_smn As Integer

    ''' <summary>
    ''' NkPTN, DkPTN and GK_SW are independent fields. Changing one does not update the others, so
    ''' code that expects two of them to agree must set both.
    ''' </summary>
    Private NkPTN As Integer
    ''' <summary>
    ''' Visual Basic names ignore case, so DkPTN and dkptn are the same field, while NkPTN and
    ''' DkPTN, which differ by one letter, are two different fields.
    ''' </summary>
    Private DkPTN As Integer
    ''' <summary>
    ''' Being an Integer, GK_SW can hold more than two states. A Select Case on it falls to Case
    ''' Else for any value it does not list, including the starting 0 if no Case names 0.
    ''' </summary>
    Private GK_SW As Integer

    ''' <summary>
    ''' Jr_sw, Nre_sw and jrt_sw all start at 0. Each is a separate field, even where the names look
    ''' alike.
    ''' </summary>
    Private Jr_sw As Integer
    ''' <summary>
    ''' KNum is declared without bounds, so it is Nothing until a ReDim or an array assignment.
    ''' Indexing it or taking its UBound before then throws instead of returning an empty result.
    ''' </summary>
    Private KNum() As Integer
    ''' <summary>
    ''' If a Boolean is stored in Nre_sw, True becomes -1, so the test Nre_sw = 1 is False right
    ''' after storing True. The test Nre_sw &lt;&gt; 0 is true for both -1 and 1.
    ''' </summary>
    Private Nre_sw As Integer
    ''' <summary>
    ''' With Option Strict Off, If jrt_sw Then compiles without a comparison. Any nonzero value,
    ''' such as 2 or -1, converts to True, and 0 converts to False.
    ''' </summary>
    Private jrt_sw As Integer

    ''' <summary>
    ''' These control arrays are plain Private fields, not WithEvents, so storing a control in one
    ''' wires no events. A control's events reach a Handles clause only through a WithEvents field
    ''' that refers to that same object, or through an AddHandler call.
    ''' </summary>
    Private Pnl_Tob() As System.Windows.Forms.Panel
    ''' <summary>
    ''' ReDim Pnl_Chf(3) creates four slots, 0 to 3, and each is Nothing until a panel is stored.
    ''' Reading Pnl_Chf(2).Visible before then throws NullReferenceException.
    ''' </summary>
    Private Pnl_Chf() As System.Windows.Forms.Panel
    ''' <summary>
    ''' ReDim Preserve Pnl_CWb(n) keeps the stored panels when the array grows and drops those above
    ''' n when it shrinks. A plain ReDim resets every slot to Nothing.
    ''' </summary>
    Private Pnl_CWb() As System.Windows.Forms.Panel
    ''' <summary>
    ''' Removing a panel from its parent's Controls or disposing it does not clear its slot in
    ''' Pnl_Edt. The slot keeps pointing at that object until code overwrites it.
    ''' </summary>
    Private Pnl_Edt() As System.Windows.Forms.Panel

    ''' <summary>
    ''' Lbl_ysc is two-dimensional. ReDim Preserve can change only the last dimension of such an
    ''' array, so growing the first dimension needs a plain ReDim, which drops every label reference
    ''' already stored. The same rule holds for Lbl_Cwk, Lbl_Cwg, Lin_Cwg and Lbl_Std.
    ''' </summary>
    Private Lbl_ysc(,) As System.Windows.Forms.Label
    ''' <summary>
    ''' Cmb_Lst is one-dimensional, so ReDim Preserve can grow it while keeping its contents.
    ''' UBound(Cmb_Lst) throws ArgumentNullException while the array is still Nothing.
    ''' </summary>
    Private Cmb_Lst() As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' After ReDim Txt_Lst(2), the array has three slots, 0 to 2. Txt_Lst.Length is 3 and
    ''' UBound(Txt_Lst) is 2, so a loop from 0 to Length runs one slot too far.
    ''' </summary>
    Private Txt_Lst() As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Each label array and its line array here has its own length. Nothing in these declarations
    ''' keeps Lbl_gk0 and Lin_gk0, or Lbl_gk1 and Lin_gk1, the same size, so an index that is valid
    ''' in one may be out of range in the other.
    ''' </summary>
    Private Lbl_gk0() As System.Windows.Forms.Label
    ''' <summary>
    ''' Storing a LineShape in Lin_gk0 does not put it in any ShapeContainer. A line created in code
    ''' is drawn only after its Parent is set or it is added to a container's Shapes.
    ''' </summary>
    Private Lin_gk0() As Microsoft.VisualBasic.PowerPacks.LineShape
    ''' <summary>
    ''' Lbl_gk1 has its own length, independent of Lbl_gk0, so both arrays can be dimensioned to
    ''' different sizes.
    ''' </summary>
    Private Lbl_gk1() As System.Windows.Forms.Label
    ''' <summary>
    ''' Lin_gk1 holds LineShape references only. Setting Visible on a line reached through it
    ''' changes that shape alone and leaves its container as it was.
    ''' </summary>
    Private Lin_gk1() As Microsoft.VisualBasic.PowerPacks.LineShape

    ''' <summary>
    ''' Lbl_Cwg and Lin_Cwg are separate two-dimensional arrays whose bounds are set independently.
    ''' Code that walks one array with the other's bounds can go out of range.
    ''' </summary>
    Private Lbl_Cwk(,) As System.Windows.Forms.Label
    ''' <summary>
    ''' After ReDim Lbl_Cwg(3, 4), indexes run from (0..3, 0..4). UBound(Lbl_Cwg, 1) returns 3,
    ''' UBound(Lbl_Cwg, 2) returns 4, and UBound(Lbl_Cwg) with no dimension gives the first, 3.
    ''' </summary>
    Private Lbl_Cwg(,) As System.Windows.Forms.Label
    ''' <summary>
    ''' The Length of a two-dimensional array counts every slot. After ReDim Lin_Cwg(1, 4),
    ''' Lin_Cwg.Length is 10, not 2 or 5, so a loop bounded by Length overruns either dimension.
    ''' </summary>
    Private Lin_Cwg(,) As Microsoft.VisualBasic.PowerPacks.LineShape

    ''' <summary>
    ''' Cmb_TKK, declared just below, is also plain Private and not WithEvents. Combo boxes stored
    ''' there raise events to a handler only if that same object is also referenced by a WithEvents
    ''' field or given an AddHandler.
    ''' </summary>
    Private Lbl_Std(,) As System.Windows.Forms.Label
    ''' <summary>
    ''' Inside namespace VELNONIA, the unqualified AEC_GRID resolves to VELNONIA.AEC_GRID, the same
    ''' type as the qualified grid fields above. Grid_TK is not WithEvents, so holding a grid in
    ''' this array adds no event handling of its own.
    ''' </summary>
    Private Grid_TK() As AEC_GRID
    ''' <summary>
    ''' Cmb_TKK is one-dimensional and reads Nothing until ReDim or an array assignment. For Each
    ''' over a Nothing array throws, while after ReDim Cmb_TKK(0) the loop visits one slot that
    ''' holds Nothing.
    ''' </summary>
    Private Cmb_TKK() As System.Windows.Forms.ComboBox

End Class
