' Handles three parts of the form: a diffuser-confuser block between sections A and B, plain 45°
' and 90° bends, and ring bends; it also fills lookup arrays from Vozd_DT. Each part copies its
' own flow, max velocity and temperature into the shared fields g, vmax and t, runs the common
' press routine, and copies the srasch, s, v and z it leaves back into its own controls. Pick
' buttons call press(1) and then mirror ComboBox1's index into the part's combo. A user's combo
' choice is pushed into ComboBox1 before press(2). eto_podbor is held True during every write-back
' so the part's change handlers return early instead of clearing or recalculating.
Imports System.Math
Partial Public Class VentCalc12
    Inherits System.Windows.Forms.Form


#Region "1. Приток к ОКС.Блок Диффузор-конфузор"
    ''' <summary>
    ''' Picks section A's size. The size that press(1) leaves in ComboBox1 is copied into ComboBox3,
    ''' together with the computed values. g_dk and t_dk are written back while eto_podbor is True,
    ''' so their TextChanged handlers do not wipe the results that were just produced.
    ''' </summary>
    Private Sub podbor_A()
        g.Text = g_dk.Text
        vmax.Text = vmax_dk_a.Text
        t.Text = t_dk.Text
        ' Every part resets ComboBox2, sum and L to the same values before press, so values left
        ' by another part's run are overwritten.
        ComboBox2.Text = "0,1"
        sum.Text = 0 : L.Text = 0
        Call press(1)
        eto_podbor = True
        ' This fires ComboBox3_SelectedIndexChanged. raschet_A returns on the flag, but
        ' clear_dk_DK still runs, so any earlier combined result is dropped.
        ComboBox3.SelectedIndex = ComboBox1.SelectedIndex
        srasch_dk_a.Text = srasch.Text
        s_dk_a.Text = s.Text
        v_dk_a.Text = v.Text
        z_dk_k.Text = z.Text
        g_dk.Text = g.Text
        vmax_dk_a.Text = vmax.Text
        t_dk.Text = t.Text
        eto_podbor = False
    End Sub
    ''' <summary>
    ''' Mirrors podbor_A for section B, whose z lands in z_dk_d instead of z_dk_k.
    ''' </summary>
    Private Sub podbor_B()
        g.Text = g_dk.Text
        vmax.Text = vmax_dk_b.Text
        t.Text = t_dk.Text
        ComboBox2.Text = "0,1"
        sum.Text = 0 : L.Text = 0
        Call press(1)
        eto_podbor = True
        ComboBox4.SelectedIndex = ComboBox1.SelectedIndex
        srasch_dk_b.Text = srasch.Text
        s_dk_b.Text = s.Text
        v_dk_b.Text = v.Text
        z_dk_d.Text = z.Text
        g_dk.Text = g.Text
        vmax_dk_b.Text = vmax.Text
        t_dk.Text = t.Text
        eto_podbor = False
    End Sub
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        raschet_A()
        clear_dk_DK()
    End Sub
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        raschet_B()
        clear_dk_DK()
    End Sub
    ''' <summary>
    ''' Recalculates section A for the size the user chose in ComboBox3. The flag check stops
    ''' re-entry when podbor_A sets ComboBox3 itself. vmax_dk_a is not written back, so the user's
    ''' velocity limit is kept.
    ''' </summary>
    Private Sub raschet_A()
        If eto_podbor = True Then Exit Sub
        If ComboBox3.Text = "" Then Exit Sub
        g.Text = g_dk.Text
        vmax.Text = vmax_dk_a.Text
        t.Text = t_dk.Text
        ComboBox2.Text = "0,1"
        sum.Text = 0 : L.Text = 0
        ' ComboBox1 must hold the chosen size before press(2) runs. Otherwise press would work on
        ' whatever size was selected last.
        ComboBox1.SelectedIndex = ComboBox3.SelectedIndex
        Call press(2)
        eto_podbor = True
        srasch_dk_a.Text = srasch.Text
        s_dk_a.Text = s.Text
        v_dk_a.Text = v.Text
        z_dk_k.Text = z.Text
        g_dk.Text = g.Text
        t_dk.Text = t.Text
        eto_podbor = False
    End Sub
    ''' <summary>
    ''' Same as raschet_A for section B, driven by ComboBox4 and writing z into z_dk_d.
    ''' </summary>
    Private Sub raschet_B()
        If eto_podbor = True Then Exit Sub
        If ComboBox4.Text = "" Then Exit Sub
        g.Text = g_dk.Text
        vmax.Text = vmax_dk_b.Text
        t.Text = t_dk.Text
        ComboBox2.Text = "0,1"
        sum.Text = 0 : L.Text = 0
        ComboBox1.SelectedIndex = ComboBox4.SelectedIndex
        press(2)
        eto_podbor = True
        srasch_dk_b.Text = srasch.Text
        s_dk_b.Text = s.Text
        v_dk_b.Text = v.Text
        z_dk_d.Text = z.Text
        g_dk.Text = g.Text
        t_dk.Text = t.Text
        eto_podbor = False
    End Sub
    ''' <summary>
    ''' Both sections are recomputed first so s_dk_a and s_dk_b match the current combo choices. A
    ''' section with an empty combo keeps its previous text, and an empty text stops the
    ''' calculation.
    ''' </summary>
    Private Sub raschet_dk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles raschet_dk.Click
        Call raschet_A()
        Call raschet_B()
        If s_dk_b.Text = "" Or s_dk_a.Text = "" Or g_dk.Text = "" Then Exit Sub
        ' A must be strictly larger than B, so equal sections such as 0,16 and 0,16 are rejected
        ' as well.
        If CDec(s_dk_a.Text) <= CDec(s_dk_b.Text) Then
            Call clear_dk_DK()
            Call msgred("ВНИМАНИЕ! Сечение участка-А должно быть больше сечения участка-Б! " & vbNewLine & "Измените значения!")
            Exit Sub
        End If
        ' The first coefficient always comes from for_3, with section B's area first and A's
        ' third. find_tips chooses for_1 (0) or for_7 (1) for the second. Any other value leaves
        ' both coefficients unchanged, but the message still appears.
        Select Case find_tips '*****  по сути ненужный код
            Case 0
                kms_dk_k.Text = for_3(Val(s_dk_b.Text), 0, Val(s_dk_a.Text), 0, Val(g_dk.Text))
                kms_dk_d.Text = for_1(Val(s_dk_b.Text), Val(s_dk_b.Text), Val(s_dk_a.Text), 0, Val(g_dk.Text))
                ' Loss is coefficient times z, rounded to one decimal: 0,35 × 12,4 = 4,34 → 4,3.
                ' Math.Round on Decimal rounds halves to even, so 4,25 → 4,2.
                mes_dk_k.Text = Round(CDec(kms_dk_k.Text * z_dk_k.Text), 1)
                mes_dk_d.Text = Round(CDec(kms_dk_d.Text * z_dk_d.Text), 1)
            Case 1
                kms_dk_k.Text = for_3(Val(s_dk_b.Text), 0, Val(s_dk_a.Text), 0, Val(g_dk.Text))
                kms_dk_d.Text = for_7(Val(s_dk_b.Text), Val(s_dk_b.Text), Val(s_dk_a.Text), 0, Val(g_dk.Text))
                mes_dk_k.Text = Round(CDec(kms_dk_k.Text * z_dk_k.Text), 1)
                mes_dk_d.Text = Round(CDec(kms_dk_d.Text * z_dk_d.Text), 1)
        End Select
        Call msgblack("Расчет произведен!")
    End Sub
    ''' <summary>
    ''' A user edit of the flow invalidates both sections and the combined result. Programmatic
    ''' write-backs are skipped by the flag.
    ''' </summary>
    Private Sub g_dk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles g_dk.TextChanged
        If eto_podbor = True Then Exit Sub
        clear_dk_A()
        clear_dk_B()
        clear_dk_DK()
    End Sub
    Private Sub t_dk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_dk.TextChanged
        If eto_podbor = True Then Exit Sub
        clear_dk_A()
        clear_dk_B()
        clear_dk_DK()
    End Sub
#End Region

#Region "2. Приток к ОКС поворот 45 и 90 градусов"
    Private Sub podbor_op_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles podbor_op.Click
        Call podbor_OP9045()
        start_BHR_PO()
    End Sub
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        Call raschet_OP_A()
        start_BHR_PO() ' -  заполняет список выбора габаритных размеров согласно сечению участка A
    End Sub
    ''' <summary>
    ''' Fills both width lists with the two side dimensions of the current section and preselects
    ''' the larger one. H and R are then derived from that choice.
    ''' </summary>
    Private Sub start_BHR_PO()
        Dim ot As Short
        ' определяет индексы участка
        ot = get_indexofvoz(2)
        B_PO90.BeginUpdate() ' откл обновление выпад списка
        B_PO90.Items.Clear()
        B_PO45.Items.Clear()
        ' Vozd_DT row ot holds row indices in its "a" and "b" columns. Those index Tips_DT, whose
        ' "Тип" column holds the dimension.
        B_PO90.Items.Add(Me.Tips_DT.Rows.Item(Me.Vozd_DT.Rows.Item(ot)("a")).Item("Тип"))
        B_PO90.Items.Add(Me.Tips_DT.Rows.Item(Me.Vozd_DT.Rows.Item(ot)("b")).Item("Тип"))
        B_PO45.Items.Add(Me.Tips_DT.Rows.Item(Me.Vozd_DT.Rows.Item(ot)("a")).Item("Тип"))
        B_PO45.Items.Add(Me.Tips_DT.Rows.Item(Me.Vozd_DT.Rows.Item(ot)("b")).Item("Тип"))
        B_PO90.SelectedIndex = 0 : B_PO45.SelectedIndex = 0
        ' Example: sides 250 and 400 give items 250, 400. Since 400 > 250, index 1 is selected, so
        ' B = 400 and H = 250. Equal sides keep index 0.
        If B_PO90.Items.Item(1) > B_PO90.Items.Item(0) Then B_PO90.SelectedIndex = 1
        If B_PO45.Items.Item(1) > B_PO45.Items.Item(0) Then B_PO45.SelectedIndex = 1
        B_PO90.EndUpdate()
        Call rasch_BHR_PO90()
        Call rasch_BHR_PO45()
    End Sub
    ''' <summary>
    ''' H is set to whichever side B did not take. When both sides are equal, the first Case matches
    ''' and H gets the same value. R is 150 plus half of B, so B = 400 gives R = 350. The old 90°
    ''' result is cleared because the geometry changed.
    ''' </summary>
    Private Sub rasch_BHR_PO90()
        Dim s1 As Short
        ' определяет индексы участка
        s1 = get_indexofvoz(2)
        Select Case Me.B_PO90.SelectedItem
            Case Me.Tips_DT.Rows.Item(Me.Vozd_DT.Rows.Item(s1)("a")).Item("Тип")
                Me.H_PO90.Text = Me.Tips_DT.Rows.Item(Me.Vozd_DT.Rows.Item(s1)("b")).Item("Тип")
            Case Me.Tips_DT.Rows.Item(Me.Vozd_DT.Rows.Item(s1)("b")).Item("Тип")
                Me.H_PO90.Text = Me.Tips_DT.Rows.Item(Me.Vozd_DT.Rows.Item(s1)("a")).Item("Тип")
        End Select
        ' CInt is applied only to B. The division by 2 then yields a Double, so an odd B such as
        ' 315 gives R = 307,5.
        R_PO90.Text = (150 + CInt(Me.B_PO90.SelectedItem) / 2)
        Call clear_po_90()
    End Sub
    ''' <summary>
    ''' Same derivation as rasch_BHR_PO90 for the 45° bend, using B_PO45, H_PO45 and R_PO45.
    ''' </summary>
    Private Sub rasch_BHR_PO45()
        Dim s1 As Short
        ' определяет индексы участка
        s1 = get_indexofvoz(2)
        Select Case Me.B_PO45.SelectedItem
            Case Me.Tips_DT.Rows.Item(Me.Vozd_DT.Rows.Item(s1)("a")).Item("Тип")
                Me.H_PO45.Text = Me.Tips_DT.Rows.Item(Me.Vozd_DT.Rows.Item(s1)("b")).Item("Тип")
            Case Me.Tips_DT.Rows.Item(Me.Vozd_DT.Rows.Item(s1)("b")).Item("Тип")
                Me.H_PO45.Text = Me.Tips_DT.Rows.Item(Me.Vozd_DT.Rows.Item(s1)("a")).Item("Тип")
        End Select
        R_PO45.Text = (150 + CInt(Me.B_PO45.SelectedItem) / 2)
        Call clear_po_45()
    End Sub
    Private Sub B_PO90_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_PO90.SelectedIndexChanged
        Call rasch_BHR_PO90()
    End Sub
    Private Sub B_PO45_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_PO45.SelectedIndexChanged
        Call rasch_BHR_PO45()
    End Sub
    ''' <summary>
    ''' Returns silently if any input is missing. Otherwise ops_90 gets B, H and R, and its
    ''' coefficient is multiplied by z and rounded as in the diffuser block.
    ''' </summary>
    Private Sub raschet_op90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles raschet_po90.Click
        ' Проверка наличия вводных параметров
        If Me.B_PO90.SelectedItem < 0 Or Me.H_PO90.Text = "" Or Me.R_PO90.Text = "" Or Me.z_po.Text = "" Then Exit Sub
        Me.kms_po90.Text = ops_90(Me.B_PO90.SelectedItem, Me.H_PO90.Text, Me.R_PO90.Text)
        Me.mes_po90.Text = Round(CDec(Me.kms_po90.Text * Me.z_po.Text), 1)
        'Расчет произведен!
        Call msgblack("Расчет произведен!")
    End Sub
    ''' <summary>
    ''' Same as the 90° handler, using ops_45 and the 45° width, height and radius.
    ''' </summary>
    Private Sub raschet_op45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles raschet_po45.Click
        ' Проверка наличия вводных параметров
        If Me.B_PO45.SelectedItem < 0 Or Me.H_PO45.Text = "" Or Me.R_PO45.Text = "" Or Me.z_po.Text = "" Then Exit Sub
        Me.kms_po45.Text = ops_45(Me.B_PO45.SelectedItem, Me.H_PO45.Text, Me.R_PO45.Text)
        Me.mes_po45.Text = Round(CDec(Me.kms_po45.Text * Me.z_po.Text), 1)
        Call msgblack("Расчет произведен!") 'Расчет произведен!
    End Sub
    ''' <summary>
    ''' Same pick pattern as podbor_A. Both bend angles share one section, so one z_po serves both.
    ''' </summary>
    Private Sub podbor_OP9045()
        g.Text = g_po.Text
        vmax.Text = vmax_po.Text
        t.Text = t_po.Text
        ComboBox2.Text = "0,1"
        sum.Text = 0 : L.Text = 0
        Call press(1)
        eto_podbor = True
        ComboBox5.SelectedIndex = ComboBox1.SelectedIndex
        srasch_po.Text = srasch.Text
        s_po.Text = s.Text
        v_po.Text = v.Text
        g_po.Text = g.Text
        vmax_po.Text = vmax.Text
        t_po.Text = t.Text
        z_po.Text = z.Text
        eto_podbor = False
    End Sub
    ''' <summary>
    ''' Recalculation for the user's ComboBox5 choice, with the same flag and empty-text guards as
    ''' raschet_A.
    ''' </summary>
    Private Sub raschet_OP_A()
        If eto_podbor = True Then Exit Sub
        If ComboBox5.Text = "" Then Exit Sub
        g.Text = g_po.Text
        vmax.Text = vmax_po.Text
        t.Text = t_po.Text
        ComboBox2.Text = "0,1"
        sum.Text = 0 : L.Text = 0
        ComboBox1.SelectedIndex = ComboBox5.SelectedIndex
        press(2)
        eto_podbor = True
        srasch_po.Text = srasch.Text
        s_po.Text = s.Text
        v_po.Text = v.Text
        g_po.Text = g.Text
        t_po.Text = t.Text
        z_po.Text = z.Text
        eto_podbor = False
    End Sub
    Private Sub clear_po_45()
        kms_po45.Text = ""
        mes_po45.Text = ""
    End Sub
    Private Sub clear_po_90()
        kms_po90.Text = ""
        mes_po90.Text = ""
    End Sub
    ''' <summary>
    ''' ComboBox5 is reset while the flag is True, so raschet_OP_A returns at once. The width lists
    ''' are emptied so old dimensions cannot feed the next calculation.
    ''' </summary>
    Private Sub clear_po9045()
        s_po.Text = ""
        v_po.Text = ""
        z_po.Text = ""
        srasch_po.Text = ""
        eto_podbor = True
        ComboBox5.SelectedIndex = -1
        eto_podbor = False
        B_PO90.Items.Clear()
        H_PO90.Text = ""
        R_PO90.Text = ""
        B_PO45.Items.Clear()
        H_PO45.Text = ""
        R_PO45.Text = ""
        Call clear_po_45()
        Call clear_po_90()
    End Sub
    ''' <summary>
    ''' A flow change drops both bend results and the whole section selection, unless a pick routine
    ''' is writing the value back.
    ''' </summary>
    Private Sub g_po_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles g_po.TextChanged
        If eto_podbor = True Then Exit Sub
        clear_po_90()
        clear_po_45()
        clear_po9045()
    End Sub
    Private Sub t_po_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_po.TextChanged
        If eto_podbor = True Then Exit Sub
        clear_po_90()
        clear_po_45()
        clear_po9045()
    End Sub
#End Region

#Region "3. Приток к ОКС поворот кольцевой 45 и 90 градусов"
    ''' <summary>
    ''' The previous loss values belong to the old size, so they are blanked after a new pick.
    ''' </summary>
    Private Sub podbor_ko_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles podbor_ko.Click
        Call podbor_ko9045()
        mes_ko45.Text = ""
        mes_ko90.Text = ""
    End Sub
    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        Call raschet_KO_A()
        mes_ko45.Text = ""
        mes_ko90.Text = ""
    End Sub
    Private Sub g_ko_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles g_ko.TextChanged
        If eto_podbor = True Then Exit Sub
        clear_ko9045()
    End Sub
    Private Sub t_ko_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_ko.TextChanged
        If eto_podbor = True Then Exit Sub
        clear_ko9045()
    End Sub
    Private Sub clear_ko9045()
        s_ko.Text = ""
        v_ko.Text = ""
        z_ko.Text = ""
        srasch_ko.Text = ""
        mes_ko45.Text = ""
        mes_ko90.Text = ""
        eto_podbor = True
        ComboBox6.SelectedIndex = -1
        eto_podbor = False
    End Sub
    ''' <summary>
    ''' Runs only when both coefficient fields and z_ko already hold text. The coefficients are then
    ''' recomputed by oks_90 and oks_45, called without arguments, and each is multiplied by z and
    ''' rounded to one decimal.
    ''' </summary>
    Private Sub raschet_ko9045_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles raschet_ko9045.Click
        ' Проверка наличия вводных параметров
        If Me.kms_ko90.Text = "" Or Me.kms_ko45.Text = "" Or Me.z_ko.Text = "" Then Exit Sub
        Me.kms_ko90.Text = oks_90()
        Me.mes_ko90.Text = Round(CDec(Me.kms_ko90.Text * Me.z_ko.Text), 1)
        Me.kms_ko45.Text = oks_45()
        Me.mes_ko45.Text = Round(CDec(Me.kms_ko45.Text * Me.z_ko.Text), 1)
        Call msgblack("Расчет произведен!")
    End Sub
    ''' <summary>
    ''' Besides the shared values, sets the ring diameter from side "a" of the chosen section. Both
    ''' angles use that same diameter.
    ''' </summary>
    Private Sub podbor_ko9045()
        g.Text = g_ko.Text
        vmax.Text = vmax_ko.Text
        t.Text = t_ko.Text
        ComboBox2.Text = "0,1"
        sum.Text = 0 : L.Text = 0
        Call press(1)
        eto_podbor = True
        ComboBox6.SelectedIndex = ComboBox1.SelectedIndex
        srasch_ko.Text = srasch.Text
        s_ko.Text = s.Text
        v_ko.Text = v.Text
        g_ko.Text = g.Text
        vmax_ko.Text = vmax.Text
        t_ko.Text = t.Text
        z_ko.Text = z.Text
        ' The section row is found by passing the position of ComboBox6's text within its own list
        ' to iocb. Its "a" column then indexes Tips_DT.
        D_ko90.Text = Me.Tips_DT.Rows.Item(Me.Vozd_DT.Rows.Item(iocb(ComboBox6.Items.IndexOf(ComboBox6.Text)))("a")).Item("Тип")
        D_ko45.Text = D_ko90.Text
        eto_podbor = False
    End Sub
    Private Sub raschet_KO_A()
        If eto_podbor = True Then Exit Sub
        If ComboBox6.Text = "" Then Exit Sub
        g.Text = g_ko.Text
        vmax.Text = vmax_ko.Text
        t.Text = t_ko.Text
        ComboBox2.Text = "0,1"
        sum.Text = 0 : L.Text = 0
        ComboBox1.SelectedIndex = ComboBox6.SelectedIndex
        press(2)
        eto_podbor = True
        srasch_ko.Text = srasch.Text
        s_ko.Text = s.Text
        v_ko.Text = v.Text
        g_ko.Text = g.Text
        t_ko.Text = t.Text
        z_ko.Text = z.Text
        ' Repeats the diameter lookup so a user-chosen size updates D_ko90 and D_ko45 too.
        D_ko90.Text = Me.Tips_DT.Rows.Item(Me.Vozd_DT.Rows.Item(iocb(ComboBox6.Items.IndexOf(ComboBox6.Text)))("a")).Item("Тип")
        D_ko45.Text = D_ko90.Text
        eto_podbor = False
    End Sub
#End Region

#Region "9 Переменные для поиска парaметров s и d по индексам"
    ' ****   Находит параметры s и d по индексам участка участка
    ' ****   Простая альтернатива таблице vozd_DT
    Private Sub poisk_init()
        ' Sized to Vozd_DT's row count so each array index matches a Vozd_DT row.
        ReDim poisk_s(Me.Vozd_DT.Rows.Count - 1)
        ReDim poisk_d(Me.Vozd_DT.Rows.Count - 1)
        ReDim poisk_db(Me.Vozd_DT.Rows.Count - 1)

        Dim i As Short
        ' Only poisk_s and poisk_d are zeroed here. poisk_db keeps the default value that ReDim
        ' gave it.
        For i = 0 To Me.Vozd_DT.Rows.Count - 1
            poisk_s(i) = 0
            poisk_d(i) = 0
        Next
        For i = 0 To Me.Vozd_DT.Rows.Count - 1
            ' Only rows with both u_1 and u_2 True are filled. Every other row keeps 0 in poisk_s
            ' and poisk_d.
            If Me.Vozd_DT.Rows.Item(i)("u_1") = True And Me.Vozd_DT.Rows.Item(i)("u_2") = True Then
                poisk_s(i) = Me.Vozd_DT.Rows.Item(i)("s")
                ' poisk_d and poisk_db take the dimensions of sides "a" and "b" through the same
                ' Tips_DT lookup the bend lists use.
                poisk_d(i) = Me.Tips_DT.Rows.Item(Me.Vozd_DT.Rows.Item(i)("a")).Item("Тип")
                poisk_db(i) = Me.Tips_DT.Rows.Item(Me.Vozd_DT.Rows.Item(i)("b")).Item("Тип")
            End If
        Next
    End Sub
#End Region
End Class
