' Runs a Windows Forms host that takes JSON job messages from a Redis channel and queues them. A
' background thread then processes them one by one, driving a drawing application's automation
' object to build images from CDR template and material libraries. The subscriber callback
' deserializes each message into a RedisMsgNode and enqueues it. EventThread polls that
' synchronized queue every 10 ms, sends type 1 jobs through DisposeRedisMsgNode1 to
' HandleNodeInformation3 and type 2 jobs to DisposeRedisMsgNode2. Each job reports its outcome by
' writing a JSON status under its picture number key through RedisPublishMessage1. The job methods
' share APP and G_LibDoc and replace APP after some open failures; a toolbar action separately
' imports a CDR file into MySQL catalogue tables with PNG previews.
Imports System.Threading
Imports StackExchange.Redis
Imports Newtonsoft.Json ' 引用 Json.NET 库
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Drawing

''' <summary>
''' Form hosting the service. It subscribes to a Redis channel for jobs and runs them on one worker
''' thread against a single QuasaVia automation object. It writes each job's status back to Redis
''' under its PictureNum and imports CDR libraries into the MySQL catalogue.
''' </summary>
Public Class QuasaVia
    ''' <summary>
    ''' Redis host, port and password, used both by the RedisSubscriber instances and by the
    ''' short-lived connection RedisPublishMessage1 opens for every status write.
    ''' </summary>
    Public M_Redisip As String = "127.0.0.1"
    Public M_Redisport As Integer = 10079
    Public M_Redispassword As String = "<redis-password>"
    ''' <summary>
    ''' Synchronized queue filled by the subscriber callback and drained only by EventThread;
    ''' Queue.Synchronized locks each single call, so the Count check followed by Dequeue holds as
    ''' long as EventThread is the only consumer.
    ''' </summary>
    Public M_RedisQueue As Queue
    ''' <summary>
    ''' Worker thread started in Load and aborted in FormClosed; every job runs on it.
    ''' </summary>
    Public M_EventThread As Thread
    ''' <summary>
    ''' Root folder joined to library, logo, pattern and material file names by plain concatenation
    ''' with no separator, so the setting must end in a backslash: "C:\lib" &amp; "a.cdr" gives
    ''' "C:\liba.cdr", which IsUnderFolder then rejects.
    ''' </summary>
    Dim M_MaterialPath As String
    ''' <summary>
    ''' Output root joined the same way with the project name; only HandleNodeInformation1 writes
    ''' under it.
    ''' </summary>
    Dim M_TplPath As String
    ''' <summary>
    ''' G_RedisSub holds the channel subscription; G_RedisPub is rebuilt by initRedisPublisher and
    ''' used by RedisPublishMessage, while job status writes open their own connection in
    ''' RedisPublishMessage1.
    ''' </summary>
    Public G_RedisSub As RedisSubscriber
    Public G_RedisPub As RedisSubscriber
    ''' <summary>
    ''' G_Publish must be non-empty for any status to be written, because RedisPublishMessage1 shows
    ''' a message box and returns when it is empty.
    ''' </summary>
    Public G_Publish As String = ""
    Public G_Subscribe As String = ""
    ''' <summary>
    ''' Previous subscription channel, handed to initRedisSubscriber so it can unsubscribe from it
    ''' before subscribing to the new one.
    ''' </summary>
    Public G_OldSubscribe As String = ""
    Public G_Log As RuningLog
    ''' <summary>
    ''' Late-bound automation object shared by every job; job methods assign a new Application to it
    ''' when creating or opening a document fails.
    ''' </summary>
    Public APP As Object
    ''' <summary>
    ''' Holds the library document opened last. Handlers close it at the end of a job, at each early
    ''' return and in their catch; HandleNodeInformation3 also closes it before opening the next.
    ''' </summary>
    Public G_LibDoc As Document
    ''' <summary>
    ''' MySQL connection string used by every DbExecutor the catalogue methods create.
    ''' </summary>
    Public LocalConnString As String
    ''' <summary>
    ''' When False, InpotMessage1 drops its step messages; ToolStripButton2 toggles it.
    ''' </summary>
    Public Isdisply As Boolean = False

    ''' <summary>
    ''' Order matters here: the queue must exist before the worker starts, GetSeting must load the
    ''' channel names before the Redis setup, and jobs only start arriving once initRedisSubscriber
    ''' has run, by which time APP and G_Log exist.
    ''' </summary>
    Private Sub QuasaVia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "QuasaVia_" & System.Windows.Forms.Application.ProductVersion
        ' Created before the thread starts because EventThread reads M_RedisQueue.Count on its
        ' first pass.
        M_RedisQueue = Queue.Synchronized(New Queue)
        M_EventThread = New Threading.Thread(AddressOf EventThread)
        M_EventThread.Start()

        ' Corel程序处理
        APP = New Application()
        ' The new automation instance gets 300 ms before Visible is set; the job methods repeat
        ' the same create, sleep and hide sequence when they replace APP.
        Thread.Sleep(300)
        APP.Visible = False

        ' G_Log is created after the worker starts; EventThread only writes to it when handling a
        ' message, and none can be queued before the subscription below.
        G_Log = New RuningLog(RichTextBox1, System.Windows.Forms.Application.StartupPath & "\log")
        ' Loads window size, channel names, connection string and folder roots before any Redis
        ' connection is made.
        GetSeting()
        initRedisSubscriber(G_Subscribe, G_OldSubscribe)
        initRedisPublisher()
    End Sub

    ''' <summary>
    ''' Single consumer loop that never ends by itself; FormClosed aborts it. Each pass takes at
    ''' most one message, so jobs run one at a time in the order they were enqueued.
    ''' </summary>
    Private Sub EventThread()
        While (True)
            ' 检查队列中是否有新消息
            If M_RedisQueue.Count > 0 Then
                ' Dequeue returns Object, cast here to RedisMsgNode; a Nothing entry is skipped
                ' without a log.
                Dim Msg As RedisMsgNode = M_RedisQueue.Dequeue()
                If Msg Is Nothing Then Continue While
                Try
                    ' MsgNode is turned back into text with ToString and deserialized as the type
                    ' MsgType selects: 1 as RedisInfoNode, 2 as PreviewRoomTypePanel. Any other
                    ' MsgType is dropped silently.
                    If Msg.MsgType = 1 Then
                        Dim OptNode
                        OptNode = JsonConvert.DeserializeObject(Of RedisInfoNode)(Msg.MsgNode.ToString())
                        DisposeRedisMsgNode1(OptNode)
                    ElseIf Msg.MsgType = 2 Then
                        Dim OptNode = JsonConvert.DeserializeObject(Of PreviewRoomTypePanel)(Msg.MsgNode.ToString())
                        DisposeRedisMsgNode2(OptNode)
                    End If
                Catch ex As Exception
                    ' A node that cannot be read is logged and dropped, and the worker goes on.
                    Dim erlog As LogNode
                    erlog = New LogNode($"【序列化失败】{ex.Message}", 2, 4)
                    erlog.SetLogColor(System.Drawing.Color.Red)
                    G_Log.AddLogNode(erlog)
                End Try
            End If
            ' The 10 ms sleep runs after every pass, busy or idle, so an empty queue costs one
            ' wake-up per 10 ms and a backlog drains at most one job per pass.
            Thread.Sleep(10) ' 每隔 10 毫秒检查一次队列
        End While
    End Sub

    ''' <summary>
    ''' Wraps HandleNodeInformation3 with start and result log lines; that method writes the job's
    ''' own Redis status. This method writes a status only when an exception escapes here, for
    ''' example when TemplateName is Nothing while formatting the first log line.
    ''' </summary>
    Public Sub DisposeRedisMsgNode1(item As RedisInfoNode)
        Try
            Dim log As LogNode
            ' Replace("Mode_", "") logs the template name without its prefix, e.g. "Mode_12"
            ' appears as "12".
            log = New LogNode(String.Format("开始进行用户【{0}】_[{1}]项目[{2}]图像生成！", item.User, item.ProjectName, item.TemplateName.Replace("Mode_", "")), 1, 4)
            G_Log.AddLogNode(log)
            '创建临时目标文件
            If HandleNodeInformation3(item) Then
                log = New LogNode(String.Format("开始进行用户【{0}】_[{1}]项目[{2}]图像生成成功！", item.User, item.ProjectName, item.TemplateName.Replace("Mode_", "")), 1, 4)
                G_Log.AddLogNode(log)
            Else
                log = New LogNode(String.Format("开始进行用户【{0}】_[{1}]项目[{2}]图像生成失败！", item.User, item.ProjectName, item.TemplateName.Replace("Mode_", "")), 2, 4)
                log.SetLogColor(System.Drawing.Color.Red)
                G_Log.AddLogNode(log)
            End If
        Catch ex As Exception
            ' The escaped exception is reported as SerializeFail with the job's identifiers,
            ' wrapped in a MsgType 1 envelope, the same shape HandleNodeInformation3 writes under
            ' the PictureNum key.
            Dim Node As New RedisSendNode
            Node.User = item.User
            Node.ProjectName = item.ProjectName
            Node.ProjectId = item.ProjectId
            Node.PictureNum = item.PictureNum
            Node.Status = RedisSendNode.StatusType.SerializeFail
            Node.Process = item.Process
            Node.Msg = "序列化数据错误!"
            Dim Msg As New RedisMsgNode
            Msg.MsgType = 1
            Msg.MsgNode = Node
            RedisPublishMessage1(Node.PictureNum, JsonConvert.SerializeObject(Msg))
            Dim log As LogNode
            log = New LogNode("序列化数据错误！", 2, 4)
            log.SetLogColor(System.Drawing.Color.Red)
            G_Log.AddLogNode(log)
            ' A fresh automation object replaces APP and gets 500 ms before the next job; the
            ' previous instance is not closed here.
            APP = New Application()
            Thread.Sleep(500)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a hotel room panel preview. It writes a hotel title, then for each room name a
    ''' subtitle and a left-to-right row of panel images. Each image is copied from its CDR file
    ''' under g_PanelSelectionPicPath and grouped with name, position and quantity text. The
    ''' document is saved as CDR, and its path relative to that folder is published. Every failure
    ''' path publishes Msg, carrying the status and text set just before the step that failed.
    ''' </summary>
    Public Sub DisposeRedisMsgNode2(node As PreviewRoomTypePanel)
        Dim g_PanelSelectionPicPath = My.Settings.g_PanelSelectionPicPath
        Dim sendNode As New RedisSendNode
        ' The starting status is MaterialLibraryNotExist, so a failure while creating the document
        ' is reported with it.
        sendNode.Status = RedisSendNode.StatusType.MaterialLibraryNotExist
        sendNode.PictureNum = node.picNum
        Dim Msg As New RedisMsgNode
        Msg.MsgType = 2
        Msg.MsgNode = sendNode
        ' Declared here so that every early exit and the catch can close what is still open.
        Dim LibDoc As Document = Nothing
        Dim p_doc As Document = Nothing
        Try
            InpotMessage1("1、文档初始化")
            Dim log1 As LogNode = New LogNode("生成酒店房间面板预览文档！", 1, 4)
            G_Log.AddLogNode(log1)
            ' When CreateDocument fails, APP is replaced once after a one-second wait and the
            ' document is created again; a second failure goes to the outer catch.
            Try
                LibDoc = APP.CreateDocument()
                ' Millimetre units make every offset below (10, 20 and 50) a distance in
                ' millimetres.
                LibDoc.Unit = cdrUnit.cdrMillimeter ' 设置度量单位为毫米
            Catch ex As Exception
                APP = New Application()
                Thread.Sleep(1000)
                APP.Visible = False
                LibDoc = APP.CreateDocument()
                LibDoc.Unit = cdrUnit.cdrMillimeter ' 设置度量单位为毫米
            End Try

            ' 酒店标题
            InpotMessage1("3、打开模板库并创建新文件等待构建图像")

            InpotMessage1("2、酒店标题生成")
            ' With no project entry the title text is empty and Guid is left unset.
            Dim hotelName = ""
            If node.project IsNot Nothing AndAlso node.project.Count > 0 Then
                hotelName = node.project(0).hotel_name
                sendNode.Guid = node.project(0).guid
            End If
            InpotMessage1("创建酒店标题文本")
            sendNode.Status = RedisSendNode.StatusType.BuildImageFail
            sendNode.Msg = "创建酒店标题失败!!"
            ' remark holds the font name and size as text; CreateTextImage2 parses index 1 as the
            ' letter height and fills the text black.
            Dim remark As String() = {"思源黑体", "48"}
            ' CreateTextImage2 returns Nothing on failure; setting CenterY on the next line then
            ' throws into the catch, which publishes BuildImageFail with the title text set above.
            Dim shp As Shape = CreateTextImage2(LibDoc.ActiveLayer, hotelName, remark)
            ' Layout runs downwards from y = 0: the title is centred on 0 with its left edge at 0,
            ' and the first room title is centred 20 mm lower, e.g. lasty = −20.
            shp.CenterY = 0
            shp.LeftX = 0
            Dim lasty As Double = shp.CenterY - 20

            ' 按照 room_name 进行分组
            InpotMessage1("3、数据分组处理")
            ' Panels are grouped by room_name so each room gets one title and one row; a panel
            ' whose room_name is Nothing throws ArgumentNullException into the catch.
            Dim groupedPanels As New Dictionary(Of String, List(Of Panel))
            For Each p In node.panels
                If Not groupedPanels.ContainsKey(p.room_name) Then
                    groupedPanels.Add(p.room_name, New List(Of Panel))
                End If
                groupedPanels(p.room_name).Add(p)
            Next
            InpotMessage1("4、房型分类处理")
            ' 动态创建房间标题和对应的 panel 处理
            For Each roomNamestr In groupedPanels.Keys
                ' 添加房间标题
                InpotMessage1("创建房型标题文本")
                sendNode.Status = RedisSendNode.StatusType.BuildImageFail
                sendNode.Msg = "创建酒店房型标题失败!!"
                remark = {"思源黑体", "28"}
                Dim shp2 As Shape = CreateTextImage2(LibDoc.ActiveLayer, roomNamestr, remark)
                shp2.CenterY = lasty
                shp2.LeftX = 0
                ' The row starts 10 mm under the room title's bottom edge: a title centred at −20
                ' and 10 mm tall gives lasty = −20 − 5 − 10 = −35.
                lasty = shp2.CenterY - shp2.OriginalHeight / 2 - 10

                ' 处理该房间下的所有 panel 图像
                Dim roomWidth As Double = 0.0F
                Dim roomHeight As Double = 0.0F
                InpotMessage1("遍历该房型对应的所有panel")
                For Each p In groupedPanels(roomNamestr)
                    ' Replace collapses the doubled backslash that appears when the setting
                    ' already ends in one, e.g. "pics\" joined with "\" and "a.cdr" becomes
                    ' "pics\a.cdr".
                    Dim PanelFilePath = String.Format("{0}\{1}", g_PanelSelectionPicPath, p.cdr_filename).Replace("\\", "\")
                    InpotMessage1("5、CDR文件图像处理")
                    ' A cdr_filename that climbs out of the panel folder, e.g. with "..", or names
                    ' a missing file ends the job with MaterialNotExist; only LibDoc is closed
                    ' because p_doc was closed at the end of the previous panel.
                    If Not IsUnderFolder(g_PanelSelectionPicPath, PanelFilePath) OrElse File.Exists(PanelFilePath) = False Then
                        sendNode.Status = RedisSendNode.StatusType.MaterialNotExist
                        sendNode.Msg = String.Format("文件{0}{1}{2}不存在!!", vbCrLf, PanelFilePath, vbCrLf)
                        RedisPublishMessage1(sendNode.PictureNum, JsonConvert.SerializeObject(Msg))
                        Dim log As LogNode
                        log = New LogNode(String.Format("生成酒店房间面板预览文档失败：{0}", sendNode.Msg), 2, 4)
                        log.SetLogColor(System.Drawing.Color.Red)
                        G_Log.AddLogNode(log)
                        LibDoc.Close()
                        Exit Sub
                    End If

                    InpotMessage1("打开CDR文件")
                    sendNode.Status = RedisSendNode.StatusType.BuildImageFail
                    sendNode.Msg = String.Format("拷贝文件{0}{1}{2}中的面板图像失败!!", vbCrLf, PanelFilePath, vbCrLf)

                    ' 打开cdr文件
                    p_doc = APP.OpenDocument(PanelFilePath, False)

                    ' 复制图像到目标文档中
                    If p_doc.Pages.Count > 0 AndAlso p_doc.Pages(1).ActiveLayer.Shapes.Count > 0 Then
                        InpotMessage1("复制第一个图像")
                        Dim sourceShape As Shape = p_doc.Pages(1).ActiveLayer.Shapes(1)
                        ' shapeCopy retries the copy up to 10 times; the following Paste places
                        ' the copy on LibDoc's active layer.
                        shapeCopy(sourceShape)
                        InpotMessage1("粘贴到当前文档")
                        Dim Pictureshp As Shape = LibDoc.ActiveLayer.Paste() ' 粘贴到目标文档的活动图层
                        InpotMessage1("设置图像位置")
                        ' The picture is top-aligned to the row: its centre sits half its height
                        ' below lasty, so its top edge lies exactly on lasty.
                        Pictureshp.LeftX = roomWidth
                        Pictureshp.CenterY = lasty - Pictureshp.OriginalHeight / 2

                        InpotMessage1("6、属性文本生成")
                        ' 添加面板属性文本

                        ' 添加面板名称
                        InpotMessage1("生成panel_list_name文本")
                        sendNode.Status = RedisSendNode.StatusType.BuildImageFail
                        sendNode.Msg = String.Format("生成名称文本图像失败：{0} !!", p.panel_list_name)
                        remark = {"思源黑体", "24"}
                        Dim Nameshp As Shape = CreateTextImage2(LibDoc.ActiveLayer, "名称：" & p.panel_list_name, remark)
                        ' Each text line is centred 10 mm below the bottom of the shape above it,
                        ' in the order picture, name, position, quantity; all share the picture's
                        ' left edge.
                        Dim t_top As Double = Pictureshp.CenterY - Pictureshp.OriginalHeight / 2 - 10
                        Nameshp.CenterY = t_top
                        Nameshp.LeftX = roomWidth
                        ' 添加位置
                        InpotMessage1("生成position文本")
                        sendNode.Status = RedisSendNode.StatusType.BuildImageFail
                        sendNode.Msg = String.Format("生成位置文本图像失败：{0} !!", p.position)
                        Dim Positionshp As Shape = CreateTextImage2(LibDoc.ActiveLayer, "位置：" & p.position, remark)
                        t_top = Nameshp.CenterY - Nameshp.OriginalHeight / 2 - 10
                        Positionshp.CenterY = t_top
                        Positionshp.LeftX = roomWidth
                        ' 添加数量
                        InpotMessage1("生成carving_quantity文本")
                        sendNode.Status = RedisSendNode.StatusType.BuildImageFail
                        sendNode.Msg = String.Format("生成数量文本图像失败：{0} !!", p.carving_quantity)
                        Dim carving_quantityshp As Shape = CreateTextImage2(LibDoc.ActiveLayer, "数量：" & p.carving_quantity, remark)
                        t_top = Positionshp.CenterY - Positionshp.OriginalHeight / 2 - 10
                        carving_quantityshp.CenterY = t_top
                        carving_quantityshp.LeftX = roomWidth
                        InpotMessage1("7、图文组合")
                        ' The four shapes are selected and LibDoc.SelectionRange is grouped into
                        ' one shape named after the picture; every selection flag is cleared
                        ' afterwards so the next panel's group holds only its own four shapes.
                        Pictureshp.Selected = True
                        Nameshp.Selected = True
                        Positionshp.Selected = True
                        carving_quantityshp.Selected = True
                        Dim Group As Shape = LibDoc.SelectionRange.Group()
                        Group.Name = Pictureshp.Name
                        Group.Selected = False

                        Pictureshp.Selected = False
                        Nameshp.Selected = False
                        Positionshp.Selected = False
                        carving_quantityshp.Selected = False

                        InpotMessage1("更新X坐标，为下一个图像留出50mm间距")
                        ' 更新X坐标，为下一个图像留出50mm间距
                        ' 计算该房间下的最大高度（panel 图像 + 属性文本的高度）
                        InpotMessage1("计算当前行的最大高度")
                        ' 查找该房间下面板的最大高度
                        If Group.OriginalHeight > roomHeight Then
                            roomHeight = Group.OriginalHeight
                        End If
                        ' 更新 roomWidth，+50mm 为下一个图像左侧增加50mm的间距
                        roomWidth = roomWidth + Pictureshp.SizeWidth + 50.0F
                    Else
                        ' 如果 cdr 文件没有图像，则写入 Redis 错误并退出
                        sendNode.Status = RedisSendNode.StatusType.MaterialNotExist
                        sendNode.Msg = String.Format("未找到文件{0}{1}{2}中的图像!!", vbCrLf, PanelFilePath, vbCrLf)
                        RedisPublishMessage1(sendNode.PictureNum, JsonConvert.SerializeObject(Msg))
                        Dim log As LogNode
                        log = New LogNode(String.Format("生成酒店房间面板预览文档失败：{0}", sendNode.Msg), 2, 4)
                        log.SetLogColor(System.Drawing.Color.Red)
                        G_Log.AddLogNode(log)
                        ' Both documents are closed before leaving, because returning here skips
                        ' the catch.
                        p_doc.Close()
                        LibDoc.Close()
                        Exit Sub
                    End If

                    ' 关闭当前 cdr 文件
                    InpotMessage1("关闭CDR文件")
                    ' Closing each panel file as soon as it is used keeps only one source open;
                    ' resetting p_doc stops the catch from closing it a second time.
                    p_doc.Close()
                    p_doc = Nothing

                Next

                ' 更新下一房间的开始 Y 坐标，添加间隔
                lasty = lasty - roomHeight - 20
            Next
            ' 保存cdr文件
            InpotMessage1("8、文档保存")

            sendNode.Status = RedisSendNode.StatusType.SaveFileFail
            sendNode.Msg = "生成文件失败 !!"

            ' Output goes to <panel folder>\<hotel name>\<yyyyMMdd>\<picNum>.cdr; both checks
            ' reject a hotel name or picNum that would lead outside the panel folder, and the
            ' thrown exception reaches the catch with SaveFileFail.
            Dim outputDirectory As String = String.Format("{0}\{1}\{2:yyyyMMdd}", g_PanelSelectionPicPath, hotelName, Now)
            Dim tplName = String.Format("{0}.cdr", node.picNum)
            Dim outputPath As String = Path.Combine(outputDirectory, tplName)
            If Not IsUnderFolder(g_PanelSelectionPicPath, outputDirectory) OrElse Not IsUnderFolder(outputDirectory, outputPath) Then
                Throw New DirectoryNotFoundException(outputPath)
            End If
            If Not Directory.Exists(outputDirectory) Then Directory.CreateDirectory(outputDirectory)

            ' 保存前设置 SaveAs 选项
            Dim saveOptions As StructSaveAsOptions = New StructSaveAsOptions()
            saveOptions.Filter = cdrFilter.cdrCDR
            saveOptions.Range = cdrExportRange.cdrAllPages
            ' The whole document is saved in CDR format with file version 19 across all pages.
            saveOptions.Version = cdrFileVersion.cdrVersion19

            ' 保存带有选项的 CDR 文件
            LibDoc.SaveAs(outputPath, saveOptions)

            InpotMessage1("关闭文档")
            ' 关闭文档
            LibDoc.Close()
            sendNode.Status = RedisSendNode.StatusType.Success
            sendNode.Msg = "Ok"
            ' CdrPath is relative to the panel folder: "pics\Hotel\yyyyMMdd\7.cdr" is published as
            ' "Hotel\yyyyMMdd\7.cdr".
            sendNode.CdrPath = outputPath.Replace(g_PanelSelectionPicPath & "\", "")
            RedisPublishMessage1(sendNode.PictureNum, JsonConvert.SerializeObject(Msg))
            InpotMessage1("18、向Redis写入生成成功信息")
            Dim log2 As LogNode = New LogNode(String.Format("成功生成酒店房间面板预览文档：{0}", outputPath), 1, 4)
            G_Log.AddLogNode(log2)

        Catch ex As Exception

            ' 异常处理
            RedisPublishMessage1(sendNode.PictureNum, JsonConvert.SerializeObject(Msg))
            ' p_doc is Nothing between panels, so only a panel file still open mid-iteration is
            ' closed here.
            If Not IsNothing(p_doc) Then p_doc.Close()
            If Not IsNothing(LibDoc) Then LibDoc.Close()
            Dim log As LogNode = New LogNode(String.Format("生成酒店房间面板预览文档失败：{0}", ex.Message), 2, 4)
            log.SetLogColor(System.Drawing.Color.Red)
            G_Log.AddLogNode(log)
        End Try


    End Sub
    ''' <summary>
    ''' Builds a template image inside the library document itself. Pattern and material shapes of
    ''' the library are moved onto slot shapes inside the template group, the slots are deleted, and
    ''' the result is grouped. The result is exported as PNG or CDR under M_TplPath. Statuses are
    ''' written as bare RedisSendNode JSON, without the RedisMsgNode envelope HandleNodeInformation3
    ''' uses.
    ''' </summary>
    Public Function HandleNodeInformation1(node As RedisInfoNode) As Boolean
        ' The material root and library name are joined without a separator, so M_MaterialPath
        ' must end in one for the check below to pass.
        Dim TemplatePath As String = M_MaterialPath & node.MaterialLibraryName
        Dim sendnode As New RedisSendNode
        sendnode.User = node.User
        sendnode.ProjectName = node.ProjectName
        sendnode.ProjectId = node.ProjectId
        sendnode.PictureNum = node.PictureNum
        ' Status is moved forward just before each risky step; the catch maps it to a message,
        ' which is how the published status names the step that failed.
        sendnode.Status = RedisSendNode.StatusType.MaterialLibraryNotExist
        sendnode.Process = node.Process
        sendnode.Guid = node.Guid
        If Not IsUnderFolder(M_MaterialPath, TemplatePath) OrElse File.Exists(TemplatePath) = False Then
            sendnode.Status = RedisSendNode.StatusType.MaterialLibraryNotExist
            sendnode.Msg = "素材库不存在!"
            RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(sendnode))
            Dim log As LogNode
            log = New LogNode("素材库不存在", 2, 4)
            log.SetLogColor(System.Drawing.Color.Red)
            G_Log.AddLogNode(log)
            Return False
        End If
        Try
            Try
                ' On failure APP is replaced once after 500 ms and the library opened again; a
                ' second failure reaches the outer catch with MaterialLibraryNotExist.
                G_LibDoc = APP.OpenDocument(TemplatePath, False)
            Catch ex As Exception
                APP = New Application()
                Threading.Thread.Sleep(500)
                APP.Visible = False
                G_LibDoc = APP.OpenDocument(TemplatePath, False)
            End Try

            '创建目标路径
            Dim TargetPath As String = String.Format("{0}{1}\{2:yyyyMMdd}", M_TplPath, node.ProjectName, Now)
            If Not IsUnderFolder(M_TplPath, TargetPath) Then Throw New DirectoryNotFoundException(TargetPath)
            If Not Directory.Exists(TargetPath) Then Directory.CreateDirectory(TargetPath)
            ' TemplateNameIndex has the form page_layer_shape, e.g. "2_1_5" takes page 2, layer 1,
            ' shape 5; the page part is passed as a string and the others as integers. A missing
            ' part throws into the catch.
            Dim pageInfo() As String = node.TemplateNameIndex.Split("_")
            Dim page As Page = G_LibDoc.Pages(pageInfo(0))
            Dim layer As Layer = page.Layers(CInt(pageInfo(1)))
            Dim shape As Shape = layer.Shapes(CInt(pageInfo(2)))
            ' The shape at that address must carry the job's template name, compared after
            ' trimming both; anything else is TemplateNotExist.
            If IsNothing(shape) OrElse node.TemplateName.Trim.Equals(shape.Name.Trim) = False Then
                sendnode.Status = RedisSendNode.StatusType.TemplateNotExist
                sendnode.Msg = "未找到模板信息！！"
                RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(sendnode))
                Dim log As LogNode
                log = New LogNode("未找到模板信息！！", 2, 4)
                log.SetLogColor(System.Drawing.Color.Red)
                G_Log.AddLogNode(log)
                G_LibDoc.Close()
                Return False
            End If
            Dim slotList As New List(Of (Shape, Shape))
            Dim materialList As New List(Of (Shape, Shape))
            Dim patternPage As Page
            Dim patternLayer As Layer
            Dim ShapeStr As String()
            For Each p In node.PatternList
                ShapeStr = p.ShapeNumber.Split("_")
                sendnode.Status = RedisSendNode.StatusType.MaterialPositionNotExist
                ' p.IndexNumber picks the slot among the template group's children, while
                ' p.ShapeNumber addresses the pattern in the library in the same page_layer_shape
                ' form.
                Dim PatternSlot As Shape = shape.Shapes(CInt(p.IndexNumber))
                sendnode.Status = RedisSendNode.StatusType.MaterialNotExist

                patternPage = G_LibDoc.Pages(ShapeStr(0))
                patternLayer = patternPage.Layers(CInt(ShapeStr(1)))
                Dim PatternShape As Shape = patternLayer.Shapes(CInt(ShapeStr(2)))
                ' 计算并移动图像到指定位置
                Dim dx As Double = PatternSlot.CenterX - PatternShape.CenterX
                Dim dy As Double = PatternSlot.CenterY - PatternShape.CenterY
                PatternShape.Move(dx, dy)
                ' The pattern's last child is hidden before the pattern joins the final group.
                Dim PatternShape5 As Shape = PatternShape.Shapes(PatternShape.Shapes.Count)
                PatternShape5.Visible = False
                slotList.Add((PatternShape, PatternSlot))
                ' 遍历每个 LocationList 项
                For Each location As LocationList In p.LocationList
                    ' Material slots are children of the pattern itself and are read after the
                    ' pattern has moved, so each material lands inside the placed pattern.
                    Dim MaterialSlot As Shape = PatternShape.Shapes(CInt(location.IndexNumber))
                    ShapeStr = location.ShapeNumber.Split("_")
                    patternPage = G_LibDoc.Pages(ShapeStr(0))
                    patternLayer = patternPage.Layers(CInt(ShapeStr(1)))
                    Dim Mnumber As Shape = patternLayer.Shapes(CInt(ShapeStr(2)))
                    ' 处理 MaterialSlot 和 Mnumber 的移动
                    ' 计算并移动 Mnumber 到 MaterialSlot 的位置
                    dx = MaterialSlot.CenterX - Mnumber.CenterX
                    dy = MaterialSlot.CenterY - Mnumber.CenterY
                    Mnumber.Move(dx, dy)
                    materialList.Add((Mnumber, MaterialSlot))
                Next
            Next
            '执行图形组合

            sendnode.Status = RedisSendNode.StatusType.BuildImageFail
            ' The template group is selected, then every placed shape is brought to the front and
            ' selected and its slot deleted; ActiveSelectionRange then holds the template plus all
            ' placed shapes for grouping.
            shape.Selected = True
            For Each p In slotList
                p.Item1.OrderToFront()
                p.Item1.Selected = True
                p.Item2.Delete
            Next
            For Each p In materialList
                p.Item1.OrderToFront()
                p.Item1.Selected = True
                p.Item2.Delete
            Next
            Dim ShapeRange As ShapeRange = APP.ActiveSelectionRange
            ' The grouped result takes the template name and is centred on the template's page
            ' before export.
            shape = ShapeRange.Group()
            shape.Name = node.TemplateName
            page = G_LibDoc.Pages(pageInfo(0))
            SetIconToCentered(page, shape)
            sendnode.Status = RedisSendNode.StatusType.SaveFileFail
            shape.Selected = True
            ' Process 0 exports the selection as a 72 dpi RGB PNG, 1 saves the selection as CDR,
            ' and any other value reports UnknownFail; file names are the template name without
            ' "Mode_" plus a yyyyMMddHHmmss stamp.
            Select Case node.Process
                Case 0
                    TargetPath = String.Format("{0}\{1}_{2:yyyyMMddHHmmss}.png", TargetPath, node.TemplateName.Replace("Mode_", ""), Now)
                    '保存文件
                    Dim Options = G_LibDoc.ExportBitmap(TargetPath, cdrFilter.cdrPNG, cdrExportRange.cdrSelection, cdrImageType.cdrRGBColorImage, 0, 0, 72, 72, cdrAntiAliasingType.cdrNormalAntiAliasing, False, False, True, False, cdrCompressionType.cdrCompressionNone, Nothing, Nothing)
                    Options.Finish()
                Case 1
                    TargetPath = String.Format("{0}\{1}_{2:yyyyMMddHHmmss}.cdr", TargetPath, node.TemplateName.Replace("Mode_", ""), Now)

                    Dim Options As StructSaveAsOptions = New StructSaveAsOptions()
                    ' 设置保存的版本和选项
                    Options.Filter = cdrFilter.cdrCDR ' 设置保存为 CDR 格式
                    Options.Range = cdrExportRange.cdrSelection ' 只导出选中的部分，可以改为 cdrExportAllPages 导出整个文档
                    ' 保存文件为 CDR 格式
                    G_LibDoc.SaveAs(TargetPath, Options)
                Case Else
                    G_LibDoc.Close()
                    sendnode.Status = RedisSendNode.StatusType.UnknownFail
                    sendnode.Msg = "位置操作!!"
                    RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(sendnode))
                    Return False
            End Select
            G_LibDoc.Close()
            sendnode.Status = RedisSendNode.StatusType.Success
            sendnode.Msg = "Ok"
            RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(sendnode))
            Return True
        Catch ex As Exception
            ' Statuses with no case here, MaterialLibraryNotExist and TemplateNotExist, keep
            ' whatever Msg they already had.
            Select Case sendnode.Status
                Case RedisSendNode.StatusType.MaterialPositionNotExist
                    sendnode.Msg = "素材位置不存在!!"
                Case RedisSendNode.StatusType.MaterialNotExist
                    sendnode.Msg = "素材不存在!!"
                Case RedisSendNode.StatusType.BuildImageFail
                    sendnode.Msg = "生成图像失败!!"
                Case RedisSendNode.StatusType.SaveFileFail
                    sendnode.Msg = "保存文件失败!!"
            End Select
            RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(sendnode))
            If Not IsNothing(G_LibDoc) Then G_LibDoc.Close()
            Dim log As LogNode
            log = New LogNode(String.Format("{0}{1}{2}", sendnode.Msg, vbCrLf, ex.Message), 2, 4)
            log.SetLogColor(System.Drawing.Color.Red)
            G_Log.AddLogNode(log)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Works like HandleNodeInformation1 but builds into a new document: the template group,
    ''' patterns and materials are copied into TempDoc, and the library document is only read.
    ''' Materials with ShapeType 0 become white text built from their Remark, and texts sharing a
    ''' line number are top-aligned. Output goes under g_PanelSelectionPicPath, with ImagePath or
    ''' CdrPath published relative to it.
    ''' </summary>
    Public Function HandleNodeInformation2(node As RedisInfoNode) As Boolean
        Dim TemplatePath As String = M_MaterialPath & node.MaterialLibraryName
        Dim sendnode As New RedisSendNode
        sendnode.User = node.User
        sendnode.ProjectName = node.ProjectName
        sendnode.ProjectId = node.ProjectId
        sendnode.PictureNum = node.PictureNum
        sendnode.Status = RedisSendNode.StatusType.MaterialLibraryNotExist
        sendnode.Process = node.Process
        sendnode.Guid = node.Guid
        ' A trailing backslash is added so the relative paths built later drop it, and so the
        ' project name can be appended directly in TargetPath.
        Dim g_PanelSelectionPicPath = My.Settings.g_PanelSelectionPicPath & "\"
        If Not IsUnderFolder(M_MaterialPath, TemplatePath) OrElse File.Exists(TemplatePath) = False Then
            sendnode.Status = RedisSendNode.StatusType.MaterialLibraryNotExist
            sendnode.Msg = "素材库不存在!"
            RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(sendnode))
            Dim log As LogNode
            log = New LogNode("素材库不存在", 2, 4)
            log.SetLogColor(System.Drawing.Color.Red)
            G_Log.AddLogNode(log)
            Return False
        End If

        Dim TempDoc As Document = Nothing
        Try
            Try
                G_LibDoc = APP.OpenDocument(TemplatePath, False)
                ' The library and the new document are opened together; if either fails, APP is
                ' replaced and both are opened again after one second.
                TempDoc = APP.CreateDocument()
            Catch ex As Exception
                APP = New Application()
                Threading.Thread.Sleep(1000)
                APP.Visible = False
                G_LibDoc = APP.OpenDocument(TemplatePath, False)
                TempDoc = APP.CreateDocument()
            End Try
            ' Event handling and screen updates stay off while shapes are built, and every exit
            ' below turns them back on.
            APP.EventsEnabled = False
            APP.Optimization = True
            '创建目标路径
            Dim TargetPath As String = String.Format("{0}{1}\{2:yyyyMMdd}", g_PanelSelectionPicPath, node.ProjectName, Now)
            If Not IsUnderFolder(g_PanelSelectionPicPath, TargetPath) Then Throw New DirectoryNotFoundException(TargetPath)
            If Not Directory.Exists(TargetPath) Then Directory.CreateDirectory(TargetPath)
            Dim pageInfo() As String = node.TemplateNameIndex.Split("_")
            Dim page As Page = G_LibDoc.Pages(pageInfo(0))
            Dim layer As Layer = page.Layers(CInt(pageInfo(1)))
            Dim shape As Shape = layer.Shapes(CInt(pageInfo(2)))
            If IsNothing(shape) OrElse node.TemplateName.Trim.Equals(shape.Name.Trim) = False Then
                sendnode.Status = RedisSendNode.StatusType.TemplateNotExist
                sendnode.Msg = "未找到模板信息！！"
                RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(sendnode))
                Dim log As LogNode
                log = New LogNode("未找到模板信息！！", 2, 4)
                log.SetLogColor(System.Drawing.Color.Red)
                G_Log.AddLogNode(log)
                CloseJobDocuments(TempDoc)
                Return False
            End If
            ' The template group is copied into TempDoc; mshape, the pasted copy, is where pattern
            ' slots are read from.
            shapeCopy(shape)

            Dim TempPage As Page = TempDoc.Pages(1)
            Dim TempLayer As Layer = TempDoc.ActiveLayer()
            Dim mshape As Shape = TempLayer.Paste
            Dim slotList As New List(Of (Shape, Shape))
            Dim materialList As New List(Of (Shape, Shape))

            Dim TxtList As New Dictionary(Of Integer, List(Of Shape)) ' 申明 Txtlist 字典
            Dim ShapeStr As String()
            For Each p In node.PatternList
                ShapeStr = p.ShapeNumber.Split("_")
                sendnode.Status = RedisSendNode.StatusType.MaterialPositionNotExist
                ' PatternSlot is taken from the pasted copy, so deleting it later leaves the
                ' library document untouched.
                Dim PatternSlot As Shape = mshape.Shapes(CInt(p.IndexNumber))
                sendnode.Status = RedisSendNode.StatusType.MaterialNotExist

                page = G_LibDoc.Pages(ShapeStr(0))
                layer = page.Layers(CInt(ShapeStr(1)))
                Dim PatternShape As Shape = layer.Shapes(CInt(ShapeStr(2)))
                shapeCopy(PatternShape)
                PatternShape = TempLayer.Paste()
                ' Appending the slot index keeps names apart when one library pattern fills
                ' several slots, e.g. "Flower" pasted for slot 3 becomes "Flower_3".
                PatternShape.Name = PatternShape.Name & "_" & p.IndexNumber
                slotList.Add((PatternShape, PatternSlot))
                ' 遍历每个 LocationList 项
                For Each location As LocationList In p.LocationList
                    If location.ShapeType = 0 Then
                        ' Remark is split on "_": part 0 font, part 1 size, optional part 2 a line
                        ' number. "FontA_12_1" gives size 12 text in line group 1; fewer than two
                        ' parts ends the job.
                        Dim remark() As String = location.Remark().Split("_")
                        If remark.Length > 1 Then
                            Dim MaterialSlot As Shape = PatternShape.Shapes(CInt(location.IndexNumber))
                            ' CreateTextImage returns Nothing when the size is not a number or
                            ' text creation fails, and the job then ends with a text error.
                            Dim txtshap As Shape = CreateTextImage(TempLayer, location.ShapeNumber, remark)
                            If IsNothing(txtshap) Then
                                sendnode.Status = RedisSendNode.StatusType.MaterialLibraryNotExist
                                sendnode.Msg = "生成文本图像失败!"
                                RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(sendnode))
                                Dim log As LogNode
                                log = New LogNode("生成文本图像失败！", 2, 4)
                                log.SetLogColor(System.Drawing.Color.Red)
                                G_Log.AddLogNode(log)
                                CloseJobDocuments(TempDoc)
                                Return False
                            End If
                            txtshap.Name = txtshap.Name & "_" & p.IndexNumber & "_" & location.IndexNumber
                            materialList.Add((txtshap, MaterialSlot))
                            If remark.Length > 2 Then
                                ' A third part that is not a number makes CInt throw into the
                                ' catch, reported as MaterialNotExist.
                                Dim txtnum As Integer = CInt(remark(2))
                                If TxtList.ContainsKey(txtnum) Then
                                    Dim tempTxtList As List(Of Shape) = TxtList(txtnum)
                                    tempTxtList.Add(txtshap)
                                Else
                                    Dim tempTxtList As New List(Of Shape)
                                    tempTxtList.Add(txtshap)
                                    TxtList.Add(txtnum, tempTxtList)
                                End If
                            End If
                        Else
                            sendnode.Status = RedisSendNode.StatusType.MaterialLibraryNotExist
                            sendnode.Msg = "生成文本图像失败!"
                            RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(sendnode))
                            Dim log As LogNode
                            log = New LogNode("生成文本图像失败!", 2, 4)
                            log.SetLogColor(System.Drawing.Color.Red)
                            G_Log.AddLogNode(log)
                            CloseJobDocuments(TempDoc)
                            Return False
                        End If
                    Else
                        Dim MaterialSlot As Shape = PatternShape.Shapes(CInt(location.IndexNumber))
                        ShapeStr = location.ShapeNumber.Split("_")
                        page = G_LibDoc.Pages(ShapeStr(0))
                        layer = page.Layers(CInt(ShapeStr(1)))
                        Dim Mnumber As Shape = layer.Shapes(CInt(ShapeStr(2)))

                        shapeCopy(Mnumber)
                        Mnumber = TempLayer.Paste
                        Mnumber.Name = Mnumber.Name & "_" & p.IndexNumber & "_" & location.IndexNumber
                        materialList.Add((Mnumber, MaterialSlot))
                    End If
                Next
            Next
            '执行图形组合
            Dim dx As Double, dy As Double
            sendnode.Status = RedisSendNode.StatusType.BuildImageFail
            ' Positions are set only after every shape is pasted: each pattern is centred on its
            ' slot, its last child hidden and the slot deleted; then each material is centred on
            ' its slot, which moved along with its pattern.
            For Each p In slotList
                p.Item1.OrderToFront()
                dx = p.Item2.CenterX - p.Item1.CenterX
                dy = p.Item2.CenterY - p.Item1.CenterY
                p.Item1.Move(dx, dy)
                Dim Mnumber As Shape = p.Item1.Shapes(p.Item1.Shapes.Count)
                Mnumber.Visible = False
                p.Item2.Delete
            Next
            For Each p In materialList
                p.Item1.OrderToFront()
                dx = p.Item2.CenterX - p.Item1.CenterX
                dy = p.Item2.CenterY - p.Item1.CenterY
                p.Item1.Move(dx, dy)
                p.Item2.Delete
            Next

            ' 字体顶对齐处理
            Dim MaxTopY As Single = 0.0F
            For Each kvp As KeyValuePair(Of Integer, List(Of Shape)) In TxtList
                ' 获取分组后的数量
                Dim groupedCount As Integer = kvp.Value.Count - 1
                For i As Integer = 0 To groupedCount
                    If i = 0 Then
                        MaxTopY = kvp.Value(0).TopY
                    End If

                    ' 所有 Shape 的顶部与第一个 Shape 的顶部对齐
                    kvp.Value(i).TopY = MaxTopY
                Next
            Next

            ' Every shape on TempDoc's active layer, the template copy included, is grouped into
            ' one shape named after the template.
            shape = TempLayer.Shapes.All.Group()
            shape.Name = node.TemplateName

            sendnode.Status = RedisSendNode.StatusType.SaveFileFail
            shape.Selected = True
            SetIconToCentered(TempPage, shape)
            Select Case node.Process
                Case 0
                    TargetPath = String.Format("{0}\{1}_{2:yyyyMMddHHmmss}.png", TargetPath, node.TemplateName.Replace("Mode_", ""), Now)
                    '保存文件
                    Dim Options = TempDoc.ExportBitmap(TargetPath, cdrFilter.cdrPNG, cdrExportRange.cdrSelection, cdrImageType.cdrRGBColorImage, 0, 0, 72, 72, cdrAntiAliasingType.cdrNormalAntiAliasing, False, False, True, False, cdrCompressionType.cdrCompressionNone, Nothing, Nothing)
                    Options.Finish()
                    sendnode.ImagePath = TargetPath.Replace(g_PanelSelectionPicPath, "")
                Case 1
                    TargetPath = String.Format("{0}\{1}_{2:yyyyMMddHHmmss}.cdr", TargetPath, node.TemplateName.Replace("Mode_", ""), Now)

                    Dim Options As StructSaveAsOptions = New StructSaveAsOptions()
                    ' 设置保存的版本和选项
                    Options.Filter = cdrFilter.cdrCDR ' 设置保存为 CDR 格式
                    Options.Range = cdrExportRange.cdrSelection ' 只导出选中的部分，可以改为 cdrExportAllPages 导出整个文档
                    ' 保存文件为 CDR 格式
                    TempDoc.SaveAs(TargetPath, Options)
                    sendnode.CdrPath = TargetPath.Replace(g_PanelSelectionPicPath, "")
                ' Any Process other than 0 or 1 restores the application state, closes both
                ' documents and reports UnknownFail.
                Case Else
                    APP.EventsEnabled = True
                    APP.Optimization = False
                    TempDoc.Close()
                    G_LibDoc.Close()
                    sendnode.Status = RedisSendNode.StatusType.UnknownFail
                    sendnode.Msg = "位置操作!!"
                    RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(sendnode))
                    Return False
            End Select
            APP.EventsEnabled = True
            APP.Optimization = False
            APP.Refresh()
            TempDoc.Close()
            G_LibDoc.Close()
            sendnode.Status = RedisSendNode.StatusType.Success
            sendnode.Msg = "Ok"
            RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(sendnode))
            Return True
        Catch ex As Exception
            ' State is restored first so a failure during building leaves events and screen
            ' updates on for the next job.
            APP.EventsEnabled = True
            APP.Optimization = False
            APP.Refresh()
            Select Case sendnode.Status
                Case RedisSendNode.StatusType.MaterialPositionNotExist
                    sendnode.Msg = "素材位置不存在!!"
                Case RedisSendNode.StatusType.MaterialNotExist
                    sendnode.Msg = "素材不存在!!"
                Case RedisSendNode.StatusType.BuildImageFail
                    sendnode.Msg = "生成图像失败!!"
                Case RedisSendNode.StatusType.SaveFileFail
                    sendnode.Msg = "保存文件失败!!"
            End Select
            RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(sendnode))
            If Not IsNothing(TempDoc) Then TempDoc.Close()
            If Not IsNothing(G_LibDoc) Then G_LibDoc.Close()

            Dim log As LogNode
            log = New LogNode(String.Format("{0}{1}{2}", sendnode.Msg, vbCrLf, ex.Message), 2, 4)
            log.SetLogColor(System.Drawing.Color.Red)
            G_Log.AddLogNode(log)
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Ends a panel image job that stops early: events and screen updating go back on, and the new
    ''' document and the library document opened last are closed.
    ''' </summary>
    Private Sub CloseJobDocuments(TempDoc As Document)
        ' Both documents must already be open; the callers only reach this after the open block
        ' has succeeded.
        APP.EventsEnabled = True
        APP.Optimization = False
        TempDoc.Close()
        G_LibDoc.Close()
    End Sub
    Public Sub InpotMessage1(PictureNum As String)
        ' Step messages are logged in blue only while Isdisply is on, so the many step markers in
        ' the job methods cost nothing when it is off.
        If Isdisply = False Then Exit Sub
        Dim log1 As LogNode = New LogNode(PictureNum, 1, 4)
        log1.SetLogColor(System.Drawing.Color.Blue)
        G_Log.AddLogNode(log1)
    End Sub
    ''' <summary>
    ''' Main path for type 1 jobs. The template group is copied into a new document; a logo from its
    ''' own library is placed when LogoPosition is set. For each pattern, its library is opened, the
    ''' pattern is pasted, and its locations are filled with curve text or recoloured shapes from
    ''' further libraries. Each pattern and its materials are centred on their slots. After all
    ''' patterns the slots are deleted, and the result is grouped, centred and saved.
    ''' </summary>
    Public Function HandleNodeInformation3(node As RedisInfoNode) As Boolean
        InpotMessage1("1、开始生成文件")
        Dim TemplatePath As String = M_MaterialPath & node.MaterialLibraryName
        Dim sendnode As New RedisSendNode
        sendnode.User = node.User
        sendnode.ProjectName = node.ProjectName
        sendnode.ProjectId = node.ProjectId
        sendnode.PictureNum = node.PictureNum
        sendnode.Status = RedisSendNode.StatusType.MaterialLibraryNotExist
        sendnode.Process = node.Process
        sendnode.Guid = node.Guid
        ' Every status of this job goes out wrapped in a MsgType 1 RedisMsgNode around sendnode.
        Dim Msg As New RedisMsgNode
        Msg.MsgType = 1
        Msg.MsgNode = sendnode
        ' Collects (placed shape, slot) pairs for the logo and every pattern; their slots are
        ' deleted together after the pattern loop, while the loop still reads slots from mshape by
        ' index.
        Dim slotList As New List(Of (Shape, Shape))
        Dim g_PanelSelectionPicPath = My.Settings.g_PanelSelectionPicPath & "\"
        InpotMessage1("2、检测模版素材库是否存在")
        If Not IsUnderFolder(M_MaterialPath, TemplatePath) OrElse File.Exists(TemplatePath) = False Then
            sendnode.Status = RedisSendNode.StatusType.MaterialLibraryNotExist
            sendnode.Msg = "模版素材库不存在!"
            RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(Msg))
            Dim log As LogNode
            log = New LogNode("模版素材库不存在", 2, 4)
            log.SetLogColor(System.Drawing.Color.Red)
            G_Log.AddLogNode(log)
            Return False
        End If

        Dim TempDoc As Document = Nothing
        Try
            Try
                ' A failure opening either document replaces APP and retries both after one
                ' second; a second failure goes to the catch with MaterialLibraryNotExist.
                G_LibDoc = APP.OpenDocument(TemplatePath, False)
                TempDoc = APP.CreateDocument()
                InpotMessage1("3、打开模板库并创建新文件等待构建图像")
            Catch ex As Exception
                APP = New Application()
                Threading.Thread.Sleep(1000)
                APP.Visible = False
                G_LibDoc = APP.OpenDocument(TemplatePath, False)
                TempDoc = APP.CreateDocument()
            End Try
            ' Events and screen updating are off while the image is built. They are switched back
            ' on before saving, at each early return and in the catch.
            APP.EventsEnabled = False
            APP.Optimization = True
            '创建目标路径
            Dim TargetPath As String = String.Format("{0}{1}\{2:yyyyMMdd}", g_PanelSelectionPicPath, node.ProjectName, Now)
            InpotMessage1("4、创建项目文件夹")
            If Not IsUnderFolder(g_PanelSelectionPicPath, TargetPath) Then Throw New DirectoryNotFoundException(TargetPath)
            If Not Directory.Exists(TargetPath) Then Directory.CreateDirectory(TargetPath)
            InpotMessage1("5、开始查找模板图像")
            ' Same page_layer_shape address as the other job methods, e.g. "1_2_3" is page 1,
            ' layer 2, shape 3.
            Dim pageInfo() As String = node.TemplateNameIndex.Split("_")

            Dim page As Page = G_LibDoc.Pages(pageInfo(0))
            Dim layer As Layer = page.Layers(CInt(pageInfo(1)))
            Dim shape As Shape = layer.Shapes(CInt(pageInfo(2)))
            If IsNothing(shape) OrElse node.TemplateName.Trim.Equals(shape.Name.Trim) = False Then
                sendnode.Status = RedisSendNode.StatusType.TemplateNotExist
                sendnode.Msg = "未找到模板信息！！"
                RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(Msg))
                Dim log As LogNode
                log = New LogNode("未找到模板信息！！", 2, 4)
                log.SetLogColor(System.Drawing.Color.Red)
                G_Log.AddLogNode(log)
                CloseJobDocuments(TempDoc)
                Return False
            End If
            InpotMessage1("6、开始拷贝模版图像到目标文件")
            shapeCopy(shape)
            Dim TempPage As Page = TempDoc.Pages(1)
            Dim TempLayer As Layer = TempDoc.ActiveLayer()
            ' mshape is the template copy in TempDoc; the logo slot and every pattern slot are its
            ' children, found by index.
            Dim mshape As Shape = TempLayer.Paste
            InpotMessage1("7、拷贝模版图像到目标文件")

            '处理logo素材
            If String.IsNullOrEmpty(node.LogoPosition) = False Then
                TemplatePath = M_MaterialPath & node.LogoFileName
                If Not IsUnderFolder(M_MaterialPath, TemplatePath) OrElse File.Exists(TemplatePath) = False Then
                    sendnode.Status = RedisSendNode.StatusType.MaterialLibraryNotExist
                    sendnode.Msg = "Logo素材库不存在!"
                    RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(Msg))
                    Dim log As LogNode
                    log = New LogNode("Logo素材库不存在!", 2, 4)
                    log.SetLogColor(System.Drawing.Color.Red)
                    G_Log.AddLogNode(log)
                    CloseJobDocuments(TempDoc)
                    Return False
                End If
                InpotMessage1("8、查找Logo图像")
                ' The template library is closed here; from this point G_LibDoc is always the
                ' library opened last, and each open closes the previous one first.
                G_LibDoc.Close()
                G_LibDoc = APP.OpenDocument(TemplatePath, False)
                Dim targetShape As Shape = mshape.Shapes(CInt(node.LogoPosition))
                Dim remark As String() = node.LogoIndexNumber.Split("_")
                page = G_LibDoc.Pages(remark(0))
                layer = page.Layers(CInt(remark(1)))
                shape = layer.Shapes(CInt(remark(2)))
                InpotMessage1("9、开始拷贝Logo图像")
                shapeCopy(shape)
                shape = TempLayer.Paste
                InpotMessage1("10、拷贝Logo图像到目标文件")
                ' 设置shape的位置，使其中心点与targetShape的中心点一致
                shape.OrderToFront()
                Dim dx As Double, dy As Double
                ' The logo slot is made visible and selected and the logo centred on it; the slot
                ' stays until the pattern slots are deleted.
                targetShape.Visible = True
                targetShape.Selected = True

                dx = targetShape.CenterX - shape.CenterX
                dy = targetShape.CenterY - shape.CenterY
                shape.Move(dx, dy)
                ' Console trace of the logo and slot names and centres after the move.
                Console.WriteLine($"{shape.Name}_{shape.CenterX}_{shape.CenterY}->{targetShape.Name}_{targetShape.CenterX}_{targetShape.CenterY}")
                InpotMessage1("11、设置Logo图像在目标文件的为位置")
                slotList.Add((shape, targetShape))

            End If
            Dim materialList As New List(Of (Shape, Shape))
            Dim TxtList As New Dictionary(Of Integer, List(Of Shape)) ' 申明 Txtlist 字典
            InpotMessage1("12、开始构建单体")
            For Each p In node.PatternList
                ' Each pattern names its own library file; a missing file, or one outside the
                ' material root, ends the job with MaterialLibraryNotExist.
                TemplatePath = M_MaterialPath & p.FileName
                If Not IsUnderFolder(M_MaterialPath, TemplatePath) OrElse File.Exists(TemplatePath) = False Then
                    sendnode.Status = RedisSendNode.StatusType.MaterialLibraryNotExist
                    sendnode.Msg = "单体素材库不存在!"
                    RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(Msg))
                    Dim log As LogNode
                    log = New LogNode("单体素材库不存在!", 2, 4)
                    log.SetLogColor(System.Drawing.Color.Red)
                    G_Log.AddLogNode(log)
                    CloseJobDocuments(TempDoc)
                    Return False
                End If
                InpotMessage1($"打开单体所在文件{vbCrLf}{TemplatePath}")
                G_LibDoc.Close()
                G_LibDoc = APP.OpenDocument(TemplatePath, False)
                InpotMessage1("开始查找单体")
                Dim ShapeStr As String() = p.ShapeNumber.Split("_")
                sendnode.Status = RedisSendNode.StatusType.MaterialPositionNotExist
                ' MaterialPositionNotExist is set only around the slot lookup, so a bad
                ' IndexNumber reports a missing position while a bad ShapeNumber reports
                ' MaterialNotExist.
                Dim PatternSlot As Shape = mshape.Shapes(CInt(p.IndexNumber))
                sendnode.Status = RedisSendNode.StatusType.MaterialNotExist
                page = G_LibDoc.Pages(ShapeStr(0))
                layer = page.Layers(CInt(ShapeStr(1)))
                Dim PatternShape As Shape = layer.Shapes(CInt(ShapeStr(2)))
                InpotMessage1($"开始拷贝单体{PatternShape.Name}")
                shapeCopy(PatternShape)
                PatternShape = TempLayer.Paste()
                PatternShape.Name = PatternShape.Name & "_" & p.IndexNumber
                InpotMessage1($"拷贝单体:{PatternShape.Name}  到目标文件")
                slotList.Add((PatternShape, PatternSlot))
                Dim dx As Double, dy As Double
                ' 遍历每个 LocationList 项，处理图标，字体，logo
                For Each location As LocationList In p.LocationList
                    ' 判断是创建字体还是导入素材
                    If location.ShapeType = 0 Then ' shapeType == 文本 说明是要创建字体
                        InpotMessage1($"开始创建字体图像:{location.ShapeNumber}  到目标文件")
                        Dim remark() As String = location.Remark().Split("_")
                        Dim MaterialSlot As Shape = PatternShape.Shapes(CInt(location.IndexNumber))
                        ' Font, size and colour come from the LocationList fields;
                        ' CreateTextImage1 converts the text to curves, so the saved result no
                        ' longer holds live text.
                        Dim txtshap As Shape = CreateTextImage1(TempLayer, location.ShapeNumber, location)
                        If IsNothing(txtshap) Then
                            sendnode.Status = RedisSendNode.StatusType.MaterialLibraryNotExist
                            sendnode.Msg = "生成文本图像失败!"
                            RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(Msg))
                            Dim log As LogNode
                            log = New LogNode("生成文本图像失败！", 2, 4)
                            log.SetLogColor(System.Drawing.Color.Red)
                            G_Log.AddLogNode(log)
                            CloseJobDocuments(TempDoc)
                            Return False
                        End If
                        InpotMessage1($"创建字体图像:{location.ShapeNumber} 到目标文件")
                        txtshap.Name = txtshap.Name & "_" & p.IndexNumber & "_" & location.IndexNumber
                        materialList.Add((txtshap, MaterialSlot))
                        ' 如果存在顶部对齐号，进行处理
                        If Not String.IsNullOrEmpty(location.LineNumber) Then
                            Dim txtnum As Integer = CInt(location.LineNumber)
                            If TxtList.ContainsKey(txtnum) Then
                                Dim tempTxtList As List(Of Shape) = TxtList(txtnum)
                                tempTxtList.Add(txtshap)
                            Else
                                Dim tempTxtList As New List(Of Shape)
                                tempTxtList.Add(txtshap)
                                TxtList.Add(txtnum, tempTxtList)
                            End If
                        End If
                    Else ' 导入素材
                        TemplatePath = M_MaterialPath & location.FileName
                        InpotMessage1($"开始检测素材库文件是否存在:{TemplatePath} ")
                        If Not IsUnderFolder(M_MaterialPath, TemplatePath) OrElse File.Exists(TemplatePath) = False Then
                            sendnode.Status = RedisSendNode.StatusType.MaterialLibraryNotExist
                            sendnode.Msg = "图标素材库不存在!"
                            RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(Msg))
                            Dim log As LogNode
                            log = New LogNode("图标素材库不存在!", 2, 4)
                            log.SetLogColor(System.Drawing.Color.Red)
                            G_Log.AddLogNode(log)
                            CloseJobDocuments(TempDoc)
                            Return False
                        End If
                        ' 打开素材库
                        InpotMessage1($"打开素材库文件:{TemplatePath} ")
                        ' The material library is reopened for every material, even when
                        ' consecutive materials come from the same file.
                        G_LibDoc.Close()
                        G_LibDoc = APP.OpenDocument(TemplatePath, False)
                        InpotMessage1($"开始查找素材 ")
                        Dim MaterialSlot As Shape = PatternShape.Shapes(CInt(location.IndexNumber))
                        ' 查找对应的 Shape
                        ShapeStr = location.ShapeNumber.Split("_")
                        page = G_LibDoc.Pages(ShapeStr(0))
                        layer = page.Layers(CInt(ShapeStr(1)))
                        Dim Mnumber As Shape = layer.Shapes(CInt(ShapeStr(2)))
                        InpotMessage1($"开始拷贝素材 ")
                        shapeCopy(Mnumber)
                        Mnumber = TempLayer.Paste
                        InpotMessage1($"拷贝素材 {Mnumber.Name}到目标文件")
                        ' 设置颜色面板
                        Dim tempColorUI As Color = New Color()
                        ' 将十六进制颜色转换为 RGB 值
                        Dim Colorrgb = HexToRgb(location.ShapeColor)
                        tempColorUI.RGBAssign(Colorrgb.Item1, Colorrgb.Item2, Colorrgb.Item3)
                        ' 设置目标颜色
                        Mnumber.Fill.ApplyUniformFill(tempColorUI)

                        InpotMessage1($"设置素材 {Mnumber.Name}图像颜色")
                        ' 添加到物料列表
                        Mnumber.Name = Mnumber.Name & "_" & p.IndexNumber & "_" & location.IndexNumber
                        materialList.Add((Mnumber, MaterialSlot))
                    End If
                Next
                InpotMessage1($"开始设置单体位置")
                ' After its locations are built, the pattern is brought to the front, its slot
                ' made visible and the pattern centred on it; its last child is deleted here,
                ' where the other two job methods only hide it.
                PatternShape.OrderToFront()
                PatternSlot.Visible = True
                dx = PatternSlot.CenterX - PatternShape.CenterX
                dy = PatternSlot.CenterY - PatternShape.CenterY
                PatternShape.Move(dx, dy)
                Dim PatternShape5 As Shape = PatternShape.Shapes(PatternShape.Shapes.Count)
                PatternShape5.Delete()

                InpotMessage1($"开始设置该单体内的素材图像位置")
                ' Each material is centred on its slot, which lies inside the pattern just moved,
                ' and the slot is deleted.
                For Each mp In materialList
                    mp.Item1.OrderToFront()
                    dx = mp.Item2.CenterX - mp.Item1.CenterX
                    dy = mp.Item2.CenterY - mp.Item1.CenterY
                    mp.Item1.Move(dx, dy)
                    mp.Item2.Delete
                    InpotMessage1($"设置素材{mp.Item1.Name} 图像位置")
                Next
                ' materialList and TxtList are cleared per pattern, so line groups never span two
                ' patterns and no material is moved twice.
                materialList.Clear
                ' 字体顶对齐处理
                Dim MaxTopY As Single = 0.0F
                InpotMessage1($"开始设素材图像顶部对齐")
                For Each kvp As KeyValuePair(Of Integer, List(Of Shape)) In TxtList
                    ' 获取分组后的数量
                    Dim groupedCount As Integer = kvp.Value.Count - 1
                    For i As Integer = 0 To groupedCount
                        If i = 0 Then
                            MaxTopY = kvp.Value(0).TopY
                        End If

                        ' 所有 Shape 的顶部与第一个 Shape 的顶部对齐
                        kvp.Value(i).TopY = MaxTopY
                    Next
                Next
                InpotMessage1($"素材图像顶部对齐完毕")
                TxtList.Clear
            Next
            ' All slots, the logo slot included, are deleted only now, after every pattern has
            ' read its slot from mshape.
            sendnode.Status = RedisSendNode.StatusType.BuildImageFail
            InpotMessage1($"开始删除单体槽位")
            For Each p In slotList
                p.Item2.Delete
            Next
            InpotMessage1($"单体槽位删除完毕")
            slotList.Clear
            InpotMessage1("13、开始组合整个图像")
            ' Everything on TempDoc's active layer becomes one group named after the template,
            ' then is centred on TempPage.
            shape = TempLayer.Shapes.All.Group()
            shape.Name = node.TemplateName
            sendnode.Status = RedisSendNode.StatusType.SaveFileFail
            shape.Selected = True
            InpotMessage1("14、开始将整个图像移动至中心位置")
            SetIconToCentered(TempPage, shape)

            ' Events and screen updates are restored before saving, so the export runs with the
            ' application in its normal state.
            APP.EventsEnabled = True
            APP.Optimization = False
            APP.Refresh()
            InpotMessage1("15、开始保存图像成文件")
            ' Process 0 exports a 72 dpi PNG and publishes ImagePath; 1 saves a CDR, then scales
            ' and exports the same selection as HPGL .plt and publishes the .plt path as CdrPath;
            ' other values report UnknownFail.
            Select Case node.Process
                Case 0
                    TargetPath = String.Format("{0}\{1}_{2:yyyyMMddHHmmss}.png", TargetPath, node.TemplateName.Replace("Mode_", ""), Now)
                    '保存文件
                    Dim Options = TempDoc.ExportBitmap(TargetPath, cdrFilter.cdrPNG, cdrExportRange.cdrSelection, cdrImageType.cdrRGBColorImage, 0, 0, 72, 72, cdrAntiAliasingType.cdrNormalAntiAliasing, False, False, True, False, cdrCompressionType.cdrCompressionNone, Nothing, Nothing)
                    Options.Finish()
                    sendnode.ImagePath = TargetPath.Replace(g_PanelSelectionPicPath, "")
                Case 1
                    TargetPath = String.Format("{0}\{1}_{2:yyyyMMddHHmmss}.cdr", TargetPath, node.TemplateName.Replace("Mode_", ""), Now)

                    Dim Options As StructSaveAsOptions = New StructSaveAsOptions()
                    ' 设置保存的版本和选项
                    Options.Filter = cdrFilter.cdrCDR ' 设置保存为 CDR 格式
                    Options.Range = cdrExportRange.cdrSelection ' 只导出选中的部分，可以改为 cdrExportAllPages 导出整个文档
                    ' 保存文件为 CDR 格式
                    TempDoc.SaveAs(TargetPath, Options)
                    InpotMessage1("16、保存图像成plt文件")
                    TargetPath = TargetPath.Replace(".cdr", ".plt")
                    ' 导出前设置 Export options
                    ' The unit is set to millimetres so that GetSize reads mm.
                    TempDoc.Unit = cdrUnit.cdrMillimeter
                    Dim w As Double = Format(shape.SizeWidth, "0.000")
                    Dim h As Double = Format(shape.SizeHeight, "0.000")
                    ' GetSize replaces w and h with the group's current size in millimetres; both
                    ' are multiplied by 100 and applied, so a 12.5 × 8 mm group becomes 1250 × 800
                    ' mm before the HPGL export, while the .cdr already saved keeps the original
                    ' size.
                    shape.GetSize(w, h)
                    h *= 100
                    w *= 100
                    ' 设置新尺寸
                    shape.SetSize(w, h)

                    ' 输出设置后的尺寸到控制台
                    Console.WriteLine($"宽  : {w:F2} mm")
                    Console.WriteLine($"高  : {h:F2} mm")

                    ' 创建 StructExportOptions 结构体
                    Dim s0 As StructExportOptions = New StructExportOptions()
                    ' 设置导出选项
                    s0.MaintainAspect = True  ' 设置保持长宽比为开启
                    ' Aspect ratio is kept; with cdrSelection only the selected group is written
                    ' to the .plt file.
                    s0.AntiAliasingType = cdrAntiAliasingType.cdrSupersampling  ' 设置抗锯齿类型

                    ' 使用 s0 作为导出选项
                    Dim pltOptions = TempDoc.ExportEx(TargetPath, cdrFilter.cdrHPGL, cdrExportRange.cdrSelection, s0)

                    ' 完成导出
                    pltOptions.Finish()

                    ' CdrPath carries the .plt path relative to the panel folder, not the .cdr
                    ' path.
                    sendnode.CdrPath = TargetPath.Replace(g_PanelSelectionPicPath, "")
                Case Else
                    TempDoc.Close()
                    G_LibDoc.Close()
                    sendnode.Status = RedisSendNode.StatusType.UnknownFail
                    sendnode.Msg = "位置操作!!"
                    RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(Msg))
                    Return False
            End Select
            InpotMessage1("16、保存图像成文件完成")
            G_LibDoc.Close()
            TempDoc.Close()
            ' Success is set and published only after both documents are closed.
            sendnode.Status = RedisSendNode.StatusType.Success
            sendnode.Msg = "Ok"
            InpotMessage1("17、关闭素材库和目标文件")
            RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(Msg))
            InpotMessage1("18、向Redis写入生成成功信息")
            Return True
        Catch ex As Exception
            APP.EventsEnabled = True
            APP.Optimization = False
            APP.Refresh()
            ' Statuses with no case here, such as MaterialLibraryNotExist and TemplateNotExist,
            ' keep the Msg they already had.
            Select Case sendnode.Status
                Case RedisSendNode.StatusType.MaterialPositionNotExist
                    sendnode.Msg = "素材位置不存在!!"
                Case RedisSendNode.StatusType.MaterialNotExist
                    sendnode.Msg = "素材不存在!!"
                Case RedisSendNode.StatusType.BuildImageFail
                    sendnode.Msg = "生成图像失败!!"
                Case RedisSendNode.StatusType.SaveFileFail
                    sendnode.Msg = "保存文件失败!!"
            End Select
            RedisPublishMessage1(sendnode.PictureNum, JsonConvert.SerializeObject(Msg))
            If Not IsNothing(TempDoc) Then TempDoc.Close()
            If Not IsNothing(G_LibDoc) Then G_LibDoc.Close()
            Dim log As LogNode
            log = New LogNode(String.Format("{0}{1}{2}", sendnode.Msg, vbCrLf, ex.Message), 2, 4)
            log.SetLogColor(System.Drawing.Color.Red)
            G_Log.AddLogNode(log)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the horizontal and vertical factors that take an image of imgW × imgH to a slot of
    ''' slotW × slotH; a zero image side gives an infinite ratio under Double division rather than
    ''' an exception.
    ''' </summary>
    Public Function GetScale(imgW As Double, imgH As Double, slotW As Double, slotH As Double, Optional mode As Integer = 1) As (scaleW As Double, scaleH As Double)
        ' For a 200 × 200 image and a 100 × 50 slot: widthRatio 0.5, heightRatio 0.25.
        Dim widthRatio As Double = slotW / imgW
        Dim heightRatio As Double = slotH / imgH

        Select Case mode
            Case 0 '铺满（放大裁切）
                ' Mode 0 takes the larger ratio so the image covers the slot: (0.5, 0.5) in the
                ' example above.
                Dim scale As Double = Math.Max(widthRatio, heightRatio)
                Return (scale, scale)
            Case 1 '适应（缩放不裁）
                ' Mode 1, the default, takes the smaller ratio so the whole image fits: (0.25,
                ' 0.25).
                Dim scale As Double = Math.Min(widthRatio, heightRatio)
                Return (scale, scale)
            Case 2 '拉伸（变形）
                ' Mode 2 and any unknown mode scale each axis on its own: (0.5, 0.25).
                Return (widthRatio, heightRatio)
            Case Else
                Return (widthRatio, heightRatio)
        End Select
    End Function

    '根据字符名称生成字符图像
    Public Function CreateTextImage(nlayer As Layer, ShapeNumber As String, remark As String()) As Shape
        ' Creates white artistic text at (0, 0) on nlayer: remark(0) is the font and remark(1) the
        ' size; a remark with fewer than two parts throws out of this function, so callers check
        ' its length first.
        Dim newTextShape As Shape
        Dim TextLetterHeight As Single
        ' A size that is not a number returns Nothing before any text is created.
        If Not Single.TryParse(remark(1), TextLetterHeight) Then Return Nothing
        Try
            newTextShape = nlayer.CreateArtisticText(0, 0, ShapeNumber, cdrTextLanguage.cdrLanguageNone, cdrTextCharSet.cdrCharSetDefault, remark(0), TextLetterHeight, cdrTriState.cdrFalse, cdrTriState.cdrUndefined, cdrFontLine.cdrMixedFontLine, cdrAlignment.cdrMixedAlignment)
            Dim tempColorUI As Color = New Color()
            tempColorUI.RGBAssign(255, 255, 255)
            newTextShape.Fill.ApplyUniformFill(tempColorUI)
        Catch ex As Exception
            ' Any failure creating or filling the text also returns Nothing, which the callers
            ' treat as a failed text step.
            Return Nothing
        End Try

        Return newTextShape
    End Function
    '根据字符名称生成字符图像
    Public Function CreateTextImage2(nlayer As Layer, ShapeNumber As String, remark As String()) As Shape
        ' Same as CreateTextImage but filled black, as used for the hotel, room and panel text in
        ' DisposeRedisMsgNode2.
        Dim newTextShape As Shape
        Dim TextLetterHeight As Single
        If Not Single.TryParse(remark(1), TextLetterHeight) Then Return Nothing
        Try
            newTextShape = nlayer.CreateArtisticText(0, 0, ShapeNumber, cdrTextLanguage.cdrLanguageNone, cdrTextCharSet.cdrCharSetDefault, remark(0), TextLetterHeight, cdrTriState.cdrFalse, cdrTriState.cdrUndefined, cdrFontLine.cdrMixedFontLine, cdrAlignment.cdrMixedAlignment)
            Dim tempColorUI As Color = New Color()
            tempColorUI.RGBAssign(0, 0, 0)
            newTextShape.Fill.ApplyUniformFill(tempColorUI)
        Catch ex As Exception
            Return Nothing
        End Try

        Return newTextShape
    End Function
    ''' <summary>
    ''' Builds text from a LocationList: font from ShapeFont, size from ShapeFontSize, fill from
    ''' ShapeColor; returns Nothing when the size is not a number or any step fails.
    ''' </summary>
    Public Function CreateTextImage1(nlayer As Layer, ShapeNumber As String, LocationNode As LocationList) As Shape
        Dim newTextShape As Shape
        Dim TextLetterHeight As Single
        If Not Single.TryParse(LocationNode.ShapeFontSize, TextLetterHeight) Then Return Nothing
        Try
            newTextShape = nlayer.CreateArtisticText(0, 0, ShapeNumber, cdrTextLanguage.cdrLanguageNone, cdrTextCharSet.cdrCharSetDefault, LocationNode.ShapeFont, TextLetterHeight, cdrTriState.cdrFalse, cdrTriState.cdrUndefined, cdrFontLine.cdrMixedFontLine, cdrAlignment.cdrMixedAlignment)
            Dim tempColorUI As Color = New Color()
            Dim Colorrgb = HexToRgb(LocationNode.ShapeColor)
            tempColorUI.RGBAssign(Colorrgb.Item1, Colorrgb.Item2, Colorrgb.Item3)
            newTextShape.Fill.ApplyUniformFill(tempColorUI)
            ' The text is converted to curves after it is filled, so the returned shape is no
            ' longer editable text.
            newTextShape.ConvertToCurves()
        Catch ex As Exception
            Return Nothing
        End Try

        Return newTextShape
    End Function
    ''' <summary>
    ''' Each caller follows shapeCopy with a Paste onto its target layer, so every copy is used
    ''' before the next one is made.
    ''' </summary>
    Public Sub shapeCopy(shp As Shape, Optional tries As Integer = 10)
        ' Calls itself after a failed Copy, up to tries attempts in all; the last failure goes to
        ' the caller.
        Try
            shp.Copy()
        Catch ex As Exception
            If tries <= 1 Then Throw
            shapeCopy(shp, tries - 1)
        End Try

    End Sub

    ''' <summary>
    ''' Reports whether candidate resolves to a path inside baseFolder; any exception from an
    ''' invalid or Nothing path gives False, so callers refuse such paths.
    ''' </summary>
    Private Function IsUnderFolder(baseFolder As String, candidate As String) As Boolean
        Try
            ' The separator added to the root stops sibling folders from matching, e.g.
            ' "C:\lib2\a.cdr" does not count as inside "C:\lib".
            Dim root As String = Path.GetFullPath(baseFolder).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
            ' GetFullPath resolves ".." first, so "C:\lib\..\x.cdr" becomes "C:\x.cdr" and fails;
            ' the comparison ignores case.
            Return Path.GetFullPath(candidate).StartsWith(root, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads "#RRGGBB": characters 1–2, 3–4 and 5–6 are parsed as hexadecimal, so "#1A2B3C" gives
    ''' (26, 43, 60).
    ''' </summary>
    Public Function HexToRgb(hex As String) As (Integer, Integer, Integer)
        ' 将十六进制字符串转换为 RGB 值
        Try
            ' 检查字符串是否为空或null
            If String.IsNullOrEmpty(hex) = True Then
                ' Empty or Nothing input and, through the catch, any string too short or not
                ' hexadecimal give white (255, 255, 255).
                Return (255, 255, 255)
            End If

            ' 提取 RGB 部分并转换为整数
            Dim R As Integer = Convert.ToInt32(hex.Substring(1, 2), 16)
            Dim G As Integer = Convert.ToInt32(hex.Substring(3, 2), 16)
            Dim B As Integer = Convert.ToInt32(hex.Substring(5, 2), 16)
            Return (R, G, B)
        Catch ex As Exception
            ' 处理转换失败的情况，返回默认值 (255, 255, 255)
            Return (255, 255, 255)
        End Try
    End Function
    '获取模板盒子
    Public Function Gettbl_iconlibrary(Version As String) As Dictionary(Of String, (Integer, Integer, Integer))
        ' Maps KeyName to the page, layer and shape numbers of every tbl_iconlibrary row for the
        ' given Version; a repeated KeyName keeps the values of the last row read.
        Dim iconDict As New Dictionary(Of String, (Integer, Integer, Integer))
        Dim execs As New DbExecutor(DbExecutor.DbTypeEnum.Mysql, LocalConnString)
        ' 查询数据库中的 Cdr_library 并获取结果
        Dim Querysql As String = String.Format("select * from `Cdr_library`.`tbl_iconlibrary` where `Version` ='{0}';", MySqlHelper.EscapeString(Version))
        Dim log As LogNode
        Try
            execs.Open()
            Dim result As DataTable = execs.ExecuteDataTable(Querysql, True)
            ' 判断是否有数据
            For Each row As DataRow In result.Rows
                If iconDict.ContainsKey(row("KeyName").ToString) = False Then
                    iconDict.Add(row("KeyName").ToString, (CInt(row("PageNumber")), CInt(row("LayerNumber")), CInt(row("Shapenumber"))))
                Else
                    iconDict(row("KeyName").ToString) = (CInt(row("PageNumber")), CInt(row("LayerNumber")), CInt(row("Shapenumber")))
                End If
            Next
            ' 关闭连接
            execs.Close()
        Catch ex As Exception
            If Not IsNothing(execs) Then execs.Close()
            log = New LogNode($"获取素材失败!{vbCrLf}{ex.Message}", 2, 4)
            log.SetLogColor(System.Drawing.Color.Red)
            G_Log.AddLogNode(log)
            ' Any database failure is logged and returns Nothing rather than an empty map, so
            ' callers must check for Nothing.
            Return Nothing
        End Try
        Return iconDict
    End Function
    ''' <summary>
    ''' Passes the page centre less half the shape's size to SetPosition: a 210 × 297 page and a 50
    ''' × 20 shape give (80, 138.5).
    ''' </summary>
    Public Sub SetIconToCentered(page As Page, nshape As Shape)
        ' 获取页面中心点
        Dim CenterX As Double = page.SizeWidth / 2
        Dim CenterY As Double = page.SizeHeight / 2
        nshape.SetPosition(CenterX - nshape.SizeWidth / 2, CenterY - nshape.SizeHeight / 2)

    End Sub
    Public Function ReplaceTheCorrespondingImage(TemplateName As String, iconnameA As String, iconnameB As String, destLayer As Layer) As Boolean
        ' Looks for child iconnameA inside the top-level group named TemplateName, and for the
        ' top-level shape iconnameB. It then centres B on A, deletes A and returns True. Returns
        ' False when A is missing, and True with nothing changed when only B is missing.
        Dim shapeA As Shape = Nothing
        Dim shapeB As Shape = Nothing

        ' 遍历 destLayer 中的所有 shapes 查找目标 shapeA 和 shapeB
        For Each box As Shape In destLayer.Shapes
            ' Only top-level groups named exactly TemplateName (after trimming the search value)
            ' are searched, and their first child named iconnameA wins; if several top-level
            ' shapes are named iconnameB, the last one found is used.
            If box.Name.Equals(TemplateName.Trim) Then
                For Each shape As Shape In box.Shapes
                    If shape.Name.Equals(iconnameA.Trim()) Then
                        shapeA = shape
                        Exit For
                    End If
                Next
            End If
            If box.Name.Equals(iconnameB.Trim()) Then
                shapeB = box
            End If
        Next
        If shapeA Is Nothing Then
            Return False
        Else
            If shapeB Is Nothing Then Return True
            Dim dx As Double = shapeA.CenterX - shapeB.CenterX
            Dim dy As Double = shapeA.CenterY - shapeB.CenterY
            shapeB.Move(dx, dy)
            shapeA.Delete()
            Return True
        End If
    End Function
    ''' <summary>
    ''' Ungroups every top-level group on destLayer named iconname; since no Return is reached,
    ''' callers receive the Boolean default False.
    ''' </summary>
    Public Function SetIconName(iconname As String, destLayer As Layer) As Boolean
        ' 遍历 destLayer 中的所有 shapes 查找目标 shape
        For Each shape As Shape In destLayer.Shapes
            If shape.Name.Equals(iconname.Trim()) Then
                If shape.Type = cdrShapeType.cdrGroupShape Then
                    shape.Ungroup()
                End If
            End If
        Next

    End Function
    ''' <summary>
    ''' Copies the shape that dic addresses by name from srcDoc into destLayer, centring it on fpage
    ''' when given. An empty name returns True with nothing copied, and an unknown name returns
    ''' False. srcDoc is left open for further lookups.
    ''' </summary>
    Public Function queryThenIconTonewDoc(iconname As String, dic As Dictionary(Of String, (Integer, Integer, Integer)), srcDoc As Document, destLayer As Layer, Optional fpage As Page = Nothing) As Boolean
        Dim pageindex As Integer
        Dim layerindex As Integer
        Dim Shapeindex As Integer
        If String.IsNullOrEmpty(iconname) Then Return True
        If dic.ContainsKey(iconname.Trim()) Then
            pageindex = dic(iconname.Trim()).Item1
            layerindex = dic(iconname.Trim()).Item2
            Shapeindex = dic(iconname.Trim()).Item3
        Else
            Return False
        End If

        ' Indexes from the map are used as stored: page, then layer within it, then shape within
        ' the layer.
        Dim p_page As Page = srcDoc.Pages(pageindex)
        Dim p_layer As Layer = p_page.Layers(layerindex)
        Dim shapeTo As Shape = p_layer.Shapes(Shapeindex)

        ' 复制到指定位置
        shapeTo.Copy()
        Dim newshap As Shape = destLayer.Paste()
        If Not IsNothing(fpage) Then
            SetIconToCentered(fpage, newshap)
        End If


        Return True ' 不需要关闭文档
    End Function
    Public Sub GetSeting()
        ' Reload discards setting changes not yet saved, so values are read as stored on disk.
        My.Settings.Reload()
        ' A stored height or width of zero keeps the designer size of the form.
        If My.Settings.THigh = 0 OrElse My.Settings.TWide = 0 Then

        Else
            Me.Height = My.Settings.THigh
            Me.Width = My.Settings.TWide
        End If
        G_Subscribe = My.Settings.G_Subscribe
        G_Publish = My.Settings.G_Publish
        LocalConnString = My.Settings.LocalConnString
        M_MaterialPath = My.Settings.M_MaterialPath
        M_TplPath = My.Settings.M_TplPath
        ToolStripTextBox2.Text = G_Subscribe
        ToolStripTextBox1.Text = G_Publish
    End Sub
    Public Sub SaveSeting()
        ' Reload first, so only window size and channel names overwrite stored values before Save;
        ' other settings are written back as loaded.
        My.Settings.Reload()
        My.Settings.THigh = Me.Height
        My.Settings.TWide = Me.Width
        My.Settings.G_Subscribe = G_Subscribe
        My.Settings.G_Publish = G_Publish
        My.Settings.Save()
    End Sub

    '-----------------------------------------实时信息处理---------------------------------------
    '初始化redis发布连接
    Public Sub initRedisPublisher()
        ' A connected previous publisher is closed before being replaced; when creating the new
        ' one fails, a message box is shown and G_RedisPub keeps the previous object.
        If Not IsNothing(G_RedisPub) AndAlso G_RedisPub.IsConnected() = True Then
            G_RedisPub.CloseConnection()
        End If
        Try
            G_RedisPub = New RedisSubscriber(M_Redisip, M_Redisport, M_Redispassword)
        Catch ex As Exception
            MsgBox($"redis发布初始化失败:{ex.Message}", MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ' 发布消息
    Public Sub RedisPublishMessage(message As String)
        If String.IsNullOrEmpty(G_Publish) = True Then
            MsgBox("未设置发布频道", MsgBoxStyle.OkOnly, Nothing)
            Exit Sub
        End If
        If String.IsNullOrEmpty(message) = True Then
            MsgBox("未输入发布内容", MsgBoxStyle.OkOnly, Nothing)
            Exit Sub
        End If
        If G_RedisPub.IsConnected() = True Then
            Try
                G_RedisPub.PublishMessage(G_Publish, message)
                Dim log As LogNode
                log = New LogNode($"Redis:{G_Publish}: {message}", 1, 4)
                G_Log.AddLogNode(log)
            Catch ex As Exception
                Dim log As LogNode
                log = New LogNode(ex.Message, 2, 4)
                log.SetLogColor(System.Drawing.Color.Red)
                G_Log.AddLogNode(log)
            End Try
        Else
            MsgBox("redis未连接", MsgBoxStyle.OkOnly, Nothing)
        End If

    End Sub
    ''' <summary>
    ''' Writes message as a string value under key (the job's PictureNum) in database 0 rather than
    ''' publishing on a channel, so each job's newest status replaces the older one under the same
    ''' key. G_Publish must still be set, and only names the channel in the log line.
    ''' </summary>
    Public Sub RedisPublishMessage1(key As String, message As String)
        If String.IsNullOrEmpty(G_Publish) = True Then
            MsgBox("未设置发布频道", MsgBoxStyle.OkOnly, Nothing)
            Exit Sub
        End If
        If String.IsNullOrEmpty(message) = True Then
            MsgBox("未输入发布内容", MsgBoxStyle.OkOnly, Nothing)
            Exit Sub
        End If
        Try
            ' 初始化 Redis 连接和配置
            Dim config As ConfigurationOptions = New ConfigurationOptions With {
        .Password = M_Redispassword,
        .AbortOnConnectFail = False ' 防止连接失败时抛出异常
    }
            config.EndPoints.Add(M_Redisip, M_Redisport)

            ' 获取 Redis 连接
            Using connection = ConnectionMultiplexer.Connect(config)

                ' 获取默认数据库 (0号数据库)
                Dim db = connection.GetDatabase(0)
                ' 设置键值，使用 IDatabase.StringSet 方法
                db.StringSet(key, message)
            End Using
            Dim log As LogNode
            log = New LogNode($"Redis:{G_Publish}: {message}", 1, 4)
            G_Log.AddLogNode(log)
        Catch ex As Exception
            Dim log As LogNode
            log = New LogNode(ex.Message, 2, 4)
            log.SetLogColor(System.Drawing.Color.Red)
            G_Log.AddLogNode(log)
        End Try

    End Sub
    '手动开始监控
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        If String.IsNullOrEmpty(ToolStripTextBox2.Text) Then
            MsgBox("请输入订阅频道", MsgBoxStyle.OkOnly, Nothing)
            Exit Sub
        End If

        G_OldSubscribe = G_Subscribe
        G_Subscribe = ToolStripTextBox2.Text.Trim
        If String.IsNullOrEmpty(ToolStripTextBox1.Text) Then
            MsgBox("请输入发布频道", MsgBoxStyle.OkOnly, Nothing)
            Exit Sub
        End If
        G_Publish = ToolStripTextBox1.Text.Trim
        initRedisSubscriber(G_Subscribe, G_OldSubscribe)
        initRedisPublisher()
    End Sub

    '-----------------------------------------实时信息处理---------------------------------------
    '初始化redis订阅连接
    Public Sub initRedisSubscriber(Subscribe As String, OldSubscribe As String)
        ' An empty channel stops with a message box and leaves any existing subscription in place.
        If String.IsNullOrEmpty(Subscribe) = True Then
            MsgBox("未设置订阅频道", MsgBoxStyle.OkOnly, Nothing)
            Exit Sub
        End If
        ' A connected previous subscriber is unsubscribed from OldSubscribe and closed before a
        ' new one is created.
        If Not IsNothing(G_RedisSub) AndAlso G_RedisSub.IsConnected() = True Then
            G_RedisSub.UnsubscribeFromChannel(OldSubscribe)
            G_RedisSub.CloseConnection()
        End If
        Try
            G_RedisSub = New RedisSubscriber(M_Redisip, M_Redisport, M_Redispassword)
            ' 定义处理方法
            Dim messageHandler As Action(Of RedisChannel, RedisValue) = Sub(channel, message)
                                                                            Dim RedisMsgNode As RedisMsgNode
                                                                            Try
                                                                                ' Invalid JSON is logged and dropped; the JSON text
                                                                                ' "null" deserializes to Nothing and is logged as a
                                                                                ' serialization failure below.
                                                                                RedisMsgNode = JsonConvert.DeserializeObject(Of RedisMsgNode)(message)
                                                                            Catch ex As Exception
                                                                                Dim erlog As LogNode
                                                                                erlog = New LogNode($"{ex.Message}", 2, 4)
                                                                                erlog.SetLogColor(System.Drawing.Color.Red)
                                                                                G_Log.AddLogNode(erlog)
                                                                                Exit Sub
                                                                            End Try
                                                                            If IsNothing(RedisMsgNode) Then
                                                                                Dim erlog As LogNode
                                                                                erlog = New LogNode($"【序列化失败】Redis:{channel}: {message}", 2, 4)
                                                                                erlog.SetLogColor(System.Drawing.Color.Red)
                                                                                G_Log.AddLogNode(erlog)
                                                                            Else
                                                                                Dim log As LogNode
                                                                                log = New LogNode($"Redis:{channel}: {message}", 1, 4)
                                                                                G_Log.AddLogNode(log)
                                                                                M_RedisQueue.Enqueue(RedisMsgNode) ' 将消息添加到队列中
                                                                            End If

                                                                        End Sub
            ' 订阅频道并传递方法体
            G_RedisSub.SubscribeToChannel(Subscribe, messageHandler)
        Catch ex As Exception
            MsgBox($"订阅失败:{ex.Message}", MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        If RichTextBox1.Lines.Length > 2147000000 Then
            RichTextBox1.Clear()
        End If
    End Sub

    '清空log
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        RichTextBox1.Clear()
    End Sub

    ''' <summary>
    ''' Shutdown order: settings are saved, Redis is closed so no new messages enter the queue, the
    ''' worker is aborted even in the middle of a job, then the log thread is stopped.
    ''' </summary>
    Private Sub QuasaVia_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        SaveSeting()
        '关闭redis
        RedisClose()

        '关闭事件线程
        If Not IsNothing(M_EventThread) AndAlso M_EventThread.IsAlive = True Then
            M_EventThread.Abort()
        End If
        '关闭log线程
        If Not IsNothing(G_Log) Then
            G_Log.CloseThread()
        End If
    End Sub
    '关闭redis
    Public Sub RedisClose()
        ' Unsubscribes from the current G_Subscribe value, then closes the subscriber and the
        ' publisher if they are connected.
        If Not IsNothing(G_RedisSub) AndAlso G_RedisSub.IsConnected() = True Then
            G_RedisSub.UnsubscribeFromChannel(G_Subscribe)
            G_RedisSub.CloseConnection()
        End If
        If Not IsNothing(G_RedisPub) AndAlso G_RedisPub.IsConnected() = True Then
            G_RedisPub.CloseConnection()
        End If
    End Sub
    '上传素材库
    Private Sub ToolStripButton1_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Dim g_PanelSelectionPicPath = My.Settings.g_PanelSelectionPicPath
        ' 创建文件选择对话框
        Dim openFileDialog As New OpenFileDialog()
        openFileDialog.Filter = "QuasaVia Files (*.cdr)|*.cdr"

        ' 打开文件选择对话框
        If openFileDialog.ShowDialog() = DialogResult.OK Then
            ' 获取选定的CDR文件路径
            Dim doc As Document
            Dim filePath As String
            Dim sqllistpath As String()
            Dim msglist As New List(Of String)
            Dim curshapenumber As String
            Dim PageNumber As Integer
            Dim LayerNumber As Integer
            Dim ShapeNumber As Integer
            Dim modeid As Integer = 0
            Dim autoID As Integer = 0
            Dim log As LogNode
            Dim patternName As String
            Dim Patternd As Double
            Dim Patternw As Double
            Dim Patternh As Double
            Dim fid As Integer
            Dim filename As String
            Dim datapath As String
            ' AddFileToSQL returns −1 both when a file of that name is already registered and on
            ' any database failure, and the import stops before opening the document.
            fid = AddFileToSQL(openFileDialog.SafeFileName, "TestUser")
            If fid = -1 Then
                log = New LogNode($"获取FId失败，上传素材失败!{vbCrLf}", 2, 4)
                log.SetLogColor(System.Drawing.Color.Red)
                G_Log.AddLogNode(log)
                Exit Sub
            End If
            ' The data folder uses the file name without its extension, e.g. "Co_Line_X_V2.cdr"
            ' gives folder "Co_Line_X_V2".
            filename = openFileDialog.SafeFileName.Substring(0, openFileDialog.SafeFileName.LastIndexOf("."))
            datapath = g_PanelSelectionPicPath & "\" & filename
            If Not Directory.Exists(datapath) Then Directory.CreateDirectory(datapath)
            If Not Directory.Exists(datapath & "\iconlibrary\") Then Directory.CreateDirectory(datapath & "\iconlibrary\")
            filePath = openFileDialog.FileName
            ' 打开CDR文档
            doc = APP.OpenDocument(filePath, False)
            ' 获取模版名称
            patternName = doc.Name
            PageNumber = 0
            LayerNumber = 0
            ShapeNumber = 0
            modeid = 0
            Dim path As String
            Dim pathtemp As String
            '遍历所有的页面
            For Each p As Page In doc.Pages
                ' Counters are 1-based and reset per page and layer, giving addresses like "2_1_5"
                ' in the same page_layer_shape form the job methods use for lookups.
                PageNumber += 1
                LayerNumber = 0
                '遍历所有的图层
                For Each l As Layer In p.Layers

                    LayerNumber += 1

                    ShapeNumber = 0
                    '遍历所有的图像
                    For Each Shape As Shape In l.Shapes
                        ShapeNumber += 1
                        If String.IsNullOrEmpty(Shape.Name) = True Then

                        Else
                            ' Names are split on "_"; part 0 selects the kind, compared
                            ' case-insensitively, and names with fewer than two parts are skipped.
                            sqllistpath = Shape.Name.Split("_")
                            If sqllistpath.Length < 2 Then Continue For
                            curshapenumber = $"{PageNumber}_{LayerNumber}_{ShapeNumber}"
                            Select Case sqllistpath(0).ToLower
                                Case "Mode".ToLower
                                    '创建目标路径
                                    path = $"{datapath}\Mode\"
                                    If Not Directory.Exists(path) Then Directory.CreateDirectory(path)
                                    ' A Mode name reads
                                    ' Mode_<count>_<direction>_<colour>_<width>_<height>; part 1
                                    ' with "连体" removed must be a number, parts 4 and 5 the size,
                                    ' and part 2 one of the two accepted direction values, which
                                    ' replaces M_index.
                                    Dim M_index As String = sqllistpath(1).Replace("连体", "").Trim
                                    If Double.TryParse(M_index, Patternd) = False Then
                                        log = New LogNode($"图像{Shape.Name}异常，上传素材失败!{vbCrLf}", 2, 4)
                                        log.SetLogColor(System.Drawing.Color.Red)
                                        G_Log.AddLogNode(log)
                                        doc.Close()
                                        Exit Sub
                                    End If
                                    If Double.TryParse(sqllistpath(4), Patternw) = False Then
                                        log = New LogNode($"图像{Shape.Name}异常，上传素材失败!{vbCrLf}", 2, 4)
                                        log.SetLogColor(System.Drawing.Color.Red)
                                        G_Log.AddLogNode(log)
                                        doc.Close()
                                        Exit Sub
                                    End If
                                    If Double.TryParse(sqllistpath(5), Patternh) = False Then
                                        log = New LogNode($"图像{Shape.Name}异常，上传素材失败!{vbCrLf}", 2, 4)
                                        log.SetLogColor(System.Drawing.Color.Red)
                                        G_Log.AddLogNode(log)
                                        doc.Close()
                                        Exit Sub
                                    End If
                                    If sqllistpath(2).Equals("横向") OrElse sqllistpath(2).Equals("竖向") Then
                                        M_index = sqllistpath(2).Trim()
                                    Else
                                        log = New LogNode($"图像{Shape.Name}异常，上传素材失败!{vbCrLf}", 2, 4)
                                        log.SetLogColor(System.Drawing.Color.Red)
                                        G_Log.AddLogNode(log)
                                        doc.Close()
                                        Exit Sub
                                    End If
                                    path = $"{filename}\Mode\{Shape.Name}.png"
                                    modeid = AddModeToSql(Shape.Name, fid, curshapenumber, M_index, Patternd, Patternw, Patternh, sqllistpath(3), path)
                                    path = $"{datapath}\Mode\{Shape.Name}.png"
                                    If modeid = -1 Then
                                        log = New LogNode($"图像{Shape.Name}异常，上传素材失败!{vbCrLf}", 2, 4)
                                        log.SetLogColor(System.Drawing.Color.Red)
                                        G_Log.AddLogNode(log)
                                        doc.Close()
                                        Exit Sub
                                    End If
                                    ' SetImageStyle fills children other than the last gray and
                                    ' the last one white for export, returning the last child's
                                    ' previous colour; the second call restores that colour and
                                    ' leaves the other children white.
                                    Dim oldcolor As Color = New Color()
                                    oldcolor.RGBAssign(255, 255, 255)
                                    oldcolor = SetImageStyle(Shape, True, oldcolor)
                                    Shape.Selected = True
                                    Dim options = doc.ExportBitmap(path, cdrFilter.cdrPNG, cdrExportRange.cdrSelection, cdrImageType.cdrRGBColorImage, 0, 0, 72, 72, cdrAntiAliasingType.cdrNormalAntiAliasing, False, False, True, False, cdrCompressionType.cdrCompressionNone, Nothing, Nothing)
                                    options.Finish()
                                    SetImageStyle(Shape, False, oldcolor)
                                    Shape.Selected = False
                                    ' The first Mode shape in the file is also exported as
                                    ' ShapeName.png and recorded as the file's preview in
                                    ' tbl_cdr_file.
                                    If autoID = 0 Then
                                        autoID += 1
                                        Shape.Selected = True
                                        path = $"{datapath}\Mode\ShapeName.png"
                                        Dim optionsn = doc.ExportBitmap(path, cdrFilter.cdrPNG, cdrExportRange.cdrSelection, cdrImageType.cdrRGBColorImage, 0, 0, 72, 72, cdrAntiAliasingType.cdrNormalAntiAliasing, False, False, True, False, cdrCompressionType.cdrCompressionNone, Nothing, Nothing)
                                        optionsn.Finish()
                                        Shape.Selected = False
                                        path = $"{filename}\Mode\ShapeName.png"
                                        pathtemp = $"UPDATE `Cdr_library`.`tbl_cdr_file` SET `PreviewPath` = '{MySqlHelper.EscapeString(path)}' WHERE `ID` = {fid};{vbCrLf}"
                                        msglist.Add(pathtemp)
                                    End If
                                    ' Children are counted from 1, so IndexNum matches the slot
                                    ' indexes the job methods pass to Shapes(); names containing
                                    ' Trench_ carry width and height in parts 2 and 3.
                                    Dim trenchnumber = 0
                                    For Each t As Shape In Shape.Shapes
                                        trenchnumber += 1
                                        If t.Name.Contains("Trench_") Then
                                            Dim template As String() = t.Name.Split("_")

                                            If Double.TryParse(template(2), Patternw) = False Then
                                                log = New LogNode($"图像{Shape.Name}异常，上传素材失败!{vbCrLf}", 2, 4)
                                                log.SetLogColor(System.Drawing.Color.Red)
                                                G_Log.AddLogNode(log)
                                                doc.Close()
                                                Exit Sub
                                            End If
                                            If Double.TryParse(template(3), Patternh) = False Then
                                                log = New LogNode($"图像{Shape.Name}异常，上传素材失败!{vbCrLf}", 2, 4)
                                                log.SetLogColor(System.Drawing.Color.Red)
                                                G_Log.AddLogNode(log)
                                                doc.Close()
                                                Exit Sub
                                            End If
                                            msglist.Add($"INSERT INTO `Cdr_library`.`tbl_trench` (`MID`,`TrenchName`,`SizeH`,`SizeW`,`IndexNum`)VALUES({modeid},'{MySqlHelper.EscapeString(t.Name.Trim)}',{Patternh},{Patternw},{trenchnumber});{vbCrLf}")
                                        ElseIf t.Name.Contains("Logo_") Then
                                            ' Logo_ children carry side in part 2, width in part 3
                                            ' and height in part 4; side "l" or "r" fills the
                                            ' LOGO_L or LOGO_R columns with the child's index and
                                            ' size, and any other side adds no row.
                                            Dim template As String() = t.Name.Split("_")
                                            If Double.TryParse(template(3), Patternw) = False Then
                                                log = New LogNode($"图像{Shape.Name}异常，上传素材失败!{vbCrLf}", 2, 4)
                                                log.SetLogColor(System.Drawing.Color.Red)
                                                G_Log.AddLogNode(log)
                                                doc.Close()
                                                Exit Sub
                                            End If
                                            If Double.TryParse(template(4), Patternh) = False Then
                                                log = New LogNode($"图像{Shape.Name}异常，上传素材失败!{vbCrLf}", 2, 4)
                                                log.SetLogColor(System.Drawing.Color.Red)
                                                G_Log.AddLogNode(log)
                                                doc.Close()
                                                Exit Sub
                                            End If
                                            If template(2).Trim.ToLower = "l" Then
                                                msglist.Add($"UPDATE `Cdr_library`.`tbl_model` SET `LOGO_L` = '{trenchnumber}',`LOGO_L_W` = {Patternw},`LOGO_L_H` = {Patternh} WHERE `ID` = {modeid};{vbCrLf}")
                                            ElseIf template(2).Trim.ToLower = "r" Then
                                                msglist.Add($"UPDATE `Cdr_library`.`tbl_model` SET `LOGO_R` = '{trenchnumber}',`LOGO_R_W` = {Patternw},`LOGO_R_H` = {Patternh} WHERE `ID` = {modeid};{vbCrLf}")
                                            End If
                                        End If
                                    Next

                                Case "Mono".ToLower
                                    ' A Mono shape is registered through AddMonoToSQL, which reads
                                    ' width and height from name parts 2 and 3 and returns −1 when
                                    ' the name has fewer than four parts.
                                    path = $"{datapath}\Mono"
                                    If Not Directory.Exists(path) Then Directory.CreateDirectory(path)
                                    path = $"{filename}\Mono\{Shape.Name}.png"
                                    modeid = AddMonoToSQL(Shape.Name, fid, curshapenumber, path)
                                    path = $"{datapath}\Mono\{Shape.Name}.png"
                                    If modeid = -1 Then
                                        log = New LogNode($"图像{Shape.Name}异常，上传素材失败!{vbCrLf}", 2, 4)
                                        log.SetLogColor(System.Drawing.Color.Red)
                                        G_Log.AddLogNode(log)
                                        doc.Close()
                                        Exit Sub
                                    End If
                                    Dim oldcolorPattern As Color = New Color()
                                    oldcolorPattern.RGBAssign(255, 255, 255)
                                    oldcolorPattern = SetImageStyle(Shape, True, oldcolorPattern)
                                    Shape.Selected = True
                                    Dim optionstu = doc.ExportBitmap(path, cdrFilter.cdrPNG, cdrExportRange.cdrSelection, cdrImageType.cdrRGBColorImage, 0, 0, 72, 72, cdrAntiAliasingType.cdrNormalAntiAliasing, False, False, True, False, cdrCompressionType.cdrCompressionNone, Nothing, Nothing)
                                    optionstu.Finish()
                                    SetImageStyle(Shape, False, oldcolorPattern)
                                    Shape.Selected = False
                                    Dim keyGroupNames As New Dictionary(Of String, Integer)
                                    Dim number = 0
                                    Dim id As Integer = 1
                                    Dim keygroupid As Integer = 0
                                    For Each Location As Shape In Shape.Shapes
                                        number += 1
                                        If Location.Name.Contains("location_") Then
                                            Dim Ptemp = Location.Name.Split("_")

                                            ' Key groups are numbered from 2 in first-seen order
                                            ' within one pattern: the first distinct group name
                                            ' gets 2, the next 3, and a repeated name reuses its
                                            ' number.
                                            If keyGroupNames.ContainsKey(Ptemp(2).Trim) Then
                                                keygroupid = keyGroupNames(Ptemp(2).Trim)
                                            Else
                                                id += 1
                                                keygroupid = id
                                                keyGroupNames.Add(Ptemp(2).Trim, id)
                                            End If

                                            If Double.TryParse(Ptemp(3), Patternw) = False Then
                                                log = New LogNode($"图像{Shape.Name}异常，上传素材失败!{vbCrLf}", 2, 4)
                                                log.SetLogColor(System.Drawing.Color.Red)
                                                G_Log.AddLogNode(log)
                                                doc.Close()
                                                Exit Sub
                                            End If
                                            If Double.TryParse(Ptemp(4), Patternh) = False Then
                                                log = New LogNode($"图像{Shape.Name}异常，上传素材失败!{vbCrLf}", 2, 4)
                                                log.SetLogColor(System.Drawing.Color.Red)
                                                G_Log.AddLogNode(log)
                                                doc.Close()
                                                Exit Sub
                                            End If
                                            ' Part 1 gives the location type through GetIconType;
                                            ' only type 3 stores part 5 as lineNumber when
                                            ' present.
                                            Dim iconid As Integer = GetIconType(Ptemp(1).Trim)
                                            If iconid = 3 Then
                                                If Ptemp.Length > 5 Then
                                                    msglist.Add($"INSERT INTO `Cdr_library`.`tbl_location` (`PID`,`LocationName`,`Type`,`SizeH`,`SizeW`,`IndexNum`,`lineNumber`,`KeyGroup`)VALUES({modeid},'{MySqlHelper.EscapeString(Location.Name.Trim)}','{iconid}',{Patternh},{Patternw},{number},'{MySqlHelper.EscapeString(Ptemp(5).Trim)}',{keygroupid});{vbCrLf}")
                                                Else
                                                    msglist.Add($"INSERT INTO `Cdr_library`.`tbl_location` (`PID`,`LocationName`,`Type`,`SizeH`,`SizeW`,`IndexNum`,`KeyGroup`)VALUES({modeid},'{MySqlHelper.EscapeString(Location.Name.Trim)}','{iconid}',{Patternh},{Patternw},{number},{keygroupid});{vbCrLf}")
                                                End If
                                            Else
                                                msglist.Add($"INSERT INTO `Cdr_library`.`tbl_location` (`PID`,`LocationName`,`Type`,`SizeH`,`SizeW`,`IndexNum`,`KeyGroup`)VALUES({modeid},'{MySqlHelper.EscapeString(Location.Name.Trim)}','{iconid}',{Patternh},{Patternw},{number},{keygroupid});{vbCrLf}")
                                            End If
                                        End If
                                    Next
                                Case "Icon".ToLower
                                    Dim newcolor As Color = New Color()
                                    Dim shape_name As String = Shape.Name.Trim
                                    ' The preview file name drops characters Windows refuses in
                                    ' file names, plus "%" and "+"; the stored KeyName keeps the
                                    ' full name.
                                    shape_name = shape_name.Replace("%", "").Replace("/", "").Replace(":", "").Replace("*", "").Replace("?", "").Replace("""", "").Replace("<", "").Replace(">", "").Replace("|", "").Replace("+", "")
                                    newcolor.RGBAssign(0, 0, 0)
                                    ' Filled black for the PNG export, then white again after it.
                                    Shape.Fill.ApplyUniformFill(newcolor)
                                    path = $"{datapath}\iconlibrary\{shape_name}.png"
                                    Console.WriteLine(path)
                                    Shape.Selected = True
                                    Dim optionsa = doc.ExportBitmap(path, cdrFilter.cdrPNG, cdrExportRange.cdrSelection, cdrImageType.cdrRGBColorImage, 0, 0, 72, 72, cdrAntiAliasingType.cdrNormalAntiAliasing, False, False, True, False, cdrCompressionType.cdrCompressionNone, Nothing, Nothing)
                                    optionsa.Finish()
                                    Dim ptemp As String() = Shape.Name.Trim.Split("_")
                                    newcolor.RGBAssign(255, 255, 255)
                                    Shape.Fill.ApplyUniformFill(newcolor)
                                    Shape.Selected = False
                                    path = $"{filename}\iconlibrary\{shape_name}.png"
                                    path = MySqlHelper.EscapeString(path)
                                    Dim iconid As Integer = 1
                                    ' Icon rows take NameCN and NameEn from name parts 1 and 2;
                                    ' Txt, TxtEn and Logo rows below use IconType 2, 3 and 4.
                                    msglist.Add($"INSERT INTO `Cdr_library`.`tbl_iconlibrary` (`IconType`,`KeyName`,`FID`,`Shapenumber`,`PreviewPath`,`NameCN`,`NameEn`)VALUES({iconid},'{MySqlHelper.EscapeString(Shape.Name.Trim)}',{fid},'{curshapenumber}','{path}','{MySqlHelper.EscapeString(ptemp(1))}','{MySqlHelper.EscapeString(ptemp(2))}');{vbCrLf}")
                                Case "Txt".ToLower
                                    Dim newcolor As Color = New Color()
                                    newcolor.RGBAssign(0, 0, 0)
                                    Shape.Fill.ApplyUniformFill(newcolor)
                                    path = $"{datapath}\iconlibrary\{Shape.Name}.png"
                                    Shape.Selected = True
                                    Dim options = doc.ExportBitmap(path, cdrFilter.cdrPNG, cdrExportRange.cdrSelection, cdrImageType.cdrRGBColorImage, 0, 0, 72, 72, cdrAntiAliasingType.cdrNormalAntiAliasing, False, False, True, False, cdrCompressionType.cdrCompressionNone, Nothing, Nothing)
                                    options.Finish()
                                    newcolor.RGBAssign(255, 255, 255)
                                    Shape.Fill.ApplyUniformFill(newcolor)
                                    Shape.Selected = False
                                    path = $"{filename}\iconlibrary\{Shape.Name}.png"
                                    path = MySqlHelper.EscapeString(path)
                                    Dim iconid As Integer = 2
                                    msglist.Add($"INSERT INTO `Cdr_library`.`tbl_iconlibrary` (`IconType`,`KeyName`,`FID`,`Shapenumber`,`PreviewPath`)VALUES({iconid},'{MySqlHelper.EscapeString(Shape.Name.Trim)}',{fid},'{curshapenumber}','{path}');{vbCrLf}")
                                Case "TxtEn".ToLower
                                    Dim newcolor As Color = New Color()
                                    newcolor.RGBAssign(0, 0, 0)
                                    Shape.Fill.ApplyUniformFill(newcolor)
                                    path = $"{datapath}\iconlibrary\{Shape.Name}.png"
                                    Shape.Selected = True
                                    Dim options = doc.ExportBitmap(path, cdrFilter.cdrPNG, cdrExportRange.cdrSelection, cdrImageType.cdrRGBColorImage, 0, 0, 72, 72, cdrAntiAliasingType.cdrNormalAntiAliasing, False, False, True, False, cdrCompressionType.cdrCompressionNone, Nothing, Nothing)
                                    options.Finish()
                                    newcolor.RGBAssign(255, 255, 255)
                                    Shape.Fill.ApplyUniformFill(newcolor)
                                    Shape.Selected = False
                                    path = $"{filename}\iconlibrary\{Shape.Name}.png"
                                    path = MySqlHelper.EscapeString(path)
                                    Dim iconid As Integer = 3
                                    msglist.Add($"INSERT INTO `Cdr_library`.`tbl_iconlibrary` (`IconType`,`KeyName`,`FID`,`Shapenumber`,`PreviewPath`)VALUES({iconid},'{MySqlHelper.EscapeString(Shape.Name.Trim)}',{fid},'{curshapenumber}','{path}');{vbCrLf}")
                                Case "Logo".ToLower
                                    Dim newcolor As Color = New Color()
                                    newcolor.RGBAssign(0, 0, 0)
                                    Shape.Fill.ApplyUniformFill(newcolor)
                                    path = $"{datapath}\iconlibrary\{Shape.Name}.png"
                                    Shape.Selected = True
                                    Dim options = doc.ExportBitmap(path, cdrFilter.cdrPNG, cdrExportRange.cdrSelection, cdrImageType.cdrRGBColorImage, 0, 0, 72, 72, cdrAntiAliasingType.cdrNormalAntiAliasing, False, False, True, False, cdrCompressionType.cdrCompressionNone, Nothing, Nothing)
                                    options.Finish()
                                    newcolor.RGBAssign(255, 255, 255)
                                    Shape.Fill.ApplyUniformFill(newcolor)
                                    Shape.Selected = False
                                    path = $"{filename}\iconlibrary\{Shape.Name}.png"
                                    path = MySqlHelper.EscapeString(path)
                                    Dim iconid As Integer = 4
                                    msglist.Add($"INSERT INTO `Cdr_library`.`tbl_iconlibrary` (`IconType`,`KeyName`,`FID`,`Shapenumber`,`PreviewPath`)VALUES({iconid},'{MySqlHelper.EscapeString(Shape.Name.Trim)}',{fid},'{curshapenumber}','{path}');{vbCrLf}")
                                Case Else
                                    Continue For
                            End Select

                            ' Statements are sent every 500; a failed batch is rolled back, the
                            ' document closed and the import stopped, while earlier batches stay
                            ' committed.
                            If msglist.Count >= 500 Then
                                If AddLogMessageToSQL(msglist) = True Then
                                    msglist.Clear()
                                Else
                                    doc.Close()
                                    Exit Sub
                                End If
                            End If
                        End If
                    Next
                Next
            Next

            ' Remaining statements are written last; the document is closed on both outcomes.
            If AddLogMessageToSQL(msglist) = True Then
                msglist.Clear()
            Else
                doc.Close()
                Exit Sub
            End If

            ' 关闭CDR文档
            doc.Close()
        End If
    End Sub
    '根据图像设置预览图
    Private Function SetImageStyle(Shape As Shape, isTransparent As Boolean, Transparentcolor As Color) As Object
        Dim Oldcolor1 As Color = New Color()
        Dim objectOldColor As Color = New Color()

        If isTransparent Then
            ' During export other children are filled gray (102, 102, 102); when restoring they
            ' are filled white.
            Oldcolor1.RGBAssign(102, 102, 102)
        Else
            Oldcolor1.RGBAssign(255, 255, 255)
        End If
        Dim Red As Integer
        Dim Green As Integer
        Dim Blue As Integer

        For V = 1 To Shape.Shapes.Count
            ' Only the last child has its colour read, CMYK or RGB, before being filled with
            ' Transparentcolor; any other colour model is recorded as white.
            If V = Shape.Shapes.Count Then
                Select Case Shape.Shapes(V).Fill.UniformColor.Type
                    Case cdrColorType.cdrColorCMYK
                        Dim cyan As Double = Shape.Shapes(V).Fill.UniformColor.CMYKCyan()
                        Dim magenta As Double = Shape.Shapes(V).Fill.UniformColor.CMYKMagenta()
                        Dim yellow As Double = Shape.Shapes(V).Fill.UniformColor.CMYKYellow()
                        Dim black As Double = Shape.Shapes(V).Fill.UniformColor.CMYKBlack()
                        objectOldColor.CMYKAssign(cyan, magenta, yellow, black)
                    Case cdrColorType.cdrColorRGB
                        Red = Shape.Shapes(V).Fill.UniformColor.RGBRed()
                        Green = Shape.Shapes(V).Fill.UniformColor.RGBGreen()
                        Blue = Shape.Shapes(V).Fill.UniformColor.RGBBlue()
                        objectOldColor.RGBAssign(Red, Green, Blue)
                    Case Else
                        objectOldColor.RGBAssign(255, 255, 255)
                End Select
                Shape.Shapes(V).Fill.ApplyUniformFill(Transparentcolor)
            Else
                Shape.Shapes(V).Fill.ApplyUniformFill(Oldcolor1)
            End If
        Next
        Return objectOldColor
    End Function
    ''' <summary>
    ''' Maps a location type name to its stored number, ignoring case; unknown names give 0.
    ''' </summary>
    Private Function GetIconType(Shapetype As String) As Integer
        Select Case Shapetype.ToLower
            Case "Icon".ToLower
                Return 1
            Case "Txt".ToLower
                Return 2
            Case "TxtEn".ToLower
                Return 3
            Case "Logo".ToLower
                Return 5
        End Select
        Return 0
    End Function
    '更新MODE数据库
    Public Function AddModeToSql(modename As String, fid As Integer, Location As String, Direction As String, xm As Integer, wm As Integer, hm As Integer, Colorstr As String, PreviewPath As String) As Integer
        ' Inserts one tbl_model row and reads back its ID by FID and ModelName; returns −1 when no
        ' row is found or any database step fails.
        Dim execs As New DbExecutor(DbExecutor.DbTypeEnum.Mysql, LocalConnString)
        Dim tempinfordata As String
        Dim Key As String
        Dim result As DataTable
        Dim id As Integer = -1
        PreviewPath = MySqlHelper.EscapeString(PreviewPath)
        ' 插入数据的 SQL 语句
        tempinfordata = $"INSERT INTO `Cdr_library`.`tbl_model` (`FID`,`ModelName`,`Direction`,`SizeH`,`SizeW`,`Color`,`PanelCount`,`ShapeNumber`,`PreviewPath`)VALUES({fid},'{MySqlHelper.EscapeString(modename)}','{MySqlHelper.EscapeString(Direction)}',{hm},{wm},'{MySqlHelper.EscapeString(Colorstr)}',{xm},'{MySqlHelper.EscapeString(Location)}','{PreviewPath}');{vbCrLf}"
        Key = $"select * From `Cdr_library`.`tbl_model` where `FID`={fid} and `ModelName`='{MySqlHelper.EscapeString(modename)}'"
        Try
            execs.Open()
            execs.ExecuteNonQuery(tempinfordata)
            result = execs.ExecuteDataTable(Key, True)
            If result.Rows.Count > 0 Then
                ' If a file already holds a model of the same name, the first row returned
                ' supplies the ID.
                id = result.Rows(0)("ID")
            End If

            execs.Close()
            Return id
        Catch ex As Exception

            If Not IsNothing(execs) Then execs.Close()
            Return id
        End Try

    End Function
    '更新碎件数据库
    Private Function AddMonoToSQL(Mononame As String, Fid As Integer, Location As String, PreviewPath As String) As Integer
        Dim execs As New DbExecutor(DbExecutor.DbTypeEnum.Mysql, LocalConnString)
        Dim Direction As String()
        Dim tempinfordata As String
        Dim Key As String
        Dim result As DataTable
        Dim height As Double
        Dim width As Double
        Dim id As Integer = -1
        PreviewPath = MySqlHelper.EscapeString(PreviewPath)
        ' 插入数据的 SQL 语句
        Direction = Mononame.Split("_")
        ' A name needs at least four parts, with width in part 2 and height in part 3; otherwise
        ' −1 is returned without touching the database.
        If Direction.Length > 3 Then
            If Double.TryParse(Direction(2), width) = False Then
                Return id
            End If
            If Double.TryParse(Direction(3), height) = False Then
                Return id
            End If
            tempinfordata = $"INSERT INTO `Cdr_library`.`tbl_pattern` (`FID`,`PatternName`,`ShapeNumber`,`SizeW`,`SizeH`,`PreviewPath`)VALUES({Fid},'{MySqlHelper.EscapeString(Mononame)}','{MySqlHelper.EscapeString(Location)}',{width},{height},'{PreviewPath}');{vbCrLf}"
        Else
            Return id
        End If

        Key = $"select * From `Cdr_library`.`tbl_pattern` where `FID`={Fid} and `PatternName`='{MySqlHelper.EscapeString(Mononame)}'"
        Try
            execs.Open()
            execs.ExecuteNonQuery(tempinfordata)
            result = execs.ExecuteDataTable(Key, True)
            If result.Rows.Count > 0 Then
                id = result.Rows(0)("ID")
            End If

            execs.Close()
            Return id
        Catch ex As Exception

            If Not IsNothing(execs) Then execs.Close()
            Return id
        End Try


    End Function
    '将面板文件添加到数据库
    Private Function AddFileToSQL(filenmae As String, Optional username As String = "TestUser", Optional Remark As String = "") As Integer
        Dim execs As New DbExecutor(DbExecutor.DbTypeEnum.Mysql, LocalConnString)
        Dim file As String()
        Dim tempinfordata As String
        Dim Key As String
        Dim result As DataTable
        Dim id As Integer = -1
        file = filenmae.Split("_")
        ' A name with four or more parts fills Company, Series and Version from parts 0, 1 and 3,
        ' e.g. "Co_Line_X_V2.cdr" gives Co, Line and V2.cdr; shorter names are stored with
        ' placeholder values.
        If file.Length > 3 Then
            tempinfordata = $"INSERT INTO `Cdr_library`.`tbl_cdr_file` (`Company`,`Series`,`FileName`,`Version`,`Remark`,`User`,`UpdateTime`)VALUES('{MySqlHelper.EscapeString(file(0))}','{MySqlHelper.EscapeString(file(1))}','{MySqlHelper.EscapeString(filenmae)}','{MySqlHelper.EscapeString(file(3))}','{MySqlHelper.EscapeString(Remark)}','{MySqlHelper.EscapeString(username)}','{Now.ToString("yyyy-MM-dd HH:mm:ss")}');{vbCrLf}"
        Else
            If file.Length > 4 Then
                tempinfordata = $"INSERT INTO `Cdr_library`.`tbl_cdr_file` (`Company`,`Series`,`FileName`,`Version`,`Remark`,`User`,`UpdateTime`,`Remark`)VALUES('{MySqlHelper.EscapeString(file(0))}','{MySqlHelper.EscapeString(file(1))}','{MySqlHelper.EscapeString(filenmae)}','{MySqlHelper.EscapeString(file(3))}','{MySqlHelper.EscapeString(Remark)}','{MySqlHelper.EscapeString(username)}','{Now.ToString("yyyy-MM-dd HH:mm:ss")}','{MySqlHelper.EscapeString(file(4))}');{vbCrLf}"
            Else
                tempinfordata = $"INSERT INTO `Cdr_library`.`tbl_cdr_file` (`Company`,`Series`,`FileName`,`Version`,`Remark`,`User`,`UpdateTime`)VALUES('未知','未知','{MySqlHelper.EscapeString(filenmae)}','未知','{MySqlHelper.EscapeString(Remark)}','{MySqlHelper.EscapeString(username)}','{Now.ToString("yyyy-MM-dd HH:mm:ss")}');{vbCrLf}"
            End If

        End If
        Key = $"select * From `Cdr_library`.`tbl_cdr_file` where `FileName`='{MySqlHelper.EscapeString(filenmae)}'"
        Try
            execs.Open()
            result = execs.ExecuteDataTable(Key, True)
            ' An existing row with the same FileName returns −1 without inserting, so a library
            ' file can only be imported once.
            If result.Rows.Count > 0 Then
                execs.Close()
                Return -1
            End If
            execs.ExecuteNonQuery(tempinfordata)
            result = execs.ExecuteDataTable(Key, True)
            If result.Rows.Count > 0 Then
                id = result.Rows(0)("ID")
            End If

            execs.Close()
            Return id
        Catch ex As Exception

            If Not IsNothing(execs) Then execs.Close()
            Return id
        End Try
    End Function
    '写入sql
    Private Function AddLogMessageToSQL(msglist As List(Of String)) As Boolean
        ' Joins all statements into one batch and runs it in a single transaction, so a failing
        ' statement rolls back the whole batch; on success the list is cleared here as well as by
        ' the caller.
        Dim execs As New DbExecutor(DbExecutor.DbTypeEnum.Mysql, LocalConnString)
        Dim log As LogNode
        ' 查询数据库中的 Cdr_library 并获取结果
        Dim Querysql As String = String.Join("", msglist.ToArray())

        Try
            execs.Open()
            execs.BeginTransaction()
            execs.ExecuteNonQuery(Querysql)
            execs.CommitTransaction()
            msglist.Clear()
            execs.Close()
        Catch ex As Exception
            If Not IsNothing(execs) Then
                execs.RollbackTransaction()
                execs.Close()
            End If

            log = New LogNode($"上传素材失败!{vbCrLf}{ex.Message}", 2, 4)
            log.SetLogColor(System.Drawing.Color.Red)
            G_Log.AddLogNode(log)
            Return False
        End Try
        log = New LogNode($"上传素材成功!{vbCrLf}", 1, 4)
        G_Log.AddLogNode(log)
        Return True
    End Function

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        ' Switches the step messages of InpotMessage1 on or off.
        Isdisply = Not Isdisply
    End Sub
    ''' <summary>
    ''' Test routine on fixed paths with its own local Application, which shadows APP. It copies up
    ''' to 8 shapes from Layer_1 of one file into layer Key_8 of another, centring the n-th copy on
    ''' the shape named Kuan_n. The layer is then grouped, saved as a third file, reopened and
    ''' exported as a PNG of its current page.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)
        Dim s1 As String = "C:\Canvas\ms_2.cdr"
        Dim s2 As String = "C:\Canvas\ms_1.cdr"
        Dim s3 As String = "C:\Canvas\Test_3.cdr"
        Dim doc As Document = Nothing
        Dim doc1 As Document = Nothing
        Dim doc3 As Document = Nothing
        Dim g1page As Page
        Dim g2page As Page
        Dim g1layer2 As Layer
        Dim g2layer2 As Layer
        Dim shape As Shape
        Dim shape2 As Shape
        Dim ShapeR As New ShapeRange
        Dim dx As Double
        Dim dy As Double
        Dim LeftX As Double
        Dim TopY As Double
        Dim APP As Application = New Application()
        APP.Visible = False
        Thread.Sleep(2000)
        Dim shnumb As Integer = 0
        Try
            doc3 = APP.OpenDocument(s3, 0)
            Threading.Thread.Sleep(500)
            doc1 = APP.OpenDocument(s2, 0)
            Threading.Thread.Sleep(500)
            '复制
            g1page = doc3.Pages(1)
            g2page = doc1.Pages(1)
            g1layer2 = g1page.Layers("Layer_1")
            g2layer2 = g2page.Layers("Key_8")
            If IsNothing(g2layer2) = True Then
                g2layer2 = g2page.Layers.Add("Key_8")
            End If
            ' shnumb counts the shapes copied, so the first copy looks for Kuan_1, the second for
            ' Kuan_2, and the loop stops after eight.
            For Each shape In g1layer2.Shapes
                If shnumb < 8 Then
                    shnumb += 1
                    shape.Copy()
                    shape = g2layer2.Paste()

                    ' Each pasted copy is matched against every shape on the target layer by name
                    ' and moved centre to centre onto it.
                    For Each shape2 In g2layer2.Shapes
                        If shape2.Name.Equals($"Kuan_{shnumb}") = True Then
                            dx = shape2.CenterX - shape.CenterX
                            dy = shape2.CenterY - shape.CenterY
                            LeftX = shape2.LeftX
                            TopY = shape2.TopY
                            shape.Move(dx, dy)
                            Threading.Thread.Sleep(500)
                        End If
                    Next
                Else
                    Exit For
                End If
            Next
            g2layer2.Shapes.All.Group()
            doc1.SaveAs(s1)
            doc3.Close()
            doc1.Close()
            doc = APP.OpenDocument(s1, 0)
            s1 = s1.Replace(".cdr", ".png")
            Dim Options = doc.ExportBitmap(s1, cdrFilter.cdrPNG, cdrExportRange.cdrCurrentPage, cdrImageType.cdrRGBColorImage, 0, 0, 72, 72, cdrAntiAliasingType.cdrNormalAntiAliasing, False, False, True, False, cdrCompressionType.cdrCompressionNone, Nothing, Nothing)
            Options.Finish()
        Catch ex As Exception
            ' Any failure closes whichever of the three documents were opened; the local
            ' Application is left as it is.
            If doc3 IsNot Nothing Then doc3.Close()
            If doc1 IsNot Nothing Then doc1.Close()
            If doc IsNot Nothing Then doc.Close()
        End Try


    End Sub

End Class
