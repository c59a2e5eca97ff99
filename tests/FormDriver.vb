''' <summary>
''' Starts the program's own form, the default instance that fertilizer_1 reads, in a new folder
''' holding the info.txt the test gives, as a user starting the program there would.
''' </summary>
Module FormDriver
    Public Const Madrid As String = "language,{0}" & vbLf & "latitude,40.4" & vbLf & "longitude,-3.7" & vbLf & "server,{1}" & vbLf & "code,calc" & vbLf

    Function Start(Optional language As String = "en", Optional server As String = "http://127.0.0.1:9") As all_forms
        Return StartWith(String.Format(Madrid, language, server))
    End Function

    Function StartWith(info As String) As all_forms
        Dim folder = Path.Combine(Path.GetTempPath(), "fertilizercalc-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        If info IsNot Nothing Then File.WriteAllText("info.txt", info)
        ' A start is a new process for the user, so the module's fixation of earlier runs is gone.
        Array.Clear(fertilizer_1.n_kg_fix, 0, fertilizer_1.n_kg_fix.Length)
        fertilizer_calc.My.MyProject.Forms.all_forms = Nothing
        Dim form = fertilizer_calc.My.MyProject.Forms.all_forms
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Runs an action that opens modal dialogs, closes each and returns "caption: message" for
    ''' each (the message as Mono's message box holds it).
    ''' </summary>
    Function Dialogs(action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) Not TypeOf x Is all_forms).ToList()
                                       Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                       shown.Add(f.Text & ": " & If(text Is Nothing, "", text.GetValue(f)))
                                       f.Close()
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        Return shown
    End Function

    ''' <summary>Adds a crop to the rotation with the "+" button and enters its yield.</summary>
    Sub AddCrop(form As all_forms, crop As String, yield As Integer, Optional cv As String = Nothing)
        form.ComboBox1.SelectedItem = crop
        form.Button1.PerformClick()
        Dim row = form.Crop_info.Rows(form.ListBox2.Items.Count - 1)
        row.Cells(1).Value = yield.ToString()
        If cv IsNot Nothing Then row.Cells(2).Value = cv
    End Sub

    Function Cells(grid As DataGridView, row As Integer) As String()
        Return grid.Rows(row).Cells.Cast(Of DataGridViewCell)().Select(Function(c) Trim("" & c.Value)).ToArray()
    End Function
End Module
