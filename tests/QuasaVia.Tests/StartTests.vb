''' <summary>
''' Checks that a started form shows a titled window with the application object, its publish
''' channel and toolbar boxes at least 100 wide, subscribes exactly once to its channel and connects
''' the publisher, and that closing it drops the subscription. An empty subscribe channel instead
''' shows one message box and leaves the subscriber unset.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartShowsTheWindowSubscribesAndConnectsThePublisher()
        Dim channel = "start-" & Guid.NewGuid().ToString("N")
        Dim form = StartForm(channel, "start-status")
        Try
            Assert.StartsWith("QuasaVia_", form.Text)
            Assert.NotNull(form.APP)
            Assert.Equal("start-status", form.G_Publish)
            Assert.InRange(form.ToolStripTextBox1.Width, 100, Integer.MaxValue)
            Assert.InRange(form.ToolStripTextBox2.Width, 100, Integer.MaxValue)
            Assert.True(WaitFor(Function() SubscriberCount(channel) = 1))
            Assert.True(form.G_RedisPub.IsConnected())
        Finally
            form.Close()
        End Try
        Assert.True(WaitFor(Function() SubscriberCount(channel) = 0))
    End Sub

    <Fact>
    Public Sub AnEmptyChannelShowsABoxAndLeavesTheFormUnsubscribed()
        Dim form As Global.QuasaVia.QuasaVia = Nothing
        Assert.Equal(1, CloseMessageBoxes(Sub() form = StartForm("", "start-status")))
        Try
            Assert.Null(form.G_RedisSub)
        Finally
            form.Close()
        End Try
    End Sub
End Class
