Imports System.IO

''' <summary>Start, duct list, non-standard size, help and key filters, window, navigation.</summary>
Public Class FrameTests

    ''' <summary>
    ''' Copies a list box's items into strings so that xUnit's collection asserts can compare them
    ''' with size names.
    ''' </summary>
    Private Shared Function Items(ByVal box As ListBox) As List(Of String)
        Return box.Items.Cast(Of Object)().Select(Function(o) CStr(o)).ToList()
    End Function

    <Fact>
    Public Sub Start_FirstWritesSettingsAndShowsInfo_NextReadsThemBackAndShowsHome()
        Using p As New Prog()
            ' The first start writes the settings file and opens on the info panel rather than the
            ' home panel.
            Assert.StartsWith("Vent-Calc 1.2", p.Text("Label5"))
            Assert.True(File.Exists(Prog.Settings))
            Assert.True(p.Shown("alef_info"))
            Assert.False(p.Shown("alef_dom"))
            p.Click("m_k_1")
            p.C(Of CheckBox)("Check_pram").Checked = False
            ' Each change is saved when it is made, so the file holds both changes once the form
            ' is gone.
            p.Click("B_M") : p.Click("B_M")
        End Using
        ' kr_pr 1 is round ducts only, and vv_delitel 13 is the size index of the side limit: two
        ' B_M presses lower it from 630 (index 15) to 500, shown as 5.
        Assert.Equal("""kr_pr"",1,""vv_delitel"",13,", File.ReadAllText(Prog.Settings).Trim())
        ' Passing False starts again over the file just written, so the program opens on home and
        ' restores both settings.
        Using p As New Prog(False)
            Assert.True(p.Shown("alef_dom"))
            Assert.False(p.Shown("alef_info"))
            Assert.True(p.C(Of CheckBox)("Check_krug").Checked)
            Assert.False(p.C(Of CheckBox)("Check_pram").Checked)
            Assert.Equal("5", p.Text("ogran"))
        End Using
    End Sub

    <Fact>
    Public Sub DuctList_SizesAndMovesBetweenLists()
        Using p As New Prog()
            p.Click("m_k_1")
            Assert.True(p.Shown("alef_perechen"))
            Dim sizes = p.C(Of CheckedListBox)("tiporazmer")
            Dim used = p.C(Of ListBox)("List_isp"), unused = p.C(Of ListBox)("List_neisp")
            ' Twenty standard sizes; a rectangle pairs two of them, so 100 x 630 is listed while
            ' the limit is 6,3.
            Assert.Equal(20, sizes.Items.Count)
            Assert.Contains("   Ø 100", Items(used))
            Assert.Contains("100 x 630", Items(used))
            ' Unchecking a size takes every duct made of it out of both lists.
            sizes.SetItemChecked(0, False)
            sizes.SelectedIndex = 0
            Assert.DoesNotContain("   Ø 100", Items(used))
            Assert.DoesNotContain("100 x 630", Items(used))
            Assert.Contains("   Ø 125", Items(used))
            Dim all = used.Items.Count
            ' [<] moves the selected ducts to the unused list, [>>] brings them all back.
            used.SelectedIndex = 0
            used.SetSelected(1, True)
            p.Click("sel_neisp")
            ' The two selected ducts move in list order, and the used list is left two shorter.
            Assert.Equal({"   Ø 125", "   Ø 140"}, Items(unused))
            Assert.Equal(all - 2, used.Items.Count)
            p.Click("all_isp")
            Assert.Empty(unused.Items)
            p.Click("all_neisp")
            Assert.Empty(used.Items)
            ' With Ø 100 unchecked, the fourth unused row is Ø 180, the only duct sel_isp sends
            ' back.
            unused.SelectedIndex = 3
            p.Click("sel_isp")
            Assert.Equal({"   Ø 180"}, Items(used))
            ' Turning round ducts off saves kr_pr 2, the rectangular-only setting, at once.
            p.C(Of CheckBox)("Check_krug").Checked = False
            Assert.Contains("""kr_pr"",2", File.ReadAllText(Prog.Settings))
        End Using
    End Sub

    <Fact>
    Public Sub DuctList_RoundAndRectangularFilter()
        Using p As New Prog()
            p.Click("m_k_1")
            Dim krug = p.C(Of CheckBox)("Check_krug"), pram = p.C(Of CheckBox)("Check_pram")
            Dim used = p.C(Of ListBox)("List_isp")
            pram.Checked = False
            ' With rectangles off, only the 20 round ducts remain.
            Assert.Equal(20, used.Items.Count)
            Assert.All(Items(used), Sub(u) Assert.StartsWith("   Ø", u))
            pram.Checked = True : krug.Checked = False
            Assert.All(Items(used), Sub(u) Assert.Contains(" x ", u))
            krug.Checked = False : pram.Checked = False
            Assert.Empty(used.Items)
            ' An added size makes 21 round ducts: all of them still count as round.
            krug.Checked = True
            p.Type("nestandart", "650") : p.Click("add_nest")
            Assert.Equal(21, used.Items.Count)
            Assert.Contains("   Ø 650", Items(used))
            Assert.Contains("   Ø 1000", Items(used))
        End Using
    End Sub

    <Fact>
    Public Sub DuctList_SideRatioLimitIsClampedAtSize100And630()
        Using p As New Prog()
            p.Click("m_k_1")
            Dim used = p.C(Of ListBox)("List_isp")
            ' The limit is the limiting size over 100, and a rectangle stays while its long side
            ' over its short side is within it: 6,3 allows 100 x 630 but not 100 x 710.
            Assert.Equal("6,3", p.Text("ogran"))
            p.Click("B_B")
            ' B_B cannot go past size 630.
            Assert.Equal("6,3", p.Text("ogran"))
            Assert.Contains("100 x 630", Items(used))
            Assert.DoesNotContain("100 x 710", Items(used))
            For i = 1 To 20 : p.Click("B_M") : Next
            ' Twenty presses stop at size 100, limit 1, where only squares are left.
            Assert.Equal("1", p.Text("ogran"))
            Assert.All(Items(used).Where(Function(u) u.Contains(" x ")), Sub(u) Assert.Equal(u.Split("x"c)(0).Trim(), u.Split("x"c)(1).Trim()))
            p.Click("B_B")
            ' One step up from 100 is 125, so the limit is 1,25 and 100 x 125 returns.
            Assert.Equal("1,25", p.Text("ogran"))
            Assert.Contains("100 x 125", Items(used))
        End Using
    End Sub

    <Fact>
    Public Sub NonStandardSize_AddedBetween50And2000Only()
        Using p As New Prog()
            p.Click("m_k_1")
            Dim sizes = p.C(Of CheckedListBox)("tiporazmer")
            p.Type("nestandart", "650") : p.Click("add_nest")
            ' The new size joins the list and adds Ø 650 and rectangles such as 630 x 650, whose
            ' side ratio is within the limit.
            Assert.Equal(21, sizes.Items.Count)
            Assert.Contains("   Ø 650", Items(p.C(Of ListBox)("List_isp")))
            Assert.Contains("630 x 650", Items(p.C(Of ListBox)("List_isp")))
            ' The limit index moves with the new row, so it still stands at 630.
            Assert.Equal("6,3", p.Text("ogran"))
            ' Below 50, above 2000, a size already present and empty text are all refused, so the
            ' count stays 21.
            For Each bad In {"49", "2001", "650", ""}
                p.Type("nestandart", bad) : p.Click("add_nest")
            Next
            Assert.Equal(21, sizes.Items.Count)
            p.Type("nestandart", "2000") : p.Click("add_nest")
            p.Type("nestandart", "50") : p.Click("add_nest")
            ' Both bounds are accepted, which gives 23 sizes.
            Assert.Equal(23, sizes.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Help_HoverShowsTextUntilTimer2OrAClick()
        Using p As New Prog()
            p.Click("m_k_1")
            Dim timer2 = p.C(Of Timer)("Timer2")
            ' Hovering a control writes its help into Label5 and starts Timer2, which takes the
            ' text away after a few seconds.
            Prog.Raise(p.Ctl("tiporazmer"), "OnMouseEnter", EventArgs.Empty)
            Assert.StartsWith("Здесь Вы можете определить", p.Text("Label5"))
            Assert.True(timer2.Enabled)
            Assert.InRange(timer2.Interval, 3000, 15000)
            ' A tick restores the title text and stops the timer, which does not restart by
            ' itself.
            Prog.Raise(timer2, "OnTick", EventArgs.Empty)
            Assert.StartsWith("Vent-Calc 1.2", p.Text("Label5"))
            Assert.False(timer2.Enabled)
            Prog.Raise(p.Ctl("List_isp"), "OnMouseEnter", EventArgs.Empty)
            Assert.StartsWith("Перечень воздуховодов", p.Text("Label5"))
            ' Clicking the message area clears the help without waiting for the timer.
            Prog.Raise(p.Ctl("Label5"), "OnClick", EventArgs.Empty)
            Assert.StartsWith("Vent-Calc 1.2", p.Text("Label5"))
        End Using
    End Sub

    <Fact>
    Public Sub KeyFilters_DigitsOnly_OneComma_SignToggle()
        Using p As New Prog()
            p.Click("m_k_1")
            ' nestandart takes only digits and backspace; comma, minus and letters are refused
            ' because sizes are whole numbers.
            p.Type("nestandart", "")
            Assert.True(p.Key("nestandart", "7"c))
            Assert.False(p.Key("nestandart", ","c))
            Assert.False(p.Key("nestandart", "-"c))
            Assert.False(p.Key("nestandart", "a"c))
            Assert.True(p.Key("nestandart", ChrW(8)))
            Assert.Equal("7", p.Text("nestandart"))
            p.Click("m_k_2")
            ' The roughness box takes one decimal comma; a second comma and a point are refused.
            p.Type("ComboBox2", "1")
            Assert.True(p.Key("ComboBox2", ","c))
            Assert.True(p.Key("ComboBox2", "5"c))
            Assert.False(p.Key("ComboBox2", ","c))
            Assert.False(p.Key("ComboBox2", "."c))
            Assert.Equal("1,5", p.Text("ComboBox2"))
            ' The minus key toggles a leading sign; a digit typed after it keeps the sign.
            p.Type("t", "12,5")
            ' The minus key is swallowed and flips the sign in the text instead, so two presses
            ' give back 12,5; the comma is refused because one is already there.
            Assert.False(p.Key("t", "-"c))
            Assert.Equal("-12,5", p.Text("t"))
            Assert.False(p.Key("t", "-"c))
            Assert.Equal("12,5", p.Text("t"))
            Assert.False(p.Key("t", ","c))
            p.Type("t", "-1")
            Assert.True(p.Key("t", "5"c))
            Assert.Equal("-15", p.Text("t"))
        End Using
    End Sub

    <Fact>
    Public Sub Window_DragsByTitleAndFadesOnHover()
        Using p As New Prog()
            Dim title = p.Ctl("Label1"), timer1 = p.C(Of Timer)("Timer1")
            Dim x = p.Form.Left, y = p.Form.Top
            ' The first move, with no button held, records the grab point (10, 5); dragging to
            ' (30, 15) then shifts the form by 20 and 10.
            Prog.Raise(title, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 10, 5, 0))
            Prog.Raise(title, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 30, 15, 0))
            Assert.Equal(x + 20, p.Form.Left)
            Assert.Equal(y + 10, p.Form.Top)
            ' Hovering the title starts Timer1, which fades the form to half opacity and stops
            ' itself; leaving fades it back to full and stops again.
            Prog.Raise(title, "OnMouseEnter", EventArgs.Empty)
            Assert.True(timer1.Enabled)
            For i = 1 To 15 : Prog.Raise(timer1, "OnTick", EventArgs.Empty) : Next
            Assert.Equal(0.5, p.Form.Opacity, 2)
            Assert.False(timer1.Enabled)
            Prog.Raise(title, "OnMouseLeave", EventArgs.Empty)
            For i = 1 To 10 : Prog.Raise(timer1, "OnTick", EventArgs.Empty) : Next
            Assert.Equal(1.0, p.Form.Opacity, 2)
            Assert.False(timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Menu_EachButtonShowsOnlyItsPanel_ExitEndsTheProgram()
        Dim panels = {"alef_perechen", "alef_main_gr", "alef_ve", "alef_kalor", "alef_ppv", "alef_dom", "alef_info"}
        Using p As New Prog()
            ' Menu buttons m_k_1 to m_k_7 map in order to the panels listed above, and each one
            ' hides all the others.
            For i = 0 To 6
                p.Click("m_k_" & (i + 1))
                For j = 0 To 6
                    Assert.Equal(i = j, p.Shown(panels(j)))
                Next
            Next
            p.Click("m_k_2") : p.Click("B0")
            Assert.True(p.Shown("bet_01"))
            ' hide_bets hides the open calculation panel.
            p.Click("hide_bets")
            Assert.False(p.Shown("bet_01"))
        End Using
        ' Runs this test assembly as a program under mono, where ExitRun presses the exit button;
        ' exit code 3 would mean the click returned.
        Dim run = Process.Start(New ProcessStartInfo("mono", """" & New Uri(GetType(Prog).Assembly.CodeBase).LocalPath & """") With {.UseShellExecute = False, .RedirectStandardError = True})
        Dim err = run.StandardError.ReadToEnd()
        ' Waits up to a minute and shows the child's error output if the exit code is not 0.
        Assert.True(run.WaitForExit(60000))
        Assert.True(run.ExitCode = 0, err)
    End Sub
End Class
