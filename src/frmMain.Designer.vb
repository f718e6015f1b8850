Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.P_Top = New System.Windows.Forms.Panel()
        Me.tsMain = New System.Windows.Forms.ToolStrip()
        Me.cmdHelp2 = New System.Windows.Forms.ToolStripButton()
        Me.p_Bottom = New System.Windows.Forms.Panel()
        Me.sBar = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.cmdCancel = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pStatus_C = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pBar_C = New System.Windows.Forms.ToolStripProgressBar()
        Me.cmdCancel_C = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pStatus_T = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pBar_T = New System.Windows.Forms.ToolStripProgressBar()
        Me.cmdCancel_T = New System.Windows.Forms.ToolStripSplitButton()
        Me.SP1 = New System.Windows.Forms.SplitContainer()
        Me.P_Search = New System.Windows.Forms.Panel()
        Me.cboAndOr = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNG = New System.Windows.Forms.ComboBox()
        Me.txtCatalogCode = New System.Windows.Forms.TextBox()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.GBox_G = New System.Windows.Forms.GroupBox()
        Me.treeGenre = New System.Windows.Forms.TreeView()
        Me.ImageList_Tree = New System.Windows.Forms.ImageList(Me.components)
        Me.txtKey = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMinPrice = New System.Windows.Forms.TextBox()
        Me.txtMaxPrice = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboSort = New System.Windows.Forms.ComboBox()
        Me.Tab_2 = New System.Windows.Forms.TabControl()
        Me.tabResult = New System.Windows.Forms.TabPage()
        Me.TL1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.G_Condition = New System.Windows.Forms.GroupBox()
        Me.lblURL = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.chkTax = New System.Windows.Forms.CheckBox()
        Me.ImageList_CHK = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.chkSale = New System.Windows.Forms.CheckBox()
        Me.chkCard = New System.Windows.Forms.CheckBox()
        Me.chkSend = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdGoSite = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.SP2 = New System.Windows.Forms.SplitContainer()
        Me.dgItems = New System.Windows.Forms.DataGridView()
        Me.Image = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ItemName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SendFee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CardOK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Review = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemValid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BigImage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Explain = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemURL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Aff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaleStart = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaleEnd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShopName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShopURL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GenreID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wbDetail = New System.Windows.Forms.WebBrowser()
        Me.ImageList_Other = New System.Windows.Forms.ImageList(Me.components)
        Me.nIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.TabRoot = New System.Windows.Forms.TabControl()
        Me.tabItem = New System.Windows.Forms.TabPage()
        Me.tabCatalog = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.P_CatalogSearch = New System.Windows.Forms.Panel()
        Me.cmdSearch_C = New System.Windows.Forms.Button()
        Me.GBox_G_C = New System.Windows.Forms.GroupBox()
        Me.treeGenre_C = New System.Windows.Forms.TreeView()
        Me.txtKey_C = New System.Windows.Forms.ComboBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cboRelease_C = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.cboSort_C = New System.Windows.Forms.ComboBox()
        Me.tabResult_C = New System.Windows.Forms.TabControl()
        Me.TabCat = New System.Windows.Forms.TabPage()
        Me.TLP01 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblPrice = New System.Windows.Forms.Label()
        Me.cmdSearchThis = New System.Windows.Forms.Button()
        Me.lblExplain = New System.Windows.Forms.Label()
        Me.lblCatalogName = New System.Windows.Forms.Label()
        Me.picItem = New System.Windows.Forms.PictureBox()
        Me.dgItems_C = New System.Windows.Forms.DataGridView()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.img = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabTravel = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.P_TravelSearch = New System.Windows.Forms.Panel()
        Me.chkDR = New System.Windows.Forms.CheckBox()
        Me.chkOnsen = New System.Windows.Forms.CheckBox()
        Me.chkWeb = New System.Windows.Forms.CheckBox()
        Me.chkBF = New System.Windows.Forms.CheckBox()
        Me.chkDaiyoku = New System.Windows.Forms.CheckBox()
        Me.chkKinen = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboRooms = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cboNum7 = New System.Windows.Forms.ComboBox()
        Me.cboNum6 = New System.Windows.Forms.ComboBox()
        Me.cboNum5 = New System.Windows.Forms.ComboBox()
        Me.cboNum4 = New System.Windows.Forms.ComboBox()
        Me.cboNum3 = New System.Windows.Forms.ComboBox()
        Me.cboNum2 = New System.Windows.Forms.ComboBox()
        Me.cboNum1 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.dpOut = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dpIn = New System.Windows.Forms.DateTimePicker()
        Me.cmdHotelSearch = New System.Windows.Forms.Button()
        Me.grpArea = New System.Windows.Forms.GroupBox()
        Me.treeArea = New System.Windows.Forms.TreeView()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.cboPriceMax = New System.Windows.Forms.ComboBox()
        Me.cboPriceMin = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabTravelResult = New System.Windows.Forms.TabControl()
        Me.tabHotel = New System.Windows.Forms.TabPage()
        Me.spTravelBase = New System.Windows.Forms.SplitContainer()
        Me.TableUpper = New System.Windows.Forms.TableLayoutPanel()
        Me.dgItems_T = New System.Windows.Forms.DataGridView()
        Me.hotelImageUrl = New System.Windows.Forms.DataGridViewImageColumn()
        Me.hotelImageUrl2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hotelNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hotelName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hotelKanaName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hotelSpecial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.checkinTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.checkoutTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.latitude = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.longitude = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.postalCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.address1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.address2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.telephoneNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.faxNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.access = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nearestStationName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.parkingInformation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hotelClassCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.recordCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lowestCharge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.highestCharge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hotelInformationUrl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.roomClass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.roomName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.planId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.planContents = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pointRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.withDinnerFlag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dinnerSelectFlag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.withBreakfastFlag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.breakfastSelectFlag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.settleWay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.reserveUrl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.reserveAffiliateUrl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hotelAffiliateUrl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lastCheckinTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.roomFixture = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hotelFixture = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.privilege = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.aboutPointAdd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.aboutMileageAdd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.aboutMealPlace = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.aboutBath = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.availableCreditCard = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.aboutCreditCardNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.aboutLeisure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.note = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cancelPolicy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.linguisticLevel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.handicappedFixture = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.otherInformation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.roomImageUrl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hotelMapImageUrl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.getFlag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p_Filter = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkBFF = New System.Windows.Forms.CheckBox()
        Me.chkDRF = New System.Windows.Forms.CheckBox()
        Me.chkPension = New System.Windows.Forms.CheckBox()
        Me.chkRyokan = New System.Windows.Forms.CheckBox()
        Me.chkHotel = New System.Windows.Forms.CheckBox()
        Me.TableLower = New System.Windows.Forms.TableLayoutPanel()
        Me.tsTravel = New System.Windows.Forms.ToolStrip()
        Me.cmdReserve = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdDetail = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdUpHide = New System.Windows.Forms.ToolStripButton()
        Me.cmdDwHide = New System.Windows.Forms.ToolStripButton()
        Me.cmdCenter = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TabHotelDetail = New System.Windows.Forms.TabControl()
        Me.tabDetail1 = New System.Windows.Forms.TabPage()
        Me.wbHotel = New System.Windows.Forms.WebBrowser()
        Me.tabDetail2 = New System.Windows.Forms.TabPage()
        Me.wbGoogle = New System.Windows.Forms.WebBrowser()
        Me.P_Top.SuspendLayout()
        Me.tsMain.SuspendLayout()
        Me.p_Bottom.SuspendLayout()
        Me.sBar.SuspendLayout()
        Me.SP1.Panel1.SuspendLayout()
        Me.SP1.Panel2.SuspendLayout()
        Me.SP1.SuspendLayout()
        Me.P_Search.SuspendLayout()
        Me.GBox_G.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Tab_2.SuspendLayout()
        Me.tabResult.SuspendLayout()
        Me.TL1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.G_Condition.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SP2.Panel1.SuspendLayout()
        Me.SP2.Panel2.SuspendLayout()
        Me.SP2.SuspendLayout()
        CType(Me.dgItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabRoot.SuspendLayout()
        Me.tabItem.SuspendLayout()
        Me.tabCatalog.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.P_CatalogSearch.SuspendLayout()
        Me.GBox_G_C.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.tabResult_C.SuspendLayout()
        Me.TabCat.SuspendLayout()
        Me.TLP01.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgItems_C, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTravel.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.P_TravelSearch.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grpArea.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabTravelResult.SuspendLayout()
        Me.tabHotel.SuspendLayout()
        Me.spTravelBase.Panel1.SuspendLayout()
        Me.spTravelBase.Panel2.SuspendLayout()
        Me.spTravelBase.SuspendLayout()
        Me.TableUpper.SuspendLayout()
        CType(Me.dgItems_T, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p_Filter.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TableLower.SuspendLayout()
        Me.tsTravel.SuspendLayout()
        Me.TabHotelDetail.SuspendLayout()
        Me.tabDetail1.SuspendLayout()
        Me.tabDetail2.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_Top
        '
        Me.P_Top.Controls.Add(Me.tsMain)
        Me.P_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.P_Top.Location = New System.Drawing.Point(0, 0)
        Me.P_Top.Name = "P_Top"
        Me.P_Top.Size = New System.Drawing.Size(1000, 27)
        Me.P_Top.TabIndex = 1
        Me.P_Top.Visible = False
        '
        'tsMain
        '
        Me.tsMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdHelp2})
        Me.tsMain.Location = New System.Drawing.Point(0, 0)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.Size = New System.Drawing.Size(1000, 27)
        Me.tsMain.TabIndex = 0
        '
        'cmdHelp2
        '
        Me.cmdHelp2.Image = CType(resources.GetObject("cmdHelp2.Image"), System.Drawing.Image)
        Me.cmdHelp2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdHelp2.Name = "cmdHelp2"
        Me.cmdHelp2.Size = New System.Drawing.Size(53, 24)
        Me.cmdHelp2.Text = "HELP"
        '
        'p_Bottom
        '
        Me.p_Bottom.Controls.Add(Me.sBar)
        Me.p_Bottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.p_Bottom.Location = New System.Drawing.Point(0, 644)
        Me.p_Bottom.Name = "p_Bottom"
        Me.p_Bottom.Size = New System.Drawing.Size(1000, 24)
        Me.p_Bottom.TabIndex = 3
        '
        'sBar
        '
        Me.sBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.pStatus, Me.pBar, Me.cmdCancel, Me.ToolStripStatusLabel2, Me.pStatus_C, Me.pBar_C, Me.cmdCancel_C, Me.ToolStripStatusLabel3, Me.pStatus_T, Me.pBar_T, Me.cmdCancel_T})
        Me.sBar.Location = New System.Drawing.Point(0, 1)
        Me.sBar.Name = "sBar"
        Me.sBar.Size = New System.Drawing.Size(1000, 23)
        Me.sBar.TabIndex = 6
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(123, 18)
        Me.ToolStripStatusLabel1.Text = "商品検索取得状況　：　"
        '
        'pStatus
        '
        Me.pStatus.Name = "pStatus"
        Me.pStatus.Size = New System.Drawing.Size(0, 18)
        '
        'pBar
        '
        Me.pBar.Name = "pBar"
        Me.pBar.Size = New System.Drawing.Size(60, 17)
        '
        'cmdCancel
        '
        Me.cmdCancel.DropDownButtonWidth = 0
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(50, 21)
        Me.cmdCancel.Text = "中止"
        Me.cmdCancel.Visible = False
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(158, 18)
        Me.ToolStripStatusLabel2.Text = "　　　カタログ検索取得状況　：　"
        '
        'pStatus_C
        '
        Me.pStatus_C.Name = "pStatus_C"
        Me.pStatus_C.Size = New System.Drawing.Size(0, 18)
        '
        'pBar_C
        '
        Me.pBar_C.Name = "pBar_C"
        Me.pBar_C.Size = New System.Drawing.Size(60, 17)
        '
        'cmdCancel_C
        '
        Me.cmdCancel_C.DropDownButtonWidth = 0
        Me.cmdCancel_C.Image = CType(resources.GetObject("cmdCancel_C.Image"), System.Drawing.Image)
        Me.cmdCancel_C.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCancel_C.Name = "cmdCancel_C"
        Me.cmdCancel_C.Size = New System.Drawing.Size(50, 21)
        Me.cmdCancel_C.Text = "中止"
        Me.cmdCancel_C.Visible = False
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(152, 18)
        Me.ToolStripStatusLabel3.Text = "　　　ホテル検索取得状況　：　"
        '
        'pStatus_T
        '
        Me.pStatus_T.Name = "pStatus_T"
        Me.pStatus_T.Size = New System.Drawing.Size(0, 18)
        '
        'pBar_T
        '
        Me.pBar_T.Name = "pBar_T"
        Me.pBar_T.Size = New System.Drawing.Size(60, 17)
        '
        'cmdCancel_T
        '
        Me.cmdCancel_T.DropDownButtonWidth = 0
        Me.cmdCancel_T.Image = CType(resources.GetObject("cmdCancel_T.Image"), System.Drawing.Image)
        Me.cmdCancel_T.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCancel_T.Name = "cmdCancel_T"
        Me.cmdCancel_T.Size = New System.Drawing.Size(50, 21)
        Me.cmdCancel_T.Text = "中止"
        Me.cmdCancel_T.Visible = False
        '
        'SP1
        '
        Me.SP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SP1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SP1.IsSplitterFixed = True
        Me.SP1.Location = New System.Drawing.Point(0, 0)
        Me.SP1.Name = "SP1"
        '
        'SP1.Panel1
        '
        Me.SP1.Panel1.Controls.Add(Me.P_Search)
        '
        'SP1.Panel2
        '
        Me.SP1.Panel2.Controls.Add(Me.Tab_2)
        Me.SP1.Size = New System.Drawing.Size(992, 579)
        Me.SP1.SplitterDistance = 224
        Me.SP1.TabIndex = 5
        '
        'P_Search
        '
        Me.P_Search.Controls.Add(Me.cboAndOr)
        Me.P_Search.Controls.Add(Me.Label8)
        Me.P_Search.Controls.Add(Me.txtNG)
        Me.P_Search.Controls.Add(Me.txtCatalogCode)
        Me.P_Search.Controls.Add(Me.cmdSearch)
        Me.P_Search.Controls.Add(Me.GBox_G)
        Me.P_Search.Controls.Add(Me.txtKey)
        Me.P_Search.Controls.Add(Me.GroupBox2)
        Me.P_Search.Controls.Add(Me.Label3)
        Me.P_Search.Controls.Add(Me.GroupBox1)
        Me.P_Search.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P_Search.Location = New System.Drawing.Point(0, 0)
        Me.P_Search.Name = "P_Search"
        Me.P_Search.Size = New System.Drawing.Size(224, 579)
        Me.P_Search.TabIndex = 3
        '
        'cboAndOr
        '
        Me.cboAndOr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAndOr.FormattingEnabled = True
        Me.cboAndOr.Items.AddRange(New Object() {"をすべてを含む", "のいずれかを含む"})
        Me.cboAndOr.Location = New System.Drawing.Point(47, 50)
        Me.cboAndOr.Name = "cboAndOr"
        Me.cboAndOr.Size = New System.Drawing.Size(108, 20)
        Me.cboAndOr.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(161, 87)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 12)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "を除く"
        '
        'txtNG
        '
        Me.txtNG.FormattingEnabled = True
        Me.txtNG.Location = New System.Drawing.Point(18, 79)
        Me.txtNG.Name = "txtNG"
        Me.txtNG.Size = New System.Drawing.Size(137, 20)
        Me.txtNG.TabIndex = 2
        '
        'txtCatalogCode
        '
        Me.txtCatalogCode.Location = New System.Drawing.Point(155, 3)
        Me.txtCatalogCode.Name = "txtCatalogCode"
        Me.txtCatalogCode.Size = New System.Drawing.Size(66, 19)
        Me.txtCatalogCode.TabIndex = 10
        Me.txtCatalogCode.Visible = False
        '
        'cmdSearch
        '
        Me.cmdSearch.Image = CType(resources.GetObject("cmdSearch.Image"), System.Drawing.Image)
        Me.cmdSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSearch.Location = New System.Drawing.Point(166, 28)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(55, 42)
        Me.cmdSearch.TabIndex = 7
        Me.cmdSearch.Text = " 　 検索"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'GBox_G
        '
        Me.GBox_G.Controls.Add(Me.treeGenre)
        Me.GBox_G.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.GBox_G.Location = New System.Drawing.Point(3, 212)
        Me.GBox_G.Name = "GBox_G"
        Me.GBox_G.Size = New System.Drawing.Size(221, 363)
        Me.GBox_G.TabIndex = 7
        Me.GBox_G.TabStop = False
        Me.GBox_G.Text = "ジャンル"
        '
        'treeGenre
        '
        Me.treeGenre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeGenre.ImageIndex = 0
        Me.treeGenre.ImageList = Me.ImageList_Tree
        Me.treeGenre.Location = New System.Drawing.Point(3, 15)
        Me.treeGenre.Name = "treeGenre"
        Me.treeGenre.SelectedImageIndex = 1
        Me.treeGenre.ShowNodeToolTips = True
        Me.treeGenre.Size = New System.Drawing.Size(215, 345)
        Me.treeGenre.TabIndex = 6
        '
        'ImageList_Tree
        '
        Me.ImageList_Tree.ImageStream = CType(resources.GetObject("ImageList_Tree.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Tree.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Tree.Images.SetKeyName(0, "aqua_snow.jpg")
        Me.ImageList_Tree.Images.SetKeyName(1, "aqua_pink.jpg")
        Me.ImageList_Tree.Images.SetKeyName(2, "16_close_folder.ico")
        Me.ImageList_Tree.Images.SetKeyName(3, "16_open_folder.ico")
        '
        'txtKey
        '
        Me.txtKey.FormattingEnabled = True
        Me.txtKey.Location = New System.Drawing.Point(18, 28)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = New System.Drawing.Size(137, 20)
        Me.txtKey.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtMinPrice)
        Me.GroupBox2.Controls.Add(Me.txtMaxPrice)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(3, 162)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(219, 44)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "価格"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(177, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "円"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(75, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "円　～"
        '
        'txtMinPrice
        '
        Me.txtMinPrice.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtMinPrice.Location = New System.Drawing.Point(15, 18)
        Me.txtMinPrice.Name = "txtMinPrice"
        Me.txtMinPrice.Size = New System.Drawing.Size(54, 19)
        Me.txtMinPrice.TabIndex = 4
        Me.txtMinPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxPrice
        '
        Me.txtMaxPrice.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtMaxPrice.Location = New System.Drawing.Point(116, 18)
        Me.txtMaxPrice.Name = "txtMaxPrice"
        Me.txtMaxPrice.Size = New System.Drawing.Size(55, 19)
        Me.txtMaxPrice.TabIndex = 5
        Me.txtMaxPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(9, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "キーワード"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboSort)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 110)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(218, 46)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "並び順"
        '
        'cboSort
        '
        Me.cboSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSort.FormattingEnabled = True
        Me.cboSort.Items.AddRange(New Object() {"価格が安い順", "価格が高い順", "レビュー件数が少ない順", "レビュー件数が多い順", "商品更新日時が古い順", "商品更新日時が新しい順", "アフィリエイト料率が低い順", "アフィリエイト料率が高い順", "ランダム順"})
        Me.cboSort.Location = New System.Drawing.Point(15, 18)
        Me.cboSort.Name = "cboSort"
        Me.cboSort.Size = New System.Drawing.Size(193, 20)
        Me.cboSort.TabIndex = 3
        '
        'Tab_2
        '
        Me.Tab_2.Controls.Add(Me.tabResult)
        Me.Tab_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab_2.ImageList = Me.ImageList_Other
        Me.Tab_2.Location = New System.Drawing.Point(0, 0)
        Me.Tab_2.Name = "Tab_2"
        Me.Tab_2.SelectedIndex = 0
        Me.Tab_2.Size = New System.Drawing.Size(764, 579)
        Me.Tab_2.TabIndex = 0
        '
        'tabResult
        '
        Me.tabResult.Controls.Add(Me.TL1)
        Me.tabResult.ImageIndex = 6
        Me.tabResult.Location = New System.Drawing.Point(4, 23)
        Me.tabResult.Name = "tabResult"
        Me.tabResult.Padding = New System.Windows.Forms.Padding(3)
        Me.tabResult.Size = New System.Drawing.Size(756, 552)
        Me.tabResult.TabIndex = 0
        Me.tabResult.Text = "商品検索結果"
        Me.tabResult.UseVisualStyleBackColor = True
        '
        'TL1
        '
        Me.TL1.ColumnCount = 1
        Me.TL1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TL1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TL1.Controls.Add(Me.SP2, 0, 1)
        Me.TL1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TL1.Location = New System.Drawing.Point(3, 3)
        Me.TL1.Name = "TL1"
        Me.TL1.RowCount = 2
        Me.TL1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TL1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TL1.Size = New System.Drawing.Size(750, 546)
        Me.TL1.TabIndex = 5
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 422.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.G_Condition, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(750, 75)
        Me.TableLayoutPanel2.TabIndex = 11
        '
        'G_Condition
        '
        Me.G_Condition.Controls.Add(Me.lblURL)
        Me.G_Condition.Controls.Add(Me.PictureBox4)
        Me.G_Condition.Controls.Add(Me.PictureBox3)
        Me.G_Condition.Controls.Add(Me.PictureBox2)
        Me.G_Condition.Controls.Add(Me.chkTax)
        Me.G_Condition.Controls.Add(Me.PictureBox1)
        Me.G_Condition.Controls.Add(Me.chkSale)
        Me.G_Condition.Controls.Add(Me.chkCard)
        Me.G_Condition.Controls.Add(Me.chkSend)
        Me.G_Condition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.G_Condition.Location = New System.Drawing.Point(3, 3)
        Me.G_Condition.Name = "G_Condition"
        Me.G_Condition.Size = New System.Drawing.Size(416, 69)
        Me.G_Condition.TabIndex = 6
        Me.G_Condition.TabStop = False
        Me.G_Condition.Text = "絞込み表示"
        '
        'lblURL
        '
        Me.lblURL.AutoSize = True
        Me.lblURL.Location = New System.Drawing.Point(587, 19)
        Me.lblURL.Name = "lblURL"
        Me.lblURL.Size = New System.Drawing.Size(0, 12)
        Me.lblURL.TabIndex = 9
        Me.lblURL.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(211, 35)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(29, 26)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 8
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(211, 12)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(29, 24)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 7
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(21, 35)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(29, 29)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'chkTax
        '
        Me.chkTax.AutoSize = True
        Me.chkTax.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkTax.ImageKey = "(なし)"
        Me.chkTax.ImageList = Me.ImageList_CHK
        Me.chkTax.Location = New System.Drawing.Point(53, 18)
        Me.chkTax.Name = "chkTax"
        Me.chkTax.Size = New System.Drawing.Size(93, 16)
        Me.chkTax.TabIndex = 0
        Me.chkTax.Text = "税込のみ表示"
        Me.chkTax.UseVisualStyleBackColor = True
        '
        'ImageList_CHK
        '
        Me.ImageList_CHK.ImageStream = CType(resources.GetObject("ImageList_CHK.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_CHK.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_CHK.Images.SetKeyName(0, "16_en.ico")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(21, 12)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(29, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'chkSale
        '
        Me.chkSale.AutoSize = True
        Me.chkSale.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkSale.ImageList = Me.ImageList_CHK
        Me.chkSale.Location = New System.Drawing.Point(243, 42)
        Me.chkSale.Name = "chkSale"
        Me.chkSale.Size = New System.Drawing.Size(105, 16)
        Me.chkSale.TabIndex = 3
        Me.chkSale.Text = "購入可のみ表示"
        Me.chkSale.UseVisualStyleBackColor = True
        '
        'chkCard
        '
        Me.chkCard.AutoSize = True
        Me.chkCard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkCard.ImageList = Me.ImageList_CHK
        Me.chkCard.Location = New System.Drawing.Point(53, 42)
        Me.chkCard.Name = "chkCard"
        Me.chkCard.Size = New System.Drawing.Size(112, 16)
        Me.chkCard.TabIndex = 2
        Me.chkCard.Text = "カードOKのみ表示"
        Me.chkCard.UseVisualStyleBackColor = True
        '
        'chkSend
        '
        Me.chkSend.AutoSize = True
        Me.chkSend.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkSend.ImageList = Me.ImageList_CHK
        Me.chkSend.Location = New System.Drawing.Point(243, 18)
        Me.chkSend.Name = "chkSend"
        Me.chkSend.Size = New System.Drawing.Size(105, 16)
        Me.chkSend.TabIndex = 1
        Me.chkSend.Text = "送料込のみ表示"
        Me.chkSend.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cmdGoSite)
        Me.Panel2.Controls.Add(Me.cmdHelp)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(425, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(322, 69)
        Me.Panel2.TabIndex = 7
        '
        'cmdGoSite
        '
        Me.cmdGoSite.Enabled = False
        Me.cmdGoSite.Image = CType(resources.GetObject("cmdGoSite.Image"), System.Drawing.Image)
        Me.cmdGoSite.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdGoSite.Location = New System.Drawing.Point(114, 15)
        Me.cmdGoSite.Name = "cmdGoSite"
        Me.cmdGoSite.Size = New System.Drawing.Size(157, 39)
        Me.cmdGoSite.TabIndex = 4
        Me.cmdGoSite.Text = "商品購入サイトへ行く       "
        Me.cmdGoSite.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.Location = New System.Drawing.Point(69, 15)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(39, 39)
        Me.cmdHelp.TabIndex = 10
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'SP2
        '
        Me.SP2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SP2.Location = New System.Drawing.Point(3, 78)
        Me.SP2.Name = "SP2"
        '
        'SP2.Panel1
        '
        Me.SP2.Panel1.Controls.Add(Me.dgItems)
        '
        'SP2.Panel2
        '
        Me.SP2.Panel2.Controls.Add(Me.wbDetail)
        Me.SP2.Size = New System.Drawing.Size(744, 465)
        Me.SP2.SplitterDistance = 417
        Me.SP2.TabIndex = 6
        '
        'dgItems
        '
        Me.dgItems.AllowUserToAddRows = False
        Me.dgItems.AllowUserToDeleteRows = False
        Me.dgItems.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle37.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.dgItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgItems.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Image, Me.ItemName, Me.Price, Me.Tax, Me.SendFee, Me.CardOK, Me.Review, Me.ItemValid, Me.ItemCode, Me.BigImage, Me.Explain, Me.ItemURL, Me.Aff, Me.SaleStart, Me.SaleEnd, Me.ShopName, Me.ShopURL, Me.GenreID})
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle42.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgItems.DefaultCellStyle = DataGridViewCellStyle42
        Me.dgItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgItems.GridColor = System.Drawing.Color.Silver
        Me.dgItems.Location = New System.Drawing.Point(0, 0)
        Me.dgItems.MultiSelect = False
        Me.dgItems.Name = "dgItems"
        Me.dgItems.ReadOnly = True
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle43.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle43.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle43.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgItems.RowHeadersDefaultCellStyle = DataGridViewCellStyle43
        Me.dgItems.RowHeadersVisible = False
        Me.dgItems.RowTemplate.Height = 21
        Me.dgItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgItems.Size = New System.Drawing.Size(417, 465)
        Me.dgItems.TabIndex = 3
        '
        'Image
        '
        Me.Image.HeaderText = "イメージ"
        Me.Image.Image = CType(resources.GetObject("Image.Image"), System.Drawing.Image)
        Me.Image.Name = "Image"
        Me.Image.ReadOnly = True
        Me.Image.Width = 70
        '
        'ItemName
        '
        Me.ItemName.HeaderText = "商品名"
        Me.ItemName.Name = "ItemName"
        Me.ItemName.ReadOnly = True
        Me.ItemName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ItemName.Width = 160
        '
        'Price
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle39.Format = "N0"
        DataGridViewCellStyle39.NullValue = Nothing
        Me.Price.DefaultCellStyle = DataGridViewCellStyle39
        Me.Price.HeaderText = "価格"
        Me.Price.Name = "Price"
        Me.Price.ReadOnly = True
        Me.Price.Width = 55
        '
        'Tax
        '
        Me.Tax.HeaderText = "税"
        Me.Tax.Name = "Tax"
        Me.Tax.ReadOnly = True
        Me.Tax.Width = 20
        '
        'SendFee
        '
        Me.SendFee.HeaderText = "送料"
        Me.SendFee.Name = "SendFee"
        Me.SendFee.ReadOnly = True
        Me.SendFee.Width = 20
        '
        'CardOK
        '
        Me.CardOK.HeaderText = "カード"
        Me.CardOK.Name = "CardOK"
        Me.CardOK.ReadOnly = True
        Me.CardOK.Width = 20
        '
        'Review
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Review.DefaultCellStyle = DataGridViewCellStyle38
        Me.Review.HeaderText = "レビュー数"
        Me.Review.Name = "Review"
        Me.Review.ReadOnly = True
        Me.Review.Width = 30
        '
        'ItemValid
        '
        Me.ItemValid.HeaderText = "購入可否"
        Me.ItemValid.Name = "ItemValid"
        Me.ItemValid.ReadOnly = True
        Me.ItemValid.Width = 20
        '
        'ItemCode
        '
        Me.ItemCode.HeaderText = "商品コード"
        Me.ItemCode.Name = "ItemCode"
        Me.ItemCode.ReadOnly = True
        Me.ItemCode.Visible = False
        '
        'BigImage
        '
        Me.BigImage.HeaderText = "イメージ大"
        Me.BigImage.Name = "BigImage"
        Me.BigImage.ReadOnly = True
        Me.BigImage.Visible = False
        '
        'Explain
        '
        Me.Explain.HeaderText = "説明"
        Me.Explain.Name = "Explain"
        Me.Explain.ReadOnly = True
        Me.Explain.Visible = False
        '
        'ItemURL
        '
        Me.ItemURL.HeaderText = "URL"
        Me.ItemURL.Name = "ItemURL"
        Me.ItemURL.ReadOnly = True
        Me.ItemURL.Visible = False
        '
        'Aff
        '
        Me.Aff.HeaderText = "アフィリエイト"
        Me.Aff.Name = "Aff"
        Me.Aff.ReadOnly = True
        Me.Aff.Visible = False
        '
        'SaleStart
        '
        Me.SaleStart.HeaderText = "販売開始"
        Me.SaleStart.Name = "SaleStart"
        Me.SaleStart.ReadOnly = True
        Me.SaleStart.Visible = False
        '
        'SaleEnd
        '
        Me.SaleEnd.HeaderText = "販売終了"
        Me.SaleEnd.Name = "SaleEnd"
        Me.SaleEnd.ReadOnly = True
        Me.SaleEnd.Visible = False
        '
        'ShopName
        '
        Me.ShopName.HeaderText = "ショップ"
        Me.ShopName.Name = "ShopName"
        Me.ShopName.ReadOnly = True
        Me.ShopName.Visible = False
        '
        'ShopURL
        '
        Me.ShopURL.HeaderText = "ショップURL"
        Me.ShopURL.Name = "ShopURL"
        Me.ShopURL.ReadOnly = True
        Me.ShopURL.Visible = False
        '
        'GenreID
        '
        Me.GenreID.HeaderText = "ジャンルID"
        Me.GenreID.Name = "GenreID"
        Me.GenreID.ReadOnly = True
        Me.GenreID.Visible = False
        '
        'wbDetail
        '
        Me.wbDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbDetail.Location = New System.Drawing.Point(0, 0)
        Me.wbDetail.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbDetail.Name = "wbDetail"
        Me.wbDetail.Size = New System.Drawing.Size(323, 465)
        Me.wbDetail.TabIndex = 0
        '
        'ImageList_Other
        '
        Me.ImageList_Other.ImageStream = CType(resources.GetObject("ImageList_Other.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Other.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Other.Images.SetKeyName(0, "1pix.gif")
        Me.ImageList_Other.Images.SetKeyName(1, "serch.ico")
        Me.ImageList_Other.Images.SetKeyName(2, "rakurakurakuten.ico")
        Me.ImageList_Other.Images.SetKeyName(3, "xpicon (77).ico")
        Me.ImageList_Other.Images.SetKeyName(4, "xpicon.ico")
        Me.ImageList_Other.Images.SetKeyName(5, "xpicon (151).ico")
        Me.ImageList_Other.Images.SetKeyName(6, "favicon.ico")
        Me.ImageList_Other.Images.SetKeyName(7, "xpicon (109).ico")
        Me.ImageList_Other.Images.SetKeyName(8, "AI.gif")
        Me.ImageList_Other.Images.SetKeyName(9, "favicon.ico")
        Me.ImageList_Other.Images.SetKeyName(10, "information.ico")
        '
        'nIcon
        '
        Me.nIcon.Text = "楽楽楽天"
        Me.nIcon.Visible = True
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "イメージ"
        Me.DataGridViewImageColumn1.Image = CType(resources.GetObject("DataGridViewImageColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Width = 70
        '
        'TabRoot
        '
        Me.TabRoot.Controls.Add(Me.tabItem)
        Me.TabRoot.Controls.Add(Me.tabCatalog)
        Me.TabRoot.Controls.Add(Me.tabTravel)
        Me.TabRoot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabRoot.ImageList = Me.ImageList_Other
        Me.TabRoot.ItemSize = New System.Drawing.Size(82, 30)
        Me.TabRoot.Location = New System.Drawing.Point(0, 27)
        Me.TabRoot.Margin = New System.Windows.Forms.Padding(0)
        Me.TabRoot.Name = "TabRoot"
        Me.TabRoot.Padding = New System.Drawing.Point(0, 0)
        Me.TabRoot.SelectedIndex = 0
        Me.TabRoot.Size = New System.Drawing.Size(1000, 617)
        Me.TabRoot.TabIndex = 6
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.SP1)
        Me.tabItem.ImageKey = "rakurakurakuten.ico"
        Me.tabItem.Location = New System.Drawing.Point(4, 34)
        Me.tabItem.Name = "tabItem"
        Me.tabItem.Size = New System.Drawing.Size(992, 579)
        Me.tabItem.TabIndex = 0
        Me.tabItem.Text = "楽天市場"
        Me.tabItem.UseVisualStyleBackColor = True
        '
        'tabCatalog
        '
        Me.tabCatalog.Controls.Add(Me.SplitContainer1)
        Me.tabCatalog.ImageIndex = 3
        Me.tabCatalog.Location = New System.Drawing.Point(4, 34)
        Me.tabCatalog.Name = "tabCatalog"
        Me.tabCatalog.Size = New System.Drawing.Size(992, 579)
        Me.tabCatalog.TabIndex = 1
        Me.tabCatalog.Text = "カタログ検索"
        Me.tabCatalog.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.P_CatalogSearch)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.tabResult_C)
        Me.SplitContainer1.Size = New System.Drawing.Size(992, 579)
        Me.SplitContainer1.SplitterDistance = 222
        Me.SplitContainer1.TabIndex = 6
        '
        'P_CatalogSearch
        '
        Me.P_CatalogSearch.Controls.Add(Me.cmdSearch_C)
        Me.P_CatalogSearch.Controls.Add(Me.GBox_G_C)
        Me.P_CatalogSearch.Controls.Add(Me.txtKey_C)
        Me.P_CatalogSearch.Controls.Add(Me.GroupBox6)
        Me.P_CatalogSearch.Controls.Add(Me.Label7)
        Me.P_CatalogSearch.Controls.Add(Me.GroupBox7)
        Me.P_CatalogSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P_CatalogSearch.Location = New System.Drawing.Point(0, 0)
        Me.P_CatalogSearch.Name = "P_CatalogSearch"
        Me.P_CatalogSearch.Size = New System.Drawing.Size(222, 579)
        Me.P_CatalogSearch.TabIndex = 3
        '
        'cmdSearch_C
        '
        Me.cmdSearch_C.Image = CType(resources.GetObject("cmdSearch_C.Image"), System.Drawing.Image)
        Me.cmdSearch_C.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSearch_C.Location = New System.Drawing.Point(156, 13)
        Me.cmdSearch_C.Name = "cmdSearch_C"
        Me.cmdSearch_C.Size = New System.Drawing.Size(55, 42)
        Me.cmdSearch_C.TabIndex = 1
        Me.cmdSearch_C.Text = " 　 検索"
        Me.cmdSearch_C.UseVisualStyleBackColor = True
        '
        'GBox_G_C
        '
        Me.GBox_G_C.Controls.Add(Me.treeGenre_C)
        Me.GBox_G_C.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.GBox_G_C.Location = New System.Drawing.Point(-1, 165)
        Me.GBox_G_C.Name = "GBox_G_C"
        Me.GBox_G_C.Size = New System.Drawing.Size(222, 438)
        Me.GBox_G_C.TabIndex = 7
        Me.GBox_G_C.TabStop = False
        Me.GBox_G_C.Text = "ジャンル"
        '
        'treeGenre_C
        '
        Me.treeGenre_C.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeGenre_C.ImageIndex = 0
        Me.treeGenre_C.ImageList = Me.ImageList_Tree
        Me.treeGenre_C.Location = New System.Drawing.Point(3, 15)
        Me.treeGenre_C.Name = "treeGenre_C"
        Me.treeGenre_C.SelectedImageIndex = 1
        Me.treeGenre_C.ShowNodeToolTips = True
        Me.treeGenre_C.Size = New System.Drawing.Size(216, 420)
        Me.treeGenre_C.TabIndex = 7
        '
        'txtKey_C
        '
        Me.txtKey_C.FormattingEnabled = True
        Me.txtKey_C.Location = New System.Drawing.Point(18, 33)
        Me.txtKey_C.Name = "txtKey_C"
        Me.txtKey_C.Size = New System.Drawing.Size(125, 20)
        Me.txtKey_C.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cboRelease_C)
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.GroupBox6.Location = New System.Drawing.Point(3, 115)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(218, 44)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "発売時期"
        '
        'cboRelease_C
        '
        Me.cboRelease_C.AutoCompleteCustomSource.AddRange(New String() {"発売時期を指定しない", " 1ヶ月以内に発売", " 2ヶ月以内に発売", " 3ヶ月以内に発売", " 4ヶ月以内に発売", " 5ヶ月以内に発売", " 6ヶ月以内に発売", " 7ヶ月以内に発売", " 8ヶ月以内に発売", " 9ヶ月以内に発売", "10ヶ月以内に発売", "11ヶ月以内に発売", "12ヶ月以内に発売"})
        Me.cboRelease_C.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRelease_C.FormattingEnabled = True
        Me.cboRelease_C.Items.AddRange(New Object() {"発売時期を指定しない", " 1ヶ月以内に発売", " 2ヶ月以内に発売", " 3ヶ月以内に発売", " 4ヶ月以内に発売", " 5ヶ月以内に発売", " 6ヶ月以内に発売", " 7ヶ月以内に発売", " 8ヶ月以内に発売", " 9ヶ月以内に発売", "10ヶ月以内に発売", "11ヶ月以内に発売", "12ヶ月以内に発売"})
        Me.cboRelease_C.Location = New System.Drawing.Point(15, 18)
        Me.cboRelease_C.Name = "cboRelease_C"
        Me.cboRelease_C.Size = New System.Drawing.Size(191, 20)
        Me.cboRelease_C.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(9, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "キーワード"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cboSort_C)
        Me.GroupBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.GroupBox7.Location = New System.Drawing.Point(3, 63)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(218, 46)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "並び順"
        '
        'cboSort_C
        '
        Me.cboSort_C.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSort_C.FormattingEnabled = True
        Me.cboSort_C.Items.AddRange(New Object() {"カタログ登録が古い順", "カタログ登録が新しい順", "発売日が古い順", "発売日が新しい順", "レビュー件数が少ない順", "レビュー件数が多い順", "ランダム順"})
        Me.cboSort_C.Location = New System.Drawing.Point(15, 18)
        Me.cboSort_C.Name = "cboSort_C"
        Me.cboSort_C.Size = New System.Drawing.Size(191, 20)
        Me.cboSort_C.TabIndex = 0
        '
        'tabResult_C
        '
        Me.tabResult_C.Controls.Add(Me.TabCat)
        Me.tabResult_C.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabResult_C.ImageList = Me.ImageList_Other
        Me.tabResult_C.Location = New System.Drawing.Point(0, 0)
        Me.tabResult_C.Margin = New System.Windows.Forms.Padding(0)
        Me.tabResult_C.Name = "tabResult_C"
        Me.tabResult_C.SelectedIndex = 0
        Me.tabResult_C.Size = New System.Drawing.Size(766, 579)
        Me.tabResult_C.TabIndex = 0
        '
        'TabCat
        '
        Me.TabCat.Controls.Add(Me.TLP01)
        Me.TabCat.ImageIndex = 6
        Me.TabCat.Location = New System.Drawing.Point(4, 23)
        Me.TabCat.Name = "TabCat"
        Me.TabCat.Size = New System.Drawing.Size(758, 552)
        Me.TabCat.TabIndex = 0
        Me.TabCat.Text = "カタログ検索結果"
        Me.TabCat.UseVisualStyleBackColor = True
        '
        'TLP01
        '
        Me.TLP01.ColumnCount = 1
        Me.TLP01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLP01.Controls.Add(Me.Panel1, 0, 0)
        Me.TLP01.Controls.Add(Me.dgItems_C, 0, 1)
        Me.TLP01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLP01.Location = New System.Drawing.Point(0, 0)
        Me.TLP01.Margin = New System.Windows.Forms.Padding(0)
        Me.TLP01.Name = "TLP01"
        Me.TLP01.RowCount = 2
        Me.TLP01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 136.0!))
        Me.TLP01.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLP01.Size = New System.Drawing.Size(758, 552)
        Me.TLP01.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblPrice)
        Me.Panel1.Controls.Add(Me.cmdSearchThis)
        Me.Panel1.Controls.Add(Me.lblExplain)
        Me.Panel1.Controls.Add(Me.lblCatalogName)
        Me.Panel1.Controls.Add(Me.picItem)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(752, 130)
        Me.Panel1.TabIndex = 4
        '
        'lblPrice
        '
        Me.lblPrice.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(137, Byte), Integer))
        Me.lblPrice.ForeColor = System.Drawing.Color.White
        Me.lblPrice.Location = New System.Drawing.Point(628, 1)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(122, 22)
        Me.lblPrice.TabIndex = 8
        Me.lblPrice.Text = "標準価格"
        Me.lblPrice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdSearchThis
        '
        Me.cmdSearchThis.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSearchThis.ImageKey = "rakurakurakuten.ico"
        Me.cmdSearchThis.ImageList = Me.ImageList_Other
        Me.cmdSearchThis.Location = New System.Drawing.Point(628, 95)
        Me.cmdSearchThis.Name = "cmdSearchThis"
        Me.cmdSearchThis.Size = New System.Drawing.Size(122, 29)
        Me.cmdSearchThis.TabIndex = 9
        Me.cmdSearchThis.Text = " 　この商品を検索"
        Me.cmdSearchThis.UseVisualStyleBackColor = True
        '
        'lblExplain
        '
        Me.lblExplain.BackColor = System.Drawing.Color.Transparent
        Me.lblExplain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblExplain.Location = New System.Drawing.Point(137, 29)
        Me.lblExplain.Name = "lblExplain"
        Me.lblExplain.Size = New System.Drawing.Size(624, 63)
        Me.lblExplain.TabIndex = 7
        Me.lblExplain.Text = "カタログ内容"
        '
        'lblCatalogName
        '
        Me.lblCatalogName.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(137, Byte), Integer))
        Me.lblCatalogName.ForeColor = System.Drawing.Color.White
        Me.lblCatalogName.Location = New System.Drawing.Point(137, 1)
        Me.lblCatalogName.Name = "lblCatalogName"
        Me.lblCatalogName.Size = New System.Drawing.Size(1243, 22)
        Me.lblCatalogName.TabIndex = 6
        Me.lblCatalogName.Text = "カタログ名【型番】"
        Me.lblCatalogName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picItem
        '
        Me.picItem.BackColor = System.Drawing.Color.White
        Me.picItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picItem.Location = New System.Drawing.Point(3, 0)
        Me.picItem.Name = "picItem"
        Me.picItem.Size = New System.Drawing.Size(128, 128)
        Me.picItem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picItem.TabIndex = 5
        Me.picItem.TabStop = False
        '
        'dgItems_C
        '
        Me.dgItems_C.AllowUserToAddRows = False
        Me.dgItems_C.AllowUserToDeleteRows = False
        Me.dgItems_C.AllowUserToResizeRows = False
        Me.dgItems_C.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle41.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgItems_C.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle41
        Me.dgItems_C.ColumnHeadersHeight = 40
        Me.dgItems_C.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgItems_C.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewImageColumn2, Me.img, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn17})
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle50.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle50.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle50.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle50.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle50.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle50.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgItems_C.DefaultCellStyle = DataGridViewCellStyle50
        Me.dgItems_C.GridColor = System.Drawing.Color.Silver
        Me.dgItems_C.Location = New System.Drawing.Point(3, 139)
        Me.dgItems_C.MultiSelect = False
        Me.dgItems_C.Name = "dgItems_C"
        Me.dgItems_C.ReadOnly = True
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle51.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle51.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle51.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle51.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle51.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgItems_C.RowHeadersDefaultCellStyle = DataGridViewCellStyle51
        Me.dgItems_C.RowHeadersVisible = False
        Me.dgItems_C.RowTemplate.Height = 21
        Me.dgItems_C.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgItems_C.Size = New System.Drawing.Size(477, 234)
        Me.dgItems_C.TabIndex = 3
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.HeaderText = "イメージ"
        Me.DataGridViewImageColumn2.Image = CType(resources.GetObject("DataGridViewImageColumn2.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.ReadOnly = True
        Me.DataGridViewImageColumn2.Visible = False
        Me.DataGridViewImageColumn2.Width = 70
        '
        'img
        '
        Me.img.HeaderText = "画像"
        Me.img.Name = "img"
        Me.img.ReadOnly = True
        Me.img.Width = 20
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "カタログ名"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.Width = 180
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn2.HeaderText = "カタログコード"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 90
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "型番"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 90
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle34.Format = "N0"
        DataGridViewCellStyle34.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn7.HeaderText = "標準価格"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 65
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "メーカー"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 70
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "シリーズ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn6.HeaderText = "発売日"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 90
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn13.HeaderText = "レビュー件数"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 50
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "説明"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "URL"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "画像有無"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "画像小"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "画像中"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "ジャンルID"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'tabTravel
        '
        Me.tabTravel.Controls.Add(Me.SplitContainer2)
        Me.tabTravel.ImageIndex = 8
        Me.tabTravel.Location = New System.Drawing.Point(4, 34)
        Me.tabTravel.Name = "tabTravel"
        Me.tabTravel.Padding = New System.Windows.Forms.Padding(3)
        Me.tabTravel.Size = New System.Drawing.Size(992, 579)
        Me.tabTravel.TabIndex = 2
        Me.tabTravel.Text = "楽天トラベル"
        Me.tabTravel.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.P_TravelSearch)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.TabTravelResult)
        Me.SplitContainer2.Size = New System.Drawing.Size(986, 573)
        Me.SplitContainer2.SplitterDistance = 221
        Me.SplitContainer2.TabIndex = 6
        '
        'P_TravelSearch
        '
        Me.P_TravelSearch.Controls.Add(Me.chkDR)
        Me.P_TravelSearch.Controls.Add(Me.chkOnsen)
        Me.P_TravelSearch.Controls.Add(Me.chkWeb)
        Me.P_TravelSearch.Controls.Add(Me.chkBF)
        Me.P_TravelSearch.Controls.Add(Me.chkDaiyoku)
        Me.P_TravelSearch.Controls.Add(Me.chkKinen)
        Me.P_TravelSearch.Controls.Add(Me.GroupBox9)
        Me.P_TravelSearch.Controls.Add(Me.GroupBox5)
        Me.P_TravelSearch.Controls.Add(Me.GroupBox3)
        Me.P_TravelSearch.Controls.Add(Me.cmdHotelSearch)
        Me.P_TravelSearch.Controls.Add(Me.grpArea)
        Me.P_TravelSearch.Controls.Add(Me.GroupBox8)
        Me.P_TravelSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P_TravelSearch.Location = New System.Drawing.Point(0, 0)
        Me.P_TravelSearch.Name = "P_TravelSearch"
        Me.P_TravelSearch.Size = New System.Drawing.Size(221, 573)
        Me.P_TravelSearch.TabIndex = 3
        '
        'chkDR
        '
        Me.chkDR.AutoSize = True
        Me.chkDR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.chkDR.Location = New System.Drawing.Point(123, 336)
        Me.chkDR.Name = "chkDR"
        Me.chkDR.Size = New System.Drawing.Size(68, 16)
        Me.chkDR.TabIndex = 16
        Me.chkDR.Text = "夕食有り"
        Me.chkDR.UseVisualStyleBackColor = True
        '
        'chkOnsen
        '
        Me.chkOnsen.AutoSize = True
        Me.chkOnsen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.chkOnsen.Location = New System.Drawing.Point(123, 318)
        Me.chkOnsen.Name = "chkOnsen"
        Me.chkOnsen.Size = New System.Drawing.Size(48, 16)
        Me.chkOnsen.TabIndex = 15
        Me.chkOnsen.Text = "温泉"
        Me.chkOnsen.UseVisualStyleBackColor = True
        '
        'chkWeb
        '
        Me.chkWeb.AutoSize = True
        Me.chkWeb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.chkWeb.Location = New System.Drawing.Point(123, 300)
        Me.chkWeb.Name = "chkWeb"
        Me.chkWeb.Size = New System.Drawing.Size(85, 16)
        Me.chkWeb.TabIndex = 14
        Me.chkWeb.Text = "インターネット"
        Me.chkWeb.UseVisualStyleBackColor = True
        '
        'chkBF
        '
        Me.chkBF.AutoSize = True
        Me.chkBF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.chkBF.Location = New System.Drawing.Point(12, 336)
        Me.chkBF.Name = "chkBF"
        Me.chkBF.Size = New System.Drawing.Size(68, 16)
        Me.chkBF.TabIndex = 13
        Me.chkBF.Text = "朝食有り"
        Me.chkBF.UseVisualStyleBackColor = True
        '
        'chkDaiyoku
        '
        Me.chkDaiyoku.AutoSize = True
        Me.chkDaiyoku.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.chkDaiyoku.Location = New System.Drawing.Point(12, 318)
        Me.chkDaiyoku.Name = "chkDaiyoku"
        Me.chkDaiyoku.Size = New System.Drawing.Size(80, 16)
        Me.chkDaiyoku.TabIndex = 12
        Me.chkDaiyoku.Text = "大浴場有り"
        Me.chkDaiyoku.UseVisualStyleBackColor = True
        '
        'chkKinen
        '
        Me.chkKinen.AutoSize = True
        Me.chkKinen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.chkKinen.Location = New System.Drawing.Point(12, 300)
        Me.chkKinen.Name = "chkKinen"
        Me.chkKinen.Size = New System.Drawing.Size(78, 16)
        Me.chkKinen.TabIndex = 11
        Me.chkKinen.Text = "禁煙ルーム"
        Me.chkKinen.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label4)
        Me.GroupBox9.Controls.Add(Me.cboRooms)
        Me.GroupBox9.Location = New System.Drawing.Point(7, 359)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(137, 42)
        Me.GroupBox9.TabIndex = 11
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "部屋数"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(87, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "部屋"
        '
        'cboRooms
        '
        Me.cboRooms.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRooms.FormattingEnabled = True
        Me.cboRooms.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboRooms.Location = New System.Drawing.Point(39, 15)
        Me.cboRooms.MaxDropDownItems = 10
        Me.cboRooms.Name = "cboRooms"
        Me.cboRooms.Size = New System.Drawing.Size(42, 20)
        Me.cboRooms.TabIndex = 17
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cboNum7)
        Me.GroupBox5.Controls.Add(Me.cboNum6)
        Me.GroupBox5.Controls.Add(Me.cboNum5)
        Me.GroupBox5.Controls.Add(Me.cboNum4)
        Me.GroupBox5.Controls.Add(Me.cboNum3)
        Me.GroupBox5.Controls.Add(Me.cboNum2)
        Me.GroupBox5.Controls.Add(Me.cboNum1)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 80)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(212, 165)
        Me.GroupBox5.TabIndex = 10
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "人数"
        '
        'cboNum7
        '
        Me.cboNum7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNum7.FormattingEnabled = True
        Me.cboNum7.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboNum7.Location = New System.Drawing.Point(150, 138)
        Me.cboNum7.MaxDropDownItems = 11
        Me.cboNum7.Name = "cboNum7"
        Me.cboNum7.Size = New System.Drawing.Size(44, 20)
        Me.cboNum7.TabIndex = 8
        '
        'cboNum6
        '
        Me.cboNum6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNum6.FormattingEnabled = True
        Me.cboNum6.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboNum6.Location = New System.Drawing.Point(150, 117)
        Me.cboNum6.MaxDropDownItems = 11
        Me.cboNum6.Name = "cboNum6"
        Me.cboNum6.Size = New System.Drawing.Size(44, 20)
        Me.cboNum6.TabIndex = 7
        '
        'cboNum5
        '
        Me.cboNum5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNum5.FormattingEnabled = True
        Me.cboNum5.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboNum5.Location = New System.Drawing.Point(150, 96)
        Me.cboNum5.MaxDropDownItems = 11
        Me.cboNum5.Name = "cboNum5"
        Me.cboNum5.Size = New System.Drawing.Size(44, 20)
        Me.cboNum5.TabIndex = 6
        '
        'cboNum4
        '
        Me.cboNum4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNum4.FormattingEnabled = True
        Me.cboNum4.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboNum4.Location = New System.Drawing.Point(150, 75)
        Me.cboNum4.MaxDropDownItems = 11
        Me.cboNum4.Name = "cboNum4"
        Me.cboNum4.Size = New System.Drawing.Size(44, 20)
        Me.cboNum4.TabIndex = 5
        '
        'cboNum3
        '
        Me.cboNum3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNum3.FormattingEnabled = True
        Me.cboNum3.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboNum3.Location = New System.Drawing.Point(150, 54)
        Me.cboNum3.MaxDropDownItems = 11
        Me.cboNum3.Name = "cboNum3"
        Me.cboNum3.Size = New System.Drawing.Size(44, 20)
        Me.cboNum3.TabIndex = 4
        '
        'cboNum2
        '
        Me.cboNum2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNum2.FormattingEnabled = True
        Me.cboNum2.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboNum2.Location = New System.Drawing.Point(150, 33)
        Me.cboNum2.MaxDropDownItems = 11
        Me.cboNum2.Name = "cboNum2"
        Me.cboNum2.Size = New System.Drawing.Size(44, 20)
        Me.cboNum2.TabIndex = 3
        '
        'cboNum1
        '
        Me.cboNum1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNum1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboNum1.FormattingEnabled = True
        Me.cboNum1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboNum1.Location = New System.Drawing.Point(150, 12)
        Me.cboNum1.MaxDropDownItems = 10
        Me.cboNum1.Name = "cboNum1"
        Me.cboNum1.Size = New System.Drawing.Size(44, 20)
        Me.cboNum1.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(11, 141)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(115, 12)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "幼児(食事・布団不要)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(11, 120)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(82, 12)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "幼児(布団のみ)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(11, 99)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 12)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "幼児(食事のみ)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(11, 78)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(103, 12)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "幼児(食事・布団付)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(11, 57)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 12)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "小学校低学年"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(11, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 12)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "小学校高学年"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(11, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "大人"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dpOut)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.dpIn)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(212, 72)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "日付"
        '
        'dpOut
        '
        Me.dpOut.Location = New System.Drawing.Point(89, 43)
        Me.dpOut.Name = "dpOut"
        Me.dpOut.Size = New System.Drawing.Size(115, 19)
        Me.dpOut.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(11, 46)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 12)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "チェックアウト"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(11, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "チェックイン"
        '
        'dpIn
        '
        Me.dpIn.Location = New System.Drawing.Point(89, 18)
        Me.dpIn.Name = "dpIn"
        Me.dpIn.Size = New System.Drawing.Size(115, 19)
        Me.dpIn.TabIndex = 0
        '
        'cmdHotelSearch
        '
        Me.cmdHotelSearch.Image = CType(resources.GetObject("cmdHotelSearch.Image"), System.Drawing.Image)
        Me.cmdHotelSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdHotelSearch.Location = New System.Drawing.Point(156, 362)
        Me.cmdHotelSearch.Name = "cmdHotelSearch"
        Me.cmdHotelSearch.Size = New System.Drawing.Size(55, 42)
        Me.cmdHotelSearch.TabIndex = 19
        Me.cmdHotelSearch.Text = " 　 検索"
        Me.cmdHotelSearch.UseVisualStyleBackColor = True
        '
        'grpArea
        '
        Me.grpArea.Controls.Add(Me.treeArea)
        Me.grpArea.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.grpArea.Location = New System.Drawing.Point(7, 405)
        Me.grpArea.Name = "grpArea"
        Me.grpArea.Size = New System.Drawing.Size(211, 218)
        Me.grpArea.TabIndex = 7
        Me.grpArea.TabStop = False
        Me.grpArea.Text = "エリア"
        '
        'treeArea
        '
        Me.treeArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeArea.ImageIndex = 0
        Me.treeArea.ImageList = Me.ImageList_Tree
        Me.treeArea.Location = New System.Drawing.Point(3, 15)
        Me.treeArea.Name = "treeArea"
        Me.treeArea.SelectedImageIndex = 1
        Me.treeArea.ShowNodeToolTips = True
        Me.treeArea.Size = New System.Drawing.Size(205, 200)
        Me.treeArea.TabIndex = 18
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.cboPriceMax)
        Me.GroupBox8.Controls.Add(Me.cboPriceMin)
        Me.GroupBox8.Controls.Add(Me.Label5)
        Me.GroupBox8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.GroupBox8.Location = New System.Drawing.Point(7, 250)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(211, 44)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "価格"
        '
        'cboPriceMax
        '
        Me.cboPriceMax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPriceMax.FormattingEnabled = True
        Me.cboPriceMax.Items.AddRange(New Object() {"制限なし", "\5,000", "\6,000", "\7,000", "\8,000", "\9,000", "\10,000", "\11,000", "\12,000", "\13,000", "\14,000", "\15,000", "\16,000", "\17,000", "\18,000", "\19,000", "\20,000", "\21,000", "\22,000", "\23,000", "\24,000", "\25,000", "\26,000", "\27,000", "\28,000", "\29,000", "\30,000", "\31,000", "\32,000", "\33,000", "\34,000", "\35,000", "\36,000", "\37,000", "\38,000", "\39,000", "\40,000", "\41,000", "\42,000", "\43,000", "\44,000", "\45,000", "\46,000", "\47,000", "\48,000", "\49,000", "\50,000", "\51,000", "\52,000", "\53,000", "\54,000", "\55,000", "\56,000", "\57,000", "\58,000", "\59,000", "\60,000", "\61,000", "\62,000", "\63,000", "\64,000", "\65,000", "\66,000", "\67,000", "\68,000", "\69,000", "\70,000", "\71,000", "\72,000", "\73,000", "\74,000", "\75,000", "\76,000", "\77,000", "\78,000", "\79,000", "\80,000", "\81,000", "\82,000", "\83,000", "\84,000", "\85,000", "\86,000", "\87,000", "\88,000", "\89,000", "\90,000", "\91,000", "\92,000", "\93,000", "\94,000", "\95,000", "\96,000", "\97,000", "\98,000", "\99,000", "\100,000"})
        Me.cboPriceMax.Location = New System.Drawing.Point(116, 16)
        Me.cboPriceMax.MaxDropDownItems = 20
        Me.cboPriceMax.Name = "cboPriceMax"
        Me.cboPriceMax.Size = New System.Drawing.Size(88, 20)
        Me.cboPriceMax.TabIndex = 10
        '
        'cboPriceMin
        '
        Me.cboPriceMin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPriceMin.FormattingEnabled = True
        Me.cboPriceMin.Items.AddRange(New Object() {"制限なし", "\5,000", "\6,000", "\7,000", "\8,000", "\9,000", "\10,000", "\11,000", "\12,000", "\13,000", "\14,000", "\15,000", "\16,000", "\17,000", "\18,000", "\19,000", "\20,000", "\21,000", "\22,000", "\23,000", "\24,000", "\25,000", "\26,000", "\27,000", "\28,000", "\29,000", "\30,000", "\31,000", "\32,000", "\33,000", "\34,000", "\35,000", "\36,000", "\37,000", "\38,000", "\39,000", "\40,000", "\41,000", "\42,000", "\43,000", "\44,000", "\45,000", "\46,000", "\47,000", "\48,000", "\49,000", "\50,000", "\51,000", "\52,000", "\53,000", "\54,000", "\55,000", "\56,000", "\57,000", "\58,000", "\59,000", "\60,000", "\61,000", "\62,000", "\63,000", "\64,000", "\65,000", "\66,000", "\67,000", "\68,000", "\69,000", "\70,000", "\71,000", "\72,000", "\73,000", "\74,000", "\75,000", "\76,000", "\77,000", "\78,000", "\79,000", "\80,000", "\81,000", "\82,000", "\83,000", "\84,000", "\85,000", "\86,000", "\87,000", "\88,000", "\89,000", "\90,000", "\91,000", "\92,000", "\93,000", "\94,000", "\95,000", "\96,000", "\97,000", "\98,000", "\99,000", "\100,000"})
        Me.cboPriceMin.Location = New System.Drawing.Point(5, 16)
        Me.cboPriceMin.MaxDropDownItems = 20
        Me.cboPriceMin.Name = "cboPriceMin"
        Me.cboPriceMin.Size = New System.Drawing.Size(88, 20)
        Me.cboPriceMin.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(96, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "～"
        '
        'TabTravelResult
        '
        Me.TabTravelResult.Controls.Add(Me.tabHotel)
        Me.TabTravelResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabTravelResult.ImageList = Me.ImageList_Other
        Me.TabTravelResult.Location = New System.Drawing.Point(0, 0)
        Me.TabTravelResult.Name = "TabTravelResult"
        Me.TabTravelResult.SelectedIndex = 0
        Me.TabTravelResult.Size = New System.Drawing.Size(761, 573)
        Me.TabTravelResult.TabIndex = 0
        '
        'tabHotel
        '
        Me.tabHotel.Controls.Add(Me.spTravelBase)
        Me.tabHotel.ImageIndex = 6
        Me.tabHotel.Location = New System.Drawing.Point(4, 23)
        Me.tabHotel.Name = "tabHotel"
        Me.tabHotel.Size = New System.Drawing.Size(753, 546)
        Me.tabHotel.TabIndex = 0
        Me.tabHotel.Text = "空室照会結果"
        Me.tabHotel.UseVisualStyleBackColor = True
        '
        'spTravelBase
        '
        Me.spTravelBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spTravelBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spTravelBase.Location = New System.Drawing.Point(0, 0)
        Me.spTravelBase.Name = "spTravelBase"
        Me.spTravelBase.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spTravelBase.Panel1
        '
        Me.spTravelBase.Panel1.Controls.Add(Me.TableUpper)
        '
        'spTravelBase.Panel2
        '
        Me.spTravelBase.Panel2.Controls.Add(Me.TableLower)
        Me.spTravelBase.Size = New System.Drawing.Size(753, 546)
        Me.spTravelBase.SplitterDistance = 93
        Me.spTravelBase.TabIndex = 6
        '
        'TableUpper
        '
        Me.TableUpper.ColumnCount = 1
        Me.TableUpper.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableUpper.Controls.Add(Me.dgItems_T, 0, 1)
        Me.TableUpper.Controls.Add(Me.p_Filter, 0, 0)
        Me.TableUpper.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableUpper.Location = New System.Drawing.Point(0, 0)
        Me.TableUpper.Name = "TableUpper"
        Me.TableUpper.RowCount = 2
        Me.TableUpper.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableUpper.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableUpper.Size = New System.Drawing.Size(751, 91)
        Me.TableUpper.TabIndex = 0
        '
        'dgItems_T
        '
        Me.dgItems_T.AllowUserToAddRows = False
        Me.dgItems_T.AllowUserToDeleteRows = False
        Me.dgItems_T.BackgroundColor = System.Drawing.Color.White
        Me.dgItems_T.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle40.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgItems_T.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle40
        Me.dgItems_T.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgItems_T.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.hotelImageUrl, Me.hotelImageUrl2, Me.hotelNo, Me.hotelName, Me.TotalPrice, Me.hotelKanaName, Me.hotelSpecial, Me.checkinTime, Me.checkoutTime, Me.latitude, Me.longitude, Me.postalCode, Me.address1, Me.address2, Me.telephoneNo, Me.faxNo, Me.access, Me.nearestStationName, Me.parkingInformation, Me.hotelClassCode, Me.recordCount, Me.lowestCharge, Me.highestCharge, Me.hotelInformationUrl, Me.roomClass, Me.roomName, Me.planId, Me.planContents, Me.pointRate, Me.withDinnerFlag, Me.dinnerSelectFlag, Me.withBreakfastFlag, Me.breakfastSelectFlag, Me.settleWay, Me.reserveUrl, Me.reserveAffiliateUrl, Me.hotelAffiliateUrl, Me.lastCheckinTime, Me.roomFixture, Me.hotelFixture, Me.privilege, Me.aboutPointAdd, Me.aboutMileageAdd, Me.aboutMealPlace, Me.aboutBath, Me.availableCreditCard, Me.aboutCreditCardNote, Me.aboutLeisure, Me.note, Me.cancelPolicy, Me.linguisticLevel, Me.handicappedFixture, Me.otherInformation, Me.roomImageUrl, Me.hotelMapImageUrl, Me.getFlag})
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle47.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle47.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle47.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle47.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle47.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle47.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgItems_T.DefaultCellStyle = DataGridViewCellStyle47
        Me.dgItems_T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgItems_T.GridColor = System.Drawing.Color.Silver
        Me.dgItems_T.Location = New System.Drawing.Point(3, 53)
        Me.dgItems_T.MultiSelect = False
        Me.dgItems_T.Name = "dgItems_T"
        Me.dgItems_T.ReadOnly = True
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle48.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle48.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle48.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle48.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle48.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle48.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgItems_T.RowHeadersDefaultCellStyle = DataGridViewCellStyle48
        Me.dgItems_T.RowHeadersVisible = False
        Me.dgItems_T.RowTemplate.Height = 21
        Me.dgItems_T.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgItems_T.Size = New System.Drawing.Size(745, 35)
        Me.dgItems_T.TabIndex = 5
        '
        'hotelImageUrl
        '
        Me.hotelImageUrl.HeaderText = "イメージ"
        Me.hotelImageUrl.Image = CType(resources.GetObject("hotelImageUrl.Image"), System.Drawing.Image)
        Me.hotelImageUrl.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.hotelImageUrl.Name = "hotelImageUrl"
        Me.hotelImageUrl.ReadOnly = True
        Me.hotelImageUrl.Width = 50
        '
        'hotelImageUrl2
        '
        Me.hotelImageUrl2.HeaderText = "イメージURL"
        Me.hotelImageUrl2.Name = "hotelImageUrl2"
        Me.hotelImageUrl2.ReadOnly = True
        Me.hotelImageUrl2.Visible = False
        '
        'hotelNo
        '
        Me.hotelNo.HeaderText = "ホテルNo"
        Me.hotelNo.Name = "hotelNo"
        Me.hotelNo.ReadOnly = True
        Me.hotelNo.Visible = False
        '
        'hotelName
        '
        Me.hotelName.HeaderText = "ホテル名"
        Me.hotelName.Name = "hotelName"
        Me.hotelName.ReadOnly = True
        Me.hotelName.Width = 170
        '
        'TotalPrice
        '
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle52.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle52.Format = "N0"
        DataGridViewCellStyle52.NullValue = Nothing
        Me.TotalPrice.DefaultCellStyle = DataGridViewCellStyle52
        Me.TotalPrice.HeaderText = "合計金額"
        Me.TotalPrice.Name = "TotalPrice"
        Me.TotalPrice.ReadOnly = True
        Me.TotalPrice.Width = 60
        '
        'hotelKanaName
        '
        Me.hotelKanaName.HeaderText = "ホテル名(カナ)"
        Me.hotelKanaName.Name = "hotelKanaName"
        Me.hotelKanaName.ReadOnly = True
        Me.hotelKanaName.Visible = False
        '
        'hotelSpecial
        '
        DataGridViewCellStyle53.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.hotelSpecial.DefaultCellStyle = DataGridViewCellStyle53
        Me.hotelSpecial.HeaderText = "施設特色"
        Me.hotelSpecial.Name = "hotelSpecial"
        Me.hotelSpecial.ReadOnly = True
        Me.hotelSpecial.Visible = False
        Me.hotelSpecial.Width = 80
        '
        'checkinTime
        '
        Me.checkinTime.HeaderText = "IN"
        Me.checkinTime.Name = "checkinTime"
        Me.checkinTime.ReadOnly = True
        Me.checkinTime.Width = 35
        '
        'checkoutTime
        '
        Me.checkoutTime.HeaderText = "OUT"
        Me.checkoutTime.Name = "checkoutTime"
        Me.checkoutTime.ReadOnly = True
        Me.checkoutTime.Width = 35
        '
        'latitude
        '
        Me.latitude.HeaderText = "緯度"
        Me.latitude.Name = "latitude"
        Me.latitude.ReadOnly = True
        Me.latitude.Visible = False
        '
        'longitude
        '
        Me.longitude.HeaderText = "経度"
        Me.longitude.Name = "longitude"
        Me.longitude.ReadOnly = True
        Me.longitude.Visible = False
        '
        'postalCode
        '
        Me.postalCode.HeaderText = "郵便番号"
        Me.postalCode.Name = "postalCode"
        Me.postalCode.ReadOnly = True
        Me.postalCode.Visible = False
        '
        'address1
        '
        Me.address1.HeaderText = "住所１"
        Me.address1.Name = "address1"
        Me.address1.ReadOnly = True
        Me.address1.Visible = False
        '
        'address2
        '
        Me.address2.HeaderText = "所在地"
        Me.address2.Name = "address2"
        Me.address2.ReadOnly = True
        Me.address2.Visible = False
        Me.address2.Width = 120
        '
        'telephoneNo
        '
        Me.telephoneNo.HeaderText = "電話番号"
        Me.telephoneNo.Name = "telephoneNo"
        Me.telephoneNo.ReadOnly = True
        Me.telephoneNo.Visible = False
        '
        'faxNo
        '
        Me.faxNo.HeaderText = "ファックス番号"
        Me.faxNo.Name = "faxNo"
        Me.faxNo.ReadOnly = True
        Me.faxNo.Visible = False
        '
        'access
        '
        DataGridViewCellStyle54.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.access.DefaultCellStyle = DataGridViewCellStyle54
        Me.access.HeaderText = "アクセス"
        Me.access.Name = "access"
        Me.access.ReadOnly = True
        Me.access.Visible = False
        '
        'nearestStationName
        '
        Me.nearestStationName.HeaderText = "最寄駅"
        Me.nearestStationName.Name = "nearestStationName"
        Me.nearestStationName.ReadOnly = True
        Me.nearestStationName.Width = 80
        '
        'parkingInformation
        '
        Me.parkingInformation.HeaderText = "駐車場情報"
        Me.parkingInformation.Name = "parkingInformation"
        Me.parkingInformation.ReadOnly = True
        Me.parkingInformation.Visible = False
        '
        'hotelClassCode
        '
        Me.hotelClassCode.HeaderText = "ホテル種別"
        Me.hotelClassCode.Name = "hotelClassCode"
        Me.hotelClassCode.ReadOnly = True
        Me.hotelClassCode.Visible = False
        Me.hotelClassCode.Width = 70
        '
        'recordCount
        '
        Me.recordCount.HeaderText = "レコード件数"
        Me.recordCount.Name = "recordCount"
        Me.recordCount.ReadOnly = True
        Me.recordCount.Visible = False
        '
        'lowestCharge
        '
        Me.lowestCharge.HeaderText = "予約候補内最安値"
        Me.lowestCharge.Name = "lowestCharge"
        Me.lowestCharge.ReadOnly = True
        Me.lowestCharge.Visible = False
        '
        'highestCharge
        '
        Me.highestCharge.HeaderText = "予約候補内最高値"
        Me.highestCharge.Name = "highestCharge"
        Me.highestCharge.ReadOnly = True
        Me.highestCharge.Visible = False
        '
        'hotelInformationUrl
        '
        Me.hotelInformationUrl.HeaderText = "施設情報ページURL"
        Me.hotelInformationUrl.Name = "hotelInformationUrl"
        Me.hotelInformationUrl.ReadOnly = True
        Me.hotelInformationUrl.Visible = False
        '
        'roomClass
        '
        Me.roomClass.HeaderText = "部屋種別"
        Me.roomClass.Name = "roomClass"
        Me.roomClass.ReadOnly = True
        Me.roomClass.Visible = False
        '
        'roomName
        '
        DataGridViewCellStyle45.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.roomName.DefaultCellStyle = DataGridViewCellStyle45
        Me.roomName.HeaderText = "部屋名称"
        Me.roomName.Name = "roomName"
        Me.roomName.ReadOnly = True
        Me.roomName.Width = 200
        '
        'planId
        '
        Me.planId.HeaderText = "プランID"
        Me.planId.Name = "planId"
        Me.planId.ReadOnly = True
        Me.planId.Visible = False
        '
        'planContents
        '
        DataGridViewCellStyle46.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.planContents.DefaultCellStyle = DataGridViewCellStyle46
        Me.planContents.HeaderText = "プラン内容"
        Me.planContents.Name = "planContents"
        Me.planContents.ReadOnly = True
        Me.planContents.Visible = False
        Me.planContents.Width = 150
        '
        'pointRate
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.pointRate.DefaultCellStyle = DataGridViewCellStyle49
        Me.pointRate.HeaderText = "ポイント"
        Me.pointRate.Name = "pointRate"
        Me.pointRate.ReadOnly = True
        Me.pointRate.Width = 30
        '
        'withDinnerFlag
        '
        Me.withDinnerFlag.HeaderText = "夕食有無"
        Me.withDinnerFlag.Name = "withDinnerFlag"
        Me.withDinnerFlag.ReadOnly = True
        Me.withDinnerFlag.Width = 20
        '
        'dinnerSelectFlag
        '
        Me.dinnerSelectFlag.HeaderText = "夕食選択"
        Me.dinnerSelectFlag.Name = "dinnerSelectFlag"
        Me.dinnerSelectFlag.ReadOnly = True
        Me.dinnerSelectFlag.Width = 20
        '
        'withBreakfastFlag
        '
        Me.withBreakfastFlag.HeaderText = "朝食有無"
        Me.withBreakfastFlag.Name = "withBreakfastFlag"
        Me.withBreakfastFlag.ReadOnly = True
        Me.withBreakfastFlag.Width = 20
        '
        'breakfastSelectFlag
        '
        Me.breakfastSelectFlag.HeaderText = "朝食選択"
        Me.breakfastSelectFlag.Name = "breakfastSelectFlag"
        Me.breakfastSelectFlag.ReadOnly = True
        Me.breakfastSelectFlag.Width = 20
        '
        'settleWay
        '
        Me.settleWay.HeaderText = "決済方法"
        Me.settleWay.Name = "settleWay"
        Me.settleWay.ReadOnly = True
        Me.settleWay.Visible = False
        '
        'reserveUrl
        '
        Me.reserveUrl.HeaderText = "予約ページURL"
        Me.reserveUrl.Name = "reserveUrl"
        Me.reserveUrl.ReadOnly = True
        Me.reserveUrl.Visible = False
        '
        'reserveAffiliateUrl
        '
        Me.reserveAffiliateUrl.HeaderText = "アフィリエイト予約URL"
        Me.reserveAffiliateUrl.Name = "reserveAffiliateUrl"
        Me.reserveAffiliateUrl.ReadOnly = True
        Me.reserveAffiliateUrl.Visible = False
        '
        'hotelAffiliateUrl
        '
        Me.hotelAffiliateUrl.HeaderText = "ホテル予約URL"
        Me.hotelAffiliateUrl.Name = "hotelAffiliateUrl"
        Me.hotelAffiliateUrl.ReadOnly = True
        Me.hotelAffiliateUrl.Visible = False
        '
        'lastCheckinTime
        '
        Me.lastCheckinTime.HeaderText = "最終チェックイン時刻"
        Me.lastCheckinTime.Name = "lastCheckinTime"
        Me.lastCheckinTime.ReadOnly = True
        Me.lastCheckinTime.Visible = False
        '
        'roomFixture
        '
        Me.roomFixture.HeaderText = "部屋設備・備品"
        Me.roomFixture.Name = "roomFixture"
        Me.roomFixture.ReadOnly = True
        Me.roomFixture.Visible = False
        '
        'hotelFixture
        '
        Me.hotelFixture.HeaderText = "館内設備"
        Me.hotelFixture.Name = "hotelFixture"
        Me.hotelFixture.ReadOnly = True
        Me.hotelFixture.Visible = False
        '
        'privilege
        '
        Me.privilege.HeaderText = "特典"
        Me.privilege.Name = "privilege"
        Me.privilege.ReadOnly = True
        Me.privilege.Visible = False
        '
        'aboutPointAdd
        '
        Me.aboutPointAdd.HeaderText = "ポイント加算について"
        Me.aboutPointAdd.Name = "aboutPointAdd"
        Me.aboutPointAdd.ReadOnly = True
        Me.aboutPointAdd.Visible = False
        '
        'aboutMileageAdd
        '
        Me.aboutMileageAdd.HeaderText = "マイレージ加算について"
        Me.aboutMileageAdd.Name = "aboutMileageAdd"
        Me.aboutMileageAdd.ReadOnly = True
        Me.aboutMileageAdd.Visible = False
        '
        'aboutMealPlace
        '
        Me.aboutMealPlace.HeaderText = "食事場所について"
        Me.aboutMealPlace.Name = "aboutMealPlace"
        Me.aboutMealPlace.ReadOnly = True
        Me.aboutMealPlace.Visible = False
        '
        'aboutBath
        '
        Me.aboutBath.HeaderText = "風呂について"
        Me.aboutBath.Name = "aboutBath"
        Me.aboutBath.ReadOnly = True
        Me.aboutBath.Visible = False
        '
        'availableCreditCard
        '
        Me.availableCreditCard.HeaderText = "使用可能なカード"
        Me.availableCreditCard.Name = "availableCreditCard"
        Me.availableCreditCard.ReadOnly = True
        Me.availableCreditCard.Visible = False
        '
        'aboutCreditCardNote
        '
        Me.aboutCreditCardNote.HeaderText = "カード利用について"
        Me.aboutCreditCardNote.Name = "aboutCreditCardNote"
        Me.aboutCreditCardNote.ReadOnly = True
        Me.aboutCreditCardNote.Visible = False
        '
        'aboutLeisure
        '
        Me.aboutLeisure.HeaderText = "周辺のレジャーについて"
        Me.aboutLeisure.Name = "aboutLeisure"
        Me.aboutLeisure.ReadOnly = True
        Me.aboutLeisure.Visible = False
        '
        'note
        '
        Me.note.HeaderText = "条件・注意事項・備考"
        Me.note.Name = "note"
        Me.note.ReadOnly = True
        Me.note.Visible = False
        '
        'cancelPolicy
        '
        Me.cancelPolicy.HeaderText = "キャンセルポリシー"
        Me.cancelPolicy.Name = "cancelPolicy"
        Me.cancelPolicy.ReadOnly = True
        Me.cancelPolicy.Visible = False
        '
        'linguisticLevel
        '
        Me.linguisticLevel.HeaderText = "海外施設の言語レベルについて"
        Me.linguisticLevel.Name = "linguisticLevel"
        Me.linguisticLevel.ReadOnly = True
        Me.linguisticLevel.Visible = False
        '
        'handicappedFixture
        '
        Me.handicappedFixture.HeaderText = "身障者設備"
        Me.handicappedFixture.Name = "handicappedFixture"
        Me.handicappedFixture.ReadOnly = True
        Me.handicappedFixture.Visible = False
        '
        'otherInformation
        '
        Me.otherInformation.HeaderText = "その他情報"
        Me.otherInformation.Name = "otherInformation"
        Me.otherInformation.ReadOnly = True
        Me.otherInformation.Visible = False
        '
        'roomImageUrl
        '
        Me.roomImageUrl.HeaderText = "部屋画像URL"
        Me.roomImageUrl.Name = "roomImageUrl"
        Me.roomImageUrl.ReadOnly = True
        Me.roomImageUrl.Visible = False
        '
        'hotelMapImageUrl
        '
        Me.hotelMapImageUrl.HeaderText = "施設提供地図画像URL"
        Me.hotelMapImageUrl.Name = "hotelMapImageUrl"
        Me.hotelMapImageUrl.ReadOnly = True
        Me.hotelMapImageUrl.Visible = False
        '
        'getFlag
        '
        Me.getFlag.HeaderText = "詳細取得フラグ"
        Me.getFlag.Name = "getFlag"
        Me.getFlag.ReadOnly = True
        Me.getFlag.Visible = False
        '
        'p_Filter
        '
        Me.p_Filter.Controls.Add(Me.GroupBox4)
        Me.p_Filter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p_Filter.Location = New System.Drawing.Point(3, 3)
        Me.p_Filter.Name = "p_Filter"
        Me.p_Filter.Size = New System.Drawing.Size(745, 44)
        Me.p_Filter.TabIndex = 6
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkBFF)
        Me.GroupBox4.Controls.Add(Me.chkDRF)
        Me.GroupBox4.Controls.Add(Me.chkPension)
        Me.GroupBox4.Controls.Add(Me.chkRyokan)
        Me.GroupBox4.Controls.Add(Me.chkHotel)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(745, 44)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "絞込み表示"
        '
        'chkBFF
        '
        Me.chkBFF.AutoSize = True
        Me.chkBFF.Location = New System.Drawing.Point(358, 18)
        Me.chkBFF.Name = "chkBFF"
        Me.chkBFF.Size = New System.Drawing.Size(68, 16)
        Me.chkBFF.TabIndex = 4
        Me.chkBFF.Text = "朝食有り"
        Me.chkBFF.UseVisualStyleBackColor = True
        '
        'chkDRF
        '
        Me.chkDRF.AutoSize = True
        Me.chkDRF.Location = New System.Drawing.Point(284, 19)
        Me.chkDRF.Name = "chkDRF"
        Me.chkDRF.Size = New System.Drawing.Size(68, 16)
        Me.chkDRF.TabIndex = 3
        Me.chkDRF.Text = "夕食有り"
        Me.chkDRF.UseVisualStyleBackColor = True
        '
        'chkPension
        '
        Me.chkPension.AutoSize = True
        Me.chkPension.Checked = True
        Me.chkPension.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPension.Location = New System.Drawing.Point(128, 18)
        Me.chkPension.Name = "chkPension"
        Me.chkPension.Size = New System.Drawing.Size(112, 16)
        Me.chkPension.TabIndex = 2
        Me.chkPension.Text = "ペンション/カプセル"
        Me.chkPension.UseVisualStyleBackColor = True
        '
        'chkRyokan
        '
        Me.chkRyokan.AutoSize = True
        Me.chkRyokan.Checked = True
        Me.chkRyokan.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRyokan.Location = New System.Drawing.Point(74, 18)
        Me.chkRyokan.Name = "chkRyokan"
        Me.chkRyokan.Size = New System.Drawing.Size(48, 16)
        Me.chkRyokan.TabIndex = 1
        Me.chkRyokan.Text = "旅館"
        Me.chkRyokan.UseVisualStyleBackColor = True
        '
        'chkHotel
        '
        Me.chkHotel.AutoSize = True
        Me.chkHotel.Checked = True
        Me.chkHotel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHotel.Location = New System.Drawing.Point(15, 18)
        Me.chkHotel.Name = "chkHotel"
        Me.chkHotel.Size = New System.Drawing.Size(53, 16)
        Me.chkHotel.TabIndex = 0
        Me.chkHotel.Text = "ホテル"
        Me.chkHotel.UseVisualStyleBackColor = True
        '
        'TableLower
        '
        Me.TableLower.ColumnCount = 1
        Me.TableLower.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLower.Controls.Add(Me.tsTravel, 0, 0)
        Me.TableLower.Controls.Add(Me.TabHotelDetail, 0, 1)
        Me.TableLower.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLower.Location = New System.Drawing.Point(0, 0)
        Me.TableLower.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLower.Name = "TableLower"
        Me.TableLower.RowCount = 2
        Me.TableLower.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLower.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLower.Size = New System.Drawing.Size(751, 447)
        Me.TableLower.TabIndex = 0
        '
        'tsTravel
        '
        Me.tsTravel.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsTravel.ImageScalingSize = New System.Drawing.Size(16, 20)
        Me.tsTravel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdReserve, Me.ToolStripSeparator1, Me.cmdDetail, Me.ToolStripSeparator3, Me.cmdUpHide, Me.cmdDwHide, Me.cmdCenter, Me.ToolStripSeparator2})
        Me.tsTravel.Location = New System.Drawing.Point(0, 0)
        Me.tsTravel.Name = "tsTravel"
        Me.tsTravel.Padding = New System.Windows.Forms.Padding(0)
        Me.tsTravel.Size = New System.Drawing.Size(751, 20)
        Me.tsTravel.TabIndex = 0
        Me.tsTravel.Text = "ToolStrip1"
        '
        'cmdReserve
        '
        Me.cmdReserve.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdReserve.ForeColor = System.Drawing.Color.Black
        Me.cmdReserve.Image = CType(resources.GetObject("cmdReserve.Image"), System.Drawing.Image)
        Me.cmdReserve.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReserve.Name = "cmdReserve"
        Me.cmdReserve.Size = New System.Drawing.Size(106, 17)
        Me.cmdReserve.Text = "予約ページを開く"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 20)
        '
        'cmdDetail
        '
        Me.cmdDetail.Image = CType(resources.GetObject("cmdDetail.Image"), System.Drawing.Image)
        Me.cmdDetail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDetail.Name = "cmdDetail"
        Me.cmdDetail.Size = New System.Drawing.Size(135, 17)
        Me.cmdDetail.Text = "ホテル詳細ページを開く"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 20)
        '
        'cmdUpHide
        '
        Me.cmdUpHide.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdUpHide.Image = CType(resources.GetObject("cmdUpHide.Image"), System.Drawing.Image)
        Me.cmdUpHide.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdUpHide.Name = "cmdUpHide"
        Me.cmdUpHide.Size = New System.Drawing.Size(23, 17)
        Me.cmdUpHide.ToolTipText = "上に広げる"
        '
        'cmdDwHide
        '
        Me.cmdDwHide.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdDwHide.Image = CType(resources.GetObject("cmdDwHide.Image"), System.Drawing.Image)
        Me.cmdDwHide.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDwHide.Name = "cmdDwHide"
        Me.cmdDwHide.Size = New System.Drawing.Size(23, 17)
        Me.cmdDwHide.ToolTipText = "下に広げる"
        '
        'cmdCenter
        '
        Me.cmdCenter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdCenter.Image = CType(resources.GetObject("cmdCenter.Image"), System.Drawing.Image)
        Me.cmdCenter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCenter.Name = "cmdCenter"
        Me.cmdCenter.Size = New System.Drawing.Size(23, 17)
        Me.cmdCenter.ToolTipText = "中央に合わせる"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 20)
        '
        'TabHotelDetail
        '
        Me.TabHotelDetail.Controls.Add(Me.tabDetail1)
        Me.TabHotelDetail.Controls.Add(Me.tabDetail2)
        Me.TabHotelDetail.ImageList = Me.ImageList_Other
        Me.TabHotelDetail.Location = New System.Drawing.Point(3, 23)
        Me.TabHotelDetail.Name = "TabHotelDetail"
        Me.TabHotelDetail.SelectedIndex = 0
        Me.TabHotelDetail.Size = New System.Drawing.Size(682, 368)
        Me.TabHotelDetail.TabIndex = 1
        '
        'tabDetail1
        '
        Me.tabDetail1.Controls.Add(Me.wbHotel)
        Me.tabDetail1.ImageIndex = 10
        Me.tabDetail1.Location = New System.Drawing.Point(4, 23)
        Me.tabDetail1.Name = "tabDetail1"
        Me.tabDetail1.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDetail1.Size = New System.Drawing.Size(674, 341)
        Me.tabDetail1.TabIndex = 0
        Me.tabDetail1.Text = "基本情報"
        Me.tabDetail1.UseVisualStyleBackColor = True
        '
        'wbHotel
        '
        Me.wbHotel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbHotel.Location = New System.Drawing.Point(3, 3)
        Me.wbHotel.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbHotel.Name = "wbHotel"
        Me.wbHotel.Size = New System.Drawing.Size(668, 335)
        Me.wbHotel.TabIndex = 0
        '
        'tabDetail2
        '
        Me.tabDetail2.Controls.Add(Me.wbGoogle)
        Me.tabDetail2.ImageIndex = 9
        Me.tabDetail2.Location = New System.Drawing.Point(4, 23)
        Me.tabDetail2.Name = "tabDetail2"
        Me.tabDetail2.Size = New System.Drawing.Size(674, 341)
        Me.tabDetail2.TabIndex = 2
        Me.tabDetail2.Text = "GoogleMap"
        Me.tabDetail2.UseVisualStyleBackColor = True
        '
        'wbGoogle
        '
        Me.wbGoogle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbGoogle.Location = New System.Drawing.Point(0, 0)
        Me.wbGoogle.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbGoogle.Name = "wbGoogle"
        Me.wbGoogle.Size = New System.Drawing.Size(674, 341)
        Me.wbGoogle.TabIndex = 0
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 668)
        Me.Controls.Add(Me.TabRoot)
        Me.Controls.Add(Me.p_Bottom)
        Me.Controls.Add(Me.P_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.Text = "楽楽楽天"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Top.ResumeLayout(False)
        Me.P_Top.PerformLayout()
        Me.tsMain.ResumeLayout(False)
        Me.tsMain.PerformLayout()
        Me.p_Bottom.ResumeLayout(False)
        Me.p_Bottom.PerformLayout()
        Me.sBar.ResumeLayout(False)
        Me.sBar.PerformLayout()
        Me.SP1.Panel1.ResumeLayout(False)
        Me.SP1.Panel2.ResumeLayout(False)
        Me.SP1.ResumeLayout(False)
        Me.P_Search.ResumeLayout(False)
        Me.P_Search.PerformLayout()
        Me.GBox_G.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Tab_2.ResumeLayout(False)
        Me.tabResult.ResumeLayout(False)
        Me.TL1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.G_Condition.ResumeLayout(False)
        Me.G_Condition.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.SP2.Panel1.ResumeLayout(False)
        Me.SP2.Panel2.ResumeLayout(False)
        Me.SP2.ResumeLayout(False)
        CType(Me.dgItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabRoot.ResumeLayout(False)
        Me.tabItem.ResumeLayout(False)
        Me.tabCatalog.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.P_CatalogSearch.ResumeLayout(False)
        Me.P_CatalogSearch.PerformLayout()
        Me.GBox_G_C.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.tabResult_C.ResumeLayout(False)
        Me.TabCat.ResumeLayout(False)
        Me.TLP01.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgItems_C, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTravel.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.P_TravelSearch.ResumeLayout(False)
        Me.P_TravelSearch.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.grpArea.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabTravelResult.ResumeLayout(False)
        Me.tabHotel.ResumeLayout(False)
        Me.spTravelBase.Panel1.ResumeLayout(False)
        Me.spTravelBase.Panel2.ResumeLayout(False)
        Me.spTravelBase.ResumeLayout(False)
        Me.TableUpper.ResumeLayout(False)
        CType(Me.dgItems_T, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p_Filter.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TableLower.ResumeLayout(False)
        Me.TableLower.PerformLayout()
        Me.tsTravel.ResumeLayout(False)
        Me.tsTravel.PerformLayout()
        Me.TabHotelDetail.ResumeLayout(False)
        Me.tabDetail1.ResumeLayout(False)
        Me.tabDetail2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
