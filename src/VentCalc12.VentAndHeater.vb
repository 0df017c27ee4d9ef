' Handles two calculation panels of the form. For the vent-duct node, the PUSK and RASVE buttons
' first run TestVE and go on to VE_Podbor or VE_Raschet only when it returns 0. Both methods load
' each of two duct segments in turn into the form's shared controls (sum, L, vmax, ComboBox1,
' ComboBox2), call press and read the result back from final, with eto_podbor held True around the
' work. VE_Podbor falls back to VE_Raschet when its search finds no fit. The heater panel derives
' a heat load from airflow and temperatures, then water flows for two circuits and a connection
' diameter, clamping and writing back every input it uses.
Partial Public Class VentCalc12
    Inherits System.Windows.Forms.Form

#Region "Расчет и подбор в узле VE"
    Private Function VE_Raschet()

        ' Cleared first so an early exit on an unselected duct list leaves no stale totals on
        ' screen.
        syst.Text = ""
        grav.Text = ""

        If ComboBox1_VE.SelectedIndex < 0 Then
            Label5_VE.Text = "*** ОШИБКА ***" & vbCrLf & "Выберете воздуховоды из выпадающего списка !"
            Exit Function
        End If
        If ComboBox2_VE.SelectedIndex < 0 Then
            Label5_VE.Text = "*** ОШИБКА ***" & vbCrLf & "Выберете воздуховоды из выпадающего списка !"
            Exit Function
        End If

        eto_podbor = True

        'Определение потерь давления на участке от вент. камеры до воздухозаборной шахты
        vmax.Text = maxmax_v
        g.Text = G_VE.Text
        t.Text = t_v.Text
        ComboBox2.Text = k_g.Text
        ' TestVE has checked that these boxes hold numbers.
        sum.Text = (CDec(z_g.Text) + CDec(z_r.Text)) + CDec(z_o.Text)
        L.Text = L_g.Text
        ' The first segment uses the duct chosen in ComboBox2_VE; the exhaust segment below uses
        ' ComboBox1_VE.
        ComboBox1.SelectedIndex = ComboBox2_VE.SelectedIndex
        press(2)
        ' The next press call overwrites final, so the first segment's result is kept here before
        ' the exhaust segment is computed.
        Dim final_go As Decimal = final.Text

        'Определение потерь давления на вытяжном участке
        sum.Text = CDec(z_v.Text) + CDec(z_a.Text)
        L.Text = H_v.Text
        ComboBox1.SelectedIndex = ComboBox1_VE.SelectedIndex
        press(2)
        ' syst gets the sum of both segments, and grav gets the estest value from H_v, t_v and
        ' t_n, so the two can be compared; VE_Podbor uses the same estest value as its target.
        syst.Text = final_go + CDec(final.Text)
        grav.Text = estest(H_v.Text, t_v.Text, t_n.Text)
        eto_podbor = False
        ' Shows in G_VE whatever the press calls left in g.
        G_VE.Text = g.Text

    End Function
    Private Function VE_Podbor()

        eto_podbor = True
        Dim pd_syst As Decimal
        Dim pd_soot As Decimal
        Dim podb_stat As Boolean
        podb_stat = False
        ' Target pressure: the search stops at the first speed limit whose total loss does not
        ' exceed this value.
        pd_soot = estest(H_v.Text, t_v.Text, t_n.Text)
        g.Text = G_VE.Text
        t.Text = t_v.Text
        ComboBox2.Text = k_g.Text

        Dim i As Single
        ' Tries speed limits from 3 down to 0.05 in 0.05 steps, about 60 passes, so the first pass
        ' that meets the target is the highest limit tried that does.
        For i = 3 To 0.05 Step -0.05

            vmax.Text = i
            sum.Text = (CDec(z_g.Text) + CDec(z_r.Text)) + CDec(z_o.Text)
            L.Text = L_g.Text
            press(1)
            ' Unlike VE_Raschet, the index flows the other way here: whatever ComboBox1 holds
            ' after press(1) is stored in the VE list for that segment.
            ComboBox2_VE.SelectedIndex = ComboBox1.SelectedIndex

            pd_syst = final.Text

            sum.Text = CDec(z_v.Text) + CDec(z_a.Text)
            L.Text = H_v.Text
            press(1)
            ComboBox1_VE.SelectedIndex = ComboBox1.SelectedIndex
            pd_syst = pd_syst + CDec(final.Text)

            G_VE.Text = g.Text

            ' Example: segment losses 3.1 and 2.0 against a target of 5.5 give 5.1, which fits and
            ' ends the loop, keeping this pass's ducts.
            If pd_syst <= pd_soot Then
                podb_stat = True
                Exit For
            End If

            ' Maps i onto the bar: i = 3 gives 0 and i = 0.05 gives 295; the bar is set to 300
            ' after the loop.
            ProgressBar1.Value = 300 - (i * 100)


        Next i

        ProgressBar1.Value = 300

        If podb_stat = True Then

            syst.Text = pd_syst
            grav.Text = pd_soot
        Else

            ' No limit met the target, so the ducts the last pass left in the VE lists are
            ' recomputed; VE_Raschet sets vmax from maxmax_v rather than from the last i.
            VE_Raschet()
        End If
        eto_podbor = False

    End Function
    Private Sub PUSK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PUSK.Click

        ' A nonzero result means TestVE has already put a message in Label5_VE, so nothing is
        ' computed.
        If TestVE() > 0 Then

            Exit Sub

        End If

        VE_Podbor()

    End Sub
    Private Sub RASVE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RASVE.Click


        If TestVE() > 0 Then Exit Sub

        VE_Raschet()

    End Sub
    ''' <summary>
    ''' Returns 1 on the first failed check (empty or non-numeric field, t_v outside 12..40, t_n
    ''' outside -50..10, H_v under 1, G_VE outside 10..500) and 0 otherwise. The label gets the
    ''' message.
    ''' </summary>
    Private Function TestVE() As Byte

        Dim oshibka As Byte
        oshibka = 0

        ' Every field is tested before any message is shown, so several blank fields produce the
        ' one generic message.
        If Not IsNumeric(t_v.Text) Then
            oshibka = 1
        End If

        If Not IsNumeric(t_n.Text) Then
            oshibka = 1
        End If

        If Not IsNumeric(G_VE.Text) Then
            oshibka = 1
        End If

        If Not IsNumeric(k_g.Text) Then
            oshibka = 1
        End If

        If Not IsNumeric(z_r.Text) Then
            oshibka = 1
        End If

        If Not IsNumeric(z_g.Text) Then
            oshibka = 1
        End If

        If Not IsNumeric(z_o.Text) Then
            oshibka = 1
        End If

        If Not IsNumeric(z_v.Text) Then
            oshibka = 1
        End If

        If Not IsNumeric(z_a.Text) Then
            oshibka = 1
        End If

        If Not IsNumeric(L_g.Text) Then
            oshibka = 1
        End If

        If Not IsNumeric(H_v.Text) Then
            oshibka = 1
        End If

        If oshibka = 1 Then

            Label5_VE.Text = "*** ОШИБКА ***" & vbCrLf & "Одно из полей не заполнено!"


        Else

            ' Range checks run only when all fields are numeric, and the first failure returns at
            ' once, so each click shows at most one range message.
            If Val(t_v.Text) < 12 Or Val(t_v.Text) > 40 Then

                Label5_VE.Text = "*** ОШИБКА ***" & vbCrLf & "Проверьте внутреннюю температуру!"
                oshibka = 1

                Return oshibka

            End If

            If Val(t_n.Text) < -50 Or Val(t_n.Text) > 10 Then

                Label5_VE.Text = "*** ОШИБКА ***" & vbCrLf & "Проверьте наружную температуру!"
                MsgBox(Val(t_n.Text))
                oshibka = 1

                Return oshibka

            End If

            If Val(H_v.Text) < 1 Then

                Label5_VE.Text = "*** ОШИБКА ***" & vbCrLf & "Высота канала меньше 1 метра!"
                oshibka = 1

                Return oshibka

            End If

            If Val(G_VE.Text) < 10 Or Val(G_VE.Text) > 500 Then

                Label5_VE.Text = "*** ОШИБКА ***" & vbCrLf & "Расход воздуха выше или ниже допустимого(10-500)"
                oshibka = 1

                Return oshibka

            End If

        End If

        Return oshibka

    End Function
#End Region

#Region "Калорифер"

    Private Sub KAL_rasch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAL_rasch.Click
        Try

            Dim G_su, G_ts As Decimal
            Dim diam As Decimal

            Dim rashod As Decimal = KAL_L.Text
            Dim tn As Decimal = KAL_tn.Text
            Dim tv As Decimal = KAL_tv.Text
            Dim Q As Decimal

            ' Inputs are clamped rather than rejected: negative flow becomes 100, tn is held in
            ' -70..15, and tv is raised to tn + 1 when below tn and capped at 50.
            If rashod < 0 Then
                rashod = 100
            End If

            If tn > 15 Then
                tn = 15
            End If

            If tn < -70 Then
                tn = -70
            End If

            If tv < tn Then
                tv = tn + 1
            End If

            If tv > 50 Then
                tv = 50
            End If

            ' Example: 3600 in KAL_L, tn -10 and tv 20 give Q = 1.3 × 1 × 30 = 39.
            Q = 1.3 * (rashod / 3600) * (tv - tn)
            ' The clamped values are written back so the form shows the values that were actually
            ' used.
            KAL_L.Text = rashod
            KAL_tn.Text = tn
            KAL_tv.Text = tv
            KAL_Q.Text = Math.Round(Q, 1)


            '------------расчет воды в СУ--------------
            Dim Tg_su As Decimal = KAL_tg_su.Text
            Dim Th_su As Decimal = KAL_th_su.Text

            If Tg_su < 55 Then
                Tg_su = 55
            End If

            If Tg_su > 100 Then
                Tg_su = 100
            End If

            If Th_su < 40 Then
                Th_su = 40
            End If

            ' Return is kept at or above 40 and, when above supply, set to supply minus 7; equal
            ' supply and return are not adjusted, divide by zero and land in the Catch.
            If Th_su > Tg_su Then
                Th_su = Tg_su - 7
            End If

            ' Continuing the example with supply 95 and return 70: 3.6 × 39000 / (25 × 4.187) ≈
            ' 1341.3.
            G_su = 3.6 * (Q * 1000 / ((Tg_su - Th_su) * 4.187))
            KAL_tg_su.Text = Tg_su
            KAL_th_su.Text = Th_su
            KAL_G_su.Text = Math.Round(G_su, 1)
            '------------расчет воды в СУ--------------


            '------------расчет воды в ТС--------------
            Dim Tg_ts As Decimal = KAL_tg_ts.Text
            Dim Th_ts As Decimal = KAL_th_ts.Text

            If Tg_ts < 55 Then
                Tg_ts = 55
            End If

            ' Same steps as the СУ circuit, except that supply may go up to 200.
            If Tg_ts > 200 Then
                Tg_ts = 200
            End If

            If Th_ts < 40 Then
                Th_ts = 40
            End If

            If Th_ts > Tg_ts Then
                Th_ts = Tg_ts - 7
            End If

            G_ts = 3.6 * (Q * 1000 / ((Tg_ts - Th_ts) * 4.187))
            KAL_tg_ts.Text = Tg_ts
            KAL_th_ts.Text = Th_ts
            KAL_G_ts.Text = Math.Round(G_ts, 1)
            '------------расчет воды в ТС--------------

            '------------расчет диаметра присоеденительного 
            diam = ((4 * ((3.6 * (Q * 1000 / ((Tg_ts - Th_ts) * 4.187))) / 3600 / 0.6 / 1000) / pi) ^ (0.5)) * 1000
            KAL_diam.Text = Math.Round(diam, 0)
            '------------расчет диаметра присоеденительного 


        Catch ex As Exception
            ' Any failed Decimal conversion of a text box, or a division by zero above, ends here;
            ' results written before the failure stay on the form.
            msgred("Ошибка во введенных данных!")
            Timer2.Start()
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Process.Start passes the string to the shell, which opens the system's default handler for
    ''' it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        System.Diagnostics.Process.Start("mailto:author@mail.example")
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("mailto:developer@mail.example")
    End Sub

    Private Sub Label264_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label264.Click
        System.Diagnostics.Process.Start("mailto:author@mail.example")
    End Sub
    Private Sub Label269_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label269.Click
        System.Diagnostics.Process.Start("www.abok.ru")
    End Sub

    Private Sub KAL_L_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAL_L.TextChanged

    End Sub

    Private Sub KAL_tn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAL_tn.TextChanged

    End Sub
End Class
