' A stand-in for the vendor's code lookup web service (codelookupws.asmx), which can't be had here.
' Written from the client's proxy (net/calvirix_computing/www/Reference.vb): it answers SOAP 1.1
' document/literal wrapped POSTs for GetHcpcsDescription and GetICD9Description, checks the
' AuthHeader against users.xml and looks the codes up in codes.xml, both beside the program.
Module modService

    Private Const mscSoap As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Private moCodes As New XmlDocument
    Private moUsers As New XmlDocument

    ''' <summary>
    ''' Serves http://localhost:8080/codelookup/ (or the prefix given as the first argument) until
    ''' the process is ended.
    ''' </summary>
    Public Sub Main(ByVal args() As String)
        Dim sFolder As String = AppDomain.CurrentDomain.BaseDirectory
        moCodes.Load(Path.Combine(sFolder, "codes.xml"))
        moUsers.Load(Path.Combine(sFolder, "users.xml"))

        Dim sPrefix As String = If(args.Length > 0, args(0), "http://localhost:8080/codelookup/")
        Dim oListener As New HttpListener
        oListener.Prefixes.Add(sPrefix)
        oListener.Start()
        Console.WriteLine("Code lookup stand-in listening on " & sPrefix & "codelookupws.asmx")

        Do
            Dim oContext As HttpListenerContext = oListener.GetContext()
            Try
                Answer(oContext)
            Catch ex As Exception
                Console.Error.WriteLine(ex.Message)
                oContext.Response.Abort()
            End Try
        Loop
    End Sub

    Private Sub Answer(ByVal oContext As HttpListenerContext)
        If oContext.Request.HttpMethod <> "POST" OrElse _
           Not oContext.Request.Url.AbsolutePath.EndsWith("/codelookupws.asmx", StringComparison.OrdinalIgnoreCase) Then
            oContext.Response.StatusCode = 404
            oContext.Response.Close()
            Exit Sub
        End If

        Dim oRequest As New XmlDocument With {.XmlResolver = Nothing}
        oRequest.Load(oContext.Request.InputStream)
        Dim oNs As New XmlNamespaceManager(oRequest.NameTable)
        oNs.AddNamespace("soap", mscSoap)
        Dim oCall As XmlElement = CType(oRequest.SelectSingleNode("/soap:Envelope/soap:Body/*", oNs), XmlElement)
        If oCall Is Nothing Then
            Fault(oContext, "soap:Client", "The request has no SOAP body.")
            Exit Sub
        End If

        Dim oAuth As XmlElement = Nothing
        For Each oNode As XmlNode In oRequest.SelectNodes("/soap:Envelope/soap:Header/*", oNs)
            If oNode.LocalName = "AuthHeader" AndAlso oNode.NamespaceURI = oCall.NamespaceURI Then oAuth = CType(oNode, XmlElement)
        Next
        If oAuth Is Nothing Then
            Fault(oContext, "soap:Client", "The AuthHeader with a user name and password is missing.")
            Exit Sub
        End If
        If Not ValidUser(Child(oAuth, "sUserName"), Child(oAuth, "sPassword")) Then
            Fault(oContext, "soap:Client", "The user name or password is invalid.")
            Exit Sub
        End If

        Select Case oCall.LocalName
            Case "GetHcpcsDescription"
                Dim oCode As XmlElement = Find("hcpcs", Nothing, Child(oCall, "sCode").ToUpperInvariant())
                Reply(oContext, oCall, "sShort", Attr(oCode, "short"), "sLong", Attr(oCode, "long"))
            Case "GetICD9Description"
                Dim oCode As XmlElement = Find("icd9", Child(oCall, "sTable"), Child(oCall, "sCode").ToUpperInvariant())
                Reply(oContext, oCall, "sDesc", Attr(oCode, "desc"))
            Case Else
                Fault(oContext, "soap:Client", "Unknown operation " & oCall.LocalName & ".")
        End Select
    End Sub

    Private Function ValidUser(ByVal sUser As String, ByVal sPassword As String) As Boolean
        For Each oUser As XmlElement In moUsers.SelectNodes("/users/user")
            If String.Equals(oUser.GetAttribute("name"), sUser, StringComparison.OrdinalIgnoreCase) AndAlso _
               oUser.GetAttribute("password") = sPassword Then Return True
        Next
        Return False
    End Function

    ''' <summary>The entry of the given kind (and table, where one is given) for the code, or Nothing.</summary>
    Private Function Find(ByVal sKind As String, ByVal sTable As String, ByVal sCode As String) As XmlElement
        For Each oCode As XmlElement In moCodes.SelectNodes("/codes/" & sKind)
            If oCode.GetAttribute("code") = sCode AndAlso _
               (sTable Is Nothing OrElse oCode.GetAttribute("table") = sTable) Then Return oCode
        Next
        Return Nothing
    End Function

    Private Function Child(ByVal oParent As XmlElement, ByVal sName As String) As String
        For Each oNode As XmlNode In oParent.ChildNodes
            If oNode.LocalName = sName Then Return oNode.InnerText.Trim()
        Next
        Return ""
    End Function

    Private Function Attr(ByVal oCode As XmlElement, ByVal sName As String) As String
        Return If(oCode Is Nothing, "", oCode.GetAttribute(sName))
    End Function

    ''' <summary>Writes the wrapped response: name/value pairs in the namespace of the request's body element.</summary>
    Private Sub Reply(ByVal oContext As HttpListenerContext, ByVal oCall As XmlElement, ByVal ParamArray sValues() As String)
        Send(oContext, 200, Sub(w)
                                w.WriteStartElement(oCall.LocalName & "Response", oCall.NamespaceURI)
                                For i As Integer = 0 To sValues.Length - 1 Step 2
                                    w.WriteElementString(sValues(i), oCall.NamespaceURI, sValues(i + 1))
                                Next
                                w.WriteEndElement()
                            End Sub)
    End Sub

    Private Sub Fault(ByVal oContext As HttpListenerContext, ByVal sCode As String, ByVal sText As String)
        Send(oContext, 500, Sub(w)
                                w.WriteStartElement("soap", "Fault", mscSoap)
                                w.WriteElementString("faultcode", sCode)
                                w.WriteElementString("faultstring", sText)
                                w.WriteEndElement()
                            End Sub)
    End Sub

    Private Sub Send(ByVal oContext As HttpListenerContext, ByVal nStatus As Integer, ByVal oBody As Action(Of XmlWriter))
        With oContext.Response
            .StatusCode = nStatus
            .ContentType = "text/xml; charset=utf-8"
            Using w As XmlWriter = XmlWriter.Create(.OutputStream, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})
                w.WriteStartElement("soap", "Envelope", mscSoap)
                w.WriteStartElement("soap", "Body", mscSoap)
                oBody(w)
                w.WriteEndElement()
                w.WriteEndElement()
            End Using
            .Close()
        End With
    End Sub

End Module
