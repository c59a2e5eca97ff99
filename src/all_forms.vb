<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class all_forms
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets methods of this partial class attach handlers to these menu items
    ''' through Handles clauses. Assigning a new item to one of these fields moves those handlers
    ''' from the old item to the new one.
    ''' </summary>
    Friend WithEvents InfoToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As ToolStripMenuItem
    ''' <summary>
    ''' MenuStrip3 and the items after it each get their own field, so each one can have its own
    ''' handler.
    ''' </summary>
    Friend WithEvents MenuStrip3 As MenuStrip
    Friend WithEvents InfoToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As ToolStripMenuItem
    ''' <summary>
    ''' These are text box columns, so their cells hold values as edited text rather than as typed
    ''' numbers.
    ''' </summary>
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents Label23 As Label
    ''' <summary>
    ''' NumericUpDown keeps its Value as a Decimal clamped between Minimum and Maximum, so storing
    ''' it into a Single field needs a conversion.
    ''' </summary>
    Friend WithEvents nno3_nad As NumericUpDown
    Friend WithEvents Crop_in_rot As DataGridViewTextBoxColumn
    Friend WithEvents Yield As DataGridViewTextBoxColumn
    Friend WithEvents CV_yield As DataGridViewTextBoxColumn
    Friend WithEvents HI As DataGridViewTextBoxColumn
    Friend WithEvents residues As DataGridViewTextBoxColumn
    Friend WithEvents N_conc_DM As DataGridViewTextBoxColumn
    Friend WithEvents P_conc_DM As DataGridViewTextBoxColumn
    Friend WithEvents K_DM As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Unlike the text columns above, this check box column gives each row a toggle cell.
    ''' </summary>
    Friend WithEvents Check_burn As DataGridViewCheckBoxColumn

    ''' <summary>
    ''' These Public fields and all that follow are shared state. Any code holding this form
    ''' instance can read or overwrite them, and nothing here checks their values.
    ''' </summary>
    Public n_types As String
    Public lang_code As String
    Public reference_server As String
    Public server_name As String

    'System information declared global
    Public n_rotation As Integer
    ''' <summary>
    ''' Until assigned, Integer fields are 0 and Single fields are 0.0, as Visual Basic sets fields
    ''' to their type's default.
    ''' </summary>
    Public tillage As Integer
    ''' <summary>
    ''' Because i is a form-level field, it keeps its value between calls instead of resetting like
    ''' a local variable.
    ''' </summary>
    Public i As Integer
    Public i_n_rotation As Integer
    ''' <summary>
    ''' soil_analysis starts as False until set.
    ''' </summary>
    Public soil_analysis As Boolean
    ''' <summary>
    ''' Single keeps about seven significant digits, so sums built up in these fields can drift
    ''' slightly from exact decimal values.
    ''' </summary>
    Public ib_y As Single
    Public ib_r As Single
    Public yield_factor As Single
    Public rate_factor As Single
    Public price_factor As Single
    Public input_p As Single
    Public input_k As Single
    Public input_ca As Single
    Public input_mg As Single
    Public input_s As Single
    Public input_n As Single

    'Fertilization information declared global
    Public jsondata_inp As String ' input data in JSON format
    Public jsondata_out As String ' output data in JSON format
    Public icase As Integer
    Public n_lang As Integer
    Public n_vars As Integer
    Public icount_crop As Integer
    Public P_conc_soil As Single
    Public K_conc_soil As Single

    'Various calculations
    Public P_budget As Single
    Public K_budget As Single
    Public rate_complex As Single
    Public P_complex As Single
    Public K_complex As Single
    Public longitude_deg As Single
    Public latitude_deg As Single

    ''' <summary>
    ''' String fields such as resultado start as Nothing, not as text, until assigned.
    ''' </summary>
    Public resultado As String
    Public P_annual As Single
    Public SD_P_annual As Single
    Public P_winter As Single
    Public y_dm_med As Single
    Public r_dm_med As Single
    Public r_dm_medp As Single
    Public L_ind As Single
    Public n_type_soil As Integer
    Public strategy As Integer
    Public n_crops As Integer
    Public som As Single
    Public cum_n As Single
    Public cum_p As Single
    Public cum_k As Single
    Public cum_n_rot As Single
    Public cum_p_rot As Single
    Public cum_k_rot As Single
    Public cec As Single
    Public ijk As Integer
    Public number_fertilizer_list As Integer
    Public jl As Integer
    Public ydm As Single
    Public rdm As Single
    Public harvest_index As Single
    Public fresfield As Single
    Public ece As Single
    Public sum_h As Single
    Public sum_n As Single
    Public n_leach As Single
    Public frac_fix As Single
    Public sum_l As Single
    Public sum_pf As Single
    ''' <summary>
    ''' Like cum_n through cum_k_rot, these running totals persist on the form, so a new calculation
    ''' must reset them first.
    ''' </summary>
    Public sum_kf As Single

End Class
