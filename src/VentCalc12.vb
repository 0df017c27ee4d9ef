' Declares the state of a Windows Forms window, VentCalc12. Most of it is designer-style control
' fields: input text boxes, list and checked-list boxes, panels, group boxes, two timers and two
' image lists, with numbered buttons and labels. The rest are private fields kept for the form's
' lifetime: Short counters, Decimal min/max pairs, Byte flags and an unsized Short array. Two
' Public DataView fields and a Public constant pi can be read from outside the form. The class
' defines no methods, so every field starts at its type's default: zero for numbers, and Nothing
' for references and the array.
Imports System.Drawing.Printing
Partial Public Class VentCalc12
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Each WithEvents field lets a method declared with a Handles clause on this name receive the
    ''' control's events. Assigning a different control to the field moves those handlers to the new
    ''' instance, and setting it to Nothing detaches them. Friend lets any code in the same assembly
    ''' reach these controls directly.
    ''' </summary>
    Friend WithEvents hide_bets As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Panel is a container, so hiding it or setting Enabled to False affects every child control
    ''' inside it at once.
    ''' </summary>
    Friend WithEvents alef_ve As System.Windows.Forms.Panel
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents PUSK As System.Windows.Forms.Button
    ''' <summary>
    ''' A ProgressBar's Minimum and Maximum default to 0 and 100. Assigning a Value outside that
    ''' range throws ArgumentOutOfRangeException, so callers must scale progress into the bar's
    ''' range first.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1_VE As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' TextBox.Text is always a String, so these inputs must be parsed before arithmetic. Val reads
    ''' only a period as the decimal separator and stops at the first character it cannot use, so
    ''' Val("2,5") gives 2. CDec and Decimal.Parse follow the current culture and throw on text they
    ''' cannot convert.
    ''' </summary>
    Friend WithEvents z_a As System.Windows.Forms.TextBox
    Friend WithEvents H_v As System.Windows.Forms.TextBox
    Friend WithEvents z_v As System.Windows.Forms.TextBox
    Friend WithEvents z_o As System.Windows.Forms.TextBox
    Friend WithEvents L_g As System.Windows.Forms.TextBox
    Friend WithEvents z_g As System.Windows.Forms.TextBox
    Friend WithEvents k_g As System.Windows.Forms.TextBox
    Friend WithEvents z_r As System.Windows.Forms.TextBox
    Friend WithEvents G_VE As System.Windows.Forms.TextBox
    Friend WithEvents t_v As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox2_VE As System.Windows.Forms.ComboBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents t_n As System.Windows.Forms.TextBox
    Friend WithEvents grav As System.Windows.Forms.TextBox
    Friend WithEvents syst As System.Windows.Forms.TextBox
    Friend WithEvents Label5_VE As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handler may touch controls
    ''' directly. It starts disabled with a 100 ms Interval until code sets Enabled or calls Start.
    ''' Ticks that come due while the UI thread is busy are not queued up.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents bet_57 As System.Windows.Forms.Panel
    Friend WithEvents g_po As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents vmax_po As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents LPO90 As System.Windows.Forms.Label
    Friend WithEvents t_po As System.Windows.Forms.TextBox
    Friend WithEvents v_po As System.Windows.Forms.TextBox
    Friend WithEvents LPO45 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents X_ras_N_AD As System.Windows.Forms.Button
    Friend WithEvents X_ras_V_AD As System.Windows.Forms.Button
    Friend WithEvents X_ras_V_AB As System.Windows.Forms.Button
    Friend WithEvents X_ras_V_AC As System.Windows.Forms.Button
    Friend WithEvents XXX_V As System.Windows.Forms.Label
    Friend WithEvents XN_SA As System.Windows.Forms.Label
    Friend WithEvents XN_A As System.Windows.Forms.Label
    Friend WithEvents XN_B As System.Windows.Forms.Label
    Friend WithEvents XN_C As System.Windows.Forms.Label
    Friend WithEvents XN_D As System.Windows.Forms.Label
    Friend WithEvents XN_SB As System.Windows.Forms.Label
    Friend WithEvents XN_SD As System.Windows.Forms.Label
    Friend WithEvents XN_SC As System.Windows.Forms.Label
    Friend WithEvents XV_SA As System.Windows.Forms.Label
    Friend WithEvents XV_A As System.Windows.Forms.Label
    Friend WithEvents XV_B As System.Windows.Forms.Label
    Friend WithEvents XV_C As System.Windows.Forms.Label
    Friend WithEvents XV_D As System.Windows.Forms.Label
    Friend WithEvents XV_SB As System.Windows.Forms.Label
    Friend WithEvents XV_SD As System.Windows.Forms.Label
    Friend WithEvents XV_SC As System.Windows.Forms.Label
    Friend WithEvents X_CCC As System.Windows.Forms.Label
    Friend WithEvents X_AAA As System.Windows.Forms.Label
    Friend WithEvents X_DDD As System.Windows.Forms.Label
    Friend WithEvents X_BBB As System.Windows.Forms.Label
    Friend WithEvents OUTTEXT8 As System.Windows.Forms.TextBox
    Friend WithEvents Podgot8 As System.Windows.Forms.Button
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents m_k_7 As System.Windows.Forms.Button
    Friend WithEvents m_k_6 As System.Windows.Forms.Button
    Friend WithEvents m_k_8 As System.Windows.Forms.Button
    Friend WithEvents RASVE As System.Windows.Forms.Button
    Friend WithEvents alef_kalor As System.Windows.Forms.Panel
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Label213 As System.Windows.Forms.Label
    Friend WithEvents Label220 As System.Windows.Forms.Label
    Friend WithEvents Label221 As System.Windows.Forms.Label
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents Label223 As System.Windows.Forms.Label
    Friend WithEvents Label224 As System.Windows.Forms.Label
    Friend WithEvents Label225 As System.Windows.Forms.Label
    Friend WithEvents Label226 As System.Windows.Forms.Label
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents Label227 As System.Windows.Forms.Label
    Friend WithEvents Label228 As System.Windows.Forms.Label
    Friend WithEvents Label229 As System.Windows.Forms.Label
    Friend WithEvents Label230 As System.Windows.Forms.Label
    Friend WithEvents Label231 As System.Windows.Forms.Label
    Friend WithEvents Label232 As System.Windows.Forms.Label
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents Label233 As System.Windows.Forms.Label
    Friend WithEvents Label234 As System.Windows.Forms.Label
    Friend WithEvents Label235 As System.Windows.Forms.Label
    Friend WithEvents Label236 As System.Windows.Forms.Label
    Friend WithEvents Label237 As System.Windows.Forms.Label
    Friend WithEvents Label238 As System.Windows.Forms.Label
    Friend WithEvents Label239 As System.Windows.Forms.Label
    Friend WithEvents Label240 As System.Windows.Forms.Label
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents KAL_L As System.Windows.Forms.TextBox
    Friend WithEvents KAL_tv As System.Windows.Forms.TextBox
    Friend WithEvents KAL_tn As System.Windows.Forms.TextBox
    Friend WithEvents KAL_Q As System.Windows.Forms.TextBox
    Friend WithEvents KAL_G_su As System.Windows.Forms.TextBox
    Friend WithEvents KAL_tg_su As System.Windows.Forms.TextBox
    Friend WithEvents KAL_th_su As System.Windows.Forms.TextBox
    Friend WithEvents KAL_G_ts As System.Windows.Forms.TextBox
    Friend WithEvents KAL_tg_ts As System.Windows.Forms.TextBox
    Friend WithEvents KAL_th_ts As System.Windows.Forms.TextBox
    Friend WithEvents KAL_rasch As System.Windows.Forms.Button
    Friend WithEvents Label241 As System.Windows.Forms.Label
    Friend WithEvents KAL_diam As System.Windows.Forms.TextBox
    Friend WithEvents Label242 As System.Windows.Forms.Label
    Friend WithEvents alef_ppv As System.Windows.Forms.Panel
    Friend WithEvents Label243 As System.Windows.Forms.Label
    Friend WithEvents Label244 As System.Windows.Forms.Label
    Friend WithEvents Label245 As System.Windows.Forms.Label
    Friend WithEvents Label246 As System.Windows.Forms.Label
    Friend WithEvents Label247 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents alef_dom As System.Windows.Forms.Panel
    Friend WithEvents Label248 As System.Windows.Forms.Label
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents Label250 As System.Windows.Forms.Label
    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents Label252 As System.Windows.Forms.Label
    Friend WithEvents Label253 As System.Windows.Forms.Label
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents Label258 As System.Windows.Forms.Label
    Friend WithEvents Label259 As System.Windows.Forms.Label
    ''' <summary>
    ''' A LinkLabel only raises LinkClicked when its link is clicked; it opens nothing by itself, so
    ''' any action happens in a handler.
    ''' </summary>
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents Label266 As System.Windows.Forms.Label
    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents Label268 As System.Windows.Forms.Label
    Friend WithEvents Label261 As System.Windows.Forms.Label
    Friend WithEvents Label264 As System.Windows.Forms.Label
    Friend WithEvents Label269 As System.Windows.Forms.Label
    Friend WithEvents alef_info As System.Windows.Forms.Panel
    ''' <summary>
    ''' A RichTextBox keeps formatted content in Rtf and plain characters in Text. Assigning Text
    ''' replaces all existing formatting.
    ''' </summary>
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents nestandart As System.Windows.Forms.TextBox
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents add_nest As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents m_k_1 As System.Windows.Forms.Button
    Friend WithEvents m_k_2 As System.Windows.Forms.Button
    Friend WithEvents m_k_3 As System.Windows.Forms.Button
    Friend WithEvents m_k_4 As System.Windows.Forms.Button
    Friend WithEvents m_k_5 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' A CheckedListBox keeps selection and check state apart: CheckedItems holds the ticked
    ''' entries, while SelectedItem is only the highlighted one. With the default CheckOnClick of
    ''' False, the first click on an item selects it and a second click toggles its check.
    ''' </summary>
    Friend WithEvents tiporazmer As System.Windows.Forms.CheckedListBox
    Friend WithEvents ogran As System.Windows.Forms.TextBox
    Friend WithEvents B_B As System.Windows.Forms.Button
    Friend WithEvents B_M As System.Windows.Forms.Button
    ''' <summary>
    ''' Check_pram and Check_krug are independent CheckBox controls, not radio buttons. Both, or
    ''' neither, can be checked at the same time unless a handler clears one when the other is set.
    ''' </summary>
    Friend WithEvents Check_pram As System.Windows.Forms.CheckBox
    Friend WithEvents Check_krug As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' ListBox.Items stores objects and shows each through ToString. Removing an item while looping
    ''' forward over Items by index skips the item that moves into its slot, so removal loops
    ''' usually run from the last index down.
    ''' </summary>
    Friend WithEvents List_neisp As System.Windows.Forms.ListBox
    Friend WithEvents List_isp As System.Windows.Forms.ListBox
    Friend WithEvents all_isp As System.Windows.Forms.Button
    Friend WithEvents sel_isp As System.Windows.Forms.Button
    Friend WithEvents all_neisp As System.Windows.Forms.Button
    Friend WithEvents B22 As System.Windows.Forms.Button
    Friend WithEvents sel_neisp As System.Windows.Forms.Button
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents B21 As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents B23 As System.Windows.Forms.Button
    ''' <summary>
    ''' An ImageList stores every image at its ImageSize, 16 by 16 pixels by default, and scales
    ''' larger images down when they are added.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents B20 As System.Windows.Forms.Button
    Friend WithEvents B18 As System.Windows.Forms.Button
    Friend WithEvents B16 As System.Windows.Forms.Button
    Friend WithEvents B0 As System.Windows.Forms.Button
    Friend WithEvents B19 As System.Windows.Forms.Button
    Friend WithEvents B1 As System.Windows.Forms.Button
    Friend WithEvents B2 As System.Windows.Forms.Button
    Friend WithEvents B3 As System.Windows.Forms.Button
    Friend WithEvents B17 As System.Windows.Forms.Button
    Friend WithEvents B4 As System.Windows.Forms.Button
    Friend WithEvents B5 As System.Windows.Forms.Button
    Friend WithEvents B6 As System.Windows.Forms.Button
    Friend WithEvents B14 As System.Windows.Forms.Button
    Friend WithEvents B12 As System.Windows.Forms.Button
    Friend WithEvents B7 As System.Windows.Forms.Button
    Friend WithEvents B15 As System.Windows.Forms.Button
    Friend WithEvents B10 As System.Windows.Forms.Button
    Friend WithEvents B8 As System.Windows.Forms.Button
    Friend WithEvents B11 As System.Windows.Forms.Button
    Friend WithEvents B13 As System.Windows.Forms.Button
    Friend WithEvents B9 As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

 

#Region " Глобальные переменные, значения по умолчанию"

    ''' <summary>
    ''' Class-level Dim declares Private fields that keep their values between event handlers for
    ''' the life of the form. A Short holds -32768 through 32767, and VB checks integer overflow by
    ''' default, so assigning 40000 throws OverflowException.
    ''' </summary>
    Dim t_x As Short
    Dim t_y As Short
    Dim t_o As Decimal

    ''' <summary>
    ''' This literal has 15 significant digits and is about 3.2e-15 smaller than Math.PI, so results
    ''' can differ from Math.PI-based ones in the last digits. As a Public Const, its value is
    ''' compiled into every place that uses VentCalc12.pi. Worked example: pi * 0.2 ^ 2 / 4 gives
    ''' 0.0314159265358979.
    ''' </summary>
    Public Const pi As Double = 3.14159265358979

    'Объявляем массив тепловых потерь

    Public Tips_DV As DataView
    ''' <summary>
    ''' A DataView is a sortable, filterable view over a DataTable; setting RowFilter or Sort
    ''' changes which rows it shows without changing the table. Both fields here are Nothing until
    ''' code assigns them, so any member access before that throws NullReferenceException.
    ''' </summary>
    Public Vozd_DV As DataView


#End Region


#Region " Объявление"

    ''' <summary>
    ''' A Byte holds 0 through 255 and starts at 0. Arithmetic that leaves that range throws
    ''' OverflowException under VB's default checks.
    ''' </summary>
    Dim kr_pr As Byte		                       'кругленькие или прямоугольные возд-ды
    ''' <summary>
    ''' iocb is declared without bounds, so it is Nothing until a ReDim gives it a size. Indexing it
    ''' earlier throws NullReferenceException, and UBound(iocb) throws ArgumentNullException. ReDim
    ''' without Preserve clears all existing elements.
    ''' </summary>
    Dim iocb() As Short, max_ind As Short

#End Region

    ''' <summary>
    ''' The field starts as Nothing. VB's &amp; operator and Len treat Nothing as a zero-length
    ''' string, but calling an instance member such as .Length on it throws NullReferenceException.
    ''' </summary>
    Dim r_dann8 As String

    ''' <summary>
    ''' Both bounds of each pair start at 0, so a range check run before they are assigned sees a
    ''' zero-width range. Decimal keeps base-10 values exact, but mixing one with the Double pi
    ''' turns the result into a Double. For example, max_fp * pi yields a Double, and assigning that
    ''' back to a Decimal field goes through a conversion.
    ''' </summary>
    Dim min_fp As Decimal, max_fp As Decimal, min_fo As Decimal, max_fo As Decimal

    ''' <summary>
    ''' Each name has its own As Byte clause, so all four are Byte fields starting at 0. Under VB's
    ''' default overflow checking, any value outside 0 to 255 assigned to them throws
    ''' OverflowException.
    ''' </summary>
    Dim f_vs_pr As Byte , f_vs_ot As Byte , f_na_pr As Byte , f_na_ot As Byte


End Class
