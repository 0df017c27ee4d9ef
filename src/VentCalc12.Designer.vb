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
        Me.bet_01 = New System.Windows.Forms.Panel()
        Me.bet_23 = New System.Windows.Forms.Panel()
        Me.bet_46 = New System.Windows.Forms.Panel()
        Me.bet_57 = New System.Windows.Forms.Panel()
        Me.bet_8 = New System.Windows.Forms.Panel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.X_Combo_A = New System.Windows.Forms.ComboBox()
        Me.X_Combo_B = New System.Windows.Forms.ComboBox()
        Me.X_Combo_C = New System.Windows.Forms.ComboBox()
        Me.X_Combo_D = New System.Windows.Forms.ComboBox()
        Me.ComboBox2_VE = New System.Windows.Forms.ComboBox()
        Me.ComboBox1_VE = New System.Windows.Forms.ComboBox()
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
        Me.alef_ve.Controls.Add(Me.ComboBox2_VE)
        Me.alef_ve.Controls.Add(Me.ComboBox1_VE)
        Me.alef_ve.Location = New System.Drawing.Point(128, 28)
        Me.alef_ve.Size = New System.Drawing.Size(768, 560)
        '
        'alef_kalor
        '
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
        'bet_01
        '
        Me.bet_01.Controls.Add(Me.ComboBox1)
        Me.bet_01.Controls.Add(Me.ComboBox2)
        Me.bet_01.Location = New System.Drawing.Point(0, 66)
        Me.bet_01.Size = New System.Drawing.Size(768, 494)
        '
        'bet_23
        '
        Me.bet_23.Controls.Add(Me.ComboBox3)
        Me.bet_23.Controls.Add(Me.ComboBox4)
        Me.bet_23.Location = New System.Drawing.Point(0, 66)
        Me.bet_23.Size = New System.Drawing.Size(768, 494)
        '
        'bet_46
        '
        Me.bet_46.Controls.Add(Me.ComboBox5)
        Me.bet_46.Location = New System.Drawing.Point(0, 66)
        Me.bet_46.Size = New System.Drawing.Size(768, 494)
        '
        'bet_57
        '
        Me.bet_57.Controls.Add(Me.ComboBox6)
        Me.bet_57.Location = New System.Drawing.Point(0, 66)
        Me.bet_57.Size = New System.Drawing.Size(768, 494)
        '
        'bet_8
        '
        Me.bet_8.Controls.Add(Me.X_Combo_A)
        Me.bet_8.Controls.Add(Me.X_Combo_B)
        Me.bet_8.Controls.Add(Me.X_Combo_C)
        Me.bet_8.Controls.Add(Me.X_Combo_D)
        Me.bet_8.Location = New System.Drawing.Point(0, 66)
        Me.bet_8.Size = New System.Drawing.Size(768, 494)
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
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Location = New System.Drawing.Point(8, 98)
        Me.ComboBox3.Size = New System.Drawing.Size(160, 24)
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Location = New System.Drawing.Point(200, 98)
        Me.ComboBox4.Size = New System.Drawing.Size(160, 24)
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Location = New System.Drawing.Point(8, 92)
        Me.ComboBox5.Size = New System.Drawing.Size(140, 24)
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Location = New System.Drawing.Point(8, 92)
        Me.ComboBox6.Size = New System.Drawing.Size(140, 24)
        '
        'X_Combo_A
        '
        Me.X_Combo_A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.X_Combo_A.Location = New System.Drawing.Point(160, 36)
        Me.X_Combo_A.Size = New System.Drawing.Size(140, 24)
        '
        'X_Combo_B
        '
        Me.X_Combo_B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.X_Combo_B.Location = New System.Drawing.Point(310, 36)
        Me.X_Combo_B.Size = New System.Drawing.Size(140, 24)
        '
        'X_Combo_C
        '
        Me.X_Combo_C.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.X_Combo_C.Location = New System.Drawing.Point(460, 36)
        Me.X_Combo_C.Size = New System.Drawing.Size(140, 24)
        '
        'X_Combo_D
        '
        Me.X_Combo_D.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.X_Combo_D.Location = New System.Drawing.Point(610, 36)
        Me.X_Combo_D.Size = New System.Drawing.Size(140, 24)
        '
        'ComboBox2_VE
        '
        Me.ComboBox2_VE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2_VE.Location = New System.Drawing.Point(8, 232)
        Me.ComboBox2_VE.Size = New System.Drawing.Size(140, 24)
        '
        'ComboBox1_VE
        '
        Me.ComboBox1_VE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1_VE.Location = New System.Drawing.Point(200, 92)
        Me.ComboBox1_VE.Size = New System.Drawing.Size(140, 24)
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
