' Loads the program's built-in tables from resources when the form opens: interface strings for
' each language, crop nutrient data, crop and fertilizer names for each language, denitrification
' and volatilization factors, and fertilizer composition and price. The settings in info.txt pick
' the language and location. assign_vars then copies the chosen language's column into the
' one-language arrays, and show_vars writes those strings onto the controls. mainx fills the
' results grid for each rotation entry and keeps running nutrient totals, and Button2b adds the
' selected fertilizer to the fertilizer grid. Every table is indexed from 1, and row 0 of each
' resource is a header.
Imports System.Math
Imports System.IO

Partial Public Class all_forms
    Inherits System.Windows.Forms.Form

    Private Sub control_fa_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim j, i1, j1 As Integer
        Dim crops_data() As String
        Dim row() As String, row2() As String, row3() As String
        Dim vs_all_data(), langs(), languages(), vars(), crops(), fert(), fert_lan(), fert_data_all_lan() As String
        Dim End_csf, End_prec, End_alfa, End_media As Integer
        Dim I_method, I_climate, I_texture, I_N_text, I_ph As Integer

        vs_all_data = My.Resources.vs_all_i.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
        n_vars = vs_all_data.Length - 2 ' if it is index start with 1
        langs = vs_all_data(0).Split(";")
        n_lang = langs.Length
        For i = 1 To n_lang
            code_l(i) = langs(i - 1)
        Next
        languages = vs_all_data(1).Split(";")
        For i = 1 To n_lang
            name_l(i) = languages(i - 1)
            ' all_languages maps each display name to its code and is used below to show the name
            ' for lang_code. Dictionary.Add throws if a name repeats.
            all_languages.Add(name_l(i), code_l(i))
        Next
        For i1 = 1 To n_vars
            vars = vs_all_data(i1 + 1).Split(";")
            For j = 0 To (n_lang - 1)
                ' A line with one field and no semicolons is copied to every language, so a string
                ' that is the same in all languages is written once.
                If vars.Length = 1 Then
                    vs_all(j + 1, i1) = vars(0)
                Else
                    vs_all(j + 1, i1) = vars(j)
                End If
            Next
        Next
        ' Row 0 is a header and is skipped. Each data row needs at least 24 comma fields in fixed
        ' order: fields 4 to 7 and 18 to 20 go to the _h arrays, and fields 9 to 12 and 21 to 23
        ' go to the _r arrays.
        crops_data = My.Resources.crops_NPK_CaMgS.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries) 'adapted for Mg and S
        row = crops_data
        n_crops = row.Length - 1    ' if it is index start with 1
        For j = 1 To n_crops
            crops = row(j).Split(",")
            name_crop(j) = Trim(crops(0))
            latin_name(j) = Trim(crops(1))
            type_crop(j) = Trim(crops(2))
            harvested(j) = Trim(crops(3))
            ' Val reads leading numeric text and gives 0 for a blank or non-numeric field, so a
            ' missing number loads as 0 rather than failing.
            dm_h(j) = Val(crops(4))
            n_h(j) = Val(crops(5))
            p_h(j) = Val(crops(6))
            k_h(j) = Val(crops(7))
            residue(j) = Trim(crops(8))
            dm_r(j) = Val(crops(9))
            n_r(j) = Val(crops(10))
            p_r(j) = Val(crops(11))
            k_r(j) = Val(crops(12))
            N_fix_code(j) = Val(crops(13))
            N_min(j) = Val(crops(14))
            N_max(j) = Val(crops(15))
            hi_est(j) = Val(crops(16))
            fres_est(j) = Val(crops(17))
            ca_h(j) = Val(crops(18))
            mg_h(j) = Val(crops(19))
            s_h(j) = Val(crops(20))
            ca_r(j) = Val(crops(21))
            mg_r(j) = Val(crops(22))
            s_r(j) = Val(crops(23))
        Next
        Dim crops_data_all As String = My.Resources.crop_names_all_i
        ' Row j of this names resource must describe the same crop as row j of the nutrient
        ' resource, so both must list crops in the same order. This one needs at least n_crops
        ' data rows, each with one semicolon field per language.
        row = crops_data_all.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
        row2 = row(0).Split(";")
        For j = 1 To n_crops
            row3 = row(j).Split(";")
            For j1 = 0 To (n_lang - 1)
                name_crop_all(j1 + 1, j) = row3(j1)
            Next
        Next
        Dim denit As String = My.Resources.f_denit
        ' Blank lines are kept by StringSplitOptions.None. Each data row gives four integer
        ' indexes and a factor, for example "2,1,3,1,0.15" sets f_denit(2,1,3,1) to 0.15. The
        ' indexes must lie within the array's declared bounds.
        row = denit.Split(New String() {Environment.NewLine}, StringSplitOptions.None)
        For j = 1 To row.Length - 1     ' if the array starts at 1
            row2 = row(j).Split(",")
            End_csf = Val(row2(0))
            End_prec = Val(row2(1))
            End_alfa = Val(row2(2))
            End_media = Val(row2(3))
            f_denit(End_csf, End_prec, End_alfa, End_media) = Val(row2(4))
        Next
        Dim volat As String = My.Resources.f_volat
        row = volat.Split(New String() {Environment.NewLine}, StringSplitOptions.None)
        For j = 1 To row.Length - 1     ' if the array starts at 1
            row2 = row(j).Split(",")
            ' These fields are converted to Integer implicitly, not through Val, so "2.6" becomes
            ' 3 and text that is not a number throws instead of giving 0.
            I_method = row2(0)
            I_climate = row2(1)
            I_texture = row2(2)
            I_N_text = row2(3)
            I_ph = row2(4)
            f_volat(I_method, I_climate, I_texture, I_N_text, I_ph) = Val(row2(5))
        Next
        ' These are control defaults set before the language strings are applied. Index 1 selects
        ' the second climate item.
        P_method_cb.SelectedIndex = 0
        climate_clb.SelectedIndex = 1
        ph_nad.Value = 7

        For j = 1 To n_lang
            ComboBox_language.Items.Add(name_l(j))
        Next
        ' Row 0 is a header. Each row needs fields 0 to 12, holding the name, six composition
        ' values, the price and five per-fertilizer codes and factors.
        Dim fert_data() As String = My.Resources.fertilizers_new.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
        number_fertilizer_list = fert_data.Length - 1    ' if it starts with 1
        For i1 = 1 To number_fertilizer_list
            fert = fert_data(i1).Split(",")
            name_fert(i1) = Trim(fert(0))
            cn(i1) = Val(fert(1))
            cp(i1) = Val(fert(2))
            ck(i1) = Val(fert(3))
            cca(i1) = Val(fert(4))
            cmg(i1) = Val(fert(5))
            cs(i1) = Val(fert(6))
            ' The file price is scaled down by 1000, so 450 in the file becomes 0.45. It is later
            ' multiplied by price_factor for display.
            price_fert(i1) = Val(fert(7)) / 1000
            type_fert(i1) = Val(fert(8))
            hpern(i1) = Val(fert(9))
            limeperq(i1) = Val(fert(10))
            frac_nh4(i1) = Val(fert(11))
            organic_code(i1) = Val(fert(12))
            ' The K to P ratio is rounded to two decimals and stored as text. It is left blank
            ' when P is 0 so that no division by zero occurs. For example, ck 30 and cp 10 give "
            ' 3", since Str puts a leading space before positive numbers.
            If cp(i1) > 0 Then
                ratio_KP(i1) = Str(Math.Round(ck(i1) / cp(i1), 2))
            Else
                ratio_KP(i1) = ""
            End If
        Next
        Dim fert_data_all As String = My.Resources.fertilizer_names_all_new_i
        fert_data_all_lan = fert_data_all.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
        ' number_fertilizer_list is reset from the names resource, so later loops use this row
        ' count. It needs to equal the row count of the composition resource loaded above.
        number_fertilizer_list = fert_data_all_lan.Length - 1
        For j = 1 To number_fertilizer_list
            fert_lan = fert_data_all_lan(j).Split(";")
            For j1 = 0 To (n_lang - 1)
                ' As with the interface strings, a line with a single field serves every language.
                If fert_lan.Length = 1 Then
                    name_fert_all(j1 + 1, j) = Trim(fert_lan(0))
                Else
                    name_fert_all(j1 + 1, j) = Trim(fert_lan(j1))
                End If

            Next
        Next

        ' The selected cells use a white background and black text, so a selection looks the same
        ' as an unselected cell.
        dgv_top.DefaultCellStyle.SelectionBackColor = Color.White
        dgv_top.DefaultCellStyle.SelectionForeColor = Color.Black
        dgv4.DefaultCellStyle.SelectionBackColor = Color.White
        dgv4.DefaultCellStyle.SelectionForeColor = Color.Black
        dgv2.DefaultCellStyle.SelectionBackColor = Color.White
        dgv2.DefaultCellStyle.SelectionForeColor = Color.Black
        dgv1.DefaultCellStyle.SelectionBackColor = Color.White
        dgv1.DefaultCellStyle.SelectionForeColor = Color.Black
        dgv6.DefaultCellStyle.SelectionBackColor = Color.White
        dgv6.DefaultCellStyle.SelectionForeColor = Color.Black

        Dim data(), item, value As String
        Dim info() As String

        ' CurDir is the process's working directory, which need not be the program's folder. Each
        ' line is "item,value" and needs a comma. The keys language, latitude, longitude, server
        ' and code must all be present, or the lookups below throw KeyNotFoundException. Without
        ' the file, lang_code and the coordinates keep their earlier values.
        If System.IO.File.Exists(CurDir() & "\info.txt") Then
            info = System.IO.File.ReadAllLines(CurDir() & "\info.txt")
            For i = 0 To info.Length - 1
                data = info(i).Split(",")
                item = Trim(data(0))
                value = Trim(data(1))
                info_dict.Add(item, value)
            Next

            lang_code = info_dict("language")
            latitude_deg = Val(info_dict("latitude"))
            longitude_deg = Val(info_dict("longitude"))
            server_name = info_dict("server")
            reference_server = info_dict("code")

        Else
            MsgBox("info.txt does not exist")
        End If
        ' NumericUpDown.Value throws ArgumentOutOfRangeException if the coordinate lies outside
        ' the control's Minimum to Maximum range.
        latitude_nad.Value = latitude_deg
        longitude_nad.Value = longitude_deg

        ' This finds the display name whose code equals lang_code. If none matches, the combo text
        ' is left as it was.
        For Each l As KeyValuePair(Of String, String) In all_languages
            If l.Value = lang_code Then
                ComboBox_language.Text = l.Key
            End If
        Next
        P_method_cb.Text = P_method_cb.Items(0)
        strat.SelectedIndex = 3
        ' assign_vars fills vs, name_fert and name_crop. show_vars and the reads of the unit
        ' factors below depend on those, so it must come first.
        assign_vars(lang_code)
        hid_group_nad.Value = 1
        show_vars()
        ' yield_factor and rate_factor are divisors in mainx, and price_factor is a multiplier in
        ' Button2b. A text entry that Val cannot read gives 0.
        yield_factor = Val(vs(104))
        rate_factor = Val(vs(105))
        price_factor = Val(vs(106))
        icount_crop = 1
        ' rainfall_data is called only while P_annual is still 0.
        If P_annual = 0 Then
            rainfall_data()
        End If
        ' This must run after show_vars has added the texture items. Index 2 is the third texture,
        ' vs(3), which matches the text show_vars sets.
        soil_type_num_cb.SelectedIndex = 2
    End Sub
    ''' <summary>
    ''' selected_lang should match an entry of code_l. When none matches (no info.txt, or a code not
    ''' in the language table), the first language of the table is used.
    ''' </summary>
    Private Sub assign_vars(ByRef selected_lang As String)
        Dim il, j As Integer

        ' When no code matches, the loop runs to the end and leaves il at n_lang + 1, which the
        ' next line turns into 1. For example, with n_lang 3 and no match, il goes from 4 to 1.
        For il = 1 To n_lang
            If selected_lang = code_l(il) Then
                Exit For
            End If
        Next
        If il > n_lang Then il = 1
        For j = 1 To number_fertilizer_list
            name_fert(j) = name_fert_all(il, j)
        Next

        For j = 1 To n_crops
            name_crop(j) = name_crop_all(il, j)
        Next
        For j = 1 To n_vars
            vs(j) = vs_all(il, j)
        Next
    End Sub
    ''' <summary>
    ''' Writes the current vs strings onto labels, column headers, tooltips and list items. Each
    ''' control is tied to a fixed vs index, so reordering the lines of the string resource changes
    ''' every text shown.
    ''' </summary>
    Private Sub show_vars()
        Dim i As Integer
        ' The six soil textures are appended without clearing the list first, so a second call
        ' adds six more entries. The fertilizer and crop lists below are cleared before they are
        ' refilled.
        For i = 1 To 6
            soil_textures(i) = vs(i)
            soil_type_num_cb.Items.Add(soil_textures(i))
        Next i
        soil_type_num_cb.Text = vs(3)
        ComboBox_fertilizers.Items.Clear()
        For i = 1 To number_fertilizer_list
            ComboBox_fertilizers.Items.Add(name_fert(i))
        Next
        ComboBox1.Items.Clear()
        For i = 1 To n_crops
            ComboBox1.Items.Add(name_crop(i))
        Next
        Label1.Text = vs(27)
        Crop_info.Columns(0).HeaderText = vs(30)
        Crop_info.Columns(1).HeaderText = vs(31)
        Crop_info.Columns(2).HeaderText = vs(32)
        Crop_info.Columns(3).HeaderText = vs(33)
        Crop_info.Columns(4).HeaderText = vs(34)
        Crop_info.Columns(5).HeaderText = vs(35)
        Crop_info.Columns(6).HeaderText = vs(36)
        Crop_info.Columns(7).HeaderText = vs(37)
        ' This header and the three "About" menu texts are fixed strings and do not change with
        ' the language.
        Crop_info.Columns(8).HeaderText = "m3/ha"
        Crop_info.Columns(9).HeaderText = vs(38)
        Label2.Text = vs(39) & " (?)"
        ToolTip1.SetToolTip(Label2, vs(41))
        ' ToolStripMenuItem2 to 14 form three menus, and each gets the same four texts.
        ToolStripMenuItem2.Text = vs(94)
        ToolStripMenuItem3.Text = vs(29)
        ToolStripMenuItem4.Text = vs(28)
        ToolStripMenuItem6.Text = "About FertiliCalc"
        ToolStripMenuItem7.Text = vs(94)
        ToolStripMenuItem8.Text = vs(29)
        ToolStripMenuItem9.Text = vs(28)
        ToolStripMenuItem10.Text = "About FertiliCalc"
        ToolStripMenuItem11.Text = vs(94)
        ToolStripMenuItem12.Text = vs(29)
        ToolStripMenuItem13.Text = vs(28)
        ToolStripMenuItem14.Text = "About FertiliCalc"
        Label3.Text = vs(40) & " (?)"
        ToolTip1.SetToolTip(Label3, vs(41))
        Label4.Text = vs(42) & " (?)"
        ToolTip1.SetToolTip(Label4, vs(41))
        CheckBox1.Text = vs(43)
        Crop_info.Columns(3).ToolTipText = vs(44)
        Crop_info.Columns(4).ToolTipText = vs(45)
        ' These items are replaced in place, so strat must already hold at least four items and
        ' climate_clb at least two.
        strat.Items(0) = vs(18)
        strat.Items(1) = vs(19)
        strat.Items(2) = vs(20)
        strat.Items(3) = vs(21)
        Crop_info.Columns(2).ToolTipText = vs(95)
        Label21.Text = vs(119)
        Button11.Text = vs(132)
        Label1b.Text = vs(47)
        Label16.Text = vs(125)
        Label17.Text = vs(126)
        Label18.Text = vs(127)
        dgv1.Columns(0).HeaderText = vs(30)
        dgv1.Columns(1).HeaderText = vs(31)
        dgv1.Columns(2).HeaderText = vs(48)
        dgv1.Columns(3).HeaderText = vs(49)
        dgv1.Columns(4).HeaderText = vs(50)
        fert_info.Columns(0).HeaderText = vs(52)
        fert_info.Columns(1).HeaderText = vs(53)
        fert_info.Columns(2).HeaderText = vs(54) & " ?"
        fert_info.Columns(3).HeaderText = vs(55)
        fert_info.Columns(4).HeaderText = vs(56)
        fert_info.Columns(5).HeaderText = vs(57)
        fert_info.Columns(6).HeaderText = vs(58)
        fert_info.Columns(7).HeaderText = vs(59)
        fert_info.Columns(8).HeaderText = vs(102)
        fert_info.Columns(9).HeaderText = vs(124)
        fert_info.Columns(1).ToolTipText = vs(115)
        dgv_top.Columns(0).HeaderText = vs(52)
        dgv_top.Columns(1).HeaderText = vs(81)
        dgv_basal.Columns(0).HeaderText = vs(30)
        dgv_basal.Columns(1).HeaderText = vs(52)
        dgv_basal.Columns(2).HeaderText = vs(81)
        dgv_basal.Columns(3).HeaderText = vs(52)
        dgv_basal.Columns(4).HeaderText = vs(81)
        dgv_basal.Columns(5).HeaderText = vs(52)
        dgv_basal.Columns(6).HeaderText = vs(81)
        dgv_basal.Columns(7).HeaderText = vs(52)
        dgv_basal.Columns(8).HeaderText = vs(81)
        dgv4.Columns(0).HeaderText = vs(30)
        ' Each heading joins a name with the unit string vs(81), separated by two spaces.
        dgv4.Columns(1).HeaderText = vs(110) & "  " & vs(81)
        dgv4.Columns(2).HeaderText = vs(111) & "  " & vs(81)
        dgv4.Columns(3).HeaderText = vs(112) & "  " & vs(81)
        dgv4.Columns(4).HeaderText = vs(113) & "  " & vs(81)
        dgv4.Columns(5).HeaderText = vs(113) & "  %"
        Label8.Text = "N " & vs(103)
        Button5b.Text = vs(66)
        Label3b.Text = vs(67) & "  " & vs(81) & "/" & vs(114)
        dgv2.Columns(0).HeaderText = "N"
        dgv2.Columns(1).HeaderText = vs(69)
        dgv2.Columns(2).HeaderText = vs(70)
        dgv2.Columns(3).HeaderText = vs(71)
        dgv2.Columns(4).HeaderText = vs(72)
        dgv2.Columns(5).HeaderText = vs(73)
        Label9.Text = vs(98)
        Label19.Text = vs(128)
        Label20.Text = vs(129)
        fert_info.Columns(2).ToolTipText = vs(93)
        Label2b.Text = vs(27)
        Label10.Text = vs(27)
        TabPage1.Text = vs(96)
        TabPage2.Text = vs(97)
        TabPage3.Text = vs(116)
        climate_clb.Items(0) = vs(100)
        climate_clb.Items(1) = vs(101)
        ToolTip1.SetToolTip(Button4, vs(65))
        ToolTip1.SetToolTip(Button4b, vs(65))
        ToolTip1.SetToolTip(Button7, vs(65))
        ToolTip1.SetToolTip(Button1b, vs(68))
        Button8.Text = vs(117)
        ToolTip1.SetToolTip(Button3b, vs(109))
        ToolTip1.SetToolTip(Button1, vs(26))
        ToolTip1.SetToolTip(Button2, vs(109))
        ToolTip1.SetToolTip(Button2b, vs(51))
        ToolTip1.SetToolTip(strat, vs(23))
        ToolTip1.SetToolTip(soil_type_num_cb, vs(17))
        ToolTip1.SetToolTip(climate_clb, vs(120))
        ToolTip1.SetToolTip(Label9, vs(121))
        dgv6.Columns(0).HeaderText = vs(99) & " " & vs(81)
        ToolTip1.SetToolTip(Label7, vs(122))
        Label12.Text = vs(17)
        Label13.Text = vs(23)
        Label14.Text = vs(120)
        LinkLabel1.Text = vs(123)
        LinkLabel2.Text = vs(123)
        LinkLabel3.Text = vs(123)
        ' Each combo box shows its column heading as a prompt until an item is chosen.
        ComboBox1.Text = vs(30)
        ComboBox_fertilizers.Text = vs(52)
    End Sub
    ''' <summary>
    ''' Shows results.txt in a new window whose text box fills the form. The caret is placed at the
    ''' end of the text so that the last lines are visible.
    ''' </summary>
    Private Sub Button5b_Click(sender As Object, e As EventArgs) Handles Button5b.Click
        Dim tb As New Windows.Forms.TextBox
        tb.Multiline = True
        tb.ScrollBars = ScrollBars.Vertical
        tb.Dock = DockStyle.Fill
        Dim fm2 As New Form
        fm2.Controls.Add(tb)
        ' results.txt is read from the current directory. Before the first calculation there is
        ' none, and nothing is shown.
        Dim file As String = CurDir() & "\results.txt"
        If Not IO.File.Exists(file) Then Exit Sub
        ' The reader is closed before the window is shown, so the file is not held open while it
        ' is displayed.
        Dim reader As New StreamReader(file)
        tb.Text = reader.ReadToEnd()
        reader.Close()
        reader.Dispose()
        fm2.Text = Path.GetFileName(file)
        fm2.Show()
        tb.Focus()
        tb.Select(tb.Text.Length, 0)
    End Sub
    ''' <summary>
    ''' Shows the license and warranty notice in a message box.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs)
        MessageBox.Show("Copyright ©2020. Francisco J. Renraren.  All Rights Reserved. Permission to use this software and its documentation for educational, research, and not-for-profit purposes, without fee and without a signed licensing agreement, is hereby granted, provided that the above copyright notice, this paragraph and the following two paragraphs appear in all copies, modifications, and distributions" + vbCrLf + "IN NO EVENT SHALL THE AUTHOR BE LIABLE TO ANY PARTY FOR DIRECT, INDIRECT, SPECIAL, INCIDENTAL, OR CONSEQUENTIAL DAMAGES, INCLUDING LOST PROFITS, ARISING OUT OF THE USE OF THIS SOFTWARE AND ITS DOCUMENTATION, EVEN IF THE AUTHOR HAS BEEN ADVISED OF THE POSSIBILITY OF SUCH DAMAGE." + vbCrLf + "THE AUTHOR SPECIFICALLY DISCLAIMS ANY WARRANTIES, INCLUDING, BUT NOT LIMITED TO, THE IMPLIED WARRANTIES OF MERCHANTABILITY AND FITNESS FOR A PARTICULAR PURPOSE. THE SOFTWARE AND ACCOMPANYING DOCUMENTATION, IF ANY, PROVIDED HEREUNDER IS PROVIDED AS IS. THE AUTHOR HAS NO OBLIGATION TO PROVIDE MAINTENANCE, SUPPORT, UPDATES, ENHANCEMENTS, OR MODIFICATIONS." + vbCrLf)
    End Sub
    ''' <summary>
    ''' Application.Restart starts a fresh instance, so every loaded table and user entry is rebuilt
    ''' by the load handler and info.txt is read again.
    ''' </summary>
    Private Sub Button4b_Click(sender As Object, e As EventArgs) Handles Button4b.Click
        Me.Close()
        Application.Restart()
    End Sub
    ''' <summary>
    ''' For each rotation entry from 1 to n_rotation, this adds a row to dgv1 showing the yield and
    ''' the N, P and K rates converted by the unit factors. It also adds that entry's N_f, P_f and
    ''' K_f to the rotation totals.
    ''' </summary>
    Sub mainx()
        Dim r, ic As Integer
        Dim xn, xp, xk As Integer
        Dim kp_ratio As String
        Dim yield_digits As Integer
        For r = 1 To n_rotation
            ic = y(r)
            xn = N_f(r)
            xp = P_f(r)
            xk = K_f(r)
            ' Yields are shown with two decimals when the yield unit string is "ton/ac" and as
            ' whole numbers otherwise. For example, ic 4500 with a yield_factor of 2242 shows
            ' 2.01.
            If vs(11) = "ton/ac" Then
                yield_digits = 2
            Else
                yield_digits = 0
            End If
            ' Rows are added only when icase is 0, but the totals below grow in every case.
            If icase = 0 Then
                ' The ratio of K to P is rounded to two decimals and shown in the last column.
                kp_ratio = Str(Math.Round(fertilizer_1.k(r) / fertilizer_1.p(r), 2))
                ' The factors 2.29 and 1.2047 convert elemental P and K to P2O5 and K2O. With p =
                ' 10, the sixth value is 22.9 before division by rate_factor.
                dgv1.Rows.Add(crop_name(r), Str(Math.Round(ic / yield_factor, yield_digits)), Str(Math.Round(fertilizer_1.N(r) / rate_factor)), Str(Math.Round(fertilizer_1.p(r) / rate_factor)), Str(Math.Round(fertilizer_1.k(r) / rate_factor)), Str(Math.Round(2.29 * fertilizer_1.p(r) / rate_factor)), Str(Math.Round(1.2047 * fertilizer_1.k(r) / rate_factor)), kp_ratio)
            End If
            ' xn, xp and xk are Integers, so fractional rates are rounded before they are added.
            ' The totals are only ever added to here, so each call builds on earlier sums.
            cum_n_rot += xn
            cum_p_rot += xp
            cum_k_rot += xk
        Next
        ' This lists the name of crop icount_crop, which the load handler sets to 1, and then
        ' switches to the second tab.
        ListBox6.Items.Add(crop_name(icount_crop))
        dgv1.ClearSelection()
        TabControl1.SelectedIndex = 1
    End Sub
    Private Sub Button2b_Click(sender As Object, e As EventArgs) Handles Button2b.Click
        Dim nf, pf, kf, caf, mgf, sf, pricef As String
        ' Nothing happens when no fertilizer is selected.
        If ComboBox_fertilizers.SelectedIndex <> -1 Then
            listbox_selectedb.Items.Add(ComboBox_fertilizers.SelectedItem)
            ' The list index is one less than the array index because show_vars adds the names in
            ' array order starting at 1.
            nf = cn(ComboBox_fertilizers.SelectedIndex + 1)
            pf = cp(ComboBox_fertilizers.SelectedIndex + 1)
            kf = ck(ComboBox_fertilizers.SelectedIndex + 1)
            caf = cca(ComboBox_fertilizers.SelectedIndex + 1)
            mgf = cmg(ComboBox_fertilizers.SelectedIndex + 1)
            sf = cs(ComboBox_fertilizers.SelectedIndex + 1)
            pricef = price_fert(ComboBox_fertilizers.SelectedIndex + 1)


            ' The price is multiplied by price_factor and formatted with two decimals, and the
            ' nutrient values with one. For example, a stored price of 0.45 with a price_factor of
            ' 1000 shows 450.00.
            fert_info.Rows.Add(ComboBox_fertilizers.SelectedItem, FormatNumber((pricef * price_factor), 2, TriState.True), FormatNumber(nf, 1, TriState.True, , ), FormatNumber(pf, 1, TriState.True, , ), FormatNumber(kf, 1, TriState.True, , ), FormatNumber(caf, 1, TriState.True, , ), FormatNumber(mgf, 1, TriState.True, , ), FormatNumber(sf, 1, TriState.True, ,))
            ' The fertilizer's composition values are added to the running totals, so adding the
            ' same fertilizer twice counts it twice.
            cum_n = cum_n + cn(ComboBox_fertilizers.SelectedIndex + 1)
            cum_p = cum_p + cp(ComboBox_fertilizers.SelectedIndex + 1)
            cum_k = cum_k + ck(ComboBox_fertilizers.SelectedIndex + 1)
            fert_info.ClearSelection()
        End If
    End Sub

    Private Sub fert_info_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles fert_info.CellContentClick

    End Sub

End Class
