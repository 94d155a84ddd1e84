''' <summary>
''' Supplies the traditional-script Chinese wording for every text member that Language declares,
''' with the same members and wording as Chinese_zh_cn but in traditional characters, so that 数据库
''' becomes 數據庫 and 启动 becomes 啓動. Each getter returns a fixed literal and the class holds no state,
''' so any two instances give the same text. Captions that end in a colon are field labels, and the
''' path labels keep the server names in Latin letters. A wording change made in one Chinese class
''' needs the matching change in the other, or the two scripts drift apart. Any new MustOverride
''' member of Language must be given a getter here as well.
''' </summary>
Public Class Chinese_zh_tw
    Inherits Language
    Public Overrides ReadOnly Property Actual() As String
        Get
            Return "實際人數"
        End Get
    End Property
    Public Overrides ReadOnly Property Cancel() As String
        Get
            Return "取消"
        End Get
    End Property
    Public Overrides ReadOnly Property CharPath() As String
        Get
            Return "Char Server路徑:"
        End Get
    End Property
    Public Overrides ReadOnly Property Datetime() As String
        Get
            Return "時間"
        End Get
    End Property
    Public Overrides ReadOnly Property DbAccount() As String
        Get
            Return "用戶名:"
        End Get
    End Property
    Public Overrides ReadOnly Property DbFailed() As String
        Get
            Return "數據庫連接失敗,無法統計人數"
        End Get
    End Property
    Public Overrides ReadOnly Property DbHost() As String
        Get
            Return "服務器:"
        End Get
    End Property
    Public Overrides ReadOnly Property DbName() As String
        Get
            Return "數據庫:"
        End Get
    End Property
    Public Overrides ReadOnly Property DbPassword() As String
        Get
            Return "密碼:"
        End Get
    End Property
    Public Overrides ReadOnly Property DbSuccess() As String
        Get
            Return "數據庫連接成功"
        End Get
    End Property
    Public Overrides ReadOnly Property Line() As String
        Get
            Return "行"
        End Get
    End Property
    Public Overrides ReadOnly Property LoginPath() As String
        Get
            Return "Login Server路徑:"
        End Get
    End Property
    Public Overrides ReadOnly Property MapPath() As String
        Get
            Return "Map Server路徑:"
        End Get
    End Property
    Public Overrides ReadOnly Property Message() As String
        Get
            Return "記錄"
        End Get
    End Property
    Public Overrides ReadOnly Property OfflinePurchase() As String
        Get
            Return "離線採購"
        End Get
    End Property
    Public Overrides ReadOnly Property OfflineSale() As String
        Get
            Return "離線出售"
        End Get
    End Property
    Public Overrides ReadOnly Property OK() As String
        Get
            Return "確定"
        End Get
    End Property
    Public Overrides ReadOnly Property Online() As String
        Get
            Return "在線人數"
        End Get
    End Property
    Public Overrides ReadOnly Property OnlinePurchase() As String
        Get
            Return "在線採購"
        End Get
    End Property
    Public Overrides ReadOnly Property OnlineSale() As String
        Get
            Return "在線出售"
        End Get
    End Property
    Public Overrides ReadOnly Property Settings() As String
        Get
            Return "設置"
        End Get
    End Property
    Public Overrides ReadOnly Property Start() As String
        Get
            Return "啓動"
        End Get
    End Property
    Public Overrides ReadOnly Property StartAll() As String
        Get
            Return "全部啓動"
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
            Return "瀏覽"
        End Get
    End Property

    Public Overrides ReadOnly Property Database() As String
        Get
            Return "數據庫"
        End Get
    End Property

    Public Overrides ReadOnly Property About() As String
        Get
            Return "關於"
        End Get
    End Property
End Class
