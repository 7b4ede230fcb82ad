' Stand-in for the names web service and the weeds web service, which can't be had here. One
' HttpListener serves both on this machine, at the URLs that the program's app.config names. It
' reads SOAP 1.1 document/literal wrapped requests and answers Login, SearchCategoryDataSet,
' SelectAllRecordsCount, SelectAllRecords and ListWeedTraits from names.xml and weeds.xml;
' anything else gets a SOAP fault.
Imports System.IO
Imports System.Net

Module WebServices
    Private Const SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const NamesNamespace As String = "http://www.landcareresearch.co.nz/NamesPublicWebService/NamesPublicWebService"
    Private Const WeedsNamespace As String = "http://tempuri.org/"
    Private Const SessionCookie As String = "NamesSession"
    Private Const PageSize As Integer = 2

    Private ReadOnly m_Names As New XmlDocument
    Private ReadOnly m_Weeds As New XmlDocument
    Private ReadOnly m_Sessions As New HashSet(Of String)

    Sub Main()
        m_Names.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "names.xml"))
        m_Weeds.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "weeds.xml"))
        Dim settings As System.Configuration.ClientSettingsSection = System.Configuration.ConfigurationManager.GetSection("applicationSettings/WeedsWebServiceSample.My.MySettings")
        Dim namesUri As New Uri(settings.Settings.Get("WeedsWebServiceSample_NamesWebService_NamesPublicWebService").Value.ValueXml.InnerText)
        Dim weedsUri As New Uri(settings.Settings.Get("WeedsWebServiceSample_WeedsWebService_WeedsPublicWebService").Value.ValueXml.InnerText)
        Dim listener As New HttpListener
        For Each serviceUri As Uri In New Uri() {namesUri, weedsUri}
            Dim prefix As String = serviceUri.GetLeftPart(UriPartial.Authority) + "/"
            If Not listener.Prefixes.Contains(prefix) Then listener.Prefixes.Add(prefix)
        Next
        listener.Start()
        Console.WriteLine("Serving " + namesUri.ToString() + " and " + weedsUri.ToString())
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim response As XmlDocument
            Try
                response = Answer(context, namesUri.AbsolutePath, weedsUri.AbsolutePath)
            Catch ex As Exception
                response = Envelope()
                Dim fault As XmlElement = response.DocumentElement.FirstChild.AppendChild(response.CreateElement("soap", "Fault", SoapNamespace))
                AddText(fault, "faultcode", "soap:Client")
                AddText(fault, "faultstring", ex.Message)
                context.Response.StatusCode = 500
            End Try
            context.Response.ContentType = "text/xml; charset=utf-8"
            response.Save(context.Response.OutputStream)
            context.Response.Close()
        Loop
    End Sub

    ''' <summary>
    ''' Reads the operation from SOAPAction and its wrapper element from the body, and returns the
    ''' envelope with the operation's response element.
    ''' </summary>
    Private Function Answer(ByVal context As HttpListenerContext, ByVal namesPath As String, ByVal weedsPath As String) As XmlDocument
        Dim request As New XmlDocument
        request.Load(context.Request.InputStream)
        Dim action As String = ("" & context.Request.Headers("SOAPAction")).Trim(""""c)
        Dim operation As String = action.Substring(action.LastIndexOf("/"c) + 1)
        Dim serviceNamespace As String = If(context.Request.Url.AbsolutePath = namesPath, NamesNamespace, If(context.Request.Url.AbsolutePath = weedsPath, WeedsNamespace, Nothing))
        Dim body As XmlNode = request.DocumentElement.Item("Body", SoapNamespace)
        Dim wrapper As XmlElement = If(body Is Nothing, Nothing, body.Item(operation, serviceNamespace))
        If serviceNamespace Is Nothing OrElse wrapper Is Nothing OrElse action <> serviceNamespace.TrimEnd("/"c) + "/" + operation Then
            Throw New InvalidOperationException("Unknown operation " + action + " at " + context.Request.Url.AbsolutePath)
        End If

        Dim response As XmlDocument = Envelope()
        Dim responseElement As XmlElement = response.DocumentElement.FirstChild.AppendChild(response.CreateElement(operation + "Response", serviceNamespace))
        Dim result As XmlElement = responseElement.AppendChild(response.CreateElement(operation + "Result", serviceNamespace))
        Select Case serviceNamespace + " " + operation
            Case NamesNamespace + " Login"
                result.InnerText = XmlConvert.ToString(Login(wrapper, context))
            Case NamesNamespace + " SearchCategoryDataSet"
                Dim cookie As Cookie = context.Request.Cookies(SessionCookie)
                If cookie Is Nothing OrElse Not m_Sessions.Contains(cookie.Value) Then
                    Throw New InvalidOperationException("Not logged in")
                End If
                result.AppendChild(response.ImportNode(SearchCategoryDataSet(wrapper), True))
            Case WeedsNamespace + " SelectAllRecordsCount"
                result.InnerText = XmlConvert.ToString(m_Weeds.DocumentElement.ChildNodes.Count)
            Case WeedsNamespace + " SelectAllRecords"
                result.AppendChild(response.ImportNode(SelectAllRecords(XmlConvert.ToInt32(Parameter(wrapper, "pageNumber").InnerText)), True))
            Case WeedsNamespace + " ListWeedTraits"
                result.AppendChild(response.ImportNode(ListWeedTraits(Parameter(wrapper, "lsids")), True))
            Case Else
                Throw New InvalidOperationException("Unknown operation " + action)
        End Select
        Return response
    End Function

    ''' <summary>
    ''' True only for a user of names.xml whose password's SHA-1 digest, over its UTF-16 bytes,
    ''' equals the one sent; the answer then carries a new session cookie.
    ''' </summary>
    Private Function Login(ByVal wrapper As XmlElement, ByVal context As HttpListenerContext) As Boolean
        Dim userName As String = Parameter(wrapper, "userName").InnerText
        Dim hashedPassword As String = Parameter(wrapper, "hashedPassword").InnerText
        For Each user As XmlElement In m_Names.DocumentElement.SelectNodes("User")
            Dim digest() As Byte = New System.Security.Cryptography.SHA1Managed().ComputeHash(System.Text.Encoding.Unicode.GetBytes(user.GetAttribute("Password")))
            If user.GetAttribute("Name") = userName AndAlso Convert.ToBase64String(digest) = hashedPassword Then
                Dim session As String = Guid.NewGuid().ToString("N")
                m_Sessions.Add(session)
                context.Response.AppendCookie(New Cookie(SessionCookie, session, "/"))
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' The plant names whose full name holds SearchText1, as DataSet XML: table "plant names".
    ''' </summary>
    Private Function SearchCategoryDataSet(ByVal wrapper As XmlElement) As XmlElement
        Dim setting As XmlElement = Parameter(Parameter(wrapper, "settings"), "SearchSetting")
        If Parameter(wrapper, "category").InnerText <> "plant names" OrElse Parameter(setting, "SearchField").InnerText <> "full name" Then
            Throw New InvalidOperationException("Only the full name of plant names can be searched")
        End If
        Dim searchText As String = Parameter(setting, "SearchText1").InnerText
        Dim dataSet As XmlElement = m_Names.CreateElement("NewDataSet")
        For Each name As XmlElement In m_Names.DocumentElement.SelectNodes("Name")
            If name.GetAttribute("NameFull").IndexOf(searchText, StringComparison.OrdinalIgnoreCase) >= 0 Then
                Dim row As XmlElement = dataSet.AppendChild(m_Names.CreateElement(XmlConvert.EncodeName("plant names")))
                For Each column As XmlAttribute In name.Attributes
                    AddText(row, column.Name, column.Value)
                Next
            End If
        Next
        Return dataSet
    End Function

    ''' <summary>
    ''' Page pageNumber (from 1) of the weed records; past the last page, no records.
    ''' </summary>
    Private Function SelectAllRecords(ByVal pageNumber As Integer) As XmlElement
        Dim document As XmlElement = m_Weeds.CreateElement("document")
        Dim records As XmlNodeList = m_Weeds.DocumentElement.ChildNodes
        For index As Integer = Math.Max(0, (pageNumber - 1) * PageSize) To Math.Min(records.Count, pageNumber * PageSize) - 1
            document.AppendChild(records(index).CloneNode(True))
        Next
        Return document
    End Function

    ''' <summary>
    ''' The traits of each known LSID: a Weed element named after the weed, with a Trait element
    ''' per attribute holding its text or its Value elements.
    ''' </summary>
    Private Function ListWeedTraits(ByVal lsids As XmlElement) As XmlElement
        Dim weeds As XmlElement = m_Weeds.CreateElement("Weeds")
        For Each lsid As XmlNode In lsids.ChildNodes
            For Each record As XmlElement In m_Weeds.DocumentElement.ChildNodes
                If lsid.InnerText.Trim() <> "" AndAlso record.Item("NameLSID").InnerText = lsid.InnerText.Trim() Then
                    Dim weed As XmlElement = weeds.AppendChild(m_Weeds.CreateElement("Weed"))
                    weed.SetAttribute("Name", record.GetAttribute("FullName"))
                    AddText(weed, "Trait", record.Item("VernacularNames").InnerText).SetAttribute("Name", "Vernacular names")
                    For Each attribute As XmlElement In record.Item("Attributes").ChildNodes
                        Dim trait As XmlElement = weed.AppendChild(m_Weeds.CreateElement("Trait"))
                        trait.SetAttribute("Name", attribute.GetAttribute("Name"))
                        If attribute.Name = "WeedAttribute" Then
                            trait.InnerText = attribute.InnerText
                        Else
                            For Each value As XmlNode In attribute.ChildNodes
                                AddText(trait, "Value", value.InnerText)
                            Next
                        End If
                    Next
                End If
            Next
        Next
        Return weeds
    End Function

    Private Function Parameter(ByVal parent As XmlElement, ByVal name As String) As XmlElement
        Dim element As XmlElement = parent.Item(name, parent.NamespaceURI)
        If element Is Nothing Then Throw New InvalidOperationException("Missing " + name)
        Return element
    End Function

    Private Function AddText(ByVal parent As XmlElement, ByVal name As String, ByVal text As String) As XmlElement
        Dim element As XmlElement = parent.AppendChild(parent.OwnerDocument.CreateElement(name))
        element.InnerText = text
        Return element
    End Function

    Private Function Envelope() As XmlDocument
        Dim response As New XmlDocument
        response.LoadXml("<soap:Envelope xmlns:soap=""" + SoapNamespace + """><soap:Body/></soap:Envelope>")
        Return response
    End Function
End Module
