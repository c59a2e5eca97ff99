' Holds the form's event handlers and helpers for the credits box, for saving settings and
' quitting, for opening the embedded PDFs, for single-choice checked lists, and for building a
' crop rotation and turning it into a report and a ranked list of compound fertilizers. Button1
' copies a catalogue crop's nutrient data into the rotation arrays at slot i_n_rotation and adds a
' matching row to Crop_info. Button2 reads those grid rows back by position, writes results.txt,
' and then calls clear_tables, fertilizer_1.main, mainx and sort_best_complex(1) in that order.
' ListBox2 entries and Crop_info rows must therefore stay in the same order and number, because
' Button2 takes the rotation length from ListBox2 and row i-1 for crop i.
Imports System.IO
Imports System.Math

Partial Public Class all_forms
    Inherits System.Windows.Forms.Form

    ' i,its en otros procedimientos
    ' extraccion de nutrientes 

    Private Sub credits()


        ' Builds one message box from four fixed reference lines, the book line and the team
        ' lines, and captions it with the localized vs(7).
        Dim msgcred As String
        Dim reference9 As String
        Dim reference8 As String
        Dim reference10 As String
        Dim reference11 As String
        Dim names1 As String
        Dim names2 As String
        Dim names3 As String
        Dim names4 As String
        Dim names5 As String
        Dim msgcaptioncred As String
        reference11 = "* Roe B., Moe C., Doe J.D., Poe E. (2016) Fertilization with phosphorus, potassium and other nutrients. Chapter 26"
        reference10 = "* Roe B., Moe C., Doe J.D. (2016) Fertilizers. Chapter 23"
        reference9 = "* Moe C., Roe B., Poe E., Doe J.D. (2016) Nitrogen fertilization I: The nitrogen balance.  Chapter 24"
        reference8 = "* Moe C., Roe B., Poe E., Doe J.D. (2016) Nitrogen fertilization II: Fertilizer requirements.  Chapter 25"

        names5 = "J.D. Doe, F. Coe, G. Lee, H. Kay . Example Institute & Example University, Spain"

        names1 = "B. Roe, Sample University"
        names2 = "C. Moe, Demo Technical University"
        ' A vs(108) of "***" means there is no extra credit, so names3 stays empty and only leaves
        ' a blank line.
        If vs(108) <> "***" Then
            names3 = vs(107) & " " & vs(108)
        Else
            names3 = ""
        End If
        names4 = "Graphical design" + "  :  Alex Sample"


        msgcred = " In : Doe & Ray, 2016. Principles of Agronomy for Sustainable Agriculture. Springer"
        msgcaptioncred = vs(7) & "  "


        MessageBox.Show(reference11 & Environment.NewLine & reference10 & Environment.NewLine & reference9 & Environment.NewLine & reference8 & Environment.NewLine &
                        Environment.NewLine & msgcred &
                        Environment.NewLine & Environment.NewLine & Environment.NewLine & "Program development" & Environment.NewLine & Environment.NewLine &
                         names5 & Environment.NewLine & names1 & Environment.NewLine & names2 & Environment.NewLine &
                         Environment.NewLine & names3 & Environment.NewLine & Environment.NewLine & names4, msgcaptioncred)

    End Sub
    ''' <summary>
    ''' Saves the language, position and server settings, then the End statement stops the whole
    ''' program at once, so nothing after the Using block runs.
    ''' </summary>
    Private Sub Button1b_Click_1(sender As Object, e As EventArgs) Handles Button1b.Click

        'writes the variables info on file
        Using writer As StreamWriter = New StreamWriter(CurDir() & "\info.txt")
            writer.WriteLine("language," & lang_code)
            ' Str puts a leading space before non-negative numbers, so the line reads "latitude,
            ' 40.5" rather than "latitude,40.5".
            writer.WriteLine("latitude," & Str(latitude_deg))
            writer.WriteLine("longitude," & Str(longitude_deg))
            writer.WriteLine("server," & server_name)
            writer.WriteLine("code," & reference_server)

        End Using

        End

    End Sub
    ''' <summary>
    ''' Closing first and then restarting starts a fresh process with all shared arrays and counters
    ''' reset.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Me.Close()
        Application.Restart()

    End Sub
    ''' <summary>
    ''' Writes the embedded reading resource to test.pdf only when that file is missing, so an
    ''' existing copy is reused and not overwritten. It then opens the file with the viewer the
    ''' system associates with PDFs. The relative names resolve against the current directory, the
    ''' same folder the CurDir check looks in.
    ''' </summary>
    Private Sub show_reading()
        Dim src As Byte()
        If Not (System.IO.File.Exists(CurDir() & "\" & "test.pdf")) Then

            src = My.Resources.reading
            Using fs As FileStream = New FileStream("test.pdf", FileMode.Create)
                fs.Write(src, 0, src.Length)
            End Using

        End If
        System.Diagnostics.Process.Start("test.pdf")
    End Sub
    ''' <summary>
    ''' Makes the checked list act as a single choice: only the selected item stays checked. With no
    ''' selection (-1), k never equals i and every item is unchecked.
    ''' </summary>
    Private Sub climate_clb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles climate_clb.SelectedIndexChanged
        Dim i As Integer
        Dim k As Integer
        i = climate_clb.SelectedIndex
        For k = 0 To climate_clb.Items.Count - 1
            If k <> i Then
                climate_clb.SetItemChecked(k, False)
            Else
                climate_clb.SetItemChecked(i, True)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Works like show_reading but for the manual resource and its own file name.
    ''' </summary>
    Private Sub show_manual()
        Dim src As Byte()
        If Not (System.IO.File.Exists(CurDir() & "\" & "manual_v4_rtl.pdf")) Then

            src = My.Resources.manual
            Using fs As FileStream = New FileStream("manual_v4_rtl.pdf", FileMode.Create)
                fs.Write(src, 0, src.Length)
            End Using

        End If
        System.Diagnostics.Process.Start("manual_v4_rtl.pdf")
    End Sub
    ''' <summary>
    ''' Applies the same single-check rule as the climate list, and also forces the fourth option
    ''' (index 3) whenever soil P and soil K are both zero.
    ''' </summary>
    Private Sub strat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles strat.SelectedIndexChanged
        Dim i As Integer
        Dim p As Integer
        i = strat.SelectedIndex
LOOP20:
        For p = 0 To strat.Items.Count - 1
            If p <> i Then
                strat.SetItemChecked(p, False)
            Else
                strat.SetItemChecked(i, True)
            End If
        Next
        ' With P=0, K=0 and the user picking index 0, i becomes 3, index 3 is selected, and the
        ' loop runs again to check only that item. On the second pass i is 3, so the jump happens
        ' at most once per call.
        If P_soil.Value = 0 And K_soil.Value = 0 And i <> 3 Then
            i = 3
            strat.SelectedIndex = i
            GoTo LOOP20
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Application.Restart()
    End Sub

    ''' <summary>
    ''' Opens the link target held in the localized string vs(123) through the system shell.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(vs(123))

    End Sub

    ''' <summary>
    ''' Shows the Latin name of the first catalogue crop whose display name equals the combo's
    ''' selected item.
    ''' </summary>
    Private Sub comboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim i As Integer
        ListBox3.Items.Clear()
        For i = 1 To n_crops
            If name_crop(i) = ComboBox1.SelectedItem Then Exit For
        Next
        ListBox3.Items.Add(latin_name(i))
    End Sub


    ''' <summary>
    ''' Appends the chosen crop to the rotation by copying its catalogue values into the arrays at
    ''' the new slot i_n_rotation. It then adds a grid row that the user can edit before Button2
    ''' reads it back.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'Adds the selected crop to the rotation
        Dim n_harv_s As String
        Dim P_harv_s As String
        Dim k_harv_s As String
        Dim hi_est_s As Single
        Dim fres_est_s As Single
        Dim j As Integer
        Dim burn_CROP As String
        burn_CROP = "0"

        ' With nothing selected, neither the counter, the list nor the grid changes.
        If ComboBox1.SelectedIndex <> -1 Then

            i_n_rotation += 1
            ListBox2.Items.Add(ComboBox1.SelectedItem)

            ' The loop does not stop at a match, so if two catalogue entries share a name, the
            ' later one's values win.
            For j = 1 To n_crops
                If name_crop(j) = ComboBox1.SelectedItem Then
                    n_harv(i_n_rotation) = n_h(j)
                    P_harv(i_n_rotation) = p_h(j)
                    k_harv(i_n_rotation) = k_h(j)
                    n_res(i_n_rotation) = n_r(j)
                    P_res(i_n_rotation) = p_r(j)
                    k_res(i_n_rotation) = k_r(j)
                    ca_harv(i_n_rotation) = ca_h(j)
                    mg_harv(i_n_rotation) = mg_h(j)
                    s_harv(i_n_rotation) = s_h(j)
                    ca_res(i_n_rotation) = ca_r(j)
                    mg_res(i_n_rotation) = mg_r(j)
                    s_res(i_n_rotation) = s_r(j)
                    hi_est_s = hi_est(j)
                    fres_est_s = fres_est(j)
                    n_fix_c(i_n_rotation) = N_fix_code(j)
                    n_n(i_n_rotation) = N_min(j)
                    n_x(i_n_rotation) = N_max(j)
                    ' A zero N_min means the catalogue gives no range, so both limits fall back to
                    ' the harvest N. For example, N_min 0 and harvest N 1.8 give 1.8 for both.
                    If n_n(i_n_rotation) = 0 Then
                        n_n(i_n_rotation) = n_harv(i_n_rotation)
                        n_x(i_n_rotation) = n_harv(i_n_rotation)
                    End If
                    crop_type(i_n_rotation) = type_crop(j)
                    crop_name(i_n_rotation) = name_crop(j)
                    dmh(i_n_rotation) = dm_h(j)
                    dmr(i_n_rotation) = dm_r(j)
                    number_crop_in_list(i_n_rotation) = j
                End If
            Next

            n_harv_s = n_harv(i_n_rotation)
            P_harv_s = P_harv(i_n_rotation)
            k_harv_s = k_harv(i_n_rotation)
            Dim ir As Single
            ' The first climate option uses a fixed 10. Otherwise the value is the rainfall
            ' variability in percent: an SD of 120 and a mean of 600 give 20.
            If climate_clb.SelectedIndex = 0 Then
                ir = 10
            Else
                ir = Round(100 * SD_P_annual / P_annual)
            End If

            ' Button2 reads columns 1 to 8 of this row back by position, so the order of the
            ' values here must match the grid columns.
            Crop_info.Rows.Add(ComboBox1.SelectedItem, burn_CROP, Str(ir), Str(hi_est_s), Str(fres_est_s), FormatNumber(n_harv_s, 2, TriState.True), FormatNumber(P_harv_s, 2, TriState.True), FormatNumber(k_harv_s, 2, TriState.True), "0")
        End If


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim strategy_string(4) As String
        ' The rotation length comes from ListBox2, so every entry there must have a matching
        ' Crop_info row.
        n_rotation = ListBox2.Items.Count
        Dim resultado As String
        Dim soil_p As String
        Dim soil_k As String
        Dim soil_OM As String
        Dim fert_stat_fert As String


        ' creates text file for writing the desired info
        Using writer As StreamWriter = New StreamWriter(CurDir() & "\" & "results.txt")
            Dim time As DateTime = DateTime.Now
            Dim strDate As String = time.ToLongDateString()
            'Use ToShortDateString to get only the Date
            'Use ToLongDateString to get date as a string          
            resultado = "FertiliCalc"
            writer.WriteLine(resultado)
            writer.WriteLine("")

            resultado = vs(8) & "  " & strDate
            writer.WriteLine(resultado)

            writer.WriteLine("")
            writer.WriteLine("")

            writer.WriteLine("*** " & vs(9))
            writer.WriteLine("")

            ' input from crop info table by rotated crop

            For i = 1 To n_rotation

                ' Any edits the user made in the grid are taken over here. A cell that does not
                ' convert to a number makes CDbl throw, and results.txt is then left incomplete.
                y(i) = CDbl(Crop_info.Item(1, i - 1).Value.ToString)
                cv(i) = CInt(CDbl(Crop_info.Item(2, i - 1).Value.ToString))
                h_i(i) = CDbl(Crop_info.Item(3, i - 1).Value.ToString)
                fres(i) = CDbl(Crop_info.Item(4, i - 1).Value.ToString)
                n_harv(i) = CDbl(Crop_info.Item(5, i - 1).Value.ToString)
                P_harv(i) = CDbl(Crop_info.Item(6, i - 1).Value.ToString)
                k_harv(i) = CDbl(Crop_info.Item(7, i - 1).Value.ToString)
                irrigation(i) = CDbl(Crop_info.Item(8, i - 1).Value.ToString)
                ' The yield read from the grid is scaled by yield_factor before it is reported and
                ' used.
                y(i) = y(i) * yield_factor
                writer.WriteLine(crop_name(i) & "   " & vs(10) & " " & y(i) & " " & vs(11))
            Next

            writer.WriteLine("")
            writer.WriteLine("")

            ' inputs from crop info table by crops
            i = 0
            ' Marks the crops whose burn checkbox is ticked, numbering rows from 1 in the same
            ' order as the rotation.
            Dim cbcell As DataGridViewCheckBoxCell
            Dim row As DataGridViewRow

            For Each row In Crop_info.Rows
                i += 1
                cbcell = row.Cells.Item(Check_burn.Name)

                ' An unticked or untouched cell leaves burning(i) as it was, because this loop
                ' only ever sets the flag to 1.
                If Not (cbcell.Value Is Nothing) Then
                    If cbcell.Value = True Then
                        burning(i) = 1
                    End If

                End If
            Next

            ' If no strategy was chosen, the fourth option is used, the same one
            ' strat_SelectedIndexChanged forces when no soil data is given.
            If strat.SelectedIndex = -1 Then
                strat.SelectedIndex = 3
            End If



            ' The soil P reading is scaled by a factor chosen by the analysis method. For example,
            ' a factor of 2 and a reading of 10 give 20.
            P_conc_soil = CDbl(factor_option_P(P_method_cb.SelectedIndex).ToString) * CDbl(P_soil.Value)    ' soil P analysis  (mg/kg source???)
            K_conc_soil = CDbl(K_soil.Value)     ' soil K analysis (mg/ kg)
            som = CDbl(OrgMat.Value) ' input soil organic matter, 2% is predefined
            If som = 0 Then
                som = 2 ' if som = 0 set to 2 % as a default value 
            End If

            writer.WriteLine("*** " & vs(12))
            writer.WriteLine("")
            ' A zero soil value is reported with the localized text vs(13) instead of a number.
            If P_conc_soil <> 0 Then
                soil_p = Str(P_conc_soil)
            Else
                soil_p = vs(13)
            End If
            If K_conc_soil <> 0 Then
                soil_k = Str(K_conc_soil)
            Else
                soil_k = vs(13)
            End If

            If som <> 0 Then
                soil_OM = Str(som)
            Else
                soil_OM = vs(13)
            End If

            writer.WriteLine(vs(14) & " " & soil_p)
            writer.WriteLine("")
            writer.WriteLine(vs(15) & " " & soil_k)
            writer.WriteLine("")
            writer.WriteLine(vs(16) & " " & soil_OM)
            writer.WriteLine("")
            ' Soil types are numbered from 1 here, so the combo's index is shifted by one.
            n_type_soil = soil_type_num_cb.SelectedIndex + 1

            ' soil_analysis is only ever set to True here, never back to False.
            If P_conc_soil <> 0 Then
                soil_analysis = True
            End If

            writer.WriteLine(vs(17) & "  " & soil_textures(n_type_soil))
            writer.WriteLine("")
            writer.WriteLine("")

            ' strategy runs from 1 to 4 and indexes strategy_string, whose element 0 is not used.
            strategy = strat.SelectedIndex + 1

            strategy_string(1) = vs(18)
            strategy_string(2) = vs(19)
            strategy_string(3) = vs(20)
            strategy_string(4) = vs(21)

            writer.WriteLine("*** " & vs(22))
            writer.WriteLine("")
            writer.WriteLine("")


            writer.WriteLine(vs(23) & "  " & strategy_string(strategy))
            ' tillage is 1 only when CheckBox1 is ticked and 0 otherwise, and the report line
            ' follows the same choice.
            tillage = 0
            If CheckBox1.Checked = True Then
                tillage = 1
                fert_stat_fert = vs(24)
            Else
                fert_stat_fert = vs(25)
            End If
            writer.WriteLine("")

            writer.WriteLine(fert_stat_fert)
            writer.WriteLine("")

        End Using
        ' The calculations start only after the Using block has closed and flushed results.txt.
        clear_tables()
        fertilizer_1.main()
        mainx()

        sort_best_complex(1)
    End Sub

    ''' <summary>
    ''' Ranks compound fertilizers for rotation step i by how closely a single product rate meets
    ''' the P and K still needed after the budgets, and fills ComboBox_best_complex best first.
    ''' Which of the three searches runs depends on fertilizer_1.N(i) and on whether both P and K
    ''' are still needed.
    ''' </summary>
    Public Sub sort_best_complex(i As Integer)
        Dim print_fert(200) As String
        Dim prod As Single
        Dim n_low As Single
        Dim n_high As Single
        Dim js As Integer
        Dim xj_s(200) As Single
        Dim its As Integer
        Dim units_P As Single
        Dim units_K As Single

        ComboBox_best_complex.Text = "NPK"
        ComboBox_best_complex.Items.Clear()
        ComboBox_best_complex.SelectedItem = ""
        ' Every slot starts at 1e9, so any unfilled slot would sort after all real deviations.
        For js = 1 To number_fertilizer_list
            xj_s(js) = 1000000000.0
            rate_npk(js) = 0.0
            print_fert(js) = ""
        Next
        ' The N window, the candidate count and the P and K still needed serve all three
        ' strategies below.
        n_low = fertilizer_1.N(i) * 0.0
        ' The N a product brings along must fall between 0 and half of the N requirement for it to
        ' count as a candidate.
        n_high = fertilizer_1.N(i) * 0.5
        js = 0
        units_P = fertilizer_1.p(i) - P_budget
        units_K = fertilizer_1.k(i) - K_budget

        ' strategy 1 : with N
        If fertilizer_1.N(i) > 0 And units_P > 0 And units_K > 0 Then
            For its = 1 To number_fertilizer_list
                If type_fert(its) = 7 And organic_code(its) = 0 Then
                    ' a = cp/100/units_P and b = ck/100/units_K are the fractions of the P and K
                    ' need met by one unit of product. prod = (a+b)/(a²+b²) is the least-squares
                    ' rate for meeting both. For example, cp 20, ck 10, units_P 40 and units_K 20
                    ' give a = b = 0.005 and prod 200, which delivers exactly 40 P and 20 K.
                    prod = (cp(its) / 100 / units_P + ck(its) / 100 / units_K) / ((cp(its) / 100 / units_P) ^ 2 + (ck(its) / 100 / units_K) ^ 2)
                    If prod * cn(its) / 100 >= n_low And prod * cn(its) / 100 <= n_high Then
                        js += 1
                        ' The deviation is relative, the squared shortfall or excess of P and of K
                        ' each divided by its need, so P and K weigh equally whatever their size.
                        xj_s(js) = (prod * cp(its) / 100 - units_P) ^ 2 / (units_P) ^ 2 + (prod * ck(its) / 100 - units_K) ^ 2 / (units_K) ^ 2
                        print_fert(js) = name_fert(its)
                        rate_npk(its) = prod
                    End If
                End If
            Next its
        ElseIf fertilizer_1.N(i) = 0 Then
            ' strategy 2:  without N
            For its = 1 To number_fertilizer_list
                If type_fert(its) = 5 Then
                    ' With no N required, no N window applies, the rate is the larger of the two
                    ' ratios, and the deviation is the absolute sum of squares, not the relative
                    ' one.
                    prod = Max(cp(its) / 100 / units_P, ck(its) / 100 / units_K)
                    js += 1
                    xj_s(js) = (prod * cp(its) / 100 - units_P) ^ 2 + (prod * ck(its) / 100 - units_K) ^ 2
                    print_fert(js) = name_fert(its)
                End If
            Next its

        Else
            ' strategy 3: P non any input, N and P-K fixed
            For its = 1 To number_fertilizer_list
                If type_fert(its) = 4 Then
                    ' This branch runs when N is needed but P or K is not still owed. Only the P
                    ' ratio sets the rate, and the deviation combines P and N.
                    prod = cp(its) / 100 / units_P
                    If prod * cn(its) / 100 >= n_low And prod * cn(its) / 100 <= n_high Then
                        js += 1
                        xj_s(js) = (prod * cp(its) / 100 - units_P) ^ 2 + (prod * cn(its) / 100 - fertilizer_1.N(i)) ^ 2
                        print_fert(js) = name_fert(its)
                    End If
                End If
            Next its

        End If
        ' sorting fertilizers according to reduced quadratic deviation
        If js > 1 Then Selectionsort_double(xj_s, print_fert, 1, js)
        ' Names are added in ascending order of deviation, and empty slots are skipped.
        For its = 1 To js

            If print_fert(its) <> "" Then
                ComboBox_best_complex.Items.Add(print_fert(its))
            End If

        Next
    End Sub

    ''' <summary>
    ''' This is an ascending selection sort over list(first..last). Each name in list_name moves with
    ''' its value, so after the sort index 1 holds the best-matching fertilizer.
    ''' </summary>
    Sub Selectionsort_double(ByVal list() As Single, ByVal list_name() As String, ByVal first As Integer, ByVal last As Integer) 'sort the values stored in list along with their names in list_name

        Dim i As Integer
        Dim k As Integer
        Dim min_value As Single
        Dim min_index As Integer
        Dim min_name As String

        ' Arrays are reference types, so even though they are passed ByVal, the caller's arrays
        ' are sorted in place.
        For i = first To last - 1        'minus 1 becuase the last element will already be sorted 
            min_value = list(i)
            min_name = list_name(i)
            min_index = i

            For k = i + 1 To last    'start from the element after the one that has already been selected 
                ' The strict comparison keeps the first minimum found when values are equal.
                If list(k) < min_value Then      'if the current element is less than the min...
                    min_value = list(k)          'set current element to the min variable ...
                    min_name = list_name(k)
                    min_index = k                'note its position in the array
                End If
            Next

            ' The old list(i) must be written to min_index before list(i) is overwritten. When the
            ' minimum is already at i, both writes leave the arrays unchanged.
            list(min_index) = list(i)            'switch the values around since two elements need to be swapped
            list_name(min_index) = list_name(i)

            list(i) = min_value               'switch the values around
            list_name(i) = min_name

        Next
    End Sub

End Class
