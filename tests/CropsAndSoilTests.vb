''' <summary>Jobs 1 to 7 and 10 of tab 1, through the form's own controls.</summary>
Public Class CropsAndSoilTests
    <Theory>
    <InlineData("en", "Crops and soil", "Wheat", "Cattle manure")>
    <InlineData("es", "Cultivos y suelo", "Trigo", "Estiércol de vacuno")>
    Sub Start_shows_the_language_of_info_txt_the_lists_location_and_rainfall(language As String, tab As String, crop As String, fertilizer As String)
        Dim form = FormDriver.Start(language)
        Assert.Equal(tab, form.TabPage1.Text)
        Assert.Contains(crop, form.ComboBox1.Items.Cast(Of String)())
        Assert.Equal(13, form.ComboBox1.Items.Count)
        Assert.Contains(fertilizer, form.ComboBox_fertilizers.Items.Cast(Of String)())
        Assert.Equal(40.4D, form.latitude_nad.Value)
        Assert.Equal(-3.7D, form.longitude_nad.Value)
        Assert.Equal(862.0F, form.P_annual)
    End Sub

    <Fact>
    Sub Start_without_info_txt_says_so()
        Dim form As all_forms = Nothing
        Dim shown = FormDriver.Dialogs(Sub() form = FormDriver.StartWith(Nothing))
        Assert.Contains(shown, Function(s) s.EndsWith("info.txt does not exist"))
        ' It still opens, in the first language of the table, with the rainfall of 0 N 0 E.
        Assert.Contains("Wheat", form.ComboBox1.Items.Cast(Of String)())
        Assert.Equal(1650.0F, form.P_annual)
    End Sub

    <Fact>
    Sub Choosing_a_crop_shows_its_latin_name()
        Dim form = FormDriver.Start()
        form.ComboBox1.SelectedItem = "Alfalfa"
        Assert.Equal("Medicago sativa", form.ListBox3.Items(0))
    End Sub

    <Fact>
    Sub Plus_adds_the_crop_with_its_defaults_and_the_climate_cv()
        Dim form = FormDriver.Start()
        FormDriver.AddCrop(form, "Wheat", 5000)
        form.climate_clb.SelectedIndex = 0
        FormDriver.AddCrop(form, "Maize", 9000)
        Assert.Equal({"Wheat", "Maize"}, form.ListBox2.Items.Cast(Of String)())
        ' Rainfed: SD 192 of 862 mm is 22 %; irrigated: a fixed 10 %.
        Assert.Equal({"Wheat", "5000", "22", "45", "50", "2.10", "0.38", "0.45", "0", ""}, FormDriver.Cells(form.Crop_info, 0))
        Assert.Equal("10", FormDriver.Cells(form.Crop_info, 1)(2))
    End Sub

    <Fact>
    Sub Soil_texture_sets_typical_cec_and_hydrologic_group()
        Dim form = FormDriver.Start()
        form.soil_type_num_cb.SelectedItem = "Clay"
        Assert.Equal(300D, form.CEC_nad.Value)
        Assert.Equal(4D, form.hid_group_nad.Value)
    End Sub

    <Fact>
    Sub Strategy_and_climate_are_single_choice_and_maintenance_only_without_analysis()
        Dim form = FormDriver.Start()
        form.climate_clb.SelectedIndex = 0
        Assert.Equal({0}, form.climate_clb.CheckedIndices.Cast(Of Integer)())
        form.strat.SelectedIndex = 0
        Assert.Equal({3}, form.strat.CheckedIndices.Cast(Of Integer)())
        form.P_soil.Value = 10
        form.strat.SelectedIndex = 1
        Assert.Equal({1}, form.strat.CheckedIndices.Cast(Of Integer)())
    End Sub

    <Fact>
    Sub A_new_latitude_looks_up_the_rainfall_of_its_cell()
        Dim form = FormDriver.Start()
        form.latitude_nad.Value = 43.1D
        Assert.Equal(43.1F, form.latitude_deg)
        ' Row -3.75,43.25 of P_global.
        Assert.Equal(1072.0F, form.P_annual)
        Assert.Equal(234.0F, form.SD_P_annual)
        Assert.Equal(429.0F, form.P_winter)

        ' A site in the southern hemisphere.
        form = FormDriver.StartWith(String.Format(FormDriver.Madrid, "en", "http://127.0.0.1:9").Replace("40.4", "-34.6").Replace("-3.7", "-58.4"))
        Assert.Equal(-34.6D, form.latitude_nad.Value)
        Assert.Equal(1210.0F, form.P_annual)
    End Sub

    <Fact>
    Sub Check_mark_writes_results_and_shows_the_nutrient_requirements()
        Dim form = FormDriver.Start()
        FormDriver.AddCrop(form, "Wheat", 5000)
        FormDriver.AddCrop(form, "Soybean", 3000)
        form.Button2.PerformClick()
        Assert.Equal({"Wheat", "5000", "80", "19", "52", "43", "63", "2.76"}, FormDriver.Cells(form.dgv1, 0))
        Assert.Equal("Soybean", FormDriver.Cells(form.dgv1, 1)(0))
        Assert.Equal(1, form.TabControl1.SelectedIndex)
        Assert.Equal("Wheat", form.ListBox6.Items(0))
        Assert.NotEmpty(form.ComboBox_best_complex.Items)
        Dim results = File.ReadAllLines("results.txt")
        Assert.Equal("FertiliCalc", results(0))
        Assert.Contains("Soybean   expected yield 3000 kg/ha", results)
        Assert.Contains("Strategy  Maintenance (if soil analysis not available)", results)

        ' A ten-year rotation.
        form = FormDriver.Start()
        For year As Integer = 1 To 10
            FormDriver.AddCrop(form, "Wheat", 5000)
        Next
        form.Button2.PerformClick()
        Assert.Equal({"Wheat", "5000", "113"}, FormDriver.Cells(form.dgv1, 9).Take(3))
    End Sub

    <Fact>
    Sub Info_menus_show_credits_and_about_and_write_the_pdfs()
        Dim form = FormDriver.Start()
        Dim shown = FormDriver.Dialogs(Sub() form.ToolStripMenuItem2.PerformClick())
        Assert.StartsWith("Credits  : * Roe B.", Assert.Single(shown))
        shown = FormDriver.Dialogs(Sub() form.ToolStripMenuItem10.PerformClick())
        Assert.Contains("Copyright", Assert.Single(shown))
        OpeningMayFail(Sub() form.ToolStripMenuItem9.PerformClick())
        OpeningMayFail(Sub() form.ToolStripMenuItem12.PerformClick())
        Assert.Equal(fertilizer_calc.My.Resources.manual, File.ReadAllBytes("manual_v4_rtl.pdf"))
        Assert.Equal(fertilizer_calc.My.Resources.reading, File.ReadAllBytes("test.pdf"))
    End Sub

    ''' <summary>Opening a document needs a desktop's file association, which Mono lacks.</summary>
    Private Sub OpeningMayFail(action As Action)
        Try
            action()
        Catch ex As ComponentModel.Win32Exception
        End Try
    End Sub
End Class
