''' <summary>
''' Calls both web services as their users do, over HTTP on the running serve script.
''' </summary>
Public Class ServiceTests
    Implements IClassFixture(Of ServeFixture)

    ''' <summary>
    ''' Taken from the shared fixture, so every test sends requests relative to the same base
    ''' address on the serve script's port.
    ''' </summary>
    Private ReadOnly client As HttpClient

    Public Sub New(fixture As ServeFixture)
        client = fixture.Client
    End Sub

    Private Function Post(path As String, field As String, value As String) As HttpResponseMessage
        Return client.PostAsync(path, New FormUrlEncodedContent({New KeyValuePair(Of String, String)(field, value)})).Result
    End Function

    ''' <summary>
    ''' EnsureSuccessStatusCode throws before parsing, so a failed call fails the test on its status
    ''' rather than on unreadable XML.
    ''' </summary>
    Private Shared Function Answer(response As HttpResponseMessage) As XDocument
        Return XDocument.Parse(response.EnsureSuccessStatusCode().Content.ReadAsStringAsync().Result)
    End Function

    <Fact>
    Public Sub MultiChangeAnswersSoapWithDollarsAndEuros()
        Dim envelope = <soap:Envelope xmlns:soap="http://schemas.xmlsoap.org/soap/envelope/">
                           <soap:Body><MultiChange xmlns="http://tempuri.org/"><yen>1000</yen></MultiChange></soap:Body>
                       </soap:Envelope>
        Dim request As New HttpRequestMessage(HttpMethod.Post, "MultiRate/MultiRateChange.asmx") With {
            .Content = New StringContent(envelope.ToString(), Text.Encoding.UTF8, "text/xml")}
        ' The SOAPAction value keeps its surrounding quotes inside the header.
        request.Headers.Add("SOAPAction", """http://tempuri.org/MultiChange""")
        Dim rate = Answer(client.SendAsync(request).Result)
        Dim tempuri As XNamespace = "http://tempuri.org/"
        ' The expected values imply 1000 yen at 120 per dollar is 8.33 and 1000 at 130 per euro is
        ' 7.69.
        Assert.Equal("￥1000は8.33ドル", rate.Descendants(tempuri + "dollar").Single().Value)
        Assert.Equal("￥1000は7.69ユーロ", rate.Descendants(tempuri + "euro").Single().Value)
    End Sub

    <Fact>
    Public Sub MultiChangeRefusesYenThatIsNotANumber()
        ' A non-numeric yen form field is expected to produce status 500.
        Assert.Equal(HttpStatusCode.InternalServerError, Post("MultiRate/MultiRateChange.asmx/MultiChange", "yen", "abc").StatusCode)
    End Sub

    <Fact>
    Public Sub AAnswersDollarsInYen()
        ' The expected value implies 10 dollars at 120 yen each is 1,200, written with a thousands
        ' separator.
        Assert.Equal("$10は￥1,200", Answer(Post("RateChange/RateChange.asmx/a", "dol", "10")).Root.Value)
    End Sub

    <Fact>
    Public Sub AAnswersYenBeyondTheIntegerRange()
        ' 2,400,000,000 is above Int32's maximum of 2,147,483,647.
        Assert.Equal("$20000000は￥2,400,000,000", Answer(Post("RateChange/RateChange.asmx/a", "dol", "20000000")).Root.Value)
    End Sub
End Class
