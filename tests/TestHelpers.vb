Imports System.Reflection
Imports System.Runtime.Remoting.Messaging

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test's body on one long-lived UI thread, against the stand-in server that the first
''' test starts, and drives frmMain as its user would.
''' </summary>
Friend Module TestHelpers

    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private Service As String
    Private ReadOnly UiThread As Threading.Thread = StartUiThread()

    Private Function StartUiThread() As Threading.Thread
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        RwsStub.RwsStub.Start(port)
        Service = "http://127.0.0.1:" & port & "/rest"

        Dim ui As New Threading.Thread(Sub()
                                           For Each body As Action In Work.GetConsumingEnumerable()
                                               body()
                                           Next
                                       End Sub)
        ui.IsBackground = True
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        Return ui
    End Function

    ''' <summary>
    ''' Runs body on the UI thread, with the program pointed at the stand-in server, and rethrows
    ''' what it throws.
    ''' </summary>
    Public Sub OnUi(ByVal body As Action)
        Dim failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Using done As New Threading.ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             Environment.SetEnvironmentVariable("RWS_BASE_URL", Service)
                             body()
                         Catch ex As Exception
                             failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Starts the program's main form as the program does (its Load fills the trees), runs the
    ''' test on it, and closes it.
    ''' </summary>
    Public Sub WithMainForm(ByVal test As Action(Of frmMain))
        OnUi(Sub()
                 Using form As New frmMain
                     form.Show()
                     Application.DoEvents()
                     test(form)
                 End Using
             End Sub)
    End Sub

    ''' <summary>
    ''' Points the program at an address of the stand-in server that answers with a picture, not
    ''' XML, as a failing service might, until the next test starts.
    ''' </summary>
    Public Sub BreakService()
        Environment.SetEnvironmentVariable("RWS_BASE_URL", Service.Replace("/rest", "/img/broken.png"))
    End Sub

    ''' <summary>
    ''' Runs action, closes the message box it shows and returns its caption and text as
    ''' "caption|text"; Nothing when none showed.
    ''' </summary>
    Public Function MessageShownBy(ByVal action As Action) As String
        Dim seen As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If open.GetType().Name = "MessageBoxForm" Then
                                           Dim text As Object = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)
                                           seen = open.Text & "|" & CStr(text)
                                           timer.Stop()
                                           open.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return seen
    End Function

    ''' <summary>
    ''' Clicks a cell of a row as the mouse does here: the grid's own mouse down, click and up at
    ''' the centre of the cell, so that the grid selects the row itself.
    ''' </summary>
    Public Sub ClickRow(ByVal grid As DataGridView, ByVal row As Integer)
        Dim cell As Drawing.Rectangle = grid.GetCellDisplayRectangle(grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible).Index, row, False)
        Dim mouse As New MouseEventArgs(MouseButtons.Left, 1, cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2, 0)
        For Each handler As String In {"OnMouseDown", "OnMouseClick", "OnMouseUp"}
            GetType(DataGridView).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {mouse})
        Next
    End Sub

    ''' <summary>
    ''' Clicks a row as ClickRow does with Ctrl held, which Mono's X11 driver reads from its table of
    ''' pressed keys.
    ''' </summary>
    Public Sub CtrlClickRow(ByVal grid As DataGridView, ByVal row As Integer)
        Dim keyboard As Object = Type.GetType("System.Windows.Forms.XplatUIX11, System.Windows.Forms").GetField("Keyboard", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim pressed As Byte() = CType(keyboard.GetType().GetField("key_state_table", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(keyboard), Byte())
        pressed(Keys.ControlKey) = &H80
        Try
            ClickRow(grid, row)
        Finally
            pressed(Keys.ControlKey) = 0
        End Try
    End Sub

    Public Sub PressEnter(ByVal box As Control)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ''' <summary>
    ''' The texts of one column in the rows that are shown.
    ''' </summary>
    Public Function Shown(ByVal grid As DataGridView, ByVal column As Integer) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible).Select(Function(r) CStr(r.Cells(column).Value)).ToArray()
    End Function

    ''' <summary>
    ''' Types a keyword on the catalog tab and presses its search button.
    ''' </summary>
    Public Sub SearchCatalogs(ByVal form As frmMain, ByVal keyword As String)
        form.TabRoot.SelectedTab = form.tabCatalog
        form.txtKey_C.Text = keyword
        form.cmdSearch_C.PerformClick()
    End Sub

    ''' <summary>
    ''' Picks an area of the travel tab by its code and presses its search button.
    ''' </summary>
    Public Sub SearchHotels(ByVal form As frmMain, ByVal areaCode As String)
        form.TabRoot.SelectedTab = form.tabTravel
        form.treeArea.SelectedNode = form.treeArea.Nodes.Find(areaCode, True)(0)
        form.cmdHotelSearch.PerformClick()
    End Sub

    ''' <summary>
    ''' Mono's WebBrowser has no engine here. This puts a recorder in the place of the browser's
    ''' engine and returns what it is asked: "Go url" for a navigation, "set_OuterHTML html" for
    ''' DocumentText.
    ''' </summary>
    Public Function RecordBrowser(ByVal browser As WebBrowser) As List(Of String)
        Dim engine As FieldInfo = GetType(WebBrowserBase).GetField("webHost", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim recorder As New BrowserRecorder(engine.FieldType, New List(Of String))
        engine.SetValue(browser, recorder.GetTransparentProxy())
        Return recorder.Log
    End Function

    Private Class BrowserRecorder
        Inherits Runtime.Remoting.Proxies.RealProxy

        Public ReadOnly Log As List(Of String)

        Public Sub New(ByVal type As Type, ByVal log As List(Of String))
            MyBase.New(type)
            Me.Log = log
        End Sub

        Public Overrides Function Invoke(ByVal message As IMessage) As IMessage
            Dim methodCall As IMethodCallMessage = CType(message, IMethodCallMessage)
            Dim method As MethodInfo = CType(methodCall.MethodBase, MethodInfo)
            Log.Add(method.Name & " " & String.Join(" ", methodCall.InArgs))
            Dim result As Object = Nothing
            If method.ReturnType.IsInterface Then
                result = New BrowserRecorder(method.ReturnType, Log).GetTransparentProxy()
            ElseIf method.ReturnType.IsValueType AndAlso method.ReturnType IsNot GetType(Void) Then
                result = Activator.CreateInstance(method.ReturnType)
            End If
            Return New ReturnMessage(result, Nothing, 0, methodCall.LogicalCallContext, methodCall)
        End Function
    End Class

End Module
