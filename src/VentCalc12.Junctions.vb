' Sets up and runs the junction page of the form. vibor_formul configures the page for one of
' sixteen junction pictures (8 to 23): it sets flow-ratio limits, formula numbers, which input
' columns are visible and a summary text, then resets the page. Each branch A to D is computed the
' same way: its X_G, X_vmax and X_t values are loaded into the form's shared calculator controls,
' press is called, and the s, v, g, t and z outputs are copied back into that branch's fields. The
' eto_podbor flag is raised around every write made by code, so the handlers that clear a branch's
' results on user edits ignore those writes. When B_ravno_A is set, branches A and B are kept on
' the same combo index.
Partial Public Class VentCalc12
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Switches the page to junction picture ind. The three Select blocks only act for 8 to 23; any
    ''' other value leaves the limits, formula numbers, B_ravno_A and r_dann8 as they were, though
    ''' the image index and the page reset still run.
    ''' </summary>
    Private Sub vibor_formul(ByVal ind As Short)
        ' hide_bet runs before anything else is configured; bet_8 is brought forward and shown
        ' near the end, after its fields are blanked.
        hide_bet()
        ' Groups of four consecutive indices share one set of limits and formula numbers. Only the
        ' upper limit max_fo differs between the round groups (0.65) and the rectangular groups
        ' (0.8), and the formula numbers differ by scheme.
        Select Case ind
            Case 8, 9, 10, 11 ' Узлы круглого сечения, схема №1
                min_fp = 0.5 : max_fp = 1 : min_fo = 0.1 : max_fo = 0.65
                f_vs_pr = 1 : f_vs_ot = 2 : f_na_pr = 3 : f_na_ot = 4
                ' find_tips = 0 makes the A-branch routines reset find_sidea to 0 instead of
                ' looking it up in Tips_DT.
                find_tips = 0
            Case 12, 13, 14, 15 ' Узлы круглого сечения, схема №2
                min_fp = 0.5 : max_fp = 1 : min_fo = 0.1 : max_fo = 0.65
                f_vs_pr = 1 : f_vs_ot = 5 : f_na_pr = 3 : f_na_ot = 6
                find_tips = 0
            Case 16, 17, 18, 19 ' Узлы прямоугольного сечения, схема №1
                min_fp = 0.5 : max_fp = 1 : min_fo = 0.1 : max_fo = 0.8
                f_vs_pr = 7 : f_vs_ot = 8 : f_na_pr = 3 : f_na_ot = 9
                ' find_tips = 1 turns on the Tips_DT lookup of find_sidea in raschet_X_A and
                ' podbor_X_A for every rectangular picture.
                find_tips = 1
            Case 20, 21, 22, 23 ' Узлы прямоугольного сечения, схема №2
                min_fp = 0.5 : max_fp = 1 : min_fo = 0.1 : max_fo = 0.8
                f_vs_pr = 7 : f_vs_ot = 8 : f_na_pr = 3 : f_na_ot = 10
                find_tips = 1
        End Select
        ' Both picture boxes use the same index, so the image list entries must line up with the
        ' values 8 to 23.
        XXX_N.ImageIndex = ind : XXX_V.ImageIndex = ind
        ' The position inside each group of four decides which input columns are shown. Only the
        ' first picture of each group (8, 12, 16, 20) ties B to A, so changing either branch's
        ' size later mirrors it to the other.
        Select Case ind
            Case 8, 12, 16, 20
                ' B_ravno_A is assigned in every case of this block, so a new picture never
                ' inherits the previous picture's tie between A and B.
                Show_ABC() : B_ravno_A = True
            Case 9, 13, 17, 21
                Show_ABC() : B_ravno_A = False
            Case 10, 14, 18, 22
                Show_ACD() : B_ravno_A = False
            Case 11, 15, 19, 23
                Show_ABCD() : B_ravno_A = False
        End Select
        ' /////// Выводим данные из областей
        Select Case ind
            Case 8  ' Узлы круглого сечения, схема №1
                r_dann8 = "1) Узел - круглого сечения, схема - I" + vbCrLf
                r_dann8 += "2) Чертёж - черт.1 рис. a" + vbCrLf
                r_dann8 += "3) Номера расчетных формул по прил.1 и" + vbCrLf + "таблиц по прил.2 (ВСН 353-86)" + vbCrLf
                r_dann8 += "3.1) Всасывание(слияние потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_vs_pr.ToString + " таб. №1" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_vs_ot.ToString + " таб. №1" + vbCrLf
                r_dann8 += "3.2) Нагнетание(разделение потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_na_pr.ToString + " таб. №3" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_na_ot.ToString + " таб. №3" + vbCrLf
            Case 9  ' Узлы круглого сечения, схема №1
                r_dann8 = "1) Узел - круглого сечения, схема - I" + vbCrLf
                r_dann8 += "2) Чертёж - черт.1 рис. б" + vbCrLf
                r_dann8 += "3) Номера расчетных формул по прил.1 и" + vbCrLf + "таблиц по прил.2 (ВСН 353-86)" + vbCrLf
                r_dann8 += "3.1) Всасывание(слияние потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_vs_pr.ToString + " таб. №1" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_vs_ot.ToString + " таб. №1" + vbCrLf
                r_dann8 += "3.2) Нагнетание(разделение потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_na_pr.ToString + " таб. №3" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_na_ot.ToString + " таб. №3" + vbCrLf
            Case 10 ' Узлы круглого сечения, схема №1
                r_dann8 = "1) Узел - круглого сечения, схема - I" + vbCrLf
                r_dann8 += "2) Чертёж - черт.1 рис. в" + vbCrLf
                r_dann8 += "3) Номера расчетных формул по прил.1 и" + vbCrLf + "таблиц по прил.2 (ВСН 353-86)" + vbCrLf
                r_dann8 += "3.1) Всасывание(слияние потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_vs_pr.ToString + " таб. №1" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_vs_ot.ToString + " таб. №1" + vbCrLf
                r_dann8 += "3.2) Нагнетание(разделение потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_na_pr.ToString + " таб. №3" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_na_ot.ToString + " таб. №3" + vbCrLf
            Case 11 ' Узлы круглого сечения, схема №1
                r_dann8 = "1) Узел - круглого сечения, схема - I" + vbCrLf
                r_dann8 += "2) Чертёж - черт.1 рис. г" + vbCrLf
                r_dann8 += "3) Номера расчетных формул по прил.1 и" + vbCrLf + "таблиц по прил.2 (ВСН 353-86)" + vbCrLf
                r_dann8 += "3.1) Всасывание(слияние потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_vs_pr.ToString + " таб. №1" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_vs_ot.ToString + " таб. №1" + vbCrLf
                r_dann8 += "3.2) Нагнетание(разделение потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_na_pr.ToString + " таб. №3" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_na_ot.ToString + " таб. №3" + vbCrLf
            ' Example for scheme II, ind = 12: f_vs_ot = 5 and f_na_ot = 6 come from the second
            ' group. The pressure-branch line cites table 2 instead of table 3, while the
            ' pass-through line keeps table 3.
            Case 12 ' Узлы круглого сечения, схема №2
                r_dann8 = "1) Узел - круглого сечения, схема - II" + vbCrLf
                r_dann8 += "2) Чертёж - черт.1 рис. д" + vbCrLf
                r_dann8 += "3) Номера расчетных формул по прил.1 и" + vbCrLf + "таблиц по прил.2 (ВСН 353-86)" + vbCrLf
                r_dann8 += "3.1) Всасывание(слияние потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_vs_pr.ToString + " таб. №1" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_vs_ot.ToString + " таб. №1" + vbCrLf
                r_dann8 += "3.2) Нагнетание(разделение потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_na_pr.ToString + " таб. №3" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_na_ot.ToString + " таб. №2" + vbCrLf
            Case 13 ' Узлы круглого сечения, схема №2
                r_dann8 = "1) Узел - круглого сечения, схема - II" + vbCrLf
                r_dann8 += "2) Чертёж - черт.1 рис. е" + vbCrLf
                r_dann8 += "3) Номера расчетных формул по прил.1 и" + vbCrLf + "таблиц по прил.2 (ВСН 353-86)" + vbCrLf
                r_dann8 += "3.1) Всасывание(слияние потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_vs_pr.ToString + " таб. №1" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_vs_ot.ToString + " таб. №1" + vbCrLf
                r_dann8 += "3.2) Нагнетание(разделение потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_na_pr.ToString + " таб. №3" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_na_ot.ToString + " таб. №2" + vbCrLf
            Case 14 ' Узлы круглого сечения, схема №2
                r_dann8 = "1) Узел - круглого сечения, схема - II" + vbCrLf
                r_dann8 += "2) Чертёж - черт.1 рис. ж" + vbCrLf
                r_dann8 += "3) Номера расчетных формул по прил.1 и" + vbCrLf + "таблиц по прил.2 (ВСН 353-86)" + vbCrLf
                r_dann8 += "3.1) Всасывание(слияние потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_vs_pr.ToString + " таб. №1" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_vs_ot.ToString + " таб. №1" + vbCrLf
                r_dann8 += "3.2) Нагнетание(разделение потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_na_pr.ToString + " таб. №3" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_na_ot.ToString + " таб. №2" + vbCrLf
            Case 15 ' Узлы круглого сечения, схема №2
                r_dann8 = "1) Узел - круглого сечения, схема - II" + vbCrLf
                r_dann8 += "2) Чертёж - черт.1 рис. и" + vbCrLf
                r_dann8 += "3) Номера расчетных формул по прил.1 и" + vbCrLf + "таблиц по прил.2 (ВСН 353-86)" + vbCrLf
                r_dann8 += "3.1) Всасывание(слияние потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_vs_pr.ToString + " таб. №1" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_vs_ot.ToString + " таб. №1" + vbCrLf
                r_dann8 += "3.2) Нагнетание(разделение потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_na_pr.ToString + " таб. №3" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_na_ot.ToString + " таб. №2" + vbCrLf
            ' For the rectangular groups the suction lines cite table 5 and the pressure-branch
            ' line cites table 4. Both rectangular schemes print the same suction formula numbers,
            ' 7 and 8.
            Case 16 ' Узлы прямоугольного сечения, схема №1
                r_dann8 = "1) Узел - прямоугольного сечения, схема - I" + vbCrLf
                r_dann8 += "2) Чертёж - черт.5 рис. а" + vbCrLf
                r_dann8 += "3) Номера расчетных формул по прил.1 и" + vbCrLf + "таблиц по прил.2 (ВСН 353-86)" + vbCrLf
                r_dann8 += "3.1) Всасывание(слияние потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_vs_pr.ToString + " таб. №5" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_vs_ot.ToString + " таб. №5" + vbCrLf
                r_dann8 += "3.2) Нагнетание(разделение потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_na_pr.ToString + " таб. №3" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_na_ot.ToString + " таб. №4" + vbCrLf
            Case 17 ' Узлы прямоугольного сечения, схема №1
                r_dann8 = "1) Узел - прямоугольного сечения, схема - I" + vbCrLf
                r_dann8 += "2) Чертёж - черт.5 рис. б" + vbCrLf
                r_dann8 += "3) Номера расчетных формул по прил.1 и" + vbCrLf + "таблиц по прил.2 (ВСН 353-86)" + vbCrLf
                r_dann8 += "3.1) Всасывание(слияние потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_vs_pr.ToString + " таб. №5" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_vs_ot.ToString + " таб. №5" + vbCrLf
                r_dann8 += "3.2) Нагнетание(разделение потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_na_pr.ToString + " таб. №3" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_na_ot.ToString + " таб. №4" + vbCrLf
            Case 18 ' Узлы прямоугольного сечения, схема №1
                r_dann8 = "1) Узел - прямоугольного сечения, схема - I" + vbCrLf
                r_dann8 += "2) Чертёж - черт.5 рис. г" + vbCrLf
                r_dann8 += "3) Номера расчетных формул по прил.1 и" + vbCrLf + "таблиц по прил.2 (ВСН 353-86)" + vbCrLf
                r_dann8 += "3.1) Всасывание(слияние потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_vs_pr.ToString + " таб. №5" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_vs_ot.ToString + " таб. №5" + vbCrLf
                r_dann8 += "3.2) Нагнетание(разделение потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_na_pr.ToString + " таб. №3" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_na_ot.ToString + " таб. №4" + vbCrLf
            Case 19 ' Узлы прямоугольного сечения, схема №1
                r_dann8 = "1) Узел - прямоугольного сечения, схема - I" + vbCrLf
                r_dann8 += "2) Чертёж - черт.5 рис. д" + vbCrLf
                r_dann8 += "3) Номера расчетных формул по прил.1 и" + vbCrLf + "таблиц по прил.2 (ВСН 353-86)" + vbCrLf
                r_dann8 += "3.1) Всасывание(слияние потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_vs_pr.ToString + " таб. №5" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_vs_ot.ToString + " таб. №5" + vbCrLf
                r_dann8 += "3.2) Нагнетание(разделение потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_na_pr.ToString + " таб. №3" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_na_ot.ToString + " таб. №4" + vbCrLf
            Case 20 ' Узлы прямоугольного сечения, схема №2
                r_dann8 = "1) Узел - прямоугольного сечения, схема - II" + vbCrLf
                r_dann8 += "2) Чертёж - черт.5 рис. ж" + vbCrLf
                r_dann8 += "3) Номера расчетных формул по прил.1 и" + vbCrLf + "таблиц по прил.2 (ВСН 353-86)" + vbCrLf
                r_dann8 += "3.1) Всасывание(слияние потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_vs_pr.ToString + " таб. №5" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_vs_ot.ToString + " таб. №5" + vbCrLf
                r_dann8 += "3.2) Нагнетание(разделение потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_na_pr.ToString + " таб. №3" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_na_ot.ToString + " таб. №4" + vbCrLf
            Case 21 ' Узлы прямоугольного сечения, схема №2
                r_dann8 = "1) Узел - прямоугольного сечения, схема - II" + vbCrLf
                r_dann8 += "2) Чертёж - черт.5 рис. и" + vbCrLf
                r_dann8 += "3) Номера расчетных формул по прил.1 и" + vbCrLf + "таблиц по прил.2 (ВСН 353-86)" + vbCrLf
                r_dann8 += "3.1) Всасывание(слияние потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_vs_pr.ToString + " таб. №5" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_vs_ot.ToString + " таб. №5" + vbCrLf
                r_dann8 += "3.2) Нагнетание(разделение потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_na_pr.ToString + " таб. №3" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_na_ot.ToString + " таб. №4" + vbCrLf
            Case 22 ' Узлы прямоугольного сечения, схема №2
                r_dann8 = "1) Узел - прямоугольного сечения, схема - II" + vbCrLf
                r_dann8 += "2) Чертёж - черт.5 рис. л" + vbCrLf
                r_dann8 += "3) Номера расчетных формул по прил.1 и" + vbCrLf + "таблиц по прил.2 (ВСН 353-86)" + vbCrLf
                r_dann8 += "3.1) Всасывание(слияние потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_vs_pr.ToString + " таб. №5" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_vs_ot.ToString + " таб. №5" + vbCrLf
                r_dann8 += "3.2) Нагнетание(разделение потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_na_pr.ToString + " таб. №3" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_na_ot.ToString + " таб. №4" + vbCrLf
            Case 23 ' Узлы прямоугольного сечения, схема №2
                r_dann8 = "1) Узел - прямоугольного сечения, схема - II" + vbCrLf
                r_dann8 += "2) Чертёж - черт.5 рис. м" + vbCrLf
                r_dann8 += "3) Номера расчетных формул по прил.1 и" + vbCrLf + "таблиц по прил.2 (ВСН 353-86)" + vbCrLf
                r_dann8 += "3.1) Всасывание(слияние потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_vs_pr.ToString + " таб. №5" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_vs_ot.ToString + " таб. №5" + vbCrLf
                r_dann8 += "3.2) Нагнетание(разделение потоков)" + vbCrLf
                r_dann8 += "-проток-        формула № " + f_na_pr.ToString + " таб. №3" + vbCrLf
                r_dann8 += "-ответвление- формула № " + f_na_ot.ToString + " таб. №4" + vbCrLf
        End Select
        ' eto_podbor is raised before the text boxes are emptied, so the X_G_* TextChanged
        ' handlers return early instead of clearing each branch once per box.
        eto_podbor = True
        X_G_A.Text = "" : X_G_B.Text = "" : X_G_C.Text = "" : X_G_D.Text = ""
        X_s_A.Text = "" : X_s_B.Text = "" : X_s_C.Text = "" : X_s_D.Text = ""
        ' The page panel is brought to the top only after the inputs are blank, so it never shows
        ' the previous picture's values.
        bet_8.BringToFront() : bet_8.Show()
        ' The four branch results are cleared explicitly while the flag is still up, and only then
        ' is the flag lowered, so later user edits are handled normally again.
        clear_XA() : clear_XB() : clear_XC() : clear_XD() : eto_podbor = False
        create_vvs()
        ' The output window is wiped and refilled with usage steps each time a picture is chosen.
        OUTTEXT8.Clear()
        OUTTEXT8.AppendText("Модуль расчета ответвлений" + vbCrLf + "по ВСН 353-86 - активирован!" + vbCrLf)
        OUTTEXT8.AppendText("1.Введите данные" + vbCrLf)
        OUTTEXT8.AppendText("2.Нажмите кнопку [Подготовка и проверка...]" + vbCrLf)
        OUTTEXT8.AppendText("3.После проверки корректности кнопки для расчета КМС будут активированы" + vbCrLf)
        OUTTEXT8.AppendText("4.В этом окне будут выведены исходные данные используемые в расчеты и ссылки на таблицы в ВСН 353-86, для возможности самостоятельной проверки результатов!" + vbCrLf)
        OUTTEXT8.AppendText("5.ВНИМАНИЕ! Программа производит расчет по формулам, поэтому результаты могут незначительно отличаться от табличных." + vbCrLf)
    End Sub
    ''' <summary>
    ''' A user edit to branch A's X_G value invalidates only branch A's results. Writes made by code
    ''' are ignored through eto_podbor.
    ''' </summary>
    Private Sub X_G_A_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X_G_A.TextChanged
        If eto_podbor Then Return
        clear_XA()
    End Sub
    Private Sub X_G_B_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles X_G_B.TextChanged
        If eto_podbor Then Return
        clear_XB()
    End Sub
    Private Sub X_G_C_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles X_G_C.TextChanged
        If eto_podbor Then Return
        clear_XC()
    End Sub
    Private Sub X_G_D_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles X_G_D.TextChanged
        If eto_podbor Then Return
        clear_XD()
    End Sub
    ''' <summary>
    ''' A size change in the combo recalculates that branch for the chosen size, then always calls
    ''' clear_X_ABCD. This runs even when raschet_X_A returned early because the change came from
    ''' code.
    ''' </summary>
    Private Sub X_Combo_A_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X_Combo_A.SelectedIndexChanged
        raschet_X_A() : clear_X_ABCD()
    End Sub
    Private Sub X_Combo_B_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles X_Combo_B.SelectedIndexChanged
        raschet_X_B() : clear_X_ABCD()
    End Sub
    Private Sub X_Combo_C_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles X_Combo_C.SelectedIndexChanged
        raschet_X_C() : clear_X_ABCD()
    End Sub
    Private Sub X_Combo_D_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles X_Combo_D.SelectedIndexChanged
        raschet_X_D() : clear_X_ABCD()
    End Sub
    ''' <summary>
    ''' This button fills branch A through the calculator's automatic choice (press(1)) instead of
    ''' the size already in the combo.
    ''' </summary>
    Private Sub X_podb_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X_podb_A.Click
        podbor_X_A() : clear_X_ABCD()
    End Sub
    Private Sub X_podb_B_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles X_podb_B.Click
        podbor_X_B() : clear_X_ABCD()
    End Sub
    Private Sub X_podb_C_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles X_podb_C.Click
        podbor_X_C() : clear_X_ABCD()
    End Sub
    Private Sub X_podb_D_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles X_podb_D.Click
        podbor_X_D() : clear_X_ABCD()
    End Sub
    ''' <summary>
    ''' X_t is shared by all branches, so a user edit clears all four result sets. The routines
    ''' below rewrite X_t under eto_podbor, so their own writes do not trigger this.
    ''' </summary>
    Private Sub X_t_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X_t.TextChanged
        If eto_podbor Then Return
        clear_XA() : clear_XB() : clear_XC() : clear_XD()
    End Sub
    ''' <summary>
    ''' This handler has no eto_podbor check, so any change to X_vmax clears all four branches.
    ''' </summary>
    Private Sub X_vmax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X_vmax.TextChanged
        clear_XA() : clear_XB() : clear_XC() : clear_XD()
    End Sub
    ''' <summary>
    ''' Calculates branch A for the size picked in X_Combo_A. It returns at once while eto_podbor is
    ''' set, which is what stops podbor_X_A's write to X_Combo_A from starting a second calculation.
    ''' An empty combo text also skips everything.
    ''' </summary>
    Private Sub raschet_X_A()
        If eto_podbor Then Return
        If X_Combo_A.Text <> "" Then
            ' The shared calculator controls g, vmax, t, ComboBox2, sum and L are overwritten with
            ' branch A's inputs and fixed values. Any branch routine that runs later replaces them
            ' again, so results must be read right after press.
            g.Text = X_G_A.Text : vmax.Text = X_vmax.Text : t.Text = X_t.Text : ComboBox2.Text = "0,1" : sum.Text = 0 : L.Text = 0
            ' The calculator's size combo is set from the branch combo before press(2) runs.
            ' find_sidea is reset to 0 first, so the calculation always runs with 0 regardless of
            ' the previous branch.
            ComboBox1.SelectedIndex = X_Combo_A.SelectedIndex : find_sidea = 0 : press(2)
            If find_tips = 1 Then
                ' For rectangular pictures, the item's position in X_Combo_A is mapped through
                ' iocb to a Vozd_DT row. That row's "a" value selects a Tips_DT row, whose "Тип"
                ' becomes find_sidea. A text not found in Items gives IndexOf = -1.
                find_sidea = Tips_DT.Rows(Vozd_DT.Rows(iocb(X_Combo_A.Items.IndexOf(X_Combo_A.Text)))("a"))("Тип")
            Else
                find_sidea = 0
            End If
            ' The outputs are copied back under eto_podbor, so writing X_G_A and X_t does not fire
            ' their TextChanged handlers and clear the result just produced.
            eto_podbor = True : X_s_A.Text = s.Text : X_v_A.Text = v.Text : X_G_A.Text = g.Text : X_t.Text = t.Text : X_din_A.Text = z.Text : eto_podbor = False
            ' The flag is already down here, so this write runs X_Combo_B's handler and
            ' recalculates B. That in turn assigns the same index back to A. A WinForms ComboBox
            ' raises SelectedIndexChanged only when the index actually changes, so the chain stops
            ' there.
            If B_ravno_A Then X_Combo_B.SelectedIndex = X_Combo_A.SelectedIndex
        End If
    End Sub
    ''' <summary>
    ''' Has no eto_podbor check at the start, because it is started only by the button. press(1)
    ''' runs on branch A's inputs, and X_Combo_A then takes whatever index ComboBox1 holds
    ''' afterwards.
    ''' </summary>
    Private Sub podbor_X_A()
        g.Text = X_G_A.Text : vmax.Text = X_vmax.Text : t.Text = X_t.Text : ComboBox2.Text = "0,1" : sum.Text = 0 : L.Text = 0
        ' eto_podbor is raised before X_Combo_A is changed, so that combo's handler calls
        ' raschet_X_A, which returns immediately without recalculating. Only the handler's
        ' clear_X_ABCD has any effect.
        find_sidea = 0 : press(1) : eto_podbor = True : X_Combo_A.SelectedIndex = ComboBox1.SelectedIndex
        If find_tips = 1 Then
            find_sidea = Tips_DT.Rows(Vozd_DT.Rows(iocb(X_Combo_A.Items.IndexOf(X_Combo_A.Text)))("a"))("Тип")
        Else
            find_sidea = 0
        End If
        ' Copies the results the same way raschet_X_A does and lowers the flag before the A to B
        ' mirror, so B is recalculated for real through its own handler.
        X_s_A.Text = s.Text : X_v_A.Text = v.Text : X_G_A.Text = g.Text : X_t.Text = t.Text : X_din_A.Text = z.Text : eto_podbor = False
        If B_ravno_A Then X_Combo_B.SelectedIndex = X_Combo_A.SelectedIndex
    End Sub
    ''' <summary>
    ''' The same steps as raschet_X_A for branch B, without any Tips_DT lookup, so find_sidea keeps
    ''' whatever value it last had.
    ''' </summary>
    Private Sub raschet_X_B()
        If eto_podbor Then Return
        If X_Combo_B.Text <> "" Then
            g.Text = X_G_B.Text : vmax.Text = X_vmax.Text : t.Text = X_t.Text : ComboBox2.Text = "0,1" : sum.Text = 0 : L.Text = 0
            ' Unlike branch A, the flag is raised only after press(2), just before the copy-back.
            ComboBox1.SelectedIndex = X_Combo_B.SelectedIndex : press(2) : eto_podbor = True
            X_s_B.Text = s.Text : X_v_B.Text = v.Text : X_G_B.Text = g.Text : X_t.Text = t.Text : X_din_B.Text = z.Text : eto_podbor = False
            ' This mirrors B's size into A. A's handler then recalculates A and writes the same
            ' index back to B, which raises no further change event.
            If B_ravno_A Then X_Combo_A.SelectedIndex = X_Combo_B.SelectedIndex
        End If
    End Sub
    ''' <summary>
    ''' Automatic sizing for branch B. The new combo index is written under eto_podbor, so
    ''' raschet_X_B skips and only clear_X_ABCD runs from the handler.
    ''' </summary>
    Private Sub podbor_X_B()
        g.Text = X_G_B.Text : vmax.Text = X_vmax.Text : t.Text = X_t.Text : ComboBox2.Text = "0,1" : sum.Text = 0 : L.Text = 0
        press(1) : eto_podbor = True : X_Combo_B.SelectedIndex = ComboBox1.SelectedIndex
        X_s_B.Text = s.Text : X_v_B.Text = v.Text : X_G_B.Text = g.Text : X_t.Text = t.Text : X_din_B.Text = z.Text : eto_podbor = False
        If B_ravno_A Then X_Combo_A.SelectedIndex = X_Combo_B.SelectedIndex
    End Sub
    ''' <summary>
    ''' Calculates branch C for its chosen size. C has no partner branch, so nothing is mirrored
    ''' after the copy-back.
    ''' </summary>
    Private Sub raschet_X_C()
        If eto_podbor Then Return
        If X_Combo_C.Text <> "" Then
            g.Text = X_G_C.Text : vmax.Text = X_vmax.Text : t.Text = X_t.Text : ComboBox2.Text = "0,1" : sum.Text = 0 : L.Text = 0
            ' C's size is handed to the calculator before press(2). The C fields, together with
            ' the shared X_t, are then filled while eto_podbor suppresses their change handlers.
            ComboBox1.SelectedIndex = X_Combo_C.SelectedIndex : press(2) : eto_podbor = True
            X_s_C.Text = s.Text : X_v_C.Text = v.Text : X_G_C.Text = g.Text : X_t.Text = t.Text : X_din_C.Text = z.Text : eto_podbor = False
        End If
    End Sub
End Class
