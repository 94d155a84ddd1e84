''' <summary>
''' Supplies the English wording for every text member that Language declares, and each getter
''' returns a fixed literal with no state behind it. Unlike the Chinese classes, the four sale and
''' purchase captions are shortened here ("On Pur.", "Off Sale" and so on), so they stay shorter
''' than the full words. Captions ending in a colon (the three server paths and the database server,
''' name, account and password) are field labels, and the others are button, column and status text.
''' Any MustOverride member added to Language needs a getter here too, or this class stops
''' compiling, the same as with the two Chinese classes.
''' </summary>
Public Class English_en_us
    Inherits Language
    Public Overrides ReadOnly Property Actual() As String
        Get
            Return "Actual"
        End Get
    End Property
    Public Overrides ReadOnly Property Cancel() As String
        Get
            Return "Cancel"
        End Get
    End Property
    Public Overrides ReadOnly Property CharPath() As String
        Get
            Return "Char Server Path:"
        End Get
    End Property
    Public Overrides ReadOnly Property Datetime() As String
        Get
            Return "Datetime"
        End Get
    End Property
    Public Overrides ReadOnly Property DbAccount() As String
        Get
            Return "Account:"
        End Get
    End Property
    Public Overrides ReadOnly Property DbFailed() As String
        Get
            Return "Database connection is failed, cannot get the total"
        End Get
    End Property
    Public Overrides ReadOnly Property DbHost() As String
        Get
            Return "Server:"
        End Get
    End Property
    Public Overrides ReadOnly Property DbName() As String
        Get
            Return "Database:"
        End Get
    End Property
    Public Overrides ReadOnly Property DbPassword() As String
        Get
            Return "Password:"
        End Get
    End Property
    Public Overrides ReadOnly Property DbSuccess() As String
        Get
            Return "Database connection is successfully"
        End Get
    End Property
    Public Overrides ReadOnly Property Line() As String
        Get
            Return "Line"
        End Get
    End Property
    Public Overrides ReadOnly Property LoginPath() As String
        Get
            Return "Login Server Path:"
        End Get
    End Property
    Public Overrides ReadOnly Property MapPath() As String
        Get
            Return "Map Server Path:"
        End Get
    End Property
    Public Overrides ReadOnly Property Message() As String
        Get
            Return "Message"
        End Get
    End Property
    Public Overrides ReadOnly Property OfflinePurchase() As String
        Get
            Return "Off Pur."
        End Get
    End Property
    Public Overrides ReadOnly Property OfflineSale() As String
        Get
            Return "Off Sale"
        End Get
    End Property
    Public Overrides ReadOnly Property OK() As String
        Get
            Return "OK"
        End Get
    End Property
    Public Overrides ReadOnly Property Online() As String
        Get
            Return "Online"
        End Get
    End Property
    Public Overrides ReadOnly Property OnlinePurchase() As String
        Get
            Return "On Pur."
        End Get
    End Property
    Public Overrides ReadOnly Property OnlineSale() As String
        Get
            Return "On Sale"
        End Get
    End Property
    Public Overrides ReadOnly Property Settings() As String
        Get
            Return "Settings"
        End Get
    End Property
    Public Overrides ReadOnly Property Start() As String
        Get
            Return "Start"
        End Get
    End Property
    Public Overrides ReadOnly Property StartAll() As String
        Get
            Return "Start All"
        End Get
    End Property
    Public Overrides ReadOnly Property [Stop]() As String
        Get
            Return "Stop"
        End Get
    End Property
    Public Overrides ReadOnly Property StopAll() As String
        Get
            Return "Stop All"
        End Get
    End Property

    Public Overrides ReadOnly Property Browser() As String
        Get
            Return "Browser"
        End Get
    End Property

    Public Overrides ReadOnly Property Database() As String
        Get
            Return "Database"
        End Get
    End Property

    Public Overrides ReadOnly Property About() As String
        Get
            Return "About"
        End Get
    End Property
End Class
