' Handles the dgItems_T grid on frmMain. A click renders the selected row into the wbHotel page
' and sends its address to the wbGoogle pane. The buttons and a double-click open the row's
' reserve or information address outside the form. Every handler that reads the grid returns first
' on an empty grid, then acts only when a row is selected, picking values by their GRT column
' number. The detail view needs the shared HotelDetailHTML template, MARU and the URL constants
' from modDefine to be in place before the first click.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the hotel template with the selected plan and points the map pane at its address. An
    ''' empty grid, or one with no row selected, leaves both panes as they are.
    ''' </summary>
    Private Sub dgItems_T_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgItems_T.CellMouseClick

        If dgItems_T.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim Detail As String

        ' Values are taken from SelectedCells by their GRT number, which relies on the selection
        ' being one whole row whose cells follow the GRT column order.
        If dgItems_T.SelectedRows.Count <> 0 Then
            '詳細画面表示
            Detail = HotelDetailHTML
            ' Each text value is HTML-encoded before insertion, so a name such as "A&B" becomes
            ' "A&amp;B" and shows as text. Replace changes every occurrence and works on the copy
            ' in Detail; strings are immutable, so HotelDetailHTML keeps its placeholders for the
            ' next click.
            Detail = Replace(Detail, "$hotelName$", System.Web.HttpUtility.HtmlEncode(dgItems_T.SelectedCells(GRT.hotelName).Value))
            Detail = Replace(Detail, "$TotalPrice$", System.Web.HttpUtility.HtmlEncode(dgItems_T.SelectedCells(GRT.TotalPrice).Value))
            Detail = Replace(Detail, "$roomName$", System.Web.HttpUtility.HtmlEncode(dgItems_T.SelectedCells(GRT.roomName).Value))
            Detail = Replace(Detail, "$planContents$", System.Web.HttpUtility.HtmlEncode(dgItems_T.SelectedCells(GRT.planContents).Value))
            Detail = Replace(Detail, "$settleWay$", System.Web.HttpUtility.HtmlEncode(dgItems_T.SelectedCells(GRT.settleWay).Value))
            Detail = Replace(Detail, "$pointRate$", System.Web.HttpUtility.HtmlEncode(dgItems_T.SelectedCells(GRT.pointRate).Value))

            ' A flag counts as set only when the cell equals MARU. Any other value, an empty cell
            ' included, takes the Else branch and shows 無し or 不可. These fixed words go in without
            ' encoding.
            If dgItems_T.SelectedCells(GRT.withBreakfastFlag).Value = MARU Then
                Detail = Replace(Detail, "$withBreakfastFlag$", "有り")
            Else
                Detail = Replace(Detail, "$withBreakfastFlag$", "無し")
            End If

            If dgItems_T.SelectedCells(GRT.breakfastSelectFlag).Value = MARU Then
                Detail = Replace(Detail, "$breakfastSelectFlag$", "可")
            Else
                Detail = Replace(Detail, "$breakfastSelectFlag$", "不可")
            End If

            If dgItems_T.SelectedCells(GRT.withDinnerFlag).Value = MARU Then
                Detail = Replace(Detail, "$withDinnerFlag$", "有り")
            Else
                Detail = Replace(Detail, "$withDinnerFlag$", "無し")
            End If

            If dgItems_T.SelectedCells(GRT.dinnerSelectFlag).Value = MARU Then
                Detail = Replace(Detail, "$dinnerSelectFlag$", "可")
            Else
                Detail = Replace(Detail, "$dinnerSelectFlag$", "不可")
            End If

            ' Inside href attributes the encoded text still works as a link, because the browser
            ' turns &amp; back into & when it reads the attribute.
            Detail = Replace(Detail, "$reserveAffiliateUrl$", System.Web.HttpUtility.HtmlEncode(dgItems_T.SelectedCells(GRT.reserveAffiliateUrl).Value))
            Detail = Replace(Detail, "$postalCode$", System.Web.HttpUtility.HtmlEncode(dgItems_T.SelectedCells(GRT.postalCode).Value))
            Detail = Replace(Detail, "$address1$", System.Web.HttpUtility.HtmlEncode(dgItems_T.SelectedCells(GRT.address1).Value))
            Detail = Replace(Detail, "$address2$", System.Web.HttpUtility.HtmlEncode(dgItems_T.SelectedCells(GRT.address2).Value))
            Detail = Replace(Detail, "$access$", System.Web.HttpUtility.HtmlEncode(dgItems_T.SelectedCells(GRT.access).Value))
            Detail = Replace(Detail, "$parkingInformation$", System.Web.HttpUtility.HtmlEncode(dgItems_T.SelectedCells(GRT.parkingInformation).Value))
            Detail = Replace(Detail, "$telephoneNo$", System.Web.HttpUtility.HtmlEncode(dgItems_T.SelectedCells(GRT.telephoneNo).Value))
            Detail = Replace(Detail, "$checkinTime$", System.Web.HttpUtility.HtmlEncode(dgItems_T.SelectedCells(GRT.checkinTime).Value))
            Detail = Replace(Detail, "$checkoutTime$", System.Web.HttpUtility.HtmlEncode(dgItems_T.SelectedCells(GRT.checkoutTime).Value))
            Detail = Replace(Detail, "$hotelSpecial$", System.Web.HttpUtility.HtmlEncode(dgItems_T.SelectedCells(GRT.hotelSpecial).Value))
            ' The hotel link is built in two steps. The raw hotelInformationUrl fills the $URL$
            ' slot of BASE_URL_TRAVEL_RESERVE, and only then is the whole result HTML-encoded.
            ' cmdDetail_Click builds the same address without the encoding.
            Detail = Replace(Detail, "$hotelAffiliateUrl$", System.Web.HttpUtility.HtmlEncode(Replace(BASE_URL_TRAVEL_RESERVE, "$URL$", dgItems_T.SelectedCells(GRT.hotelInformationUrl).Value)))
            ' The picture comes from the hotelImageUrl2 column (1), not from hotelImageUrl (0).
            Detail = Replace(Detail, "$hotelImageUrl$", System.Web.HttpUtility.HtmlEncode(dgItems_T.SelectedCells(GRT.hotelImageUrl2).Value))
            ' Assigning DocumentText loads the finished markup straight into wbHotel, with no file
            ' or address involved.
            wbHotel.DocumentText = Detail

            ' address1 and address2 are joined with no separator and then URL-encoded, so spaces
            ' or & in an address stay inside the query. Unlike the lines above, these cells are
            ' read through SelectedRows(0).
            wbGoogle.Navigate(GOOGLEMAP_URL & System.Web.HttpUtility.UrlEncode(dgItems_T.SelectedRows(0).Cells(GRT.address1).Value & dgItems_T.SelectedRows(0).Cells(GRT.address2).Value))
        End If

    End Sub

    ''' <summary>
    ''' All five check-box handlers call JudgeDisplayAll_T with no arguments, so which box changed
    ''' is never passed on.
    ''' </summary>
    Private Sub chkHotel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHotel.CheckedChanged

        JudgeDisplayAll_T()

    End Sub

    Private Sub chkRyokan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRyokan.CheckedChanged

        JudgeDisplayAll_T()

    End Sub

    Private Sub chkPension_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPension.CheckedChanged

        JudgeDisplayAll_T()

    End Sub

    Private Sub chkDRF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDRF.CheckedChanged

        JudgeDisplayAll_T()

    End Sub

    Private Sub chkBFF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBFF.CheckedChanged

        JudgeDisplayAll_T()

    End Sub

    Private Sub cmdCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCenter.Click
        ' Height / 2 gives a Double, which Option Strict Off converts to the Integer
        ' SplitterDistance with banker's rounding. A height of 601 gives 300 (300.5 rounds to
        ' even), and 603 gives 302.
        spTravelBase.SplitterDistance = spTravelBase.Height / 2
        ' TableLower is read after the splitter has moved. The tab takes its full width and stays
        ' 25 pixels shorter than its height.
        TabHotelDetail.Height = TableLower.Height - 25
        TabHotelDetail.Width = TableLower.Width

    End Sub

    ''' <summary>
    ''' Does the same as dgItems_T_CellDoubleClick: both pass the selected row's reserveAffiliateUrl
    ''' to Process.Start, which opens it through the shell outside the application.
    ''' </summary>
    Private Sub cmdReserve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReserve.Click

        If dgItems_T.Rows.Count = 0 Then
            Exit Sub
        End If

        If dgItems_T.SelectedRows.Count <> 0 Then
            System.Diagnostics.Process.Start(dgItems_T.SelectedCells(GRT.reserveAffiliateUrl).Value)
        End If

    End Sub


    Private Sub cmdDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDetail.Click

        If dgItems_T.Rows.Count = 0 Then
            Exit Sub
        End If

        ' Opens the same composed address that the detail page uses for its facility link, but
        ' without HTML encoding, because the text goes to Process.Start and not into markup.
        If dgItems_T.SelectedRows.Count <> 0 Then
            '詳細ページを開く
            System.Diagnostics.Process.Start(Replace(BASE_URL_TRAVEL_RESERVE, "$URL$", dgItems_T.SelectedCells(GRT.hotelInformationUrl).Value))

        End If
    End Sub

    ''' <summary>
    ''' The row and column in e are ignored. The page opened belongs to the current selection, not
    ''' necessarily to the cell that was double-clicked.
    ''' </summary>
    Private Sub dgItems_T_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgItems_T.CellDoubleClick

        If dgItems_T.Rows.Count = 0 Then
            Exit Sub
        End If


        If dgItems_T.SelectedRows.Count <> 0 Then
            System.Diagnostics.Process.Start(dgItems_T.SelectedCells(GRT.reserveAffiliateUrl).Value)
        End If

    End Sub

End Class
