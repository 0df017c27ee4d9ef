' Runs a junction check on a Windows form with four sections, A, B, C and D, each with a section
' value, a flow, a selection and a din field. The podbor and raschet routines copy one section's
' inputs into the form's shared fields g, vmax and t, call press, then copy s, v, g, t and z back
' while eto_podbor is set. testelement normalizes the inputs, requires A's flow to equal the sum
' of B, C and D, writes area and flow ratios to OUTTEXT8, and enables the six calculation buttons
' only when every checked ratio is in range. Each button handler passes sections and flows to
' uni_for and scales the result by a din value. Clearing any section blanks all results and
' disables those buttons, so testelement must run again before the next calculation.
Partial Public Class VentCalc12
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills section C from the form's current ComboBox1 choice. The shared fields are loaded from
    ''' C's flow and the common vmax and t, ComboBox2, sum and L are reset, and press(1) runs on
    ''' that state.
    ''' </summary>
    Private Sub podbor_X_C()
        g.Text = X_G_C.Text
        vmax.Text = X_vmax.Text
        t.Text = X_t.Text
        ComboBox2.Text = "0,1"
        ' The integer 0 is converted implicitly, so sum and L hold the text "0".
        sum.Text = 0
        L.Text = 0
        Call press(1)
        ' eto_podbor stays True only for the copy-back, so raschet_X_D returns at once if it is
        ' reached during these assignments.
        eto_podbor = True
        ' The mode 1 result flows from ComboBox1 into the section's combo, which is the opposite
        ' direction to raschet_X_D.
        X_Combo_C.SelectedIndex = ComboBox1.SelectedIndex
        X_s_C.Text = s.Text
        X_v_C.Text = v.Text
        X_G_C.Text = g.Text
        X_t.Text = t.Text
        X_din_C.Text = z.Text
        eto_podbor = False
    End Sub

    ''' <summary>
    ''' Recomputes section D for the entry already chosen in X_Combo_D. ComboBox1 is set from that
    ''' entry before press(2) runs.
    ''' </summary>
    Private Sub raschet_X_D()
        If eto_podbor = True Then Exit Sub
        ' With nothing chosen for D there is nothing to compute, so the shared fields are left as
        ' they are.
        If X_Combo_D.Text = "" Then Exit Sub
        g.Text = X_G_D.Text
        vmax.Text = X_vmax.Text
        t.Text = X_t.Text
        ComboBox2.Text = "0,1"
        sum.Text = 0
        L.Text = 0
        ComboBox1.SelectedIndex = X_Combo_D.SelectedIndex
        Call press(2)
        eto_podbor = True
        X_s_D.Text = s.Text
        X_v_D.Text = v.Text
        X_G_D.Text = g.Text
        X_t.Text = t.Text
        X_din_D.Text = z.Text
        eto_podbor = False
    End Sub
    ''' <summary>
    ''' Same sequence as podbor_X_C, but the flow is read from D and the results are written to D's
    ''' fields.
    ''' </summary>
    Private Sub podbor_X_D()
        g.Text = X_G_D.Text
        vmax.Text = X_vmax.Text
        t.Text = X_t.Text
        ComboBox2.Text = "0,1"
        sum.Text = 0
        L.Text = 0
        Call press(1)
        eto_podbor = True
        X_Combo_D.SelectedIndex = ComboBox1.SelectedIndex
        X_s_D.Text = s.Text
        X_v_D.Text = v.Text
        X_G_D.Text = g.Text
        X_t.Text = t.Text
        X_din_D.Text = z.Text
        eto_podbor = False
    End Sub

    ''' <summary>
    ''' Blanking any branch also invalidates every computed result through clear_X_ABCD.
    ''' </summary>
    Private Sub clear_XA()
        X_s_A.Text = ""
        X_v_A.Text = ""
        X_din_A.Text = ""
        X_Combo_A.SelectedIndex = -1
        Call clear_X_ABCD()
    End Sub
    Private Sub clear_XB()
        X_s_B.Text = ""
        X_v_B.Text = ""
        X_din_B.Text = ""
        X_Combo_B.SelectedIndex = -1
        Call clear_X_ABCD()
    End Sub
    Private Sub clear_XC()
        X_s_C.Text = ""
        X_v_C.Text = ""
        X_din_C.Text = ""
        X_Combo_C.SelectedIndex = -1
        Call clear_X_ABCD()
    End Sub

    Private Sub clear_XD()
        X_s_D.Text = ""
        X_v_D.Text = ""
        X_din_D.Text = ""
        X_Combo_D.SelectedIndex = -1
        Call clear_X_ABCD()
    End Sub

    ''' <summary>
    ''' Clears all twelve result fields and disables the six calculation buttons. Only the success
    ''' path of testelement enables them again.
    ''' </summary>
    Private Sub clear_X_ABCD()
        X_kms_N_AB.Text = ""
        X_kms_N_AC.Text = ""
        X_kms_N_AD.Text = ""
        X_kms_V_AB.Text = ""
        X_kms_V_AC.Text = ""
        X_kms_V_AD.Text = ""
        X_mes_N_AB.Text = ""
        X_mes_N_AC.Text = ""
        X_mes_N_AD.Text = ""
        X_mes_V_AB.Text = ""
        X_mes_V_AC.Text = ""
        X_mes_V_AD.Text = ""
        X_ras_N_AB.Enabled = False
        X_ras_N_AC.Enabled = False
        X_ras_N_AD.Enabled = False
        X_ras_V_AB.Enabled = False
        X_ras_V_AC.Enabled = False
        X_ras_V_AD.Enabled = False
    End Sub

    ''' <summary>
    ''' Shows both the B and D columns with their result fields and buttons. The AC controls are
    ''' never hidden by any Show routine, so they are not set here.
    ''' </summary>
    Private Sub Show_ABCD()

        X_BBB.Visible = True
        X_DDD.Visible = True
        XN_B.Visible = True
        XN_D.Visible = True
        XN_SB.Visible = True
        XN_SD.Visible = True
        XV_B.Visible = True
        XV_D.Visible = True
        XV_SB.Visible = True
        XV_SD.Visible = True
        X_G_B.Visible = True

        X_s_B.Visible = True
        X_v_B.Visible = True
        X_din_B.Visible = True
        X_Combo_B.Visible = True
        X_podb_B.Visible = True
        X_G_D.Visible = True

        X_s_D.Visible = True
        X_v_D.Visible = True
        X_din_D.Visible = True
        X_Combo_D.Visible = True
        X_podb_D.Visible = True
        X_kms_N_AB.Visible = True
        X_kms_N_AD.Visible = True
        X_kms_V_AB.Visible = True
        X_kms_V_AD.Visible = True
        X_mes_N_AB.Visible = True
        X_mes_N_AD.Visible = True
        X_mes_V_AB.Visible = True
        X_mes_V_AD.Visible = True
        X_ras_N_AB.Visible = True
        X_ras_N_AD.Visible = True
        X_ras_V_AB.Visible = True
        X_ras_V_AD.Visible = True
    End Sub

    ''' <summary>
    ''' Shows B and hides D. testelement then skips the D ratio check because X_DDD is hidden.
    ''' </summary>
    Private Sub Show_ABC()
        X_BBB.Visible = True
        X_DDD.Visible = False
        XN_B.Visible = True
        XN_D.Visible = False
        XN_SB.Visible = True
        XN_SD.Visible = False
        XV_B.Visible = True
        XV_D.Visible = False
        XV_SB.Visible = True
        XV_SD.Visible = False
        X_G_B.Visible = True

        X_s_B.Visible = True
        X_v_B.Visible = True
        X_din_B.Visible = True
        X_Combo_B.Visible = True
        X_podb_B.Visible = True
        X_G_D.Visible = False

        X_s_D.Visible = False
        X_v_D.Visible = False
        X_din_D.Visible = False
        X_Combo_D.Visible = False
        X_podb_D.Visible = False
        X_kms_N_AB.Visible = True
        X_kms_N_AD.Visible = False
        X_kms_V_AB.Visible = True
        X_kms_V_AD.Visible = False
        X_mes_N_AB.Visible = True
        X_mes_N_AD.Visible = False
        X_mes_V_AB.Visible = True
        X_mes_V_AD.Visible = False
        X_ras_N_AB.Visible = True
        X_ras_N_AD.Visible = False
        X_ras_V_AB.Visible = True
        X_ras_V_AD.Visible = False
    End Sub

    ''' <summary>
    ''' Hides B and shows D. Because X_BBB is hidden, testelement zeroes B's section and flow before
    ''' it checks them.
    ''' </summary>
    Private Sub Show_ACD()
        X_BBB.Visible = False
        X_DDD.Visible = True
        XN_B.Visible = False
        XN_D.Visible = True
        XN_SB.Visible = False
        XN_SD.Visible = True
        XV_B.Visible = False
        XV_D.Visible = True
        XV_SB.Visible = False
        XV_SD.Visible = True
        X_G_B.Visible = False

        X_s_B.Visible = False
        X_v_B.Visible = False
        X_din_B.Visible = False
        X_Combo_B.Visible = False
        X_podb_B.Visible = False
        X_G_D.Visible = True

        X_s_D.Visible = True
        X_v_D.Visible = True
        X_din_D.Visible = True
        X_Combo_D.Visible = True
        X_podb_D.Visible = True
        X_kms_N_AB.Visible = False
        X_kms_N_AD.Visible = True
        X_kms_V_AB.Visible = False
        X_kms_V_AD.Visible = True
        X_mes_N_AB.Visible = False
        X_mes_N_AD.Visible = True
        X_mes_V_AB.Visible = False
        X_mes_V_AD.Visible = True
        X_ras_N_AB.Visible = False
        X_ras_N_AD.Visible = True
        X_ras_V_AB.Visible = False
        X_ras_V_AD.Visible = True

    End Sub

    ''' <summary>
    ''' CLng rounds fractional text to a whole number and throws on blank or non-numeric text. The
    ''' buttons are enabled only after testelement has put a number in every field.
    ''' </summary>
    Private Sub X_ras_N_AB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X_ras_N_AB.Click
        Dim s_p As Long
        Dim s_o As Long
        Dim s_u As Long
        Dim G1 As Long
        Dim G0 As Long
        s_p = CLng(X_s_B.Text)
        s_o = CLng(X_s_C.Text)
        s_u = CLng(X_s_A.Text)
        G1 = CLng(X_G_C.Text)
        G0 = CLng(X_G_A.Text)
        ' s_o and G1 come from C, even though this is the AB button. Only the first argument,
        ' f_na_pr, differs from the AC handler.
        X_kms_N_AB.Text = uni_for(f_na_pr, s_p, s_o, s_u, G1, G0)
        ' The uni_for result is scaled by A's din and rounded to one decimal. For example, 0.35 ×
        ' 12.4 = 4.34 gives 4.3, and a midpoint such as 2.25 rounds to even, giving 2.2.
        X_mes_N_AB.Text = Decimal.Round(CDec(CDbl(X_kms_N_AB.Text) * CDbl(X_din_A.Text)), 1)
    End Sub

    Private Sub X_ras_N_AC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X_ras_N_AC.Click
        Dim s_p As Long
        Dim s_o As Long
        Dim s_u As Long
        Dim G1 As Long
        Dim G0 As Long
        s_p = CLng(X_s_B.Text)
        s_o = CLng(X_s_C.Text)
        s_u = CLng(X_s_A.Text)
        G1 = CLng(X_G_C.Text)
        G0 = CLng(X_G_A.Text)
        ' Takes the same inputs as the AB handler but passes f_na_ot, and it also scales by A's
        ' din.
        X_kms_N_AC.Text = uni_for(f_na_ot, s_p, s_o, s_u, G1, G0)
        X_mes_N_AC.Text = Decimal.Round(CDec(CDbl(X_kms_N_AC.Text) * CDbl(X_din_A.Text)), 1)
    End Sub

    Private Sub X_ras_N_AD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X_ras_N_AD.Click
        Dim s_p As Long
        Dim s_o As Long
        Dim s_u As Long
        Dim G1 As Long
        Dim G0 As Long
        s_p = CLng(X_s_B.Text)
        ' For the D branch, D's section and flow replace C's. The N results always use A's din.
        s_o = CLng(X_s_D.Text)
        s_u = CLng(X_s_A.Text)
        G1 = CLng(X_G_D.Text)
        G0 = CLng(X_G_A.Text)
        X_kms_N_AD.Text = uni_for(f_na_ot, s_p, s_o, s_u, G1, G0)
        X_mes_N_AD.Text = Decimal.Round(CDec(CDbl(X_kms_N_AD.Text) * CDbl(X_din_A.Text)), 1)
    End Sub

    Private Sub X_ras_V_AB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X_ras_V_AB.Click
        Dim s_p As Long
        Dim s_o As Long
        Dim s_u As Long
        Dim G1 As Long
        Dim G0 As Long
        s_p = CLng(X_s_B.Text)
        s_o = CLng(X_s_C.Text)
        s_u = CLng(X_s_A.Text)
        G1 = CLng(X_G_C.Text)
        G0 = CLng(X_G_A.Text)
        X_kms_V_AB.Text = uni_for(f_vs_pr, s_p, s_o, s_u, G1, G0)
        ' The V results are scaled by the din of the branch named in the button: B here, then C
        ' and D below.
        X_mes_V_AB.Text = Decimal.Round(CDec(CDbl(X_kms_V_AB.Text) * CDbl(X_din_B.Text)), 1)
    End Sub

    Private Sub X_ras_V_AC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X_ras_V_AC.Click
        Dim s_p As Long
        Dim s_o As Long
        Dim s_u As Long
        Dim G1 As Long
        Dim G0 As Long
        s_p = CLng(X_s_B.Text)
        s_o = CLng(X_s_C.Text)
        s_u = CLng(X_s_A.Text)
        G1 = CLng(X_G_C.Text)
        G0 = CLng(X_G_A.Text)
        X_kms_V_AC.Text = uni_for(f_vs_ot, s_p, s_o, s_u, G1, G0)
        ' Uses the same uni_for inputs as the V_AB handler, with f_vs_ot, and scales by C's din.
        X_mes_V_AC.Text = Decimal.Round(CDec(CDbl(X_kms_V_AC.Text) * CDbl(X_din_C.Text)), 1)
    End Sub

    Private Sub X_ras_V_AD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X_ras_V_AD.Click
        Dim s_p As Long
        Dim s_o As Long
        Dim s_u As Long
        Dim G1 As Long
        Dim G0 As Long
        s_p = CLng(X_s_B.Text)
        s_o = CLng(X_s_D.Text)
        s_u = CLng(X_s_A.Text)
        G1 = CLng(X_G_D.Text)
        G0 = CLng(X_G_A.Text)
        X_kms_V_AD.Text = uni_for(f_vs_ot, s_p, s_o, s_u, G1, G0)
        ' D's section and flow, with f_vs_ot, and scaled by D's din.
        X_mes_V_AD.Text = Decimal.Round(CDec(CDbl(X_kms_V_AD.Text) * CDbl(X_din_D.Text)), 1)
    End Sub

    ''' <summary>
    ''' Validates the junction and writes a report to OUTTEXT8. It is the only place that enables
    ''' the calculation buttons.
    ''' </summary>
    Private Sub testelement()
        ' Holds eto_podbor while the fields are rewritten, the same guard the podbor routines use.
        eto_podbor = True
        ' In a single-line If, both statements after the colon depend on the condition. The "0"
        ' for B's section is then replaced by A's section on the next check, so a hidden B gets s1
        ' = s0 and fp = 1, while B's flow stays 0.
        If X_BBB.Visible = False Then X_s_B.Text = "0" : X_G_B.Text = "0"
        ' Blank text, text that is not a number and text that Val reads as 0 become "0", so each
        ' field holds a number before the Long assignments below convert it.
        If Val(X_s_A.Text) = 0 Or Not IsNumeric(X_s_A.Text) Then X_s_A.Text = "0"
        If Val(X_s_B.Text) = 0 Or Not IsNumeric(X_s_B.Text) Then X_s_B.Text = X_s_A.Text
        If Val(X_s_C.Text) = 0 Or Not IsNumeric(X_s_C.Text) Then X_s_C.Text = "0"
        If Val(X_s_D.Text) = 0 Or Not IsNumeric(X_s_D.Text) Then X_s_D.Text = "0"
        If Val(X_G_A.Text) = 0 Or Not IsNumeric(X_G_A.Text) Then X_G_A.Text = "0"
        If Val(X_G_B.Text) = 0 Or Not IsNumeric(X_G_B.Text) Then X_G_B.Text = "0"
        If Val(X_G_C.Text) = 0 Or Not IsNumeric(X_G_C.Text) Then X_G_C.Text = "0"
        If Val(X_G_D.Text) = 0 Or Not IsNumeric(X_G_D.Text) Then X_G_D.Text = "0"
        eto_podbor = False
        Dim s1, s2, s3, s0 As Long
        Dim G1, G2, G0, G0d As Long
        Dim fp, fo, kfo As Decimal
        Dim fp0, kfo0 As Decimal
        ' Option Strict is off, so the text converts implicitly to Long and fractions are rounded
        ' to whole numbers.
        s1 = X_s_B.Text
        s2 = X_s_C.Text
        s3 = X_s_D.Text
        s0 = X_s_A.Text
        ' G1 is C's flow, G2 is D's flow, G0 is A's flow and G0d is B's flow. The balance test
        ' compares G0 against G0d + G1 + G2.
        G1 = X_G_C.Text
        G2 = X_G_D.Text
        G0 = X_G_A.Text
        G0d = X_G_B.Text
        ' Each ot code means 0 for in range, 1 for below the minimum and 2 for above the maximum.
        ' Each code picks which hint is printed.
        Dim ot0 As Byte
        Dim ot1 As Byte
        Dim ot2 As Byte
        ot0 = 0
        ot1 = 0
        ot2 = 0


        ' Any of these failures ends the check before the buttons are enabled. The flow rule is
        ' exact: for example A=1000 needs B+C+D=1000, such as 600+400+0. The inner test only adds
        ' the flow hint, and both paths leave the same way.
        If s1 = 0 Or s0 = 0 Or G0 = 0 Or G0 <> G0d + G1 + G2 Then
            OUTTEXT8.Clear()
            OUTTEXT8.AppendText("*** ОШИБКА ***" & vbNewLine)
            OUTTEXT8.AppendText("К расчету представлены неверные данные!" & vbNewLine)
            If G0 <> G0d + G1 + G2 Then
                OUTTEXT8.AppendText("Проверьте расходы воздуха!")
                Exit Sub
            End If
            Exit Sub
        End If
        OUTTEXT8.Clear()
        ' The height check runs only after start_VE has set find_tips to 1.
        If find_tips = 1 Then
            Dim visota(3) As Short
            ' Each visota entry takes the "Тип" value of the Tips_DT row named by column "a" of
            ' the Vozd_DT row that iocb maps the chosen item to. If A has no selection, visota(0)
            ' stays 0.
            If X_Combo_A.SelectedIndex > -1 Then visota(0) = Tips_DT.Rows(Vozd_DT.Rows(iocb(X_Combo_A.Items.IndexOf(X_Combo_A.Text)))("a"))("Тип")
            ' An unselected B, C or D copies A's value, so it can never trigger the warning.
            If X_Combo_B.SelectedIndex > -1 Then visota(1) = Tips_DT.Rows(Vozd_DT.Rows(iocb(X_Combo_B.Items.IndexOf(X_Combo_B.Text)))("a"))("Тип") Else visota(1) = visota(0)
            If X_Combo_C.SelectedIndex > -1 Then visota(2) = Tips_DT.Rows(Vozd_DT.Rows(iocb(X_Combo_C.Items.IndexOf(X_Combo_C.Text)))("a"))("Тип") Else visota(2) = visota(0)
            If X_Combo_D.SelectedIndex > -1 Then visota(3) = Tips_DT.Rows(Vozd_DT.Rows(iocb(X_Combo_D.Items.IndexOf(X_Combo_D.Text)))("a"))("Тип") Else visota(3) = visota(0)
            If visota(0) = visota(1) And visota(0) = visota(2) And visota(0) = visota(3) Then
            Else
                ' The warning replaces any earlier text, but the report is still appended after
                ' it. A height mismatch does not stop the buttons from being enabled.
                OUTTEXT8.Clear()
                OUTTEXT8.AppendText("*** Предупреждение ***" & vbNewLine)
                OUTTEXT8.AppendText("Высота всех участков должна быть одинаковой!" & vbNewLine)
            End If
        End If

        ' Dividing two Longs with / gives a Double, which is converted to Decimal and rounded to 2
        ' places. For example, 400/500 gives 0.8 and 397/500 = 0.794 gives 0.79. The earlier exit
        ' guarantees s0 and G0 are non-zero.
        fp = Decimal.Round(CDec(s1 / s0), 2)
        fo = Decimal.Round(CDec(s2 / s0), 2)
        kfo = Decimal.Round(CDec(G1 / G0), 2)
        fp0 = Decimal.Round(CDec(s3 / s0), 2)
        kfo0 = Decimal.Round(CDec(G2 / G0), 2)
        ' Because max is tested second, it wins if the limits overlap. Rounding happens before the
        ' comparison, so 0.794 is tested as 0.79.
        If fp < min_fp Then ot0 = 1
        If fp > max_fp Then ot0 = 2
        If fo < min_fo Then ot1 = 1
        If fo > max_fo Then ot1 = 2
        ' D's area ratio uses the same limits as C's and is checked only while D is shown. The
        ' flow ratios kfo and kfo0 are printed but never range-checked.
        If fp0 < min_fo And X_DDD.Visible = True Then ot2 = 1
        If fp0 > max_fo And X_DDD.Visible = True Then ot2 = 2

        OUTTEXT8.AppendText("Расчет ответвления по ВСН 353-86" & vbNewLine)
        OUTTEXT8.AppendText("<Контрольные данные>:" & vbNewLine)
        ' r_dann8 is appended as it stands, with no line break added.
        OUTTEXT8.AppendText(r_dann8)
        OUTTEXT8.AppendText("<Расчетные данные>:" & vbNewLine)
        OUTTEXT8.AppendText("Fп = " & CStr(fp) & vbNewLine)
        OUTTEXT8.AppendText("Fо(c) = " & CStr(fo) & vbNewLine)
        OUTTEXT8.AppendText("Lо(c) = " & CStr(kfo) & vbNewLine)
        If X_DDD.Visible = True Then
            OUTTEXT8.AppendText("Fо(d) = " & CStr(fp0) & vbNewLine)
            OUTTEXT8.AppendText("Lо(d) = " & CStr(kfo0) & vbNewLine)
        End If

        OUTTEXT8.AppendText("*(c)или(d)-ответвления см.рис." & vbNewLine)
        ' One block of error text per failing ratio, each followed by a hint to enlarge or reduce
        ' that section.
        If ot0 <> 0 Then
            OUTTEXT8.AppendText("***ОШИБКА ***" & vbNewLine)
            OUTTEXT8.AppendText("Fп - вне допустимого диапазона значений" & vbNewLine)
            If ot0 = 1 Then OUTTEXT8.AppendText("/Требуется увеличить сечение протока [B]/" & vbNewLine)
            If ot0 = 2 Then OUTTEXT8.AppendText("/Требуется уменьшить сечение протока [B]/" & vbNewLine)
        End If
        If ot1 <> 0 Then
            OUTTEXT8.AppendText("***ОШИБКА ***" & vbNewLine)
            OUTTEXT8.AppendText("Fо(c) - вне допустимого диапазона значений" & vbNewLine)
            If ot1 = 1 Then OUTTEXT8.AppendText("/Требуется увеличить сечение ответвления [C]/" & vbNewLine)
            If ot1 = 2 Then OUTTEXT8.AppendText("/Требуется уменьшить сечение ответвления [C]/" & vbNewLine)
        End If
        If ot2 <> 0 Then
            OUTTEXT8.AppendText("***ОШИБКА ***" & vbNewLine)
            OUTTEXT8.AppendText("Fо(d) - вне допустимого диапазона значений" & vbNewLine)
            If ot2 = 1 Then OUTTEXT8.AppendText("/Требуется увеличить сечение ответвления [D]/" & vbNewLine)
            If ot2 = 2 Then OUTTEXT8.AppendText("/Требуется уменьшить сечение ответвления [D]/" & vbNewLine)
        End If
        ' All three codes must be 0, and each is at least 0, so a zero sum means every checked
        ' ratio is in range.
        If ot0 + ot1 + ot2 = 0 Then
            X_ras_N_AB.Enabled = True
            X_ras_N_AC.Enabled = True
            X_ras_N_AD.Enabled = True
            X_ras_V_AB.Enabled = True
            X_ras_V_AC.Enabled = True
            X_ras_V_AD.Enabled = True
            OUTTEXT8.AppendText("КНОПКИ РАСЧЕТА АКТИВИРОВАНЫ >>>")
        End If
    End Sub

    ''' <summary>
    ''' The only shown caller of testelement.
    ''' </summary>
    Private Sub Podgot8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Podgot8.Click
        Call testelement()
    End Sub

    ''' <summary>
    ''' Setting find_tips before create_vvs and showing alef_ve turns on the height comparison in
    ''' testelement.
    ''' </summary>
    Private Sub start_VE()
        find_tips = 1
        Call create_vvs()
        alef_ve.Show()
    End Sub

    ''' <summary>
    ''' Returns HH times the difference of 3463/(273 + t) for the two temperatures, rounded to 3
    ''' places. The result is positive when tcol is below thot.
    ''' </summary>
    Private Function estest(ByVal HH As Decimal, ByVal thot As Decimal, ByVal tcol As Decimal) As Decimal
        ' For HH = 10, tcol = -27 and thot = 27: 3463/246 = 14.077236 and 3463/300 = 11.543333,
        ' giving a difference of 2.533903 and a result of 25.339. A temperature of -273 makes the
        ' divisor zero, and Decimal division then throws.
        Return Decimal.Round(HH * (3463 / (273 + tcol) - 3463 / (273 + thot)), 3)
    End Function

End Class
