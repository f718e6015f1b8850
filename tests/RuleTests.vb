''' <summary>
''' The rules, branches and error paths that the features rest on.
''' </summary>
Public Class RuleTests

    ''' <summary>
    ''' Expects the search to finish with no message box, exactly 30 grid rows, and a status text
    ''' that counts the same 30.
    ''' </summary>
    <Fact>
    Public Sub ItemSearchStopsAtTheLastPageWhenTheHitsFillIt()
        WithMainForm(Sub(form)
                         form.txtKey.Text = "モバイル"
                         Assert.Null(MessageShownBy(Sub() form.cmdSearch.PerformClick()))
                         Assert.Equal(30, form.dgItems.Rows.Count)
                         Assert.Equal("30件取得完了", form.pStatus.Text)
                     End Sub)
    End Sub

    ''' <summary>
    ''' Each step hands its action to MessageShownBy, which returns the box's caption and text
    ''' joined by a bar, so one assertion checks both.
    ''' </summary>
    <Fact>
    Public Sub StatusAnswersShowTheirMessageInEachSearch()
        WithMainForm(Sub(form)
                         form.txtKey.Text = "存在しない商品"
                         Assert.Equal("NotFound|商品がみつかりませんでした。検索条件を変更して再度検索してください。", MessageShownBy(Sub() form.cmdSearch.PerformClick()))
                         ' An empty keyword with no genre chosen must be refused, on the item tab
                         ' and on the catalog tab alike.
                         form.txtKey.Text = ""
                         Assert.Equal("wrong_parameter|keyword or genreId must be given", MessageShownBy(Sub() form.cmdSearch.PerformClick()))

                         Assert.Equal("wrong_parameter|keyword or genreId must be given", MessageShownBy(Sub() SearchCatalogs(form, "")))

                         ' The box stays ticked for the date case below, which must still give the
                         ' date error rather than the not-found answer.
                         form.chkKinen.Checked = True
                         Assert.Equal("NotFound|該当の宿泊施設がありませんでした。検索条件を変更して再度検索してください。", MessageShownBy(Sub() SearchHotels(form, "hakodate")))
                         ' Check-in three days ahead and check-out two days ahead puts check-out
                         ' one day before check-in.
                         form.dpIn.Value = Today.AddDays(3)
                         form.dpOut.Value = Today.AddDays(2)
                         Assert.Equal("wrong_parameter|checkoutDate must be after checkinDate", MessageShownBy(Sub() SearchHotels(form, "hakodate")))
                     End Sub)
    End Sub

    <Fact>
    Public Sub ItemSearchTakesTheSelectedGenre()
        WithMainForm(Sub(form)
                         ' Find searches the whole tree for a node keyed 200, and the (0) throws
                         ' if there is none; the keyword is left empty, so the genre alone must
                         ' let the search run.
                         form.treeGenre.SelectedNode = form.treeGenre.Nodes.Find("200", True)(0)
                         form.cmdSearch.PerformClick()
                         Assert.Equal({"ミステリー小説 湖畔の殺人", "ミステリー小説 消えた列車"}, Shown(form.dgItems, GR.ItemName))
                     End Sub)
    End Sub

    <Fact>
    Public Sub AnyWordOptionFindsItemsWithEitherWord()
        WithMainForm(Sub(form)
                         form.txtKey.Text = "LB-100 LB-300"
                         ' Index 1 is the second entry of the box; with the two model words, 20
                         ' hits are expected.
                         form.cboAndOr.SelectedIndex = 1
                         form.cmdSearch.PerformClick()
                         Assert.Equal("20件取得完了", form.pStatus.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub SortTextOrdersTheItems()
        WithMainForm(Sub(form)
                         form.txtKey.Text = "ノート"
                         form.cboSort.Text = "価格が安い順"
                         form.cmdSearch.PerformClick()
                         ' Prices are read in display order, and comparing them with their own
                         ' sorted copy passes only if they already rise from low to high, with
                         ' ties allowed.
                         Dim prices As Integer() = form.dgItems.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells(GR.ItemPrice).Value)).ToArray()
                         Assert.Equal(35, prices.Length)
                         Assert.Equal(prices.OrderBy(Function(p) p), prices)
                     End Sub)
    End Sub

    <Fact>
    Public Sub FullWidthKeywordSpaceAndPriceDigitsAreNarrowed()
        WithMainForm(Sub(form)
                         ' The keyword holds a full-width space and the minimum price holds
                         ' full-width digits; the search must write the narrowed forms back into
                         ' both boxes.
                         form.txtKey.Text = "ノート　LB-100"
                         form.txtMinPrice.Text = "８００００"
                         form.cmdSearch.PerformClick()
                         Assert.Equal("ノート LB-100", form.txtKey.Text)
                         Assert.Equal("80000", form.txtMinPrice.Text)
                         Assert.All(Shown(form.dgItems, GR.ItemPrice), Sub(price) Assert.True(CInt(price) >= 80000))
                         Assert.Equal("8件取得完了", form.pStatus.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub OpenPriceCatalogShowsNoPriceAndTheOpenPriceLabel()
        WithMainForm(Sub(form)
                         SearchCatalogs(form, "LB-200")
                         ' The price cell is left Nothing rather than zero, and clicking the row
                         ' sets the price label instead.
                         Assert.Null(form.dgItems_C.Rows(0).Cells(GRC.catalogPrice).Value)
                         ClickRow(form.dgItems_C, 0)
                         Assert.Equal("オープン価格", form.lblPrice.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub HotelSearchNeedsALeafArea()
        WithMainForm(Sub(form)
                         form.TabRoot.SelectedTab = form.tabTravel
                         ' Searching with no area picked and searching with the sapporo node
                         ' picked are both refused with the same input error, and no hotel rows
                         ' appear.
                         Assert.Equal("入力エラー|エリアの選択が不正です。", MessageShownBy(Sub() form.cmdHotelSearch.PerformClick()))
                         Assert.Equal("入力エラー|エリアの選択が不正です。", MessageShownBy(Sub() SearchHotels(form, "sapporo")))
                         Assert.Empty(form.dgItems_T.Rows)
                     End Sub)
    End Sub

    <Fact>
    Public Sub DetailClassAreaFindsOnlyItsHotels()
        WithMainForm(Sub(form)
                         SearchHotels(form, "A")
                         Assert.Equal({"11", "12"}, Shown(form.dgItems_T, GRT.planId))
                     End Sub)
    End Sub

    <Fact>
    Public Sub AmenityBoxesAndChargesNarrowTheHotelSearch()
        WithMainForm(Sub(form)
                         form.chkOnsen.Checked = True
                         SearchHotels(form, "hakodate")
                         ' Onsen alone gives plans 41 and 42, and adding breakfast leaves only 41,
                         ' so ticked boxes narrow the search together.
                         Assert.Equal({"41", "42"}, Shown(form.dgItems_T, GRT.planId))
                         form.chkBF.Checked = True
                         SearchHotels(form, "hakodate")
                         Assert.Equal({"41"}, Shown(form.dgItems_T, GRT.planId))

                         ' Both boxes are cleared first so only the charge range applies; the
                         ' range texts carry a backslash and a thousands comma and must leave
                         ' plans 32 and 42.
                         form.chkOnsen.Checked = False
                         form.chkBF.Checked = False
                         form.cboPriceMin.Text = "\7,000"
                         form.cboPriceMax.Text = "\13,000"
                         SearchHotels(form, "hakodate")
                         Assert.Equal({"32", "42"}, Shown(form.dgItems_T, GRT.planId))
                     End Sub)
    End Sub

End Class
