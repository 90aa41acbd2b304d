' Stand-in for the outside data servers the programs reach, answering this machine only: the data dump servers
' (systemsPopulated.json.gz in the star database's layout, galaxy_stations.json.gz), two routes of the
' online star database (api-v1/system and api-system-v1/estimated-value) and the program's update server.
' Everything is built at start from systems.json beside the exe (a handful of systems in galaxy_stations'
' layout); nothing is fetched from outside.
'
'     mono DumpServer.exe [--port 8642] [--data systems.json] [--updates <folder>]
'
' Update server: version.txt, Changelog.txt, VELRELIN_Update.7z and VELRELIN_Setup.7z, sent as they lie in the
' folder given by --updates. The program names the update server's own address, so it reaches this one as its
' web proxy (http_proxy=http://127.0.0.1:<port>): the listener takes a request for any host name.
'
' Dumps: any GET or HEAD path ending in /systemsPopulated.json.gz or /galaxy_stations.json.gz. They hold one JSON
' object per line inside a JSON array: "[" alone on the first line, one system per line ending in "," (the last
' without), "]" alone on the last line.
Module DumpServer

    ' Rough first-discovery scan values by body sub type (for estimated-value).
    ReadOnly BodyValues As New Dictionary(Of String, Integer) From {
        {"Earth-like world", 270000}, {"Water world", 100000}, {"Ammonia world", 140000}, {"High metal content world", 9600},
        {"Metal-rich body", 21000}, {"Class I gas giant", 3800}, {"Class II gas giant", 28000}}
    Const MappedFactor As Double = 3.3

    Dim Dumps As New Dictionary(Of String, Byte())
    Dim ByName As New Dictionary(Of String, JObject)
    Dim Built As String
    Dim Updates As String = ""
    ReadOnly UpdateFiles As String() = {"version.txt", "Changelog.txt", "VELRELIN_Update.7z", "VELRELIN_Setup.7z"}

    Sub Main(args As String())
        Dim port = 8642
        Dim data = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "systems.json")
        For i = 0 To args.Length - 2
            If args(i) = "--port" Then port = CInt(args(i + 1))
            If args(i) = "--data" Then data = args(i + 1)
            If args(i) = "--updates" Then Updates = args(i + 1)
        Next
        Dim systems = JArray.Parse(File.ReadAllText(data)).Cast(Of JObject).ToList()
        Dumps("galaxy_stations.json.gz") = Gzip(DumpLines(systems))
        Dumps("systemsPopulated.json.gz") = Gzip(DumpLines(systems.Select(AddressOf ToSystemsPopulated)))
        For Each s In systems
            ByName(s("name").ToString().ToLower()) = s
        Next
        Built = DateTime.UtcNow.ToString("r")

        Dim listener As New Net.HttpListener
        listener.Prefixes.Add("http://+:" & port & "/")
        listener.Start()
        Console.Error.WriteLine("dumpserver: serving " & systems.Count & " systems on http://127.0.0.1:" & port & "/" & If(Updates <> "", ", updates from " & Updates, ""))
        Do
            Dim ctx = listener.GetContext()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Answer(ctx))
        Loop
    End Sub

    Function DumpLines(objects As IEnumerable(Of JObject)) As String
        Return "[" & vbLf & String.Join("," & vbLf, objects.Select(Function(o) o.ToString(Newtonsoft.Json.Formatting.None))) & vbLf & "]" & vbLf
    End Function

    Function Gzip(content As String) As Byte()
        Using ms As New MemoryStream
            Using gz As New Compression.GZipStream(ms, Compression.CompressionMode.Compress)
                Dim bytes = System.Text.Encoding.UTF8.GetBytes(content)
                gz.Write(bytes, 0, bytes.Length)
            End Using
            Return ms.ToArray()
        End Using
    End Function

    ' One system of galaxy_stations' layout in systemsPopulated's layout.
    Function ToSystemsPopulated(s As JObject) As JObject
        Dim out As New JObject From {
            {"id", NameId(s)}, {"id64", s("id64")}, {"name", s("name")}, {"coords", s("coords")},
            {"allegiance", s("allegiance")}, {"government", s("government")}, {"state", If(s("state"), "None")},
            {"economy", s("primaryEconomy")}, {"security", s("security")}, {"population", If(s("population"), 0)}}
        If s("controllingFaction") IsNot Nothing Then out("controllingFaction") = s("controllingFaction")
        out("factions") = New JArray(If(s("factions"), New JArray).Select(Function(f) New JObject From {
            {"id", f("id")}, {"name", f("name")}, {"allegiance", f("allegiance")}, {"government", f("government")},
            {"influence", f("influence")}, {"state", f("state")}, {"isPlayer", False}, {"lastUpdate", f("lastUpdate")}}))
        out("date") = s("date").ToString().Replace("+00", "").Trim()
        Return out
    End Function

    Function NameId(s As JObject) As Long
        Dim h As Long = 0
        For Each c In s("name").ToString()
            h = (h * 31 + AscW(c)) Mod 100000000
        Next
        Return h
    End Function

    Function BodyValue(b As JToken) As Integer
        Dim v As Integer
        Return If(BodyValues.TryGetValue(CStr(b("subType")), v), v, 500)
    End Function

    Function EstimatedValue(s As JObject) As JObject
        Dim bodies = If(s("bodies"), New JArray).ToList()
        Dim total = bodies.Sum(AddressOf BodyValue)
        Dim valuable = bodies.Select(Function(b) New JObject From {
            {"bodyId", b("bodyId")}, {"bodyName", b("name")}, {"distance", If(b("distanceToArrival"), 0)},
            {"valueMax", CInt(Math.Floor(BodyValue(b) * MappedFactor))}}).Where(Function(b) CInt(b("valueMax")) > 10000).OrderByDescending(Function(b) CInt(b("valueMax")))
        Return New JObject From {{"id", NameId(s)}, {"id64", s("id64")}, {"name", s("name")}, {"estimatedValue", total},
            {"estimatedValueMapped", CInt(Math.Floor(total * MappedFactor))}, {"valuableBodies", New JArray(valuable)}}
    End Function

    Sub Answer(ctx As Net.HttpListenerContext)
        Dim req = ctx.Request
        Dim urlPath = req.Url.AbsolutePath.TrimEnd("/"c)
        Dim s As JObject = Nothing
        ByName.TryGetValue(If(req.QueryString("systemName"), "").ToLower(), s)
        Dim name = urlPath.Substring(urlPath.LastIndexOf("/"c) + 1)
        If Not Net.IPAddress.IsLoopback(req.RemoteEndPoint.Address) Then
            Send(ctx, 403, "text/plain", Text.Encoding.UTF8.GetBytes("this machine only" & vbLf))
        ElseIf Dumps.ContainsKey(name) Then
            Send(ctx, 200, "application/gzip", Dumps(name))
        ElseIf urlPath.EndsWith("api-v1/system") Then
            Dim out As JToken = New JArray
            If s IsNot Nothing Then
                out = New JObject From {{"name", s("name")}}
                If req.QueryString("showCoordinates") = "1" Then out("coords") = s("coords")
            End If
            Send(ctx, 200, "application/json", Text.Encoding.UTF8.GetBytes(out.ToString(Newtonsoft.Json.Formatting.None)))
        ElseIf urlPath.EndsWith("api-system-v1/estimated-value") Then
            Dim out As JToken = If(s Is Nothing, New JArray, EstimatedValue(s))
            Send(ctx, 200, "application/json", Text.Encoding.UTF8.GetBytes(out.ToString(Newtonsoft.Json.Formatting.None)))
        ElseIf Updates <> "" AndAlso UpdateFiles.Contains(name) AndAlso File.Exists(Path.Combine(Updates, name)) Then
            Send(ctx, 200, If(name.EndsWith(".txt"), "text/plain", "application/x-7z-compressed"), File.ReadAllBytes(Path.Combine(Updates, name)))
        Else
            Send(ctx, 404, "text/plain", Text.Encoding.UTF8.GetBytes("not found" & vbLf))
        End If
        Console.Error.WriteLine("dumpserver: " & req.HttpMethod & " " & req.RawUrl & " " & ctx.Response.StatusCode)
    End Sub

    Sub Send(ctx As Net.HttpListenerContext, code As Integer, type As String, data As Byte())
        ctx.Response.StatusCode = code
        ctx.Response.ContentType = type
        ctx.Response.ContentLength64 = data.Length
        ctx.Response.Headers("Last-Modified") = Built
        If ctx.Request.HttpMethod <> "HEAD" Then ctx.Response.OutputStream.Write(data, 0, data.Length)
        ctx.Response.Close()
    End Sub

End Module
