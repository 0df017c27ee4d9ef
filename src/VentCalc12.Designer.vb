Partial Class VentCalc12
    Inherits System.Windows.Forms.Form

    Protected WithEvents Label16 As System.Windows.Forms.Label
    Protected WithEvents Label17 As System.Windows.Forms.Label
    Protected WithEvents Label19 As System.Windows.Forms.Label
    Protected WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LV As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents final As System.Windows.Forms.TextBox
    Protected WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Protected WithEvents Label42 As System.Windows.Forms.Label
    Protected WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents L As System.Windows.Forms.TextBox
    Protected WithEvents Label45 As System.Windows.Forms.Label
    Protected WithEvents Label46 As System.Windows.Forms.Label
    Protected WithEvents ru As System.Windows.Forms.TextBox
    Friend WithEvents tren As System.Windows.Forms.TextBox
    Protected WithEvents Label49 As System.Windows.Forms.Label
    Protected WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents podbor As System.Windows.Forms.Button
    Friend WithEvents raschet As System.Windows.Forms.Button
    Friend WithEvents toCAD As System.Windows.Forms.Button
    Protected WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Protected WithEvents Label28 As System.Windows.Forms.Label
    Protected WithEvents Label26 As System.Windows.Forms.Label
    Protected WithEvents Label24 As System.Windows.Forms.Label
    Protected WithEvents Label25 As System.Windows.Forms.Label
    Protected WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents g As System.Windows.Forms.TextBox
    Friend WithEvents vmax As System.Windows.Forms.TextBox
    Protected WithEvents srasch As System.Windows.Forms.TextBox
    Protected WithEvents Label29 As System.Windows.Forms.Label
    Protected WithEvents Label31 As System.Windows.Forms.Label
    Protected WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Protected WithEvents Label30 As System.Windows.Forms.Label
    Protected WithEvents sh As System.Windows.Forms.TextBox
    Protected WithEvents Label34 As System.Windows.Forms.Label
    Protected WithEvents s As System.Windows.Forms.TextBox
    Protected WithEvents Label35 As System.Windows.Forms.Label
    Protected WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents v As System.Windows.Forms.TextBox
    Protected WithEvents Label37 As System.Windows.Forms.Label
    Protected WithEvents Label38 As System.Windows.Forms.Label
    Protected WithEvents d As System.Windows.Forms.TextBox
    Protected WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Protected WithEvents Label32 As System.Windows.Forms.Label
    Protected WithEvents Label33 As System.Windows.Forms.Label
    Protected WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Protected WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents t As System.Windows.Forms.TextBox
    Protected WithEvents p As System.Windows.Forms.TextBox
    Protected WithEvents nu As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Protected WithEvents Label44 As System.Windows.Forms.Label
    Protected WithEvents Label47 As System.Windows.Forms.Label
    Protected WithEvents Label48 As System.Windows.Forms.Label
    Protected WithEvents Label52 As System.Windows.Forms.Label
    Protected WithEvents Label53 As System.Windows.Forms.Label
    Protected WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Protected WithEvents Label54 As System.Windows.Forms.Label
    Protected WithEvents z As System.Windows.Forms.TextBox
    Protected WithEvents Label55 As System.Windows.Forms.Label
    Protected WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents sum As System.Windows.Forms.TextBox
    Friend WithEvents mes As System.Windows.Forms.TextBox
    Protected WithEvents Label57 As System.Windows.Forms.Label
    Protected WithEvents Label58 As System.Windows.Forms.Label
    Protected WithEvents Label13 As System.Windows.Forms.Label
    Protected WithEvents Label14 As System.Windows.Forms.Label
    Protected WithEvents Label18 As System.Windows.Forms.Label
    Protected WithEvents Label21 As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.m_k_1 = New System.Windows.Forms.Button()
        Me.m_k_2 = New System.Windows.Forms.Button()
        Me.m_k_3 = New System.Windows.Forms.Button()
        Me.m_k_4 = New System.Windows.Forms.Button()
        Me.m_k_5 = New System.Windows.Forms.Button()
        Me.m_k_6 = New System.Windows.Forms.Button()
        Me.m_k_7 = New System.Windows.Forms.Button()
        Me.m_k_8 = New System.Windows.Forms.Button()
        Me.alef_perechen = New System.Windows.Forms.Panel()
        Me.alef_main_gr = New System.Windows.Forms.Panel()
        Me.alef_ve = New System.Windows.Forms.Panel()
        Me.alef_kalor = New System.Windows.Forms.Panel()
        Me.alef_ppv = New System.Windows.Forms.Panel()
        Me.alef_dom = New System.Windows.Forms.Panel()
        Me.alef_info = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tiporazmer = New System.Windows.Forms.CheckedListBox()
        Me.Check_krug = New System.Windows.Forms.CheckBox()
        Me.Check_pram = New System.Windows.Forms.CheckBox()
        Me.B_M = New System.Windows.Forms.Button()
        Me.ogran = New System.Windows.Forms.TextBox()
        Me.B_B = New System.Windows.Forms.Button()
        Me.List_neisp = New System.Windows.Forms.ListBox()
        Me.List_isp = New System.Windows.Forms.ListBox()
        Me.sel_isp = New System.Windows.Forms.Button()
        Me.all_isp = New System.Windows.Forms.Button()
        Me.all_neisp = New System.Windows.Forms.Button()
        Me.sel_neisp = New System.Windows.Forms.Button()
        Me.nestandart = New System.Windows.Forms.TextBox()
        Me.add_nest = New System.Windows.Forms.Button()
        Me.B0 = New System.Windows.Forms.Button()
        Me.B1 = New System.Windows.Forms.Button()
        Me.B2 = New System.Windows.Forms.Button()
        Me.B3 = New System.Windows.Forms.Button()
        Me.B4 = New System.Windows.Forms.Button()
        Me.B5 = New System.Windows.Forms.Button()
        Me.B6 = New System.Windows.Forms.Button()
        Me.B7 = New System.Windows.Forms.Button()
        Me.B8 = New System.Windows.Forms.Button()
        Me.B9 = New System.Windows.Forms.Button()
        Me.B10 = New System.Windows.Forms.Button()
        Me.B11 = New System.Windows.Forms.Button()
        Me.B12 = New System.Windows.Forms.Button()
        Me.B13 = New System.Windows.Forms.Button()
        Me.B14 = New System.Windows.Forms.Button()
        Me.B15 = New System.Windows.Forms.Button()
        Me.B16 = New System.Windows.Forms.Button()
        Me.B17 = New System.Windows.Forms.Button()
        Me.B18 = New System.Windows.Forms.Button()
        Me.B19 = New System.Windows.Forms.Button()
        Me.B20 = New System.Windows.Forms.Button()
        Me.B21 = New System.Windows.Forms.Button()
        Me.B22 = New System.Windows.Forms.Button()
        Me.B23 = New System.Windows.Forms.Button()
        Me.hide_bets = New System.Windows.Forms.Button()
        Me.bet_01 = New System.Windows.Forms.Panel()
        Me.bet_23 = New System.Windows.Forms.Panel()
        Me.bet_46 = New System.Windows.Forms.Panel()
        Me.bet_57 = New System.Windows.Forms.Panel()
        Me.bet_8 = New System.Windows.Forms.Panel()
        Me.g = New System.Windows.Forms.TextBox()
        Me.vmax = New System.Windows.Forms.TextBox()
        Me.t = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.sum = New System.Windows.Forms.TextBox()
        Me.L = New System.Windows.Forms.TextBox()
        Me.podbor = New System.Windows.Forms.Button()
        Me.raschet = New System.Windows.Forms.Button()
        Me.toCAD = New System.Windows.Forms.Button()
        Me.srasch = New System.Windows.Forms.TextBox()
        Me.s = New System.Windows.Forms.TextBox()
        Me.v = New System.Windows.Forms.TextBox()
        Me.d = New System.Windows.Forms.TextBox()
        Me.sh = New System.Windows.Forms.TextBox()
        Me.p = New System.Windows.Forms.TextBox()
        Me.nu = New System.Windows.Forms.TextBox()
        Me.z = New System.Windows.Forms.TextBox()
        Me.ru = New System.Windows.Forms.TextBox()
        Me.mes = New System.Windows.Forms.TextBox()
        Me.tren = New System.Windows.Forms.TextBox()
        Me.final = New System.Windows.Forms.TextBox()
        Me.LV = New System.Windows.Forms.Label()
        Me.g_dk = New System.Windows.Forms.TextBox()
        Me.t_dk = New System.Windows.Forms.TextBox()
        Me.vmax_dk_a = New System.Windows.Forms.TextBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.podbor_dk_a = New System.Windows.Forms.Button()
        Me.srasch_dk_a = New System.Windows.Forms.TextBox()
        Me.s_dk_a = New System.Windows.Forms.TextBox()
        Me.v_dk_a = New System.Windows.Forms.TextBox()
        Me.z_dk_k = New System.Windows.Forms.TextBox()
        Me.vmax_dk_b = New System.Windows.Forms.TextBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.podbor_dk_b = New System.Windows.Forms.Button()
        Me.srasch_dk_b = New System.Windows.Forms.TextBox()
        Me.s_dk_b = New System.Windows.Forms.TextBox()
        Me.v_dk_b = New System.Windows.Forms.TextBox()
        Me.z_dk_d = New System.Windows.Forms.TextBox()
        Me.kms_dk_k = New System.Windows.Forms.TextBox()
        Me.mes_dk_k = New System.Windows.Forms.TextBox()
        Me.kms_dk_d = New System.Windows.Forms.TextBox()
        Me.mes_dk_d = New System.Windows.Forms.TextBox()
        Me.raschet_dk = New System.Windows.Forms.Button()
        Me.LPK = New System.Windows.Forms.Label()
        Me.LPD = New System.Windows.Forms.Label()
        Me.g_po = New System.Windows.Forms.TextBox()
        Me.vmax_po = New System.Windows.Forms.TextBox()
        Me.t_po = New System.Windows.Forms.TextBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.podbor_op = New System.Windows.Forms.Button()
        Me.srasch_po = New System.Windows.Forms.TextBox()
        Me.s_po = New System.Windows.Forms.TextBox()
        Me.v_po = New System.Windows.Forms.TextBox()
        Me.z_po = New System.Windows.Forms.TextBox()
        Me.B_PO90 = New System.Windows.Forms.ComboBox()
        Me.H_PO90 = New System.Windows.Forms.TextBox()
        Me.R_PO90 = New System.Windows.Forms.TextBox()
        Me.kms_po90 = New System.Windows.Forms.TextBox()
        Me.mes_po90 = New System.Windows.Forms.TextBox()
        Me.raschet_po90 = New System.Windows.Forms.Button()
        Me.B_PO45 = New System.Windows.Forms.ComboBox()
        Me.H_PO45 = New System.Windows.Forms.TextBox()
        Me.R_PO45 = New System.Windows.Forms.TextBox()
        Me.kms_po45 = New System.Windows.Forms.TextBox()
        Me.mes_po45 = New System.Windows.Forms.TextBox()
        Me.raschet_po45 = New System.Windows.Forms.Button()
        Me.g_ko = New System.Windows.Forms.TextBox()
        Me.vmax_ko = New System.Windows.Forms.TextBox()
        Me.t_ko = New System.Windows.Forms.TextBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.podbor_ko = New System.Windows.Forms.Button()
        Me.srasch_ko = New System.Windows.Forms.TextBox()
        Me.s_ko = New System.Windows.Forms.TextBox()
        Me.v_ko = New System.Windows.Forms.TextBox()
        Me.z_ko = New System.Windows.Forms.TextBox()
        Me.D_ko90 = New System.Windows.Forms.TextBox()
        Me.kms_ko90 = New System.Windows.Forms.TextBox()
        Me.mes_ko90 = New System.Windows.Forms.TextBox()
        Me.D_ko45 = New System.Windows.Forms.TextBox()
        Me.kms_ko45 = New System.Windows.Forms.TextBox()
        Me.mes_ko45 = New System.Windows.Forms.TextBox()
        Me.raschet_ko9045 = New System.Windows.Forms.Button()
        Me.X_t = New System.Windows.Forms.TextBox()
        Me.X_vmax = New System.Windows.Forms.TextBox()
        Me.XXX_N = New System.Windows.Forms.Label()
        Me.XXX_V = New System.Windows.Forms.Label()
        Me.X_BBB = New System.Windows.Forms.Label()
        Me.X_DDD = New System.Windows.Forms.Label()
        Me.XN_B = New System.Windows.Forms.Label()
        Me.XN_SB = New System.Windows.Forms.Label()
        Me.XN_D = New System.Windows.Forms.Label()
        Me.XN_SD = New System.Windows.Forms.Label()
        Me.XV_B = New System.Windows.Forms.Label()
        Me.XV_SB = New System.Windows.Forms.Label()
        Me.XV_D = New System.Windows.Forms.Label()
        Me.XV_SD = New System.Windows.Forms.Label()
        Me.X_G_A = New System.Windows.Forms.TextBox()
        Me.X_Combo_A = New System.Windows.Forms.ComboBox()
        Me.X_podb_A = New System.Windows.Forms.Button()
        Me.X_s_A = New System.Windows.Forms.TextBox()
        Me.X_v_A = New System.Windows.Forms.TextBox()
        Me.X_din_A = New System.Windows.Forms.TextBox()
        Me.X_G_B = New System.Windows.Forms.TextBox()
        Me.X_Combo_B = New System.Windows.Forms.ComboBox()
        Me.X_podb_B = New System.Windows.Forms.Button()
        Me.X_s_B = New System.Windows.Forms.TextBox()
        Me.X_v_B = New System.Windows.Forms.TextBox()
        Me.X_din_B = New System.Windows.Forms.TextBox()
        Me.X_G_C = New System.Windows.Forms.TextBox()
        Me.X_Combo_C = New System.Windows.Forms.ComboBox()
        Me.X_podb_C = New System.Windows.Forms.Button()
        Me.X_s_C = New System.Windows.Forms.TextBox()
        Me.X_v_C = New System.Windows.Forms.TextBox()
        Me.X_din_C = New System.Windows.Forms.TextBox()
        Me.X_G_D = New System.Windows.Forms.TextBox()
        Me.X_Combo_D = New System.Windows.Forms.ComboBox()
        Me.X_podb_D = New System.Windows.Forms.Button()
        Me.X_s_D = New System.Windows.Forms.TextBox()
        Me.X_v_D = New System.Windows.Forms.TextBox()
        Me.X_din_D = New System.Windows.Forms.TextBox()
        Me.Podgot8 = New System.Windows.Forms.Button()
        Me.X_kms_N_AB = New System.Windows.Forms.TextBox()
        Me.X_mes_N_AB = New System.Windows.Forms.TextBox()
        Me.X_ras_N_AB = New System.Windows.Forms.Button()
        Me.X_kms_N_AC = New System.Windows.Forms.TextBox()
        Me.X_mes_N_AC = New System.Windows.Forms.TextBox()
        Me.X_ras_N_AC = New System.Windows.Forms.Button()
        Me.X_kms_N_AD = New System.Windows.Forms.TextBox()
        Me.X_mes_N_AD = New System.Windows.Forms.TextBox()
        Me.X_ras_N_AD = New System.Windows.Forms.Button()
        Me.X_kms_V_AB = New System.Windows.Forms.TextBox()
        Me.X_mes_V_AB = New System.Windows.Forms.TextBox()
        Me.X_ras_V_AB = New System.Windows.Forms.Button()
        Me.X_kms_V_AC = New System.Windows.Forms.TextBox()
        Me.X_mes_V_AC = New System.Windows.Forms.TextBox()
        Me.X_ras_V_AC = New System.Windows.Forms.Button()
        Me.X_kms_V_AD = New System.Windows.Forms.TextBox()
        Me.X_mes_V_AD = New System.Windows.Forms.TextBox()
        Me.X_ras_V_AD = New System.Windows.Forms.Button()
        Me.OUTTEXT8 = New System.Windows.Forms.TextBox()
        Me.G_VE = New System.Windows.Forms.TextBox()
        Me.t_v = New System.Windows.Forms.TextBox()
        Me.t_n = New System.Windows.Forms.TextBox()
        Me.k_g = New System.Windows.Forms.TextBox()
        Me.z_g = New System.Windows.Forms.TextBox()
        Me.z_r = New System.Windows.Forms.TextBox()
        Me.z_o = New System.Windows.Forms.TextBox()
        Me.L_g = New System.Windows.Forms.TextBox()
        Me.ComboBox2_VE = New System.Windows.Forms.ComboBox()
        Me.z_v = New System.Windows.Forms.TextBox()
        Me.z_a = New System.Windows.Forms.TextBox()
        Me.H_v = New System.Windows.Forms.TextBox()
        Me.ComboBox1_VE = New System.Windows.Forms.ComboBox()
        Me.PUSK = New System.Windows.Forms.Button()
        Me.RASVE = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.syst = New System.Windows.Forms.TextBox()
        Me.grav = New System.Windows.Forms.TextBox()
        Me.Label5_VE = New System.Windows.Forms.Label()
        Me.KAL_L = New System.Windows.Forms.TextBox()
        Me.KAL_tn = New System.Windows.Forms.TextBox()
        Me.KAL_tv = New System.Windows.Forms.TextBox()
        Me.KAL_Q = New System.Windows.Forms.TextBox()
        Me.KAL_tg_su = New System.Windows.Forms.TextBox()
        Me.KAL_th_su = New System.Windows.Forms.TextBox()
        Me.KAL_G_su = New System.Windows.Forms.TextBox()
        Me.KAL_tg_ts = New System.Windows.Forms.TextBox()
        Me.KAL_th_ts = New System.Windows.Forms.TextBox()
        Me.KAL_G_ts = New System.Windows.Forms.TextBox()
        Me.KAL_diam = New System.Windows.Forms.TextBox()
        Me.KAL_rasch = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.alef_perechen.SuspendLayout()
        Me.alef_main_gr.SuspendLayout()
        Me.alef_ve.SuspendLayout()
        Me.alef_kalor.SuspendLayout()
        Me.alef_ppv.SuspendLayout()
        Me.alef_dom.SuspendLayout()
        Me.alef_info.SuspendLayout()
        Me.bet_01.SuspendLayout()
        Me.bet_23.SuspendLayout()
        Me.bet_46.SuspendLayout()
        Me.bet_57.SuspendLayout()
        Me.bet_8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.SlateGray
        Me.Label1.ForeColor = System.Drawing.Color.SeaShell
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Size = New System.Drawing.Size(900, 24)
        Me.Label1.Text = "Vent-Calc 1.2"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'm_k_1
        '
        Me.m_k_1.Location = New System.Drawing.Point(4, 30)
        Me.m_k_1.Size = New System.Drawing.Size(120, 40)
        Me.m_k_1.Text = "Перечень"
        '
        'm_k_2
        '
        Me.m_k_2.Location = New System.Drawing.Point(4, 74)
        Me.m_k_2.Size = New System.Drawing.Size(120, 40)
        Me.m_k_2.Text = "Воздуховоды"
        '
        'm_k_3
        '
        Me.m_k_3.Location = New System.Drawing.Point(4, 118)
        Me.m_k_3.Size = New System.Drawing.Size(120, 40)
        Me.m_k_3.Text = "Естественная вентиляция"
        '
        'm_k_4
        '
        Me.m_k_4.Location = New System.Drawing.Point(4, 162)
        Me.m_k_4.Size = New System.Drawing.Size(120, 40)
        Me.m_k_4.Text = "Калорифер"
        '
        'm_k_5
        '
        Me.m_k_5.Location = New System.Drawing.Point(4, 206)
        Me.m_k_5.Size = New System.Drawing.Size(120, 40)
        Me.m_k_5.Text = "Обратная связь"
        '
        'm_k_6
        '
        Me.m_k_6.Location = New System.Drawing.Point(4, 250)
        Me.m_k_6.Size = New System.Drawing.Size(120, 40)
        Me.m_k_6.Text = "Главная"
        '
        'm_k_7
        '
        Me.m_k_7.Location = New System.Drawing.Point(4, 294)
        Me.m_k_7.Size = New System.Drawing.Size(120, 40)
        Me.m_k_7.Text = "Информация"
        '
        'm_k_8
        '
        Me.m_k_8.Location = New System.Drawing.Point(4, 338)
        Me.m_k_8.Size = New System.Drawing.Size(120, 40)
        Me.m_k_8.Text = "Выход"
        '
        'alef_perechen
        '
        Me.alef_perechen.Controls.Add(Me.tiporazmer)
        Me.alef_perechen.Controls.Add(Me.Check_krug)
        Me.alef_perechen.Controls.Add(Me.Check_pram)
        Me.alef_perechen.Controls.Add(Me.B_M)
        Me.alef_perechen.Controls.Add(Me.ogran)
        Me.alef_perechen.Controls.Add(Me.B_B)
        Me.alef_perechen.Controls.Add(Me.List_neisp)
        Me.alef_perechen.Controls.Add(Me.List_isp)
        Me.alef_perechen.Controls.Add(Me.sel_isp)
        Me.alef_perechen.Controls.Add(Me.all_isp)
        Me.alef_perechen.Controls.Add(Me.all_neisp)
        Me.alef_perechen.Controls.Add(Me.sel_neisp)
        Me.alef_perechen.Controls.Add(Me.nestandart)
        Me.alef_perechen.Controls.Add(Me.add_nest)
        Me.alef_perechen.Location = New System.Drawing.Point(128, 28)
        Me.alef_perechen.Size = New System.Drawing.Size(768, 560)
        '
        'alef_main_gr
        '
        Me.alef_main_gr.Controls.Add(Me.B0)
        Me.alef_main_gr.Controls.Add(Me.B1)
        Me.alef_main_gr.Controls.Add(Me.B2)
        Me.alef_main_gr.Controls.Add(Me.B3)
        Me.alef_main_gr.Controls.Add(Me.B4)
        Me.alef_main_gr.Controls.Add(Me.B5)
        Me.alef_main_gr.Controls.Add(Me.B6)
        Me.alef_main_gr.Controls.Add(Me.B7)
        Me.alef_main_gr.Controls.Add(Me.B8)
        Me.alef_main_gr.Controls.Add(Me.B9)
        Me.alef_main_gr.Controls.Add(Me.B10)
        Me.alef_main_gr.Controls.Add(Me.B11)
        Me.alef_main_gr.Controls.Add(Me.B12)
        Me.alef_main_gr.Controls.Add(Me.B13)
        Me.alef_main_gr.Controls.Add(Me.B14)
        Me.alef_main_gr.Controls.Add(Me.B15)
        Me.alef_main_gr.Controls.Add(Me.B16)
        Me.alef_main_gr.Controls.Add(Me.B17)
        Me.alef_main_gr.Controls.Add(Me.B18)
        Me.alef_main_gr.Controls.Add(Me.B19)
        Me.alef_main_gr.Controls.Add(Me.B20)
        Me.alef_main_gr.Controls.Add(Me.B21)
        Me.alef_main_gr.Controls.Add(Me.B22)
        Me.alef_main_gr.Controls.Add(Me.B23)
        Me.alef_main_gr.Controls.Add(Me.hide_bets)
        Me.alef_main_gr.Controls.Add(Me.bet_01)
        Me.alef_main_gr.Controls.Add(Me.bet_23)
        Me.alef_main_gr.Controls.Add(Me.bet_46)
        Me.alef_main_gr.Controls.Add(Me.bet_57)
        Me.alef_main_gr.Controls.Add(Me.bet_8)
        Me.alef_main_gr.Location = New System.Drawing.Point(128, 28)
        Me.alef_main_gr.Size = New System.Drawing.Size(768, 560)
        '
        'alef_ve
        '
        Me.alef_ve.Controls.Add(Me.G_VE)
        Me.alef_ve.Controls.Add(Me.t_v)
        Me.alef_ve.Controls.Add(Me.t_n)
        Me.alef_ve.Controls.Add(Me.k_g)
        Me.alef_ve.Controls.Add(Me.z_g)
        Me.alef_ve.Controls.Add(Me.z_r)
        Me.alef_ve.Controls.Add(Me.z_o)
        Me.alef_ve.Controls.Add(Me.L_g)
        Me.alef_ve.Controls.Add(Me.ComboBox2_VE)
        Me.alef_ve.Controls.Add(Me.z_v)
        Me.alef_ve.Controls.Add(Me.z_a)
        Me.alef_ve.Controls.Add(Me.H_v)
        Me.alef_ve.Controls.Add(Me.ComboBox1_VE)
        Me.alef_ve.Controls.Add(Me.PUSK)
        Me.alef_ve.Controls.Add(Me.RASVE)
        Me.alef_ve.Controls.Add(Me.ProgressBar1)
        Me.alef_ve.Controls.Add(Me.syst)
        Me.alef_ve.Controls.Add(Me.grav)
        Me.alef_ve.Controls.Add(Me.Label5_VE)
        Me.alef_ve.Location = New System.Drawing.Point(128, 28)
        Me.alef_ve.Size = New System.Drawing.Size(768, 560)
        '
        'alef_kalor
        '
        Me.alef_kalor.Controls.Add(Me.KAL_L)
        Me.alef_kalor.Controls.Add(Me.KAL_tn)
        Me.alef_kalor.Controls.Add(Me.KAL_tv)
        Me.alef_kalor.Controls.Add(Me.KAL_Q)
        Me.alef_kalor.Controls.Add(Me.KAL_tg_su)
        Me.alef_kalor.Controls.Add(Me.KAL_th_su)
        Me.alef_kalor.Controls.Add(Me.KAL_G_su)
        Me.alef_kalor.Controls.Add(Me.KAL_tg_ts)
        Me.alef_kalor.Controls.Add(Me.KAL_th_ts)
        Me.alef_kalor.Controls.Add(Me.KAL_G_ts)
        Me.alef_kalor.Controls.Add(Me.KAL_diam)
        Me.alef_kalor.Controls.Add(Me.KAL_rasch)
        Me.alef_kalor.Location = New System.Drawing.Point(128, 28)
        Me.alef_kalor.Size = New System.Drawing.Size(768, 560)
        '
        'alef_ppv
        '
        Me.alef_ppv.Controls.Add(Me.Button1)
        Me.alef_ppv.Location = New System.Drawing.Point(128, 28)
        Me.alef_ppv.Size = New System.Drawing.Size(768, 560)
        '
        'alef_dom
        '
        Me.alef_dom.Controls.Add(Me.LinkLabel1)
        Me.alef_dom.Controls.Add(Me.Label264)
        Me.alef_dom.Controls.Add(Me.Label269)
        Me.alef_dom.Location = New System.Drawing.Point(128, 28)
        Me.alef_dom.Size = New System.Drawing.Size(768, 560)
        '
        'alef_info
        '
        Me.alef_info.Location = New System.Drawing.Point(128, 28)
        Me.alef_info.Size = New System.Drawing.Size(768, 560)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(0, 592)
        Me.Label5.Size = New System.Drawing.Size(900, 68)
        '
        'tiporazmer
        '
        Me.tiporazmer.CheckOnClick = True
        Me.tiporazmer.Location = New System.Drawing.Point(8, 8)
        Me.tiporazmer.Size = New System.Drawing.Size(120, 424)
        '
        'Check_krug
        '
        Me.Check_krug.Location = New System.Drawing.Point(140, 8)
        Me.Check_krug.Size = New System.Drawing.Size(140, 24)
        Me.Check_krug.Text = "Круглые"
        '
        'Check_pram
        '
        Me.Check_pram.Location = New System.Drawing.Point(290, 8)
        Me.Check_pram.Size = New System.Drawing.Size(140, 24)
        Me.Check_pram.Text = "Прямоугольные"
        '
        'B_M
        '
        Me.B_M.Location = New System.Drawing.Point(140, 40)
        Me.B_M.Size = New System.Drawing.Size(30, 24)
        Me.B_M.Text = "-"
        '
        'ogran
        '
        Me.ogran.Location = New System.Drawing.Point(176, 40)
        Me.ogran.ReadOnly = True
        Me.ogran.Size = New System.Drawing.Size(60, 24)
        '
        'B_B
        '
        Me.B_B.Location = New System.Drawing.Point(242, 40)
        Me.B_B.Size = New System.Drawing.Size(30, 24)
        Me.B_B.Text = "+"
        '
        'List_neisp
        '
        Me.List_neisp.Location = New System.Drawing.Point(140, 76)
        Me.List_neisp.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.List_neisp.Size = New System.Drawing.Size(220, 356)
        '
        'List_isp
        '
        Me.List_isp.Location = New System.Drawing.Point(436, 76)
        Me.List_isp.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.List_isp.Size = New System.Drawing.Size(220, 356)
        '
        'sel_isp
        '
        Me.sel_isp.Location = New System.Drawing.Point(368, 120)
        Me.sel_isp.Size = New System.Drawing.Size(60, 32)
        Me.sel_isp.Text = ">"
        '
        'all_isp
        '
        Me.all_isp.Location = New System.Drawing.Point(368, 160)
        Me.all_isp.Size = New System.Drawing.Size(60, 32)
        Me.all_isp.Text = ">>"
        '
        'all_neisp
        '
        Me.all_neisp.Location = New System.Drawing.Point(368, 200)
        Me.all_neisp.Size = New System.Drawing.Size(60, 32)
        Me.all_neisp.Text = "<<"
        '
        'sel_neisp
        '
        Me.sel_neisp.Location = New System.Drawing.Point(368, 240)
        Me.sel_neisp.Size = New System.Drawing.Size(60, 32)
        Me.sel_neisp.Text = "<"
        '
        'nestandart
        '
        Me.nestandart.Location = New System.Drawing.Point(8, 444)
        Me.nestandart.Size = New System.Drawing.Size(120, 24)
        '
        'add_nest
        '
        Me.add_nest.Location = New System.Drawing.Point(140, 442)
        Me.add_nest.Size = New System.Drawing.Size(140, 28)
        Me.add_nest.Text = "Добавить"
        '
        'B0
        '
        Me.B0.Location = New System.Drawing.Point(4, 2)
        Me.B0.Size = New System.Drawing.Size(56, 30)
        Me.B0.Text = "Ø"
        '
        'B1
        '
        Me.B1.Location = New System.Drawing.Point(62, 2)
        Me.B1.Size = New System.Drawing.Size(56, 30)
        Me.B1.Text = "□"
        '
        'B2
        '
        Me.B2.Location = New System.Drawing.Point(120, 2)
        Me.B2.Size = New System.Drawing.Size(56, 30)
        Me.B2.Text = "Ø ДК"
        '
        'B3
        '
        Me.B3.Location = New System.Drawing.Point(178, 2)
        Me.B3.Size = New System.Drawing.Size(56, 30)
        Me.B3.Text = "□ ДК"
        '
        'B4
        '
        Me.B4.Location = New System.Drawing.Point(236, 2)
        Me.B4.Size = New System.Drawing.Size(56, 30)
        Me.B4.Text = "Ø 90°"
        '
        'B5
        '
        Me.B5.Location = New System.Drawing.Point(294, 2)
        Me.B5.Size = New System.Drawing.Size(56, 30)
        Me.B5.Text = "□ 90°"
        '
        'B6
        '
        Me.B6.Location = New System.Drawing.Point(352, 2)
        Me.B6.Size = New System.Drawing.Size(56, 30)
        Me.B6.Text = "Ø 45°"
        '
        'B7
        '
        Me.B7.Location = New System.Drawing.Point(410, 2)
        Me.B7.Size = New System.Drawing.Size(56, 30)
        Me.B7.Text = "□ 45°"
        '
        'B8
        '
        Me.B8.Location = New System.Drawing.Point(468, 2)
        Me.B8.Size = New System.Drawing.Size(56, 30)
        Me.B8.Text = "Ø1 а"
        '
        'B9
        '
        Me.B9.Location = New System.Drawing.Point(526, 2)
        Me.B9.Size = New System.Drawing.Size(56, 30)
        Me.B9.Text = "Ø1 б"
        '
        'B10
        '
        Me.B10.Location = New System.Drawing.Point(584, 2)
        Me.B10.Size = New System.Drawing.Size(56, 30)
        Me.B10.Text = "Ø1 в"
        '
        'B11
        '
        Me.B11.Location = New System.Drawing.Point(642, 2)
        Me.B11.Size = New System.Drawing.Size(56, 30)
        Me.B11.Text = "Ø1 г"
        '
        'B12
        '
        Me.B12.Location = New System.Drawing.Point(4, 34)
        Me.B12.Size = New System.Drawing.Size(56, 30)
        Me.B12.Text = "Ø2 д"
        '
        'B13
        '
        Me.B13.Location = New System.Drawing.Point(62, 34)
        Me.B13.Size = New System.Drawing.Size(56, 30)
        Me.B13.Text = "Ø2 е"
        '
        'B14
        '
        Me.B14.Location = New System.Drawing.Point(120, 34)
        Me.B14.Size = New System.Drawing.Size(56, 30)
        Me.B14.Text = "Ø2 ж"
        '
        'B15
        '
        Me.B15.Location = New System.Drawing.Point(178, 34)
        Me.B15.Size = New System.Drawing.Size(56, 30)
        Me.B15.Text = "Ø2 и"
        '
        'B16
        '
        Me.B16.Location = New System.Drawing.Point(236, 34)
        Me.B16.Size = New System.Drawing.Size(56, 30)
        Me.B16.Text = "□1 а"
        '
        'B17
        '
        Me.B17.Location = New System.Drawing.Point(294, 34)
        Me.B17.Size = New System.Drawing.Size(56, 30)
        Me.B17.Text = "□1 б"
        '
        'B18
        '
        Me.B18.Location = New System.Drawing.Point(352, 34)
        Me.B18.Size = New System.Drawing.Size(56, 30)
        Me.B18.Text = "□1 г"
        '
        'B19
        '
        Me.B19.Location = New System.Drawing.Point(410, 34)
        Me.B19.Size = New System.Drawing.Size(56, 30)
        Me.B19.Text = "□1 д"
        '
        'B20
        '
        Me.B20.Location = New System.Drawing.Point(468, 34)
        Me.B20.Size = New System.Drawing.Size(56, 30)
        Me.B20.Text = "□2 ж"
        '
        'B21
        '
        Me.B21.Location = New System.Drawing.Point(526, 34)
        Me.B21.Size = New System.Drawing.Size(56, 30)
        Me.B21.Text = "□2 и"
        '
        'B22
        '
        Me.B22.Location = New System.Drawing.Point(584, 34)
        Me.B22.Size = New System.Drawing.Size(56, 30)
        Me.B22.Text = "□2 л"
        '
        'B23
        '
        Me.B23.Location = New System.Drawing.Point(642, 34)
        Me.B23.Size = New System.Drawing.Size(56, 30)
        Me.B23.Text = "□2 м"
        '
        'hide_bets
        '
        Me.hide_bets.Location = New System.Drawing.Point(702, 2)
        Me.hide_bets.Size = New System.Drawing.Size(62, 62)
        Me.hide_bets.Text = "Скрыть"
        '
        'bet_01
        '
        Me.bet_01.Controls.Add(Me.g)
        Me.bet_01.Controls.Add(Me.vmax)
        Me.bet_01.Controls.Add(Me.t)
        Me.bet_01.Controls.Add(Me.ComboBox1)
        Me.bet_01.Controls.Add(Me.ComboBox2)
        Me.bet_01.Controls.Add(Me.sum)
        Me.bet_01.Controls.Add(Me.L)
        Me.bet_01.Controls.Add(Me.podbor)
        Me.bet_01.Controls.Add(Me.raschet)
        Me.bet_01.Controls.Add(Me.toCAD)
        Me.bet_01.Controls.Add(Me.srasch)
        Me.bet_01.Controls.Add(Me.s)
        Me.bet_01.Controls.Add(Me.v)
        Me.bet_01.Controls.Add(Me.d)
        Me.bet_01.Controls.Add(Me.sh)
        Me.bet_01.Controls.Add(Me.p)
        Me.bet_01.Controls.Add(Me.nu)
        Me.bet_01.Controls.Add(Me.z)
        Me.bet_01.Controls.Add(Me.ru)
        Me.bet_01.Controls.Add(Me.mes)
        Me.bet_01.Controls.Add(Me.tren)
        Me.bet_01.Controls.Add(Me.final)
        Me.bet_01.Controls.Add(Me.LV)
        Me.bet_01.Location = New System.Drawing.Point(0, 66)
        Me.bet_01.Size = New System.Drawing.Size(768, 494)
        '
        'bet_23
        '
        Me.bet_23.Controls.Add(Me.g_dk)
        Me.bet_23.Controls.Add(Me.t_dk)
        Me.bet_23.Controls.Add(Me.vmax_dk_a)
        Me.bet_23.Controls.Add(Me.ComboBox3)
        Me.bet_23.Controls.Add(Me.podbor_dk_a)
        Me.bet_23.Controls.Add(Me.srasch_dk_a)
        Me.bet_23.Controls.Add(Me.s_dk_a)
        Me.bet_23.Controls.Add(Me.v_dk_a)
        Me.bet_23.Controls.Add(Me.z_dk_k)
        Me.bet_23.Controls.Add(Me.vmax_dk_b)
        Me.bet_23.Controls.Add(Me.ComboBox4)
        Me.bet_23.Controls.Add(Me.podbor_dk_b)
        Me.bet_23.Controls.Add(Me.srasch_dk_b)
        Me.bet_23.Controls.Add(Me.s_dk_b)
        Me.bet_23.Controls.Add(Me.v_dk_b)
        Me.bet_23.Controls.Add(Me.z_dk_d)
        Me.bet_23.Controls.Add(Me.kms_dk_k)
        Me.bet_23.Controls.Add(Me.mes_dk_k)
        Me.bet_23.Controls.Add(Me.kms_dk_d)
        Me.bet_23.Controls.Add(Me.mes_dk_d)
        Me.bet_23.Controls.Add(Me.raschet_dk)
        Me.bet_23.Controls.Add(Me.LPK)
        Me.bet_23.Controls.Add(Me.LPD)
        Me.bet_23.Location = New System.Drawing.Point(0, 66)
        Me.bet_23.Size = New System.Drawing.Size(768, 494)
        '
        'bet_46
        '
        Me.bet_46.Controls.Add(Me.g_ko)
        Me.bet_46.Controls.Add(Me.vmax_ko)
        Me.bet_46.Controls.Add(Me.t_ko)
        Me.bet_46.Controls.Add(Me.ComboBox6)
        Me.bet_46.Controls.Add(Me.podbor_ko)
        Me.bet_46.Controls.Add(Me.srasch_ko)
        Me.bet_46.Controls.Add(Me.s_ko)
        Me.bet_46.Controls.Add(Me.v_ko)
        Me.bet_46.Controls.Add(Me.z_ko)
        Me.bet_46.Controls.Add(Me.D_ko90)
        Me.bet_46.Controls.Add(Me.kms_ko90)
        Me.bet_46.Controls.Add(Me.mes_ko90)
        Me.bet_46.Controls.Add(Me.D_ko45)
        Me.bet_46.Controls.Add(Me.kms_ko45)
        Me.bet_46.Controls.Add(Me.mes_ko45)
        Me.bet_46.Controls.Add(Me.raschet_ko9045)
        Me.bet_46.Location = New System.Drawing.Point(0, 66)
        Me.bet_46.Size = New System.Drawing.Size(768, 494)
        '
        'bet_57
        '
        Me.bet_57.Controls.Add(Me.g_po)
        Me.bet_57.Controls.Add(Me.vmax_po)
        Me.bet_57.Controls.Add(Me.t_po)
        Me.bet_57.Controls.Add(Me.ComboBox5)
        Me.bet_57.Controls.Add(Me.podbor_op)
        Me.bet_57.Controls.Add(Me.srasch_po)
        Me.bet_57.Controls.Add(Me.s_po)
        Me.bet_57.Controls.Add(Me.v_po)
        Me.bet_57.Controls.Add(Me.z_po)
        Me.bet_57.Controls.Add(Me.B_PO90)
        Me.bet_57.Controls.Add(Me.H_PO90)
        Me.bet_57.Controls.Add(Me.R_PO90)
        Me.bet_57.Controls.Add(Me.kms_po90)
        Me.bet_57.Controls.Add(Me.mes_po90)
        Me.bet_57.Controls.Add(Me.raschet_po90)
        Me.bet_57.Controls.Add(Me.B_PO45)
        Me.bet_57.Controls.Add(Me.H_PO45)
        Me.bet_57.Controls.Add(Me.R_PO45)
        Me.bet_57.Controls.Add(Me.kms_po45)
        Me.bet_57.Controls.Add(Me.mes_po45)
        Me.bet_57.Controls.Add(Me.raschet_po45)
        Me.bet_57.Location = New System.Drawing.Point(0, 66)
        Me.bet_57.Size = New System.Drawing.Size(768, 494)
        '
        'bet_8
        '
        Me.bet_8.Controls.Add(Me.X_t)
        Me.bet_8.Controls.Add(Me.X_vmax)
        Me.bet_8.Controls.Add(Me.XXX_N)
        Me.bet_8.Controls.Add(Me.XXX_V)
        Me.bet_8.Controls.Add(Me.X_BBB)
        Me.bet_8.Controls.Add(Me.X_DDD)
        Me.bet_8.Controls.Add(Me.XN_B)
        Me.bet_8.Controls.Add(Me.XN_SB)
        Me.bet_8.Controls.Add(Me.XN_D)
        Me.bet_8.Controls.Add(Me.XN_SD)
        Me.bet_8.Controls.Add(Me.XV_B)
        Me.bet_8.Controls.Add(Me.XV_SB)
        Me.bet_8.Controls.Add(Me.XV_D)
        Me.bet_8.Controls.Add(Me.XV_SD)
        Me.bet_8.Controls.Add(Me.X_G_A)
        Me.bet_8.Controls.Add(Me.X_Combo_A)
        Me.bet_8.Controls.Add(Me.X_podb_A)
        Me.bet_8.Controls.Add(Me.X_s_A)
        Me.bet_8.Controls.Add(Me.X_v_A)
        Me.bet_8.Controls.Add(Me.X_din_A)
        Me.bet_8.Controls.Add(Me.X_G_B)
        Me.bet_8.Controls.Add(Me.X_Combo_B)
        Me.bet_8.Controls.Add(Me.X_podb_B)
        Me.bet_8.Controls.Add(Me.X_s_B)
        Me.bet_8.Controls.Add(Me.X_v_B)
        Me.bet_8.Controls.Add(Me.X_din_B)
        Me.bet_8.Controls.Add(Me.X_G_C)
        Me.bet_8.Controls.Add(Me.X_Combo_C)
        Me.bet_8.Controls.Add(Me.X_podb_C)
        Me.bet_8.Controls.Add(Me.X_s_C)
        Me.bet_8.Controls.Add(Me.X_v_C)
        Me.bet_8.Controls.Add(Me.X_din_C)
        Me.bet_8.Controls.Add(Me.X_G_D)
        Me.bet_8.Controls.Add(Me.X_Combo_D)
        Me.bet_8.Controls.Add(Me.X_podb_D)
        Me.bet_8.Controls.Add(Me.X_s_D)
        Me.bet_8.Controls.Add(Me.X_v_D)
        Me.bet_8.Controls.Add(Me.X_din_D)
        Me.bet_8.Controls.Add(Me.Podgot8)
        Me.bet_8.Controls.Add(Me.X_kms_N_AB)
        Me.bet_8.Controls.Add(Me.X_mes_N_AB)
        Me.bet_8.Controls.Add(Me.X_ras_N_AB)
        Me.bet_8.Controls.Add(Me.X_kms_N_AC)
        Me.bet_8.Controls.Add(Me.X_mes_N_AC)
        Me.bet_8.Controls.Add(Me.X_ras_N_AC)
        Me.bet_8.Controls.Add(Me.X_kms_N_AD)
        Me.bet_8.Controls.Add(Me.X_mes_N_AD)
        Me.bet_8.Controls.Add(Me.X_ras_N_AD)
        Me.bet_8.Controls.Add(Me.X_kms_V_AB)
        Me.bet_8.Controls.Add(Me.X_mes_V_AB)
        Me.bet_8.Controls.Add(Me.X_ras_V_AB)
        Me.bet_8.Controls.Add(Me.X_kms_V_AC)
        Me.bet_8.Controls.Add(Me.X_mes_V_AC)
        Me.bet_8.Controls.Add(Me.X_ras_V_AC)
        Me.bet_8.Controls.Add(Me.X_kms_V_AD)
        Me.bet_8.Controls.Add(Me.X_mes_V_AD)
        Me.bet_8.Controls.Add(Me.X_ras_V_AD)
        Me.bet_8.Controls.Add(Me.OUTTEXT8)
        Me.bet_8.Location = New System.Drawing.Point(0, 66)
        Me.bet_8.Size = New System.Drawing.Size(768, 494)
        '
        'g
        '
        Me.g.Location = New System.Drawing.Point(8, 8)
        Me.g.Size = New System.Drawing.Size(140, 24)
        '
        'vmax
        '
        Me.vmax.Location = New System.Drawing.Point(8, 36)
        Me.vmax.Size = New System.Drawing.Size(140, 24)
        '
        't
        '
        Me.t.Location = New System.Drawing.Point(8, 64)
        Me.t.Size = New System.Drawing.Size(140, 24)
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(8, 92)
        Me.ComboBox1.Size = New System.Drawing.Size(140, 24)
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(8, 120)
        Me.ComboBox2.Size = New System.Drawing.Size(140, 24)
        '
        'sum
        '
        Me.sum.Location = New System.Drawing.Point(8, 148)
        Me.sum.Size = New System.Drawing.Size(140, 24)
        '
        'L
        '
        Me.L.Location = New System.Drawing.Point(8, 176)
        Me.L.Size = New System.Drawing.Size(140, 24)
        '
        'podbor
        '
        Me.podbor.Location = New System.Drawing.Point(8, 210)
        Me.podbor.Size = New System.Drawing.Size(140, 30)
        Me.podbor.Text = "Подбор/расчет"
        '
        'raschet
        '
        Me.raschet.Location = New System.Drawing.Point(8, 244)
        Me.raschet.Size = New System.Drawing.Size(140, 30)
        Me.raschet.Text = "Только расчет"
        '
        'toCAD
        '
        Me.toCAD.Location = New System.Drawing.Point(8, 278)
        Me.toCAD.Size = New System.Drawing.Size(140, 30)
        Me.toCAD.Text = "в AutoCAD"
        '
        'srasch
        '
        Me.srasch.Location = New System.Drawing.Point(200, 8)
        Me.srasch.Size = New System.Drawing.Size(120, 24)
        '
        's
        '
        Me.s.Location = New System.Drawing.Point(200, 36)
        Me.s.Size = New System.Drawing.Size(120, 24)
        '
        'v
        '
        Me.v.Location = New System.Drawing.Point(200, 64)
        Me.v.Size = New System.Drawing.Size(120, 24)
        '
        'd
        '
        Me.d.Location = New System.Drawing.Point(200, 92)
        Me.d.Size = New System.Drawing.Size(120, 24)
        '
        'sh
        '
        Me.sh.Location = New System.Drawing.Point(200, 120)
        Me.sh.Size = New System.Drawing.Size(120, 24)
        '
        'p
        '
        Me.p.Location = New System.Drawing.Point(200, 148)
        Me.p.Size = New System.Drawing.Size(120, 24)
        '
        'nu
        '
        Me.nu.Location = New System.Drawing.Point(200, 176)
        Me.nu.Size = New System.Drawing.Size(120, 24)
        '
        'z
        '
        Me.z.Location = New System.Drawing.Point(340, 8)
        Me.z.Size = New System.Drawing.Size(120, 24)
        '
        'ru
        '
        Me.ru.Location = New System.Drawing.Point(340, 36)
        Me.ru.Size = New System.Drawing.Size(120, 24)
        '
        'mes
        '
        Me.mes.Location = New System.Drawing.Point(340, 64)
        Me.mes.Size = New System.Drawing.Size(120, 24)
        '
        'tren
        '
        Me.tren.Location = New System.Drawing.Point(340, 92)
        Me.tren.Size = New System.Drawing.Size(120, 24)
        '
        'final
        '
        Me.final.Location = New System.Drawing.Point(340, 120)
        Me.final.Size = New System.Drawing.Size(120, 24)
        '
        'LV
        '
        Me.LV.ImageList = Me.ImageList1
        Me.LV.Location = New System.Drawing.Point(480, 8)
        Me.LV.Size = New System.Drawing.Size(64, 64)
        '
        'g_dk
        '
        Me.g_dk.Location = New System.Drawing.Point(8, 8)
        Me.g_dk.Size = New System.Drawing.Size(120, 24)
        '
        't_dk
        '
        Me.t_dk.Location = New System.Drawing.Point(8, 36)
        Me.t_dk.Size = New System.Drawing.Size(120, 24)
        '
        'vmax_dk_a
        '
        Me.vmax_dk_a.Location = New System.Drawing.Point(8, 70)
        Me.vmax_dk_a.Size = New System.Drawing.Size(160, 24)
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Location = New System.Drawing.Point(8, 98)
        Me.ComboBox3.Size = New System.Drawing.Size(160, 24)
        '
        'podbor_dk_a
        '
        Me.podbor_dk_a.Location = New System.Drawing.Point(8, 126)
        Me.podbor_dk_a.Size = New System.Drawing.Size(160, 30)
        Me.podbor_dk_a.Text = "Подбор"
        '
        'srasch_dk_a
        '
        Me.srasch_dk_a.Location = New System.Drawing.Point(8, 162)
        Me.srasch_dk_a.Size = New System.Drawing.Size(160, 24)
        '
        's_dk_a
        '
        Me.s_dk_a.Location = New System.Drawing.Point(8, 190)
        Me.s_dk_a.Size = New System.Drawing.Size(160, 24)
        '
        'v_dk_a
        '
        Me.v_dk_a.Location = New System.Drawing.Point(8, 218)
        Me.v_dk_a.Size = New System.Drawing.Size(160, 24)
        '
        'z_dk_k
        '
        Me.z_dk_k.Location = New System.Drawing.Point(8, 246)
        Me.z_dk_k.Size = New System.Drawing.Size(160, 24)
        '
        'vmax_dk_b
        '
        Me.vmax_dk_b.Location = New System.Drawing.Point(200, 70)
        Me.vmax_dk_b.Size = New System.Drawing.Size(160, 24)
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Location = New System.Drawing.Point(200, 98)
        Me.ComboBox4.Size = New System.Drawing.Size(160, 24)
        '
        'podbor_dk_b
        '
        Me.podbor_dk_b.Location = New System.Drawing.Point(200, 126)
        Me.podbor_dk_b.Size = New System.Drawing.Size(160, 30)
        Me.podbor_dk_b.Text = "Подбор"
        '
        'srasch_dk_b
        '
        Me.srasch_dk_b.Location = New System.Drawing.Point(200, 162)
        Me.srasch_dk_b.Size = New System.Drawing.Size(160, 24)
        '
        's_dk_b
        '
        Me.s_dk_b.Location = New System.Drawing.Point(200, 190)
        Me.s_dk_b.Size = New System.Drawing.Size(160, 24)
        '
        'v_dk_b
        '
        Me.v_dk_b.Location = New System.Drawing.Point(200, 218)
        Me.v_dk_b.Size = New System.Drawing.Size(160, 24)
        '
        'z_dk_d
        '
        Me.z_dk_d.Location = New System.Drawing.Point(200, 246)
        Me.z_dk_d.Size = New System.Drawing.Size(160, 24)
        '
        'kms_dk_k
        '
        Me.kms_dk_k.Location = New System.Drawing.Point(392, 70)
        Me.kms_dk_k.Size = New System.Drawing.Size(120, 24)
        '
        'mes_dk_k
        '
        Me.mes_dk_k.Location = New System.Drawing.Point(392, 98)
        Me.mes_dk_k.Size = New System.Drawing.Size(120, 24)
        '
        'kms_dk_d
        '
        Me.kms_dk_d.Location = New System.Drawing.Point(392, 126)
        Me.kms_dk_d.Size = New System.Drawing.Size(120, 24)
        '
        'mes_dk_d
        '
        Me.mes_dk_d.Location = New System.Drawing.Point(392, 154)
        Me.mes_dk_d.Size = New System.Drawing.Size(120, 24)
        '
        'raschet_dk
        '
        Me.raschet_dk.Location = New System.Drawing.Point(392, 182)
        Me.raschet_dk.Size = New System.Drawing.Size(120, 30)
        Me.raschet_dk.Text = "Расчет"
        '
        'LPK
        '
        Me.LPK.ImageList = Me.ImageList1
        Me.LPK.Location = New System.Drawing.Point(600, 8)
        Me.LPK.Size = New System.Drawing.Size(64, 64)
        '
        'LPD
        '
        Me.LPD.ImageList = Me.ImageList1
        Me.LPD.Location = New System.Drawing.Point(600, 80)
        Me.LPD.Size = New System.Drawing.Size(64, 64)
        '
        'g_po
        '
        Me.g_po.Location = New System.Drawing.Point(8, 8)
        Me.g_po.Size = New System.Drawing.Size(140, 24)
        '
        'vmax_po
        '
        Me.vmax_po.Location = New System.Drawing.Point(8, 36)
        Me.vmax_po.Size = New System.Drawing.Size(140, 24)
        '
        't_po
        '
        Me.t_po.Location = New System.Drawing.Point(8, 64)
        Me.t_po.Size = New System.Drawing.Size(140, 24)
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Location = New System.Drawing.Point(8, 92)
        Me.ComboBox5.Size = New System.Drawing.Size(140, 24)
        '
        'podbor_op
        '
        Me.podbor_op.Location = New System.Drawing.Point(8, 120)
        Me.podbor_op.Size = New System.Drawing.Size(140, 30)
        Me.podbor_op.Text = "Подбор"
        '
        'srasch_po
        '
        Me.srasch_po.Location = New System.Drawing.Point(200, 8)
        Me.srasch_po.Size = New System.Drawing.Size(120, 24)
        '
        's_po
        '
        Me.s_po.Location = New System.Drawing.Point(200, 36)
        Me.s_po.Size = New System.Drawing.Size(120, 24)
        '
        'v_po
        '
        Me.v_po.Location = New System.Drawing.Point(200, 64)
        Me.v_po.Size = New System.Drawing.Size(120, 24)
        '
        'z_po
        '
        Me.z_po.Location = New System.Drawing.Point(200, 92)
        Me.z_po.Size = New System.Drawing.Size(120, 24)
        '
        'B_PO90
        '
        Me.B_PO90.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.B_PO90.Location = New System.Drawing.Point(392, 8)
        Me.B_PO90.Size = New System.Drawing.Size(120, 24)
        '
        'H_PO90
        '
        Me.H_PO90.Location = New System.Drawing.Point(392, 36)
        Me.H_PO90.Size = New System.Drawing.Size(120, 24)
        '
        'R_PO90
        '
        Me.R_PO90.Location = New System.Drawing.Point(392, 64)
        Me.R_PO90.Size = New System.Drawing.Size(120, 24)
        '
        'kms_po90
        '
        Me.kms_po90.Location = New System.Drawing.Point(392, 92)
        Me.kms_po90.Size = New System.Drawing.Size(120, 24)
        '
        'mes_po90
        '
        Me.mes_po90.Location = New System.Drawing.Point(392, 120)
        Me.mes_po90.Size = New System.Drawing.Size(120, 24)
        '
        'raschet_po90
        '
        Me.raschet_po90.Location = New System.Drawing.Point(392, 148)
        Me.raschet_po90.Size = New System.Drawing.Size(120, 30)
        Me.raschet_po90.Text = "Расчет 90°"
        '
        'B_PO45
        '
        Me.B_PO45.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.B_PO45.Location = New System.Drawing.Point(560, 8)
        Me.B_PO45.Size = New System.Drawing.Size(120, 24)
        '
        'H_PO45
        '
        Me.H_PO45.Location = New System.Drawing.Point(560, 36)
        Me.H_PO45.Size = New System.Drawing.Size(120, 24)
        '
        'R_PO45
        '
        Me.R_PO45.Location = New System.Drawing.Point(560, 64)
        Me.R_PO45.Size = New System.Drawing.Size(120, 24)
        '
        'kms_po45
        '
        Me.kms_po45.Location = New System.Drawing.Point(560, 92)
        Me.kms_po45.Size = New System.Drawing.Size(120, 24)
        '
        'mes_po45
        '
        Me.mes_po45.Location = New System.Drawing.Point(560, 120)
        Me.mes_po45.Size = New System.Drawing.Size(120, 24)
        '
        'raschet_po45
        '
        Me.raschet_po45.Location = New System.Drawing.Point(560, 148)
        Me.raschet_po45.Size = New System.Drawing.Size(120, 30)
        Me.raschet_po45.Text = "Расчет 45°"
        '
        'g_ko
        '
        Me.g_ko.Location = New System.Drawing.Point(8, 8)
        Me.g_ko.Size = New System.Drawing.Size(140, 24)
        '
        'vmax_ko
        '
        Me.vmax_ko.Location = New System.Drawing.Point(8, 36)
        Me.vmax_ko.Size = New System.Drawing.Size(140, 24)
        '
        't_ko
        '
        Me.t_ko.Location = New System.Drawing.Point(8, 64)
        Me.t_ko.Size = New System.Drawing.Size(140, 24)
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Location = New System.Drawing.Point(8, 92)
        Me.ComboBox6.Size = New System.Drawing.Size(140, 24)
        '
        'podbor_ko
        '
        Me.podbor_ko.Location = New System.Drawing.Point(8, 120)
        Me.podbor_ko.Size = New System.Drawing.Size(140, 30)
        Me.podbor_ko.Text = "Подбор"
        '
        'srasch_ko
        '
        Me.srasch_ko.Location = New System.Drawing.Point(200, 8)
        Me.srasch_ko.Size = New System.Drawing.Size(120, 24)
        '
        's_ko
        '
        Me.s_ko.Location = New System.Drawing.Point(200, 36)
        Me.s_ko.Size = New System.Drawing.Size(120, 24)
        '
        'v_ko
        '
        Me.v_ko.Location = New System.Drawing.Point(200, 64)
        Me.v_ko.Size = New System.Drawing.Size(120, 24)
        '
        'z_ko
        '
        Me.z_ko.Location = New System.Drawing.Point(200, 92)
        Me.z_ko.Size = New System.Drawing.Size(120, 24)
        '
        'D_ko90
        '
        Me.D_ko90.Location = New System.Drawing.Point(392, 8)
        Me.D_ko90.Size = New System.Drawing.Size(120, 24)
        '
        'kms_ko90
        '
        Me.kms_ko90.Location = New System.Drawing.Point(392, 36)
        Me.kms_ko90.Size = New System.Drawing.Size(120, 24)
        Me.kms_ko90.Text = "0,35"
        '
        'mes_ko90
        '
        Me.mes_ko90.Location = New System.Drawing.Point(392, 64)
        Me.mes_ko90.Size = New System.Drawing.Size(120, 24)
        '
        'D_ko45
        '
        Me.D_ko45.Location = New System.Drawing.Point(560, 8)
        Me.D_ko45.Size = New System.Drawing.Size(120, 24)
        '
        'kms_ko45
        '
        Me.kms_ko45.Location = New System.Drawing.Point(560, 36)
        Me.kms_ko45.Size = New System.Drawing.Size(120, 24)
        Me.kms_ko45.Text = "0,23"
        '
        'mes_ko45
        '
        Me.mes_ko45.Location = New System.Drawing.Point(560, 64)
        Me.mes_ko45.Size = New System.Drawing.Size(120, 24)
        '
        'raschet_ko9045
        '
        Me.raschet_ko9045.Location = New System.Drawing.Point(392, 98)
        Me.raschet_ko9045.Size = New System.Drawing.Size(288, 30)
        Me.raschet_ko9045.Text = "Расчет"
        '
        'X_t
        '
        Me.X_t.Location = New System.Drawing.Point(8, 8)
        Me.X_t.Size = New System.Drawing.Size(140, 24)
        '
        'X_vmax
        '
        Me.X_vmax.Location = New System.Drawing.Point(8, 36)
        Me.X_vmax.Size = New System.Drawing.Size(140, 24)
        '
        'XXX_N
        '
        Me.XXX_N.ImageList = Me.ImageList1
        Me.XXX_N.Location = New System.Drawing.Point(8, 70)
        Me.XXX_N.Size = New System.Drawing.Size(64, 64)
        '
        'XXX_V
        '
        Me.XXX_V.ImageList = Me.ImageList1
        Me.XXX_V.Location = New System.Drawing.Point(84, 70)
        Me.XXX_V.Size = New System.Drawing.Size(64, 64)
        '
        'X_BBB
        '
        Me.X_BBB.Location = New System.Drawing.Point(8, 140)
        Me.X_BBB.Size = New System.Drawing.Size(20, 20)
        Me.X_BBB.Text = "B"
        '
        'X_DDD
        '
        Me.X_DDD.Location = New System.Drawing.Point(30, 140)
        Me.X_DDD.Size = New System.Drawing.Size(20, 20)
        Me.X_DDD.Text = "D"
        '
        'XN_B
        '
        Me.XN_B.Location = New System.Drawing.Point(8, 160)
        Me.XN_B.Size = New System.Drawing.Size(16, 16)
        Me.XN_B.Text = "B"
        '
        'XN_SB
        '
        Me.XN_SB.Location = New System.Drawing.Point(26, 160)
        Me.XN_SB.Size = New System.Drawing.Size(16, 16)
        Me.XN_SB.Text = "b"
        '
        'XN_D
        '
        Me.XN_D.Location = New System.Drawing.Point(44, 160)
        Me.XN_D.Size = New System.Drawing.Size(16, 16)
        Me.XN_D.Text = "D"
        '
        'XN_SD
        '
        Me.XN_SD.Location = New System.Drawing.Point(62, 160)
        Me.XN_SD.Size = New System.Drawing.Size(16, 16)
        Me.XN_SD.Text = "d"
        '
        'XV_B
        '
        Me.XV_B.Location = New System.Drawing.Point(84, 160)
        Me.XV_B.Size = New System.Drawing.Size(16, 16)
        Me.XV_B.Text = "B"
        '
        'XV_SB
        '
        Me.XV_SB.Location = New System.Drawing.Point(102, 160)
        Me.XV_SB.Size = New System.Drawing.Size(16, 16)
        Me.XV_SB.Text = "b"
        '
        'XV_D
        '
        Me.XV_D.Location = New System.Drawing.Point(120, 160)
        Me.XV_D.Size = New System.Drawing.Size(16, 16)
        Me.XV_D.Text = "D"
        '
        'XV_SD
        '
        Me.XV_SD.Location = New System.Drawing.Point(138, 160)
        Me.XV_SD.Size = New System.Drawing.Size(16, 16)
        Me.XV_SD.Text = "d"
        '
        'X_G_A
        '
        Me.X_G_A.Location = New System.Drawing.Point(160, 8)
        Me.X_G_A.Size = New System.Drawing.Size(140, 24)
        '
        'X_Combo_A
        '
        Me.X_Combo_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.X_Combo_A.Location = New System.Drawing.Point(160, 36)
        Me.X_Combo_A.Size = New System.Drawing.Size(140, 24)
        '
        'X_podb_A
        '
        Me.X_podb_A.Location = New System.Drawing.Point(160, 64)
        Me.X_podb_A.Size = New System.Drawing.Size(140, 26)
        Me.X_podb_A.Text = "Подбор A"
        '
        'X_s_A
        '
        Me.X_s_A.Location = New System.Drawing.Point(160, 94)
        Me.X_s_A.Size = New System.Drawing.Size(140, 24)
        '
        'X_v_A
        '
        Me.X_v_A.Location = New System.Drawing.Point(160, 122)
        Me.X_v_A.Size = New System.Drawing.Size(140, 24)
        '
        'X_din_A
        '
        Me.X_din_A.Location = New System.Drawing.Point(160, 150)
        Me.X_din_A.Size = New System.Drawing.Size(140, 24)
        '
        'X_G_B
        '
        Me.X_G_B.Location = New System.Drawing.Point(310, 8)
        Me.X_G_B.Size = New System.Drawing.Size(140, 24)
        '
        'X_Combo_B
        '
        Me.X_Combo_B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.X_Combo_B.Location = New System.Drawing.Point(310, 36)
        Me.X_Combo_B.Size = New System.Drawing.Size(140, 24)
        '
        'X_podb_B
        '
        Me.X_podb_B.Location = New System.Drawing.Point(310, 64)
        Me.X_podb_B.Size = New System.Drawing.Size(140, 26)
        Me.X_podb_B.Text = "Подбор B"
        '
        'X_s_B
        '
        Me.X_s_B.Location = New System.Drawing.Point(310, 94)
        Me.X_s_B.Size = New System.Drawing.Size(140, 24)
        '
        'X_v_B
        '
        Me.X_v_B.Location = New System.Drawing.Point(310, 122)
        Me.X_v_B.Size = New System.Drawing.Size(140, 24)
        '
        'X_din_B
        '
        Me.X_din_B.Location = New System.Drawing.Point(310, 150)
        Me.X_din_B.Size = New System.Drawing.Size(140, 24)
        '
        'X_G_C
        '
        Me.X_G_C.Location = New System.Drawing.Point(460, 8)
        Me.X_G_C.Size = New System.Drawing.Size(140, 24)
        '
        'X_Combo_C
        '
        Me.X_Combo_C.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.X_Combo_C.Location = New System.Drawing.Point(460, 36)
        Me.X_Combo_C.Size = New System.Drawing.Size(140, 24)
        '
        'X_podb_C
        '
        Me.X_podb_C.Location = New System.Drawing.Point(460, 64)
        Me.X_podb_C.Size = New System.Drawing.Size(140, 26)
        Me.X_podb_C.Text = "Подбор C"
        '
        'X_s_C
        '
        Me.X_s_C.Location = New System.Drawing.Point(460, 94)
        Me.X_s_C.Size = New System.Drawing.Size(140, 24)
        '
        'X_v_C
        '
        Me.X_v_C.Location = New System.Drawing.Point(460, 122)
        Me.X_v_C.Size = New System.Drawing.Size(140, 24)
        '
        'X_din_C
        '
        Me.X_din_C.Location = New System.Drawing.Point(460, 150)
        Me.X_din_C.Size = New System.Drawing.Size(140, 24)
        '
        'X_G_D
        '
        Me.X_G_D.Location = New System.Drawing.Point(610, 8)
        Me.X_G_D.Size = New System.Drawing.Size(140, 24)
        '
        'X_Combo_D
        '
        Me.X_Combo_D.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.X_Combo_D.Location = New System.Drawing.Point(610, 36)
        Me.X_Combo_D.Size = New System.Drawing.Size(140, 24)
        '
        'X_podb_D
        '
        Me.X_podb_D.Location = New System.Drawing.Point(610, 64)
        Me.X_podb_D.Size = New System.Drawing.Size(140, 26)
        Me.X_podb_D.Text = "Подбор D"
        '
        'X_s_D
        '
        Me.X_s_D.Location = New System.Drawing.Point(610, 94)
        Me.X_s_D.Size = New System.Drawing.Size(140, 24)
        '
        'X_v_D
        '
        Me.X_v_D.Location = New System.Drawing.Point(610, 122)
        Me.X_v_D.Size = New System.Drawing.Size(140, 24)
        '
        'X_din_D
        '
        Me.X_din_D.Location = New System.Drawing.Point(610, 150)
        Me.X_din_D.Size = New System.Drawing.Size(140, 24)
        '
        'Podgot8
        '
        Me.Podgot8.Location = New System.Drawing.Point(8, 184)
        Me.Podgot8.Size = New System.Drawing.Size(140, 64)
        Me.Podgot8.Text = "Подготовка и проверка..."
        '
        'X_kms_N_AB
        '
        Me.X_kms_N_AB.Location = New System.Drawing.Point(160, 186)
        Me.X_kms_N_AB.Size = New System.Drawing.Size(60, 24)
        '
        'X_mes_N_AB
        '
        Me.X_mes_N_AB.Location = New System.Drawing.Point(224, 186)
        Me.X_mes_N_AB.Size = New System.Drawing.Size(60, 24)
        '
        'X_ras_N_AB
        '
        Me.X_ras_N_AB.Enabled = False
        Me.X_ras_N_AB.Location = New System.Drawing.Point(288, 184)
        Me.X_ras_N_AB.Size = New System.Drawing.Size(64, 28)
        Me.X_ras_N_AB.Text = "Расчет"
        '
        'X_kms_N_AC
        '
        Me.X_kms_N_AC.Location = New System.Drawing.Point(360, 186)
        Me.X_kms_N_AC.Size = New System.Drawing.Size(60, 24)
        '
        'X_mes_N_AC
        '
        Me.X_mes_N_AC.Location = New System.Drawing.Point(424, 186)
        Me.X_mes_N_AC.Size = New System.Drawing.Size(60, 24)
        '
        'X_ras_N_AC
        '
        Me.X_ras_N_AC.Enabled = False
        Me.X_ras_N_AC.Location = New System.Drawing.Point(488, 184)
        Me.X_ras_N_AC.Size = New System.Drawing.Size(64, 28)
        Me.X_ras_N_AC.Text = "Расчет"
        '
        'X_kms_N_AD
        '
        Me.X_kms_N_AD.Location = New System.Drawing.Point(560, 186)
        Me.X_kms_N_AD.Size = New System.Drawing.Size(60, 24)
        '
        'X_mes_N_AD
        '
        Me.X_mes_N_AD.Location = New System.Drawing.Point(624, 186)
        Me.X_mes_N_AD.Size = New System.Drawing.Size(60, 24)
        '
        'X_ras_N_AD
        '
        Me.X_ras_N_AD.Enabled = False
        Me.X_ras_N_AD.Location = New System.Drawing.Point(688, 184)
        Me.X_ras_N_AD.Size = New System.Drawing.Size(64, 28)
        Me.X_ras_N_AD.Text = "Расчет"
        '
        'X_kms_V_AB
        '
        Me.X_kms_V_AB.Location = New System.Drawing.Point(160, 220)
        Me.X_kms_V_AB.Size = New System.Drawing.Size(60, 24)
        '
        'X_mes_V_AB
        '
        Me.X_mes_V_AB.Location = New System.Drawing.Point(224, 220)
        Me.X_mes_V_AB.Size = New System.Drawing.Size(60, 24)
        '
        'X_ras_V_AB
        '
        Me.X_ras_V_AB.Enabled = False
        Me.X_ras_V_AB.Location = New System.Drawing.Point(288, 218)
        Me.X_ras_V_AB.Size = New System.Drawing.Size(64, 28)
        Me.X_ras_V_AB.Text = "Расчет"
        '
        'X_kms_V_AC
        '
        Me.X_kms_V_AC.Location = New System.Drawing.Point(360, 220)
        Me.X_kms_V_AC.Size = New System.Drawing.Size(60, 24)
        '
        'X_mes_V_AC
        '
        Me.X_mes_V_AC.Location = New System.Drawing.Point(424, 220)
        Me.X_mes_V_AC.Size = New System.Drawing.Size(60, 24)
        '
        'X_ras_V_AC
        '
        Me.X_ras_V_AC.Enabled = False
        Me.X_ras_V_AC.Location = New System.Drawing.Point(488, 218)
        Me.X_ras_V_AC.Size = New System.Drawing.Size(64, 28)
        Me.X_ras_V_AC.Text = "Расчет"
        '
        'X_kms_V_AD
        '
        Me.X_kms_V_AD.Location = New System.Drawing.Point(560, 220)
        Me.X_kms_V_AD.Size = New System.Drawing.Size(60, 24)
        '
        'X_mes_V_AD
        '
        Me.X_mes_V_AD.Location = New System.Drawing.Point(624, 220)
        Me.X_mes_V_AD.Size = New System.Drawing.Size(60, 24)
        '
        'X_ras_V_AD
        '
        Me.X_ras_V_AD.Enabled = False
        Me.X_ras_V_AD.Location = New System.Drawing.Point(688, 218)
        Me.X_ras_V_AD.Size = New System.Drawing.Size(64, 28)
        Me.X_ras_V_AD.Text = "Расчет"
        '
        'OUTTEXT8
        '
        Me.OUTTEXT8.Location = New System.Drawing.Point(8, 256)
        Me.OUTTEXT8.Multiline = True
        Me.OUTTEXT8.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.OUTTEXT8.Size = New System.Drawing.Size(752, 230)
        '
        'G_VE
        '
        Me.G_VE.Location = New System.Drawing.Point(8, 8)
        Me.G_VE.Size = New System.Drawing.Size(140, 24)
        '
        't_v
        '
        Me.t_v.Location = New System.Drawing.Point(8, 36)
        Me.t_v.Size = New System.Drawing.Size(140, 24)
        '
        't_n
        '
        Me.t_n.Location = New System.Drawing.Point(8, 64)
        Me.t_n.Size = New System.Drawing.Size(140, 24)
        '
        'k_g
        '
        Me.k_g.Location = New System.Drawing.Point(8, 92)
        Me.k_g.Size = New System.Drawing.Size(140, 24)
        '
        'z_g
        '
        Me.z_g.Location = New System.Drawing.Point(8, 120)
        Me.z_g.Size = New System.Drawing.Size(140, 24)
        '
        'z_r
        '
        Me.z_r.Location = New System.Drawing.Point(8, 148)
        Me.z_r.Size = New System.Drawing.Size(140, 24)
        '
        'z_o
        '
        Me.z_o.Location = New System.Drawing.Point(8, 176)
        Me.z_o.Size = New System.Drawing.Size(140, 24)
        '
        'L_g
        '
        Me.L_g.Location = New System.Drawing.Point(8, 204)
        Me.L_g.Size = New System.Drawing.Size(140, 24)
        '
        'ComboBox2_VE
        '
        Me.ComboBox2_VE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2_VE.Location = New System.Drawing.Point(8, 232)
        Me.ComboBox2_VE.Size = New System.Drawing.Size(140, 24)
        '
        'z_v
        '
        Me.z_v.Location = New System.Drawing.Point(200, 8)
        Me.z_v.Size = New System.Drawing.Size(140, 24)
        '
        'z_a
        '
        Me.z_a.Location = New System.Drawing.Point(200, 36)
        Me.z_a.Size = New System.Drawing.Size(140, 24)
        '
        'H_v
        '
        Me.H_v.Location = New System.Drawing.Point(200, 64)
        Me.H_v.Size = New System.Drawing.Size(140, 24)
        '
        'ComboBox1_VE
        '
        Me.ComboBox1_VE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1_VE.Location = New System.Drawing.Point(200, 92)
        Me.ComboBox1_VE.Size = New System.Drawing.Size(140, 24)
        '
        'PUSK
        '
        Me.PUSK.Location = New System.Drawing.Point(200, 126)
        Me.PUSK.Size = New System.Drawing.Size(140, 30)
        Me.PUSK.Text = "Подбор"
        '
        'RASVE
        '
        Me.RASVE.Location = New System.Drawing.Point(200, 160)
        Me.RASVE.Size = New System.Drawing.Size(140, 30)
        Me.RASVE.Text = "Расчет"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(200, 198)
        Me.ProgressBar1.Maximum = 300
        Me.ProgressBar1.Size = New System.Drawing.Size(300, 20)
        '
        'syst
        '
        Me.syst.Location = New System.Drawing.Point(392, 8)
        Me.syst.Size = New System.Drawing.Size(120, 24)
        '
        'grav
        '
        Me.grav.Location = New System.Drawing.Point(392, 36)
        Me.grav.Size = New System.Drawing.Size(120, 24)
        '
        'Label5_VE
        '
        Me.Label5_VE.Location = New System.Drawing.Point(392, 70)
        Me.Label5_VE.Size = New System.Drawing.Size(360, 48)
        '
        'KAL_L
        '
        Me.KAL_L.Location = New System.Drawing.Point(8, 8)
        Me.KAL_L.Size = New System.Drawing.Size(120, 24)
        '
        'KAL_tn
        '
        Me.KAL_tn.Location = New System.Drawing.Point(8, 36)
        Me.KAL_tn.Size = New System.Drawing.Size(120, 24)
        '
        'KAL_tv
        '
        Me.KAL_tv.Location = New System.Drawing.Point(8, 64)
        Me.KAL_tv.Size = New System.Drawing.Size(120, 24)
        '
        'KAL_Q
        '
        Me.KAL_Q.Location = New System.Drawing.Point(8, 92)
        Me.KAL_Q.Size = New System.Drawing.Size(120, 24)
        '
        'KAL_tg_su
        '
        Me.KAL_tg_su.Location = New System.Drawing.Point(200, 8)
        Me.KAL_tg_su.Size = New System.Drawing.Size(120, 24)
        '
        'KAL_th_su
        '
        Me.KAL_th_su.Location = New System.Drawing.Point(200, 36)
        Me.KAL_th_su.Size = New System.Drawing.Size(120, 24)
        '
        'KAL_G_su
        '
        Me.KAL_G_su.Location = New System.Drawing.Point(200, 64)
        Me.KAL_G_su.Size = New System.Drawing.Size(120, 24)
        '
        'KAL_tg_ts
        '
        Me.KAL_tg_ts.Location = New System.Drawing.Point(392, 8)
        Me.KAL_tg_ts.Size = New System.Drawing.Size(120, 24)
        '
        'KAL_th_ts
        '
        Me.KAL_th_ts.Location = New System.Drawing.Point(392, 36)
        Me.KAL_th_ts.Size = New System.Drawing.Size(120, 24)
        '
        'KAL_G_ts
        '
        Me.KAL_G_ts.Location = New System.Drawing.Point(392, 64)
        Me.KAL_G_ts.Size = New System.Drawing.Size(120, 24)
        '
        'KAL_diam
        '
        Me.KAL_diam.Location = New System.Drawing.Point(392, 92)
        Me.KAL_diam.Size = New System.Drawing.Size(120, 24)
        '
        'KAL_rasch
        '
        Me.KAL_rasch.Location = New System.Drawing.Point(8, 124)
        Me.KAL_rasch.Size = New System.Drawing.Size(120, 30)
        Me.KAL_rasch.Text = "Расчет"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 8)
        Me.Button1.Size = New System.Drawing.Size(200, 30)
        Me.Button1.Text = "Написать автору"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(8, 8)
        Me.LinkLabel1.Size = New System.Drawing.Size(300, 24)
        Me.LinkLabel1.Text = "developer@mail.example"
        '
        'Label264
        '
        Me.Label264.Location = New System.Drawing.Point(8, 40)
        Me.Label264.Size = New System.Drawing.Size(300, 24)
        Me.Label264.Text = "author@mail.example"
        '
        'Label269
        '
        Me.Label269.Location = New System.Drawing.Point(8, 72)
        Me.Label269.Size = New System.Drawing.Size(300, 24)
        Me.Label269.Text = "www.abok.ru"
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(64, 64)
        ' The art is missing: 24 blank placeholder images stand in for the pictures at indexes 0 to 23.
        For i As Integer = 0 To 23
            Me.ImageList1.Images.Add(New System.Drawing.Bitmap(64, 64))
        Next
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'Timer2
        '
        Me.Timer2.Interval = 5000
        '
        'VentCalc12
        '
        Me.ClientSize = New System.Drawing.Size(900, 660)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.m_k_1)
        Me.Controls.Add(Me.m_k_2)
        Me.Controls.Add(Me.m_k_3)
        Me.Controls.Add(Me.m_k_4)
        Me.Controls.Add(Me.m_k_5)
        Me.Controls.Add(Me.m_k_6)
        Me.Controls.Add(Me.m_k_7)
        Me.Controls.Add(Me.m_k_8)
        Me.Controls.Add(Me.alef_perechen)
        Me.Controls.Add(Me.alef_main_gr)
        Me.Controls.Add(Me.alef_ve)
        Me.Controls.Add(Me.alef_kalor)
        Me.Controls.Add(Me.alef_ppv)
        Me.Controls.Add(Me.alef_dom)
        Me.Controls.Add(Me.alef_info)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vent-Calc 1.2"
        Me.alef_perechen.ResumeLayout(False)
        Me.alef_main_gr.ResumeLayout(False)
        Me.alef_ve.ResumeLayout(False)
        Me.alef_kalor.ResumeLayout(False)
        Me.alef_ppv.ResumeLayout(False)
        Me.alef_dom.ResumeLayout(False)
        Me.alef_info.ResumeLayout(False)
        Me.bet_01.ResumeLayout(False)
        Me.bet_23.ResumeLayout(False)
        Me.bet_46.ResumeLayout(False)
        Me.bet_57.ResumeLayout(False)
        Me.bet_8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
