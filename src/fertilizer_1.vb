''' <summary>
''' Calculates yearly nitrogen, phosphorus and potassium fertilizer doses and nutrient exports for
''' each year of a crop rotation. main first copies per-year crop, residue and nutrient inputs from
''' all_forms into the public module arrays. A second loop then pairs each year with its
''' predecessor, computes nitrogen need for nine yield scenarios, and sets P and K from soil
''' concentration, exports and the chosen strategy. Results stay in the module arrays, and dry
''' matter and fixed N go back into all_forms. The year-indexed arrays are sized 20, so an
''' n_rotation above 20 raises an index error.
''' </summary>
Module fertilizer_1
    Public crop_type(20) As String
    Public crop_name(20) As String
    Public n_rotation, n_fix, tillage, strategy, n_fix_code(20), burn As Integer
    Public n_fix_per, som, coef_n_tree As Single
    Public P_conc_soil, K_conc_soil As Single
    Public y_dm_med, r_dm_med, L_ind, r_dm_medp As Single 'indicator of organic vs mineral nitrogen fertilizer
    Public dm_h(200), dm_r(200) As Single
    Public n_h(200), p_h(200), k_h(200), n_r(200), p_r(200), k_r(200) As Single
    Public N(20), p(20), k(20), ca(20), mg(20), s(20) As Single
    ''' <summary>
    ''' Years index 1 to 20, as in the other arrays, and yield scenarios 1 to 9.
    ''' </summary>
    Public n_fert_i(20, 9) As Single
    Public n_kg_crop(20), n_kg_min(20), ca_harv(200), mg_harv(200), s_harv(200), ca_res(200), mg_res(200), s_res(200) As Single
    Public n_harv(20), P_harv(20), k_harv(20), n_res(20), P_res(20), k_res(20), y(20), h_i(20), fres(20), dmh(20), dmr(20), n_min(20), n_max(20) As Single
    Public CaMgS(20) As Boolean

    Public Ca_exported(20), Mg_exported(20), S_exported(20), n_kg_fix(20), P_exported(20), K_exported(20), N_exported(20) As Single
    Public fnl() As Single = {0, 0.1, 0.07, 0.03, 0, 0, 0}
    Public n_end As Single = 10 'amount of nitrogen at the end of the rotation
    Public n_other As Single = 10 'Overall amounts of nitrogen fixed, wet in kg N/ha
    Public beta_pl As Single = 0.8 'recovery of N by trees, sanz et al 2016
    Public efic As Single = 0.8 'nitrogen utilisation efficiency
    Public fnr As Single = 0.2 ' fraction orf residue N in culm
    Sub main()
        ' Soil-type lookup tables, indexed by ysoil 1 to 6, with slot 0 as padding. The lim tables
        ' serve strategies 1 and 2 and the ideal tables serve the others.
        Dim p_lim() As Single = {0, 8, 10, 10, 10, 10, 12}
        Dim p_ideal() As Single = {0, 10, 12, 12, 12, 12, 20}
        Dim k_lim() As Single = {0, 100, 150, 150, 150, 150, 200}
        Dim k_ideal() As Single = {0, 100, 175, 175, 175, 175, 300}
        Dim k_fact_lim() As Single = {0, 1.1, 1.1, 1.5, 1.5, 2, 2.5}
        Dim k_fact_ideal() As Single = {0, 1.2, 1.2, 1.7, 1.7, 2, 5}
        Dim ksr() As Single = {0, 1.68, 1.56, 1.43, 1.41, 1.31, 1.21}
        Dim krpd As Single = 0.3
        ' Nine yield multipliers, symmetric around slot 5, which is 0, so scenario 5 is the mean
        ' yield.
        Dim cv_dt() As Single = {0, -1.29, -0.84, -0.525, -0.25, 0, 0.25, 0.525, 0.84, 1.29}
        ' Zero here makes every division by (1 - d_corr) leave the N balance unchanged.
        Dim d_corr As Single = 0
        Dim multk, multp, multk_fact As Single
        Dim year, year_p, i_cv, ysoil, pk_tam As Integer
        Dim ksr_nt As Single
        Dim y_yield(9) As Single
        Dim ntk, dm_harv, dm_sh, dm_sr As Single
        Dim dm_hp, n_sh, n_fix_kg_k, n_hp, ntk_n, n_sr, n_rp, f_res As Single
        ' These locals shadow the module fields of the same names, so everything below reads the
        ' locals and the module-level soil concentrations are left untouched.
        Dim P_conc_soil, K_conc_soil As Single
        n_rotation = all_forms.n_rotation
        tillage = all_forms.tillage
        som = all_forms.som
        strategy = all_forms.strategy
        ' Values divided by 100 are held here as one hundredth of the form value. Yield and crop
        ' identifiers are copied unchanged.
        For year = 1 To n_rotation
            n_harv(year) = all_forms.n_harv(year) / 100
            P_harv(year) = all_forms.P_harv(year) / 100
            k_harv(year) = all_forms.k_harv(year) / 100
            n_res(year) = all_forms.n_res(year) / 100
            P_res(year) = all_forms.P_res(year) / 100
            k_res(year) = all_forms.k_res(year) / 100
            ca_harv(year) = all_forms.ca_harv(year) / 100
            mg_harv(year) = all_forms.mg_harv(year) / 100
            s_harv(year) = all_forms.s_harv(year) / 100
            ca_res(year) = all_forms.ca_res(year) / 100
            mg_res(year) = all_forms.mg_res(year) / 100
            s_res(year) = all_forms.s_res(year) / 100
            y(year) = all_forms.y(year)
            h_i(year) = all_forms.h_i(year) / 100
            fres(year) = all_forms.fres(year) / 100
            crop_type(year) = all_forms.crop_type(year)
            dmh(year) = all_forms.dmh(year) / 100
            dmr(year) = all_forms.dmr(year) / 100
            n_fix_code(year) = all_forms.n_fix_c(year)
            n_min(year) = all_forms.n_n(year) / 100
            n_max(year) = all_forms.n_x(year) / 100
            crop_name(year) = all_forms.crop_name(year)
            ' A zero residue concentration is replaced by a small positive value: 0.001 for P,
            ' 0.01 for K and N.
            If P_res(year) = 0 Then
                P_res(year) = 0.001
            End If
            If k_res(year) = 0 Then
                k_res(year) = 0.01
            End If
            If n_res(year) = 0 Then
                n_res(year) = 0.01
            End If
        Next

        P_conc_soil = all_forms.P_conc_soil
        K_conc_soil = all_forms.K_conc_soil
        ysoil = all_forms.n_type_soil
        ksr_nt = ksr(ysoil)
        ' All inputs are already copied, so each year can read its predecessor's data.
        For year = 1 To n_rotation
            ' Example for soil type 3: strategies 1 and 2 give targets P 10 and K 150 with factor
            ' 1.5, while other strategies give 12, 175 and 1.7.
            If (strategy = 1 Or strategy = 2) Then
                multp = p_lim(ysoil)
                multk = k_lim(ysoil)
                multk_fact = k_fact_lim(ysoil)
            Else
                multp = p_ideal(ysoil)
                multk = k_ideal(ysoil)
                multk_fact = k_fact_ideal(ysoil)
            End If
            ' The rotation is treated as a cycle, so year 1 takes its previous crop, burning and
            ' residues from the final year.
            year_p = year - 1
            If (year_p = 0) Then
                year_p = n_rotation
            End If
            ' burn is used as a 0/1 multiplier through (1 - burn), so burning the previous crop
            ' removes its residue nitrogen credit.
            burn = all_forms.burning(year_p)
            n_fix = n_fix_code(year)
            ' A missing organic matter value of 0 is replaced by 2, which falls in the
            ' low-organic-matter fixation band below.
            If (som = 0) Then som = 2
            ' n_fix_per is the percentage of crop N demand met by fixation. It is only set for
            ' code 1, and other codes keep the value from an earlier year.
            If (n_fix_code(year) = 1) Then
                If (crop_type(year) = "Forage_legume") Then
                    If som < 3 Then
                        n_fix_per = 90
                    Else
                        n_fix_per = 60
                    End If
                Else
                    If som < 3 Then
                        n_fix_per = 80
                    Else
                        n_fix_per = 50
                    End If
                End If
            End If
            ' Strategies 1 and 2 size N uptake with the minimum concentration. Others use the
            ' harvest concentration, for both the current and previous year.
            If (strategy = 1) Or (strategy = 2) Then
                ntk = n_min(year)
                ntk_n = n_min(year_p)
            Else
                ntk = n_harv(year)
                ntk_n = n_harv(year_p)
            End If
            ' Residue dry matter comes from the harvest index as harvest × (1 - h_i) / h_i. For
            ' example, 4000 kg harvest at h_i 0.4 gives 6000 kg residue.
            y_dm_med = y(year) * dmh(year)
            r_dm_med = y_dm_med * (1 - h_i(year)) / h_i(year)
            r_dm_medp = y(year_p) * dmh(year_p) * (1 - h_i(year_p)) / h_i(year_p)
            'crop n requirements
            n_kg_crop(year) = (y_dm_med * ntk + r_dm_med * n_res(year)) * (1 + fnr)
            ' Scenario yield is y × (1 + cv% × multiplier). For example, y 5000 with cv 20 in
            ' scenario 1 gives 5000 × (1 - 0.258) = 3710.
            For i_cv = 1 To 9
                y_yield(i_cv) = y(year) * (1 + all_forms.cv(year) / 100 * cv_dt(i_cv))
                dm_sh = y_yield(i_cv) * dmh(year)
                dm_sr = dm_sh * (1 - h_i(year)) / h_i(year)
                dm_hp = y(year_p) * dmh(year_p)
                Dim dm_rp As Single = y(year_p) * dmh(year_p) * (1 - h_i(year_p)) / h_i(year_p)
                n_sh = dm_sh * ntk
                n_sr = dm_sr * n_res(year)
                n_hp = dm_hp * ntk_n
                n_rp = dm_rp * n_res(year_p)
                ' The share of previous residue N released rises by 0.2 each for a fixing previous
                ' crop and for tillage. A fixing crop with tillage 1 gives 0.9.
                f_res = 0.5 + 0.2 * (n_fix_code(year_p) + tillage)
                ' This depends only on the previous year, so every scenario writes the same value.
                n_kg_min(year) = (1 - burn) * f_res * fres(year_p) * n_rp 'nitrogen from decomposition of residues - note I use fres(i)=0 if all residues are removed
                ' Field crops use a balance: end-of-rotation N plus current demand, grossed up by
                ' fnr, minus released residue N, the previous crop's fnr share and n_other.
                If crop_type(year) <> "Trees" Then
                    If n_fix = 0 Then
                        n_fert_i(year, i_cv) = (n_end + (1 + fnr) * (n_sh + n_sr) - (1 - burn) * f_res * fres(year_p) * n_rp - fnr * (n_hp + n_rp) - n_other) / (1 - d_corr)
                    Else
                        ' Fixation credit is a share of the grossed-up demand. For example, 150 kg
                        ' demand at 80 % credits 120 kg.
                        n_fix_kg_k = (1 + fnr) * (n_sh + n_sr) * n_fix_per / 100
                        n_fert_i(year, i_cv) = (n_end + (1 + fnr) * (n_sh + n_sr) - (1 - burn) * f_res * fres(year_p) * n_rp - fnr * (n_hp + n_rp) - n_other - n_fix_kg_k) / (1 - d_corr)
                        n_kg_fix(year) = n_fix_kg_k
                        If n_fert_i(year, i_cv) < 0 Then
                            n_fert_i(year, i_cv) = 0
                            'Zero order approach.  If there is fixation, and if with zero inputs, there would be a surplus of nutrients (and we want to avoid leaching - there is no nitrogen fertilization required. 
                        End If
                    End If
                Else
                    ' When residues were fully kept (fres 1) with tillage 1 and no burning, the
                    ' residue term drops out. Otherwise half of it counts. Tree demand is harvest
                    ' N plus a beta_pl share of residue, divided by efic 0.8, which raises it by a
                    ' quarter.
                    If ((fres(year_p) * tillage) = 1) And (burn = 0) Then
                        coef_n_tree = 0
                    Else
                        coef_n_tree = 0.5
                    End If
                    'in trees, there are two defined harvest plans.  1 removes wood and residues, 0 removes wood and leaves residues on the field, unless burning is applied.  Therefore, in trees, the last year includes the reduction of available nutrients from the fraction of nutrients residing in the ecosystem (soil, leaves).  Within trees, since mainstem diameter does not change, Kelley's Beta parameter (some times, 1-beta, Kelly 2006) is used.  Nutrient demand of other years is 0, therefore, nitrogen from residue decomposition in the final year contributes
                    n_fert_i(year, i_cv) = dm_sh * (ntk + beta_pl * (1 - h_i(year)) / h_i(year) * 0.01 * coef_n_tree) / efic
                End If
                ' Nitrogen brought in by irrigation water is subtracted. The control value passes
                ' through ToString and relies on VB's implicit string-to-number conversion.
                n_fert_i(year, i_cv) = n_fert_i(year, i_cv) - all_forms.irrigation(year) * all_forms.nno3_nad.Value.ToString / 1000
                ' Large irrigation credits or surpluses would otherwise give negative doses.
                If n_fert_i(year, i_cv) < 0 Then n_fert_i(year, i_cv) = 0

            Next

            ' P and K use only the mean yield, not the nine scenarios.
            dm_harv = y(year) * dmh(year)
            dm_sr = dm_harv * (1 - h_i(year)) / h_i(year)
            ' pk_tam divides the build-up dose and grows until the dose fits under the cap.
            pk_tam = 1
            Dim p_limit, p_exp As Single
            ' The P target scales with harvested P: (P removed - 10) / 30, clamped to 1..2.
            ' Removals of 40 or less give 1, and 70 or more give 2. multp is reloaded each year,
            ' so the scaling does not compound.
            p_limit = (dm_harv * P_harv(year) - 10) / 30
            If p_limit > 2 Then
                p_limit = 2
            End If
            If p_limit < 1 Then
                p_limit = 1
            End If
            multp = p_limit * multp

            'Note here - it is possible to risk losing one of the variables....there are cases when all Ca, Mg, and S are exported.
            P_exported(year) = dm_harv * P_harv(year) + dm_sr * (1 - fres(year)) * P_res(year)
            ' Exports count the harvest plus the residue share taken off the field (1 - fres).
            ' This applies to P on the line above and to Ca, Mg, S and N here.
            Ca_exported(year) = dm_harv * ca_harv(year) + dm_sr * (1 - fres(year)) * ca_res(year)
            Mg_exported(year) = dm_harv * mg_harv(year) + dm_sr * (1 - fres(year)) * mg_res(year)
            S_exported(year) = dm_harv * s_harv(year) + dm_sr * (1 - fres(year)) * s_res(year)
            N_exported(year) = dm_harv * n_harv(year) + dm_sr * (1 - fres(year)) * n_res(year)
            ' The flag is true when all three residue concentrations are positive, or when all
            ' residues stay on the field.
            If (ca_res(year) > 0) And (mg_res(year) > 0) And (s_res(year) > 0) Then
                CaMgS(year) = True
            Else
                If fres(year) = 1 Then
                    CaMgS(year) = True
                Else
                    CaMgS(year) = False
                End If
            End If
            ' The per-year P cap is the larger of exports and 200. Because the cap is positive,
            ' the halving loops below always end.
            If P_exported(year) > 200 Then
                p_exp = P_exported(year)

            Else
                p_exp = 200

            End If
            ' Strategy 4 simply replaces what was exported.
            If strategy = 4 Then
                p(year) = P_exported(year)
            Else
                ' Strategy 1 applies no P above the target. Below it, a build-up dose is used.
                ' Example for soil 3, target 10, soil 2: 10 × 1.43 × 0.3 × 8 = 34.3, which is
                ' under the cap, so pk_tam stays 1.
                If strategy = 1 Then
                    If P_conc_soil > multp Then
                        p(year) = 0
                    Else
                        Do
                            p(year) = 10 * ksr_nt * krpd / pk_tam * (multp - P_conc_soil)
                            If p(year) > p_exp Then
                                pk_tam = pk_tam + 1
                            Else
                                Exit Do
                            End If
                        Loop
                    End If
                Else
                    ' Other strategies add exports to the build-up below the target, use plain
                    ' maintenance up to twice the target, and half of exports above that.
                    pk_tam = 1
                    If P_conc_soil < multp Then
                        Do
                            p(year) = P_exported(year) + 10 * ksr_nt * krpd / pk_tam * (multp - P_conc_soil)
                            If p(year) > p_exp Then
                                pk_tam = pk_tam + 1
                            Else
                                Exit Do
                            End If
                        Loop
                    ElseIf P_conc_soil < 2 * multp Then
                        p(year) = P_exported(year)
                    Else
                        p(year) = 0.5 * P_exported(year)
                    End If

                End If
            End If


            ' Reset so the K loops start from a single-year build-up.
            pk_tam = 1

            K_exported(year) = dm_harv * k_harv(year) + dm_sr * (1 - fres(year)) * k_res(year)
            Dim k_exp As Single
            ' The K cap is the larger of exports and 475.
            If K_exported(year) > 475 Then
                k_exp = K_exported(year)

            Else
                k_exp = 475

            End If

            If strategy = 4 Then
                k(year) = K_exported(year)
            Else
                If strategy = 1 Then
                    If K_conc_soil > multk Then
                        k(year) = 0
                    Else
                        Do
                            ' Same as P, scaled by the soil-type K factor.
                            k(year) = 10 * ksr_nt * krpd * multk_fact / pk_tam * (multk - K_conc_soil)
                            If k(year) > k_exp Then
                                pk_tam = pk_tam + 1
                            Else
                                Exit Do
                            End If
                        Loop
                    End If
                Else
                    pk_tam = 1
                    If K_conc_soil < multk Then
                        Do
                            k(year) = K_exported(year) + 10 * ksr_nt * krpd * multk_fact / pk_tam * (multk - K_conc_soil)
                            If k(year) > k_exp Then
                                pk_tam = pk_tam + 1
                            Else
                                Exit Do
                            End If
                        Loop
                    Else
                        ' Soil types 1 to 5 apply half of exports above twice the target. Type 6
                        ' switches to zero above 1.5 times the target.
                        If ysoil < 6 Then
                            If K_conc_soil < 2 * multk Then
                                k(year) = K_exported(year)
                            Else
                                k(year) = 0.5 * K_exported(year)
                            End If
                        Else
                            If K_conc_soil < 1.5 * multk Then
                                k(year) = K_exported(year)
                            Else
                                k(year) = 0
                            End If
                        End If
                    End If
                End If

            End If


            ' The reported N dose is scenario 5, the mean yield, since its multiplier is 0.
            N(year) = n_fert_i(year, 5)
            all_forms.y_dry(year) = y_dm_med
            all_forms.r_dry(year) = r_dm_med
            all_forms.n_kg_fix(year) = n_kg_fix(year)
        Next


    End Sub

End Module
