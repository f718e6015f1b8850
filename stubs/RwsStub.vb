' Stand-in for the Rakuten Web Service, for running and testing the program on this machine; it is
' not the real service. A small HTTP server on 127.0.0.1 that answers the five operations the
' program sends (GenreSearch, GetAreaClass, ItemSearch, CatalogSearch, VacantHotelSearch) in the XML
' shape of ../shared/api.md, computed from data.xml beside it, and serves one blank placeholder
' picture at every /img/ address.
' Start: mono RwsStub.exe [port] (8780 if none); then point the program at it with
' RWS_BASE_URL=http://127.0.0.1:<port>/rest
Option Strict On
Imports System.Net

Public Module RwsStub

    Private Const PAGE_SIZE As Integer = 30
    Private ReadOnly ItemFields() As String = {"itemName", "itemCode", "itemPrice", "itemCaption", "itemUrl", "affiliateUrl", "imageFlag", "smallImageUrl", "mediumImageUrl", "availability", "taxFlag", "postageFlag", "creditCardFlag", "shopOfTheYearFlag", "affiliateRate", "startTime", "endTime", "reviewCount", "reviewAverage", "shopName", "shopCode", "shopUrl", "genreId"}
    Private ReadOnly CatalogFields() As String = {"catalogName", "catalogCode", "modelNo", "makerName", "seriesName", "onSaleDate", "catalogPrice", "catalogCaption", "catalogUrl", "imageFlag", "smallImageUrl", "mediumImageUrl", "reviewCount", "genreId"}
    Private ReadOnly HotelFields() As String = {"hotelNo", "hotelName", "hotelKanaName", "hotelSpecial", "checkinTime", "checkoutTime", "latitude", "longitude", "postalCode", "address1", "address2", "telephoneNo", "faxNo", "access", "nearestStationName", "parkingInformation", "hotelClassCode", "recordCount", "lowestCharge", "highestCharge", "hotelImageUrl", "hotelInformationUrl", "hotelAffiliateUrl", "reserveTelephoneNo"}
    Private ReadOnly RoomFields() As String = {"hotelNo", "roomClass", "roomName", "planId", "planContents", "pointRate", "withDinnerFlag", "dinnerSelectFlag", "withBreakfastFlag", "breakfastSelectFlag", "settleWay", "dailyCharges", "reserveUrl", "reserveAffiliateUrl"}
    Private ReadOnly AreaLevels() As String = {"large", "middle", "small", "detail"}

    Private Data As XElement
    Private Base As String
    Private ReadOnly Rnd As New Random

    Sub Main(ByVal args() As String)
        Dim port As Integer = 8780
        If args.Length > 0 Then port = CInt(args(0))
        Start(port)
        Console.WriteLine("RwsStub: " & Base & "rest")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Loads data.xml and answers requests on a background thread until the process ends.
    ''' </summary>
    Public Sub Start(ByVal port As Integer)
        Data = XElement.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data.xml"))
        Base = "http://127.0.0.1:" & port & "/"
        Dim listener As New HttpListener
        listener.Prefixes.Add(Base)
        listener.Start()
        Dim worker As New Threading.Thread(Sub() Serve(listener))
        worker.IsBackground = True
        worker.Start()
    End Sub

    Private Sub Serve(ByVal listener As HttpListener)
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Dim path As String = ctx.Request.Url.AbsolutePath
            Dim body As Byte() = {}
            If path.StartsWith("/img/") Then
                body = Placeholder()
                ctx.Response.ContentType = "image/png"
            ElseIf path = "/rest" Then
                Dim raw As String = ctx.Request.RawUrl
                Dim query = Web.HttpUtility.ParseQueryString(raw.Substring(raw.IndexOf("?"c) + 1), Text.Encoding.UTF8)
                body = Text.Encoding.UTF8.GetBytes(Answer(query).ToString(SaveOptions.DisableFormatting))
                ctx.Response.ContentType = "text/xml; charset=utf-8"
            Else
                ctx.Response.StatusCode = 404
            End If
            ctx.Response.OutputStream.Write(body, 0, body.Length)
            ctx.Response.Close()
        Loop
    End Sub

    Private Function Placeholder() As Byte()
        Using picture As New Drawing.Bitmap(64, 64), stream As New IO.MemoryStream
            picture.Save(stream, Drawing.Imaging.ImageFormat.Png)
            Return stream.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Only operation is read to pick the answer. developerId and affiliateId are never checked, so
    ''' any value or none passes, whereas the real Rakuten Web Service refuses a request without a
    ''' valid developer ID.
    ''' </summary>
    Private Function Answer(ByVal q As Specialized.NameValueCollection) As XElement
        Select Case q("operation")
            Case "GenreSearch" : Return GenreSearch(q("genreId"))
            Case "GetAreaClass" : Return Reply("GetAreaClass", AreaClass(Data.Element("areas").Element("area"), 0))
            Case "ItemSearch" : Return ItemSearch(q)
            Case "CatalogSearch" : Return CatalogSearch(q)
            Case "VacantHotelSearch" : Return VacantHotelSearch(q)
            Case Else : Return Refuse("operation is not valid")
        End Select
    End Function

    Private Function Envelope(ByVal status As String, ByVal message As String, ByVal body As XElement) As XElement
        Return <Response><header><Status><%= status %></Status><StatusMsg><%= message %></StatusMsg></header><Body><%= body %></Body></Response>
    End Function

    Private Function Reply(ByVal operation As String, ByVal ParamArray content() As Object) As XElement
        Return Envelope("Success", "", New XElement(operation, content))
    End Function

    Private Function Refuse(ByVal message As String) As XElement
        Return Envelope("wrong_parameter", message, Nothing)
    End Function

    ''' <summary>
    ''' A field of a record: its own attribute, else one of an enclosing element (shop, hotel, or
    ''' the list's shared values), else an address made from the record.
    ''' </summary>
    Private Function Value(ByVal record As XElement, ByVal field As String) As String
        For Each e As XElement In record.AncestorsAndSelf()
            If e.Attribute(field) IsNot Nothing Then Return e.Attribute(field).Value
        Next
        Select Case field
            Case "itemUrl", "affiliateUrl" : Return "http://item.rakuten.co.jp/" & Value(record, "itemCode").Replace(":"c, "/"c) & "/"
            Case "shopUrl" : Return "http://www.rakuten.co.jp/" & Value(record, "shopCode") & "/"
            Case "catalogUrl" : Return "http://product.rakuten.co.jp/product/-/" & Value(record, "catalogCode") & "/"
            Case "smallImageUrl", "mediumImageUrl", "hotelImageUrl" : Return Base & "img/" & field & ".png"
            Case "hotelInformationUrl", "hotelAffiliateUrl" : Return "http://travel.rakuten.co.jp/HOTEL/" & Value(record, "hotelNo") & "/" & Value(record, "hotelNo") & ".html"
            Case "reserveUrl", "reserveAffiliateUrl" : Return "http://hotel.travel.rakuten.co.jp/hotelinfo/plan/" & Value(record, "hotelNo") & "?f_camp_id=" & Value(record, "planId")
            Case Else : Return ""
        End Select
    End Function

    Private Function Record(ByVal name As String, ByVal source As XElement, ByVal fields() As String) As XElement
        Return New XElement(name, From f In fields Select New XElement(f, Value(source, f)))
    End Function

    Private Function FindGenre(ByVal id As String) As XElement
        Return Data.Element("genres").Descendants("genre").FirstOrDefault(Function(g) g.@genreId = id)
    End Function

    Private Function GenreNode(ByVal name As String, ByVal genre As XElement) As XElement
        Return New XElement(name, New XElement("genreId", genre.@genreId), New XElement("genreName", genre.@genreName), New XElement("genreLevel", genre.AncestorsAndSelf("genre").Count()))
    End Function

    Private Function GenreSearch(ByVal id As String) As XElement
        If id = "0" Then Return Reply("GenreSearch", From g In Data.Element("genres").Elements("genre") Select GenreNode("child", g))
        Dim current As XElement = FindGenre(id)
        If current Is Nothing Then Return Refuse("genreId is not valid")
        Return Reply("GenreSearch", If(current.Parent.Name = "genre", GenreNode("parent", current.Parent), Nothing), GenreNode("current", current),
                     From g In current.Elements("genre") Select GenreNode("child", g))
    End Function

    Private Function AreaClass(ByVal area As XElement, ByVal level As Integer) As XElement
        Dim prefix As String = AreaLevels(level) & "Class"
        Return New XElement(prefix, New XElement(prefix & "Code", area.@code), New XElement(prefix & "Name", area.@name),
                            From a In area.Elements("area") Select AreaClass(a, level + 1))
    End Function

    ''' <summary>
    ''' All words of the keyword (or any, when anyWord) are found in the record's names and texts.
    ''' </summary>
    Private Function Matches(ByVal record As XElement, ByVal keyword As String, ByVal anyWord As Boolean) As Boolean
        Dim text As String = Value(record, "itemName") & " " & Value(record, "itemCaption") & " " & Value(record, "catalogName") & " " & Value(record, "modelNo") & " " & Value(record, "catalogCaption")
        Dim words = keyword.Split(" "c).Where(Function(w) w <> "").ToList()
        If words.Count = 0 Then Return True
        If anyWord Then Return words.Any(Function(w) text.IndexOf(w, StringComparison.OrdinalIgnoreCase) >= 0)
        Return words.All(Function(w) text.IndexOf(w, StringComparison.OrdinalIgnoreCase) >= 0)
    End Function

    ''' <summary>
    ''' The record's genre is the genre asked for or one below it; "0" is every genre.
    ''' </summary>
    Private Function InGenre(ByVal record As XElement, ByVal genreId As String) As Boolean
        If genreId = "0" Then Return True
        Dim genre As XElement = FindGenre(genreId)
        Return genre IsNot Nothing AndAlso genre.DescendantsAndSelf("genre").Any(Function(g) g.@genreId = Value(record, "genreId"))
    End Function

    Private Function Number(ByVal text As String, ByVal missing As Double, ByRef result As Double) As Boolean
        result = missing
        Return text Is Nothing OrElse Double.TryParse(text, result)
    End Function

    ''' <summary>
    ''' Orders the hits by a sort code such as "+itemPrice" or "-releaseDate"; "random" shuffles,
    ''' and no code keeps the data's order.
    ''' </summary>
    Private Function Sorted(ByVal hits As IEnumerable(Of XElement), ByVal sort As String) As List(Of XElement)
        If sort = "random" Then Return hits.OrderBy(Function(h) Rnd.Next()).ToList()
        If sort Is Nothing OrElse sort = "standard" Then Return hits.ToList()
        Dim field As String = sort.Substring(1)
        If field = "releaseDate" Then field = "onSaleDate"
        Dim key As Func(Of XElement, Object) = Function(h)
                                                   Dim n As Double
                                                   If Double.TryParse(Value(h, field), n) Then Return n
                                                   Return Value(h, field)
                                               End Function
        If sort.StartsWith("-") Then Return hits.OrderByDescending(key).ToList()
        Return hits.OrderBy(key).ToList()
    End Function

    ''' <summary>
    ''' One page of 30 hits with count, page, first and last; NotFound when nothing matched.
    ''' </summary>
    Private Function Paged(ByVal operation As String, ByVal listName As String, ByVal recordName As String, ByVal fields() As String,
                           ByVal hits As List(Of XElement), ByVal pageText As String) As XElement
        If hits.Count = 0 Then Return Envelope("NotFound", "Data Not Found", Nothing)
        Dim page As Integer = 1
        If pageText IsNot Nothing Then page = CInt(pageText)
        Dim pageCount As Integer = (hits.Count + PAGE_SIZE - 1) \ PAGE_SIZE
        If page < 1 OrElse page > pageCount Then Return Refuse("page is out of range")
        Dim first As Integer = (page - 1) * PAGE_SIZE + 1
        Dim last As Integer = Math.Min(page * PAGE_SIZE, hits.Count)
        Return Reply(operation, New XElement("count", hits.Count), New XElement("page", page), New XElement("first", first), New XElement("last", last),
                     New XElement("pageCount", pageCount), New XElement(listName, From h In hits.Skip(first - 1).Take(PAGE_SIZE) Select Record(recordName, h, fields)))
    End Function

    Private Function ItemSearch(ByVal q As Specialized.NameValueCollection) As XElement
        Dim keyword As String = If(q("keyword"), "")
        Dim genreId As String = If(q("genreId"), "0")
        Dim ng As String = If(q("NGKeyword"), "")
        Dim minPrice, maxPrice As Double
        If keyword = "" AndAlso genreId = "0" Then Return Refuse("keyword or genreId must be given")
        If Not Number(q("minPrice"), 0, minPrice) OrElse Not Number(q("maxPrice"), Double.MaxValue, maxPrice) Then Return Refuse("minPrice and maxPrice must be numbers")
        Dim hits = Data.Element("items").Descendants("item").Where(
            Function(i) Matches(i, keyword, q("orFlag") = "1") AndAlso (ng = "" OrElse Not Matches(i, ng, True)) AndAlso InGenre(i, genreId) AndAlso
                        CDbl(Value(i, "itemPrice")) >= minPrice AndAlso CDbl(Value(i, "itemPrice")) <= maxPrice)
        Return Paged("ItemSearch", "Items", "Item", ItemFields, Sorted(hits, q("sort")), q("page"))
    End Function

    Private Function CatalogSearch(ByVal q As Specialized.NameValueCollection) As XElement
        Dim keyword As String = If(q("keyword"), "")
        Dim genreId As String = If(q("genreId"), "0")
        Dim months As Double
        If keyword = "" AndAlso genreId = "0" Then Return Refuse("keyword or genreId must be given")
        If Not Number(q("releaseRange"), 0, months) Then Return Refuse("releaseRange must be a number")
        Dim since As String = Today.AddMonths(-CInt(months)).ToString("yyyy-MM-dd")
        Dim hits = Data.Element("catalogs").Elements("catalog").Where(
            Function(c) Matches(c, keyword, False) AndAlso InGenre(c, genreId) AndAlso
                        (months = 0 OrElse String.CompareOrdinal(Value(c, "onSaleDate"), since) >= 0))
        Return Paged("CatalogSearch", "Catalogs", "Catalog", CatalogFields, Sorted(hits, q("sort")), q("page"))
    End Function

    ''' <summary>
    ''' The hotels of the area codes given with their plans within the charges that meet every
    ''' squeeze word (the hotel's facilities, or breakfast / dinner of the plan); each plan is one
    ''' room with a dailyCharge per night.
    ''' </summary>
    Private Function VacantHotelSearch(ByVal q As Specialized.NameValueCollection) As XElement
        Dim checkin, checkout As Date
        Dim minCharge, maxCharge As Double
        If Not Date.TryParseExact(q("checkinDate"), "yyyy-MM-dd", Nothing, Globalization.DateTimeStyles.None, checkin) OrElse
           Not Date.TryParseExact(q("checkoutDate"), "yyyy-MM-dd", Nothing, Globalization.DateTimeStyles.None, checkout) OrElse
           checkout <= checkin Then Return Refuse("checkoutDate must be after checkinDate")
        If Not Number(q("minCharge"), 0, minCharge) OrElse Not Number(q("maxCharge"), Double.MaxValue, maxCharge) Then Return Refuse("minCharge and maxCharge must be numbers")
        Dim codes() As String = {q("largeClassCode"), q("middleClassCode"), q("smallClassCode"), q("detailClassCode")}
        Dim squeeze() As String = If(q("squeezeCondition"), "").Split({","c}, StringSplitOptions.RemoveEmptyEntries)
        Dim answer As New List(Of XElement)

        For Each hotel As XElement In Data.Element("hotels").Elements("hotel")
            Dim area() As String = hotel.@area.Split(" "c)
            If Enumerable.Range(0, 4).Any(Function(l) codes(l) IsNot Nothing AndAlso (l >= area.Length OrElse area(l) <> codes(l))) Then Continue For
            Dim plans = hotel.Elements("plan").Where(
                Function(p) CDbl(p.@charge) >= minCharge AndAlso CDbl(p.@charge) <= maxCharge AndAlso
                            squeeze.All(Function(w) (hotel.@facilities & If(p.@withBreakfastFlag = "1", " breakfast", "") & If(p.@withDinnerFlag = "1", " dinner", "")).Split(" "c).Contains(w))).ToList()
            If plans.Count = 0 Then Continue For

            Dim found As XElement = Record("hotel", hotel, HotelFields)
            found.Element("recordCount").Value = CStr(plans.Count)
            found.Element("lowestCharge").Value = CStr(plans.Min(Function(p) CInt(p.@charge)))
            found.Element("highestCharge").Value = CStr(plans.Max(Function(p) CInt(p.@charge)))
            answer.Add(found)
            For Each plan As XElement In plans
                Dim room As XElement = Record("room", plan, RoomFields)
                For night As Integer = 0 To CInt((checkout - checkin).TotalDays) - 1
                    room.Element("dailyCharges").Add(<dailyCharge><regularCharge><%= plan.@charge %></regularCharge><rakutenCharge><%= plan.@charge %></rakutenCharge><stayDate><%= checkin.AddDays(night).ToString("yyyy-MM-dd") %></stayDate></dailyCharge>)
                Next
                answer.Add(room)
            Next
        Next

        If answer.Count = 0 Then Return Envelope("NotFound", "Data Not Found", Nothing)
        Return Reply("VacantHotelSearch", answer)
    End Function

End Module
