Public Class CurrencyRateTests

    ''' <summary>
    ''' Starts the web service stand-in (stubs/UCServices) on a free port, with its own data file or
    ''' the one given; url is the address it answers on.
    ''' </summary>
    Friend Shared Function StartServer(ByVal dataFile As String, ByRef url As String) As Process
        Dim dir As String = Path.GetDirectoryName(GetType(CurrencyRateTests).Assembly.Location)
        Do Until File.Exists(Path.Combine(dir, "stubs", "UCServices", "server.py"))
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Dim info As New ProcessStartInfo("python3", """" & Path.Combine(dir, "stubs", "UCServices", "server.py") & """ 0 """ & Path.Combine(Path.GetTempPath(), "ucservices-test") & """ " & If(dataFile Is Nothing, "", """" & dataFile & """"))
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Dim server As Process = Process.Start(info)
        url = server.StandardOutput.ReadLine().Split(" "c)(4).TrimEnd(","c)
        Return server
    End Function

    ' The program's currency client asks the stand-in for a rate; the answer comes from the
    ' stand-in's rate table (per US dollar).
    <Fact>
    Public Sub ConversionRateComesFromTheServersRateTable()
        Dim url As String = Nothing
        Using server As Process = StartServer(Nothing, url)
            Try
                Dim client As New CurrencyConvertorSoapClient(New BasicHttpBinding(), New EndpointAddress(url & "CurrencyConvertor.asmx"))
                Assert.Equal(0.92 / 0.79, client.ConversionRate(Currency.GBP, Currency.EUR), 6)
            Finally
                server.Kill()
            End Try
        End Using
    End Sub
End Class
