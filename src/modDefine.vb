' Holds the module-level definitions that every part of the project can reach: enums that give
' each field a fixed number, URL constants, shared counters and flags, and builders for two HTML
' page templates. GRT numbers the dgItems_T columns that frmMain reads. The n-prefixed enums give
' many of the same field names different numbers, so values must be matched by name, not by
' number. Each template carries $name$ placeholders that callers fill with Replace.
' GetHotelDetailHTML produces the text that dgItems_T_CellMouseClick expects to find in
' HotelDetailHTML.
Option Strict Off
Option Explicit On
Module modDefine

    ''' <summary>
    ''' Numbers 18 names from 0 to 17 with no gaps. The values are written out, so inserting a
    ''' member shifts nothing, but two members can end up sharing a number without any compiler
    ''' error.
    ''' </summary>
    Public Enum GR
        ImageS = 0
        ItemName = 1
        ItemPrice = 2
        Tax = 3
        SendFee = 4
        CardOK = 5
        Review = 6
        SaleOK = 7
        ItemCode = 8
        ImageB = 9
        Explain = 10
        ItemURL = 11
        Aff = 12
        SaleStart = 13
        SaleEnd = 14
        ShopName = 15
        ShopURL = 16
        GenreID = 17
    End Enum

    ''' <summary>
    ''' Lists the same 14 names as nXC in a different order. catalogName is 2 here and 0 in nXC, so
    ''' converting between the two must go member by member.
    ''' </summary>
    Public Enum GRC
        smallImageUrl = 0
        imageFlag = 1
        catalogName = 2
        catalogCode = 3
        modelNo = 4
        catalogPrice = 5
        makerName = 6
        seriesName = 7
        onSaleDate = 8
        reviewCount = 9
        catalogCaption = 10
        catalogUrl = 11
        mediumImageUrl = 12
        genreId = 13
    End Enum

    ''' <summary>
    ''' These are the dgItems_T column numbers used in frmMain, 0 to 56. They reuse names from nXTH
    ''' and nXTR under new numbers: hotelName is 3 here but 1 in nXTH, and roomName is 25 here but 2
    ''' in nXTR.
    ''' </summary>
    Public Enum GRT
        hotelImageUrl=0
        hotelImageUrl2=1
        hotelNo=2
        hotelName=3
        ''' <summary>
        ''' TotalPrice and hotelImageUrl2 have no same-named member in nXTH or nXTR.
        ''' </summary>
        TotalPrice=4
        hotelKanaName=5
        hotelSpecial=6
        checkinTime=7
        checkoutTime=8
        latitude=9
        longitude=10
        postalCode=11
        address1=12
        address2=13
        telephoneNo=14
        faxNo=15
        access=16
        nearestStationName=17
        parkingInformation=18
        hotelClassCode=19
        recordCount=20
        lowestCharge=21
        highestCharge=22
        ''' <summary>
        ''' Used as the text that fills BASE_URL_TRAVEL_RESERVE's slot, both for the detail page's
        ''' facility link and in cmdDetail_Click.
        ''' </summary>
        hotelInformationUrl=23
        roomClass=24
        roomName=25
        planId=26
        planContents=27
        pointRate=28
        ''' <summary>
        ''' Columns 29 to 32 are compared with MARU by the detail handler. As in nXTR, dinner comes
        ''' before breakfast.
        ''' </summary>
        withDinnerFlag=29
        dinnerSelectFlag=30
        withBreakfastFlag=31
        breakfastSelectFlag=32
        settleWay=33
        dailyCharge=34
        reserveUrl=35
        ''' <summary>
        ''' Read by cmdReserve_Click, by the double-click handler and for the detail page's reserve
        ''' link.
        ''' </summary>
        reserveAffiliateUrl=36
        ''' <summary>
        ''' Not read by the detail handler: its $hotelAffiliateUrl$ placeholder is built from column
        ''' 23 instead.
        ''' </summary>
        hotelAffiliateUrl=37
        ''' <summary>
        ''' Members 38 to 55 carry an X prefix and, like getFlag at 56, have no same-named member in
        ''' nXTH or nXTR.
        ''' </summary>
        XlastCheckinTime=38
        XroomFixture=39
        XhotelFixture=40
        Xprivilege=41
        XaboutPointAdd=42
        XaboutMileageAdd=43
        XaboutMealPlace=44
        XaboutBath=45
        XavailableCreditCard=46
        XaboutCreditCardNote=47
        XaboutLeisure=48
        Xnote=49
        XcancelPolicy=50
        XlinguisticLevel=51
        XhandicappedFixture=52
        XotherInformation=53
        XroomImageUrl=54
        XhotelMapImageUrl=55
        getFlag=56
    End Enum

    ''' <summary>
    ''' Positions 0 to 22 for 23 names. It does not follow GR's order, so GR.ItemName is 1 while
    ''' nX.itemName is 0.
    ''' </summary>
    Public Enum nX
        itemName = 0
        itemCode = 1
        itemPrice = 2
        itemCaption = 3
        itemUrl = 4
        affiliateUrl = 5
        imageFlag = 6
        smallImageUrl = 7
        mediumImageUrl = 8
        availability = 9
        taxFlag = 10
        postageFlag = 11
        creditCardFlag = 12
        shopOfTheYearFlag = 13
        affiliateRate = 14
        startTime = 15
        endTime = 16
        reviewCount = 17
        reviewAverage = 18
        shopName = 19
        shopCode = 20
        shopUrl = 21
        genreId = 22
    End Enum

    Public Enum nXC
        catalogName = 0
        catalogCode = 1
        modelNo = 2
        makerName = 3
        seriesName = 4
        onSaleDate = 5
        catalogPrice = 6
        catalogCaption = 7
        catalogUrl = 8
        imageFlag = 9
        smallImageUrl = 10
        mediumImageUrl = 11
        reviewCount = 12
        genreId = 13
    End Enum


    ''' <summary>
    ''' Only three positions, 0 to 2, and none of these names appears in GRT.
    ''' </summary>
    Public Enum nXTD
        regularCharge = 0
        rakutenCharge = 1
        stayDate = 2
    End Enum

    ''' <summary>
    ''' Positions 0 to 23. hotelImageUrl is 20 here but 0 in GRT, and reserveTelephoneNo has no GRT
    ''' column.
    ''' </summary>
    Public Enum nXTH
        hotelNo = 0
        hotelName = 1
        hotelKanaName = 2
        hotelSpecial = 3
        checkinTime = 4
        checkoutTime = 5
        latitude = 6
        longitude = 7
        postalCode = 8
        address1 = 9
        address2 = 10
        telephoneNo = 11
        faxNo = 12
        access = 13
        nearestStationName = 14
        parkingInformation = 15
        hotelClassCode = 16
        recordCount = 17
        lowestCharge = 18
        highestCharge = 19
        hotelImageUrl = 20
        hotelInformationUrl = 21
        hotelAffiliateUrl = 22
        reserveTelephoneNo = 23
    End Enum

    ''' <summary>
    ''' Shares only hotelNo with nXTH, both at position 0. reserveUrl and reserveAffiliateUrl become
    ''' GRT 35 and 36.
    ''' </summary>
    Public Enum nXTR
        hotelNo = 0
        roomClass = 1
        roomName = 2
        planId = 3
        planContents = 4
        pointRate = 5
        withDinnerFlag = 6
        dinnerSelectFlag = 7
        withBreakfastFlag = 8
        breakfastSelectFlag = 9
        settleWay = 10
        dailyCharge = 11
        reserveUrl = 12
        reserveAffiliateUrl = 13
    End Enum

    Public Const APP_VERSION As String = "1.06"
    ''' <summary>
    ''' BASE_URL_TRAVEL_RESERVE is a separate literal and is not built from AFF_ID, so changing this
    ''' constant leaves the reserve link as it is.
    ''' </summary>
    Public Const AFF_ID As String = "YOUR_AFFILIATE_ID"
    Public Const DEV_ID As String = "YOUR_DEVELOPER_ID"
    ''' <summary>
    ''' BASE_URL and BASE_URL_TRAVEL are separate constants with the same value, so either can be
    ''' changed without affecting code that uses the other.
    ''' </summary>
    Public Const BASE_URL As String = "http://api.rakuten.co.jp/rws/1.6/rest"
    Public Const BASE_URL_TRAVEL As String = "http://api.rakuten.co.jp/rws/1.6/rest"
    ''' <summary>
    ''' frmMain fills the $URL$ slot with the raw hotelInformationUrl through Replace, so the text
    ''' after pc= is exactly that address.
    ''' </summary>
    Public Const BASE_URL_TRAVEL_RESERVE As String = "http://hb.afl.rakuten.co.jp/hgc/YOUR_AFFILIATE_ID/?pc=$URL$"
    ''' <summary>
    ''' Ends at the query parameter, so callers append an already URL-encoded search term.
    ''' dgItems_T_CellMouseClick appends the joined address.
    ''' </summary>
    Public Const GOOGLEMAP_URL As String = "http://maps.google.co.jp/maps?hl=ja&q="
    ''' <summary>
    ''' Declared without As, so the type comes from the literal and is String. Flag cells are
    ''' compared with this exact string, and anything else counts as not set.
    ''' </summary>
    Public Const MARU = "●"


    ''' <summary>
    ''' One counter and one cancel flag per suffix (none, _C, _T). Being Public in a Module, each
    ''' exists once for the whole program.
    ''' </summary>
    Public Item_Count As Integer
    Public Item_Count_C As Integer
    Public Item_Count_T As Integer
    Public DetailHTML As String
    ''' <summary>
    ''' dgItems_T_CellMouseClick only reads this as its starting text and never builds it. Before
    ''' the first grid click it must hold GetHotelDetailHTML's result, or a template with the same
    ''' placeholders.
    ''' </summary>
    Public HotelDetailHTML As String
    Public Cancel_Flag As Boolean
    Public Cancel_Flag_C As Boolean
    Public Cancel_Flag_T As Boolean

    '----------------------------------------
    '関数名：GetAppPath
    '機能　：実行プログラムの場所を取得
    '戻り値：exeのあるフォルダのパスを返す
    '----------------------------------------
    Public Function GetAppPath() As String
        Return IO.Path.GetDirectoryName( _
                      System.Reflection.Assembly.GetExecutingAssembly.Location)
    End Function

    '----------------------------------------
    '関数名：GetDetailPageHTML
    '----------------------------------------
    Public Function GetDetailPageHTML()
        ' The function has no return type, so under Option Strict Off it returns Object holding
        ' the finished String, set by assigning to the function name at the end.
        Dim HTML As String

        ' Each fragment is appended with no line breaks, so the whole page comes out as a single
        ' line of text.
        HTML = ""
        HTML = HTML & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">"
        HTML = HTML & "<html xmlns=""http://www.w3.org/1999/xhtml"">"
        HTML = HTML & "<head>"
        HTML = HTML & "<meta http-equiv=""Content-Type"" content=""text/html; charset=UTF-8"" />"
        ' $Title$ appears here and again in the header cell. Replace changes every occurrence by
        ' default, so one call fills both.
        HTML = HTML & "<title>$Title$</title>"
        HTML = HTML & "<style type=""text/css"">"
        HTML = HTML & "<!--"
        HTML = HTML & "body,td,th {"
        HTML = HTML & "	font-size: 12px;"
        HTML = HTML & "	color: #333333;"
        HTML = HTML & "}"
        HTML = HTML & "body {"
        HTML = HTML & "	margin-left: 0px;"
        HTML = HTML & "	margin-top: 0px;"
        HTML = HTML & "	margin-right: 0px;"
        HTML = HTML & "	margin-bottom: 0px;"
        HTML = HTML & "	line-height:16px;"
        HTML = HTML & "}"
        HTML = HTML & ".style1 {color: #FFFFFF}"
        HTML = HTML & "-->"
        HTML = HTML & "</style></head>"
        HTML = HTML & "<body>"
        HTML = HTML & "<table width=""100%"" border=""0"" cellspacing=""0"" cellpadding=""0"">"
        HTML = HTML & "  <tr>"
        HTML = HTML & "    <td><table width=""100%"" border=""0"" cellspacing=""0"" cellpadding=""5"">"
        HTML = HTML & "        <tr>"
        HTML = HTML & "          <td width=""8%"" bgcolor=""#336699""><span class=""style1"">$Title$ </span></td>"
        HTML = HTML & "        </tr>"
        HTML = HTML & "      </table></td>"
        HTML = HTML & "  </tr>"
        HTML = HTML & "  <tr>"
        HTML = HTML & "    <td bgcolor=""#CCCCCC""><table width=""100%"" border=""0"" cellspacing=""1"" cellpadding=""5"">"
        HTML = HTML & "      <tr>"
        HTML = HTML & "        <td valign=""top"" nowrap=""nowrap"" bgcolor=""#FFFFFF"">URL</td>"
        ' $URL$ and $URL_Text$ also appear twice, in the first and last rows, so one pair of
        ' Replace calls fills both link rows with the same address.
        HTML = HTML & "        <td valign=""top"" bgcolor=""#FFFFFF""><a href=""$URL$"" target=""_blank"">$URL_Text$</a></td>"
        HTML = HTML & "      </tr>"
        HTML = HTML & "      <tr>"
        HTML = HTML & "        <td width=""8%"" valign=""top"" nowrap=""nowrap"" bgcolor=""#FFFFFF"">商品コード</td>"
        HTML = HTML & "        <td width=""92%"" valign=""top"" bgcolor=""#FFFFFF"">$Code$</td>"
        HTML = HTML & "      </tr>"
        HTML = HTML & "      <tr>"
        HTML = HTML & "        <td valign=""top"" nowrap=""nowrap"" bgcolor=""#FFFFFF"">イメージ</td>"
        HTML = HTML & "        <td valign=""top"" bgcolor=""#FFFFFF""><img src=""$Image$"" /></td>"
        HTML = HTML & "      </tr>"
        HTML = HTML & "      <tr>"
        HTML = HTML & "        <td valign=""top"" nowrap=""nowrap"" bgcolor=""#FFFFFF"">値段</td>"
        HTML = HTML & "        <td valign=""top"" bgcolor=""#FFFFFF"">$Price$</td>"
        HTML = HTML & "      </tr>"
        HTML = HTML & "      <tr>"
        HTML = HTML & "        <td valign=""top"" nowrap=""nowrap"" bgcolor=""#FFFFFF"">購入可否</td>"
        HTML = HTML & "        <td valign=""top"" bgcolor=""#FFFFFF"">$Sale$</td>"
        HTML = HTML & "      </tr>"
        HTML = HTML & "      <tr>"
        HTML = HTML & "        <td valign=""top"" nowrap=""nowrap"" bgcolor=""#FFFFFF"">税</td>"
        HTML = HTML & "        <td valign=""top"" bgcolor=""#FFFFFF"">$Tax$</td>"
        HTML = HTML & "      </tr>"
        HTML = HTML & "      <tr>"
        HTML = HTML & "        <td valign=""top"" nowrap=""nowrap"" bgcolor=""#FFFFFF"">送料</td>"
        HTML = HTML & "        <td valign=""top"" bgcolor=""#FFFFFF"">$Send$</td>"
        HTML = HTML & "      </tr>"
        HTML = HTML & "      <tr>"
        HTML = HTML & "        <td valign=""top"" nowrap=""nowrap"" bgcolor=""#FFFFFF"">カード</td>"
        HTML = HTML & "        <td valign=""top"" bgcolor=""#FFFFFF"">$Card$</td>"
        HTML = HTML & "      </tr>"
        HTML = HTML & "      <tr>"
        HTML = HTML & "        <td valign=""top"" nowrap=""nowrap"" bgcolor=""#FFFFFF"">説明</td>"
        HTML = HTML & "        <td valign=""top"" bgcolor=""#FFFFFF"">$Explain$</td>"
        HTML = HTML & "      </tr>"
        HTML = HTML & "      <tr>"
        HTML = HTML & "        <td valign=""top"" nowrap=""nowrap"" bgcolor=""#FFFFFF"">アフィリエイト料率</td>"
        ' The template supplies the % sign itself, so $Aff$ should be replaced with the number
        ' alone.
        HTML = HTML & "        <td valign=""top"" bgcolor=""#FFFFFF"">$Aff$ %</td>"
        HTML = HTML & "      </tr>"
        HTML = HTML & "      <tr>"
        HTML = HTML & "        <td valign=""top"" nowrap=""nowrap"" bgcolor=""#FFFFFF"">販売期間</td>"
        ' $Start$ and $End$ share one cell, separated by a full-width tilde between full-width
        ' spaces.
        HTML = HTML & "        <td valign=""top"" bgcolor=""#FFFFFF"">$Start$　～　$End$</td>"
        HTML = HTML & "      </tr>"
        HTML = HTML & "      <tr>"
        HTML = HTML & "        <td valign=""top"" nowrap=""nowrap"" bgcolor=""#FFFFFF"">ショップ</td>"
        HTML = HTML & "        <td valign=""top"" bgcolor=""#FFFFFF"">$Shop$</td>"
        HTML = HTML & "      </tr>"
        HTML = HTML & "      <tr>"
        HTML = HTML & "        <td valign=""top"" nowrap=""nowrap"" bgcolor=""#FFFFFF"">URL</td>"
        HTML = HTML & "        <td valign=""top"" bgcolor=""#FFFFFF""><a href=""$URL$"" target=""_blank"">$URL_Text$</a></td>"
        HTML = HTML & "      </tr>"
        HTML = HTML & "    </table></td>"
        HTML = HTML & "  </tr>"
        HTML = HTML & "  <tr>"
        HTML = HTML & "    <td>&nbsp;</td>"
        HTML = HTML & "  </tr>"
        HTML = HTML & "</table>"
        HTML = HTML & "</body>"
        HTML = HTML & "</html>"

        GetDetailPageHTML = HTML

    End Function

    Public Function GetHotelDetailHTML()

        ' Each placeholder here appears once, and dgItems_T_CellMouseClick replaces all of them. A
        ' placeholder added without a matching Replace stays on the page as literal text.
        Dim HTML As String

        HTML = ""
        HTML = HTML & " <!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">"
        HTML = HTML & " <html xmlns=""http://www.w3.org/1999/xhtml"">"
        HTML = HTML & " <head>"
        ' Declares shift_jis, whereas GetDetailPageHTML declares UTF-8.
        HTML = HTML & " <meta http-equiv=""Content-Type"" content=""text/html; charset=shift_jis"" />"
        HTML = HTML & " <title>HOTEL情報</title>"
        HTML = HTML & " <style type=""text/css"">"
        HTML = HTML & " <!--"
        HTML = HTML & " body,td,th {"
        HTML = HTML & " 	font-size: 12px;"
        HTML = HTML & " 	color: #333333;"
        HTML = HTML & " 	line-height:16px;"
        HTML = HTML & " }"
        HTML = HTML & " body {"
        HTML = HTML & " 	margin-left: 0px;"
        HTML = HTML & " 	margin-top: 0px;"
        HTML = HTML & " 	margin-right: 0px;"
        HTML = HTML & " 	margin-bottom: 0px;"
        HTML = HTML & " }"
        HTML = HTML & " .style1 {color: #FFFFFF}"
        HTML = HTML & " -->"
        HTML = HTML & " </style></head>"
        HTML = HTML & " "
        HTML = HTML & " <body>"
        HTML = HTML & " <table width=""100%"" border=""0"" cellspacing=""0"" cellpadding=""0"">"
        HTML = HTML & "   <tr>"
        HTML = HTML & "     <td bgcolor=""#CCCCCC""><table width=""100%"" border=""0"" cellpadding=""2"" cellspacing=""1"">"
        HTML = HTML & "       <tr>"
        ' The header row spans all three columns. Plan rows pair a label with a two-column value,
        ' and the link rows put their anchor in the third column.
        HTML = HTML & "         <td colspan=""3"" bgcolor=""#003366""><table width=""100%"" border=""0"" cellspacing=""0"" cellpadding=""0"">"
        HTML = HTML & "           <tr>"
        HTML = HTML & "             <td><span class=""style1"">$hotelName$<br />"
        HTML = HTML & "             </span></td>"
        ' The yen sign follows the placeholder, so $TotalPrice$ should be replaced with the bare
        ' amount.
        HTML = HTML & "             <td><div align=""right""><span class=""style1"">$TotalPrice$円</span></div></td>"
        HTML = HTML & "           </tr>"
        HTML = HTML & "         </table></td>"
        HTML = HTML & "         </tr>"
        HTML = HTML & "       <tr>"
        HTML = HTML & "         <td colspan=""2"" valign=""top"">プラン詳細</td>"
        HTML = HTML & "         <td width=""11%"" valign=""top"" nowrap=""nowrap""><div align=""right"">"
        HTML = HTML & "           <a href=""$reserveAffiliateUrl$"" target=""_blank"">>>予約ページを開く</a>"
        HTML = HTML & "         </div></td>"
        HTML = HTML & "       </tr>"
        HTML = HTML & "       <tr>"
        HTML = HTML & "         <td valign=""top"" nowrap=""nowrap"" bgcolor=""#E6F2FF"">部屋名</td>"
        HTML = HTML & "         <td colspan=""2"" valign=""top"" bgcolor=""#FFFFFF"">$roomName$</td>"
        HTML = HTML & "       </tr>"
        HTML = HTML & "       <tr>"
        HTML = HTML & "         <td valign=""top"" nowrap=""nowrap"" bgcolor=""#E6F2FF"">プラン内容</td>"
        HTML = HTML & "         <td colspan=""2"" valign=""top"" bgcolor=""#FFFFFF"">$planContents$</td>"
        HTML = HTML & "         </tr>"
        HTML = HTML & "       <tr>"
        HTML = HTML & "         <td valign=""top"" nowrap=""nowrap"" bgcolor=""#E6F2FF"">楽天ポイント付与率</td>"
        HTML = HTML & "         <td colspan=""2"" valign=""top"" bgcolor=""#FFFFFF"">$pointRate$</td>"
        HTML = HTML & "         </tr>"
        HTML = HTML & "       <tr>"
        HTML = HTML & "         <td valign=""top"" nowrap=""nowrap"" bgcolor=""#E6F2FF"">食事</td>"
        ' Four flag placeholders share one cell, and dgItems_T_CellMouseClick fills them with
        ' fixed words rather than cell values.
        HTML = HTML & "         <td colspan=""2"" valign=""top"" bgcolor=""#FFFFFF"">朝食：$withBreakfastFlag$　　朝食選択：$breakfastSelectFlag$　　夕食：$withDinnerFlag$　　夕食選択：$dinnerSelectFlag$</td>"
        HTML = HTML & "       </tr>"
        HTML = HTML & "       <tr>"
        HTML = HTML & "         <td valign=""top"" nowrap=""nowrap"" bgcolor=""#E6F2FF"">決済方法</td>"
        HTML = HTML & "         <td colspan=""2"" valign=""top"" bgcolor=""#FFFFFF"">$settleWay$</td>"
        HTML = HTML & "         </tr>"
        HTML = HTML & "       <tr>"
        HTML = HTML & "         <td colspan=""2"">宿泊施設情報</td>"
        HTML = HTML & "         <td nowrap=""nowrap""><div align=""right"">"
        HTML = HTML & "           <a href=""$hotelAffiliateUrl$"" target=""_blank"">>>施設詳細ページを開く</a>"
        HTML = HTML & "         </div></td>"
        HTML = HTML & "       </tr>"
        HTML = HTML & "       <tr>"
        HTML = HTML & "         <td valign=""top"" nowrap=""nowrap"" bgcolor=""#E6F2FF"">所在地</td>"
        HTML = HTML & "         <td width=""78%"" valign=""top"" bgcolor=""#FFFFFF"">$postalCode$　$address1$ $address2$</td>"
        ' rowspan=6 covers the six facility rows from 所在地 to 施設特色. Adding or removing a row in
        ' that block means changing this count to keep the image column aligned.
        HTML = HTML & "         <td rowspan=""6"" valign=""top"" bgcolor=""#FFFFFF""><img src=""$hotelImageUrl$"" /></td>"
        HTML = HTML & "         </tr>"
        HTML = HTML & "       <tr>"
        HTML = HTML & "         <td valign=""top"" nowrap=""nowrap"" bgcolor=""#E6F2FF"">アクセス</td>"
        HTML = HTML & "         <td valign=""top"" bgcolor=""#FFFFFF"">$access$</td>"
        HTML = HTML & "         </tr>"
        HTML = HTML & "       <tr>"
        HTML = HTML & "         <td valign=""top"" nowrap=""nowrap"" bgcolor=""#E6F2FF"">駐車場</td>"
        HTML = HTML & "         <td valign=""top"" bgcolor=""#FFFFFF"">$parkingInformation$</td>"
        HTML = HTML & "         </tr>"
        HTML = HTML & "       <tr>"
        HTML = HTML & "         <td valign=""top"" nowrap=""nowrap"" bgcolor=""#E6F2FF"">電話</td>"
        HTML = HTML & "         <td valign=""top"" bgcolor=""#FFFFFF"">$telephoneNo$</td>"
        HTML = HTML & "         </tr>"
        HTML = HTML & "       <tr>"
        HTML = HTML & "         <td valign=""top"" nowrap=""nowrap"" bgcolor=""#E6F2FF"">チェックイン/アウト</td>"
        HTML = HTML & "         <td valign=""top"" bgcolor=""#FFFFFF"">$checkinTime$ - $checkoutTime$ </td>"
        HTML = HTML & "         </tr>"
        HTML = HTML & "       <tr>"
        HTML = HTML & "         <td valign=""top"" nowrap=""nowrap"" bgcolor=""#E6F2FF"">施設特色</td>"
        HTML = HTML & "         <td valign=""top"" bgcolor=""#FFFFFF"">$hotelSpecial$</td>"
        HTML = HTML & "         </tr>"
        HTML = HTML & "     </table>"
        HTML = HTML & "     </td>"
        HTML = HTML & "   </tr>"
        HTML = HTML & " </table>"
        HTML = HTML & " <br />"
        HTML = HTML & " </body>"
        HTML = HTML & " </html>"

        ' Also returns Object holding the string, since no return type is declared.
        GetHotelDetailHTML = HTML
    End Function

End Module
