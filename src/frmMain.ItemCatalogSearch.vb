Option Strict Off
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'カレント画像取得アイテム

    'カレントカタログ商品画像取得アイテム

    Private Sub GetAllItem(ByVal iPage As Integer)

        ' Each page's call has its own handler, so a failed request, unreadable XML, a missing
        ' element or a CInt on non-numeric text sends this call straight to ErrorHandle.
        On Error GoTo ErrorHandle

        Dim AndOr As String
        Dim Root As System.Xml.XmlNode
        Dim Status As String
        Dim Genre As String

        ' With no genre picked, "0" is sent, the same tag the all-genres root node carries.
        If treeGenre.SelectedNode Is Nothing Then
            Genre = "0"
        Else
            Genre = treeGenre.SelectedNode.Tag
        End If

        ' The first entry of cboAndOr sends "0" and any other entry sends "1".
        If cboAndOr.SelectedIndex = 0 Then
            AndOr = "0"
        Else
            AndOr = "1"
        End If

        ' The request carries the form's current fields and the page number, and the raw XML reply
        ' is parsed below; a blank txtCatalogCode is what cmdSearch_Click leaves.
        Dim strXML As String = ItemSearch(1, txtKey.Text, iPage, txtMinPrice.Text, txtMaxPrice.Text, cboSort.Text, Genre, txtNG.Text, AndOr, txtCatalogCode.Text)

        Dim xmlDoc As System.Xml.XmlDocument = New System.Xml.XmlDocument

        xmlDoc.LoadXml(strXML)
        ' The descendant axis finds Status wherever it sits under the root; if it is missing, Root
        ' is Nothing and reading InnerText goes to ErrorHandle.
        Root = xmlDoc.DocumentElement.SelectSingleNode("descendant::Status")
        Status = Root.InnerText

        Dim iCnt As Integer
        Dim iFirst As Integer
        Dim iLast As Integer
        Dim Url As String
        Dim Sale As String
        Dim Tax As String
        Dim Send As String
        Dim Card As String

        Select Case Status
            Case "NotFound"
                MsgBox("商品がみつかりませんでした。検索条件を変更して再度検索してください。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Status)
            Case "ServerError"
                MsgBox("楽天ウェブサービスでエラーが発生しました。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Status)
            Case "Maintenance"
                MsgBox("楽天ウェブサービスは、ただ今メンテナンス中です。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Status)
            Case "Success"
                ' The total hit count is read and the progress bar sized only on the first page;
                ' later pages reuse Item_Count.
                If iPage = 1 Then
                    Root = xmlDoc.DocumentElement.SelectSingleNode("descendant::count")
                    Item_Count = CInt(Root.InnerText)

                    ' Display is capped at 3000 because at most 100 pages of 30 are fetched, e.g.
                    ' 4500 hits gives 150 >= 100 and a maximum of 3000, while 250 hits gives a
                    ' maximum of 250.
                    If Item_Count / 30 >= 100 Then
                        pStatus.Text = "0 / 3000"
                        pBar.Maximum = 3000
                        pBar.Minimum = 0
                    Else
                        pStatus.Text = "0 / " & Item_Count
                        pBar.Maximum = Item_Count
                        pBar.Minimum = 0
                    End If
                End If

                ' first and last are the positions of this page's first and last item in the whole
                ' result, so last - first + 1 items are on the page.
                Root = xmlDoc.DocumentElement.SelectSingleNode("descendant::first")
                iFirst = CInt(Root.InnerText)

                Root = xmlDoc.DocumentElement.SelectSingleNode("descendant::last")
                iLast = CInt(Root.InnerText)

                Root = xmlDoc.DocumentElement.SelectSingleNode("descendant::Items")

                ' For example, first = 31 and last = 60 runs iCnt 0 to 29, one row per Items
                ' child, taken in document order.
                For iCnt = 0 To iLast - iFirst

                    ' Every field is read by the index of the child element inside the item, so
                    ' the reply's element order must match those index values.
                    Url = Root.ChildNodes(iCnt).ChildNodes(nX.smallImageUrl).InnerText

                    ' A "0" availability is marked "×"; JudgeDisplay and the detail page read this
                    ' exact marker, so the strings here and there must change together.
                    If Root.ChildNodes(iCnt).ChildNodes(nX.availability).InnerText = "0" Then
                        Sale = "×"
                    Else
                        Sale = ""
                    End If

                    ' A taxFlag of "0" gives "込", which chkTax filtering in JudgeDisplay compares
                    ' against.
                    If Root.ChildNodes(iCnt).ChildNodes(nX.taxFlag).InnerText = "0" Then
                        Tax = "込"
                    Else
                        Tax = ""
                    End If

                    If Root.ChildNodes(iCnt).ChildNodes(nX.postageFlag).InnerText = "0" Then
                        Send = "込"
                    Else
                        Send = ""
                    End If

                    ' The card flag runs the other way: "0" leaves the cell empty and any other
                    ' value gives "●", the marker chkCard filtering tests.
                    If Root.ChildNodes(iCnt).ChildNodes(nX.creditCardFlag).InnerText = "0" Then
                        Card = ""
                    Else
                        Card = "●"
                    End If

                    ' Rows.Add appends one row, and Rows.Count - 1 then addresses that new row for
                    ' every cell below.
                    dgItems.Rows.Add()

                    ' An item with no small image URL gets the first picture of ImageList_Other;
                    ' otherwise GetWebImage is called with the URL.
                    If Url = "" Then
                        dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.ImageS).Value = ImageList_Other.Images(0)
                    Else
                        dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.ImageS).Value = GetWebImage(Url)
                    End If
                    dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.ItemName).Value = Root.ChildNodes(iCnt).ChildNodes(nX.itemName).InnerText
                    ' Price and review count are stored as numbers, not text.
                    dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.ItemPrice).Value = CInt(Root.ChildNodes(iCnt).ChildNodes(nX.itemPrice).InnerText)
                    dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.Review).Value = CInt(Root.ChildNodes(iCnt).ChildNodes(nX.reviewCount).InnerText)
                    dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.SaleOK).Value = Sale
                    dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.Tax).Value = Tax
                    dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.SendFee).Value = Send
                    dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.CardOK).Value = Card
                    dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.ItemCode).Value = Root.ChildNodes(iCnt).ChildNodes(nX.itemCode).InnerText
                    dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.ImageB).Value = Root.ChildNodes(iCnt).ChildNodes(nX.mediumImageUrl).InnerText
                    dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.Explain).Value = Root.ChildNodes(iCnt).ChildNodes(nX.itemCaption).InnerText
                    dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.ItemURL).Value = Root.ChildNodes(iCnt).ChildNodes(nX.affiliateUrl).InnerText
                    dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.Aff).Value = Root.ChildNodes(iCnt).ChildNodes(nX.affiliateRate).InnerText
                    dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.SaleStart).Value = Root.ChildNodes(iCnt).ChildNodes(nX.startTime).InnerText
                    dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.SaleEnd).Value = Root.ChildNodes(iCnt).ChildNodes(nX.endTime).InnerText
                    dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.ShopName).Value = Root.ChildNodes(iCnt).ChildNodes(nX.shopName).InnerText
                    dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.ShopURL).Value = Root.ChildNodes(iCnt).ChildNodes(nX.shopUrl).InnerText
                    dgItems.Rows.Item(dgItems.Rows.Count - 1).Cells(GR.GenreID).Value = Root.ChildNodes(iCnt).ChildNodes(nX.genreId).InnerText

                    ' Item rows are 70 high, against 20 for the catalog grid, leaving room for the
                    ' picture cell.
                    dgItems.Rows(dgItems.Rows.Count - 1).Height = 70

                    ' The current filter check boxes are applied to each row as it is added, so
                    ' hidden rows still count toward the totals.
                    If JudgeDisplay(dgItems.Rows.Count - 1) = True Then
                        dgItems.Rows(dgItems.Rows.Count - 1).Visible = True
                    Else
                        dgItems.Rows(dgItems.Rows.Count - 1).Visible = False
                    End If

                    ' iNow counts rows over all pages of this search; ItemSearchStart resets it to
                    ' 0.
                    iNow = iNow + 1

                    ' Over the cap the label shows progress out of 3000 followed by the true hit
                    ' count.
                    If Item_Count / 30 >= 100 Then
                        pStatus.Text = iNow & " /3000 【" & Item_Count & "件ヒット】"
                    Else
                        pStatus.Text = iNow & " / " & Item_Count
                    End If

                    pBar.Value = iNow
                    ' DoEvents lets queued window messages run, so the grid and bar repaint and
                    ' input can be handled before Cancel_Flag is checked.
                    System.Windows.Forms.Application.DoEvents()

                    ' A cancel stops after the current row; the rows already added stay in the
                    ' grid.
                    If Cancel_Flag Then GoTo Out
                Next

                ' The next page is fetched by calling this method again, so the call depth grows
                ' by one per page, up to 100 when over the cap.
                If Item_Count / 30 >= 100 Then
                    If iPage < 100 Then
                        System.Windows.Forms.Application.DoEvents()
                        GetAllItem(iPage + 1)
                        If Cancel_Flag Then GoTo Out
                    End If
                Else
                    ' The division is not rounded, e.g. 95 hits gives 95 / 30 = 3.17 so page 4 is
                    ' fetched after page 3, while 90 hits gives 3 and stops after page 3.
                    If iPage < Item_Count / 30 Then
                        System.Windows.Forms.Application.DoEvents()
                        GetAllItem(iPage + 1)
                        ' After a deeper page returns, a cancel or error raised there is seen
                        ' here, so each outer page also ends at Out.
                        If Cancel_Flag Then GoTo Out
                    End If
                End If

                ' Every page level writes this as it unwinds, so the outermost call sets the final
                ' text last.
                pStatus.Text = dgItems.Rows.Count & "件取得完了"

                Exit Sub

' Out sits inside the Success branch, so reaching it ends the Select and leaves by the Exit Sub
' after End Select.
Out:
                pStatus.Text = dgItems.Rows.Count & "件で中止しました"

            ' Any other status shows the service's StatusMsg text, titled with the status.
            Case Else

                Root = xmlDoc.DocumentElement.SelectSingleNode("descendant::StatusMsg")
                MsgBox(Root.InnerText, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Status)
        End Select
        Exit Sub

ErrorHandle:
        ' A failed answer or picture stops the search as a cancel does, so the pages before this
        ' one stop too, and its reason is shown.
        Cancel_Flag = True
        pStatus.Text = dgItems.Rows.Count & "件で中止しました"
        MsgBox(Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "エラー")
    End Sub

    ''' <summary>
    ''' Reapplies the filters to every row already in the grid, with the same test used while rows
    ''' are added.
    ''' </summary>
    Private Sub JudgeDisplayAll()
        Dim i As Integer

        For i = 0 To dgItems.Rows.Count - 1
            If JudgeDisplay(i) = True Then
                dgItems.Rows.Item(i).Visible = True
            Else
                dgItems.Rows.Item(i).Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' A row is shown only when every checked filter passes; an unchecked box passes every row,
    ''' e.g. chkTax and chkCard checked with Tax "込" and Card "" hides the row.
    ''' </summary>
    Private Function JudgeDisplay(ByVal Index As Integer)
        Dim flgShow(3) As Boolean

        If chkTax.Checked = True Then
            If dgItems.Rows(Index).Cells(GR.Tax).Value = "込" Then
                flgShow(0) = True
            Else
                flgShow(0) = False
            End If
        Else
            flgShow(0) = True
        End If

        If chkSend.Checked = True Then
            If dgItems.Rows(Index).Cells(GR.SendFee).Value = "込" Then
                flgShow(1) = True
            Else
                flgShow(1) = False
            End If
        Else
            flgShow(1) = True
        End If

        If chkCard.Checked = True Then
            If dgItems.Rows(Index).Cells(GR.CardOK).Value = "●" Then
                flgShow(2) = True
            Else
                flgShow(2) = False
            End If
        Else
            flgShow(2) = True
        End If

        If chkSale.Checked = True Then
            ' Only rows whose availability marker is empty pass the chkSale filter.
            If dgItems.Rows(Index).Cells(GR.SaleOK).Value = "" Then
                flgShow(3) = True
            Else
                flgShow(3) = False
            End If
        Else
            flgShow(3) = True
        End If

        If flgShow(0) And flgShow(1) And flgShow(2) And flgShow(3) Then
            JudgeDisplay = True
        Else
            JudgeDisplay = False
        End If
    End Function

    ''' <summary>
    ''' Fills the DetailHTML template from the selected row and shows it in wbDetail; nothing
    ''' happens with no row selected.
    ''' </summary>
    Private Sub dgItems_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgItems.CellMouseClick
        If dgItems.SelectedRows.Count = 0 Then Exit Sub

        Dim buf As String = DetailHTML

        ' Text from the reply goes through HtmlText so characters such as & and < display as text
        ' in the page.
        buf = Replace(buf, "$Title$", HtmlText(dgItems.SelectedRows(0).Cells(GR.ItemName).Value))
        buf = Replace(buf, "$Code$", HtmlText(dgItems.SelectedRows(0).Cells(GR.ItemCode).Value))

        ' The whole img tag in the template is replaced, so an item without a medium image leaves
        ' a space instead of an empty picture.
        If dgItems.SelectedRows(0).Cells(GR.ImageB).Value = "" Then
            buf = Replace(buf, "<img src=""$Image$"" />", " ")
        Else
            buf = Replace(buf, "<img src=""$Image$"" />", "<img src=""" & HtmlText(dgItems.SelectedRows(0).Cells(GR.ImageB).Value) & """ />")
        End If

        ' The price cell is put inside strong tags with the yen unit.
        buf = Replace(buf, "$Price$", "<strong>" & dgItems.SelectedRows(0).Cells(GR.ItemPrice).Value & " 円</strong>")
        buf = Replace(buf, "$Sale$", dgItems.SelectedRows(0).Cells(GR.SaleOK).Value)
        buf = Replace(buf, "$Tax$", dgItems.SelectedRows(0).Cells(GR.Tax).Value)
        buf = Replace(buf, "$Send$", dgItems.SelectedRows(0).Cells(GR.SendFee).Value)

        ' The "●" card marker becomes "OK" on the page; an empty cell leaves the placeholder
        ' blank.
        If dgItems.SelectedRows(0).Cells(GR.CardOK).Value = "" Then
            buf = Replace(buf, "$Card$", "")
        Else
            buf = Replace(buf, "$Card$", "OK")
        End If

        buf = Replace(buf, "$Explain$", HtmlText(dgItems.SelectedRows(0).Cells(GR.Explain).Value))
        ' "$URL$" is replaced before "$URL_Text$", and "$URL$" does not occur inside "$URL_Text$"
        ' or "$S_URL$", so each placeholder is filled only by its own value.
        buf = Replace(buf, "$URL$", HtmlText(dgItems.SelectedRows(0).Cells(GR.ItemURL).Value))
        buf = Replace(buf, "$URL_Text$", "商品購入サイトに行く")
        buf = Replace(buf, "$Aff$", HtmlText(dgItems.SelectedRows(0).Cells(GR.Aff).Value))

        ' lblURL keeps the item URL unencoded, and cmdGoSite_Click opens that text.
        lblURL.Text = dgItems.SelectedRows(0).Cells(GR.ItemURL).Value

        buf = Replace(buf, "$Start$", HtmlText(dgItems.SelectedRows(0).Cells(GR.SaleStart).Value))
        buf = Replace(buf, "$End$", HtmlText(dgItems.SelectedRows(0).Cells(GR.SaleEnd).Value))
        buf = Replace(buf, "$Shop$", HtmlText(dgItems.SelectedRows(0).Cells(GR.ShopName).Value))
        buf = Replace(buf, "$S_URL$", HtmlText(dgItems.SelectedRows(0).Cells(GR.ShopURL).Value))

        wbDetail.DocumentText = buf

        ' The go-to-site button is enabled only once a detail has been shown, so lblURL holds an
        ' item URL by then.
        cmdGoSite.Enabled = True
    End Sub

    ''' <summary>
    ''' Nothing becomes an empty string; any other value is converted with ToString and
    ''' HTML-encoded, e.g. "A&amp;B" becomes "A&amp;amp;B".
    ''' </summary>
    Private Function HtmlText(ByVal value As Object) As String
        If value Is Nothing Then Return ""
        Return System.Net.WebUtility.HtmlEncode(value.ToString())
    End Function

    Private Sub treeGenre_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles treeGenre.NodeMouseDoubleClick
        ' A node with no children is looked up on the web service the first time it is opened; a
        ' real leaf has none, so it is looked up again each time.
        If treeGenre.SelectedNode.Nodes.Count = 0 Then
            GetDirChildren(1, treeGenre.SelectedNode.Tag, treeGenre.SelectedNode)
            treeGenre.SelectedNode.Expand()
        End If
    End Sub

    Private Sub treeGenre_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeGenre.AfterSelect
        ' Selecting a node loads its children as double-clicking does; once loaded, Nodes.Count is
        ' above 0 and neither handler asks again.
        If treeGenre.SelectedNode.Nodes.Count = 0 Then
            GetDirChildren(1, treeGenre.SelectedNode.Tag, treeGenre.SelectedNode)
            treeGenre.SelectedNode.Expand()
        End If
    End Sub

    ''' <summary>
    ''' The catalog genre tree loads children on selection in the same way.
    ''' </summary>
    Private Sub treeGenre_C_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeGenre_C.AfterSelect
        If treeGenre_C.SelectedNode.Nodes.Count = 0 Then
            GetDirChildren(1, treeGenre_C.SelectedNode.Tag, treeGenre_C.SelectedNode)
            treeGenre_C.SelectedNode.Expand()
        End If
    End Sub

    Private Sub cmdGoSite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGoSite.Click
        ' Process.Start hands the URL text to the shell, which opens it with the default program.
        System.Diagnostics.Process.Start(lblURL.Text)
    End Sub

    Private Sub txtKey_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKey.KeyPress
        ' Enter, character 13, runs the same search as the search button.
        If e.KeyChar = Chr(13) Then
            cmdSearch_Click(sender, e)
        End If
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        wbDetail.Navigate("http://help.example/rakuraku/help.html")
    End Sub

    Private Sub cmdSearch_C_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch_C.Click
        Dim iCnt As Integer
        Dim flag As Boolean

        ' Full-width spaces become ASCII spaces before the text is sent and stored in the history.
        txtKey_C.Text = Replace(txtKey_C.Text, "　", " ")
        iNow_C = 0

        ' flag starts False, so the keyword is added to the history only when no existing entry
        ' matches it exactly.
        For iCnt = 0 To txtKey_C.Items.Count - 1
            If txtKey_C.Items(iCnt).ToString = txtKey_C.Text Then
                flag = True
                Exit For
            End If
        Next

        If flag = False Then
            txtKey_C.Items.Add(txtKey_C.Text)
        End If

        ' Clearing the cancel flag and the grid first means a new search starts from an empty grid
        ' and is not stopped by an earlier cancel.
        Cancel_Flag_C = False
        P_CatalogSearch.Enabled = False
        dgItems_C.Rows.Clear()
        cmdCancel_C.Visible = True

        ' The search panel stays disabled and Cancel stays visible until every page has been
        ' fetched or the search stops.
        GetAllItem_C(1)

        P_CatalogSearch.Enabled = True
        cmdCancel_C.Visible = False

    End Sub

    ''' <summary>
    ''' Fetches catalog results page by page into dgItems_C, using the same status handling,
    ''' progress cap and page recursion as GetAllItem.
    ''' </summary>
    Private Sub GetAllItem_C(ByVal iPage As Integer)

        On Error GoTo ErrorHandle

        Dim Root As System.Xml.XmlNode
        Dim Status As String
        Dim Genre As String

        If treeGenre_C.SelectedNode Is Nothing Then
            Genre = "0"
        Else
            Genre = treeGenre_C.SelectedNode.Tag
        End If

        ' The catalog request sends the keyword, page, sort, release choice and the genre tag of
        ' treeGenre_C.
        Dim strXML As String = CatalogSearch(1, txtKey_C.Text, iPage, cboSort_C.Text, cboRelease_C.Text, Genre)

        Dim xmlDoc As System.Xml.XmlDocument = New System.Xml.XmlDocument

        xmlDoc.LoadXml(strXML)
        Root = xmlDoc.DocumentElement.SelectSingleNode("descendant::Status")
        Status = Root.InnerText

        Dim iCnt As Integer
        Dim iFirst As Integer
        Dim iLast As Integer
        Dim Price As String

        Select Case Status
            Case "NotFound"
                MsgBox("商品がみつかりませんでした。検索条件を変更して再度検索してください。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Status)
            Case "ServerError"
                MsgBox("楽天ウェブサービスでエラーが発生しました。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Status)
            Case "Maintenance"
                MsgBox("楽天ウェブサービスは、ただ今メンテナンス中です。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Status)
            Case "Success"
                ' The catalog hit count and bar size are likewise set only on the first page.
                If iPage = 1 Then
                    Root = xmlDoc.DocumentElement.SelectSingleNode("descendant::count")
                    Item_Count_C = CInt(Root.InnerText)

                    If Item_Count_C / 30 >= 100 Then
                        pStatus_C.Text = "0 / 3000"
                        pBar_C.Maximum = 3000
                        pBar_C.Minimum = 0
                    Else
                        pStatus_C.Text = "0 / " & Item_Count_C
                        pBar_C.Maximum = Item_Count_C
                        pBar_C.Minimum = 0
                    End If
                End If

                Root = xmlDoc.DocumentElement.SelectSingleNode("descendant::first")
                iFirst = CInt(Root.InnerText)

                Root = xmlDoc.DocumentElement.SelectSingleNode("descendant::last")
                iLast = CInt(Root.InnerText)

                ' Catalog entries are the children of Catalogs, read by element index as item
                ' fields are.
                Root = xmlDoc.DocumentElement.SelectSingleNode("descendant::Catalogs")


                For iCnt = 0 To iLast - iFirst

                    ' A price of -1 is shown as open price; that text is not numeric, so the price
                    ' cell is left empty below.
                    If CDbl(Root.ChildNodes(iCnt).ChildNodes(nXC.catalogPrice).InnerText) = -1 Then
                        Price = "オープン価格"
                    Else
                        Price = Root.ChildNodes(iCnt).ChildNodes(nXC.catalogPrice).InnerText
                    End If

                    dgItems_C.Rows.Add()
                    dgItems_C.Rows.Item(dgItems_C.Rows.Count - 1).Cells(GRC.catalogName).Value = Root.ChildNodes(iCnt).ChildNodes(nXC.catalogName).InnerText
                    dgItems_C.Rows.Item(dgItems_C.Rows.Count - 1).Cells(GRC.modelNo).Value = Root.ChildNodes(iCnt).ChildNodes(nXC.modelNo).InnerText
                    dgItems_C.Rows.Item(dgItems_C.Rows.Count - 1).Cells(GRC.catalogCaption).Value = Root.ChildNodes(iCnt).ChildNodes(nXC.catalogCaption).InnerText
                    dgItems_C.Rows.Item(dgItems_C.Rows.Count - 1).Cells(GRC.catalogCode).Value = Root.ChildNodes(iCnt).ChildNodes(nXC.catalogCode).InnerText
                    ' Only a numeric price is stored, as an integer, so the price column holds
                    ' numbers or nothing.
                    If IsNumeric(Price) = True Then dgItems_C.Rows.Item(dgItems_C.Rows.Count - 1).Cells(GRC.catalogPrice).Value = CInt(Price)
                    dgItems_C.Rows.Item(dgItems_C.Rows.Count - 1).Cells(GRC.catalogUrl).Value = Root.ChildNodes(iCnt).ChildNodes(nXC.catalogUrl).InnerText
                    dgItems_C.Rows.Item(dgItems_C.Rows.Count - 1).Cells(GRC.genreId).Value = Root.ChildNodes(iCnt).ChildNodes(nXC.genreId).InnerText


                    ' An imageFlag of 1 shows picture 7 of ImageList_Other and any other value
                    ' shows picture 0.
                    If CDbl(Root.ChildNodes(iCnt).ChildNodes(nXC.imageFlag).InnerText) = 1 Then
                        dgItems_C.Rows.Item(dgItems_C.Rows.Count - 1).Cells(GRC.imageFlag).Value = ImageList_Other.Images(7)
                    Else
                        dgItems_C.Rows.Item(dgItems_C.Rows.Count - 1).Cells(GRC.imageFlag).Value = ImageList_Other.Images(0)
                    End If

                    dgItems_C.Rows.Item(dgItems_C.Rows.Count - 1).Cells(GRC.makerName).Value = Root.ChildNodes(iCnt).ChildNodes(nXC.makerName).InnerText
                    dgItems_C.Rows.Item(dgItems_C.Rows.Count - 1).Cells(GRC.mediumImageUrl).Value = Root.ChildNodes(iCnt).ChildNodes(nXC.mediumImageUrl).InnerText
                    dgItems_C.Rows.Item(dgItems_C.Rows.Count - 1).Cells(GRC.onSaleDate).Value = Root.ChildNodes(iCnt).ChildNodes(nXC.onSaleDate).InnerText
                    dgItems_C.Rows.Item(dgItems_C.Rows.Count - 1).Cells(GRC.reviewCount).Value = CInt(Root.ChildNodes(iCnt).ChildNodes(nXC.reviewCount).InnerText)
                    dgItems_C.Rows.Item(dgItems_C.Rows.Count - 1).Cells(GRC.seriesName).Value = Root.ChildNodes(iCnt).ChildNodes(nXC.seriesName).InnerText
                    ' Catalog rows have no thumbnail, so they stay 20 high.
                    dgItems_C.Rows(dgItems_C.Rows.Count - 1).Height = 20

                    iNow_C = iNow_C + 1

                    If Item_Count_C / 30 >= 100 Then
                        pStatus_C.Text = iNow_C & " /3000 【" & Item_Count_C & "件ヒット】"
                    Else
                        pStatus_C.Text = iNow_C & " / " & Item_Count_C
                    End If

                    pBar_C.Value = iNow_C
                    System.Windows.Forms.Application.DoEvents()

                    ' Cancel_Flag_C is separate from Cancel_Flag, so cancelling one search does
                    ' not stop the other.
                    If Cancel_Flag_C Then GoTo Out
                Next

                ' The next catalog page follows the same rule as items: 100 pages when over the
                ' cap, otherwise while iPage is below the count divided by 30.
                If Item_Count_C / 30 >= 100 Then
                    If iPage < 100 Then
                        System.Windows.Forms.Application.DoEvents()
                        GetAllItem_C(iPage + 1)
                        If Cancel_Flag_C Then GoTo Out
                    End If
                Else
                    If iPage < Item_Count_C / 30 Then
                        System.Windows.Forms.Application.DoEvents()
                        GetAllItem_C(iPage + 1)
                        If Cancel_Flag_C Then GoTo Out
                    End If
                End If

                ' As in GetAllItem, each page level writes this text while unwinding, so the
                ' outermost call's count is the one left showing.
                pStatus_C.Text = dgItems_C.Rows.Count & "件取得完了"
                Exit Sub
Out:
                pStatus_C.Text = dgItems_C.Rows.Count & "件で中止しました"
            Case Else
                Root = xmlDoc.DocumentElement.SelectSingleNode("descendant::StatusMsg")
                MsgBox(Root.InnerText, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Status)
        End Select
        Exit Sub

ErrorHandle:
        ' As in GetAllItem, a failure stops the search as a cancel does and its reason is shown.
        Cancel_Flag_C = True
        pStatus_C.Text = dgItems_C.Rows.Count & "件で中止しました"
        MsgBox(Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "エラー")
    End Sub

End Class
