' Shows details of the selected catalog row, keeps the form's layout in step with its size, and
' runs the vacancy hotel search. A hotel search starts in cmdHotelSearch_Click, which checks the
' area choice, locks the search panel and calls GetHotelList. GetHotelList builds the request from
' the area tree, dates, price lists and amenity boxes, passes it to VacantHotelSearch and parses
' the XML answer. Each room in the answer becomes one grid row joined to its hotel through
' findIndex, and JudgeDisplay_T decides from the lodging-kind and meal boxes whether that row is
' visible. Cancel_Flag_T, set by its cancel button, is read by the room loop between rows, and
' Application.DoEvents lets that click be handled.
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub dgItems_C_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgItems_C.CellMouseClick
        ' With no row selected, as in an empty grid, it exits here. Cells are read by their position
        ' in SelectedCells.
        If dgItems_C.SelectedRows.Count = 0 Then Exit Sub
        ' The title joins the catalog name and the model number, with the model number in
        ' full-width brackets.
        lblCatalogName.Text = dgItems_C.SelectedCells(GRC.catalogName).Value & " 【" & dgItems_C.SelectedCells(GRC.modelNo).Value & "】"
        ' An empty price cell shows the open-price text instead of a number. Otherwise
        ' Decimal.Parse reads the cell and appends the yen sign, so "12800" shows as "12800円";
        ' text that is not a number makes Decimal.Parse throw.
        If CStr(dgItems_C.SelectedCells(GRC.catalogPrice).Value) = "" Then
            lblPrice.Text = "オープン価格"
        Else
            lblPrice.Text = Decimal.Parse(dgItems_C.SelectedCells(GRC.catalogPrice).Value) & "円"
        End If
        ' The picture is fetched by GetWebImage from the address held in the mediumImageUrl cell.
        picItem.Image = GetWebImage(dgItems_C.SelectedCells(GRC.mediumImageUrl).Value)
        lblExplain.Text = "メーカー：" & dgItems_C.SelectedCells(GRC.makerName).Value
        lblExplain.Text &= "　　"
        ' Two line breaks separate the maker and release line from the caption that follows.
        lblExplain.Text = lblExplain.Text & "発売日：" & dgItems_C.SelectedCells(GRC.onSaleDate).Value & vbCrLf & vbCrLf
        lblExplain.Text = lblExplain.Text & dgItems_C.SelectedCells(GRC.catalogCaption).Value & vbCrLf
    End Sub

    Private Sub cmdSearchThis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearchThis.Click
        If dgItems_C.SelectedRows.Count = 0 Then Exit Sub
        ' The item tab is brought to the front, and DoEvents lets it repaint before the search
        ' begins.
        TabRoot.SelectedTab = tabItem
        Application.DoEvents()
        ' The keyword is the model number of the selected catalog row, and the price, NG and genre
        ' filters are cleared so only that keyword applies.
        txtKey.Text = dgItems_C.SelectedCells(GRC.modelNo).Value
        txtMinPrice.Text = ""
        txtMaxPrice.Text = ""
        txtNG.Text = ""
        ' The first top-level genre node is selected.
        treeGenre.SelectedNode = treeGenre.Nodes(0)
        ' The search runs with the text box and filter values set just above.
        ItemSearchStart()
    End Sub

    Private Sub cmdCancel_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.ButtonClick
        ' Setting the flag only asks for a stop, and DoEvents lets pending window messages be
        ' processed straight away.
        Cancel_Flag = True
        Application.DoEvents()
    End Sub

    Private Sub cmdCancel_C_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel_C.ButtonClick
        ' Same as cmdCancel, but for the catalog search flag.
        Cancel_Flag_C = True
        Application.DoEvents()
    End Sub

    Private Sub frmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Any error in one of the sizing lines is ignored, and the next line still runs.
        On Error Resume Next
        ' Heights and widths below follow their container minus a fixed pixel margin, so each
        ' control grows and shrinks with the window.
        dgItems_C.Width = TLP01.Width - 0
        dgItems_C.Height = TLP01.Height - 140
        ' The button is kept 15 pixels from the right edge of the result tab, and the price label
        ' is aligned with it.
        cmdSearchThis.Left = tabResult_C.Left + tabResult_C.Width - cmdSearchThis.Width - 15
        lblPrice.Left = cmdSearchThis.Left

        GBox_G.Height = P_Search.Height - 210
        GBox_G_C.Height = P_CatalogSearch.Height - 170
        grpArea.Height = P_TravelSearch.Height - 410
        TabHotelDetail.Height = TableLower.Height - 25
        TabHotelDetail.Width = TableLower.Width
    End Sub

    Private Sub chkTax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTax.CheckedChanged
        ' Each of the four check boxes in this group re-runs JudgeDisplayAll when it changes.
        JudgeDisplayAll()
    End Sub

    Private Sub chkCard_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCard.CheckedChanged
        JudgeDisplayAll()
    End Sub

    Private Sub chkSend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSend.CheckedChanged
        JudgeDisplayAll()
    End Sub

    Private Sub chkSale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSale.CheckedChanged
        JudgeDisplayAll()
    End Sub

    Private Sub TabRoot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabRoot.SelectedIndexChanged
        ' Sizing is redone on a tab change so the newly shown tab gets the current window size.
        frmMain_Resize(sender, e)

        ' The travel split starts at half its height, giving the upper and lower panes equal
        ' space.
        spTravelBase.SplitterDistance = CInt(spTravelBase.Height / 2)
        TabHotelDetail.Height = TableLower.Height - 25
        TabHotelDetail.Width = TableLower.Width
    End Sub

    Private Sub cmdHotelSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHotelSearch.Click

        iNow_T = 0

        ' The search needs a selected area with no child nodes. GetNodeCount(True) counts every
        ' descendant, so any node that has children is refused with the same message.
        If treeArea.SelectedNode Is Nothing Then
            MsgBox("エリアの選択が不正です。", MsgBoxStyle.OkOnly, "入力エラー")
            Exit Sub
        ElseIf treeArea.SelectedNode.GetNodeCount(True) <> 0 Then
            MsgBox("エリアの選択が不正です。", MsgBoxStyle.OkOnly, "入力エラー")
            Exit Sub
        End If

        ' The cancel flag is cleared before each search. Otherwise a cancel from the last search
        ' would stop this one at its first row.
        Cancel_Flag_T = False
        ' The panel is disabled while the search runs, so the DoEvents calls inside GetHotelList
        ' cannot start a second search.
        P_TravelSearch.Enabled = False
        ' Rows from the previous search are removed, which makes the row counts in the status text
        ' refer to this search only.
        dgItems_T.Rows.Clear()
        cmdCancel_T.Visible = True
        ' A failed answer or picture stops the search with its reason shown, and the panel comes
        ' back for the next search.
        Try
            GetHotelList(1)
        Catch ex As Exception
            pStatus_T.Text = dgItems_T.Rows.Count & "件で中止しました"
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "エラー")
        End Try
        ' The panel and cancel button are restored after completion, cancellation or error alike.
        P_TravelSearch.Enabled = True
        cmdCancel_T.Visible = False

    End Sub

    Private Sub GetHotelList(ByVal iPage As Integer)
        Dim sLargeClass As String = ""
        Dim sMiddleClass As String = ""
        Dim sSmallClass As String = ""
        Dim sDetailClass As String = ""
        Dim sCheckIn As String = ""
        Dim sCheckOut As String = ""
        Dim nodeStatus As XmlNode
        Dim sStatus As String
        Dim s As String
        Dim i As Integer

        Dim HNodes As XmlNodeList
        Dim Nodes As XmlNodeList
        Dim RNodes As XmlNodeList
        Dim i_hotel As Integer
        Dim i3 As Integer
        Dim PriceMax As String = ""
        Dim PriceMin As String = ""
        Dim HC As String = ""
        Dim result As String
        Dim objXmlDoc As XmlDocument

        ' The depth of the selected node decides how many area levels are sent. Each level is the
        ' Tag of that node or of one of its ancestors, so a node three deep gives the large,
        ' middle and small classes from grandparent, parent and self.
        If Not treeArea.SelectedNode Is Nothing Then
            Dim pList() As String
            ' FullPath uses the tree's path separator, split here on the backslash; a node deeper
            ' than four levels matches no Case and leaves every class empty.
            pList = treeArea.SelectedNode.FullPath.Split("\"c)
            Select Case pList.Length
                Case 1
                    sLargeClass = treeArea.SelectedNode.Tag
                Case 2
                    sLargeClass = treeArea.SelectedNode.Parent.Tag
                    sMiddleClass = treeArea.SelectedNode.Tag
                Case 3
                    sLargeClass = treeArea.SelectedNode.Parent.Parent.Tag
                    sMiddleClass = treeArea.SelectedNode.Parent.Tag
                    sSmallClass = treeArea.SelectedNode.Tag
                Case 4
                    sLargeClass = treeArea.SelectedNode.Parent.Parent.Parent.Tag
                    sMiddleClass = treeArea.SelectedNode.Parent.Parent.Tag
                    sSmallClass = treeArea.SelectedNode.Parent.Tag
                    sDetailClass = treeArea.SelectedNode.Tag
            End Select
        Else
            ' With no area node selected, only the large class is sent, as "japan".
            sLargeClass = "japan"
        End If

        Dim MonthTmp As String
        Dim DayTmp As String
        ' Dates are built as year-month-day with two-digit month and day, so month 3 becomes "03"
        ' and day 7 becomes "07".
        MonthTmp = DatePart(DateInterval.Month, dpIn.Value).ToString
        DayTmp = DatePart(DateInterval.Day, dpIn.Value).ToString
        If MonthTmp.Length = 1 Then MonthTmp = "0" & MonthTmp
        If DayTmp.Length = 1 Then DayTmp = "0" & DayTmp
        sCheckIn = DatePart(DateInterval.Year, dpIn.Value).ToString & "-" & MonthTmp & "-" & DayTmp
        MonthTmp = DatePart(DateInterval.Month, dpOut.Value).ToString
        DayTmp = DatePart(DateInterval.Day, dpOut.Value).ToString
        If MonthTmp.Length = 1 Then MonthTmp = "0" & MonthTmp
        If DayTmp.Length = 1 Then DayTmp = "0" & DayTmp
        sCheckOut = DatePart(DateInterval.Year, dpOut.Value).ToString & "-" & MonthTmp & "-" & DayTmp

        ' Index 0 of a price list means no limit and leaves the value empty. Otherwise the
        ' backslash and commas are stripped, so "\10,000" is sent as "10000".
        If cboPriceMin.SelectedIndex <> 0 Then
            PriceMin = Replace(cboPriceMin.Text, "\", "")
            PriceMin = Replace(PriceMin, ",", "")
        End If

        If cboPriceMax.SelectedIndex <> 0 Then
            PriceMax = Replace(cboPriceMax.Text, "\", "")
            PriceMax = Replace(PriceMax, ",", "")
        End If

        ' Each checked amenity adds a keyword and a comma, and the trailing comma is cut, so onsen
        ' and breakfast give "onsen,breakfast". With none checked HC stays empty.
        If chkKinen.Checked = True Then HC &= "kinen,"
        If chkWeb.Checked = True Then HC &= "internet,"
        If chkDaiyoku.Checked = True Then HC &= "daiyoku,"
        If chkOnsen.Checked = True Then HC &= "onsen,"
        If chkBF.Checked = True Then HC &= "breakfast,"
        If chkDR.Checked = True Then HC &= "dinner,"
        If HC.Length <> 0 Then HC = HC.Substring(0, HC.Length - 1)


        ' The first argument is always 1, whatever iPage holds. The seven people counts, the room
        ' count and the price and amenity filters go in as they stand.
        result = VacantHotelSearch(1, sLargeClass, sMiddleClass, sSmallClass, sDetailClass, sCheckIn, sCheckOut, _
        cboNum1.Text, cboNum2.Text, cboNum3.Text, cboNum4.Text, cboNum5.Text, _
        cboNum6.Text, cboNum7.Text, PriceMin, PriceMax, cboRooms.Text, HC)

        objXmlDoc = New XmlDocument
        ' LoadXml throws on text that is not well-formed XML, and the Try in cmdHotelSearch_Click
        ' catches it.
        objXmlDoc.LoadXml(result)
        ' Status is looked up anywhere below the root. If it is missing, reading InnerText on the
        ' next line throws and the search stops through the caller's Try.
        nodeStatus = objXmlDoc.DocumentElement.SelectSingleNode("descendant::Status")

        sStatus = nodeStatus.InnerText
        ' NotFound, ServerError and Maintenance each show a fixed message; any other status that
        ' is not Success shows the answer's own StatusMsg.
        Select Case sStatus
            Case "NotFound"
                MsgBox("該当の宿泊施設がありませんでした。検索条件を変更して再度検索してください。", MsgBoxStyle.Exclamation, sStatus)
            Case "ServerError"
                MsgBox("楽天ウェブサービスでエラーが発生しました。", MsgBoxStyle.Exclamation, sStatus)
            Case "Maintenance"
                MsgBox("楽天ウェブサービスは、ただ今メンテナンス中です。", MsgBoxStyle.Exclamation, sStatus)
            Case "Success"
                HNodes = objXmlDoc.DocumentElement.SelectNodes("descendant::hotel")
                ' The grid gets one row per room, not per hotel. Each room finds its hotel by
                ' matching its hotelNo against the hotelNo of the hotel nodes.
                Nodes = objXmlDoc.DocumentElement.SelectNodes("descendant::room")

                'データ：ドキュメント要素の子孫要素でタグ名hotelのノード

                Application.DoEvents()
                ' The bar's range is the room count, so it fills once every room has been handled.
                pStatus_T.Text = "0 / " & Nodes.Count
                pBar_T.Maximum = Nodes.Count
                pBar_T.Minimum = 0

                For i = 0 To Nodes.Count - 1
                    ' The counter is one-based, so the third of twenty rooms shows "3 / 20".
                    pStatus_T.Text = i + 1 & " / " & Nodes.Count
                    pBar_T.Value = i + 1
                    Application.DoEvents()
                    ' Cancel is checked before a row is added, so the rows already in the grid are
                    ' complete. The jump lands on Out inside this Case, which only replaces
                    ' the status text.
                    If Cancel_Flag_T = True Then GoTo Out
                    ' The new row is the last one, so every write below addresses it as Rows.Count
                    ' - 1.
                    dgItems_T.Rows.Add()

                    '施設のインデックス
                    i_hotel = findIndex(Nodes.Item(i).ChildNodes(nXTR.hotelNo).InnerText, HNodes)

                    ' A hotel with no image address gets the first picture from ImageList_Other at
                    ' the default row height. A hotel with an address gets a taller row of 50
                    ' pixels and the downloaded picture.
                    If HNodes.Item(i_hotel).ChildNodes(nXTH.hotelImageUrl).InnerText = "" Then
                        dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.hotelImageUrl).Value = ImageList_Other.Images(0)
                    Else
                        dgItems_T.Rows(dgItems_T.Rows.Count - 1).Height = 50
                        dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.hotelImageUrl).Value = GetWebImage(HNodes.Item(i_hotel).ChildNodes(nXTH.hotelImageUrl).InnerText)
                    End If

                    ' Hotel fields are read by their position in the answer (nXTH) and written to
                    ' their grid column (GRT). The image address goes to hotelImageUrl2 as well.
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.hotelImageUrl2).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.hotelImageUrl).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.hotelNo).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.hotelNo).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.hotelName).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.hotelName).InnerText
                    ' Only the dailyCharge elements below this room are taken, one for each night
                    ' of the stay.
                    RNodes = Nodes.Item(i).SelectNodes("descendant::dailyCharge")


                    For i3 = 0 To RNodes.Count - 1
                        ' TotalPrice starts empty and each dailyCharge amount is added to it, so it
                        ' holds the stay total, for example 8000 and 9000 give 17000. CInt throws
                        ' on text that is not a whole number.
                        dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.TotalPrice).Value += CInt(RNodes.Item(i3).ChildNodes(nXTD.rakutenCharge).InnerText)
                    Next

                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.hotelKanaName).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.hotelKanaName).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.hotelSpecial).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.hotelSpecial).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.checkinTime).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.checkinTime).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.checkoutTime).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.checkoutTime).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.latitude).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.latitude).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.longitude).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.longitude).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.postalCode).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.postalCode).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.address1).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.address1).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.address2).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.address2).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.telephoneNo).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.telephoneNo).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.faxNo).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.faxNo).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.access).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.access).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.nearestStationName).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.nearestStationName).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.parkingInformation).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.parkingInformation).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.hotelClassCode).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.hotelClassCode).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.recordCount).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.recordCount).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.lowestCharge).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.lowestCharge).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.highestCharge).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.highestCharge).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.hotelInformationUrl).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.hotelInformationUrl).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.hotelAffiliateUrl).Value = HNodes.Item(i_hotel).ChildNodes(nXTH.hotelAffiliateUrl).InnerText

                    ' Room fields are also read by position (nXTR). dailyCharge is not copied here.
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.roomClass).Value = Nodes.Item(i).ChildNodes(nXTR.roomClass).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.roomName).Value = Nodes.Item(i).ChildNodes(nXTR.roomName).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.planId).Value = Nodes.Item(i).ChildNodes(nXTR.planId).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.planContents).Value = Nodes.Item(i).ChildNodes(nXTR.planContents).InnerText
                    ' The point rate is stored as text with a percent sign, so "1" shows as "1%".
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.pointRate).Value = Nodes.Item(i).ChildNodes(nXTR.pointRate).InnerText & "%"

                    ' A "0" shows as blank and any other text shows as "●". JudgeDisplay_T tests
                    ' the withDinnerFlag and withBreakfastFlag cells for exactly this marker, so both
                    ' places must use the same character.
                    If Nodes.Item(i).ChildNodes(nXTR.withDinnerFlag).InnerText = "0" Then
                        s = ""
                    Else
                        s = "●"
                    End If
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.withDinnerFlag).Value = s

                    If Nodes.Item(i).ChildNodes(nXTR.dinnerSelectFlag).InnerText = "0" Then
                        s = ""
                    Else
                        s = "●"
                    End If
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.dinnerSelectFlag).Value = s

                    If Nodes.Item(i).ChildNodes(nXTR.withBreakfastFlag).InnerText = "0" Then
                        s = ""
                    Else
                        s = "●"
                    End If
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.withBreakfastFlag).Value = s

                    If Nodes.Item(i).ChildNodes(nXTR.breakfastSelectFlag).InnerText = "0" Then
                        s = ""
                    Else
                        s = "●"
                    End If
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.breakfastSelectFlag).Value = s

                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.settleWay).Value = Nodes.Item(i).ChildNodes(nXTR.settleWay).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.reserveUrl).Value = Nodes.Item(i).ChildNodes(nXTR.reserveUrl).InnerText
                    dgItems_T.Rows(dgItems_T.Rows.Count - 1).Cells(GRT.reserveAffiliateUrl).Value = Nodes.Item(i).ChildNodes(nXTR.reserveAffiliateUrl).InnerText
                    ' Each new row is filtered as it is added, using the same test as
                    ' JudgeDisplayAll_T. Filtering does not wait for the whole list to arrive.
                    If JudgeDisplay_T(dgItems_T.Rows.Count - 1) = True Then
                        dgItems_T.Rows(dgItems_T.Rows.Count - 1).Visible = True
                    Else
                        dgItems_T.Rows(dgItems_T.Rows.Count - 1).Visible = False
                    End If
                    Application.DoEvents()
                Next

                ' The finished count is the number of rows in the grid, hidden rows included.
                pStatus_T.Text = dgItems_T.Rows.Count & "件取得完了"
                ' Leaving here keeps the Out line from overwriting the completion text.
                Exit Sub
Out:
                ' Reached only from the cancel check. The count is the rows added before the stop.
                pStatus_T.Text = dgItems_T.Rows.Count & "件で中止しました"
            Case Else
                ' The answer's StatusMsg text is shown, with the status value as the window title.
                nodeStatus = objXmlDoc.DocumentElement.SelectSingleNode("descendant::StatusMsg")
                MsgBox(nodeStatus.InnerText, MsgBoxStyle.Exclamation, sStatus)
        End Select


    End Sub

    Private Sub JudgeDisplayAll_T()
        Dim i As Integer

        ' Every row is tested again against the current check boxes. Rows are hidden or shown,
        ' never removed, so unchecking a filter brings hidden rows back.
        For i = 0 To dgItems_T.Rows.Count - 1
            If JudgeDisplay_T(i) = True Then
                dgItems_T.Rows(i).Visible = True
            Else
                dgItems_T.Rows(i).Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' A row is shown only when hotelClassCode matches one of the checked lodging kinds and every checked
    ''' meal box finds "●" in its cell. An unchecked meal box always passes. With no lodging kind
    ''' checked, every row is hidden.
    ''' </summary>
    Private Function JudgeDisplay_T(ByVal Index As Integer)
        ' The array has five slots, 0 to 4. Slots 0 to 2 are the lodging kinds, and slots 3 and 4
        ' are the dinner and breakfast tests.
        Dim flgShow(4) As Boolean

        If chkHotel.Checked = True Then
            ' The class code must match exactly, so "HOTEL" passes and "hotel" does not.
            If dgItems_T.Rows(Index).Cells(GRT.hotelClassCode).Value = "HOTEL" Then
                flgShow(0) = True
            Else
                flgShow(0) = False
            End If
        Else
            flgShow(0) = False
        End If

        If chkRyokan.Checked = True Then
            If dgItems_T.Rows(Index).Cells(GRT.hotelClassCode).Value = "RYOKAN" Then
                flgShow(1) = True
            Else
                flgShow(1) = False
            End If
        Else
            flgShow(1) = False
        End If

        If chkPension.Checked = True Then
            If dgItems_T.Rows(Index).Cells(GRT.hotelClassCode).Value = "PENSION" Then
                flgShow(2) = True
            Else
                flgShow(2) = False
            End If
        Else
            flgShow(2) = False
        End If

        If chkDRF.Checked = True Then
            If dgItems_T.Rows(Index).Cells(GRT.withDinnerFlag).Value = "●" Then
                flgShow(3) = True
            Else
                flgShow(3) = False
            End If
        Else
            flgShow(3) = True
        End If

        If chkBFF.Checked = True Then
            If dgItems_T.Rows(Index).Cells(GRT.withBreakfastFlag).Value = "●" Then
                flgShow(4) = True
            Else
                flgShow(4) = False
            End If
        Else
            flgShow(4) = True
        End If

        ' At least one lodging kind must pass, and both meal tests must pass. With only the hotel
        ' box checked, a "RYOKAN" row fails every kind test and is hidden.
        If (flgShow(0) Or flgShow(1) Or flgShow(2)) And flgShow(3) And flgShow(4) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' This is a linear scan on hotelNo that returns the first match. It returns -1 when no hotel
    ''' matches.
    ''' </summary>
    Private Function findIndex(ByVal HotelNo As String, ByVal NodesH As XmlNodeList)
        Dim n As Integer
        ' NodesH is walked in document order, so a duplicate hotelNo always resolves to its first
        ' hotel.
        For n = 0 To NodesH.Count - 1
            If NodesH.Item(n).ChildNodes(nXTH.hotelNo).InnerText = HotelNo Then
                Return n
            End If
        Next
        Return -1
    End Function

    Private Sub cmdCancel_T_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel_T.ButtonClick
        ' The room loop in GetHotelList reads this flag before adding each row, and DoEvents lets
        ' that loop see the change.
        Cancel_Flag_T = True
        Application.DoEvents()
    End Sub

    Private Sub cmdDwHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDwHide.Click
        ' Moving the splitter to the full height gives the whole space to the upper pane. The
        ' detail tab is then refitted to the resized lower table.
        spTravelBase.SplitterDistance = spTravelBase.Height
        TabHotelDetail.Height = TableLower.Height - 25
        TabHotelDetail.Width = TableLower.Width
    End Sub

    Private Sub cmdUpHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpHide.Click
        ' A splitter distance of zero gives the whole space to the lower pane, and the detail tab
        ' is refitted to the resized lower table.
        spTravelBase.SplitterDistance = 0
        TabHotelDetail.Height = TableLower.Height - 25
        TabHotelDetail.Width = TableLower.Width
    End Sub

    Private Sub dpIn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dpIn.ValueChanged
        ' Each change to check-in resets check-out to the next day. A longer stay is set by
        ' changing check-out after check-in.
        dpOut.Value = DateAdd(DateInterval.Day, 1, dpIn.Value)
    End Sub
End Class
