' Stand-in for the TalneDexNet2Service SOAP web service, which can't be had here.
' It keeps users, their preferences and one update offer in memory and answers the four
' operations that TalneDex and TalneDexUpdater call.
' Usage: TalneDexNet2Service.exe [port [offeredVersion updateType file]]
Module Program
    Private Class User
        Public PW As String
        Public Culture As String
        Public Preferences As String
    End Class

    Private ReadOnly Users As New Dictionary(Of String, User)(StringComparer.OrdinalIgnoreCase)
    Private Port As Integer = 8731
    Private OfferedVersion As String
    Private OfferedType As Integer
    Private OfferedFile As String
    Private ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"

    Sub Main(ByVal args As String())
        If args.Length > 0 Then Port = CInt(args(0))
        If args.Length > 3 Then
            OfferedVersion = args(1)
            OfferedType = CInt(args(2))
            OfferedFile = args(3)
        End If
        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://localhost:" & Port & "/")
        Listener.Start()
        Console.WriteLine("TalneDexNet2Service stand-in listening on http://localhost:" & Port & "/")
        Do
            Dim Context As HttpListenerContext = Listener.GetContext()
            Try
                If Context.Request.HttpMethod = "GET" Then ServeFile(Context) Else Answer(Context)
            Catch ex As Exception
                Console.WriteLine("error: " & ex.Message)
                Context.Response.StatusCode = 500
            End Try
            Context.Response.Close()
        Loop
    End Sub

    Private Sub ServeFile(ByVal Context As HttpListenerContext)
        Dim Name As String = Path.GetFileName(Context.Request.Url.AbsolutePath)
        If OfferedFile Is Nothing OrElse Name <> Path.GetFileName(OfferedFile) OrElse Not File.Exists(OfferedFile) Then
            Console.WriteLine("GET " & Name & ": not found")
            Context.Response.StatusCode = 404
            Return
        End If
        Dim Data As Byte() = File.ReadAllBytes(OfferedFile)
        Context.Response.OutputStream.Write(Data, 0, Data.Length)
        Console.WriteLine("GET " & Name & ": served " & Data.Length & " bytes")
    End Sub

    Private Sub Answer(ByVal Context As HttpListenerContext)
        Dim Request As XElement = XDocument.Load(Context.Request.InputStream).Root.Element(Soap + "Body").Elements().First()
        Dim Ns As XNamespace = Request.Name.Namespace
        Dim Arg = Function(Name As String) CStr(Request.Element(Ns + Name))
        Dim Reply As New XElement(Ns + (Request.Name.LocalName & "Response"))
        Select Case Request.Name.LocalName
            Case "AuthenticateUser"
                Dim Mail As String = Arg("mail"), Known As User = Nothing, State As String
                If String.IsNullOrEmpty(Mail) OrElse String.IsNullOrEmpty(Arg("sz")) Then
                    State = "OperationFailed"
                ElseIf Not Users.TryGetValue(Mail, Known) Then
                    Users(Mail) = New User With {.PW = Arg("PW"), .Culture = Arg("Culture")}
                    State = "UserCreatedSuccesfully"
                ElseIf Known.PW = Arg("PW") Then
                    State = "UserAuthenticated"
                Else
                    State = "PasswordIncorrect"
                End If
                Console.WriteLine("AuthenticateUser " & Mail & ": " & State & If(State = "UserCreatedSuccesfully", ", user kept (culture " & Arg("Culture") & ")", ""))
                Reply.Add(New XElement(Ns + "AuthenticateUserResult", State), New XElement(Ns + "MSG", State))
            Case "SetPreferences102"
                Dim Known As User = Nothing
                Dim Values As String = String.Join(" ", Request.Elements().Where(Function(e) e.Name.LocalName <> "PW").Select(Function(e) e.Name.LocalName & "=" & e.Value))
                If Users.TryGetValue(Arg("mail"), Known) AndAlso Known.PW = Arg("PW") Then
                    Known.Preferences = Values
                    Console.WriteLine("SetPreferences102: preferences kept: " & Values)
                Else
                    Console.WriteLine("SetPreferences102: refused for " & Arg("mail") & ": unknown user or wrong password")
                End If
            Case "PWReminder"
                Dim Known As User = Nothing
                Dim Sent As Boolean = Users.TryGetValue(Arg("mail"), Known)
                Console.WriteLine("PWReminder " & Arg("mail") & ": " & If(Sent, "reminder sent", "not registered"))
                Reply.Add(New XElement(Ns + "PWReminderResult", Sent))
            Case "DetermineSoftwareUpdate"
                Dim Newer As Boolean = OfferedVersion IsNot Nothing AndAlso New Version(OfferedVersion) > New Version(Arg("ClientVersion"))
                Reply.Add(New XElement(Ns + "DetermineSoftwareUpdateResult", Newer))
                If Newer Then
                    Reply.Add(New XElement(Ns + "UpdatedVersion", OfferedVersion), New XElement(Ns + "UpdateLanguage", Arg("ClientLanguage")),
                              New XElement(Ns + "UpdatedVersionURL", "http://localhost:" & Port & "/" & Path.GetFileName(OfferedFile)),
                              New XElement(Ns + "ReleaseDate", XmlConvert.ToString(Date.Now, XmlDateTimeSerializationMode.Local)),
                              New XElement(Ns + "UpdateType", OfferedType))
                End If
                Console.WriteLine("DetermineSoftwareUpdate " & Arg("ClientVersion") & ": " & If(Newer, "update offered: version " & OfferedVersion & ", type " & OfferedType, "no update offered"))
            Case Else
                Console.WriteLine(Request.Name.LocalName & ": not served by this stand-in")
                Reply = New XElement(Soap + "Fault", New XElement("faultcode", "soap:Client"), New XElement("faultstring", "Unknown operation " & Request.Name.LocalName))
                Context.Response.StatusCode = 500
        End Select
        Dim Data As Byte() = Text.Encoding.UTF8.GetBytes(New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", Reply)).ToString(SaveOptions.DisableFormatting))
        Context.Response.ContentType = "text/xml; charset=utf-8"
        Context.Response.OutputStream.Write(Data, 0, Data.Length)
    End Sub
End Module
