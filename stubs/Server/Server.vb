' A local replacement for the web services the program calls: the Rakuten web service
' (http://api.rakuten.co.jp/rws/2.0/rest), Amazon's product advertising API
' (http://ecs.amazonaws.jp/onca/xml), the images their answers name, and the program's home address
' (http://freeware.example/Rakux2Shoppy/). It was written from the program's own requests (its URL
' builders) and parsers, so that each answer has the shape the program reads. Every answer is
' computed from the request and the small data set in stubs/data/ (filtering, sorting, paging).
'
' Start: mono StubServer.exe PORT [AMAZON_SECRET_KEY]   (the secret key is empty by default)
' It listens on 127.0.0.1:PORT. The program reaches it through http_proxy=http://127.0.0.1:PORT, so
' requests arrive in absolute form ("GET http://host/path?query HTTP/1.1"), which the server reads
' straight from the socket (TcpListener).
Option Strict Off
Option Infer On

Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Text
Imports System.Xml
Imports System.Xml.Linq
Imports Row = System.Collections.Generic.Dictionary(Of String, String)

Module Program
    Dim DataDir As String
    Dim SecretKey As String = ""

    Sub Main(args As String())
        If args.Length > 1 Then SecretKey = args(1)
        ' The data folder is stubs/data, found by walking up from the program's own folder.
        Dim dir = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(dir, "data", "version.txt"))
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        DataDir = Path.Combine(dir, "data")
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("StubServer listening on 127.0.0.1:" & args(0) & ", data in " & DataDir)
        Do
            Dim client = listener.AcceptTcpClient()
            System.Threading.ThreadPool.QueueUserWorkItem(Sub() Serve(client))
        Loop
    End Sub

    ' Reads one GET request, answers it and closes the connection. Mono's client reads
    ' Proxy-Connection rather than Connection on a proxied request, so both say close; otherwise it
    ' keeps the closed connection for its next request, which then fails.
    Sub Serve(client As TcpClient)
        Using client
            Dim stream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.UTF8)
            Dim requestLine = reader.ReadLine(), host = ""
            Do
                Dim header = reader.ReadLine()
                If String.IsNullOrEmpty(header) Then Exit Do
                If header.StartsWith("Host:", StringComparison.OrdinalIgnoreCase) Then host = header.Substring(5).Trim()
            Loop
            If requestLine Is Nothing Then Return
            ' A proxy client names the host in the request line; a direct request, in the Host header.
            Dim target = requestLine.Split(" "c)(1)
            If target.StartsWith("http://") Then
                target = target.Substring(7)
                Dim cut = target.IndexOfAny({"/"c, "?"c})
                host = If(cut < 0, target, target.Substring(0, cut))
                target = If(cut < 0, "/", target.Substring(cut))
            End If
            host = host.Split(":"c)(0)
            Dim mark = target.IndexOf("?"c)
            Dim urlPath = If(mark < 0, target, target.Substring(0, mark)), query = If(mark < 0, "", target.Substring(mark + 1))
            Dim status As Integer, type = "text/xml; charset=utf-8", body As Byte() = Nothing
            Try
                status = Answer(host, urlPath, query, type, body)
            Catch ex As Exception
                status = 500 : type = "text/plain; charset=utf-8" : body = Encoding.UTF8.GetBytes(ex.ToString())
            End Try
            Dim head = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & " " & Reason(status) & vbCrLf & "Content-Type: " & type & vbCrLf &
                                               "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf &
                                               "Proxy-Connection: close" & vbCrLf & vbCrLf)
            stream.Write(head, 0, head.Length)
            stream.Write(body, 0, body.Length)
            Console.WriteLine(status & " " & requestLine)
        End Using
    End Sub

    Function Reason(status As Integer) As String
        Select Case status
            Case 200 : Return "OK"
            Case 400 : Return "Bad Request"
            Case 403 : Return "Forbidden"
            Case 404 : Return "Not Found"
            Case Else : Return "Internal Server Error"
        End Select
    End Function

    ' Chooses the service by host and path; returns the HTTP status and sets the body and its type.
    Function Answer(host As String, urlPath As String, query As String, ByRef type As String, ByRef body As Byte()) As Integer
        Dim url = "http://" & host & urlPath
        If url = "http://api.rakuten.co.jp/rws/2.0/rest" Then
            body = ToBytes(Rakuten(ParseQuery(query)))
            Return 200
        ElseIf url = "http://ecs.amazonaws.jp/onca/xml" Then
            Return Amazon(host, ParseQuery(query), body)
        ElseIf url = "http://freeware.example/Rakux2Shoppy/version.txt" Then
            ' One line, the latest version, with no line break after it.
            type = "text/plain; charset=utf-8"
            body = Encoding.UTF8.GetBytes(LatestVersion())
            Return 200
        ElseIf url = "http://freeware.example/Rakux2Shoppy/" Then
            type = "text/html; charset=utf-8"
            body = Encoding.UTF8.GetBytes("<html><head><meta charset=""utf-8""><title>楽々ショッピー</title></head><body><h1>楽々ショッピー</h1><p>最新版: " &
                                          LatestVersion() & "</p><p><a href=""version.txt"">version.txt</a></p></body></html>")
            Return 200
        ElseIf ImageUrls().Contains(url) Then
            type = "image/png"
            body = File.ReadAllBytes(Path.Combine(Path.GetDirectoryName(DataDir), "placeholder.png"))
            Return 200
        End If
        type = "text/plain; charset=utf-8"
        body = Encoding.UTF8.GetBytes("Not found: " & url)
        Return 404
    End Function

    Function LatestVersion() As String
        Return File.ReadAllText(Path.Combine(DataDir, "version.txt")).Trim()
    End Function

    ' Every image address named in the data (the query, e.g. ?_ex=64x64, is not part of it).
    Function ImageUrls() As HashSet(Of String)
        Dim urls As New HashSet(Of String)(Table("rakuten_items.tsv").Select(AddressOf MarketImage))
        For Each f In BooksFiles.Values
            urls.UnionWith(Table(f).Select(AddressOf BooksImage))
        Next
        urls.UnionWith(Table("travel_hotels.tsv").Select(AddressOf HotelImage))
        For Each r In Table("amazon_items.tsv")
            urls.UnionWith({75, 160, 500}.Select(Function(size) AmazonImage(r, size)))
        Next
        Return urls
    End Function

#Region " Helpers "
    Function ParseQuery(query As String) As Row
        Dim q As New Row
        For Each pair In query.Split({"&"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim eq = pair.IndexOf("="c)
            If eq < 0 Then q(WebUtility.UrlDecode(pair)) = "" Else q(WebUtility.UrlDecode(pair.Substring(0, eq))) = WebUtility.UrlDecode(pair.Substring(eq + 1))
        Next
        Return q
    End Function

    ' A request parameter, or "" when it is absent.
    Function A(q As Row, name As String) As String
        Dim v As String = Nothing
        Return If(q.TryGetValue(name, v), v, "")
    End Function

    Function Num(s As String, fallback As Integer) As Integer
        Dim n As Integer
        Return If(Integer.TryParse(s, n), n, fallback)
    End Function

    ' Reads a tab-separated data file: lines starting with # are notes; the first other line names the columns.
    Function Table(name As String) As List(Of Row)
        Dim rows As New List(Of Row), head As String() = Nothing
        For Each line In File.ReadAllLines(Path.Combine(DataDir, name), Encoding.UTF8)
            If line = "" OrElse line.StartsWith("#") Then Continue For
            Dim cells = line.Split(ControlChars.Tab)
            If head Is Nothing Then
                head = cells
                Continue For
            End If
            Dim r As New Row
            For i = 0 To head.Length - 1
                r(head(i)) = If(i < cells.Length, cells(i), "")
            Next
            rows.Add(r)
        Next
        Return rows
    End Function

    Function E(name As String, ParamArray content() As Object) As XElement
        Return New XElement(name, content)
    End Function

    Function ToBytes(doc As XDocument) As Byte()
        Using ms As New MemoryStream()
            Using w = XmlWriter.Create(ms, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False), .Indent = True})
                doc.Save(w)
            End Using
            Return ms.ToArray()
        End Using
    End Function

    Function Words(s As String) As String()
        Return s.Split({" "c, "　"c}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ' True when the text holds every word searched for (any one of them with anyWord); an empty
    ' search matches everything. Case is ignored.
    Function Match(text As String, search As String, Optional anyWord As Boolean = False) As Boolean
        Dim ws = Words(search)
        If ws.Length = 0 Then Return True
        Dim has As Func(Of String, Boolean) = Function(w) text.IndexOf(w, StringComparison.OrdinalIgnoreCase) >= 0
        Return If(anyWord, ws.Any(has), ws.All(has))
    End Function

    ' True when id is want or lies below it in a tree given as child -> parent; an empty or "0" want takes all.
    Function InTree(parents As Row, id As String, want As String) As Boolean
        If want = "" OrElse want = "0" Then Return True
        Do While id <> "" AndAlso id <> "0"
            If id = want Then Return True
            id = A(parents, id)
        Loop
        Return False
    End Function

    ' Orders numbers as numbers and other values (dates included) as text.
    Class ValueOrder
        Implements IComparer(Of String)
        Public Function Compare(x As String, y As String) As Integer Implements IComparer(Of String).Compare
            Dim a, b As Double
            If Double.TryParse(x, NumberStyles.Float, CultureInfo.InvariantCulture, a) AndAlso
               Double.TryParse(y, NumberStyles.Float, CultureInfo.InvariantCulture, b) Then Return a.CompareTo(b)
            Return String.CompareOrdinal(x, y)
        End Function
    End Class

    ' Sorts by a sort value "-key" (downwards) or "+key" / "key" (upwards); keys maps each key the
    ' service knows to its data column. "" and "standard" keep the data's order. Nothing for an unknown key.
    Function SortRows(rows As IEnumerable(Of Row), sort As String, keys As Row) As List(Of Row)
        If sort = "" OrElse sort = "standard" Then Return rows.ToList()
        Dim key = sort.TrimStart("+"c, "-"c, " "c)
        If Not keys.ContainsKey(key) Then Return Nothing
        Dim col = keys(key)
        If sort.StartsWith("-") Then Return rows.OrderByDescending(Function(r) r(col), New ValueOrder()).ToList()
        Return rows.OrderBy(Function(r) r(col), New ValueOrder()).ToList()
    End Function
#End Region

#Region " Rakuten "
    Function Rakuten(q As Row) As XDocument
        ' Nothing in the request identifies the caller here, so any request is answered. The
        ' Rakuten service instead refuses a request that lacks a valid developer or application
        ' id.
        Select Case A(q, "operation")
            Case "ItemSearch" : Return ItemSearch(q)
            Case "GenreSearch" : Return GenreSearch(q)
            Case "BooksGenreSearch" : Return BooksGenreSearch(q)
            Case "ItemRanking" : Return ItemRanking(q)
            Case "BooksBookSearch", "BooksCDSearch", "BooksDVDSearch", "BooksGameSearch", "BooksSoftwareSearch" : Return BooksSearch(q)
            Case "VacantHotelSearch" : Return VacantHotelSearch(q)
            Case "GetAreaClass" : Return GetAreaClass(q)
            Case Else : Return Fail(q, "ClientError", "operation の値が正しくありません: " & A(q, "operation"))
        End Select
    End Function

    ' The answer: the request's arguments, Status and StatusMsg in header:Header, the result block in Body.
    Function RakutenAnswer(q As Row, status As String, message As String, Optional block As XElement = Nothing) As XDocument
        Dim header As XNamespace = "http://api.rakuten.co.jp/rws/rest/Header"
        Return New XDocument(New XElement("Response", New XAttribute(XNamespace.Xmlns + "header", header.NamespaceName),
            New XElement(header + "Header",
                E("Args", From kv In q Select E("Arg", New XAttribute("key", kv.Key), New XAttribute("value", kv.Value))),
                E("Status", status), E("StatusMsg", message)),
            E("Body", block)))
    End Function

    Function Fail(q As Row, status As String, message As String) As XDocument
        Return RakutenAnswer(q, status, message)
    End Function

    ' A successful answer; its block is named after the operation, e.g. booksBookSearch:BooksBookSearch.
    Function Success(q As Row, ParamArray content() As Object) As XDocument
        Dim op = A(q, "operation")
        Dim ns As XNamespace = "http://api.rakuten.co.jp/rws/rest/" & op & "/" & If(A(q, "version") = "", "2009-04-15", A(q, "version"))
        Return RakutenAnswer(q, "Success", "", New XElement(ns + op, New XAttribute(XNamespace.Xmlns + (Char.ToLower(op(0)) & op.Substring(1)), ns.NamespaceName), content))
    End Function

    ' Checks hits (1-30, unless fixed) and page (1-100) and cuts out the page asked for. Returns an
    ' error answer, or Nothing with head = count, page, first, last, hits (on this page), pageCount.
    Function Paging(q As Row, rows As List(Of Row), hits As Integer, ByRef head As List(Of XElement), ByRef pageRows As List(Of Row),
                    Optional hitsFixed As Boolean = False) As XDocument
        Dim page = 1
        If Not hitsFixed AndAlso q.ContainsKey("hits") AndAlso Not (Integer.TryParse(q("hits"), hits) AndAlso hits >= 1 AndAlso hits <= 30) Then
            Return Fail(q, "ClientError", "hits は 1 から 30 で指定してください: " & q("hits"))
        End If
        If q.ContainsKey("page") AndAlso Not (Integer.TryParse(q("page"), page) AndAlso page >= 1 AndAlso page <= 100) Then
            Return Fail(q, "ClientError", "page は 1 から 100 で指定してください: " & q("page"))
        End If
        If rows.Count = 0 Then Return Fail(q, "NotFound", "データが見つかりませんでした。")
        Dim pageCount = (rows.Count + hits - 1) \ hits
        If page > pageCount Then Return Fail(q, "ClientError", "page が最終ページ (" & pageCount & ") を超えています: " & page)
        pageRows = rows.Skip((page - 1) * hits).Take(hits).ToList()
        head = New List(Of XElement) From {E("count", rows.Count), E("page", page), E("first", (page - 1) * hits + 1),
                                           E("last", (page - 1) * hits + pageRows.Count), E("hits", pageRows.Count), E("pageCount", pageCount)}
        Return Nothing
    End Function

    ' The affiliate link to a page: the page itself when the request names no affiliateId.
    Function Affiliate(q As Row, url As String) As String
        If A(q, "affiliateId") = "" Then Return url
        Return "http://hb.afl.rakuten.co.jp/hgc/" & A(q, "affiliateId") & "/?pc=" & Uri.EscapeDataString(url)
    End Function

    ' Market items (ItemSearch, ItemRanking). itemCode is "shop:number".
    ReadOnly MarketFields As String() = ("itemName catchcopy itemCode itemPrice itemCaption itemUrl affiliateUrl imageFlag smallImageUrl " &
        "mediumImageUrl availability taxFlag postageFlag creditCardFlag shopOfTheYearFlag affiliateRate startTime endTime reviewCount " &
        "reviewAverage shopName shopCode shopUrl genreId").Split(" "c)

    Function MarketImage(r As Row) As String
        Dim code = r("itemCode").Split(":"c)
        Return If(r("imageFlag") = "1", "http://thumbnail.image.rakuten.co.jp/@0_mall/" & code(0) & "/cabinet/" & code(1) & ".jpg", "")
    End Function

    Function MarketItem(q As Row, r As Row, Optional rank As Integer = 0) As XElement
        Dim code = r("itemCode").Split(":"c), img = MarketImage(r), url = "http://item.rakuten.co.jp/" & code(0) & "/" & code(1) & "/"
        Dim v As New Row(r) From {{"itemUrl", url}, {"affiliateUrl", Affiliate(q, url)}, {"smallImageUrl", If(img = "", "", img & "?_ex=64x64")},
                                  {"mediumImageUrl", If(img = "", "", img & "?_ex=128x128")}, {"shopCode", code(0)}, {"shopUrl", "http://www.rakuten.co.jp/" & code(0) & "/"}}
        Return E("Item", If(rank > 0, E("rank", rank), Nothing), From f In MarketFields Select E(f, v(f)))
    End Function

    Function GenreParents() As Row
        Return Table("rakuten_genres.tsv").ToDictionary(Function(g) g("genreId"), Function(g) g("parent"))
    End Function

    Function ItemSearch(q As Row) As XDocument
        Dim keyword = A(q, "keyword"), genre = A(q, "genreId")
        If keyword = "" AndAlso (genre = "" OrElse genre = "0") Then Return Fail(q, "ClientError", "keyword か genreId を指定してください。")
        Dim parents = GenreParents(), ng = Words(A(q, "NGKeyword"))
        Dim minPrice = Num(A(q, "minPrice"), 0), maxPrice = Num(A(q, "maxPrice"), Integer.MaxValue)
        Dim found = Table("rakuten_items.tsv").Where(
            Function(r)
                ' field=1 searches the item name alone; otherwise the catch copy, caption and shop name too.
                Dim text = If(A(q, "field") = "1", r("itemName"), r("itemName") & " " & r("catchcopy") & " " & r("itemCaption") & " " & r("shopName"))
                Dim price = CInt(r("itemPrice"))
                Return InTree(parents, r("genreId"), genre) AndAlso Match(text, keyword, A(q, "orFlag") = "1") AndAlso
                       Not ng.Any(Function(w) Match(text, w)) AndAlso price >= minPrice AndAlso price <= maxPrice
            End Function)
        Dim sorted = SortRows(found, A(q, "sort"), New Row From {{"affiliateRate", "affiliateRate"}, {"reviewCount", "reviewCount"},
                                                                 {"itemPrice", "itemPrice"}, {"updateTimestamp", "updateTimestamp"}})
        If sorted Is Nothing Then Return Fail(q, "ClientError", "sort の値が正しくありません: " & A(q, "sort"))
        Dim head As List(Of XElement) = Nothing, rows As List(Of Row) = Nothing
        Dim err = Paging(q, sorted, 30, head, rows)
        If err IsNot Nothing Then Return err
        head.Insert(5, E("carrier", If(A(q, "carrier") = "", "0", A(q, "carrier"))))
        Return Success(q, head, E("Items", From r In rows Select MarketItem(q, r)))
    End Function

    ' Ranks the market items by review count, within a genre or among the buyers of an age and/or sex.
    Function ItemRanking(q As Row) As XDocument
        Dim genre = A(q, "genreId"), age = A(q, "age"), sex = A(q, "sex")
        If age <> "" AndAlso Not {"10", "20", "30", "40", "50"}.Contains(age) Then Return Fail(q, "ClientError", "age は 10, 20, 30, 40, 50 のどれかで指定してください: " & age)
        If sex <> "" AndAlso sex <> "0" AndAlso sex <> "1" Then Return Fail(q, "ClientError", "sex は 0 (男性) か 1 (女性) で指定してください: " & sex)
        Dim parents = GenreParents(), items = Table("rakuten_items.tsv")
        ' buyers names who buys an item, e.g. "F30" for women in their thirties.
        Dim buyer As Func(Of String, Boolean) = Function(t) (sex = "" OrElse t(0) = If(sex = "0", "M"c, "F"c)) AndAlso (age = "" OrElse t.Substring(1) = age)
        Dim ranked = items.Where(Function(r) InTree(parents, r("genreId"), genre) AndAlso (age = "" AndAlso sex = "" OrElse Words(r("buyers")).Any(buyer))).
                           OrderByDescending(Function(r) CInt(r("reviewCount"))).ToList()
        Dim head As List(Of XElement) = Nothing, rows As List(Of Row) = Nothing
        Dim err = Paging(q, ranked, 30, head, rows, True)
        If err IsNot Nothing Then Return err
        Dim title = "楽天市場ランキング " & If(genre = "" OrElse genre = "0", "総合", Table("rakuten_genres.tsv").First(Function(g) g("genreId") = genre)("genreName")) &
                    If(age = "", "", " " & If(age = "50", "50代以上", age & "代")) & If(sex = "", "", If(sex = "0", " 男性", " 女性"))
        Dim first = CInt(head(2).Value)
        Return Success(q, E("title", title), E("lastBuildDate", items.Max(Function(r) r("updateTimestamp"))), head,
                       E("Items", rows.Select(Function(r, i) MarketItem(q, r, first + i))))
    End Function

    Function GenreSearch(q As Row) As XDocument
        Dim id = A(q, "genreId"), genres = Table("rakuten_genres.tsv")
        Dim current = genres.FirstOrDefault(Function(g) g("genreId") = id)
        If current Is Nothing AndAlso id <> "0" Then Return Fail(q, "NotFound", "genreId " & id & " のジャンルはありません。")
        Return Success(q, If(current Is Nothing, Nothing, E("current", E("genreId", id), E("genreName", current("genreName")))),
                       From g In genres Where g("parent") = id Select E("child", E("genreId", g("genreId")), E("genreName", g("genreName"))))
    End Function

    ' Books genres: the parent of an id is the id less its last three digits.
    Function BooksGenreSearch(q As Row) As XDocument
        Dim id = A(q, "booksGenreId"), genres = Table("books_genres.tsv")
        Dim current = genres.FirstOrDefault(Function(g) g("booksGenreId") = id)
        If current Is Nothing Then Return Fail(q, "NotFound", "booksGenreId " & id & " のジャンルはありません。")
        Return Success(q, E("current", E("booksGenreId", id), E("booksGenreName", current("booksGenreName"))),
                       From g In genres Where g("booksGenreId").Length = id.Length + 3 AndAlso g("booksGenreId").StartsWith(id, StringComparison.Ordinal)
                       Select E("child", E("booksGenreId", g("booksGenreId")), E("booksGenreName", g("booksGenreName"))))
    End Function

    ReadOnly BooksFiles As New Row From {{"BooksBookSearch", "books_book.tsv"}, {"BooksCDSearch", "books_cd.tsv"}, {"BooksDVDSearch", "books_dvd.tsv"},
                                         {"BooksGameSearch", "books_game.tsv"}, {"BooksSoftwareSearch", "books_software.tsv"}}
    ' The search fields RakuBooksSrchUrlMake sends. Each narrows the kinds whose data has that column (jan: a book's isbn).
    ReadOnly BooksFields As String() = {"title", "author", "artistName", "publisherName", "label", "hardware", "os", "makerCode", "jan"}

    Function BooksCode(r As Row) As String
        Return If(r.ContainsKey("isbn"), r("isbn"), r("jan"))
    End Function

    Function BooksImage(r As Row) As String
        Return "http://thumbnail.image.rakuten.co.jp/@0_mall/book/cabinet/" & BooksCode(r) & ".jpg"
    End Function

    Function BooksSearch(q As Row) As XDocument
        Dim op = A(q, "operation"), genre = A(q, "booksGenreId"), availability = A(q, "availability"), size = A(q, "size")
        Dim found = Table(BooksFiles(op)).Where(
            Function(r)
                For Each f In BooksFields
                    Dim col = If(f = "jan" AndAlso r.ContainsKey("isbn"), "isbn", f)
                    If r.ContainsKey(col) AndAlso Not Match(r(col), A(q, f)) Then Return False
                Next
                ' size is a book size (1 単行本 ... 10 ムック・その他), so it narrows BooksBookSearch alone.
                Return r("booksGenreId").StartsWith(genre, StringComparison.Ordinal) AndAlso
                       (availability = "" OrElse availability = "0" OrElse r("availability") = availability) AndAlso
                       (op <> "BooksBookSearch" OrElse size = "" OrElse size = "0" OrElse r("size") = size)
            End Function)
        Dim sorted = SortRows(found, A(q, "sort"), New Row From {{"sales", "salesRank"}, {"releaseDate", "salesDate"}, {"itemPrice", "itemPrice"}, {"reviewCount", "reviewCount"}})
        If sorted Is Nothing Then Return Fail(q, "ClientError", "sort の値が正しくありません: " & A(q, "sort"))
        Dim head As List(Of XElement) = Nothing, rows As List(Of Row) = Nothing
        Dim err = Paging(q, sorted, 30, head, rows)
        If err IsNot Nothing Then Return err
        Return Success(q, head, E("Items", From r In rows Select BooksItem(q, r)))
    End Function

    Function BooksItem(q As Row, r As Row) As XElement
        Dim url = "http://books.rakuten.co.jp/rb/" & BooksCode(r) & "/", img = BooksImage(r)
        Return E("Item", (From kv In r Where kv.Key <> "salesRank" Select E(kv.Key, kv.Value)),
                 E("itemUrl", url), E("affiliateUrl", Affiliate(q, url)), E("smallImageUrl", img & "?_ex=64x64"),
                 E("mediumImageUrl", img & "?_ex=120x120"), E("largeImageUrl", img & "?_ex=200x200"))
    End Function

    Function HotelImage(h As Row) As String
        Return "http://img.travel.rakuten.co.jp/share/HOTEL/" & h("hotelNo") & "/" & h("hotelNo") & ".jpg"
    End Function

    ' Hotels with at least one vacant plan; each hotel element holds its vacant plans as room elements.
    Function VacantHotelSearch(q As Row) As XDocument
        Dim middle = A(q, "middleClassCode"), small = A(q, "smallClassCode"), detail = A(q, "detailClassCode")
        If middle = "" AndAlso small = "" Then Return Fail(q, "ClientError", "middleClassCode と smallClassCode を指定してください。")
        Dim minCharge = Num(A(q, "minCharge"), 0), maxCharge = Num(A(q, "maxCharge"), Integer.MaxValue), roomNum = Num(A(q, "roomNum"), 1)
        Dim wanted = A(q, "squeezeCondition").Split({","c}, StringSplitOptions.RemoveEmptyEntries)
        Dim checkin, checkout As Date, nights = 1
        If Not Date.TryParse(A(q, "checkinDate"), CultureInfo.InvariantCulture, DateTimeStyles.None, checkin) Then checkin = Date.Today
        If Date.TryParse(A(q, "checkoutDate"), CultureInfo.InvariantCulture, DateTimeStyles.None, checkout) AndAlso checkout > checkin Then nights = Math.Min(15, (checkout - checkin).Days)
        Dim rooms = Table("travel_rooms.tsv")
        Dim roomOf As Func(Of Row, Row) = Function(p) rooms.First(Function(x) x("hotelNo") = p("hotelNo") AndAlso x("roomClass") = p("roomClass"))
        ' A plan is vacant when its room type has roomNum rooms free; charges are for one room and night.
        Dim plans = Table("travel_plans.tsv").Where(Function(p) CInt(roomOf(p)("stock")) >= roomNum AndAlso CInt(p("charge")) >= minCharge AndAlso CInt(p("charge")) <= maxCharge AndAlso
                                                         (Not wanted.Contains("breakfast") OrElse p("withBreakfastFlag") = "1") AndAlso
                                                         (Not wanted.Contains("dinner") OrElse p("withDinnerFlag") = "1")).ToList()
        ' The other conditions (internet, onsen, daiyoku, kinen) are facilities of the hotel.
        Dim hotels = Table("travel_hotels.tsv").Where(Function(h) (middle = "" OrElse h("middleClassCode") = middle) AndAlso (small = "" OrElse h("smallClassCode") = small) AndAlso
                                                          (detail = "" OrElse h("detailClassCode") = detail) AndAlso
                                                          wanted.Except({"breakfast", "dinner"}).All(Function(c) h("facilities").Split(","c).Contains(c)) AndAlso
                                                          plans.Any(Function(p) p("hotelNo") = h("hotelNo"))).ToList()
        Dim head As List(Of XElement) = Nothing, rows As List(Of Row) = Nothing
        Dim err = Paging(q, hotels, 30, head, rows)
        If err IsNot Nothing Then Return err
        Return Success(q, head, E("hotels", From h In rows Select E("hotel",
            (From kv In h Where kv.Key <> "facilities" Select E(kv.Key, kv.Value)),
            E("hotelImageUrl", HotelImage(h)),
            E("hotelAffiliateUrl", Affiliate(q, "http://travel.rakuten.co.jp/HOTEL/" & h("hotelNo") & "/" & h("hotelNo") & ".html")),
            From p In plans Where p("hotelNo") = h("hotelNo") Select E("room",
                E("hotelNo", p("hotelNo")), E("roomClass", p("roomClass")), E("roomName", roomOf(p)("roomName")),
                (From kv In p Where Not {"hotelNo", "roomClass", "charge", "regularCharge"}.Contains(kv.Key) Select E(kv.Key, kv.Value)),
                E("reserveAffiliateUrl", Affiliate(q, "http://hotel.travel.rakuten.co.jp/hotelinfo/plan/" & p("hotelNo") & "?f_camp_id=" & p("planId"))),
                From n In Enumerable.Range(0, nights) Select E("dailyCharge", E("stayDate", checkin.AddDays(n).ToString("yyyy-MM-dd")),
                    E("rakutenCharge", CInt(p("charge")) * roomNum), E("regularCharge", CInt(p("regularCharge")) * roomNum))))))
    End Function

    ' The area tree: largeClass > middleClass > smallClass > detailClass, each code before its name.
    Function GetAreaClass(q As Row) As XDocument
        Dim areas = Table("travel_areas.tsv")
        Dim node As Func(Of Row, XElement) = Nothing
        node = Function(a) E(a("level") & "Class", E(a("level") & "ClassCode", a("code")), E(a("level") & "ClassName", a("name")),
                             From c In areas Where c("parent") = a("code") Select node(c))
        Return Success(q, From a In areas Where a("level") = "large" Select node(a))
    End Function
#End Region

#Region " Amazon "
    ReadOnly AmazonConditions As String() = {"New", "Used", "Collectible", "Refurbished"}

    Function Amazon(host As String, q As Row, ByRef body As Byte()) As Integer
        Dim op = A(q, "Operation")
        ' Only the signature is compared here. The Timestamp and AWSAccessKeyId parameters are
        ' never checked, unlike the Amazon service, which rejects a request whose timestamp has
        ' expired or whose access key is unknown.
        If Sign(host, q) <> A(q, "Signature") Then
            body = ToBytes(AmazonAnswer(q, op & "ErrorResponse", E("Error", E("Code", "SignatureDoesNotMatch"),
                E("Message", "The request signature we calculated does not match the signature you provided. Check your AWS Secret Access Key and signing method."))))
            Return 403
        End If
        Select Case op
            Case "ItemSearch" : body = ToBytes(AmazonItemSearch(q))
            Case "BrowseNodeLookup" : body = ToBytes(BrowseNodeLookup(q))
            Case Else
                body = ToBytes(AmazonAnswer(q, "ErrorResponse", E("Error", E("Code", "AWS.InvalidOperationParameter"), E("Message", "The Operation parameter is invalid: " & op))))
                Return 400
        End Select
        Return 200
    End Function

    ' The signature of a request: Base64 of HMAC-SHA256 (secret key in UTF-8) over "GET", the host,
    ' "/onca/xml" and the query's parameters less Signature, sorted by name (ordinal), each name and
    ' value percent-encoded per RFC 3986, joined by "&"; the four parts joined by line feeds.
    Function Sign(host As String, q As Row) As String
        Dim canonical = String.Join("&", q.Where(Function(kv) kv.Key <> "Signature").OrderBy(Function(kv) kv.Key, StringComparer.Ordinal).
                                          Select(Function(kv) Rfc3986(kv.Key) & "=" & Rfc3986(kv.Value)))
        Using hmac As New HMACSHA256(Encoding.UTF8.GetBytes(SecretKey))
            Return Convert.ToBase64String(hmac.ComputeHash(Encoding.UTF8.GetBytes("GET" & vbLf & host & vbLf & "/onca/xml" & vbLf & canonical)))
        End Using
    End Function

    Function Rfc3986(s As String) As String
        Dim sb As New StringBuilder()
        For Each b In Encoding.UTF8.GetBytes(s)
            Dim c = ChrW(b)
            If b < 128 AndAlso Char.IsLetterOrDigit(c) OrElse "-_.~".IndexOf(c) >= 0 Then sb.Append(c) Else sb.Append("%" & b.ToString("X2"))
        Next
        Return sb.ToString()
    End Function

    ' An Amazon answer, every element in the service's namespace.
    Function AmazonAnswer(q As Row, root As String, ParamArray content() As Object) As XDocument
        Dim ns As XNamespace = "http://webservices.amazon.com/AWSECommerceService/" & If(A(q, "Version") = "", "2009-03-31", A(q, "Version"))
        Dim doc As New XDocument(E(root, content))
        For Each el In doc.Descendants().ToList()
            el.Name = ns + el.Name.LocalName
        Next
        Return doc
    End Function

    ' An item's offers, each {merchant id, condition, price}.
    Function Offers(r As Row) As List(Of String())
        Return r("Offers").Split({";"c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(o) o.Split("/"c)).ToList()
    End Function

    Function AmazonImage(r As Row, size As Integer) As String
        Return "http://ecx.images-amazon.com/images/I/" & r("ASIN") & "._SL" & size & "_.jpg"
    End Function

    ' 10 items a page. The condition (New when none is given) picks the offers, and the lowest of
    ' them is the item's price for MinimumPrice, MaximumPrice and the price sorts.
    Function AmazonItemSearch(q As Row) As XDocument
        Dim index = A(q, "SearchIndex"), node = A(q, "BrowseNode"), condition = If(A(q, "Condition") = "", "New", A(q, "Condition")), page = 1
        Dim nodes = Table("amazon_nodes.tsv")
        Dim parents = nodes.ToDictionary(Function(n) n("BrowseNodeId"), Function(n) n("Parent"))
        Dim indexes = nodes.ToDictionary(Function(n) n("BrowseNodeId"), Function(n) n("SearchIndex"))
        Dim request = E("Request", E("IsValid", "True"), E("ItemSearchRequest",
            From k In {"BrowseNode", "Condition", "ItemPage", "Keywords", "MaximumPrice", "MinimumPrice", "ResponseGroup", "SearchIndex", "Sort"} Where q.ContainsKey(k) Select E(k, q(k))))
        Dim fail As Func(Of String, String, XDocument) =
            Function(code, message)
                request.Add(E("Errors", E("Error", E("Code", code), E("Message", message))))
                Return AmazonAnswer(q, "ItemSearchResponse", E("Items", request))
            End Function
        If index <> "All" AndAlso Not indexes.ContainsValue(index) Then
            Return fail("AWS.InvalidEnumeratedParameter", "The value you specified for SearchIndex is invalid. Valid values include " & String.Join(", ", indexes.Values.Distinct()) & ", All.")
        End If
        If A(q, "Keywords") = "" AndAlso node = "" Then Return fail("AWS.MinimumParameterRequirement", "Your request should have at least 1 of the following parameters: 'Keywords','BrowseNode'.")
        If node <> "" AndAlso Not parents.ContainsKey(node) Then Return fail("AWS.InvalidParameterValue", node & " is not a valid value for BrowseNode. Please change this value and retry your request.")
        If condition <> "All" AndAlso Not AmazonConditions.Contains(condition) Then Return fail("AWS.InvalidParameterValue", condition & " is not a valid value for Condition.")
        If q.ContainsKey("ItemPage") AndAlso Not (Integer.TryParse(q("ItemPage"), page) AndAlso page >= 1 AndAlso page <= 10) Then
            Return fail("AWS.ParameterOutOfRange", "The value you specified for ItemPage is invalid. Valid values must be between 1 and 10.")
        End If
        Dim minPrice = Num(A(q, "MinimumPrice"), 0), maxPrice = Num(A(q, "MaximumPrice"), Integer.MaxValue)
        Dim found As New List(Of Row)
        For Each r In Table("amazon_items.tsv")
            Dim prices = Offers(r).Where(Function(o) condition = "All" OrElse o(1) = condition).Select(Function(o) CInt(o(2))).ToList()
            If prices.Count > 0 AndAlso (index = "All" OrElse indexes(r("BrowseNodeId")) = index) AndAlso InTree(parents, r("BrowseNodeId"), node) AndAlso
               Match(r("Title") & " " & r("Author") & " " & r("Artist") & " " & r("Publisher") & " " & r("Content"), A(q, "Keywords")) AndAlso
               prices.Min() >= minPrice AndAlso prices.Min() <= maxPrice Then
                r("price") = prices.Min().ToString()
                found.Add(r)
            End If
        Next
        Dim sorted = SortRows(found, A(q, "Sort"), New Row From {{"salesrank", "SalesRank"}, {"price", "price"}, {"releasedate", "ReleaseDate"}})
        If sorted Is Nothing Then Return fail("AWS.InvalidParameterValue", A(q, "Sort") & " is not a valid value for Sort.")
        If sorted.Count = 0 Then Return fail("AWS.ECommerceService.NoExactMatches", "We did not find any matches for your request.")
        Dim pages = (sorted.Count + 9) \ 10
        If page > pages Then Return fail("AWS.ParameterOutOfRange", "The value you specified for ItemPage is invalid. Valid values must be between 1 and " & pages & ".")
        Return AmazonAnswer(q, "ItemSearchResponse", E("Items", request, E("TotalResults", sorted.Count), E("TotalPages", pages),
                                                         From r In sorted.Skip((page - 1) * 10).Take(10) Select AmazonItem(r, condition)))
    End Function

    Function Price(name As String, amount As Integer) As XElement
        Return E(name, E("Amount", amount), E("CurrencyCode", "JPY"), E("FormattedPrice", "￥ " & amount.ToString("#,0", CultureInfo.InvariantCulture)))
    End Function

    Function AmazonItem(r As Row, condition As String) As XElement
        Dim all = Offers(r), shown = all.Where(Function(o) condition = "All" OrElse o(1) = condition).ToList()
        Dim opt As Func(Of String, XElement) = Function(name) If(r(name) = "", Nothing, E(name, r(name)))
        Dim image As Func(Of String, Integer, XElement) = Function(name, size) E(name, E("URL", AmazonImage(r, size)),
            E("Height", New XAttribute("Units", "pixels"), size), E("Width", New XAttribute("Units", "pixels"), size))
        Return E("Item", E("ASIN", r("ASIN")), E("DetailPageURL", "http://www.amazon.co.jp/dp/" & r("ASIN")), E("SalesRank", r("SalesRank")),
            image("SmallImage", 75), image("MediumImage", 160), image("LargeImage", 500),
            E("ItemAttributes", opt("Author"), opt("Artist"), opt("Binding"), Price("ListPrice", CInt(r("ListPrice"))), opt("NumberOfPages"), opt("Publisher"),
              opt("ReleaseDate"), If(r("RunningTime") = "", Nothing, E("RunningTime", New XAttribute("Units", "minutes"), r("RunningTime"))), opt("Title")),
            E("OfferSummary",
              (From c In AmazonConditions Where all.Any(Function(o) o(1) = c) Select Price("Lowest" & c & "Price", all.Where(Function(o) o(1) = c).Min(Function(o) CInt(o(2))))),
              From c In AmazonConditions Select E("Total" & c, all.Where(Function(o) o(1) = c).Count())),
            E("Offers", E("TotalOffers", shown.Count), E("TotalOfferPages", If(shown.Count > 0, 1, 0)),
              From o In shown Select E("Offer", E("Merchant", E("MerchantId", o(0))),
                E("OfferAttributes", E("Condition", o(1)), E("SubCondition", If(o(1) = "New", "new", "good"))),
                E("OfferListing", Price("Price", CInt(o(2))), E("Availability", "通常24時間以内に発送"), E("AvailabilityAttributes", E("AvailabilityType", "now"))))),
            E("CustomerReviews", opt("AverageRating"), E("TotalReviews", r("TotalReviews"))),
            E("EditorialReviews", E("EditorialReview", E("Source", "商品の説明"), E("Content", r("Content")))))
    End Function

    ' A node with its children (BrowseNodeId, Name each).
    Function BrowseNodeLookup(q As Row) As XDocument
        Dim id = A(q, "BrowseNodeId"), nodes = Table("amazon_nodes.tsv")
        Dim node = nodes.FirstOrDefault(Function(n) n("BrowseNodeId") = id)
        Dim request = E("Request", E("IsValid", "True"), E("BrowseNodeLookupRequest", E("BrowseNodeId", id)))
        If node Is Nothing Then
            request.Add(E("Errors", E("Error", E("Code", "AWS.InvalidParameterValue"),
                E("Message", id & " is not a valid value for BrowseNodeId. Please change this value and retry your request."))))
            Return AmazonAnswer(q, "BrowseNodeLookupResponse", E("BrowseNodes", request))
        End If
        Dim children = nodes.Where(Function(n) n("Parent") = id).ToList()
        Return AmazonAnswer(q, "BrowseNodeLookupResponse", E("BrowseNodes", request, E("BrowseNode", E("BrowseNodeId", id), E("Name", node("Name")),
            If(children.Count = 0, Nothing, E("Children", From c In children Select E("BrowseNode", E("BrowseNodeId", c("BrowseNodeId")), E("Name", c("Name"))))))))
    End Function
#End Region
End Module
