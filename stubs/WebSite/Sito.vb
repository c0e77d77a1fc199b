' Stand-in for the add-in maker's web site, which can't be had here. It serves the files of its
' folder www (copied beside it by the build) and answers the site's pages from those files and
' from the registrations that it keeps in memory while it runs. Every answer ends its lines with
' CRLF. Its licence page is a licence server's stand-in and always refuses.
' Start: mono WebSite.exe [prefix], the prefix being the program's WebPath (http://localhost:8087/).

Module Sito
    Private ReadOnly Radice As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "www")
    Private ReadOnly Campi() As String = {"nick", "mail", "name", "surname", "company", "scope", "role"}

    ' Registrations by "location|id": register (confirmed), pending_register and old_register.
    Private ReadOnly Registri As New Dictionary(Of String, NameValueCollection)

    Sub Main(ByVal args() As String)
        Dim Server As New HttpListener
        Server.Prefixes.Add(If(args.Length > 0, args(0), "http://localhost:8087/"))
        Server.Start()
        Console.WriteLine("Web site stand-in on " & Server.Prefixes.First())
        Do
            Dim Ctx As HttpListenerContext = Server.GetContext()
            Console.WriteLine(Ctx.Request.Url.PathAndQuery)
            Try
                Rispondi(Ctx)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                Invia(Ctx, {}, 500)
            End Try
        Loop
    End Sub

    Sub Rispondi(ByVal Ctx As HttpListenerContext)
        Dim Q As NameValueCollection = Ctx.Request.QueryString
        Dim Id As String = Q("id")
        Dim Nome As String = Ctx.Request.Url.AbsolutePath.TrimStart("/"c)
        Dim Righe As IEnumerable(Of String)
        Select Case Nome
            Case "version.php", "versionforsc.php"
                Righe = Versione("PLAIN", Q("scver"))
            Case "fullversion.php", "fullversionforsc.php"
                Righe = Versione("FULL", Q("scver"))
            Case "today.php"
                Righe = {Date.Today.ToString("yyyy-MM-dd")}
            Case "register.php"
                Registri("pending_register|" & Id) = New NameValueCollection(Q)
                Righe = {"<registration_ok>"}
            Case "save.php"
                Salva(Q("location"), Id, New NameValueCollection(Q))
                Righe = {"<save_ok>"}
            Case "confirm.php"
                ' In place of the link that the real site mails to confirm a registration.
                Dim R As NameValueCollection = Trova("pending_register", Id)
                If R IsNot Nothing Then
                    Registri.Remove("pending_register|" & Id)
                    Salva("register", Id, R)
                End If
                Righe = If(R Is Nothing, {}, {"<confirm_ok>"})
            Case "data.php"
                Dim R As NameValueCollection = Trova(Q("location"), Id)
                Righe = If(R Is Nothing, {}, Campi.Select(Function(c) R(c)))
            Case "fullname.php"
                Dim R As NameValueCollection = If(Trova("register", Id), Trova("pending_register", Id))
                Righe = If(R Is Nothing, {}, {R("name") & " " & R("surname")})
            Case "license.php"
                Righe = {Licenza(Id)}
            Case Else
                Dim F As String = Path.Combine(Radice, Nome)
                If Not File.Exists(F) Then
                    Invia(Ctx, {}, 404)
                    Return
                End If
                If Path.GetExtension(F) <> ".txt" Then
                    Invia(Ctx, File.ReadAllBytes(F))
                    Return
                End If
                Righe = File.ReadAllLines(F)
        End Select
        Invia(Ctx, Text.Encoding.UTF8.GetBytes(String.Concat(Righe.Select(Function(r) r & vbCrLf))))
    End Sub

    Sub Invia(ByVal Ctx As HttpListenerContext, ByVal Dati() As Byte, Optional ByVal Stato As Integer = 200)
        Ctx.Response.StatusCode = Stato
        Ctx.Response.ContentType = "text/plain; charset=utf-8"
        Ctx.Response.ContentLength64 = Dati.Length
        Ctx.Response.OutputStream.Write(Dati, 0, Dati.Length)
        Ctx.Response.Close()
    End Sub

    ''' <summary>
    ''' The newest version among the folders V&lt;version&gt; under Tipo\&lt;scver&gt;, or under
    ''' every host major when scver is not given; none when there is none.
    ''' </summary>
    Function Versione(ByVal Tipo As String, ByVal scver As String) As String()
        Dim Cartella As String = Path.Combine(Radice, Tipo, If(scver, ""))
        If Not Directory.Exists(Cartella) Then Return {}
        Dim Dove As SearchOption = If(scver Is Nothing, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly)
        Dim V = Directory.GetDirectories(Cartella, "V*", Dove).Select(Function(d) New Version(Path.GetFileName(d).Substring(1)))
        Return If(V.Any(), {V.Max().ToString()}, {})
    End Function

    Function Trova(ByVal Location As String, ByVal Id As String) As NameValueCollection
        Dim R As NameValueCollection = Nothing
        Registri.TryGetValue(Location & "|" & Id, R)
        Return R
    End Function

    ''' <summary>
    ''' Keeps the record under the location; a record that it replaces under register moves to
    ''' old_register.
    ''' </summary>
    Sub Salva(ByVal Location As String, ByVal Id As String, ByVal R As NameValueCollection)
        Dim Vecchio As NameValueCollection = Trova("register", Id)
        If Location = "register" AndAlso Vecchio IsNot Nothing Then Registri("old_register|" & Id) = Vecchio
        Registri(Location & "|" & Id) = R
    End Sub

    ''' <summary>
    ''' Never a valid licence: unregistered, unconfirmed, or a confirmed registration's licence
    ''' line whose date has already passed.
    ''' </summary>
    Function Licenza(ByVal Id As String) As String
        Dim R As NameValueCollection = Trova("register", Id)
        If R IsNot Nothing Then
            Dim Tipo As String = If(R("lic_type") <> "", R("lic_type"), "trial")
            Return Tipo & ": " & Date.Today.AddDays(-1).ToString("yyyy-MM-dd")
        End If
        If Trova("pending_register", Id) IsNot Nothing Then Return "unconfirmed"
        Return "unregistered"
    End Function
End Module
