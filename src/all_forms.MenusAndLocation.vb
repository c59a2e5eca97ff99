' Handles the form's soil, fertilizer, location, settings and reset controls, and all of them work
' through form-level fields shared with the rest of the class. Picking a fertilizer looks it up by
' name in the 1-based fertilizer arrays, adds a formatted row to fert_info and adds its nutrient
' contents to the cum_n, cum_p and cum_k totals, which Button8 later zeroes. Any change to
' latitude or longitude calls rainfall_data, which loads the precipitation grid from a resource
' and sets P_annual, SD_P_annual and P_winter for the half-degree cell holding the point. The
' settings button saves language, location and server fields to info.txt and restarts the
' application.
Imports System.IO
Partial Public Class all_forms
    Inherits System.Windows.Forms.Form

    Private Sub soil_type_num_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles soil_type_num_cb.SelectedIndexChanged
        ' The arrays are read one past the list index, so the first soil type in the combo box
        ' takes element 1 of CEC_typ and hgroup.
        CEC_nad.Value = CEC_typ(soil_type_num_cb.SelectedIndex + 1)
        hid_group_nad.Value = hgroup(soil_type_num_cb.SelectedIndex + 1)
    End Sub

    ''' <summary>
    ''' Fertilizer names are compared after Trim on both sides, and the last matching entry wins. If
    ''' no name matches, index stays 0, so element 0 of each array is shown and added. rate_complex,
    ''' P_complex and K_complex are set only when a name matches.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim result As String
        Dim cn_print, cp_print, ck_print, cca_print, cmg_print As String
        Dim cs_print, pricep As String
        Dim index As Integer
        If (ComboBox_best_complex.SelectedIndex <> -1) Then
            result = Trim(ComboBox_best_complex.SelectedItem)
            For ifert As Integer = 1 To number_fertilizer_list
                If result = Trim(name_fert(ifert)) Then
                    index = ifert
                    rate_complex = rate_npk(ifert)
                    ' Dividing by 100 turns the content into a fraction, so a cp of 15 gives a
                    ' P_complex of 0.15.
                    P_complex = cp(ifert) / 100
                    K_complex = ck(ifert) / 100
                End If
            Next
            listbox_selectedb.Items.Add(ComboBox_best_complex.SelectedItem)
            cn_print = cn(index)
            cp_print = cp(index)
            ck_print = ck(index)
            cca_print = cca(index)
            cmg_print = cmg(index)
            cs_print = cs(index)
            pricep = price_fert(index)

            ' The price is scaled by price_factor and shown with 2 decimals, while the contents
            ' get 1 decimal. TriState.True forces a leading zero. Example: a price of 12.5 with a
            ' price_factor of 2 shows as 25.00, and a cn of 0.46 shows as 0.5.
            fert_info.Rows.Add(ComboBox_best_complex.SelectedItem, FormatNumber(CDbl(pricep) * price_factor, 2, TriState.True, TriState.UseDefault, TriState.UseDefault),
                                   FormatNumber(cn_print, 1, TriState.True, TriState.UseDefault, TriState.UseDefault),
                                   FormatNumber(cp_print, 1, TriState.True, TriState.UseDefault, TriState.UseDefault),
                                   FormatNumber(ck_print, 1, TriState.True, TriState.UseDefault, TriState.UseDefault),
                                   FormatNumber(cca_print, 1, TriState.True, TriState.UseDefault, TriState.UseDefault),
                                   FormatNumber(cmg_print, 1, TriState.True, TriState.UseDefault, TriState.UseDefault),
                                   FormatNumber(cs_print, 1, TriState.True, TriState.UseDefault, TriState.UseDefault))

            ' The totals add raw content values and are not weighted by the application rate. They
            ' keep growing with every pick until Button8 zeroes them.
            cum_n += cn(index)
            cum_p += cp(index)
            cum_k += ck(index)
            fert_info.ClearSelection()
        End If
    End Sub

    ''' <summary>
    ''' The three sets of four menu items call the same show_manual, show_reading and credits
    ''' helpers and show the same license text. A change to one set needs the same change in the
    ''' other two.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        show_manual()
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        show_reading()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        credits()
    End Sub

    Private Sub latitude_nad_ValueChanged(sender As Object, e As EventArgs) Handles latitude_nad.ValueChanged
        ' Each coordinate change reloads rainfall on its own, so editing both coordinates runs two
        ' full lookups. Each lookup parses the whole resource again.
        latitude_deg = latitude_nad.Value
        rainfall_data()
    End Sub

    Private Sub longitude_nad_ValueChanged(sender As Object, e As EventArgs) Handles longitude_nad.ValueChanged
        longitude_deg = longitude_nad.Value
        rainfall_data()
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        ' The three license messages are separate literal copies and must be edited together to
        ' stay identical.
        MessageBox.Show("Copyright ©2020. Jordan P. Examplar.  All Rights Reserved. Permission to use this software and its documentation for educational, research, and not-for-profit purposes, without fee and without a signed licensing agreement, is hereby granted, provided that the above copyright notice, this paragraph and the following two paragraphs appear in all copies, modifications, and distributions" & vbNewLine &
                  "IN NO EVENT SHALL THE AUTHOR BE LIABLE TO ANY PARTY FOR DIRECT, INDIRECT, SPECIAL, INCIDENTAL, OR CONSEQUENTIAL DAMAGES, INCLUDING LOST PROFITS, ARISING OUT OF THE USE OF THIS SOFTWARE AND ITS DOCUMENTATION, EVEN IF THE AUTHOR HAS BEEN ADVISED OF THE POSSIBILITY OF SUCH DAMAGE." & vbNewLine &
                  "THE AUTHOR SPECIFICALLY DISCLAIMS ANY WARRANTIES, INCLUDING, BUT NOT LIMITED TO, THE IMPLIED WARRANTIES OF MERCHANTABILITY AND FITNESS FOR A PARTICULAR PURPOSE. THE SOFTWARE AND ACCOMPANYING DOCUMENTATION, IF ANY, PROVIDED HEREUNDER IS PROVIDED AS IS. THE AUTHOR HAS NO OBLIGATION TO PROVIDE MAINTENANCE, SUPPORT, UPDATES, ENHANCEMENTS, OR MODIFICATIONS." & vbNewLine
                  )
    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        show_manual()
    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        show_reading()
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        credits()
    End Sub

    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click
        MessageBox.Show("Copyright ©2020. Jordan P. Examplar.  All Rights Reserved. Permission to use this software and its documentation for educational, research, and not-for-profit purposes, without fee and without a signed licensing agreement, is hereby granted, provided that the above copyright notice, this paragraph and the following two paragraphs appear in all copies, modifications, and distributions" & vbNewLine &
                  "IN NO EVENT SHALL THE AUTHOR BE LIABLE TO ANY PARTY FOR DIRECT, INDIRECT, SPECIAL, INCIDENTAL, OR CONSEQUENTIAL DAMAGES, INCLUDING LOST PROFITS, ARISING OUT OF THE USE OF THIS SOFTWARE AND ITS DOCUMENTATION, EVEN IF THE AUTHOR HAS BEEN ADVISED OF THE POSSIBILITY OF SUCH DAMAGE." & vbNewLine &
                  "THE AUTHOR SPECIFICALLY DISCLAIMS ANY WARRANTIES, INCLUDING, BUT NOT LIMITED TO, THE IMPLIED WARRANTIES OF MERCHANTABILITY AND FITNESS FOR A PARTICULAR PURPOSE. THE SOFTWARE AND ACCOMPANYING DOCUMENTATION, IF ANY, PROVIDED HEREUNDER IS PROVIDED AS IS. THE AUTHOR HAS NO OBLIGATION TO PROVIDE MAINTENANCE, SUPPORT, UPDATES, ENHANCEMENTS, OR MODIFICATIONS." & vbNewLine)
    End Sub

    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        show_manual()
    End Sub

    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        show_reading()
    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        credits()
    End Sub

    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        MessageBox.Show("Copyright ©2020. Jordan P. Examplar.  All Rights Reserved. Permission to use this software and its documentation for educational, research, and not-for-profit purposes, without fee and without a signed licensing agreement, is hereby granted, provided that the above copyright notice, this paragraph and the following two paragraphs appear in all copies, modifications, and distributions" & vbNewLine &
                  "IN NO EVENT SHALL THE AUTHOR BE LIABLE TO ANY PARTY FOR DIRECT, INDIRECT, SPECIAL, INCIDENTAL, OR CONSEQUENTIAL DAMAGES, INCLUDING LOST PROFITS, ARISING OUT OF THE USE OF THIS SOFTWARE AND ITS DOCUMENTATION, EVEN IF THE AUTHOR HAS BEEN ADVISED OF THE POSSIBILITY OF SUCH DAMAGE." & vbNewLine &
                  "THE AUTHOR SPECIFICALLY DISCLAIMS ANY WARRANTIES, INCLUDING, BUT NOT LIMITED TO, THE IMPLIED WARRANTIES OF MERCHANTABILITY AND FITNESS FOR A PARTICULAR PURPOSE. THE SOFTWARE AND ACCOMPANYING DOCUMENTATION, IF ANY, PROVIDED HEREUNDER IS PROVIDED AS IS. THE AUTHOR HAS NO OBLIGATION TO PROVIDE MAINTENANCE, SUPPORT, UPDATES, ENHANCEMENTS, OR MODIFICATIONS." & vbNewLine)
    End Sub


    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' The selected combo item is the lookup key into all_languages, and the value found there
        ' is what gets saved.
        Dim l As String = all_languages(ComboBox_language.SelectedItem)
        ' The Using block closes and flushes the file before Application.Restart runs. Without it,
        ' the restarted instance could read a partly written info.txt.
        Using writer As New StreamWriter(CurDir() & "\info.txt")
            writer.WriteLine("language," & l)
            ' Str puts a leading space before non-negative numbers, so a latitude of 40.2 is
            ' written as the line "latitude, 40.2".
            writer.WriteLine("latitude," & Str(latitude_deg))
            writer.WriteLine("longitude," & Str(longitude_deg))
            writer.WriteLine("server," & server_name)
            writer.WriteLine("code," & reference_server)
        End Using
        Application.Restart()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Dim icount As Integer = fert_info.RowCount - 1
        ' Removes the last row by index RowCount - 1, if there is one.
        If icount >= 0 Then fert_info.Rows.RemoveAt(icount)
    End Sub

    ''' <summary>
    ''' Changing icase_nad rebuilds the tables through fill_tables.
    ''' </summary>
    Private Sub icase_nad_ValueChanged(sender As Object, e As EventArgs) Handles icase_nad.ValueChanged
        fill_tables()
    End Sub

    ''' <summary>
    ''' The loop starts at 1, so the first resource line is skipped as a header. Each later line
    ''' must hold longitude, latitude, annual precipitation, its SD and winter precipitation, in
    ''' that order. A line with fewer than five fields, including an empty trailing line, throws
    ''' IndexOutOfRangeException. A repeated longitude;latitude pair throws ArgumentException from
    ''' Dictionary.Add.
    ''' </summary>
    Public Sub rainfall_data()
        Dim longitude_frac As Single
        Dim latitude_frac, longitude_cell, latitude_cell As Single
        Dim ila, ilo As Integer
        Dim dictPrecipitation As New Dictionary(Of String, String)
        Dim dictPrecipitationSD As New Dictionary(Of String, String)
        Dim dictPrecipitation_Winter As New Dictionary(Of String, String)
        Dim key As String

        Dim fields() As String
        ' Lines are split on Environment.NewLine, so the resource must use that line ending for
        ' the rows to separate.
        Dim str_array() As String = My.Resources.P_global.Split(New String() {Environment.NewLine}, StringSplitOptions.None)
        For i As Integer = 1 To str_array.Length - 1
            fields = str_array(i).Split(New Char() {","c})
            key = Trim(fields(0)) & ";" & Trim(fields(1))
            dictPrecipitation.Add(key, fields(2))
            dictPrecipitationSD.Add(key, fields(3))
            dictPrecipitation_Winter.Add(key, fields(4))
        Next

        ' Each coordinate is snapped to the centre of its half-degree cell, worked on the absolute
        ' value and re-signed afterwards (zero counts as north or east), so north/south and
        ' east/west round alike. Example: longitude -3.6 gives ilo 3, fraction 0.6, so 3.75, then
        ' -3.75; latitude 40.2 gives 40.25.
        ilo = Int(Math.Abs(longitude_deg))
        ila = Int(Math.Abs(latitude_deg))
        longitude_frac = Math.Abs(longitude_deg) - ilo
        latitude_frac = Math.Abs(latitude_deg) - ila
        ' A fraction of exactly 0.5 falls into the lower cell, so 40.5 maps to 40.25 and 40.51
        ' maps to 40.75.
        If Math.Abs(longitude_frac) > 0.5 Then
            longitude_cell = 0.75
        Else
            longitude_cell = 0.25
        End If
        ' Str gives a leading space for positive values and a minus sign for negative ones. Trim
        ' removes the space, so the key reads like "-3.75;40.25". Numbers must be written the same
        ' way in the resource for the lookup to match.
        Dim lon_rounded As String = Str((ilo + longitude_cell) * If(longitude_deg < 0, -1, 1))

        If Math.Abs(latitude_frac) > 0.5 Then
            latitude_cell = 0.75
        Else
            latitude_cell = 0.25
        End If

        Dim lat_rounded_str As String = Str((ila + latitude_cell) * If(latitude_deg < 0, -1, 1))
        key = Trim(lon_rounded) & ";" & Trim(lat_rounded_str)
        ' The dictionary indexer throws KeyNotFoundException when no resource row has this cell,
        ' and then none of the three values is updated.
        P_annual = dictPrecipitation(key)
        SD_P_annual = dictPrecipitationSD(key)
        P_winter = dictPrecipitation_Winter(key)
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ' Both link labels pass the same vs entry to Process.Start, which hands it to the shell.
        System.Diagnostics.Process.Start(vs(123))
    End Sub

    Private Sub LinkLabel2_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start(vs(123))
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' The totals and budgets are zeroed before the tables are cleared. Then the crop counter
        ' is reset to 1 and sort_best_complex is rerun for that first crop.
        cum_n = 0
        cum_p = 0
        cum_k = 0
        P_budget = 0
        K_budget = 0
        clear_tables()
        icount_crop = 1
        sort_best_complex(1)
        ListBox6.Items.Clear()
        ListBox6.Items.Add(crop_name(icount_crop))
        ' Tab indices start at 0, so index 1 opens the second tab.
        TabControl1.SelectedIndex = 1
    End Sub
    ''' <summary>
    ''' The incorporate and basal entries are zeroed from 1 up to the fert_info row count. This must
    ''' happen before fert_info is cleared, because clearing makes that count 0. Each grid then has
    ''' its selection cleared, its rows removed and is redrawn.
    ''' </summary>
    Private Sub clear_tables()
        For i = 1 To fert_info.Rows.Count
            incorporate(i) = 0
            basal(i) = 0
        Next
        dgv_top.ClearSelection()
        dgv_top.Rows.Clear()
        dgv_top.Refresh()
        dgv_basal.ClearSelection()
        dgv_basal.Rows.Clear()
        dgv_basal.Refresh()
        dgv_cost.ClearSelection()
        dgv_cost.Rows.Clear()
        dgv_cost.Refresh()
        dgv4.ClearSelection()
        dgv4.Rows.Clear()
        dgv4.Refresh()
        fert_info.ClearSelection()
        fert_info.Rows.Clear()
        fert_info.Refresh()
        dgv6.ClearSelection()
        dgv6.Rows.Clear()
        dgv6.Refresh()
        dgv2.ClearSelection()
        dgv2.Rows.Clear()
        dgv2.Refresh()
    End Sub

End Class
