''' <summary>Straight duct, label for CAD, diffuser/confuser, bends, calls for other code.</summary>
Public Class DuctTests

    <Fact>
    Public Sub StraightDuct_PicksForTheFlow_ComputesAChosenOne_TogglesRoundAndRectangular()
        ' Each test builds its own Prog and disposes it with Using; m_k_2 opens the calculation
        ' menu and B0 the round straight duct, whose inputs sit on panel bet_01.
        Using p As New Prog()
            p.Click("m_k_2") : p.Click("B0")
            Assert.True(p.Shown("bet_01"))
            ' Type takes control names and texts in pairs: flow 1800, top speed 5, temperature 20,
            ' coefficient sum 1 and length 10.
            p.Type("g", "1800", "vmax", "5", "t", "20", "sum", "1", "L", "10")
            p.Click("podbor")
            ' 1800 m³/h at 5 m/s needs 100000 mm²: Ø 355 has 98980, Ø 400 has 125664.
            Assert.Equal("100000", p.Text("srasch"))
            ' Round size names carry three leading spaces, so the combo text is compared as
            ' stored, and numbers come back with a decimal comma.
            Assert.Equal("   Ø 400", p.Text("ComboBox1"))
            Assert.Equal("125664", p.Text("s"))
            ' The real speed is flow over area: 1800 / 3600 / 0,125664 m² = 3,979, shown as 3,98.
            Assert.Equal("3,98", p.Text("v"))
            Assert.Equal("400", p.Text("d"))
            ' The dynamic pressure is 1,204 × 3,979² / 2 = 9,53, with 1,204 the density plotnost
            ' gives at 20; a coefficient sum of 1 makes the local loss equal to it.
            Assert.Equal("9,53", p.Text("z"))
            Assert.Equal("9,53", p.Text("mes"))
            ' The total is the local loss plus the friction loss, compared to one decimal place
            ' because the shown parts are rounded.
            Assert.Equal(CDec(p.Text("mes")) + CDec(p.Text("tren")), CDec(p.Text("final")), 1)
            Assert.True(CDec(p.Text("tren")) > 0)
            ' A size chosen by hand is recomputed by raschet without a new pick: Ø 500 has 196350
            ' mm², and 0,5 m³/s / 0,19635 m² = 2,55 m/s.
            p.C(Of ComboBox)("ComboBox1").SelectedItem = "   Ø 500"
            p.Click("raschet")
            Assert.Equal("   Ø 500", p.Text("ComboBox1"))
            Assert.Equal("196350", p.Text("s"))
            Assert.Equal("2,55", p.Text("v"))
            ' Clicking LV switches to rectangular ducts, marked by image 1, and the next pick
            ' takes 140 x 800 = 112000 mm² at 0,5 / 0,112 = 4,46 m/s.
            Prog.Raise(p.Ctl("LV"), "OnClick", EventArgs.Empty)
            Assert.Equal(1, p.C(Of Label)("LV").ImageIndex)
            p.Click("podbor")
            Assert.Equal("140 x 800", p.Text("ComboBox1"))
            Assert.Equal("112000", p.Text("s"))
            Assert.Equal("4,46", p.Text("v"))
        End Using
    End Sub

    <Fact>
    Public Sub ToCAD_CopiesTheDuctLabel_OrSaysThereIsNone()
        Using p As New Prog()
            p.Click("m_k_2") : p.Click("B0")
            p.Click("toCAD")
            ' Before any pick, the clipboard gets the no-data text rather than an empty label.
            Assert.Equal("Данные отсутствуют", Clipboard.GetText())
            p.Type("g", "1800", "vmax", "5", "t", "20")
            p.Click("podbor")
            p.Click("toCAD")
            ' %%c is the CAD text code for the diameter sign; the second line holds the flow and
            ' the real speed.
            Dim label = "%%c400" & vbCrLf & "L-1800 (v=3,98м/с)"
            Assert.Equal(label, Clipboard.GetText())
            Assert.Contains(label, p.Text("Label5"))
            ' After B1 the same inputs pick 140 x 800, so the label starts with the two sides
            ' instead of the diameter sign.
            p.Click("B1")
            p.Type("g", "1800", "vmax", "5", "t", "20")
            p.Click("podbor")
            p.Click("toCAD")
            Assert.Equal("140 x 800" & vbCrLf & "L-1800 (v=4,46м/с)", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub Diffuser_ComputesBothSides_AndRefusesAnANotLargerThanB()
        Using p As New Prog()
            p.Click("m_k_2") : p.Click("B2")
            Assert.True(p.Shown("bet_23"))
            p.Type("g_dk", "1800", "t_dk", "20", "vmax_dk_a", "3", "vmax_dk_b", "8")
            ' Side A is picked for 3 m/s and side B for 8 m/s: 1800 m³/h needs 166667 mm² at A,
            ' met by Ø 500 (196350), and 62500 mm² at B, met by Ø 315 (77931).
            p.Click("podbor_dk_a") : p.Click("podbor_dk_b")
            Assert.Equal("   Ø 500", p.Text("ComboBox3"))
            Assert.Equal("   Ø 315", p.Text("ComboBox4"))
            p.Click("raschet_dk")
            Assert.Equal("0,41", p.Text("kms_dk_k"))
            Assert.Equal("0,11", p.Text("kms_dk_d"))
            ' Each loss is that side's coefficient times its own dynamic pressure, rounded to one
            ' place.
            Assert.Equal(Math.Round(0.41D * CDec(p.Text("z_dk_k")), 1), CDec(p.Text("mes_dk_k")))
            Assert.Equal(Math.Round(0.11D * CDec(p.Text("z_dk_d")), 1), CDec(p.Text("mes_dk_d")))
            Assert.Equal("Расчет произведен!", p.Text("Label5"))
            ' Setting A to the same Ø 315 as B breaks the size rule: the message turns red and the
            ' results on both sides are cleared.
            p.C(Of ComboBox)("ComboBox3").SelectedItem = "   Ø 315"
            p.Click("raschet_dk")
            Assert.StartsWith("ВНИМАНИЕ! Сечение участка-А должно быть больше", p.Text("Label5"))
            Assert.Equal(Color.Red, p.Ctl("Label5").ForeColor)
            Assert.Equal("", p.Text("kms_dk_k"))
            Assert.Equal("", p.Text("mes_dk_d"))
        End Using
    End Sub

    <Fact>
    Public Sub RectangularBend_SidesRadiusCoefficientsAndLosses()
        Using p As New Prog()
            p.Click("m_k_2") : p.Click("B7")
            Assert.True(p.Shown("bet_57"))
            p.Type("g_po", "1800", "vmax_po", "5", "t_po", "20")
            ' The pick is 140 x 800 at 4,46 m/s, so the dynamic pressure is 1,204 × 4,46² / 2 =
            ' 12,00.
            p.Click("podbor_op")
            Assert.Equal("140 x 800", p.Text("ComboBox5"))
            Assert.Equal("12,00", p.Text("z_po"))
            ' The larger side is B, the other H, and the radius 150 + B/2.
            Assert.Equal("800", p.Text("B_PO90"))
            Assert.Equal("140", p.Text("H_PO90"))
            ' R = 150 + 800 / 2 = 550.
            Assert.Equal("550", p.Text("R_PO90"))
            p.Click("raschet_po90") : p.Click("raschet_po45")
            Assert.Equal("0,85", p.Text("kms_po90"))
            ' 10,2 = 0,85 × 12,00; the 45-degree loss 0,58 × 12,00 = 6,96 rounds to 7 and is
            ' compared as a number.
            Assert.Equal("10,2", p.Text("mes_po90"))
            Assert.Equal("0,58", p.Text("kms_po45"))
            Assert.Equal(7D, CDec(p.Text("mes_po45")))
            ' Index 0 makes the 45-degree B side 140, so H becomes the other side, 800, and R =
            ' 150 + 140 / 2 = 220; the old coefficient is cleared rather than left stale.
            p.C(Of ComboBox)("B_PO45").SelectedIndex = 0
            Assert.Equal("800", p.Text("H_PO45"))
            Assert.Equal("220", p.Text("R_PO45"))
            Assert.Equal("", p.Text("kms_po45"))
            ' A new flow clears the chosen section and both bends.
            p.Type("g_po", "900")
            Assert.Equal("", p.Text("ComboBox5"))
            Assert.Equal("", p.Text("kms_po90"))
        End Using
    End Sub

    <Fact>
    Public Sub RoundBend_DiameterCoefficientsAndLosses()
        Using p As New Prog()
            p.Click("m_k_2") : p.Click("B6")
            Assert.True(p.Shown("bet_46"))
            p.Type("g_ko", "1800", "vmax_ko", "5", "t_ko", "20")
            p.Click("podbor_ko")
            ' The same inputs pick the same Ø 400 as the straight duct, and it is copied into both
            ' bend diameters.
            Assert.Equal("   Ø 400", p.Text("ComboBox6"))
            Assert.Equal("400", p.Text("D_ko90"))
            Assert.Equal("400", p.Text("D_ko45"))
            Assert.Equal("9,53", p.Text("z_ko"))
            p.Click("raschet_ko9045")
            Assert.Equal("0,35", p.Text("kms_ko90"))
            Assert.Equal("0,23", p.Text("kms_ko45"))
            ' 3,3 = 0,35 × 9,53 and 2,2 = 0,23 × 9,53, each rounded to one place.
            Assert.Equal("3,3", p.Text("mes_ko90"))
            Assert.Equal("2,2", p.Text("mes_ko45"))
        End Using
    End Sub

    <Fact>
    Public Sub CallsForOtherCode_GetPaGetMaxGGetRealVKolVoz()
        Using p As New Prog()
            p.Click("m_k_2") : p.Click("B0")
            ' Arguments are flow, speed, temperature, size index, roughness and two more values;
            ' -1 lets get_pa choose the size, and ByRef results are read back from this same
            ' array.
            Dim args As Object() = {1800D, 5D, 20D, CShort(-1), 0.1D, 1D, 0D}
            Dim pa = CDec(p.Calls("get_pa", args))
            ' get_pa writes back index 11 (Ø 400), replaces the top speed with the real 3,98 and
            ' returns the 9,53 dynamic pressure.
            Assert.Equal(11S, CShort(args(3)))
            Assert.Equal(3.98D, CDec(args(1)))
            Assert.Equal(9.53D, pa)
            ' Index 15 forces Ø 630 into ComboBox1: 0,5 m³/s / 0,311725 m² = 1,60 m/s.
            args = New Object() {1800D, 5D, 20D, CShort(15), 0.1D, 0D, 0D}
            p.Calls("get_pa", args)
            Assert.Equal("   Ø 630", p.Text("ComboBox1"))
            Assert.Equal(1.6D, CDec(args(1)))
            ' GetMaxG is the flow the largest size, Ø 1000, carries at that speed: 0,785398 m² × 5
            ' × 3600 = 14137.
            Assert.Equal(14137D, CDec(p.Calls("GetMaxG", 5D)))
            Assert.Equal(12.69D, CDec(p.Calls("GetRealV", 1800D)))
            Assert.Equal(20S, CShort(p.Calls("kol_voz")))
        End Using
    End Sub

    <Fact>
    Public Sub Inputs_AreClampedAndWrittenBack()
        Using p As New Prog()
            p.Click("m_k_2") : p.Click("B0")
            ' Every input is out of range or empty, and podbor writes the clamped value back into
            ' its box.
            p.Type("g", "0", "vmax", "20", "t", "80", "ComboBox2", "", "sum", "-1", "L", "5000")
            p.Click("podbor")
            Assert.Equal("1", p.Text("g"))
            Assert.Equal("15", p.Text("vmax"))
            Assert.Equal("50", p.Text("t"))
            Assert.Equal("0,1", p.Text("ComboBox2"))
            Assert.Equal("0", p.Text("sum"))
            Assert.Equal("1000", p.Text("L"))
            ' The flow limit follows the speed: at the minimum 0,01 m/s, Ø 1000 carries 0,785398 ×
            ' 0,01 × 3600 = 28 m³/h, so 999999 becomes 28.
            p.Type("g", "999999", "vmax", "0", "t", "-40")
            p.Click("podbor")
            Assert.Equal("0,01", p.Text("vmax"))
            Assert.Equal("28", p.Text("g"))
            Assert.Equal("-30", p.Text("t"))
            ' Empty text, or a lone comma, takes the default.
            p.Type("g", "", "vmax", ",", "t", ",")
            p.Click("podbor")
            Assert.Equal("1", p.Text("g"))
            Assert.Equal("15", p.Text("vmax"))
            ' Flow falls back to its minimum 1, speed to its maximum 15 and temperature to 20.
            Assert.Equal("20", p.Text("t"))
        End Using
    End Sub

    <Fact>
    Public Sub Roughness_AirAndFittingFormulas()
        Using p As New Prog()
            ' Roughness 0,1 or less leaves the friction as it is; between table rows and roughness
            ' columns the factor is interpolated.
            Assert.Equal(1D, CDec(p.Calls("koef_n", 7.3D, 0.1D)))
            ' At speed 1,1, roughness 0,55 is halfway between 0,1 (factor 1) and 1 (1,165), and
            ' the returned 1,082 is that midpoint to three places.
            Assert.Equal(1.165D, CDec(p.Calls("koef_n", 1.1D, 1D)))
            Assert.Equal(1.24D, CDec(p.Calls("koef_n", 1.1D, 1.5D)))
            Assert.Equal(1.082D, CDec(p.Calls("koef_n", 1.1D, 0.55D)))
            ' At roughness 1, 1,5, 4 and 10 the factor is one table column, and it never falls as the
            ' speed rises.
            For Each k In {1D, 1.5D, 4D, 10D}
                Dim last = 1D
                For Each speed In {0.2D, 0.4D, 0.6D, 2D, 2.2D, 2.4D, 6.6D, 6.8D, 7.2D, 8D, 8.6D, 8.8D, 9D}
                    Dim f = CDec(p.Calls("koef_n", speed, k))
                    Assert.True(f >= last, k & " at " & speed & ": " & f & " < " & last)
                    last = f
                Next
            Next
            Assert.Equal(1.204D, CDec(p.Calls("plotnost", 20D)))
            Assert.Equal(15.027D, CDec(p.Calls("vyazkost", 20D)))
            Dim expected = {0.3, 1.1, 0.32, 0.94, 0.37, 0.67, 0.26, 0.64, 1.27, 0.44}
            For i = 1 To 10
                ' uni_for picks its formula by the first argument, 1 to 10, over the same five
                ' sizes; each result must match to two decimals.
                Assert.Equal(expected(i - 1), CDbl(p.Calls("uni_for", CShort(i), 300L, 200L, 700L, 300L, 1000L)), 2)
            Next
            ' ops_90 and ops_45 take the same three sizes and give the 90- and 45-degree
            ' coefficients.
            Assert.Equal(0.91, CDbl(p.Calls("ops_90", 400, 400, 200)))
            Assert.Equal(0.62, CDbl(p.Calls("ops_45", 400, 400, 200)))
        End Using
    End Sub
End Class
