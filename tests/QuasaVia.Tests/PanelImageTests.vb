
''' <summary>MsgType 1: the panel image from the library in the test data.</summary>
Public Class PanelImageTests
    Private Const Library = "Acme_Switch_A_V1.cdr"
    Private Const Template = "Mode_2连体_横向_white_200_100"

    ''' <summary>
    ''' Two patterns on the template's two trench slots: the first with a red icon and a green text,
    ''' the second with a blue icon; the logo on the template's third child.
    ''' </summary>
    Public Shared Function Message(process As Integer) As RedisInfoNode
        Dim icon = Function(color As String) New LocationList With {.ShapeType = 1, .FileName = Library, .IndexNumber = "1", .ShapeNumber = "1_1_3", .ShapeColor = color}
        ' PictureNum is unique per call because RunJob and Status use it as the Redis key the
        ' job's status is stored under. TemplateNameIndex, the pattern ShapeNumbers and
        ' LogoIndexNumber are underscore-joined positions of shapes in the library.
        Return New RedisInfoNode With {
            .User = "tester", .PictureNum = "pic-" & Guid.NewGuid().ToString("N"), .ProjectName = "Hotel", .ProjectId = "7",
            .MaterialLibraryName = Library, .TemplateName = Template, .TemplateNameIndex = "1_1_1",
            .LogoPosition = "3", .LogoFileName = Library, .LogoIndexNumber = "1_1_4", .Process = process, .Guid = "job-1",
            .PatternList = New List(Of Pattern) From {
                New Pattern With {.FileName = Library, .IndexNumber = "1", .ShapeNumber = "1_1_2", .LocationList = New List(Of LocationList) From {
                    icon("#FF0000"),
                    New LocationList With {.ShapeType = 0, .IndexNumber = "2", .ShapeNumber = "开", .ShapeFont = "DejaVu Sans", .ShapeFontSize = 12, .ShapeColor = "#00AA00", .LineNumber = "1", .Remark = "名称"}}},
                New Pattern With {.FileName = Library, .IndexNumber = "2", .ShapeNumber = "1_1_2", .LocationList = New List(Of LocationList) From {icon("#0000FF")}}}}
    End Function

    Private Shared Function Pixel(png As String, xMm As Double, yMm As Double) As System.Drawing.Color
        ' The image covers the template (200 x 100 mm) at 72 dpi; y is measured up from its bottom.
        Using stream As New FileStream(png, FileMode.Open), image As New System.Drawing.Bitmap(stream)
            ' The conversion is millimetres times 72 / 25.4. For example, (50, 60) mm gives x =
            ' CInt(141.7) = 142 and y = CInt(40 * 72 / 25.4) = CInt(113.4) = 113.
            Return image.GetPixel(CInt(xMm * 72 / 25.4), CInt((100 - yMm) * 72 / 25.4))
        End Using
    End Function

    <Fact>
    Public Sub Process0WritesThePngFromAPublishedMessage()
        CopyLibrary(Library)
        ' Each test publishes on a channel of its own, so only this form receives the job.
        Dim form = StartForm("panel-" & Guid.NewGuid().ToString("N"))
        Try
            Redis().GetSubscriber().Publish(form.G_Subscribe, "{""MsgType"":1}")   ' a node the job cannot read comes first
            Dim node = Message(0)
            ' RunJob deletes the key before publishing, so the status read back belongs to this
            ' run and not an earlier one.
            Dim result = RunJob(form, 1, node, node.PictureNum)
            Assert.Equal(1, CInt(result("Status")))
            Assert.Equal("job-1", CStr(result("Guid")))
            Assert.Equal(0, CInt(form.APP.Documents.Count))                       ' every library it opened is closed
            Dim relative = CStr(result("ImagePath"))
            ' The relative path is project name, an eight-digit date folder, the template name
            ' without its "Mode_" prefix, and a 14-digit time stamp.
            Assert.Matches("^Hotel\\\d{8}\\2连体_横向_white_200_100_\d{14}\.png$", relative)
            Dim png = RootedPath(PictureRoot, relative)
            ' The two trench slots sit around x = 50 mm and x = 150 mm, so each pattern's icon
            ' colour shows at its slot's centre.
            Assert.Equal(System.Drawing.Color.FromArgb(255, 0, 0).ToArgb(), Pixel(png, 50, 60).ToArgb())       ' first pattern's icon
            Assert.Equal(System.Drawing.Color.FromArgb(0, 0, 255).ToArgb(), Pixel(png, 150, 60).ToArgb())      ' second pattern's icon
            Assert.Equal(System.Drawing.Color.FromArgb(255, 255, 255).ToArgb(), Pixel(png, 25, 25).ToArgb())   ' pattern body, its last child deleted
            Assert.Equal(System.Drawing.Color.FromArgb(0, 0, 255).ToArgb(), Pixel(png, 180, 94).ToArgb())      ' logo on its slot
            Assert.Equal(System.Drawing.Color.FromArgb(208, 208, 208).ToArgb(), Pixel(png, 5, 5).ToArgb())     ' template
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Process1WritesTheCdrAndAPltAHundredTimesAsLarge()
        CopyLibrary(Library)
        Dim form = StartForm("panel-" & Guid.NewGuid().ToString("N"))
        Try
            Dim node = Message(1)
            Dim result = RunJob(form, 1, node, node.PictureNum)
            Assert.Equal(1, CInt(result("Status")))
            Dim plt = RootedPath(PictureRoot, CStr(result("CdrPath")))
            Assert.EndsWith(".plt", plt)
            ' The .cdr is written next to the .plt under the same name, and it is opened here with
            ' an Application of its own, separate from the form's.
            Dim saved = New Global.QuasaVia.Application().OpenDocument(plt.Replace(".plt", ".cdr"))
            Dim group = saved.ActiveLayer.Shapes(1)
            Assert.Equal(Template, group.Name)
            ' The saved group keeps its 200 mm width; only the plot output is scaled.
            Assert.Equal(200, group.SizeWidth, 6)
            ' Exactly one curve shape of this name must be in the saved group.
            Dim texts = group.Shapes.Cast(Of Global.QuasaVia.Shape).Where(Function(s) s.Name = "_1_2" AndAlso s.Type = cdrShapeType.cdrCurveShape).ToList()
            Assert.Single(texts)
            ' Pen moves in plotter units (40 to the millimetre) over 200 x 100 mm made 100 times larger.
            Dim xs = File.ReadAllText(plt).Split(";"c).Where(Function(c) c.StartsWith("PD") OrElse (c.StartsWith("PU") AndAlso c.Length > 2)).
                SelectMany(Function(c) c.Substring(2).Split(","c).Where(Function(v, i) i Mod 2 = 0)).Select(Function(v) Double.Parse(v)).ToList()
            ' Only the even-indexed values of each PD or PU coordinate list are x values. Their
            ' span must be 200 mm × 100 × 40 = 800000 plotter units.
            Assert.Equal(200 * 100 * 40, xs.Max() - xs.Min(), 0)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ErrorPathsStoreTheirStatus()
        CopyLibrary(Library)
        Dim form = StartForm()
        Try
            ' Each case starts from a fresh message, changes one field and calls the handler
            ' directly, without Redis. Even after a failure, every opened document must be closed
            ' and events turned back on.
            Dim run = Function(change As Action(Of RedisInfoNode)) As Integer
                          Dim node = Message(0)
                          change(node)
                          form.DisposeRedisMsgNode1(node)
                          Assert.Equal(0, CInt(form.APP.Documents.Count))
                          Assert.True(form.APP.EventsEnabled)
                          Return CInt(Status(node.PictureNum)("Status"))
                      End Function
            ' Status 2 covers a missing library, a name that leads outside the material root, and
            ' a missing pattern file. Status 3 is a template index that names the wrong shape, 5 a
            ' pattern index that is absent, 4 a missing shape number, 9 process value 2, and 10 a
            ' null template name.
            Assert.Equal(2, run(Sub(n) n.MaterialLibraryName = "missing.cdr"))
            Assert.Equal(2, run(Sub(n) n.MaterialLibraryName = "../" & Library))
            Assert.Equal(2, run(Sub(n) n.PatternList(1).FileName = "missing.cdr"))
            Assert.Equal(3, run(Sub(n) n.TemplateNameIndex = "1_1_2"))
            Assert.Equal(5, run(Sub(n) n.PatternList(0).IndexNumber = "9"))
            Assert.Equal(4, run(Sub(n) n.PatternList(1).ShapeNumber = "1_1_99"))
            Assert.Equal(9, run(Sub(n) n.Process = 2))
            Assert.Equal(10, run(Sub(n) n.TemplateName = Nothing))
            ' The log lines appear asynchronously through the log thread, so the test waits for
            ' them.
            Assert.True(WaitFor(Function() form.RichTextBox1.Text.Contains("模版素材库不存在") AndAlso form.RichTextBox1.Text.Contains("序列化数据错误")))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheOtherFormsOfTheJobWriteAPng()
        CopyLibrary(Library)
        Dim form = StartForm()
        Try
            Dim node = Message(0)
            node.PatternList.RemoveAt(1)
            node.PatternList(0).LocationList.RemoveAt(1)
            ' With one pattern holding a single location, HandleNodeInformation1 writes exactly
            ' one png under the tpl folder that StartForm set, in the project's subfolder.
            Assert.True(form.HandleNodeInformation1(node))
            Assert.Equal(1, CInt(Status(node.PictureNum)("Status")))
            Assert.Single(Directory.GetFiles(Path.Combine(DataRoot, "tpl", "Hotel"), "*.png", SearchOption.AllDirectories))

            node = Message(0)
            ' HandleNodeInformation2 reads the text's font, size and line from a Remark of the
            ' form font_size_line.
            node.PatternList(0).LocationList(1).Remark = "DejaVu Sans_12_1"
            Assert.True(form.HandleNodeInformation2(node))
            Dim result = Status(node.PictureNum)
            Assert.Equal(1, CInt(result("Status")))
            Assert.True(File.Exists(RootedPath(PictureRoot, CStr(result("ImagePath")))))
        Finally
            form.Close()
        End Try
    End Sub
End Class
