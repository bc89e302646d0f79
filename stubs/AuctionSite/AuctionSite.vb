' Stand-in for the auction site (auctions.yahoo.co.jp and its page. / img. hosts) that the program
' browses. Run `mono AuctionSite.exe PORT` and set http_proxy=http://127.0.0.1:PORT: it answers
' proxy requests for the category list, category pages and listings, searches, item pages and item
' images, the login/logout page, the top page, the account pages (signed in by the cookie Y) and the
' seller search (a seller's open auctions, or a line saying there are none), all built from site.dat
' beside the exe and served in EUC-JP. Anything else answers 404.
Module AuctionSite
    Class Cat
        Public No, Parent As Integer, Name As String
    End Class
    Class Item
        Public Id, Title, Seller, Region, Bidder As String
        Public Cat, Rating, Price, Bids, Start, Stp, Qty As Integer
        Public Easy, Limit As Boolean
        Public Opens, Ends As Date
    End Class

    Const Top As String = "http://auctions.yahoo.co.jp/jp/"
    ReadOnly T0 As Date = Date.Now.AddSeconds(-Date.Now.Second)
    ReadOnly Euc As Encoding = Encoding.GetEncoding("euc-jp")
    ReadOnly Cats As New Dictionary(Of Integer, Cat)
    ReadOnly Items As New List(Of Item)
    ReadOnly Users As New Dictionary(Of String, String())
    ReadOnly Sessions As New Collections.Concurrent.ConcurrentDictionary(Of String, String)
    ' The account pages as the program opens them: マイオークション first, then its five lists.
    ReadOnly MyUrls As String() = {"http://user.auctions.yahoo.co.jp/jp/show/mystatus",
        "http://openuser.auctions.yahoo.co.jp/jp/show/mystatus?select=bidding",
        "http://openuser.auctions.yahoo.co.jp/jp/show/mystatus?select=selling",
        "http://openwatchlist2.auctions.yahoo.co.jp/jp/show/mystatus?select=watchlist&watchclosed=0",
        "http://closeduser.auctions.yahoo.co.jp/jp/show/mystatus?select=won",
        "http://closeduser.auctions.yahoo.co.jp/jp/show/mystatus?select=closed&hasWinner=1"}
    ReadOnly MyNames As String() = {"マイオークション", "入札中", "出品中", "ウォッチリスト", "落札分", "出品終了分"}

    Sub Main(args As String())
        For Each l In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "site.dat"), Encoding.UTF8)
            Dim f = l.Split("|"c)
            If f(0) = "C" Then
                Cats(CInt(f(1))) = New Cat With {.No = CInt(f(1)), .Parent = CInt(f(2)), .Name = f(3)}
            ElseIf f(0) = "I" Then
                Items.Add(New Item With {.Id = f(1), .Cat = CInt(f(2)), .Title = f(3), .Seller = f(4), .Rating = CInt(f(5)),
                    .Price = CInt(f(6)), .Bids = CInt(f(7)), .Start = CInt(f(8)), .Stp = CInt(f(9)), .Qty = CInt(f(10)),
                    .Region = f(11), .Easy = f(12) = "1", .Bidder = f(13), .Limit = f(14) = "1",
                    .Opens = T0.AddHours(-CInt(f(15))), .Ends = T0.AddMinutes(CInt(f(16)))})
            ElseIf f(0) = "U" Then
                Users(f(1)) = f
            End If
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("AuctionSite: proxy on 127.0.0.1:" & args(0))
        Do
            Dim c = listener.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Serve(c))
        Loop
    End Sub

    ' Reads one request (absolute-URI proxy form, or a path with a Host header; a POST's body by its
    ' Content-Length) and answers it HTTP/1.0 style, closing the connection.
    Sub Serve(c As TcpClient)
        Try
            Using c
                Dim s = c.GetStream(), r As New StreamReader(s, Encoding.ASCII)
                Dim l = r.ReadLine().Split(" "c), u = l(1), host = "", cookie = "", n = 0, h As String = r.ReadLine()
                While h <> ""
                    Dim v = h.Substring(h.IndexOf(":"c) + 1).Trim()
                    Select Case h.Split(":"c)(0).Trim().ToLower()
                        Case "host" : host = v
                        Case "cookie" : cookie = v
                        Case "content-length" : n = CInt(v)
                        Case "expect" : If v.ToLower() = "100-continue" Then s.Write(Encoding.ASCII.GetBytes("HTTP/1.1 100 Continue" & vbCrLf & vbCrLf), 0, 25)
                    End Select
                    h = r.ReadLine()
                End While
                Dim post(n - 1) As Char, got = 0, k = 1
                While got < n AndAlso k > 0
                    k = r.Read(post, got, n - got) : got += k
                End While
                If u.StartsWith("http://") Then
                    u = u.Substring(7)
                    host = u.Split("/"c)(0)
                    u = u.Substring(host.Length)
                End If
                Dim q = "", type = "text/html; charset=EUC-JP", head = "HTTP/1.0 200 OK"
                k = u.IndexOf("?"c)
                If k >= 0 Then q = u.Substring(k + 1) : u = u.Substring(0, k)
                Dim body = Route(host.Split(":"c)(0).ToLower(), u, q, If(l(0) = "POST", New String(post, 0, got), Nothing),
                    Regex.Match(cookie, "(?:^|;)\s*Y=([^;]*)").Groups(1).Value.Trim(), type, head)
                ' This stub never forwards a request: any host or path that Route does not know
                ' gets this 404. A real HTTP proxy would pass the request on to the named host and
                ' relay that host's answer.
                If body Is Nothing Then head = "HTTP/1.0 404 Not Found" : type = "text/plain" : body = Encoding.ASCII.GetBytes("Not Found")
                head &= vbCrLf & "Content-Type: " & type & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
                s.Write(Encoding.ASCII.GetBytes(head), 0, head.Length)
                s.Write(body, 0, body.Length)
            End Using
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
        End Try
    End Sub

    ' post is the body of a POST (Nothing for a GET), token the cookie Y; head may become a 302 and
    ' gain a Set-Cookie line.
    Function Route(host As String, p As String, q As String, post As String, token As String, ByRef type As String, ByRef head As String) As Byte()
        Dim m As Match, it As Item = Nothing, html As String = Nothing, user As String = Nothing
        Sessions.TryGetValue(token, user)
        If host = "login.yahoo.co.jp" AndAlso p = "/config/login" Then
            Dim a = If(post Is Nothing, HttpUtility.ParseQueryString(q), HttpUtility.ParseQueryString(post, Euc)), done = If(a(".done"), Top)
            If post Is Nothing AndAlso a("logout") = "1" Then
                Sessions.TryRemove(token, user)
                head &= vbCrLf & "Set-Cookie: Y=; expires=Thu, 01-Jan-1970 00:00:00 GMT; path=/; domain=.yahoo.co.jp"
                html = Page("ログアウト - Yahoo! JAPAN", "<p>ログアウトしました。</p>" & vbLf, True)
            ElseIf post Is Nothing Then
                html = LoginPage(done, "")
            ElseIf Users.ContainsKey(a("login") & "") AndAlso Users(a("login"))(2) = a("passwd") Then
                token = Guid.NewGuid().ToString("N")
                Sessions(token) = a("login")
                head = "HTTP/1.0 302 Found" & vbCrLf & "Location: " & done & vbCrLf & "Set-Cookie: Y=" & token & "; path=/; domain=.yahoo.co.jp"
                Return New Byte() {}
            Else
                html = LoginPage(done, "<p>IDまたはパスワードが正しくありません。</p>" & vbLf)
            End If
        ElseIf p = "/jp/show/mystatus" Then
            Dim sel = HttpUtility.ParseQueryString(q)("select"), i = Array.FindIndex(MyUrls, Function(x) New Uri(x).Host = host AndAlso
                HttpUtility.ParseQueryString(New Uri(x).Query)("select") = sel)
            If i >= 0 AndAlso user Is Nothing Then
                html = LoginPage("http://" & host & p & If(q = "", "", "?" & q), "")
            ElseIf i = 0 Then
                html = Page(MyNames(0) & " - Yahoo!オークション", "<p>ID：<b>" & user & "</b></p>" & vbLf & String.Concat(Enumerable.Range(1, 5).Select(Function(j) _
                    "<a href=""" & MyUrls(j) & """>" & MyNames(j) & "</a>(" & Mine(user, New Uri(MyUrls(j)).Query.TrimStart("?"c)).Count() & ")<br>" & vbLf)), True)
            ElseIf i > 0 Then
                Dim hits = Mine(user, q)
                html = Page(MyNames(i) & " - Yahoo!オークション", "<p>ID：<b>" & user & "</b></p>" & vbLf & Table(hits), True)
            End If
        ElseIf host = "auctions.yahoo.co.jp" Then
            m = Regex.Match(p, "^/jp/(\d+)-category\.html$")
            If p = "/jp" OrElse p = "/jp/" Then
                html = Page("Yahoo!オークション", If(user Is Nothing, "", "<p>ログイン中：<b>" & user & "</b></p>" & vbLf) &
                    String.Concat(Cats.Values.Where(Function(x) x.Parent = 0).Select(Function(x) "<a href=""" & Top & x.No & "-category.html"">" & x.Name & "</a><br>" & vbLf)), True)
            ElseIf p = "/jp/show/searchAuction" Then
                Dim seller = HttpUtility.ParseQueryString(q)("userID") & "", now = Date.Now
                html = Page(seller & "さんの出品リスト", "<p>出品者：<b>" & seller & "</b></p>" & vbLf & Table(Items.Where(Function(x) x.Seller = seller AndAlso x.Ends > now).ToList()))
            ElseIf p = "/jp/0-all.html" Then
                html = AllPage()
            ElseIf p = "/jp/search/auc" Then
                html = Page("検索結果", Listing(p, q, CInt(Val(HttpUtility.ParseQueryString(q)("auccat")))))
            ElseIf m.Success AndAlso Cats.ContainsKey(CInt(m.Groups(1).Value)) Then
                Dim no = CInt(m.Groups(1).Value)
                html = Page(Cats(no).Name, String.Concat(Cats.Values.Where(Function(x) x.Parent = no).Select(Function(x) _
                    "<tr VALIGN=""top""><td COLSPAN=""2""><small><b><a HREF=""" & Top & x.No & "-category.html"">" & x.Name & "</a></b>(" & Count(x.No) & ")</small></td></tr>" & vbLf)) &
                    Listing(p, q, no))
            End If
        ElseIf host = "page.auctions.yahoo.co.jp" Then
            m = Regex.Match(p, "^/jp/auction/(\w+)$")
            If m.Success Then it = Items.Find(Function(x) x.Id = m.Groups(1).Value)
            If it IsNot Nothing Then html = ItemPage(it)
        ElseIf host = "img.auctions.yahoo.co.jp" Then
            m = Regex.Match(p, "^/users/(\w+)\.jpg$")
            If m.Success Then it = Items.Find(Function(x) x.Id = m.Groups(1).Value)
            If it IsNot Nothing Then type = "image/jpeg" : Return Jpeg(it)
        End If
        If html Is Nothing Then Return Nothing
        Return Euc.GetBytes(html)
    End Function

    ' The title follows "Yahoo!オークション - ", or stands alone (whole).
    Function Page(title As String, body As String, Optional whole As Boolean = False) As String
        Return "<html><head>" & vbLf & "<meta http-equiv=""Content-Type"" content=""text/html; charset=EUC-JP"">" & vbLf &
            "<title>" & If(whole, "", "Yahoo!オークション - ") & title & "</title>" & vbLf & "</head><body>" & vbLf & body & "</body></html>" & vbLf
    End Function

    ' Its first form posts .done, login and passwd back to /config/login.
    Function LoginPage(done As String, msg As String) As String
        Return Page("ログイン - Yahoo! JAPAN", msg & "<form method=""post"" action=""http://login.yahoo.co.jp/config/login"">" & vbLf &
            "<input type=""hidden"" name="".done"" value=""" & done.Replace("""", "%22") & """>" & vbLf &
            "ID：<input type=""text"" name=""login""><br>" & vbLf & "パスワード：<input type=""password"" name=""passwd""><br>" & vbLf &
            "<input type=""submit"" value=""ログイン"">" & vbLf & "</form>" & vbLf, True)
    End Function

    ' user's items for an account list's query: open ones bid on or sold, watched ones (watchclosed=0:
    ' open only), ended ones won or sold (hasWinner=1: with a top bidder).
    Function Mine(user As String, q As String) As List(Of Item)
        Dim a = HttpUtility.ParseQueryString(q), now = Date.Now, f = Users(user)
        Dim watch = If(f.Length > 3, f(3).Split(","c), New String() {})
        Return Items.Where(Function(x)
                               Select Case a("select")
                                   Case "bidding" : Return x.Ends > now AndAlso x.Bidder = user
                                   Case "selling" : Return x.Ends > now AndAlso x.Seller = user
                                   Case "watchlist" : Return watch.Contains(x.Id) AndAlso (a("watchclosed") <> "0" OrElse x.Ends > now)
                                   Case "won" : Return x.Ends <= now AndAlso x.Bidder = user
                                   Case "closed" : Return x.Ends <= now AndAlso x.Seller = user AndAlso (a("hasWinner") <> "1" OrElse x.Bidder <> "-")
                               End Select
                               Return False
                           End Function).ToList()
    End Function

    ' The account lists and the seller search: one row an auction, linking its item page.
    Function Table(hits As List(Of Item)) As String
        If hits.Count = 0 Then Return "<p>該当するオークションはありません。</p>" & vbLf
        Return "<table>" & vbLf & "<tr><th>商品名</th><th>現在の価格</th><th>入札</th><th>終了日時</th></tr>" & vbLf & String.Concat(hits.Select(Function(x) _
            "<tr><td><a href=""http://page.auctions.yahoo.co.jp/jp/auction/" & x.Id & """>" & x.Title & "</a></td><td>" & Yen(x.Price) & "円</td><td>" &
            x.Bids & "</td><td>" & Stamp(x.Ends) & "</td></tr>" & vbLf)) & "</table>" & vbLf
    End Function

    Function InCat(c As Integer, root As Integer) As Boolean
        While c <> root AndAlso Cats.ContainsKey(c)
            c = Cats(c).Parent
        End While
        Return c = root
    End Function

    ' Items closed in site.dat (closing minutes not above 0) are left out of counts and listings.
    Function Count(no As Integer) As Integer
        Return Items.Where(Function(x) x.Ends > T0 AndAlso InCat(x.Cat, no)).Count()
    End Function

    Function Yen(n As Integer) As String
        Return n.ToString("#,0", Globalization.CultureInfo.InvariantCulture)
    End Function

    Function TimeLeft(it As Item, sp As String) As String
        Dim n = CInt(Math.Max(0, Math.Ceiling((it.Ends - Date.Now).TotalMinutes)))
        If n >= 1440 Then Return (n \ 1440) & sp & "日"
        If n >= 60 Then Return (n \ 60) & sp & "時間"
        Return n & sp & "分"
    End Function

    Function Stamp(d As Date) As String
        Return String.Format("{0}月 {1}日 {2}時 {3}分", d.Month, d.Day, d.Hour, d.Minute)
    End Function

    ' Top-level lines store no link in the program; child lines carry the link and the label.
    Function AllPage() As String
        Dim sb As New StringBuilder
        For Each t In Cats.Values.Where(Function(x) x.Parent = 0)
            sb.Append("<FONT ><B><A HREF=" & Top & t.No & "-category.html>" & t.Name & "</A></B></FONT><BR>" & vbLf)
            For Each x In Cats.Values.Where(Function(y) y.Parent = t.No)
                sb.Append("&nbsp;&nbsp;<A HREF=" & Top & x.No & "-category.html>" & x.Name & "</A>(" & Count(x.No) & ")<BR>" & vbLf)
            Next
        Next
        Return Page("カテゴリ一覧", sb.ToString())
    End Function

    ' The items of root's subtree whose titles hold every word of p, sorted by s1/o1, 25 a page
    ' (apg, 1-based); the next link keeps every other parameter.
    Function Listing(p As String, q As String, root As Integer) As String
        Dim a = HttpUtility.ParseQueryString(q, Euc)
        Dim words = (a("p") & "").Split(New Char() {" "c, "　"c}, StringSplitOptions.RemoveEmptyEntries)
        Dim hits = Items.Where(Function(x) x.Ends > T0 AndAlso InCat(x.Cat, root) AndAlso words.All(Function(w) x.Title.Contains(w)))
        Dim key As Func(Of Item, Long) = Nothing
        Select Case a("s1")
            Case "end" : key = Function(x) x.Ends.Ticks
            Case "cbids" : key = Function(x) x.Price
            Case "bids" : key = Function(x) x.Bids
        End Select
        If key IsNot Nothing Then hits = If(a("o1") = "d", hits.OrderByDescending(key), hits.OrderBy(key))
        Dim n = hits.Count()
        If n = 0 Then Return "<p>一致する商品はありませんでした。</p>" & vbLf
        Dim pages = (n + 24) \ 25, apg = Math.Min(Math.Max(1, CInt(Val(a("apg")))), pages)
        Dim sb As New StringBuilder("<small><b>" & pages & "</b> ページ中 " & apg & " ページ目を表示</small>" & vbLf)
        If apg < pages Then
            Dim rest = String.Concat(q.Split("&"c).Where(Function(x) x <> "" AndAlso Not x.StartsWith("apg=")).Select(Function(x) x & "&"))
            sb.Append("<a href=""" & p & "?" & rest & "apg=" & (apg + 1) & """>次の25件</a>" & vbLf)
        End If
        sb.Append("<table>" & vbLf)
        For Each x In hits.Skip((apg - 1) * 25).Take(25)
            sb.Append("<tr>" & vbLf & "<td ALIGN=""left""><a href=""http://page.auctions.yahoo.co.jp/jp/auction/" & x.Id & """>" & x.Title & "</a></td>" & vbLf &
                "<td ALIGN=""right"" nowrap><b>" & Yen(x.Price) & "円</b></td>" & vbLf &
                If(x.Bids = 0, "<td ALIGN=""center"" nowrap>-</td>", "<td ALIGN=""center"" nowrap><b><a href=""" & Top & "show/bid_hist?aID=" & x.Id & """>" & x.Bids & "</a></b></td>") & vbLf &
                "<td ALIGN=""center"">" & TimeLeft(x, "") & "</td>" & vbLf & "</tr>" & vbLf &
                "<tr><td><img src=""http://img.auctions.yahoo.co.jp/users/" & x.Id & ".jpg"" width=""96"" height=""72""></td>" & vbLf &
                "出品者：<b>" & x.Seller & "</b></td></tr>" & vbLf)
        Next
        Return sb.Append("</table>" & vbLf).ToString()
    End Function

    ' One field per marker line, as the program's item-page parser reads them.
    Function ItemPage(x As Item) As String
        Return Page(x.Title, "<CENTER><IMG SRC=""http://img.auctions.yahoo.co.jp/users/" & x.Id & ".jpg"" WIDTH=""300"" HEIGHT=""225""></CENTER>" & vbLf &
            "<TABLE>" & vbLf &
            "<TR><TD>現在の価格：</TD><TD><B>" & Yen(x.Price) & " 円</B></TD></TR>" & vbLf &
            "<TR><TD>残り時間：</TD><TD>" & vbLf & TimeLeft(x, " ") & vbLf & "</TD></TR>" & vbLf &
            "<TR><TD><FONT COLOR=""#000000"">数量：</FONT></TD><TD><FONT COLOR=""#000000"">" & x.Qty & "</FONT></TD></TR>" & vbLf &
            "<TR><TD>入札件数：</TD><TD ALIGN=""left"">" & x.Bids & " <SMALL>（入札履歴）</SMALL></TD></TR>" & vbLf &
            "<TR><TD>開始価格：</TD><TD ALIGN=""left"">" & Yen(x.Start) & " 円</TD></TR>" & vbLf &
            "<TR><TD>入札単位：</TD><TD ALIGN=""left"">" & Yen(x.Stp) & " 円</TD></TR>" & vbLf &
            "<TR><TD>最高額入札者：</TD>" & vbLf & "<TD>" & vbLf & If(x.Bidder = "-", "なし", "<B>" & x.Bidder & "</B></TD></TR>") & vbLf &
            "<TR><TD>開始日時：</TD><TD>" & Stamp(x.Opens) & "</TD></TR>" & vbLf &
            "<TR><TD>終了日時：</TD><TD>" & Stamp(x.Ends) & vbLf & "</TD></TR>" & vbLf &
            "<TR><TD>出品地域：</TD><TD>" & vbLf & x.Region & vbLf & "</TD></TR>" & vbLf &
            "<TR><TD>オークションID：</TD><TD>" & vbLf & x.Id & vbLf & "</TD></TR>" & vbLf &
            "</TABLE>" & vbLf &
            "<A HREF=""http://openuser.auctions.yahoo.co.jp/jp/user/" & x.Seller & """>" & x.Seller & "</A> （評価：<A HREF=""http://rating1.auctions.yahoo.co.jp/jp/show/rating?userID=" & x.Seller & """>" & x.Rating & "</A>）" & vbLf &
            "<P>支払い方法" & vbLf & If(x.Easy, "・Yahoo!かんたん決済" & vbLf, "") & "発送方法</P>" & vbLf &
            If(x.Limit, "<P>入札者評価制限あり</P>" & vbLf, ""))
    End Function

    ' Pango, which libgdiplus draws text with, aborts the process when two threads draw at once:
    ' the pictures are drawn one at a time.
    ReadOnly Drawing As New Object

    ' A 300x225 picture coloured by the ID, with a bar for the bids and the ID and price as text.
    Function Jpeg(x As Item) As Byte()
        Dim n = CLng(Val(x.Id.Substring(1)))
        SyncLock Drawing
            ' The image host in this stub does not serve a photo. It draws a plain 300x225 JPEG
            ' from the item's ID, bid count and price, whereas the real auction site returns the
            ' picture the seller uploaded.
            Using b As New Bitmap(300, 225), g = Graphics.FromImage(b), f As New Font(FontFamily.GenericSansSerif, 20), ms As New MemoryStream
                g.Clear(Color.FromArgb(CInt(n * 67 Mod 200) + 40, CInt(n * 131 Mod 200) + 40, CInt(n * 199 Mod 200) + 40))
                g.FillRectangle(Brushes.White, 20, 20, Math.Min(260, 20 + x.Bids * 8), 30)
                g.DrawString(x.Id & vbLf & Yen(x.Price) & " yen", f, Brushes.Black, 20, 90)
                b.Save(ms, Imaging.ImageFormat.Jpeg)
                Return ms.ToArray()
            End Using
        End SyncLock
    End Function
End Module
