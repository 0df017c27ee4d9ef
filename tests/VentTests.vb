''' <summary>Natural ventilation (alef_ve) and heater (alef_kalor).</summary>
Public Class VentTests

    ''' <summary>
    ''' Gives each natural-ventilation test a new form (Prog deletes the settings file first), opens
    ''' the panel with m_k_3, and fills every input with valid values, so a test can change one
    ''' field and see only its effect. Decimals use a comma because Prog sets the ru-RU culture.
    ''' </summary>
    Private Shared Function Ve() As Prog
        Dim p As New Prog()
        p.Click("m_k_3")
        p.Type("G_VE", "100", "t_v", "20", "t_n", "5", "k_g", "0,1", "z_g", "1", "z_r", "0,5", "z_o", "0,5", "L_g", "5", "z_v", "1", "z_a", "1", "H_v", "10")
        Return p
    End Function

    <Fact>
    Public Sub NaturalVentilation_PickAndComputeAgainstTheDraught()
        Using p = Ve()
            Assert.True(p.Shown("alef_ve"))
            ' With no ducts chosen yet, RASVE only asks for a choice and leaves syst empty.
            p.Click("RASVE")
            Assert.EndsWith("Выберете воздуховоды из выпадающего списка !", p.Text("Label5_VE"))
            Assert.Equal("", p.Text("syst"))
            ' PUSK computes the draught and searches for ducts; the bar reaching 300 shows the
            ' search ran to its end.
            p.Click("PUSK")
            ' Gravity draught: 10 × (3463/278 − 3463/293).
            Assert.Equal("6,377", p.Text("grav"))
            Assert.Equal(300, p.C(Of ProgressBar)("ProgressBar1").Value)
            Dim picked = CDec(p.Text("syst"))
            ' The loss of the picked system must stay positive and no greater than the draught of
            ' 6,377.
            Assert.InRange(picked, 0.01D, 6.377D)
            Assert.Contains(" x ", p.Text("ComboBox1_VE"))
            Assert.Contains(" x ", p.Text("ComboBox2_VE"))
            ' Computing the picked ducts gives the same loss of the system.
            p.Click("RASVE")
            ' Recomputing from the combo boxes' picks must give the same loss and leave the
            ' draught as it was.
            Assert.Equal(picked, CDec(p.Text("syst")))
            Assert.Equal("6,377", p.Text("grav"))
            ' estest is called directly through reflection with three Decimal arguments.
            Assert.Equal(7.552D, CDec(p.Calls("estest", 10D, 40D, 20D)))
        End Using
    End Sub

    <Fact>
    Public Sub NaturalVentilation_FieldChecks()
        ' Each row holds the field, its bad text and the expected message. 11/41 and 9/501 lie
        ' just outside the allowed ranges.
        For Each bad In {
            New String() {"z_a", "", "Одно из полей не заполнено!"},
            New String() {"z_g", ",", "Одно из полей не заполнено!"},
            New String() {"t_v", "11", "Проверьте внутреннюю температуру!"},
            New String() {"t_v", "41", "Проверьте внутреннюю температуру!"},
            New String() {"H_v", "0", "Высота канала меньше 1 метра!"},
            New String() {"G_VE", "9", "Расход воздуха выше или ниже допустимого(10-500)"},
            New String() {"G_VE", "501", "Расход воздуха выше или ниже допустимого(10-500)"}}
            ' A fresh form per row keeps one bad field from carrying into the next check.
            Using p = Ve()
                p.Type(bad(0), bad(1))
                p.Click("PUSK")
                Assert.Equal("*** ОШИБКА ***" & vbCrLf & bad(2), p.Text("Label5_VE"))
                Assert.Equal("", p.Text("syst"))
                ' The bar staying at 0 shows the checks stop the run before the search starts.
                Assert.Equal(0, p.C(Of ProgressBar)("ProgressBar1").Value)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub Heater_HeatLoadWaterFlowsAndConnection()
        Using p As New Prog()
            p.Click("m_k_4")
            Assert.True(p.Shown("alef_kalor"))
            p.Type("KAL_L", "1000", "KAL_tn", "-25", "KAL_tv", "18", "KAL_tg_su", "95", "KAL_th_su", "70", "KAL_tg_ts", "150", "KAL_th_ts", "70")
            p.Click("KAL_rasch")
            ' Results are shown with one decimal, except the connection diameter.
            Assert.Equal("15,5", p.Text("KAL_Q"))
            Assert.Equal("534,0", p.Text("KAL_G_su"))
            Assert.Equal("166,9", p.Text("KAL_G_ts"))
            Assert.Equal("10", p.Text("KAL_diam"))
        End Using
    End Sub

    <Fact>
    Public Sub Heater_ClampsAreWrittenBack_BadInputGivesTheRedMessage()
        Using p As New Prog()
            p.Click("m_k_4")
            p.Type("KAL_L", "-5", "KAL_tn", "20", "KAL_tv", "10", "KAL_tg_su", "40", "KAL_th_su", "30", "KAL_tg_ts", "250", "KAL_th_ts", "300")
            p.Click("KAL_rasch")
            ' Every out-of-range input is replaced by its clamped value in its own box. The flows
            ' are then computed from these values.
            Assert.Equal({"100", "15", "16", "55", "40", "200", "193"},
                         {"KAL_L", "KAL_tn", "KAL_tv", "KAL_tg_su", "KAL_th_su", "KAL_tg_ts", "KAL_th_ts"}.Select(Function(n) p.Text(n)))
            Assert.Equal("2,1", p.Text("KAL_G_su"))
            Assert.Equal("4,4", p.Text("KAL_G_ts"))
            ' A second calculation clamps the inside temperature again, here from 60 to 50.
            p.Type("KAL_tv", "60")
            p.Click("KAL_rasch")
            Assert.Equal("50", p.Text("KAL_tv"))
            Assert.Equal("1,3", p.Text("KAL_Q"))
            p.Type("KAL_L", "abc")
            p.Click("KAL_rasch")
            Assert.Equal("Ошибка во введенных данных!", p.Text("Label5"))
            Assert.Equal(Color.Red, p.Ctl("Label5").ForeColor)
            ' Equal supply and return temperatures leave no difference to divide by.
            p.Type("KAL_L", "1000", "KAL_tg_su", "70", "KAL_th_su", "70")
            ' Prog.Raise finds the protected OnClick by walking up Label5's base types.
            Prog.Raise(p.Ctl("Label5"), "OnClick", EventArgs.Empty)
            p.Click("KAL_rasch")
            Assert.Equal("Ошибка во введенных данных!", p.Text("Label5"))
        End Using
    End Sub
End Class
