' Declares, as public fields of the form, the fixed-size arrays and two string dictionaries that
' other code reads and writes by index. Arrays are grouped by shared bounds (20, 200, 900, or
' matching multi-dimensional shapes), so related values can line up by one index as parallel
' arrays. A few lookup tables are pre-filled inline, and five of them hold 0 in slot 0. The
' constructor runs the designer setup, and Dispose releases the designer's component container
' before base disposal.
Partial Public Class all_forms
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public type_name(90) As String
    ''' <summary>
    ''' Visual Basic bounds are inclusive, so (100, 300) gives 101 by 301 elements, indices 0–100
    ''' and 0–300. These three arrays share that shape, so one index pair reaches matching entries
    ''' in each.
    ''' </summary>
    Public vs_all(100, 300) As String
    Public name_crop_all(100, 300) As String
    Public name_fert_all(100, 300) As String
    Public code_l(100) As String
    Public name_l(100) As String
    Public latin_name(900) As String
    Public crops_per_type(90) As Integer
    Public n_crop_rot(20) As Integer
    Public burning(20) As Integer
    Public cv(200) As Integer
    Public ind_f(3) As Integer
    Public incorporate(20) As Integer
    Public incorporate_b(20) As Integer
    Public basal(20) As Integer
    Public crop_id(20) As Integer
    Public crop_rot(20) As String
    Public name_crop(200) As String
    Public type_crop(200) As String
    Public harvested(200) As String
    Public residue(200) As String
    Public crop_type(20) As String
    Public crop_name(20) As String
    Public vs(900) As String
    Public N_min(200) As Single
    Public N_max(200) As Single
    Public hi_est(200) As Single
    Public fres_est(200) As Single
    Public irrigation(20) As Single
    ''' <summary>
    ''' drain, clay, sand, CEC_typ and hgroup each have 7 entries (indices 0–6), matching the 7
    ''' slots of soil_textures(6). Slot 0 is 0 in every one of them, so the filled values sit at
    ''' 1–6.
    ''' </summary>
    Public drain() As Single = {0, 5, 4, 3, 3, 2, 1}

    Public clay() As Single = {0, 3, 10, 18, 15, 34, 60}
    Public sand() As Single = {0, 92, 65, 42, 20, 32, 20}

    Public CEC_typ() As Single = {0, 30, 75, 100, 80, 220, 300}
    Public hgroup() As Single = {0, 1, 2, 2, 2, 3, 4}
    ''' <summary>
    ''' Has 12 entries, indices 0–11, unlike the 7-entry tables above. An index past 11 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public factor_option_P() As Single = {1, 0.2, 0.36, 0.47, 0.48, 0.49, 0.52, 1.5, 1.6, 3.8, 15, 25}
    Public soil_textures(6) As String
    ''' <summary>
    ''' Created empty when the form is constructed. Reading a missing key through the indexer throws
    ''' KeyNotFoundException until other code adds entries.
    ''' </summary>
    Public all_languages As Dictionary(Of String, String) = New Dictionary(Of String, String)()
    Public i_number_fert(20) As Integer
    Public number_crop_in_list(20) As Integer
    Public n_ferts_selected(10) As Integer
    ''' <summary>
    ''' These four arrays share the (10, 5) shape, 11 by 6 elements, so one index pair addresses the
    ''' matching entry in each.
    ''' </summary>
    Public n_fert_crop(10, 5) As Integer
    Public i_number_fert_crop(10, 5) As Integer
    Public incorporate_crop(10, 5) As Integer
    Public basal_crop(10, 5) As Integer

    Public n_harv(20) As Single
    Public P_harv(20) As Single
    Public k_harv(20) As Single
    Public n_res(20) As Single
    Public P_res(20) As Single
    Public k_res(20) As Single
    Public y(20) As Single
    Public h_i(20) As Single
    Public fres(20) As Single
    Public dmh(20) As Single
    Public dmr(20) As Single
    Public n_x(20) As Single
    Public n_n(20) As Single
    Public delta_h(20) As Single
    Public rate_npk(200) As Single
    Public y_dry(20) As Single
    Public r_dry(20) As Single
    Public info_dict As Dictionary(Of String, String) = New Dictionary(Of String, String)()

    Public N_f(20) As Single
    Public N_fx(20) As Single
    Public N_fn(20) As Single
    Public P_f(20) As Single
    Public K_f(20) As Single

    Public N_bud(10) As Single
    Public P_bud(10) As Single
    Public K_bud(10) As Single
    Public ca_bud(10) As Single
    Public mg_bud(10) As Single
    Public s_bud(10) As Single

    Public crop_name_id(20) As String
    ''' <summary>
    ''' Shares bounds (20,20,4) with z_f_rate, z_f_cost, z_b_code and z_ferti_name, so one index
    ''' triple (case, crop, product slot) addresses the matching entry in each.
    ''' </summary>
    Public N_leach_f(20, 20, 4) As Single
    Public z_f_rate(20, 20, 4) As Single

    Public z_f_cost(20, 20, 4) As Single
    Public z_b_code(20, 20, 4) As Single

    Public i_basal(10) As Single
    Public z_cost(20, 10) As Single
    Public z_N_loss_denit(10) As Single
    Public z_n_loss_volat(10) As Single
    Public z_n_loss_leach(10) As Single
    Public z_n_loss(10) As Single
    Public z_n_lossp(10) As Single
    ''' <summary>
    ''' The zz_ arrays and zdelta_h share an 11 by 11 shape, while the one-dimensional z_ arrays
    ''' just above have 11 slots each.
    ''' </summary>
    Public zz_N_loss_denit(10, 10) As Single

    Public zz_n_loss_volat(10, 10) As Single
    Public zz_n_loss_leach(10, 10) As Single
    Public zz_n_loss(10, 10) As Single
    Public zz_n_lossp(10, 10) As Single
    Public zdelta_h(10, 10) As Single
    Public z_ferti_name(20, 20, 4) As String
    Public CaMgS(20) As Boolean
    Public Ca_exported(20) As Single
    Public Mg_exported(20) As Single
    Public S_exported(20) As Single
    Public n_kg_fix(20) As Single
    Public P_exported(20) As Single
    Public K_exported(20) As Single
    Public N_exported(20) As Single
    Public ca_harv(20) As Single
    Public mg_harv(20) As Single
    Public s_harv(20) As Single
    Public ca_res(20) As Single
    Public mg_res(20) As Single
    Public s_res(20) As Single
    Public organic_codez(8) As Single
    Public frac_nh4z(8) As Single
    Public N_fix_code(200) As Integer
    Public n_fix_c(20) As Integer
    ''' <summary>
    ''' Sized 200 like name_crop, type_crop, N_min and N_fix_code, giving 201 slots each, so one
    ''' index can address matching entries across these arrays.
    ''' </summary>
    Public dm_h(200) As Single
    Public dm_r(200) As Single
    Public n_h(200) As Single
    Public p_h(200) As Single
    Public k_h(200) As Single
    Public n_r(200) As Single
    Public p_r(200) As Single
    Public k_r(200) As Single
    Public mg_h(200) As Single
    Public ca_h(200) As Single
    Public s_h(200) As Single
    Public mg_r(200) As Single
    Public ca_r(200) As Single
    Public s_r(200) As Single

    ''' <summary>
    ''' This group, the z-suffixed copies, type_fert and name_fert all have bound 900 (901 slots),
    ''' the same as latin_name and vs. One index can therefore address the matching entry across all
    ''' of them.
    ''' </summary>
    Public cn(900) As Single
    Public cp(900) As Single
    Public ck(900) As Single
    Public price_fert(900) As Single
    Public cca(900) As Single
    Public cmg(900) As Single
    Public cs(900) As Single
    Public cnz(900) As Single
    Public cpz(900) As Single
    Public ckz(900) As Single
    Public ccaz(900) As Single
    Public cmgz(900) As Single
    Public csz(900) As Single
    Public price_fertz(900) As Single

    Public type_fert(900) As Integer
    Public type_fertz(900) As Integer
    Public numf(10, 500) As Integer
    Public order(300, 300) As Integer
    Public hpern(900) As Integer
    Public limeperq(900) As Integer
    Public organic_code(900) As Integer
    Public f_denit(4, 3, 2, 5) As Single ' (number n crop incorpore, basal, intercrop, timing)
    Public f_volat(2, 2, 2, 33, 2) As Single ' (n_min/n_organic/kg n organic/ kg n fert, no inc/inc, after_apply, sandysoil)
    Public frac_nh4(900) As Single
    Public name_fert(900) As String
    Public name_fertz(900) As String
    Public fertil(900) As String
    Public ratio_KP(900) As String

    ''' <summary>
    ''' Instance field initializers above, such as the inline tables and the dictionaries, run
    ''' before InitializeComponent. Visual Basic runs them after the implicit base constructor call
    ''' and before the rest of the constructor body.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws.
        Try
            ' Managed components are released only when disposing is True, meaning an explicit
            ' Dispose call. The Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
