' Wraps one StackExchange.Redis ConnectionMultiplexer for publish/subscribe messaging. The
' constructor connects and takes the subscriber that every other method shares, so it must run
' first. After CloseConnection, the same instance is still used by the publish and subscribe
' calls.
Imports StackExchange.Redis

Public Class RedisSubscriber
    Private ReadOnly connection As ConnectionMultiplexer
    Private ReadOnly db As IDatabase
    Private ReadOnly subscriber As ISubscriber

    Public Sub New(ByVal ip As String, ByVal port As Integer, ByVal password As String)
        ' 配置 Redis 连接选项
        Dim configuration As New ConfigurationOptions()
        configuration.EndPoints.Add(ip, port) ' 设置 Redis 的 IP 和端口
        configuration.Password = password ' 设置 Redis 的密码
        ' With this set to False, Connect returns even when the server cannot be reached and keeps
        ' retrying in the background, so the constructor does not throw for that case; use
        ' IsConnected to check.
        configuration.AbortOnConnectFail = False ' 连接失败不中止

        ' 建立连接
        connection = ConnectionMultiplexer.Connect(configuration)
        db = connection.GetDatabase()
        subscriber = connection.GetSubscriber()
    End Sub

    ' 发布消息
    Public Function PublishMessage(ByVal channelName As String, ByVal message As String) As Long
        ' The result is the number of clients that received the message, and it is 0 when no one
        ' is subscribed.
        Return subscriber.Publish(channelName, message)
    End Function


    ' 订阅频道
    Public Sub SubscribeToChannel(ByVal channelName As String, ByVal messageHandler As Action(Of RedisChannel, RedisValue))
        ' The lambda passes the channel and the message on to the caller's handler unchanged.
        subscriber.Subscribe(channelName, Sub(channel, message) messageHandler(channel, message))
    End Sub

    ' 取消订阅频道
    Public Sub UnsubscribeFromChannel(ByVal channelName As String)
        ' No handler is given, so every handler this connection registered for the channel is
        ' removed.
        subscriber.Unsubscribe(channelName)
    End Sub

    ' 关闭 Redis 连接
    Public Sub CloseConnection()
        connection.Close()
    End Sub

    ' 检查 Redis 连接状态
    Public Function IsConnected() As Boolean
        Return connection.IsConnected
    End Function

End Class
