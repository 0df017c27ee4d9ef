' Keeps two lists on the form in step with two DataTables, and evaluates a set of numeric
' formulas. Checking sizes in tiporazmer writes the Исп column of Tips_DT. For each Vozd_DT row
' with u_1 set, the u_2 column decides whether it shows in List_isp or List_neisp, and io_isp and
' io_neisp map list positions back to rows. The two checkboxes are packed into kr_pr, which save_1
' and load_1 pass together with vv_delitel through Me("vvv"). Several handlers end with
' Sozdanie_perechnya_rezreshennih and then Zapolnenie_li_box_rezreshennih, which saves again; the
' B buttons set find_tips before create_vvs, or pass their number to vibor_formul.
Partial Public Class VentCalc12
    Inherits System.Windows.Forms.Form

    Private Sub Zapolnenie_ch_li_box_tiporazmerov() 'добавление перечня типоразмеров с помощью коллекции списка флажков
        tiporazmer.BeginUpdate()
        tiporazmer.Items.Clear()
        ' Items are added in row order, so item i of tiporazmer is row i of Tips_DT, which
        ' varTIP_to_clb depends on. The Исп value of each row sets the item's initial check mark.
        For i As Short = 0 To (Tips_DT.Rows.Count - 1)
            tiporazmer.Items.Add(Tips_DT.Rows(i)("Тип"), Tips_DT.Rows(i)("Исп"))
        Next i
        tiporazmer.EndUpdate()
    End Sub
    Private Sub Zapolnenie_li_box_rezreshennih() 'сортировка неиспользуемых значений в списках
        ' Both maps are rebuilt on every fill. Position k of List_neisp shows row io_neisp(k), and
        ' position k of List_isp shows row io_isp(k). Sizing each to the row count is enough
        ' because a row lands in at most one list.
        ReDim io_neisp((Vozd_DT.Rows.Count - 1)), io_isp((Vozd_DT.Rows.Count - 1))
        List_neisp.BeginUpdate()
        List_neisp.Items.Clear()
        List_isp.BeginUpdate()
        List_isp.Items.Clear()
        ' Rows with u_1 not True are left out of both lists, so they can't be moved with the
        ' buttons below.
        For i As Short = 0 To (Vozd_DT.Rows.Count - 1)
            Select Case Vozd_DT.Rows(i)("u_1")
                Case True
                    Select Case Vozd_DT.Rows(i)("u_2")
                        Case True
                            List_isp.Items.Add(Vozd_DT.Rows(i)("u"))
                            io_isp(List_isp.Items.Count - 1) = i
                        Case False
                            List_neisp.Items.Add(Vozd_DT.Rows(i)("u"))
                            io_neisp(List_neisp.Items.Count - 1) = i
                    End Select
            End Select
        Next
        List_neisp.EndUpdate()
        List_isp.EndUpdate()
        ' Every rebuild stores kr_pr and vv_delitel, so each handler that refills the lists also
        ' persists the current checkbox state.
        save_1()
    End Sub
    Private Sub Starting()
        ' The checklist has to be filled first, because load_1 calls varTIP_to_clb, which sets
        ' check states by row index.
        Zapolnenie_ch_li_box_tiporazmerov()
        Try
            load_1()
        Catch ex As Exception
            Check_krug.Checked = True
            Check_pram.Checked = True
            save_1()
            load_1()
            hideall()
            alef_info.Show()
        End Try
    End Sub
    Private Sub clb_to_varTIP() 'заносим выбраный перечень в табличку расчетную
        ' Every flag is cleared first so that sizes the user unchecked end up False; afterwards
        ' only the checked items are set back to True.
        For i As Short = 0 To (Tips_DT.Rows.Count - 1)
            Tips_DT.Rows(i)("Исп") = False
        Next i
        Dim indx
        For Each indx In tiporazmer.CheckedIndices
            ' Rows.Find looks up the item text as Tips_DT's primary key, which ties each checked
            ' item to its row. add_nest relies on the same key.
            Tips_DT.Rows.Find(tiporazmer.Items(indx))("Исп") = True
        Next
    End Sub
    Private Sub varTIP_to_clb()
        For i As Short = 0 To (Tips_DT.Rows.Count - 1)
            ' Relies on row i matching item i, as set up by Zapolnenie_ch_li_box_tiporazmerov. The
            ' checklist must therefore have at least as many items as the table has rows.
            Select Case Tips_DT.Rows(i)("Исп")
                Case True
                    tiporazmer.SetItemCheckState(i, CheckState.Checked)
                Case False
                    tiporazmer.SetItemCheckState(i, CheckState.Unchecked)
            End Select
        Next
    End Sub
    Private Sub save_1()
        Dim SL As New Collections.SortedList
        ' kr_pr packs the two checkboxes as krug counting 1 and pram counting 2. For example, krug
        ' checked and pram unchecked gives 1, and both checked gives 3.
        If Check_krug.Checked = True And Check_pram.Checked = False Then kr_pr = 1
        If Check_krug.Checked = False And Check_pram.Checked = True Then kr_pr = 2
        If Check_krug.Checked = True And Check_pram.Checked = True Then kr_pr = 3
        If Check_krug.Checked = False And Check_pram.Checked = False Then kr_pr = 0
        ' save_1 builds a new SortedList on every call and never changes one it has already
        ' stored.
        SL.Add("kr_pr", kr_pr)
        SL.Add("vv_delitel", vv_delitel)
        Me("vvv") = SL
        SL = Nothing
    End Sub
    Private Sub load_1()
        Dim SL As New Collections.SortedList
        SL = Me("vvv")

        varTIP_to_clb()

        ' Setting Checked below raises the CheckedChanged handlers when a value actually changes.
        ' Each handler recomputes kr_pr and rebuilds the lists, so after case 3, for example,
        ' kr_pr ends at 3 again.
        kr_pr = SL("kr_pr")
        Select Case kr_pr
            Case 0
                Check_krug.Checked = False
                Check_pram.Checked = False
            Case 1
                Check_krug.Checked = True
                Check_pram.Checked = False
            Case 2
                Check_krug.Checked = False
                Check_pram.Checked = True
            Case 3
                Check_krug.Checked = True
                Check_pram.Checked = True
        End Select

        ' vv_delitel is read from the local SL, which was fetched before the handlers' save_1
        ' calls replaced "vvv".
        vv_delitel = SL("vv_delitel")
        Sozdanie_perechnya_rezreshennih()

        SL = Nothing
        Zapolnenie_li_box_rezreshennih()
    End Sub

    Private Sub Check_krug_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check_krug.CheckedChanged
        ' Same mapping as save_1. It runs while the other box may still hold its old value; for
        ' example, during load_1 case 3 this gives 1 before Check_pram is set.
        If Check_krug.Checked = True And Check_pram.Checked = False Then kr_pr = 1
        If Check_krug.Checked = False And Check_pram.Checked = True Then kr_pr = 2
        If Check_krug.Checked = True And Check_pram.Checked = True Then kr_pr = 3
        If Check_krug.Checked = False And Check_pram.Checked = False Then kr_pr = 0
        Sozdanie_perechnya_rezreshennih()
        Zapolnenie_li_box_rezreshennih()
    End Sub

    Private Sub Check_pram_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check_pram.CheckedChanged
        If Check_krug.Checked = True And Check_pram.Checked = False Then kr_pr = 1
        If Check_krug.Checked = False And Check_pram.Checked = True Then kr_pr = 2
        If Check_krug.Checked = True And Check_pram.Checked = True Then kr_pr = 3
        If Check_krug.Checked = False And Check_pram.Checked = False Then kr_pr = 0
        Sozdanie_perechnya_rezreshennih()
        Zapolnenie_li_box_rezreshennih()
    End Sub

    Private Sub sel_isp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sel_isp.Click
        ' Indices refer to List_neisp as last filled. The refill comes after the loop, so io_neisp
        ' still matches while the rows are changed.
        For Each indx In List_neisp.SelectedIndices
            Vozd_DT.Rows(io_neisp(indx))("u_2") = True
        Next indx
        Zapolnenie_li_box_rezreshennih()
    End Sub

    Private Sub sel_neisp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sel_neisp.Click
        ' Mirror of sel_isp_Click: the selected rows of List_isp are reached through io_isp and
        ' moved back by clearing u_2.
        For Each indx In List_isp.SelectedIndices
            Vozd_DT.Rows(io_isp(indx))("u_2") = False
        Next indx
        Zapolnenie_li_box_rezreshennih()
    End Sub

    Private Sub all_isp_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles all_isp.Click
        ' io_neisp has an entry for every List_neisp position, written by the last rebuild.
        For Z As Short = 0 To (List_neisp.Items.Count - 1)
            Vozd_DT.Rows(io_neisp(Z))("u_2") = True
        Next Z
        Zapolnenie_li_box_rezreshennih()
    End Sub

    Private Sub all_neisp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles all_neisp.Click
        ' Every row currently listed as used is marked unused; the rebuild then moves them all
        ' into List_neisp.
        For Z As Short = 0 To (List_isp.Items.Count - 1)
            Vozd_DT.Rows(io_isp(Z))("u_2") = False
        Next Z
        Zapolnenie_li_box_rezreshennih()
    End Sub

    Private Sub tiporazmer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tiporazmer.SelectedIndexChanged
        ' The checks are copied into Tips_DT before the rebuild, so
        ' Sozdanie_perechnya_rezreshennih sees the current selection.
        clb_to_varTIP()
        Sozdanie_perechnya_rezreshennih()
        Zapolnenie_li_box_rezreshennih()
    End Sub

    Private Sub add_nest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles add_nest.Click
        ' Text that is not a number, empty text too, is ignored. Sizes from 50 to 2000 inclusive
        ' are accepted.
        If Not IsNumeric(nestandart.Text) Then Exit Sub
        If CDbl(nestandart.Text) < 50 Then Exit Sub
        If CDbl(nestandart.Text) > 2000 Then Exit Sub
        ' A size that already exists by key is ignored, so adding the same text twice changes
        ' nothing.
        If (Tips_DT.Rows.Find(nestandart.Text)) Is Nothing Then
            Dim NEWDR As DataRow = Tips_DT.NewRow
            ' The new size starts checked, so it is used right away.
            NEWDR("Исп") = True
            NEWDR("Тип") = nestandart.Text
            Tips_DT.Rows.Add(NEWDR)
            Tips_DT.AcceptChanges()
            ' Only sizes under 630 raise vv_delitel. For example, 500 adds 1, while 630 and 800
            ' leave it unchanged.
            If (CDbl(nestandart.Text) < 630) Then vv_delitel += 1
            DefoultVozd()
            ' The checklist is refilled from Tips_DT so that the new size appears with its check
            ' mark before the lists are rebuilt.
            Zapolnenie_ch_li_box_tiporazmerov()
            Sozdanie_perechnya_rezreshennih()
            Zapolnenie_li_box_rezreshennih()
        End If
    End Sub

    Private Sub hide_bet()
        bet_01.Hide()
        bet_23.Hide()
        bet_46.Hide()
        bet_57.Hide()
        bet_8.Hide()
        ' find_tips = 2 is the state in which LV_Click does nothing, so the LV toggle is off while
        ' no panel is shown.
        find_tips = 2
    End Sub
    Private Sub hide_bets_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hide_bets.Click
        hide_bet()
    End Sub

    Private Sub LV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.Click
        ' Cases 0 and 1 swap with each other, and the LV image follows find_tips; case 2 is left
        ' without action.
        Select Case find_tips
            Case 0
                find_tips = 1
                create_vvs()
                LV.ImageIndex = 1
            Case 1
                find_tips = 0
                create_vvs()
                LV.ImageIndex = 0
            Case 2
        End Select
    End Sub

    ''' <summary>
    ''' B0 and B1 share the bet_01 panel and differ only in find_tips and the LV image.
    ''' </summary>
    Private Sub B0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B0.Click
        hide_bet()
        bet_01.BringToFront()
        bet_01.Show()
        LV.ImageIndex = 0
        find_tips = 0
        create_vvs()
    End Sub

    Private Sub B1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B1.Click
        hide_bet()
        bet_01.BringToFront()
        bet_01.Show()
        LV.ImageIndex = 1
        find_tips = 1
        create_vvs()
    End Sub

    ''' <summary>
    ''' B2 and B3 share bet_23 and set the LPK and LPD images to match their number.
    ''' </summary>
    Private Sub B2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B2.Click
        hide_bet()
        bet_23.BringToFront()
        bet_23.Show()
        LPK.ImageIndex = 2
        LPD.ImageIndex = 2
        find_tips = 0
        create_vvs()
    End Sub

    Private Sub B3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B3.Click
        hide_bet()
        bet_23.BringToFront()
        bet_23.Show()
        LPK.ImageIndex = 3
        LPD.ImageIndex = 3
        find_tips = 1
        create_vvs()
    End Sub

    Private Sub B4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B4.Click
        hide_bet()
        bet_46.BringToFront()
        bet_46.Show()
        find_tips = 0
        create_vvs()
    End Sub

    Private Sub B5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B5.Click
        hide_bet()
        bet_57.BringToFront()
        bet_57.Show()
        find_tips = 1
        create_vvs()
    End Sub
    Private Sub B6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B6.Click
        ' B6 and B7 give exactly the same result as B4 and B5.
        B4_Click(sender, e)
    End Sub
    Private Sub B7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B7.Click
        B5_Click(sender, e)
    End Sub

    Private Sub B8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B8.Click
        ' B8 through B23 each pass their own number to vibor_formul and change nothing else here.
        vibor_formul(8)
    End Sub

    Private Sub B9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B9.Click
        vibor_formul(9)
    End Sub

    Private Sub B10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B10.Click
        vibor_formul(10)
    End Sub

    Private Sub B11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B11.Click
        vibor_formul(11)
    End Sub

    Private Sub B12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B12.Click
        vibor_formul(12)
    End Sub

    Private Sub B13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B13.Click
        vibor_formul(13)
    End Sub

    Private Sub B14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B14.Click
        vibor_formul(14)
    End Sub

    Private Sub B15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B15.Click
        vibor_formul(15)
    End Sub

    Private Sub B16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B16.Click
        vibor_formul(16)
    End Sub

    Private Sub B17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B17.Click
        vibor_formul(17)
    End Sub

    Private Sub B18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B18.Click
        vibor_formul(18)
    End Sub

    Private Sub B19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B19.Click
        vibor_formul(19)
    End Sub

    Private Sub B20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B20.Click
        vibor_formul(20)
    End Sub

    Private Sub B21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B21.Click
        vibor_formul(21)
    End Sub

    Private Sub B22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B22.Click
        vibor_formul(22)
    End Sub

    Private Sub B23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B23.Click
        vibor_formul(23)
    End Sub

    Private Function uni_for(ByVal ind As Short, ByVal s_p As Long, ByVal s_o As Long, ByVal s_u As Long, ByVal g_o As Long, ByVal g_u As Long) As Double
        ' An ind outside 1 to 10 matches no case, so the function returns the default value 0. The
        ' Decimal results of for_1 to for_10 are widened to Double.
        Select Case ind
            Case 1
                uni_for = for_1(s_p, s_o, s_u, g_o, g_u)
            Case 2
                uni_for = for_2(s_p, s_o, s_u, g_o, g_u)
            Case 3
                uni_for = for_3(s_p, s_o, s_u, g_o, g_u)
            Case 4
                uni_for = for_4(s_p, s_o, s_u, g_o, g_u)
            Case 5
                uni_for = for_5(s_p, s_o, s_u, g_o, g_u)
            Case 6
                uni_for = for_6(s_p, s_o, s_u, g_o, g_u)
            Case 7
                uni_for = for_7(s_p, s_o, s_u, g_o, g_u)
            Case 8
                uni_for = for_8(s_p, s_o, s_u, g_o, g_u)
            Case 9
                uni_for = for_9(s_p, s_o, s_u, g_o, g_u)
            Case 10
                uni_for = for_10(s_p, s_o, s_u, g_o, g_u)
        End Select
    End Function
    Private Function for_1(ByVal s_p As Long, ByVal s_o As Long, ByVal s_u As Long, ByVal g_o As Long, ByVal g_u As Long) As Decimal

        ' Each ratio is rounded to two places first. With Decimal.Round's default
        ' round-half-to-even, s_p = 1 and s_u = 3 give 0.33. A zero s_u or g_u makes the Long
        ' division infinite or NaN, and CDec then throws.
        Dim F1 As Decimal = Decimal.Round(CDec(s_p / s_u), 2)
        Dim F2 As Decimal = Decimal.Round(CDec(s_o / s_u), 2)
        Dim F3 As Decimal = Decimal.Round(CDec(g_o / g_u), 2)
        Dim res As Decimal = 0
        ' The ^ operator returns Double, so the expression is evaluated in Double and converted
        ' back to Decimal for res. An F3 of 1, where g_o equals g_u, makes the Decimal division by
        ' 1 - F3 throw. An F2 of 0 does the same for 1 / (2 * F2).
        res = (1 - F1 ^ 0.5 + 0.5 * F3 + 0.05) * ((1.7 + ((1 / (2 * F2) - 1) * F3) - ((F1 + F2) * F3) ^ 0.5)) * (F1 / (1 - F3)) ^ 2
        res = Decimal.Round(res, 2)
        Return res
    End Function
    Private Function for_2(ByVal s_p As Long, ByVal s_o As Long, ByVal s_u As Long, ByVal g_o As Long, ByVal g_u As Long) As Decimal

        Dim F1 As Decimal = Decimal.Round(CDec(s_p / s_u), 2)
        Dim F2 As Decimal = Decimal.Round(CDec(s_o / s_u), 2)
        Dim F3 As Decimal = Decimal.Round(CDec(g_o / g_u), 2)
        Dim res As Decimal = 0
        ' Divides by F3 and by F2, so a g_o or s_o that rounds the ratio to 0 makes the Decimal
        ' division throw.
        res = (-0.7 - 6.05 * (1 - F1) ^ 3) * (F2 / F3) ^ 2 + (1.32 + 3.23 * (1 - F1) ^ 2) * F2 / F3 + (0.5 + 0.42 * F1) - 0.167 * F3 / F2
        res = Decimal.Round(res, 2)
        Return res
    End Function
    Private Function for_3(ByVal s_p As Long, ByVal s_o As Long, ByVal s_u As Long, ByVal g_o As Long, ByVal g_u As Long) As Decimal

        Dim F1 As Decimal = Decimal.Round(CDec(s_p / s_u), 2)
        Dim F2 As Decimal = Decimal.Round(CDec(s_o / s_u), 2)
        Dim F3 As Decimal = Decimal.Round(CDec(g_o / g_u), 2)
        Dim res As Decimal = 0
        ' F1 and 1 - F3 are both divisors, so s_p rounding to a zero ratio, or g_o equal to g_u,
        ' throws.
        res = 0.45 * (F1 / (1 - F3)) ^ 2 + (0.6 - 1.7 * F1) * F1 / (1 - F3) - (0.25 - 0.9 * F1 ^ 2) + 0.19 * (1 - F3) / F1
        res = Decimal.Round(res, 2)
        Return res

    End Function
    Private Function for_4(ByVal s_p As Long, ByVal s_o As Long, ByVal s_u As Long, ByVal g_o As Long, ByVal g_u As Long) As Decimal

        ' s_p is never used; it is accepted only so that uni_for can call all ten functions with
        ' the same arguments. The same holds for for_6, for_9 and for_10.
        Dim F2 As Decimal = Decimal.Round(CDec(s_o / s_u), 2)
        Dim F3 As Decimal = Decimal.Round(CDec(g_o / g_u), 2)
        Dim res As Decimal = 0
        ' Example: s_o = s_u = 100 gives F2 = 1, and g_o = 50 with g_u = 100 gives F3 = 0.5. The
        ' ratio is then 2, and 4 - 1.16 + 0.54 + 0.0125 = 3.3925, which rounds to 3.39.
        res = (F2 / F3) ^ 2 - 0.58 * (F2 / F3) + 0.54 + 0.025 * (F3 / F2)
        res = Decimal.Round(res, 2)
        Return res
    End Function
    Private Function for_5(ByVal s_p As Long, ByVal s_o As Long, ByVal s_u As Long, ByVal g_o As Long, ByVal g_u As Long) As Decimal

        Dim F1 As Decimal = Decimal.Round(CDec(s_p / s_u), 2)
        Dim F2 As Decimal = Decimal.Round(CDec(s_o / s_u), 2)
        Dim F3 As Decimal = Decimal.Round(CDec(g_o / g_u), 2)
        Dim res As Decimal = 0
        res = (0.2 * F3 - 0.5 * (F1 / F2) ^ (1 / 3)) * (F2 / F3) ^ 2 + 3.5 * (F1 * F2) / (F1 + F2) ^ 2
        res = Decimal.Round(res, 2)
        Return res
    End Function
    Private Function for_6(ByVal s_p As Long, ByVal s_o As Long, ByVal s_u As Long, ByVal g_o As Long, ByVal g_u As Long) As Decimal

        Dim F2 As Decimal = Decimal.Round(CDec(s_o / s_u), 2)
        Dim F3 As Decimal = Decimal.Round(CDec(g_o / g_u), 2)
        Dim res As Decimal = 0
        res = (F2 / F3) ^ 2 - 1.25 * F2 / F3 + 1.03 - 0.083 * F3 / F2
        res = Decimal.Round(res, 2)
        Return res
    End Function
    Private Function for_7(ByVal s_p As Long, ByVal s_o As Long, ByVal s_u As Long, ByVal g_o As Long, ByVal g_u As Long) As Decimal

        Dim F1 As Decimal = Decimal.Round(CDec(s_p / s_u), 2)
        Dim F2 As Decimal = Decimal.Round(CDec(s_o / s_u), 2)
        Dim F3 As Decimal = Decimal.Round(CDec(g_o / g_u), 2)
        Dim res As Decimal = 0
        ' Differs from for_1 only in the constant 1.5, where for_1 has 1.7.
        res = (1 - F1 ^ 0.5 + 0.5 * F3 + 0.05) * ((1.5 + ((1 / (2 * F2) - 1) * F3) - ((F1 + F2) * F3) ^ 0.5)) * (F1 / (1 - F3)) ^ 2
        res = Decimal.Round(res, 2)
        Return res
    End Function
    Private Function for_8(ByVal s_p As Long, ByVal s_o As Long, ByVal s_u As Long, ByVal g_o As Long, ByVal g_u As Long) As Decimal

        Dim F1 As Decimal = Decimal.Round(CDec(s_p / s_u), 2)
        Dim F2 As Decimal = Decimal.Round(CDec(s_o / s_u), 2)
        Dim F3 As Decimal = Decimal.Round(CDec(g_o / g_u), 2)
        Dim res As Decimal = 0
        ' The exponent contains 0.15 / F3, so F3 must not round to 0. F1 + F2 is raised to a power
        ' that is not a whole number, which needs a positive base for a real result.
        res = (-0.5 * (F1 / F2) + 4.1 * (F1 / F2) ^ 1.25 * F3 ^ 1.5 * (F1 + F2) ^ (-2 * (1 - 0.15 / F3 * (F1 / F2) ^ 0.5))) * (F2 / F3) ^ 2
        res = Decimal.Round(res, 2)
        Return res
    End Function
    Private Function for_9(ByVal s_p As Long, ByVal s_o As Long, ByVal s_u As Long, ByVal g_o As Long, ByVal g_u As Long) As Decimal

        Dim F2 As Decimal = Decimal.Round(CDec(s_o / s_u), 2)
        Dim F3 As Decimal = Decimal.Round(CDec(g_o / g_u), 2)
        Dim res As Decimal = 0
        ' Unlike for_4, for_6 and for_10, the last term uses the square of F3 / F2.
        res = (F2 / F3) ^ 2 - 0.42 * (F2 / F3) + 0.81 - 0.06 * (F3 / F2) ^ 2
        res = Decimal.Round(res, 2)
        Return res
    End Function
    Private Function for_10(ByVal s_p As Long, ByVal s_o As Long, ByVal s_u As Long, ByVal g_o As Long, ByVal g_u As Long) As Decimal

        Dim F2 As Decimal = Decimal.Round(CDec(s_o / s_u), 2)
        Dim F3 As Decimal = Decimal.Round(CDec(g_o / g_u), 2)
        Dim res As Decimal = 0
        res = (F2 / F3) ^ 2 - 1.24 * (F2 / F3) + 0.74 - 0.033 * (F3 / F2)
        res = Decimal.Round(res, 2)
        Return res
    End Function

    Private Function ops_90(ByVal b As Integer, ByVal h As Integer, ByVal r As Integer) As Double
        ' Integer / Integer in Visual Basic gives a Double, so b / h and 2r / b are not truncated.
        ' The result is rounded to two places through Decimal and then returned as Double.
        ops_90 = 0.25 * (b / h) ^ 0.25 * (1.07 * 2.7182818 ^ (2 / ((2 * r) / b + 1)) - 1) ^ 2
        ops_90 = Decimal.Round(CDec(ops_90), 2)
    End Function
    Private Function ops_45(ByVal b As Integer, ByVal h As Integer, ByVal r As Integer) As Double
        ' Same expression as ops_90 except for the leading factor 0.171 in place of 0.25.
        ops_45 = 0.171 * (b / h) ^ 0.25 * (1.07 * 2.7182818 ^ (2 / ((2 * r) / b + 1)) - 1) ^ 2
        ops_45 = Decimal.Round(CDec(ops_45), 2)
    End Function
    Private Function oks_90() As Double
        ' Returns a fixed value and ignores all geometry; oks_45 likewise returns 0.23.
        oks_90 = 0.35
    End Function
    Private Function oks_45() As Double
        oks_45 = 0.23
    End Function
End Class
