''' <summary>保存设置, 清空, 显示步骤, closing the window, and the log file.</summary>
Public Class ToolbarTests
    <Fact>
    Public Sub SaveSettingsMovesTheSubscriptionAndThePublishChannel()
        Dim oldChannel = "old-" & Guid.NewGuid().ToString("N"), newChannel = "new-" & Guid.NewGuid().ToString("N")
        Dim form = StartForm(oldChannel, "old-status")
        Try
            form.ToolStripTextBox2.Text = newChannel
            form.ToolStripTextBox1.Text = "new-status"
            form.ToolStripButton4.PerformClick()
            ' ToolStripButton4 reads the subscribe channel from ToolStripTextBox2 and the publish
            ' channel from ToolStripTextBox1, then moves the single subscription from the old
            ' channel to the new one.
            Assert.True(WaitFor(Function() SubscriberCount(newChannel) = 1 AndAlso SubscriberCount(oldChannel) = 0))
            ' Only the message on the new channel should reach the log, prefixed with "Redis:" and
            ' its channel.
            Redis().GetSubscriber().Publish(oldChannel, "{""MsgType"":9}")
            Redis().GetSubscriber().Publish(newChannel, "{""MsgType"":8}")
            Assert.True(WaitFor(Function() form.RichTextBox1.Text.Contains($"Redis:{newChannel}:")))
            Assert.DoesNotContain($"Redis:{oldChannel}:", form.RichTextBox1.Text)

            Dim received As String = Nothing
            ' The test subscribes to the new publish channel itself to see that
            ' RedisPublishMessage uses it.
            Redis().GetSubscriber().Subscribe("new-status", Sub(channel, message) received = message)
            form.RedisPublishMessage("hello")
            Assert.True(WaitFor(Function() received = "hello"))

            ' An empty subscribe channel, an empty publish channel, an empty message and an empty
            ' G_Publish each show exactly one message box.
            form.ToolStripTextBox2.Text = ""
            Assert.Equal(1, CloseMessageBoxes(Sub() form.ToolStripButton4.PerformClick()))
            form.ToolStripTextBox2.Text = newChannel
            form.ToolStripTextBox1.Text = ""
            Assert.Equal(1, CloseMessageBoxes(Sub() form.ToolStripButton4.PerformClick()))
            Assert.Equal(1, CloseMessageBoxes(Sub() form.RedisPublishMessage("")))
            form.G_Publish = ""
            Assert.Equal(1, CloseMessageBoxes(Sub() form.RedisPublishMessage("hello")))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ShowStepsLogsBlueStepLinesAndClearEmptiesThePanel()
        Dim form = StartForm()
        Try
            ' Process 2 stores status 9, as ErrorPathsStoreTheirStatus shows, so the run ends with
            ' its failure line.
            Dim node = PanelImageTests.Message(2)
            ' ToolStripButton2 toggles step logging. The first click turns it on, so step lines
            ' appear in blue; the second click, after clearing, turns it off again.
            form.ToolStripButton2.PerformClick()
            form.DisposeRedisMsgNode1(node)
            Assert.True(WaitFor(Function() form.RichTextBox1.Text.Contains("1、开始生成文件")))
            ' The first three characters of the step line are selected to read their colour.
            form.RichTextBox1.Select(form.RichTextBox1.Text.IndexOf("1、开始生成文件"), 3)
            Assert.Equal(System.Drawing.Color.Blue.ToArgb(), form.RichTextBox1.SelectionColor.ToArgb())

            form.ToolStripButton3.PerformClick()
            ' Clearing takes effect immediately, without waiting for the log thread.
            Assert.Equal("", form.RichTextBox1.Text)
            form.ToolStripButton2.PerformClick()
            form.DisposeRedisMsgNode1(node)
            Assert.True(WaitFor(Function() form.RichTextBox1.Text.Contains("图像生成失败")))
            Assert.DoesNotContain("1、开始生成文件", form.RichTextBox1.Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CloseSavesSizeAndChannelsStopsTheWorkerAndLeavesRedis()
        Dim channel = "close-" & Guid.NewGuid().ToString("N")
        Dim form = StartForm()
        form.Size = New System.Drawing.Size(700, 500)
        form.ToolStripTextBox2.Text = channel
        form.ToolStripTextBox1.Text = "close-status"
        form.ToolStripButton4.PerformClick()
        Assert.True(WaitFor(Function() SubscriberCount(channel) = 1))
        form.Close()
        ' Closing must end the form's event thread, drop the subscription and disconnect the
        ' publisher.
        Assert.True(WaitFor(Function() SubscriberCount(channel) = 0 AndAlso Not form.M_EventThread.IsAlive))
        Assert.False(form.G_RedisPub.IsConnected())

        ' The second form is created directly, not through StartForm, so it loads the size and
        ' channels that Close saved.
        Dim again As New Global.QuasaVia.QuasaVia()
        again.Show()
        Try
            Assert.Equal(channel, again.ToolStripTextBox2.Text)
            Assert.Equal("close-status", again.ToolStripTextBox1.Text)
            Assert.Equal(New System.Drawing.Size(700, 500), again.Size)
            Assert.True(WaitFor(Function() SubscriberCount(channel) = 1))
        Finally
            again.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheLogFileHoldsThePanelsLines()
        Dim form = StartForm()
        Try
            Dim node = PanelImageTests.Message(0)
            ' A library name that cannot exist makes the job fail after it has logged its lines.
            node.MaterialLibraryName = "none-" & Guid.NewGuid().ToString("N")
            form.DisposeRedisMsgNode1(node)
            Assert.True(WaitFor(Function() form.RichTextBox1.Text.Contains("图像生成失败")))
            ' RuningLog builds each line once, as time stamp and message, and writes it to the
            ' day's file before the box shows it. Every non-empty line in the box must therefore
            ' be in the file.
            Dim logFile = Path.Combine(System.Windows.Forms.Application.StartupPath, "log", $"{Date.Now:yyyyMMdd}.log")
            Dim written = File.ReadAllText(logFile)
            For Each line In form.RichTextBox1.Lines.Where(Function(l) l <> "")
                Assert.Contains(line, written)
            Next
        Finally
            form.Close()
        End Try
    End Sub
End Class
