Public Class CurrencyRateTests

    ' The program's currency client asks the web service stand-in (stubs/UCServices), started on a
    ' free port, for a rate; the answer comes from the stand-in's rate table (per US dollar).
    <Fact>
    Public Sub ConversionRateComesFromTheServersRateTable()
        Dim dir As String = Path.GetDirectoryName(GetType(CurrencyRateTests).Assembly.Location)
        Do Until File.Exists(Path.Combine(dir, "stubs", "UCServices", "server.py"))
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Dim info As New ProcessStartInfo("python3", """" & Path.Combine(dir, "stubs", "UCServices", "server.py") & """ 0 """ & Path.Combine(Path.GetTempPath(), "ucservices-test") & """")
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Using server As Process = Process.Start(info)
            Try
                Dim url As String = server.StandardOutput.ReadLine().Split(" "c)(4).TrimEnd(","c)
                Dim client As New CurrencyConvertorSoapClient(New BasicHttpBinding(), New EndpointAddress(url & "CurrencyConvertor.asmx"))
                Assert.Equal(0.92 / 0.79, client.ConversionRate(Currency.GBP, Currency.EUR), 6)
            Finally
                server.Kill()
            End Try
        End Using
    End Sub
End Class
