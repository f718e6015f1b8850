Option Strict Off
Option Explicit On
''' <summary>
''' The calls to the Rakuten Web Service. Each sends one GET to BASE_URL (BASE_URL_TRAVEL for the
''' travel operations) and returns the answer's XML text. The environment variable RWS_BASE_URL,
''' when set, takes the place of both base addresses.
''' </summary>
Module modWebService

    '----------------------------------------
    '関数名：GenreSearch
    '機能　：ジャンルの子ジャンルを取得
    '----------------------------------------
    Public Function GenreSearch(ByVal Index As Integer, ByVal genreId As String) As String
        ' The answer is the service's XML text unchanged. An empty genreId leaves genreId out of
        ' the query altogether, because CallService drops empty values.
        Return CallService(BASE_URL, "GenreSearch", "genreId", genreId)
    End Function

    '----------------------------------------
    '関数名：GetAreaClass
    '機能　：地区コードの一覧を取得
    '----------------------------------------
    Public Function GetAreaClass(ByVal Index As Integer) As String
        ' Sends only the fixed developerId, affiliateId and operation parameters, because no
        ' name/value pairs are passed.
        Return CallService(BASE_URL_TRAVEL, "GetAreaClass")
    End Function

    '----------------------------------------
    '関数名：ItemSearch
    '機能　：商品を検索（1ページ30件）
    '----------------------------------------
    Public Function ItemSearch(ByVal Index As Integer, ByVal keyword As String, ByVal page As Integer, _
                               ByVal minPrice As String, ByVal maxPrice As String, ByVal sortText As String, _
                               ByVal genreId As String, ByVal NGKeyword As String, ByVal orFlag As String, _
                               ByVal catalogCode As String) As String
        ' page goes into the ParamArray as an Integer and becomes text through CStr in
        ' CallService, so page 0 is still sent as "0". The sort text is turned into a code first,
        ' so a choice SortCode does not know drops the sort parameter.
        Return CallService(BASE_URL, "ItemSearch", "keyword", keyword, "page", page, "minPrice", minPrice, _
                           "maxPrice", maxPrice, "sort", SortCode(sortText), "genreId", genreId, _
                           "NGKeyword", NGKeyword, "orFlag", orFlag, "catalogCode", catalogCode)
    End Function

    '----------------------------------------
    '関数名：CatalogSearch
    '機能　：カタログを検索（1ページ30件）
    '----------------------------------------
    Public Function CatalogSearch(ByVal Index As Integer, ByVal keyword As String, ByVal page As Integer, _
                                  ByVal sortText As String, ByVal releaseText As String, ByVal genreId As String) As String
        ' " 3ヶ月以内に発売" sends 3; 発売時期を指定しない sends nothing.
        Dim releaseRange As String = ""
        ' Val skips leading spaces and stops at the first character that cannot be part of a
        ' number, so "12ヶ月以内に発売" sends 12. Any text without that ending leaves releaseRange empty,
        ' and CallService then leaves it out.
        If releaseText.EndsWith("ヶ月以内に発売") Then releaseRange = CStr(Val(releaseText))

        Return CallService(BASE_URL, "CatalogSearch", "keyword", keyword, "page", page, "sort", SortCode(sortText), _
                           "releaseRange", releaseRange, "genreId", genreId)
    End Function

    '----------------------------------------
    '関数名：VacantHotelSearch
    '機能　：空室のある宿泊施設を検索
    '----------------------------------------
    Public Function VacantHotelSearch(ByVal Index As Integer, ByVal largeClass As String, ByVal middleClass As String, _
                                      ByVal smallClass As String, ByVal detailClass As String, _
                                      ByVal checkIn As String, ByVal checkOut As String, _
                                      ByVal num1 As String, ByVal num2 As String, ByVal num3 As String, ByVal num4 As String, _
                                      ByVal num5 As String, ByVal num6 As String, ByVal num7 As String, _
                                      ByVal minCharge As String, ByVal maxCharge As String, ByVal rooms As String, _
                                      ByVal squeeze As String) As String
        ' The seven guest counts map in order to adultNum, upClassNum, lowClassNum and the four
        ' infant fields. A caller must pass num1 to num7 in that order.
        Return CallService(BASE_URL_TRAVEL, "VacantHotelSearch", "largeClassCode", largeClass, "middleClassCode", middleClass, _
                           "smallClassCode", smallClass, "detailClassCode", detailClass, _
                           "checkinDate", checkIn, "checkoutDate", checkOut, _
                           "adultNum", num1, "upClassNum", num2, "lowClassNum", num3, "infantWithMBNum", num4, _
                           "infantWithMNum", num5, "infantWithBNum", num6, "infantWithoutMBNum", num7, _
                           "minCharge", minCharge, "maxCharge", maxCharge, "roomNum", rooms, "squeezeCondition", squeeze)
    End Function

    '----------------------------------------
    '関数名：GetWebImage
    '機能　：URLの画像を取得
    '----------------------------------------
    Public Function GetWebImage(ByVal url As String) As Image
        ' The whole image is downloaded into memory before decoding. A failed download or data
        ' that is not an image throws to the caller.
        Dim objWC As New Net.WebClient
        ' The stream stays open, as Image.FromStream needs it for the image's lifetime.
        Return Image.FromStream(New IO.MemoryStream(objWC.DownloadData(url)))
    End Function

    ''' <summary>
    ''' Names and values alternate in nameValues. An empty value is left out of the query.
    ''' </summary>
    Private Function CallService(ByVal baseUrl As String, ByVal operation As String, ByVal ParamArray nameValues() As Object) As String
        Dim i As Integer
        Dim url As String

        ' Environ gives an empty string for an unset variable, which is why the test compares with
        ' "". When the variable is set it overrides whichever base address the caller chose.
        If Environ("RWS_BASE_URL") <> "" Then baseUrl = Environ("RWS_BASE_URL")

        ' DEV_ID, AFF_ID and operation are joined without encoding, so they must already be
        ' URL-safe. Only the values in nameValues are encoded below.
        url = baseUrl & "?developerId=" & DEV_ID & "&affiliateId=" & AFF_ID & "&operation=" & operation
        ' Walks the pairs two at a time, with index i as the name and i + 1 as its value.
        ' GenreSearch passes {"genreId", "101"}, which makes one pass with i = 0 and adds
        ' "&genreId=101". An odd count would make nameValues(i + 1) run past the end.
        For i = 0 To nameValues.Length - 1 Step 2
            ' In VB a Nothing string compares equal to "", so values that are Nothing are dropped
            ' just like empty ones.
            If CStr(nameValues(i + 1)) <> "" Then
                ' UrlEncode with UTF-8 turns Japanese text into percent-encoded UTF-8 bytes and
                ' spaces into "+". For example, "a b" is sent as "a+b".
                url = url & "&" & nameValues(i) & "=" & System.Web.HttpUtility.UrlEncode(CStr(nameValues(i + 1)), System.Text.Encoding.UTF8)
            End If
        Next

        Dim objWC As New Net.WebClient
        ' Sets UTF-8 instead of WebClient's default system encoding, so Japanese text in the XML
        ' reply decodes correctly.
        objWC.Encoding = System.Text.Encoding.UTF8
        ' A network or HTTP error throws a WebException. Nothing here catches it, so callers see
        ' the failure.
        Return objWC.DownloadString(url)
    End Function

    ''' <summary>
    ''' The sort code for a text of cboSort or cboSort_C. No selection sends none (standard).
    ''' </summary>
    Private Function SortCode(ByVal sortText As String) As String
        ' Matches the exact combo-box text. Item and catalog sort choices share this one table. A
        ' text that is not listed, including an empty one, falls to Case Else and gives "", and
        ' CallService then sends no sort.
        Select Case sortText
            Case "価格が安い順" : Return "+itemPrice"
            Case "価格が高い順" : Return "-itemPrice"
            Case "レビュー件数が少ない順" : Return "+reviewCount"
            Case "レビュー件数が多い順" : Return "-reviewCount"
            Case "商品更新日時が古い順" : Return "+updateTimestamp"
            Case "商品更新日時が新しい順" : Return "-updateTimestamp"
            Case "アフィリエイト料率が低い順" : Return "+affiliateRate"
            Case "アフィリエイト料率が高い順" : Return "-affiliateRate"
            Case "カタログ登録が古い順" : Return "+registerDate"
            Case "カタログ登録が新しい順" : Return "-registerDate"
            Case "発売日が古い順" : Return "+releaseDate"
            Case "発売日が新しい順" : Return "-releaseDate"
            Case "ランダム順" : Return "random"
            Case Else : Return ""
        End Select
    End Function

End Module
