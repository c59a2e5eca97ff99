' Stand-in for the fertilizer calculation server that the program posts its plan to, which is not
' to be had here. It computes its answer from the request and the program's own crop and
' fertilizer tables.
'
' calc-server.exe <address to listen on, e.g. http://127.0.0.1:8321/> <folder of the data files>
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Module Program
    Private crops As String()()
    Private fertilizers As String()()

    Sub Main(args As String())
        crops = Table(Path.Combine(args(1), "crops_NPK_CaMgS.txt"))
        fertilizers = Table(Path.Combine(args(1), "fertilizers_new.txt"))
        Dim listener As New HttpListener()
        listener.Prefixes.Add(args(0))
        listener.Start()
        Console.WriteLine("calculation server stand-in listening at " & args(0))
        Do
            Dim context = listener.GetContext()
            Dim body As String
            Using reader As New StreamReader(context.Request.InputStream)
                body = reader.ReadToEnd()
            End Using
            If context.Request.HttpMethod = "POST" Then
                Dim bytes = Text.Encoding.UTF8.GetBytes(JsonConvert.SerializeObject(Answer(JObject.Parse(body))))
                context.Response.ContentType = "application/json"
                context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            Else
                context.Response.StatusCode = 405
            End If
            context.Response.Close()
        Loop
    End Sub

    ''' <summary>The data rows of a table as the program reads it: a header line, then comma-separated fields.</summary>
    Function Table(file As String) As String()()
        Return IO.File.ReadAllLines(file).Skip(1).Where(Function(l) l <> "").Select(Function(l) l.Split(","c)).ToArray()
    End Function

    Function Number(row As String(), field As Integer) As Single
        Return Single.Parse(row(field), CultureInfo.InvariantCulture)
    End Function

    ''' <summary>One decimal with a dot, as the program's get_num reads it.</summary>
    Function Text1(value As Single) As String
        Return value.ToString("0.0", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>For the k-th crop of "list", under the key "k", its requirements and the rates of its products.</summary>
    Function Answer(request As JObject) As Dictionary(Of String, Dictionary(Of String, String))
        Dim no3Water = CSng(request("params")("no3_water"))
        Dim answers As New Dictionary(Of String, Dictionary(Of String, String))
        Dim k = 0
        For Each crop As JObject In request("list")
            k += 1
            Dim row = crops(CInt(crop("crop_n")) - 1)
            Dim harvestedDm = CSng(crop("y")) * Number(row, 4) / 100
            Dim residueDm = harvestedDm * (100 - CSng(crop("h_i"))) / CSng(crop("h_i"))
            Dim residueOff = 1 - CSng(crop("fres")) / 100
            ' N, P and K exported: harvest contents from the request, residue contents from the table.
            Dim harvest = {"n_harv", "p_harv", "k_harv"}
            Dim export = Enumerable.Range(0, 3).Select(Function(x) harvestedDm * CSng(crop(harvest(x))) / 100 + residueDm * residueOff * Number(row, 10 + x) / 100).ToArray()
            Dim nAvg = Math.Max(0, export(0) - CSng(crop("irrigation")) * no3Water / 1000)
            Dim cv = CSng(crop("cv")) / 100
            Dim result As New Dictionary(Of String, String) From {
                {"crop_id", CStr(crop("crop_n"))},
                {"n_fert_avg", Text1(nAvg)},
                {"n_fert_min", Text1(Math.Max(0, nAvg * (1 - cv)))},
                {"n_fert_max", Text1(Math.Max(0, nAvg * (1 + cv)))},
                {"p_fert", Text1(export(1))},
                {"k_fert", Text1(export(2))}}
            ' What is still needed of each nutrient as the products are applied in order.
            Dim need = {nAvg, export(1), export(2)}

            Dim cost As Single = 0, volatilization As Single = 0, appliedN As Single = 0, acidification As Single = 0
            Dim products = request("fert").Where(Function(f) CInt(f("crop_n")) = k).Take(5).ToList()
            For slot = 0 To 4
                Dim rate As Single = 0
                Dim product = "0"
                If slot < products.Count Then
                    product = CStr(products(slot)("prod_index"))
                    Dim fert = fertilizers(CInt(product) - 1)
                    ' The largest rate that supplies no more N, P or K than is still needed.
                    Dim limits = Enumerable.Range(0, 3).Where(Function(x) Number(fert, x + 1) > 0).Select(Function(x) Math.Max(0, need(x)) * 100 / Number(fert, x + 1)).ToList()
                    If limits.Count > 0 Then rate = limits.Min()
                    For x = 0 To 2
                        need(x) -= rate * Number(fert, x + 1) / 100
                    Next
                    Dim n = rate * Number(fert, 1) / 100
                    appliedN += n
                    volatilization += n * Number(fert, 11) * 0.15F / If(CInt(products(slot)("code_inc")) = 1, 2, 1)
                    cost += rate * Number(fert, 7) / 1000
                    acidification += rate / 100 * Number(fert, 10)
                End If
                result("product_" & slot) = product
                result("rate_" & slot) = Text1(rate)
            Next
            Dim denitrification = appliedN * 0.05F
            Dim leaching = Math.Max(0, appliedN - nAvg) / 2
            result("cost_fertilizers") = Text1(cost)
            result("N_loss_volatilization") = Text1(volatilization)
            result("N_loss_denitrification") = Text1(denitrification)
            result("N_loss_leaching") = Text1(leaching)
            result("percent_N_loss") = Text1(If(appliedN > 0, (volatilization + denitrification + leaching) / appliedN * 100, 0))
            result("acidification") = Text1(acidification)
            answers(CStr(k)) = result
        Next
        Return answers
    End Function
End Module
