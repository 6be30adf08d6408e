' Stand-in for Google's reverse geocoder (maps.googleapis.com/maps/api/geocode/xml), which can't be
' had here. The program reaches it through http_proxy: this HttpListener, on the port GEOCODER_PORT
' (8642 by default), reads latlng=LAT,LNG from the request and answers the XML that DecodeGeoInv
' reads, with <formatted_address> the name of the nearest place of communes.csv (name;lat;lng).
Module Geocoder
    Structure Lieu
        Dim Nom As String
        Dim Lat, Lng As Double
    End Structure

    Function Nombre(ByVal s As String) As Double
        Return Double.Parse(s.Trim, CultureInfo.InvariantCulture)
    End Function

    Function Distance(ByVal lat1 As Double, ByVal lng1 As Double, ByVal lat2 As Double, ByVal lng2 As Double) As Double
        Dim r As Double = Math.PI / 180
        Dim h As Double = Math.Sin((lat2 - lat1) * r / 2) ^ 2 + Math.Cos(lat1 * r) * Math.Cos(lat2 * r) * Math.Sin((lng2 - lng1) * r / 2) ^ 2
        Return 2 * 6371 * Math.Asin(Math.Sqrt(h))
    End Function

    Function Reponse(ByVal latlng As String, ByVal lieux As List(Of Lieu)) As String
        Dim nom As String = Nothing
        Try
            Dim p() As String = latlng.Split(","c)
            Dim lat As Double = Nombre(p(0)), lng As Double = Nombre(p(1))
            Dim meilleure As Double = Double.MaxValue
            For Each l As Lieu In lieux
                Dim d As Double = Distance(lat, lng, l.Lat, l.Lng)
                If d < meilleure Then meilleure = d : nom = l.Nom
            Next
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is IndexOutOfRangeException OrElse TypeOf ex Is NullReferenceException
        End Try
        ' When latlng is missing or unreadable, this returns ZERO_RESULTS, whereas Google's
        ' geocoder answers INVALID_REQUEST. When a place is found, it returns a single result
        ' holding only formatted_address, whereas the real service adds address components,
        ' geometry and further results.
        If nom Is Nothing Then Return "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbLf & "<GeocodeResponse><status>ZERO_RESULTS</status></GeocodeResponse>"
        Return "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbLf & "<GeocodeResponse><status>OK</status><result><formatted_address>" _
            & Security.SecurityElement.Escape(nom) & "</formatted_address></result></GeocodeResponse>"
    End Function

    Sub Main()
        Dim lieux As New List(Of Lieu)
        For Each ligne As String In IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "communes.csv"))
            Dim c() As String = ligne.Split(";"c)
            If c.Length = 3 Then lieux.Add(New Lieu With {.Nom = c(0), .Lat = Nombre(c(1)), .Lng = Nombre(c(2))})
        Next
        Dim port As String = If(Environment.GetEnvironmentVariable("GEOCODER_PORT"), "8642")
        Dim ecoute As New Net.HttpListener()
        ecoute.Prefixes.Add("http://*:" & port & "/")
        ecoute.Start()
        Console.WriteLine("geocoder stand-in on port " & port)
        Do
            Dim ctx As Net.HttpListenerContext = ecoute.GetContext()
            Dim octets() As Byte = Text.Encoding.UTF8.GetBytes(Reponse(ctx.Request.QueryString("latlng"), lieux))
            ctx.Response.ContentType = "application/xml; charset=UTF-8"
            ctx.Response.ContentLength64 = octets.Length
            ctx.Response.OutputStream.Write(octets, 0, octets.Length)
            ctx.Response.Close()
        Loop
    End Sub
End Module
