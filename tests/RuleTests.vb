''' <summary>The rules that the jobs of tab 1 rest on.</summary>
Public Class RuleTests
    ''' <summary>Wheat 5000 kg/ha on loam exports 18.87 kg P and 52.07 kg K.</summary>
    <Theory>
    <InlineData(3, 0, 0, 18.87F, 52.07F)>
    <InlineData(0, 30, 300, 0F, 0F)>
    <InlineData(0, 6, 100, 17.16F, 321.75F)>
    <InlineData(2, 15, 300, 18.87F, 52.07F)>
    <InlineData(2, 30, 400, 9.44F, 26.03F)>
    Sub P_and_K_follow_the_strategy_and_the_soil_analysis(strategy As Integer, soilP As Integer, soilK As Integer, p As Single, k As Single)
        Dim form = FormDriver.Start()
        FormDriver.AddCrop(form, "Wheat", 5000)
        form.P_soil.Value = soilP
        form.K_soil.Value = soilK
        form.strat.SelectedIndex = strategy
        form.Button2.PerformClick()
        Assert.Equal(p, fertilizer_1.p(1), 2)
        Assert.Equal(k, fertilizer_1.k(1), 2)
    End Sub

    ''' <summary>
    ''' Fixed N is a share of the crop's N demand: 80 % (50 % at 3 % organic matter or more) for
    ''' a grain legume, 90 % (60 %) for a forage legume.
    ''' </summary>
    <Theory>
    <InlineData(1, 184.16F, 306.24F)>
    <InlineData(4, 115.1F, 204.16F)>
    Sub N_fixation_depends_on_crop_type_and_organic_matter(organicMatter As Integer, soybean As Single, alfalfa As Single)
        Dim form = FormDriver.Start()
        FormDriver.AddCrop(form, "Soybean", 3000, "0")
        FormDriver.AddCrop(form, "Alfalfa", 10000, "0")
        form.OrgMat.Value = organicMatter
        form.Button2.PerformClick()
        Assert.Equal(soybean, fertilizer_1.n_kg_fix(1), 1)
        Assert.Equal(alfalfa, fertilizer_1.n_kg_fix(2), 1)
    End Sub

    ''' <summary>Coordinates snap to half-degree cell centres; a fraction of .5 takes the lower cell.</summary>
    <Theory>
    <InlineData(40.5, -3.5, 832.0F)>
    <InlineData(40.6, -3.6, 898.0F)>
    <InlineData(40.4, -0.2, 652.0F)>
    <InlineData(40.4, 0.3, 622.0F)>
    Sub Rainfall_is_looked_up_in_the_cell_of_the_location(latitude As Decimal, longitude As Decimal, annual As Single)
        Dim form = FormDriver.Start()
        form.latitude_nad.Value = latitude
        form.longitude_nad.Value = longitude
        Assert.Equal(annual, form.P_annual)
    End Sub

    ''' <summary>
    ''' Of the NPK complexes only those that supply at most half of the crop's N at their best P
    ''' and K rate are offered, the closest match first.
    ''' </summary>
    <Fact>
    Sub Complex_fertilizers_are_ranked_by_their_match_to_the_P_and_K_need()
        Dim form = FormDriver.Start()
        FormDriver.AddCrop(form, "Wheat", 5000)
        form.Button2.PerformClick()
        Assert.Equal({"NPK 9-18-27", "NPK 15-15-15", "NPK 8-24-8"}, form.ComboBox_best_complex.Items.Cast(Of String)())

        ' With the K need met by the soil, the NP complexes are offered for the P and N need.
        form = FormDriver.Start()
        FormDriver.AddCrop(form, "Wheat", 5000)
        form.P_soil.Value = 6
        form.K_soil.Value = 300
        form.strat.SelectedIndex = 0
        form.Button2.PerformClick()
        Assert.Equal({"DAP 18-46-0"}, form.ComboBox_best_complex.Items.Cast(Of String)())
    End Sub
End Class
