''' <summary>
''' One test for each thing the program does, driven through frmMain against the stand-in server.
''' </summary>
Public Class FeatureTests

    <Fact>
    Public Sub StartShowsProgressThenTheFilledMainWindow()
        OnUi(Sub()
                 Dim progress As New List(Of String)
                 ' The test reads lblState on the My.Forms default instance of dlgInit, so
                 ' start-up progress is only seen if frmMain reports through that same instance.
                 Dim dialog As dlgInit = 楽楽楽天.My.MyProject.Forms.dlgInit
                 ' The handler is attached before Show because every asserted text must already be
                 ' recorded by the time Show returns. Each change is logged in order.
                 AddHandler dialog.lblState.TextChanged, Sub() progress.Add(dialog.lblState.Text)
                 Using form As New frmMain
                     form.Show()

                     ' The list must match exactly. An extra, missing or reordered status update
                     ' during start-up fails the test.
                     Assert.Equal({"ジャンル取得中：パソコン・周辺機器", "ジャンル取得中：本・雑誌・コミック", "ジャンル取得完了",
                                   "エリア取得中：北海道", "エリア取得中：沖縄", "起動処理完了"}, progress)
                     Assert.False(dialog.Visible)
                     For Each tree As TreeView In {form.treeGenre, form.treeGenre_C}
                         Assert.Equal("すべてのジャンル", tree.Nodes(0).Text)
                         Assert.Equal({"パソコン・周辺機器", "本・雑誌・コミック"}, tree.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                         Assert.Equal({"ノートパソコン", "周辺機器"}, tree.Nodes(0).Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                         ' Third-level genre nodes start empty.
                         ' SelectingAGenreLoadsAndExpandsItsSubGenres checks that they fill in
                         ' only when selected.
                         Assert.Empty(tree.Nodes(0).Nodes(0).Nodes(0).Nodes)
                     Next
                     Assert.Equal("日本", form.treeArea.Nodes(0).Text)
                     ' Find with True searches every level by node Name, so "sapporo" is a node
                     ' key rather than a visible text. The first match is used.
                     Assert.Equal({"札幌駅・大通", "すすきの"}, form.treeArea.Nodes.Find("sapporo", True)(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                     Assert.Equal({"をすべてを含む", "1", "0", "制限なし", "制限なし", "1"},
                                  {form.cboAndOr.Text, form.cboNum1.Text, form.cboNum7.Text, form.cboPriceMin.Text, form.cboPriceMax.Text, form.cboRooms.Text})
                     ' Check-in defaults to tomorrow and check-out to the day after.
                     Assert.Equal(Today.AddDays(1), form.dpIn.Value.Date)
                     Assert.Equal(Today.AddDays(2), form.dpOut.Value.Date)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub ItemSearchFillsTheGridPageByPageAndKeepsTheKeyword()
        WithMainForm(Sub(form)
                         form.txtKey.Text = "ノート"
                         form.cmdSearch.PerformClick()

                         ' The stub answers 30 hits per page, so 35 hits make (35 + 29) \ 30 = 2
                         ' pages. The program must fetch page 1 (rows 1 to 30) and page 2 (rows 31
                         ' to 35) to reach 35 rows.
                         Assert.Equal(35, form.dgItems.Rows.Count)
                         Assert.Equal("35件取得完了", form.pStatus.Text)
                         ' The progress bar value must equal the number of rows fetched.
                         Assert.Equal(35, form.pBar.Value)
                         Assert.IsAssignableFrom(Of Drawing.Image)(form.dgItems.Rows(0).Cells(GR.ImageS).Value)
                         Assert.Equal("モバイルノート LB-100 No.1", form.dgItems.Rows(0).Cells(GR.ItemName).Value)
                         Assert.Equal("スタンダードノート LB-300 No.35", form.dgItems.Rows(34).Cells(GR.ItemName).Value)

                         PressEnter(form.txtKey)
                         ' Still 35 after the Enter, so a repeated search does not pile a second
                         ' set of rows onto the first.
                         Assert.Equal(35, form.dgItems.Rows.Count)
                         ' After the click and the Enter with the same keyword, the history list
                         ' holds it exactly once.
                         Assert.Equal({"ノート"}, form.txtKey.Items.Cast(Of Object))

                         ' 30 rows is the end of the stub's first page, so breaking the service
                         ' there makes the request for page 2 fail. The status must then report
                         ' the 30 rows already kept.
                         AddHandler form.dgItems.RowsAdded, Sub() If form.dgItems.Rows.Count = 30 Then BreakService()
                         Assert.StartsWith("エラー|", MessageShownBy(Sub() form.cmdSearch.PerformClick()))
                         Assert.Equal("30件で中止しました", form.pStatus.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub ItemFiltersHideRowsAndShowThemAgain()
        WithMainForm(Sub(form)
                         form.txtKey.Text = "ノート"
                         form.cmdSearch.PerformClick()

                         ' Each pair is a checkbox and the number of rows it should leave visible.
                         ' Each filter is ticked alone and then cleared, and all 35 must come
                         ' back, so filtering hides rows rather than removing them.
                         For Each box In {(form.chkTax, 23), (form.chkSend, 26), (form.chkCard, 28), (form.chkSale, 30)}
                             box.Item1.Checked = True
                             Assert.Equal(box.Item2, Shown(form.dgItems, GR.ItemName).Length)
                             box.Item1.Checked = False
                             Assert.Equal(35, Shown(form.dgItems, GR.ItemName).Length)
                         Next
                     End Sub)
    End Sub

    <Fact>
    Public Sub ItemRowClickShowsTheDetailAndEnablesTheSiteButton()
        WithMainForm(Sub(form)
                         Dim page As List(Of String) = RecordBrowser(form.wbDetail)
                         form.txtKey.Text = "ノート"
                         form.cmdSearch.PerformClick()
                         ' Row 4 is clicked first so the detail must follow the latest click. Row
                         ' 1 is the second item, No.2.
                         ClickRow(form.dgItems, 4)
                         ClickRow(form.dgItems, 1)

                         ' The stub builds itemUrl from itemCode by turning ":" into "/", so the
                         ' second item's code yields this pcshop/10002 address.
                         Assert.Equal("http://item.rakuten.co.jp/pcshop/10002/", form.lblURL.Text)
                         Assert.True(form.cmdGoSite.Enabled)
                         Assert.StartsWith("set_OuterHTML ", page.Last())
                         ' The title is HTML-encoded in the recorded page, hence the HtmlDecode;
                         ' the price text is checked without decoding.
                         Assert.Contains("<title>モバイルノート LB-200 No.2</title>", Net.WebUtility.HtmlDecode(page.Last()))
                         Assert.Contains("<strong>67700 円</strong>", page.Last())
                     End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAGenreLoadsAndExpandsItsSubGenres()
        WithMainForm(Sub(form)
                         ' Genre nodes are keyed by genreId, so "110" finds the notebook genre in
                         ' the item-tab tree.
                         Dim notebooks As TreeNode = form.treeGenre.Nodes.Find("110", True)(0)
                         form.treeGenre.SelectedNode = notebooks
                         Assert.Equal({"モバイルノート", "スタンダードノート"}, notebooks.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                         Assert.True(notebooks.IsExpanded)

                         ' The catalog tab's own genre tree must load children the same way,
                         ' independently of the item tab's tree.
                         Dim novels As TreeNode = form.treeGenre_C.Nodes.Find("210", True)(0)
                         form.treeGenre_C.SelectedNode = novels
                         Assert.Equal({"ミステリー"}, novels.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                         Assert.True(novels.IsExpanded)
                     End Sub)
    End Sub

    <Fact>
    Public Sub CatalogSearchFillsTheCatalogGrid()
        WithMainForm(Sub(form)
                         SearchCatalogs(form, "ノート")

                         Assert.Equal("3件取得完了", form.pStatus_C.Text)
                         Dim row As DataGridViewRow = form.dgItems_C.Rows(0)
                         ' Cells are read through CStr, so numeric columns such as price and
                         ' review count compare as text.
                         Assert.Equal({"モバイルノート LB-100", "LB-100", "89800", "楽楽電機", "2026-09-01", "12"},
                                      {GRC.catalogName, GRC.modelNo, GRC.catalogPrice, GRC.makerName, GRC.onSaleDate, GRC.reviewCount}.Select(Function(c) CStr(row.Cells(c).Value)))

                         BreakService()
                         Assert.StartsWith("エラー|", MessageShownBy(Sub() SearchCatalogs(form, "ノート")))
                         ' The service is broken before the search starts, so no row arrives and
                         ' the count is 0.
                         Assert.Equal("0件で中止しました", form.pStatus_C.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub CatalogRowClickShowsItsDetail()
        WithMainForm(Sub(form)
                         SearchCatalogs(form, "ノート")
                         ClickRow(form.dgItems_C, 2)
                         ClickRow(form.dgItems_C, 0)
                         ' The Ctrl+click on the already selected row clears the selection. The
                         ' detail labels checked below must still show row 0.
                         CtrlClickRow(form.dgItems_C, 0)
                         Assert.Empty(form.dgItems_C.SelectedRows)

                         Assert.Equal("モバイルノート LB-100 【LB-100】", form.lblCatalogName.Text)
                         Assert.Equal("89800円", form.lblPrice.Text)
                         Assert.NotNull(form.picItem.Image)
                         ' The explanation is maker and release date separated by full-width
                         ' spaces, a blank line, then the caption with a trailing line break.
                         Assert.Equal("メーカー：楽楽電機　　発売日：2026-09-01" & vbCrLf & vbCrLf & "13.3型の軽量モバイルノート" & vbCrLf, form.lblExplain.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub SearchThisRunsAnItemSearchOnTheModelNumber()
        WithMainForm(Sub(form)
                         ' The minimum price is set before the catalog search and still applies to
                         ' the item search the button starts. The 15 expected hits depend on it.
                         form.txtMinPrice.Text = "90000"
                         SearchCatalogs(form, "ノート")
                         ClickRow(form.dgItems_C, 0)
                         form.cmdSearchThis.PerformClick()

                         Assert.Same(form.tabItem, form.TabRoot.SelectedTab)
                         Assert.Equal("LB-100", form.txtKey.Text)
                         Assert.Equal("15件取得完了", form.pStatus.Text)
                         ' Every visible item name must contain the model number that was used as
                         ' the keyword.
                         Assert.All(Shown(form.dgItems, GR.ItemName), Sub(name) Assert.Contains("LB-100", name))
                     End Sub)
    End Sub

    <Fact>
    Public Sub CancelStopsEachSearchAndKeepsTheRowsSoFar()
        WithMainForm(Sub(form)
                         ' Cancel is pressed when the fifth row arrives. The status must count
                         ' exactly the rows kept up to that point.
                         AddHandler form.dgItems.RowsAdded, Sub() If form.dgItems.Rows.Count = 5 Then form.cmdCancel.PerformButtonClick()
                         form.txtKey.Text = "ノート"
                         form.cmdSearch.PerformClick()
                         Assert.Equal("5件で中止しました", form.pStatus.Text)

                         ' No count check here, so the catalog search is cancelled at its very
                         ' first row, giving 1件.
                         AddHandler form.dgItems_C.RowsAdded, Sub() form.cmdCancel_C.PerformButtonClick()
                         SearchCatalogs(form, "ノート")
                         Assert.Equal("1件で中止しました", form.pStatus_C.Text)

                         AddHandler form.dgItems_T.RowsAdded, Sub() If form.dgItems_T.Rows.Count = 2 Then form.cmdCancel_T.PerformButtonClick()
                         SearchHotels(form, "hakodate")
                         Assert.Equal("2件で中止しました", form.pStatus_T.Text)
                         ' The cancelled hotel search keeps the two rows it already added rather
                         ' than clearing the grid.
                         Assert.Equal(2, form.dgItems_T.Rows.Count)
                     End Sub)
    End Sub

    <Fact>
    Public Sub HotelSearchListsEachPlanWithItsStayTotal()
        WithMainForm(Sub(form)
                         form.dpIn.Value = Today.AddDays(1)
                         ' Check-in and check-out are two days apart, so the stub gives each room
                         ' two dailyCharge entries. TotalPrice is expected for the whole stay.
                         form.dpOut.Value = Today.AddDays(3)
                         SearchHotels(form, "hakodate")

                         Assert.Equal("4件取得完了", form.pStatus_T.Text)
                         ' One row per plan. Plans 31 and 32 belong to the pension and 41 and 42
                         ' to the ryokan, as the hotel names below show.
                         Assert.Equal({"31", "32", "41", "42"}, Shown(form.dgItems_T, GRT.planId))
                         Assert.Equal({"12000", "14000", "30000", "26000"}, Shown(form.dgItems_T, GRT.TotalPrice))
                         Assert.Equal({"ペンション函館", "ペンション函館", "湯の川温泉旅館", "湯の川温泉旅館"}, Shown(form.dgItems_T, GRT.hotelName))

                         BreakService()
                         Assert.StartsWith("エラー|", MessageShownBy(Sub() SearchHotels(form, "hakodate")))
                         Assert.Equal("0件で中止しました", form.pStatus_T.Text)
                         ' After the failed search the search panel must be usable again.
                         Assert.True(form.P_TravelSearch.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Public Sub HotelFiltersShowTheLodgingKindsAndMealsTicked()
        WithMainForm(Sub(form)
                         SearchHotels(form, "hakodate")

                         ' Unticking pension leaves the ryokan's plans 41 and 42. Adding breakfast
                         ' keeps only 41. Ticking pension again brings back 32, which also has
                         ' breakfast. Dinner leaves 41, and unticking ryokan then hides
                         ' everything, so all ticks combine.
                         form.chkPension.Checked = False
                         Assert.Equal({"41", "42"}, Shown(form.dgItems_T, GRT.planId))
                         form.chkBFF.Checked = True
                         Assert.Equal({"41"}, Shown(form.dgItems_T, GRT.planId))
                         form.chkPension.Checked = True
                         Assert.Equal({"32", "41"}, Shown(form.dgItems_T, GRT.planId))
                         form.chkDRF.Checked = True
                         Assert.Equal({"41"}, Shown(form.dgItems_T, GRT.planId))
                         form.chkRyokan.Checked = False
                         Assert.Empty(Shown(form.dgItems_T, GRT.planId))
                     End Sub)
    End Sub

    <Fact>
    Public Sub HotelRowClickShowsThePlanPageAndMapAndKeepsItsAddresses()
        WithMainForm(Sub(form)
                         Dim page As List(Of String) = RecordBrowser(form.wbHotel)
                         Dim map As List(Of String) = RecordBrowser(form.wbGoogle)
                         SearchHotels(form, "hakodate")
                         ClickRow(form.dgItems_T, 1)
                         ' Row 2 is plan 41 of hotel 1004. The stub builds hotelAffiliateUrl from
                         ' hotelNo as HOTEL/1004/1004.html, and reserveAffiliateUrl from hotelNo
                         ' 1004 and planId 41.
                         ClickRow(form.dgItems_T, 2)

                         Assert.Contains("湯の川温泉旅館", page.Last())
                         Assert.Contains("朝食：有り", page.Last())
                         ' The detail page wraps the hotel address in the affiliate link prefix,
                         ' which here carries the YOUR_AFFILIATE_ID placeholder.
                         Assert.Contains("http://hb.afl.rakuten.co.jp/hgc/YOUR_AFFILIATE_ID/?pc=http://travel.rakuten.co.jp/HOTEL/1004/1004.html", page.Last())
                         ' The map is opened at GOOGLEMAP_URL followed by the URL-encoded hotel
                         ' address.
                         Assert.Equal("Go " & GOOGLEMAP_URL & Web.HttpUtility.UrlEncode("北海道函館市湯川町"), map.Last())
                         Assert.Equal("http://hotel.travel.rakuten.co.jp/hotelinfo/plan/1004?f_camp_id=41", form.dgItems_T.SelectedCells(GRT.reserveAffiliateUrl).Value)

                         Dim calls As Integer = page.Count + map.Count
                         CtrlClickRow(form.dgItems_T, 2)
                         Assert.Empty(form.dgItems_T.SelectedRows)
                         ' Clearing the selection with Ctrl+click must not trigger any further
                         ' call on either browser.
                         Assert.Equal(calls, page.Count + map.Count)
                     End Sub)
    End Sub

    <Fact>
    Public Sub TravelPaneMovesAndCheckOutFollowsCheckIn()
        WithMainForm(Sub(form)
                         form.TabRoot.SelectedTab = form.tabTravel
                         ' CInt rounds half the height, with a .5 going to the even integer, and
                         ' the splitter starts there.
                         Dim half As Integer = CInt(form.spTravelBase.Height / 2)
                         Assert.Equal(half, form.spTravelBase.SplitterDistance)
                         form.cmdUpHide.PerformClick()
                         Assert.Equal(form.spTravelBase.Panel1MinSize, form.spTravelBase.SplitterDistance)
                         form.cmdDwHide.PerformClick()
                         ' Hiding the lower pane puts the splitter as low as Panel2MinSize and the
                         ' splitter's own width allow.
                         Assert.Equal(form.spTravelBase.Height - form.spTravelBase.Panel2MinSize - form.spTravelBase.SplitterWidth, form.spTravelBase.SplitterDistance)
                         form.cmdCenter.PerformClick()
                         Assert.Equal(half, form.spTravelBase.SplitterDistance)

                         form.dpIn.Value = Today.AddDays(10)
                         ' Moving check-in moves check-out to one day after it.
                         Assert.Equal(Today.AddDays(11), form.dpOut.Value.Date)

                         ' The window must be in Normal state for the new Size to take effect. The
                         ' genre box is then expected to be 210 pixels shorter than P_Search.
                         form.WindowState = FormWindowState.Normal
                         form.Size = New Drawing.Size(900, 700)
                         Assert.Equal(form.P_Search.Height - 210, form.GBox_G.Height)
                     End Sub)
    End Sub

    <Fact>
    Public Sub HelpOpensTheHelpPage()
        WithMainForm(Sub(form)
                         Dim page As List(Of String) = RecordBrowser(form.wbDetail)
                         form.cmdHelp.PerformClick()
                         ' Help loads a fixed address into the detail browser rather than opening
                         ' a separate window.
                         Assert.Equal("Go http://help.example/rakuraku/help.html", page.Last())
                     End Sub)
    End Sub

End Class
