''' <summary>
''' Supplies the simplified-script Chinese wording for every text member that Language declares, and
''' holds no state: each getter returns a fixed literal. Captions that end in a colon (the three
''' server paths and the database server, name, account and password) read as field labels, and the
''' rest read as button, column and status text. The three path labels keep the server names in
''' Latin letters before the Chinese word for path. DbFailed pairs the failed connection with the
''' count that cannot be taken. Any member added to Language as MustOverride must be given a getter
''' here too, or this class stops compiling.
''' </summary>
Public Class Chinese_zh_cn
    Inherits Language
    Public Overrides ReadOnly Property Actual() As String
        Get
            Return "实际人数"
        End Get
    End Property
    Public Overrides ReadOnly Property Cancel() As String
        Get
            Return "取消"
        End Get
    End Property
    Public Overrides ReadOnly Property CharPath() As String
        Get
            Return "Char Server路径:"
        End Get
    End Property
    Public Overrides ReadOnly Property Datetime() As String
        Get
            Return "时间"
        End Get
    End Property
    Public Overrides ReadOnly Property DbAccount() As String
        Get
            Return "用户名:"
        End Get
    End Property
    Public Overrides ReadOnly Property DbFailed() As String
        Get
            Return "数据库连接失败,无法统计人数"
        End Get
    End Property
    Public Overrides ReadOnly Property DbHost() As String
        Get
            Return "服务器:"
        End Get
    End Property
    Public Overrides ReadOnly Property DbName() As String
        Get
            Return "数据库:"
        End Get
    End Property
    Public Overrides ReadOnly Property DbPassword() As String
        Get
            Return "密码:"
        End Get
    End Property
    Public Overrides ReadOnly Property DbSuccess() As String
        Get
            Return "数据库连接成功"
        End Get
    End Property
    Public Overrides ReadOnly Property Line() As String
        Get
            Return "行"
        End Get
    End Property
    Public Overrides ReadOnly Property LoginPath() As String
        Get
            Return "Login Server路径:"
        End Get
    End Property
    Public Overrides ReadOnly Property MapPath() As String
        Get
            Return "Map Server路径:"
        End Get
    End Property
    Public Overrides ReadOnly Property Message() As String
        Get
            Return "记录"
        End Get
    End Property
    Public Overrides ReadOnly Property OfflinePurchase() As String
        Get
            Return "离线采购"
        End Get
    End Property
    Public Overrides ReadOnly Property OfflineSale() As String
        Get
            Return "离线出售"
        End Get
    End Property
    Public Overrides ReadOnly Property OK() As String
        Get
            Return "确定"
        End Get
    End Property
    Public Overrides ReadOnly Property Online() As String
        Get
            Return "在线人数"
        End Get
    End Property
    Public Overrides ReadOnly Property OnlinePurchase() As String
        Get
            Return "在线采购"
        End Get
    End Property
    Public Overrides ReadOnly Property OnlineSale() As String
        Get
            Return "在线出售"
        End Get
    End Property
    Public Overrides ReadOnly Property Settings() As String
        Get
            Return "设置"
        End Get
    End Property
    Public Overrides ReadOnly Property Start() As String
        Get
            Return "启动"
        End Get
    End Property
    Public Overrides ReadOnly Property StartAll() As String
        Get
            Return "全部启动"
        End Get
    End Property
    Public Overrides ReadOnly Property [Stop]() As String
        Get
            Return "停止"
        End Get
    End Property
    Public Overrides ReadOnly Property StopAll() As String
        Get
            Return "全部停止"
        End Get
    End Property

    Public Overrides ReadOnly Property Browser() As String
        Get
            Return "浏览"
        End Get
    End Property

    Public Overrides ReadOnly Property Database() As String
        Get
            Return "数据库"
        End Get
    End Property

    Public Overrides ReadOnly Property About() As String
        Get
            Return "关于"
        End Get
    End Property
End Class
