' Stands in for the SharpSpring API: JSON-RPC getLeads/deleteLeads over a leads.json store, plus CV file downloads.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.Json
Imports System.Text.Json.Nodes

Module Program
    Private leadsFolder As String
    Private leadsFile As String
    Private ReadOnly JsonOut As New JsonSerializerOptions With {.WriteIndented = True}

    Function Main(args As String()) As Integer
        Dim port As Integer
        If args.Length < 2 OrElse Not Integer.TryParse(args(0), port) Then
            Console.Error.WriteLine("usage: SharpSpring <port> <leadsFolder>")
            Return 2
        End If
        leadsFolder = Path.GetFullPath(args(1))
        leadsFile = Path.Combine(leadsFolder, "leads.json")
        Dim listener As New HttpListener()
        listener.Prefixes.Add($"http://127.0.0.1:{port}/")
        listener.Prefixes.Add($"http://localhost:{port}/")
        listener.Start()
        Console.WriteLine($"SharpSpring stand-in listening on {port}")
        While True
            Dim ctx = listener.GetContext()
            Try
                Handle(ctx)
            Catch ex As Exception
                Console.WriteLine("error: " & ex.Message)
                Try
                    Reply(ctx, 500, "text/plain", Encoding.UTF8.GetBytes(ex.Message))
                Catch
                End Try
            End Try
        End While
        Return 0
    End Function

    Private Sub Handle(ctx As HttpListenerContext)
        Dim req = ctx.Request
        Console.WriteLine($"{req.HttpMethod} {req.Url.PathAndQuery}")
        ' Only the JSON body is read: the query string, where the real API takes the accountID and
        ' secretKey, is never checked, so any or no credentials are accepted.
        If req.HttpMethod = "POST" Then
            Dim body As String
            Using sr As New StreamReader(req.InputStream, Encoding.UTF8)
                body = sr.ReadToEnd()
            End Using
            Dim call1 As JsonObject
            Try
                call1 = TryCast(JsonNode.Parse(body), JsonObject)
            Catch ex As JsonException
                call1 = Nothing
            End Try
            If call1 Is Nothing Then
                Reply(ctx, 400, "text/plain", Encoding.UTF8.GetBytes("request body is not a JSON object"))
                Return
            End If
            Dim answer = RpcCall(call1)
            Reply(ctx, 200, "application/json", Encoding.UTF8.GetBytes(answer.ToJsonString()))
        ElseIf req.HttpMethod = "GET" Then
            Dim rel = Uri.UnescapeDataString(req.Url.AbsolutePath).TrimStart("/"c)
            Dim full = Path.GetFullPath(Path.Combine(leadsFolder, rel))
            If rel <> "" AndAlso full.StartsWith(leadsFolder & Path.DirectorySeparatorChar) AndAlso File.Exists(full) Then
                Reply(ctx, 200, "application/octet-stream", File.ReadAllBytes(full))
            Else
                Reply(ctx, 404, "text/plain", Encoding.UTF8.GetBytes("not found"))
            End If
        Else
            Reply(ctx, 405, "text/plain", Encoding.UTF8.GetBytes("method not allowed"))
        End If
    End Sub

    ' One JSON-RPC call: {"method":..,"params":{..},"id":..} -> {"result":..,"error":..,"id":..}
    Private Function RpcCall(call1 As JsonObject) As JsonObject
        Dim method = If(call1("method")?.ToString(), "")
        Dim prms = If(TryCast(call1("params"), JsonObject), New JsonObject())
        Dim result As JsonNode = Nothing
        Dim err As JsonNode = Nothing
        Dim leads = LoadLeads()
        ' Only getLeads and deleteLeads are served; every other method of the real API gets an
        ' invalid-method error here.
        Select Case method
            Case "getLeads"
                Dim limit = ToInt(prms("limit"), 500)
                If limit <= 0 OrElse limit > 500 Then limit = 500
                Dim offset = Math.Max(0, ToInt(prms("offset"), 0))
                Dim where = TryCast(prms("where"), JsonObject)
                Dim hits = leads.Where(Function(l) LeadMatches(l, where)).ToList()
                Dim page As New JsonArray()
                For Each l In hits.Skip(offset).Take(limit)
                    page.Add(l.DeepClone())
                Next
                result = New JsonObject From {{"lead", page}}
            Case "deleteLeads"
                Dim outcomes As New JsonArray()
                For Each o In If(TryCast(prms("objects"), JsonArray), New JsonArray())
                    Dim id = o?("id")?.ToString()
                    Dim found = leads.FirstOrDefault(Function(l) id IsNot Nothing AndAlso l("id")?.ToString() = id)
                    If found IsNot Nothing Then
                        leads.Remove(found)
                        outcomes.Add(New JsonObject From {{"success", True}, {"error", Nothing}})
                    Else
                        outcomes.Add(New JsonObject From {{"success", False},
                            {"error", New JsonObject From {{"code", 205}, {"message", $"Object not found: {id}"}}}})
                    End If
                Next
                SaveLeads(leads)
                result = New JsonObject From {{"delete", outcomes}}
            Case Else
                err = New JsonObject From {{"code", 4}, {"message", $"Invalid method: {method}"}}
        End Select
        Return New JsonObject From {{"result", result}, {"error", err}, {"id", call1("id")?.DeepClone()}}
    End Function

    Private Function LeadMatches(lead As JsonObject, where As JsonObject) As Boolean
        If where Is Nothing Then Return True
        For Each kv In where
            If Not String.Equals(lead(kv.Key)?.ToString(), kv.Value?.ToString(), StringComparison.OrdinalIgnoreCase) Then Return False
        Next
        Return True
    End Function

    Private Function ToInt(n As JsonNode, fallback As Integer) As Integer
        Dim v As Integer
        Return If(n IsNot Nothing AndAlso Integer.TryParse(n.ToString(), v), v, fallback)
    End Function

    Private Function LoadLeads() As List(Of JsonObject)
        If Not File.Exists(leadsFile) Then Return New List(Of JsonObject)()
        Dim arr = TryCast(JsonNode.Parse(File.ReadAllText(leadsFile)), JsonArray)
        If arr Is Nothing Then Throw New InvalidDataException("leads.json is not a JSON array")
        Return arr.OfType(Of JsonObject)().Select(Function(l) CType(l.DeepClone(), JsonObject)).ToList()
    End Function

    Private Sub SaveLeads(leads As List(Of JsonObject))
        Dim arr As New JsonArray()
        For Each l In leads
            arr.Add(l)
        Next
        File.WriteAllText(leadsFile, arr.ToJsonString(JsonOut))
    End Sub

    Private Sub Reply(ctx As HttpListenerContext, status As Integer, contentType As String, bytes As Byte())
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = contentType
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub
End Module
