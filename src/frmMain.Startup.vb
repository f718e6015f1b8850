' Prepares the main form at startup and starts item searches. On load it fetches two HTML
' templates, selects the first entry of every filter list, and sets check-in and check-out dates.
' With dlgInit showing, it fills two genre trees in parallel from GenreSearch XML and an area tree
' from GetAreaClass XML. Progress goes into dlgInit.lblState, and Application.DoEvents repaints
' it, so the dialog must be open before GetDir and GetArea run and closed after. The search button
' clears the catalog code and calls ItemSearchStart, which tidies the inputs, records the keyword
' and runs GetAllItem(1) with the search panel disabled.
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DetailHTML = GetDetailPageHTML()

        HotelDetailHTML = GetHotelDetailHTML()

        ' Calling the resize handler directly lays the controls out once before the user has
        ' resized anything.
        frmMain_Resize(sender, e)

        ' SelectedIndex 0 picks the first entry of each list, and it throws if that list is empty.
        cboAndOr.SelectedIndex = 0
        cboNum1.SelectedIndex = 0
        cboNum2.SelectedIndex = 0
        cboNum3.SelectedIndex = 0
        cboNum4.SelectedIndex = 0
        cboNum5.SelectedIndex = 0
        cboNum6.SelectedIndex = 0
        cboNum7.SelectedIndex = 0
        cboPriceMin.SelectedIndex = 0
        cboPriceMax.SelectedIndex = 0
        cboRooms.SelectedIndex = 0

        ' Loading on the 10th gives a check-in on the 11th and a check-out on the 12th.
        dpIn.Value = DateAdd(DateInterval.Day, 1, Today)
        dpOut.Value = DateAdd(DateInterval.Day, 2, Today)

        ' The start dialog shows the progress while the genre and area trees are filled.
        dlgInit.Show()
        ' GetDir ends the whole process on any error, so GetArea runs only after the genres have
        ' loaded.
        GetDir(1, "0")
        GetArea(1)
        dlgInit.Close()

    End Sub

    Public Sub GetDir(ByVal Index As Integer, ByVal sGenreID As String)

        'ジャンル取得

        On Error GoTo ErrorHandle

        Dim objNode As XmlNode = Nothing
        Dim i As Integer
        Dim xmlStr As String = GenreSearch(Index, sGenreID)

        Dim TN As TreeNode, TN_C As TreeNode

        Dim GenreXml As New XmlDocument
        GenreXml.LoadXml(xmlStr)
        ' Each child of the first GenreSearch element holds an ID at ChildNodes(0) and a name at
        ' ChildNodes(1); unlike the helpers below, this loop does not filter on the element name
        ' "child".
        objNode = GenreXml.DocumentElement.SelectSingleNode("descendant::" & "GenreSearch")

        ' The root of both trees uses key and Tag "0" and image index 0.
        TN = treeGenre.Nodes.Add("0", "すべてのジャンル", 0)
        TN_C = treeGenre_C.Nodes.Add("0", "すべてのジャンル", 0)
        TN.Tag = "0"
        TN_C.Tag = "0"

        Dim TNTemp As TreeNode, TN_CTemp As TreeNode

        ' Every top-level genre triggers another GenreSearch call for its children, so n genres
        ' cost n+1 requests.
        For i = 0 To objNode.ChildNodes.Count - 1
            dlgInit.lblState.Text = "ジャンル取得中：" & objNode.ChildNodes(i).ChildNodes(1).InnerText
            Application.DoEvents()

            TNTemp = TN.Nodes.Add(objNode.ChildNodes(i).ChildNodes(0).InnerText, objNode.ChildNodes(i).ChildNodes(1).InnerText, 0)
            TN_CTemp = TN_C.Nodes.Add(objNode.ChildNodes(i).ChildNodes(0).InnerText, objNode.ChildNodes(i).ChildNodes(1).InnerText, 0)
            TNTemp.Tag = objNode.ChildNodes(i).ChildNodes(0).InnerText
            TN_CTemp.Tag = objNode.ChildNodes(i).ChildNodes(0).InnerText
            ' Only one level below each top-level genre is loaded here.
            GetDirChildrenInit(Index, TNTemp.Tag, TNTemp, TN_CTemp)
        Next

        dlgInit.lblState.Text = "ジャンル取得完了"
        Application.DoEvents()


        TN.Expand()
        TN_C.Expand()

        Exit Sub

' Any failure (network, malformed XML, or a missing node giving Nothing) shows the message, and
' End terminates the application at once.
ErrorHandle:
        MsgBox("起動処理に失敗しました。ネットワークが接続されているか確認し、再度実行してください。", MsgBoxStyle.OkOnly, "エラー")
        End

    End Sub

    ''' <summary>
    ''' Adds each "child" element of one genre under both TN and TN_C with the same key, text and
    ''' Tag, so the two trees stay identical. It has no handler of its own, so during startup its
    ''' errors reach GetDir's handler.
    ''' </summary>
    Private Sub GetDirChildrenInit(ByVal Index As Integer, ByVal sGenreID As String, ByVal TN As TreeNode, ByVal TN_C As TreeNode)
        Dim objNode As XmlNode = Nothing
        Dim i As Integer
        Dim xmlStr As String = GenreSearch(Index, sGenreID)

        Dim TNTemp As TreeNode
        Dim GenreXml As New XmlDocument
        GenreXml.LoadXml(xmlStr)
        objNode = GenreXml.DocumentElement.SelectSingleNode("descendant::" & "GenreSearch")

        For i = 0 To objNode.ChildNodes.Count - 1
            If objNode.ChildNodes(i).Name = "child" Then

                TNTemp = TN.Nodes.Add(objNode.ChildNodes(i).ChildNodes(0).InnerText, objNode.ChildNodes(i).ChildNodes(1).InnerText, 0)
                TNTemp.Tag = objNode.ChildNodes(i).ChildNodes(0).InnerText
                TNTemp = TN_C.Nodes.Add(objNode.ChildNodes(i).ChildNodes(0).InnerText, objNode.ChildNodes(i).ChildNodes(1).InnerText, 0)
                TNTemp.Tag = objNode.ChildNodes(i).ChildNodes(0).InnerText
            End If
        Next

    End Sub

    ''' <summary>
    ''' Single-tree form of GetDirChildrenInit that uses the same keys and Tags. Errors go to
    ''' whatever handler its caller has.
    ''' </summary>
    Private Sub GetDirChildren(ByVal Index As Integer, ByVal sGenreID As String, ByVal TN As TreeNode)
        Dim objNode As XmlNode = Nothing
        Dim i As Integer
        Dim xmlStr As String = GenreSearch(Index, sGenreID)

        Dim TNTemp As TreeNode
        Dim GenreXml As New XmlDocument
        GenreXml.LoadXml(xmlStr)
        objNode = GenreXml.DocumentElement.SelectSingleNode("descendant::" & "GenreSearch")

        For i = 0 To objNode.ChildNodes.Count - 1
            If objNode.ChildNodes(i).Name = "child" Then
                TNTemp = TN.Nodes.Add(objNode.ChildNodes(i).ChildNodes(0).InnerText, objNode.ChildNodes(i).ChildNodes(1).InnerText, 0)
                TNTemp.Tag = objNode.ChildNodes(i).ChildNodes(0).InnerText
            End If
        Next

    End Sub

    ''' <summary>
    ''' Builds the area tree only when Status is "Success". Known failure statuses show a fixed
    ''' message, and any other status shows the StatusMsg text. In every failure case no nodes are
    ''' added and startup carries on.
    ''' </summary>
    Public Sub GetArea(ByVal Index As Integer)

        'エリア取得

        Dim objNode As XmlNode = Nothing
        Dim i, j, k As Integer
        Dim statusStr As String
        Dim xmlStr As String = GetAreaClass(Index)

        Dim TN As TreeNode, TNTemp As TreeNode, TNChildTemp As TreeNode, TNChildChildTemp As TreeNode

        Dim objAreaXml As New XmlDocument
        objAreaXml.LoadXml(xmlStr)

        objNode = objAreaXml.DocumentElement.SelectSingleNode("descendant::" & "Status")
        statusStr = objNode.InnerText

        Select Case statusStr
            Case "NotFound" : MsgBox("商品がみつかりませんでした。検索条件を変更して再度検索してください。", MsgBoxStyle.Exclamation, statusStr)
            Case "ServerError" : MsgBox("楽天ウェブサービスでエラーが発生しました。", MsgBoxStyle.Exclamation, statusStr)
            Case "Maintenance" : MsgBox("楽天ウェブサービスは、ただ今メンテナンス中です。", MsgBoxStyle.Exclamation, statusStr)
            Case "Success"

                ' Each level repeats the same layout, code at ChildNodes(0), name at
                ' ChildNodes(1), and sub-areas from index 2 on, which is why every loop starts at
                ' 2.
                objNode = objAreaXml.DocumentElement.SelectSingleNode("descendant::" & "largeClass")
                ' Image indices 2 and 3 are the normal and selected images for nodes with
                ' children, and 0 and 1 are used for leaves.
                TN = treeArea.Nodes.Add(objNode.ChildNodes(0).InnerText, objNode.ChildNodes(1).InnerText, 2, 3)
                TN.Tag = objNode.ChildNodes(0).InnerText

                For i = 2 To objNode.ChildNodes.Count - 1
                    dlgInit.lblState.Text = "エリア取得中：" & objNode.ChildNodes(i).ChildNodes(1).InnerText
                    Application.DoEvents()

                    TNTemp = TN.Nodes.Add(objNode.ChildNodes(i).ChildNodes(0).InnerText, objNode.ChildNodes(i).ChildNodes(1).InnerText, 2, 3)
                    TNTemp.Tag = objNode.ChildNodes(i).ChildNodes(0).InnerText

                    For j = 2 To objNode.ChildNodes(i).ChildNodes.Count - 1
                        ' A Count above 2 means sub-areas follow the code and name. With a Count
                        ' of exactly 2 the node gets images 0 and 1, and the inner loop, 2 To 1,
                        ' does not run.
                        If objNode.ChildNodes(i).ChildNodes(j).ChildNodes.Count > 2 Then
                            TNChildTemp = TNTemp.Nodes.Add(objNode.ChildNodes(i).ChildNodes(j).ChildNodes(0).InnerText, objNode.ChildNodes(i).ChildNodes(j).ChildNodes(1).InnerText, 2, 3)
                        Else
                            TNChildTemp = TNTemp.Nodes.Add(objNode.ChildNodes(i).ChildNodes(j).ChildNodes(0).InnerText, objNode.ChildNodes(i).ChildNodes(j).ChildNodes(1).InnerText, 0, 1)
                        End If
                        TNChildTemp.Tag = objNode.ChildNodes(i).ChildNodes(j).ChildNodes(0).InnerText


                        For k = 2 To objNode.ChildNodes(i).ChildNodes(j).ChildNodes.Count - 1

                            TNChildChildTemp = TNChildTemp.Nodes.Add(objNode.ChildNodes(i).ChildNodes(j).ChildNodes(k).ChildNodes(0).InnerText, objNode.ChildNodes(i).ChildNodes(j).ChildNodes(k).ChildNodes(1).InnerText, 0, 1)
                            TNChildChildTemp.Tag = objNode.ChildNodes(i).ChildNodes(j).ChildNodes(k).ChildNodes(0).InnerText

                        Next
                    Next

                Next

                TN.Expand()

                dlgInit.lblState.Text = "起動処理完了"
                Application.DoEvents()

            Case Else
                objNode = objAreaXml.DocumentElement.SelectSingleNode("descendant::" & "StatusMsg")
                MsgBox(objNode.InnerText, MsgBoxStyle.Exclamation, statusStr)
        End Select

    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click

        ' A search started from this button always begins with an empty catalog code field.
        txtCatalogCode.Text = ""
        Call ItemSearchStart()

    End Sub

    Private Sub ItemSearchStart()

        Dim i As Integer
        Dim existFlag As Boolean

        ' Full-width spaces become ASCII spaces, and the price boxes are narrowed, so "１０００"
        ' becomes "1000".
        txtKey.Text = Replace(txtKey.Text, "　", " ")
        txtMinPrice.Text = StrConv(txtMinPrice.Text, VbStrConv.Narrow)
        txtMaxPrice.Text = StrConv(txtMaxPrice.Text, VbStrConv.Narrow)

        ' The position and the cancel flag are reset so that state from an earlier or cancelled
        ' search does not carry over.
        iNow = 0

        Cancel_Flag = False

        dgItems.Rows.Clear()
        P_Search.Enabled = False
        cmdCancel.Visible = True

        ' An exact, case-sensitive match against the history prevents duplicates, and an empty
        ' keyword is also stored once.
        For i = 0 To txtKey.Items.Count - 1

            If txtKey.Items(i).ToString = txtKey.Text Then
                existFlag = True
                Exit For
            End If

        Next

        If Not existFlag Then
            txtKey.Items.Add(txtKey.Text)
        End If

        Call GetAllItem(1)

        ' These run only after GetAllItem returns.
        P_Search.Enabled = True
        cmdCancel.Visible = False

    End Sub

End Class
