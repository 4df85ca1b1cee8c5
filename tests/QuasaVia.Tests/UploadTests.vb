''' <summary>上传素材: the library into the catalogue in MariaDB, and the look-up of its icons.</summary>
Public Class UploadTests
    ''' <summary>The sample library under a file name of its own, so that its version is new to the catalogue.</summary>
    Private Shared Function NewLibrary(Optional change As Func(Of String, String) = Nothing) As String
        ' The GUID makes the fourth underscore-separated part of the name new. For
        ' "A_B_C_xyz.cdr", that part is "xyz.cdr", the part
        ' TheCatalogueFindsAnIconAndCopiesItIntoALayer passes to Gettbl_iconlibrary.
        Dim name = $"Acme_Switch_A_{Guid.NewGuid():N}.cdr"
        Dim text = IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "Acme_Switch_A_V1.cdr"))
        Dim target = Path.Combine(DataRoot, "upload", name)
        Directory.CreateDirectory(Path.GetDirectoryName(target))
        ' The library is text, so a test can alter it, for example a shape name, before it is
        ' written.
        File.WriteAllText(target, If(change Is Nothing, text, change(text)))
        Return target
    End Function

    Private Shared Sub Upload(form As Global.QuasaVia.QuasaVia, file As String)
        ' ToolStripButton1 opens the file dialog, and ChooseFile fills it with the path and
        ' presses Open.
        ChooseFile(file, Sub() form.ToolStripButton1.PerformClick())
    End Sub

    Private Shared Function Rows(form As Global.QuasaVia.QuasaVia, sql As String) As DataTable
        Dim db As New DbExecutor(DbExecutor.DbTypeEnum.Mysql, form.LocalConnString)
        db.Open()
        Try
            ' With isText True, the string runs as SQL text rather than as a stored procedure
            ' name.
            Return db.ExecuteDataTable(sql, True)
        Finally
            db.Close()
        End Try
    End Function

    Private Shared Function Count(form As Global.QuasaVia.QuasaVia, table As String, where As String) As Integer
        ' count(*) comes back as the first column of the single row.
        Return CInt(Rows(form, $"select count(*) from `Cdr_library`.`{table}` where {where}").Rows(0)(0))
    End Function

    <Fact>
    Public Sub UploadFillsTheSixTablesAndWritesPreviews()
        Dim form = StartForm()
        Try
            Dim file = NewLibrary()
            Dim name = Path.GetFileName(file)
            Upload(form, file)
            Assert.True(WaitFor(Function() form.RichTextBox1.Text.Contains("上传素材成功")))
            Dim fid = CInt(Rows(form, $"select ID from `Cdr_library`.`tbl_cdr_file` where FileName = '{name}'").Rows(0)(0))
            ' The model row matches the template Mode_2连体_横向_white_200_100, with panel count 2 and
            ' width 200 taken from the name, and logo slot "3".
            Dim mid = CInt(Rows(form, $"select ID from `Cdr_library`.`tbl_model` where FID = {fid} and LOGO_R = '3' and PanelCount = 2 and SizeW = 200").Rows(0)(0))
            Assert.Equal(2, Count(form, "tbl_trench", $"MID = {mid} and SizeW = 80"))
            Dim pid = CInt(Rows(form, $"select ID from `Cdr_library`.`tbl_pattern` where FID = {fid} and PatternName = 'Mono_switch_60_60'").Rows(0)(0))
            Assert.Equal(2, Count(form, "tbl_location", $"PID = {pid}"))
            Assert.Equal(1, Count(form, "tbl_location", $"PID = {pid} and Type = 3 and lineNumber = '1'"))
            Assert.Equal(4, Count(form, "tbl_iconlibrary", $"FID = {fid}"))
            ' The previews go into a folder named after the library, with Mode, Mono and
            ' iconlibrary subfolders.
            Dim folder = Path.Combine(PictureRoot, Path.GetFileNameWithoutExtension(name))
            Assert.True(IO.File.Exists(Path.Combine(folder, "Mode", "Mode_2连体_横向_white_200_100.png")))
            Assert.True(IO.File.Exists(Path.Combine(folder, "Mono", "Mono_switch_60_60.png")))
            Assert.Equal(4, Directory.GetFiles(Path.Combine(folder, "iconlibrary"), "*.png").Length)

            ' A second upload of the same file fails at the file-ID step and adds no second row
            ' for the file.
            Upload(form, file)
            Assert.True(WaitFor(Function() form.RichTextBox1.Text.Contains("获取FId失败")))
            Assert.Equal(1, Count(form, "tbl_cdr_file", $"FileName = '{name}'"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AModeSizeThatIsNotANumberStopsTheUpload()
        Dim form = StartForm()
        Try
            ' Replacing "2" with "X" makes the panel count unreadable. The file row is still
            ' written, but no icons are recorded.
            Dim file = NewLibrary(Function(text) text.Replace("Mode_2连体", "Mode_X连体"))
            Upload(form, file)
            Assert.True(WaitFor(Function() form.RichTextBox1.Text.Contains("图像Mode_X连体_横向_white_200_100异常")))
            Dim fid = CInt(Rows(form, $"select ID from `Cdr_library`.`tbl_cdr_file` where FileName = '{Path.GetFileName(file)}'").Rows(0)(0))
            Assert.Equal(0, Count(form, "tbl_iconlibrary", $"FID = {fid}"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheCatalogueFindsAnIconAndCopiesItIntoALayer()
        Dim form = StartForm()
        Try
            Dim file = NewLibrary()
            Upload(form, file)
            Assert.True(WaitFor(Function() form.RichTextBox1.Text.Contains("上传素材成功")))
            Dim icons = form.Gettbl_iconlibrary(Path.GetFileName(file).Split("_"c)(3))
            ' Each icon name maps to three numbers giving its position in the library.
            Assert.Equal((1, 1, 3), icons("Icon_灯_light"))

            Dim library As Global.QuasaVia.Document = form.APP.OpenDocument(file)
            Dim sheet As Global.QuasaVia.Document = form.APP.CreateDocument()
            ' When a page is given, the icon is centred horizontally at half of 210.
            Assert.True(form.queryThenIconTonewDoc("Icon_灯_light", icons, library, sheet.ActiveLayer, sheet.Pages(1)))
            Dim icon = sheet.ActiveLayer.Shapes(1)
            Assert.Equal("Icon_灯_light", icon.Name)
            Assert.Equal(210 / 2, icon.CenterX, 6)
            ' Without a page, the logo's left edge goes to 450. The newest shape is first in
            ' Shapes.
            Assert.True(form.queryThenIconTonewDoc("Logo_acme", icons, library, sheet.ActiveLayer))
            Assert.Equal(450, sheet.ActiveLayer.Shapes(1).LeftX, 6)
            ' An unknown icon name returns False and adds nothing, so the layer still holds two
            ' shapes.
            Assert.False(form.queryThenIconTonewDoc("Icon_none", icons, library, sheet.ActiveLayer))
            Assert.Equal(2, sheet.ActiveLayer.Shapes.Count)
        Finally
            form.Close()
        End Try
    End Sub
End Class
