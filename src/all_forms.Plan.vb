' Turns a fertilizer plan into results. Each click of Button3b saves the fertilizer grid for the
' current crop of the rotation into per-crop arrays, then moves to the next crop. After the last
' crop, calculate runs mainx and posts the whole plan as JSON to a server. From the reply it takes
' per-crop rates, losses and costs, and works out nutrient budgets against what the crops export.
' Results are appended to results.txt and shown in grids, indexed by the case counter icase. All
' data passes through shared fields of all_forms, so the crops must be entered in rotation order
' before calculate can use them.
Imports System.Windows.forms
Imports System.Windows.Forms.Application
Imports System.Math
Imports System
Imports Newtonsoft
Imports Newtonsoft.Json


Partial Public Class all_forms
    Inherits System.Windows.Forms.Form

    'Zerocal main program (management program)

    Private Sub Button3b_Click(sender As Object, e As EventArgs) Handles Button3b.Click


        Dim k As Integer

        ' Indexed from 1 by grid row, so its 201 slots bound how many rows the loops below can
        ' fill.
        Dim fert_index(200) As Integer


        ' With annual precipitation above 700, the climate list is forced to its first entry,
        ' which create_json later sends as water_supply.
        If P_annual > 700 Then climate_clb.SelectedIndex = 0
        ' Every crop except the last updates the P and K budgets. It removes fertilizer_1's
        ' amounts for this crop and adds P_complex or K_complex times rate_complex, then calls
        ' sort_best_complex with the next crop's number.
        If icount_crop < n_rotation Then
            P_budget = P_budget - fertilizer_1.p(icount_crop) + P_complex * rate_complex
            K_budget = K_budget - fertilizer_1.k(icount_crop) + K_complex * rate_complex
            Call sort_best_complex(icount_crop + 1)
        End If

        Dim rowsCntz As Integer = fert_info.Rows.Count
        ' create_json reads this per-crop count to know how many products to send for each crop.
        n_ferts_selected(icount_crop) = rowsCntz


        ' Products are stored from index 1 in grid row order. If a name matches nothing in
        ' name_fert, fert_index(k+1) stays 0 and index 0 is used below. If a name matches twice, the last
        ' match wins.
        For k = 0 To rowsCntz - 1

            ' Column 0 of the grid holds the commercial name.
            fertil(k + 1) = fert_info.Item(0, k).Value
            'Called Commerc name to select composition
            For j = 1 To number_fertilizer_list
                If name_fert(j) = fertil(k + 1) Then
                    fert_index(k + 1) = j
                    ' Kept per crop, because the flat fertil and fert_index arrays are overwritten
                    ' by the next crop.
                    n_fert_crop(icount_crop, k + 1) = j	'Stores number fertilizer fertilizer(crop)
                End If
            Next
        Next


        'Fertilizer composition
        Dim k1 As Integer
        ' Row k here is grid row k-1. Ca, Mg and S percentages come from the master lists, while
        ' N, P and K come from grid columns 2 to 4, so values edited in the grid win. For example,
        ' a cell of 46 gives cnz = 0.46.
        For k = 1 To rowsCntz
            k1 = fert_index(k)
            ccaz(k) = cca(k1) / 100.0F
            cmgz(k) = cmg(k1) / 100.0F
            csz(k) = cs(k1) / 100.0F
            type_fertz(k) = type_fert(k1)
            name_fertz(k) = name_fert(k1)
            organic_codez(k) = organic_code(k1)
            frac_nh4z(k) = frac_nh4(k1)
            ' The price is divided by price_factor here, and costs are multiplied by price_factor
            ' when shown, so both must use the same price_factor. Grid cells go through ToString and
            ' an implicit conversion, so they must parse in the current culture.
            price_fertz(k) = fert_info.Item(1, k - 1).Value.ToString / price_factor   'to update previous tables 11-11-2019 
            cnz(k) = fert_info.Item(2, k - 1).Value.ToString / 100.0
            cpz(k) = fert_info.Item(3, k - 1).Value.ToString / 100.0
            ckz(k) = fert_info.Item(4, k - 1).Value.ToString / 100.0
            ' create_json sends these per-crop numbers as prod_index.
            i_number_fert(k) = k1	'Number fertilizer
            i_number_fert_crop(icount_crop, k) = k1
        Next

        'check fertilizer incorporate
        k = 0
        ' k restarts at 1, so each flag lines up with the product in the same position above. An
        ' empty or unchecked cell gives 0.
        For Each row As DataGridViewRow In fert_info.Rows
            k = k + 1
            Dim cellc = DirectCast(row.Cells(check_incorporate.Name), DataGridViewCheckBoxCell)
            ' AndAlso keeps an empty cell (Nothing) from being compared to True.
            If (cellc.Value IsNot Nothing AndAlso cellc.Value = True) Then
                incorporate(k) = 1
                incorporate_crop(icount_crop, k) = 1
            Else
                incorporate(k) = 0
                incorporate_crop(icount_crop, k) = 0
            End If
        Next
        'Now basal application
        k = 0
        ' Same pattern for the basal column, stored per crop for create_json's code_bas.
        For Each row As DataGridViewRow In fert_info.Rows
            k = k + 1
            Dim cellc = DirectCast(row.Cells(check_basal.Name), DataGridViewCheckBoxCell)

            If (cellc.Value IsNot Nothing AndAlso cellc.Value = True) Then
                basal(k) = 1
                basal_crop(icount_crop, k) = 1
            Else
                basal(k) = 0
                basal_crop(icount_crop, k) = 0
            End If
        Next


        ' With n_rotation = 3 and icount_crop at 1, the first two clicks clear the grid and show
        ' crops 2 and 3 on tab 1; the third click runs calculate.
        If icount_crop < n_rotation Then
            icount_crop = icount_crop + 1
            fert_info.ClearSelection()
            fert_info.Rows.Clear()
            fert_info.Refresh()
            TabControl1.SelectedIndex = 1
            Call ListBox6.Items.Clear()
            Call ListBox6.Items.Add(crop_name(icount_crop))

        Else
            Call calculate()

        End If


    End Sub

    ''' <summary>
    ''' Takes the integer part before the first "," or "." and only one digit after it. For example,
    ''' "12,37" and "12.37" both give 12.3, whatever the culture, and "-8.5" gives -8.5. Except for
    ''' the exact string "0", the input must contain a separator and at least one digit after it.
    ''' </summary>
    Private Function get_num(cadena As String) As Single


        Dim car As String
        Dim iy, ia As Integer
        Dim ans As Single
        Dim cadena1, cadena2 As String


        ' If no separator is found, ia stays 0 and the loop ends with iy equal to the length.
        For iy = 0 To cadena.Length - 1
            car = cadena.Substring(iy, 1)
            If car = "," Or car = "." Then
                ia = iy
                Exit For
            End If
        Next
        cadena1 = cadena.Substring(0, ia)
        ' The string "0" has no separator, so the Substring below would start past its end; that
        ' is why it is handled here.
        If cadena <> "0" Then
            cadena2 = cadena.Substring(iy + 1, 1) 'decimals
            ' cadena2 is converted implicitly from a string. The sign of the whole string is
            ' applied to the decimal digit so that "-0.5" gives Val("-0") + -1*5/10 = -0.5.
            ans = Val(cadena1) + If(cadena.StartsWith("-"), -1, 1) * cadena2 / 10.0
        Else
            ans = 0
        End If
        Return ans


    End Function


    ''' <summary>
    ''' Runs one complete case: the local model, the server query, the per-crop parsing and budgets,
    ''' then file and grid output.
    ''' </summary>
    Private Sub calculate()


        Dim crop_name_idx As String  'string for crop name (to avoid repetition)
        Dim server_addr As String

        Dim json_parsed As IDictionary(Of String, IDictionary(Of String, String))
        Dim json_parsed_data(20) As IDictionary(Of String, String)


        input_n = 0
        input_p = 0
        input_k = 0
        input_ca = 0
        input_mg = 0
        input_s = 0

        ' The endpoint is server_name joined to reference_server with a slash.
        server_addr = server_name + "/" + reference_server

        ' icase counts calculations; moving icase_nad to it makes fill_tables show this new case.
        icase += 1  'the variable icase is above i := crop 
        icase_nad.Maximum = icase
        icase_nad.Value = icase
        Call mainx()   'the program starts here

        'for querying server:
        Call create_json()
        Dim client As New Net.Http.HttpClient()
        Dim content = New Net.Http.StringContent(jsondata_inp, System.Text.Encoding.UTF8, "application/json")
        ' TLS 1.2 is set before the POST so the request uses it.
        System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

        ' .Result blocks the form until the reply arrives; a failed request surfaces as an
        ' exception from here.
        Dim response As String = client.PostAsync(server_addr, content).Result.Content.ReadAsStringAsync().Result
        client.Dispose()

        ' Zeroed again after mainx and the server call, so the sums below start from zero for this
        ' case.
        input_n = 0
        input_p = 0
        input_k = 0
        input_ca = 0
        input_mg = 0
        input_s = 0
        ' The reply must be an object of crop entries, each a string-to-string map; every number
        ' arrives as text and goes through get_num.
        json_parsed = Json.JsonConvert.DeserializeObject _
                       (Of IDictionary(Of String, IDictionary(Of String, String)))(response)

        ' Entries are looked up by the counter, not by pair.Key, so the reply must use keys "1",
        ' "2" and so on. Str(1) gives " 1", and Trim removes the leading space.
        i = 0
        'below loop to study the n_rotation number of crops
        For Each pair As KeyValuePair(Of String,
                                        IDictionary(Of String, String)) In json_parsed
            i += 1
            crop_name_idx = Trim(Str(i)) 'string with crop as number
            json_parsed_data(i) = json_parsed(crop_name_idx) 'store data for the i crop
            ' The server's crop_id indexes name_crop to get the label used in results.txt.
            crop_name_id(i) = name_crop(Val(json_parsed_data(i)("crop_id"))) 'string for crop name
            N_f(i) = get_num(json_parsed_data(i)("n_fert_avg"))
            P_f(i) = get_num(json_parsed_data(i)("p_fert"))
            K_f(i) = get_num(json_parsed_data(i)("k_fert"))
            N_fx(i) = get_num(json_parsed_data(i)("n_fert_max"))
            N_fn(i) = get_num(json_parsed_data(i)("n_fert_min"))
            delta_h(i) = get_num(json_parsed_data(i)("acidification"))
            ' Cost is stored per case so fill_tables can show earlier cases.
            z_cost(icase, i) = get_num(json_parsed_data(i)("cost_fertilizers"))
            z_n_lossp(i) = get_num(json_parsed_data(i)("percent_N_loss"))
            z_n_loss_volat(i) = get_num(json_parsed_data(i)("N_loss_volatilization"))
            z_N_loss_denit(i) = get_num(json_parsed_data(i)("N_loss_denitrification"))
            z_n_loss_leach(i) = get_num(json_parsed_data(i)("N_loss_leaching"))
            ' Total N loss is the sum of the three paths; for example, 10 + 4 + 16 gives 30.
            z_n_loss(i) = z_n_loss_volat(i) + z_N_loss_denit(i) + z_n_loss_leach(i)

            Dim dm_harvest As Single
            ' With y = 8000 and dmh = 86, the harvested dry matter is 6880.
            dm_harvest = y(i) * dmh(i) / 100.0F
            Dim dm_residue As Single
            ' This equals dm_harvest*(100-h_i)/h_i. For h_i = 50, residue equals harvest (6880);
            ' h_i = 0 makes it infinite.
            dm_residue = dm_harvest * (1.0F - h_i(i) / 100.0F) / h_i(i) * 100.0F
            ' Each export is harvest content plus the share of residue not left in the field (1 -
            ' fres/100). With fres = 100, only the harvest counts.
            P_exported(i) = dm_harvest * P_harv(i) / 100.0F + dm_residue * (1.0F - fres(i) / 100.0F) * P_res(i) / 100.0F
            Ca_exported(i) = dm_harvest * ca_harv(i) / 100.0F + dm_residue * (1.0F - fres(i) / 100.0F) * ca_res(i) / 100.0F
            Mg_exported(i) = dm_harvest * mg_harv(i) / 100.0F + dm_residue * (1.0F - fres(i) / 100.0F) * mg_res(i) / 100.0F
            S_exported(i) = dm_harvest * s_harv(i) / 100.0F + dm_residue * (1.0F - fres(i) / 100.0F) * s_res(i) / 100.0F

            N_exported(i) = dm_harvest * n_harv(i) / 100.0F + dm_residue * (1.0F - fres(i) / 100.0F) * n_res(i) / 100.0F
            K_exported(i) = dm_harvest * k_harv(i) / 100.0F + dm_residue * (1.0F - fres(i) / 100.0F) * k_res(i) / 100.0F


            ' True when all three residue concentrations are positive or fres is exactly 1.
            ' write_output prints the Ca/Mg/S balance only from crop 1's flag.
            If ca_res(i) > 0.0F And mg_res(i) > 0.0F And s_res(i) > 0.0F Then
                CaMgS(i) = True
                'Usually fres 1 is used in this cases (like grasslands)
            Else
                '  Adjust Ca, Mg and S for exports, if later used
                If fres(i) = 1 Then
                    CaMgS(i) = True
                Else
                    CaMgS(i) = False
                End If
            End If


            Dim rate_x As Integer

            ' Each crop has five product slots; the keys are "rate_0" to "rate_4" and "product_0"
            ' to "product_4".
            For ir = 0 To 4 'rates(strategy, i)
                z_f_rate(icase, i, ir) = get_num(json_parsed_data(i) _
                                                ("rate_" + Trim(Str(ir))))
                ' The server's product number indexes the master lists name_fert, cp, ck, cca,
                ' cmg, cs and cn.
                rate_x = CInt(json_parsed_data(i)("product_" + Trim(Str(ir))))
                'number product server
                z_ferti_name(icase, i, ir) = name_fert(rate_x)

                ' These sums are not reset per crop, so after the loop they are rotation totals.
                ' For example, 100 of a product with cn = 46 adds 46 to input_n.
                input_p = input_p + z_f_rate(icase, i, ir) * cp(rate_x) / 100.0F
                input_k = input_k + z_f_rate(icase, i, ir) * ck(rate_x) / 100.0F
                input_ca = input_ca + z_f_rate(icase, i, ir) * cca(rate_x) / 100.0F
                input_mg = input_mg + z_f_rate(icase, i, ir) * cmg(rate_x) / 100.0F
                input_s = input_s + z_f_rate(icase, i, ir) * cs(rate_x) / 100.0F
                input_n = input_n + z_f_rate(icase, i, ir) * cn(rate_x) / 100.0F
            Next

            Dim n_lost As Single
            ' Taken from the running input_n at this point, before this crop's removals below.
            n_lost = z_n_lossp(i) / 100.0F * input_n

            input_p = input_p - P_exported(i)
            input_k = input_k - K_exported(i)
            input_ca = input_ca - Ca_exported(i)
            input_mg = input_mg - Mg_exported(i)
            ' S in burnt residue is residue dry matter times fres% times s_res% times burning, so
            ' burning = 0 drops the term.
            input_s = input_s - S_exported(i) - (y(i) * dmh(i) / 100.0F * (100.0F - h_i(i)) / h_i(i)) _
                * fres(i) / 100.0F * s_res(i) / 100.0F * burning(i)

            ' The N balance subtracts N_f, burnt residue N and the loss n_lost, and adds fixation
            ' n_kg_fix.
            input_n = input_n - N_f(i) - (y(i) * dmh(i) / 100.0F * (100.0F - h_i(i)) / h_i(i)) _
                * fres(i) / 100.0F * n_res(i) / 100.0F * burning(i) - n_lost + n_kg_fix(i)

            ' The z_ arrays are overwritten on the next calculate; these per-case copies let
            ' fill_tables show any case chosen in icase_nad.
            zz_n_loss_leach(icase, i) = z_n_loss_leach(i)
            zz_n_loss_volat(icase, i) = z_n_loss_volat(i)
            zz_N_loss_denit(icase, i) = z_N_loss_denit(i)
            zz_n_loss(icase, i) = z_n_loss(i)
            zz_n_lossp(icase, i) = z_n_lossp(i)
            zdelta_h(icase, i) = delta_h(i)

        Next
        ' Rotation totals are kept per case; fill_tables divides them by n_rotation to give
        ' per-crop averages.
        N_bud(icase) = input_n      'Create vector to avoid bug
        P_bud(icase) = input_p
        K_bud(icase) = input_k
        ca_bud(icase) = input_ca
        mg_bud(icase) = input_mg
        s_bud(icase) = input_s

        ' Both writers append to results.txt before the grids are refilled.
        Call write_common_data_N()
        Call write_output()
        Call fill_tables()

        TabControl1.SelectedIndex = 2

    End Sub


    ''' <summary>
    ''' Builds jsondata_inp from the shared soil, climate, crop and per-crop product fields;
    ''' calculate posts it.
    ''' </summary>
    Private Sub create_json()


        ' crop_list limits n_rotation to 20. crop_fertilizer holds every product of the plan, up to
        ' ten crops of five products each, the bounds of i_number_fert_crop.
        Dim crop_list(20), crop_fertilizer(50) As Hashtable  'arrays of Hashes
        Dim params_list As Hashtable
        Dim crop_json, fert_list As List(Of Hashtable)

        params_list = New Hashtable 'define empty hash for parameters
        params_list.Add("soil_n", n_type_soil)  'n_type_soil is soil_texture
        params_list.Add("p_conc", P_conc_soil)
        params_list.Add("k_conc", K_conc_soil)
        params_list.Add("som", som)
        ' NumericUpDown values are Decimal and are serialized as JSON numbers.
        params_list.Add("cec", CEC_nad.Value) 'CEC
        params_list.Add("ph", ph_nad.Value) 'pH
        params_list.Add("p_method", P_method_cb.SelectedIndex)
        params_list.Add("water_supply", climate_clb.SelectedIndex)
        ' SelectedIndex is 0-based; the server receives strategy from 1.
        params_list.Add("strategy", strat.SelectedIndex + 1)
        params_list.Add("tillage", tillage)
        params_list.Add("no3_water", CDbl(nno3_nad.Value))

        crop_json = New List(Of Hashtable)
        ' Crops are added from 1, so the JSON "list" array is in rotation order.
        For i = 1 To n_rotation
            crop_list(i) = New Hashtable
            crop_list(i).Add("crop_n", number_crop_in_list(i))
            crop_list(i).Add("y", y(i))
            crop_list(i).Add("cv", cv(i))
            crop_list(i).Add("h_i", h_i(i))
            crop_list(i).Add("fres", fres(i))
            crop_list(i).Add("n_harv", n_harv(i))
            crop_list(i).Add("p_harv", P_harv(i))
            crop_list(i).Add("k_harv", k_harv(i))
            crop_list(i).Add("burning", burning(i))
            crop_list(i).Add("irrigation", irrigation(i))  'not in main form
            crop_json.Add(crop_list(i))
        Next

        ' k numbers every crop-product pair across the rotation; crop_n carries the 1-based crop
        ' the product belongs to.
        Dim k As Integer = 0
        fert_list = New List(Of Hashtable)
        For j = 1 To n_rotation
            For i = 1 To n_ferts_selected(j)
                k = k + 1
                crop_fertilizer(k) = New Hashtable
                crop_fertilizer(k).Add("crop_n", j)
                crop_fertilizer(k).Add("prod_index",
                                       i_number_fert_crop(j, i)) 'Products selected crop n
                crop_fertilizer(k).Add("code_inc", incorporate_crop(j, i))
                crop_fertilizer(k).Add("code_bas", basal_crop(j, i))
                fert_list.Add(crop_fertilizer(k))
            Next
        Next

        Dim coord As New Hashtable
        coord.Add("lat", latitude_deg)
        coord.Add("long", longitude_deg)
        coord.Add("P_annual", P_annual)
        coord.Add("SD_P_annual", SD_P_annual)
        coord.Add("P_winter", P_winter)

        Dim parameters_v As New Hashtable
        parameters_v.Add("params", params_list)
        parameters_v.Add("list", crop_json)
        parameters_v.Add("fert", fert_list)
        parameters_v.Add("coord", coord)

        ' Top-level keys are params, list, fert and coord. Key order inside each object follows
        ' Hashtable enumeration, not the order of Add.
        jsondata_inp = Json.JsonConvert.SerializeObject(parameters_v,
                         Json.Formatting.Indented)

    End Sub

    ''' <summary>
    ''' Opens results.txt in append mode in the current directory, so each case is written after the
    ''' previous ones. vs supplies the label texts by index.
    ''' </summary>
    Public Sub write_common_data_N()


        Dim xN, xP, xK As Single
        Dim texto As String

        'writes the output from the program. The data are written in results.txt

        Using objWriter As New System.IO.StreamWriter(CurDir() + "\results.txt", True)

            objWriter.WriteLine("")
            objWriter.WriteLine("")
            objWriter.WriteLine(vs(119) + " " + CStr(icase))
            objWriter.WriteLine("")
            texto = "*** " + vs(74) + " "
            objWriter.WriteLine(texto)
            objWriter.WriteLine("")
            ' One line per crop with N, P and K divided by rate_factor and rounded; Str puts a
            ' leading space before positive values.
            For ijk = 1 To n_rotation
                xN = N_f(ijk)
                xP = P_f(ijk)
                xK = K_f(ijk)
                ' Nutrient amounts are divided by rate_factor for display, while costs are multiplied
                ' by price_factor.
                texto = crop_name_id(ijk) + ":   " + Str(Math.Round(xN / rate_factor)) +
                        "  " + vs(75) + " " + Str(Math.Round(xP / rate_factor)) + "  " + vs(76) + " " +
                        Str(Math.Round(xK / rate_factor)) + "  " + vs(77)
                objWriter.WriteLine(texto)
                objWriter.WriteLine("")
            Next
            objWriter.WriteLine("")
            texto = "*** " + vs(78)
            objWriter.WriteLine(texto)
            objWriter.WriteLine("")

            For ijk = 1 To n_rotation
                ' The minimum, maximum and chosen N rates are printed only for crops with cv above
                ' 0.
                If cv(ijk) > 0 Then
                    objWriter.WriteLine("")
                    objWriter.WriteLine("*** " + vs(89) + " " + crop_name(ijk))
                    objWriter.WriteLine("")

                    objWriter.WriteLine(vs(90) + "  " + Str(Math.Round(N_fn(ijk) / rate_factor)) + "  " + vs(75))
                    objWriter.WriteLine("")
                    objWriter.WriteLine(vs(91) + "  " + Str(Math.Round(N_fx(ijk) / rate_factor)) + "  " + vs(75))
                    objWriter.WriteLine("")
                    objWriter.WriteLine(vs(92) + "  " + Str(Math.Round(N_f(ijk) / rate_factor)) + "  " + vs(75))
                    objWriter.WriteLine("")
                End If
            Next

        End Using

    End Sub

    Public Sub write_output()

        Dim texto As String
        Dim fert_rate(20), fertiliz_name(20) As String

        'writes the output from the program. The data are written in results.txt

        Using objWriter As New System.IO.StreamWriter(CurDir() + "\results.txt", True)

            ' Only slots with a positive rate get a name and rounded rate; the others stay empty.
            For ijk = 1 To n_rotation
                For i = 0 To 4
                    If z_f_rate(icase, ijk, i) > 0 Then
                        fert_rate(i) = Str(Math.Round(z_f_rate(icase, ijk, i)))
                        fertiliz_name(i) = z_ferti_name(icase, ijk, i)
                    Else
                        fert_rate(i) = ""
                        fertiliz_name(i) = ""
                    End If
                Next

                texto = vs(78) + "  : "
                For i = 0 To 4
                    If z_f_rate(icase, ijk, i) <> 0 Then
                        texto = texto + fertiliz_name(i) + " " + fert_rate(i) + " " + vs(81) + "  "
                    End If
                Next
                ' Cost is multiplied by price_factor, matching the division when prices were read.
                texto = texto + ",    " + vs(82) + "  " + Str(Math.Round(z_cost(icase, ijk) * price_factor)) +
                        " " + vs(83)

                objWriter.WriteLine(texto)
                objWriter.WriteLine(vs(98) + " " + Str(Math.Round(delta_h(ijk) / rate_factor)) + " " +
                                    vs(81) + " " + vs(99))
                objWriter.WriteLine("N  " + vs(103) + " " + Str(Math.Round(z_n_loss(ijk) / rate_factor)) +
                                    " " + vs(81))
                objWriter.WriteLine("N  " + vs(103) + " " + Str(Math.Round(z_n_lossp(ijk))) + " % ")

                objWriter.WriteLine("")
            Next

            objWriter.WriteLine("")
            objWriter.WriteLine("")
            ' The P and K per-crop averages are printed only if any N, P or K total exceeds 1 in
            ' absolute value. For example, input_p = -90 over 3 crops with rate_factor 1 prints
            ' -30.
            If Abs(input_n) > 1.0F Or Abs(input_p) > 1.0F Or
                Abs(input_k) > 1.0F Then

                texto = vs(85) + "  " + Str(Math.Round(input_p / n_rotation / rate_factor)) + "  " + vs(76) + ",  " + Str(Math.Round(input_k / n_rotation / rate_factor)) + "  " + vs(77)
                objWriter.WriteLine(texto)
                objWriter.WriteLine("")
                objWriter.WriteLine("")
            End If


            ' Decided by the first crop's CaMgS flag alone.
            If CaMgS(1) = True Then
                texto = vs(85) + "  " + Str(Math.Round(input_ca / n_rotation / rate_factor)) +
                        "  " + vs(86) + ",  " + Str(Math.Round(input_mg / n_rotation / rate_factor)) +
                        "  " + vs(87) + ",  " + Str(Math.Round(input_s / n_rotation / rate_factor)) +
                        "  " + vs(88)
                objWriter.WriteLine(texto)
                objWriter.WriteLine("")
                objWriter.WriteLine("")
            End If


        End Using


    End Sub

    ''' <summary>
    ''' Refills the result grids for the case chosen in icase_nad after clear_tables empties them.
    ''' </summary>
    Public Sub fill_tables()


        Dim fert_rate(20), fertiliz_name(20) As String

        ' This local icase hides the shared counter, so the case shown follows the spinner;
        ' calculate sets the spinner to the newest case first.
        Dim icase As Integer = Convert.ToInt32(icase_nad.Value)
        Call clear_tables()
        For ijk = 1 To n_rotation


            For i = 0 To 4
                If z_f_rate(icase, ijk, i) > 0 Then
                    fert_rate(i) = Str(Math.Round(z_f_rate(icase, ijk, i)))
                    fertiliz_name(i) = z_ferti_name(icase, ijk, i)
                Else
                    fert_rate(i) = ""
                    fertiliz_name(i) = ""
                End If
            Next

            ' The first four products go to dgv_basal with the crop name, and the fifth to
            ' dgv_top.
            Dim row11 = New String() {crop_name(ijk), fertiliz_name(0), fert_rate(0),
                fertiliz_name(1), fert_rate(1), fertiliz_name(2), fert_rate(2),
                fertiliz_name(3), fert_rate(3)}

            Dim row12 = New String() {fertiliz_name(4), fert_rate(4)}


            ' Loss columns come from the per-case zz_ copies, so older cases display correctly.
            Dim row4 = New String() {crop_name(ijk), Str(Math.Round(zz_n_loss_volat(icase, ijk) /
                rate_factor)), Str(Math.Round(zz_N_loss_denit(icase, ijk) / rate_factor)),
                Str(Math.Round(zz_n_loss_leach(icase, ijk) / rate_factor)), Str(Math.Round(zz_n_loss(icase, ijk) / rate_factor)),
                 Str(Math.Round(zz_n_lossp(icase, ijk)))}

            Dim row6 = New String() {Str(Math.Round(zdelta_h(icase, ijk) / rate_factor))}

            Dim row10 = New String() {Str(Math.Round(z_cost(icase, ijk) * price_factor))}

            dgv_basal.Rows.Add(row11)
            'Table has to be extended because one fertilizer will be produced 
            ' Mixture: change to row11 and row12 in three tables
            dgv_top.Rows.Add(row12)
            dgv4.Rows.Add(row4)
            dgv6.Rows.Add(row6)
            dgv_cost.Rows.Add(row10)

            dgv_basal.ClearSelection()

            dgv_top.ClearSelection()
            dgv4.ClearSelection()
            dgv6.ClearSelection()
            dgv_top.ClearSelection()

        Next


        ' One row of per-crop averages. For example, N_bud = 120 over 3 crops with rate_factor 1
        ' shows 40.
        Dim row2 = New String() {Str(Math.Round(N_bud(icase) / n_rotation / rate_factor)),
            Str(Math.Round(P_bud(icase) / n_rotation / rate_factor)), Str(Math.Round(K_bud(icase) / n_rotation / rate_factor)),
            Str(Math.Round(ca_bud(icase) / n_rotation / rate_factor)), Str(Math.Round(mg_bud(icase) / n_rotation / rate_factor)),
            Str(Math.Round(s_bud(icase) / n_rotation / rate_factor))}

        dgv2.Rows.Add(row2)
        dgv2.ClearSelection()


    End Sub

    ''' <summary>
    ''' End stops the whole process at once, without the usual form closing.
    ''' </summary>
    Private Sub Button1b_Click(sender As Object, e As EventArgs)

        'exit program
        End


    End Sub

    ''' <summary>
    ''' With equal values, Min returns value2. If either value is NaN, the comparison is False, so Min
    ''' returns value2 and Max returns value1.
    ''' </summary>
    Public Function Min(ByVal value1 As Single, ByVal value2 As Single) As Single

        If value1 < value2 Then
            Min = value1
        Else
            Min = value2
        End If
    End Function

    ''' <summary>
    ''' With equal values, Max returns value1.
    ''' </summary>
    Public Function Max(ByVal value1 As Single, ByVal value2 As Single) As Single
        If value1 < value2 Then
            Max = value2
        Else
            Max = value1
        End If
    End Function

    Private Sub Button3b_ControlAdded(sender As Object, e As ControlEventArgs) Handles Button3b.ControlAdded

    End Sub

End Class
