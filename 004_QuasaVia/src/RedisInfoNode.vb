''' <summary>
''' Build command for one picture. All identifiers are strings, so values that look numeric keep
''' their exact text, including leading zeros.
''' </summary>
Public Class RedisInfoNode
    Public Property User As String              '用户名

    Public Property PictureNum As String        '图片编号

    Public Property ProjectName As String       '项目名称(测试暂用,不用管)

    Public Property ProjectId As String         '项目Id(QuasaVia展示状态时使用)

    Public Property MaterialLibraryName As String       '素材库名称

    Public Property TemplateName As String              '模板名称

    Public Property LogoPosition As String              'LOGO位置名字

    Public Property LogoFileName As String              'LOGO文件名

    Public Property LogoIndexNumber As String           'LOGO索引号

    Public Property TemplateNameIndex As String             '模板索引名字

    ''' <summary>
    ''' Each pattern carries its own placement list. Either list can arrive as Nothing when the
    ''' sender leaves it out.
    ''' </summary>
    Public Property PatternList As List(Of Pattern)       '素材列表

    Public Property Process As Integer          '进度

    Public Property Guid As String              '指令唯一编号
End Class
Public Class Pattern
    Public Property FileName As String              '文件名

    Public Property IndexNumber As String           '纹路索引号

    Public Property ShapeNumber As String           '形状编号

    Public Property LocationList As List(Of LocationList)       '位置信息列表
End Class
Public Class LocationList
    Public Property FileName As String              '文件名

    ''' <summary>
    ''' Only codes 1 to 5 are given a meaning here, and 0 (the default) matches none of them.
    ''' </summary>
    Public ShapeType As Integer         '形状类型 1.圆形 2.文字 3.图片 4.几何图形 5.复合图片

    Public Property IndexNumber As String           '纹路索引号

    Public Property ShapeNumber As String           '形状编号

    Public Property ShapeColor As String            '形状颜色

    Public Property ShapeFont As String             '形状字体

    Public Property ShapeFontSize As Single         '形状字体大小

    Public Property Remark As String                '名称

    Public Property LineNumber As String            '行数
End Class
