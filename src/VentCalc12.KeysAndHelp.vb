' Filters keystrokes in the form's numeric input fields and shows hover help texts. Every KeyPress
' handler forwards its event and its sender to testkey with a mode number. testkey then decides by
' character code whether to let the key through, block it, or edit the field's text itself.
' MouseEnter handlers pass a help text to msgblack and start Timer2; Timer2's Tick handler passes
' reclam to msgblack and stops the timer, so each help text gives way to reclam after one timer
' interval. Mode 1 allows whole numbers, mode 2 adds one decimal comma, and mode 4 also adds a
' sign toggled by the minus key.
Imports System.Math
Imports System.Windows.Forms
Imports System.Drawing.Printing

Partial Public Class VentCalc12
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Setting Handled to True blocks a key; leaving it False lets the control insert the
    ''' character. tbo is used late-bound, so the sender must be a control that exposes Text,
    ''' SelectionStart and SelectionLength, or the call fails at run time. A mode with no Case here,
    ''' such as 3, filters nothing.
    ''' </summary>
    Private Sub testkey(ByRef keypes As System.Windows.Forms.KeyPressEventArgs, ByVal mode As Byte, ByRef tbo As Object)
        Select Case mode
            Case 1
                ' Convert.ToInt16 turns the character into its code. 48 to 57 are the digits 0 to
                ' 9, so '7' gives 55 and passes, while '.' gives 46 and falls to Case Else.
                Select Case Convert.ToInt16(keypes.KeyChar())
                    Case 48 To 57
                    ' 8 is Backspace and 13 is Enter; empty cases leave Handled False, so these
                    ' keys pass through unchanged.
                    Case 8, 13


                    Case Else
                        keypes.Handled = True

                End Select
            Case 2
                Select Case Convert.ToInt16(keypes.KeyChar())
                    Case 48 To 57
                    Case 8, 13
                    ' 44 is the comma, used as the decimal separator. Any comma already in the
                    ' text blocks another, so "3,5" rejects a second comma while "35" accepts one.
                    Case 44
                        If tbo.Text.IndexOf(","c) > -1 Then
                            keypes.Handled = True
                        End If
                    Case Else
                        keypes.Handled = True
                End Select
            ' Mode 4 is mode 2 plus a minus sign that this code keeps at the front of the text and
            ' never adds twice.
            Case 4
                Select Case Convert.ToInt16(keypes.KeyChar())
                    Case 48 To 57
                        ' A digit typed in front of the sign goes in after it.
                        If tbo.Text.IndexOf("-"c) = 0 And tbo.SelectionStart = 0 And tbo.SelectionLength = 0 Then
                            tbo.SelectionStart = 1
                        End If
                    Case 8, 13

                    Case 44
                        If tbo.Text.IndexOf(","c) > -1 Then
                            keypes.Handled = True
                        End If
                    ' The minus key is never inserted as typed; it is marked handled and the sign
                    ' is toggled on Text instead. "12,5" becomes "-12,5", and pressing minus again
                    ' gives "12,5". Because this path only ever prepends the sign, the sign it
                    ' removes is normally the one at index 0.
                    Case 45
                        keypes.Handled = True
                        If tbo.Text.IndexOf("-"c) > -1 Then
                            tbo.Text = tbo.Text.Remove(tbo.Text.IndexOf("-"c), 1)
                        Else
                            tbo.Text = "-" & tbo.Text
                        End If
                    Case Else
                        ' Letters, the point and every other key are rejected in mode 4.
                        keypes.Handled = True
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Mode 2, used here and in most handlers below, gives an unsigned decimal with at most one
    ''' comma.
    ''' </summary>
    Private Sub G_VE_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles G_VE.KeyPress
        Call testkey(e, 2, sender)
    End Sub


    Private Sub k_g_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_g.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub k_v_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Call testkey(e, 2, sender)
    End Sub

    Private Sub z_v_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles z_v.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub z_g_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles z_g.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub H_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles H_v.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub L_VE_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles L_g.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub z_r_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles z_r.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub z_o_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles z_o.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub z_a_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles z_a.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub t_v_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_v.KeyPress
        ' Mode 4 lets this field also take a leading minus, toggled by the minus key.
        Call testkey(e, 4, sender)
    End Sub

    Private Sub t_n_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_n.KeyPress
        Call testkey(e, 4, sender)
    End Sub

    Private Sub t_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t.KeyPress
        ' The help text for t allows values from -30 upwards, so this field needs mode 4 to accept
        ' a sign.
        Call testkey(e, 4, sender)
    End Sub

    Private Sub vmax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles vmax.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    ''' <summary>
    ''' ComboBox2's help text invites typing roughness values, so its editable text gets the same
    ''' decimal filter as the text fields.
    ''' </summary>
    Private Sub ComboBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox2.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub sum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles sum.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles L.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub g_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles g.KeyPress
        Call testkey(e, 2, sender)

    End Sub

    Private Sub g_dk_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles g_dk.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub vmax_dk_a_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles vmax_dk_a.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub t_dk_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_dk.KeyPress
        ' Like the other t fields, t_dk gets mode 4 so it can take a sign.
        Call testkey(e, 4, sender)
    End Sub

    Private Sub vmax_dk_b_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles vmax_dk_b.KeyPress
        Call testkey(e, 2, sender)
    End Sub


    Private Sub g_ko_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles g_ko.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub vmax_ko_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles vmax_ko.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub t_ko_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_ko.KeyPress
        ' Mode 4 again, so t_ko accepts negative values.
        Call testkey(e, 4, sender)
    End Sub

    Private Sub g_po_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles g_po.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub vmax_po_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles vmax_po.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub t_po_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_po.KeyPress
        ' Mode 4 again, so t_po accepts negative values.
        Call testkey(e, 4, sender)
    End Sub

    Private Sub x_t_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles X_t.KeyPress
        ' Mode 4 again, so X_t accepts negative values.
        Call testkey(e, 4, sender)
    End Sub

    Private Sub x_vmax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles X_vmax.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub A_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles X_G_A.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub B_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles X_G_B.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub C_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles X_G_C.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub D_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles X_G_D.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub Kal_L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KAL_L.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub Kal_tn_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KAL_tn.KeyPress
        ' KAL_tn gets mode 4 and can take a minus sign.
        Call testkey(e, 4, sender)
    End Sub

    Private Sub Kal_tv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KAL_tv.KeyPress
        ' Unlike KAL_tn, this field gets mode 2, so the minus key is rejected here.
        Call testkey(e, 2, sender)
    End Sub

    Private Sub Kal_tg_su_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KAL_tg_su.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub Kal_th_su_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KAL_th_su.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub Kal_tg_ts_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KAL_tg_ts.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub Kal_th_ts_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KAL_th_ts.KeyPress
        Call testkey(e, 2, sender)
    End Sub

    Private Sub nestandart_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nestandart.KeyPress
        ' Mode 1 allows only digits, Backspace and Enter, so this field accepts no comma and no
        ' sign.
        Call testkey(e, 1, sender)
    End Sub

    Private Sub tiporazmer_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tiporazmer.MouseEnter
        ' Each hover help follows the same two steps: hand the text to msgblack, then start Timer2
        ' so that Timer2_Tick later puts reclam back.
        Call msgblack("Здесь Вы можете определить те типоразмеры воздуховодов, которые будут участвовать в дальнейших расчетах. СНиП 41-03-2003 допускает только эти типоразмеры (считая от 100 мм и выше)!")
        Timer2.Start()
    End Sub

    Private Sub List_neisp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles List_neisp.MouseEnter
        Call msgblack("Некоторые отдельные воздуховоды могут не участвовать в расчетах. Выделите их в правом окне и нажмите кнопку [<].")
        Timer2.Start()
    End Sub

    Private Sub List_isp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles List_isp.MouseEnter
        Call msgblack("Перечень воздуховодов участвующих в расчетах. Воздуховоды можно исключать или возвращать в перечень используя" & vbCrLf & "выделение и кнопки [<][<<][>>][>].")
        Timer2.Start()

    End Sub

    ''' <summary>
    ''' Stopping inside the first tick makes this one-shot: reclam is passed to msgblack once for
    ''' each Start, not on every interval.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Call msgblack(reclam)
        Timer2.Stop()
    End Sub

    Private Sub g_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles g.MouseEnter
        ' The maximum G is computed again on every hover by passing the result of v_max_rasch() to
        ' maxmax_g, then joined into the text with default string conversion.
        Call msgblack("Введите в это поле расход воздуха через рассчитываемый воздуховод" & vbCrLf & "ВНИМАНИЕ! Предварительным расчетом установлено, что для определенного Вами перечня воздуховодов максимальное значение соответствует G=" & maxmax_g(v_max_rasch()) & "м³/час.")
        Timer2.Start()
    End Sub

    Private Sub vmax_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles vmax.MouseEnter
        Call msgblack("Введите в это поле максимально допустимую скорость воздуха в воздуховоде. Эта величина регламентируется санитарными нормами, для жилых помещений не рекомендуется превышать 3-4 м/с, для офисных и административно-бытовых зданий 5-6 м/с, для промышленных предприятий допускается 7-12 м/с.")
        Timer2.Start()
    End Sub

    Private Sub t_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles t.MouseEnter
        ' testkey mode 4 only filters characters, so the -30 to 50 range named in this text is not
        ' enforced while typing.
        Call msgblack("Введите в это поле температуру перемещаемого воздуха, допускаются значения от -30 до 50ºС")
        Timer2.Start()
    End Sub

    Private Sub sum_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles sum.MouseEnter
        Call msgblack("Введите в это поле сумму коэффициентов местных сопротивлений участка (если они Вам известны). По умолчанию для прямого участка КМС=0")
        Timer2.Start()
    End Sub

    Private Sub ComboBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.MouseEnter
        Call msgblack("При нажатии кнопки [Подбор/расчет] в этом поле появится размер подходящего воздуховода для заданных условий, если Вы самостоятельно выберете воздуховод-[v] то для определения его характеристик" & vbCrLf & "нажмите кнопку-[Только расчет]")
        Timer2.Start()
    End Sub

    Private Sub ComboBox2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.MouseEnter
        ' The help text says values between listed roughness values are interpolated, which is why
        ' ComboBox2 takes decimal input through testkey mode 2.
        Call msgblack("Коэффициент эквивалентной шероховатости стенки воздуховода, для стальных воздуховодов 0,1 мм, для бетона 1-1,5 мм, кирпичная кладка 4 мм, штукатурка по сетке 10 мм. Вы можете вводить так-же и другие значения, в этом случае необходимые коэффициенты вычисляются интерполяцией")
        Timer2.Start()
    End Sub

    Private Sub L_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles L.MouseEnter
        Call msgblack("Длина линейного участка рассчитываемого воздуховода в метрах.")
        Timer2.Start()
    End Sub

    Private Sub LV_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.MouseEnter
        Call msgblack("Наглядное изображение рассчитываемого элемента. При нажатии кнопки мышки происходит замена круглого на прямоугольное сечение и наоборот.")
        Timer2.Start()
    End Sub

    Private Sub nestandart_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nestandart.MouseEnter
        ' Pairs with nestandart_KeyPress above, which limits this field to whole numbers.
        Call msgblack("Добавить нестандартное сечение воздуховода. Удалить нестандартное сечение из рачета можно сняв флажок в списке слева. При следующем запуске программы Vent-Calc снова будут отображаться только стандартные сечения!!!")
        Timer2.Start()
    End Sub


End Class
