''' <summary>Branch junctions (B8 ... B23 on panel bet_8).</summary>
Public Class JunctionTests

    ''' <summary>
    ''' Opens scheme B&lt;scheme&gt; and types temperature 20 and top speed 5; the caller owns the
    ''' returned Prog and must dispose it.
    ''' </summary>
    Private Shared Function Junction(ByVal scheme As Integer) As Prog
        Dim p As New Prog()
        p.Click("m_k_2") : p.Click("B" & scheme)
        p.Type("X_t", "20", "X_vmax", "5")
        Return p
    End Function

    ''' <summary>
    ''' Takes section letters and flows in pairs, types each flow into X_G_&lt;letter&gt; and
    ''' presses that section's pick button.
    ''' </summary>
    Private Shared Sub Pick(ByVal p As Prog, ByVal ParamArray flows As String())
        For i = 0 To flows.Length - 1 Step 2
            p.Type("X_G_" & flows(i), flows(i + 1))
            p.Click("X_podb_" & flows(i))
        Next
    End Sub

    ''' <summary>
    ''' Reads whether the six calculation buttons are enabled: supply (N) and exhaust (V) for the
    ''' branches AB, AC and AD.
    ''' </summary>
    Private Shared Function Enabled(ByVal p As Prog) As Boolean()
        Return {"N_AB", "N_AC", "N_AD", "V_AB", "V_AC", "V_AD"}.Select(Function(n) p.Ctl("X_ras_" & n).Enabled).ToArray()
    End Function

    <Fact>
    Public Sub Junction_FromTypedFlowsToCoefficientsAndLosses()
        Using p = Junction(9)
            Assert.True(p.Shown("bet_8"))
            Assert.Contains("Модуль расчета ответвлений", p.Text("OUTTEXT8"))
            ' At 5 m/s, 1200 m³/h needs 66667 mm², met by Ø 315 (77931), and 600 needs 33333, met
            ' by Ø 224 (39408).
            Pick(p, "A", "1800", "B", "1200", "C", "600")
            Assert.Equal("   Ø 400", p.Text("X_Combo_A"))
            Assert.Equal("   Ø 315", p.Text("X_Combo_B"))
            Assert.Equal("   Ø 224", p.Text("X_Combo_C"))
            ' Each dynamic pressure follows that section's real speed: B at 0,3333 / 0,077931 =
            ' 4,28 m/s gives 11,01.
            Assert.Equal({"9,53", "11,01", "10,77"}, {p.Text("X_din_A"), p.Text("X_din_B"), p.Text("X_din_C")})
            Assert.False(Enabled(p).Any(Function(b) b))
            ' The buttons stay off until Podgot8 has checked the data.
            p.Click("Podgot8")
            Dim out = p.Text("OUTTEXT8")
            ' Fп = 77931 / 125664 = 0,62, Fо(c) = 39408 / 125664 = 0,31 and Lо(c) = 600 / 1800 =
            ' 0,33; scheme 9 has no section D.
            Assert.Contains("Fп = 0,62", out)
            Assert.Contains("Fо(c) = 0,31", out)
            Assert.Contains("Lо(c) = 0,33", out)
            Assert.DoesNotContain("Fо(d)", out)
            Assert.EndsWith("КНОПКИ РАСЧЕТА АКТИВИРОВАНЫ >>>", out)
            Assert.True(Enabled(p).All(Function(b) b))
            p.Click("X_ras_N_AB") : p.Click("X_ras_N_AC") : p.Click("X_ras_V_AB") : p.Click("X_ras_V_AC")
            ' Supply losses use A's dynamic pressure, exhaust losses the outlet's own.
            Assert.Equal({"0,27", "2,6"}, {p.Text("X_kms_N_AB"), p.Text("X_mes_N_AB")})
            ' 0,27 × 9,53 = 2,6 and 0,9 × 9,53 = 8,6 use A, while 0,49 × 11,01 = 5,4 and 1,35 ×
            ' 10,77 = 14,5 use B and C.
            Assert.Equal({"0,9", "8,6"}, {p.Text("X_kms_N_AC"), p.Text("X_mes_N_AC")})
            Assert.Equal({"0,49", "5,4"}, {p.Text("X_kms_V_AB"), p.Text("X_mes_V_AB")})
            Assert.Equal({"1,35", "14,5"}, {p.Text("X_kms_V_AC"), p.Text("X_mes_V_AC")})
            ' A new flow makes the results stale.
            p.Type("X_G_C", "500")
            Assert.Equal("", p.Text("X_kms_N_AB"))
            Assert.False(Enabled(p).Any(Function(b) b))
        End Using
    End Sub

    <Fact>
    Public Sub Check_RefusesWrongFlowsAndMissingSections()
        Using p = Junction(9)
            ' B and C add up to 1700, not A's 1800, so the check fails on the flows.
            Pick(p, "A", "1800", "B", "1200", "C", "500")
            p.Click("Podgot8")
            Assert.StartsWith("*** ОШИБКА ***" & vbCrLf & "К расчету представлены неверные данные!", p.Text("OUTTEXT8"))
            Assert.EndsWith("Проверьте расходы воздуха!", p.Text("OUTTEXT8"))
            Assert.False(Enabled(p).Any(Function(b) b))
        End Using
        Using p = Junction(9)
            ' The flows are typed but nothing is picked, so the sections are missing and the
            ' message does not blame the flows.
            p.Type("X_G_A", "1800", "X_G_B", "1200", "X_G_C", "600")
            p.Click("Podgot8")
            Assert.Contains("К расчету представлены неверные данные!", p.Text("OUTTEXT8"))
            Assert.DoesNotContain("Проверьте расходы", p.Text("OUTTEXT8"))
            Assert.False(Enabled(p).Any(Function(b) b))
            ' A flow that is not a number counts as 0.
            p.Type("X_G_A", "18a")
            p.Click("Podgot8")
            Assert.EndsWith("Проверьте расходы воздуха!", p.Text("OUTTEXT8"))
        End Using
    End Sub

    <Fact>
    Public Sub Check_NamesTheSectionToEnlargeOrReduce()
        Using p = Junction(11)
            Pick(p, "A", "1800", "B", "1000", "C", "400", "D", "400")
            ' Forcing B and D to Ø 100 and C to Ø 400 draws a note for each section; D's Fо(d) is
            ' 7854 / 125664 = 0,06.
            p.C(Of ComboBox)("X_Combo_B").SelectedItem = "   Ø 100"
            p.C(Of ComboBox)("X_Combo_C").SelectedItem = "   Ø 400"
            p.C(Of ComboBox)("X_Combo_D").SelectedItem = "   Ø 100"
            p.Click("Podgot8")
            Dim out = p.Text("OUTTEXT8")
            Assert.Contains("/Требуется увеличить сечение протока [B]/", out)
            Assert.Contains("/Требуется уменьшить сечение ответвления [C]/", out)
            Assert.Contains("Fо(d) = 0,06", out)
            Assert.Contains("/Требуется увеличить сечение ответвления [D]/", out)
            Assert.False(Enabled(p).Any(Function(b) b))
        End Using
    End Sub

    <Fact>
    Public Sub Check_WarnsOnUnequalHeightsOfRectangularSchemes()
        Using p = Junction(17)
            Pick(p, "A", "1800", "B", "1200", "C", "600")
            ' In rectangular schemes, B and C are picked with A's first side, the height.
            Dim a = p.Text("X_Combo_A").Split("x"c)(0)
            Assert.StartsWith(a, p.Text("X_Combo_B"))
            Assert.StartsWith(a, p.Text("X_Combo_C"))
            p.Click("Podgot8")
            Assert.DoesNotContain("Предупреждение", p.Text("OUTTEXT8"))
            ' A 100 height for C raises the warning, but the calculation text still follows it.
            p.C(Of ComboBox)("X_Combo_C").SelectedItem = "100 x 400"
            p.Click("Podgot8")
            Assert.StartsWith("*** Предупреждение ***" & vbCrLf & "Высота всех участков должна быть одинаковой!", p.Text("OUTTEXT8"))
            Assert.Contains("Расчет ответвления по ВСН 353-86", p.Text("OUTTEXT8"))
            ' A side over 255 is kept; where no duct of that side carries the flow, the first that
            ' fits is taken.
            Pick(p, "A", "6000", "B", "30000")
            Assert.Equal("355 x 1000", p.Text("X_Combo_A"))
            Assert.Equal("1000 x 1000", p.Text("X_Combo_B"))
        End Using
    End Sub

    <Fact>
    Public Sub Layouts_AndTheTieOfAAndB()
        Using p = Junction(9)
            ' Scheme 9 shows section B and hides D; scheme 10 swaps them.
            Assert.True(p.Shown("X_BBB") And p.Shown("X_G_B") And p.Shown("X_ras_N_AB"))
            Assert.False(p.Shown("X_DDD") Or p.Shown("X_G_D") Or p.Shown("X_ras_N_AD"))
            p.Click("B10")
            Assert.False(p.Shown("X_BBB") Or p.Shown("X_G_B") Or p.Shown("X_ras_V_AB"))
            Assert.True(p.Shown("X_DDD") And p.Shown("X_G_D") And p.Shown("X_ras_V_AD"))
            p.Type("X_t", "20", "X_vmax", "5")
            Pick(p, "A", "1800", "C", "600", "D", "1200")
            p.Click("Podgot8")
            ' With B hidden, its section is taken as A's, so Fп is 1.
            Assert.Contains("Fп = 1" & vbCrLf, p.Text("OUTTEXT8"))
            Assert.True(Enabled(p).All(Function(b) b))
            ' Scheme 11 shows both B and D and sets the scheme picture to image 11.
            p.Click("B11")
            Assert.True({"X_BBB", "X_DDD", "X_G_B", "X_G_D", "X_ras_N_AB", "X_ras_N_AD"}.All(Function(n) p.Shown(n)))
            Assert.Equal(11, p.C(Of Label)("XXX_N").ImageIndex)
            ' In schemes 8, 12, 16 and 20, B copies A's pick and area without a flow of its own;
            ' in scheme 9 it stays empty.
            For Each scheme In {8, 12, 16, 20}
                p.Click("B" & scheme)
                p.Type("X_t", "20", "X_vmax", "5")
                Pick(p, "A", "1800")
                Assert.Equal(p.Text("X_Combo_A"), p.Text("X_Combo_B"))
                Assert.Equal(p.Text("X_s_A"), p.Text("X_s_B"))
            Next
            p.Click("B9")
            Pick(p, "A", "1800")
            Assert.Equal("", p.Text("X_Combo_B"))
        End Using
    End Sub
End Class
