' Sizes a ventilation air duct and computes its pressure loss on a Windows form. create_vvs fills
' the duct lists from the Vozd_DT rows that find_tips and the u_1/u_2 flags allow, and iocb maps
' each list position back to its table row. Each calculation helper re-reads and clamps its own
' text box. From flow, maximum velocity and temperature they derive the required area,
' get_indexofvoz picks a row automatically (mode 1) or from ComboBox1 (mode 2), and that row's
' area and diameter yield velocity, dynamic pressure and friction per metre. press runs the whole
' chain and writes inputs and results back to the form, and get_pa drives it from outside; koef_n
' corrects friction for roughness by interpolating in tbn through IntY3.
Partial Public Class VentCalc12

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must run before any calculation: it rebuilds iocb and every duct list in step, so position k
    ''' in ComboBox1 and in the other lists stands for table row iocb(k).
    ''' </summary>
    Friend Sub create_vvs()

        ReDim iocb(Vozd_DT.Rows.Count - 1)
        Dim start_ind As Short, end_ind As Short
        Dim i As Short
        ' Row range: 0 takes the first Tips_DT.Rows.Count rows of Vozd_DT, 1 the rows after them,
        ' 2 the whole table; kol_voz, max_s, min_s, get_indexofvoz and toCAD_Click repeat this
        ' split.
        Select Case find_tips
            Case 0
                start_ind = 0
                end_ind = Tips_DT.Rows.Count - 1
            Case 1
                start_ind = Tips_DT.Rows.Count
                end_ind = Vozd_DT.Rows.Count - 1
            Case 2
                start_ind = 0
                end_ind = Vozd_DT.Rows.Count - 1
        End Select
        ComboBox1.Items.Clear()
        ComboBox3.Items.Clear()
        ComboBox4.Items.Clear()
        ComboBox5.Items.Clear()
        ComboBox6.Items.Clear()
        X_Combo_A.Items.Clear()
        X_Combo_B.Items.Clear()
        X_Combo_C.Items.Clear()
        X_Combo_D.Items.Clear()
        ComboBox1_VE.Items.Clear()
        ComboBox2_VE.Items.Clear()
        For i = start_ind To end_ind
            ' A row is listed only when both u_1 and u_2 are True, and every list receives the
            ' same name in the same order.
            If Vozd_DT.Rows(i).Item("u_1") = True And Vozd_DT.Rows(i).Item("u_2") = True Then
                ComboBox1.Items.Add(Vozd_DT.Rows(i).Item("u"))
                ComboBox3.Items.Add(Vozd_DT.Rows(i).Item("u"))
                ComboBox4.Items.Add(Vozd_DT.Rows(i).Item("u"))
                ComboBox5.Items.Add(Vozd_DT.Rows(i).Item("u"))
                ComboBox6.Items.Add(Vozd_DT.Rows(i).Item("u"))
                X_Combo_A.Items.Add(Vozd_DT.Rows(i).Item("u"))
                X_Combo_B.Items.Add(Vozd_DT.Rows(i).Item("u"))
                X_Combo_C.Items.Add(Vozd_DT.Rows(i).Item("u"))
                X_Combo_D.Items.Add(Vozd_DT.Rows(i).Item("u"))
                ComboBox1_VE.Items.Add(Vozd_DT.Rows(i).Item("u"))
                ComboBox2_VE.Items.Add(Vozd_DT.Rows(i).Item("u"))
                ' Runs after the Add, so Count - 1 is the new item's position; if rows 3 and 7
                ' pass, iocb(0) = 3 and iocb(1) = 7.
                iocb(ComboBox1.Items.Count - 1) = i
            End If
        Next
        max_ind = ComboBox1.Items.Count - 1
        ' With no listed duct the user is told and the form hidden, but the sub still goes on to
        ' fill ComboBox2.
        If max_ind < 0 Then
            MsgBox("Нет доступных воздуховодов для расчета!" + Chr(13) + Chr(10) + "Создайте список доступных воздуховодов!", , )
            Me.Hide()
        End If
        ComboBox2.Items.Clear()
        ' These choices use a comma decimal separator and get_koef_sher converts the text with the
        ' current culture, so "0,1" reads as 0.1 only where the comma is the separator.
        ComboBox2.Items.Add("0,1")
        ComboBox2.Items.Add("1")
        ComboBox2.Items.Add("1,5")
        ComboBox2.Items.Add("4")
        ComboBox2.Items.Add("10")
        ComboBox2.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Flow in m³/h: non-numeric text becomes 0, then the value is raised to at least 1 and capped
    ''' at maxmax_g for the current maximum velocity; the cap comes last, so it wins when maxmax_g
    ''' is below 1, as when max_s is 0.
    ''' </summary>
    Private Function g_rasch() As Decimal
        If Not IsNumeric(g.Text) Then
            g.Text = 0
        End If
        g_rasch = g.Text
        If g_rasch < 1 Then
            g_rasch = 1
        End If
        If g_rasch > maxmax_g(v_max_rasch) Then
            g_rasch = maxmax_g(v_max_rasch)
        End If
    End Function

    ''' <summary>
    ''' Maximum velocity in m/s, defaulting to and capped by maxmax_v; the 0.01 floor keeps s_rasch
    ''' from dividing by zero.
    ''' </summary>
    Private Function v_max_rasch() As Decimal
        If Not IsNumeric(vmax.Text) Then
            vmax.Text = maxmax_v
        End If
        v_max_rasch = vmax.Text
        If v_max_rasch < 0.01 Then
            v_max_rasch = 0.01
        End If
        If v_max_rasch > maxmax_v Then
            v_max_rasch = maxmax_v
        End If
    End Function

    ''' <summary>
    ''' Required cross-section in mm²: flow per second over velocity, times 10^6; 3600 m³/h at 4 m/s
    ''' gives 0.25 m², i.e. 250000 mm².
    ''' </summary>
    Private Function s_rasch() As Decimal
        Return g_rasch() / 3600 / v_max_rasch * (1000 * 1000)
    End Function

    Private Function t_rasch() As Decimal
        If Not IsNumeric(t.Text) Then
            t.Text = "20"
        End If
        t_rasch = t.Text
        If t_rasch > 50 Then
            t_rasch = 50
        End If
        If t_rasch < -30 Then
            t_rasch = -30
        End If
    End Function

    Private Function plot_rasch() As Decimal
        Return plotnost(t_rasch)
    End Function

    Private Function vyaz_rasch() As Decimal
        Return vyazkost(t_rasch)
    End Function

    ''' <summary>
    ''' Returns a Vozd_DT row index, or -1 when no row in the range is large enough in mode 1. Mode
    ''' 2 goes through iocb from ComboBox1's current text, so that text must match a listed item.
    ''' </summary>
    Private Function get_indexofvoz(ByVal mode As Byte) As Decimal
        Dim i, start_ind, end_ind As Int16
        Dim first_fit As Int16 = -1
        get_indexofvoz = -1
        ' Assigning to Integer rounds the required area before it is compared with poisk_s.
        Dim s_int As Integer = s_rasch()
        Select Case mode
            Case 1
                Select Case find_tips
                    Case 0
                        start_ind = 0
                        end_ind = Tips_DT.Rows.Count - 1
                        ' Takes the first row in table order whose poisk_s reaches the required
                        ' area; unlike create_vvs, these scans do not test u_1 and u_2.
                        For i = start_ind To end_ind
                            If poisk_s(i) >= s_int Then
                                get_indexofvoz = i
                                Exit For
                            End If
                        Next
                    Case 1
                        start_ind = Tips_DT.Rows.Count
                        end_ind = Vozd_DT.Rows.Count - 1
                        For i = start_ind To end_ind
                            If poisk_s(i) >= s_int Then
                                If first_fit = -1 Then first_fit = i
                                ' With find_sidea = 0 any row that fits is accepted; otherwise
                                ' poisk_d or poisk_db must also equal find_sidea.
                                If find_sidea = 0 Then
                                    get_indexofvoz = i
                                    Exit For
                                End If
                                If poisk_d(i) = find_sidea Then
                                    get_indexofvoz = i
                                    Exit For
                                End If
                                If poisk_db(i) = find_sidea Then
                                    get_indexofvoz = i
                                    Exit For
                                End If
                            End If
                        Next
                        ' Where no duct of that side is large enough, the first duct that fits is
                        ' taken.
                        If get_indexofvoz = -1 Then get_indexofvoz = first_fit
                    Case 2
                        start_ind = 0
                        end_ind = Vozd_DT.Rows.Count - 1
                        For i = start_ind To end_ind
                            If poisk_s(i) >= s_int Then
                                get_indexofvoz = i
                                Exit For
                            End If
                        Next
                End Select
            Case 2
                get_indexofvoz = iocb(ComboBox1.Items.IndexOf(ComboBox1.Text))
        End Select
    End Function

    ''' <summary>
    ''' Each of these helpers calls get_indexofvoz again, so the selection is re-run against the
    ''' current form fields on every call.
    ''' </summary>
    Private Function get_standart_s(ByVal mode As Byte) As Decimal
        Return Vozd_DT.Rows(get_indexofvoz(mode)).Item("s")
    End Function

    Private Function get_standart_v(ByVal mode As Byte) As Decimal
        ' Actual velocity in the chosen duct: 3600 m³/h through 250000 mm² (0.25 m²) gives 4 m/s.
        Return g_rasch() / 3600 / (get_standart_s(mode) / (1000 * 1000))
    End Function

    Private Function get_diam_eq(ByVal mode As Byte) As Decimal
        Return Vozd_DT.Rows(get_indexofvoz(mode)).Item("d")
    End Function

    ''' <summary>
    ''' Roughness from ComboBox2, defaulting to "0,1" and clamped to 0.1..15.
    ''' </summary>
    Private Function get_koef_sher() As Decimal
        If Not IsNumeric(ComboBox2.Text) Then
            ComboBox2.Text = "0,1"
        End If
        get_koef_sher = ComboBox2.Text
        If get_koef_sher < 0.1 Then
            get_koef_sher = 0.1
        End If
        If get_koef_sher > 15 Then
            get_koef_sher = 15
        End If
    End Function

    Private Function get_koef_sher_n(ByVal mode As Byte) As Decimal
        Return koef_n(get_standart_v(mode), get_koef_sher)
    End Function

    ''' <summary>
    ''' Sum of local loss coefficients, defaulting to 0 and clamped to 0..100.
    ''' </summary>
    Private Function sum_zeta() As Decimal
        If Not IsNumeric(sum.Text) Then
            sum.Text = "0"
        End If
        sum_zeta = sum.Text
        If sum_zeta < 0 Then
            sum_zeta = 0
        End If
        If sum_zeta > 100 Then
            sum_zeta = 100
        End If
    End Function

    ''' <summary>
    ''' Duct length in metres, defaulting to 0 and clamped to 0..1000.
    ''' </summary>
    Private Function dlina_voz() As Decimal
        If Not IsNumeric(L.Text) Then
            L.Text = "0"
        End If
        dlina_voz = L.Text
        If dlina_voz < 0 Then
            dlina_voz = 0
        End If
        If dlina_voz > 1000 Then
            dlina_voz = 1000
        End If
    End Function

    ''' <summary>
    ''' Loss per metre: a friction factor of the form 0.11·(k/d + 68/Re)^0.25, divided by the
    ''' diameter in metres, times the dynamic pressure from udel_mest. Viscosity is divided by 10^6
    ''' here, so vyazkost is taken in millionths of m²/s.
    ''' </summary>
    Private Function udel_tren(ByVal mode As Byte) As Decimal
        '0,11×[(k_ш ⁄ d_эkв)+(68 / (0,0354×Re÷(d_экв/10×λ)))]^(1/4)/(d_экв/1000)×p_уд
        udel_tren = 0.11 * ((get_koef_sher() / get_diam_eq(mode)) + (68 / (0.0354 * g_rasch() / ((get_diam_eq(mode) / 10) * (vyaz_rasch() / (1000 * 1000)))))) ^ 0.25 / (get_diam_eq(mode) / 1000) * udel_mest(mode)
        ' Scales by the roughness correction from koef_n, which is 1 for roughness up to 0.1.
        udel_tren = udel_tren * get_koef_sher_n(mode)
    End Function

    ''' <summary>
    ''' Dynamic pressure ρv²/2 in Pa; ρ = 1.204 and v = 4 m/s give 9.632.
    ''' </summary>
    Private Function udel_mest(ByVal mode As Byte) As Decimal
        Return plot_rasch() * (get_standart_v(mode) ^ 2) / 2
    End Function

    ''' <summary>
    ''' Friction loss is length times loss per metre; mest_pa multiplies Σζ by the dynamic pressure,
    ''' and final_pa adds the two.
    ''' </summary>
    Private Function tren_pa(ByVal mode As Byte) As Decimal
        Return dlina_voz() * udel_tren(mode)
    End Function

    Private Function mest_pa(ByVal mode As Byte) As Decimal
        Return sum_zeta() * udel_mest(mode)
    End Function

    Private Function final_pa(ByVal mode As Byte) As Decimal
        Return mest_pa(mode) + tren_pa(mode)
    End Function

    Private Function vozd(ByVal mode As Byte)
        Return ComboBox1.Items(ComboBox1.Items.IndexOf(Vozd_DT.Rows(get_indexofvoz(mode)).Item("u")))
    End Function

    Friend Function GetMaxG(ByVal VVV As Decimal) As Decimal
        Return maxmax_g(VVV)
    End Function

    ''' <summary>
    ''' Overwrites g and vmax on the form. Setting vmax to maxmax_v means the automatic pick is
    ''' limited only by the largest allowed velocity; the result is the velocity rounded to 2
    ''' decimals.
    ''' </summary>
    Friend Function GetRealV(ByVal GGG As Decimal) As Decimal
        g.Text = GGG
        vmax.Text = maxmax_v
        Return Math.Round(((GGG * (1000 * 1000)) / (get_standart_s(1) * 3600)), 2)
    End Function

    ''' <summary>
    ''' Writes each clamped input back to its text box, so the form shows the values actually used.
    ''' The return is read back from final.Text, so it matches the 2-decimal figure shown.
    ''' </summary>
    Private Function press(ByVal mode As Byte) As Decimal
        g.Text = g_rasch()
        vmax.Text = v_max_rasch()
        srasch.Text = Math.Round(s_rasch(), 0)
        t.Text = t_rasch()
        p.Text = plot_rasch()
        nu.Text = vyaz_rasch()
        ' Selecting the duct here lets a later mode-2 call, such as from raschet_Click or
        ' toCAD_Click, reuse the automatic choice; in mode 2 it reselects the same item.
        ComboBox1.SelectedIndex = ComboBox1.Items.IndexOf(Vozd_DT.Rows(get_indexofvoz(mode)).Item("u"))
        ComboBox2.Text = get_koef_sher()
        s.Text = get_standart_s(mode)
        v.Text = Math.Round(get_standart_v(mode), 2)
        d.Text = get_diam_eq(mode)
        sh.Text = Math.Round(get_koef_sher_n(mode), 2)
        z.Text = Math.Round(udel_mest(mode), 2)
        ru.Text = Math.Round(udel_tren(mode), 2)
        sum.Text = sum_zeta()
        L.Text = dlina_voz()
        mes.Text = Math.Round(mest_pa(mode), 2)
        tren.Text = Math.Round(tren_pa(mode), 2)
        final.Text = Math.Round(final_pa(mode), 2)
        Return CDec(final.Text)
    End Function

    ''' <summary>
    ''' VV is in/out: maximum velocity on entry, actual velocity in the chosen duct on return.
    ''' IndexV = -1 asks for automatic selection and receives the chosen row; any other value is the
    ''' Vozd_DT row to compute with.
    ''' </summary>
    Friend Function get_pa(ByVal GG As Decimal, ByRef VV As Decimal, ByVal TT As Decimal,
                           ByRef IndexV As Short, ByVal sh As Decimal, ByVal ZZ As Decimal, ByVal LL As Decimal) As Decimal
        Select Case IndexV
            Case -1
                g.Text = GG
                vmax.Text = VV
                t.Text = TT
                ComboBox2.Text = sh
                sum.Text = ZZ
                L.Text = LL
                get_pa = press(1)
                IndexV = get_indexofvoz(1)
                VV = CDec(v.Text)
            Case Else
                g.Text = GG
                vmax.Text = VV
                t.Text = TT
                ' The row is chosen through its name, so it must be a listed duct for press(2) to
                ' reach it via iocb.
                ComboBox1.SelectedIndex = ComboBox1.Items.IndexOf(Vozd_DT.Rows(IndexV).Item("u"))
                ComboBox1.Refresh()
                ComboBox2.Text = sh
                sum.Text = ZZ
                L.Text = LL
                get_pa = press(2)
                VV = CDec(v.Text)
        End Select
    End Function

    ''' <summary>
    ''' Counts the same rows that create_vvs lists, so after create_vvs it equals
    ''' ComboBox1.Items.Count.
    ''' </summary>
    Friend Function kol_voz() As Short
        Dim start_ind, end_ind, i As Short
        kol_voz = 0
        Select Case find_tips
            Case 0
                start_ind = 0
                end_ind = Tips_DT.Rows.Count - 1
            Case 1
                start_ind = Tips_DT.Rows.Count
                end_ind = Vozd_DT.Rows.Count - 1
            Case 2
                start_ind = 0
                end_ind = Vozd_DT.Rows.Count - 1
        End Select
        For i = start_ind To end_ind
            If Vozd_DT.Rows(i).Item("u_1") = True And Vozd_DT.Rows(i).Item("u_2") = True Then
                kol_voz = kol_voz + 1
            End If
        Next
    End Function

    ''' <summary>
    ''' Largest area among listed rows, or 0 if none; maxmax_g bases the flow ceiling on it.
    ''' </summary>
    Private Function max_s() As Long
        Dim start_ind, end_ind, i As Short
        max_s = 0
        Select Case find_tips
            Case 0
                start_ind = 0
                end_ind = Tips_DT.Rows.Count - 1
            Case 1
                start_ind = Tips_DT.Rows.Count
                end_ind = Vozd_DT.Rows.Count - 1
            Case 2
                start_ind = 0
                end_ind = Vozd_DT.Rows.Count - 1
        End Select
        For i = start_ind To end_ind
            If Vozd_DT.Rows(i).Item("u_1") = True And Vozd_DT.Rows(i).Item("u_2") = True Then
                If Vozd_DT.Rows(i).Item("s") >= max_s Then max_s = Vozd_DT.Rows(i).Item("s")
            End If
        Next
    End Function

    ''' <summary>
    ''' Starts one above the last row's area and scans backwards for the smallest listed area; if
    ''' that start value survives, no row qualified and 0 is returned.
    ''' </summary>
    Private Function min_s() As Long
        Dim start_ind, end_ind, i As Short
        Select Case find_tips
            Case 0
                start_ind = 0
                end_ind = Tips_DT.Rows.Count - 1
            Case 1
                start_ind = Tips_DT.Rows.Count
                end_ind = Vozd_DT.Rows.Count - 1
            Case 2
                start_ind = 0
                end_ind = Vozd_DT.Rows.Count - 1
        End Select
        min_s = Vozd_DT.Rows(end_ind).Item("s") + 1
        For i = end_ind To start_ind Step -1
            If Vozd_DT.Rows(i).Item("u_1") = True And Vozd_DT.Rows(i).Item("u_2") = True Then
                If Vozd_DT.Rows(i).Item("s") <= min_s Then min_s = Vozd_DT.Rows(i).Item("s")
            End If
        Next
        If min_s = Vozd_DT.Rows(end_ind).Item("s") + 1 Then min_s = 0
    End Function

    ''' <summary>
    ''' Density 353/(273.15 + t), rounded to 3 decimals; at 20 °C this gives 1.204.
    ''' </summary>
    Private Function plotnost(ByVal t As Decimal) As Decimal 'кг/м3
        plotnost = 353 / (273.15 + t)
        plotnost = Math.Round(plotnost, 3)
    End Function

    ''' <summary>
    ''' At 20 °C this gives about 15.03, which udel_tren uses as 10^-6 m²/s.
    ''' </summary>
    Private Function vyazkost(ByVal t As Decimal) As Decimal 'm2/c
        vyazkost = 17.12 * (384 / (t + 273 + 111)) * (((t + 273) / 273) ^ 1.5) / plotnost(t)
        vyazkost = Math.Round(vyazkost, 3)
    End Function

    ''' <summary>
    ''' Flow in m³/h that the largest duct carries at velocity mv: mm² × 10^-6 × m/s × 3600 =
    ''' s·mv·0.0036, truncated. 1000000 mm² at 8 m/s gives 28800.
    ''' </summary>
    Friend Function maxmax_g(ByVal mv As Decimal) As Decimal
        Return Fix(mv * max_s() * 0.0036)
    End Function

    ''' <summary>
    ''' Column 0 of tbn holds velocities and columns 1 to 4 hold values for roughness bands. The
    ''' result is interpolated along velocity in two columns, then between them by roughness.
    ''' </summary>
    Private Function koef_n(ByVal skor As Decimal, ByVal sheroh As Decimal) As Decimal

        Dim P1, P2, SH_1, SH_12 As Short
        Dim SH_2, SH_23 As Decimal
        Dim PP1, PP2, PP3, TS3, TS34, TSK_, VP1, VP2, VP3, VS3, VS34, VSK_, SH_3, TS1, VS1, TSK As Decimal
        Dim P1_ As Short
        skor = Math.Round(skor, 2)

        ' Each band names two tbn columns (SH_1, SH_12) and the roughness they stand for (SH_2,
        ' SH_23). The band 1.5..4 uses columns 2 and 3; above 10, up to get_koef_sher's limit of
        ' 15, the last band extrapolates.
        If sheroh <= 0.1 Then
            koef_n = 1
            Exit Function
        ElseIf sheroh >= 0.1 And sheroh < 1 Then
            SH_1 = 1
            SH_12 = 1
            SH_2 = 0.1
            SH_23 = 1
        ElseIf sheroh >= 1 And sheroh < 1.5 Then
            SH_1 = 1
            SH_12 = 2
            SH_2 = 1
            SH_23 = 1.5
        ElseIf sheroh >= 1.5 And sheroh < 4 Then
            SH_1 = 2
            SH_12 = 3
            SH_2 = 1.5
            SH_23 = 4
        ElseIf sheroh >= 4 Then
            SH_1 = 3
            SH_12 = 4
            SH_2 = 4
            SH_23 = 10
        End If

        ' Scans rows 58 down to 0 for the highest row whose velocity is ≤ skor, so P1 and P2
        ' bracket it. Below 0.2 or above 15 the first or last pair is used and IntY3 extrapolates.
        If 0.2 <= skor And skor <= 15 Then
            For P1_ = 58 To 0 Step -1
                If skor >= tbn(P1_, 0) Then
                    P1 = P1_
                    P2 = P1_ + 1
                    Exit For
                End If
            Next

        ElseIf skor < 0.2 Then
            P1 = 0
            P2 = 1

        ElseIf skor > 15 Then
            P1 = 58 '59 - 1
            P2 = 59
        End If
        PP1 = tbn(P1, 0)
        PP2 = tbn(P2, 0)
        PP3 = skor
        TS3 = tbn(P1, SH_1)
        TS34 = tbn(P2, SH_1)
        ' Both columns are 1 only in the 0.1..1 band, where roughness 0.1 means factor 1.
        ' Roughness 0.55 lies halfway and gives (1 + column-1 value) / 2.
        If SH_1 = SH_12 Then
            TS3 = 1
            TS34 = 1
        End If
        TSK_ = IntY3(TS3, TS34, PP1, PP2, PP3)

        VP1 = tbn(P1, 0)
        VP2 = tbn(P2, 0)
        VP3 = skor
        VS3 = tbn(P1, SH_12)
        VS34 = tbn(P2, SH_12)
        VSK_ = IntY3(VS3, VS34, VP1, VP2, VP3)
        SH_3 = sheroh
        TS1 = TSK_ 'всего таких раз 3, как в Excel: 1 раз по шероховатости и два по скорости
        VS1 = VSK_
        TSK = IntY3(TS1, VS1, SH_2, SH_23, SH_3)
        koef_n = TSK
    End Function

    ''' <summary>
    ''' Line through (X1, Y1) and (X2, Y2) evaluated at X3, rounded to 3 decimals; (2, 1) and (3,
    ''' 1.2) at 2.5 give 1.1. X1 must differ from X2, otherwise Decimal division by zero throws.
    ''' </summary>
    Private Function IntY3(ByVal Y1 As Decimal, ByVal Y2 As Decimal, ByVal X1 As Decimal, ByVal X2 As Decimal, ByVal X3 As Decimal) As Decimal
        IntY3 = ((Y2 - Y1) / (X2 - X1)) * (X3 - X1) + Y1
        IntY3 = Math.Round(IntY3, 3)
    End Function

    Private Sub podbor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles podbor.Click
        press(1)
    End Sub

    ''' <summary>
    ''' Uses the duct in ComboBox1 when it has text, otherwise selects automatically.
    ''' </summary>
    Private Sub raschet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles raschet.Click
        If ComboBox1.Text <> "" Then
            press(2)
        Else
            press(1)
        End If
    End Sub

    ''' <summary>
    ''' Rows within the first Tips_DT.Rows.Count get "%%c" plus the d column, other rows their name;
    ''' both add the flow and velocity shown. Any exception, such as with no selected item, yields
    ''' the fallback text before it goes to the clipboard.
    ''' </summary>
    Private Sub toCAD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toCAD.Click
        Dim str As String
        Dim ii As Short
        Try
            ii = iocb(ComboBox1.SelectedIndex)
            Select Case ii
                Case 0 To Tips_DT.Rows.Count - 1
                    str = "%%c" & Vozd_DT.Rows(ii).Item("d") & Chr(13) & Chr(10) & "L-" & g.Text & " (v=" & v.Text & "м/с)"
                Case Tips_DT.Rows.Count To Vozd_DT.Rows.Count - 1
                    str = Vozd_DT.Rows(ii).Item("u") & Chr(13) & Chr(10) & "L-" & g.Text & " (v=" & v.Text & "м/с)"
                Case Else
            End Select
        Catch ex As Exception
            str = "Данные отсутствуют"
        End Try
        Clipboard.SetDataObject(str)
        msgblack("В буфер обмена записана строка следующего содержания:" & Chr(13) & Chr(10) & str & Chr(13) & Chr(10) & "теперь данные можно вставить в AutoCAD [Command:PASTECLIP]")
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Clears side A's fields and selection, then the shared results that depend on both sides.
    ''' </summary>
    Private Sub clear_dk_A()
        srasch_dk_a.Text = ""
        s_dk_a.Text = ""
        v_dk_a.Text = ""
        z_dk_k.Text = ""
        ComboBox3.SelectedIndex = -1
        clear_dk_DK()
    End Sub

    Private Sub clear_dk_B()
        srasch_dk_b.Text = ""
        s_dk_b.Text = ""
        v_dk_b.Text = ""
        z_dk_d.Text = ""
        ComboBox4.SelectedIndex = -1
        clear_dk_DK()
    End Sub

    Private Sub clear_dk_DK()
        kms_dk_k.Text = ""
        kms_dk_d.Text = ""
        mes_dk_k.Text = ""
        mes_dk_d.Text = ""
    End Sub

    ''' <summary>
    ''' A new selection for side A makes the shared results stale, so they are cleared after it.
    ''' </summary>
    Private Sub podbor_dk_a_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles podbor_dk_a.Click
        podbor_A()
        clear_dk_DK()
    End Sub

    Private Sub podbor_dk_b_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles podbor_dk_b.Click
        podbor_B()
        clear_dk_DK()
    End Sub

End Class
