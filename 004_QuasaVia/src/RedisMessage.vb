''' <summary>
''' Data shapes for messages going back over Redis. RedisSendNode is a status reply that carries the
''' request's user, picture number, project id and Guid, plus a result code, the paths of the
''' produced image and file, a text message and a progress value. RedisMsgNode wraps any payload
''' with an integer type tag.
''' </summary>
Public Class RedisSendNode
    Public Property User As String              '用户名

    Public Property PictureNum As String        '图片编号

    Public Property ProjectName As String       '项目名称

    Public Property ProjectId As String         '项目Id(QuasaVia展示状态时使用)

    ''' <summary>
    ''' This is a plain Integer, so a StatusType value has to be converted when it is assigned; the
    ''' codes run from 1 for Success to 10 for SerializeFail.
    ''' </summary>
    Public Property Status As Integer           '返回QuasaVia当前状态

    Public Property ImagePath As String         '展示状态图片地址

    Public Property CdrPath As String           '展示状态文件地址

    Public Property Msg As String              '消息内容

    Public Property Process As Integer          '当前进度

    Public Property Guid As String              '指令唯一编号

    Public Enum StatusType
        Success = 1                 '成功
        MaterialLibraryNotExist = 2     '素材库不存在
        TemplateNotExist = 3            '模板不存在
        MaterialNotExist = 4            '素材不存在
        MaterialPositionNotExist = 5     '素材位置不存在
        GetMaterialFromDBFail = 6       '从数据库获取素材失败
        BuildImageFail = 7              '生成图片失败
        SaveFileFail = 8                '保存文件失败
        UnknownFail = 9              '未知错误
        SerializeFail = 10          '序列化失败
    End Enum
End Class
Public Class RedisMsgNode
    Public Property MsgType As Integer

    ''' <summary>
    ''' Typed as Object, so any payload such as a RedisSendNode fits here, and whoever reads it must
    ''' cast it by going on MsgType.
    ''' </summary>
    Public Property MsgNode As Object
End Class
