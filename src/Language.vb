''' <summary>
''' Declares the twenty-eight read-only text members that every interface language must supply, and
''' it has no bodies or state of its own. A caller that holds a Language reference gets the wording
''' of whichever subclass instance it holds. Each of the three subclasses shown overrides every
''' member. Because every member is MustOverride, adding or renaming one here breaks each subclass
''' until it is updated to match.
''' </summary>
Public MustInherit Class Language
    Public MustOverride ReadOnly Property Settings() As String
    Public MustOverride ReadOnly Property Line() As String
    Public MustOverride ReadOnly Property Datetime() As String
    Public MustOverride ReadOnly Property Message() As String
    Public MustOverride ReadOnly Property LoginPath() As String
    Public MustOverride ReadOnly Property CharPath() As String
    Public MustOverride ReadOnly Property MapPath() As String
    Public MustOverride ReadOnly Property Start() As String
    Public MustOverride ReadOnly Property [Stop]() As String
    Public MustOverride ReadOnly Property StartAll() As String
    Public MustOverride ReadOnly Property StopAll() As String
    Public MustOverride ReadOnly Property Online() As String
    Public MustOverride ReadOnly Property Actual() As String
    Public MustOverride ReadOnly Property OnlineSale() As String
    Public MustOverride ReadOnly Property OnlinePurchase() As String
    Public MustOverride ReadOnly Property OfflineSale() As String
    Public MustOverride ReadOnly Property OfflinePurchase() As String
    Public MustOverride ReadOnly Property DbSuccess() As String
    Public MustOverride ReadOnly Property DbFailed() As String
    Public MustOverride ReadOnly Property DbHost() As String
    Public MustOverride ReadOnly Property DbName() As String
    Public MustOverride ReadOnly Property DbAccount() As String
    Public MustOverride ReadOnly Property DbPassword() As String
    Public MustOverride ReadOnly Property OK() As String
    Public MustOverride ReadOnly Property Cancel() As String

    Public MustOverride ReadOnly Property Database() As String

    Public MustOverride ReadOnly Property Browser() As String

    Public MustOverride ReadOnly Property About() As String
End Class
