' Runs a draggable, fading tool window that, on load, builds an in-memory catalogue of duct sizes
' and a coefficient table, then switches between content panels from a menu. Tips_DT holds the
' size list with a use flag, and DefoultVozd derives Vozd_DT from it: one round row per size and
' one rectangular row per size pair, with each pair stored as row indices into Tips_DT. Those
' indices stay valid only while Tips_DT keeps the ascending order DefoultVozd gives it, so the two
' tables must be rebuilt together. Sozdanie_perechnya_rezreshennih later marks which Vozd_DT rows
' pass the current filters. FileSortList saves and loads key/value lists as .lst text files.
Partial Public Class VentCalc12
    Inherits System.Windows.Forms.Form

#Region " Variebles "
    Private Const maxmax_v As Integer = 15
#End Region
#Region " Construct "
    ''' <summary>
    ''' Dragging the label moves the whole form. With no left button held, each move records the
    ''' cursor position inside the label. While the button is held, the form shifts by the offset
    ''' from that point, and because the label moves with the form, the recorded point lands back
    ''' under the cursor. Example: grabbed at (10, 5) with the cursor moving to (14, 7), the form
    ''' moves 4 right and 2 down.
    ''' </summary>
    Private Sub Label1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
        Dim dX As Short = e.X - t_x, dY As Short = e.Y - t_y
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Left += dX
            Top += dY
        Else
            t_x = e.X
            t_y = e.Y
        End If
    End Sub
    Private Sub Label1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseEnter
        ' Entering the label starts a fade toward half opacity in steps of 0.05; Timer1_Tick does
        ' the stepping.
        t_o = -0.05D
        Timer1.Enabled = True
        Timer1.Start()
    End Sub
    Private Sub Label1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave
        ' Leaving the label fades back up in steps of 0.1, twice the size of the fade-out step.
        t_o = 0.1D
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The fade stops at its limits by zeroing the step: fading out halts once Opacity is 0.5
        ' or lower, fading in once it reaches 1. From 1.0 it takes about ten ticks of -0.05 to
        ' stop. A new enter or leave event sets a fresh step and restarts the timer.
        If Opacity <= 0.5 And t_o < 0 Then t_o = 0
        If Opacity >= 1 And t_o > 0 Then t_o = 0
        If t_o = 0 Then
            Timer1.Enabled = False
            Timer1.Stop()
        Else
            Opacity += t_o
        End If
    End Sub

    Private Sub VentGidroCalc1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: the status text appears first, then the panels are hidden, lmain builds
        ' the data and coefficient tables, and only the home panel is shown before Starting runs.
        msgblack(reclam)
        Call hideall()
        Call lmain()
        Call hideall()
        alef_dom.Show()
        Call Starting()
    End Sub
    ''' <summary>
    ''' Defines both table schemas and adds the tables to dSet, so this can run only once per form;
    ''' a second call would fail on the duplicate column names.
    ''' </summary>
    Private Sub CreateDBASE()
        ' Тип is the size value and the primary key, so each size can occur only once; Исп is its
        ' use flag, which the filter reads.
        Tips_DT.Columns.Add("Тип", GetType(Short))
        Tips_DT.Columns.Add("Исп", GetType(Boolean))
        Dim pKeysArray(0) As DataColumn
        pKeysArray(0) = Tips_DT.Columns("Тип")
        Tips_DT.PrimaryKey = pKeysArray
        ' In Vozd_DT rows, u is the display label and key, a and b are row indices into Tips_DT, s
        ' is the cross-section area, d is the equivalent diameter, and u_1 and u_2 are flags that
        ' start True.
        Vozd_DT.Columns.Add("u", GetType(String))
        Vozd_DT.Columns.Add("a", GetType(Int64))
        Vozd_DT.Columns.Add("b", GetType(Int64))
        Vozd_DT.Columns.Add("s", GetType(Int64))
        Vozd_DT.Columns.Add("d", GetType(Int64))
        Vozd_DT.Columns.Add("u_1", GetType(Boolean))
        Vozd_DT.Columns.Add("u_2", GetType(Boolean))
        pKeysArray(0) = Vozd_DT.Columns("u")
        Vozd_DT.PrimaryKey = pKeysArray
        dSet.Tables.Add(Tips_DT)
        dSet.Tables.Add(Vozd_DT)
        dSet.AcceptChanges()
    End Sub
    ''' <summary>
    ''' Replaces the size list with twenty sizes from 100 to 1000, all enabled; a repeated size
    ''' would violate the primary key.
    ''' </summary>
    Private Sub DefoultTips()
        Tips_DT.Clear()
        Dim dr As DataRow
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 100 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 125 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 140 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 160 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 180 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 200 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 224 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 250 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 280 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 315 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 355 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 400 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 450 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 500 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 560 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 630 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 710 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 800 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 900 : Tips_DT.Rows.Add(dr)
        dr = Tips_DT.NewRow
        dr.Item("Исп") = True : dr.Item("Тип") = 1000 : Tips_DT.Rows.Add(dr)
        ' The default view sorts by the primary key, Тип, without reordering the underlying rows.
        Tips_DT.DefaultView.ApplyDefaultSort = True
    End Sub
    ''' <summary>
    ''' Sorts Tips_DT and regenerates Vozd_DT from it; any earlier Vozd_DT rows and their flags are
    ''' discarded.
    ''' </summary>
    Private Sub DefoultVozd()
        Dim pKeysArray(0) As DataColumn, k1, k2 As Short
        Dim dr As DataRow, b As Boolean, i, j As Short, c As Short
        Dim e2, s1, s2 As Short
        ' The key is dropped during the sort because each swap briefly leaves two rows holding the
        ' same Тип, which the primary key constraint would reject.
        Tips_DT.PrimaryKey = Nothing
        e2 = Tips_DT.Rows.Count - 1
        ' Ascending exchange sort: each pass leaves the smallest remaining size at row j, and the
        ' Исп flag moves with its size so each flag stays paired with its size.
        For j = 0 To e2
            For i = j To e2
                If Tips_DT.Rows(j).Item("Тип") > Tips_DT.Rows(i).Item("Тип") Then
                    k1 = Tips_DT.Rows(i).Item("Тип") : Tips_DT.Rows(i).Item("Тип") = Tips_DT.Rows(j).Item("Тип") : Tips_DT.Rows(j).Item("Тип") = k1
                    b = Tips_DT.Rows(i).Item("Исп") : Tips_DT.Rows(i).Item("Исп") = Tips_DT.Rows(j).Item("Исп") : Tips_DT.Rows(j).Item("Исп") = b
                End If
            Next
        Next
        pKeysArray(0) = Tips_DT.Columns("Тип")
        Tips_DT.PrimaryKey = pKeysArray
        Vozd_DT.Clear()
        c = e2
        ' Round ducts: one row per size, with a = b = its index and area pi·d²/4. For size 100
        ' that is 7853.98, stored as 7854 in the Int64 column.
        For k2 = 0 To e2
            dr = Vozd_DT.NewRow
            dr.Item("u") = "   Ø " & Tips_DT.Rows(k2).Item("Тип")
            dr.Item("a") = k2 : dr.Item("b") = k2
            dr.Item("s") = pi * Tips_DT.Rows(k2).Item("Тип") ^ 2 / 4
            dr.Item("d") = Tips_DT.Rows(k2).Item("Тип")
            dr.Item("u_1") = True : dr.Item("u_2") = True
            Vozd_DT.Rows.Add(dr)
        Next
        ' Rectangular ducts: each pair with s1 ≤ s2 appears once, so 20 sizes give 210 rows after
        ' the 20 round ones. Labels like "100 x 125" cannot clash with the "Ø" labels of the round
        ' rows.
        For s1 = 0 To e2
            For s2 = s1 To e2
                c += 1
                dr = Vozd_DT.NewRow
                dr.Item("u") = Tips_DT.Rows(s1).Item("Тип") & " x " & Tips_DT.Rows(s2).Item("Тип")
                dr.Item("a") = s1 : dr.Item("b") = s2
                ' Area is the product of the sides, and d is 2ab/(a+b); for 100 x 200 that gives
                ' 20000 and 133.33, stored as 133. Because the sizes are sorted, b is never the
                ' smaller side, which the ratio filter relies on.
                dr.Item("s") = Tips_DT.Rows(s1).Item("Тип") * Tips_DT.Rows(s2).Item("Тип")
                dr.Item("d") = 2 * Tips_DT.Rows(s1).Item("Тип") * Tips_DT.Rows(s2).Item("Тип") / (Tips_DT.Rows(s1).Item("Тип") + Tips_DT.Rows(s2).Item("Тип"))
                dr.Item("u_1") = True : dr.Item("u_2") = True
                Vozd_DT.Rows.Add(dr)
            Next
        Next
    End Sub
    ''' <summary>
    ''' Builds the tables in dependency order (schema, sizes, then the derived ducts) and then fills
    ''' tbn.
    ''' </summary>
    Public Sub lmain()
        Call CreateDBASE()
        Call DefoultTips()
        Call DefoultVozd()
        ' tbn is a fixed lookup of 60 rows of five values. Column 0 is an ascending key, from 0.2
        ' to 10 in steps of about 0.2 and then to 15 in steps of 0.5. Columns 1 to 4 hold values
        ' that rise from left to right along each row and never fall further down the table.
        tbn(0, 0) = 0.2 : tbn(0, 1) = 1.04 : tbn(0, 2) = 1.06 : tbn(0, 3) = 1.14 : tbn(0, 4) = 1.31
        tbn(1, 0) = 0.4 : tbn(1, 1) = 1.08 : tbn(1, 2) = 1.11 : tbn(1, 3) = 1.25 : tbn(1, 4) = 1.48
        tbn(2, 0) = 0.6 : tbn(2, 1) = 1.11 : tbn(2, 2) = 1.15 : tbn(2, 3) = 1.33 : tbn(2, 4) = 1.6
        tbn(3, 0) = 0.8 : tbn(3, 1) = 1.12 : tbn(3, 2) = 1.19 : tbn(3, 3) = 1.4 : tbn(3, 4) = 1.69
        tbn(4, 0) = 1 : tbn(4, 1) = 1.15 : tbn(4, 2) = 1.23 : tbn(4, 3) = 1.46 : tbn(4, 4) = 1.77
        tbn(5, 0) = 1.2 : tbn(5, 1) = 1.18 : tbn(5, 2) = 1.25 : tbn(5, 3) = 1.5 : tbn(5, 4) = 1.84
        tbn(6, 0) = 1.4 : tbn(6, 1) = 1.2 : tbn(6, 2) = 1.28 : tbn(6, 3) = 1.55 : tbn(6, 4) = 1.9
        tbn(7, 0) = 1.6 : tbn(7, 1) = 1.22 : tbn(7, 2) = 1.31 : tbn(7, 3) = 1.58 : tbn(7, 4) = 1.95
        tbn(8, 0) = 1.8 : tbn(8, 1) = 1.24 : tbn(8, 2) = 1.33 : tbn(8, 3) = 1.62 : tbn(8, 4) = 2
        tbn(9, 0) = 2 : tbn(9, 1) = 1.25 : tbn(9, 2) = 1.35 : tbn(9, 3) = 1.65 : tbn(9, 4) = 2.04
        tbn(10, 0) = 2.2 : tbn(10, 1) = 1.27 : tbn(10, 2) = 1.37 : tbn(10, 3) = 1.68 : tbn(10, 4) = 2.08
        tbn(11, 0) = 2.4 : tbn(11, 1) = 1.28 : tbn(11, 2) = 1.38 : tbn(11, 3) = 1.7 : tbn(11, 4) = 2.11
        tbn(12, 0) = 2.6 : tbn(12, 1) = 1.29 : tbn(12, 2) = 1.4 : tbn(12, 3) = 1.73 : tbn(12, 4) = 2.14
        tbn(13, 0) = 2.8 : tbn(13, 1) = 1.31 : tbn(13, 2) = 1.42 : tbn(13, 3) = 1.75 : tbn(13, 4) = 2.17
        tbn(14, 0) = 3 : tbn(14, 1) = 1.32 : tbn(14, 2) = 1.43 : tbn(14, 3) = 1.77 : tbn(14, 4) = 2.2
        tbn(15, 0) = 3.2 : tbn(15, 1) = 1.33 : tbn(15, 2) = 1.44 : tbn(15, 3) = 1.79 : tbn(15, 4) = 2.23
        tbn(16, 0) = 3.4 : tbn(16, 1) = 1.34 : tbn(16, 2) = 1.46 : tbn(16, 3) = 1.81 : tbn(16, 4) = 2.25
        tbn(17, 0) = 3.6 : tbn(17, 1) = 1.35 : tbn(17, 2) = 1.47 : tbn(17, 3) = 1.83 : tbn(17, 4) = 2.27
        tbn(18, 0) = 3.8 : tbn(18, 1) = 1.36 : tbn(18, 2) = 1.48 : tbn(18, 3) = 1.85 : tbn(18, 4) = 2.29
        tbn(19, 0) = 4 : tbn(19, 1) = 1.37 : tbn(19, 2) = 1.49 : tbn(19, 3) = 1.86 : tbn(19, 4) = 2.31
        tbn(20, 0) = 4.2 : tbn(20, 1) = 1.38 : tbn(20, 2) = 1.5 : tbn(20, 3) = 1.87 : tbn(20, 4) = 2.34
        tbn(21, 0) = 4.4 : tbn(21, 1) = 1.39 : tbn(21, 2) = 1.51 : tbn(21, 3) = 1.89 : tbn(21, 4) = 2.36
        tbn(22, 0) = 4.59 : tbn(22, 1) = 1.4 : tbn(22, 2) = 1.52 : tbn(22, 3) = 1.9 : tbn(22, 4) = 2.37
        tbn(23, 0) = 4.8 : tbn(23, 1) = 1.4 : tbn(23, 2) = 1.53 : tbn(23, 3) = 1.92 : tbn(23, 4) = 2.39
        tbn(24, 0) = 5 : tbn(24, 1) = 1.41 : tbn(24, 2) = 1.54 : tbn(24, 3) = 1.93 : tbn(24, 4) = 2.41
        tbn(25, 0) = 5.2 : tbn(25, 1) = 1.42 : tbn(25, 2) = 1.55 : tbn(25, 3) = 1.94 : tbn(25, 4) = 2.42
        tbn(26, 0) = 5.4 : tbn(26, 1) = 1.43 : tbn(26, 2) = 1.56 : tbn(26, 3) = 1.95 : tbn(26, 4) = 2.44
        tbn(27, 0) = 5.6 : tbn(27, 1) = 1.43 : tbn(27, 2) = 1.56 : tbn(27, 3) = 1.96 : tbn(27, 4) = 2.45
        tbn(28, 0) = 5.8 : tbn(28, 1) = 1.44 : tbn(28, 2) = 1.57 : tbn(28, 3) = 1.97 : tbn(28, 4) = 2.46
        tbn(29, 0) = 6 : tbn(29, 1) = 1.44 : tbn(29, 2) = 1.58 : tbn(29, 3) = 1.98 : tbn(29, 4) = 2.48
        tbn(30, 0) = 6.2 : tbn(30, 1) = 1.45 : tbn(30, 2) = 1.58 : tbn(30, 3) = 1.99 : tbn(30, 4) = 2.49
        tbn(31, 0) = 6.4 : tbn(31, 1) = 1.45 : tbn(31, 2) = 1.59 : tbn(31, 3) = 2 : tbn(31, 4) = 2.5
        tbn(32, 0) = 6.6 : tbn(32, 1) = 1.46 : tbn(32, 2) = 1.6 : tbn(32, 3) = 2 : tbn(32, 4) = 2.5
        tbn(33, 0) = 6.8 : tbn(33, 1) = 1.47 : tbn(33, 2) = 1.6 : tbn(33, 3) = 2.02 : tbn(33, 4) = 2.52
        tbn(34, 0) = 7 : tbn(34, 1) = 1.47 : tbn(34, 2) = 1.61 : tbn(34, 3) = 2.02 : tbn(34, 4) = 2.54
        tbn(35, 0) = 7.2 : tbn(35, 1) = 1.48 : tbn(35, 2) = 1.62 : tbn(35, 3) = 2.04 : tbn(35, 4) = 2.54
        tbn(36, 0) = 7.4 : tbn(36, 1) = 1.48 : tbn(36, 2) = 1.62 : tbn(36, 3) = 2.04 : tbn(36, 4) = 2.56
        tbn(37, 0) = 7.6 : tbn(37, 1) = 1.48 : tbn(37, 2) = 1.63 : tbn(37, 3) = 2.04 : tbn(37, 4) = 2.57
        tbn(38, 0) = 7.8 : tbn(38, 1) = 1.49 : tbn(38, 2) = 1.63 : tbn(38, 3) = 2.04 : tbn(38, 4) = 2.57
        tbn(39, 0) = 8 : tbn(39, 1) = 1.49 : tbn(39, 2) = 1.64 : tbn(39, 3) = 2.06 : tbn(39, 4) = 2.58
        tbn(40, 0) = 8.19 : tbn(40, 1) = 1.5 : tbn(40, 2) = 1.64 : tbn(40, 3) = 2.06 : tbn(40, 4) = 2.59
        tbn(41, 0) = 8.4 : tbn(41, 1) = 1.5 : tbn(41, 2) = 1.64 : tbn(41, 3) = 2.06 : tbn(41, 4) = 2.6
        tbn(42, 0) = 8.6 : tbn(42, 1) = 1.5 : tbn(42, 2) = 1.65 : tbn(42, 3) = 2.08 : tbn(42, 4) = 2.61
        tbn(43, 0) = 8.8 : tbn(43, 1) = 1.51 : tbn(43, 2) = 1.65 : tbn(43, 3) = 2.09 : tbn(43, 4) = 2.62
        tbn(44, 0) = 9 : tbn(44, 1) = 1.51 : tbn(44, 2) = 1.66 : tbn(44, 3) = 2.1 : tbn(44, 4) = 2.62
        tbn(45, 0) = 9.19 : tbn(45, 1) = 1.52 : tbn(45, 2) = 1.66 : tbn(45, 3) = 2.1 : tbn(45, 4) = 2.63
        tbn(46, 0) = 9.4 : tbn(46, 1) = 1.52 : tbn(46, 2) = 1.67 : tbn(46, 3) = 2.11 : tbn(46, 4) = 2.64
        tbn(47, 0) = 9.6 : tbn(47, 1) = 1.52 : tbn(47, 2) = 1.67 : tbn(47, 3) = 2.11 : tbn(47, 4) = 2.65
        tbn(48, 0) = 9.8 : tbn(48, 1) = 1.53 : tbn(48, 2) = 1.68 : tbn(48, 3) = 2.12 : tbn(48, 4) = 2.65
        tbn(49, 0) = 10 : tbn(49, 1) = 1.53 : tbn(49, 2) = 1.68 : tbn(49, 3) = 2.12 : tbn(49, 4) = 2.66
        tbn(50, 0) = 10.5 : tbn(50, 1) = 1.54 : tbn(50, 2) = 1.69 : tbn(50, 3) = 2.14 : tbn(50, 4) = 2.67
        tbn(51, 0) = 11 : tbn(51, 1) = 1.54 : tbn(51, 2) = 1.7 : tbn(51, 3) = 2.15 : tbn(51, 4) = 2.69
        tbn(52, 0) = 11.5 : tbn(52, 1) = 1.55 : tbn(52, 2) = 1.7 : tbn(52, 3) = 2.16 : tbn(52, 4) = 2.71
        tbn(53, 0) = 12 : tbn(53, 1) = 1.56 : tbn(53, 2) = 1.71 : tbn(53, 3) = 2.17 : tbn(53, 4) = 2.72
        tbn(54, 0) = 12.5 : tbn(54, 1) = 1.56 : tbn(54, 2) = 1.72 : tbn(54, 3) = 2.18 : tbn(54, 4) = 2.73
        tbn(55, 0) = 13 : tbn(55, 1) = 1.57 : tbn(55, 2) = 1.73 : tbn(55, 3) = 2.19 : tbn(55, 4) = 2.74
        tbn(56, 0) = 13.5 : tbn(56, 1) = 1.57 : tbn(56, 2) = 1.73 : tbn(56, 3) = 2.2 : tbn(56, 4) = 2.75
        tbn(57, 0) = 14 : tbn(57, 1) = 1.58 : tbn(57, 2) = 1.74 : tbn(57, 3) = 2.2 : tbn(57, 4) = 2.76
        tbn(58, 0) = 14.5 : tbn(58, 1) = 1.58 : tbn(58, 2) = 1.74 : tbn(58, 3) = 2.21 : tbn(58, 4) = 2.77
        tbn(59, 0) = 15 : tbn(59, 1) = 1.59 : tbn(59, 2) = 1.75 : tbn(59, 3) = 2.22 : tbn(59, 4) = 2.78
    End Sub
    ''' <summary>
    ''' Default property. Reading it loads the .lst file named by flnm as alternating key and value
    ''' fields into a new SortedList. Assigning it writes the list back in key order and replaces
    ''' the file. A missing file, or a key repeated in the file, makes the read throw.
    ''' </summary>
    Default Public Property FileSortList(ByVal flnm As String) As SortedList
        Get
            Dim n As Integer, s As String
            Dim val As SortedList
            ' FreeFile hands out an unused file number, so this file does not collide with others
            ' already open.
            n = FreeFile()
            s = dir & "\" & flnm & ".lst"
            val = New SortedList
            FileOpen(n, s, OpenMode.Input)
            With val
                While Not EOF(n)
                    Dim y, z As Object
                    ' Each loop reads two fields, so the file must hold an even number of fields;
                    ' the setter's Write calls produce exactly that layout.
                    Input(n, y) : Input(n, z)
                    .Add(y, z)
                End While
            End With
            FileClose(n)
            Return val
        End Get
        Set(ByVal Value As SortedList)
            Dim i As Long, j As String, n As Integer, xy As Short
            xy = Value.Count
            n = FreeFile()
            j = dir & "\" & flnm & ".lst"
            FileOpen(n, j, OpenMode.Output) ' создаем файл для последовательной записи
            Dim t, h As Object
            For i = 0 To xy - 1
                t = Value.GetKey(i) : h = Value.GetByIndex(i)
                ' Write separates fields with commas and quotes strings, which is the format Input
                ' parses back.
                Write(n, t, h)
            Next
            FileClose(n)
        End Set
    End Property

#End Region
#Region "Обработка кноп"
    ''' <summary>
    ''' Every menu handler calls this first, so only the panel it shows next is left visible.
    ''' </summary>
    Private Sub hideall()
        alef_perechen.Hide() : alef_main_gr.Hide() : alef_ve.Hide() : alef_kalor.Hide() : alef_ppv.Hide()
        alef_dom.Hide() : alef_info.Hide()
        hide_bet()
    End Sub
    Private Sub m_k_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_k_1.Click
        Call hideall()
        alef_perechen.Show()
    End Sub
    Private Sub m_k_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_k_2.Click
        Call hideall()
        ' Only this item and m_k_3 run poisk_init before bringing up their panel.
        poisk_init()
        alef_main_gr.Show()
    End Sub
    Private Sub m_k_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_k_3.Click
        Call hideall()
        poisk_init()
        start_VE()
    End Sub
    Private Sub m_k_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_k_4.Click
        Call hideall()
        alef_kalor.Show()
    End Sub
    Private Sub m_k_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_k_5.Click
        Call hideall()
        alef_ppv.Show()
    End Sub
    Private Sub m_k_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_k_6.Click
        Call hideall()
        alef_dom.Show()
    End Sub
    Private Sub m_k_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_k_7.Click
        Call hideall()
        alef_info.Show()
    End Sub
    Private Sub m_k_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_k_8.Click
        ' End stops the process at once, without raising the form's closing events.
        Call hideall() : End
    End Sub
    ''' <summary>
    ''' Shows the normal status message. Refresh repaints immediately, so the text is visible even
    ''' while the load sequence keeps the UI thread busy.
    ''' </summary>
    Private Sub msgblack(ByVal ms As String)

        Label5.ForeColor = Color.SeaShell
        Label5.BackColor = Color.SlateGray
        Label5.Text = ms : Label5.Refresh()
    End Sub
    ''' <summary>
    ''' Uses the same status label, in red on white, to make the message stand out.
    ''' </summary>
    Private Sub msgred(ByVal ms As String)

        Label5.ForeColor = Color.Red
        Label5.BackColor = Color.White
        Label5.Text = ms : Label5.Refresh()
    End Sub
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        ' Clicking the status line restores the default message.
        Call msgblack(reclam)
    End Sub
#End Region
#Region "Обработка кноп Комбины Клапан"
    Private Sub B_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_M.Click
        ' Moves the ratio limit down one size step, rebuilds the allowed flags and refills the
        ' list; the next method clamps the step to its range.
        vv_delitel -= 1
        Call Sozdanie_perechnya_rezreshennih()
        Call Zapolnenie_li_box_rezreshennih()
    End Sub
    Private Sub B_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_B.Click
        vv_delitel += 1
        Call Sozdanie_perechnya_rezreshennih()
        Call Zapolnenie_li_box_rezreshennih()
    End Sub
    ''' <summary>
    ''' Marks a Vozd_DT row as allowed (u_1) only if it passes all three tests. vv_delitel is first
    ''' clamped to the range 0 to max_r, the index of size 630, or 0 if 630 is absent. The size at
    ''' that index divided by 100 is the largest allowed ratio of long side to short side.
    ''' </summary>
    Private Sub Sozdanie_perechnya_rezreshennih()
        If vv_delitel < 0 Then vv_delitel = 0
        Dim max_r As Short
        For i_2 As Short = 0 To Tips_DT.Rows.Count - 1
            If Tips_DT.Rows(i_2).Item("Тип") = 630 Then max_r = i_2 : Exit For
        Next
        If vv_delitel > max_r Then vv_delitel = max_r
        ' Example: index 3 in the default list is 160, so ogran shows 1.6; the clamp caps it at
        ' 6.3.
        ogran.Text = Tips_DT.Rows(vv_delitel).Item("Тип") / 100
        Dim kol_v As Short = 0
        For i_1 As Short = 0 To Vozd_DT.Rows.Count - 1
            ' First test: both sizes of the row are enabled in Tips_DT.
            If (Tips_DT.Rows(CInt(Vozd_DT.Rows(i_1).Item("a"))).Item("Исп") = True) And Tips_DT.Rows(CInt(Vozd_DT.Rows(i_1).Item("b"))).Item("Исп") Then kol_v += 1
            ' Second test: b / a must be within the limit. Round rows give 1, which the default
            ' sizes always allow, since the smallest limit is 100 / 100. With a limit of 1.6, 125
            ' x 200 passes (ratio 1.6) and 100 x 200 fails (ratio 2).
            If Tips_DT.Rows(CInt(Vozd_DT.Rows(i_1).Item("b"))).Item("Тип") / Tips_DT.Rows(CInt(Vozd_DT.Rows(i_1).Item("a"))).Item("Тип") <= Tips_DT.Rows(vv_delitel).Item("Тип") / 100 Then kol_v += 1
            ' The first Tips_DT.Rows.Count rows are round, one per size. kr_pr 1 allows round only,
            ' 2 rectangular only, 3 both. Any other value lets no row pass.
            If (i_1 < Tips_DT.Rows.Count And (kr_pr = 1 Or kr_pr = 3)) Or (i_1 >= Tips_DT.Rows.Count And (kr_pr = 2 Or kr_pr = 3)) Then kol_v += 1
            ' Only a row that passes all three tests stays allowed, and kol_v is reset before the
            ' next row.
            Vozd_DT.Rows(i_1).Item("u_1") = False
            If kol_v = 3 Then Vozd_DT.Rows(i_1).Item("u_1") = True
            kol_v = 0
        Next
    End Sub
#End Region
End Class
